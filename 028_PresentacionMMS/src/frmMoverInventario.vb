' Moves part of an inventory line to another location: the user picks a destination and a
' quantity. On load, the form fills the location combo and keeps only the "MOVILIZACION"
' adjustment reasons. On Aceptar, validarDatos must pass before AsociarDatos writes into two
' objects. The source line gets the quantity that stays, and the caller's object gets the quantity
' that moves and its new location. Both are tagged with the same reason, and DialogResult OK then
' lets the caller read them.
Imports EntidadNegocio.General.UsuarioBitacora
Imports LogicaNegocio.MMS
Imports EntidadNegocio.MMS

Public Class frmMoverInventario
    Dim _inv As Inventario = New Inventario
    Dim _mover As Inventario = New Inventario
    Dim _listaUbicaciones As List(Of Ubicacion) = New List(Of Ubicacion)
    Dim _listaMotivos As List(Of MotivoAjuste) = New List(Of MotivoAjuste)
    Dim _ctrlAjusteInventario As CtrlAjusteInventario = New CtrlAjusteInventario

    ''' <summary>
    ''' The caller's objects are kept as given, so AsociarDatos changes them directly and the caller
    ''' sees the result after the dialog closes.
    ''' </summary>
    Sub New(ByVal _invAjuste As AjusteInventarioDet, ByRef _moverInv As Inventario)
        InitializeComponent()
        _inv = _invAjuste
        _mover = _moverInv
    End Sub

    Private Sub frmMoverInventario_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            CargarComboUbicacion()
            ObtenerMotivoAjuste()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub CargarComboUbicacion()
        Try
            Dim ctrlUbicacion As New LogicaNegocio.MMS.CtrlUbicacion()

            _listaUbicaciones = ctrlUbicacion.ObtenerItems()
            ' Only active, editable locations can be chosen as a destination.
            cmbUbicacion.DataSource = (From ubicacion In _listaUbicaciones Where ubicacion.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo And ubicacion.Editable = True Select ubicacion).ToList
            cmbUbicacion.DisplayMember = "Descripcion"
            cmbUbicacion.ValueMember = "Id"

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmbUbicacion_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbUbicacion.KeyPress
        ' Every keystroke is discarded, so a value can only be chosen from the list, not typed.
        e.Handled = True
    End Sub

    Private Function validarDatos() As Boolean
        Try
            ' Choosing the line's current location is rejected, because the move must go somewhere
            ' else.
            If cmbUbicacion.SelectedValue = _inv.Ubicacion.Id Then
                MessageBox.Show("Seleccione una ubicación ", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                cmbUbicacion.Focus()
                Return False
            End If

            If txtCantidad.Text = "" Then
                MessageBox.Show("Introduzca una cantidad ", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtCantidad.Focus()
                Return False
            End If

            ' The text is converted implicitly for this numeric comparison; the key filter on
            ' txtCantidad allows only digits. For example, existence 10 and "12" is rejected,
            ' while "10" moves everything.
            If txtCantidad.Text > _inv.Cantidad Then
                MessageBox.Show("La Cantidad a Mover no puede ser mayor a la existencia ", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    Private Sub txtCantidad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCantidad.KeyPress
        'Aceptar solo números
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub ObtenerMotivoAjuste()
        Try
            ' Keeps only reasons whose description is exactly "MOVILIZACION"; AsociarDatos later
            ' takes the Id from this list.
            _listaMotivos = _ctrlAjusteInventario.ObtenerMotivoAjuste().FindAll(Function(x) x.Descripcion = "MOVILIZACION")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub AsociarDatos()
        ' Copies the product and lot identity from the source line, so the moved quantity keeps
        ' the same lot and price.
        _mover.Producto = New Producto
        _mover.ProductoTroquelado = _inv.ProductoTroquelado
        _mover.ProductoId = _inv.ProductoId
        _mover.ProductoDescripcion = _inv.ProductoDescripcion
        _mover.Ubicacion = New Ubicacion()
        _mover.Ubicacion = cmbUbicacion.SelectedItem
        _mover.UbicacionId = _mover.Ubicacion.Id
        _mover.UbicacionDescripcion = _mover.Ubicacion.Descripcion
        _mover.Lote = New Lote
        _mover.LoteId = _inv.LoteId
        _mover.LoteCodigo = _inv.LoteCodigo
        _mover.PrecioLote = _inv.PrecioLote
        _mover.LoteFechaExpiracion = _inv.LoteFechaExpiracion
        _mover.AjusteCantidad = txtCantidad.Text

        ' Worked example: with existence 10 and "4" typed, the source keeps 6 and the moved record
        ' gets 4.
        _inv.AjusteCantidad = _inv.Cantidad - txtCantidad.Text
        ' If no movement reason with a non-zero Id was loaded, Find returns Nothing and this line
        ' throws. The Aceptar handler then shows the error and DialogResult is not set.
        _inv.MotivoID = _listaMotivos.Find(Function(x) x.Id <> 0).Id
        _mover.MotivoID = _listaMotivos.Find(Function(x) x.Id <> 0).Id
        _mover.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo
    End Sub

    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            If (validarDatos()) Then
                AsociarDatos()
                ' Setting DialogResult on a modal form closes it and returns OK to the caller.
                DialogResult = Windows.Forms.DialogResult.OK
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        Try
            ' Reloads both lists, which resets the combo selection; the typed quantity is left as
            ' it is.
            CargarComboUbicacion()
            ObtenerMotivoAjuste()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub

    Private Sub frmMoverInventario_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Passes the pressed key to the menu control so its actions can be triggered from the
            ' keyboard.
            MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
