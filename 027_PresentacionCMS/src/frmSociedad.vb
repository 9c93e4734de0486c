' Windows form for creating, finding, editing and deactivating company (Sociedad) records, each
' with a logo image. The MenuMaestro1 events drive the work: Nuevo and a catalog search fill
' _sociedad, and Guardar validates the tab's controls. Guardar then copies the controls into
' _sociedad through AsociarDatosSociedad, hands the object to CtrlSociedad.Guardar, and copies the
' chosen logo into a folder per company only after that save succeeds. _sociedad, _IdSociedad,
' nombreImagen and NombreRuta are shared by every step and must be reset together when the form
' changes record. Every logo shown is scaled to fit picImagen by SetImage and
' GenerateImageDimensions.
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Imports LogicaNegocio.CMS
Imports LogicaNegocio.MMS
Imports EntidadNegocio.CMS
Imports EntidadNegocio.General.Enumerados
Imports Presentacion.Plantilla.UtilidadPlantilla
Imports Presentacion.Plantilla
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Drawing.Drawing2D
Public Class frmSociedad

#Region "//Constructor"
    ''' <summary>
    ''' Record being edited; it is replaced by MenuNuevo and by a search, and set to Nothing by
    ''' Cancelar.
    ''' </summary>
    Private _sociedad As New Sociedad
    Private _ctrlSociedad As New CtrlSociedad
    ''' <summary>
    ''' Identifier of the loaded company, kept as an Integer here and converted to text for the
    ''' entity; 0 is the value for a record created with Nuevo.
    ''' </summary>
    Private _IdSociedad As Integer = 0
    ''' <summary>
    ''' Root folder for logos; each company's logo sits in a subfolder named by _IdSociedad.
    ''' </summary>
    Private RutaLogo As String = "C:\Proyetos\ImagenesDALDETRA"
    ''' <summary>
    ''' File name only (no folder) of the logo stored with the record.
    ''' </summary>
    Private nombreImagen As String = String.Empty
    ''' <summary>
    ''' Full path of a logo picked with btnLogo that has not yet been copied; empty means there is
    ''' no new logo to copy on save.
    ''' </summary>
    Private NombreRuta As String = String.Empty
#End Region

#Region "//Formulario"
#Region "//Instrucciones Load"
    Private Sub frmSociedad_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' The form opens with the tab's controls passed to DesHabilitarControles, so work
            ' starts from the menu.
            DesHabilitarControles(Me.tabSociedad, True)
            CargarRif()
            ImagenPorDefecto()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Try
    End Sub
#End Region

#Region "//Cargar Rifs"
    'Cargamos la plantilla del tipo de RIF
    Private Sub CargarRif()
        Try
            ' Fills cmbRif from EnumRif; MostrarSociedad later looks up the same enumeration to
            ' select a value.
            CargarEnumeradoAlComboBox(New EnumRif, cmbRif)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "//Asociar Datos De La Sociedad"
    'Asociamos los datos al objeto sociedad
    Private Sub AsociarDatosSociedad()

        ' The entity holds the identifier as text, so a new record is sent with "0".
        _sociedad.IdSociedad = CStr(_IdSociedad)
        ' The RIF is stored as the prefix letter plus the digits, e.g. "V" and "12345678" give
        ' "V12345678"; MostrarSociedad splits it back the same way.
        _sociedad.Rif = Trim(cmbRif.Text) & Trim(txtRif.Text)
        _sociedad.Nombre = txtNombre.Text
        If chkActivo.Checked = True Then
            _sociedad.Estatus = EnumEstatus.Registro.Activo
        Else
            _sociedad.Estatus = EnumEstatus.Registro.Desactivo
        End If
        _sociedad.Direccion = txtDireccion.Text
        _sociedad.Correo = txtCorreo.Text
        _sociedad.Telefono = txtTelefono.Text
        _sociedad.TelefMovil = txtTelfMovil.Text
        _sociedad.PerContacto = txtPerContacto.Text
        _sociedad.NroSerial = txtNroSerial.Text
        ' Only the file name is stored; the folder is rebuilt from RutaLogo and _IdSociedad
        ' wherever the logo is read or written.
        _sociedad.Logo = nombreImagen

    End Sub
