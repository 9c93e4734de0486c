' Windows form that lists purchase withholding records filtered by date range, supplier, type and
' a pending flag, and lets the user tick rows, print one row's voucher, or turn every ticked row
' into a PDF mailed to its supplier. The load handler fills the supplier combo, runs the first
' query and reads the report and PDF folder paths from the parameter table; printing and PDF
' creation both build their file paths from those two values. _listMonitorCompra is the shared
' store: the grid shows it or a filtered subset of the same objects, and the tick flags set
' through the grid are read back from it by the batch send. _validarEnvio is reset before each
' batch and cleared by any failed send, which decides whether the batch is recorded.
Imports System.Net.Mail

Public Class frmMonitorCompraRetencion
    ''' <summary>
    ''' Rows of the last query; the grid binds either this list or a filtered copy that holds the
    ''' same objects.
    ''' </summary>
    Private _listMonitorCompra As New List(Of EntidadNegocio.MMS.CompraCab)
    Private _ctrlCompra As New LogicaNegocio.MMS.CtrlCompra
    Private _listaParametro As New List(Of EntidadNegocio.RALBETO.Parametro)
    Private _ctrlParametro As New LogicaNegocio.RALBETO.ctrlParametro
    ''' <summary>
    ''' Folder of the .rpt report files, read from the RUTA_REPORTE parameter.
    ''' </summary>
    Private _parametro As New Presentacion.Plantilla.Reporte.Parametro
    ''' <summary>
    ''' Folder where CrearPDF writes the generated PDFs, read from the RUTA_DOCUMENTO_PDF parameter.
    ''' </summary>
    Private _parametroPdf As New Plantilla.Reporte.Parametro
    Private _icompra As Integer = 0
    Private _report As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    ''' <summary>
    ''' Row that was current when Imprimir was clicked.
    ''' </summary>
    Private _compra As New EntidadNegocio.MMS.CompraCab

    Private _listaProveedores As New List(Of EntidadNegocio.MMS.Proveedor)
    Private _ctrlProveedores As New LogicaNegocio.MMS.CtrlProveedor
    ''' <summary>
    ''' True while every send in the current batch has succeeded; EnviarCorreo sets it to False on
    ''' any error.
    ''' </summary>
    Private _validarEnvio As Boolean = True
    Private Sub ObtenerProveedores()
        Try
            _listaProveedores = _ctrlProveedores.ObtenerProveedores()
            Dim _provedor As New EntidadNegocio.MMS.Proveedor
            _provedor.Id = 0
            _provedor.Descripcion = "TODOS"
            _listaProveedores.Add(_provedor)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Rethrows, so an error here reaches the load handler's catch and its message box.
    ''' </summary>
    Public Sub MostrarProveedores()
        Try
            cmbProveedor.DisplayMember = "Descripcion"
            cmbProveedor.ValueMember = "Id"
            cmbProveedor.DataSource = _listaProveedores
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' ObtenerProveedores must run before MostrarProveedores, and the combo must be filled before
    ''' the query reads its SelectedValue. The parameters are read last and are needed only by
    ''' printing and sending.
    ''' </summary>
    Private Sub frmMonitorCompraRetencion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            MenuInsertarSuprimir1.OcultarBotones()
            DateFechaInicio.Value = Today
            DateFechaFin.Value = Today
            ObtenerProveedores()
            MostrarProveedores()
            cmbTipo.Text = "TODAS"
            ' Matching the text selects the added entry, so the first query receives supplier Id
            ' 0.
            cmbProveedor.Text = "TODOS"
            chkPendientes.Checked = True
            ObtenerMonitorCompraRetencion()
            MostrarMonitorCompraRetencion()
            ObtenerParametros()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' If the query throws, _listMonitorCompra keeps its previous rows, and the next Mostrar call
    ''' rebinds them.
    ''' </summary>
    Sub ObtenerMonitorCompraRetencion()
        Try
            _listMonitorCompra = _ctrlCompra.ObtenerMonitorCompraRetencion(DateFechaInicio.Value, DateFechaFin.Value, CInt(cmbProveedor.SelectedValue), chkPendientes.Checked, cmbTipo.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' AutoGenerateColumns = False keeps only the designer's columns.
    ''' </summary>
    Sub MostrarMonitorCompraRetencion()
        Try
            dgMonitorCompraRetencion.AutoGenerateColumns = False
            ' Clearing DataSource first makes the grid re-read the list even when the same List
            ' instance is assigned again, because a List raises no change events.
            dgMonitorCompraRetencion.DataSource = Nothing
            dgMonitorCompraRetencion.DataSource = _listMonitorCompra
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnSalir_Click(sender As Object, e As EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' If either code is missing, Find returns Nothing and reading Valor throws. The catch then
    ''' shows the message, and a path assigned after the failing line keeps its earlier value.
    ''' </summary>
    Private Sub ObtenerParametros()
        Try
            _listaParametro = _ctrlParametro.ObtenerParametros("")
            _parametro.Valor = _listaParametro.Find(Function(x) x.Codigo = "RUTA_REPORTE").Valor
            _parametroPdf.Valor = _listaParametro.Find(Function(x) x.Codigo = "RUTA_DOCUMENTO_PDF").Valor
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub MarcarTodosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MarcarTodosToolStripMenuItem.Click
        Try
            ' Commits an in-progress checkbox edit before the flags are overwritten.
            dgMonitorCompraRetencion.EndEdit()
            MarcarLista(True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub DesmarcarTodosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DesmarcarTodosToolStripMenuItem.Click
        Try
            dgMonitorCompraRetencion.EndEdit()
            MarcarLista(False)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the report viewer for the current row. An "IVA" row passes its voucher number and
    ''' document type. Any other type uses the ISLR report keyed by the purchase Id.
    ''' </summary>
    Private Sub ImprimirToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImprimirToolStripMenuItem.Click
        Try
            dgMonitorCompraRetencion.EndEdit()
            ' Throws when no row is current; the catch shows the message.
            _compra = DirectCast(dgMonitorCompraRetencion.CurrentRow.DataBoundItem, EntidadNegocio.MMS.CompraCab)
            If _compra.TipoRetencion = "IVA" Then

                If Not IsNothing(_listMonitorCompra) Then
                    Dim _frmMain = New frmReporte
                    With _frmMain
                        .PathSource = _parametro.Valor & "\RptComprobanteRetencion.rpt"
                        .DisplayGroupTree = False
                        .Parametros.Add(_frmMain.AddParametrosInt("@NRORETENCION", _compra.NroComprobante))
                        .Parametros.Add(_frmMain.AddParametrosString("@TIPODOCUMENTO", _compra.TipoDocumento))
                    End With
                    _frmMain.Show()
                End If

            Else
                If Not IsNothing(_listMonitorCompra) Then
                    Dim _frmMain = New frmReporte
                    With _frmMain

                        .PathSource = _parametro.Valor & "\RptComprobanteRetencionISLR.rpt"

                        .DisplayGroupTree = False
                        ' Requires the row object to be an OrdenCompraCab at run time; otherwise
                        ' the cast throws and the error is shown.
                        .Parametros.Add(_frmMain.AddParametrosInt("@ICOMPRA", DirectCast(_compra, EntidadNegocio.MMS.OrdenCompraCab).Id))
                    End With
                    _frmMain.Show()
                End If

            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Sets the flag on the bound objects of the rows the grid now shows. When a search filter is
    ''' active, only those rows change, but the objects are shared with _listMonitorCompra, so
    ''' btnGenerar sees the change. Refresh repaints the checkboxes, because the objects raise no
    ''' change notice.
    ''' </summary>
    Private Sub MarcarLista(ByVal valor As Boolean)
        For Each fila As DataGridViewRow In dgMonitorCompraRetencion.Rows
            CType(fila.DataBoundItem, EntidadNegocio.MMS.CompraCab).SeleccionadoRet = valor
        Next
        dgMonitorCompraRetencion.Refresh()
    End Sub

    Private Sub btnRefrescar_Click(sender As Object, e As EventArgs) Handles btnRefrescar.Click
        ObtenerMonitorCompraRetencion()
        MostrarMonitorCompraRetencion()
    End Sub

    ''' <summary>
    ''' Discards every keystroke, so cmbTipo's text can come only from its list items, and that text
    ''' is passed unchanged as the type filter.
    ''' </summary>
    Private Sub cmbTipo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbTipo.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Filters by a case-sensitive substring of NroDocumento; empty search text matches every row.
    ''' _listMonitorCompra itself is never replaced, so refreshing or sending still works on the
    ''' full query result.
    ''' </summary>
    Private Sub MenuInsertarSuprimir1_MenuTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuTextChanged
        Try
            dgMonitorCompraRetencion.AutoGenerateColumns = False
            dgMonitorCompraRetencion.DataSource = Nothing
            dgMonitorCompraRetencion.DataSource = _listMonitorCompra.FindAll(Function(x) x.NroDocumento.Contains(MenuInsertarSuprimir1.txtBuscar.Text))
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Sends one message with a PDF from _correo.Ruta attached, using Normal priority and no
    ''' explicit subject or body encoding. Unlike EnviarCorreo, it leaves _validarEnvio unchanged
    ''' when sending fails.
    ''' </summary>
    Private Sub EnviarPDF(ByVal _correo As EntidadNegocio.RALBETO.Correo, ByVal _address As String, ByVal _archivo As String)
        Try

            Dim mensaje As New MailMessage()
            mensaje.From = New MailAddress(_correo.CorreoRemitente, _correo.NombreRemitente, System.Text.Encoding.UTF8)
            mensaje.To.Add(_address)
            mensaje.Subject = _correo.Subject
            mensaje.IsBodyHtml = True
            mensaje.Body = _correo.Body
            mensaje.Priority = MailPriority.Normal

            Dim smtpCliente As SmtpClient = New SmtpClient() With {.UseDefaultCredentials = False, .Credentials = New System.Net.NetworkCredential(_correo.CorreoRemitente, _correo.ClaveCorreo)}
            ' The server of the program's configuration (system.net/mailSettings) comes first.
            If String.IsNullOrEmpty(smtpCliente.Host) Then
                smtpCliente.Host = "smtp." & _correo.Host
                smtpCliente.Port = 587
                smtpCliente.EnableSsl = True
            End If

            ' GetStreamFile copies the file into memory, so the file is closed again before the
            ' send starts.
            Dim adjunto As New Attachment(GetStreamFile(_correo.Ruta & "/" & _archivo), _archivo)
            adjunto.ContentType = New System.Net.Mime.ContentType("application/pdf")
            mensaje.Attachments.Add(adjunto)
            smtpCliente.Timeout = 600000
            smtpCliente.Send(mensaje)
            smtpCliente.Dispose()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Batch send: for each ticked row, CrearPDF writes the PDF and EnviarCorreo mails it to the
    ''' supplier's address. The ticked rows are recorded and the grid reloaded only if no send
    ''' failed. One failure skips the update for the whole batch, including messages already sent,
    ''' and the ticks stay in place.
    ''' </summary>
    Private Sub btnGenerar_Click(sender As Object, e As EventArgs) Handles btnGenerar.Click
        Try
            ' Commits a checkbox click still being edited, so its flag is set on the bound object
            ' before it is read.
            dgMonitorCompraRetencion.EndEdit()
            If dgMonitorCompraRetencion.RowCount > 0 AndAlso Not IsNothing(_listMonitorCompra) Then
                If _listMonitorCompra.Exists(Function(b) b.SeleccionadoRet) Then
                    Dim _correo As New EntidadNegocio.RALBETO.Correo
                    _correo = _ctrlParametro.ObtenerParametroCorreo(2)
                    ' Reset per batch; EnviarCorreo clears it on any failure.
                    _validarEnvio = True
                    For Each _compraCab In _listMonitorCompra.FindAll(Function(x) x.SeleccionadoRet)
                        CrearPDF(_compraCab)
                        ' The file name must match the one CrearPDF wrote: "IVA-n.pdf" or
                        ' "ISLR-n.pdf", built from Retencion.NroComprobante. It matches only for
                        ' types "IVA" and "ISLR", and only if _correo.Ruta names the same folder
                        ' as RUTA_DOCUMENTO_PDF. If the PDF export failed, opening the file throws
                        ' inside EnviarCorreo, and the batch counts as failed.
                        EnviarCorreo(_correo, DirectCast(_compraCab, EntidadNegocio.MMS.OrdenCompraCab).Proveedor.CorreoElectronico, _compraCab.TipoRetencion & "-" & _compraCab.Retencion.NroComprobante.ToString & ".pdf")
                    Next
                    If _validarEnvio Then
                        ' The success message appears only when the update returns True, but the
                        ' reload runs either way.
                        If _ctrlCompra.ActualizarMonitorrCompraRetencion(_listMonitorCompra.FindAll(Function(x) x.SeleccionadoRet)) Then
                            MessageBox.Show("Archivos enviados con éxito", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                        ObtenerMonitorCompraRetencion()
                        MostrarMonitorCompraRetencion()
                    End If
                Else
                    MessageBox.Show("Debe seleccionar un registro", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Public Shared Function ImprimirCrystalReportToPdf(_rpt As String, _pdf As String, _
                                              Optional _Parametros As Dictionary(Of String, Object) = Nothing, _
                                              Optional _TamañoLegal As Boolean = False, _
                                              Optional _OrientacionHorizontal As Boolean = False) As Boolean

        Try

            Dim _reporte As New CrystalDecisions.CrystalReports.Engine.ReportDocument()
            _reporte.Load(_rpt)


            Dim cci As New CrystalDecisions.Shared.ConnectionInfo()
            cci.ServerName = EntidadNegocio.CMS.Configuracion.NombreServidor
            cci.DatabaseName = EntidadNegocio.CMS.Configuracion.NombreBaseDato
            cci.IntegratedSecurity = False
            cci.UserID = EntidadNegocio.CMS.Configuracion.UsuarioBD
            cci.Password = EntidadNegocio.CMS.Configuracion.ClaveUsuarioBD

            ' Each table must get the connection explicitly through ApplyLogOnInfo, or it keeps
            ' the server stored in the .rpt file.
            Dim crTables As CrystalDecisions.CrystalReports.Engine.Tables = _reporte.Database.Tables
            For Each crTable As CrystalDecisions.CrystalReports.Engine.Table In crTables
                Dim crTableLogOnInfo As CrystalDecisions.Shared.TableLogOnInfo = crTable.LogOnInfo
                crTableLogOnInfo.ConnectionInfo = cci
                crTable.ApplyLogOnInfo(crTableLogOnInfo)
            Next

            If Not _Parametros Is Nothing Then
                For Each kvp As KeyValuePair(Of String, Object) In _Parametros
                    _reporte.SetParameterValue("@" & kvp.Key, kvp.Value)
                Next
            End If

            ' IIf returns Object, so CType converts the result back to the enum. With the
            ' defaults, Letter size and Portrait are used.
            _reporte.PrintOptions.PaperSize = CType(IIf(_TamañoLegal, CrystalDecisions.Shared.PaperSize.PaperLegal, CrystalDecisions.Shared.PaperSize.PaperLetter), CrystalDecisions.Shared.PaperSize)
            _reporte.PrintOptions.PaperOrientation = CType(IIf(_OrientacionHorizontal, CrystalDecisions.Shared.PaperOrientation.Landscape, CrystalDecisions.Shared.PaperOrientation.Portrait), CrystalDecisions.Shared.PaperOrientation)

            Dim _opcionesDestino As New CrystalDecisions.Shared.DiskFileDestinationOptions
            _opcionesDestino.DiskFileName = _pdf

            Dim _opcionesExportacion As New CrystalDecisions.Shared.ExportOptions
            _opcionesExportacion.ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
            _opcionesExportacion.ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
            _opcionesExportacion.DestinationOptions = _opcionesDestino

            _reporte.Export(_opcionesExportacion)

            Return True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Sets Enviar on the row before exporting, so the flag is already on the object that the batch
    ''' update later receives.
    ''' </summary>
    Private Sub CrearPDF(ByVal _compra As EntidadNegocio.MMS.CompraCab)
        Try
            Dim _rpt As String = ""
            Dim _pdf As String = ""
            ' This local dictionary shadows the _parametro field, so the report folder below is
            ' reached as Me._parametro.
            Dim _parametro As New Dictionary(Of String, Object)
            _compra.Enviar = True
            _parametro.Clear()

            ' The "IVA" report is keyed by voucher number and document type. Every other type uses
            ' the ISLR report keyed by the purchase Id, which again needs an OrdenCompraCab at run
            ' time.
            If (_compra.TipoRetencion = "IVA") Then
                _parametro.Add("NRORETENCION", _compra.NroComprobante.ToString)
                _parametro.Add("TIPODOCUMENTO", _compra.TipoDocumento.ToString)
                If Not IO.Directory.Exists(_parametroPdf.Valor) Then
                    IO.Directory.CreateDirectory(_parametroPdf.Valor)
                End If
                _rpt = Me._parametro.Valor & "\RptComprobanteRetencion.rpt"
                ' For example, Retencion.NroComprobante 125 gives "<pdf folder>\IVA-125.pdf", the
                ' same name btnGenerar builds from TipoRetencion "IVA".
                _pdf = _parametroPdf.Valor & "\IVA-" & _compra.Retencion.NroComprobante.ToString & ".pdf"
            Else
                _parametro.Add("ICOMPRA", DirectCast(_compra, EntidadNegocio.MMS.OrdenCompraCab).Id.ToString)
                If Not IO.Directory.Exists(_parametroPdf.Valor) Then
                    IO.Directory.CreateDirectory(_parametroPdf.Valor)
                End If
                _rpt = Me._parametro.Valor & "\RptComprobanteRetencionISLR.rpt"
                _pdf = _parametroPdf.Valor & "\ISLR-" & _compra.Retencion.NroComprobante.ToString & ".pdf"
            End If
            ' The return value is not checked; a failed export shows up later when the send cannot
            ' open the file.
            ImprimirCrystalReportToPdf(_rpt, _pdf, _parametro)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the whole file as a MemoryStream at position 0, and the FileStream closes when the
    ''' Using block exits. CInt throws OverflowException for files over Int32.MaxValue bytes.
    ''' </summary>
    Public Function GetStreamFile(ByVal filePath As String) As IO.Stream
        Using fs As System.IO.FileStream = IO.File.OpenRead(filePath)
            Dim stream As New IO.MemoryStream
            ' SetLength sizes the buffer, and Read fills it directly without moving the position,
            ' so the attachment reads from the first byte.
            stream.SetLength(fs.Length)
            fs.Read(stream.GetBuffer, 0, CInt(fs.Length))
            Return stream

        End Using

    End Function

    ''' <summary>
    ''' Sends one message with High priority and UTF-8 subject and body, with the PDF from
    ''' _correo.Ruta attached. Any error, including a missing file, shows a message and sets
    ''' _validarEnvio to False, which stops btnGenerar from recording the batch.
    ''' </summary>
    Private Sub EnviarCorreo(ByVal _correo As EntidadNegocio.RALBETO.Correo, ByVal _address As String, ByVal _archivo As String)
        Try
            Dim mensaje As New MailMessage()
            Dim smtp As New System.Net.Mail.SmtpClient()

            'Remitente del correo
            mensaje.From = New System.Net.Mail.MailAddress(_correo.CorreoRemitente, _correo.NombreRemitente, System.Text.Encoding.UTF8)
            'Destinatario del correo
            mensaje.To.Add(_address)
            'Codificación del Asunto
            mensaje.SubjectEncoding = System.Text.Encoding.UTF8
            'Asunto del correo
            mensaje.Subject = _correo.Subject
            'Cuerpo del mensaje
            mensaje.Body = _correo.Body
            'Codificación del mensaje
            mensaje.BodyEncoding = System.Text.Encoding.UTF8
            'Formato del cuerpo
            mensaje.IsBodyHtml = True
            'Prioridad
            mensaje.Priority = System.Net.Mail.MailPriority.High

            'Adjuntos

            Dim adjunto As New Attachment(GetStreamFile(_correo.Ruta & "/" & _archivo), _archivo)

            adjunto.ContentType = New System.Net.Mime.ContentType("application/pdf")
            mensaje.Attachments.Add(adjunto)

            smtp.Credentials = New System.Net.NetworkCredential(_correo.CorreoRemitente, _correo.ClaveCorreo)
            ' The mail server named in the program's configuration (system.net/mailSettings), which
            ' SmtpClient has already read, comes first; without one, the provider's server.
            If String.IsNullOrEmpty(smtp.Host) Then
                smtp.Host = "smtp." & _correo.Host
                ' SmtpClient opens TLS only by STARTTLS, never implicitly as port 465 needs, so
                ' every host is reached on port 587.
                smtp.Port = 587
                'Habilitar acceso SSL para SMTP
                smtp.EnableSsl = True
            End If
            'Tiempo de espera 10 min
            smtp.Timeout = 600000
            smtp.Send(mensaje)
            smtp.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The flag is never set back to True here; only btnGenerar resets it before the next
            ' batch.
            _validarEnvio = False
        End Try

    End Sub

    Private Sub dgMonitorCompraRetencion_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgMonitorCompraRetencion.CellContentClick

    End Sub
End Class
