' Shows a purchase order on the form and keeps its totals in step with the supplier and branch
' chosen in dgProveedorSede, where a supplier Id of 0 means no filter. TotalizarOrden recomputes
' the order's unit and money totals, then refreshes the header labels and the supplier-and-branch
' grid, in that order, because both read the totals it has just written. MostrarDetalleOrden and
' FiltrarProveedor bind the order lines to dgProductos, and MostrarComprasProveedor shows the
' purchase entries of the current line in dgProveedores. The filtering code stores the lines that
' have a purchase entry for the chosen supplier and branch in _ordenfiltrada and
' _lstordenfiltrada.
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS

Partial Public Class frmOrdenCompra
    Inherits Presentacion.Plantilla.FrmPlantilla

    ''' <summary>
    ''' Declared WithEvents so that Handles clauses in this class can respond to the controller's
    ''' events.
    ''' </summary>
    Private WithEvents _ctrlOrden As CtrlOrdenCompra = New CtrlOrdenCompra()
    Private cantAnt As Integer = 0
    Private _productosEntransito As New List(Of Producto)
    Private _OrdenEntransito As New List(Of EntidadNegocio.MMS.OrdenCompraCab)
    ''' <summary>
    ''' Rebuilt from scratch by MostrarOrdenesPorSede on every call and bound to dgOrdenes, with one
    ''' header for each supplier and branch pair.
    ''' </summary>
    Private _ordenesPorSede As New List(Of EntidadNegocio.MMS.OrdenCompraCab)
    Private _proveedoresSedes As New List(Of InventarioProveedor)
    ''' <summary>
    ''' The list bound to dgProductos. It refers to either the filtered lines or the order's own
    ''' DetalleOrden list, with no copy made.
    ''' </summary>
    Private _lstordenfiltrada As New List(Of OrdenCompraDet)
    ''' <summary>
    ''' Only its DetalleOrden is set in this code, and it is used for line counts and filtered
    ''' totals.
    ''' </summary>
    Private _ordenfiltrada As New OrdenCompraCab

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub MostrarOrdenesPorSede()
        Try
            Dim pro As Integer = 0 : Dim sed As Integer = 0


            ' A new list replaces the old one so that pairs from an earlier run cannot stay in the
            ' grid.
            _ordenesPorSede = New List(Of OrdenCompraCab)

            Dim orden As New OrdenCompraCab

            ' A pair gets a header only when the line's requested quantity and that supplier's own
            ' quantity are both above zero.
            If _orden.DetalleOrden.Count > 0 Then


                For Each det In _orden.DetalleOrden
                    If det.CantidadSolicitada > 0 Then

                        For Each prov In det.ComprasProveedor
                            If prov.CantidadSolicitada > 0 Then
                                pro = prov.Proveedor.Id
                                sed = prov.Sede.Id
                                ' Exists is checked so each supplier and branch pair appears once,
                                ' even when several lines buy from it.
                                If Not (_ordenesPorSede.Exists(Function(pv) pv.Proveedor.Id = pro And pv.Sede.Id = sed)) Then
                                    orden = New OrdenCompraCab
                                    orden.Id = _orden.Id
                                    orden.Proveedor = prov.Proveedor
                                    orden.Sede = prov.Sede
                                    orden.Fecha = _orden.Fecha

                                    _ordenesPorSede.Add(orden)

                                    'Seleccionare las ordenes del proveedor
                                    Dim _orden_prov_sede As List(Of OrdenCompraDet) =
                              (From det1 In _orden.DetalleOrden
                                   From prov1 In det1.ComprasProveedor
                               Where prov1.Proveedor.Id = pro And prov1.Sede.Id = sed
                                   Select det1).ToList

                                    Dim _ordenTotalizada = orden
                                    ' The sums cover every detail that has a purchase from this
                                    ' supplier and branch, using only the quantity and net total
                                    ' bought from them, so a detail bought from several suppliers
                                    ' is split between them.
                                    _ordenTotalizada.TotalUnidades = _orden_prov_sede.Sum(Function(d) d.CalcularCantidadSolicitadaRenglonPorSede(pro, sed))
                                    _ordenTotalizada.Total = _orden_prov_sede.Sum(Function(d) d.CalcularTotalSolicitadoRenglonPorSede(pro, sed))

                                End If
                            End If
                        Next

                    End If
                Next


            End If
            dgOrdenes.AutoGenerateColumns = False
            ' Setting the DataSource to Nothing first makes the grid bind the new list again
            ' rather than keep showing stale rows.
            dgOrdenes.DataSource = Nothing
            dgOrdenes.DataSource = _ordenesPorSede
            dgOrdenes.Refresh()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MostrarCabeceraOrden()
        Try
            ' With no order loaded, every label shows zero and today's date.
            If _orden Is Nothing Then
                lblNumeroOrden.Text = "0"
                lblUnidades.Text = "0"
                lblMonto.Text = FormatNumber(0, 2)
                lblFechaOrden.Text = FormatDateTime(Now, DateFormat.ShortDate)
                lblEstatus.Text = ""
                lblRenglones.Text = "0"

            Else
                lblNumeroOrden.Text = _orden.Id.ToString()
                lblUnidades.Text = FormatNumber(_orden.TotalUnidades, 0)
                lblMonto.Text = FormatNumber(_orden.Total, 2)
                lblFechaOrden.Text = FormatDateTime(_orden.Fecha, DateFormat.ShortDate)
                lblEstatus.Text = _orden.EstatusOrden.ToString()

                ' A supplier Id other than 0 means a filter is on. Only lines with an entry for
                ' that supplier and branch and a requested quantity above zero are counted. For
                ' example, of 5 lines, 3 may match and 2 of those have a quantity, so the label
                ' shows 2.
                If DirectCast(dgProveedorSede.CurrentRow.DataBoundItem, InventarioProveedor).Proveedor.Id <> 0 Then

                    _ordenfiltrada.DetalleOrden = (From o In _orden.DetalleOrden Where o.ComprasProveedor.Find(Function(p) p.Proveedor.Id = DirectCast(dgProveedorSede.CurrentRow.DataBoundItem, InventarioProveedor).Proveedor.Id And p.Sede.Id = DirectCast(dgProveedorSede.CurrentRow.DataBoundItem, InventarioProveedor).Sede.Id) IsNot Nothing).ToList


                    lblRenglones.Text = _ordenfiltrada.DetalleOrden.FindAll(Function(o) o.CantidadSolicitada > 0).Count.ToString


                Else
                    lblRenglones.Text = _orden.DetalleOrden.FindAll(Function(o) o.CantidadSolicitada > 0).Count.ToString

                End If


            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keeps the order number, date and status but shows zero line, unit and amount totals. These
    ''' labels are filled later by MostrarCabeceraOrden.
    ''' </summary>
    Private Sub InicializarCabeceraOrden()
        Try
            If IsNothing(_orden) Then
                lblRenglones.Text = "0"
                lblNumeroOrden.Text = "0"
                lblUnidades.Text = "0"
                lblMonto.Text = "0.00"
                lblFechaOrden.Text = FormatDateTime(Now, DateFormat.ShortDate)
                lblEstatus.Text = ""
            Else
                lblNumeroOrden.Text = _orden.Id.ToString()
                lblRenglones.Text = "0"
                lblUnidades.Text = "0"
                lblMonto.Text = "0.00"
                lblFechaOrden.Text = FormatDateTime(_orden.Fecha, DateFormat.ShortDate)
                lblEstatus.Text = _orden.EstatusOrden.ToString()
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' When a filter is on, the order's own TotalUnidades and Total are overwritten with the
    ''' figures for the filtered lines. The full quantity and TotalSolicitado of each line are used,
    ''' not the per-supplier split. The global discount is worked out over the same set of lines.
    ''' For example, line totals of 100 and 50 with a discount of 15 give a Total of 135.
    ''' </summary>
    Private Sub TotalizarOrden()
        Try

            If _orden.DetalleOrden.Count > 0 Then

                If DirectCast(dgProveedorSede.CurrentRow.DataBoundItem, InventarioProveedor).Proveedor.Id <> 0 Then

                    _ordenfiltrada.DetalleOrden = (From o In _orden.DetalleOrden Where o.ComprasProveedor.Find(Function(p) p.Proveedor.Id = DirectCast(dgProveedorSede.CurrentRow.DataBoundItem, InventarioProveedor).Proveedor.Id And p.Sede.Id = DirectCast(dgProveedorSede.CurrentRow.DataBoundItem, InventarioProveedor).Sede.Id) IsNot Nothing).ToList

                    _orden.TotalUnidades = _ordenfiltrada.DetalleOrden.Sum(Function(d) d.CantidadSolicitada)
                    _orden.Total = _ordenfiltrada.DetalleOrden.Sum(Function(d) d.TotalSolicitado) - _orden.CalcularDescuentoGlobal(_ordenfiltrada.DetalleOrden)

                Else
                    _orden.TotalUnidades = _orden.DetalleOrden.Sum(Function(d) d.CantidadSolicitada)
                    _orden.Total = _orden.DetalleOrden.Sum(Function(d) d.TotalSolicitado) - _orden.CalcularDescuentoGlobal(_orden.DetalleOrden)

                End If

            Else
                ' With no lines the totals are zero. The Integer 0 is converted implicitly to the
                ' label text "0".
                _orden.TotalUnidades = 0
                _orden.Total = 0
                lblRenglones.Text = 0
            End If
            ' The header must be refreshed before the branch grid, and both only after the totals
            ' are set. If an exception is thrown earlier, neither is refreshed.
            MostrarCabeceraOrden()
            MostrarOrdenesPorSede()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The current supplier row is painted light blue and all other rows white. If there is no
    ''' current row, the exception stops the loop before any row is painted.
    ''' </summary>
    Private Sub EstablecerColorProveedores()
        Try
            For Each fila As DataGridViewRow In dgProveedores.Rows
                If fila.Index = dgProveedores.CurrentRow.Index Then
                    fila.DefaultCellStyle.BackColor = Color.LightBlue
                Else
                    fila.DefaultCellStyle.BackColor = Color.White
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The info panels and grids are cleared before FiltrarProveedor binds them again, so no data
    ''' from the previous order or filter stays on screen. ClearSelection runs last so that no
    ''' supplier row starts out selected.
    ''' </summary>
    Private Sub MostrarDetalleOrden()
        Try
            InicializarInfoProducto()
            InicializarInfoProveedor()
            InicializarInfoDescuentos()
            dgProveedores.DataSource = Nothing
            dgDescuentos.DataSource = Nothing
            dgProductos.AutoGenerateColumns = False
            dgProductos.DataSource = Nothing
            FiltrarProveedor()
            PintarGrid()
            dgProveedores.ClearSelection()

        Catch ex As Exception


        End Try


    End Sub

    ''' <summary>
    ''' This method has no Try block of its own, so its exceptions go to the caller. Both the
    ''' filtered list and the bound list are replaced together so that they always match.
    ''' </summary>
    Private Sub FiltrarProveedor()
        If DirectCast(dgProveedorSede.CurrentRow.DataBoundItem, InventarioProveedor).Proveedor.Id <> 0 Then

            If _orden IsNot Nothing Then
                _ordenfiltrada.DetalleOrden = (From o In _orden.DetalleOrden Where o.ComprasProveedor.Find(Function(p) p.Proveedor.Id = DirectCast(dgProveedorSede.CurrentRow.DataBoundItem, InventarioProveedor).Proveedor.Id And p.Sede.Id = DirectCast(dgProveedorSede.CurrentRow.DataBoundItem, InventarioProveedor).Sede.Id) IsNot Nothing).ToList


                If _ordenfiltrada.DetalleOrden IsNot Nothing And _ordenfiltrada.DetalleOrden.Count > 0 Then


                    _lstordenfiltrada = _ordenfiltrada.DetalleOrden
                    ' After binding, the current row is the first line. Its purchase entries fill
                    ' dgProveedores, limited to the chosen supplier and branch.
                    dgProductos.DataSource = _lstordenfiltrada
                    If dgProductos.CurrentCell.Value IsNot Nothing Then
                        Dim det As OrdenCompraDet = DirectCast(dgProductos.CurrentRow.DataBoundItem, OrdenCompraDet)
                        If det.ComprasProveedor IsNot Nothing Then

                            If DirectCast(dgProveedorSede.CurrentRow.DataBoundItem, InventarioProveedor).Proveedor.Id <> 0 Then
                                dgProveedores.DataSource = det.ComprasProveedor.FindAll(Function(p) p.Proveedor.Id = DirectCast(dgProveedorSede.CurrentRow.DataBoundItem, InventarioProveedor).Proveedor.Id And p.Sede.Id = DirectCast(dgProveedorSede.CurrentRow.DataBoundItem, InventarioProveedor).Sede.Id)
                            Else
                                dgProveedores.DataSource = det.ComprasProveedor
                            End If

                            dgProveedores.CurrentCell.Selected = False
                        End If
                        det = Nothing
                    End If
                Else
                    dgProductos.DataSource = Nothing
                End If

            Else
                dgProductos.DataSource = Nothing
            End If
        Else
            ' Without a filter, both fields and the grid point to the order's own DetalleOrden.
            ' Edits made through the grid therefore change the order itself.
            If _orden IsNot Nothing Then
                _lstordenfiltrada = _orden.DetalleOrden
                _ordenfiltrada.DetalleOrden = _orden.DetalleOrden
                dgProductos.DataSource = _lstordenfiltrada
            Else
                dgProductos.DataSource = Nothing
            End If

        End If
    End Sub

    ''' <summary>
    ''' Shows the purchase entries of the current product line, limited to the chosen supplier and
    ''' branch unless the supplier Id is 0. Clearing the current cell's selection leaves no supplier
    ''' row highlighted.
    ''' </summary>
    Private Sub MostrarComprasProveedor()
        Try
            dgProveedores.AutoGenerateColumns = False
            InicializarInfoProveedor()
            InicializarInfoDescuentos()
            dgProveedores.DataSource = Nothing
            dgDescuentos.DataSource = Nothing

            If dgProductos.CurrentCell.Value IsNot Nothing Then

                Dim det As OrdenCompraDet = DirectCast(dgProductos.CurrentRow.DataBoundItem, OrdenCompraDet)

                If det.ComprasProveedor IsNot Nothing Then
                    If DirectCast(dgProveedorSede.CurrentRow.DataBoundItem, InventarioProveedor).Proveedor.Id <> 0 Then
                        dgProveedores.DataSource = det.ComprasProveedor.FindAll(Function(p) p.Proveedor.Id = DirectCast(dgProveedorSede.CurrentRow.DataBoundItem, InventarioProveedor).Proveedor.Id And p.Sede.Id = DirectCast(dgProveedorSede.CurrentRow.DataBoundItem, InventarioProveedor).Sede.Id)
                    Else
                        dgProveedores.DataSource = det.ComprasProveedor
                    End If

                    dgProveedores.CurrentCell.Selected = False
                End If
                det = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub


End Class
