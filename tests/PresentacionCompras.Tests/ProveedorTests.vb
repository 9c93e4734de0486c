''' <summary>
''' The supplier card (frmProveedor): a new supplier typed in, its behaviours ticked in their grid
''' and its FTP settings filled in the grid the FTP behaviour enables, saved and read back through
''' the supplier controller; and a RIF another supplier has refused.
''' </summary>
Public Class ProveedorTests

    Public Sub New()
        IniciarSesion()
    End Sub

    ''' <summary>
    ''' A RIF of a letter and nine digits no other supplier has.
    ''' </summary>
    Friend Shared Function RifNuevo() As String
        Return "J" & (New Random(Guid.NewGuid().GetHashCode()).Next(100000000, 999999999)).ToString()
    End Function

    ''' <summary>
    ''' Ticks the check box of a grid as a click on it does: the cell's value changes in its editor
    ''' and the grid raises CellContentClick, which the screen handles.
    ''' </summary>
    Friend Shared Sub Marcar(ByVal dg As DataGridView, ByVal fila As Integer, ByVal columna As String)
        dg.CurrentCell = dg.Rows(fila).Cells(columna)
        dg.BeginEdit(True)
        CType(dg.CurrentCell, IDataGridViewEditingCell).EditingCellFormattedValue = True
        dg.NotifyCurrentCellDirty(True)
        dg.GetType().GetMethod("OnCellContentClick", BindingFlags.Instance Or BindingFlags.NonPublic) _
            .Invoke(dg, New Object() {New DataGridViewCellEventArgs(dg.Columns(columna).Index, fila)})
        dg.EndEdit()
        Application.DoEvents()
    End Sub

    Private Shared Function FilaDe(ByVal dg As DataGridView, ByVal columna As String, ByVal texto As String) As Integer
        Return dg.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells(columna).Value) = texto).Index
    End Function

    ''' <summary>
    ''' Types the supplier's data on a new card, as a user fills frmProveedor after Nuevo.
    ''' </summary>
    Private Shared Sub Llenar(ByVal frm As frmProveedor, ByVal rif As String, ByVal nombre As String)
        Control(Of MenuMaestro)(frm, "MenuMaestro1").mstpItemNuevo.PerformClick()
        Control(Of TextBox)(frm, "txtRif").Text = rif
        Control(Of TextBox)(frm, "txtDescripcion").Text = nombre
        Control(Of TextBox)(frm, "txtDireccionFiscal").Text = "AV. LOS PROCERES"
        Control(Of TextBox)(frm, "txtciudad").Text = "CARACAS"
        Control(Of TextBox)(frm, "txtTelefono").Text = "02125550000"
        Control(Of TextBox)(frm, "txtCorreo").Text = "ventas@drogueria.test"
    End Sub

    <Fact>
    Public Sub frmProveedor_GuardaUnProveedorConSusComportamientosYSuFTP()
        Dim rif As String = RifNuevo()
        Dim nombre As String = Unico("DROGUERIA ")
        Using frm As frmProveedor = Abrir(New frmProveedor)
            Llenar(frm, rif, nombre)
            Dim dgComportamiento As DataGridView = Control(Of DataGridView)(frm, "dgComportamiento")
            Marcar(dgComportamiento, FilaDe(dgComportamiento, "DataGridViewTextBoxColumn1", "I.E Ftp"), "Columnvalor")
            Marcar(dgComportamiento, FilaDe(dgComportamiento, "DataGridViewTextBoxColumn1", "I.E Orden Compra"), "Columnvalor")
            ' Ticking the FTP exchange opens its settings grid.
            Dim dgFtp As DataGridView = Control(Of DataGridView)(frm, "dgIntercambioFTP")
            Assert.True(dgFtp.Enabled)
            Editar(dgFtp, FilaDe(dgFtp, "DataGridViewTextBoxColumn5", "SERVIDOR FTP"), "DataGridViewTextBoxColumn6", "ftp://127.0.0.1:2121/" & rif & "/")
            Editar(dgFtp, FilaDe(dgFtp, "DataGridViewTextBoxColumn5", "USUARIO"), "DataGridViewTextBoxColumn6", "proveedor")
            Confirmando(Sub() Control(Of MenuMaestro)(frm, "MenuMaestro1").mstpItemGuardar.PerformClick())
            Cerrar(frm)
        End Using

        Dim ctrl As New CtrlProveedor
        Dim guardado As Proveedor = ctrl.ObtenerItemFull(rif, EnumBuscarPor.Proveedor.CodigoProveedor)
        Assert.Equal(nombre, guardado.Descripcion)
        Dim comportamientos As List(Of Comportamiento) = ctrl.ObtenerComportamiento(guardado.Id)
        Assert.Equal({"I.E Ftp", "I.E Orden Compra"}, comportamientos.Where(Function(c) c.Valor).Select(Function(c) c.Descripcion).ToArray())
        Dim ftp As List(Of IntercambioFTP) = ctrl.ObtenerFTP(guardado.Id)
        Assert.Equal("ftp://127.0.0.1:2121/" & rif & "/", ftp.Single(Function(f) f.Codigo = "VURLSERVIDOR").ValordeDatos)
        Assert.Equal("proveedor", ftp.Single(Function(f) f.Codigo = "VLOGIN").ValordeDatos)
    End Sub

    <Fact>
    Public Sub frmProveedor_RechazaElRifDeOtroProveedor()
        Dim rif As String = RifNuevo()
        Dim primero As String = Unico("DROGUERIA ")
        Using frm As frmProveedor = Abrir(New frmProveedor)
            Llenar(frm, rif, primero)
            Confirmando(Sub() Control(Of MenuMaestro)(frm, "MenuMaestro1").mstpItemGuardar.PerformClick())
            Llenar(frm, rif, Unico("DROGUERIA "))
            Dim mensajes As List(Of String) = Responder(DialogResult.OK, Sub() Control(Of MenuMaestro)(frm, "MenuMaestro1").mstpItemGuardar.PerformClick())
            Assert.Contains(mensajes, Function(m) m.Contains("Existe otro proveedor con este Rif"))
            Cerrar(frm)
        End Using
        Assert.Equal(primero, Assert.Single(New CtrlProveedor().ObtenerItemsLight(rif, EnumBuscarPor.Proveedor.CodigoProveedor)).Descripcion)
    End Sub

End Class
