''' <summary>
''' Declares the public class but gives it no fields, methods or events.
''' </summary>
Public Class FrmCalidadNotaEntrada

End Class
