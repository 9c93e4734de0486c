''' <summary>
''' Class whose only shown member is a constructor calling InitializeComponent.
''' </summary>
Public Class frmDescuentos

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
