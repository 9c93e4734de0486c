' Carries one deposit line as a plain property bag: each property reads and writes only its own
' backing field, with no validation or derived values. Bank data appears twice, as the Banco
' object and as the IdBanco number, and the class never keeps them in step. A caller that fills
' one must fill the other if both are read later.
Imports EntidadNegocio.General
Imports EntidadNegocio.CMS
Public Class DetalleDeposito

    Private _id As Integer
    ''' <summary>
    ''' TipoDeposito and Edicion start at their None members. Estatus has no initializer, so it
    ''' starts at the enum's zero value.
    ''' </summary>
    Private _tipoDeposito As EnumTipos.TipoDeposito = EnumTipos.TipoDeposito.None
    Private _banco As Banco
    Private _idBanco As Integer
    Private _numeroIdentificador As String
    ''' <summary>
    ''' Decimal, so amounts keep exact decimal digits; the setter checks neither sign nor zero.
    ''' </summary>
    Private _monto As Decimal
    ''' <summary>
    ''' Exposed through the IdDepCab property, whose name differs from this field's.
    ''' </summary>
    Private _idDepositoCab As Integer
    Private _estatus As EnumEstatus.Registro
    Private _edicion As EnumEstatus.Edicion = EnumEstatus.Edicion.None

    Public Sub New()

    End Sub

    Public Property Id As Integer
        Get
            Return _id
        End Get
        Set(value As Integer)
            _id = value
        End Set
    End Property

    Public Property TipoDeposito As EnumTipos.TipoDeposito
        Get
            Return _tipoDeposito
        End Get
        Set(value As EnumTipos.TipoDeposito)
            _tipoDeposito = value
        End Set
    End Property

    Public Property Banco As Banco
        Get
            Return _banco
        End Get
        Set(value As Banco)
            _banco = value
        End Set
    End Property

    Public Property IdBanco As Integer
        Get
            Return _idBanco
        End Get
        Set(value As Integer)
            _idBanco = value
        End Set
    End Property

    Public Property NumeroIdentificador As String
        Get
            Return _numeroIdentificador
        End Get
        Set(value As String)
            _numeroIdentificador = value
        End Set
    End Property

    Public Property Monto As Decimal
        Get
            Return _monto
        End Get
        Set(value As Decimal)
            _monto = value
        End Set
    End Property

    Public Property IdDepCab As Integer
        Get
            Return _idDepositoCab
        End Get
        Set(value As Integer)
            _idDepositoCab = value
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

End Class
