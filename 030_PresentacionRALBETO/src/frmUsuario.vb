' Maintains user accounts in a single Windows form. A user is loaded either by an id set before
' the form opens or by picking one in a catalog search dialog, and its fields are copied into the
' group-box controls. On save, the controls are validated and copied back, the password and
' security answer are encrypted, and the controller persists the record. Every handler shares one
' CtrlUsuario, whose UsuarioActivo is the record being edited; Nuevo and Cancelar replace it.
' MenuMaestro events drive the Nuevo, Buscar, Modificar, Guardar, Cancelar, Eliminar and Salir
' paths, while the password and clone-roles options are opened for administrators or after a
' CtrlAcceso permission check.
Imports LogicaNegocio.RALBETO
Imports EntidadNegocio.RALBETO
Imports EntidadNegocio.General
Imports Presentacion.Plantilla

Public Class frmUsuario
#Region "Miembros de Clase"
    ''' <summary>
    ''' Controller whose UsuarioActivo holds the record on screen. It is created in the constructor
    ''' and again in Load, Nuevo and Cancelar, so each of those starts from a fresh entity.
    ''' </summary>
    Private _usuario As CtrlUsuario
    Private ctrlGrupo As CtrlGrupo
    Private _lstGrupos As New List(Of Grupo)
    Private clonar As Boolean = False
    Private clonarDe As Boolean = False
    ''' <summary>
    ''' Compared with txtRespuesta when controls are copied back. When the two are equal, the stored
    ''' encrypted answer is left as it was.
    ''' </summary>
    Private _repuestaAnterior As String = ""
    ''' <summary>
    ''' Class names that RetringirClaseUsuario and RetringirClase compare against as text.
    ''' </summary>
    Private ClaseUsuarioRetringir As New Collection
    ''' <summary>
    ''' Reset and filled by DatosCorrectos with the first validation failure; Guardar shows it when
    ''' validation fails.
    ''' </summary>
    Private _mensajeError As String = String.Empty
    ''' <summary>
    ''' Backing field for IdUsuarioActivo; 0 means the form opens with no user loaded.
    ''' </summary>
    Private _idUsuarioActivo As Integer = 0
    Private _clasesusuarios As New List(Of ClaseUsuario)
    Private _mostrarOpcionSincronizar As Boolean = True
    ''' <summary>
    ''' Computed once in the constructor from the logged-in user's code. When True, the password and
    ''' clone-roles options skip the CtrlAcceso permission check.
    ''' </summary>
    Private EsUsuarioAdministrador As Boolean = False
    ''' <summary>
    ''' Used in both directions: Decrypt when the entity is shown, Encrypt when controls are written
    ''' back.
    ''' </summary>
    Private _encriptacion As New Encriptacion
    ''' <summary>
    ''' Raised while Load and Buscar copy a record into the controls.
    ''' </summary>
    Private cargandoDatos As Boolean = False
    Private _habilitarMenuOpciones As Boolean = True

    ''' <summary>
    ''' Must be set before the form loads, because Load reads it to fetch that user through
    ''' ObtenerSegUsuario.
    ''' </summary>
    Property IdUsuarioActivo() As Integer
        Get
            Return _idUsuarioActivo
        End Get
        Set(ByVal value As Integer)
            _idUsuarioActivo = value
        End Set
    End Property

    Property HabilitarMenuOpciones() As Boolean
        Get
            Return _habilitarMenuOpciones
        End Get
        Set(ByVal value As Boolean)
            _habilitarMenuOpciones = value
        End Set
    End Property

    ''' <summary>
    ''' Numbers the toolbar actions from 1 to 7.
    ''' </summary>
    Enum Boton As Integer
        Nuevo = 1
        Cancelar = 2
        Modificar = 3
        Buscar = 4
        Guardar = 5
        Roles = 6
        Salir = 7
    End Enum

