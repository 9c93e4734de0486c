' Drives a Bematech customer display through the BemaCD32 library. Every override of DisplayBase
' passes its arguments straight to the matching Bematech_CD_ function, stores the integer that
' comes back in _iretorno, hands that integer to Analisa_Retorno and then returns it. SumarPrecio
' is the only method that adds an argument of its own. Display reaches these methods through a
' DisplayBase reference built by DisplayFactory, so callers never name this class directly.
Imports EntidadNegocio.General
Imports Utilidad.ImpresoraFiscal

Public Class Bematech
    Inherits DisplayBase

#Region "Declaraciones"
    ''' <summary>
    ''' Holds the status code of the most recent library call. Every method overwrites it
    ''' immediately before reading it back, so its value only reflects the call that just finished
    ''' and carries nothing from one method to the next.
    ''' </summary>
    Private _iretorno As Integer
#End Region

#Region "Metodos Publicos"

    ''' <summary>
    ''' Opens the serial port named by Puerto. The pattern of calling the library, passing the code
    ''' to Analisa_Retorno and returning the same code repeats unchanged in every method below.
    ''' </summary>
    Public Overrides Function AbrirPuertoSerial(ByVal Puerto As String) As Integer
        Try
            Me._iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_AbrePortaSerial(Puerto)
            ' Analisa_Retorno sees the raw code before the caller does, so anything it does with
            ' that code happens first. Any exception it raises leaves through the Catch block, and
            ' in that case the code is not returned.
            Libreria.Bematech.BemaCD32.Analisa_Retorno(Me._iretorno)
            Return Me._iretorno
        Catch ex As Exception
            ' Exceptions from the library call or from Analisa_Retorno are passed on to the
            ' caller; none are swallowed or turned into a return code.
            Throw ex
        End Try
    End Function
    Public Overrides Function ApagarCursor() As Integer
        Try
            Me._iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_ApagaCursor()
            Libreria.Bematech.BemaCD32.Analisa_Retorno(Me._iretorno)
            Return Me._iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Passes Texto and Linea through as they are; this class does not check the line number or the
    ''' text length.
    ''' </summary>
    Public Overrides Function CentralizarTexto(ByVal Texto As String, ByVal Linea As Integer) As Integer
        Try
            Me._iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_CentralizaTexto(Texto, Linea)
            Libreria.Bematech.BemaCD32.Analisa_Retorno(Me._iretorno)
            Return Me._iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function ConfigurarModelo(ByVal Modelo As Integer) As Integer
        Try
            Me._iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_ConfiguraModelo(Modelo)
            Libreria.Bematech.BemaCD32.Analisa_Retorno(Me._iretorno)
            Return Me._iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Comando and its length arrive as separate arguments, so the library receives whatever
    ''' TamanoComando the caller states rather than a length computed here from the string. Keeping
    ''' the two consistent is up to the caller.
    ''' </summary>
    Public Overrides Function EnviarComando(ByVal Comando As String, ByVal TamanoComando As Integer) As Integer
        Try
            Me._iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_EnviaComando(Comando, TamanoComando)
            Libreria.Bematech.BemaCD32.Analisa_Retorno(Me._iretorno)
            Return Me._iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function EnviarTexto(ByVal Texto As String, ByVal Linea As Integer, ByVal Columna As Integer) As Integer
        Try
            Me._iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_EnviaTexto(Texto, Linea, Columna)
            Libreria.Bematech.BemaCD32.Analisa_Retorno(Me._iretorno)
            Return Me._iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Closes the port opened by AbrirPuertoSerial, using the same call, check and return steps as
    ''' the other methods.
    ''' </summary>
    Public Overrides Function CerrarPuertoSerial() As Integer
        Try
            Me._iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_FechaPortaSerial()
            Libreria.Bematech.BemaCD32.Analisa_Retorno(Me._iretorno)
            Return Me._iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function FijarPrecio(ByVal Texto As String, ByVal Linea As Integer) As Integer
        Try
            Me._iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_FixaPreco(Texto, Linea)
            Libreria.Bematech.BemaCD32.Analisa_Retorno(Me._iretorno)
            Return Me._iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function LimpiarDisplay() As Integer
        Try
            Me._iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_LimpaDisplay()
            Libreria.Bematech.BemaCD32.Analisa_Retorno(Me._iretorno)
            Return Me._iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function ModoCursor(ByVal Modo As Integer) As Integer
        Try
            Me._iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_ModoCursor(Modo)
            Libreria.Bematech.BemaCD32.Analisa_Retorno(Me._iretorno)
            Return Me._iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function MostrarCursor() As Integer
        Try
            Me._iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_MostraCursor()
            Libreria.Bematech.BemaCD32.Analisa_Retorno(Me._iretorno)
            Return Me._iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Direccion is a string that is forwarded without any check, so only the library decides which
    ''' values it accepts.
    ''' </summary>
    Public Overrides Function MoverCursor(ByVal Direccion As String, ByVal Posiciones As Integer) As Integer
        Try
            Me._iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_MoveCursor(Direccion, Posiciones)
            Libreria.Bematech.BemaCD32.Analisa_Retorno(Me._iretorno)
            Return Me._iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function MoverTexto(ByVal Direccion As String, ByVal Posiciones As Integer) As Integer
        Try
            Me._iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_MoveTexto(Direccion, Posiciones)
            Libreria.Bematech.BemaCD32.Analisa_Retorno(Me._iretorno)
            Return Me._iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Forwards the text, the starting position and the speed in that order, matching the order of
    ''' the library function's parameters.
    ''' </summary>
    Public Overrides Function PasarLetraALetra(ByVal Texto As String, ByVal PosicionInicial As Integer, ByVal Velocidad As Integer) As Integer
        Try
            Me._iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_LetraALetra(Texto, PosicionInicial, Velocidad)
            Libreria.Bematech.BemaCD32.Analisa_Retorno(Me._iretorno)
            Return Me._iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function Pasartexto(ByVal Texto As String, ByVal Velocidad As Integer, ByVal NumeroVeces As Integer) As Integer
        Try
            Me._iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_PassaTexto(Texto, Velocidad, NumeroVeces)
            Libreria.Bematech.BemaCD32.Analisa_Retorno(Me._iretorno)
            Return Me._iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function PosicionarCursor(ByVal Linea As Integer, ByVal Columna As Integer) As Integer
        Try
            Me._iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_PosicionaCursor(Linea, Columna)
            Libreria.Bematech.BemaCD32.Analisa_Retorno(Me._iretorno)
            Return Me._iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function SeleccionarTipoCaracter(ByVal Tipocaracter As Integer) As Integer
        Try
            Me._iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_SelecionaTipoCaracter(Tipocaracter)
            Libreria.Bematech.BemaCD32.Analisa_Retorno(Me._iretorno)
            Return Me._iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Keeps the four-argument signature required by DisplayBase even though the library function
    ''' takes five parameters; the extra one is built inside this method.
    ''' </summary>
    Public Overrides Function SumarPrecio(ByVal Producto As String, ByVal Valor As String, ByVal Finaliza As Integer, ByVal TextoFinal As String) As Integer
        Try
            ' Space(10) yields a string of ten blanks. The string is created again on every call
            ' and is never read back after the library call.
            Dim Padding As String = Space(10)
            ' Padding goes in as the fifth argument, after TextoFinal. The other four arguments
            ' are forwarded exactly as received.
            Me._iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_SomaPreco(Producto, Valor, Finaliza, TextoFinal, Padding)
            Libreria.Bematech.BemaCD32.Analisa_Retorno(Me._iretorno)
            Return Me._iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Takes the same arguments as Pasartexto (text, speed, repeat count) but calls the library's
    ''' PiscaTexto function instead.
    ''' </summary>
    Public Overrides Function TextoIntermitente(ByVal Texto As String, ByVal Velocidad As Integer, ByVal NumeroVeces As Integer) As Integer
        Try
            Me._iretorno = Libreria.Bematech.BemaCD32.Bematech_CD_PiscaTexto(Texto, Velocidad, NumeroVeces)
            Libreria.Bematech.BemaCD32.Analisa_Retorno(Me._iretorno)
            Return Me._iretorno
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region

End Class
