Imports System.Data.SqlClient
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading
Imports Dato.Conexion

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests of the company and configuration screens share: showing a screen modally while
''' a test drives it, answering its message boxes, pressing its keys, typing in its grids, and
''' reading rows back from the program's database.
''' </summary>
Friend Module Apoyo

    Private ReadOnly _alAbrirse As New List(Of KeyValuePair(Of Type, Action(Of Form)))

    ''' <summary>
    ''' Shows the form modally and runs accion once it is on screen, answering Yes to every message
    ''' box opened meanwhile; then closes the form, unless it closes itself. Returns each box as
    ''' "caption: text", in order. A failure inside accion is thrown again here.
    ''' </summary>
    Public Function MostrarDialogo(ByVal forma As Form, ByVal accion As Action, Optional ByVal seCierraSola As Boolean = False) As List(Of String)
        Dim mensajes As New List(Of String)
        Dim respondidas As New HashSet(Of Form)
        Dim fallo As Exception = Nothing
        Dim limite As Date = Now.AddSeconds(120)
        Using reloj As New System.Windows.Forms.Timer With {.Interval = 50}
            AddHandler reloj.Tick,
                Sub()
                    For Each caja As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name.Contains("MessageBox") AndAlso f.Visible).ToList()
                        If respondidas.Add(caja) Then
                            mensajes.Add(TextoDe(caja))
                            caja.DialogResult = DialogResult.Yes
                        End If
                    Next
                    For Each pendiente In _alAbrirse.ToList()
                        Dim abierta As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) pendiente.Key.IsInstanceOfType(f) AndAlso f.Visible)
                        If abierta IsNot Nothing Then
                            _alAbrirse.Remove(pendiente)
                            Try
                                pendiente.Value.Invoke(abierta)
                            Catch ex As Exception
                                fallo = ex
                                abierta.Close()
                            End Try
                        End If
                    Next
                    If Now > limite AndAlso forma.Visible Then
                        fallo = New TimeoutException("La ventana no se cerró")
                        forma.Close()
                    End If
                End Sub
            AddHandler forma.Shown,
                Sub()
                    Try
                        Application.DoEvents()
                        accion()
                    Catch ex As Exception
                        fallo = ex
                    End Try
                    If Not seCierraSola OrElse fallo IsNot Nothing Then forma.Close()
                End Sub
            reloj.Start()
            forma.ShowDialog()
        End Using
        _alAbrirse.Clear()
        If fallo IsNot Nothing Then Throw New Exception("Fallo dentro del dialogo: " & String.Join(" | ", mensajes), fallo)
        Return mensajes
    End Function

    ''' <summary>
    ''' Runs accion on the next form of type T that opens while a dialog is shown by MostrarDialogo,
    ''' as a user working in a window that the screen opens.
    ''' </summary>
    Public Sub AlAbrirse(Of T As Form)(ByVal accion As Action(Of T))
        _alAbrirse.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) accion(CType(f, T))))
    End Sub

    ''' <summary>
    ''' Picks the file in the next file dialog that opens while a dialog is shown by MostrarDialogo,
    ''' as the user types its name and presses Abrir (Mono draws the dialog as a form of its own).
    ''' </summary>
    Public Sub ElegirArchivo(ByVal ruta As String)
        _alAbrirse.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(CommonDialog).GetNestedType("DialogForm", BindingFlags.NonPublic),
            Sub(f)
                Dim dialogo As Object = f.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)
                Dim campo = Function(nombre As String) GetType(FileDialog).GetField(nombre, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialogo)
                CType(campo("fileNameComboBox"), ComboBox).Text = ruta
                CType(campo("openSaveButton"), Button).PerformClick()
            End Sub))
    End Sub

    ''' <summary>
    ''' A message box as "caption: text"; Mono draws the text itself and keeps it in a field.
    ''' </summary>
    Private Function TextoDe(ByVal caja As Form) As String
        Dim campo As FieldInfo = caja.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        Return caja.Text & ": " & If(campo Is Nothing, "", CStr(campo.GetValue(caja)))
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
    ''' Types valor into a cell of the grid as a user does: the cell becomes current, is edited and
    ''' the edit is committed, which raises CellEndEdit. In a combo cell the item of that value is
    ''' picked in the editing combo.
    ''' </summary>
    Public Sub Escribir(ByVal grid As DataGridView, ByVal fila As Integer, ByVal columna As String, ByVal valor As Object)
        grid.CurrentCell = grid.Rows(fila).Cells(columna)
        Assert.True(grid.BeginEdit(True), "No se pudo editar la celda " & columna)
        Dim combo As ComboBox = TryCast(grid.EditingControl, ComboBox)
        If combo Is Nothing Then
            grid.EditingControl.Text = CStr(valor)
        ElseIf combo.DataSource Is Nothing Then
            combo.SelectedItem = valor
        Else
            combo.SelectedValue = valor
        End If
        grid.NotifyCurrentCellDirty(True)
        Assert.True(grid.EndEdit(), "No se aceptó el valor de " & columna)
    End Sub

    ''' <summary>
    ''' The first row of a query on the program's database, column by column; Nothing when there
    ''' is none.
    ''' </summary>
    Public Function Fila(ByVal sql As String, ParamArray parametros() As Object) As Dictionary(Of String, Object)
        Using conexion As New SqlConnection(New AccesoDatos().CadenaConexion)
            conexion.Open()
            Using comando As New SqlCommand(sql, conexion)
                For i As Integer = 0 To parametros.Length - 1
                    comando.Parameters.AddWithValue("@p" & i, parametros(i))
                Next
                Using lector As SqlDataReader = comando.ExecuteReader()
                    If Not lector.Read() Then Return Nothing
                    Dim valores As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                    For c As Integer = 0 To lector.FieldCount - 1
                        valores(lector.GetName(c)) = lector.GetValue(c)
                    Next
                    Return valores
                End Using
            End Using
        End Using
    End Function

    ''' <summary>
    ''' The numbers the tests draw their ids from; one generator, so ids drawn together differ.
    ''' </summary>
    Public ReadOnly Azar As New Random()

    ''' <summary>
    ''' A text no other run has used, for the codes and names a test saves.
    ''' </summary>
    Public Function Unico(Optional ByVal largo As Integer = 8) As String
        Return Guid.NewGuid().ToString("N").Substring(0, largo).ToUpper
    End Function

End Module

''' <summary>
''' The central server of the restore on this machine: answers the POSTs to
''' /Service.svc/Restore/&lt;Metodo&gt; with the answers queued for that method, in order (the last
''' one is kept), and keeps the bodies it received.
''' </summary>
Friend Class ServidorCentral
    Implements IDisposable

    Private ReadOnly _escucha As New HttpListener
    Private ReadOnly _respuestas As New Dictionary(Of String, Queue(Of KeyValuePair(Of Integer, String)))
    Public ReadOnly Recibidos As New List(Of KeyValuePair(Of String, String))
    Public ReadOnly Url As String

    Public Sub New()
        Dim libre As New Sockets.TcpListener(IPAddress.Loopback, 0)
        libre.Start()
        Dim puerto As Integer = CType(libre.LocalEndpoint, IPEndPoint).Port
        libre.Stop()
        Url = "http://127.0.0.1:" & puerto
        _escucha.Prefixes.Add(Url & "/")
        _escucha.Start()
        Dim hilo As New Thread(AddressOf Atender)
        hilo.IsBackground = True
        hilo.Start()
    End Sub

    Public Sub Responder(ByVal metodo As String, ByVal estado As Integer, ByVal cuerpo As String)
        SyncLock _respuestas
            If Not _respuestas.ContainsKey(metodo) Then _respuestas(metodo) = New Queue(Of KeyValuePair(Of Integer, String))
            _respuestas(metodo).Enqueue(New KeyValuePair(Of Integer, String)(estado, cuerpo))
        End SyncLock
    End Sub

    Private Sub Atender()
        While _escucha.IsListening
            Dim contexto As HttpListenerContext
            Try
                contexto = _escucha.GetContext()
            Catch ex As Exception
                Return
            End Try
            Dim metodo As String = contexto.Request.Url.AbsolutePath.Substring(contexto.Request.Url.AbsolutePath.LastIndexOf("/"c) + 1)
            Using lector As New StreamReader(contexto.Request.InputStream, Encoding.UTF8)
                SyncLock Recibidos
                    Recibidos.Add(New KeyValuePair(Of String, String)(metodo, lector.ReadToEnd()))
                End SyncLock
            End Using
            Dim respuesta As New KeyValuePair(Of Integer, String)(404, "")
            SyncLock _respuestas
                Dim cola As Queue(Of KeyValuePair(Of Integer, String)) = Nothing
                If _respuestas.TryGetValue(metodo, cola) Then respuesta = If(cola.Count > 1, cola.Dequeue(), cola.Peek())
            End SyncLock
            contexto.Response.StatusCode = respuesta.Key
            Dim datos As Byte() = Encoding.UTF8.GetBytes(respuesta.Value)
            If respuesta.Key <> 204 AndAlso datos.Length > 0 Then contexto.Response.OutputStream.Write(datos, 0, datos.Length)
            contexto.Response.Close()
        End While
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _escucha.Close()
    End Sub

End Class
