''' <summary>
''' Holds a payment receipt's number, owner, house number and selection flag.
''' </summary>
Public Class ReciboPago

    Public Property NroRecibo As Integer

    Public Property Propietario As String

    Public Property NroCasa As String

    Public Property Seleccionado As Boolean

End Class
