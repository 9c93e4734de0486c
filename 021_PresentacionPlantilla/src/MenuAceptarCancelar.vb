Public Class MenuAceptarCancelar
    Public Event MenuAceptar(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event MenuCancelar(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event MenuSalir(ByVal sender As Object, ByVal e As System.EventArgs)
    Private _teclaEnCurso As Keys = Keys.None

    ''' <summary>
    ''' A click passes the item and its click arguments through unchanged.
    ''' </summary>
    Private Sub mstpItemAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mstpItemAceptar.Click
        RaiseEvent MenuAceptar(sender, e)
    End Sub

    Private Sub mstpItemCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mstpItemCancelar.Click
        RaiseEvent MenuCancelar(sender, e)
    End Sub

    Private Sub mstpItemSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mstpItemSalir.Click
        RaiseEvent MenuSalir(sender, e)
    End Sub


    ''' <summary>
    ''' The host forwards its keys here; only F10, F12 and Escape act, and only while their item is
    ''' enabled. A key acts once: under Mono an editable ComboBox hands its host the same key twice
    ''' in one message, so the key is let go only once that message is done.
    ''' </summary>
    Public Sub TeclaPresionada(ByVal Tecla As Keys)
        If Tecla = _teclaEnCurso Then Exit Sub
        If IsHandleCreated Then _teclaEnCurso = Tecla
        Try
        Select Case Tecla
            Case Keys.F10
                ' From a key, e is Nothing, so handlers must not read it; sender is the menu item,
                ' as on a click.
                If mstpItemAceptar.Enabled = True Then RaiseEvent MenuAceptar(mstpItemAceptar, Nothing)
                Exit Sub
            Case Keys.F12
                If mstpItemCancelar.Enabled = True Then RaiseEvent MenuCancelar(mstpItemCancelar, Nothing)
                Exit Sub
            Case Keys.Escape
                If mstpItemSalir.Enabled = True Then RaiseEvent MenuSalir(mstpItemSalir, Nothing)
                Exit Sub
        End Select
        Finally
            If IsHandleCreated Then BeginInvoke(New MethodInvoker(Sub() _teclaEnCurso = Keys.None))
        End Try
    End Sub

    Private Sub MenuAceptarCancelar_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

    End Sub

    Private Sub mstpAceptarCancelar_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles mstpAceptarCancelar.ItemClicked

    End Sub
End Class
