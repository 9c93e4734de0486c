''' <summary>
''' Groups an invoice total's text Monto with its decimal value, rate and dollar value.
''' </summary>
Public Class TotalFactura

    Public Property Monto As String

    Public Property Valor As Decimal

    Public Property TasaFactura As Decimal

    Public Property ValorDolar As Decimal

End Class
