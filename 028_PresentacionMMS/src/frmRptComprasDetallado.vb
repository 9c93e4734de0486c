' Collects a date range, an optional product and a choice between invoice and entry date, then
' opens a report viewer on the detailed purchases report with matching parameters. On load it
' resets the controls, reads the report folder from the parameter list, loads the active products
' and feeds their descriptions to the product box's autocomplete. The product list loaded at
' startup is shared by the autocomplete, the existence check and the id lookup in the accept
' handler. Because of that, products must be loaded before the autocomplete list is built.
Imports EntidadNegocio.MMS
Imports System.Windows.Forms
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.MMS
Imports LogicaNegocio.RALBETO
Imports Utilidad.Excepcion

Public Class frmRptComprasDetallado
    Dim _listaParametro As New List(Of Parametro)
    Dim _ctrlParametro As New ctrlParametro
    ''' <summary>
    ''' Only Valor is used: it holds the report folder, filled in ObtenerParametros and joined to
    ''' the report file name when the report is opened.
    ''' </summary>
    Dim _parametro As New Plantilla.Reporte.Parametro
    ''' <summary>
    ''' Active products loaded once on load; used for autocomplete suggestions, for validating the
    ''' typed product and for finding its id by exact description.
    ''' </summary>
    Dim _listaProductos As New List(Of Producto)

    Private Sub frmRptComprasDetallado_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Inicializar()
        Me.ObtenerParametros()
        ' Must run before Listas, which reads _listaProductos to build the suggestions.
        Me.CargarProductos()
        Me.Listas()
    End Sub

#Region "Inicializar"
    ''' <summary>
    ''' Also called after a bad range, after a report is shown and on cancel, so every run starts
    ''' from today's dates with all products and invoice date selected.
    ''' </summary>
    Private Sub Inicializar()
        DateFechaFin.Value = Today
        DateFechaInicio.Value = Today
        chkProducto.Checked = True
        txtProducto.Text = "Todos"
        chkFactura.Checked = True
    End Sub
