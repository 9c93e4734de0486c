''' <summary>
''' Exposes the control's menu clicks and search-box activity to its host as its own events, passing
''' each original sender and event data through unchanged. TeclaPresionada lets the host forward a
''' key so that Insert and Delete raise the same events as the menu items, but only while the
''' matching item is enabled.
''' </summary>
Public Class MenuInsertarSuprimir

#Region "Eventos"
    Public Event MenuInsert(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event MenuSuprimir(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event MenuTextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event MenuTextKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
    Public Event MenuTextEnter(ByVal sender As Object, ByVal e As System.EventArgs)
#End Region

#Region "Métodos"
    Private Sub mstpItemInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mstpItemInsert.Click
        RaiseEvent MenuInsert(sender, e)
    End Sub

    Private Sub mstpItemSupr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mstpItemSupr.Click
        RaiseEvent MenuSuprimir(sender, e)
    End Sub

    Private Sub MenuInsertarSuprimir_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    End Sub

    ''' <summary>
    ''' Shrinks the group box to 1x1 rather than changing its visibility, so the buttons disappear
    ''' while the control stays in place.
    ''' </summary>
    Public Sub OcultarBotones()
        grbInsrSpr.Size = New System.Drawing.Size(1, 1)
    End Sub

    ''' <summary>
    ''' Keys other than Insert and Delete are ignored.
    ''' </summary>
    Public Sub TeclaPresionada(ByVal Tecla As System.Windows.Forms.Keys)
        Select Case Tecla
            Case Keys.Insert
                If Me.mstpItemInsert.Enabled = False Then Exit Sub
                ' Handlers get the menu item as sender and Nothing for e, so they must not read e.
                RaiseEvent MenuInsert(Me.mstpItemInsert, Nothing)
            Case Keys.Delete
                If Me.mstpItemSupr.Enabled = False Then Exit Sub
                RaiseEvent MenuSuprimir(Me.mstpItemSupr, Nothing)
        End Select
    End Sub

    ''' <summary>
    ''' Each search-box handler re-raises its event unchanged.
    ''' </summary>
    Private Sub txtBuscar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBuscar.TextChanged
        RaiseEvent MenuTextChanged(sender, e)
    End Sub

    Private Sub txtBuscar_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBuscar.KeyPress
        RaiseEvent MenuTextKeyPress(sender, e)
    End Sub

    Private Sub txtBuscar_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles txtBuscar.Enter
        RaiseEvent MenuTextEnter(sender, e)
    End Sub

#End Region

End Class
