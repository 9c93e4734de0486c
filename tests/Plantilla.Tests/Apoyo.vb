<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the form tests share: showing a dialog as its callers do while a test drives it, reaching
''' a form's controls by name, and making users through 010 as frmUsuario does.
''' </summary>
Friend Module Apoyo

    ''' <summary>
    ''' Shows the form modally, as the program does, and runs accion once it is on screen. A failure
    ''' inside accion closes the dialog and is thrown again here.
    ''' </summary>
    Public Function MostrarDialogo(ByVal forma As Form, ByVal accion As Action) As DialogResult
        Dim fallo As Exception = Nothing
        Dim mensajes As New List(Of String)
        AddHandler forma.Shown,
            Sub()
                Try
                    Application.DoEvents()
                    mensajes.AddRange(Responder(DialogResult.OK, accion))
                    If mensajes.Count > 0 Then Throw New Exception("Mensajes: " & String.Join(" | ", mensajes))
                Catch ex As Exception
                    fallo = ex
                End Try
                If fallo IsNot Nothing AndAlso Not forma.IsDisposed Then forma.DialogResult = DialogResult.Abort
            End Sub
        Dim resultado As DialogResult = forma.ShowDialog()
        If fallo IsNot Nothing Then Throw New Exception("Fallo dentro del dialogo", fallo)
        Return resultado
    End Function

    ''' <summary>
    ''' Runs accion while every message box it opens is answered with respuesta; returns the text
    ''' of each box, caption first.
    ''' </summary>
    Public Function Responder(ByVal respuesta As DialogResult, ByVal accion As Action) As List(Of String)
        Dim mensajes As New List(Of String)
        Using reloj As New Timer With {.Interval = 50}
            AddHandler reloj.Tick,
                Sub()
                    For Each caja As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name.Contains("MessageBox")).ToList()
                        mensajes.Add(caja.Text & ": " & String.Join(" ", caja.Controls.Cast(Of Control)().Select(Function(c) c.Text)))
                        caja.DialogResult = respuesta
                    Next
                End Sub
            reloj.Start()
            accion()
        End Using
        Return mensajes
    End Function

    ''' <summary>
    ''' The control of the form with that name, found as the designer named it.
    ''' </summary>
    Public Function Control(Of T As Control)(ByVal forma As Control, ByVal nombre As String) As T
        Return CType(forma.Controls.Find(nombre, True).Single(), T)
    End Function

    ''' <summary>
    ''' Presses a key on a control, as the keyboard does.
    ''' </summary>
    Public Sub Tecla(ByVal destino As Control, ByVal tecla As Keys)
        destino.GetType().GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic) _
            .Invoke(destino, New Object() {New KeyEventArgs(tecla)})
    End Sub

    ''' <summary>
    ''' Types a character on a control, as the keyboard does.
    ''' </summary>
    Public Sub Caracter(ByVal destino As Control, ByVal caracter As Char)
        destino.GetType().GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic) _
            .Invoke(destino, New Object() {New KeyPressEventArgs(caracter)})
    End Sub

    ''' <summary>
    ''' Creates an active user as frmUsuario does (password through Encriptacion) and returns it
    ''' with its code.
    ''' </summary>
    Public Function CrearUsuario(ByVal nombre As String, ByVal clave As String) As Usuario
        Dim ctrl As New CtrlUsuario
        Dim sufijo As String = Guid.NewGuid().ToString("N").Substring(0, 10).ToUpper
        ctrl.UsuarioActivo = New Usuario With {.Login = "U" & sufijo, .Nombre = nombre & " " & sufijo,
            .Password = New Encriptacion().Encrypt(clave), .Status = EnumEstatus.Registro.Activo, .CedulaRif = sufijo, .Email = ""}
        Assert.True(ctrl.Actualizar())
        ctrl.UsuarioActivo.Codigo = ctrl.ObtenerIdUsuarioPorLogin(ctrl.UsuarioActivo.Login)
        Assert.NotEqual(0, ctrl.UsuarioActivo.Codigo)
        Return ctrl.UsuarioActivo
    End Function

    ''' <summary>
    ''' Logs the first user in, as frmLogin leaves EntidadNegocio.CMS.Configuracion.Usuario.
    ''' </summary>
    Public Sub IniciarSesion()
        Dim autenticacion As New CtrlAutenticacion
        Assert.True(autenticacion.Autenticar("admin", "admin123"))
        EntidadNegocio.CMS.Configuracion.Usuario = autenticacion.UsuarioAutenticado
    End Sub

End Module
