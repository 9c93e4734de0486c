' A point-of-sale menu strip that turns item clicks and function-key presses into public events
' for the hosting form, and shows, hides, enables or disables items by operating mode and delivery
' settings. Click handlers pass their sender and arguments through unchanged, while
' TeclaPresionada raises the same events with the menu item as sender and Nothing as arguments.
' Because TeclaPresionada checks each item's Enabled flag, ActivarDelivery and ModoVentana also
' control the keyboard shortcuts. Both of those methods write the two delivery items, so whichever
' is called last decides their final state.
Imports EntidadNegocio.General.EnumTipos
Public Class MenuPuntoVenta


#Region "Eventos"

    ''' <summary>
    ''' Each event is raised by its item's click handler; every event except MenuVentaPuntual can
    ''' also be raised by TeclaPresionada, with Nothing as the EventArgs, so handlers that read e
    ''' must allow for that.
    ''' </summary>
    Public Event MenuVentaPuntual(ByVal sender As Object, ByVal e As EventArgs)
    Public Event MenuPausar(ByVal sender As Object, ByVal e As EventArgs)
    Public Event MenuActivar(ByVal sender As Object, ByVal e As EventArgs)
    Public Event MenuPresupuesto(ByVal sender As Object, ByVal e As EventArgs)
    Public Event MenuFacturar(ByVal sender As Object, ByVal e As EventArgs)
    Public Event MenuCancelar(ByVal sender As Object, ByVal e As EventArgs)
    Public Event MenuSalir(ByVal sender As Object, ByVal e As EventArgs)
    Public Event MenuDelivery(ByVal sender As Object, ByVal e As EventArgs)
    Public Event MenuFacturarDelivery(ByVal sender As Object, ByVal e As EventArgs)

    Private Sub mstpItemPausar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mstpItemPausar.Click
        RaiseEvent MenuPausar(sender, e)
    End Sub


    Private Sub mstpItemActivar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mstpItemActivar.Click
        RaiseEvent MenuActivar(sender, e)
    End Sub

    Private Sub mstpItemFacturar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mstpItemFacturar.Click
        RaiseEvent MenuFacturar(sender, e)
    End Sub

    Private Sub mstpItemCancelar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mstpItemCancelar.Click
        RaiseEvent MenuCancelar(sender, e)
    End Sub

    Private Sub mstpItemPresupuesto_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mstpItemPresupuesto.Click
        RaiseEvent MenuPresupuesto(sender, e)
    End Sub

    ''' <summary>
    ''' ItemClicked fires for every item clicked on this strip, so MenuVentaPuntual is raised
    ''' alongside the item's own event for any item that belongs to it; ClickedItem in e tells which
    ''' item was clicked.
    ''' </summary>
    Private Sub mstpPuntoVenta_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles mstpPuntoVenta.ItemClicked
        RaiseEvent MenuVentaPuntual(sender, e)
    End Sub

    Private Sub mstpItemSalir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mstpItemSalir.Click
        RaiseEvent MenuSalir(sender, e)
    End Sub

    Private Sub mstpItemDelivery_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mstpItemDelivery.Click
        RaiseEvent MenuDelivery(sender, e)
    End Sub
    Private Sub mstpItemFacturarDelivery_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mstpItemFacturarDelivery.Click
        RaiseEvent MenuFacturarDelivery(sender, e)
    End Sub

