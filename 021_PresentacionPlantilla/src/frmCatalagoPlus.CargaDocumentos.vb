' Loads the search results for the catalog form's lists of manufacturers, product types, sales
' invoices, sales returns, purchase orders, purchase receipts, purchase returns and companies, one
' loader per list. Most loaders pass the text in txtBuscar and the criterion chosen in
' cboBuscarPor to that list's controller. In multi-selection mode every loader first drops the
' entries the user has not ticked, then appends only the results whose key is not already in the
' list, so earlier choices survive a new search. In single-selection mode the list is replaced by
' the new result. Some loaders also read _filtro, _parametros(0), _idProv or the cash register
' linked to this computer's name.
Imports EntidadNegocio.General
Imports EntidadNegocio.SDS
Imports LogicaNegocio.SDS
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS
Imports EntidadNegocio.CMS
Imports LogicaNegocio.CMS

Partial Public Class frmCatalagoPlus
    Inherits FrmPlantilla

#Region "Fabricantes"

    ''' <summary>
    ''' In multi-selection mode results with Id 0 are left out and duplicates are found by Codigo.
    ''' In single-selection mode the whole result replaces the list, including any Id 0 entry.
    ''' </summary>
    Private Sub ObtenerItemsFabricante()
        If _multiSeleccion Then
            ' Removing unticked entries before the merge keeps only what the user chose from
            ' earlier searches. Without it, every result of every past search would pile up in the
            ' list.
            Me._fabricantes.RemoveAll(Function(p) p.Seleccionado = False)
            For Each fabricante In Me._ctrlFabricante.ObtenerItems(Me.txtBuscar.Text, Me.cboBuscarPor.SelectedValue).Where(Function(f) f.Id <> 0).Select(Function(f) f).ToList
                If Not Me._fabricantes.Exists(Function(p) p.Codigo = fabricante.Codigo) Then
                    Me._fabricantes.Add(fabricante)
                End If
            Next
        Else
            Me._fabricantes = Nothing
            Me._fabricantes = Me._ctrlFabricante.ObtenerItems(Me.txtBuscar.Text, Me.cboBuscarPor.SelectedValue)
        End If
    End Sub
#End Region

#Region "TipoProducto"

    ''' <summary>
    ''' Follows the same rules as the manufacturer loader: Id 0 results are skipped when merging,
    ''' and Codigo is the duplicate key.
    ''' </summary>
    Private Sub ObtenerItemsTipoProducto()
        If _multiSeleccion Then
            Me._tipoProductos.RemoveAll(Function(p) p.Seleccionado = False)
            For Each tipoProd In Me._ctrlTipoProducto.ObtenerItems(Me.txtBuscar.Text, Me.cboBuscarPor.SelectedValue).Where(Function(t) t.Id <> 0).Select(Function(t) t).ToList
                If Not Me._tipoProductos.Exists(Function(p) p.Codigo = tipoProd.Codigo) Then
                    Me._tipoProductos.Add(tipoProd)
                End If
            Next
        Else
            Me._tipoProductos = Nothing
            Me._tipoProductos = Me._ctrlTipoProducto.ObtenerItems(Me.txtBuscar.Text, Me.cboBuscarPor.SelectedValue)
        End If
    End Sub
#End Region

