''' <summary>
''' The tax rate (IVA) a product is sold under, by its id.
''' </summary>
<Serializable()>
Public Class Alicuota

    Public Property Id As Integer

End Class
