' Lets the user pick the customer for a sale by CI/RIF, either by direct lookup or through a
' catalog dialog, and returns that customer to the caller as a modal result. Pressing Enter in the
' ID box runs a RIF lookup, or opens the catalog when the box is blank. A lookup with no match
' offers to create the customer, one match fills the fields, and several matches open the catalog
' preloaded. While the catalog is open it calls back into ObtenerBindingClientes to fetch rows.
' The choice is held in _cliente and exposed through Cliente, and Accept closes with OK only once
' a name is shown.
Imports LogicaNegocio.FMS
Imports EntidadNegocio.FMS
Imports Presentacion.FMS
Imports EntidadNegocio.General

Public Class frmClienteVenta

#Region "Propiedades"
    Private WithEvents _catalago As Plantilla.frmCatalogo
    Private _ctrlcliente As CtrlCliente
    Private _cliente As Cliente
    Private WithEvents _frmcliente As frmCliente

    Public ReadOnly Property Cliente() As Cliente
        Get
            Return _cliente
        End Get
    End Property
#End Region

#Region "Eventos"

    ''' <summary>
    ''' Passes every key to the menu control so it can run its accept, cancel and exit shortcuts.
    ''' </summary>
    Private Sub frmClienteVenta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

    Private Sub frmClienteVenta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Centers the form in the screen's working area using integer division, e.g. working width
        ' 1280 and form width 400 gives x = 440.
        Dim x As Integer = (My.Computer.Screen.WorkingArea.Width - Me.Width) \ 2
        Dim y As Integer = (My.Computer.Screen.WorkingArea.Height - Me.Height) \ 2
        Me.Location = New Point(x, y)
    End Sub

    Private Sub txtCedulaRif_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCedulaRif.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Trim makes a box holding only spaces open the catalog instead of searching for
                ' blanks.
                If Trim(txtCedulaRif.Text) <> "" Then
                    BuscarDatosCliente()
                Else
                    CargarCatalogo(False)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txtCedulaRif_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCedulaRif.KeyPress
    End Sub

    Private Sub txtCedulaRif_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCedulaRif.TextChanged
        ' Any edit to the ID clears the name, so Guardar refuses to accept until a lookup has run
        ' again.
        txtNombre.Text = ""
    End Sub

    Private Sub btnCatalogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCatalogo.Click
        CargarCatalogo(False)
    End Sub

    ''' <summary>
    ''' The catalog gets its rows through the ByRef binding. An empty search value loads all
    ''' customers. Column 0 searches by RIF and 1 by name, matching the column order set in
    ''' CargarCatalogo. Any other index leaves binding unchanged.
    ''' </summary>
    Public Sub ObtenerBindingClientes(ByVal valorBuscado As String, ByRef binding As Object, ByVal columnaBuscada As Integer)

        Try

            If valorBuscado = String.Empty Then
                binding = _ctrlcliente.ObtenerItems()
            Else
                Select Case columnaBuscada
                    Case 0
                        binding = _ctrlcliente.ObtenerItems(valorBuscado, EnumBuscarPor.Cliente.RIF)
                    Case 1
                        binding = _ctrlcliente.ObtenerItems(valorBuscado, EnumBuscarPor.Cliente.NOMBRE)
                End Select
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub CargarCatalogo(ByVal Precargado As Boolean)

        Try


            _catalago = New Plantilla.frmCatalogo
            Dim cedularif As New DataGridViewTextBoxColumn
            Dim nombre As New DataGridViewTextBoxColumn
            ' A new catalog is built on each call, so the handler is attached here and removed in
            ' Finally to avoid piling up handlers.
            AddHandler _catalago.BuscarDato, AddressOf ObtenerBindingClientes

            cedularif.Name = "cedularif"
            cedularif.HeaderText = "CI/Rif"
            cedularif.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            cedularif.DataPropertyName = "Rif"
            cedularif.Tag = "/Buscar = S"
            cedularif.ReadOnly = True

            nombre.Name = "nombre"
            nombre.HeaderText = "Nombre"
            nombre.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            nombre.DataPropertyName = "Nombre"
            nombre.Tag = "/Buscar = S"
            nombre.ReadOnly = True


            Dim c() As DataGridViewColumn = {cedularif, nombre}
            _catalago.Columnas = c
            _catalago.SeleccionMultiple = False
            _catalago.MarcarTodo = False
            _catalago.EliTodo = False
            ' Seeds the catalog's search with whatever is typed in the ID box.
            _catalago.AsignarValorBuscar(txtCedulaRif.Text)
            _catalago.Precargado = Precargado
            _catalago.ShowDialog()
            ' The selection is read from the shared ValorBuscar after the dialog closes. A
            ' non-empty value means a row was chosen.
            If Not (Plantilla.frmCatalogo.ValorBuscar Is String.Empty) And Not (Plantilla.frmCatalogo.ValorBuscar Is Nothing) Then
                ' Reloads the full customer by Codigo rather than keeping the row object returned
                ' by the catalog.
                _cliente = _ctrlcliente.ObtenerItem(CType(Plantilla.frmCatalogo.ValorBuscar, Cliente).Codigo)
                ' Setting the ID fires TextChanged, which clears the name, so the name must be set
                ' after it.
                txtCedulaRif.Text = _cliente.Rif
                txtNombre.Text = _cliente.Nombre


            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs even when an exception occurs, so the handler is always detached and the dialog
            ' disposed.
            If _catalago IsNot Nothing Then
                RemoveHandler _catalago.BuscarDato, AddressOf ObtenerBindingClientes
                _catalago.Dispose()
            End If
        End Try

    End Sub

