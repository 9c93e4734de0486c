' Stands in for the Crystal Reports runtime assembly CrystalDecisions.Windows.Forms (the report viewer
' control of a renderer that can't be had here). It shows the plain text of the report it is given.

Namespace Windows.Forms

    ''' <summary>
    ''' Shows a report: here, the text listing its path, logon and parameters.
    ''' </summary>
    Public Class CrystalReportViewer
        Inherits Global.System.Windows.Forms.UserControl

        Private ReadOnly _texto As New Global.System.Windows.Forms.TextBox With {
            .Multiline = True, .ReadOnly = True, .ScrollBars = Global.System.Windows.Forms.ScrollBars.Both,
            .Dock = Global.System.Windows.Forms.DockStyle.Fill}
        Private _reportSource As Object

        Public Sub New()
            Controls.Add(_texto)
        End Sub

        Public Property DisplayGroupTree As Boolean

        Public Property ReportSource As Object
            Get
                Return _reportSource
            End Get
            Set(value As Object)
                _reportSource = value
                _texto.Text = If(value Is Nothing, "", value.ToString)
            End Set
        End Property
    End Class

End Namespace
