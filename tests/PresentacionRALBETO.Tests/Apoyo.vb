Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the form tests share: showing a form as a dialog while the test drives it, answering the
''' message boxes and the dialogs the form opens on its own, reaching controls by the designer's
''' names, typing and editing grid cells as the keyboard does, and the session and rows a test starts
''' from, made through the program's own controllers.
''' </summary>
Friend Module Apoyo

    ''' <summary>
    ''' Shows the form modally and runs accion once it is on screen. A failure inside accion closes
    ''' the dialog and is thrown again here.
    ''' </summary>
    Public Function MostrarDialogo(ByVal forma As Form, ByVal accion As Action) As DialogResult
        Dim fallo As Exception = Nothing
        ' The action is posted from Shown, so it runs inside the dialog's own message loop, as a
        ' user's clicks do.
        AddHandler forma.Shown,
            Sub()
                forma.BeginInvoke(New MethodInvoker(
                    Sub()
                        Try
                            accion()
                        Catch ex As Exception
                            fallo = ex
                        End Try
                        If fallo IsNot Nothing AndAlso Not forma.IsDisposed Then forma.DialogResult = DialogResult.Abort
                    End Sub))
            End Sub
        Dim resultado As DialogResult = forma.ShowDialog()
        If fallo IsNot Nothing Then Throw New Exception("Fallo dentro del dialogo", fallo)
        Return resultado
    End Function

    ''' <summary>
    ''' Shows the form, runs accion and closes the form as its Salir does (a Ventanas answers the
    ''' closing question).
    ''' </summary>
    Public Sub Usar(ByVal forma As Form, ByVal accion As Action)
        MostrarDialogo(forma, Sub()
                                  accion()
                                  If Not forma.IsDisposed AndAlso forma.Visible Then forma.Close()
                              End Sub)
    End Sub

    ''' <summary>
    ''' The control of the form with that name, as the designer named it.
    ''' </summary>
    Public Function Control(Of T As Control)(ByVal forma As Control, ByVal nombre As String) As T
        Return CType(forma.Controls.Find(nombre, True).Single(), T)
    End Function

    Private Sub Invocar(ByVal destino As Object, ByVal metodo As String, ByVal argumento As Object)
        destino.GetType().GetMethod(metodo, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing,
                                    New Type() {argumento.GetType()}, Nothing).Invoke(destino, New Object() {argumento})
    End Sub

    ''' <summary>
    ''' Presses a key on a control, as the keyboard does.
    ''' </summary>
    Public Sub Tecla(ByVal destino As Control, ByVal tecla As Keys)
        Invocar(destino, "OnKeyDown", New KeyEventArgs(tecla))
    End Sub

    ''' <summary>
    ''' Types the text into the box key by key: each key goes through the box's KeyPress handlers,
    ''' which may change or refuse it, and what they let through is added to the text.
    ''' </summary>
    Public Sub Escribir(ByVal caja As TextBox, ByVal texto As String)
        For Each c As Char In texto
            Dim e As New KeyPressEventArgs(c)
            Invocar(caja, "OnKeyPress", e)
            If Not e.Handled Then caja.Text &= e.KeyChar
        Next
    End Sub

    ''' <summary>
    ''' Edits a grid cell as the user does: the cell becomes current, takes the value and ends its
    ''' edit, so the grid's CellEndEdit handlers run.
    ''' </summary>
    Public Sub Editar(ByVal grid As DataGridView, ByVal fila As Integer, ByVal columna As String, ByVal valor As Object)
        Dim celda As DataGridViewCell = grid.Rows(fila).Cells(columna)
        grid.CurrentCell = celda
        celda.Value = valor
        Invocar(grid, "OnCellEndEdit", New DataGridViewCellEventArgs(celda.ColumnIndex, fila))
    End Sub

    ''' <summary>
    ''' A short text that no other row has.
    ''' </summary>
    Public Function Unico() As String
        Return Guid.NewGuid().ToString("N").Substring(0, 10).ToUpper
    End Function

    ''' <summary>
    ''' The first user logged in as frmLogin leaves the session: the user in
    ''' EntidadNegocio.CMS.Configuracion and its permissions loaded.
    ''' </summary>
    Public Sub IniciarSesion()
        Dim autenticacion As New CtrlAutenticacion
        Assert.True(autenticacion.Autenticar("ADMIN", "admin123"))
        EntidadNegocio.CMS.Configuracion.Usuario = autenticacion.UsuarioAutenticado
        ObjetosControlados.BorrarObjetoControlado()
        Call New CtrlAcceso().CargarPermisos(autenticacion.UsuarioAutenticado.Codigo)
    End Sub

    ''' <summary>
    ''' Creates a user as frmUsuario stores one (password through Encriptacion) and returns it with
    ''' its code.
    ''' </summary>
    Public Function CrearUsuario(ByVal clave As String, Optional ByVal estatus As EnumEstatus.Registro = EnumEstatus.Registro.Activo) As Usuario
        Dim ctrl As New CtrlUsuario
        Dim sufijo As String = Unico()
        ctrl.UsuarioActivo = New Usuario With {.Login = "U" & sufijo, .Nombre = "PRUEBA " & sufijo,
            .Password = New Encriptacion().Encrypt(clave), .Status = estatus, .CedulaRif = sufijo, .Email = "", .Pregunta = "", .Respuesta = ""}
        Assert.True(ctrl.Actualizar())
        ctrl.UsuarioActivo.Codigo = ctrl.ObtenerIdUsuarioPorLogin(ctrl.UsuarioActivo.Login)
        Assert.NotEqual(0, ctrl.UsuarioActivo.Codigo)
        Return ctrl.UsuarioActivo
    End Function

    ''' <summary>
    ''' The roles the user holds, as frmRolUsuario reads them.
    ''' </summary>
    Public Function RolesDe(ByVal idUsuario As Integer) As List(Of String)
        Return New ctrlRolUsuario().ObtenerRoles(idUsuario).Where(Function(r) r.Acceso).Select(Function(r) r.NomGrupo).ToList()
    End Function

End Module

''' <summary>
''' While it lives, answers every message box with Respuesta (keeping its text) and runs the
''' action given for a kind of dialog when one of that kind opens. Checked on the UI thread by a
''' timer, so it also reaches dialogs opened inside other dialogs.
''' </summary>
Friend Class Ventanas
    Implements IDisposable

    Private ReadOnly _reloj As New Timer With {.Interval = 50}
    Private ReadOnly _acciones As New Dictionary(Of Type, Action(Of Form))
    Private ReadOnly _atendidas As New HashSet(Of Form)
    Private ReadOnly _fallos As New List(Of Exception)
    Public ReadOnly Mensajes As New List(Of String)
    Public Property Respuesta As DialogResult = DialogResult.Yes

    Public Sub New()
        AddHandler _reloj.Tick, AddressOf Revisar
        _reloj.Start()
    End Sub

    ''' <summary>
    ''' Runs accion on the next dialog of type T that opens.
    ''' </summary>
    Public Sub Al(Of T As Form)(ByVal accion As Action(Of T))
        _acciones(GetType(T)) = Sub(f) accion(CType(f, T))
    End Sub

    ''' <summary>
    ''' Picks the file in the next file dialog that opens, as the user types its name and presses
    ''' Abrir (Mono draws the dialog as a form of its own).
    ''' </summary>
    Public Sub Archivo(ByVal ruta As String)
        _acciones(GetType(CommonDialog).GetNestedType("DialogForm", BindingFlags.NonPublic)) =
            Sub(f)
                Dim dialogo As Object = f.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)
                Dim campo = Function(nombre As String) GetType(FileDialog).GetField(nombre, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialogo)
                CType(campo("fileNameComboBox"), ComboBox).Text = ruta
                CType(campo("openSaveButton"), Button).PerformClick()
            End Sub
    End Sub

    ''' <summary>
    ''' The text of a message box: its caption and every text field it holds.
    ''' </summary>
    Private Shared Function TextoDe(ByVal caja As Form) As String
        Dim textos As New List(Of String) From {caja.Text}
        For Each campo As FieldInfo In caja.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
            If campo.FieldType Is GetType(String) AndAlso campo.GetValue(caja) IsNot Nothing Then textos.Add(CStr(campo.GetValue(caja)))
        Next
        Return String.Join(" | ", textos)
    End Function

    Private Sub Revisar(ByVal sender As Object, ByVal e As EventArgs)
        For Each ventana As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not ventana.Visible OrElse _atendidas.Contains(ventana) Then Continue For
            If ventana.GetType().Name.Contains("MessageBox") Then
                _atendidas.Add(ventana)
                Mensajes.Add(TextoDe(ventana))
                ventana.DialogResult = Respuesta
            ElseIf _acciones.ContainsKey(ventana.GetType()) AndAlso ventana Is Form.ActiveForm Then
                ' Only once it is the active window: until then Mono drops a Close given to it while
                ' the modal form that opened it is still the active one.
                _atendidas.Add(ventana)
                Dim accion As Action(Of Form) = _acciones(ventana.GetType())
                _acciones.Remove(ventana.GetType())
                ' Posted, so this tick ends first and the boxes the action opens are answered too.
                Dim abierta As Form = ventana
                abierta.BeginInvoke(New MethodInvoker(
                    Sub()
                        Try
                            accion(abierta)
                        Catch ex As Exception
                            _fallos.Add(ex)
                            If Not abierta.IsDisposed Then abierta.DialogResult = DialogResult.Abort
                        End Try
                    End Sub))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Whether a message box containing the text was shown.
    ''' </summary>
    Public Function Mostro(ByVal texto As String) As Boolean
        Return Mensajes.Any(Function(m) m.Contains(texto))
    End Function

    ''' <summary>
    ''' Throws what failed inside a dialog action, and fails when an action was never run.
    ''' </summary>
    Public Sub Verificar()
        If _fallos.Count > 0 Then Throw New Exception("Fallo dentro de un dialogo", _fallos(0))
        Assert.True(_acciones.Count = 0, "Dialogo no abierto: " & String.Join(", ", _acciones.Keys.Select(Function(t) t.Name)))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _reloj.Stop()
        _reloj.Dispose()
    End Sub

End Class
