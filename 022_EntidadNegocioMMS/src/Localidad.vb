' Defines two data holders: TipoAlmacen, which pairs a text description with a warehouse-type enum
' value, and Ubicacion, a serializable location record with code, description, reorder point,
' dispatch priority, quantity, status and flags. Ubicacion creates its own Almacen when
' constructed, and its IdAlmacen and TipoAlmacen properties read and write through that object
' instead of keeping their own copies. What those two properties return therefore depends on
' whichever Almacen is currently assigned.
Imports EntidadNegocio.General

Public Class TipoAlmacen
    ''' <summary>
    ''' Both backing fields are public, so callers can read and write them directly, and the
    ''' properties add no checks of their own.
    ''' </summary>
    Public _descripcion As String
    Public _valor As EnumTipos.TipoAlmacen


    ''' <summary>
    ''' The parameters share the field names, so Me.Descripcion and Me.Valor go through the property
    ''' setters. Declaring this constructor removes the default one, so every instance needs both
    ''' values.
    ''' </summary>
    Public Sub New(_descripcion As String, _valor As EnumTipos.TipoAlmacen)
        Me.Descripcion = _descripcion
        Me.Valor = _valor
    End Sub

    Public Property Descripcion As String
        Get
            Return Me._descripcion
        End Get
        Set(_descripcion As String)
            Me._descripcion = _descripcion
        End Set
    End Property

    Public Property Valor As EnumTipos.TipoAlmacen
        Get
            Return Me._valor
        End Get
        Set(_valor As EnumTipos.TipoAlmacen)
            Me._valor = _valor
        End Set
    End Property

End Class

''' <summary>
''' The _almacen field is serialized along with the location, so its type must also be serializable
''' for the runtime serializer.
''' </summary>
<Serializable>
Public Class Ubicacion
    Private _Id As Integer
    Private _codigo As String
    Private _descripcion As String
    Private _ptoReorden As Integer
    Private _prioridadDespacho As Integer
    ''' <summary>
    ''' Each location starts with its own new Almacen, so IdAlmacen and TipoAlmacen can be set
    ''' before any warehouse is assigned.
    ''' </summary>
    Private _almacen As New Almacen
    Private _estatus As EnumEstatus.Registro
    ''' <summary>
    ''' New records start in the Detectar edit state and, below, with the Camara location type
    ''' unless these are overwritten.
    ''' </summary>
    Private _edicion As EnumEstatus.Edicion = EnumEstatus.Edicion.Detectar
    Private _cantidad As Integer
    Private _tipoUbicacion As EnumTipos.TipoUbicacion = EnumTipos.TipoUbicacion.Camara
    Private _seleccionado As Boolean = False
    Private _editable As Boolean = False

    Public Property Id As Integer
        Get
            Return _Id
        End Get
        Set(value As Integer)
            _Id = value
        End Set
    End Property
    Public Property Codigo As String
        Get
            Return _codigo
        End Get
        Set(value As String)
            _codigo = value
        End Set
    End Property
    Public Property Descripcion As String
        Get
            Return _descripcion
        End Get
        Set(value As String)
            _descripcion = value
        End Set
    End Property
    Public Property PuntoReorden As Integer
        Get
            Return _ptoReorden
        End Get
        Set(value As Integer)
            _ptoReorden = value
        End Set
    End Property
    Public Property PrioridadDespacho As Integer
        Get
            Return _prioridadDespacho
        End Get
        Set(value As Integer)
            _prioridadDespacho = value
        End Set
    End Property
    Public Property Almacen As Almacen
        Get
            Return _almacen
        End Get
        Set(value As Almacen)
            _almacen = value
        End Set
    End Property
    Public Property Estatus As EnumEstatus.Registro
        Get
            Return _estatus
        End Get
        Set(value As EnumEstatus.Registro)
            _estatus = value
        End Set
    End Property
    Public Property Edicion As EnumEstatus.Edicion
        Get
            Return _edicion
        End Get
        Set(value As EnumEstatus.Edicion)
            _edicion = value
        End Set
    End Property
    Public Property Cantidad As Integer
        Get
            Return _cantidad
        End Get
        Set(value As Integer)
            _cantidad = value
        End Set
    End Property
    ''' <summary>
    ''' There is no separate field, so this reads and writes _almacen.Id. For example, after setting
    ''' IdAlmacen to 5 and then assigning an Almacen whose Id is 9, this returns 9.
    ''' </summary>
    Public Property IdAlmacen As Integer
        Get
            Return _almacen.Id
        End Get
        Set(value As Integer)
            _almacen.Id = value
        End Set
    End Property
    ''' <summary>
    ''' Like IdAlmacen, this passes straight through to the current Almacen's TipoAlmacen.
    ''' </summary>
    Public Property TipoAlmacen As EnumTipos.TipoAlmacen
        Get
            Return _almacen.TipoAlmacen
        End Get
        Set(value As EnumTipos.TipoAlmacen)
            _almacen.TipoAlmacen = value
        End Set
    End Property
    Public Property TipoUbicacion As EnumTipos.TipoUbicacion
        Get
            Return _tipoUbicacion
        End Get
        Set(value As EnumTipos.TipoUbicacion)
            _tipoUbicacion = value
        End Set
    End Property
    Public Property Seleccionado As Boolean
        Get
            Return _seleccionado
        End Get
        Set(value As Boolean)
            _seleccionado = value
        End Set
    End Property
    Public Property Editable As Boolean
        Get
            Return _editable
        End Get
        Set(value As Boolean)
            _editable = value
        End Set
    End Property
End Class