#Region "FacturaCab"

    ''' <summary>
    ''' Looks up the cash register assigned to this machine by its computer name and limits the
    ''' invoice search to that register's NumeroCaja.
    ''' </summary>
    Private Sub ObtenerItemsFacturaCab()
        Dim cab As New EntidadNegocio.SDS.Caja
        Dim ctrlCaja As New LogicaNegocio.SDS.CtrlCaja
        cab = ctrlCaja.ObtenerCajaPorEstacion(My.Computer.Name)

        If _multiSeleccion Then
            Me._facturasCab.RemoveAll(Function(p) p.Seleccionado = False)
            For Each facturaCab As FacturaCab In Me._ctrlFactura.ObtenerItems(Me.txtBuscar.Text, cab.NumeroCaja, Me.cboBuscarPor.SelectedValue)
                ' Invoices are matched by NumeroFactura, so a result with the same number as an
                ' entry the user already ticked is not added again.
                If Not Me._facturasCab.Exists(Function(p) p.NumeroFactura = facturaCab.NumeroFactura) Then
                    Me._facturasCab.Add(facturaCab)
                End If
            Next
        Else
            Me._facturasCab = Nothing
            Me._facturasCab = Me._ctrlFactura.ObtenerItems(Me.txtBuscar.Text, cab.NumeroCaja, Me.cboBuscarPor.SelectedValue)
        End If
    End Sub

    Private Sub ObtenerItemsTodasFacturaCab()      'Este metodo es para el buscador de Devolucion de Venta porque se puede buscar una factura en cualquier caja
        If _multiSeleccion Then
            Me._facturasCab.RemoveAll(Function(p) p.Seleccionado = False)
            ' The register number comes from _parametros(0), supplied by the caller, rather than
            ' from this machine's register, so _parametros must hold at least one element.
            For Each facturaCab As FacturaCab In Me._ctrlFactura.ObtenerItems(Me.txtBuscar.Text, _parametros(0), Me.cboBuscarPor.SelectedValue)
                If Not Me._facturasCab.Exists(Function(p) p.NumeroFactura = facturaCab.NumeroFactura) Then
                    Me._facturasCab.Add(facturaCab)
                End If
            Next
        Else
            Me._facturasCab = Nothing
            Me._facturasCab = Me._ctrlFactura.ObtenerItems(Me.txtBuscar.Text, _parametros(0), Me.cboBuscarPor.SelectedValue)
        End If
    End Sub

    Private Sub ObtenerItemsDevolucionesVenta()
        If _multiSeleccion Then
            Me._devolucionesCab.RemoveAll(Function(p) p.Seleccionado = False)
            ' Returns are also matched by NumeroFactura and scoped by _parametros(0), in the same
            ' way as the invoice loader above.
            For Each devolCab In Me._ctrlDevoluciones.ObtenerItems(Me.txtBuscar.Text, _parametros(0), Me.cboBuscarPor.SelectedValue)
                If Not Me._devolucionesCab.Exists(Function(p) p.NumeroFactura = devolCab.NumeroFactura) Then
                    Me._devolucionesCab.Add(devolCab)
                End If
            Next
        Else
            Me._devolucionesCab = Nothing
            Me._devolucionesCab = Me._ctrlDevoluciones.ObtenerItems(Me.txtBuscar.Text, _parametros(0), Me.cboBuscarPor.SelectedValue)
        End If
    End Sub
#End Region

#Region "Maestro de Orden de Compra"

    ''' <summary>
    ''' When _filtro is "Orden Compra Proveedor" the search is limited to supplier _idProv;
    ''' otherwise the light master records are searched. Liquidated orders are dropped only when
    ''' merging in multi-selection mode, so single-selection mode still lists them.
    ''' </summary>
    Private Sub ObtenerItemsOrdenCompra()
        Dim items As New List(Of OrdenCompraCab2)
        If _filtro = "Orden Compra Proveedor" Then
            items = _ctrlOrdenCompra.ObtenerOrdenCompraProveedor(_idProv, txtBuscar.Text, Me.cboBuscarPor.SelectedValue)
        Else
            items = _ctrlOrdenCompra.ObtenerMaestrosLight(txtBuscar.Text, Me.cboBuscarPor.SelectedValue)
        End If

        If _multiSeleccion Then
            Me._ordenesCompra.RemoveAll(Function(p) p.Seleccionado = False)
            For Each maestro In items.Where(Function(O) O.Estatus <> EnumEstatus.EstadoOrdenCompra.Liquidado).Select(Function(O) O).ToList
                If Not Me._ordenesCompra.Exists(Function(p) p.Id = maestro.Id) Then
                    Me._ordenesCompra.Add(maestro)
                End If
            Next
        Else
            Me._ordenesCompra = Nothing
            Me._ordenesCompra = items
        End If
    End Sub
#End Region

#Region "Recepcion Orden Compra"

    ''' <summary>
    ''' _filtro picks the source. An empty value or "Recepcion" runs the text search. "Devolucion"
    ''' ignores the search box and passes 2 with the Devolucion criterion. Any other value is taken
    ''' as a supplier id, so _filtro "15" becomes ObtenerItems("15", IdProveedor).
    ''' </summary>
    Private Sub ObtenerItemsCompraCab()
        Dim items As New List(Of CompraCab)

        If _filtro <> "" Then
            If _filtro = "Recepcion" Then
                items = Me._ctrlCompra.ObtenerItems(txtBuscar.Text, Me.cboBuscarPor.SelectedValue).ToList
            ElseIf _filtro = "Devolucion" Then
                items = Me._ctrlCompra.ObtenerItems(2, EnumBuscarPor.Compra.Devolucion).ToList
            Else
                items = Me._ctrlCompra.ObtenerItems(_filtro, EnumBuscarPor.Compra.IdProveedor).ToList
            End If

        Else
            items = Me._ctrlCompra.ObtenerItems(txtBuscar.Text, Me.cboBuscarPor.SelectedValue).ToList
        End If

        If _multiSeleccion Then
            Me._comprasCab.RemoveAll(Function(p) p.Seleccionado = False)
            For Each maestro In items
                ' Receipts are matched by Id, and every result is merged with no status filter.
                If Not Me._comprasCab.Exists(Function(p) p.Id = maestro.Id) Then
                    Me._comprasCab.Add(maestro)
                End If
            Next
        Else
            Me._comprasCab = Nothing
            Me._comprasCab = items
        End If
    End Sub
