''' <summary>
''' Declares AdNota as a public class with no fields, methods or constructor.
''' </summary>
Public Class AdNota

End Class
