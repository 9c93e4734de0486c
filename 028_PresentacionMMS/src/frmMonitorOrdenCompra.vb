' Lists purchase orders in a grid, lets the user tick rows, and acts on the ticked ones: sending
' them through the supplier web service, cancelling them, or exporting each to PDF with a Crystal
' Reports file and mailing it to its supplier. The list _listMonitorOrdenCompra is the shared
' state: the grid shows a filtered copy of it that holds the same objects, so ticks made in the
' grid land on its items, and every action reads Seleccionado from it before reloading it from the
' controller. Load must have run ObtenerParametros before printing or PDF export, because both
' build paths from the report and PDF folders it fills in. The mail path uses the _validarEnvio
' flag, which failed PDF and mail steps clear, to decide whether order statuses are updated
' afterwards.
Imports LogicaNegocio.MMS
Imports EntidadNegocio.MMS
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.RALBETO
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Net.Mail

Public Class frmMonitorOrdenCompra
    Inherits Plantilla.FrmPlantilla

    ''' <summary>
    ''' Every order loaded, including those with Estatus 0 that the grid hides; the grid rows are
    ''' these same objects, so selection flags are read back from here.
    ''' </summary>
    Private _listMonitorOrdenCompra As New List(Of OrdenCompraCab2)()
    Private _ctrlMonitorOrdencompra As New CtrlOrdenCompra2()
    ''' <summary>
    ''' Id of the order under the grid's focused row, set just before the audit, print or detail
    ''' view opens.
    ''' </summary>
    Private _iorden As Integer = 0
    Private _listaParametro As New List(Of Parametro)
    Private _ctrlParametro As New ctrlParametro
    ''' <summary>
    ''' Report folder from parameter RUTA_REPORTE; empty until ObtenerParametros has run.
    ''' </summary>
    Private _parametro As New Plantilla.Reporte.Parametro
    ''' <summary>
    ''' PDF output folder from parameter RUTA_DOCUMENTO_PDF, where CrearPDF writes its files.
    ''' </summary>
    Private _parametroPdf As New Plantilla.Reporte.Parametro
    Private _proveedorWebService As New ProveedorWebService
    ''' <summary>
    ''' Supplier of the focused row; its Url and Comportamiento decide whether the menu send goes
    ''' ahead.
    ''' </summary>
    Private _proveedorUrl As New Proveedor
    ''' <summary>
    ''' True at the start of each button send; cleared by any order whose PDF failed and by any mail
    ''' error, which then blocks the status update.
    ''' </summary>
    Private _validarEnvio As Boolean = True

    Sub New()

        InitializeComponent()
    End Sub

    Sub ObtenerMonitorOrdenCompra()
        Try
            ' On failure the previous list stays, and the error is shown.
            _listMonitorOrdenCompra = _ctrlMonitorOrdencompra.ObtenerMonitorOrdenCompra()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Sub MostrarMonitorOdernCompra()
        Try
            ' Columns come from the designer; without this the grid would add a column for every
            ' public property.
            dgMonitorOrdenCompra.AutoGenerateColumns = False
            dgMonitorOrdenCompra.DataSource = Nothing
            ' Orders with Estatus 0 are never shown, e.g. a list of five with two at status 0
            ' gives three rows.
            dgMonitorOrdenCompra.DataSource = (From d In _listMonitorOrdenCompra
                                               Where d.Estatus <> 0
                                               Select d).ToList()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub CargarProveedorURL()
        Try
            Dim ctrlProveedor As New CtrlProveedor

            ' Uses the focused row, not the ticked rows; with an empty grid CurrentRow is Nothing
            ' and the error message is shown instead.
            Dim _proveedorId As Integer = CType(dgMonitorOrdenCompra.CurrentRow.DataBoundItem, OrdenCompraCab2).ProveedorID

            ' _proveedorUrl is only replaced when the lookup succeeds, so on error the previous
            ' supplier stays.
            _proveedorUrl = ctrlProveedor.ObtenerItemLight(_proveedorId, EntidadNegocio.General.EnumBuscarPor.Proveedor.Codigo)

        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    Private Sub ObtenerProveedorWebService()

        Try
            Dim _CtrlOrdenCopra As New CtrlOrdenCompra3

            ' Its UrlWebService must equal the supplier's Url before the menu send goes out.
            _proveedorWebService = _CtrlOrdenCopra.ObtenerProveedorWebService

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

    End Sub
    ''' <summary>
    ''' Parameters and web service settings load after the grid. Their own errors are shown, as are
    ''' list loading errors.
    ''' </summary>
    Private Sub MonitorOrdenCompra_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ObtenerMonitorOrdenCompra()
            MostrarMonitorOdernCompra()
            ObtenerParametros()
            ObtenerProveedorWebService()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Walks the grid's rows, so only visible orders change; orders with Estatus 0 keep their flag.
    ''' </summary>
    Private Sub MarcarLista(valor As Boolean)
        For Each row As DataGridViewRow In dgMonitorOrdenCompra.Rows
            CType(row.DataBoundItem, OrdenCompraCab2).Seleccionado = valor
        Next
        dgMonitorOrdenCompra.Refresh()
    End Sub

    Private Sub MarcarTodosToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles MarcarTodosToolStripMenuItem1.Click
        Try
            ' Commits a check box still being edited so it is not applied after the flags are
            ' overwritten.
            dgMonitorOrdenCompra.EndEdit()
            MarcarLista(True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DesmarcarTodosToolStripMenuItem2_Click(sender As System.Object, e As System.EventArgs) Handles DesmarcarTodosToolStripMenuItem2.Click
        Try
            dgMonitorOrdenCompra.EndEdit()
            MarcarLista(False)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub EnviarToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EnviarToolStripMenuItem.Click
        Try

            dgMonitorOrdenCompra.EndEdit()


            If Not IsNothing(_listMonitorOrdenCompra) Then

                If _listMonitorOrdenCompra.Exists(Function(x) x.Seleccionado = True) Then

                    MessageBox.Show("Solo se Enviaran las Ordenes que tengan Estatus Grabada", "Enviar Información", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    ' The whole list, ticked and unticked, goes to the controller before any
                    ' sending is tried.
                    _ctrlMonitorOrdencompra.ActualizarMonitorOrdenCompra(_listMonitorOrdenCompra)

                    ' The supplier is taken from the focused row, whatever rows are ticked.
                    CargarProveedorURL()

                    Try

                        ' On the "OBVARIA" database, orders go straight to EnviarOrdenCompra,
                        ' with no authorization dialog and no URL check. Elsewhere they are sent
                        ' only for a supplier with the "I.E WebService" behaviour.
                        If Not EntidadNegocio.CMS.Configuracion.NombreBaseDato = "OBVARIA" Then


                            ' If the supplier lacks this behaviour, Find gives Nothing and reading
                            ' Valor raises an error, shown by the inner handler; when Valor is
                            ' False nothing is sent and no message appears.
                            If _proveedorUrl.Comportamiento.Find(Function(a) a.Descripcion = "I.E WebService").Valor Then
                                Dim frm As New Plantilla.frmAccesoControlado("ENVIAROCDESDEOTRABASEDEDATOS", "", "")
                                frm.ShowDialog()

                                ' AccionSalir marks a user who left the dialog; in that case
                                ' neither message is shown.
                                If frm.AccionAutorizada Then
                                    ' An exact string comparison, so any difference in case or a
                                    ' trailing slash counts as a different route.
                                    If _proveedorWebService.UrlWebService = _proveedorUrl.Url Then
                                        EnviarOrdenCompra()
                                        MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Else
                                        MessageBox.Show("Ruta de Web Service para intercambio electronico del Proveedor Invalido. No se enviará la Orden ", "Monitor de Orden de Compra", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    End If

                                ElseIf Not frm.AccionAutorizada And Not frm.AccionSalir Then

                                    MessageBox.Show("Usuario no autorizado para enviar ordenes de compras", "Monitor de Orden de Compra", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                End If
                            End If
                        Else
                            EnviarOrdenCompra()
                            MessageBox.Show("Informacion Enviada con Exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If

                    Catch ex As Exception
                        MessageBox.Show("Error al Enviar Orden de Compra", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try

                    ' Reloading is needed after every outcome, since EnviarOrdenCompra removes
                    ' unticked orders from the list.
                    ObtenerMonitorOrdenCompra()
                    MostrarMonitorOdernCompra()

                End If

                dgMonitorOrdenCompra.Refresh()

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Builds both services from one connection string, loads the suppliers known to the web
    ''' service, drops unticked orders from the shared list, then sends by supplier; any error is
    ''' rethrown so the caller shows its message.
    ''' </summary>
    Sub EnviarOrdenCompra()

        Dim accesoDatos As Dato.Conexion.AccesoDatos
        Dim servicioPrincipal As Logica.ServicioPrincipal
        Dim servicioWeb As Logica.ServicioWeb
        Dim _ProveedorWS As List(Of Entidad.Proveedor)

        Try

            accesoDatos = New Dato.Conexion.AccesoDatos()
            servicioPrincipal = New Logica.ServicioPrincipal(accesoDatos.CadenaConexion, "Seguridad/Autenticacion", "Venta/Pedido")
            servicioWeb = New Logica.ServicioWeb(accesoDatos.CadenaConexion, "Seguridad/Autenticacion", "Venta/Pedido")
            _ProveedorWS = servicioPrincipal.CargarProveedores()

            ' Mutates the shared list: from here until the caller reloads it, only ticked orders
            ' remain.
            _listMonitorOrdenCompra.RemoveAll(Function(x) x.Seleccionado = False)

            ' Suppliers are joined to the distinct keys taken from the list, and
            ' EnviarOrdenesCompra is called for each matched supplier rather than for each order.
            For Each Proveedor In (From O In (From x In _listMonitorOrdenCompra
                                              Select x.ProveedorID And x.Seleccionado).Distinct.ToList
                                   Join p In _ProveedorWS
                                   On O Equals p.IPROVEEDOR
                                   Select p).ToList
                servicioWeb.EnviarOrdenesCompra(Proveedor)
            Next

        Catch ex As Exception
            ' Rethrowing keeps the stack trace; the caller replaces the detail with a generic
            ' message.
            Throw
        End Try

    End Sub

    Private Sub CancelarToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CancelarToolStripMenuItem.Click
        Try


            dgMonitorOrdenCompra.EndEdit()

            If Not IsNothing(_listMonitorOrdenCompra) Then
                If _listMonitorOrdenCompra.Exists(Function(x) x.Seleccionado = True) Then
                    ' The whole list goes to the controller, as in the send menu; the list and
                    ' grid are then reloaded so the new statuses show.
                    _ctrlMonitorOrdencompra.ActualizarMonitorOrdenCompraCancelar(_listMonitorOrdenCompra)
                    ObtenerMonitorOrdenCompra()
                    MostrarMonitorOdernCompra()
                    MessageBox.Show("Informacion Enviada con Exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                dgMonitorOrdenCompra.Refresh()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub VerAuditoriaOrdenCompraToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles VerAuditoriaOrdenCompraToolStripMenuItem.Click
        Try
            ' Takes the focused row, not the ticked ones.
            _iorden = CType(dgMonitorOrdenCompra.CurrentRow.DataBoundItem, OrdenCompraCab2).Id

            If dgMonitorOrdenCompra.RowCount = 0 Then
                _iorden = 0
            End If

            Dim frm As New frmAuditoriaOrdenCompra(_iorden)
            frm.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ImprimirToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ImprimirToolStripMenuItem.Click
        Try
            dgMonitorOrdenCompra.EndEdit()
            ' Prints only the focused row's order, passed to the report as @ORDEN.
            _iorden = CType(dgMonitorOrdenCompra.CurrentRow.DataBoundItem, OrdenCompraCab2).Id

            If Not IsNothing(_listMonitorOrdenCompra) Then
                Dim frm As New frmReporte

                With frm
                    ' For a report folder C:\Reportes this gives C:\Reportes\RptOrdenCompra.rpt.
                    .PathSource = _parametro.Valor & "\RptOrdenCompra.rpt"
                    .DisplayGroupTree = False
                    .Parametros.Add(.AddParametrosInt("@ORDEN", _iorden))
                End With
                frm.Show()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ObtenerParametros()

        Try
            _listaParametro = _ctrlParametro.ObtenerParametros("")

            ' Find gives Nothing when a code is missing, so reading Valor throws and the message
            ' shows; a missing RUTA_REPORTE also leaves the PDF folder unset.
            _parametro.Valor = _listaParametro.Find(Function(x) x.Codigo = "RUTA_REPORTE").Valor
            _parametroPdf.Valor = _listaParametro.Find(Function(x) x.Codigo = "RUTA_DOCUMENTO_PDF").Valor

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try


    End Sub
    Private Sub btnRefrescar_Click(sender As System.Object, e As System.EventArgs) Handles btnRefrescar.Click
        Try
            ObtenerMonitorOrdenCompra()
            MostrarMonitorOdernCompra()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub VerDetalleDeLaOrdenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles VerDetalleDeLaOrdenToolStripMenuItem.Click
        Try
            ' Guards the empty grid, where CurrentRow is Nothing.
            If dgMonitorOrdenCompra.RowCount > 0 Then
                _iorden = CType(dgMonitorOrdenCompra.CurrentRow.DataBoundItem, OrdenCompraCab2).Id

                Dim frm As New frmDetalleMonitorOrdenCompra(_iorden)
                frm.ShowDialog()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnSalir_Click(sender As System.Object, e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    Private Sub btnEnviar_Click(sender As System.Object, e As System.EventArgs) Handles btnEnviar.Click
        Try

            _validarEnvio = True

            dgMonitorOrdenCompra.EndEdit()

            ' With no rows the checks and sending are skipped, but the status step below still
            ' runs because the flag stays True.
            If dgMonitorOrdenCompra.RowCount > 0 Then
                If Not IsNothing(_listMonitorOrdenCompra) Then

                    If Not _listMonitorOrdenCompra.Exists(Function(x) x.Seleccionado = True) Then
                        MessageBox.Show("Debe seleccionar un registro", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If

                    ' One ticked order with any of these three status names blocks the whole send;
                    ' e.g. two ticked orders, one Cancelada, and neither is sent.
                    If _listMonitorOrdenCompra.Exists(Function(x) x.Seleccionado = True And (x.EstatusNombre = "Cancelada" Or x.EstatusNombre = "Ingresada Parcial" Or x.EstatusNombre = "Ingresada Total")) Then
                        MessageBox.Show("Solo se pueden enviar documentos con estatus Grabado o Enviado", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If

                    Dim correo As New EntidadNegocio.RALBETO.Correo
                    ' The mail settings are read once and reused for every order in the loop.
                    correo = _ctrlParametro.ObtenerParametroCorreo(1)
                    ' PDF first, then mail, for each order. A mail failure clears _validarEnvio
                    ' but the loop goes on. A PDF failure skips that order's mail and clears
                    ' the flag too.
                    For Each compra In _listMonitorOrdenCompra.FindAll(Function(x) x.Seleccionado = True)
                        ''1ro crear pdf 
                        CrearPDF(compra)
                        ''2do enviar correo
                        If compra.Enviar Then
                            ' The attachment name matches the file CrearPDF writes, e.g. order 42
                            ' gives ORDEN-42.pdf, but EnviarCorreo reads it from the mail
                            ' settings' Ruta folder, not from the PDF folder parameter.
                            EnviarCorreo(correo, compra.Proveedor.CorreoElectronico, "ORDEN-" + compra.Id.ToString + ".pdf")
                        Else
                            _validarEnvio = False
                        End If
                    Next
                End If
            End If
            ''3ro actualizar estados
            If _validarEnvio Then
                ' Only ticked orders are updated; the success message needs a True result, while
                ' the reload happens either way.
                If _ctrlMonitorOrdencompra.ActualizarMonitorOrdenCompra(_listMonitorOrdenCompra.FindAll(Function(x) x.Seleccionado = True)) Then
                    MessageBox.Show("Archivos enviados con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                ObtenerMonitorOrdenCompra()
                MostrarMonitorOdernCompra()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Exports one order's report to the PDF folder and records the outcome in the order's Enviar
    ''' flag, which the caller reads to decide whether to mail it.
    ''' </summary>
    Private Sub CrearPDF(ByVal _compra As OrdenCompraCab2)
        Try
            Dim _archivo As String = ""
            Dim _param As New Dictionary(Of String, Object)

            ' Marked for sending before the export, and cleared again if the PDF fails.
            _compra.Enviar = True

            _param.Clear()
            ' The key has no @ because ImprimirCrystalReportToPdf adds it.
            _param.Add("ORDEN", _compra.Id.ToString)

            If Not IO.Directory.Exists(_parametroPdf.Valor) Then
                ' Created on demand; CreateDirectory also creates any missing parent folders.
                IO.Directory.CreateDirectory(_parametroPdf.Valor)
            End If

            Dim _ruta As String = _parametro.Valor & "\RptOrdenCompra.rpt"
            _archivo = _parametroPdf.Valor & "\ORDEN-" & _compra.Id.ToString & ".pdf"

            ' The exporter reports its own errors and returns False; any other exception in this
            ' method also clears Enviar.
            If Not ImprimirCrystalReportToPdf(_ruta, _archivo, _param) Then
                _compra.Enviar = False
            End If

        Catch ex As Exception
            _compra.Enviar = False
        End Try
    End Sub

    ''' <summary>
    ''' Loads a report, points every table at the configured server and database with a SQL login,
    ''' sets the parameters, paper size and orientation, and exports to a PDF file; defaults are
    ''' letter size, portrait. Shared, so it needs no form instance.
    ''' </summary>
    Public Shared Function ImprimirCrystalReportToPdf(ByVal _rpt As String, ByVal _pdf As String,
                                                      Optional ByVal _Parametros As Dictionary(Of String, Object) = Nothing,
                                                      Optional ByVal _TamañoLegal As Boolean = False,
                                                      Optional ByVal _OrientacionHorizontal As Boolean = False) As Boolean
        Dim rp As ReportDocument = Nothing
        Try

            rp = New ReportDocument
            Dim ti As TableLogOnInfo
            Dim ci As ConnectionInfo
            Dim tablas As Tables
            Dim cd As DiskFileDestinationOptions
            Dim eo As ExportOptions

            ''1ro Conectamos el Reporte
            rp.Load(_rpt)

            ''2do Conectamos los parametros de conexion al servidor
            ci = New ConnectionInfo()
            ci.ServerName = EntidadNegocio.CMS.Configuracion.NombreServidor
            ci.DatabaseName = EntidadNegocio.CMS.Configuracion.NombreBaseDato
            ci.IntegratedSecurity = False
            ci.UserID = EntidadNegocio.CMS.Configuracion.UsuarioBD
            ci.Password = EntidadNegocio.CMS.Configuracion.ClaveUsuarioBD

            'Aqui obtenemos las tablas de nuestro reporte
            tablas = rp.Database.Tables
            'Aqui le pasamos los datos de la conexion a las tablas del reporte
            For Each cr As CrystalDecisions.CrystalReports.Engine.Table In tablas
                ti = cr.LogOnInfo
                ' Each table keeps the connection saved in the .rpt file unless it is given this
                ' logon.
                ti.ConnectionInfo = ci
                cr.ApplyLogOnInfo(ti)
            Next

            ''3ro Pasamos los parámetros al reporte
            If Not _Parametros Is Nothing Then
                For Each _p As KeyValuePair(Of String, Object) In _Parametros
                    ' Each key gets an @ prefix, e.g. ORDEN becomes @ORDEN.
                    rp.SetParameterValue("@" & _p.Key, _p.Value)
                Next
            End If

            ''4to Pasamos la configuracion de Salida del Reporte
            rp.PrintOptions.PaperSize = CType(IIf(_TamañoLegal, CrystalDecisions.Shared.PaperSize.PaperLegal, CrystalDecisions.Shared.PaperSize.PaperLetter), CrystalDecisions.Shared.PaperSize)
            rp.PrintOptions.PaperOrientation = CType(IIf(_OrientacionHorizontal, CrystalDecisions.Shared.PaperOrientation.Landscape, CrystalDecisions.Shared.PaperOrientation.Portrait), CrystalDecisions.Shared.PaperOrientation)

            cd = New DiskFileDestinationOptions
            cd.DiskFileName = _pdf

            eo = New ExportOptions
            eo.ExportDestinationType = ExportDestinationType.DiskFile
            eo.ExportFormatType = ExportFormatType.PortableDocFormat
            eo.DestinationOptions = cd
            rp.Export(eo)

            Return True
        Catch ex As Exception
            ' The error is shown here and False returned, so callers only decide what to do next.
            MessageBox.Show(ex.Message)
            Return False
        Finally
            ' Runs on success and failure alike, releasing the report engine's resources.
            If rp IsNot Nothing Then
                rp.Dispose()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Sends one message with one PDF attachment to the given address, using sender, subject, body
    ''' and password from the mail settings; any error is shown and clears _validarEnvio, so the
    ''' caller skips the status update.
    ''' </summary>
    Private Sub EnviarCorreo(ByVal _correo As EntidadNegocio.RALBETO.Correo, ByVal _address As String, ByVal _archivo As String)
        Try

            ' Crear instancia de Paquete 
            Using msg As New MailMessage
            Using smtp As New SmtpClient

            ' Configurar mensaje 
            msg.From = New MailAddress(_correo.CorreoRemitente, _correo.NombreRemitente, System.Text.Encoding.UTF8)
            ' MailAddressCollection.Add also accepts several addresses separated by commas in this
            ' string.
            msg.To.Add(_address)
            msg.SubjectEncoding = System.Text.Encoding.UTF8 'El Subject se verá en este formato Necesario para acentos, ñ, etc.. 
            msg.Subject = _correo.Subject 'El Subject del email 
            msg.Body = _correo.Body 'Cuerpo del mensaje 

            msg.BodyEncoding = System.Text.Encoding.UTF8 'Codificación del cuerpo 
            ' The body from the mail settings is sent as HTML.
            msg.IsBodyHtml = True 'Si se ha escrito con etiquetas <a href="">Mi enlace</a> 
            msg.Priority = MailPriority.High 'Prioridad del Mail 

            'Archivo adjunto
            Dim ArchivoAdjunto As New Attachment(GetStreamFile(_correo.Ruta & "/" & _archivo), _archivo)
            ArchivoAdjunto.ContentType = New System.Net.Mime.ContentType("application/pdf")
            msg.Attachments.Add(ArchivoAdjunto)

            ' Logs in with the sender's address and mail password.
            smtp.Credentials = New System.Net.NetworkCredential(_correo.CorreoRemitente, _correo.ClaveCorreo)
            ' The mail server named in the program's configuration (system.net/mailSettings), which
            ' SmtpClient has already read, comes first; without one, the provider's server.
            If String.IsNullOrEmpty(smtp.Host) Then
                ' A Host value of example.com becomes smtp.example.com.
                smtp.Host = "smtp." & _correo.Host

                ' SmtpClient opens TLS only by STARTTLS, never implicitly as port 465 needs, so
                ' every host is reached on port 587.
                smtp.Port = 587 'Puerto 
                smtp.EnableSsl = True 'Conexión segura mediante SSL 
            End If
            ' Ten minutes: 10 × 60 × 1000 = 600000 milliseconds.
            smtp.Timeout = 10 * 60 * 1000
            smtp.Send(msg) 'Enviar mensaje 
            smtp.Dispose() 'Liberar recursos usados 
            End Using
            End Using

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            _validarEnvio = False
        End Try
    End Sub
    ''' <summary>
    ''' Copies a whole file into a MemoryStream sized to the file's length; writing through
    ''' GetBuffer leaves Position at 0, so a reader starts at the first byte. CInt limits the length
    ''' to the Integer range, and larger files throw OverflowException.
    ''' </summary>
    Public Function GetStreamFile(ByVal filePath As String) As IO.Stream
        Using fileStream As IO.FileStream = IO.File.OpenRead(filePath)
            Dim memoryStream As New IO.MemoryStream
            memoryStream.SetLength(fileStream.Length)
            fileStream.Read(memoryStream.GetBuffer, 0, CInt(fileStream.Length))
            GetStreamFile = memoryStream
        End Using
    End Function


End Class
