' Holds a product type's id, code, description, record status, edit state and selection and
' editable flags. Only Codigo adds logic, replacing a missing code with an empty string; every
' other property stores and returns its value unchanged.
Imports EntidadNegocio.General
Public Class TipoProducto
    Private _Id As Integer
    Private _codigo As String
    Private _descripcion As String
    Private _estatus As EnumEstatus.Registro
    ''' <summary>
    ''' New instances start in the Detectar edit state.
    ''' </summary>
    Private _edicion As EnumEstatus.Edicion = EnumEstatus.Edicion.Detectar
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
            ' A code that was never set, or was set to Nothing, comes back as String.Empty, so
            ' callers can use string methods on it without a null check. IIf returns Object, which
            ' is converted back to String on return.
            Return IIf(IsNothing(_codigo), String.Empty, _codigo)
        End Get
        Set(value As String)
            _codigo = value
        End Set
    End Property

    Public Property Descripcion As String
        Get
            ' Unlike Codigo, this has no substitution, so it can return Nothing.
            Return _descripcion
        End Get
        Set(value As String)
            _descripcion = value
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
