''' <summary>
''' Base for types that return a copy of themselves through ClonarObjeto.
''' </summary>
Public MustInherit Class PatronPrototipo

    Public MustOverride Function ClonarObjeto() As Object

End Class