#End Region

    Private Function ValidarCorreoElectronico(ByVal CorreoElectronico As String) As Boolean
        Return System.Text.RegularExpressions.Regex.IsMatch(CorreoElectronico, "^([\w-]+\.)*?[\w-]+@[\w-]+\.([\w-]+\.)*?[\w]+$")
    End Function

    ''' <summary>
    ''' Compares the user's class, as text, with entries of ClaseUsuarioRetringir; an empty
    ''' collection gives True.
    ''' </summary>
    Public Function RetringirClaseUsuario(ByVal Usuario As Usuario) As Boolean

        For Each valor In Me.ClaseUsuarioRetringir
            If valor = Usuario.Clase.ToString() Then
                Return True
            Else
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Same comparison as RetringirClaseUsuario, taking the class text directly; an empty
    ''' collection gives True.
    ''' </summary>
    Public Function RetringirClase(ByVal Clase As String) As Boolean
        For Each valor In Me.ClaseUsuarioRetringir
            If valor = Clase Then
                Return True
            Else
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Search callback for the catalog dialog. When columnaBuscada is 0 it searches the NOMUSUARIO
    ''' column; any other value, such as 1, searches NOMBRE. The logged-in user's code is passed
    ''' along, and the list goes back through the ByRef binding. On an error the message is shown
    ''' and binding is left unchanged.
    ''' </summary>
    Public Sub BuscarDatoUsuario(ByVal valor As Object, ByRef binding As Object, ByVal columnaBuscada As Object)
        Dim dtUsuarios As New List(Of Usuario)
        Try
            dtUsuarios = _usuario.ObtenerListaUsuario(valor, _
                                IIf(CInt(columnaBuscada) = 0, "NOMUSUARIO", "NOMBRE"), EntidadNegocio.CMS.Configuracion.Usuario.Codigo)
            binding = dtUsuarios
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#Region "Control de eventos de la forma"

