' Windows form that loads a backup entity from CtrlRespaldo, shows its server, database, path,
' name and user, and builds the SQL Server statements for a full database backup. It also builds
' an xp_cmdshell echo line that appends a description to Respaldos.txt on the server share. Every
' method reads and rewrites the shared _respaldo field. On save, MostrarDatoServidor, ValidarDatos
' and AsignarDatoServidor must run in that order, each building on the previous one's result.
' After the controller reports success, the form raises EjecutarRespaldo and a timer animates the
' progress bar until the form closes.
Imports LogicaNegocio.CMS
Imports EntidadNegocio.CMS
Public Class frmRespaldoBD

#Region "Variables"
    Dim _ctrlRespaldo As New CtrlRespaldo
    Dim _respaldo As New EntidadNegocio.CMS.Respaldo
    Dim _lstRespaldo As New List(Of EntidadNegocio.CMS.Respaldo)
#End Region

#Region "Delegados"
    ''' <summary>
    ''' Raised only after CtrlRespaldo.EjecutarRespaldo returns True, carrying the fully built
    ''' entity.
    ''' </summary>
    Public Event EjecutarRespaldo(ByVal _respaldo As EntidadNegocio.CMS.Respaldo)
#End Region

#Region "Metodos"

    ''' <summary>
    ''' Replaces _respaldo with a new item from the controller, so any values set on the previous
    ''' instance are dropped.
    ''' </summary>
    Private Sub CargarDatoServidor()
        Try
            'Obtiene un servidor para poder cargar los datos de la conexion
            _respaldo = _ctrlRespaldo.ObtenerItem

        Catch ex As Exception
            ' On failure the error is shown and passed on to the caller.
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Carets are doubled first so that the carets added for &amp;, |, &lt; and &gt; are not
    ''' doubled again; for example "a^&amp;b" becomes "a^^^&amp;b".
    ''' </summary>
    Private Function EscaparEcho(ByVal texto As String) As String
        'Escapa los caracteres especiales del comando echo dentro de una cadena SQL
        Return texto.Replace("^", "^^").Replace("&", "^&").Replace("|", "^|").Replace("<", "^<").Replace(">", "^>").Replace("'", "''")
    End Function
    Private Sub ValidarDatos()
        Try

            ' Removes ".bak" from the typed name so that appending it again below cannot double
            ' it; "Respaldo1.bak" becomes "Respaldo1".
            txtNombreBackup.Text = txtNombreBackup.Text.Replace(".bak", "")

            ' Only a stored path longer than 12 characters is replaced by the server share;
            ' shorter paths are kept as they are.
            If _respaldo.DireccionRespaldo.Length > 12 Then
                'Asigna la carpeta compartida del servidor como directorio de respaldo
                _respaldo.DireccionRespaldo = "\\" & Configuracion.NombreServidor & "\OBVARIA-BACKUP\"
                txtDirPathBackup.Text = _respaldo.DireccionRespaldo
            End If


            ' The folder text must end in a backslash, because the name is appended directly; for
            ' example "\\SRV\OBVARIA-BACKUP\" plus "Respaldo 1" gives
            ' "\\SRV\OBVARIA-BACKUP\Respaldo 1.bak".
            _respaldo.DireccionRespaldo = txtDirPathBackup.Text & txtNombreBackup.Text & ".bak"
            txtDirPathBackup.Text = _respaldo.DireccionRespaldo

            _respaldo.NombreRespaldo = txtNombreBackup.Text
            ' This description leaves out the user; in the save flow AsignarDatoServidor rewrites
            ' it with the user included.
            txtDescripcionBackup.Text = "RESPALDO REALIZADO EL " & _respaldo.FechaRespaldo & " CON EL NOMBRE DE: " & _respaldo.NombreRespaldo & " EN LA ESTACION: " & _respaldo.NombreEstacion

            _respaldo.CrearFichero = _
                "MASTER..XP_CMDSHELL 'echo " & EscaparEcho(txtDescripcionBackup.Text) & " >> \\" & Configuracion.NombreServidor & "\OBVARIA-BACKUP\Respaldos.txt'"

        Catch ex As Exception
            ' Errors are shown but not rethrown, so callers go on with whatever values were
            ' already set.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    Private Sub InicializarDatoServidor()
        Try
            CargarDatoServidor()
            Dim vhora As String = Nothing
            cmbServidor.Text = _respaldo.NombreServidor
            cbmBaseDatos.Text = _respaldo.NombreBD
            txtDirPathBackup.Text = _respaldo.DireccionRespaldo
            txtNombreBackup.Text = _respaldo.NombreRespaldo
            ' The picker shows only the date part of the stored timestamp.
            dtmFechaRespaldo.Value = _respaldo.FechaRespaldo.Date
            txtNombreUsuario.Text = _respaldo.NombreUsuario
            txtDescripcionBackup.Text = "RESPALDO REALIZADO EL " & _respaldo.FechaRespaldo & " CON EL NOMBRE DE: " & txtNombreBackup.Text & " EN LA ESTACION: " & _respaldo.NombreEstacion & " CON EL USUARIO: " & _respaldo.NombreUsuario
            'Método creación automática del nombre para el archivo de respaldos
            vhora = Replace(Now, "/", "")
            vhora = Replace(vhora, ":", "")
            vhora = Replace(vhora, " a.m.", "")
            vhora = Replace(vhora, " p.m.", "")
            txtNombreBackup.Text = "Respaldo " & vhora
            ' Applies the path rules and turns the folder into the full file path, using the
            ' generated name.
            ValidarDatos()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Reloads the entity but keeps the name the user typed by copying it into the entity. Errors
    ''' are rethrown to the save handler.
    ''' </summary>
    Private Sub MostrarDatoServidor()
        Try
            CargarDatoServidor()

            cmbServidor.Text = _respaldo.NombreServidor
            cbmBaseDatos.Text = _respaldo.NombreBD
            txtDirPathBackup.Text = _respaldo.DireccionRespaldo
            _respaldo.NombreRespaldo = txtNombreBackup.Text
            dtmFechaRespaldo.Value = _respaldo.FechaRespaldo.Date
            txtNombreUsuario.Text = _respaldo.NombreUsuario
            txtDescripcionBackup.Text = "RESPALDO REALIZADO EL " & _respaldo.FechaRespaldo & " CON EL NOMBRE DE: " & txtNombreBackup.Text & " EN LA ESTACION: " & _respaldo.NombreEstacion & " CON EL USUARIO: " & _respaldo.NombreUsuario
        Catch ex As Exception
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' Copies the controls into the entity and builds the final statements from them.
    ''' </summary>
    Private Sub AsignarDatoServidor()
        Try
            _respaldo.NombreServidor = cmbServidor.Text
            _respaldo.NombreBD = cbmBaseDatos.Text
            _respaldo.NombreRespaldo = txtNombreBackup.Text
            ' Wraps the path as an N'...' Unicode literal with single quotes doubled, so it can be
            ' placed directly after TO DISK.
            _respaldo.DireccionRespaldo = "N'" & txtDirPathBackup.Text.Replace("'", "''") & "'"
            _respaldo.FechaRespaldo = _respaldo.FechaRespaldo
            _respaldo.NombreUsuario = txtNombreUsuario.Text
            txtDescripcionBackup.Text = "RESPALDO REALIZADO EL " & _respaldo.FechaRespaldo & " CON EL NOMBRE DE: " & txtNombreBackup.Text & " EN LA ESTACION: " & _respaldo.NombreEstacion & " CON EL USUARIO: " & _respaldo.NombreUsuario
            ' The database name is bracket-quoted with "]" doubled. NOINIT appends to the existing
            ' file, and STATS = 10 reports progress in 10 percent steps.
            _respaldo.RespaldoCompleto = "BACKUP DATABASE [" & _respaldo.NombreBD.Replace("]", "]]") & "] TO DISK = " & _respaldo.DireccionRespaldo & _
                             " WITH NOFORMAT, NOINIT, NAME = N'" & _respaldo.NombreBD.Replace("'", "''") & "-Full Database Backup', SKIP, NOREWIND, NOUNLOAD, STATS = 10"
            ' Rebuilt here so that the logged description includes the user.
            _respaldo.CrearFichero = "MASTER..XP_CMDSHELL 'echo " & EscaparEcho(txtDescripcionBackup.Text) & " >> \\" & Configuracion.NombreServidor & "\OBVARIA-BACKUP\Respaldos.txt'"

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
#End Region

#Region "Eventos"

    Private Sub frmRespaldoBD_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Passes every key press on the form to the menu control.
        MenuGuardarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

    Private Sub frmRespaldoBD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            InicializarDatoServidor()

            ' The progress bar stays hidden until a backup starts successfully.
            pbarRespaldando.Visible = False
            txtDescripcionBackup.Enabled = False

            Me.HelpTopicID = 78

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub btnExaminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExaminar.Click
        Try
            Dim folder As New System.Windows.Forms.FolderBrowserDialog()
            folder.RootFolder = Environment.SpecialFolder.MyComputer

            If folder.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Adds the trailing backslash that the name concatenation in ValidarDatos relies
                ' on.
                txtDirPathBackup.Text = folder.SelectedPath & "\"
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuGuardarCancelar1_MenuGuardar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuGuardarCancelar1.MenuGuardar
        Try
            If MessageBox.Show("Desea Ejecutar el Respaldo", "Respaldar", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' The order matters: reload the entity, fix the path and name, then build the SQL
                ' from the controls.
                MostrarDatoServidor()
                ValidarDatos()
                AsignarDatoServidor()

                If _ctrlRespaldo.EjecutarRespaldo(_respaldo) Then

                    ' The bar is driven only by timer ticks, not by reports from the backup
                    ' itself.
                    tmrRespaldar.Enabled = True
                    pbarRespaldando.Enabled = True
                    pbarRespaldando.Visible = True
                    pbarRespaldando.Value = 0

                    RaiseEvent EjecutarRespaldo(_respaldo)

                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    Private Sub MenuGuardarCancelar1_MenuSalir(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuGuardarCancelar1.MenuSalir
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each tick adds 1 until Maximum. The next tick stops the timer, shows the message and closes
    ''' the form, so a bar starting at 0 with Maximum 100 closes on tick 101.
    ''' </summary>
    Private Sub tmrRespaldar_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrRespaldar.Tick
        With pbarRespaldando      'Barra de progreso
            'valor actual de la barra es menor que el max?
            If .Value < .Maximum Then
                .Value += 1      'Sumale 1 al actual
            Else
                'La barra ha llegado a su valor máximo.
                tmrRespaldar.Enabled = False
                .Maximum = .Value
            End If 'Si el temporizador se detuvo, entonces ya termina el proceso.

            If tmrRespaldar.Enabled = False Then
                pbarRespaldando.Visible = False
                MessageBox.Show("Backup creado satisfactoriamnete.", "Copia de seguridad", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            End If
        End With
    End Sub
#End Region

End Class
