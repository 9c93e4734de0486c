' Holds one bank account with its Banco and TipoCuenta objects, a point-of-sale flag, a status, an
' edit state and a selection flag. IdBanco and IdTipoCuenta have no fields of their own; they read
' and write the Id of the held objects. Those objects must therefore be assigned before either id
' is used.
Imports EntidadNegocio.General

Public Class CuentaBanco

#Region "Campos"

    Private _id As Integer
    Private _cuenta As String
    Private _descripcion As String
    Private _banco As Banco
    Private _ptoVenta As Boolean
    Private _estatus As EnumEstatus.Registro
    Private _edicion As EnumEstatus.Edicion = EnumEstatus.Edicion.Ninguno
    Private _tipoCuenta As TipoCuenta
    Private _seleccionado As Boolean

#End Region

#Region "Propiedades"

    Public Property Id() As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            _id = value
        End Set
    End Property

    Public Property Cuenta() As String
        Get
            ' An account number that was never set reads as an empty string; Descripcion has no
            ' such guard.
            Return IIf(IsNothing(_cuenta), String.Empty, _cuenta)
        End Get
        Set(ByVal value As String)
            _cuenta = value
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

    Public Property Banco() As Banco
        Get
            Return _banco
        End Get
        Set(ByVal value As Banco)
            _banco = value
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

    Public Property PuntoVenta() As Boolean
        Get
            Return _ptoVenta
        End Get
        Set(ByVal value As Boolean)
            _ptoVenta = value
        End Set
    End Property

    ''' <summary>
    ''' Writing IdBanco changes the Id of the Banco object itself. Any other CuentaBanco holding the
    ''' same Banco instance sees the new id too.
    ''' </summary>
    Public Property IdBanco() As Integer
        Get
            Return _banco.Id
        End Get
        Set(ByVal value As Integer)
            _banco.Id = value
        End Set
    End Property

    Public Property TipoCuenta() As TipoCuenta
        Get
            Return _tipoCuenta
        End Get
        Set(ByVal value As TipoCuenta)
            _tipoCuenta = value
        End Set
    End Property
    Public Property IdTipoCuenta() As Integer
        Get
            Return _tipoCuenta.Id
        End Get
        Set(ByVal value As Integer)
            _tipoCuenta.Id = value
        End Set
    End Property
    ''' <summary>
    ''' Joins the account number and the description with a dash, so Cuenta "1234" and description
    ''' "Ahorro" give "1234 - Ahorro". With no account number the result starts with " - ", and a
    ''' missing description adds nothing, since &amp; treats Nothing as an empty string.
    ''' </summary>
    Public ReadOnly Property MostarCuenta() As String
        Get
            Return IIf(IsNothing(_cuenta), String.Empty, _cuenta) & " - " & _descripcion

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

#End Region

End Class
