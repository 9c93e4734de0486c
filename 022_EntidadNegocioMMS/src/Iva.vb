''' <summary>
''' Holds one Iva record: Id, Codigo, Descripcion, a Decimal Valor and a FechaDesde Date. Each is
''' exposed through a plain get/set property with no checks or derived values. Codigo and
''' Descripcion stay Nothing, and FechaDesde stays Date.MinValue, until assigned. Because Valor is
''' Decimal, fractional values are held exactly in base ten rather than as binary floating point.
''' </summary>
Public Class Iva

    Private _id As Integer
    Private _codigo As String
    Private _descripcion As String
    Private _valor As Decimal
    Private _fechaDesde As Date

    Public Property Id() As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            _id = value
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

    Public Property Valor() As Decimal
        Get
            Return _valor
        End Get
        Set(ByVal value As Decimal)
            _valor = value
        End Set
    End Property

    Public Property FechaDesde() As Date
        Get
            Return _fechaDesde
        End Get
        Set(ByVal value As Date)
            _fechaDesde = value
        End Set
    End Property

End Class
