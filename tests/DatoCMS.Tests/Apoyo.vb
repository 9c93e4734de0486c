Imports System.Data.SqlClient
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading
Imports Dato.Conexion

''' <summary>
''' What the tests of 016/017 share: answering the controllers' confirmation boxes, reading rows
''' back from the database, and a stand-in for the central server of the restore.
''' </summary>
Friend Module Apoyo

    ''' <summary>
    ''' Runs accion while a watcher answers Yes to every message box it opens, as a user
    ''' confirming the save would; returns the captions of the boxes answered.
    ''' </summary>
    Public Function ConfirmandoMensajes(ByVal accion As Action) As List(Of String)
        Dim titulos As New List(Of String)
        Dim terminado As Boolean = False
        Dim vigilante As New Thread(
            Sub()
                While Not Volatile.Read(terminado)
                    Dim abiertos As Form() = {}
                    Try
                        abiertos = Application.OpenForms.Cast(Of Form)().ToArray()
                    Catch ex As InvalidOperationException
                    End Try
                    For Each caja As Form In abiertos.Where(Function(f) f.GetType().Name.Contains("MessageBox") AndAlso f.Visible)
                        Try
                            caja.Invoke(Sub()
                                            titulos.Add(caja.Text)
                                            caja.DialogResult = DialogResult.Yes
                                        End Sub)
                        Catch ex As Exception
                        End Try
                    Next
                    Thread.Sleep(50)
                End While
            End Sub)
        vigilante.IsBackground = True
        vigilante.Start()
        Try
            accion()
        Finally
            Volatile.Write(terminado, True)
            vigilante.Join()
        End Try
        Return titulos
    End Function

    ''' <summary>
    ''' The first row of a query on the program's database, column by column.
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

End Module

''' <summary>
''' The central server of the restore on this machine: answers each POST to
''' /Service.svc/Restore/&lt;Metodo&gt; with the status and body given for that method, and keeps
''' the bodies it received.
''' </summary>
Friend Class ServidorCentral
    Implements IDisposable

    Private ReadOnly _escucha As New HttpListener
    Private ReadOnly _respuestas As New Dictionary(Of String, KeyValuePair(Of Integer, String))
    Public ReadOnly Recibidos As New Dictionary(Of String, String)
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
            _respuestas(metodo) = New KeyValuePair(Of Integer, String)(estado, cuerpo)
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
                    Recibidos(metodo) = lector.ReadToEnd()
                End SyncLock
            End Using
            Dim respuesta As KeyValuePair(Of Integer, String)
            SyncLock _respuestas
                If Not _respuestas.TryGetValue(metodo, respuesta) Then respuesta = New KeyValuePair(Of Integer, String)(404, "")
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