#End Region

#Region "Constructores"

    Public Sub New()
        'Inicializa el formulario
        InitializeComponent()
        ' _cliente starts as an empty Cliente, so Cliente never returns Nothing before a selection
        ' is made.
        _cliente = New Cliente()
        _ctrlcliente = New CtrlCliente()

    End Sub

#End Region

#Region "Metodos"

    Private Sub BuscarDatosCliente()
        Try
            Dim _listacliente As New List(Of Cliente)
            _listacliente = _ctrlcliente.ObtenerItems(txtCedulaRif.Text, EnumBuscarPor.Cliente.RIF)
            ' Branches on the match count. For example, three matches for a partial RIF open the
            ' catalog with Precargado True.
            Select Case _listacliente.Count
                Case 0
                    If MessageBox.Show("El Cliente No Existe.! Desea Incluirlo.?", "Incluir Cliente", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        ' The new-customer form opens with the typed RIF. This form's fields are
                        ' not filled from it here.
                        _frmcliente = New frmCliente(txtCedulaRif.Text, False)
                        _frmcliente.ShowDialog()

                    Else
                        txtCedulaRif.Focus()
                    End If

                Case 1
                    _cliente = _listacliente(0)
                    ' Same ordering as in CargarCatalogo: the ID first, because its TextChanged
                    ' clears the name.
                    txtCedulaRif.Text = _cliente.Rif
                    txtNombre.Text = _cliente.Nombre

                Case Else
                    CargarCatalogo(True)

            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub MenuAceptarCancelar1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.Load

    End Sub

    Private Sub Guardar()
        ' The name box is filled only by a successful lookup or catalog pick, so it serves as the
        ' test that a customer is selected.
        If txtNombre.Text <> "" Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            MessageBox.Show("Seleccione un Cliente para Realizar la Factura.!", "Punto de Venta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtCedulaRif.Focus()
            txtCedulaRif.SelectAll()
        End If

    End Sub

    Private Sub MenuAceptarCancelar1_MenuAceptar(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Guardar()

    End Sub

    Private Sub Cancelar()
        ' Clearing the ID also clears the name through TextChanged.
        txtCedulaRif.Text = ""
        txtCedulaRif.Focus()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        Cancelar()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        ' No lets the caller tell an exit apart from an accepted customer (OK).
        Me.DialogResult = Windows.Forms.DialogResult.No
        Me.Close()
    End Sub

#End Region

End Class
