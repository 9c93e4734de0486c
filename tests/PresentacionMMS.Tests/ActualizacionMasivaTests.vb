''' <summary>
''' The bulk product update: products marked in the list, given a behaviour from the context menu
''' and a priority in the grid, and saved together.
''' </summary>
Public Class ActualizacionMasivaTests

    Public Sub New()
        IniciarSesion()
    End Sub

    <Fact>
    Public Sub frmActualizacionMasiva_MarcaSensiblesYCambiaLaPrioridad()
        Dim prefijo As String = Unico("MASIVO ")
        Dim ids As Integer() = {CrearProducto(prefijo & " A"), CrearProducto(prefijo & " B")}
        Dim ctrl As New CtrlProducto
        Using frm As frmActualizacionMasiva = Abrir(New frmActualizacionMasiva)
            Control(Of TextBox)(frm, "txtBuscar").Text = prefijo
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgActualizacionMasiva")
            Assert.Equal(2, dg.Rows.Count)
            Campo(Of ToolStripMenuItem)(frm, "MarcarTodosToolStripMenuItem").PerformClick()
            Campo(Of ToolStripMenuItem)(frm, "MarcarToolStripMenuItem1").PerformClick()
            Editar(dg, 0, "colPrioridad", "2")
            Confirmando(Sub() Control(Of MenuAceptarCancelar)(frm, "MenuAceptarCancelar1").mstpItemAceptar.PerformClick())
            Cerrar(frm)
        End Using
        For Each id As Integer In ids
            Assert.True(ctrl.ObtenerComportamientos(id).Single(Function(c) c.Descripcion = "SENSIBLE").Valor)
        Next
        Assert.Equal({2, 5}, ids.Select(Function(i) ctrl.ObtenerItemFull(i).Prioridad).OrderBy(Function(p) p))
    End Sub

    ''' <summary>
    ''' The priority typed in the context menu's box and entered goes to every marked product, and
    ''' Aceptar saves it.
    ''' </summary>
    <Fact>
    Public Sub frmActualizacionMasiva_LaPrioridadDelMenuSeGuardaEnLosMarcados()
        Dim prefijo As String = Unico("PRIORIDAD ")
        Dim ids As Integer() = {CrearProducto(prefijo & " A"), CrearProducto(prefijo & " B")}
        Using frm As frmActualizacionMasiva = Abrir(New frmActualizacionMasiva)
            Control(Of TextBox)(frm, "txtBuscar").Text = prefijo
            Campo(Of ToolStripMenuItem)(frm, "MarcarTodosToolStripMenuItem").PerformClick()
            Dim prioridad As ToolStripTextBox = Campo(Of ToolStripTextBox)(frm, "tstPrioridad")
            prioridad.Text = "3"
            Caracter(prioridad.TextBox, ChrW(13))
            Confirmando(Sub() Control(Of MenuAceptarCancelar)(frm, "MenuAceptarCancelar1").mstpItemAceptar.PerformClick())
            Cerrar(frm)
        End Using
        Assert.All(ids, Sub(i) Assert.Equal(3, New CtrlProducto().ObtenerItemFull(i).Prioridad))
    End Sub

End Class
