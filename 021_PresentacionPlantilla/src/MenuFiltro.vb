''' <summary>
''' Exposes a filter menu whose accept, cancel and delete items raise MenuAceptar, MenuCancelar and
''' MenuEliminar when clicked, passing the original sender and arguments through. Keyboard shortcuts
''' reach these events only through TeclaPresionada, which the host must call, because the KeyDown
''' and ItemClicked handlers here are empty.
''' </summary>
Public Class MenuFiltro

    ' Eventos publicos
    Public Event MenuAceptar(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Public Event MenuCancelar(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Public Event MenuEliminar(ByVal sender As System.Object, ByVal e As System.EventArgs)

    Private Sub mstpItemAceptar_Click(sender As Object, e As EventArgs) Handles mstpItemAceptar.Click
        RaiseEvent MenuAceptar(sender, e)
    End Sub

    Private Sub mstpItemCancelar_Click(sender As System.Object, e As System.EventArgs) Handles mstpItemCancelar.Click
        RaiseEvent MenuCancelar(sender, e)
    End Sub

    ''' <summary>
    ''' Although its name refers to clearing, this handler is wired to mstpItemEliminar's Click and
    ''' so raises MenuEliminar.
    ''' </summary>
    Private Sub mstpItemLimpiar_Click(sender As Object, e As EventArgs) Handles mstpItemEliminar.Click
        RaiseEvent MenuEliminar(sender, e)
    End Sub

    ''' <summary>
    ''' Maps F10 to accept, F12 to cancel and F11 to delete. Escape and every other key do nothing
    ''' here, unlike MenuDevoluciones, where Escape exits. Each branch fires only when its item is
    ''' enabled and a handler is attached, raising the event with that item as sender and e set to
    ''' Nothing.
    ''' </summary>
    Public Sub TeclaPresionada(ByVal Tecla As System.Windows.Forms.Keys)
        Select Case Tecla

            Case System.Windows.Forms.Keys.F10
                If Me.mstpItemAceptar.Enabled = True AndAlso Not MenuAceptarEvent Is Nothing Then
                    'Codigo para el Ok
                    RaiseEvent MenuAceptar(Me.mstpItemAceptar, Nothing)
                End If
            Case System.Windows.Forms.Keys.F12
                If Me.mstpItemCancelar.Enabled = True AndAlso Not MenuCancelarEvent Is Nothing Then
                    'Codigo para el cancelar
                    RaiseEvent MenuCancelar(Me.mstpItemCancelar, Nothing)
                End If
            Case System.Windows.Forms.Keys.F11
                If Me.mstpItemEliminar.Enabled = True AndAlso Not MenuEliminarEvent Is Nothing Then
                    'Codigo para el eliminar
                    RaiseEvent MenuEliminar(Me.mstpItemEliminar, Nothing)
                End If
        End Select
    End Sub

    Private Sub MenuAceptarCancelar_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

    End Sub

    Private Sub mstpAceptarCancelar_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles mstpAceptarCancelar.ItemClicked

    End Sub

End Class
