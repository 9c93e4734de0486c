' Holds one Marca record as plain get/set properties: Id, Codigo, Descripcion, a Registro status
' and an Edicion state. There is no validation and no derived value. Codigo and Descripcion remain
' Nothing until assigned.
Imports EntidadNegocio.General
Imports EntidadNegocio.General.EnumEstatus

Public Class Marca

#Region "Variables Privadas "

    Private _Id As Integer
    Private _codigo As String
    Private _descripcion As String
    ''' <summary>
    ''' Has no initializer, so a new Marca holds Registro value 0 until set. Inventario, by
    ''' contrast, sets Activo in its constructor.
    ''' </summary>
    Private _estatus As EnumEstatus.Registro
    ''' <summary>
    ''' Explicitly set to Normal, the Edicion member with value 0, which is also the default for an
    ''' enum field.
    ''' </summary>
    Private _edicion As EnumEstatus.Edicion = EnumEstatus.Edicion.Normal

#End Region

#Region "Propiedades"

    Public Property Id() As Integer
        Get
            Return _Id
        End Get
        Set(ByVal value As Integer)
            _Id = value
        End Set
    End Property

    Public Property Codigo() As String
        Get
            Return _codigo
        End Get
        Set(ByVal value As String)
            _codigo = value
        End Set
    End Property

    Public Property Descripcion() As String
        Get
            Return _descripcion
        End Get
        Set(ByVal value As String)
            _descripcion = value
        End Set
    End Property

    Public Property Estatus() As EnumEstatus.Registro
        Get
            Return _estatus
        End Get
        Set(ByVal value As EnumEstatus.Registro)
            _estatus = value
        End Set
    End Property

    Public Property Edicion() As EnumEstatus.Edicion
        Get
            Return _edicion
        End Get
        Set(ByVal value As EnumEstatus.Edicion)
            _edicion = value
        End Set
    End Property

#End Region


End Class
