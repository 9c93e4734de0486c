''' <summary>
''' Represents a deposit into a bank account with its detail lines. FechaDesde drops the time part
''' on both set and get. Edicion starts as NUEVO for every new instance.
''' </summary>
Public Class Deposito

    Public Property Id As Integer
    Public Property Cuenta As CuentaBanco
    Public Property IdCuenta As Integer
    Public Property NumeroDeposito As String
    Private _fechaDesde As Date
    Public Property FechaDesde As Date
        Get
            Return _fechaDesde.Date
        End Get
        Set(value As Date)
            _fechaDesde = value.Date
        End Set
    End Property
    Public Property Observacion As String
    Public Property Estatus As General.EnumEstatus.EstadoDeposito
    Public Property Edicion As General.EnumEstatus.Edicion = General.EnumEstatus.Edicion.NUEVO
    Public Property Detalle As List(Of DetalleDeposito)

End Class
