' Provides the filter screen for the historical product-lot report. On load it resets the filters,
' reads the report folder from the `RUTA_REPORTE` parameter, loads the active products and feeds
' their descriptions to the product text box as autocomplete suggestions. On accept it checks the
' date range and opens a `frmReporte` on `RptProductoLoteHistorico.rpt` in that folder, passing
' start and end date parameters and either a null or a specific product id. `_listaProductos`
' serves both the autocomplete and the accept-time lookup, so a typed description must match one
' loaded entry exactly.
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.RALBETO
Public Class frmRptProductoLoteHistorico
    Private _listaParametro As New List(Of Parametro)
    Private _ctrlParametro As New ctrlParametro
    Private _parametro As New Parametro
    Private _listaProductos As New List(Of Producto)
    Private _ctrlProducto As New CtrlProducto
    ''' <summary>
    ''' Order matters here: the autocomplete is built from `_listaProductos`, so `CargarProductos`
    ''' must run before `BuscarlistaProducto`.
    ''' </summary>
    Private Sub frmRptProductoLote_Load(sender As Object, e As EventArgs) Handles Me.Load
        Inicializar()
        ObtenerParametros()
        CargarProductos()
        BuscarlistaProducto()
    End Sub
    Private Sub ObtenerParametros()
        Try
            _listaParametro = _ctrlParametro.ObtenerParametros("")
            ' If no parameter has the code `RUTA_REPORTE`, `Find` returns Nothing and reading
            ' `.Valor` throws. The message box then reports it and `_parametro.Valor` is left as
            ' it was.
            _parametro.Valor = _listaParametro.Find(Function(x) x.Codigo = "RUTA_REPORTE").Valor
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Private Sub CargarProductos()
        Try
            ' Only products whose status is Activo are kept, so inactive products can neither be
            ' suggested nor matched on accept.
            _listaProductos = _ctrlProducto.ObtenerProductosConDetalle().Where(Function(u) u.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo).ToList
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub BuscarlistaProducto()
        ' The suggestions are built from the list as it stands at load time. Reloading the list
        ' later does not rebuild the suggestions.
        listaAutocompletar(_listaProductos.Select(Function(a) a.Descripcion).ToList, txtProducto)
    End Sub
    Private Sub listaAutocompletar(_Lista As List(Of String), txtbox As TextBox)
        Dim items As Windows.Forms.AutoCompleteStringCollection = New Windows.Forms.AutoCompleteStringCollection
        items.AddRange(_Lista.ToArray())
        txtbox.AutoCompleteCustomSource = items
        txtbox.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        txtbox.AutoCompleteSource = AutoCompleteSource.CustomSource
    End Sub
    ''' <summary>
    ''' Setting `Checked` to True raises `CheckedChanged` only when the value actually changes. When
    ''' it does, the handler disables the text box.
    ''' </summary>
    Private Sub Inicializar()
        DateFechaFin.Value = Today
        DateFechaInicio.Value = Today
        chkProducto.Checked = True
        txtProducto.Text = "TODOS"
    End Sub
    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            ' The check is strictly greater-than, so a single-day range such as start = end =
            ' today is accepted.
            If DateFechaInicio.Value > DateFechaFin.Value Then
                MessageBox.Show("El rango de fecha no se puede procesar", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Inicializar()
            Else
                Dim vistaPreliminar As New frmReporte
                With vistaPreliminar
                    .PathSource = _parametro.Valor & "\RptProductoLoteHistorico.rpt"
                    .DisplayGroupTree = False
                    'Valida si se realizo el filtro con las fechas
                    If DateFechaInicio.Value <> Today And DateFechaFin.Value <> Today Then
                        .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                        .Parametros.Add(.AddParametrosDate("@FECHAF", DateFechaFin))

                    ElseIf DateFechaFin.Value = Today Then
                        .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                        ' Example: start 1st, end today at 15:30 gives a range from the 1st up to
                        ' 15:30 now, not just to the end-of-day date.
                        .Parametros.Add(.AddParametrosHour("@FECHAF", Now))

                    Else
                        .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                        .Parametros.Add(.AddParametrosDate("@FECHAF", DateFechaFin))

                    End If
                    'Valida si busca por todos los productos o por uno en especifico
                    If chkProducto.Checked Then
                        .Parametros.Add(.AddParametrosNull("@IPRODUCTO"))
                    Else
                        ' The description must match a product exactly; otherwise the user is
                        ' told and no report opens.
                        Dim productoSeleccionado As Producto = _listaProductos.Find(Function(x) x.Descripcion = txtProducto.Text)
                        If productoSeleccionado Is Nothing Then
                            MessageBox.Show("El producto capturado no existe o no está activo", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            ' Leaving here skips `Inicializar`, so the user's dates and typed text
                            ' stay in place for correction.
                            Exit Sub
                        End If
                        .Parametros.Add(.AddParametrosInt("@IPRODUCTO", productoSeleccionado.Id))
                    End If
                End With
                vistaPreliminar.Show()
                ' The filters reset once the viewer is shown, so the next report starts again from
                ' today and all products.
                Inicializar()
            End If

        Catch ex As Exception
        End Try
    End Sub
    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        Inicializar()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub

    ''' <summary>
    ''' When unchecked, the product list is reloaded and the box is cleared so the user can type a
    ''' specific product.
    ''' </summary>
    Private Sub chkProducto_CheckedChanged(sender As Object, e As EventArgs) Handles chkProducto.CheckedChanged
        If chkProducto.Checked Then
            txtProducto.Enabled = False
            txtProducto.Text = "TODOS"
        Else
            txtProducto.Enabled = True
            CargarProductos()
            txtProducto.Text = ""
        End If
    End Sub

    Private Sub frmRptProductoLoteHistorico_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' Key presses on the form are forwarded to the menu control, which decides which
            ' action each key triggers.
            MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
        Catch ex As Exception

        End Try
    End Sub
End Class
