Imports System.Data.SqlClient
Imports System.Threading
Imports Dato.Conexion

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the purchasing screen tests share: opening a screen as the program does, answering the
''' message boxes and dialogs it shows as a user would, editing grid cells as the keyboard does,
''' reaching controls by their designer names, making names no other test uses, and reading the
''' program's database back.
''' </summary>
Friend Module Apoyo

    ''' <summary>
    ''' Shows the screen (the program shows these as windows of the main window) and lets it load.
    ''' </summary>
    Public Function Abrir(Of T As Form)(ByVal forma As T) As T
        forma.Show()
        Application.DoEvents()
        Return forma
    End Function

    ''' <summary>
    ''' Closes the screen as its Salir does, answering Yes to the confirmation it asks.
    ''' </summary>
    Public Sub Cerrar(ByVal forma As Form)
        Responder(DialogResult.Yes, Sub() forma.Close())
    End Sub

    ''' <summary>
    ''' Runs accion while every message box it opens is answered with respuesta and every other
    ''' dialog it opens is handed to dialogo; returns the text of each box, caption first.
    ''' </summary>
    Public Function Responder(ByVal respuesta As DialogResult, ByVal accion As Action, Optional ByVal dialogo As Action(Of Form) = Nothing) As List(Of String)
        Dim mensajes As New List(Of String)
        Dim atendidos As New HashSet(Of Form)
        Dim fallo As Exception = Nothing
        Using reloj As New System.Windows.Forms.Timer With {.Interval = 50}
            AddHandler reloj.Tick,
                Sub()
                    For Each caja As Form In Application.OpenForms.Cast(Of Form)().ToList()
                        If caja.GetType().Name.Contains("MessageBox") Then
                            If atendidos.Add(caja) Then mensajes.Add(caja.Text & ": " & TextoDe(caja))
                            caja.DialogResult = respuesta
                        ElseIf dialogo IsNot Nothing AndAlso caja.Modal AndAlso caja.Visible AndAlso caja Is Form.ActiveForm AndAlso atendidos.Add(caja) Then
                            ' Once it is the active window (until then Mono drops a Close given to
                            ' it while the modal form that opened it is still the active one),
                            ' posted to the dialog's own loop, so a box it opens in turn is answered
                            ' by a later tick.
                            caja.BeginInvoke(
                                Sub()
                                    Try
                                        dialogo(caja)
                                    Catch ex As Exception
                                        If fallo Is Nothing Then fallo = New Exception(caja.GetType().Name & ": " & ex.Message, ex)
                                        If Not caja.IsDisposed Then caja.DialogResult = DialogResult.Abort
                                    End Try
                                End Sub)
                        End If
                    Next
                End Sub
            reloj.Start()
            accion()
            Application.DoEvents()
        End Using
        If fallo IsNot Nothing Then Throw New Exception("Fallo dentro del dialogo", fallo)
        Return mensajes
    End Function

    ''' <summary>
    ''' Runs accion answering Yes to each message box, and fails on any box captioned Error.
    ''' </summary>
    Public Function Confirmando(ByVal accion As Action, Optional ByVal dialogo As Action(Of Form) = Nothing) As List(Of String)
        Dim mensajes As List(Of String) = Responder(DialogResult.Yes, accion, dialogo)
        Dim errores = mensajes.Where(Function(m) m.StartsWith("Error") OrElse m.StartsWith("Operación invalida")).ToList()
        Assert.True(errores.Count = 0, String.Join(" | ", errores))
        Return mensajes
    End Function

    ''' <summary>
    ''' The message of a box: Mono's message box keeps it in a field of its own, not in a control.
    ''' </summary>
    Private Function TextoDe(ByVal caja As Form) As String
        Return String.Join(" ", caja.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).
                                Where(Function(f) f.FieldType Is GetType(String)).
                                Select(Function(f) CStr(f.GetValue(caja))))
    End Function

    ''' <summary>
    ''' The control of the form with that name, found as the designer named it.
    ''' </summary>
    Public Function Control(Of T As Control)(ByVal forma As Control, ByVal nombre As String) As T
        Return CType(forma.Controls.Find(nombre, True).Single(), T)
    End Function

    ''' <summary>
    ''' A member the designer declared that is not a control of the form (a tool strip item).
    ''' </summary>
    Public Function Campo(Of T)(ByVal forma As Object, ByVal nombre As String) As T
        Return CType(forma.GetType().GetProperty(nombre, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(forma), T)
    End Function

    ''' <summary>
    ''' Types valor into a cell as the user does: the cell becomes current, its editor takes the
    ''' value and the edit ends, so the grid raises CellEndEdit.
    ''' </summary>
    Public Sub Editar(ByVal dg As DataGridView, ByVal fila As Integer, ByVal columna As String, ByVal valor As Object)
        dg.CurrentCell = dg.Rows(fila).Cells(columna)
        dg.BeginEdit(True)
        Select Case True
            Case TypeOf dg.EditingControl Is ComboBox
                ' The value goes to the cell itself, as the receptions go to the seeded location,
                ' which the lot grid's combo does not list; the grid is told the edit ended, as it
                ' tells the form.
                dg.CancelEdit()
                dg.EndEdit()
                dg.CurrentCell.Value = valor
                dg.GetType().GetMethod("OnCellEndEdit", BindingFlags.Instance Or BindingFlags.NonPublic) _
                    .Invoke(dg, New Object() {New DataGridViewCellEventArgs(dg.CurrentCell.ColumnIndex, fila)})
                Application.DoEvents()
                Exit Sub
            Case TypeOf dg.EditingControl Is TextBox
                dg.EditingControl.Text = CStr(valor)
            Case TypeOf dg.CurrentCell Is IDataGridViewEditingCell
                CType(dg.CurrentCell, IDataGridViewEditingCell).EditingCellFormattedValue = valor
                dg.NotifyCurrentCellDirty(True)
            Case Else
                dg.CurrentCell.Value = valor
        End Select
        dg.EndEdit()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Types a character on a control, as the keyboard does.
    ''' </summary>
    Public Sub Caracter(ByVal destino As Control, ByVal caracter As Char)
        destino.GetType().GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic) _
            .Invoke(destino, New Object() {New KeyPressEventArgs(caracter)})
    End Sub

    ''' <summary>
    ''' Searches texto in a catalogue dialog (frmCatalagoPlus) as a user does (the text, then
    ''' Enter) and accepts the row whose cell of the given column holds it.
    ''' </summary>
    Public Sub Elegir(ByVal catalogo As Form, ByVal texto As String, Optional ByVal columna As String = "Descripcion")
        Dim txtBuscar As TextBox = Control(Of TextBox)(catalogo, "txtBuscar")
        Dim dg As DataGridView = Control(Of DataGridView)(catalogo, "dgCatalago")
        txtBuscar.Text = texto
        Caracter(txtBuscar, ChrW(13))
        Dim fila As DataGridViewRow = dg.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(columna).Value) = texto)
        dg.CurrentCell = fila.Cells(columna)
        fila.Selected = True
        Control(Of Button)(catalogo, "btnAceptar").PerformClick()
    End Sub

    ''' <summary>
    ''' Types valor in a grid cell and presses Enter, as the screens that check a value on Enter
    ''' (in their ProcessCmdKey) expect it typed.
    ''' </summary>
    Public Sub EscribirYEnter(ByVal forma As Form, ByVal dg As DataGridView, ByVal fila As Integer, ByVal columna As String, ByVal valor As Object)
        dg.CurrentCell = dg.Rows(fila).Cells(columna)
        dg.BeginEdit(True)
        dg.EditingControl.Text = CStr(valor)
        dg.NotifyCurrentCellDirty(True)
        forma.GetType().GetMethod("ProcessCmdKey", BindingFlags.Instance Or BindingFlags.NonPublic) _
            .Invoke(forma, New Object() {New Message(), Keys.Enter})
        Application.DoEvents()
    End Sub

    Public Function Unico(ByVal prefijo As String) As String
        Return prefijo & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
    End Function

    ''' <summary>
    ''' Logs the first user in, as frmLogin leaves EntidadNegocio.CMS.Configuracion.Usuario, and
    ''' loads the system settings as the main window does when it starts. The program works in a
    ''' folder beside the build's bin, where its relative folders (reports, exported documents,
    ''' order files on their way to a supplier) fall.
    ''' </summary>
    Public Sub IniciarSesion()
        Dim trabajo As String = IO.Path.GetFullPath(IO.Path.Combine(Bin, "..", "trabajo"))
        IO.Directory.CreateDirectory(trabajo)
        Environment.CurrentDirectory = trabajo
        Dim autenticacion As New LogicaNegocio.RALBETO.CtrlAutenticacion
        Assert.True(autenticacion.Autenticar("admin", "admin123"))
        EntidadNegocio.CMS.Configuracion.Usuario = autenticacion.UsuarioAutenticado
        EntidadNegocio.CMS.Configuracion.ListaConfiguracion = New LogicaNegocio.CMS.CtrlDetalleConfiguracion().ObtenerItems()
    End Sub

    ''' <summary>
    ''' Lets the screen's own threads and timers run until condicion holds or segundos pass.
    ''' </summary>
    Public Function Esperar(ByVal condicion As Func(Of Boolean), ByVal segundos As Integer) As Boolean
        Dim limite As Date = Date.Now.AddSeconds(segundos)
        While Date.Now < limite
            Application.DoEvents()
            If condicion() Then Return True
            Thread.Sleep(100)
        End While
        Return condicion()
    End Function

    Private Function Comando(ByVal conexion As SqlConnection, ByVal sql As String, ByVal parametros() As Object) As SqlCommand
        Dim cmd As New SqlCommand(sql, conexion)
        For i As Integer = 0 To parametros.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, parametros(i))
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' A statement on the program's database, for the settings no screen of the part writes.
    ''' </summary>
    Public Sub Ejecutar(ByVal sql As String, ParamArray parametros() As Object)
        Using conexion As New SqlConnection(New AccesoDatos().CadenaConexion)
            conexion.Open()
            Comando(conexion, sql, parametros).ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' The first column of the first row of a query, or Nothing when there is none or it is NULL.
    ''' </summary>
    Public Function Valor(ByVal sql As String, ParamArray parametros() As Object) As Object
        Using conexion As New SqlConnection(New AccesoDatos().CadenaConexion)
            conexion.Open()
            Dim resultado As Object = Comando(conexion, sql, parametros).ExecuteScalar()
            Return If(resultado Is DBNull.Value, Nothing, resultado)
        End Using
    End Function

End Module
