' Restores the Clientes group of frmSincronizacion from a ServidorCentral whose replies each test
' queues by call name with Responder and whose Recibidos lists the calls received, in order.
' UsarServidorCentral points the form there by rewriting two entries of
' Configuracion.ListaConfiguracion before the form opens. The first test puts the two trigger
' scripts in the share named by ConfServidor.xml and runs under a comma-decimal culture. It then
' checks the log, the CLIENTE rows and that ConfServidor.xml kept its server and password, and its
' Finally puts back the culture and the folders. The second test has the service refuse and checks
' that only the error is logged.
Imports System.IO

''' <summary>
''' frmSincronizacion: one group (Clientes) restored from the central server between the trigger
''' scripts of the server's share, named by the server in ConfServidor.xml.
''' </summary>
Public Class SincronizacionTests

    ''' <summary>
    ''' Read before and after the run, so the test can tell what the form wrote back into it.
    ''' </summary>
    Private Shared ReadOnly _archivoServidor As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ConfServidor.xml")

    ''' <summary>
    ''' Points the principal and alternate central servers of the settings read at start at url.
    ''' </summary>
    Private Shared Sub UsarServidorCentral(ByVal url As String)
        ' Single throws if entry 56 or 57 of group 26 is missing or repeated; only entry 56 gets
        ' the trailing slash.
        Dim ajustes As List(Of DetalleConfiguracion) = New CtrlDetalleConfiguracion().ObtenerItems()
        ajustes.Single(Function(d) d.IdConfSist = 26 And d.Id = 56).Valor = url & "/"
        ajustes.Single(Function(d) d.IdConfSist = 26 And d.Id = 57).Valor = url
        ' Replacing the list is what the form reads, so it must happen before frmSincronizacion is
        ' created.
        Configuracion.ListaConfiguracion = ajustes
    End Sub

    <Fact>
    Public Sub Sincronizacion_Clientes_SeRestauranEntreLosGuionesDelRecurso()
        Dim antes As XElement = XElement.Load(_archivoServidor)
        ' The share of the server that ConfServidor.xml names, as the form builds it.
        Dim raiz As String = "\\" & antes.Element("SERVIDOR").Value
        Dim guiones As String = raiz & "\obvaria_dat$\XML\Restore\Scripts"
        ' True only when the test creates the root, so the Finally removes the root only in that
        ' case.
        Dim raizCreada As Boolean = Not Directory.Exists(raiz)
        ' Azar.Next(1, 900) gives 1 to 899, so id runs from 9001 to 9899 and id + 1 is at most
        ' 9900.
        Dim id As Integer = 9000 + Azar.Next(1, 900)
        Directory.CreateDirectory(guiones)
        ' As the older shell runs on a machine whose culture writes decimals with a comma.
        Dim cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' InvariantCulture is read-only, so the separators can only be changed on a writable
        ' clone.
        Dim coma As Globalization.CultureInfo = CType(Globalization.CultureInfo.InvariantCulture.Clone(), Globalization.CultureInfo)
        coma.NumberFormat.NumberDecimalSeparator = ","
        coma.NumberFormat.NumberGroupSeparator = "."
        Threading.Thread.CurrentThread.CurrentCulture = coma
        Try
            ' ICLIENTE = -1 matches no row: this script only has to run without error.
            File.WriteAllText(guiones & "\7._ Deshabilitar Triggers.sql", "UPDATE CLIENTE SET VDIRECCION = VDIRECCION WHERE ICLIENTE = -1")
            ' Appends " *" to the first client's address, so "CALLE 2 *" later proves this script
            ' ran after that client was restored.
            File.WriteAllText(guiones & "\8._ Habilitar Triggers.sql", "UPDATE CLIENTE SET VDIRECCION = CONCAT(VDIRECCION, ' *') WHERE ICLIENTE = " & id)
            Using central As New ServidorCentral
                UsarServidorCentral(central.Url)
                ' The first page holds two clients: id, active with a balance of 12.5, and id + 1,
                ' inactive (BACTIVO 0).
                central.Responder("ObtenerCliente", 200,
                    "{""CLIENTE"":[" &
                    "{""IIDENTIFICADOR"":1,""ICLIENTE"":" & id & ",""VREFERENCIA"":""V" & id & """,""VDESCRIPCION"":""ANA PEREZ"",""NSALDO"":12.5,""IGRUPO"":1,""ILOCALIDAD"":3,""VDIRECCION"":""CALLE 2"",""TCONTRIBUYENTE"":1,""BACTIVO"":1}," &
                    "{""IIDENTIFICADOR"":1,""ICLIENTE"":" & id + 1 & ",""VREFERENCIA"":""V" & id + 1 & """,""VDESCRIPCION"":""LUIS ROJAS"",""NSALDO"":0,""IGRUPO"":1,""ILOCALIDAD"":3,""VDIRECCION"":""CALLE 3"",""TCONTRIBUYENTE"":2,""BACTIVO"":0}]}")
                ' The next page is empty: the table is synchronised.
                central.Responder("ObtenerCliente", 204, "")
                central.Responder("MarcarCliente", 200, "Exitoso")

                Dim registro As New List(Of String)
                Dim f As New frmSincronizacion
                Dim mensajes As List(Of String) = MostrarDialogo(f,
                    Sub()
                        ' With chkTodos off, only chkCliente's group runs.
                        Control(Of CheckBox)(f, "chkTodos").Checked = False
                        Control(Of CheckBox)(f, "chkCliente").Checked = True
                        Assert.Equal("Restaurar Marcados", Control(Of Button)(f, "btnRestauracion").Text)
                        Control(Of Button)(f, "btnRestauracion").PerformClick()
                        ' Each log row becomes "step: detail", the form compared with below.
                        For Each fila As ListViewItem In Control(Of ListView)(f, "lvNotiRestauracion").Items
                            registro.Add(fila.Text & ": " & fila.SubItems(1).Text)
                        Next
                    End Sub)

                Assert.Equal({"Información: Sincronización Culminada"}, mensajes)
                Assert.Equal({"Sincronizando Datos: Sincronizando Datos de la Nube con la BD 'PRD'...",
                              "Inahabilitando Triggers: Procesando la Inahabilitacion de los Triggers",
                              "Inahabilitando Triggers: OK",
                              "Sincronizando Clientes: Procesando Clientes...",
                              "Sincronizando Clientes: Inicializando Cliente",
                              "Sincronizando Clientes: Se empieza la paginacion de Clientes",
                              "Sincronizando Clientes: Paginando Clientes: Pagina 2",
                              "Sincronizando Clientes: OK",
                              "Habilitando Triggers: Procesando la Habilitacion de los Triggers",
                              "Habilitando Triggers: OK",
                              "Sincronización Culminada: OK"}, registro)
                ' One page is fetched, then marked, then the empty next page ends the paging.
                Assert.Equal({"ObtenerCliente", "MarcarCliente", "ObtenerCliente"}, central.Recibidos.Select(Function(r) r.Key))
                ' The mark names id + 1, the last client of the page.
                Assert.Contains("""NUMERO"":""" & id + 1 & """", central.Recibidos(1).Value)
            End Using

            Dim cliente As Dictionary(Of String, Object) = Fila("SELECT VREFERENCIA, VDESCRIPCION, NSALDO, VDIRECCION, BACTIVO FROM CLIENTE WHERE ICLIENTE = @p0", id)
            Assert.Equal("V" & id, cliente("VREFERENCIA"))
            Assert.Equal("ANA PEREZ", cliente("VDESCRIPCION"))
            ' The balance keeps its value under the comma culture.
            Assert.Equal(12.5D, CDec(cliente("NSALDO")))
            ' The enabling script ran after the group.
            Assert.Equal("CALLE 2 *", cliente("VDIRECCION"))
            ' Inactive in the reply, so stored as false.
            Assert.False(CBool(Fila("SELECT BACTIVO FROM CLIENTE WHERE ICLIENTE = @p0", id + 1)("BACTIVO")))

            ' ConfServidor.xml was read and written back with the same server and password.
            Dim despues As XElement = XElement.Load(_archivoServidor)
            Assert.Equal(antes.Element("SERVIDOR").Value, despues.Element("SERVIDOR").Value)
            ' The decrypted values are compared, not the stored text.
            Assert.Equal(New Encriptacion().Decrypt(antes.Element("CLAVE").Value), New Encriptacion().Decrypt(despues.Element("CLAVE").Value))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = cultura
            Dim recurso As New DirectoryInfo(raiz & "\obvaria_dat$")
            ' Deletes the test's scripts and every folder under obvaria_dat$.
            recurso.Delete(True)
            If raizCreada Then recurso.Parent.Delete()
        End Try
    End Sub

    <Fact>
    Public Sub Sincronizacion_ServidorQueRechaza_QuedaEnElRegistroYNadaSeRestaura()
        Using central As New ServidorCentral
            UsarServidorCentral(central.Url)
            ' A 401 reply is what the form logs as "Autenticacion Fallida".
            central.Responder("ObtenerCliente", 401, "")
            Dim registro As New List(Of String)
            Dim f As New frmSincronizacion
            Dim mensajes As List(Of String) = MostrarDialogo(f,
                Sub()
                    Control(Of CheckBox)(f, "chkTodos").Checked = False
                    Control(Of CheckBox)(f, "chkCliente").Checked = True
                    Control(Of Button)(f, "btnRestauracion").PerformClick()
                    For Each fila As ListViewItem In Control(Of ListView)(f, "lvNotiRestauracion").Items
                        registro.Add(fila.Text & ": " & fila.SubItems(1).Text)
                    Next
                    ' The form can run again.
                    Assert.True(Control(Of Button)(f, "btnRestauracion").Enabled)
                End Sub)

            Assert.Equal({"Información: Sincronización Culminada"}, mensajes)
            ' Without the share's scripts the trigger steps are skipped.
            Assert.Equal({"Sincronizando Datos: Sincronizando Datos de la Nube con la BD 'PRD'...",
                          "Sincronizando Clientes: Procesando Clientes...",
                          "Sincronizando Clientes: ERROR: No se pude conectar con el servicio web: Autenticacion Fallida",
                          "Sincronización Culminada: OK"}, registro)
            ' After the failure nothing is marked and no further page is asked for.
            Assert.Equal({"ObtenerCliente"}, central.Recibidos.Select(Function(r) r.Key))
        End Using
    End Sub

End Class
