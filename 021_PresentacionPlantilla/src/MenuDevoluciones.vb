''' <summary>
''' Relays a three-item menu to its host by re-raising clicks on the process, cancel and exit items
''' as MenuProcesar, MenuCancelar and MenuSalir, passing the original sender and arguments through.
''' Because the KeyDown handler here is empty, the host must forward key presses to TeclaPresionada
''' to fire the same events from the keyboard.
''' </summary>
Public Class MenuDevoluciones
    ' Eventos publicos
    Public Event MenuProcesar(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Public Event MenuCancelar(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Public Event MenuSalir(ByVal sender As System.Object, ByVal e As System.EventArgs)

    Private Sub mstpItemProcesar_Click(sender As Object, e As EventArgs) Handles mstpItemProcesar.Click
        RaiseEvent MenuProcesar(sender, e)
    End Sub

    Private Sub mstpItemCancelar_Click(sender As Object, e As EventArgs) Handles mstpItemCancelar.Click
        RaiseEvent MenuCancelar(sender, e)
    End Sub

    Private Sub mstpItemSalir_Click(sender As Object, e As EventArgs) Handles mstpItemSalir.Click
        RaiseEvent MenuSalir(sender, e)
    End Sub

    Private Sub MenuDevoluciones_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
    End Sub
    ''' <summary>
    ''' Maps F10 to process, F12 to cancel and Escape to exit, and ignores any other key. An event
    ''' fires only while its item is enabled and its hidden backing delegate has a subscriber. The
    ''' sender is the menu item itself and e is Nothing, so handlers must not read e on this path.
    ''' </summary>
    Public Sub TeclaPresionada(Tecla As System.Windows.Forms.Keys)
        Select Case Tecla
            Case Keys.F10
                If mstpItemProcesar.Enabled = True AndAlso Not MenuProcesarEvent Is Nothing Then
                    RaiseEvent MenuProcesar(mstpItemProcesar, Nothing)
                End If
            Case Keys.F12
                If mstpItemCancelar.Enabled = True AndAlso Not MenuCancelarEvent Is Nothing Then
                    RaiseEvent MenuCancelar(mstpItemCancelar, Nothing)
                End If
            Case Keys.Escape
                If mstpItemSalir.Enabled = True AndAlso Not MenuSalirEvent Is Nothing Then
                    RaiseEvent MenuSalir(mstpItemSalir, Nothing)
                End If
        End Select
    End Sub
End Class
