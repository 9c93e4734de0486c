' Holds one product record for a catalog and inventory model, and can be serialized as a whole.
' Plain auto-properties carry the product's own data. Many Id, stock and cost properties pass
' their reads and writes through to nested objects such as the manufacturer, inventory, detail,
' supplier and category, and fall back to 0, an empty string or the default date when that object
' is missing. Flags and figures such as Regulado, Gravado or Ganancia have no field of their own:
' they are looked up by description in the Atributos list, so they only work once that list has
' been filled. Assign the nested objects and Atributos first, then set the values that pass
' through them.
Imports EntidadNegocio.CMS
Imports EntidadNegocio.General

''' <summary>
''' Runtime serialization walks every field, including the auto-property backing fields and the
''' nested lists of Producto. Each type reachable from here must therefore be serializable too, or
''' serializing a product fails.
''' </summary>
<Serializable()> _
Public Class Producto
#Region "Propiedades"
    Private _regulado As Boolean
    Private _gravado As Boolean
    Private _descontinuado As Boolean
    Private _enTransito As Boolean
    ''' <summary>
    ''' Backs both UnidadesEnTransito and the computed EnTransito flag, which is derived from this
    ''' count rather than stored.
    ''' </summary>
    Private _unidadesTransito As Integer
    ''' <summary>
    ''' Created at construction so that IdAlicuota can be read and written on a new instance. If
    ''' ProductoAlicuota is later set to Nothing, IdAlicuota raises NullReferenceException.
    ''' </summary>
    Private _alicuota As New General.Alicuota

    Public Property Id As Integer
    Public Property Codigo As String
    Public Property Descripcion As String
    Public Property CodigoBarras As String
    Public Property FechaCreacion As Date
    Public Property FechaModificacion As Date
    Public Property Fabricante() As Fabricante
    ''' <summary>
    ''' Fabricante starts as Nothing. The getter catches the resulting NullReferenceException and
    ''' returns 0, and the setter swallows it. For example, setting IdFabricante = 5 on a fresh
    ''' product changes nothing, and it still reads 0 until a Fabricante object is assigned.
    ''' </summary>
    Public Property IdFabricante() As Integer
        Get
            Dim _resultado As Integer
            Try
                _resultado = Fabricante.Id
            Catch ex As Exception
                _resultado = 0
            End Try
            Return _resultado
        End Get
        Set(ByVal value As Integer)
            Try
                Fabricante.Id = value
            Catch ex As Exception
            End Try
        End Set
    End Property
    Public Property Presentacion() As Presentacion
    ''' <summary>
    ''' Same guarded pass-through as IdFabricante, but the target is the IDPresentacion member. It
    ''' does nothing until Presentacion holds an object.
    ''' </summary>
    Public Property IdPresentacion() As Integer
        Get
            Dim _resultado As Integer
            Try
                _resultado = Presentacion.IDPresentacion
            Catch ex As Exception
                _resultado = 0
            End Try
            Return _resultado
        End Get
        Set(ByVal value As Integer)
            Try
                Presentacion.IDPresentacion = value
            Catch ex As Exception
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Unlike the other nested objects, this one is created up front. IdPrincipio and
    ''' PrincipioActivoDescripcion therefore work on a new instance without any setup.
    ''' </summary>
    Public Property PrincipioActivo() As PrincipioActivo = New PrincipioActivo()
    Public Property IdPrincipio() As Integer
        Get
            Dim _resultado As Integer
            Try
                _resultado = PrincipioActivo.IdPrincipio
            Catch ex As Exception
                _resultado = 0
            End Try
            Return _resultado
        End Get
        Set(ByVal value As Integer)
            Try
                PrincipioActivo.IdPrincipio = value
            Catch ex As Exception
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Has no Try guard, unlike the Id pass-throughs. If PrincipioActivo is replaced with Nothing,
    ''' reading this raises NullReferenceException instead of returning an empty value.
    ''' </summary>
    Public ReadOnly Property PrincipioActivoDescripcion() As String
        Get
            Return PrincipioActivo.Descripcion
        End Get
    End Property
    Public Property Tipo() As TipoProducto
    ''' <summary>
    ''' Guarded pass-through to Tipo.Id, which reads 0 and ignores writes while Tipo is Nothing.
    ''' </summary>
    Public Property IdTipo() As Integer
        Get
            Dim _resultado As Integer
            Try
                _resultado = Tipo.Id
            Catch ex As Exception
                _resultado = 0
            End Try
            Return _resultado
        End Get
        Set(ByVal value As Integer)
            Try
                Tipo.Id = value
            Catch ex As Exception
            End Try
        End Set
    End Property
    Public Property Farmacologia() As Farmacologia
    ''' <summary>
    ''' Left as Nothing here, yet it backs the next seven properties and the read-only Inventario*
    ''' properties. All of them return 0, an empty string or the default date, and discard writes,
    ''' until an Inventario is assigned.
    ''' </summary>
    Public Property Inventario() As Inventario
    Public Property LoteCodigo() As String
        Get
            Dim _resultado As String
            Try
                _resultado = Inventario.LoteCodigo
            Catch ex As Exception
                _resultado = String.Empty
            End Try
            Return _resultado
        End Get
        Set(ByVal value As String)
            Try
                Inventario.LoteCodigo = value
            Catch ex As Exception
            End Try
        End Set
    End Property
    ''' <summary>
    ''' On failure this returns Nothing, which for a Date is the default value (Date.MinValue,
    ''' 1/1/0001). Callers should test for that value, because a Date can never be a null reference.
    ''' </summary>
    Public Property LoteFechaExpiracion As Date
        Get
            Dim _resultado As Date
            Try
                _resultado = Inventario.LoteFechaExpiracion
            Catch ex As Exception
                _resultado = Nothing
            End Try
            Return _resultado
        End Get
        Set(ByVal value As Date)
            Try
                Inventario.LoteFechaExpiracion = value
            Catch ex As Exception
            End Try
        End Set
    End Property
    Public Property IdUbicacion() As Integer
        Get
            Dim _resultado As Integer
            Try
                _resultado = Inventario.UbicacionId
            Catch ex As Exception
                _resultado = 0
            End Try
            Return _resultado
        End Get
        Set(ByVal value As Integer)
            Try
                Inventario.UbicacionId = value
            Catch ex As Exception
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Whatever the minimum and maximum hold, no check between them is made here. Both values are
    ''' passed to Inventario as given.
    ''' </summary>
    Public Property StockMinimo() As Integer
        Get
            Dim _resultado As Integer
            Try
                _resultado = Inventario.StockMinimo
            Catch ex As Exception
                _resultado = 0
            End Try
            Return _resultado
        End Get
        Set(ByVal value As Integer)
            Try
                Inventario.StockMinimo = value
            Catch ex As Exception
            End Try
        End Set
    End Property
    Public Property StockMaximo() As Integer
        Get
            Dim _resultado As Integer
            Try
                _resultado = Inventario.StockMaximo
            Catch ex As Exception
                _resultado = 0
            End Try
            Return _resultado
        End Get
        Set(ByVal value As Integer)
            Try
                Inventario.StockMaximo = value
            Catch ex As Exception
            End Try
        End Set
    End Property
    Public Property UnidadManejo() As Integer
        Get
            Dim _resultado As Integer
            Try
                _resultado = Inventario.UnidadManejo
            Catch ex As Exception
                _resultado = 0
            End Try
            Return _resultado
        End Get
        Set(ByVal value As Integer)
            Try
                Inventario.UnidadManejo = value
            Catch ex As Exception
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Holds the same value that the read-only InventarioExistencia returns, since both read
    ''' Inventario.Cantidad.
    ''' </summary>
    Public Property Cantidad() As Integer
        Get
            Dim _resultado As Integer
            Try
                _resultado = Inventario.Cantidad
            Catch ex As Exception
                _resultado = 0
            End Try
            Return _resultado
        End Get
        Set(ByVal value As Integer)
            Try
                Inventario.Cantidad = value
            Catch ex As Exception
            End Try
        End Set
    End Property
    ''' <summary>
    ''' The list and the single ProductoDet are independent. CostoBruto and CostoNeto read only the
    ''' single ProductoDet, never any element of Detalle.
    ''' </summary>
    Public Property Detalle() As List(Of ProductoDet)
    Public Property ProductoDet() As ProductoDet

    ''' <summary>
    ''' Returns 0 when ProductoDet is Nothing, so a zero cost cannot be told apart from a missing
    ''' detail object.
    ''' </summary>
    Public Property CostoBruto() As Decimal
        Get
            Dim _resultado As Decimal
            Try
                _resultado = ProductoDet.CostoBruto
            Catch ex As Exception
                _resultado = 0
            End Try
            Return _resultado
        End Get
        Set(ByVal value As Decimal)
            Try
                ProductoDet.CostoBruto = value
            Catch ex As Exception
            End Try
        End Set
    End Property
    Public Property CostoNeto() As Decimal
        Get
            Dim _resultado As Decimal
            Try
                _resultado = ProductoDet.CostoNeto
            Catch ex As Exception
                _resultado = 0
            End Try
            Return _resultado
        End Get
        Set(ByVal value As Decimal)
            Try
                ProductoDet.CostoNeto = value
            Catch ex As Exception
            End Try
        End Set
    End Property

    ''' <summary>
    ''' The list of suppliers is separate from the single Proveedor below. Rif and IdProveedor use
    ''' only the single Proveedor.
    ''' </summary>
    Public Property Proveedores() As List(Of Proveedor)

    Public Property Proveedor() As Proveedor
    ''' <summary>
    ''' Has no Try guard. Reading Rif while Proveedor is Nothing raises NullReferenceException,
    ''' whereas IdProveedor returns 0 in the same state.
    ''' </summary>
    Public ReadOnly Property Rif() As String
        Get
            Return Proveedor.Rif
        End Get
    End Property
    Public Property IdProveedor() As Integer
        Get
            Dim _resultado As Integer
            Try
                _resultado = Proveedor.Id
            Catch ex As Exception
                _resultado = 0
            End Try
            Return _resultado
        End Get
        Set(ByVal value As Integer)
            Try
                Proveedor.Id = value
            Catch ex As Exception
            End Try
        End Set
    End Property

    Public Property Equivalentes() As List(Of Producto)
    Public Property Genericos As List(Of Producto)
    ''' <summary>
    ''' New products start as Activo and with edit state Libre unless a caller overwrites them.
    ''' </summary>
    Public Property Estatus() As General.EnumEstatus.Registro = General.EnumEstatus.Registro.Activo
    Public Property Edicion() As General.EnumEstatus.Edicion = General.EnumEstatus.Edicion.Libre
    ''' <summary>
    ''' _atributos is the hidden backing field of the Atributos auto-property (VB names ignore
    ''' case), so every attribute-backed property reads that same list. The getter returns the
    ''' converted value of the first entry whose Descripcion equals the key, and False if the list
    ''' is Nothing or has no such entry. The setter writes the raw Valor and does nothing when the
    ''' entry is missing, so it never adds an attribute.
    ''' </summary>
    Public Property Regulado() As Boolean
        Get
            If _atributos IsNot Nothing Then
                If _atributos.Exists(Function(c) c.Descripcion = "Regulado") Then
                    Return _atributos.Find(Function(c) c.Descripcion = "Regulado").ValorConvertido
                End If
            End If
            Return False
        End Get
        Set(ByVal value As Boolean)
            If _atributos IsNot Nothing Then
                If _atributos.Exists(Function(c) c.Descripcion = "Regulado") Then
                    _atributos.Find(Function(c) c.Descripcion = "Regulado").Valor = value
                End If
            End If
        End Set
    End Property
    ''' <summary>
    ''' Same lookup as Regulado. After updating the attribute, the setter also copies the value into
    ''' _gravado, but only when the "Gravado" entry exists.
    ''' </summary>
    Public Property Gravado() As Boolean
        Get
            If _atributos IsNot Nothing Then
                If _atributos.Exists(Function(c) c.Descripcion = "Gravado") Then
                    Return _atributos.Find(Function(c) c.Descripcion = "Gravado").ValorConvertido
                End If
            End If
            Return False
        End Get
        Set(value As Boolean)
            If _atributos IsNot Nothing Then
                If _atributos.Exists(Function(c) c.Descripcion = "Gravado") Then
                    _atributos.Find(Function(c) c.Descripcion = "Gravado").Valor = value
                    _gravado = value
                End If
            End If
        End Set
    End Property
    ''' <summary>
    ''' With duplicate "Descontinuado" entries, Exists and Find both stop at the first match, so any
    ''' later duplicates are never read or written.
    ''' </summary>
    Public Property Descontinuado() As Boolean
        Get
            If _atributos IsNot Nothing Then
                If _atributos.Exists(Function(c) c.Descripcion = "Descontinuado") Then
                    Return _atributos.Find(Function(c) c.Descripcion = "Descontinuado").ValorConvertido
                End If
            End If
            Return False
        End Get
        Set(value As Boolean)
            If _atributos IsNot Nothing Then
                If _atributos.Exists(Function(c) c.Descripcion = "Descontinuado") Then
                    _atributos.Find(Function(c) c.Descripcion = "Descontinuado").Valor = value
                End If
            End If
        End Set
    End Property
    ''' <summary>
    ''' Reads the "Controlado" entry through ValorConvertido. A missing list or a missing entry
    ''' reads as False, not as an error.
    ''' </summary>
    Public Property Controlado() As Boolean
        Get
            If _atributos IsNot Nothing Then
                If _atributos.Exists(Function(c) c.Descripcion = "Controlado") Then
                    Return _atributos.Find(Function(c) c.Descripcion = "Controlado").ValorConvertido
                End If
            End If
            Return False
        End Get
        Set(value As Boolean)
            If _atributos IsNot Nothing Then
                If _atributos.Exists(Function(c) c.Descripcion = "Controlado") Then
                    _atributos.Find(Function(c) c.Descripcion = "Controlado").Valor = value
                End If
            End If
        End Set
    End Property
    ''' <summary>
    ''' The key is matched by plain string equality against Descripcion, so the stored text must be
    ''' exactly "Psicotropico".
    ''' </summary>
    Public Property Psicotropico() As Boolean
        Get
            If _atributos IsNot Nothing Then
                If _atributos.Exists(Function(c) c.Descripcion = "Psicotropico") Then
                    Return _atributos.Find(Function(c) c.Descripcion = "Psicotropico").ValorConvertido
                End If
            End If
            Return False
        End Get
        Set(value As Boolean)
            If _atributos IsNot Nothing Then
                If _atributos.Exists(Function(c) c.Descripcion = "Psicotropico") Then
                    _atributos.Find(Function(c) c.Descripcion = "Psicotropico").Valor = value
                End If
            End If
        End Set
    End Property
    ''' <summary>
    ''' The lookup key contains a space. An attribute stored as "SugerirCompra" would not be found,
    ''' and this would then always read False and ignore writes.
    ''' </summary>
    Public Property SugerirCompra() As Boolean
        Get
            If _atributos IsNot Nothing Then
                If _atributos.Exists(Function(c) c.Descripcion = "Sugerir Compra") Then
                    Return _atributos.Find(Function(c) c.Descripcion = "Sugerir Compra").ValorConvertido
                End If
            End If
            Return False
        End Get
        Set(value As Boolean)
            If _atributos IsNot Nothing Then
                If _atributos.Exists(Function(c) c.Descripcion = "Sugerir Compra") Then
                    _atributos.Find(Function(c) c.Descripcion = "Sugerir Compra").Valor = value
                End If
            End If
        End Set
    End Property
    ''' <summary>
    ''' Reads and writes the "Necesita Recipe" entry. The value returned is the attribute's
    ''' ValorConvertido, which is converted to Boolean on return.
    ''' </summary>
    Public Property NecesitaRecipe() As Boolean
        Get
            If _atributos IsNot Nothing Then
                If _atributos.Exists(Function(c) c.Descripcion = "Necesita Recipe") Then
                    Return _atributos.Find(Function(c) c.Descripcion = "Necesita Recipe").ValorConvertido
                End If
            End If
            Return False
        End Get
        Set(value As Boolean)
            If _atributos IsNot Nothing Then
                If _atributos.Exists(Function(c) c.Descripcion = "Necesita Recipe") Then
                    _atributos.Find(Function(c) c.Descripcion = "Necesita Recipe").Valor = value
                End If
            End If
        End Set
    End Property
    ''' <summary>
    ''' Same pattern for the "Troquelado" entry. The setter stores the Boolean into Valor
    ''' unconverted, while the getter reads it back through ValorConvertido.
    ''' </summary>
    Public Property Troquelado() As Boolean
        Get
            If _atributos IsNot Nothing Then
                If _atributos.Exists(Function(c) c.Descripcion = "Troquelado") Then
                    Return _atributos.Find(Function(c) c.Descripcion = "Troquelado").ValorConvertido
                End If
            End If
            Return False
        End Get
        Set(value As Boolean)
            If _atributos IsNot Nothing Then
                If _atributos.Exists(Function(c) c.Descripcion = "Troquelado") Then
                    _atributos.Find(Function(c) c.Descripcion = "Troquelado").Valor = value
                End If
            End If
        End Set
    End Property
    ''' <summary>
    ''' Matching uses this literal text, not the property name. The text must equal the Descripcion
    ''' stored for the attribute character for character, or the flag silently reads False.
    ''' </summary>
    Public Property DisponibleEnFarmaciaVirtual() As Boolean
        Get
            If _atributos IsNot Nothing Then
                If _atributos.Exists(Function(c) c.Descripcion = "Disponible en Farcacia Virtual") Then
                    Return _atributos.Find(Function(c) c.Descripcion = "Disponible en Farcacia Virtual").ValorConvertido
                End If
            End If
            Return False
        End Get
        Set(value As Boolean)
            If _atributos IsNot Nothing Then
                If _atributos.Exists(Function(c) c.Descripcion = "Disponible en Farcacia Virtual") Then
                    _atributos.Find(Function(c) c.Descripcion = "Disponible en Farcacia Virtual").Valor = value
                End If
            End If
        End Set
    End Property
    ''' <summary>
    ''' Returns 0 when the attribute is missing. The setter also marks the matching attribute's
    ''' Edicion as EnLinea, which the Boolean flag setters above do not do. It searches the list a
    ''' third time to do so, and again picks the first "Ganancia" entry.
    ''' </summary>
    Public Property Ganancia() As Decimal
        Get
            If _atributos IsNot Nothing Then
                If _atributos.Exists(Function(c) c.Descripcion = "Ganancia") Then
                    Return _atributos.Find(Function(c) c.Descripcion = "Ganancia").ValorConvertido
                End If
            End If
            Return 0.0
        End Get
        Set(value As Decimal)
            If _atributos IsNot Nothing Then
                If _atributos.Exists(Function(c) c.Descripcion = "Ganancia") Then
                    _atributos.Find(Function(c) c.Descripcion = "Ganancia").Valor = value
                    _atributos.Find(Function(c) c.Descripcion = "Ganancia").Edicion = EnumEstatus.Edicion.EnLinea
                End If
            End If
        End Set
    End Property
    ''' <summary>
    ''' Uses the key "Dcto. Producto", period included. Like Ganancia, the setter stores the value
    ''' and flags that attribute's Edicion as EnLinea.
    ''' </summary>
    Public Property Dcto() As Decimal
        Get
            If _atributos IsNot Nothing Then
                If _atributos.Exists(Function(c) c.Descripcion = "Dcto. Producto") Then
                    Return _atributos.Find(Function(c) c.Descripcion = "Dcto. Producto").ValorConvertido
                End If
            End If
            Return 0.0
        End Get
        Set(value As Decimal)
            If _atributos IsNot Nothing Then
                If _atributos.Exists(Function(c) c.Descripcion = "Dcto. Producto") Then
                    _atributos.Find(Function(c) c.Descripcion = "Dcto. Producto").Valor = value
                    _atributos.Find(Function(c) c.Descripcion = "Dcto. Producto").Edicion = EnumEstatus.Edicion.EnLinea
                End If
            End If
        End Set
    End Property
    ''' <summary>
    ''' Defaults to False. It is a plain stored flag, not an attribute lookup.
    ''' </summary>
    Public Property Seleccionado() As Boolean = False
    Public Property Precio() As Decimal
    ''' <summary>
    ''' Unlike the other attribute properties, this returns the raw Valor rather than
    ''' ValorConvertido. It gives an empty string when Atributos is Nothing or has no "Imagen"
    ''' entry.
    ''' </summary>
    Public Property NombreImagen() As String
        Get
            If _atributos IsNot Nothing Then
                If _atributos.Exists(Function(c) c.Descripcion = "Imagen") Then
                    Return _atributos.Find(Function(c) c.Descripcion = "Imagen").Valor
                End If
            End If
            Return String.Empty
        End Get
        Set(value As String)
            If _atributos IsNot Nothing Then
                If _atributos.Exists(Function(c) c.Descripcion = "Imagen") Then
                    _atributos.Find(Function(c) c.Descripcion = "Imagen").Valor = value
                End If
            End If
        End Set
    End Property
    ''' <summary>
    ''' Nothing in this class fills this list. Every attribute-backed property above depends on
    ''' callers loading it with entries whose Descripcion texts match those properties' keys.
    ''' </summary>
    Public Property Atributos As List(Of General.Atributo)
    Public Property Iva As Iva
    Public Property Categoria As Categoria
    Public Property SubCategoria As Categoria
    ''' <summary>
    ''' Passes through only to Categoria. SubCategoria has no Id shortcut and must be read directly.
    ''' </summary>
    Public Property IdCategoria As Integer
        Get
            Dim _resultado As Integer
            Try
                _resultado = Categoria.Id
            Catch ex As Exception
                _resultado = 0
            End Try
            Return _resultado
        End Get
        Set(ByVal value As Integer)
            Try
                Categoria.Id = value
            Catch ex As Exception
            End Try
        End Set
    End Property
    Public Property Referencia As General.Referencia
    ''' <summary>
    ''' Any Integer is accepted, including negatives. EnTransito below treats anything not above
    ''' zero as not in transit.
    ''' </summary>
    Public Property UnidadesEnTransito() As Integer
        Get
            Return _unidadesTransito
        End Get
        Set(ByVal value As Integer)
            _unidadesTransito = value
        End Set
    End Property
    ''' <summary>
    ''' Worked example: UnidadesEnTransito = 3 gives True, while 0 or -2 gives False. IIf returns an
    ''' Object, which is converted back to Boolean on return.
    ''' </summary>
    Public ReadOnly Property EnTransito() As Boolean
        Get
            Return IIf(_unidadesTransito > 0, True, False)
        End Get
    End Property
