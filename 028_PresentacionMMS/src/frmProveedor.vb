' Edits supplier records in a tabbed form. A supplier is opened by id, either from the constructor
' or from the catalog dialog. Its general data and five child collections are fetched into
' _proveedor and bound to text boxes, combos and grids. The MenuMaestro1 menu drives the cycle:
' New builds an empty supplier, Modify unlocks the tabs, Save copies the controls back into
' _proveedor, validates them and calls Guardar, Delete marks the supplier inactive and saves it,
' and Cancel drops it. Every handler reads the shared _proveedor, so a load or New has to happen
' before Modify, Save or Delete; otherwise the access throws and the handler's catch shows the
' message.
Imports System.Text.RegularExpressions
Imports LogicaNegocio.CMS
Imports LogicaNegocio.MMS
Imports EntidadNegocio.MMS
Imports EntidadNegocio.CMS
Imports Presentacion.RALBETO
Imports LogicaNegocio.FMS
Imports EntidadNegocio.FMS
Imports EntidadNegocio.General
Imports LogicaNegocio.General

Public Class frmProveedor

    Private _proveedores As Proveedor
    Private _productos As Producto
    Private _localidades As List(Of Localidad)
    Private _ctrlLocalidad As New CtrlLocalidad
    ''' <summary>
    ''' The supplier being shown or edited; it is Nothing after Cancel and before the first load or
    ''' New.
    ''' </summary>
    Private _proveedor As Proveedor
    Private _crtlProveedor As New CtrlProveedor
    Private WithEvents _catalago As Plantilla.frmCatalogo
    Private _atributos As List(Of Atributo)
    Private _descuentos As New List(Of DescuentoProveedor)
    Private _descSedeAnt As String
    Private _ctrlProductos As New CtrlProducto
    Private _lstproductos As New List(Of Producto)
    Private _crtlProveedores As New CtrlProveedor
    Private _lp As New List(Of Producto)
    Private _listComportamiento As New List(Of Comportamiento)
    Private _listproveedor As New List(Of Proveedor)
    ''' <summary>
    ''' Supplier id passed to the second constructor; 0 means the form opens empty, and any other
    ''' value is loaded in the Load handler.
    ''' </summary>
    Private _proveedorBuscar As Int32 = 0

    ''' <summary>
    ''' Keeps the IVA retentions with their original Tasa, because the combo is bound to projected
    ''' copies that only carry IdIVA and the display text.
    ''' </summary>
    Private _listaRetencionesIVA As New List(Of Retencion)
    Private _listaCiudad As New List(Of Ciudad)
    Private _listaTipoProveedor As New List(Of TipoProveedor)

    Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Stores the id only; the supplier is fetched later in the Load handler, after the lookup
    ''' lists and combos are ready.
    ''' </summary>
    Sub New(ByVal _proveedorB As Int32)
        InitializeComponent()
        _proveedorBuscar = _proveedorB
    End Sub

    ''' <summary>
    ''' Each Cargar method fills one collection of _proveedor. A failure shows a generic message and
    ''' leaves the previous value, so the remaining loads in MostrarProveedorB still run.
    ''' </summary>
    Private Sub CargarComportamientos(ByVal _idProveedor As Integer)
        Try
            _proveedor.Comportamiento = _crtlProveedores.ObtenerComportamiento(_idProveedor)

        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    Private Sub CargarProductos(ByVal _idProveedor As Integer)
        Try
            _proveedor.Productos = _crtlProveedores.ObtenerProductosAsociados(_idProveedor)
        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CargarIntercambioElectronico(ByVal idProveedor As Integer)
        Try
            _proveedor.IntercambioElectronico = _crtlProveedor.ObtenerIntercambioElectronico(idProveedor)
        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CargarFormatoInventarioProveedor(ByVal _idProveedor As Integer)
        Try
            _proveedor.FormatoInvProveedor = _crtlProveedores.ObtenerFormatoInventarioProveedor(_idProveedor)
        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CargarLocalidades()
        _localidades = _ctrlLocalidad.ObtenerItems
    End Sub

    Private Sub CargarFTP(ByVal idProveedor As Integer)
        Try
            _proveedor.IntercambioFTP = _crtlProveedor.ObtenerFTP(idProveedor)
        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''metodo para pintar en el rid del datagridview
    Private Sub MostrarComportamientos()
        Try
            ' DataSource is cleared before the reassignment so the grid rebinds even when the
            ' collection is the same list object as before; errors here are swallowed without a
            ' message.
            dgComportamiento.AutoGenerateColumns = False
            dgComportamiento.DataSource = Nothing
            dgComportamiento.DataSource = _proveedor.Comportamiento
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MostrarProductos()
        Try
            dgproductos.AutoGenerateColumns = False
            dgproductos.DataSource = Nothing
            dgproductos.DataSource = _proveedor.Productos
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MostrarFormatoInventarioProveedor()
        Try
            dgFormatoExcel.AutoGenerateColumns = False
            dgFormatoExcel.DataSource = Nothing
            dgFormatoExcel.DataSource = _proveedor.FormatoInvProveedor
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MostrarIntercambioElectronico()
        Try
            dgIntercambioElectronico.AutoGenerateColumns = False
            dgIntercambioElectronico.DataSource = Nothing
            dgIntercambioElectronico.DataSource = _proveedor.IntercambioElectronico
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MostrarFTP()
        Try
            dgIntercambioFTP.AutoGenerateColumns = False
            dgIntercambioFTP.DataSource = Nothing
            dgIntercambioFTP.DataSource = _proveedor.IntercambioFTP
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ObtenerTipoProveedor()
        Try
            _listaTipoProveedor = _crtlProveedores.ObtenerTipoProveedor()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MostrarTipoProveedor()
        Try
            cmbTipoProveedor.DisplayMember = "Descripcion"
            cmbTipoProveedor.ValueMember = "ITipoProveedor"
            cmbTipoProveedor.DataSource = _listaTipoProveedor
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ObtenerRetencionesIVA()
        Try
            _listaRetencionesIVA = _crtlProveedores.ObtenerRetencionesIVA()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MostrarRetencionesIVA()
        Try
            cmbRetencionIVA.DisplayMember = "TasaDescripcion"
            cmbRetencionIVA.ValueMember = "IdIVA"
            ' Projects each retention into a new object whose text is the rate and the
            ' description, so a rate of 75 described as General is listed as "75 - General" while
            ' the value stays IdIVA.
            cmbRetencionIVA.DataSource = _listaRetencionesIVA _
                            .Select(Function(o) New Retencion With {.IdIVA = o.IdIVA, .TasaDescripcion = o.Tasa.ToString & " - " & o.Descripcion}).ToList


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Buscar()
        Try
            dgproductos.AutoGenerateColumns = False
            dgproductos.DataSource = Nothing
            ' Contains is case sensitive, and txtBuscar_KeyPress upper-cases typed keys, so
            ' matches depend on how codes and descriptions are stored. An empty search text
            ' matches every product, and a product with no Descripcion or Codigo makes the query
            ' throw into the catch.
            dgproductos.DataSource = (From a In _proveedor.Productos
                                      Where a.Descripcion.Contains(txtBuscar.Text) Or a.Codigo.Contains(txtBuscar.Text)).Select(Function(a) a).ToList

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Function ValidarCorreoElectronico(ByVal CorreoElectronico As String) As Boolean

        Return Regex.IsMatch(CorreoElectronico, "^([\w-]+\.)*?[\w-]+@[\w-]+\.([\w-]+\.)*?[\w]+$")
    End Function

    Private Function ValidarRif(ByVal Rif As String) As Boolean
        ' Accepts one letter followed by nine digits, e.g. "j123456789"; it is the same pattern as
        ' ValidarRif2.
        Return Regex.IsMatch(Rif, "^([VEJPGvejpg]{1})([0-9]{8})([0-9]{1}$)")

    End Function

    Private Function ValidarTelefono(ByVal Telefono As String) As Boolean
        ' The whole value must be eight digits or 11 digits, e.g. 02512325489.
        Return Regex.IsMatch(Telefono, "^([0-9]{4}[0-9]{4}|[0-9]{4}[0-9]{7})$")
    End Function

    ''' <summary>
    ''' The controller returns an empty string when the RIF is free; the save handler treats any
    ''' other text as a conflict, but only this exact message is shown to the user.
    ''' </summary>
    Private Function ValidarRepetidos() As String
        Try
            Dim validar As String = _crtlProveedor.ValidarDatosProveedor(_proveedor.Id, _proveedor.Rif)
            If (validar = "EXISTE OTRO PROVEEDOR CON ESTE RIF") Then
                MessageBox.Show("Existe otro proveedor con este Rif", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtRif.Focus()
            End If
            Return validar
        Catch ex As Exception
            ' Rethrows so the save handler's catch shows the error and the save stops.
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Sets the flag on every product, including those hidden by the current search, then rebinds
    ''' the full list, which drops the filter from the grid.
    ''' </summary>
    Private Sub MarcarLista(ByVal valor As Boolean)
        For Each item As Producto In _proveedor.Productos
            item.ProductoAsociados = valor
        Next
        MostrarProductos()
    End Sub

    Private Sub MenuMaestro1_MenuSalir(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuSalir
        Me.Close()
    End Sub

    Private Sub frmProveedor_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close, including the Exit menu; answering No keeps the form open.
        If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            e.Cancel = True
        End If
    End Sub

    Private Sub DeshabilitarControles()
        tpGenerales.Enabled = False
        tpIntercambioElectronico.Enabled = False
        tpProductos.Enabled = False
        tpConfigurarExcel.Enabled = False
    End Sub

    Private Sub frmProveedor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Lookups load first, because the combos and city autocomplete must be bound before a
            ' supplier passed to the constructor is shown.
            CargarLocalidades()
            CargarCiudad()
            listaCiudad()
            ObtenerRetencionesIVA()
            MostrarRetencionesIVA()
            ObtenerTipoProveedor()
            MostrarTipoProveedor()

            Plantilla.UtilidadPlantilla.LimpiarControles(tabProveedor)
            ' Tabs stay locked until New or Modify unlocks them.
            DeshabilitarControles()

            Me.HelpTopicID = 50
            If _proveedorBuscar <> 0 Then
                MostrarProveedorB(_proveedorBuscar)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MostrarProveedor()
        txtRif.Text = _proveedor.Rif
        txtDescripcion.Text = _proveedor.Descripcion
        txtDireccionFiscal.Text = _proveedor.Direccion
        txtciudad.Text = _proveedor.descripcionCiudad
        txtTelefono.Text = _proveedor.Telefono
        txtCorreo.Text = _proveedor.CorreoElectronico
        ' The box is ticked only for Activo; every other status shows as inactive.
        chkActivo.Checked = IIf(_proveedor.Estatus = EnumEstatus.Registro.Activo, True, False)
        MostrarComportamientos()
        MostrarProductos()
        MostrarIntercambioElectronico()
        MostrarFormatoInventarioProveedor()
        MostrarFTP()
        ' The combos are set after the grids are bound; they select by the stored ids, so they
        ' rely on the lists loaded in the Load handler.
        cmbRetencionIVA.SelectedValue = _proveedor.Retencion.IdIVA
        cmbTipoProveedor.SelectedValue = _proveedor.TipoProveedor.ITipoProveedor
    End Sub

    Private Sub BuscarProveedores()
        Try
            Using catalogo As New Plantilla.frmCatalagoPlus(EntidadNegocio.General.EnumCatalago.Catalogo.Proveedor, 3, False, Nothing, Nothing, 0, Nothing)
            catalogo.ShowDialog()

            If catalogo.DialogResult = Windows.Forms.DialogResult.OK Then
                ' Opens the first supplier picked in the catalog, identified by its Id.
                MostrarProveedorB(catalogo.Proveedores.Item(0).Id)
            End If
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MostrarProveedorB(ByVal _proveedorB As Int32)
        Try

            ' The controller receives the id as text together with the search type that says it is
            ' an id.
            _proveedor = _crtlProveedor.ObtenerItemFull(CStr(_proveedorB), EnumBuscarPor.Proveedor.Id)
            CargarProductos(_proveedor.Id)
            CargarComportamientos(_proveedor.Id)
            CargarIntercambioElectronico(_proveedor.Id)
            CargarFormatoInventarioProveedor(_proveedor.Id)
            CargarFTP(_proveedor.Id)
            ' Controls are cleared before MostrarProveedor fills them, so fields the supplier
            ' lacks do not keep the previous supplier's values.
            Plantilla.UtilidadPlantilla.LimpiarControles(tabProveedor)
            MostrarProveedor()
            MenuMaestro1.ControlBotonesMenu(Plantilla.MenuMaestro.AccionMenu.Ver)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuMaestro1_MenuNuevo(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuNuevo
        Try

            Plantilla.UtilidadPlantilla.LimpiarControles(tabProveedor)
            Plantilla.UtilidadPlantilla.HabilitarControles(tabProveedor, True)
            _proveedor = New Proveedor
            _proveedor.Id = 0
            _proveedor.Estatus = EnumEstatus.Registro.Activo
            _proveedor.Edicion = EnumEstatus.Edicion.Nuevo
            ' Child collections are requested with id 0, so the controller supplies the default
            ' rows for a supplier that is not yet saved.
            _proveedor.Comportamiento = _crtlProveedores.ObtenerComportamiento(_proveedor.Id)
            _proveedor.Productos = _crtlProveedores.ObtenerProductosAsociados(_proveedor.Id)
            _proveedor.IntercambioElectronico = _crtlProveedores.ObtenerIntercambioElectronico(_proveedor.Id)
            _proveedor.FormatoInvProveedor = _crtlProveedores.ObtenerFormatoInventarioProveedor(_proveedor.Id)
            _proveedor.IntercambioFTP = _crtlProveedores.ObtenerFTP(_proveedor.Id)
            _proveedor.Atributos = _atributos
            MostrarProveedor()
            MenuMaestro1.ControlBotonesMenu(Plantilla.MenuMaestro.AccionMenu.Nuevo)
            tabProveedor.SelectTab(0)
            txtRif.Enabled = True
            txtRif.Focus()
            ' Both combos are preset to value 1 after MostrarProveedor, overriding whatever the
            ' empty supplier displayed.
            cmbRetencionIVA.SelectedValue = 1
            cmbTipoProveedor.SelectedValue = 1
            ' A fresh Retencion is attached here; AsociarDatosProveedor writes the chosen IdIVA
            ' into it when saving.
            _proveedor.Retencion = New Retencion
            ' Both exchange grids start locked for a new supplier; only ticking a behaviour in
            ' dgComportamiento_CellContentClick enables one of them.
            dgIntercambioElectronico.Enabled = False
            dgIntercambioFTP.Enabled = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuMaestro1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuCancelar
        Try
            Plantilla.UtilidadPlantilla.LimpiarControles(tabProveedor)
            _proveedor = Nothing
            DeshabilitarControles()
            MenuMaestro1.ControlBotonesMenu(Plantilla.MenuMaestro.AccionMenu.Cancelar)
            tabProveedor.SelectTab(0)


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    Private Sub MenuMaestro1_MenuModificar(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuModificar
        Try
            Plantilla.UtilidadPlantilla.HabilitarControles(tabProveedor, True)
            If tabProveedor.SelectedIndex = 2 Then
                txtBuscar.Focus()
            End If
            ' Both exchange grids are locked first, and ValidarComportamiento then enables only
            ' the one matching the supplier's active behaviour.
            dgIntercambioElectronico.Enabled = False
            dgIntercambioFTP.Enabled = False

            ValidarComportamiento()
            MenuMaestro1.ControlBotonesMenu(Plantilla.MenuMaestro.AccionMenu.Modificar)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub AsociarDatosProveedor()
        ' Commits any cell still in edit mode to its bound object, so unfinished grid edits reach
        ' the collections passed to Guardar.
        dgproductos.EndEdit()
        dgComportamiento.EndEdit()
        dgIntercambioElectronico.EndEdit()
        dgFormatoExcel.EndEdit()
        dgIntercambioFTP.EndEdit()

        _proveedor.Rif = txtRif.Text
        _proveedor.Descripcion = txtDescripcion.Text
        _proveedor.Direccion = txtDireccionFiscal.Text
        _proveedor.descripcionCiudad = txtciudad.Text
        _proveedor.Telefono = txtTelefono.Text
        _proveedor.CorreoElectronico = txtCorreo.Text

        If chkActivo.Checked = True Then
            _proveedor.Estatus = EnumEstatus.Registro.Activo
        Else
            _proveedor.Estatus = EnumEstatus.Registro.Inactivo
        End If
        _proveedor.Retencion.IdIVA = CInt(cmbRetencionIVA.SelectedValue)
        _proveedor.TipoProveedor.ITipoProveedor = CInt(cmbTipoProveedor.SelectedValue)
        ' Rent takes the Tasa of the chosen retention from the unprojected list. If the selected
        ' id is not in that list, Find returns Nothing and reading Tasa throws, so the save stops
        ' in its catch.
        _proveedor.Rent = _listaRetencionesIVA.Find(Function(x) x.IdIVA = _proveedor.Retencion.IdIVA).Tasa
        If chkActivo.Checked = True Then
            _proveedor.Estatus = EnumEstatus.Registro.Activo
        Else
            _proveedor.Estatus = EnumEstatus.Registro.Inactivo
        End If

    End Sub

    Private Function ValidarRif() As Boolean
        Try
            Dim validador As Boolean = True

            ' LCase makes no difference to the outcome, because the pattern accepts both letter
            ' cases.
            If Not ValidarRif(LCase(txtRif.Text)) Then
                MessageBox.Show("Dato invalido,el Rif debe tener el formato: J123456789", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtRif.Focus()
                validador = False
            End If


            Return validador

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Private Function ValidarDescripción() As Boolean
        Try
            Dim validador As Boolean = True

            If txtDescripcion.Text.Length = 0 Then
                MessageBox.Show("Dato incompleto,ingrese descripción.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtDescripcion.Focus()
                validador = False
            End If

            Return validador

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Private Function ValidarDireccionFiscal() As Boolean
        Try
            Dim validador As Boolean = True

            If txtDireccionFiscal.Text.Length = 0 Then
                MessageBox.Show("Dato incompleto, ingrese dirección fiscal.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtDireccionFiscal.Focus()
                validador = False
            End If

            Return validador

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Private Function ValidarTextBox() As Boolean
        Try
            Dim validador As Boolean = True

            If Not ValidarCorreoElectronico(LCase(txtCorreo.Text)) Then
                MessageBox.Show("Dato invalido, el Correo debe tener el formato: nombre@dominio.com", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtCorreo.Focus()
                validador = False
            End If

            Return validador

        Catch ex As Exception
            Throw ex
        End Try

    End Function


    Private Function ValidarTelefono() As Boolean
        Try
            Dim validador As Boolean = True

            ' An empty phone is accepted; only a non-empty value must match the pattern.
            If txtTelefono.Text.Length > 0 Then
                If Not ValidarTelefono(LCase(txtTelefono.Text)) Then
                    MessageBox.Show("Dato invalido. El Telefono debe tener el formato: 02512325489", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    txtTelefono.Focus()
                    validador = False
                End If
            ElseIf txtTelefono.Text.Length = 0 Then
                validador = True
            End If

            Return validador

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Private Sub MenuMaestro1_MenuGuardar(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuGuardar
        Try
            ' Control values are copied into _proveedor first, because ValidarRepetidos checks the
            ' RIF stored on the object rather than the text box.
            AsociarDatosProveedor()
            Dim validar As String = String.Empty
            ' AndAlso stops at the first failing check, so only that check's message is shown and
            ' focus lands on its field.
            If ValidarRepetidos() = String.Empty AndAlso DatosCorrectos() AndAlso ValidarDescripción() AndAlso ValidarDireccionFiscal() _
                AndAlso ValidarTelefono() Then
                ' The grids and forms are reset only when Guardar reports success; on False the
                ' edit stays on screen with no message.
                If _crtlProveedor.Guardar(_proveedor, _proveedor.Comportamiento, _proveedor.Productos, _proveedor.IntercambioElectronico, _proveedor.FormatoInvProveedor, _proveedor.IntercambioFTP) Then
                    Plantilla.UtilidadPlantilla.LimpiarControles(tabProveedor)
                    DeshabilitarControles()
                    MenuMaestro1.ControlBotonesMenu(Plantilla.MenuMaestro.AccionMenu.Guardar)
                    MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)

                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuMaestro1_MenuBuscar(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuBuscar
        Try
            BuscarProveedores()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuMaestro1_MenuEliminar(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuEliminar
        Try
            ' Deletion is a status change: current values are copied, the status is forced to
            ' Inactivo and the record goes through the same Guardar call, without the field
            ' validations that Save runs.
            AsociarDatosProveedor()
            _proveedor.Estatus = EnumEstatus.Registro.Inactivo
            If _crtlProveedor.Guardar(_proveedor, _proveedor.Comportamiento, _proveedor.Productos, _proveedor.IntercambioElectronico, _proveedor.FormatoInvProveedor, _proveedor.IntercambioFTP) Then
                Plantilla.UtilidadPlantilla.LimpiarControles(tabProveedor)
                DeshabilitarControles()
                MenuMaestro1.ControlBotonesMenu(Plantilla.MenuMaestro.AccionMenu.Eliminar)
                MessageBox.Show("Información eliminada con exito", "Eliminar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub dgComportamiento_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgComportamiento.CellEndEdit
        Try
            ' Marks the edited behaviour as modified so it can be told apart from unchanged rows
            ' when the collection is saved.
            CType(dgComportamiento.CurrentRow.DataBoundItem, Comportamiento).Edicion = EnumEstatus.Edicion.Modificado
        Catch ex As Exception

        End Try

    End Sub

    Private Sub dgDescuentos_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs)
        Plantilla.UtilidadPlantilla.FormatoCeldaGrid(sender, e, 1, Plantilla.UtilidadPlantilla.TipoFormato.Monetario)
    End Sub

    Private Sub txtBuscar_TextChanged(sender As Object, e As EventArgs) Handles txtBuscar.TextChanged
        Buscar()
    End Sub

    Private Sub txtBuscar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtBuscar.KeyPress
        ' Upper-cases each typed key; pasted text is not converted.
        e.KeyChar = Char.ToUpper(e.KeyChar)
    End Sub

    Private Sub MarcarTodosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MarcarTodosToolStripMenuItem.Click
        MarcarLista(True)
    End Sub

    Private Sub DesmarcarTodosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DesmarcarTodosToolStripMenuItem.Click
        MarcarLista(False)
    End Sub

    Private Sub dgproductos_Click(sender As Object, e As EventArgs) Handles dgproductos.Click

    End Sub

    Private Sub dgproductos_KeyPress(sender As Object, e As KeyPressEventArgs) Handles dgproductos.KeyPress

    End Sub

    Public Sub ValidarComportamiento()
        Try
            ' If both FTP and WebService are ticked, this check runs first and the WebService
            ' check below wins, leaving only the WebService grid enabled.
            If _proveedor.Comportamiento.Exists(Function(a) a.Valor = True And a.Descripcion = "I.E Ftp") Then
                dgIntercambioFTP.Enabled = True
                dgIntercambioElectronico.Enabled = False
                dgIntercambioElectronico.ClearSelection()

            End If
            If _proveedor.Comportamiento.Exists(Function(a) a.Valor = True And a.Descripcion = "I.E WebService") Then
                dgIntercambioFTP.Enabled = False
                dgIntercambioElectronico.Enabled = True
                dgIntercambioFTP.ClearSelection()
            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub dgComportamiento_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgComportamiento.CellContentClick
        Try
            Dim Comportamiento As New Comportamiento
            ' EndEdit commits the checkbox click into the bound Comportamiento before its Valor is
            ' read.
            dgComportamiento.EndEdit()
            Comportamiento = CType(dgComportamiento.CurrentRow.DataBoundItem, Comportamiento)
            dgComportamiento.EndEdit()
            ' Ticking a behaviour unticks its counterpart at a fixed row index: rows 2 and 1 pair
            ' FTP with WebService, and rows 8 and 5 pair the two purchase-order options. This
            ' holds only while the controller returns the behaviours in that order, and errors are
            ' swallowed.
            If Comportamiento.Descripcion = "I.E Ftp" And Comportamiento.Valor = True Then
                dgComportamiento.Rows(2).Cells(1).Value = False
                dgIntercambioFTP.Enabled = True
                dgIntercambioElectronico.Enabled = False
                dgIntercambioElectronico.ClearSelection()
            End If

            If Comportamiento.Descripcion = "I.E WebService" And Comportamiento.Valor = True Then
                dgComportamiento.Rows(1).Cells(1).Value = False
                dgIntercambioFTP.Enabled = False
                dgIntercambioElectronico.Enabled = True
                dgIntercambioFTP.ClearSelection()
            End If

            If Comportamiento.Descripcion = "I.E Orden Compra" And Comportamiento.Valor = True Then
                dgComportamiento.Rows(8).Cells(1).Value = False
            End If

            If Comportamiento.Descripcion = "Email Orden Compra" And Comportamiento.Valor = True Then
                dgComportamiento.Rows(5).Cells(1).Value = False
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub cmbRetencionIVA_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles cmbRetencionIVA.KeyPress
        ' Blocks typing so the retention can only be chosen from the list.
        e.Handled = True
    End Sub

    Private Sub frmProveedor_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' Forwards every key to the menu, which maps shortcut keys to its actions.
            MenuMaestro1.TeclaPresionada(e.KeyCode)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtTelefono_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTelefono.KeyPress
        Try
            ' Only digits and control keys such as Backspace get through; pasted text is not
            ' filtered, so ValidarTelefono still checks the value on save.
            If Char.IsDigit(e.KeyChar) Then
                e.Handled = False
            ElseIf Char.IsControl(e.KeyChar) Then
                e.Handled = False
            Else
                e.Handled = True
            End If


        Catch ex As Exception

        End Try
    End Sub

    Private Sub listaCiudad()

        ' Feeds the city names to the city text box as suggestions; if CargarCiudad failed, the
        ' list is the empty one from the field initializer.
        listaAutocompletar((From a In _listaCiudad
                            Select a.Ciudad).ToList, txtciudad)

    End Sub
    Private Sub listaAutocompletar(ByVal _Lista As List(Of String), ByVal txtbox As TextBox)
        Dim Col As New AutoCompleteStringCollection()
        Col.AddRange(_Lista.ToArray())
        txtbox.AutoCompleteCustomSource = Col
        txtbox.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        txtbox.AutoCompleteSource = AutoCompleteSource.CustomSource
    End Sub

    Private Sub CargarCiudad()
        Try
            Dim _listCiudad As New CtrlCliente

            _listaCiudad = _listCiudad.ObtenerCiudades()


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Function DatosCorrectos() As Boolean
        ' Only an upper-case J, P, G or V as the first character passes this step; any other first
        ' character, including lower case or an empty box, gets the format alert and returns
        ' False.
        If txtRif.Text.FirstOrDefault = "J" Or txtRif.Text.FirstOrDefault = "P" Or txtRif.Text.FirstOrDefault = "G" Or txtRif.Text.FirstOrDefault = "V" Then
            ' Length selects the pattern: "J12345678" (9 characters) goes to ValidarRif1, and
            ' "J123456789" (10 characters) goes to ValidarRif2.
            If txtRif.Text.Length = 9 Then
                If ValidarRif1() = False Then
                    ' Exit Function returns the Boolean default False; ValidarRif1 has already
                    ' shown its own message.
                    Exit Function
                End If
                Return True
            ElseIf txtRif.Text.Length = 10 Then
                If ValidarRif2() = False Then
                    Exit Function
                End If
                Return True
            Else
                MessageBox.Show("El campo CI/RIF debe tener el formato: J12345678 o J123456789", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Else
            MessageBox.Show("El campo RIF debe tener el formato: J12345678 o J123456789", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        Return False
    End Function

    Private Function ValidarRif1(ByVal Rif As String) As Boolean
        ' One letter, seven digits and one final digit, i.e. eight digits in total.
        Return Regex.IsMatch(Rif, "^([VEJPGvejpg]{1})([0-9]{7})([0-9]{1}$)")
    End Function

    Private Function ValidarRif1() As Boolean
        Try
            Dim validador As Boolean = True

            If Not ValidarRif1(LCase(txtRif.Text)) Then
                MessageBox.Show("Dato invalido,el Rif debe tener el formato: J12345678", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtRif.Focus()
                validador = False
            End If


            Return validador

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Private Function ValidarRif2(ByVal Rif As String) As Boolean
        ' One letter, eight digits and one final digit, i.e. nine digits in total.
        Return Regex.IsMatch(Rif, "^([VEJPGvejpg]{1})([0-9]{8})([0-9]{1}$)")
    End Function

    Private Function ValidarRif2() As Boolean
        Try
            Dim validador As Boolean = True

            If Not ValidarRif2(LCase(txtRif.Text)) Then
                MessageBox.Show("Dato invalido,el Rif debe tener el formato: J123456789", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtRif.Focus()
                validador = False
            End If


            Return validador

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Private Sub cmbTipoProveedor_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles cmbTipoProveedor.KeyPress
        ' Blocks typing so the supplier type can only be picked from the list.
        e.Handled = True
    End Sub

End Class
