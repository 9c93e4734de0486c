''' <summary>
''' Wraps seven menu items (Nuevo, Buscar, Modificar, Guardar, Eliminar, Cancelar, Salir) and
''' re-raises each click as a matching public event, so a hosting screen reacts to the menu without
''' touching the items. The host sets the menu's state by calling ControlBotonesMenu with an
''' AccionMenu after each step of its record workflow, which switches items on or off. An item whose
''' Tag is "N" is never switched on by that method. TeclaPresionada lets the host forward function
''' keys and raises the same events only for items currently enabled, so keyboard and mouse follow
''' one layout. Salir is never changed by ControlBotonesMenu.
''' </summary>
Public Class MenuMaestro
    ''' <summary>
    ''' Base members run from Inicializar = 0 to Editar = 7; every later name reuses one of those
    ''' values, so Select Case cannot tell an alias from its base member.
    ''' </summary>
    Enum AccionMenu As Integer
        Inicializar
        Nuevo
        Buscar
        Modificar
        Guardar
        Eliminar
        Cancelar
        Editar

        ' Other names the screens give these actions.
        AccionNuevo = Nuevo
        Agregar = Nuevo
        AGREGAR_REGISTRO = Nuevo
        ''' <summary>
        ''' INSERTAR and Listar carry Inicializar's value, so passing either gives the idle layout
        ''' with Nuevo and Buscar open, not the Nuevo editing layout.
        ''' </summary>
        INSERTAR = Inicializar
        Listar = Inicializar
        BuscarItem = Buscar
        Consultar = Buscar
        Ver = Buscar
        MOVER = Buscar
        CARGAR_REGISTRO = Buscar
        ''' <summary>
        ''' CancelarGuardar equals Guardar, so it resets the menu exactly as a save does;
        ''' IniciarCancelar likewise behaves as Cancelar.
        ''' </summary>
        CancelarGuardar = Guardar
        IniciarCancelar = Cancelar
    End Enum

    ''' <summary>
    ''' Each event passes on the clicked item and its EventArgs unchanged; keyboard shortcuts raise
    ''' the same events through TeclaPresionada.
    ''' </summary>
    Public Event MenuNuevo(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Public Event MenuBuscar(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Public Event MenuModificar(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Public Event MenuGuardar(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Public Event MenuEliminar(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Public Event MenuCancelar(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Public Event MenuSalir(ByVal sender As System.Object, ByVal e As System.EventArgs)

    Private Sub mstpItemNuevo_Click(sender As Object, e As EventArgs) Handles mstpItemNuevo.Click
        RaiseEvent MenuNuevo(sender, e)
    End Sub

    Private Sub mstpItemBuscar_Click(sender As Object, e As EventArgs) Handles mstpItemBuscar.Click
        RaiseEvent MenuBuscar(sender, e)
    End Sub

    Private Sub mstpItemModificar_Click(sender As Object, e As EventArgs) Handles mstpItemModificar.Click
        RaiseEvent MenuModificar(sender, e)
    End Sub

    Private Sub mstpItemGuardar_Click(sender As Object, e As EventArgs) Handles mstpItemGuardar.Click
        RaiseEvent MenuGuardar(sender, e)
    End Sub

    Private Sub mstpItemEliminar_Click(sender As Object, e As EventArgs) Handles mstpItemEliminar.Click
        RaiseEvent MenuEliminar(sender, e)
    End Sub

    Private Sub mstpItemCancelar_Click(sender As Object, e As EventArgs) Handles mstpItemCancelar.Click
        RaiseEvent MenuCancelar(sender, e)
    End Sub

    Private Sub mstpItemSalir_Click(sender As Object, e As EventArgs) Handles mstpItemSalir.Click
        RaiseEvent MenuSalir(sender, e)
    End Sub

    ''' <summary>
    ''' Only Buscar, Modificar, Eliminar and the idle group are handled field by field; any value
    ''' outside 0 to 7 matches no case and leaves every item as it was.
    ''' </summary>
    Public Sub ControlBotonesMenu(ByVal Accion As AccionMenu)
        Select Case Accion
            ' Nuevo and Modificar produce the same layout: only Guardar and Cancelar stay usable
            ' while a record is being entered.
            Case AccionMenu.Nuevo
                Me.mstpItemNuevo.Enabled = False
                Me.mstpItemBuscar.Enabled = False
                Me.mstpItemModificar.Enabled = False
                Me.mstpItemGuardar.Enabled = True
                Me.mstpItemEliminar.Enabled = False
                Me.mstpItemCancelar.Enabled = True
            Case AccionMenu.Buscar
                Me.mstpItemNuevo.Enabled = False
                ' The "N" Tag blocks only the enabling step; a locked item is not set False here
                ' either, so it keeps whatever state an earlier call left it in.
                If Me.mstpItemBuscar.Tag <> "N" Then Me.mstpItemBuscar.Enabled = True
                If Me.mstpItemModificar.Tag <> "N" Then Me.mstpItemModificar.Enabled = True
                Me.mstpItemGuardar.Enabled = False
                If Me.mstpItemEliminar.Tag <> "N" Then Me.mstpItemEliminar.Enabled = True
                Me.mstpItemCancelar.Enabled = True
            Case AccionMenu.Modificar
                Me.mstpItemNuevo.Enabled = False
                Me.mstpItemBuscar.Enabled = False
                Me.mstpItemModificar.Enabled = False
                Me.mstpItemGuardar.Enabled = True
                Me.mstpItemEliminar.Enabled = False
                Me.mstpItemCancelar.Enabled = True
            ' Idle layout after start, save, delete or cancel: only Nuevo and Buscar may open,
            ' each subject to its "N" lock.
            Case AccionMenu.Inicializar, AccionMenu.Guardar, AccionMenu.Eliminar, AccionMenu.Cancelar
                If Me.mstpItemNuevo.Tag <> "N" Then Me.mstpItemNuevo.Enabled = True
                If Me.mstpItemBuscar.Tag <> "N" Then Me.mstpItemBuscar.Enabled = True
                Me.mstpItemModificar.Enabled = False
                Me.mstpItemGuardar.Enabled = False
                Me.mstpItemEliminar.Enabled = False
                Me.mstpItemCancelar.Enabled = False
            ' Unlike Modificar, this leaves Nuevo and Buscar available, and it opens Eliminar
            ' (unless locked) while keeping Modificar off.
            Case AccionMenu.Editar
                If Me.mstpItemNuevo.Tag <> "N" Then Me.mstpItemNuevo.Enabled = True
                If Me.mstpItemBuscar.Tag <> "N" Then Me.mstpItemBuscar.Enabled = True
                Me.mstpItemModificar.Enabled = False
                Me.mstpItemGuardar.Enabled = True
                If Me.mstpItemEliminar.Tag <> "N" Then Me.mstpItemEliminar.Enabled = True
                Me.mstpItemCancelar.Enabled = True
        End Select
    End Sub

    Private Sub MenuMaestro_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
    End Sub

    ''' <summary>
    ''' F7 to F12 map in menu order from Nuevo to Cancelar, and Escape maps to Salir; other keys do
    ''' nothing.
    ''' </summary>
    Public Sub TeclaPresionada(ByVal Tecla As Keys)
        Select Case Tecla
            Case Keys.F7
                If Me.mstpItemNuevo.Enabled = True Then
                    ' The sender is the item itself, as with a click, but e is Nothing, so
                    ' handlers shared with key presses must not read e.
                    RaiseEvent MenuNuevo(Me.mstpItemNuevo, Nothing)
                End If
            Case Keys.F8
                If Me.mstpItemBuscar.Enabled = True Then
                    RaiseEvent MenuBuscar(Me.mstpItemBuscar, Nothing)
                End If
            Case Keys.F9
                If Me.mstpItemModificar.Enabled = True Then
                    RaiseEvent MenuModificar(Me.mstpItemModificar, Nothing)
                End If
            Case Keys.F10
                If Me.mstpItemGuardar.Enabled = True Then
                    RaiseEvent MenuGuardar(Me.mstpItemGuardar, Nothing)
                End If
            Case Keys.F11
                If Me.mstpItemEliminar.Enabled = True Then
                    RaiseEvent MenuEliminar(Me.mstpItemEliminar, Nothing)
                End If
            Case Keys.F12
                If Me.mstpItemCancelar.Enabled = True Then
                    RaiseEvent MenuCancelar(Me.mstpItemCancelar, Nothing)
                End If
            Case Keys.Escape
                If Me.mstpItemSalir.Enabled = True Then
                    RaiseEvent MenuSalir(Me.mstpItemSalir, Nothing)
                End If
        End Select
    End Sub

End Class
