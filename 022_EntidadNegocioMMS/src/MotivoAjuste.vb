' Holds one MotivoAjuste record: id, code, description, a Registro status and an Edicion state. It
' also has two Boolean flags, Seleccionado and Editable, which exist only on this object and start
' False. Every property is a direct field wrapper except Codigo, which substitutes String.Empty
' for an unset value. Inventario creates one of these in its constructor.
Imports EntidadNegocio.General
Imports EntidadNegocio.General.EnumEstatus

Public Class MotivoAjuste

#Region "Variables Privadas "

    Private _id As Integer
    Private _codigo As String
    Private _descripcion As String
    Private _estatus As EnumEstatus.Registro
    ''' <summary>
    ''' Set to Normal, the Edicion member with value 0. Estatus has no initializer and also starts
    ''' at 0.
    ''' </summary>
    Private _edicion As EnumEstatus.Edicion = EnumEstatus.Edicion.Normal


    Private _Seleccionado As Boolean
    Private _Editable As Boolean

#End Region

#Region "Propiedades"

    Public Property Seleccionado() As Boolean
        Get
            Return _Seleccionado
        End Get
        Set(ByVal value As Boolean)
            _Seleccionado = value
        End Set
    End Property

    Public Property Editable() As Boolean
        Get
            Return _Editable
        End Get
        Set(ByVal value As Boolean)
            _Editable = value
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

    ''' <summary>
    ''' IIf evaluates both branches and returns Object, which is converted back to String here. An
    ''' unset code reads as String.Empty, while Descripcion still returns Nothing when unset.
    ''' </summary>
    Public Property Codigo() As String
        Get
            Return IIf(IsNothing(_codigo), String.Empty, _codigo)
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
