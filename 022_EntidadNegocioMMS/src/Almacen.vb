' Describes a warehouse with its code, description, priority, type, status, edit mode, inventory
' type and a few flags. The field initializers give a new instance the type ALMACEN, status
' ACTIVO, edit mode EDITABLE, inventory type General and every Boolean flag False. Properties
' store and return values without checks.
Imports EntidadNegocio.General
Public Class Almacen
    Private _Id As Integer
    Private _codigo As String
    Private _descripcion As String
    ''' <summary>
    ''' No range is enforced, so any Integer, including negatives, is stored as given; it starts at
    ''' 0.
    ''' </summary>
    Private _prioridad As Integer
    Private _tipoAlmacen As EnumTipos.TipoAlmacen = EnumTipos.TipoAlmacen.ALMACEN 'tipo de almacen
    Private _estatus As EnumEstatus.Registro = EnumEstatus.Registro.ACTIVO 'estatus del almacen
    ''' <summary>
    ''' This enum and the Editable Boolean are separate fields that never update each other; a new
    ''' instance reports Edicion = EDITABLE while Editable is False, so code must read the one it
    ''' means.
    ''' </summary>
    Private _edicion As EnumEstatus.Edicion = EnumEstatus.Edicion.EDITABLE 'se utiliza para editar el almacen
    Private _tipoInventario As EnumTipos.TipoInventario = EnumTipos.TipoInventario.General
    Private _seleccionado As Boolean = False
    Private _editable As Boolean = False

    ''' <summary>
    ''' Ventas and Consignacion are independent flags; nothing stops both being True at once.
    ''' </summary>
    Private _ventas As Boolean = False
    Private _consignacion As Boolean = False

    Public Property Id As Integer
        Get
            Return _Id
        End Get
        Set(ByVal value As Integer)
            _Id = value
        End Set
    End Property
    ''' <summary>
    ''' Codigo and Descripcion have no initializer, so they are Nothing, not empty strings, until
    ''' set.
    ''' </summary>
    Public Property Codigo As String
        Get
            Return _codigo
        End Get
        Set(ByVal value As String)
            _codigo = value
        End Set
    End Property
    Public Property Descripcion As String
        Get
            Return _descripcion
        End Get
        Set(ByVal value As String)
            _descripcion = value
        End Set
    End Property
    Public Property Prioridad As Integer
        Get
            Return _prioridad
        End Get
        Set(ByVal value As Integer)
            _prioridad = value
        End Set
    End Property
    ''' <summary>
    ''' Setting TipoAlmacen does not touch TipoInventario or Estatus; each property writes only its
    ''' own field.
    ''' </summary>
    Public Property TipoAlmacen As EnumTipos.TipoAlmacen
        Get
            Return _tipoAlmacen
        End Get
        Set(ByVal value As EnumTipos.TipoAlmacen)
            _tipoAlmacen = value
        End Set
    End Property
    Public Property Estatus As EnumEstatus.Registro
        Get
            Return _estatus
        End Get
        Set(ByVal value As EnumEstatus.Registro)
            _estatus = value
        End Set
    End Property
    ''' <summary>
    ''' Edicion de Almacen EDITABLE, NO EDITABLE
    ''' </summary>
    Public Property Edicion As EnumEstatus.Edicion
        Get
            Return _edicion
        End Get
        Set(ByVal value As EnumEstatus.Edicion)
            _edicion = value
        End Set
    End Property

    Public Property TipoInventario As EnumTipos.TipoInventario
        Get
            Return _tipoInventario
        End Get
        Set(ByVal value As EnumTipos.TipoInventario)
            _tipoInventario = value
        End Set
    End Property
    Public Property Seleccionado As Boolean
        Get
            Return _seleccionado
        End Get
        Set(ByVal value As Boolean)
            _seleccionado = value
        End Set
    End Property
    Public Property Editable As Boolean
        Get
            Return _editable
        End Get
        Set(ByVal value As Boolean)
            _editable = value
        End Set
    End Property
    Public Property Ventas As Boolean
        Get
            Return _ventas
        End Get
        Set(value As Boolean)
            _ventas = value
        End Set
    End Property
    Public Property Consignacion As Boolean
        Get
            Return _consignacion
        End Get
        Set(value As Boolean)
            _consignacion = value
        End Set
    End Property
End Class