#End Region

#Region "//Mostrar Sociedad"
    Private Sub MostrarSociedad()
        Try

            ' The first character is read as the RIF prefix only when it is a letter; its
            ' upper-case form is the key into the EnumRif dictionary, e.g. "j123456789" selects
            ' the "J" entry.
            If _sociedad.Rif IsNot Nothing Then
                If Char.IsLetter(CChar(_sociedad.Rif.First.ToString.ToUpper)) Then

                    cmbRif.SelectedValue = ConvertirEnumeradoADiccionario(New EnumRif).Item(_sociedad.Rif.First.ToString.ToUpper)

                End If
            End If

            ' Drops the first character, leaving the digits for txtRif, e.g. "J123456789" becomes
            ' "123456789".
            txtRif.Text = _sociedad.Rif.Remove(0, 1)
            txtNombre.Text = _sociedad.Nombre
            chkActivo.Checked = IIf(_sociedad.Estatus = EnumEstatus.Registro.Activo, True, False)
            txtDireccion.Text = _sociedad.Direccion
            txtCorreo.Text = _sociedad.Correo
            txtTelefono.Text = _sociedad.Telefono
            txtTelfMovil.Text = _sociedad.TelefMovil
            txtPerContacto.Text = _sociedad.PerContacto
            txtNroSerial.Text = _sociedad.NroSerial
            ' Syncs the form's identifier with the loaded record so the logo path and a later save
            ' use it.
            _IdSociedad = CInt(_sociedad.IdSociedad)
            nombreImagen = _sociedad.Logo
            ' The shown company keeps its stored logo until one is chosen for it.
            NombreRuta = String.Empty

            If File.Exists(RutaLogo + "\" + _IdSociedad.ToString + "\" + nombreImagen.ToString) Then
                ' The current image is released before the stored logo replaces it.
                picImagen.Image.Dispose()
                picImagen.Image = Nothing
                picImagen.Image = Image.FromFile(RutaLogo + "\" + _IdSociedad.ToString + "\" + nombreImagen.ToString)
                SetImage(picImagen)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "// Guardar Imagen"
    Private Sub GuardarImagen()

        Try
            ' Nothing to copy unless btnLogo picked a file since the record was loaded or created.
            If String.IsNullOrEmpty(NombreRuta) Then
                Exit Sub
            End If

            ' An existing file with the same name is deleted first, because CopyFile does not
            ' overwrite by default and would throw.
            If Not File.Exists(RutaLogo + "\" + _IdSociedad.ToString + "\" + nombreImagen.ToString) Then
                My.Computer.FileSystem.CopyFile(NombreRuta, RutaLogo + "\" + _IdSociedad.ToString + "\" + nombreImagen.ToString)
            Else
                My.Computer.FileSystem.DeleteFile(RutaLogo + "\" + _IdSociedad.ToString + "\" + nombreImagen.ToString)
                My.Computer.FileSystem.CopyFile(NombreRuta, RutaLogo + "\" + _IdSociedad.ToString + "\" + nombreImagen.ToString)

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub
#End Region

#Region "//Buscar Sociedad"
    Private Sub BuscarSociedad()
        Try

            ' Opens the company catalog modally; the selected records come back through its
            ' Sociedades property.
            Dim buscar As New frmCatalagoPlus(EnumCatalago.Catalogo.Sociedad, 1, False, Nothing, Nothing, 0, Nothing)
            buscar.ShowDialog()

            If buscar.DialogResult = Windows.Forms.DialogResult.OK Then
                _sociedad = New Sociedad
                ' Only the first selected company is loaded.
                _sociedad = buscar.Sociedades.First
                ' The tab is cleared before MostrarSociedad fills it, so values from the previous
                ' record do not remain.
                LimpiarControles(Me.tabSociedad)
                MostrarSociedad()
                ' Puts the menu into its consult state, from which Modificar or Eliminar can
                ' follow.
                MenuMaestro1.ControlBotonesMenu(MenuMaestro.AccionMenu.Consultar)

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "//Cargar Imagen Por Defecto"
    Private Sub ImagenPorDefecto()
        ' Placeholder shown at load, after a save and after a cancel.
        Dim Archivo As String = "C:\Proyectos\OBVARIA_21_01_20\PresentacionGeneral\Presentacion\Imagenes\noimg.jpg"
        picImagen.Image = Image.FromFile(Archivo)
    End Sub
#End Region

#Region "Validar Correo"
    Private Function validar_email(ByVal Correo As String) As Boolean
        Dim patronEmail As String
        patronEmail = "^([\w-]+\.)*?[\w-]+@[\w-]+\.([\w-]+\.)*?[\w]+$"
        Return Regex.IsMatch(Correo, patronEmail)
    End Function
#End Region

#Region "//Eventos del Formulario"
#Region "//KeyDown"
    Private Sub frmSociedad_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Keys pressed on the form are passed to MenuMaestro1 so its shortcuts work from any
        ' field.
        MenuMaestro1.TeclaPresionada(e.KeyCode)
    End Sub
#End Region

#Region "//Closing"
    Private Sub frmSociedad_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Every close asks for confirmation, including the one from MenuSalir; answering No
        ' cancels the close.
        If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
            e.Cancel = True
        End If
    End Sub
#End Region
#End Region
#End Region

#Region "//Menú Maestro"

#Region "//Nuevo"
    Private Sub MenuMaestro1_MenuNuevo(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMaestro1.MenuNuevo
        Try
            LimpiarControles(tabSociedad)
            HabilitarControles(tabSociedad, True)
            ' A fresh record starts active with its edit state set to Nuevo; the checkbox is
            ' locked so a new company cannot be saved inactive.
            _sociedad = New Sociedad
            _sociedad.Estatus = EnumEstatus.Registro.Activo
            _sociedad.Edicion = EnumEstatus.Edicion.Nuevo
            cmbRif.Enabled = True
            cmbRif.Focus()
            txtRif.Enabled = True
            chkActivo.Checked = True
            chkActivo.Enabled = False
            ' The identifier and both logo fields are reset together so no path from the previous
            ' record is reused in GuardarImagen.
            _IdSociedad = 0
            nombreImagen = String.Empty
            NombreRuta = String.Empty
            MenuMaestro1.ControlBotonesMenu(MenuMaestro.AccionMenu.Nuevo)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "//Buscar"
    Private Sub MenuMaestro1_MenuBuscar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMaestro1.MenuBuscar
        Try
            BuscarSociedad()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "//Modificar"
    Private Sub MenuMaestro1_MenuModificar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMaestro1.MenuModificar
        HabilitarControles(tabSociedad, True)
        ' The RIF is locked while editing, so an existing company keeps its identifier; only the
        ' status checkbox opens up here.
        cmbRif.Enabled = False
        txtRif.Enabled = False
        chkActivo.Enabled = True
        txtNombre.Focus()
        MenuMaestro1.ControlBotonesMenu(MenuMaestro.AccionMenu.Modificar)
    End Sub
#End Region

#Region "//Guardar"

    Private Sub MenuMaestro1_MenuGuardar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMaestro1.MenuGuardar
        Try

            ' The first check that fails shows its message, focuses its field and stops the save;
            ' the order below is the order the user meets the errors.
            If cmbRif.SelectedValue = "0" Then
                MessageBox.Show("Existen datos o registros con información incompleta: Denominación del Rif", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                cmbRif.Focus()
                Exit Sub
            End If

            If _ctrlSociedad.Validarsociedad(txtRif, " Rif") = False Then
                MessageBox.Show("Existen datos o registros con información incompleta: Rif", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtRif.Focus()
                Exit Sub
            End If

            ' Prefix V or E needs exactly 8 digits, and J, P or G need at least 9 with no upper
            ' limit; any other prefix gets no length check.
            If cmbRif.Text = "V" Or cmbRif.Text = "E" Then
                If (Len(txtRif.Text) < 8) Then
                    MessageBox.Show("La longitud del Rif debe tener 8 dígitos como mínimo", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    txtRif.Focus()
                    Exit Sub
                ElseIf Len(txtRif.Text) > 8 Then
                    MessageBox.Show("La longitud del Rif no puede ser mayor a 8 dígitos", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    txtRif.Focus()
                    Exit Sub
                End If


            ElseIf (cmbRif.Text = "J" Or cmbRif.Text = "P" Or cmbRif.Text = "G") Then
                If (Len(txtRif.Text) < 9) Then
                    MessageBox.Show("La longitud del Rif debe tener 9 dígitos como mínimo", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    txtRif.Focus()
                    Exit Sub
                End If

            End If

            If _ctrlSociedad.Validarsociedad(txtNombre, " Nombre") = False Then
                MessageBox.Show("Existen datos o registros con información incompleta: Nombre", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtNombre.Focus()
                Exit Sub
            End If


            If _ctrlSociedad.Validarsociedad(txtDireccion, " Dirección") = False Then
                MessageBox.Show("Existen datos o registros con información incompleta: Dirección", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtDireccion.Focus()
                Exit Sub
            End If

            If _ctrlSociedad.Validarsociedad(txtCorreo, " Correo") = False Then
                MessageBox.Show("Existen datos o registros con información incompleta: Correo", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtCorreo.Focus()
                Exit Sub
            End If

            ' The pattern check runs only when the mail field is not blank after trimming.
            If Trim(txtCorreo.Text) <> "" Then
                If (validar_email(txtCorreo.Text) = False) Then
                    MessageBox.Show("Existen datos o registros con información incompleta: Correo Invalido", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtCorreo.Focus()
                    Exit Sub
                End If
            End If

            If _ctrlSociedad.Validarsociedad(txtTelefono, " Teléfono") = False Then
                MessageBox.Show("Existen datos o registros con información incompleta: Teléfono", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtTelefono.Focus()
                Exit Sub
            End If

            ' Both phone fields need at least 11 characters and have no maximum here.
            If Len(txtTelefono.Text) < 11 Then
                MessageBox.Show("La longitud del teléfono debe tener 11 dígitos como mínimo", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtTelefono.Focus()
                Exit Sub
            End If

            If _ctrlSociedad.Validarsociedad(txtTelfMovil, " Teléfono Móvil") = False Then
                MessageBox.Show("Existen datos o registros con información incompleta: Teléfono Móvil", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtTelfMovil.Focus()
                Exit Sub
            End If
            If Len(txtTelfMovil.Text) < 11 Then
                MessageBox.Show("La longitud del Teléfono Móvil debe tener 11 digitos como mínimo", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtTelfMovil.Focus()
                Exit Sub
            End If

            If _ctrlSociedad.Validarsociedad(txtPerContacto, " Persona Contacto") = False Then
                MessageBox.Show("Existen datos o registros con información incompleta: Persona Contacto", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtPerContacto.Focus()
                Exit Sub
            End If

            ' Controls are copied into _sociedad only after every check has passed.
            AsociarDatosSociedad()


            If _ctrlSociedad.Guardar(_sociedad) = True Then
                ' The logo is copied only after the record is saved, so a failed save leaves the
                ' logo folder unchanged.
                GuardarImagen()
                MenuMaestro1.ControlBotonesMenu(MenuMaestro.AccionMenu.Guardar)
                MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' After a successful save the form goes back to its idle state: empty fields,
                ' default image and disabled controls.
                cmbRif.SelectedValue = 0
                ImagenPorDefecto()
                LimpiarControles(tabSociedad)
                DesHabilitarControles(tabSociedad, True)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "//Eliminar"
    Private Sub MenuMaestro1_MenuEliminar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMaestro1.MenuEliminar
        Try

            ' Deletion is a status change: the record is rebuilt from the controls, marked
            ' Desactivo whatever the checkbox shows, and saved through the same Guardar call.
            AsociarDatosSociedad()
            _sociedad.Estatus = EnumEstatus.Registro.Desactivo
            If _ctrlSociedad.Guardar(_sociedad) = True Then
                LimpiarControles(Me.tabSociedad)
                cmbRif.SelectedValue = 0
                DesHabilitarControles(Me.tabSociedad, True)
                MenuMaestro1.ControlBotonesMenu(MenuMaestro.AccionMenu.Eliminar)

                MessageBox.Show("Información eliminada con exito", "Eliminar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "//Salir"
    Private Sub MenuMaestro1_MenuSalir(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMaestro1.MenuSalir
        Me.Close()
    End Sub
#End Region

#Region "//Cancelar"
    Private Sub MenuMaestro1_MenuCancelar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMaestro1.MenuCancelar
        Try
            ' _sociedad stays Nothing until MenuNuevo or a search assigns a new record.
            _sociedad = Nothing
            LimpiarControles(Me.tabSociedad)
            DesHabilitarControles(Me.tabSociedad, True)
            cmbRif.SelectedValue = 0
            ImagenPorDefecto()
            MenuMaestro1.ControlBotonesMenu(MenuMaestro.AccionMenu.Cancelar)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#End Region

#Region "//Botones"
#Region "//Logo"
    Private Sub btnLogo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLogo.Click
        Dim result As Windows.Forms.DialogResult
        Dim BuscarImagen As New OpenFileDialog

        ' Only .jpg files can be chosen; RestoreDirectory puts the working directory back after
        ' the dialog closes.
        BuscarImagen.InitialDirectory = "Escritorio"
        BuscarImagen.Filter = "Imagenes (*.jpg) | *.jpg"
        BuscarImagen.FileName = String.Empty
        BuscarImagen.RestoreDirectory = True
        result = BuscarImagen.ShowDialog

        If result = Windows.Forms.DialogResult.OK Then
            ' The full path is kept for the copy done in GuardarImagen, and the file name alone
            ' becomes the stored logo name.
            NombreRuta = BuscarImagen.FileName
            picImagen.Image = Image.FromFile(NombreRuta)
            ' Scaling replaces the loaded image with a resized copy and disposes the one read from
            ' the file.
            SetImage(picImagen)
            nombreImagen = BuscarImagen.SafeFileName


        End If
    End Sub
#End Region
#End Region

#Region "//Eventos Controles"

#Region "//Telefono Movil"
    Private Sub txtTelfMovil_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTelfMovil.KeyPress
        FormatoNumeroEntero(e)
        ' Enter (character 13) moves focus along the entry order: cmbRif, txtRif, txtNombre,
        ' txtDireccion, txtCorreo, txtTelefono, txtTelfMovil, txtPerContacto, txtNroSerial.
        If Asc(e.KeyChar) = 13 Then
            txtPerContacto.Focus()
        End If
    End Sub
#End Region

#Region "//Telefono Cunsulta"
    Private Sub txtTelefono_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTelefono.KeyPress
        FormatoNumeroEntero(e)
        If Asc(e.KeyChar) = 13 Then
            txtTelfMovil.Focus()
        End If
    End Sub
#End Region

#Region "//Nombre"
    Private Sub txtNombre_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNombre.KeyPress
        FormatoLetra(e)
        If Asc(e.KeyChar) = 13 Then
            txtDireccion.Focus()
        End If
    End Sub
#End Region

#Region "//PerContacto"
    Private Sub txtPerContacto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPerContacto.KeyPress
        FormatoLetra(e)
        If Asc(e.KeyChar) = 13 Then
            txtNroSerial.Focus()
        End If
    End Sub
#End Region

#Region "//Rif"
    Private Sub txtRif_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRif.KeyPress
        FormatoNumeroEntero(e)
        If Asc(e.KeyChar) = 13 Then
            txtNombre.Focus()
        End If
    End Sub
#End Region

#Region "//Direccion"
    Private Sub txtDireccion_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDireccion.KeyPress
        If Asc(e.KeyChar) = 13 Then
            txtCorreo.Focus()
        End If
    End Sub
#End Region

#Region "//Correo"
    Private Sub txtCorreo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCorreo.KeyPress

        If Asc(e.KeyChar) = 13 Then
            txtTelefono.Focus()
        End If
    End Sub
#End Region

#Region "//Combo Rif"
    Private Sub cmbRif_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbRif.KeyPress
        ' Every key is marked handled, so a prefix can only be picked from the list; Enter still
        ' moves focus to txtRif.
        e.Handled = True
        If Asc(e.KeyChar) = 13 Then
            txtRif.Focus()
        End If
    End Sub
#End Region
#End Region

#Region "//Funciones Imagen"

    ''' <summary>
    ''' Builds a resized copy of the box's current image using the fit computed by
    ''' GenerateImageDimensions, shows it centered, and then disposes the original.
    ''' </summary>
    Private Sub SetImage(ByVal pb As PictureBox)
        Dim Size As Size
        Dim ImageNew As Image
        Try
            Dim _image As Image = pb.Image
            ' Throws if the box has no image; the exception is caught below and its message is
            ' shown.
            Size = GenerateImageDimensions(_image.Width, _image.Height, pb.Width, pb.Height)
            ImageNew = New Bitmap(_image, Size.Width, Size.Height)
            ' The interpolation mode is set on a Graphics object for the original image, which is
            ' disposed straight away; the copy comes from the Bitmap constructor above.
            Dim graphic As Graphics = Graphics.FromImage(_image)
            graphic.InterpolationMode = InterpolationMode.HighQualityBicubic
            graphic.Dispose()
            pb.Image = Nothing
            pb.SizeMode = PictureBoxSizeMode.CenterImage
            pb.Image = ImageNew
            ' Disposing the source image releases the file that Image.FromFile kept open, which
            ' lets GuardarImagen delete or overwrite it later.
            _image.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the largest size with the same proportions that fits inside destW by destH.
    ''' </summary>
    Public Function GenerateImageDimensions(ByVal currW As Integer, ByVal currH As Integer, ByVal destW As Integer, ByVal destH As Integer) As Size
        Dim sngPercent As Double = 0

        ' Both branches pick the smaller of the width and height ratios, so the image fits the
        ' box. Example: a 400x200 image in the 145x133 box gives 145/400 = 0.3625 and a width
        ' of 145.
        Select Case If(currH > currW, "portrait", "landscape").ToLower
            ' A square image takes the landscape branch. Example: a 200x400 image in a 145x133 box
            ' gives ratios 0.725 and 0.3325, so 0.3325 is used, giving 66.5 by 133.
            Case "portrait"
                If (CDbl(destW) / CDbl(currW) < CDbl(destH) / CDbl(currH)) Then
                    sngPercent = CDbl(destW) / CDbl(currW)
                Else
                    sngPercent = CDbl(destH) / CDbl(currH)
                End If
            Case "landscape"
                If (CDbl(destW) / CDbl(currW) < CDbl(destH) / CDbl(currH)) Then
                    sngPercent = CDbl(destW) / CDbl(currW)
                Else
                    sngPercent = CDbl(destH) / CDbl(currH)
                End If
        End Select
        ' CInt rounds half to even, so the 66.5 from the portrait example becomes 66.
        Return New Size(CInt(currW * sngPercent), CInt(currH * sngPercent))
    End Function

#End Region

End Class
