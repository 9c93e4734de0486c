' Handles receiving purchased goods against a purchase order or an invoice. It fills the supplier
' combo and the location column of the inventory grid, and it checks a typed order number before
' copying that order's supplier and site into the header. The detail lines in
' `_compra.DetalleCompra` are bound to `dgProductos`. `TotalizarRenglon` works out each line's net
' costs, total and tax. `TotalizarFactura` adds the lines up into `_compra`, and
' `MostrarTotalesFactura` formats those totals into labels. `InicializarControls`-style state
' changes come from `InicializarControles`, which clears, enables or locks the group boxes for
' each `Accion`, so `_compra` and the screen change state together.
Imports Entidad.Utilidades
Imports Dato.Conexion
Imports Logica
Imports Presentacion.Plantilla
Partial Public Class frmRecepcionMercancia
    Inherits Presentacion.Plantilla.FrmPlantilla

    Private _ctrlCompra As New LogicaNegocio.MMS.CtrlCompra
    Private _ctrlProductoCodigoBarra As LogicaNegocio.MMS.CtrlProductoCodigoBarras
    ''' <summary>
    ''' Lookup list behind the location combo column of `dgInventario`. It is rebuilt by
    ''' `CargarUbicacionesEngridInventario`.
    ''' </summary>
    Private _ubicaciones As New List(Of EntidadNegocio.MMS.Ubicacion)
    Private dctoModificado As Boolean = False

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub
    Private Sub CargarProveedores()
        Try
            Me._ctrlProveedor = New LogicaNegocio.MMS.CtrlProveedor
            Dim proveedores As New List(Of EntidadNegocio.MMS.Proveedor)
            proveedores = Me._ctrlProveedor.ObtenerItemsLight(String.Empty, 1)
            cmbProveedor.DisplayMember = "Descripcion"
            cmbProveedor.ValueMember = "Id"
            ' Only active suppliers are offered. `DisplayMember` and `ValueMember` are set before
            ' `DataSource`, so the combo binds with them at once.
            cmbProveedor.DataSource = proveedores.FindAll(Function(p) p.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    Private Sub CargarUbicacionesEngridInventario()
        Try
            Dim ctrlUbicaciones As New LogicaNegocio.MMS.CtrlUbicacion
            ' Loads the locations found by site for the value 1.
            _ubicaciones = ctrlUbicaciones.ObtenerItems(1, EntidadNegocio.General.EnumBuscarPor.Ubicacion.Sede)
            _ubicaciones.RemoveAll(Function(u) u.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Inactivo)
            ' The blank entry with Id 0 gives grid cells a valid "no location" choice. A combo
            ' column cell whose value is missing from its list raises a data error.
            _ubicaciones.Add(New EntidadNegocio.MMS.Ubicacion() With {.Id = 0, .Descripcion = String.Empty})
            Dim Colubicacion As DataGridViewComboBoxColumn = dgInventario.Columns("celUbicacion")
            ' Sorting by description puts the blank entry first, because an empty string sorts
            ' before any other text.
            Colubicacion.DataSource = _ubicaciones.OrderBy(Function(u) u.Descripcion).ToList
            Colubicacion.DisplayMember = "Descripcion"
            Colubicacion.ValueMember = "Id"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub
    Private Sub MenuMaestro1_MenuSalir(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMaestro1.MenuSalir
        Me.Close()
    End Sub
    Private Sub CargarOrdenesPorRecibir()

    End Sub
    Private Sub TotalizarFactura()
        _compra.SubtotalExento = CDec(_compra.CalcularTotalExento)
        _compra.SubtotalGravado = CDec(_compra.CalcularTotalGrabable())
        ' The global discount is written to the label and read back with `CDbl` below, so the
        ' label carries the value. It must hold numeric text, which `LimpiarTotales` ensures by
        ' resetting it to "0.00".
        lblDescuentoGlobal.Text = _compra.CalcularDescuentoGlobal(_compra.DetalleCompra)
        _compra.MontoImpuesto = _compra.CalcularTotalImpuesto(_compra.DetalleCompra)
        ' Total is line total minus global discount plus tax. For example, 1000 − 50 + 114 gives
        ' 1064, formatted as "1,064.00" before it is assigned.
        _compra.Total = Format(((_compra.CalcularTotal - CDbl(lblDescuentoGlobal.Text)) + _compra.MontoImpuesto), "###,###0.00")
    End Sub
    ''' <summary>
    ''' Recomputes one detail line in place: `CostoNeto`, `CostoNetoEmpaque`, `TotalNeto` and
    ''' `MontoImpuesto`. Errors are shown to the user and not rethrown.
    ''' </summary>
    Private Sub TotalizarRenglon(ByRef detalleRenglon As EntidadNegocio.MMS.CompraDet)
        Try
            Dim montoneto As Decimal = Nothing
            Dim montoConEmpaque As Decimal = Nothing
            With detalleRenglon
                If rbtnFactura.Checked Then
                    ' Picks discounts with Id 23 that have both a positive `Valor` and a positive
                    ' `UnidadEmpaque`.
                    Dim desc As List(Of EntidadNegocio.MMS.DescuentoProveedor) = .Descuentos.Where(Function(d) d.Id = 23 And d.Valor > 0 And d.UnidadEmpaque > 0).Select(Function(d) d).ToList
                    If desc.Count > 0 Then
                        ' In invoice mode with such a discount, both cost fields take the
                        ' package-applied net. In every other case `CostoNeto` keeps the net
                        ' before the package step.
                        montoneto = .CalcularNetoSinEmpaque(.CostoBruto, .Descuentos, .Producto.Regulado)
                        .CostoNeto = .CalcularNetoConEmpaque(montoneto, .Descuentos, .Producto.Regulado)
                        .CostoNetoEmpaque = .CostoNeto
                    Else
                        montoneto = .CalcularNetoSinEmpaque(.CostoBruto, .Descuentos, .Producto.Regulado)
                        .CostoNeto = montoneto
                        montoConEmpaque = .CalcularNetoConEmpaque(montoneto, .Descuentos, .Producto.Regulado)
                        .CostoNetoEmpaque = montoConEmpaque
                    End If
                Else
                    'Calculamos neto
                    montoneto = .CalcularNetoSinEmpaque(.CostoBruto, .Descuentos, .Producto.Regulado)
                    .CostoNeto = montoneto
                    montoConEmpaque = .CalcularNetoConEmpaque(montoneto, .Descuentos, .Producto.Regulado)
                    .CostoNetoEmpaque = montoConEmpaque
                End If
                ' The line total and tax are calculated only after both cost fields have been set.
                .TotalNeto = .CalcularTotalRenglon()
                .MontoImpuesto = .CalcularMontoImpuesto(detalleRenglon)
                ' Repaints the grid so the bound row shows the changed values.
                dgProductos.Refresh()
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    Private Sub TotalizarRenglones()
        ' Each row's `DataBoundItem` is the `CompraDet` it displays, so totals are written
        ' straight into `_compra.DetalleCompra`.
        For Each filas In dgProductos.Rows
            Dim detalleCompra As EntidadNegocio.MMS.CompraDet = filas.DataBoundItem
            TotalizarRenglon(detalleCompra)
        Next
    End Sub
    Private Sub MostrarTotalesFactura()
        lblExento.Text = Format(_compra.SubtotalExento, "###,###0.00")
        lblGravable.Text = Format(_compra.SubtotalGravado, "###,###0.00")
        lblImpuesto.Text = Format(_compra.MontoImpuesto, "###,###0.00")
        lblTotal.Text = Format(_compra.Total, "###,###0.00")
    End Sub
    Private Sub MostrarDetalleFactura()
        Try
            dgProductos.AutoGenerateColumns = False
            ' Clearing the source first makes the grid rebind even when the same list instance is
            ' assigned again. An empty detail list leaves the grid unbound.
            dgProductos.DataSource = Nothing
            If _compra.DetalleCompra.Count > 0 Then
                dgProductos.DataSource = _compra.DetalleCompra
            End If
            ' Line totals are recomputed on display only when invoice mode is not selected.
            If Not rbtnFactura.Checked Then
                TotalizarRenglones()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Replaces the document and its detail lists with new empty instances, which discards any
    ''' lines loaded before.
    ''' </summary>
    Private Sub InstanciarNuevaCarga()
        Me._ctrlOrdenCompra = New LogicaNegocio.MMS.CtrlOrdenCompra
        Me._compra = New EntidadNegocio.MMS.CompraCab
        Me._compra.DetalleCompra = New List(Of EntidadNegocio.MMS.CompraDet)
        Me._detallecompra = New List(Of EntidadNegocio.MMS.CompraDet)
    End Sub
    ''' <summary>
    ''' Every branch clears the line, inventory and discount boxes. `Nuevo` opens only the document
    ''' box, in order mode. `Carga` opens the line boxes and locks the document. `Inicial` and
    ''' `Cancelar` clear and lock everything.
    ''' </summary>
    Private Sub InicializarControles(ByVal _tipoAccion As Accion)
        Select Case _tipoAccion
            Case Accion.Nuevo
                LimpiarControles(gbProductos)
                LimpiarControles(gbInventario)
                LimpiarControles(gbDescuentos)
                LimpiarControles(gbDocumento)
                LimpiarTotales()

                DesHabilitarControles(gbProductos, True)
                DesHabilitarControles(gbInventario, True)
                DesHabilitarControles(gbDescuentos, True)
                HabilitarControles(gbDocumento, True)
                rbtnOrden.Checked = True
                ' Called after `rbtnOrden` is checked so the load mode matches the selected
                ' option.
                ActualizarModalidadDeCarga()
                txtOrden.Focus()
            Case Accion.Carga
                LimpiarControles(gbProductos)
                LimpiarControles(gbInventario)
                LimpiarControles(gbDescuentos)
                HabilitarControles(gbProductos, True)
                HabilitarControles(gbInventario, True)
                HabilitarControles(gbDescuentos, True)
                DesHabilitarControles(gbDocumento, True)
                dgProductos.Focus()
            Case Accion.Inicial
                LimpiarControles(gbProductos)
                LimpiarControles(gbInventario)
                LimpiarControles(gbDescuentos)
                LimpiarControles(gbDocumento)
                LimpiarTotales()
                DesHabilitarControles(gbProductos, True)
                DesHabilitarControles(gbInventario, True)
                DesHabilitarControles(gbDescuentos, True)
                DesHabilitarControles(gbDocumento, True)
                txtOrden.Focus()
            Case Accion.Cancelar
                LimpiarControles(gbProductos)
                LimpiarControles(gbInventario)
                LimpiarControles(gbDescuentos)
                LimpiarControles(gbDocumento)
                LimpiarTotales()
                DesHabilitarControles(gbProductos, True)
                DesHabilitarControles(gbInventario, True)
                DesHabilitarControles(gbDescuentos, True)
                DesHabilitarControles(gbDocumento, True)

                txtOrden.Focus()
        End Select
        dgProductos.Refresh()
        dgDescuentos.Refresh()
        dgInventario.Refresh()
    End Sub
    ''' <summary>
    ''' Resets the totals to "0.00" so that later numeric reads of these labels succeed.
    ''' </summary>
    Private Sub LimpiarTotales()
        lblExento.Text = "0.00"
        lblGravable.Text = "0.00"
        lblDescuentoGlobal.Text = "0.00"
        lblImpuesto.Text = "0.00"
        lblTotal.Text = "0.00"
    End Sub
    Private Sub MenuMaestro1_MenuNuevo(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMaestro1.MenuNuevo
        InicializarControles(Accion.Nuevo)
        ' Keeps the menu buttons in step with the new-document state set just above.
        MenuMaestro1.ControlBotonesMenu(MenuMaestro.AccionMenu.Nuevo)
    End Sub
    Private Sub CargarOrdenCompra()
        _ordenSeleccionada = Nothing
        Dim ctrlOrden As New LogicaNegocio.MMS.CtrlOrdenCompra
        ' `CInt` raises an error on empty or non-numeric text. That error, like the two thrown
        ' below, goes to the caller.
        _ordenSeleccionada = ctrlOrden.ObtenerMaestro(CInt(txtOrden.Text))
        ' An Id of 0 means no order was found. The selection and the text box are cleared before
        ' the error is thrown, so no stale order remains.
        If _ordenSeleccionada.Id = 0 Then
            _ordenSeleccionada = Nothing
            txtOrden.Text = String.Empty
            Throw New Exception("Dato invalido. Orden Compra")
        End If
        ' Closed or voided orders cannot be received.
        If _ordenSeleccionada.EstatusOrden = EntidadNegocio.General.EnumEstatus.EstadoOrdenCompra.Cerrado Or _ordenSeleccionada.EstatusOrden = EntidadNegocio.General.EnumEstatus.EstadoOrdenCompra.Anulado Then
            _ordenSeleccionada = Nothing
            txtOrden.Text = String.Empty
            Throw New Exception("Operación invalida. Estatus del Documento no Valido para la operación. Orden de Compra")
        End If
        ' Rewrites the text box with the stored Id, so "007" becomes "7".
        txtOrden.Text = _ordenSeleccionada.Id
        ' Selects the supplier and site in their combos by value. Both combos must already be
        ' filled for this to work.
        cmbProveedor.SelectedValue = _ordenSeleccionada.Proveedor.Id
        cmbSede.SelectedValue = _ordenSeleccionada.SedeId
    End Sub
End Class
