' Defines the contract every customer-display driver must meet: nineteen MustOverride functions
' covering the serial port, the cursor, text placement and effects, prices, raw commands and model
' settings. Each function returns an Integer code. DisplayFactory hands out instances typed only
' as this class, so Display and other callers work with any driver through these signatures alone.
Imports EntidadNegocio.General

Public MustInherit Class DisplayBase

#Region "Declaracion de los metodos del display"
    Public MustOverride Function LimpiarDisplay() As Integer
    Public MustOverride Function MoverCursor(ByVal Direccion As String, ByVal Posiciones As Integer) As Integer
    Public MustOverride Function ApagarCursor() As Integer
    Public MustOverride Function MostrarCursor() As Integer
    Public MustOverride Function ModoCursor(ByVal Modo As Integer) As Integer
    Public MustOverride Function MoverTexto(ByVal Direccion As String, ByVal Posiciones As Integer) As Integer
    Public MustOverride Function EnviarTexto(ByVal Texto As String, ByVal Linea As Integer, ByVal Columna As Integer) As Integer
    ''' <summary>
    ''' Pasartexto and TextoIntermitente share one signature, so swapping one call for the other
    ''' compiles without error.
    ''' </summary>
    Public MustOverride Function Pasartexto(ByVal Texto As String, ByVal Velocidad As Integer, ByVal NumeroVeces As Integer) As Integer
    Public MustOverride Function TextoIntermitente(ByVal Texto As String, ByVal Velocidad As Integer, ByVal NumeroVeces As Integer) As Integer
    Public MustOverride Function CentralizarTexto(ByVal Texto As String, ByVal Linea As Integer) As Integer
    Public MustOverride Function PasarLetraALetra(ByVal Texto As String, ByVal PosicionInicial As Integer, ByVal Velocidad As Integer) As Integer
    Public MustOverride Function FijarPrecio(ByVal Texto As String, ByVal Linea As Integer) As Integer
    ''' <summary>
    ''' Valor is a String, so the price arrives already formatted and nothing at this level converts
    ''' it to a number.
    ''' </summary>
    Public MustOverride Function SumarPrecio(ByVal Producto As String, ByVal Valor As String, ByVal Finaliza As Integer, ByVal TextoFinal As String) As Integer
    Public MustOverride Function AbrirPuertoSerial(ByVal Puerto As String) As Integer
    Public MustOverride Function CerrarPuertoSerial() As Integer
    Public MustOverride Function PosicionarCursor(ByVal Linea As Integer, ByVal Columna As Integer) As Integer
    ''' <summary>
    ''' TamanoComando is separate from Comando, so an implementation receives the length the caller
    ''' declared.
    ''' </summary>
    Public MustOverride Function EnviarComando(ByVal Comando As String, ByVal TamanoComando As Integer) As Integer
    Public MustOverride Function ConfigurarModelo(ByVal Modelo As Integer) As Integer
    Public MustOverride Function SeleccionarTipoCaracter(ByVal Tipocaracter As Integer) As Integer
#End Region

End Class
