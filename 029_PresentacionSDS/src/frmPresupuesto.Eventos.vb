Imports EntidadNegocio.CMS
Imports EntidadNegocio.FMS
Imports EntidadNegocio.General
Imports EntidadNegocio.SDS
Imports LogicaNegocio.SDS

''' <summary>
''' How the budget screen is opened and driven: it needs this station's register with an opening,
''' the customer is found by cedula/RIF, the keys start and end the catalogue searches, and the
''' menu saves the budget (this register's open budget order) or drops it.
''' </summary>
Partial Public Class frmPresupuesto
    Inherits Presentacion.Plantilla.FrmPlantilla

#Region "Eventos del formulario"
    Private Sub frmPresupuesto_Load(sender As Object, e As EventArgs) Handles Me.Load
        CancelarOperacion()
    End Sub

    ''' <summary>
    ''' The budget's lines go to an order of this station's register and its opening; without
    ''' them the window says why and closes.
    ''' </summary>
    Private Sub frmPresupuesto_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try
            _caja = _ctrlcaja.ObtenerCajaPorEstacion(My.Computer.Name)
            If _caja Is Nothing Then
                MessageBox.Show("Estación No Configurada Para Punto De Venta.!", "Presupuesto", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.Dispose()
                Exit Sub
            End If
            _aperturacaja = _ctrlaperturacaja.ObtenerUltimaApertura(_caja.NumeroCaja)
            If _aperturacaja Is Nothing OrElse _aperturacaja.Status = "CE" OrElse _aperturacaja.Status = "BL" Then
                MessageBox.Show("No Existe Apertura de Caja.!" & vbCr & "Debe Aperturar la Caja.", "Presupuesto", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.Dispose()
                Exit Sub
            End If
            txtCedulaRif.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Closing with lines not saved asks first; the unsaved budget's order is then annulled, so
    ''' the next budget does not take up its lines.
    ''' </summary>
    Private Sub frmPresupuesto_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If _FacturaCab.FacturaDet.Count = 0 Then Exit Sub
            If MessageBox.Show("¿Desea Salir sin Guardar el Presupuesto?", "Presupuesto", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                e.Cancel = True
                Exit Sub
            End If
            AnularPresupuestoAbierto()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the entry row looks its text up, Enter during a search takes the product chosen,
    ''' Esc ends the search and Delete removes the current line; Esc otherwise leaves, through the
    ''' menu.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Try
            Select Case keyData
                Case Keys.Enter
                    If bolBuscar Then
                        dgCatalogo_CellDoubleClick(dgCatalogo, New DataGridViewCellEventArgs(0, dgCatalogo.CurrentRow.Index))
                        Return True
                    End If
                    If dgProductos.IsCurrentCellInEditMode AndAlso dgProductos.CurrentCell.ColumnIndex = 1 AndAlso Trim(cellTextBox.Text) <> "" Then
                        CargarCatalogo()
                        Return True
                    End If
                Case Keys.Escape
                    If bolBuscar Then
                        CancelarBusquedaCatalogo()
                    Else
                        MenuGuardarCancelar1.TeclaPresionada(keyData)
                    End If
                    Return True
                Case Keys.Delete
                    If dgProductos.Focused AndAlso Not bolBuscar Then
                        EliminarFilaProducto()
                        MostrarTotales()
                        Return True
                    End If
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' F10 saves and F12 cancels, through the menu; typed in a cell being edited they come here
    ''' once the edit has ended, so they act on the value typed.
    ''' </summary>
    Private Sub frmPresupuesto_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.F10 OrElse e.KeyData = Keys.F12 Then MenuGuardarCancelar1.TeclaPresionada(e.KeyData)
    End Sub
#End Region

#Region "Cliente"
    ''' <summary>
    ''' Enter looks the customer up by cedula/RIF and shows the name; the lines come next.
    ''' </summary>
    Private Sub txtCedulaRif_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCedulaRif.KeyDown
        Try
            If e.KeyCode <> Keys.Enter OrElse Trim(txtCedulaRif.Text) = "" Then Exit Sub
            e.SuppressKeyPress = True
            Dim clientes As List(Of Cliente) = _ctrlcliente.ObtenerItems(Trim(txtCedulaRif.Text), EnumBuscarPor.Cliente.Rif)
            If clientes Is Nothing OrElse clientes.Count = 0 Then
                MessageBox.Show("Cliente No Registrado.!", "Presupuesto", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            _cliente = clientes(0)
            _FacturaCab.Cliente = _cliente
            txtNombre.Text = _cliente.Nombre
            dgProductos.Focus()
            dgProductos.BeginEdit(True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' A changed cedula/RIF drops the customer found before.
    ''' </summary>
    Private Sub txtCedulaRif_TextChanged(sender As Object, e As EventArgs) Handles txtCedulaRif.TextChanged
        txtNombre.Text = ""
        _FacturaCab.Cliente = New Cliente
    End Sub
#End Region

#Region "Catálogo"
    ''' <summary>
    ''' During a search the product clicked shows its equivalents, active ingredient and flags.
    ''' </summary>
    Private Sub dgCatalogo_Click(sender As Object, e As EventArgs) Handles dgCatalogo.Click
        If bolBuscar AndAlso dgCatalogo.CurrentRow IsNot Nothing Then CargarDatosSeleccion(dgCatalogo.CurrentRow.Index)
    End Sub
#End Region

#Region "Guardar, cancelar y salir"
    ''' <summary>
    ''' The budget is this register's open budget order: saved, it takes the customer and is left
    ''' EnProceso, where the sale finds it by its number.
    ''' </summary>
    Private Sub MenuGuardarCancelar1_MenuGuardar(sender As Object, e As EventArgs) Handles MenuGuardarCancelar1.MenuGuardar
        Try
            If bolBuscar Then CancelarBusquedaCatalogo()
            If _FacturaCab.FacturaDet.Count = 0 Then
                MessageBox.Show("Debe Seleccionar un Producto Para Guardar el Presupuesto.!", "Presupuesto", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Dim ctrlorden As New CtrlOrdenDespacho
            Dim ordendespacho As FacturaCab = ctrlorden.ObtenerItemCab(_caja.NumeroCaja, EnumEstatus.EstadoOrdenDespacho.EnPedido, EnumBuscarPor.OrdenDespacho.Estatus, True, True)
            If ordendespacho Is Nothing Then Exit Sub
            Dim _numero As Integer = CInt(ordendespacho.NumeroOrdendespacho)
            Dim _codigocliente As Object = If(_FacturaCab.Cliente.Codigo > 0, CObj(_FacturaCab.Cliente.Codigo), Nothing)
            If ctrlorden.ActualizarCab(_numero, _codigocliente, EnumEstatus.EstadoOrdenDespacho.EnProceso, Nothing) Then
                MessageBox.Show("Presupuesto Nro. " & _numero & " Guardado.!", "Presupuesto", MessageBoxButtons.OK, MessageBoxIcon.Information)
                CancelarOperacion()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' After confirmation the budget's order is annulled with its lines and a new budget starts.
    ''' </summary>
    Private Sub MenuGuardarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuGuardarCancelar1.MenuCancelar
        Try
            If bolBuscar Then CancelarBusquedaCatalogo()
            If _FacturaCab.FacturaDet.Count > 0 Then
                If MessageBox.Show("¿Desea Cancelar el Presupuesto?", "Presupuesto", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
                AnularPresupuestoAbierto()
            End If
            CancelarOperacion()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuGuardarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuGuardarCancelar1.MenuSalir
        Me.Close()
    End Sub

    Private Sub AnularPresupuestoAbierto()
        Dim ctrlorden As New CtrlOrdenDespacho
        Dim ordendespacho As FacturaCab = ctrlorden.ObtenerItemCab(_caja.NumeroCaja, EnumEstatus.EstadoOrdenDespacho.EnPedido, EnumBuscarPor.OrdenDespacho.Estatus, True, True)
        If ordendespacho IsNot Nothing Then ctrlorden.Anular(CInt(ordendespacho.NumeroOrdendespacho), True)
    End Sub
#End Region

End Class
