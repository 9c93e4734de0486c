''' <summary>
''' frmRespaldoBD: the backup asked with F10 reaches the server as a BACKUP DATABASE to the server's
''' share and a line for its log, which USP_BACKUP records.
''' </summary>
Public Class RespaldoTests

    <Fact>
    Public Sub Respaldo_LaSolicitudQuedaRegistrada_YLaVentanaSeCierraAlTerminar()
        ' Filled inside the dialog's callback and read after it returns, to find the request by
        ' the name the form proposed.
        Dim nombre As String = Nothing
        Dim baseDatos As String = Nothing
        Dim f As New frmRespaldoBD
        Dim mensajes As List(Of String) = MostrarDialogo(f,
            Sub()
                nombre = Control(Of TextBox)(f, "txtNombreBackup").Text
                baseDatos = Control(Of ComboBox)(f, "cbmBaseDatos").Text
                Assert.StartsWith("Respaldo ", nombre)
                ' ToUpper makes the comparison of the database name case-insensitive.
                Assert.Equal("PRD", baseDatos.ToUpper)
                ' F10 asks for confirmation, then backs up; the form closes itself afterwards,
                ' hence seCierraSola and no Salir message.
                Tecla(f, Keys.F10)
            End Sub, seCierraSola:=True)

        Assert.Equal({"Respaldar: Desea Ejecutar el Respaldo",
                      "Copia de seguridad: Backup creado satisfactoriamnete."}, mensajes)
        ' With a server named SRV this is \\SRV\OBVARIA-BACKUP\, the folder both the backup and
        ' its log go to.
        Dim recurso As String = "\\" & Configuracion.NombreServidor & "\OBVARIA-BACKUP\"
        Dim pedido As Dictionary(Of String, Object) = Fila(
            "SELECT VEJECUTARRESPALDO, VCREARFICHERO FROM RESPALDOBD WHERE VEJECUTARRESPALDO LIKE @p0 ORDER BY 1 DESC",
            "%" & nombre & ".bak%")
        Assert.NotNull(pedido)
        ' The whole statement, options included, must match character for character.
        Assert.Equal("BACKUP DATABASE [" & baseDatos & "] TO DISK = N'" & recurso & nombre & ".bak' WITH NOFORMAT, NOINIT, NAME = N'" &
                     baseDatos & "-Full Database Backup', SKIP, NOREWIND, NOUNLOAD, STATS = 10", pedido("VEJECUTARRESPALDO"))
        Assert.StartsWith("MASTER..XP_CMDSHELL 'echo RESPALDO REALIZADO EL ", CStr(pedido("VCREARFICHERO")))
        ' The log line is appended to Respaldos.txt on the same share.
        Assert.EndsWith(" >> " & recurso & "Respaldos.txt'", CStr(pedido("VCREARFICHERO")))
    End Sub

End Class
