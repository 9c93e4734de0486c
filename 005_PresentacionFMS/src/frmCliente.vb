' Shows one customer on a card and writes it back. The Load handler either looks the customer up
' by cedula/RIF or starts a blank one. MostrarCliente copies _cliente into the controls, and
' AsociarDatosCliente copies the controls back before a save. _cliente and _contactos are the
' shared state; the grid is bound straight to _contactos, so inserting or removing a contact
' changes the list and then rebinds it. Saving validates through CtrlCliente, stores the customer
' and its contacts, reloads the customer by RIF and only then raises Guardar. Inicializar runs
' before any customer is shown, because MostrarCliente sets values on the combo it fills.
Imports LogicaNegocio.FMS
Imports EntidadNegocio.FMS
Imports EntidadNegocio.General

''' <summary>
''' Customer card: finds a customer by its cedula/RIF, edits its data and contacts and saves them
''' through CtrlCliente. The main window opens it empty; the sale screens open it on a RIF and
''' take the customer saved from the Guardar event.
''' </summary>
Public Class frmCliente

#Region "Declaraciones"
    Private _ctrlCliente As New CtrlCliente
    Private _cliente As Cliente
    ''' <summary>
    ''' The grid's data source and the list handed to CtrlCliente on save; it is replaced whenever a
    ''' customer is loaded or started.
    ''' </summary>
    Private _contactos As New List(Of ClienteContacto)
    Private _tiposContacto As New List(Of Atributo)
    ''' <summary>
    ''' Set only by the second constructor and read once in the Load handler, together with _buscar.
    ''' </summary>
    Private _rifInicial As String = String.Empty
    Private _buscar As Boolean = True

    ''' <summary>
    ''' Raised once the customer is saved, with the customer as stored (its Codigo included).
    ''' </summary>
    Public Event Guardar(ByVal _cliente As Cliente)
#End Region

#Region "Propiedades"
    ''' <summary>
    ''' The customer shown on the card.
    ''' </summary>
    Public ReadOnly Property Cliente() As Cliente
        Get
            Return _cliente
        End Get
    End Property
#End Region

#Region "Constructores"
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Opens the card on a cedula/RIF. With buscar the customer with that RIF is loaded when it
    ''' exists; without it a new customer starts with that RIF.
    ''' </summary>
    Public Sub New(ByVal rif As String, ByVal buscar As Boolean)
        Me.New()
        _rifInicial = Trim(rif)
        _buscar = buscar
    End Sub
#End Region

