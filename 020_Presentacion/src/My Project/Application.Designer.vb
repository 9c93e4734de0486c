Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' The program's start: frmVentanaPrincipal2 is the main form and shows frmLogin itself in its
    ''' Load. Given the one argument --menu, the older shell frmVentanaPrincipal, whose menu comes
    ''' from the database, is the main form instead.
    ''' </summary>
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = False
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Protected Overrides Sub OnCreateMainForm()
            If Me.CommandLineArgs.Count = 1 AndAlso Me.CommandLineArgs(0) = "--menu" Then
                Me.MainForm = Global.Presentacion.My.MyProject.Forms.frmVentanaPrincipal
            Else
                Me.MainForm = Global.Presentacion.My.MyProject.Forms.frmVentanaPrincipal2
            End If
        End Sub
    End Class
End Namespace
