''' <summary>
''' Runs the program through its own start (the entry point of Presentacion.exe) in this process,
''' which lives in the program's folder as the program does, and uses it as a user would: logs in
''' on frmLogin, then clicks on the main window, one at a time, each item named in the arguments
''' (its tab chosen first), reports the window it opens and closes it, and at the end closes the
''' main window. Every message box is answered Yes and reported; a notice (frmMensaje), which
''' closes itself a few seconds after it is activated, is closed.
''' Arguments: [--menu] [USUARIO=login] [CLAVE=clave] item...; --menu goes to the program; an item
''' written ?item is only reported, not clicked; ESPERA=n leaves the program running n seconds.
''' Output: SESION window user | PANTALLA window on-screen | ITEM name enabled available | ABIERTO name type |
''' VISIBLE name shown | NADA name | NOITEM name | MENSAJE caption: text | RECHAZO message | FALLO error | FIN.
''' </summary>
Module Conductor

    Private ReadOnly _acciones As New Queue(Of String)
    Private _usuario As String = "ADMIN"
    Private _clave As String = "admin123"
    Private _intentoLogin As Boolean
    Private _sesion As Boolean
    Private _cerrando As Boolean
    Private _ocupado As Boolean
    Private _esperarHasta As Date
    Private _pantallaHasta As Date

    <STAThread>
    Function Main(ByVal args As String()) As Integer
        Dim programa As New List(Of String)
        For Each a As String In args
            If a = "--menu" Then
                programa.Add(a)
            ElseIf a.StartsWith("USUARIO=") Then
                _usuario = a.Substring(8)
            ElseIf a.StartsWith("CLAVE=") Then
                _clave = a.Substring(6)
            Else
                _acciones.Enqueue(a)
            End If
        Next
        ' Two clocks: one only answers message boxes, so it still runs while a step waits on one.
        Dim respondedor As New Timer With {.Interval = 100}
        AddHandler respondedor.Tick, Sub() ResponderMensajes()
        respondedor.Start()
        Dim pasos As New Timer With {.Interval = 300}
        AddHandler pasos.Tick, AddressOf Paso
        pasos.Start()
        GetType(Presentacion.frmVentanaPrincipal2).Assembly.EntryPoint.Invoke(Nothing, New Object() {programa.ToArray()})
        Console.WriteLine("FIN")
        Return 0
    End Function

    Private Sub ResponderMensajes()
        For Each caja As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name.Contains("MessageBox")).ToList()
            ' Mono's message box paints its text, which it keeps in msgbox_text.
            Dim texto As Reflection.FieldInfo = caja.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            Console.WriteLine("MENSAJE " & caja.Text & ": " & If(texto Is Nothing, "", CStr(texto.GetValue(caja))))
            caja.DialogResult = DialogResult.Yes
        Next
        For Each aviso As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "frmMensaje" AndAlso f.Visible).ToList()
            aviso.Close()
        Next
        ' A login opened while a step waits on it (the one Sesión opens) is answered here.
        Try
            If _ocupado AndAlso Not _intentoLogin Then Entrar()
        Catch ex As Exception
            Console.WriteLine("FALLO " & ex.ToString().Replace(Environment.NewLine, " | "))
        End Try
    End Sub

    ''' <summary>
    ''' Logs in on the login that is open, if one is; a second try on the same login reports the
    ''' refusal and closes it.
    ''' </summary>
    Private Function Entrar() As Boolean
        Dim login As Form = Abierta("frmLogin")
        If login Is Nothing Then Return False
        If _intentoLogin Then
            Console.WriteLine("RECHAZO " & Control(Of Label)(login, "lblMensaje").Text)
            Control(Of Button)(login, "btnCerrar").PerformClick()
            Return True
        End If
        _intentoLogin = True
        _sesion = False
        Control(Of TextBox)(login, "txtLogin").Text = _usuario
        Control(Of TextBox)(login, "txtPassword").Text = _clave
        Control(Of Button)(login, "btnAceptar").PerformClick()
        Return True
    End Function

    Private Function Abierta(ByVal nombreTipo As String) As Form
        Return Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = nombreTipo AndAlso Not f.IsDisposed AndAlso f.Visible)
    End Function

    Private Function Control(Of T As Control)(ByVal forma As Control, ByVal nombre As String) As T
        Return CType(forma.Controls.Find(nombre, True).Single(), T)
    End Function

    Private Sub Paso(ByVal sender As Object, ByVal e As EventArgs)
        If _ocupado Then Return
        _ocupado = True
        Try
            If Entrar() Then Return
            Dim principal As Form = If(Abierta("frmVentanaPrincipal2"), Abierta("frmVentanaPrincipal"))
            If principal Is Nothing OrElse _cerrando Then Return
            If Not _sesion Then
                _sesion = True
                _intentoLogin = False
                _pantallaHasta = Date.Now.AddSeconds(5)
                Console.WriteLine("SESION " & principal.GetType().Name & " " & Item(principal, "lblNombreUsuario").Text)
            End If
            If _pantallaHasta <> Date.MinValue Then
                ' The window lies on the screen, frame aside, so each of its items can be reached;
                ' the window manager is given a few seconds to maximize it.
                Dim pantalla As Rectangle = Screen.FromControl(principal).Bounds
                pantalla.Inflate(16, 16)
                If Not pantalla.Contains(principal.Bounds) AndAlso Date.Now < _pantallaHasta Then Return
                Console.WriteLine("PANTALLA " & principal.GetType().Name & " " & pantalla.Contains(principal.Bounds))
                _pantallaHasta = Date.MinValue
            End If
            If Date.Now < _esperarHasta Then Return
            If _acciones.Count > 0 AndAlso _acciones.Peek().StartsWith("ESPERA=") Then
                _esperarHasta = Date.Now.AddSeconds(CInt(_acciones.Dequeue().Substring(7)))
            ElseIf _acciones.Count > 0 Then
                Pulsar(principal, _acciones.Dequeue())
            Else
                _cerrando = True
                For Each hija As Form In principal.MdiChildren
                    hija.Close()
                Next
                principal.Close()
            End If
        Catch ex As Exception
            Console.WriteLine("FALLO " & ex.ToString().Replace(Environment.NewLine, " | "))
        Finally
            _ocupado = False
        End Try
    End Sub

    ''' <summary>
    ''' The item of that name in any tool strip, menu or status strip of the window, drop-downs
    ''' included.
    ''' </summary>
    Private Function Item(ByVal principal As Form, ByVal nombre As String) As ToolStripItem
        For Each barra As ToolStrip In Barras(principal)
            Dim hallado As ToolStripItem = Item(barra.Items, nombre)
            If hallado IsNot Nothing Then Return hallado
        Next
        Return Nothing
    End Function

    Private Function Item(ByVal items As ToolStripItemCollection, ByVal nombre As String) As ToolStripItem
        For Each i As ToolStripItem In items
            If i.Name = nombre Then Return i
            If TypeOf i Is ToolStripDropDownItem Then
                Dim hallado As ToolStripItem = Item(CType(i, ToolStripDropDownItem).DropDownItems, nombre)
                If hallado IsNot Nothing Then Return hallado
            End If
        Next
        Return Nothing
    End Function

    Private Iterator Function Barras(ByVal padre As Control) As IEnumerable(Of ToolStrip)
        For Each c As Control In padre.Controls
            If TypeOf c Is ToolStrip Then Yield CType(c, ToolStrip)
            For Each b In Barras(c)
                Yield b
            Next
        Next
    End Function

    Private Sub Pulsar(ByVal principal As Form, ByVal nombre As String)
        ' "?name" only reports the item.
        Dim mirar As Boolean = nombre.StartsWith("?")
        nombre = nombre.TrimStart("?"c)
        Dim boton As ToolStripItem = Item(principal, nombre)
        If boton Is Nothing Then
            Console.WriteLine("NOITEM " & nombre)
            Return
        End If
        Console.WriteLine("ITEM " & nombre & " " & boton.Enabled & " " & boton.Available)
        If mirar Then Return
        Dim raiz As ToolStripItem = boton
        While raiz.OwnerItem IsNot Nothing
            raiz = raiz.OwnerItem
        End While
        Dim pagina As TabPage = TryCast(raiz.Owner.Parent, TabPage)
        If pagina IsNot Nothing Then CType(pagina.Parent, TabControl).SelectedTab = pagina
        Dim antes As Form() = principal.MdiChildren
        boton.PerformClick()
        Application.DoEvents()
        Dim nueva As Form = principal.MdiChildren.FirstOrDefault(Function(f) Not antes.Contains(f))
        If nueva Is Nothing Then
            Console.WriteLine("NADA " & nombre)
        Else
            Console.WriteLine("ABIERTO " & nombre & " " & nueva.GetType().FullName)
            ' Shown: the window's MDI area fills most of the window and the screen lies in it
            ' (a screen larger than the area scrolls in it).
            Dim area As MdiClient = principal.Controls.OfType(Of MdiClient)().Single()
            Console.WriteLine("VISIBLE " & nombre & " " & (nueva.Visible AndAlso area.Width * 2 > principal.ClientSize.Width AndAlso
                              area.Height * 2 > principal.ClientSize.Height AndAlso area.ClientRectangle.IntersectsWith(nueva.Bounds)))
            nueva.Close()
        End If
    End Sub

End Module
