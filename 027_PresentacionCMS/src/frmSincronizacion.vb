''' <summary>
''' Copies eleven kinds of records, page by page, from the source that _ctrlRestore reads into the
''' local database, driven from a form of checkboxes, a button, a progress bar and a ListView log. A
''' click re-reads the server settings from ConfServidor.xml and the configuration items, then
''' disables the controls and triggers. It calls one Sincronizar method per checked box in a fixed
''' order, then re-enables triggers and controls. Each of those methods fetches an XML batch, loads
''' it into the shared DataSet, writes every row through _ctrlRestore, marks the batch and fetches
''' again until the reply ends the paging. All work runs on the UI thread, so the log is repainted
''' by hand and Application.DoEvents keeps the window alive. The shared fields ds, i and inte are
''' reset by every step, so no two steps may overlap.
''' </summary>
Public Class frmSincronizacion

    ''' <summary>
    ''' DataSet shared by every Sincronizar method. Each step creates it anew, fills it from the
    ''' current batch and sets it to Nothing before marking, so only one step may use it at a time.
    ''' </summary>
    Dim ds As DataSet
    ''' <summary>
    ''' Position within the current batch, starting at 1. It is both the progress bar value and, in
    ''' the steps whose records carry DETALLES, the 1-based index into doc.Elements, so it must rise
    ''' once per row even when a row is skipped.
    ''' </summary>
    Dim i As Integer = 1
    ''' <summary>
    ''' Page number of the current step: 1 for the first batch, raised after each successful mark. A
    ''' ResultDatosNube reply counts as OK from page 2 on and as a warning on page 1.
    ''' </summary>
    Dim inte As Integer = 1
    ''' <summary>
    ''' Page size, taken from the second value of configuration item 24 by InicializarVariables and
    ''' passed to every Xml fetch. A refetched batch with more elements than this ends the paging
    ''' loop.
    ''' </summary>
    Dim _iRegistros As Integer = 1
    ''' <summary>
    ''' Set by TextoBoton to True exactly when all eleven entity boxes are checked.
    ''' </summary>
    Dim _EsActivoBtnRestauracion As Boolean = True

    ''' <summary>
    ''' Every script run, batch fetch, row write and mark in this form goes through this one object.
    ''' </summary>
    Dim _ctrlRestore As New LogicaNegocio.CMS.CtrlRestore
    Dim _Configuracion As New EntidadNegocio.CMS.Configuracion
    ''' <summary>
    ''' Reads configuration items by number; InicializarVariables asks it for items 14 and 24.
    ''' </summary>
    Dim _ctrlDetalleConfiguracion As New LogicaNegocio.CMS.CtrlConfiguracion
    Dim _DetallesConfiguracion As New List(Of EntidadNegocio.CMS.DetalleConfiguracion)

    ''' <summary>
    ''' First value of configuration item 14, passed to every Xml, Inicializar and Marcar call.
    ''' </summary>
    Dim _iIdentificador As Integer
    ''' <summary>
    ''' Stays 1 in this form and is passed as the first argument of every Xml fetch.
    ''' </summary>
    Dim _iToken As Integer = 1

    ''' <summary>
    ''' First value of configuration item 24, passed to every Xml fetch.
    ''' </summary>
    Dim _directorio As String = ""

    Dim _bdPRD As String = "PRD"
    Dim _userPRD As String = "PRD_user"
    Dim _PassPRD As String = "<PRD_PASSWORD>"

    Dim _bdMaster As String = "master"
    Dim _userSA As String = "sa"
    Dim _PassSA As String = "<SA_PASSWORD>"

    ''' <summary>
    ''' Server name used to build the share paths below; LeerXMLServidor replaces it with the
    ''' SERVIDOR element of ConfServidor.xml.
    ''' </summary>
    Dim _servidor As String = "servidor01.example"
    ''' <summary>
    ''' This value and the three below are overwritten from ConfServidor.xml by LeerXMLServidor and
    ''' written back by GuardarXMLConfServidor.
    ''' </summary>
    Dim _BD As String = "master"
    Dim _Autenicacion As String = "1"
    Dim _Usuario As String = "sa"
    Dim _Password As String = "<SA_PASSWORD>"

    ''' <summary>
    ''' Folder of the SQL scripts, built once from the initial _servidor when the form is created.
    ''' Because the initializer never runs again, ConexionServ updates the server part by text
    ''' replacement.
    ''' </summary>
    Dim _direc As String = "\\" & _servidor & "\obvaria_dat$\XML\Restore\Scripts"
    ''' <summary>
    ''' Backup folder, built the same way and updated alongside _direc by ConexionServ.
    ''' </summary>
    Dim _direcBack As String = "\\" & _servidor & "\obvaria_dat$\XML\Restore\BD\Backup"
    Dim _Msj As String = ""

    ''' <summary>
    ''' Tree of the last ConfServidor.xml that LeerXMLServidor loaded.
    ''' </summary>
    Dim _xml As XElement

    ''' <summary>
    ''' Builds the controls, then loads the configuration items. A failure of either is only shown
    ''' in a message box, so the form still opens with the fields at whatever values they had
    ''' reached.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            InicializarVariables()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    'Funciones y Procedimientos

    Public Sub TextoBoton()
        ' The caption only reports whether every box is checked. SincronizacionCompleta reads each
        ' box itself, so a run does the same thing whichever caption shows.
        If VerificarChecks() = True Then
            btnRestauracion.Text = "Restaurar Todos"
            _EsActivoBtnRestauracion = True
        Else
            btnRestauracion.Text = "Restaurar Marcados"
            _EsActivoBtnRestauracion = False
        End If

    End Sub

    ''' <summary>
    ''' Returns False when ConfServidor.xml cannot be read. On success the share paths name the
    ''' server read instead of the one they held, and the values are written back through
    ''' GuardarXMLConfServidor.
    ''' </summary>
    Private Function ConexionServ() As Boolean
        ' Keeps the name the paths hold now so it can be searched for. On the first run that is
        ' the initial value; later it is the name read last time, so the replacement changes
        ' nothing unless the file changed. Example: a path starting with \\A\ becomes \\B\ when A
        ' was held and B is read.
        Dim servidorAnterior As String = _servidor
        If LeerXMLServidor() Then
            ' Both names are trimmed, so spaces around the stored name do not stop the match or
            ' end up inside the path.
            _direc = _direc.Replace(servidorAnterior.Trim(), _servidor.ToString().Trim())
            _direcBack = _direcBack.Replace(servidorAnterior.Trim(), _servidor.ToString().Trim())
            ' Writes the values just read back to the file, re-encrypting the password that
            ' LeerXMLServidor decrypted. Its Boolean is not checked, so a write failure still lets
            ' this method return True.
            GuardarXMLConfServidor(_servidor, _BD, _Autenicacion, _Usuario, _Password)
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Loads ConfServidor.xml from the program folder and copies its five elements into the fields.
    ''' A missing file returns False without touching them. Any exception also returns False, but by
    ''' then the fields read before the failing element have already changed.
    ''' </summary>
    Private Function LeerXMLServidor() As Boolean
        Try
            If System.IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ConfServidor.xml")) Then
                _xml = XElement.Load(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ConfServidor.xml"))
                ' A missing SERVIDOR element makes .Value throw on Nothing; the Catch returns
                ' False before any field has changed.
                _servidor = _xml.Element("SERVIDOR").Value.ToString
                _BD = _xml.Element("BASEDATO").Value.ToString
                ' Val yields a Double, and the assignment turns it back into a string. So "1"
                ' stays "1", " 2 " becomes "2" and non-numeric text becomes "0".
                _Autenicacion = Val(_xml.Element("AUTENTICACION").Value.ToString())
                _Usuario = _xml.Element("USUARIO").Value.ToString
                ' CLAVE is stored encrypted; it is kept plain here so GuardarXMLConfServidor encrypts it once.
                _Password = New EntidadNegocio.General.Encriptacion().Decrypt(_xml.Element("CLAVE").Value.ToString)
                Return True
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs the trigger-disabling script from the share, so the writes that follow run with those
    ''' triggers off. If the script file is absent, LeerArchivo returns "-1" and the step is skipped
    ''' with no log line. A False from Sp_ExecuteSQL is logged in red but does not stop the run.
    ''' </summary>
    Private Sub InhabilitarTriggers()
        Dim scriptTriggers As String
        scriptTriggers = LeerArchivo(_direc & "\7._ Deshabilitar Triggers.sql")
        If scriptTriggers <> "-1" Then
            ' The opening line is written only after the script was found, so a missing script
            ' leaves no trace in the log.
            EscribirIniciolvNotiRestauracion("Inahabilitando Triggers", "Procesando la Inahabilitacion de los Triggers")
            If _ctrlRestore.Sp_ExecuteSQL(scriptTriggers) Then
                EscribirFinlvNotiRestauracion("Inahabilitando Triggers", "OK")
            Else
                EscribirFinlvNotiRestauracion("Inahabilitando Triggers", "Se produjo un error inahabilitando los Triggers")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Counterpart of InhabilitarTriggers, run by SincronizacionCompleta after the last step, with
    ''' the same skipping and logging rules.
    ''' </summary>
    Private Sub HabilitarTriggers()
        Dim scriptTriggers As String
        scriptTriggers = LeerArchivo(_direc & "\8._ Habilitar Triggers.sql")
        If scriptTriggers <> "-1" Then
            EscribirIniciolvNotiRestauracion("Habilitando Triggers", "Procesando la Habilitacion de los Triggers")
            If _ctrlRestore.Sp_ExecuteSQL(scriptTriggers) Then
                EscribirFinlvNotiRestauracion("Habilitando Triggers", "OK")
            Else
                EscribirFinlvNotiRestauracion("Habilitando Triggers", "Se produjo un error habilitando los Triggers")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs the table-clearing script from the same share and logs the outcome. It writes nothing,
    ''' not even a log line, when the script file is missing.
    ''' </summary>
    Private Sub LimpiarTablas()
        Dim _Script As String
        _Script = LeerArchivo(_direc & "\7.1._ Limpiar Tablas.sql")
        If _Script <> "-1" Then
            EscribirIniciolvNotiRestauracion("Limpiar Tablas", "Borrando Tablas involucradas en la Sincronizacion")
            If _ctrlRestore.Sp_ExecuteSQL(_Script) Then
                EscribirFinlvNotiRestauracion("Limpiar Tablas", "OK")
            Else
                EscribirFinlvNotiRestauracion("Limpiar Tablas", "Se produjo un error Limpiando las Tablas")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads items 14 and 24 into the three run parameters. Each list is set to Nothing first, so
    ''' when ObtenerDetallesConfiguracion fails (it only shows a message) the indexing below throws
    ''' instead of reusing the previous item's list. That exception is rethrown to the caller.
    ''' </summary>
    Private Sub InicializarVariables()
        Try
            ' Counters go back to position 1 of page 1.
            i = 1
            inte = 1
            _DetallesConfiguracion = Nothing
            ObtenerDetallesConfiguracion(14) 'Configuración - Restore
            _iIdentificador = _DetallesConfiguracion(0).Valor
            _DetallesConfiguracion = Nothing
            ObtenerDetallesConfiguracion(24) 'Configuración - Sincronizar
            _directorio = _DetallesConfiguracion(0).Valor
            ' The second value of item 24 is the page size; if the item has only one value,
            ' indexing throws ArgumentOutOfRangeException here.
            _iRegistros = _DetallesConfiguracion(1).Valor
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Configuration is re-read on every run, so changes to items 14 and 24, and to the server in
    ''' ConfServidor.xml that names the scripts' share, take effect without reopening the form.
    ''' </summary>
    Private Sub SincronizarDatos()
        Try
            ' The Boolean result is ignored: if ConfServidor.xml cannot be read, the run goes on
            ' with the paths from before.
            ConexionServ()
            InicializarVariables()
            SincronizacionCompleta(_iIdentificador, _iRegistros, _directorio)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns the whole text of a file, or the sentinel "-1" when the file does not exist. Callers
    ''' compare against that sentinel, so a file whose entire text is -1 is treated as missing too.
    ''' The reader detects the encoding from a byte order mark and otherwise reads UTF-8, and a read
    ''' error propagates to the caller.
    ''' </summary>
    Friend Function LeerArchivo(ByVal fic As String) As String
        'Metodo para leer archivos y convertirlos en String
        Dim sql As String = "-1"
        If System.IO.File.Exists(fic) Then
            Dim sr As New IO.StreamReader(fic)
            sql = sr.ReadToEnd()
            sr.Close()
        End If
        Return sql
    End Function

    ''' <summary>
    ''' Stores the items of the given configuration number in _DetallesConfiguracion. On an
    ''' exception it shows the message and leaves the field as it was, which InicializarVariables
    ''' relies on by setting it to Nothing beforehand.
    ''' </summary>
    Private Sub ObtenerDetallesConfiguracion(ByVal _id As Integer)
        Try
            _DetallesConfiguracion = _ctrlDetalleConfiguracion.ObtenerItemsDet(_id)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Overwrites ConfServidor.xml beside the program, the file AccesoDatos reads. Only CLAVE goes
    ''' through Encriptacion.Encrypt, and the other elements are written as plain text. Any error, such
    ''' as a read-only folder, returns False.
    ''' </summary>
    Private Function GuardarXMLConfServidor(ByVal servidor As String, ByVal bd As String, ByVal autenticacion As String, ByVal usuario As String, ByVal password As String) As Boolean
        Try
            Dim _encriptacion As New EntidadNegocio.General.Encriptacion
            ' The file is rebuilt from the arguments rather than edited, so it always has exactly
            ' these five elements in this order.
            Dim xml As New XElement("CONFIGURACION",
                                    New XElement("SERVIDOR", servidor),
                                    New XElement("BASEDATO", bd),
                                    New XElement("AUTENTICACION", autenticacion),
                                    New XElement("USUARIO", usuario),
                                    New XElement("CLAVE", _encriptacion.Encrypt(password))
                                )
            ' Save replaces the whole file, so anything else the file held before is lost.
            xml.Save(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ConfServidor.xml"))
            _encriptacion = Nothing
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Does not remove earlier lines: it only clears the selection, focuses the list and repaints,
    ''' so the log keeps growing across runs.
    ''' </summary>
    Private Sub LimpiarlvNotiRestauracion()
        If lvNotiRestauracion.Items.Count > 0 Then
            lvNotiRestauracion.SelectedItems.Clear()
            lvNotiRestauracion.Select()
        End If
        lvNotiRestauracion.Refresh()
    End Sub

    ''' <summary>
    ''' Appends one log line with the step name and its status and colours it by keywords in the
    ''' status. It then selects that line, scrolls to it and repaints at once, because the UI thread
    ''' stays busy until the step ends. The colour tests run in order and a later match wins: "Se
    ''' produjo un error Limpiando las Tablas" turns red, and a status containing both ERROR and OK
    ''' would end green.
    ''' </summary>
    Private Sub EscribirIniciolvNotiRestauracion(ByVal texto As String, Optional ByVal estatus As String = "Procesando...")
        Dim lvt As New ListViewItem(texto, 0)
        lvt.SubItems.Add(estatus)
        lvNotiRestauracion.Items.AddRange(New ListViewItem() {lvt})
        If estatus.ToUpper.Contains("ERROR") Then lvt.BackColor = Color.Red
        If estatus.ToUpper.Contains("EXCEPTION") Then lvt.BackColor = Color.Red
        If estatus.ToUpper.Contains("ADVERTENCIA") Then lvt.BackColor = Color.Gold
        If estatus.ToUpper.Contains("OK") Then lvt.BackColor = Color.LimeGreen

        ' After the add the count is at least 1, so this block always runs, and SelectedItems(0)
        ' is the line just selected.
        If lvNotiRestauracion.Items.Count > 0 Then
            lvNotiRestauracion.SelectedItems.Clear()
            lvNotiRestauracion.Items(lvNotiRestauracion.Items.Count - 1).Selected = True
            lvNotiRestauracion.SelectedItems(0).EnsureVisible()
            lvNotiRestauracion.Select()
        End If
        lvNotiRestauracion.Refresh()
    End Sub

    ''' <summary>
    ''' Behaves exactly like EscribirIniciolvNotiRestauracion. Every call adds a new line, so a
    ''' step's start and end show as two lines rather than one updated line.
    ''' </summary>
    Private Sub EscribirFinlvNotiRestauracion(ByVal texto As String, Optional ByVal estatus As String = "Procesando...")
        Dim lvt As New ListViewItem(texto, 0)
        lvt.SubItems.Add(estatus)
        lvNotiRestauracion.Items.AddRange(New ListViewItem() {lvt})
        If estatus.ToUpper.Contains("ERROR") Then lvt.BackColor = Color.Red
        If estatus.ToUpper.Contains("EXCEPTION") Then lvt.BackColor = Color.Red
        If estatus.ToUpper.Contains("ADVERTENCIA") Then lvt.BackColor = Color.Gold
        If estatus.ToUpper.Contains("OK") Then lvt.BackColor = Color.LimeGreen

        If lvNotiRestauracion.Items.Count > 0 Then
            lvNotiRestauracion.SelectedItems.Clear()
            lvNotiRestauracion.Items(lvNotiRestauracion.Items.Count - 1).Selected = True
            lvNotiRestauracion.SelectedItems(0).EnsureVisible()
            lvNotiRestauracion.Select()
        End If
        lvNotiRestauracion.Refresh()
    End Sub

    ''' <summary>
    ''' Copies one entity in pages and is the model for the other Sincronizar methods. A Result
    ''' child in the reply ends the step in red. A ResultDatosNube child ends it as a warning on
    ''' page 1 or as OK later. Anything else is a page of records: its key list goes to
    ''' InicializarCorrelativos, each row is written, the key list is marked, and after a successful
    ''' mark the next batch is fetched. Every path returns True, so the Boolean tells the caller
    ''' nothing.
    ''' </summary>
    Private Function SincronizarCorrelativos(ByVal _iIdentificador, ByVal _iRegistros, ByVal _directorio) As Boolean
        Dim doc As XElement = Nothing
        Try
            EscribirIniciolvNotiRestauracion("Sincronizando Correlativos", "Procesando Correlativos...")

            ' Shared state is reset here because the previous step may have left i, inte and ds at
            ' any value.
            ds = New DataSet
            i = 1
            inte = 1
            pbarRestauracion.Value = i

            ' Blocks the UI thread for 7.5 seconds before the first request. The log line above is
            ' already on screen because of the Refresh inside EscribirIniciolvNotiRestauracion.
            Threading.Thread.Sleep(7500) '<- Sleep por "X" Milisegundos
            ' If this call returns Nothing, the first doc.Element call below throws
            ' NullReferenceException, and the Catch logs it as an Exception line.
            doc = _ctrlRestore.XmlCorrelativo(_iToken, _iIdentificador, _iRegistros, _directorio)

            Do

                ' Result is tested first, so a reply that carries both Result and ResultDatosNube
                ' is treated as an error.
                If Not IsNothing(doc.Element("Result")) Then
                    EscribirFinlvNotiRestauracion("Sincronizando Correlativos", "ERROR: " + doc.Element("Result").Value)
                    ' Exit Try leaves both the loop and the Try, so the final OK line after the
                    ' loop is not written.
                    Exit Try
                ElseIf Not IsNothing(doc.Element("ResultDatosNube")) Then
                    If inte >= 2 Then
                        EscribirFinlvNotiRestauracion("Sincronizando Correlativos", "OK")
                        Exit Try
                    Else
                        EscribirFinlvNotiRestauracion("Sincronizando Correlativos", "ADVERTENCIA: " + doc.Element("ResultDatosNube").Value)
                        Exit Try
                    End If
                Else

                    ' The embedded query adds elements that already belong to doc, and LINQ to XML
                    ' copies an element that already has a parent. CORRELATIVOS therefore holds
                    ' copies: the removals below strip attributes only from the copies, and doc
                    ' keeps them all for ReadXml.
                    Dim CORRELATIVOS As XElement = _
                                        <CORRELATIVOS>
                                            <%= From _item In doc.Elements Select _item %>
                                        </CORRELATIVOS>

                    ' After these removals each copy keeps ICORRELATIVO, the key read from the
                    ' rows below, plus any attribute not named here. This trimmed list is what
                    ' InicializarCorrelativos and MarcarCorrelativo receive.
                    CORRELATIVOS.Elements.Attributes("IIDENTIFICADOR").Remove()
                    CORRELATIVOS.Elements.Attributes("VREFERENCIA").Remove()
                    CORRELATIVOS.Elements.Attributes("INUMERO").Remove()
                    CORRELATIVOS.Elements.Attributes("IMINIMO").Remove()
                    CORRELATIVOS.Elements.Attributes("IMAXIMO").Remove()
                    CORRELATIVOS.Elements.Attributes("DACTREG").Remove()
                    CORRELATIVOS.Elements.Attributes("BACTIVO").Remove()

                    ' A False here ends the step with a red line before any row of this page is
                    ' written.
                    If _ctrlRestore.InicializarCorrelativos(CORRELATIVOS) Then
                        EscribirFinlvNotiRestauracion("Sincronizando Correlativos", "Inicializando Correlativos")
                        ' ReadXml infers one table from the repeated child elements and turns
                        ' their attributes into string columns, so row values reach
                        ' SincronizarCorrelativos as text. A batch with no such children gives no
                        ' table.
                        ds.ReadXml(doc.CreateReader)

                        If ds.Tables.Count > 0 Then
                            ' The maximum is the number of children in doc, which equals the row
                            ' count when every child is a record.
                            pbarRestauracion.Maximum = doc.Elements.Count
                            For Each _row As DataRow In ds.Tables(0).Rows
                                ' If a row write throws, the whole step ends through the Catch
                                ' before the mark, so this page stays unmarked.
                                _ctrlRestore.SincronizarCorrelativos(_row.Item("ICORRELATIVO"), _
                                                              _row.Item("VREFERENCIA"), _
                                                              _row.Item("INUMERO"), _
                                                              _row.Item("IMINIMO"), _
                                                              _row.Item("IMAXIMO"), _
                                                              _row.Item("DACTREG"), _
                                                              _row.Item("BACTIVO"))

                                pbarRestauracion.Value = i
                                i += 1
                                ' Lets the window process paint and input events between rows. A
                                ' close request arriving here is refused by the FormClosing
                                ' handler, because the button is disabled during a run.
                                Application.DoEvents()
                            Next
                        Else
                            ' A page whose elements yield no table ends the step with an
                            ' uncoloured line, without marking.
                            EscribirFinlvNotiRestauracion("Sincronizando Correlativos", "No Arroja Información")
                            Exit Try
                        End If

                        'Verificar
                        doc = Nothing
                        ' doc and ds are dropped before marking; CORRELATIVOS does not depend on
                        ' doc because it holds copies.
                        ds = Nothing
                        ' Only the exact string "Exitoso" counts as success. Any other text ends
                        ' the step with an uncoloured line, since "No se pudo marcar" contains
                        ' none of the colour keywords.
                        If _ctrlRestore.MarcarCorrelativo(_iIdentificador, CORRELATIVOS) = "Exitoso" Then
                            doc = Nothing
                            ' The fetch repeats with unchanged arguments, so what comes back next
                            ' follows from the marking just done.
                            doc = _ctrlRestore.XmlCorrelativo(_iToken, _iIdentificador, _iRegistros, _directorio)

                            ' Example with _iRegistros = 100: a new batch of 100 or fewer elements
                            ' becomes the next page, and one of 101 or more leaves the loop, so
                            ' the step logs OK without writing it. A batch carrying Result or
                            ' ResultDatosNube is handled at the top of the loop on the next pass.
                            If doc.Elements.Count > _iRegistros Then
                                Exit Do
                            End If
                            ' A new DataSet is needed because the previous one was set to Nothing
                            ' before marking.
                            ds = New DataSet
                            i = 1
                            pbarRestauracion.Value = i
                            ' Page number of the batch just fetched: 2 after the first mark, 3
                            ' after the second, and so on.
                            inte += 1
                            ' The paging notice appears once, when the second page starts; later
                            ' pages add only their "Pagina n" line.
                            If inte = 2 Then
                                EscribirFinlvNotiRestauracion("Sincronizando Correlativos", "Se empieza la paginacion de Correlativos")
                            End If
                            EscribirFinlvNotiRestauracion("Sincronizando Correlativos", "Paginando Correlativo: Pagina " + inte.ToString)
                        Else
                            EscribirFinlvNotiRestauracion("Sincronizando Correlativos", "No se pudo marcar Correlativos")
                            Exit Try
                        End If

                    Else
                        EscribirFinlvNotiRestauracion("Sincronizando Correlativos", "ERROR: Imposible Inicializar Correlativos")
                        Exit Try
                    End If
                End If
            Loop

            ' Reached only through Exit Do. Every other ending leaves with Exit Try and writes its
            ' own closing line.
            EscribirFinlvNotiRestauracion("Sincronizando Correlativos", "OK")

        Catch ex As Exception
            ' Any exception, including one from ReadXml or from a row write, ends only this step.
            ' SincronizacionCompleta then moves on to the next checked box.
            EscribirFinlvNotiRestauracion("Sincronizando Correlativos", "Exception: " + ex.Message)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Uses the same paging as SincronizarCorrelativos but makes no Inicializar call. The trimmed
    ''' list is used only for MarcarTipoLista, and rows are written as soon as the page is read.
    ''' </summary>
    Private Function SincronizarTipoLista(ByVal _iIdentificador, ByVal _iRegistros, ByVal _directorio) As Boolean
        Dim doc As XElement = Nothing
        Try
            EscribirIniciolvNotiRestauracion("Sincronizando Datos Tipo Lista", "Procesando Tipo Lista...")

            ds = New DataSet
            i = 1
            inte = 1
            pbarRestauracion.Value = i

            Threading.Thread.Sleep(7500) '<- Sleep por "X" Milisegundos
            doc = _ctrlRestore.XmlTipoLista(_iToken, _iIdentificador, _iRegistros, _directorio)

            Do

                If Not IsNothing(doc.Element("Result")) Then
                    EscribirFinlvNotiRestauracion("Sincronizando Datos Tipo Lista", "ERROR: " + doc.Element("Result").Value)
                    Exit Try
                ElseIf Not IsNothing(doc.Element("ResultDatosNube")) Then
                    If inte >= 2 Then
                        EscribirFinlvNotiRestauracion("Sincronizando Datos Tipo Lista", "OK")
                        Exit Try
                    Else
                        EscribirFinlvNotiRestauracion("Sincronizando Datos Tipo Lista", "ADVERTENCIA: " + doc.Element("ResultDatosNube").Value)
                        Exit Try
                    End If
                Else

                    ' Copies of the batch elements, trimmed below so that ITIPO is left as the key
                    ' for MarcarTipoLista.
                    Dim TIPOSLISTAS As XElement = _
                                        <TIPOSLISTAS>
                                            <%= From _item In doc.Elements Select _item %>
                                        </TIPOSLISTAS>

                    TIPOSLISTAS.Elements.Attributes("IIDENTIFICADOR").Remove()
                    TIPOSLISTAS.Elements.Attributes("VREFERENCIA").Remove()
                    TIPOSLISTAS.Elements.Attributes("VDESCRIPCION").Remove()
                    TIPOSLISTAS.Elements.Attributes("ITIPO_F").Remove()
                    TIPOSLISTAS.Elements.Attributes("VTIPODATO").Remove()
                    TIPOSLISTAS.Elements.Attributes("DACTREG").Remove()
                    TIPOSLISTAS.Elements.Attributes("BACTIVO").Remove()

                    ' Logged for every page and before ReadXml, so it appears even when the page
                    ' then turns out to hold no rows.
                    EscribirFinlvNotiRestauracion("Sincronizando Datos Tipo Lista", "Inicializando Datos Tipo Lista")
                    ds.ReadXml(doc.CreateReader)

                    If ds.Tables.Count > 0 Then
                        pbarRestauracion.Maximum = doc.Elements.Count
                        For Each _row As DataRow In ds.Tables(0).Rows
                            ' ITIPO_F and VTIPODATO may be missing from some elements; ReadXml
                            ' then leaves DBNull in those cells, and -1 or "-1" is passed instead.
                            ' IIf evaluates all its arguments before choosing, so each raw cell is
                            ' always read. If no element in the batch has one of these attributes,
                            ' the column does not exist and reading it throws ArgumentException.
                            _ctrlRestore.SincronizarTipoLista(_row.Item("ITIPO"), _
                                                              _row.Item("VREFERENCIA"), _
                                                              _row.Item("VDESCRIPCION"), _
                                                              IIf(_row.Item("ITIPO_F") Is String.Empty Or IsDBNull(_row.Item("ITIPO_F")), -1, _row.Item("ITIPO_F")),
                                                              IIf(_row.Item("VTIPODATO") Is String.Empty Or IsDBNull(_row.Item("VTIPODATO")), "-1", _row.Item("VTIPODATO")),
                                                              _row.Item("DACTREG"),
                                                              _row.Item("BACTIVO"))
                            pbarRestauracion.Value = i
                            i += 1
                            Application.DoEvents()
                        Next
                    Else
                        EscribirFinlvNotiRestauracion("Sincronizando Datos Tipo Lista", "No Arroja Información")
                        Exit Try
                    End If

                    'Verificar
                    doc = Nothing
                    ds = Nothing
                    ' As in every step, only "Exitoso" moves on to the next page.
                    If _ctrlRestore.MarcarTipoLista(_iIdentificador, TIPOSLISTAS) = "Exitoso" Then
                        doc = Nothing
                        doc = _ctrlRestore.XmlTipoLista(_iToken, _iIdentificador, _iRegistros, _directorio)

                        If doc.Elements.Count > _iRegistros Then
                            Exit Do
                        End If
                        ds = New DataSet
                        i = 1
                        pbarRestauracion.Value = i
                        inte += 1
                        If inte = 2 Then
                            EscribirFinlvNotiRestauracion("Sincronizando Datos Tipo Lista", "Se empieza la paginacion de Datos Tipo Lista")
                        End If
                        EscribirFinlvNotiRestauracion("Sincronizando Datos Tipo Lista", "Paginando Datos Tipo Lista: Pagina " + inte.ToString)
                    Else
                        EscribirFinlvNotiRestauracion("Sincronizando Datos Tipo Lista", "No se pudo marcar Datos Tipo Lista")
                        Exit Try
                    End If

                End If
            Loop

            EscribirFinlvNotiRestauracion("Sincronizando Datos Tipo Lista", "OK")

        Catch ex As Exception
            EscribirFinlvNotiRestauracion("Sincronizando Datos Tipo Lista", "Exception: " + ex.Message)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Uses the same paging as SincronizarCorrelativos. InicializarClientes receives the ICLIENTE
    ''' key list before the page's rows are written.
    ''' </summary>
    Private Function SincronizarClientes(ByVal _iIdentificador, ByVal _iRegistros, ByVal _directorio) As Boolean
        Dim doc As XElement = Nothing
        Try
            EscribirIniciolvNotiRestauracion("Sincronizando Clientes", "Procesando Clientes...")

            ds = New DataSet
            i = 1
            inte = 1
            pbarRestauracion.Value = i

            Threading.Thread.Sleep(7500) '<- Sleep por "X" Milisegundos
            doc = _ctrlRestore.XmlCliente(_iToken, _iIdentificador, _iRegistros, _directorio)

            Do

                If Not IsNothing(doc.Element("Result")) Then
                    EscribirFinlvNotiRestauracion("Sincronizando Clientes", "ERROR: " + doc.Element("Result").Value)
                    Exit Try
                ElseIf Not IsNothing(doc.Element("ResultDatosNube")) Then
                    If inte >= 2 Then
                        EscribirFinlvNotiRestauracion("Sincronizando Clientes", "OK")
                        Exit Try
                    Else
                        EscribirFinlvNotiRestauracion("Sincronizando Clientes", "ADVERTENCIA: " + doc.Element("ResultDatosNube").Value)
                        Exit Try
                    End If
                Else

                    Dim CLIENTES As XElement = _
                                        <CLIENTES>
                                            <%= From _item In doc.Elements Select _item %>
                                        </CLIENTES>

                    ' NSALDO and the other business attributes are removed from the copies;
                    ' ICLIENTE stays as the key.
                    CLIENTES.Elements.Attributes("IIDENTIFICADOR").Remove()
                    CLIENTES.Elements.Attributes("VREFERENCIA").Remove()
                    CLIENTES.Elements.Attributes("VDESCRIPCION").Remove()
                    CLIENTES.Elements.Attributes("NSALDO").Remove()
                    CLIENTES.Elements.Attributes("IGRUPO").Remove()
                    CLIENTES.Elements.Attributes("ILOCALIDAD").Remove()
                    CLIENTES.Elements.Attributes("VDIRECCION").Remove()
                    CLIENTES.Elements.Attributes("TCONTRIBUYENTE").Remove()
                    CLIENTES.Elements.Attributes("BACTIVO").Remove()

                    ' A False from InicializarClientes ends the step in red with nothing written
                    ' for this page.
                    If _ctrlRestore.InicializarClientes(CLIENTES) Then
                        EscribirFinlvNotiRestauracion("Sincronizando Clientes", "Inicializando Cliente")
                        ds.ReadXml(doc.CreateReader)

                        If ds.Tables.Count > 0 Then
                            ' Here the maximum is the row count of the inferred table rather than
                            ' the element count of doc.
                            pbarRestauracion.Maximum = ds.Tables(0).Rows.Count
                            For Each _row As DataRow In ds.Tables(0).Rows
                                ' NSALDO is parsed by XmlConvert, which reads the invariant XML
                                ' number format whatever the machine's culture. "1234.50" becomes
                                ' 1234.50, while "1.234,50" throws FormatException and ends the
                                ' step. The date passed is today's date from Now.Date, not a value
                                ' from the batch.
                                _ctrlRestore.SincronizarClientes(_row.Item("ICLIENTE"), _
                                                                 _row.Item("VREFERENCIA"), _
                                                                 _row.Item("VDESCRIPCION"), _
                                                                 Xml.XmlConvert.ToDecimal(_row.Item("NSALDO")), _
                                                                 _row.Item("IGRUPO"), _
                                                                 _row.Item("ILOCALIDAD"), _
                                                                 _row.Item("VDIRECCION"), _
                                                                 _row.Item("TCONTRIBUYENTE"), _
                                                                 Now.Date, _
                                                                 _row.Item("BACTIVO"))
                                pbarRestauracion.Value = i
                                i += 1
                                Application.DoEvents()
                            Next
                        Else
                            EscribirFinlvNotiRestauracion("Sincronizando Clientes", "No Arroja Información")
                            Exit Try
                        End If

                        'Verificar
                        doc = Nothing
                        ds = Nothing
                        If _ctrlRestore.MarcarCliente(_iIdentificador, CLIENTES) = "Exitoso" Then
                            doc = Nothing
                            doc = _ctrlRestore.XmlCliente(_iToken, _iIdentificador, _iRegistros, _directorio)

                            If doc.Elements.Count > _iRegistros Then
                                Exit Do
                            End If
                            ds = New DataSet
                            i = 1
                            pbarRestauracion.Value = i
                            inte += 1
                            If inte = 2 Then
                                EscribirFinlvNotiRestauracion("Sincronizando Clientes", "Se empieza la paginacion de Clientes")
                            End If
                            EscribirFinlvNotiRestauracion("Sincronizando Clientes", "Paginando Clientes: Pagina " + inte.ToString)
                        Else
                            EscribirFinlvNotiRestauracion("Sincronizando Clientes", "No se pudo marcar Cliente")
                            Exit Try
                        End If
                    Else
                        EscribirFinlvNotiRestauracion("Sincronizando Clientes", "ERROR: Imposible Inicializar Cliente")
                        Exit Try
                    End If
                End If
            Loop

            EscribirFinlvNotiRestauracion("Sincronizando Clientes", "OK")
        Catch ex As Exception
            EscribirFinlvNotiRestauracion("Sincronizando Clientes", "Exception: " + ex.Message)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Uses the same paging as the other steps, with no Inicializar call and with a per-row retry
    ''' for a missing TCONTRIBUYENTE column.
    ''' </summary>
    Private Function SincronizarProveedor(ByVal _iIdentificador, ByVal _iRegistros, ByVal _directorio) As Boolean
        Dim doc As XElement = Nothing
        Try
            EscribirIniciolvNotiRestauracion("Sincronizando Proveedores", "Procesando Proveedores...")

            ds = New DataSet
            i = 1
            inte = 1
            pbarRestauracion.Value = i

            Threading.Thread.Sleep(7500) '<- Sleep por "X" Milisegundos
            doc = _ctrlRestore.XmlProveedor(_iToken, _iIdentificador, _iRegistros, _directorio)

            Do

                If Not IsNothing(doc.Element("Result")) Then
                    EscribirFinlvNotiRestauracion("Sincronizando Proveedores", "ERROR: " + doc.Element("Result").Value)
                    Exit Try
                ElseIf Not IsNothing(doc.Element("ResultDatosNube")) Then
                    If inte >= 2 Then
                        EscribirFinlvNotiRestauracion("Sincronizando Proveedores", "OK")
                        Exit Try
                    Else
                        EscribirFinlvNotiRestauracion("Sincronizando Proveedores", "ADVERTENCIA: " + doc.Element("ResultDatosNube").Value)
                        Exit Try
                    End If
                Else

                    Dim PROVEEDORES As XElement = _
                                        <PROVEEDORES>
                                            <%= From _item In doc.Elements Select _item %>
                                        </PROVEEDORES>

                    PROVEEDORES.Elements.Attributes("IIDENTIFICADOR").Remove()
                    PROVEEDORES.Elements.Attributes("VREFERENCIA").Remove()
                    PROVEEDORES.Elements.Attributes("VDESCRIPCION").Remove()
                    PROVEEDORES.Elements.Attributes("NSALDO").Remove()
                    PROVEEDORES.Elements.Attributes("ILOCALIDAD").Remove()
                    PROVEEDORES.Elements.Attributes("VDIRECCION").Remove()
                    PROVEEDORES.Elements.Attributes("BSYS").Remove()
                    PROVEEDORES.Elements.Attributes("TCONTRIBUYENTE").Remove()
                    PROVEEDORES.Elements.Attributes("BACTIVO").Remove()

                    ' Logged for every page, before the page is read.
                    EscribirFinlvNotiRestauracion("Sincronizando Proveedores", "Inicializando Proveedores")

                    ' ReadXml works on doc, whose elements still carry every attribute that was
                    ' removed from the PROVEEDORES copies.
                    ds.ReadXml(doc.CreateReader)

                    If ds.Tables.Count > 0 Then
                        pbarRestauracion.Maximum = ds.Tables(0).Rows.Count
                        For Each _row As DataRow In ds.Tables(0).Rows
                            ' If no element in the batch has TCONTRIBUYENTE, the table has no such
                            ' column, and reading it throws ArgumentException. The Catch then
                            ' writes the row again with -1 in that position. An ArgumentException
                            ' raised inside SincronizarProveedor leads to the same second call.
                            Try
                                _ctrlRestore.SincronizarProveedor(_row.Item("IPROVEEDOR"),
                                                              _row.Item("VREFERENCIA"),
                                                              _row.Item("VDESCRIPCION"),
                                                              Xml.XmlConvert.ToDecimal(_row.Item("NSALDO")),
                                                              _row.Item("ILOCALIDAD"),
                                                              _row.Item("VDIRECCION"),
                                                              _row.Item("BSYS"),
                                                              IIf(_row.Item("TCONTRIBUYENTE") Is String.Empty Or IsDBNull(_row.Item("TCONTRIBUYENTE")) Or IsNothing(_row.Item("TCONTRIBUYENTE")), -1, _row.Item("TCONTRIBUYENTE")),
                                                              Now.Date,
                                                              _row.Item("BACTIVO"))

                            Catch ex As System.ArgumentException
                                ' The retry reads every other column again. An ArgumentException
                                ' from any other missing column is thrown inside this Catch and
                                ' reaches the step's outer Catch.
                                _ctrlRestore.SincronizarProveedor(_row.Item("IPROVEEDOR"),
                                                              _row.Item("VREFERENCIA"),
                                                              _row.Item("VDESCRIPCION"),
                                                              Xml.XmlConvert.ToDecimal(_row.Item("NSALDO")),
                                                              _row.Item("ILOCALIDAD"),
                                                              _row.Item("VDIRECCION"),
                                                              _row.Item("BSYS"),
                                                              -1,
                                                              Now.Date,
                                                              _row.Item("BACTIVO"))
                            End Try

                            pbarRestauracion.Value = i
                            i += 1
                            Application.DoEvents()
                        Next
                    Else
                        EscribirFinlvNotiRestauracion("Sincronizando Proveedores", "No Arroja Información")
                        Exit Try
                    End If

                    'Verificar
                    doc = Nothing
                    ds = Nothing
                    If _ctrlRestore.MarcarProveedor(_iIdentificador, PROVEEDORES) = "Exitoso" Then
                        doc = Nothing
                        doc = _ctrlRestore.XmlProveedor(_iToken, _iIdentificador, _iRegistros, _directorio)

                        If doc.Elements.Count > _iRegistros Then
                            Exit Do
                        End If
                        ds = New DataSet
                        i = 1
                        pbarRestauracion.Value = i
                        inte += 1
                        If inte = 2 Then
                            EscribirFinlvNotiRestauracion("Sincronizando Proveedores", "Se empieza la paginacion de Proveedores")
                        End If
                        EscribirFinlvNotiRestauracion("Sincronizando Proveedores", "Paginando Proveedores: Pagina " + inte.ToString)
                    Else
                        EscribirFinlvNotiRestauracion("Sincronizando Proveedores", "No se pudo marcar Proveedores")
                        Exit Try
                    End If

                End If
            Loop

            EscribirFinlvNotiRestauracion("Sincronizando Proveedores", "OK")

        Catch ex As Exception
            EscribirFinlvNotiRestauracion("Sincronizando Proveedores", "Exception: " + ex.Message)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Uses the same paging as the others, with no Inicializar call. Each row passes nineteen
    ''' columns from the batch plus today's date.
    ''' </summary>
    Private Function SincronizarProductos(ByVal _iIdentificador, ByVal _iRegistros, ByVal _directorio) As Boolean
        Dim doc As XElement = Nothing
        Try
            EscribirIniciolvNotiRestauracion("Sincronizando Productos", "Procesando Productos...")

            ds = New DataSet
            i = 1
            inte = 1
            pbarRestauracion.Value = i

            Threading.Thread.Sleep(7500) '<- Sleep por "X" Milisegundos
            doc = _ctrlRestore.XmlProducto(_iToken, _iIdentificador, _iRegistros, _directorio)

            Do

                If Not IsNothing(doc.Element("Result")) Then
                    EscribirFinlvNotiRestauracion("Sincronizando Productos", "ERROR: " + doc.Element("Result").Value)
                    Exit Try
                ElseIf Not IsNothing(doc.Element("ResultDatosNube")) Then
                    If inte >= 2 Then
                        EscribirFinlvNotiRestauracion("Sincronizando Productos", "OK")
                        Exit Try
                    Else
                        EscribirFinlvNotiRestauracion("Sincronizando Productos", "ADVERTENCIA: " + doc.Element("ResultDatosNube").Value)
                        Exit Try
                    End If
                Else

                    Dim PRODUCTOS As XElement = _
                                        <PRODUCTOS>
                                            <%= From _item In doc.Elements Select _item %>
                                        </PRODUCTOS>

                    ' The twenty attributes listed here are removed from the copies, leaving
                    ' IPRODUCTO as the key for MarcarProducto.
                    PRODUCTOS.Elements.Attributes("IIDENTIFICADOR").Remove()
                    PRODUCTOS.Elements.Attributes("IFABRICANTE").Remove()
                    PRODUCTOS.Elements.Attributes("VREFERENCIA").Remove()
                    PRODUCTOS.Elements.Attributes("VDESCRIPCION").Remove()
                    PRODUCTOS.Elements.Attributes("VCODBARRA").Remove()
                    PRODUCTOS.Elements.Attributes("ISUBCLASE").Remove()
                    PRODUCTOS.Elements.Attributes("ITIPO").Remove()
                    PRODUCTOS.Elements.Attributes("IPRESENTACION").Remove()
                    PRODUCTOS.Elements.Attributes("IPRINCIPIOACTIVO").Remove()
                    PRODUCTOS.Elements.Attributes("ITRANSITO").Remove()
                    PRODUCTOS.Elements.Attributes("IALICUOTA").Remove()
                    PRODUCTOS.Elements.Attributes("ISTOCKMIN").Remove()
                    PRODUCTOS.Elements.Attributes("ISTOCKMAX").Remove()
                    PRODUCTOS.Elements.Attributes("TFALLA").Remove()
                    PRODUCTOS.Elements.Attributes("TREPOSICION").Remove()
                    PRODUCTOS.Elements.Attributes("IUNIDADMANEJO").Remove()
                    PRODUCTOS.Elements.Attributes("BDETALLADO").Remove()
                    PRODUCTOS.Elements.Attributes("TTIPODETALLADO").Remove()
                    PRODUCTOS.Elements.Attributes("DACTREG").Remove()
                    PRODUCTOS.Elements.Attributes("BACTIVO").Remove()

                    EscribirFinlvNotiRestauracion("Sincronizando Productos", "Inicializando Productos")

                    ds.ReadXml(doc.CreateReader)

                    If ds.Tables.Count > 0 Then

                        pbarRestauracion.Maximum = ds.Tables(0).Rows.Count
                        For Each _row As DataRow In ds.Tables(0).Rows
                            ' Values go through as the text ReadXml produced, with no conversion
                            ' here. A column absent from the whole batch throws ArgumentException
                            ' and ends the step.
                            _ctrlRestore.SincronizarProductos(_row.Item("IPRODUCTO"),
                                                          _row.Item("IFABRICANTE"),
                                                          _row.Item("VREFERENCIA"),
                                                          _row.Item("VDESCRIPCION"),
                                                          _row.Item("VCODBARRA"),
                                                          _row.Item("ISUBCLASE"),
                                                          _row.Item("ITIPO"),
                                                          _row.Item("IPRESENTACION"),
                                                          _row.Item("IPRINCIPIOACTIVO"),
                                                          _row.Item("ITRANSITO"),
                                                          _row.Item("IALICUOTA"),
                                                          _row.Item("ISTOCKMIN"),
                                                          _row.Item("ISTOCKMAX"),
                                                          _row.Item("TFALLA"),
                                                          _row.Item("TREPOSICION"),
                                                          _row.Item("IUNIDADMANEJO"),
                                                          _row.Item("BDETALLADO"),
                                                          _row.Item("TTIPODETALLADO"),
                                                          Now.Date,
                                                          _row.Item("BACTIVO"))
                            pbarRestauracion.Value = i
                            i += 1
                            Application.DoEvents()
                        Next
                    Else
                        EscribirFinlvNotiRestauracion("Sincronizando Productos", "No Arroja Información")
                        Exit Try
                    End If


                    'Verificar
                    doc = Nothing
                    ds = Nothing
                    If _ctrlRestore.MarcarProducto(_iIdentificador, PRODUCTOS) = "Exitoso" Then
                        doc = Nothing
                        doc = _ctrlRestore.XmlProducto(_iToken, _iIdentificador, _iRegistros, _directorio)

                        If doc.Elements.Count > _iRegistros Then
                            Exit Do
                        End If
                        ds = New DataSet
                        i = 1
                        pbarRestauracion.Value = i
                        inte += 1
                        If inte = 2 Then
                            EscribirFinlvNotiRestauracion("Sincronizando Productos", "Se empieza la paginacion de Productos")
                        End If
                        EscribirFinlvNotiRestauracion("Sincronizando Productos", "Paginando Productos: Pagina " + inte.ToString)
                    Else
                        EscribirFinlvNotiRestauracion("Sincronizando Productos", "No se pudo marcar Productos")
                        Exit Try
                    End If

                End If
            Loop

            EscribirFinlvNotiRestauracion("Sincronizando Productos", "OK")

        Catch ex As Exception
            EscribirFinlvNotiRestauracion("Sincronizando Productos", "Exception: " + ex.Message)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Uses the same paging as SincronizarCorrelativos. InicializarInventario receives each page's
    ''' key list, but its log line is written only for the first page.
    ''' </summary>
    Private Function SincronizarInventario(ByVal _iIdentificador, ByVal _iRegistros, ByVal _directorio) As Boolean
        Dim doc As XElement = Nothing
        Try
            EscribirIniciolvNotiRestauracion("Sincronizando Inventario", "Procesando Inventario...")

            ds = New DataSet
            i = 1
            inte = 1
            pbarRestauracion.Value = i

            Threading.Thread.Sleep(7500) '<- Sleep por "X" Milisegundos
            doc = _ctrlRestore.XmlInventario(_iToken, _iIdentificador, _iRegistros, _directorio)

            Do

                If Not IsNothing(doc.Element("Result")) Then
                    EscribirFinlvNotiRestauracion("Sincronizando Inventario", "ERROR: " + doc.Element("Result").Value)
                    Exit Try
                ElseIf Not IsNothing(doc.Element("ResultDatosNube")) Then
                    If inte >= 2 Then
                        EscribirFinlvNotiRestauracion("Sincronizando Inventario", "OK")
                        Exit Try
                    Else
                        EscribirFinlvNotiRestauracion("Sincronizando Inventario", "ADVERTENCIA: " + doc.Element("ResultDatosNube").Value)
                        Exit Try
                    End If
                Else

                    Dim INVENTARIOS As XElement = _
                                        <INVENTARIOS>
                                            <%= From _item In doc.Elements Select _item %>
                                        </INVENTARIOS>

                    ' IINVENTARIO is not in this removal list, so it is the key the inventory
                    ' copies keep.
                    INVENTARIOS.Elements.Attributes("IIDENTIFICADOR").Remove()
                    INVENTARIOS.Elements.Attributes("IUBICACION").Remove()
                    INVENTARIOS.Elements.Attributes("IPRODUCTO").Remove()
                    INVENTARIOS.Elements.Attributes("ILOTE").Remove()
                    INVENTARIOS.Elements.Attributes("NPRECIO").Remove()
                    INVENTARIOS.Elements.Attributes("ICANTIDAD").Remove()
                    INVENTARIOS.Elements.Attributes("IRESERVADO").Remove()
                    INVENTARIOS.Elements.Attributes("BTROQUELADO").Remove()
                    INVENTARIOS.Elements.Attributes("DACTREG").Remove()
                    INVENTARIOS.Elements.Attributes("BACTIVO").Remove()

                    ' Called on every page, not only the first; the If below limits only the log
                    ' line.
                    If _ctrlRestore.InicializarInventario(INVENTARIOS) Then
                        If inte = 1 Then
                            EscribirFinlvNotiRestauracion("Sincronizando Inventario", "Inicializando Inventario")
                        End If
                        ds.ReadXml(doc.CreateReader)

                        If ds.Tables.Count > 0 Then
                            pbarRestauracion.Maximum = ds.Tables(0).Rows.Count
                            For Each _row As DataRow In ds.Tables(0).Rows
                                ' The argument order differs from the attribute order: IINVENTARIO
                                ' goes fifth, after the NPRECIO value parsed by XmlConvert.
                                _ctrlRestore.SincronizarInventario(_row.Item("IUBICACION"),
                                                               _row.Item("IPRODUCTO"),
                                                               _row.Item("ILOTE"),
                                                               Xml.XmlConvert.ToDecimal(_row.Item("NPRECIO")),
                                                               _row.Item("IINVENTARIO"),
                                                               _row.Item("ICANTIDAD"),
                                                               _row.Item("IRESERVADO"),
                                                               _row.Item("BTROQUELADO"),
                                                               Now.Date,
                                                               _row.Item("BACTIVO"))
                                pbarRestauracion.Value = i
                                i += 1
                                Application.DoEvents()
                            Next
                        Else
                            EscribirFinlvNotiRestauracion("Sincronizando Inventario", "No Arroja Información")
                            Exit Try
                        End If

                        'Verificar
                        doc = Nothing
                        ds = Nothing
                        If _ctrlRestore.MarcarInventario(_iIdentificador, INVENTARIOS) = "Exitoso" Then
                            doc = Nothing
                            doc = _ctrlRestore.XmlInventario(_iToken, _iIdentificador, _iRegistros, _directorio)

                            If doc.Elements.Count > _iRegistros Then
                                Exit Do
                            End If
                            ds = New DataSet
                            i = 1
                            pbarRestauracion.Value = i
                            inte += 1
                            If inte = 2 Then
                                EscribirFinlvNotiRestauracion("Sincronizando Inventario", "Se empieza la paginacion del Inventario")
                            End If
                            EscribirFinlvNotiRestauracion("Sincronizando Inventario", "Paginando Inventario: Pagina " + inte.ToString)
                        Else
                            EscribirFinlvNotiRestauracion("Sincronizando Inventario", "No se pudo marcar Inventario")
                            Exit Try
                        End If
                    Else
                        EscribirFinlvNotiRestauracion("Sincronizando Inventario", "ERROR: Imposible Inicializar Inventario")
                        Exit Try
                    End If

                End If
            Loop

            EscribirFinlvNotiRestauracion("Sincronizando Inventario", "OK")

        Catch ex As Exception
            EscribirFinlvNotiRestauracion("Sincronizando Inventario", "Exception: " + ex.Message)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Handles records that carry a DETALLES child. The header values come from the inferred table,
    ''' and the DETALLES element of the same record is passed whole. A record without DETALLES is
    ''' not written.
    ''' </summary>
    Private Function SincronizarFactura(ByVal _iIdentificador, ByVal _iRegistros, ByVal _directorio) As Boolean
        Dim doc As XElement = Nothing
        Try
            EscribirIniciolvNotiRestauracion("Sincronizando Factura", "Procesando Factura...")

            ds = New DataSet
            i = 1
            inte = 1
            pbarRestauracion.Value = i

            Threading.Thread.Sleep(7500) '<- Sleep por "X" Milisegundos
            doc = _ctrlRestore.XmlFactura(_iToken, _iIdentificador, _iRegistros, _directorio)

            Do

                If Not IsNothing(doc.Element("Result")) Then
                    EscribirFinlvNotiRestauracion("Sincronizando Factura", "ERROR: " + doc.Element("Result").Value)
                    Exit Try
                ElseIf Not IsNothing(doc.Element("ResultDatosNube")) Then
                    If inte >= 2 Then
                        EscribirFinlvNotiRestauracion("Sincronizando Factura", "OK")
                        Exit Try
                    Else
                        EscribirFinlvNotiRestauracion("Sincronizando Factura", "ADVERTENCIA: " + doc.Element("ResultDatosNube").Value)
                        Exit Try
                    End If
                Else

                    Dim FACTURAS As XElement = _
                                        <FACTURAS>
                                            <%= From _item In doc.Elements Select _item %>
                                        </FACTURAS>

                    ' Of the attributes the rows below read, only IFACTURA is left on the copies
                    ' after these removals.
                    FACTURAS.Elements.Attributes("IIDENTIFICADOR").Remove()
                    FACTURAS.Elements.Attributes("VSERIEFISCAL").Remove()
                    FACTURAS.Elements.Attributes("IFACTURACLI").Remove()
                    FACTURAS.Elements.Attributes("IORDENDESPACHO").Remove()
                    FACTURAS.Elements.Attributes("ICODCLI").Remove()
                    FACTURAS.Elements.Attributes("VREFERENCIA").Remove()
                    FACTURAS.Elements.Attributes("VDESCRIPCION").Remove()
                    FACTURAS.Elements.Attributes("ILOCALIDAD").Remove()
                    FACTURAS.Elements.Attributes("VDIRECCION").Remove()
                    FACTURAS.Elements.Attributes("DFECHA").Remove()
                    FACTURAS.Elements.Attributes("NMONTOTOTAL").Remove()
                    FACTURAS.Elements.Attributes("NMONTOGRAVADO").Remove()
                    FACTURAS.Elements.Attributes("NMONTOEXENTO").Remove()
                    FACTURAS.Elements.Attributes("NMONTOALICUOTA").Remove()
                    FACTURAS.Elements.Attributes("ICAJABITACORA").Remove()
                    FACTURAS.Elements.Attributes("DACTREG").Remove()
                    FACTURAS.Elements.Attributes("BACTIVO").Remove()
                    ' Descendants.Remove drops every child of the copied records, so the list
                    ' given to MarcarFactura carries no detail lines. doc keeps its DETALLES for
                    ' the loop below.
                    FACTURAS.Elements.Descendants.Remove()

                    ' With nested DETALLES, ReadXml infers more than one table. The loop takes
                    ' Tables(0) as the records' table and pairs its rows with doc's children by
                    ' position.
                    ds.ReadXml(doc.CreateReader)

                    If ds.Tables.Count > 0 Then
                        pbarRestauracion.Maximum = doc.Elements.Count
                        For Each _row As DataRow In ds.Tables(0).Rows

                            ' i - 1 turns the 1-based counter into the zero-based position in
                            ' doc.Elements, pairing row n with child n.
                            Dim _Detalle As XElement = doc.Elements.ElementAt(i - 1).Element("DETALLES")

                            ' Example with three records where the second has no DETALLES: i = 1
                            ' is written, i = 2 is skipped without moving the bar, and i = 3 is
                            ' written, so the bar jumps to 3. The skipped record is still in
                            ' FACTURAS and is marked with the rest.
                            If Not IsNothing(_Detalle) Then
                                _ctrlRestore.SincronizarFactura(_row.Item("IFACTURA"),
                                                            _row.Item("VSERIEFISCAL"),
                                                            _row.Item("IFACTURACLI"),
                                                            _row.Item("IORDENDESPACHO"),
                                                            _row.Item("ICODCLI"),
                                                            _row.Item("VREFERENCIA"),
                                                            _row.Item("VDESCRIPCION"),
                                                            _row.Item("ILOCALIDAD"),
                                                            _row.Item("VDIRECCION"),
                                                            _row.Item("DFECHA"),
                                                            Xml.XmlConvert.ToDecimal(_row.Item("NMONTOTOTAL")),
                                                            Xml.XmlConvert.ToDecimal(_row.Item("NMONTOGRAVADO")),
                                                            Xml.XmlConvert.ToDecimal(_row.Item("NMONTOEXENTO")),
                                                            Xml.XmlConvert.ToDecimal(_row.Item("NMONTOALICUOTA")),
                                                            _row.Item("ICAJABITACORA"),
                                                            _row.Item("BACTIVO"),
                                                            Now.Date,
                                                            _Detalle)
                                pbarRestauracion.Value = i
                                Application.DoEvents()
                            End If
                            ' Raised outside the If so that the row-to-child pairing stays aligned
                            ' after a skip.
                            i += 1

                        Next

                    Else
                        EscribirFinlvNotiRestauracion("Sincronizando Factura", "No Arroja Información")
                        Exit Try
                    End If

                    'Verificar
                    doc = Nothing
                    ds = Nothing
                    If _ctrlRestore.MarcarFactura(_iIdentificador, FACTURAS) = "Exitoso" Then
                        doc = Nothing
                        doc = _ctrlRestore.XmlFactura(_iToken, _iIdentificador, _iRegistros, _directorio)

                        If doc.Elements.Count > _iRegistros Then
                            Exit Do
                        End If
                        ds = New DataSet
                        i = 1
                        pbarRestauracion.Value = i
                        inte += 1
                        If inte = 2 Then
                            EscribirFinlvNotiRestauracion("Sincronizando Factura", "Se empieza la paginacion de las Factura")
                        End If
                        EscribirFinlvNotiRestauracion("Sincronizando Factura", "Paginando Factura: Pagina " + inte.ToString)
                    Else
                        EscribirFinlvNotiRestauracion("Sincronizando Factura", "No se pudo marcar Factura")
                        Exit Try
                    End If

                End If
            Loop

            EscribirFinlvNotiRestauracion("Sincronizando Factura", "OK")

        Catch ex As Exception
            EscribirFinlvNotiRestauracion("Sincronizando Factura", "Exception: " + ex.Message)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Uses the same detail-carrying pattern as SincronizarFactura, keyed by IDEVOLUCION and with
    ''' VOBSERVACION passed in addition.
    ''' </summary>
    Private Function SincronizarDevolucion(ByVal _iIdentificador, ByVal _iRegistros, ByVal _directorio) As Boolean
        Dim doc As XElement = Nothing
        Try
            EscribirIniciolvNotiRestauracion("Sincronizando Solicitud de Reclamo Devolución", "Procesando Solicitud de Reclamo Devolución...")

            ds = New DataSet
            i = 1
            inte = 1
            pbarRestauracion.Value = i

            Threading.Thread.Sleep(7500) '<- Sleep por "X" Milisegundos
            doc = _ctrlRestore.XmlDevolucion(_iToken, _iIdentificador, _iRegistros, _directorio)

            Do

                If Not IsNothing(doc.Element("Result")) Then
                    EscribirFinlvNotiRestauracion("Sincronizando Solicitud de Reclamo Devolución", "ERROR: " + doc.Element("Result").Value)
                    Exit Try
                ElseIf Not IsNothing(doc.Element("ResultDatosNube")) Then
                    If inte >= 2 Then
                        EscribirFinlvNotiRestauracion("Sincronizando Solicitud de Reclamo Devolución", "OK")
                        Exit Try
                    Else
                        EscribirFinlvNotiRestauracion("Sincronizando Solicitud de Reclamo Devolución", "ADVERTENCIA: " + doc.Element("ResultDatosNube").Value)
                        Exit Try
                    End If
                Else

                    Dim DEVOLUCIONES As XElement = _
                                        <DEVOLUCIONES>
                                            <%= From _item In doc.Elements Select _item %>
                                        </DEVOLUCIONES>

                    DEVOLUCIONES.Elements.Attributes("IIDENTIFICADOR").Remove()
                    DEVOLUCIONES.Elements.Attributes("IDEVOLUCIONCLI").Remove()
                    DEVOLUCIONES.Elements.Attributes("IFACTURA").Remove()
                    DEVOLUCIONES.Elements.Attributes("ICODCLI").Remove()
                    DEVOLUCIONES.Elements.Attributes("VREFERENCIA").Remove()
                    DEVOLUCIONES.Elements.Attributes("VDESCRIPCION").Remove()
                    DEVOLUCIONES.Elements.Attributes("ILOCALIDAD").Remove()
                    DEVOLUCIONES.Elements.Attributes("VDIRECCION").Remove()
                    DEVOLUCIONES.Elements.Attributes("DFECHA").Remove()
                    DEVOLUCIONES.Elements.Attributes("NMONTOTOTAL").Remove()
                    DEVOLUCIONES.Elements.Attributes("NMONTOGRAVADO").Remove()
                    DEVOLUCIONES.Elements.Attributes("NMONTOEXENTO").Remove()
                    DEVOLUCIONES.Elements.Attributes("NMONTOALICUOTA").Remove()
                    DEVOLUCIONES.Elements.Attributes("ICAJABITACORA").Remove()
                    DEVOLUCIONES.Elements.Attributes("VOBSERVACION").Remove()
                    DEVOLUCIONES.Elements.Attributes("DACTREG").Remove()
                    DEVOLUCIONES.Elements.Attributes("BACTIVO").Remove()
                    ' Detail children are removed from the copies only; doc still holds them for
                    ' the positional lookup below.
                    DEVOLUCIONES.Elements.Descendants.Remove()

                    ds.ReadXml(doc.CreateReader)

                    If ds.Tables.Count > 0 Then
                        pbarRestauracion.Maximum = doc.Elements.Count
                        For Each _row As DataRow In ds.Tables(0).Rows

                            ' Same positional pairing as in SincronizarFactura, relying on i
                            ' having been reset to 1 before this page.
                            Dim _Detalle As XElement = doc.Elements.ElementAt(i - 1).Element("DETALLES")

                            If Not IsNothing(_Detalle) Then
                                _ctrlRestore.SincronizarDevolucion(_row.Item("IDEVOLUCION"),
                                                            _row.Item("IDEVOLUCIONCLI"),
                                                            _row.Item("IFACTURA"),
                                                            _row.Item("ICODCLI"),
                                                            _row.Item("VREFERENCIA"),
                                                            _row.Item("VDESCRIPCION"),
                                                            _row.Item("ILOCALIDAD"),
                                                            _row.Item("VDIRECCION"),
                                                            _row.Item("DFECHA"),
                                                            Xml.XmlConvert.ToDecimal(_row.Item("NMONTOTOTAL")),
                                                            Xml.XmlConvert.ToDecimal(_row.Item("NMONTOGRAVADO")),
                                                            Xml.XmlConvert.ToDecimal(_row.Item("NMONTOEXENTO")),
                                                            Xml.XmlConvert.ToDecimal(_row.Item("NMONTOALICUOTA")),
                                                            _row.Item("ICAJABITACORA"),
                                                            _row.Item("VOBSERVACION"),
                                                            _row.Item("BACTIVO"),
                                                            Now.Date,
                                                            _Detalle)
                                pbarRestauracion.Value = i
                                Application.DoEvents()
                            End If
                            i += 1

                        Next

                    Else
                        EscribirFinlvNotiRestauracion("Sincronizando Solicitud de Reclamo Devolución", "No Arroja Información")
                        Exit Try
                    End If

                    'Verificar
                    doc = Nothing
                    ds = Nothing
                    If _ctrlRestore.MarcarDevolucion(_iIdentificador, DEVOLUCIONES) = "Exitoso" Then
                        doc = Nothing
                        doc = _ctrlRestore.XmlDevolucion(_iToken, _iIdentificador, _iRegistros, _directorio)

                        If doc.Elements.Count > _iRegistros Then
                            Exit Do
                        End If
                        ds = New DataSet
                        i = 1
                        pbarRestauracion.Value = i
                        inte += 1
                        If inte = 2 Then
                            EscribirFinlvNotiRestauracion("Sincronizando Solicitud de Reclamo Devolución", "Se empieza la paginacion de las Solicitudes de Reclamo Devolución")
                        End If
                        EscribirFinlvNotiRestauracion("Sincronizando Solicitud de Reclamo Devolución", "Paginando Solicitud de Reclamo Devolución: Pagina " + inte.ToString)
                    Else
                        EscribirFinlvNotiRestauracion("Sincronizando Solicitud de Reclamo Devolución", "No se pudo marcar Devolución")
                        Exit Try
                    End If

                End If
            Loop

            EscribirFinlvNotiRestauracion("Sincronizando Solicitud de Reclamo Devolución", "OK")

        Catch ex As Exception
            EscribirFinlvNotiRestauracion("Sincronizando Solicitud de Reclamo Devolución", "Exception: " + ex.Message)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Uses the same detail-carrying pattern as SincronizarFactura for records keyed by
    ''' IORDENCOMPRA; only NMONTO goes through XmlConvert.
    ''' </summary>
    Private Function SincronizarOrdenCompra(ByVal _iIdentificador, ByVal _iRegistros, ByVal _directorio) As Boolean
        Dim doc As XElement = Nothing
        Try
            EscribirIniciolvNotiRestauracion("Sincronizando Ordenes de Compra", "Procesando Ordenes de Compra...")

            ds = New DataSet
            i = 1
            inte = 1
            pbarRestauracion.Value = i

            Threading.Thread.Sleep(7500) '<- Sleep por "X" Milisegundos
            doc = _ctrlRestore.XmlOrdenCompra(_iToken, _iIdentificador, _iRegistros, _directorio)

            Do

                If Not IsNothing(doc.Element("Result")) Then
                    EscribirFinlvNotiRestauracion("Sincronizando Ordenes de Compra", "ERROR: " + doc.Element("Result").Value)
                    Exit Try
                ElseIf Not IsNothing(doc.Element("ResultDatosNube")) Then
                    If inte >= 2 Then
                        EscribirFinlvNotiRestauracion("Sincronizando Ordenes de Compra", "OK")
                        Exit Try
                    Else
                        EscribirFinlvNotiRestauracion("Sincronizando Ordenes de Compra", "ADVERTENCIA: " + doc.Element("ResultDatosNube").Value)
                        Exit Try
                    End If
                Else

                    Dim ORDENES As XElement = _
                                        <ORDENES>
                                            <%= From _item In doc.Elements Select _item %>
                                        </ORDENES>

                    ORDENES.Elements.Attributes("IIDENTIFICADOR").Remove()
                    ORDENES.Elements.Attributes("IPROVEEDOR").Remove()
                    ORDENES.Elements.Attributes("IENTIDAD").Remove()
                    ORDENES.Elements.Attributes("TESTATUS").Remove()
                    ORDENES.Elements.Attributes("NMONTO").Remove()
                    ORDENES.Elements.Attributes("DFECHA").Remove()
                    ORDENES.Elements.Attributes("DACTREG").Remove()
                    ORDENES.Elements.Attributes("BACTIVO").Remove()
                    ' Stripping the detail children leaves each copy with the IORDENCOMPRA key for
                    ' MarcarOrdenCompra.
                    ORDENES.Elements.Descendants.Remove()

                    ds.ReadXml(doc.CreateReader)

                    If ds.Tables.Count > 0 Then
                        pbarRestauracion.Maximum = doc.Elements.Count
                        For Each _row As DataRow In ds.Tables(0).Rows
                            ' Pairing by position works because i is 1 when the loop starts, which
                            ' the reset before the first fetch and after each mark ensures.
                            Dim _Detalle As XElement = doc.Elements.ElementAt(i - 1).Element("DETALLES")

                            If Not IsNothing(_Detalle) Then
                                'inserta las ordenes, recibe el detalle para hacer los inserts
                                _ctrlRestore.SincronizarOrdenCompra(_row.Item("IORDENCOMPRA"), _row.Item("IPROVEEDOR"), _row.Item("IENTIDAD"), _row.Item("TESTATUS"), Xml.XmlConvert.ToDecimal(_row.Item("NMONTO")), _row.Item("DFECHA"), _row.Item("BACTIVO"), Now.Date, _Detalle)
                                pbarRestauracion.Value = i
                                Application.DoEvents()
                            End If
                            i += 1
                        Next
                    Else
                        EscribirFinlvNotiRestauracion("Sincronizando Ordenes de Compra", "No Arroja Información")
                        Exit Try
                    End If

                    'Verificar
                    doc = Nothing
                    ds = Nothing
                    If _ctrlRestore.MarcarOrdenCompra(_iIdentificador, ORDENES) = "Exitoso" Then
                        doc = Nothing
                        doc = _ctrlRestore.XmlOrdenCompra(_iToken, _iIdentificador, _iRegistros, _directorio)

                        If doc.Elements.Count > _iRegistros Then
                            Exit Do
                        End If
                        ds = New DataSet
                        i = 1
                        pbarRestauracion.Value = i
                        inte += 1
                        If inte = 2 Then
                            EscribirFinlvNotiRestauracion("Sincronizando Ordenes de Compra", "Se empieza la paginacion de las Ordenes de Compra")
                        End If
                        EscribirFinlvNotiRestauracion("Sincronizando Ordenes de Compra", "Paginando Ordenes de Compra: Pagina " + inte.ToString)
                    Else
                        EscribirFinlvNotiRestauracion("Sincronizando Ordenes de Compra", "No se pudo marcar Ordenes de Compra")
                        Exit Try
                    End If

                End If
            Loop

            EscribirFinlvNotiRestauracion("Sincronizando Ordenes de Compra", "OK")

        Catch ex As Exception
            EscribirFinlvNotiRestauracion("Sincronizando Ordenes de Compra", "Exception: " + ex.Message)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Uses the same detail-carrying pattern for records keyed by ICOMPRA. Four amounts are parsed
    ''' by XmlConvert, and DFECHAFAC and DFECHAING are passed as read.
    ''' </summary>
    Private Function SincronizarCompra(ByVal _iIdentificador, ByVal _iRegistros, ByVal _directorio) As Boolean
        Dim doc As XElement = Nothing
        Try
            EscribirIniciolvNotiRestauracion("Sincronizando Compra", "Procesando Compra...")

            ds = New DataSet
            i = 1
            inte = 1
            pbarRestauracion.Value = i

            Threading.Thread.Sleep(7500) '<- Sleep por "X" Milisegundos
            doc = _ctrlRestore.XmlCompra(_iToken, _iIdentificador, _iRegistros, _directorio)

            Do

                If Not IsNothing(doc.Element("Result")) Then
                    EscribirFinlvNotiRestauracion("Sincronizando Compra", "ERROR: " + doc.Element("Result").Value)
                    Exit Try
                ElseIf Not IsNothing(doc.Element("ResultDatosNube")) Then
                    If inte >= 2 Then
                        EscribirFinlvNotiRestauracion("Sincronizando Compra", "OK")
                        Exit Try
                    Else
                        EscribirFinlvNotiRestauracion("Sincronizando Compra", "ADVERTENCIA: " + doc.Element("ResultDatosNube").Value)
                        Exit Try
                    End If
                Else

                    Dim COMPRAS As XElement = _
                                        <COMPRAS>
                                            <%= From _item In doc.Elements Select _item %>
                                        </COMPRAS>

                    COMPRAS.Elements.Attributes("IIDENTIFICADOR").Remove()
                    COMPRAS.Elements.Attributes("IFACTURA").Remove()
                    COMPRAS.Elements.Attributes("ICONTROL").Remove()
                    COMPRAS.Elements.Attributes("IPROVEEDOR").Remove()
                    COMPRAS.Elements.Attributes("IENTIDAD").Remove()
                    COMPRAS.Elements.Attributes("TESTATUS").Remove()
                    COMPRAS.Elements.Attributes("NMONTOTOTAL").Remove()
                    COMPRAS.Elements.Attributes("NMONTOGRAVADO").Remove()
                    COMPRAS.Elements.Attributes("NMONTOEXENTO").Remove()
                    COMPRAS.Elements.Attributes("NMONTOALICUOTA").Remove()
                    COMPRAS.Elements.Attributes("DFECHAFAC").Remove()
                    COMPRAS.Elements.Attributes("DFECHAING").Remove()
                    COMPRAS.Elements.Attributes("DACTREG").Remove()
                    COMPRAS.Elements.Attributes("BACTIVO").Remove()
                    COMPRAS.Elements.Descendants.Remove()

                    ds.ReadXml(doc.CreateReader)

                    If ds.Tables.Count > 0 Then
                        ' The maximum counts every child of doc, including any skipped for lacking
                        ' DETALLES. So the bar stops short of full when the last records of a page
                        ' are skipped.
                        pbarRestauracion.Maximum = doc.Elements.Count
                        For Each _row As DataRow In ds.Tables(0).Rows
                            Dim _Detalle As XElement = doc.Elements.ElementAt(i - 1).Element("DETALLES")

                            If Not IsNothing(_Detalle) Then
                                'inserta las compras, recibe el detalle para hacer los inserts
                                _ctrlRestore.SincronizarCompra(_row.Item("ICOMPRA"),
                                                               _row.Item("IFACTURA"),
                                                               _row.Item("ICONTROL"),
                                                               _row.Item("IPROVEEDOR"),
                                                               _row.Item("IENTIDAD"),
                                                               _row.Item("TESTATUS"),
                                                               Xml.XmlConvert.ToDecimal(_row.Item("NMONTOTOTAL")),
                                                               Xml.XmlConvert.ToDecimal(_row.Item("NMONTOGRAVADO")),
                                                               Xml.XmlConvert.ToDecimal(_row.Item("NMONTOEXENTO")),
                                                               Xml.XmlConvert.ToDecimal(_row.Item("NMONTOALICUOTA")),
                                                               _row.Item("DFECHAFAC"),
                                                               _row.Item("DFECHAING"),
                                                               _row.Item("BACTIVO"),
                                                               Now.Date,
                                                               _Detalle)
                                pbarRestauracion.Value = i
                                Application.DoEvents()
                            End If
                            i += 1
                        Next
                    Else
                        EscribirFinlvNotiRestauracion("Sincronizando Compra", "No Arroja Información")
                        Exit Try
                    End If

                    'Verificar
                    doc = Nothing
                    ds = Nothing
                    If _ctrlRestore.MarcarCompra(_iIdentificador, COMPRAS) = "Exitoso" Then
                        doc = Nothing
                        doc = _ctrlRestore.XmlCompra(_iToken, _iIdentificador, _iRegistros, _directorio)

                        If doc.Elements.Count > _iRegistros Then
                            Exit Do
                        End If
                        ds = New DataSet
                        i = 1
                        pbarRestauracion.Value = i
                        inte += 1
                        If inte = 2 Then
                            EscribirFinlvNotiRestauracion("Sincronizando Compra", "Se empieza la paginacion de las Compras")
                        End If
                        EscribirFinlvNotiRestauracion("Sincronizando Compra", "Paginando Compras: Pagina " + inte.ToString)
                    Else
                        EscribirFinlvNotiRestauracion("Sincronizando Compra", "No se pudo marcar Compra")
                        Exit Try
                    End If

                End If

            Loop

            EscribirFinlvNotiRestauracion("Sincronizando Compra", "OK")

        Catch ex As Exception
            ' The exception line is added through EscribirIniciolvNotiRestauracion, whose
            ' behaviour matches the closing call the other steps use.
            EscribirIniciolvNotiRestauracion("Sincronizando Compra", "Exception: " + ex.Message)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Uses the detail-carrying pattern for records keyed by ICONFIGURACIONSISTEMA. Unlike
    ''' SincronizarFactura, it sets the bar maximum from the row count.
    ''' </summary>
    Private Function SincronizarConfiguracion(ByVal _iIdentificador, ByVal _iRegistros, ByVal _directorio) As Boolean
        Dim doc As XElement = Nothing
        Try
            EscribirIniciolvNotiRestauracion("Sincronizando Configuracion", "Procesando Configuracion...")

            ds = New DataSet
            i = 1
            inte = 1
            pbarRestauracion.Value = i

            Threading.Thread.Sleep(7500) '<- Sleep por "X" Milisegundos
            doc = _ctrlRestore.XmlConfiguracion(_iToken, _iIdentificador, _iRegistros, _directorio)

            Do

                If Not IsNothing(doc.Element("Result")) Then
                    EscribirFinlvNotiRestauracion("Sincronizando Configuracion", "ERROR: " + doc.Element("Result").Value)
                    Exit Try
                ElseIf Not IsNothing(doc.Element("ResultDatosNube")) Then
                    If inte >= 2 Then
                        EscribirFinlvNotiRestauracion("Sincronizando Configuracion", "OK")
                        Exit Try
                    Else
                        EscribirFinlvNotiRestauracion("Sincronizando Configuracion", "ADVERTENCIA: " + doc.Element("ResultDatosNube").Value)
                        Exit Try
                    End If
                Else

                    Dim CONFIGURACIONES As XElement = _
                                        <CONFIGURACIONES>
                                            <%= From _item In doc.Elements Select _item %>
                                        </CONFIGURACIONES>

                    CONFIGURACIONES.Elements.Attributes("IIDENTIFICADOR").Remove()
                    CONFIGURACIONES.Elements.Attributes("SDSIST").Remove()
                    CONFIGURACIONES.Elements.Attributes("VREFERENCIA").Remove()
                    CONFIGURACIONES.Elements.Attributes("VDESCRIPCION").Remove()
                    CONFIGURACIONES.Elements.Attributes("BMULTIVALOR").Remove()
                    CONFIGURACIONES.Elements.Attributes("DACTREG").Remove()
                    CONFIGURACIONES.Elements.Attributes("BACTIVO").Remove()
                    CONFIGURACIONES.Elements.Descendants.Remove()

                    ds.ReadXml(doc.CreateReader)

                    If ds.Tables.Count > 0 Then
                        ' Taking the row count rather than the element count means a page where
                        ' every row has DETALLES ends with the bar full.
                        pbarRestauracion.Maximum = ds.Tables(0).Rows.Count

                        For Each _row As DataRow In ds.Tables(0).Rows

                            ' Each row's DETALLES element is passed whole to
                            ' SincronizarConfiguracion together with the header values.
                            Dim _Detalle As XElement = doc.Elements.ElementAt(i - 1).Element("DETALLES")

                            If Not IsNothing(_Detalle) Then
                                _ctrlRestore.SincronizarConfiguracion(_row.Item("ICONFIGURACIONSISTEMA"),
                                                                       _row.Item("SDSIST"),
                                                                       _row.Item("VREFERENCIA"),
                                                                       _row.Item("VDESCRIPCION"),
                                                                       _row.Item("BMULTIVALOR"),
                                                                       _row.Item("BACTIVO"),
                                                                       Now.Date,
                                                                       _Detalle)

                                pbarRestauracion.Value = i
                                Application.DoEvents()
                            End If
                            i += 1

                        Next

                    Else
                        EscribirFinlvNotiRestauracion("Sincronizando Configuracion", "No Arroja Información")
                        Exit Try
                    End If

                    'Verificar
                    doc = Nothing
                    ds = Nothing
                    If _ctrlRestore.MarcarConfiguracion(_iIdentificador, CONFIGURACIONES) = "Exitoso" Then
                        doc = Nothing
                        doc = _ctrlRestore.XmlConfiguracion(_iToken, _iIdentificador, _iRegistros, _directorio)

                        If doc.Elements.Count > _iRegistros Then
                            Exit Do
                        End If
                        ds = New DataSet
                        i = 1
                        pbarRestauracion.Value = i
                        inte += 1
                        If inte = 2 Then
                            EscribirFinlvNotiRestauracion("Sincronizando Configuracion", "Se empieza la paginacion de Configuracion")
                        End If
                        EscribirFinlvNotiRestauracion("Sincronizando Configuracion", "Paginando Configuracion: Pagina " + inte.ToString)
                    Else
                        EscribirFinlvNotiRestauracion("Sincronizando Configuracion", "No se pudo marcar Configuracion")
                        Exit Try
                    End If
                End If
            Loop

            EscribirFinlvNotiRestauracion("Sincronizando Configuracion", "OK")

        Catch ex As Exception
            EscribirFinlvNotiRestauracion("Sincronizando Configuracion", "Exception: " + ex.Message)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Runs the whole sync: disables the controls and triggers, runs each checked step in a fixed
    ''' order, then re-enables triggers and controls and reports completion. Each step catches and
    ''' logs its own exceptions, so one failing entity does not stop the later ones. The untyped
    ''' parameters are forwarded unchanged to every step.
    ''' </summary>
    Public Sub SincronizacionCompleta(ByVal _iIdentificador, ByVal _iRegistros, ByVal _directorio)
        Try
            ' Only clears the selection; lines from earlier runs stay above the new ones.
            LimpiarlvNotiRestauracion()

            EscribirIniciolvNotiRestauracion("Sincronizando Datos", "Sincronizando Datos de la Nube con la BD 'PRD'...")
            ' Disabling btnRestauracion here is also what the FormClosing handler checks to refuse
            ' closing during the run.
            InhabilitarChecks()
            ' Triggers are turned off before any step writes and turned back on after the last
            ' one. A missing script file skips either call without a log line.
            InhabilitarTriggers()

            pbarRestauracion.Visible = True
            ' The counters are reset here as well, though every step resets them again before its
            ' first fetch.
            i = 1
            inte = 1

            'Correlativo
            If chkCorrelativo.Checked = True Then
                ' Steps run in this fixed order, each only when its box is checked, whatever the
                ' button caption says.
                SincronizarCorrelativos(_iIdentificador, _iRegistros, _directorio)
            End If

            'TIPO LISTA
            If chkTipoLista.Checked = True Then
                SincronizarTipoLista(_iIdentificador, _iRegistros, _directorio)
            End If

            'Clientes
            If chkCliente.Checked = True Then
                SincronizarClientes(_iIdentificador, _iRegistros, _directorio)
            End If

            'Proveedor
            If chkProveedor.Checked = True Then
                SincronizarProveedor(_iIdentificador, _iRegistros, _directorio)
            End If

            'PRODUCTOS
            If chkProducto.Checked = True Then
                SincronizarProductos(_iIdentificador, _iRegistros, _directorio)
            End If

            'INVENTARIO
            If chkInventario.Checked = True Then
                SincronizarInventario(_iIdentificador, _iRegistros, _directorio)
            End If

            'Facturación
            If chkFacturacion.Checked = True Then
                SincronizarFactura(_iIdentificador, _iRegistros, _directorio)
            End If

            'Devoluciones
            If chkDevolucion.Checked = True Then
                SincronizarDevolucion(_iIdentificador, _iRegistros, _directorio)
            End If


            'Ordenes de Compra
            If chkOrden.Checked = True Then
                SincronizarOrdenCompra(_iIdentificador, _iRegistros, _directorio)
            End If

            'COMPRAS
            If chkCompra.Checked = True Then
                SincronizarCompra(_iIdentificador, _iRegistros, _directorio)
            End If

            'Config
            If chkConfiguracion.Checked = True Then
                SincronizarConfiguracion(_iIdentificador, _iRegistros, _directorio)
            End If

            ' Runs even when steps logged errors, because those errors never leave the step
            ' methods.
            HabilitarTriggers()

            HabilitarChecks()
            EscribirFinlvNotiRestauracion("Sincronización Culminada", "OK")
            ' The message box appears whatever the individual steps logged, so the log is the only
            ' place where their failures show.
            MessageBox.Show("Sincronización Culminada", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ' Exceptions from the setup or trigger calls land here. The controls are re-enabled so
            ' the form can close again, and any error from that is ignored, so the original
            ' exception is the one rethrown to btnRestauracion_Click.
            Try
                HabilitarChecks()
            Catch exf As Exception
            End Try
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' True only when all eleven entity boxes are checked; chkTodos itself is not consulted.
    ''' </summary>
    Private Function VerificarChecks() As Boolean
        If chkCorrelativo.Checked = False Then
            Return False
        End If

        If chkTipoLista.Checked = False Then
            Return False
        End If

        If chkCliente.Checked = False Then
            Return False
        End If

        If chkProveedor.Checked = False Then
            Return False
        End If

        If chkProducto.Checked = False Then
            Return False
        End If

        If chkInventario.Checked = False Then
            Return False
        End If

        If chkFacturacion.Checked = False Then
            Return False
        End If

        If chkDevolucion.Checked = False Then
            Return False
        End If

        If chkOrden.Checked = False Then
            Return False
        End If

        If chkCompra.Checked = False Then
            Return False
        End If

        If chkConfiguracion.Checked = False Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Locks every box and the button for the run. The button's Enabled state also serves as the
    ''' busy flag read in FormClosing.
    ''' </summary>
    Private Sub InhabilitarChecks()
        Try

            chkTodos.Enabled = False
            chkCorrelativo.Enabled = False
            chkTipoLista.Enabled = False
            chkCliente.Enabled = False
            chkProveedor.Enabled = False
            chkProducto.Enabled = False
            chkInventario.Enabled = False
            chkFacturacion.Enabled = False
            chkDevolucion.Enabled = False
            chkOrden.Enabled = False
            chkCompra.Enabled = False
            chkConfiguracion.Enabled = False
            btnRestauracion.Enabled = False
        Catch ex As Exception
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' Reverses InhabilitarChecks; it is called both at the normal end of a run and on the error
    ''' path.
    ''' </summary>
    Private Sub HabilitarChecks()
        Try

            chkTodos.Enabled = True
            chkCorrelativo.Enabled = True
            chkTipoLista.Enabled = True
            chkCliente.Enabled = True
            chkProveedor.Enabled = True
            chkProducto.Enabled = True
            chkInventario.Enabled = True
            chkFacturacion.Enabled = True
            chkDevolucion.Enabled = True
            chkOrden.Enabled = True
            chkCompra.Enabled = True
            chkConfiguracion.Enabled = True
            btnRestauracion.Enabled = True

            ' Leaves the bar full after a run. Maximum is set first so that a Value of 100 is
            ' within range whatever the last step left.
            pbarRestauracion.Maximum = 100
            pbarRestauracion.Value = 100

        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub SeleccionarChecks()
        chkCorrelativo.Checked = True
        chkTipoLista.Checked = True
        chkCliente.Checked = True
        chkProveedor.Checked = True
        chkProducto.Checked = True
        chkInventario.Checked = True
        chkFacturacion.Checked = True
        chkDevolucion.Checked = True
        chkOrden.Checked = True
        chkCompra.Checked = True
        chkConfiguracion.Checked = True
    End Sub

    ''' <summary>
    ''' Each box that was checked raises CheckedChanged, so the caption ends as "Restaurar
    ''' Marcados".
    ''' </summary>
    Private Sub DesSeleccionarChecks()
        chkCorrelativo.Checked = False
        chkTipoLista.Checked = False
        chkCliente.Checked = False
        chkProveedor.Checked = False
        chkProducto.Checked = False
        chkInventario.Checked = False
        chkFacturacion.Checked = False
        chkDevolucion.Checked = False
        chkOrden.Checked = False
        chkCompra.Checked = False
        chkConfiguracion.Checked = False
    End Sub

    ''' <summary>
    ''' chkTodos drives the entity boxes one way only: unchecking a single entity box leaves
    ''' chkTodos checked.
    ''' </summary>
    Private Sub chkTodos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTodos.CheckedChanged
        If chkTodos.Checked = True Then
            SeleccionarChecks()
        Else
            DesSeleccionarChecks()
        End If
    End Sub

    ''' <summary>
    ''' Each entity box recomputes the button caption when it changes. The surrounding Try only
    ''' rethrows, so an error reaches the WinForms event dispatcher.
    ''' </summary>
    Private Sub chkCorrelativo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCorrelativo.CheckedChanged
        Try
            TextoBoton()
        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub chkTipoLista_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTipoLista.CheckedChanged
        Try
            TextoBoton()
        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub chkCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCliente.CheckedChanged
        Try
            TextoBoton()
        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub chkProveedor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProveedor.CheckedChanged
        Try
            TextoBoton()
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Private Sub chkProducto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProducto.CheckedChanged
        Try
            TextoBoton()
        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub chkInventario_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkInventario.CheckedChanged
        Try
            TextoBoton()
        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub chkFacturacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFacturacion.CheckedChanged
        Try
            TextoBoton()
        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub chkDevolucion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDevolucion.CheckedChanged
        Try
            TextoBoton()
        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub chkOrden_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOrden.CheckedChanged
        Try
            TextoBoton()
        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub chkCompra_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCompra.CheckedChanged
        Try
            TextoBoton()
        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub chkConfiguracion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkConfiguracion.CheckedChanged
        Try
            TextoBoton()
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Cancels closing while a run is in progress, which is detected by the disabled button.
    ''' Because the run occupies the UI thread, a close request can only be handled during
    ''' Application.DoEvents.
    ''' </summary>
    Private Sub frmRestauracionParcialBD_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If btnRestauracion.Enabled = False Then
                MessageBox.Show("No puede cerrar si se encuentra sincronizando.", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                e.Cancel = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Sets the caption from the check states the form starts with.
    ''' </summary>
    Private Sub frmRestauracionParcialBD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            TextoBoton()
            HelpTopicID = 79
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Entry point of a run. Any exception that escapes SincronizarDatos, including one rethrown by
    ''' SincronizacionCompleta, is shown in a message box.
    ''' </summary>
    Private Sub btnRestauracion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestauracion.Click
        Try
            SincronizarDatos()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
