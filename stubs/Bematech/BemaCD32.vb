' Stands in for the Bematech pole display library BemaCD32 and the display behind it (a vendor
' library and a serial device that can't be had here). Only the functions the program calls are
' provided, as plain managed code: no native library is loaded and no serial port is opened. Each
' command the display accepts is appended to a journal file, BemaCD32.diario.txt beside the
' program. Every function answers 1 for success, as Analisa_Retorno takes it; a command sent while
' the port is not open answers 0.
Imports System.Globalization
Imports System.IO

Public Module BemaCD32

    Private _puerto As String
    ''' <summary>
    ''' Running total of SomaPreco since the last sum that was finished.
    ''' </summary>
    Private _suma As Decimal

    Public Function Bematech_CD_AbrePortaSerial(ByVal Puerto As String) As Integer
        If String.IsNullOrEmpty(Puerto) Then Return 0
        _puerto = Puerto
        Return Anotar("AbrePortaSerial", Puerto)
    End Function

    Public Function Bematech_CD_FechaPortaSerial() As Integer
        Dim retorno As Integer = Anotar("FechaPortaSerial")
        _puerto = Nothing
        Return retorno
    End Function

    Public Function Bematech_CD_LimpaDisplay() As Integer
        Return Anotar("LimpaDisplay")
    End Function

    Public Function Bematech_CD_ApagaCursor() As Integer
        Return Anotar("ApagaCursor")
    End Function

    Public Function Bematech_CD_MostraCursor() As Integer
        Return Anotar("MostraCursor")
    End Function

    Public Function Bematech_CD_ModoCursor(ByVal Modo As Integer) As Integer
        Return Anotar("ModoCursor", Modo.ToString)
    End Function

    Public Function Bematech_CD_MoveCursor(ByVal Direccion As String, ByVal Posiciones As Integer) As Integer
        Return Anotar("MoveCursor", Direccion, Posiciones.ToString)
    End Function

    Public Function Bematech_CD_PosicionaCursor(ByVal Linea As Integer, ByVal Columna As Integer) As Integer
        Return Anotar("PosicionaCursor", Linea.ToString, Columna.ToString)
    End Function

    Public Function Bematech_CD_MoveTexto(ByVal Direccion As String, ByVal Posiciones As Integer) As Integer
        Return Anotar("MoveTexto", Direccion, Posiciones.ToString)
    End Function

    Public Function Bematech_CD_EnviaTexto(ByVal Texto As String, ByVal Linea As Integer, ByVal Columna As Integer) As Integer
        Return Anotar("EnviaTexto", Texto, Linea.ToString, Columna.ToString)
    End Function

    Public Function Bematech_CD_CentralizaTexto(ByVal Texto As String, ByVal Linea As Integer) As Integer
        Return Anotar("CentralizaTexto", Texto, Linea.ToString)
    End Function

    Public Function Bematech_CD_PassaTexto(ByVal Texto As String, ByVal Velocidad As Integer, ByVal NumeroVeces As Integer) As Integer
        Return Anotar("PassaTexto", Texto, Velocidad.ToString, NumeroVeces.ToString)
    End Function

    Public Function Bematech_CD_PiscaTexto(ByVal Texto As String, ByVal Velocidad As Integer, ByVal NumeroVeces As Integer) As Integer
        Return Anotar("PiscaTexto", Texto, Velocidad.ToString, NumeroVeces.ToString)
    End Function

    Public Function Bematech_CD_LetraALetra(ByVal Texto As String, ByVal PosicionInicial As Integer, ByVal Velocidad As Integer) As Integer
        Return Anotar("LetraALetra", Texto, PosicionInicial.ToString, Velocidad.ToString)
    End Function

    Public Function Bematech_CD_FixaPreco(ByVal Texto As String, ByVal Linea As Integer) As Integer
        Return Anotar("FixaPreco", Texto, Linea.ToString)
    End Function

    ''' <summary>
    ''' Shows the product and its price and adds the price to the running total, which goes back in
    ''' Resultado. With Finaliza 1 the display shows TextoFinal and the total, and the sum starts again.
    ''' </summary>
    Public Function Bematech_CD_SomaPreco(ByVal Producto As String, ByVal Valor As String, ByVal Finaliza As Integer, ByVal TextoFinal As String, ByRef Resultado As String) As Integer
        Dim monto As Decimal
        If Not Decimal.TryParse(Valor, NumberStyles.Number, CultureInfo.CurrentCulture, monto) Then Return 0
        Dim retorno As Integer = Anotar("SomaPreco", Producto, Valor, Finaliza.ToString, TextoFinal)
        If retorno <> 1 Then Return retorno
        _suma += monto
        Resultado = _suma.ToString("0.00")
        If Finaliza = 1 Then
            Anotar("EnviaTexto", TextoFinal & " " & Resultado, "2", "1")
            _suma = 0
        End If
        Return retorno
    End Function

    Public Function Bematech_CD_EnviaComando(ByVal Comando As String, ByVal TamanoComando As Integer) As Integer
        Return Anotar("EnviaComando", Comando, TamanoComando.ToString)
    End Function

    Public Function Bematech_CD_ConfiguraModelo(ByVal Modelo As Integer) As Integer
        Return Anotar("ConfiguraModelo", Modelo.ToString)
    End Function

    Public Function Bematech_CD_SelecionaTipoCaracter(ByVal TipoCaracter As Integer) As Integer
        Return Anotar("SelecionaTipoCaracter", TipoCaracter.ToString)
    End Function

    ''' <summary>
    ''' Turns a return code other than 1 into an error.
    ''' </summary>
    Public Sub Analisa_Retorno(ByVal iRetorno As Integer)
        If iRetorno = 1 Then Return
        If iRetorno = 0 Then Throw New ApplicationException("Display: error de comunicación, el puerto no está abierto")
        Throw New ApplicationException("Display: error " & iRetorno)
    End Sub

    ''' <summary>
    ''' Journals one command when the port is open: 1, else 0.
    ''' </summary>
    Private Function Anotar(ByVal ParamArray campos As String()) As Integer
        If _puerto Is Nothing Then Return 0
        File.AppendAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BemaCD32.diario.txt"),
            Now.ToString("yyyy-MM-dd HH:mm:ss") & vbTab & String.Join(vbTab, campos) & vbLf)
        Return 1
    End Function

End Module
