''' <summary>
''' Declares a public class with no members and no behaviour.
''' </summary>
Public Class PullImpresion

End Class
