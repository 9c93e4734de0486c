Imports EntidadNegocio.RALBETO

''' <summary>
''' The program's background services, listed above the status strip label the main window
''' hands in. Closing it raises Cerrar, so the main window can open it again later.
''' </summary>
Public Class frmServicios
    ''' <summary>
    ''' Raised just before this form closes itself from its close button.
    ''' </summary>
    Public Event Cerrar()

    Private _status As StatusStrip
    Private _label As ToolStripLabel
    Private _servicios As List(Of Servicio)

    Sub New(ByVal _control As StatusStrip, ByVal _contrllbl As ToolStripLabel, ByVal _listaServicios As List(Of Servicio))
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        _status = _control
        _label = _contrllbl
        _servicios = _listaServicios
    End Sub

    Private Sub frmServicios_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Placed over the label, its bottom edge on the top of the status strip, as frmAlert is.
        Dim formPosition As Point = _status.PointToScreen(New Point)
        Dim xpos As Integer = formPosition.X + _label.Bounds.X - (Me.Width - _label.Width) \ 2
        Dim ypos As Integer = formPosition.Y - Me.Height
        If xpos < 0 Then xpos = 0
        If xpos + Me.Width > My.Computer.Screen.WorkingArea.Width Then
            xpos = My.Computer.Screen.WorkingArea.Width - Me.Width
        End If
        Me.Location = New Point(xpos, ypos)

        dgServicios.AutoGenerateColumns = False
        dgServicios.DataSource = _servicios
    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        RaiseEvent Cerrar()
        If Not Me.IsDisposed Then Me.Close()
    End Sub

End Class