#Region "Propiedades nuevo BE"
    ''' <summary>
    ''' _codigo is the hidden backing field of Codigo, so this mirrors Codigo exactly.
    ''' ProductoDescripcion likewise mirrors Descripcion through _descripcion.
    ''' </summary>
    Public ReadOnly Property ProductoCodigo() As String
        Get
            Return _codigo
        End Get
    End Property
    Public ReadOnly Property ProductoDescripcion() As String
        Get
            Return _descripcion
        End Get
    End Property

    ''' <summary>
    ''' _inventario is the backing field of Inventario. This and the next two read-only properties
    ''' repeat Cantidad, StockMinimo and StockMaximo with the same 0 fallback, but cannot be
    ''' written.
    ''' </summary>
    Public ReadOnly Property InventarioExistencia() As Integer
        Get
            Dim _resultado As Integer
            Try
                _resultado = _inventario.Cantidad
            Catch ex As Exception
                _resultado = 0
            End Try
            Return _resultado
        End Get
    End Property
    Public ReadOnly Property InventarioStockMin() As Integer
        Get
            Dim _resultado As Integer
            Try
                _resultado = _inventario.StockMinimo
            Catch ex As Exception
                _resultado = 0
            End Try
            Return _resultado
        End Get
    End Property
    Public ReadOnly Property InventarioStockMax() As Integer
        Get
            Dim _resultado As Integer
            Try
                _resultado = _inventario.StockMaximo
            Catch ex As Exception
                _resultado = 0
            End Try
            Return _resultado
        End Get
    End Property

#End Region
    Public Property ProductoDetallado As Boolean
    ''' <summary>
    ''' Starts at the NULL member of the enumeration until a caller assigns a real detail type.
    ''' </summary>
    Public Property TipoProdDetallado() As EnumTipos.TipoDetallado = EnumTipos.TipoDetallado.NULL

    Public Property ProductoDetal() As Producto

    ''' <summary>
    ''' Shares the very object that IdAlicuota reads and writes. Assigning a different Alicuota here
    ''' changes what IdAlicuota returns, and assigning Nothing makes IdAlicuota throw.
    ''' </summary>
    Public Property ProductoAlicuota As General.Alicuota
        Get
            Return _alicuota
        End Get
        Set(ByVal value As General.Alicuota)
            _alicuota = value
        End Set
    End Property

    Public Property Usuario() As String
    Public Property Fecha() As Date

    Public Property Comportamiento() As List(Of General.Comportamiento)


    Public Property ProductoAsociados() As Boolean
    Public Property IdProductoDetallado() As Integer
    Public Property IUnidadDetallado() As Integer
    Public Property DescripcionDetalle() As String
    Public Property Ubicacion() As Ubicacion

    Public Property ProductoGenerico() As Boolean
    Public Property Productos() As List(Of Producto)

    Public Property CodigoRef() As String

    Public Property ListaPrecio() As List(Of General.ListaPrecio)
    ''' <summary>
    ''' Created up front, whereas the ListaPrecio list above stays Nothing until a caller assigns
    ''' one.
    ''' </summary>
    Public Property PrecioLista() As General.ListaPrecio = New General.ListaPrecio()
    Public Property Prioridad As Integer

    Public Property PorcentajeDetalladoAuto() As Decimal
    Public Property RentabilidadDetallado() As Decimal

    Public Property DctoVenta() As Decimal
    Public Property HastaDctoVenta() As Date

    Public Property BServicio() As Boolean
    ''' <summary>
    ''' Created at construction so that Tasa can be read on a new product. If it is replaced with
    ''' Nothing, Tasa raises NullReferenceException, as it has no guard.
    ''' </summary>
    Public Property Retencion() As General.Retencion = New General.Retencion
    Public ReadOnly Property Tasa() As String
        Get
            Return Retencion.Tasa
        End Get
    End Property
    ''' <summary>
    ''' A stored percentage that this class never derives from the Iva or ProductoAlicuota objects.
    ''' Keeping them consistent is up to the caller.
    ''' </summary>
    Public Property PorcIva() As Decimal
    Public Property PorcRetencion() As Decimal
    ''' <summary>
    ''' Reads and writes _alicuota directly with no Try guard, so it depends on ProductoAlicuota
    ''' never being Nothing.
    ''' </summary>
    Public Property IdAlicuota() As Integer
        Get
            Return _alicuota.Id
        End Get
        Set(ByVal value As Integer)
            _alicuota.Id = value
        End Set
    End Property
    Public Property Sustraendo() As Decimal
    Public Property IdTipoProveedor() As Integer
    Public Property Servicio() As Boolean
    Public Property ProductoServicio() As String
    ''' <summary>
    ''' Independent of Cantidad. This is a plain stored value, not a pass-through to Inventario.
    ''' </summary>
    Public Property CantidadInv() As Integer

    Public Property BInvFarmacia() As Boolean
    Public Property BInvProveedor() As Boolean
    Public Property InvFarmacia() As Integer
    Public Property InvProveedor() As Integer
#End Region
End Class
