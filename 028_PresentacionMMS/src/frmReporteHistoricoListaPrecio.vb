' Windows form that gathers a date range and either all products or one product, then opens a
' report viewer on the historical price list report with those values as parameters. On load it
' resets the inputs, reads the report folder from the RUTA_REPORTE parameter, caches the active
' products and feeds their descriptions to the product box's autocomplete. Accepting checks the
' range, maps the typed description back to a product Id, shows a new frmReporte and resets the
' form. The product cache and the report folder are the state these steps share.
Imports LogicaNegocio.RALBETO
Imports EntidadNegocio.RALBETO
Imports EntidadNegocio.MMS


Public Class frmReporteHistoricoListaPrecio

#Region "Atributo"
    ''' <summary>
    ''' Holds active products only and serves both the autocomplete list and the description-to-Id
    ''' lookup when the report is accepted.
    ''' </summary>
    Private _listaProductos As New List(Of Producto)
    ''' <summary>
    ''' Never assigned in this form, so its Id alone decides whether unchecking the box prefills its
    ''' Descripcion or clears the text.
    ''' </summary>
    Private _prod As New Producto
    Private _listaParametro As New List(Of Parametro)
    Private _ctrlParametro As New ctrlParametro
    ''' <summary>
    ''' Only its Valor is used, holding the report folder read from RUTA_REPORTE that is put in
    ''' front of the .rpt file name.
    ''' </summary>
    Private _parametro As New Plantilla.Reporte.Parametro
#End Region

#Region "Evento"
    Private Sub frmReporteHistoricoListaPrecio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The order matters: the folder must be read before any report is built, and products must
        ' be loaded before autocomplete is built from them. Errors that escape the called methods
        ' are swallowed here with no message.
        Try
            inicializar()
            ObtenerParametros()
            CargarProductos()
            listaProducto()
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Metodo"
    Private Sub CargarProductos()
        Try
            ' If the call fails, the message is shown and the previous list stays in place.
            _listaProductos = New LogicaNegocio.MMS.CtrlProducto().ObtenerProductosConDetalle.Where(Function(u) u.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo).ToList()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub listaProducto()
        listaAutocompletar(_listaProductos.Select(Function(a) a.Descripcion).ToList(), txtProductos)
    End Sub

    Private Sub listaAutocompletar(_Lista As List(Of String), txtbox As TextBox)
        Dim autoCompleta As New AutoCompleteStringCollection
        ' A new collection is assigned on each call, so suggestions reflect only the list passed
        ' in.
        autoCompleta.AddRange(_Lista.ToArray())
        txtbox.AutoCompleteCustomSource = autoCompleta
        txtbox.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        txtbox.AutoCompleteSource = AutoCompleteSource.CustomSource
    End Sub

    Private Sub inicializar()
        chkProducto.Checked = True
        txtProductos.Text = "Todos"
        DateFechaInicio.Value = Today
        DateFechaFin.Value = Today
    End Sub

    Private Sub ObtenerParametros()
        Try
            _listaParametro = _ctrlParametro.ObtenerParametros("")
            ' Find returns Nothing when no parameter has code RUTA_REPORTE, so reading Valor
            ' throws and the catch reports it, leaving the folder unset.
            _parametro.Valor = _listaParametro.Find(Function(x) x.Codigo = "RUTA_REPORTE").Valor
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
#End Region

#Region "Menu"
    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            If (DateFechaInicio.Value > DateFechaFin.Value) Then
                MessageBox.Show("El rango de fecha no se puede procesar", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' An inverted range is not sent; the inputs go back to today instead.
                inicializar()
            Else
                Dim frmReporte As New frmReporte
                With frmReporte
                    ' For a folder value X the report file is X\RptHistoricoListaPrecio.rpt.
                    .PathSource = _parametro.Valor & "\RptHistoricoListaPrecio.rpt"
                    .DisplayGroupTree = False

                    ' Pickers are reset to Today (midnight) and a picked date keeps that time, so
                    ' these tests compare dates. When the end is today, whatever the start, @FECHAF
                    ' gets the current time, not the date.
                    If (DateFechaInicio.Value <> Today) And (DateFechaFin.Value <> Today) Then
                        .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                        .Parametros.Add(.AddParametrosDate("@FECHAF", DateFechaFin))
                    ElseIf DateFechaFin.Value = Today Then
                        .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                        .Parametros.Add(.AddParametrosHour("@FECHAF", Now))
                    Else
                        .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                        .Parametros.Add(.AddParametrosDate("@FECHAF", DateFechaFin))
                    End If

                    ' An @IPRODUCTO of 0 is sent when all products are wanted.
                    If (chkProducto.Checked) Then
                        .Parametros.Add(New Plantilla.Reporte.Parametro() With {
                            .NomParametro = "@IPRODUCTO", .Valor = 0})
                    Else
                        ' Matching is exact on Descripcion and the box uppercases input. With no
                        ' match the user is told and no report opens.
                        Dim productoSel As Producto = _listaProductos.Find(Function(x) x.Descripcion = txtProductos.Text)
                        If productoSel Is Nothing Then
                            MessageBox.Show("El producto no existe", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            ' Leaving here drops the report form built above without showing it,
                            ' and the inputs keep their values so the name can be corrected.
                            Exit Sub
                        End If
                        .Parametros.Add(New Plantilla.Reporte.Parametro() With {
                            .NomParametro = "@IPRODUCTO", .Valor = productoSel.Id})
                    End If
                End With

                ' Show is modeless, so the reset on the next line runs at once and another report
                ' can be requested while this one stays open.
                frmReporte.Show()
                inicializar()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        inicializar()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub
#End Region

    Private Sub chkProducto_CheckedChanged(sender As Object, e As EventArgs) Handles chkProducto.CheckedChanged
        Try
            If chkProducto.Checked Then
                txtProductos.Enabled = False
                ' The text is not read while checked, since accepting then sends @IPRODUCTO 0.
                txtProductos.Text = "TODOS"
            Else
                txtProductos.Enabled = True
                ' Refreshes the cached list that the description lookup uses when the report is
                ' accepted.
                CargarProductos()
                If (_prod.Id <> 0) Then
                    txtProductos.Text = _prod.Descripcion
                Else
                    txtProductos.Text = ""
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmReporteHistoricoListaPrecio_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Every key code goes to the menu control, which decides which shortcut, if any, it
        ' triggers.
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub
End Class