#End Region


    Private Sub MenuPuntoVenta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

    End Sub

    ''' <summary>
    ''' Nothing here is wired to a key event, so the host must call this with the pressed key. Keys
    ''' with no Case (for example F1 to F4 or F11) do nothing, and a disabled item ignores its key
    ''' even if it is visible.
    ''' </summary>
    Sub TeclaPresionada(ByVal Tecla As Keys)

        Select Case Tecla
            ' F5 and F6 check only Enabled, so a delivery item that ActivarDelivery left enabled
            ' but hidden still answers its key.
            Case Keys.F5
                '--- Factura Delivery"
                If mstpItemDelivery.Enabled Then
                    RaiseEvent MenuDelivery(mstpItemDelivery, Nothing)
                End If

            Case Keys.F6
                '-- Facturar Delivery
                If mstpItemFacturarDelivery.Enabled Then
                    RaiseEvent MenuFacturarDelivery(mstpItemFacturarDelivery, Nothing)
                End If

            Case Keys.F7
                '-- Pausar
                If mstpItemPausar.Enabled Then
                    RaiseEvent MenuPausar(mstpItemPausar, Nothing)
                End If

            Case Keys.F8
                '-- Activar
                If mstpItemActivar.Enabled Then
                    RaiseEvent MenuActivar(mstpItemActivar, Nothing)
                End If

            Case Keys.F9
                '-- Cargar Presupuesto
                If mstpItemPresupuesto.Enabled Then
                    RaiseEvent MenuPresupuesto(mstpItemPresupuesto, Nothing)
                End If

            Case Keys.F10
                '-- Facturar
                If mstpItemFacturar.Enabled Then
                    RaiseEvent MenuFacturar(mstpItemFacturar, Nothing)
                End If
               
            Case Keys.F12
                '-- Cancelar
                If mstpItemCancelar.Enabled Then
                    RaiseEvent MenuCancelar(mstpItemCancelar, Nothing)
                End If

            Case Keys.Escape
                '-- Salir
                If mstpItemSalir.Enabled Then
                    RaiseEvent MenuSalir(mstpItemSalir, Nothing)
                End If
        End Select

    End Sub

    ''' <summary>
    ''' On a delivery till, enabling follows _facturaDelivery and visibility follows
    ''' _consolidaDelivery independently. For example, (True, True, False) gives two hidden but
    ''' enabled items that F5 and F6 can still trigger. On any other till, both items are switched
    ''' off regardless of the other two flags.
    ''' </summary>
    Public Sub ActivarDelivery(ByVal _esCajaDelivery As Boolean, ByVal _facturaDelivery As Boolean, ByVal _consolidaDelivery As Boolean)
        If _esCajaDelivery Then
            mstpItemDelivery.Enabled = _facturaDelivery
            mstpItemFacturarDelivery.Enabled = _facturaDelivery
            mstpItemDelivery.Visible = _consolidaDelivery
            mstpItemFacturarDelivery.Visible = _consolidaDelivery
        Else
            mstpItemDelivery.Enabled = False
            mstpItemFacturarDelivery.Enabled = False
            mstpItemDelivery.Visible = False
            mstpItemFacturarDelivery.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' No branch sets Cancelar or Salir, and apart from Presupuesto in Farmacia, none sets an item
    ''' back to enabled or visible. A later call with another mode therefore does not restore what
    ''' an earlier call hid, and modes not listed leave every item as it was.
    ''' </summary>
    Public Sub ModoVentana(ByVal _modoModulo As EntidadNegocio.General.EnumTipos.TipoModoPuntodeVenta)

        Select Case _modoModulo
            ' Only Cancelar and Salir keep their current state in this mode; everything else is
            ' disabled and hidden.
            Case TipoModoPuntodeVenta.RestauranteConsultaOrden
                'REDEFINIR SUS OPCIONES MENUS 
                mstpItemDelivery.Enabled = False
                mstpItemDelivery.Visible = False
                mstpItemFacturarDelivery.Enabled = False
                mstpItemFacturarDelivery.Visible = False
                mstpItemPausar.Enabled = False
                mstpItemPausar.Visible = False
                mstpItemActivar.Enabled = False
                mstpItemActivar.Visible = False
                mstpItemPresupuesto.Enabled = False
                mstpItemPresupuesto.Visible = False
                mstpItemFacturar.Enabled = False
                mstpItemFacturar.Visible = False

            ' Facturar is not touched here, so it keeps whatever state it already had.
            Case TipoModoPuntodeVenta.Farmacia
                mstpItemDelivery.Enabled = False
                mstpItemDelivery.Visible = False
                mstpItemFacturarDelivery.Enabled = False
                mstpItemFacturarDelivery.Visible = False
                mstpItemPausar.Enabled = False
                mstpItemPausar.Visible = False
                mstpItemActivar.Enabled = False
                mstpItemActivar.Visible = False
                mstpItemPresupuesto.Enabled = True
                mstpItemPresupuesto.Visible = True
            Case TipoModoPuntodeVenta.EsVentaRapida
                mstpItemPresupuesto.Enabled = False
                mstpItemPresupuesto.Visible = False

        End Select

        ' This repeats the Farmacia values already set in the Select, so the end state is the
        ' same. Exit Sub then skips the EsVentaRapida check below.
        If _modoModulo = TipoModoPuntodeVenta.Farmacia Then
            'REDEFINIR SUS OPCIONES MENUS 
            mstpItemDelivery.Enabled = False
            mstpItemDelivery.Visible = False
            mstpItemFacturarDelivery.Enabled = False
            mstpItemFacturarDelivery.Visible = False
            mstpItemPausar.Enabled = False
            mstpItemPausar.Visible = False
            mstpItemActivar.Enabled = False
            mstpItemActivar.Visible = False
            mstpItemPresupuesto.Enabled = True
            mstpItemPresupuesto.Visible = True
            Exit Sub
        End If
        ' This sets the same values the EsVentaRapida branch already applied, leaving Presupuesto
        ' disabled and hidden.
        If _modoModulo = TipoModoPuntodeVenta.EsVentaRapida Then
            mstpItemPresupuesto.Enabled = False
            mstpItemPresupuesto.Visible = False
        End If

    End Sub

End Class