#End Region

    Private Sub ObtenerParametros()
        Try
            ' If no RUTA_REPORTE entry exists, Find returns Nothing and reading Valor raises an
            ' exception, which is shown below and leaves the report folder unset.
            Me._listaParametro = Me._ctrlParametro.ObtenerParametros("")
            'Obteniendo la ruta de los reportes
            Me._parametro.Valor = Me._listaParametro.Find(Function(x) x.Codigo = "RUTA_REPORTE").Valor
        Catch ex As Exception
            MessageBox.Show(ex.Message(), "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

#Region "Cargar Productos"
    Private Sub CargarProductos()
        Try
            Dim _Producto As New LogicaNegocio.MMS.CtrlProducto
            ' Only entries with Activo status are kept, so inactive products neither appear as
            ' suggestions nor pass the existence check.
            _listaProductos = _Producto.ObtenerProductosConDetalle.Where(Function(u) u.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo).ToList
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Autocompletar"
    Private Sub Listas()
        listaAutocompletar((From a As Producto In _listaProductos Select a.Descripcion).ToList, txtProducto)
    End Sub

    Private Sub listaAutocompletar(ByVal _Lista As List(Of String), ByVal txtbox As TextBox)
        'Autocompletar
        Dim MyStrings As New AutoCompleteStringCollection
        ' The custom source is rebuilt from scratch each call, so calling again replaces earlier
        ' suggestions rather than adding to them.
        MyStrings.AddRange(_Lista.ToArray)
        txtbox.AutoCompleteCustomSource = MyStrings
        txtbox.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        txtbox.AutoCompleteSource = AutoCompleteSource.CustomSource
    End Sub
#End Region

    Private Sub chkProducto_CheckedChanged(sender As Object, e As EventArgs) Handles chkProducto.CheckedChanged
        Try
            If chkProducto.Checked Then
                'Sustituir false por true en caso de quitar restriccion
                txtProducto.Enabled = False
                txtProducto.Text = "Todos"
            Else
                txtProducto.Enabled = True
                txtProducto.Text = ""
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            Dim _rptCompraDetallado As New frmReporte

            ' A start date later than the end date is rejected and the whole form is reset, not
            ' only the dates.
            If Me.DateFechaInicio.Value > Me.DateFechaFin.Value Then
                MessageBox.Show("El rango de fecha no se puede procesar", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Inicializar()
                Exit Sub
            End If

            ' With a single product chosen, the typed text must equal a loaded description; with
            ' all products no lookup is done.
            If Not chkProducto.Checked AndAlso _listaProductos.Find(Function(x) x.Descripcion = txtProducto.Text) Is Nothing Then
                MessageBox.Show("El producto no existe", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            With _rptCompraDetallado
                .PathSource = Me._parametro.Valor & "\RptComprasDetallado.rpt"
                .DisplayGroupTree = False

                ' @FACTURA is 1 when invoice date is selected and 0 for entry date; every other
                ' parameter is built the same way in both branches.
                If chkFactura.Checked Then
                    .Parametros.Add(New Plantilla.Reporte.Parametro With {.NomParametro = "@FACTURA", .Valor = 1})

                    'Fechas
                    If Me.DateFechaInicio.Value <> Today And Me.DateFechaFin.Value <> Today Then
                        .Parametros.Add(.AddParametrosDate("@FECHAI", Me.DateFechaInicio))
                        .Parametros.Add(.AddParametrosDate("@FECHAF", Me.DateFechaFin))
                    ElseIf Me.DateFechaFin.Value = Today Then
                        .Parametros.Add(.AddParametrosDate("@FECHAI", Me.DateFechaInicio))
                        .Parametros.Add(.AddParametrosHour("@FECHAF", Now))
                    Else
                        .Parametros.Add(.AddParametrosDate("@FECHAI", Me.DateFechaInicio))
                        .Parametros.Add(.AddParametrosDate("@FECHAF", Me.DateFechaFin))
                    End If

                    'Producto
                    If chkProducto.Checked Then
                        ' A null product parameter stands for all products.
                        .Parametros.Add(.AddParametrosNull("@IPRODUCTO"))
                    Else
                        ' The earlier existence check ensures Find returns a product here, so
                        ' reading Id does not fail.
                        .Parametros.Add(New Plantilla.Reporte.Parametro With {.NomParametro = "@IPRODUCTO", .Valor = _listaProductos.Find(Function(x) x.Descripcion = txtProducto.Text).Id})
                    End If
                Else
                    .Parametros.Add(New Plantilla.Reporte.Parametro With {.NomParametro = "@FACTURA", .Valor = 0})

                    'Fechas
                    If Me.DateFechaInicio.Value <> Today And Me.DateFechaFin.Value <> Today Then
                        .Parametros.Add(.AddParametrosDate("@FECHAI", Me.DateFechaInicio))
                        .Parametros.Add(.AddParametrosDate("@FECHAF", Me.DateFechaFin))
                    ElseIf Me.DateFechaFin.Value = Today Then
                        .Parametros.Add(.AddParametrosDate("@FECHAI", Me.DateFechaInicio))
                        .Parametros.Add(.AddParametrosHour("@FECHAF", Now))
                    Else
                        .Parametros.Add(.AddParametrosDate("@FECHAI", Me.DateFechaInicio))
                        .Parametros.Add(.AddParametrosDate("@FECHAF", Me.DateFechaFin))
                    End If

                    'Producto
                    If chkProducto.Checked Then
                        .Parametros.Add(.AddParametrosNull("@IPRODUCTO"))
                    Else
                        .Parametros.Add(New Plantilla.Reporte.Parametro With {.NomParametro = "@IPRODUCTO", .Valor = _listaProductos.Find(Function(x) x.Descripcion = txtProducto.Text).Id})
                    End If
                End If
            End With
            ' The viewer is shown without blocking, so the form is reset right away and can build
            ' another report while the first is open.
            _rptCompraDetallado.Show()
            Me.Inicializar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        Me.Inicializar()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub

    Private Sub frmRptComprasDetallado_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

    Private Sub chkFactura_CheckedChanged(sender As Object, e As EventArgs) Handles chkFactura.CheckedChanged
        If chkFactura.Checked Then
            ' The caption tells the user which date the range filters on, matching the @FACTURA
            ' value sent.
            chkFactura.Text = "Fecha Factura"
        Else
            chkFactura.Text = "Fecha Ingreso"
        End If
    End Sub

End Class
