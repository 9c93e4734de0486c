' A Windows form for entering, finding, changing and deleting one bank deposit. A deposit has a
' header (account, deposit number, date, notes and status), cheque lines edited in dgDetalle, and
' a single cash amount typed into txtEfectivo. The in-memory Deposito in _Deposito is the shared
' state, and the MenuMaestro buttons drive it: Nuevo creates it, Buscar loads one through
' frmCatalogo, Modificar unlocks it, Guardar validates it and passes it with its details to
' CtrlDeposito, and Cancelar or a successful save discards it. Cheques live in _Deposito.Detalle
' and reach the grid only through LlenarGridDetalleDeposito; MenuInsertarSuprimir adds and removes
' them. Cash is not a grid row: after a search it sits in _DetalleDeposito, and at save time it is
' rebuilt from the text box as an Efectivo detail appended to Detalle. The labels show totals
' recomputed from the grid and the cash box after edits.
Imports LogicaNegocio.FMS
Imports EntidadNegocio.FMS
Imports EntidadNegocio.General
Imports LogicaNegocio.General
Imports Presentacion.Plantilla
Imports LogicaNegocio.CMS
Imports LogicaNegocio.MMS
Imports LogicaNegocio.RALBETO

Imports System.ComponentModel

Public Class frmDeposito

