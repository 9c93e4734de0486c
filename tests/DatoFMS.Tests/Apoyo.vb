Imports System.Data.SqlClient
Imports System.Threading
Imports Dato.Conexion
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests of 001/012 share: answering the controllers' message boxes as a user would,
''' names no other test uses, the items of a list of TIPOLISTA made through 023, and reading a
''' row back from the database.
''' </summary>
Friend Module Apoyo

    ''' <summary>
    ''' Runs accion while a watcher answers Yes to every message box it opens; returns the text of
    ''' each box answered, caption first.
    ''' </summary>
    Public Function ConfirmandoMensajes(ByVal accion As Action) As List(Of String)
        Dim mensajes As New List(Of String)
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
                                            mensajes.Add(caja.Text & ": " & TextoDe(caja))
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
        Return mensajes
    End Function

    ''' <summary>
    ''' The message of a box: Mono's message box keeps it in a field of its own, not in a control.
    ''' </summary>
    Private Function TextoDe(ByVal caja As Form) As String
        Return String.Join(" ", caja.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).
                                Where(Function(f) f.FieldType Is GetType(String)).
                                Select(Function(f) CStr(f.GetValue(caja))))
    End Function

    Public Function Unico(ByVal prefijo As String) As String
        Return prefijo & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
    End Function

    ''' <summary>
    ''' A new item of list idLista (TIPOLISTA), saved through 023 as its screens save one.
    ''' </summary>
    Public Function NuevoItemDeLista(ByVal idLista As Integer, ByVal referencia As String, ByVal descripcion As String) As EntidadNegocio.General.Atributo
        Dim ad As New Dato.General.AdAtributo()
        ad.Guardar(New EntidadNegocio.General.Atributo With {.Atributo = referencia, .Descripcion = descripcion,
                                                             .IdPadre = idLista, .Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Modo})
        Return ad.ObtenerAtributos(idLista, referencia, String.Empty).Single()
    End Function

    ''' <summary>
    ''' How many more connections to the program's database the server holds after accion runs
    ''' five times, once it has run before: a connection given back is used again.
    ''' </summary>
    Public Function ConexionesQueDeja(ByVal accion As Action) As Long
        Dim sql As String = "SELECT COUNT(*) AS N FROM information_schema.PROCESSLIST WHERE DB = 'PRD'"
        accion()
        Dim antes As Long = CLng(Fila(sql)("N"))
        For i As Integer = 1 To 5
            accion()
        Next
        Return CLng(Fila(sql)("N")) - antes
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
