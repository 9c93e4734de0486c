Public Class MenuGuardarCancelar


    ''' <summary>
    ''' Each event is raised both by a click and by the item's shortcut key, and sender is the menu
    ''' item in both cases, so one handler can serve both.
    ''' </summary>
    Public Event MenuGuardar(sender As System.Object, e As System.EventArgs)
    Public Event MenuCancelar(sender As System.Object, e As System.EventArgs)
    Public Event MenuSalir(sender As System.Object, e As System.EventArgs)

    ''' <summary>
    ''' Asigna funcionalidad al menu guardar
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mstpItemAceptar_Click(sender As System.Object, e As System.EventArgs) Handles mstpItemGuardar.Click
        RaiseEvent MenuGuardar(sender, e)
    End Sub

    ''' <summary>
    ''' Asigna funcionalidad al menu cancelar
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mstpItemCancelar_Click(sender As System.Object, e As System.EventArgs) Handles mstpItemCancelar.Click
        RaiseEvent MenuCancelar(sender, e)
    End Sub

    ''' <summary>
    ''' Asigna funcionalidad al menu salir
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mstpItemSalir_Click(sender As System.Object, e As System.EventArgs) Handles mstpItemSalir.Click
        RaiseEvent MenuSalir(sender, e)
    End Sub

    ''' <summary>
    ''' Determina el evento a realizar cuando se presiona alguna tecla predeterminada 
    ''' </summary>
    ''' <param name="Tecla">Keys. Es la tecla que fue presionada</param>
    ''' <remarks></remarks>
    Public Sub TeclaPresionada(ByVal Tecla As Keys)
        ' Keys other than F10, F12 and Escape are ignored. The Enabled check is needed because
        ' raising the event directly does not go through the item's disabled state.
        Select Case Tecla
            Case Keys.F10
                'F10
                If mstpItemGuardar.Enabled Then
                    ' On the key path e is Nothing, so handlers must not read it.
                    RaiseEvent MenuGuardar(mstpItemGuardar, Nothing)
                End If

            Case Keys.F12
                'F12
                If mstpItemCancelar.Enabled Then
                    RaiseEvent MenuCancelar(mstpItemCancelar, Nothing)
                End If

            Case Keys.Escape
                'ESC
                If mstpItemSalir.Enabled Then
                    RaiseEvent MenuSalir(mstpItemSalir, Nothing)
                End If

        End Select
    End Sub


    Private Sub MenuAceptarCancelar_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

    End Sub
End Class
