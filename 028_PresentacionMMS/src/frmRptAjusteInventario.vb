Imports CrystalDecisions.CrystalReports.Engine
Imports Presentacion.Plantilla.Reporte


Public Class frmRptAjusteInventario
    Private _listaParametro As New List(Of EntidadNegocio.RALBETO.Parametro)
    Private _ctrlParametro As New LogicaNegocio.RALBETO.ctrlParametro
    ''' <summary>
    ''' Only Valor is used: it holds the report folder taken from the RUTA_REPORTE entry, which is
    ''' placed before the report file name on accept.
    ''' </summary>
    Private _parametro As New Presentacion.Plantilla.Reporte.Parametro
    Dim _listaProductos As New List(Of EntidadNegocio.MMS.Producto)
    ''' <summary>
    ''' Starts as an empty product; inicializar and chkProducto_CheckedChanged treat an Id other
    ''' than 0 as a product handed in through the second constructor.
    ''' </summary>
    Dim _prod As New EntidadNegocio.MMS.Producto
    Dim _listaOrigenAjustes As New List(Of EntidadNegocio.General.OrigenAjuste)
    Dim _IdProd As Integer
    Dim _listaPrincipioActivo As New List(Of EntidadNegocio.MMS.PrincipioActivo)

    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The product is stored before the controls exist; it is first read by inicializar during
    ''' Load.
    ''' </summary>
    Public Sub New(ByVal _producto As EntidadNegocio.MMS.Producto)
        _prod = _producto

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
    End Sub
    Private Sub frmRptAjusteInventario_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Each loader runs before the autocomplete setup that reads its list; with the order
        ' reversed the suggestions would be built from empty lists.
        inicializar()
        ObtenerParametros()
        CargarProductos()
        CargarPrincipioActivo()
        BuscarlistaProducto()
        listaPrincipios()

    End Sub
    Private Sub inicializar()
        ' With a caller's product, the product box stays unchecked and shows that description, and
        ' the range starts 30 days before today and ends today, both at midnight.
        If _prod.Id <> 0 Then
            DateFechaInicio.Value = Date.Today.AddDays(-30)
            DateFechaFin.Value = Today
            txtProducto.Text = _prod.Descripcion
            chkOrigen.Checked = True
            cmbOrigen.Text = "TODOS"
            chkPrincipioActivo.Checked = True
            txtPrincipioActivo.Text = "TODOS"
        Else
            ' Without a product, both pickers are set to today at midnight, so the accept handler
            ' treats the end date as today.
            DateFechaFin.Value = Today
            DateFechaInicio.Value = Today
            chkProducto.Checked = True
            chkOrigen.Checked = True
            chkPrincipioActivo.Checked = True
            txtProducto.Text = "TODOS"
            cmbOrigen.Text = "TODOS"
            txtPrincipioActivo.Text = "TODOS"
        End If

    End Sub
    Private Sub ObtenerParametros()
        Try
            _listaParametro = _ctrlParametro.ObtenerParametros("")
            ' If no entry has code RUTA_REPORTE, Find returns Nothing and reading Valor throws;
            ' the catch shows the message and the report folder keeps its previous value.
            _parametro.Valor = _listaParametro.Find(Function(x) x.Codigo = "RUTA_REPORTE").Valor
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally

        End Try

    End Sub
    Private Sub CargarProductos()
        Try
            Dim _ctrlProducto As New LogicaNegocio.MMS.CtrlProducto
            ' Replaces the whole list with the active products only, so both the autocomplete and
            ' the accept-time lookup see only active products.
            _listaProductos = _ctrlProducto.ObtenerProductosConDetalle().Where(Function(u) u.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo).ToList()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BuscarlistaProducto()
        listaAutocompletar(_listaProductos.Select(Function(a) a.Descripcion).ToList(), txtProducto)
    End Sub
    Private Sub listaPrincipios()
        listaAutocompletar(_listaPrincipioActivo.Select(Function(a) a.Descripcion).ToList(), txtPrincipioActivo)
    End Sub
    ''' <summary>
    ''' Each call gives the text box a new suggestion source; SuggestAppend shows a dropdown and
    ''' completes the typed text inline.
    ''' </summary>
    Private Sub listaAutocompletar(ByVal _Lista As List(Of String), ByVal txtbox As TextBox)
        Dim autoCompleteStringCollection As AutoCompleteStringCollection = New AutoCompleteStringCollection()
        autoCompleteStringCollection.AddRange(_Lista.ToArray())
        txtbox.AutoCompleteCustomSource = autoCompleteStringCollection
        txtbox.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        txtbox.AutoCompleteSource = AutoCompleteSource.CustomSource
    End Sub
    Private Sub CargarComboOrigen()
        Try

            Dim _ctrlAjuste As New LogicaNegocio.General.CtrlOrigenAjuste
            ' Two origins are left out by exact description match, so a spelling change in the
            ' data would bring them back into the combo.
            _listaOrigenAjustes = _ctrlAjuste.ObtenerItems().Where(Function(u) u.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo And u.Descripcion <> "DEVOLUCION EN VENTAS" And u.Descripcion <> "DEVOLUCION EN COMPRAS").ToList()
            cmbOrigen.DataSource = _listaOrigenAjustes
            cmbOrigen.DisplayMember = "Descripcion"
            ' Binding Id as the value makes cmbOrigen.SelectedValue hold the origin Id that the
            ' accept handler sends as @IORIGEN.
            cmbOrigen.ValueMember = "Id"

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    Private Sub CargarPrincipioActivo()
        Try
            Dim _ctrlPActivo As New LogicaNegocio.MMS.CtrlPrincipioActivo

            _listaPrincipioActivo = _ctrlPActivo.ObtenerItems().Where(Function(u) u.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo).ToList

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub chkProducto_CheckedChanged(sender As Object, e As EventArgs) Handles chkProducto.CheckedChanged
        If chkProducto.Checked Then
            txtProducto.Enabled = False
            txtProducto.Text = "TODOS"
        Else
            txtProducto.Enabled = True
            ' Reloads the product list for the accept-time lookup; the autocomplete source built
            ' at load is not rebuilt here.
            CargarProductos()
            If _prod.Id <> 0 Then
                txtProducto.Text = _prod.Descripcion
            Else
                txtProducto.Text = ""
            End If
        End If


    End Sub

    Private Sub chkOrigen_CheckedChanged(sender As Object, e As EventArgs) Handles chkOrigen.CheckedChanged
        If chkOrigen.Checked Then
            cmbOrigen.Enabled = False
            cmbOrigen.Text = "TODOS"
        Else
            cmbOrigen.Enabled = True
            CargarComboOrigen()
        End If

    End Sub

    Private Sub chkPrincipioActivo_CheckedChanged(sender As Object, e As EventArgs) Handles chkPrincipioActivo.CheckedChanged
        If chkPrincipioActivo.Checked Then
            txtPrincipioActivo.Enabled = False
            txtPrincipioActivo.Text = "TODOS"
        Else
            txtPrincipioActivo.Enabled = True
            ' Clearing the box empties the text, so a name must be typed that exactly matches an
            ' active ingredient before accepting.
            txtPrincipioActivo.Text = ""
        End If

    End Sub


    Private Sub cmbOrigen_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbOrigen.KeyPress
        ' Swallowing every key press keeps typed text out of the combo, so an origin can only be
        ' picked from the bound list.
        e.Handled = True
    End Sub

    Private Sub frmRptAjusteInventario_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Key presses on the form are passed to the menu control.
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try

            ' A start after the end shows a message, resets the filters through inicializar and
            ' opens no report.
            If DateFechaInicio.Value > DateFechaFin.Value Then
                MessageBox.Show("El rango de fecha no se puede procesar", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                inicializar()
                Exit Sub
            End If

            Dim _frm As New frmReporte()
            With _frm
                ' The folder from RUTA_REPORTE and the file name are joined with a backslash.
                .PathSource = _parametro.Valor & "\RptAjusteInventarioPorFecha.rpt"
                .DisplayGroupTree = False
                ' The comparisons are exact DateTime checks, so a picker counts as today only
                ' while its time part is midnight, as inicializar sets it. When the end date is
                ' today, whatever the start, @FECHAF gets the current time from AddParametrosHour
                ' instead of a plain date.
                If DateFechaInicio.Value <> Today And DateFechaFin.Value <> Today Then
                    .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                    .Parametros.Add(.AddParametrosDate("@FECHAF", DateFechaFin))
                ElseIf DateFechaFin.Value = Today Then
                    .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                    .Parametros.Add(.AddParametrosHour("@FECHAF", Now))
                Else
                    ' Reached when the start is today and the end is not; it adds the same two
                    ' date parameters as the first branch.
                    .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                    .Parametros.Add(.AddParametrosDate("@FECHAF", DateFechaFin))
                End If

                If chkProducto.Checked Then
                    ' A checked box sends @IPRODUCTO as a null parameter instead of an Id.
                    .Parametros.Add(.AddParametrosNull("@IPRODUCTO"))
                Else
                    ' The text must match a loaded product description exactly. Otherwise Find
                    ' returns Nothing, .Id throws, and the Catch shows the error message instead
                    ' of the report.
                    .Parametros.Add(New Presentacion.Plantilla.Reporte.Parametro With {.NomParametro = "@IPRODUCTO", .Valor = _listaProductos.Find(Function(x) x.Descripcion = txtProducto.Text).Id})
                End If
                If chkOrigen.Checked Then
                    .Parametros.Add(.AddParametrosNull("@IORIGEN"))
                Else
                    ' This branch runs only while chkOrigen is unchecked, so IIf yields
                    ' cmbOrigen.SelectedValue, the Id of the selected origin.
                    .Parametros.Add(New Presentacion.Plantilla.Reporte.Parametro With {.NomParametro = "@IORIGEN", .Valor = IIf(chkOrigen.Checked, 0, cmbOrigen.SelectedValue)})
                End If

                If chkPrincipioActivo.Checked Then
                    .Parametros.Add(.AddParametrosNull("@IPRINCIPIOACTIVO"))
                Else
                    ' Like the product lookup, the text needs an exact description match; a failed
                    ' match throws and the catch shows the error instead of the report.
                    .Parametros.Add(New Presentacion.Plantilla.Reporte.Parametro With {.NomParametro = "@IPRINCIPIOACTIVO", .Valor = _listaPrincipioActivo.Find(Function(x) x.Descripcion = txtPrincipioActivo.Text).IdPrincipio})
                End If

            End With

            ' The report form opens without blocking, and the filters go back to their defaults
            ' right away; with a caller's product, the dates return to the 30-day window.
            _frm.Show()
            inicializar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        ' Cancel only restores the defaults that inicializar sets and builds no report.
        inicializar()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub

    Private Sub MenuAceptarCancelar1_Load(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.Load
        ' All three menu items are made visible once the menu control has loaded.
        MenuAceptarCancelar1.mstpItemAceptar.Visible = True
        MenuAceptarCancelar1.mstpItemCancelar.Visible = True
        MenuAceptarCancelar1.mstpItemSalir.Visible = True
    End Sub

End Class
