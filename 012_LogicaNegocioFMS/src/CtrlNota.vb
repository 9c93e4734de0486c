''' <summary>
''' Declares the CtrlNota class, which has no members.
''' </summary>
Public Class CtrlNota

End Class