#Region "Eventos generales"

    ''' <summary>
    ''' Runs for every close, including MenuSalir's Me.Close; answering No cancels the close.
    ''' </summary>
    Private Sub frmUsuario_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Forwards the key to MenuMaestro so toolbar shortcuts work from the form.
    ''' </summary>
    Private Sub frmUsuario_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        MenuMaestro.TeclaPresionada(e.KeyCode)
    End Sub

    ''' <summary>
    ''' Starts with an empty, disabled group box. When an id was given it loads that user, and a
    ''' returned Codigo of 0 leaves the controls empty. cargandoDatos wraps the copy into the
    ''' controls.
    ''' </summary>
    Private Sub frmUsuario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            _usuario = New CtrlUsuario

            LimpiarCampos()

            If IdUsuarioActivo <> 0 Then
                _usuario.UsuarioActivo = _usuario.ObtenerSegUsuario(IdUsuarioActivo)

                If _usuario.UsuarioActivo.Codigo <> 0 Then
                    cargandoDatos = True
                    AsociarObjetoControles()
                    cargandoDatos = False
                End If
            End If

            ' The answer is masked, and the Options menu stays disabled until Buscar or Modificar
            ' enables it.
            txtRespuesta.UseSystemPasswordChar = True
            OpcionesToolStripMenuItem.Enabled = False
            Me.HelpTopicID = 81
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Usuarios", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the catalog dialog with two read-only columns whose DataPropertyName values match the
    ''' Usuario properties Login and Nombre. It then waits modally for a selection.
    ''' </summary>
    Private Sub Buscar()

        Try
            cargandoDatos = True

            Dim f As New frmCatalogo
            Dim nombrecolumna1 As New DataGridViewTextBoxColumn
            Dim nombrecolumna2 As New DataGridViewTextBoxColumn

            ' Routes the dialog's search requests to BuscarDatoUsuario, which fills the grid's
            ' data source.
            AddHandler f.BuscarDato, AddressOf BuscarDatoUsuario

            nombrecolumna1.Name = "nomusuario"
            nombrecolumna1.HeaderText = "Login"
            nombrecolumna1.Width = 150
            nombrecolumna1.DataPropertyName = "Login"
            nombrecolumna1.Tag = "/Buscar = S"
            nombrecolumna1.ReadOnly = True

            nombrecolumna2.Name = "nombre"
            nombrecolumna2.HeaderText = "Nombre"
            nombrecolumna2.Width = 300
            nombrecolumna2.DataPropertyName = "Nombre"
            nombrecolumna2.Tag = "/Buscar = S"
            nombrecolumna2.ReadOnly = True

            f.Columnas = {nombrecolumna1, nombrecolumna2}
            f.SeleccionMultiple = False
            f.MarcarTodo = False
            f.EliTodo = False
            f.ShowDialog()

            ' The selection is read from frmCatalogo's shared ValorBuscar, not from the instance
            ' f. LimpiarCampos runs before the copy, so the loaded user appears with the controls
            ' disabled until Modificar enables them.
            If frmCatalogo.ValorBuscar IsNot String.Empty And frmCatalogo.ValorBuscar IsNot Nothing Then
                _usuario.UsuarioActivo = CType(frmCatalogo.ValorBuscar, EntidadNegocio.RALBETO.Usuario)
                LimpiarCampos()
                AsociarObjetoControles()

                MenuMaestro.ControlBotonesMenu(MenuMaestro.AccionMenu.Buscar)
                txtcedula.Focus()
                txtRespuesta.UseSystemPasswordChar = True

                OpcionesToolStripMenuItem.Enabled = True
            End If

            cargandoDatos = False

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Asks the controller to check the current code and cedula for duplicates, and an empty string
    ''' means none were found. The cedula message gets its own warning and focus. Any other
    ''' non-empty text is returned, which makes Guardar skip the save. Errors go to Guardar's
    ''' handler, which shows them.
    ''' </summary>
    Private Function ValidarRepetidos() As String
        Try

            Dim mensaje As String
            mensaje = _usuario.ValidarDatosUsuario(_usuario.UsuarioActivo.Codigo, _usuario.UsuarioActivo.CedulaRif)

            'Verificar mensaje retornado
            If mensaje = "EXISTE OTRO USUARIO CON ESTA CEDULA" Then
                MessageBox.Show("Existe otro Usuario con esta Cedula", "Alerta", _
                MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtcedula.Focus()
            End If
            Return mensaje

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Steps run in order: DatosCorrectos, confirmation, copying the controls into the entity, the
    ''' duplicate check, then Actualizar. A False from Actualizar leaves the fields and toolbar as
    ''' they are, with no message.
    ''' </summary>
    Private Sub Guardar()
        Try
            If Not DatosCorrectos() Then
                MessageBox.Show(_mensajeError, "Guardar Usuario", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                If MessageBox.Show("Esta seguro de guardar la informacion", "Guardar Usuario", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ' Must run before ValidarRepetidos, which reads CedulaRif from the entity
                    ' rather than from the text box.
                    AsosciarControlesAObjeto()
                    Dim respuesta As String = String.Empty
                    'Verificar mensaje retornado
                    If ValidarRepetidos() = String.Empty Then
                        'Guardar
                        If _usuario.Actualizar Then
                            MessageBox.Show("Información guardada con exito", "Guardar información", _
                                 MessageBoxButtons.OK, MessageBoxIcon.Information)
                            LimpiarCampos()
                            MenuMaestro.ControlBotonesMenu(MenuMaestro.AccionMenu.Guardar)
                            OpcionesToolStripMenuItem.Enabled = False
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Discards the edited entity by replacing the controller and returns the toolbar to its idle
    ''' state. The Options menu item is disabled again.
    ''' </summary>
    Private Sub Cancelar()
        Try
            LimpiarCampos()
            _usuario = New CtrlUsuario
            MenuMaestro.ControlBotonesMenu(MenuMaestro.AccionMenu.Cancelar)
            MenuOpciones.Enabled = True
            chkActivo.Checked = False
            OpcionesToolStripMenuItem.Enabled = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Enables the group-box controls but keeps Login disabled, so an existing user's login stays
    ''' fixed while the other fields are edited. Roles become available.
    ''' </summary>
    Private Sub Modificar()
        Try
            MenuMaestro.ControlBotonesMenu(MenuMaestro.AccionMenu.Modificar)
            'Habilitar campos de data
            UtilidadPlantilla.HabilitarControles(gbusuario, True)
            txtLogin.Enabled = False

            tsmRoles.Enabled = True

            OpcionesToolStripMenuItem.Enabled = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Starts a blank record on a new controller; DatosCorrectos treats Codigo 0 as a new user when
    ''' checking the login. Login is editable here, and the Active box starts checked.
    ''' </summary>
    Private Sub Nuevo()
        Try
            OpcionesToolStripMenuItem.Enabled = False
            _usuario = New CtrlUsuario
            LimpiarCampos()
            UtilidadPlantilla.HabilitarControles(gbusuario, True)
            MenuMaestro.ControlBotonesMenu(MenuMaestro.AccionMenu.Nuevo)
            txtcedula.Focus()
            txtLogin.Enabled = True
            chkActivo.Checked = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Eventos de Controles"

#End Region

    ''' <summary>
    ''' Uppercases each typed character and drops separators, so typing "j doe" yields "JDOE".
    ''' Chr(13) and Chr(Keys.Enter) are the same character, and Enter moves focus to chkActivo.
    ''' </summary>
    Private Sub txtLogin_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLogin.KeyPress
        e.KeyChar = Char.ToUpper(e.KeyChar)
        If e.KeyChar = Chr(13) Or e.KeyChar = Chr(Keys.Enter) Then
            chkActivo.Focus()
        End If
        If Char.IsSeparator(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Copies UsuarioActivo into the controls, decrypting Password and Respuesta. Errors are shown
    ''' here rather than thrown, so Load and Buscar continue after a failed copy.
    ''' </summary>
    Private Sub AsociarObjetoControles()
        Try
            With _usuario.UsuarioActivo
                ' Status is converted with CBool before it sets the check box.
                chkActivo.Checked = CBool(.Status)
                txtLogin.Text = .Login
                txtNombre.Text = .Nombre
                txtPassword.Text = _encriptacion.Decrypt(.Password)
                txtPregunta.Text = .Pregunta
                txtRespuesta.Text = _encriptacion.Decrypt(.Respuesta)
                txtcedula.Text = .CedulaRif
                txtEmail.Text = .Email
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Reverse of AsociarObjetoControles. Login, Nombre and Password are trimmed, while Pregunta,
    ''' Email and CedulaRif are copied as typed. The password is always re-encrypted from the box.
    ''' This method has no handler of its own, so errors reach the caller's Try.
    ''' </summary>
    Private Sub AsosciarControlesAObjeto()

        With _usuario.UsuarioActivo
            .Status = chkActivo.Checked
            .Login = txtLogin.Text.Trim()
            .Nombre = txtNombre.Text.Trim()
            .Password = _encriptacion.Encrypt(txtPassword.Text.Trim())
            .Pregunta = txtPregunta.Text

            ' Only a changed answer is re-encrypted; otherwise the entity keeps its current
            ' Respuesta.
            If _repuestaAnterior <> txtRespuesta.Text Then
                .Respuesta = _encriptacion.Encrypt(txtRespuesta.Text.Trim())
            End If

            .Email = txtEmail.Text
            .CedulaRif = txtcedula.Text

        End With

    End Sub

    ''' <summary>
    ''' Checks run in a fixed order, and the first failure sets _mensajeError, focuses the control
    ''' and returns False. The order is: cedula of at least 6 characters, nombre, login, password of
    ''' at least 8, question and answer pairing, email format, then login uniqueness. For example, a
    ''' 5-digit cedula fails first even when every other field is empty.
    ''' </summary>
    Private Function DatosCorrectos() As Boolean
        Dim resultado As Boolean = True
        _mensajeError = String.Empty

        If txtcedula.Text.Length < 6 Then
            _mensajeError = "Campo incompleto: Cedula, ingresar como minimo 6 caracteres."
            txtcedula.Focus()
            Return False
        ElseIf String.IsNullOrEmpty(txtNombre.Text) Then
            _mensajeError = "Campo incompleto: Nombre."
            txtNombre.Focus()
            Return False
        ElseIf String.IsNullOrEmpty(txtLogin.Text) Then
            _mensajeError = "Campo incompleto: Login."
            txtLogin.Focus()
            Return False
        ElseIf txtPassword.Text.Length < 8 Then
            _mensajeError = "Campo incompleto: Contraseña, ingresar como minimo 8 caracteres."
            txtPassword.Focus()
            Return False
        ElseIf Not String.IsNullOrEmpty(txtPregunta.Text) Then
            If String.IsNullOrEmpty(txtRespuesta.Text) Then
                _mensajeError = "Campo incompleto: Respuesta."
                txtRespuesta.Focus()
                Return False
            ElseIf txtRespuesta.Text.Length = 0 Then
                _mensajeError = "La Respuesta debe tener un minimo de 1 caracter."
                txtRespuesta.Focus()
                Return False
            End If
        ElseIf Not String.IsNullOrEmpty(txtRespuesta.Text) Then
            _mensajeError = "Campo incompleto: Pregunta."
            Return False
        End If

        ' Email is optional. Non-empty text is lowercased and tested against the pattern in
        ' ValidarCorreoElectronico.
        If txtEmail.Text.Length > 0 Then
            If Not ValidarCorreoElectronico(LCase(txtEmail.Text)) Then
                _mensajeError = "El Correo debe tener el formato: nombre@dominio.com."
                txtEmail.Focus()
                Return False
            ElseIf txtEmail.Text.Length = 0 Then
                _mensajeError = "El Correo debe tener un minimo de 10 caracteres."
                txtEmail.Focus()
                Return False
            End If
        End If

        ' A new user's uppercased login must not belong to the system, and the login lookup must
        ' not match another user. For an existing user, the id found for the login must equal its
        ' own code. For example, editing code 15 passes when the lookup returns 15 and fails with
        ' "Login ya existe en otro usuario" when it returns 22.
        If _usuario.UsuarioActivo.Codigo = 0 Then
            'Si el usuario no posee codigo
            If _usuario.PerteneceAlSistema(txtLogin.Text.ToUpper) Then
                'Si se repite en toda de la BD
                _mensajeError = "Login ya existe en el sistema."
                Return False
            ElseIf _usuario.ObtenerIdUsuarioPorLogin(txtLogin.Text) Then
                _mensajeError = "Login ya existe en otro usuario"
                Return False
            End If
        Else
            If _usuario.ObtenerIdUsuarioPorLogin(txtLogin.Text) = _usuario.UsuarioActivo.Codigo Then
            Else
                _mensajeError = "Login ya existe en otro usuario"
                Return False
            End If
        End If

        Return True

    End Function

    ''' <summary>
    ''' Clears and then disables every control in the group box, so anything shown afterwards is
    ''' read-only until Nuevo or Modificar.
    ''' </summary>
    Private Sub LimpiarCampos()
        UtilidadPlantilla.LimpiarControles(gbusuario)
        UtilidadPlantilla.DesHabilitarControles(gbusuario, True)
    End Sub

    ''' <summary>
    ''' Enter moves focus to chkActivo; every other key is suppressed, so nothing can be typed.
    ''' </summary>
    Private Sub cboUGB_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = Chr(13) Or e.KeyChar = Chr(Keys.Enter) Then
            chkActivo.Focus()
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Administrators go straight to the reset dialog. Other users need CtrlAcceso to allow the
    ''' form name plus "tsmPassword" for the logged-in code. The entity is refreshed from the
    ''' controls first, so the dialog receives what is on screen. A denial names the form and the
    ''' option.
    ''' </summary>
    Private Sub PasswordToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If EsUsuarioAdministrador Then
                AsosciarControlesAObjeto()
                Dim p As Form = New frmResetPassword(_usuario.UsuarioActivo())
                p.ShowDialog()

                If p.DialogResult = DialogResult.OK Then
                    MessageBox.Show("El password ha sido cambiado", "Reset Password", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                Dim acc As New CtrlAcceso
                If acc.Permite(EntidadNegocio.CMS.Configuracion.Usuario.Codigo, Me.Name & "tsmPassword", 1) Then

                    AsosciarControlesAObjeto()
                    Dim p As Form = New frmResetPassword(_usuario.UsuarioActivo())
                    p.ShowDialog()

                    If p.DialogResult = DialogResult.OK Then
                        MessageBox.Show("El password ha sido cambiado", "Reset Password", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    Dim msg As String = "Ensamblado: " & Me.Name & ", Reflexion: " & "tsmPassword"
                    MessageBox.Show("Opcion NO Autorizada: " & msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Enter moves focus from the cedula to Nombre.
    ''' </summary>
    Private Sub txtcedula_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = Chr(13) Or e.KeyChar = Chr(Keys.Enter) Then
            txtNombre.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter moves to Login. FormatoLetraEspacio filters the character, and any exception it raises
    ''' is ignored so typing continues.
    ''' </summary>
    Private Sub txtNombre_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNombre.KeyPress
        If e.KeyChar = Chr(13) Or e.KeyChar = Chr(Keys.Enter) Then
            txtLogin.Focus()
        End If

        Try
            UtilidadPlantilla.FormatoLetraEspacio(e)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Part of the Enter chain Cedula, Nombre, Login, Activo, Email, Pregunta, Respuesta; from the
    ''' check box it moves to Email.
    ''' </summary>
    Private Sub chkActivo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkActivo.KeyPress
        If e.KeyChar = Chr(13) Or e.KeyChar = Chr(Keys.Enter) Then
            txtEmail.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus from Email to Pregunta.
    ''' </summary>
    Private Sub txtEmail_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEmail.KeyPress
        If e.KeyChar = Chr(13) Or e.KeyChar = Chr(Keys.Enter) Then
            txtPregunta.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus from Pregunta to the answer box.
    ''' </summary>
    Private Sub txtPregunta_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPregunta.KeyPress
        If e.KeyChar = Chr(13) Or e.KeyChar = Chr(Keys.Enter) Then
            txtRespuesta.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Backspace empties the whole answer instead of deleting one character, so the masked answer
    ''' must be retyped completely.
    ''' </summary>
    Private Sub txtRespuesta_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRespuesta.KeyPress
        If e.KeyChar = Chr(13) Or e.KeyChar = Chr(Keys.Enter) Then
        End If
        If e.KeyChar = Chr(8) Then
            'Backspace
            txtRespuesta.Text = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Requires a saved user (Codigo other than 0) as the receiver of cloned roles.
    ''' Non-administrators also need CtrlAcceso to allow the form name plus "tsmClonarRolesDe".
    ''' </summary>
    Private Sub ClonarRolesDeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            If EsUsuarioAdministrador Then
                If _usuario.UsuarioActivo.Codigo <> 0 Then
                    Dim p As New frmClonarRol(_usuario.UsuarioActivo)
                    p.ShowDialog()
                Else
                    MessageBox.Show("Usuario Receptor Invalido. " & _
                                     "Asegurese de grabar y cargar un usuario receptor valido", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If
            Else
                Dim acc As New CtrlAcceso
                If acc.Permite(EntidadNegocio.CMS.Configuracion.Usuario.Codigo, Me.Name & "tsmClonarRolesDe", 1) Then

                    If _usuario.UsuarioActivo.Codigo <> 0 Then
                        Dim p As New frmClonarRol(_usuario.UsuarioActivo)
                        p.ShowDialog()
                    Else
                        MessageBox.Show("Usuario Receptor Invalido. " & _
                                         "Asegurese de grabar y cargar un usuario receptor valido", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End If

                Else

                    Dim msg As String = "Ensamblado: " & Me.Name & ", Reflexion: " & "tsmClonarRolesDe"
                    MessageBox.Show("Opcion NO Autorizada: " & msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Each MenuMaestro event delegates to the matching private routine, which also sets the
    ''' toolbar state.
    ''' </summary>
    Private Sub MenuMaestro_MenuBuscar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMaestro.MenuBuscar
        Buscar()
    End Sub

    Private Sub MenuMaestro_MenuCancelar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMaestro.MenuCancelar
        Cancelar()
    End Sub

    Private Sub MenuMaestro_MenuNuevo(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMaestro.MenuNuevo
        Nuevo()
    End Sub

    Private Sub MenuMaestro_MenuGuardar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMaestro.MenuGuardar
        Guardar()
    End Sub

    Private Sub MenuMaestro_MenuModificar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMaestro.MenuModificar
        Modificar()
    End Sub

    ''' <summary>
    ''' Closing still goes through FormClosing, so the user is asked to confirm.
    ''' </summary>
    Private Sub MenuMaestro_MenuSalir(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMaestro.MenuSalir
        Me.Close()
    End Sub

    Private Sub ObtenerRolesxUsuarios(ByVal IdUsuario As Object)
        Try
            Dim _lista As New List(Of RolUsuario)
            Dim ctrlRolUser As New ctrlRolUsuario()
            ctrlRolUser.ObtenerRoles(CInt(IdUsuario))

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the role editor for the current entity's Codigo.
    ''' </summary>
    Private Sub tsmRoles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmRoles.Click

        Try

            Dim idUsuario As Integer = _usuario.UsuarioActivo.Codigo
            Dim frmRolUser As New frmRolUsuario(idUsuario)
            frmRolUser.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' The administrator check uses the logged-in user's code from the global configuration. It
    ''' runs once per form instance, so a rights change takes effect only when the form is opened
    ''' again.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        'Inicia la instancia del objeto de negocio
        _usuario = New CtrlUsuario

        If _usuario.EsUsuarioAdministrador(EntidadNegocio.CMS.Configuracion.Usuario.Codigo) Then
            EsUsuarioAdministrador = True
        End If

    End Sub

    ''' <summary>
    ''' The guard here is a non-empty cedula box rather than a non-zero Codigo. After it, the same
    ''' administrator or CtrlAcceso path as PasswordToolStripMenuItem_Click_1 applies.
    ''' </summary>
    Private Sub tsmPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmPassword.Click

        Try
            If txtcedula.Text <> String.Empty Then
                If EsUsuarioAdministrador Then
                    AsosciarControlesAObjeto()
                    Dim p As Form = New frmResetPassword(_usuario.UsuarioActivo())
                    p.ShowDialog()

                    If p.DialogResult = DialogResult.OK Then
                        MessageBox.Show("El password ha sido cambiado", "Reset Password", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    Dim acc As New CtrlAcceso
                    If acc.Permite(EntidadNegocio.CMS.Configuracion.Usuario.Codigo, Me.Name & "tsmPassword", 1) Then

                        AsosciarControlesAObjeto()
                        Dim p As Form = New frmResetPassword(_usuario.UsuarioActivo())
                        p.ShowDialog()

                        If p.DialogResult = DialogResult.OK Then
                            MessageBox.Show("El password ha sido cambiado", "Reset Password", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Else
                        Dim msg As String = "Ensamblado: " & Me.Name & ", Reflexion: " & "tsmPassword"
                        MessageBox.Show("Opcion NO Autorizada: " & msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            Else
                MessageBox.Show("Usuario Receptor Invalido. " & _
                            "Asegurese de grabar y cargar un usuario receptor valido", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Same structure as ClonarRolesDeToolStripMenuItem_Click, but it checks for a non-empty cedula
    ''' box instead of a non-zero Codigo before opening frmClonarRol.
    ''' </summary>
    Private Sub tsmClonarRolesDe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmClonarRolesDe.Click
        Try
            If EsUsuarioAdministrador Then
                If txtcedula.Text <> String.Empty Then
                    Dim p As New frmClonarRol(_usuario.UsuarioActivo)
                    p.ShowDialog()
                Else
                    MessageBox.Show("Usuario Receptor Invalido. " & _
                                     "Asegurese de grabar y cargar un usuario receptor valido", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If
            Else
                Dim acc As New CtrlAcceso
                If acc.Permite(EntidadNegocio.CMS.Configuracion.Usuario.Codigo, Me.Name & "tsmClonarRolesDe", 1) Then

                    If txtcedula.Text <> String.Empty Then
                        Dim p As New frmClonarRol(_usuario.UsuarioActivo)
                        p.ShowDialog()
                    Else
                        MessageBox.Show("Usuario Receptor Invalido. " & _
                                         "Asegurese de grabar y cargar un usuario receptor valido", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End If

                Else

                    Dim msg As String = "Ensamblado: " & Me.Name & ", Reflexion: " & "tsmClonarRolesDe"
                    MessageBox.Show("Opcion NO Autorizada: " & msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes only a loaded user (Codigo other than 0) after confirmation, then clears the fields
    ''' and sets the toolbar to the Eliminar state. The Options menu item is disabled.
    ''' </summary>
    Private Sub MenuMaestro_MenuEliminar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMaestro.MenuEliminar
        Try
            If _usuario.UsuarioActivo.Codigo <> 0 Then
                If MessageBox.Show("¿Desea Eliminar la Informacion del Usuario?", "Eliminar información", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                    _usuario.EliminarUsuario(_usuario.UsuarioActivo.Codigo)
                    'Limpiar campos
                    LimpiarCampos()

                    'Manejar botones
                    MenuMaestro.ControlBotonesMenu(MenuMaestro.AccionMenu.Eliminar)
                    OpcionesToolStripMenuItem.Enabled = False
                    MessageBox.Show("Información eliminada con exito", "Eliminar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                MessageBox.Show("Operación invalida", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Lets through digits and control characters such as Backspace, so "7" is accepted and "V" is
    ''' rejected. DatosCorrectos then requires at least 6 of them.
    ''' </summary>
    Private Sub txtcedula_KeyPress_1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtcedula.KeyPress
        e.Handled = Not IsNumeric(e.KeyChar) And Not Char.IsControl(e.KeyChar)
    End Sub

    Private Sub MenuOpciones_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuOpciones.ItemClicked

    End Sub
#End Region

End Class