#Region "Metodos"
    Private Sub Inicializar()
        Try
            ' The value member is the enum itself, so SelectedValue is an EnumTipos.Contribuyente
            ' that AsociarDatosCliente can cast back directly.
            cmbContribuyente.DataSource = New List(Of KeyValuePair(Of String, EnumTipos.Contribuyente)) From {
                New KeyValuePair(Of String, EnumTipos.Contribuyente)("Natural", EnumTipos.Contribuyente.Natural),
                New KeyValuePair(Of String, EnumTipos.Contribuyente)("Juridico", EnumTipos.Contribuyente.Juridico)}
            cmbContribuyente.DisplayMember = "Key"
            cmbContribuyente.ValueMember = "Value"

            _tiposContacto = _ctrlCliente.ObtenerAtributos()
            ' The contact grid's type column shows each attribute's Descripcion and stores its Id
            ' on the contact.
            colTipo.DataSource = _tiposContacto
            colTipo.DisplayMember = "Descripcion"
            colTipo.ValueMember = "Id"

            Dim ciudades As New AutoCompleteStringCollection
            ciudades.AddRange(_ctrlCliente.ObtenerCiudades().Select(Function(c) c.Ciudad).ToArray())
            txtCiudad.AutoCompleteCustomSource = ciudades
        Catch ex As Exception
            ' If loading the lists fails, the message is shown and the card still opens, with
            ' whatever lists were filled before the failure.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' A new, active customer with the given RIF and no contacts.
    ''' </summary>
    Private Sub Nuevo(ByVal rif As String)
        _cliente = New Cliente With {.Rif = rif, .Status = EnumEstatus.Registro.Activo,
                                     .Contribuyente = EnumTipos.Contribuyente.Natural, .Edicion = EnumEstatus.Edicion.Agregado}
        _contactos = New List(Of ClienteContacto)
        MostrarCliente()
    End Sub

    ''' <summary>
    ''' Loads the customer whose RIF is exactly the one typed; a RIF no customer has starts a new
    ''' customer with it.
    ''' </summary>
    Private Sub BuscarCliente(ByVal rif As String)
        Try
            ' Only an entry whose trimmed RIF equals the typed one, ignoring case, counts: typed
            ' "v12" matches a stored "V12 " but not "V123".
            Dim encontrado As Cliente = _ctrlCliente.ObtenerItems(rif, EnumBuscarPor.Cliente.Rif).
                Find(Function(c) String.Equals(Trim(c.Rif), rif, StringComparison.OrdinalIgnoreCase))
            If encontrado Is Nothing Then
                Nuevo(rif)
                Exit Sub
            End If
            ' The full customer is loaded again by its Codigo and marked Modificado, unlike the
            ' Agregado that Nuevo gives a new one.
            _cliente = _ctrlCliente.ObtenerItem(encontrado.Codigo)
            _cliente.Edicion = EnumEstatus.Edicion.Modificado
            _contactos = _ctrlCliente.ObtenerClienteContacto(_cliente.Codigo)
            MostrarCliente()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MostrarCliente()
        txtRif.Text = _cliente.Rif
        txtNombre.Text = _cliente.Nombre
        txtDireccion.Text = _cliente.Direccion
        txtCiudad.Text = _cliente.Ciudades
        txtTelefono.Text = _cliente.Telefono
        ' Any value other than Natural is shown as Juridico, so the combo always gets one of its
        ' two entries.
        cmbContribuyente.SelectedValue = If(_cliente.Contribuyente = EnumTipos.Contribuyente.Natural,
                                            EnumTipos.Contribuyente.Natural, EnumTipos.Contribuyente.Juridico)
        chkActivo.Checked = (_cliente.Status = EnumEstatus.Registro.Activo)
        MostrarContactos()
    End Sub

    Private Sub MostrarContactos()
        dgContactos.AutoGenerateColumns = False
        dgContactos.DataSource = Nothing
        ' A fresh binding context, so the list bound again does not keep the position of a
        ' removed row.
        dgContactos.BindingContext = New BindingContext
        dgContactos.DataSource = _contactos
    End Sub

    Private Sub AsociarDatosCliente()
        _cliente.Rif = Trim(txtRif.Text)
        _cliente.Nombre = Trim(txtNombre.Text)
        _cliente.Direccion = Trim(txtDireccion.Text)
        _cliente.Ciudades = Trim(txtCiudad.Text)
        _cliente.Telefono = Trim(txtTelefono.Text)
        _cliente.Contribuyente = CType(cmbContribuyente.SelectedValue, EnumTipos.Contribuyente)
        _cliente.Status = If(chkActivo.Checked, EnumEstatus.Registro.Activo, EnumEstatus.Registro.Inactivo)
    End Sub

    Private Sub GuardarCliente()
        Try
            ' Commits a cell still being edited, so its value reaches _contactos before that list
            ' is saved.
            dgContactos.EndEdit()
            AsociarDatosCliente()
            ' An empty message means the data passed; any other text is shown and nothing is
            ' saved.
            Dim mensaje As String = _ctrlCliente.ValidarDatosCliente(_cliente.Codigo, _cliente.Rif)
            If mensaje <> String.Empty Then
                MessageBox.Show(mensaje, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If _ctrlCliente.GuardarCliente(_cliente, _contactos) Then
                ' Reloading by RIF refreshes _cliente from storage, so the Guardar event carries
                ' the stored customer with its Codigo and Modificado state.
                BuscarCliente(_cliente.Rif)
                RaiseEvent Guardar(_cliente)
                ' Shown as a dialog, the card closes with OK; opened normally, it stays open after
                ' a confirmation message.
                If Me.Modal Then
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Else
                    MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "Eventos"
    Private Sub frmCliente_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Presentacion.Plantilla.CeldaComboValor.Aplicar(dgContactos)
        Inicializar()
        ' An empty RIF, or buscar set to False, starts a new customer; for example, New(" V12 ",
        ' False) opens a new customer with RIF "V12".
        If _rifInicial <> String.Empty AndAlso _buscar Then
            BuscarCliente(_rifInicial)
        Else
            Nuevo(_rifInicial)
        End If
    End Sub

    Private Sub frmCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Every key the form receives goes to both menus, and each menu decides which keys it acts
        ' on.
        MenuGuardarCancelar1.TeclaPresionada(e.KeyCode)
        MenuInsertarSuprimir1.TeclaPresionada(e.KeyCode)
    End Sub

    Private Sub txtRif_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRif.KeyDown
        ' Enter on an empty or blank RIF does nothing, so no lookup runs without a RIF.
        If e.KeyCode = Keys.Enter AndAlso Trim(txtRif.Text) <> String.Empty Then
            BuscarCliente(Trim(txtRif.Text))
        End If
    End Sub

    Private Sub dgContactos_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgContactos.DataError
        ' Handling the error keeps the grid from showing its own error dialog; the bad cell value
        ' is dropped.
        e.Cancel = True
    End Sub

    Private Sub MenuInsertarSuprimir1_MenuInsert(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuInsert
        ' The edit is committed first, because rebinding would otherwise lose a value still in the
        ' editor.
        dgContactos.EndEdit()
        _contactos.Add(New ClienteContacto With {.ValorContacto = String.Empty, .Nota = String.Empty})
        MostrarContactos()
        ' Moves the focus to the first cell of the added row, which is always the last row, so
        ' typing can start there.
        dgContactos.CurrentCell = dgContactos.Rows(dgContactos.Rows.Count - 1).Cells(0)
    End Sub

    Private Sub MenuInsertarSuprimir1_MenuSuprimir(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuSuprimir
        If dgContactos.CurrentRow Is Nothing Then Exit Sub
        ' The row's bound object is removed from _contactos itself, and the grid is rebound to the
        ' shorter list.
        _contactos.Remove(CType(dgContactos.CurrentRow.DataBoundItem, ClienteContacto))
        MostrarContactos()
    End Sub

    Private Sub MenuGuardarCancelar1_MenuGuardar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuGuardarCancelar1.MenuGuardar
        GuardarCliente()
    End Sub

    Private Sub MenuGuardarCancelar1_MenuCancelar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuGuardarCancelar1.MenuCancelar
        ' Cancelling discards the edits and leaves a blank new customer with no RIF, not the
        ' customer that was loaded.
        Nuevo(String.Empty)
    End Sub

    Private Sub MenuGuardarCancelar1_MenuSalir(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuGuardarCancelar1.MenuSalir
        Me.Close()
    End Sub
#End Region

End Class