#End Region

#Region "Devolución Orden Compra"

    ''' <summary>
    ''' Only returns with status Nuevo or Procesada are kept, in both modes. A non-empty _filtro is
    ''' used as the supplier id, and the search box is then ignored.
    ''' </summary>
    Private Sub ObtenerItemsDevCompraCab()
        Dim items As New List(Of DevolucionCompraCab)

        If _filtro <> "" Then
            items = Me._ctrlDevCompra.ObtenerItems(_filtro, EnumBuscarPor.DevolucionCompra.IdProveedor).
                Where(Function(p) p.EstatusDev = EnumEstatus.EstadoDevolucion.Nuevo Or p.EstatusDev = EnumEstatus.EstadoDevolucion.Procesada).Select(Function(p) p).ToList
        Else
            items = Me._ctrlDevCompra.ObtenerItems(txtBuscar.Text, Me.cboBuscarPor.SelectedValue).
                Where(Function(p) p.EstatusDev = EnumEstatus.EstadoDevolucion.Nuevo Or p.EstatusDev = EnumEstatus.EstadoDevolucion.Procesada).Select(Function(p) p).ToList
        End If

        If _multiSeleccion Then
            Me._devComprasCab.RemoveAll(Function(p) p.Seleccionado = False)
            For Each maestro In items
                If Not Me._devComprasCab.Exists(Function(p) p.Id = maestro.Id) Then
                    Me._devComprasCab.Add(maestro)
                End If
            Next
        Else
            Me._devComprasCab = Nothing
            Me._devComprasCab = items
        End If
    End Sub
#End Region

#Region "CMS Sociedad"
    ''' <summary>
    ''' Declared as Object, so the loaders above compare it with strings at run time.
    ''' </summary>
    Private _filtro As Object

    Private Sub ObtenerItemsSociedad()
        If _multiSeleccion Then
            Me._sociedades.RemoveAll(Function(p) p.Seleccionado = False)
            Dim idSociedad As Integer
            For Each sociedad In Me._ctrlSociedad.ObtenerItemsSociedad(Me.txtBuscar.Text, Me.cboBuscarPor.SelectedValue)
                ' The id is copied into a local before the Exists lambda, and IdSociedad is the
                ' duplicate key for companies.
                idSociedad = sociedad.IdSociedad
                If Not Me._sociedades.Exists(Function(p) p.IdSociedad = idSociedad) Then
                    Me._sociedades.Add(sociedad)
                End If
            Next
        Else
            Me._sociedades = Nothing
            Me._sociedades = Me._ctrlSociedad.ObtenerItemsSociedad(Me.txtBuscar.Text, Me.cboBuscarPor.SelectedValue)
        End If
    End Sub
#End Region
End Class
