' Sends a full sequence to the customer display, each call on a new Display object, and checks the
' commands the device journaled after the mark, in order and with their arguments.
Imports Utilidad.Display

''' <summary>
''' The customer pole display through Display, one per call as CtrlDisplay makes them, on the
''' BemaCD32 stand-in.
''' </summary>
Public Class DisplayTests

    <Fact>
    Public Sub Display_LimpiaMuestraTextoYPrecio()
        ' The journal's length beforehand; Desde skips that many lines, so only these calls are
        ' compared.
        Dim marca As Integer = Documentos.Marca("BemaCD32")

        Call New Display(EnumDisplay.Displays._Bematech).AbrirPuertoSerial("COM3")
        Call New Display(EnumDisplay.Displays._Bematech).LimpiarDisplay()
        Call New Display(EnumDisplay.Displays._Bematech).EnviarTextoDisplay("BIENVENIDO", 1, 1)
        Call New Display(EnumDisplay.Displays._Bematech).SumarPrecio("ACETAMINOFEN", "23.20", 0, "TOTAL")
        Call New Display(EnumDisplay.Displays._Bematech).FijarPrecio()
        Call New Display(EnumDisplay.Displays._Bematech).CerrarPuertoSerial()

        ' FijarPrecio takes no arguments, so its label and number come from Display itself.
        Assert.Equal({"AbrePortaSerial" & vbTab & "COM3", "LimpaDisplay", "EnviaTexto" & vbTab & "BIENVENIDO" & vbTab & "1" & vbTab & "1",
            "SomaPreco" & vbTab & "ACETAMINOFEN" & vbTab & "23.20" & vbTab & "0" & vbTab & "TOTAL",
            "FixaPreco" & vbTab & "Subtotal:" & vbTab & "2", "FechaPortaSerial"}, Desde("BemaCD32", marca))
    End Sub

End Class
