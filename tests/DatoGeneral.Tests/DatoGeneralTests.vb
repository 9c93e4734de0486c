' Checks the general data layer against a live database. Attribute lists and adjustment origins
' are read back with known values, an attribute is inserted and then updated, a reused AccesoDatos
' runs a stored procedure twice, and a server error reaches the caller as ApplicationException
' while the log file records it. Two tests rewrite ConfServidor.xml to point at a closed local
' port and restore the original text in Finally, so later connections work again. The date test
' changes the thread culture and restores it the same way.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports Dato.Conexion
Imports Dato.General
Imports EntidadNegocio.General
Imports LogicaNegocio.General
Imports Xunit

''' <summary>
''' The data access core through 023 and 006, on the database loaded from db/ and reached through
''' the shipped ConfServidor.xml and the SQL Server stand-in. One class, so the tests that point
''' ConfServidor.xml elsewhere never run beside the others.
''' </summary>
Public Class DatoGeneralTests

    ''' <summary>
    ''' The server configuration file in the output folder;
    ''' HayConexionBD_VerdaderoConElServidorYFalsoSinEl edits it and puts it back.
    ''' </summary>
    Private ReadOnly _confServidor As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ConfServidor.xml")

    <Fact>
    Public Sub ObtenerAtributos_ListaLasListasDeLaInstalacion()
        ' A search of the top level for "AJUSTE" must match only the inventory adjustment motives
        ' list, which has IdPadre 0.
        Dim lista As List(Of Atributo) = New AdAtributo().ObtenerAtributos(String.Empty, "AJUSTE")

        Dim motivos As Atributo = Assert.Single(lista)
        Assert.Equal(CInt(EnumTipos.TipoLista.MotivosAjusteInventario), motivos.Id)
        Assert.Equal(0, motivos.IdPadre)
        Assert.Equal("MOTIVOSAJUSTEINVENTARIO", motivos.Atributo)
        Assert.Equal(EnumEstatus.Registro.Activo, motivos.Estatus)
    End Sub

    <Fact>
    Public Sub Guardar_IncluyeYLuegoModificaUnAtributoBajoSuPadre()
        Dim ad As New AdAtributo()
        ' "T" plus 12 hex characters of a new GUID gives a code that differs on every run.
        Dim referencia As String = "T" & Guid.NewGuid().ToString("N").Substring(0, 12)
        ' A new attribute is sent with Edicion Modo; it is inserted and reads back as Activo.
        Dim nuevo As New Atributo With {.Atributo = referencia, .Descripcion = "COLOR " & referencia,
                                        .IdPadre = EnumTipos.TipoLista.AtributosProducto,
                                        .Edicion = EnumEstatus.Edicion.Modo}

        Assert.True(ad.Guardar(nuevo))
        Dim leido As Atributo = Assert.Single(ad.ObtenerAtributos(EnumTipos.TipoLista.AtributosProducto, referencia, String.Empty))
        Assert.Equal(CInt(EnumTipos.TipoLista.AtributosProducto), leido.IdPadre)
        Assert.Equal("COLOR " & referencia, leido.Descripcion)
        Assert.Equal(EnumEstatus.Registro.Activo, leido.Estatus)

        leido.Descripcion = "TALLA " & referencia
        leido.Estatus = EnumEstatus.Registro.Inactivo
        leido.Edicion = EnumEstatus.Edicion.Editado
        Assert.True(ad.Guardar(leido))
        ' The row is read back through the two-argument overload, which takes no parent, and keeps
        ' its Id.
        Dim modificado As Atributo = Assert.Single(ad.ObtenerAtributos(referencia, String.Empty))
        Assert.Equal(leido.Id, modificado.Id)
        Assert.Equal("TALLA " & referencia, modificado.Descripcion)
        Assert.Equal(EnumEstatus.Registro.Inactivo, modificado.Estatus)
    End Sub

    <Fact>
    Public Sub ObtenerItems_DevuelveLosOrigenesDeAjuste()
        Dim origenes As List(Of OrigenAjuste) = New CtrlOrigenAjuste().ObtenerItems()

        Assert.Equal("DEVOLUCION EN VENTAS", origenes.Single(Function(o) o.Id = EnumTipos.OrigenAjuste.DevolucionVentas).Descripcion)
        Assert.All(origenes, Sub(o) Assert.Equal(EnumEstatus.Registro.Activo, o.Estatus))
    End Sub

    <Fact>
    Public Sub AccesoDatos_ReutilizadoEnviaSoloLosParametrosNuevos()
        Using acceso As New AccesoDatos()
            ' The same AccesoDatos serves both calls, and each pass adds @IORIGEN again. Each
            ' reader must yield exactly one row, holding that pass's id.
            For Each id As Integer In {83, 87}
                acceso.AgregarParametro("@IORIGEN", id, ParameterDirection.Input, 0)
                Using lector As IDataReader = acceso.EjecutarProcedimiento("USP_CONORIGENAJUSTE")
                    Assert.True(lector.Read())
                    Assert.Equal(id, lector.GetInt32(lector.GetOrdinal("IORIGEN")))
                    Assert.False(lector.Read())
                End Using
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Guardar_ErrorDelServidorQuedaEnElLogYLlegaComoApplicationException()
        Dim log As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Excepcion.log")
        ' The 300-character code is expected to make the server fail the save.
        Dim demasiadoLarga As New String("X"c, 300)
        Dim atributo As New Atributo With {.Atributo = demasiadoLarga, .Descripcion = "X", .Edicion = EnumEstatus.Edicion.Modo}

        Dim ex As ApplicationException = Assert.Throws(Of ApplicationException)(Sub() Call New AdAtributo().Guardar(atributo))

        Assert.StartsWith("ERROR EN: .Guardar", ex.Message)
        Dim entrada As String = File.ReadAllText(log)
        Assert.StartsWith("Fecha", entrada)
        ' Only the first log entry, up to the first "====" separator, is checked. It must name the
        ' failing method and the SqlException.
        Assert.Contains("Dato.General.AdAtributo.Guardar", entrada.Substring(0, entrada.IndexOf("====")))
        Assert.Contains("SqlException", entrada.Substring(0, entrada.IndexOf("====")))
    End Sub

    <Fact>
    Public Sub HayConexionBD_VerdaderoConElServidorYFalsoSinEl()
        Assert.True(New ctrlValidacion().HayConexionBD())

        Dim original As String = File.ReadAllText(_confServidor)
        Try
            Dim xml As XElement = XElement.Parse(original)
            xml.Element("SERVIDOR").Value = "127.0.0.1," & PuertoLibre()
            xml.Save(_confServidor)
            Assert.False(New ctrlValidacion().HayConexionBD())
        Finally
            ' The file is restored even when an assertion fails, so the other tests keep their
            ' connection.
            File.WriteAllText(_confServidor, original)
        End Try
    End Sub

    <Fact>
    Public Sub FechaValida_AceptaLaFechaConBarrasEnUnaCulturaDeOtroSeparador()
        Dim cultura = Threading.Thread.CurrentThread.CurrentCulture
        Try
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
            ' The de-DE culture uses a dot as its date separator; the slashed text must come back
            ' as typed.
            Dim texto As New Windows.Forms.TextBox With {.Text = "15/03/2026"}
            Call New CtrlFormato().FechaValida(texto, EventArgs.Empty)
            Assert.Equal("15/03/2026", texto.Text)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = cultura
        End Try
    End Sub

    ''' <summary>
    ''' A port of this machine where nothing listens.
    ''' </summary>
    Private Shared Function PuertoLibre() As Integer
        ' Port 0 lets the system pick a free port. The listener is stopped at once, leaving that
        ' port closed.
        Dim escucha As New TcpListener(IPAddress.Loopback, 0)
        escucha.Start()
        Dim puerto As Integer = CType(escucha.LocalEndpoint, IPEndPoint).Port
        escucha.Stop()
        Return puerto
    End Function

End Class
