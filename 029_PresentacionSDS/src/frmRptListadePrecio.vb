' Lets the user pick one active product or all products, and whether prices are shown, then opens
' a report viewer with those choices as report parameters. On load, the form sets its starting
' state, reads the report folder from the stored parameters, loads the active products and gives
' their descriptions to the product box's autocomplete. Accept depends on that loaded folder and
' product list to build the viewer. Cancel reruns the starting setup, and Exit closes the form.
Imports Presentacion.Plantilla.Reporte
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.RALBETO
Imports EntidadNegocio.MMS

Public Class frmRptListadePrecio
    Private _listaParametro As New List(Of EntidadNegocio.RALBETO.Parametro)
    Private _ctrlParametro As New ctrlParametro
    ''' <summary>
    ''' Only Valor is used, holding the folder where the report file lives.
    ''' </summary>
    Private _parametro As New Presentacion.Plantilla.Reporte.Parametro
    Private _listaProductos As New List(Of EntidadNegocio.MMS.Producto)
    Private _prod As New EntidadNegocio.MMS.Producto
    Private _listaOrigenAjustes As New List(Of EntidadNegocio.General.OrigenAjuste)
    Private _IdProd As Integer


    Private Sub inicializar()
        ' A zero Id means no product was chosen, so the form starts in all-products mode; checking
        ' chkProducto here also runs its CheckedChanged handler if it was unchecked.
        If (_prod.Id <> 0) Then
            txtProducto.Text = _prod.Descripcion
        Else
            chkProducto.Checked = True
            txtProducto.Text = "TODOS"
        End If
        chkPrecio.Checked = True
    End Sub


    Private Sub frmRptListadePrecio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        inicializar()
        ObtenerParametros()
        CargarProductos()
        BuscarlistaProducto()
    End Sub

    Private Sub ObtenerParametros()
        Try
            _listaParametro = _ctrlParametro.ObtenerParametros("")
            ' If no parameter has the code RUTA_REPORTE, reading Valor throws and the warning
            ' shows the message, leaving the folder unset.
            _parametro.Valor = _listaParametro.Find(Function(x) x.Codigo = "RUTA_REPORTE").Valor
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    Private Sub CargarProductos()
        Try
            Dim CtrlProd As New LogicaNegocio.MMS.CtrlProducto
            ' Only products with Activo status are kept, so both the autocomplete and the lookup
            ' on Accept see only active products.
            _listaProductos = CtrlProd.ObtenerProductosConDetalle.Where(Function(u) u.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo).ToList
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub chkProducto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProducto.CheckedChanged
        If (chkProducto.Checked = True) Then
            txtProducto.Enabled = False
            txtProducto.Text = "TODOS"
        Else
            txtProducto.Enabled = True
            ' Reloading refreshes the list searched on Accept; the autocomplete suggestions remain
            ' those built at load.
            CargarProductos()
            If (_prod.Id <> 0) Then
                txtProducto.Text = _prod.Descripcion
            Else
                txtProducto.Text = ""
            End If

        End If


    End Sub
    Private Sub BuscarlistaProducto()
        listaAutocompletar(_listaProductos.Select(Function(a) a.Descripcion).ToList, txtProducto)
    End Sub
    Private Sub listaAutocompletar(ByVal _Lista As List(Of String), ByVal txtbox As TextBox)
        Dim strCollectionProd As New AutoCompleteStringCollection
        strCollectionProd.AddRange(_Lista.ToArray())
        txtbox.AutoCompleteCustomSource = strCollectionProd
        ' SuggestAppend both lists matches and completes inline, drawing on the collection because
        ' the source is CustomSource.
        txtbox.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        txtbox.AutoCompleteSource = AutoCompleteSource.CustomSource
    End Sub

    Private Sub MenuAceptarCancelar1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.Load
        MenuAceptarCancelar1.mstpItemAceptar.Visible = True
        MenuAceptarCancelar1.mstpItemCancelar.Visible = True
        MenuAceptarCancelar1.mstpItemSalir.Visible = True
    End Sub

    Private Sub MenuAceptarCancelar1_MenuAceptar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            Dim frmRptListaPrecio As New Presentacion.FMS.frmReporte
            With frmRptListaPrecio
                ' For a folder value of D:\Reportes this yields D:\Reportes\RptListaPrecio1.rpt.
                .PathSource = _parametro.Valor & "\RptListaPrecio1.rpt"
                .DisplayGroupTree = False

                If chkProducto.Checked = True Then
                    ' A value of 0 asks the report for every product.
                    .Parametros.Add(New Presentacion.Plantilla.Reporte.Parametro With {.NomParametro = "@IPRODUCTO", .Valor = 0})
                Else
                    ' Uses the Id of the first loaded product whose description equals the typed
                    ' text.
                    .Parametros.Add(New Presentacion.Plantilla.Reporte.Parametro With {.NomParametro = "@IPRODUCTO", .Valor = _listaProductos.Find(Function(x) x.Descripcion = txtProducto.Text).Id})
                End If
                ' @BPRECIO carries the price checkbox as 1 or 0.
                If chkPrecio.Checked = True Then
                    .Parametros.Add(New Presentacion.Plantilla.Reporte.Parametro With {.NomParametro = "@BPRECIO", .Valor = 1})
                Else
                    .Parametros.Add(New Presentacion.Plantilla.Reporte.Parametro With {.NomParametro = "@BPRECIO", .Valor = 0})
                End If

            End With
            frmRptListaPrecio.Show()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        ' Only the controls are reset; the product list and report folder stay as loaded.
        inicializar()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub

    Private Sub frmRptListadePrecio_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Key presses are passed to the menu control, which decides which action, if any, they
        ' trigger.
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub
End Class