#Region "Declaracion de Objetos"

    ''' <summary>
    ''' Id of the deposit on screen. MostrarDatos sets it from the loaded deposit, and
    ''' AsignarDatoCabeceraDeposito writes it back to _Deposito.Id before each save or row insert.
    ''' </summary>
    Private IdDeposito As Integer

    ''' <summary>
    ''' The deposit being edited. Its Detalle list must never be Nothing, because several methods
    ''' read Detalle.Count without checking; InicializarDeposito guarantees this.
    ''' </summary>
    Private _Deposito As Deposito
    ''' <summary>
    ''' Holds different objects at different times: the cash detail loaded by MostrarCatalogo, the
    ''' last blank cheque row added by PrepararGrid, or the cash entry built by
    ''' TipoDepositoEfectivo.
    ''' </summary>
    Private _DetalleDeposito As DetalleDeposito
    Private _DetallesDepositos As List(Of DetalleDeposito)
    Private _ctrlDeposito As CtrlDeposito = New CtrlDeposito
    Private _ctrlDetalleDeposito As New CtrlDetalleDeposito

    Dim IdBanco As Integer
    Private _banco As Banco
    Dim _bancos As List(Of Banco) = New List(Of Banco)
    Dim _ctrlBanco As CtrlBanco = New CtrlBanco

    Private _cuenta As CuentaBanco
    Private _cuentas As List(Of CuentaBanco) = New List(Of CuentaBanco)
    Private _ctrlCuenta As CtrlCuentaBanco = New CtrlCuentaBanco

    Private _estatusRegistro As New List(Of EnumTipos)

    ''' <summary>
    ''' Running cheque and cash totals behind the labels. Both are reset by
    ''' LimpiarCamposDetalleDeposito and refreshed by MostrarTotales.
    ''' </summary>
    Dim Cheque As Double = 0.00
    Dim efectivo As Double = 0.00
    Dim Cambiotxt As Boolean = False

    ''' <summary>
    ''' Catalogue dialog used by MostrarCatalogo to pick an existing deposit; a new instance is
    ''' created on each search.
    ''' </summary>
    Private WithEvents _catalago As Plantilla.frmCatalogo

#End Region

    Public Event GuardarDetDeposito(ByVal _DetalleDeposito As DetalleDeposito)


    ''' <summary>
    ''' After the designer builds the controls, a fresh empty deposit is prepared, so Detalle is
    ''' non-null before any handler runs. The Eliminar button is hidden here and hidden again after
    ''' almost every menu action.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        InicializarDeposito()

        _banco = New Banco
        _ctrlBanco = New CtrlBanco
        _bancos = New List(Of Banco)
        _ctrlCuenta = New CtrlCuentaBanco
        _cuentas = New List(Of CuentaBanco)
        _estatusRegistro = New List(Of EnumTipos)

        MenuMaestro1.mstpItemEliminar.Visible = False
    End Sub

    ''' <summary>
    ''' Appends a blank cheque detail (marked Registrado and Adicion, amount 0, new Banco) to
    ''' _Deposito.Detalle and rebinds the grid, so the user gets an empty row to type into.
    ''' </summary>
    Private Sub PrepararGrid()

        Try

            _DetalleDeposito = New DetalleDeposito
            _DetalleDeposito.Banco = New Banco
            _DetalleDeposito.Estatus = EnumEstatus.Registro.Registrado
            _DetalleDeposito.Edicion = EnumEstatus.Edicion.Adicion
            _DetalleDeposito.TipoDeposito = EnumTipos.TipoDeposito.Cheque
            _DetalleDeposito.NumeroIdentificador = String.Empty
            _DetalleDeposito.Monto = 0

            ' Detalle.Count is read before the check, so Detalle must already be non-null. The
            ' branch only swaps one empty list for another.
            If _Deposito.Detalle.Count = 0 Then
                _Deposito.Detalle = New List(Of DetalleDeposito)()
            End If

            _Deposito.Detalle.Add(_DetalleDeposito)
            ' Adding to Detalle alone does not show the row, because the grid is bound to a
            ' filtered copy of the list; the rebind is what makes the new row visible.
            LlenarGridDetalleDeposito()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the deposit, the current detail and both controllers with new instances. Everything
    ''' typed or loaded so far is dropped from memory.
    ''' </summary>
    Private Sub InicializarDeposito()
        _Deposito = Nothing
        _DetalleDeposito = Nothing

        _Deposito = New Deposito
        _DetalleDeposito = New DetalleDeposito
        _ctrlDeposito = New CtrlDeposito
        _ctrlDetalleDeposito = New CtrlDetalleDeposito

        ' Keeps the non-null Detalle rule that PrepararGrid, TipoDepositoEfectivo, MostrarDatos
        ' and the delete-row handler rely on.
        _Deposito.Detalle = New List(Of DetalleDeposito)

    End Sub

    ''' <summary>
    ''' Leaves the header group cleared and enabled, and the detail group cleared, disabled and with
    ''' zero totals.
    ''' </summary>
    Public Sub LimpiarCampos()
        LimpiarCamposDeposito()
        LimpiarCamposDetalleDeposito()
    End Sub

    Private Sub LimpiarCamposDeposito()
        Try
            Call UtilidadPlantilla.LimpiarControles(gbCabecera)
            Call UtilidadPlantilla.HabilitarControles(gbCabecera)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub LimpiarCamposDetalleDeposito()
        Try
            Call UtilidadPlantilla.LimpiarControles(gbDetalle)
            Call UtilidadPlantilla.DesHabilitarControles(gbDetalle)
            ' Both totals are zeroed before MostrarTotales, so the labels show 0.00 once the cash
            ' box is empty.
            Cheque = 0.00
            efectivo = 0.00
            MostrarTotales()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#Region "Funciones Combos Box "

    ''' <summary>
    ''' Looks up one account by id into _cuenta. If the lookup fails, a generic message is shown and
    ''' _cuenta keeps whatever it held before.
    ''' </summary>
    Private Sub CargarCuenta(ByVal _valoridCuenta As Integer)

        Try
            _cuenta = _ctrlCuenta.ObtenerItem(_valoridCuenta)

        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información",
            "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub CargarCuentas()

        Try
            _cuentas = _ctrlCuenta.ObtenerItems
        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información",
            "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads every account, lists only those with Registrado status, and then selects the
    ''' deposit's own account.
    ''' </summary>
    Private Sub CargarComboCuenta()

        Try
            Call CargarCuentas()

            cmbCuenta.DisplayMember = "MostarCuenta"
            cmbCuenta.ValueMember = "Id"
            ' An account whose status is not Registrado is not in the list, so it cannot be chosen
            ' here.
            cmbCuenta.DataSource = _cuentas.Where(Function(c) c.Estatus = EnumEstatus.Registro.Registrado).ToList
            Call CargarCuenta(_Deposito.IdCuenta)
            cmbCuenta.SelectedValue = _Deposito.IdCuenta

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Re-reads the account for the combo's current value and returns the Id from that lookup.
    ''' AsignarDatoCabeceraDeposito stores the result as the deposit's IdCuenta.
    ''' </summary>
    Private Function AsignarCuenta() As Integer
        Call CargarCuenta(cmbCuenta.SelectedValue)
        Return _cuenta.Id
    End Function

    Private Sub CargarBancos()

        Try
            _bancos = _ctrlBanco.ObtenerItems

        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información",
            "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads all banks and makes them the choice list of the grid column named colBanco, so each
    ''' cheque row can pick its bank.
    ''' </summary>
    Private Sub CargarComboBancos()
        Try
            CargarBancos()

            ' The column is looked up by its name. Renaming colBanco in the designer breaks this
            ' cast, and the error is shown in the message box.
            With CType(dgDetalle.Columns("colBanco"), DataGridViewComboBoxColumn)
                .DisplayMember = "Descripcion"
                .ValueMember = "Id"
                .DataSource = _bancos
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Sums every bound row's amount cell. An empty cell converts to 0. The column is looked up
    ''' by its name as given. If a conversion fails, the error is shown and the function returns 0.
    ''' </summary>
    Private Function SumarChequeDataGridView(ByVal nombre_Columna As String, ByVal Dgv As DataGridView) As Double
        Try
            Dim total As Double = 0.00

            For i As Integer = 0 To Dgv.RowCount - 1 Step 1
                total += CDbl(Dgv(nombre_Columna, i).Value)
            Next
            Return total

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Cash is stored as one more DetalleDeposito of type Efectivo with IdBanco 0 and
    ''' NumeroIdentificador "N.A.", appended to _Deposito.Detalle next to the cheques. Each call
    ''' appends a new entry; MenuGuardar first drops one that an earlier, unsaved attempt left.
    ''' Callers reach it only when txtEfectivo holds text, because the Monto conversion would throw
    ''' on an empty string.
    ''' </summary>
    Private Sub TipoDepositoEfectivo()
        Try
            _DetalleDeposito = New DetalleDeposito
            _DetalleDeposito.Banco = New Banco
            _DetalleDeposito.Estatus = EnumEstatus.Registro.Registrado
            _DetalleDeposito.Edicion = EnumEstatus.Edicion.Adicion
            _DetalleDeposito.TipoDeposito = EnumTipos.TipoDeposito.Efectivo
            _DetalleDeposito.IdBanco = 0
            _DetalleDeposito.NumeroIdentificador = "N.A."
            _DetalleDeposito.Monto = txtEfectivo.Text


            If _Deposito.Detalle.Count = 0 Then
                _Deposito.Detalle = New List(Of DetalleDeposito)()
            End If

            _Deposito.Detalle.Add(_DetalleDeposito)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Binds the grid to the Cheque-type entries of Detalle only, so a cash detail in Detalle never
    ''' appears as a row. Columns come only from the designer, because automatic column generation
    ''' is off.
    ''' </summary>
    Private Sub LlenarGridDetalleDeposito()
        Try
            If Not IsNothing(_Deposito) Then
                dgDetalle.AutoGenerateColumns = False
                dgDetalle.DataSource = Nothing
                ' ToList makes a new list on every call, which is why Detalle changes need a
                ' rebind. The list still holds the same DetalleDeposito objects, so cell edits
                ' land directly in Detalle.
                dgDetalle.DataSource = _Deposito.Detalle.Where(Function(d) d.TipoDeposito = EnumTipos.TipoDeposito.Cheque).ToList()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the loaded deposit into the header controls, the grid and the cash box, then
    ''' recomputes the totals.
    ''' </summary>
    Private Sub MostrarDatos()

        Try
            IdDeposito = _Deposito.Id
            cmbCuenta.SelectedValue = _Deposito.IdCuenta
            txtDeposito.Text = _Deposito.NumeroDeposito
            dtpFecha.Value = _Deposito.FechaDesde.Date
            txtObservaciones.Text = _Deposito.Observacion
            cmbEstatus.SelectedValue = CInt(_Deposito.Estatus)

            ' Picks one of four cases from two facts: whether there are cheques, and whether a
            ' cash detail was loaded. For example, two cheques and no cash gives Count > 0 with
            ' _DetalleDeposito Nothing, so the grid is filled and the cash box shows 0.
            If _Deposito.Detalle.Count = 0 And IsNothing(_DetalleDeposito) Then
                dgDetalle.DataSource = Nothing
            ElseIf _Deposito.Detalle.Count = 0 And Not IsNothing(_DetalleDeposito) Then
                txtEfectivo.Text = _DetalleDeposito.Monto
                dgDetalle.DataSource = Nothing
            ElseIf _Deposito.Detalle.Count > 0 And IsNothing(_DetalleDeposito) Then
                LlenarGridDetalleDeposito()
                txtEfectivo.Text = 0D
            Else
                txtEfectivo.Text = _DetalleDeposito.Monto
                LlenarGridDetalleDeposito()
            End If

            ' The cheque total is summed from the rows just bound, not from Detalle, so it covers
            ' only Cheque-type entries.
            Cheque = SumarChequeDataGridView("colMonto", dgDetalle)
            efectivo = txtEfectivo.Text
            MostrarTotales()

            ' A processed deposit cannot be modified. The Modificar button stays disabled until
            ' ControlBotonesMenu changes it again.
            If _Deposito.Estatus = EnumEstatus.EstadoDeposito.Procesado Then
                MenuMaestro1.mstpItemModificar.Enabled = False
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    ''' <summary>
    ''' Writes the header controls into _Deposito. Guardar and the insert-row handler both call it
    ''' before touching the details.
    ''' </summary>
    Private Sub AsignarDatoCabeceraDeposito()
        Try
            _Deposito.Id = IdDeposito
            _Deposito.IdCuenta = AsignarCuenta()
            _Deposito.NumeroDeposito = txtDeposito.Text
            _Deposito.FechaDesde = dtpFecha.Value.Date
            _Deposito.Observacion = txtObservaciones.Text
            ' The combo value is the numeric enum value set up in LlenarComboEstatus, so it
            ' converts straight into Estatus.
            _Deposito.Estatus = cmbEstatus.SelectedValue

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the status combo from EnumEstatus.EstadoDeposito. Each member becomes one item whose
    ''' text is the member name and whose value is its number.
    ''' </summary>
    Private Sub LlenarComboEstatus()
        Try

            Dim listEstatus As List(Of EstatusRegistro) = New List(Of EstatusRegistro)
            Dim estatus As EstatusRegistro

            For Each valorEstatus As Integer In CType([Enum].GetValues(GetType(EnumEstatus.EstadoDeposito)), Integer())
                estatus = New EstatusRegistro
                estatus.Descripcion = [Enum].GetName(GetType(EnumEstatus.EstadoDeposito), valorEstatus)
                estatus.Estatus = valorEstatus
                listEstatus.Add(estatus)
            Next

            cmbEstatus.DataSource = listEstatus
            cmbEstatus.DisplayMember = "Descripcion"
            cmbEstatus.ValueMember = "Estatus"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Answers the catalogue's BuscarDato event. An empty search string returns all deposits from
    ''' ObtenerDepositos. Otherwise columnaBuscada chooses the field: 0 searches by ID, 1 by
    ''' NroDeposito and 3 by Observacion.
    ''' </summary>
    Public Sub ObtenerBindingDeposito(ByVal valorBuscado As String, ByRef binding As Object, ByVal columnaBuscada As Integer)
        Try
            If valorBuscado = String.Empty Then
                binding = _ctrlDeposito.ObtenerDepositos
            Else
                ' Any other index matches no Case, so binding keeps whatever the caller passed in.
                Select Case columnaBuscada
                    Case 0
                        binding = _ctrlDeposito.ObtenerItems(valorBuscado, EnumBuscarPor.Deposito.ID)
                    Case 1
                        binding = _ctrlDeposito.ObtenerItems(valorBuscado, EnumBuscarPor.Deposito.NroDeposito)
                    Case 3
                        binding = _ctrlDeposito.ObtenerItems(valorBuscado, EnumBuscarPor.Deposito.Observacion)
                End Select
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the catalogue with six read-only columns bound to Deposito properties. If a deposit is
    ''' chosen, it is loaded together with its details and shown.
    ''' </summary>
    Private Sub MostrarCatalogo()
        Try
            _catalago = New Plantilla.frmCatalogo

            Dim columnaId As New DataGridViewTextBoxColumn
            Dim columnaNumero As New DataGridViewTextBoxColumn
            Dim columnaCuenta As New DataGridViewTextBoxColumn
            Dim columnaFecha As New DataGridViewTextBoxColumn
            Dim columnaObservacion As New DataGridViewTextBoxColumn
            Dim columnaEstatus As New DataGridViewTextBoxColumn

            ' Connects the catalogue's search requests to ObtenerBindingDeposito before the dialog
            ' opens, so searches made inside the dialog reach this form's controller.
            AddHandler _catalago.BuscarDato, AddressOf ObtenerBindingDeposito

            'columnaId
            With columnaId
                .Name = "idDeposito"
                .HeaderText = "ID Deposito"
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                .DataPropertyName = "Id"
                .Tag = "/Buscar = S"
                .ReadOnly = True
            End With

            'columnaNumero
            With columnaNumero
                .Name = "numDeposito"
                .HeaderText = "N° Deposito"
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                .DataPropertyName = "NumeroDeposito"
                .Tag = "/Buscar = S"
                .ReadOnly = True
            End With

            'columnaCuenta
            With columnaCuenta
                .Name = "cuenta"
                .HeaderText = "Cuenta"
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                .DataPropertyName = "IdCuenta"
                .Tag = "/Buscar = N"
                .ReadOnly = True
            End With

            'columnaFecha
            With columnaFecha
                .Name = "fecha"
                .HeaderText = "Fecha"
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                .DataPropertyName = "FechaDesde"
                .Tag = "/Buscar = N"
                .ReadOnly = True
            End With

            'columnaObservacion
            With columnaObservacion
                .Name = "observacion"
                .HeaderText = "Observación"
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                .DataPropertyName = "Observacion"
                .Tag = "/Buscar = N"
                .ReadOnly = True
            End With

            'columnaEstatus
            With columnaEstatus
                .Name = "estatus"
                .HeaderText = "Estado"
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                .DataPropertyName = "Estatus"
                .Tag = "/Buscar = N"
                .ReadOnly = True
            End With
            Dim columnas() As DataGridViewColumn = New DataGridViewColumn() {columnaId, columnaNumero, columnaCuenta, columnaFecha, columnaObservacion, columnaEstatus}

            _catalago.Columnas = columnas
            _catalago.SeleccionMultiple = False
            _catalago.MarcarTodo = False
            _catalago.EliTodo = False
            ' The dialog is modal, so the selection is read only after it closes.
            _catalago.ShowDialog()

            ' ValorBuscar is read through the class name, not through the instance, and the code
            ' carries on only when it holds a value.
            If Not Plantilla.frmCatalogo.ValorBuscar Is String.Empty And Not Plantilla.frmCatalogo.ValorBuscar Is Nothing Then
                _Deposito = CType(Plantilla.frmCatalogo.ValorBuscar, Deposito)
                _Deposito.Edicion = EnumEstatus.Edicion.SinCambio

                ' Cash and cheques are fetched separately. The cash detail goes into
                ' _DetalleDeposito and Detalle then gets only the cheques, which keeps cash out of
                ' the grid until save time.
                _DetalleDeposito = _ctrlDetalleDeposito.VerDetDepositoEfectivo(_Deposito.Id, EnumTipos.TipoDeposito.Efectivo)
                _DetalleDeposito.Edicion = EnumEstatus.Edicion.SinCambio

                _Deposito.Detalle = _ctrlDetalleDeposito.VerDetDepositoCheque(_Deposito.Id, EnumTipos.TipoDeposito.Cheque)


                MenuMaestro1.ControlBotonesMenu(MenuMaestro.AccionMenu.Buscar)
                MostrarDatos()

                MenuMaestro1.mstpItemEliminar.Visible = False

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#Region "Funciones"


    ''' <summary>
    ''' Runs on every close, including the one from MenuSalir. Answering No cancels the close.
    ''' </summary>
    Private Sub frmDeposito_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            e.Cancel = True
        End If
    End Sub


#End Region

#Region "Eventos"

    ''' <summary>
    ''' Fills the account combo and the bank column before the grid is bound, then locks both groups
    ''' until Nuevo or Modificar unlocks them.
    ''' </summary>
    Private Sub frmDeposito_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' This call sits outside the Try, so a failure here is not caught by this handler's Catch.
        Presentacion.Plantilla.CeldaComboValor.Aplicar(dgDetalle)
        Try
            CargarComboCuenta()
            CargarComboBancos()
            UtilidadPlantilla.DesHabilitarControles(gbCabecera)
            UtilidadPlantilla.DesHabilitarControles(gbDetalle)
            dtpFecha.Value = DateTime.Now
            cmbCuenta.SelectedItem = 0
            LlenarGridDetalleDeposito()
            LlenarComboEstatus()
            ' Setting an empty value leaves no status shown until a deposit is created or loaded.
            cmbEstatus.SelectedValue = ""
            MenuMaestro1.mstpItemEliminar.Visible = False
            Me.HelpTopicID = 33
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Passes every key to both menus, so their keyboard shortcuts work from the form.
    ''' </summary>
    Private Sub frmDeposito_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            Call MenuMaestro1.TeclaPresionada(e.KeyCode)
            Call MenuInsertarSuprimir1.TeclaPresionada(e.KeyCode)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#Region "Menu Maestro"

    Private Sub MenuMaestro1_MenuBuscar(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuBuscar
        Call MostrarCatalogo()
    End Sub

    ''' <summary>
    ''' Starts a new deposit: it resets the in-memory state, clears and unlocks both groups, reloads
    ''' accounts and banks, and marks the deposit as Adicion.
    ''' </summary>
    Private Sub MenuMaestro1_MenuNuevo(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuNuevo
        Try

            Call InicializarDeposito()
            Call LimpiarCampos()

            ' Ends any open cell edit before the grid is unbound from the previous rows.
            dgDetalle.EndEdit()
            dgDetalle.AutoGenerateColumns = False
            dgDetalle.DataSource = Nothing

            Call UtilidadPlantilla.HabilitarControles(gbCabecera)
            Call UtilidadPlantilla.HabilitarControles(gbDetalle)
            Call CargarComboCuenta()
            Call CargarComboBancos()

            cmbCuenta.Focus()
            ' Selects the status whose numeric value is 0 in EstadoDeposito.
            cmbEstatus.SelectedValue = 0
            LlenarGridDetalleDeposito()

            _Deposito.Edicion = EnumEstatus.Edicion.Adicion
            ' These flags apply to the blank detail that InicializarDeposito just created, and not
            ' to any row in Detalle.
            _DetalleDeposito.Estatus = EnumEstatus.Registro.Registrado
            _DetalleDeposito.Edicion = EnumEstatus.Edicion.Adicion

            MenuMaestro1.ControlBotonesMenu(MenuMaestro.AccionMenu.Nuevo)
            MenuMaestro1.mstpItemEliminar.Visible = False

            cmbCuenta.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the input in a fixed order and stops at the first failure: an account must be chosen,
    ''' a Procesado status needs a deposit number, there must be cash or at least one cheque row,
    ''' and the date cannot be after today.
    ''' </summary>
    Private Sub MenuMaestro1_MenuGuardar(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuGuardar
        Try
            If cmbCuenta.SelectedValue = Nothing Then
                MessageBox.Show("Debe Seleccionar una Cuenta", "Existen datos o registros con información incompleta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            ElseIf cmbEstatus.SelectedValue = EnumEstatus.EstadoDeposito.Procesado And txtDeposito.Text = "" Then
                MessageBox.Show("El N° de Deposito no puede ser vacio si el estado es Procesado", "Existen datos o registros con información incompleta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            ElseIf dgDetalle.Rows.Count = 0 And txtEfectivo.Text.Length = 0 Then
                MessageBox.Show("Debe ingresar un monto en Efectivo o Información de Cheque(s)", "Existen datos o registros con información incompleta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            ElseIf dtpFecha.Value.Date > Date.Today Then
                MessageBox.Show("No se puede registrar o procesar un Deposito con fecha mayor a la de Hoy", "Existen datos o registros con información incompleta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            Else
                ' Three cases follow: cash only, cheques only, or both. In the cash cases
                ' TipoDepositoEfectivo first appends the cash detail to Detalle. Within each case,
                ' the Adicion/SinCambio branch and the other branch do the same work. A cash detail
                ' an earlier declined or failed save left in Detalle is dropped first, so only the
                ' cash now in txtEfectivo is saved.
                _Deposito.Detalle.RemoveAll(Function(d) d.TipoDeposito = EnumTipos.TipoDeposito.Efectivo)
                ' Cash only: the box has text and the grid has no rows. For example, "150.00" with
                ' no cheques saves a single Efectivo detail.
                If txtEfectivo.Text.Length > 0 And dgDetalle.Rows.Count = 0 Then

                    If _Deposito.Edicion = EnumEstatus.Edicion.Adicion Or _Deposito.Edicion = EnumEstatus.Edicion.SinCambio Then

                        AsignarDatoCabeceraDeposito()
                        TipoDepositoEfectivo()

                        ' Commits any cell still being edited, so the cheque objects passed to
                        ' Guardar hold the values the user typed.
                        dgDetalle.EndEdit()
                        _DetalleDeposito.TipoDeposito = EnumTipos.TipoDeposito.Efectivo
                        If _ctrlDeposito.Guardar(_Deposito, _Deposito.Detalle) Then

                            MenuMaestro1.ControlBotonesMenu(MenuMaestro.AccionMenu.Guardar)
                            MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            MenuMaestro1.ControlBotonesMenu(MenuMaestro.AccionMenu.Guardar)
                        Else
                            ' On a False result the form and Detalle stay as they are so the user
                            ' can retry. The cash entry appended here is removed by RemoveAll on
                            ' the next attempt.
                            Exit Sub
                        End If
                    Else
                        AsignarDatoCabeceraDeposito()
                        TipoDepositoEfectivo()
                        dgDetalle.EndEdit()
                        _DetalleDeposito.TipoDeposito = EnumTipos.TipoDeposito.Efectivo
                        If _ctrlDeposito.Guardar(_Deposito, _Deposito.Detalle) Then
                            MenuMaestro1.ControlBotonesMenu(MenuMaestro.AccionMenu.Guardar)
                            MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            MenuMaestro1.ControlBotonesMenu(MenuMaestro.AccionMenu.Guardar)

                        Else
                            Exit Sub
                        End If
                    End If

                ElseIf (txtEfectivo.Text.Length = 0 Or txtEfectivo.Text = "") And dgDetalle.Rows.Count > 0 Then

                    If _Deposito.Edicion = EnumEstatus.Edicion.Adicion Or _Deposito.Edicion = EnumEstatus.Edicion.SinCambio Then
                        AsignarDatoCabeceraDeposito()
                        dgDetalle.EndEdit()
                        _DetalleDeposito.TipoDeposito = EnumTipos.TipoDeposito.Cheque

                        If _ctrlDeposito.Guardar(_Deposito, _Deposito.Detalle) Then
                            MenuMaestro1.ControlBotonesMenu(MenuMaestro.AccionMenu.Guardar)
                            MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            MenuMaestro1.ControlBotonesMenu(MenuMaestro.AccionMenu.Guardar)
                        Else
                            Exit Sub
                        End If

                    Else

                        AsignarDatoCabeceraDeposito()
                        dgDetalle.EndEdit()
                        _DetalleDeposito.TipoDeposito = EnumTipos.TipoDeposito.Cheque
                        If _ctrlDeposito.Guardar(_Deposito, _Deposito.Detalle) Then
                            MenuMaestro1.ControlBotonesMenu(MenuMaestro.AccionMenu.Guardar)
                            MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            MenuMaestro1.ControlBotonesMenu(MenuMaestro.AccionMenu.Guardar)

                        Else
                            Exit Sub
                        End If
                    End If

                Else
                    If _Deposito.Edicion = EnumEstatus.Edicion.Adicion Or _Deposito.Edicion = EnumEstatus.Edicion.SinCambio Then
                        AsignarDatoCabeceraDeposito()
                        TipoDepositoEfectivo()

                        dgDetalle.EndEdit()
                        If _ctrlDeposito.Guardar(_Deposito, _Deposito.Detalle) Then
                            MenuMaestro1.ControlBotonesMenu(MenuMaestro.AccionMenu.Guardar)
                            MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            MenuMaestro1.ControlBotonesMenu(MenuMaestro.AccionMenu.Guardar)
                        Else
                            Exit Sub
                        End If
                    Else
                        AsignarDatoCabeceraDeposito()
                        TipoDepositoEfectivo()
                        dgDetalle.EndEdit()
                        If _ctrlDeposito.Guardar(_Deposito, _Deposito.Detalle) Then
                            MenuMaestro1.ControlBotonesMenu(MenuMaestro.AccionMenu.Guardar)
                            MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            MenuMaestro1.ControlBotonesMenu(MenuMaestro.AccionMenu.Guardar)
                        Else
                            Exit Sub
                        End If
                    End If
                End If

                ' Reached only after a successful save. The form returns to a blank, unsaved state
                ' with the detail group locked.
                dgDetalle.EndEdit()
                InicializarDeposito()
                LimpiarCampos()

                dgDetalle.AutoGenerateColumns = False
                dgDetalle.DataSource = Nothing
                MenuMaestro1.mstpItemEliminar.Visible = False

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Unlocks the header and detail groups only for a NoProcesado deposit and marks it
    ''' Modificacion. For any other status the click does nothing.
    ''' </summary>
    Private Sub MenuMaestro1_MenuModificar(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuModificar
        Try
            If _Deposito.Estatus = EnumEstatus.EstadoDeposito.NoProcesado Then
                Call UtilidadPlantilla.HabilitarControles(gbCabecera)
                Call UtilidadPlantilla.HabilitarControles(gbDetalle)

                _Deposito.Edicion = EnumEstatus.Edicion.Modificacion

                MenuMaestro1.ControlBotonesMenu(MenuMaestro.AccionMenu.Modificar)
                MenuMaestro1.mstpItemEliminar.Visible = False

                If _Deposito.Estatus = EnumEstatus.EstadoDeposito.NoProcesado Then
                    txtDeposito.Enabled = True
                Else
                    txtDeposito.Enabled = False
                End If
                txtDeposito.Focus()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Throws away the in-memory deposit and clears the form; nothing is sent to the controller.
    ''' </summary>
    Private Sub MenuMaestro1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuCancelar
        Try

            dgDetalle.EndEdit()
            InicializarDeposito()
            LimpiarCampos()

            dgDetalle.AutoGenerateColumns = False
            dgDetalle.DataSource = Nothing

            MenuMaestro1.ControlBotonesMenu(MenuMaestro.AccionMenu.Cancelar)
            MenuMaestro1.mstpItemEliminar.Visible = False

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Acts only on a deposit that is not a new addition. Before calling Eliminar with Detalle, it
    ''' sets the status to NoProcesado and the edit state to Modificacion.
    ''' </summary>
    Private Sub MenuMaestro1_MenuEliminar(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuEliminar
        Try

            If _Deposito.Edicion <> EnumEstatus.Edicion.Adicion Then

                ' After a search, Detalle holds only the cheque details at this point; the loaded
                ' cash detail is in _DetalleDeposito and is not passed in.
                _Deposito.Estatus = EnumEstatus.EstadoDeposito.NoProcesado
                _Deposito.Edicion = EnumEstatus.Edicion.Modificacion

                If _ctrlDeposito.Eliminar(_Deposito, _Deposito.Detalle) Then
                    MessageBox.Show("Información eliminada con exito", "Eliminar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    MenuMaestro1.ControlBotonesMenu(MenuMaestro.AccionMenu.Eliminar)
                End If

                ' The form is reset whether Eliminar returned True or False.
                dgDetalle.EndEdit()
                InicializarDeposito()
                LimpiarCampos()

                dgDetalle.AutoGenerateColumns = False
                dgDetalle.DataSource = Nothing
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuMaestro1_MenuSalir(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuSalir
        Me.Close()
    End Sub
#End Region

#Region "Menu Insertar Suprimir"

    ''' <summary>
    ''' Copies the header into _Deposito and adds a blank cheque row.
    ''' </summary>
    Private Sub MenuInsertarSuprimir1_MenuInsert(sender As Object, e As EventArgs) Handles MenuInsertarSuprimir1.MenuInsert
        Try
            ' The insert is refused only when all three conditions hold. For example, an empty
            ' number with today's date and an empty cash box still gets a new row.
            If txtDeposito.Text.Length = 0 And dtpFecha.Value.Date > Date.Today And txtEfectivo.Text.Length = 0 Then
                MessageBox.Show("Existen datos o registros con información incompleta",
                                 "Existen datos o registros con información incompleta",
                                 MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            Else
                AsignarDatoCabeceraDeposito()
                PrepararGrid()

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the current cheque row from the deposit. An empty Detalle ends the call at once.
    ''' </summary>
    Private Sub MenuInsertarSuprimir1_MenuSuprimir(sender As Object, e As EventArgs) Handles MenuInsertarSuprimir1.MenuSuprimir
        Try

            If _Deposito.Detalle.Count = 0 Then
                Exit Sub
            Else

                ' A row already stored (not Adicion) is kept but marked Borrado and Modificacion,
                ' so the deletion is carried to Guardar; the grid filter checks only the type, so
                ' that row stays visible. A row added in this session is simply removed from
                ' Detalle.
                If CType(dgDetalle.CurrentRow.DataBoundItem, DetalleDeposito).Edicion <> EnumEstatus.Edicion.Adicion Then
                    CType(dgDetalle.CurrentRow.DataBoundItem, DetalleDeposito).Estatus = EnumEstatus.Registro.Borrado
                    CType(dgDetalle.CurrentRow.DataBoundItem, DetalleDeposito).Edicion = EnumEstatus.Edicion.Modificacion
                Else
                    dgDetalle.EndEdit()
                    _Deposito.Detalle.Remove(DirectCast(dgDetalle.CurrentRow.DataBoundItem, DetalleDeposito))

                End If
                dgDetalle.Refresh()
                ' Rebinding is what takes a removed row off the grid.
                LlenarGridDetalleDeposito()
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region


#Region "Cabecera"


    Private Sub txtDeposito_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDeposito.KeyPress

    End Sub
    Private Sub txtDeposito_TextChanged(sender As Object, e As EventArgs) Handles txtDeposito.TextChanged

    End Sub

#End Region

#Region "Detalles"

    Private Sub txtEfectivo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtEfectivo.KeyPress
        ' Every key typed into the cash box is passed to the helper together with the box.
        Call UtilidadPlantilla.FormatoNumeroDecimal(e, txtEfectivo)

    End Sub

    Private Sub dgDetalle_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgDetalle.EditingControlShowing
        Try

            ' Only the column at index 2 gets the helper's Numero formatting. Reordering the grid
            ' columns changes which column this applies to.
            If dgDetalle.CurrentCell.ColumnIndex = 2 Then
                Call UtilidadPlantilla.FormatoCeldaGrid(dgDetalle, e, dgDetalle.CurrentCell.ColumnIndex, UtilidadPlantilla.TipoFormato.Numero)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Every grid data error is absorbed here, and no message is shown.
    ''' </summary>
    Private Sub dgDetalle_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgDetalle.DataError
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Recomputes the cheque total once the grid passes validation, so the labels match the rows
    ''' after the user leaves the grid.
    ''' </summary>
    Private Sub dgDetalle_Validated(sender As Object, e As EventArgs) Handles dgDetalle.Validated
        Try
            Cheque = SumarChequeDataGridView("colMonto", dgDetalle)
            MostrarTotales()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' After each cell edit, the row's edit state is updated and the totals are recomputed.
    ''' </summary>
    Private Sub dgDetalle_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgDetalle.CellEndEdit
        Try

            ' A stored row moves to Modificacion so the change is saved, while a new row stays
            ' Adicion. The bound item is the same object that sits in Detalle.
            If CType(dgDetalle.CurrentRow.DataBoundItem, DetalleDeposito).Edicion <> EnumEstatus.Edicion.Adicion Then
                CType(dgDetalle.CurrentRow.DataBoundItem, DetalleDeposito).Edicion = EnumEstatus.Edicion.Modificacion
            End If

            Cheque = SumarChequeDataGridView("colMonto", dgDetalle)

            lblMontoCheque.Text = Cheque
            MostrarTotales()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Refreshes the cheque and grand-total labels. Cash comes from the text box, and an empty box
    ''' counts as 0.
    ''' </summary>
    Private Sub MostrarTotales()
        If txtEfectivo.Text.Length = 0 Then
            efectivo = 0.00
        Else
            ' The cash value is formatted and then stored back as a Double. For example, "300"
            ' becomes 300; with a cheque total of 1200.5, and where the culture uses comma
            ' grouping and a dot decimal, the labels show 1,200.50 and 1,500.50.
            efectivo = Format(CDbl(txtEfectivo.Text), "###,###0.00")
        End If

        lblMontoCheque.Text = Format(Cheque, "###,###0.00")
        lblTotalDeposito.Text = Format((Cheque + efectivo), "###,###0.00")
    End Sub

    ''' <summary>
    ''' Leaving the cash box refreshes the totals, so the grand total follows the typed amount
    ''' without waiting for a save.
    ''' </summary>
    Private Sub txtEfectivo_LostFocus(sender As Object, e As EventArgs) Handles txtEfectivo.LostFocus
        MostrarTotales()
    End Sub

    Private Sub txtEfectivo_TextChanged(sender As Object, e As EventArgs) Handles txtEfectivo.TextChanged

    End Sub

#End Region

#End Region

End Class
