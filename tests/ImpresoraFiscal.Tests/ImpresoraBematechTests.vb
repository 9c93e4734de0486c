''' <summary>
''' The Bematech fiscal printer driver, on the BemaFI32 stand-in.
''' </summary>
Public Class ImpresoraBematechTests

    Private Const Libreria As String = "BemaFI32"

    <Fact>
    Public Sub AbrirComprobanteFactura_ConDireccion_LlevaElRifDelCliente()
        Dim impresora As New Utilidad.ImpresoraFiscal.Bematech
        ' The journal's length before the calls, so only this test's commands are compared.
        Dim marca As Integer = Documentos.Marca(Libreria)

        impresora.AbrirPuerto()
        impresora.AbrirComprobanteFactura("V123456789", "MARIA PEREZ", "AV. BOLIVAR")
        impresora.CerrarPuerto()

        ' The address goes out as a third argument after the RIF and name, between the port's
        ' opening and closing.
        Assert.Equal({"AbrePuertaSerial", "AbreCupomMFD" & vbTab & "V123456789" & vbTab & "MARIA PEREZ" & vbTab & "AV. BOLIVAR",
            "FechaPortaSerial"}, Desde(Libreria, marca))
    End Sub

End Class
