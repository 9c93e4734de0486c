''' <summary>
''' Holds one product line of a purchase order and prices it from its supplier entries. The line
''' keeps the product, the requested quantities, and lists of branch and supplier inventory entries.
''' TotalSolicitado and CalcularTotalSolicitadoRenglonPorSede price each supplier entry by splitting
''' its requested quantity into whole packages, via ObtenerCantidadesConEmpaque, and loose units,
''' each charged at its own net price. CalcularNetoSinEmpaque and CalcularNetoConEmpaque derive
''' those prices from a gross cost and a discount list, and the second takes the first's result as
''' its input. The read-only code, description and inventory properties read through the product
''' object held in _producto.
''' </summary>
Public Class OrdenCompraDet
    Private _id As Integer
    ''' <summary>
    ''' Created with a new Producto so the read-only code, description and inventory properties work
    ''' on a fresh line. Being a public field, it can also be replaced without going through the
    ''' Producto setter.
    ''' </summary>
    Public _producto As Producto = New Producto
    Private _cantidadSolicitada As Integer
    ''' <summary>
    ''' Branch purchases are only stored and returned here; no calculation in this class reads them.
    ''' </summary>
    Private _comprasSucursal As List(Of InventarioSucursal)
    ''' <summary>
    ''' Every total and quantity calculation here reads these supplier entries. TotalSolicitado
    ''' iterates them without a null check, so the list must be assigned before that property is
    ''' read.
    ''' </summary>
    Private _comprasProveedor As List(Of InventarioProveedor)
    Private _estatus As General.EnumEstatus.Registro
    ''' <summary>
    ''' Assigning Nothing to an enum gives its zero value, so a new line starts in whichever Edicion
    ''' member has the value 0.
    ''' </summary>
    Private _edicion As General.EnumEstatus.Edicion = Nothing

    Private _dias As Integer
    Private _diaspromedioventas As Integer
    Private _cantidadSugerida As Integer
    Private _seleccionado As Boolean
    Private _costoBruto As Decimal
    Private _costoNeto As Decimal
    Private _costoNetoEmpaque As Decimal
    Private _totalNeto As Decimal
    Private _cantidadTransito As Integer
    Private _esnuevo As Boolean
    Private _CantidadOrden As Integer
    Private _DescripcionProducto As String

    Public Property CantidadOrden() As Integer
        Get
            Return _CantidadOrden
        End Get
        Set(ByVal value As Integer)
            _CantidadOrden = value
        End Set
    End Property

    Public Property DescripcionProducto() As String
        Get
            Return _DescripcionProducto
        End Get
        Set(ByVal value As String)
            _DescripcionProducto = value
        End Set
    End Property

    Public Property Id() As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            _id = value
        End Set
    End Property

    Public Property Producto() As Producto
        Get
            Return _producto
        End Get
        Set(ByVal value As Producto)
            _producto = value
        End Set
    End Property

    Public Property CantidadSolicitada() As Integer
        Get
            Return _cantidadSolicitada
        End Get
        Set(ByVal value As Integer)
            _cantidadSolicitada = value
        End Set
    End Property

    Public Property ComprasSucursal() As List(Of InventarioSucursal)
        Get
            Return _comprasSucursal
        End Get
        Set(ByVal value As List(Of InventarioSucursal))
            _comprasSucursal = value
        End Set
    End Property

    Public Property ComprasProveedor() As List(Of InventarioProveedor)
        Get
            Return _comprasProveedor
        End Get
        Set(ByVal value As List(Of InventarioProveedor))
            _comprasProveedor = value
        End Set
    End Property

    Public Property Estatus() As General.EnumEstatus.Registro
        Get
            Return _estatus
        End Get
        Set(ByVal value As General.EnumEstatus.Registro)
            _estatus = value
        End Set
    End Property

    Public Property Edicion() As General.EnumEstatus.Edicion
        Get
            Return _edicion
        End Get
        Set(ByVal value As General.EnumEstatus.Edicion)
            _edicion = value
        End Set
    End Property

    Public ReadOnly Property ProductoCodigo() As String
        Get
            Return _producto.Codigo
        End Get
    End Property

    Public ReadOnly Property ProductoDescripcion() As String
        Get
            Return _producto.Descripcion
        End Get
    End Property

    ''' <summary>
    ''' Reads through Producto.Inventario, so both the product and its inventory object must be set,
    ''' or this throws.
    ''' </summary>
    Public ReadOnly Property InventarioExistencia() As Integer
        Get
            Return _producto.Inventario.Cantidad
        End Get
    End Property

    Public ReadOnly Property InventarioStockMin() As Integer
        Get
            Return _producto.Inventario.StockMinimo
        End Get
    End Property

    Public ReadOnly Property InventarioStockMax() As Integer
        Get
            Return _producto.Inventario.StockMaximo
        End Get
    End Property

    Public Property Dias() As Integer
        Get
            Return _dias
        End Get
        Set(ByVal value As Integer)
            _dias = value
        End Set
    End Property

    Public Property DiasPromedioventas() As Integer
        Get
            Return _diaspromedioventas
        End Get
        Set(ByVal value As Integer)
            _diaspromedioventas = value
        End Set
    End Property

    Public Property CantidadSugerida() As Integer
        Get
            Return _cantidadSugerida
        End Get
        Set(ByVal value As Integer)
            _cantidadSugerida = value
        End Set
    End Property

    Public Property CantidadTransito() As Integer
        Get
            Return _cantidadTransito
        End Get
        Set(ByVal value As Integer)
            _cantidadTransito = value
        End Set
    End Property

    Public ReadOnly Property TotalSolicitado() As Decimal
        Get
            'Este valor debe ser calculada sumando el Contenido de la Lista de Inventario de Proveedor
            Dim _Total As Decimal = CDec(0)
            Dim unidadEmpaque As Integer = 0
            Dim _nuevaCantidadConEmpaque As Integer
            Dim _nuevaCantidadSinEmpaque As Integer
            Dim _totalConEmpaque As Decimal
            Dim _totalSinEmpaque As Decimal

            For Each IP As InventarioProveedor In _comprasProveedor

                ' The first discount with a positive package size supplies the package size used
                ' for this entry.
                If IP.Descuentos.Exists(Function(d As DescuentoProveedor) d.UnidadEmpaque > 0) Then
                    unidadEmpaque = IP.Descuentos.Find(Function(d As DescuentoProveedor) d.UnidadEmpaque > 0).UnidadEmpaque
                End If

                ' Package pricing applies only when both the package size and the package net
                ' price are positive. For example, 25 requested in packages of 12 gives 24 units
                ' at PrecioNetoEmpaque and 1 unit at PrecioNeto, so at 9.00 and 10.00 the entry
                ' adds 226.00.
                If unidadEmpaque > 0 And IP.PrecioNetoEmpaque > 0 Then
                    _nuevaCantidadConEmpaque = ObtenerCantidadesConEmpaque(IP.CantidadSolicitada, unidadEmpaque)
                    _nuevaCantidadSinEmpaque = IP.CantidadSolicitada - _nuevaCantidadConEmpaque

                    _totalConEmpaque = _nuevaCantidadConEmpaque * IP.PrecioNetoEmpaque
                    _totalSinEmpaque = _nuevaCantidadSinEmpaque * IP.PrecioNeto

                    _Total += _totalConEmpaque + _totalSinEmpaque
                    ' Skips the plain pricing below so the entry is not counted twice.
                    Continue For
                End If

                ' Without package pricing, every requested unit is charged at PrecioNeto.
                _Total += IP.CantidadSolicitada * IP.PrecioNeto
            Next
            ' Only the final sum is rounded to two decimals, not each entry.
            Return Math.Round(_Total, 2)
        End Get
    End Property

    Public Property Seleccionado() As Boolean
        Get
            Return _seleccionado
        End Get
        Set(ByVal value As Boolean)
            _seleccionado = value
        End Set
    End Property

    Public Property CostoBruto() As Decimal
        Get
            Return _costoBruto
        End Get
        Set(ByVal value As Decimal)
            _costoBruto = value
        End Set
    End Property

    Public Property CostoNeto() As Decimal
        Get
            Return _costoNeto
        End Get
        Set(ByVal value As Decimal)
            _costoNeto = value
        End Set
    End Property

    Public Property CostoNetoEmpaque() As Decimal
        Get
            Return _costoNetoEmpaque
        End Get
        Set(ByVal value As Decimal)
            _costoNetoEmpaque = value
        End Set
    End Property

    Public Property TotalNeto() As Decimal
        Get
            ' The getter rounds to two decimals while the setter keeps the full value, so the
            ' value read back can differ from the value set.
            Return Math.Round(_totalNeto, 2)
        End Get
        Set(ByVal value As Decimal)
            _totalNeto = value
        End Set
    End Property

    Public Property EsNuevo() As Boolean
        Get
            Return _esnuevo
        End Get
        Set(ByVal value As Boolean)
            _esnuevo = value
        End Set
    End Property

    ''' <summary>
    ''' Computes the same package-splitting total as TotalSolicitado, limited to supplier entries
    ''' whose supplier Id and site Id match the arguments. Any exception, including one from an
    ''' unassigned list, returns 0 instead of propagating.
    ''' </summary>
    Public Function CalcularTotalSolicitadoRenglonPorSede(ByVal idProveedor As Integer, ByVal idSede As Integer) As Decimal
        Try
            'Este valor debe ser calculada sumando el Contenido de la Lista de Inventario de Proveedor
            Dim _Total As Decimal = CDec(0)

            Dim unidadEmpaque As Integer = 0
            Dim _nuevaCantidadConEmpaque As Integer
            Dim _nuevaCantidadSinEmpaque As Integer
            Dim _totalConEmpaque As Decimal
            Dim _totalSinEmpaque As Decimal

            For Each IP As InventarioProveedor In _comprasProveedor.FindAll(Function(i) i.Proveedor.Id = idProveedor And i.Sede.Id = idSede)

                If IP.Descuentos.Exists(Function(d As DescuentoProveedor) d.UnidadEmpaque > 0) Then
                    unidadEmpaque = IP.Descuentos.Find(Function(d As DescuentoProveedor) d.UnidadEmpaque > 0).UnidadEmpaque
                End If

                If unidadEmpaque > 0 And IP.PrecioNetoEmpaque > 0 Then
                    _nuevaCantidadConEmpaque = ObtenerCantidadesConEmpaque(IP.CantidadSolicitada, unidadEmpaque)
                    _nuevaCantidadSinEmpaque = IP.CantidadSolicitada - _nuevaCantidadConEmpaque

                    _totalConEmpaque = _nuevaCantidadConEmpaque * IP.PrecioNetoEmpaque
                    _totalSinEmpaque = _nuevaCantidadSinEmpaque * IP.PrecioNeto

                    _Total += _totalConEmpaque + _totalSinEmpaque
                    Continue For
                End If

                _Total += IP.CantidadSolicitada * IP.PrecioNeto
            Next

            Return Math.Round(_Total, 2)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Sums CantidadSolicitada over the entries for one supplier and site. An unassigned list gives
    ''' 0, as does any exception raised while filtering, such as from an entry without Proveedor or
    ''' Sede.
    ''' </summary>
    Public Function CalcularCantidadSolicitadaRenglonPorSede(ByVal idProveedor As Integer, ByVal idSede As Integer) As Integer
        Try
            Dim sumaCantidad As Integer = 0
            If _comprasProveedor IsNot Nothing Then
                sumaCantidad = (From _inv In _comprasProveedor Where _inv.Proveedor.Id = idProveedor And _inv.Sede.Id = idSede Select _inv.CantidadSolicitada).Sum
            End If
            Return sumaCantidad
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Returns the total requested units across all supplier entries, regardless of supplier or
    ''' site. The result is 0 when the list is unassigned or the sum fails.
    ''' </summary>
    Public Function ObtenerTotalCantidadDeComprasProveedor() As Integer
        Try
            Dim sumaCantidad As Integer = 0
            If _comprasProveedor IsNot Nothing Then
                sumaCantidad = (From _inv In _comprasProveedor Select _inv.CantidadSolicitada).Sum
            End If
            Return sumaCantidad
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Applies the per-unit, non-package, non-global discounts to a gross cost, rounding to two
    ''' decimals after every step. Percentage discounts with EsLineal False compound one after
    ''' another; then all EsLineal discounts are added into one percentage and applied once.
    ''' Example: 100 with 10% and 5% compounded gives 90, then 85.50; linear discounts of 2% and 3%
    ''' make 5%, and 85.50 minus 4.28 gives 81.22.
    ''' </summary>
    Public Function CalcularNetoSinEmpaque(ByVal _costoBruto As Decimal, ByVal _descuentos As List(Of DescuentoProveedor), ByVal _regulado As Boolean) As Decimal
        Dim _subTotalSinEmpaque As Decimal = _costoBruto

        ' AndAlso means the discount list is touched only when the cost is positive. A zero or
        ' negative cost is returned as it is and then clamped to 0 below.
        If _subTotalSinEmpaque > 0 AndAlso _descuentos.Count > 0 Then
            ' When _regulado is False, discounts with Id 24 are left out of both passes; when it
            ' is True, they are applied like any other discount.
            If _regulado Then
                For Each descuento In _descuentos.FindAll(Function(d) d.EsLineal = False And d.Valor > 0 And d.UnidadEmpaque = 0 And d.EsGlobal = False)
                    _subTotalSinEmpaque = Math.Round(_subTotalSinEmpaque - Math.Round((_subTotalSinEmpaque * (descuento.Valor / 100)), 2), 2)
                Next

                Dim _totalDescuentosSinEmpaque As Decimal = 0
                _totalDescuentosSinEmpaque = (From d In _descuentos Where d.Valor > 0 And d.EsLineal = True And d.UnidadEmpaque = 0 And d.EsGlobal = False Select d.Valor).Sum
                If _totalDescuentosSinEmpaque > 0 Then
                    _subTotalSinEmpaque = Math.Round(_subTotalSinEmpaque - Math.Round((_subTotalSinEmpaque * (_totalDescuentosSinEmpaque / 100)), 2), 2)
                End If
            Else
                For Each descuento In _descuentos.FindAll(Function(d) d.EsLineal = False And d.Valor > 0 And d.UnidadEmpaque = 0 And d.EsGlobal = False And d.Id <> 24)
                    _subTotalSinEmpaque = Math.Round(_subTotalSinEmpaque - Math.Round((_subTotalSinEmpaque * (descuento.Valor / 100)), 2), 2)
                Next

                Dim _totalDescuentosSinEmpaque As Decimal = 0
                _totalDescuentosSinEmpaque = (From d In _descuentos Where d.Valor > 0 And d.EsLineal = True And d.UnidadEmpaque = 0 And d.EsGlobal = False And d.Id <> 24 Select d.Valor).Sum
                If _totalDescuentosSinEmpaque > 0 Then
                    _subTotalSinEmpaque = Math.Round(_subTotalSinEmpaque - Math.Round((_subTotalSinEmpaque * (_totalDescuentosSinEmpaque / 100)), 2), 2)
                End If
            End If

            _subTotalSinEmpaque = Math.Round(_subTotalSinEmpaque, 2)
        End If

        ' A result below zero is returned as 0.
        Return IIf(_subTotalSinEmpaque < 0, 0, _subTotalSinEmpaque)
    End Function

    ''' <summary>
    ''' Derives the package price from a net unit price, typically the result of
    ''' CalcularNetoSinEmpaque. Only the first non-linear, non-global package discount found is
    ''' applied, because the loop exits after one pass. Example: 81.22 with a 4% package discount
    ''' loses 3.25 and gives 77.97.
    ''' </summary>
    Public Function CalcularNetoConEmpaque(ByVal _costoNetoSinEmpaque As Decimal, ByVal _descuentos As List(Of DescuentoProveedor), ByVal _regulado As Boolean) As Decimal
        Dim _subTotalConEmpaque As Decimal = _costoNetoSinEmpaque

        If _subTotalConEmpaque > 0 Then
            If _descuentos.Count > 0 Then
                ' This check does not look at EsLineal. If the only package discounts are linear,
                ' the loop below applies none, and the input comes back unchanged.
                If _descuentos.Exists(Function(d) d.Valor > 0 And d.UnidadEmpaque > 0 And d.EsGlobal = False) Then
                    If _regulado Then
                        For Each descuentoConEmpaque In _descuentos.FindAll(Function(d) d.Valor > 0 And d.UnidadEmpaque > 0 And d.EsGlobal = False And d.EsLineal = False)
                            _subTotalConEmpaque = Math.Round(_subTotalConEmpaque - Math.Round((_subTotalConEmpaque * (descuentoConEmpaque.Valor / 100)), 2), 2)
                            Exit For
                        Next
                    Else
                        For Each descuentoConEmpaque As DescuentoProveedor In _descuentos.FindAll(Function(d) d.Valor > 0 And d.UnidadEmpaque > 0 And d.EsGlobal = False And d.EsLineal = False And d.Id <> 24)
                            _subTotalConEmpaque = Math.Round(_subTotalConEmpaque - Math.Round((_subTotalConEmpaque * (descuentoConEmpaque.Valor / 100)), 2), 2)
                            Exit For
                        Next
                    End If
                Else
                    ' When no package discount has a positive value, the package price is 0 rather
                    ' than the unit price.
                    _subTotalConEmpaque = 0
                End If
            Else
                ' An empty discount list also yields 0.
                _subTotalConEmpaque = 0
            End If
        End If

        Return IIf(_subTotalConEmpaque < 0, 0, _subTotalConEmpaque)
    End Function

    ''' <summary>
    ''' Returns how many of the requested units fill whole packages, dropping the remainder: 25
    ''' requested in packages of 12 gives Fix(2.08) * 12 = 24. A request smaller than one package
    ''' gives 0, and a quantity or package size that is not positive also returns 0.
    ''' </summary>
    Public Function ObtenerCantidadesConEmpaque(ByVal cantidadSolicitada As Integer, ByVal cantidadEmpaque As Integer) As Integer
        Dim _nuevaCantidadConEmpaque As Integer = 0
        If cantidadSolicitada > 0 And cantidadEmpaque > 0 Then
            If cantidadSolicitada = cantidadEmpaque Then
                'Si son iguales no requerimos hacer calculos
                Return cantidadEmpaque
            Else
                _nuevaCantidadConEmpaque = CInt(Fix(cantidadSolicitada / cantidadEmpaque) * cantidadEmpaque)
            End If
        Else
            Return 0
        End If

        Return _nuevaCantidadConEmpaque
    End Function
End Class
