' Supplies the DisplayBase implementation that DisplayFactory returns for the Bixolon value. Every
' method returns 0 at once, without opening a port, calling any library or reading its arguments.
' Because no statement inside the Try blocks can fail, the Catch clauses never run. Code written
' against DisplayBase can therefore use this class with the same call sequence as Bematech, while
' no output reaches any device.
Imports EntidadNegocio.General

Public Class Bixolon
    Inherits DisplayBase


#Region "Metodos Publicos"
    ''' <summary>
    ''' Returns 0 for any Puerto, including Nothing or an empty string, because the argument is
    ''' never read.
    ''' </summary>
    Public Overrides Function AbrirPuertoSerial(ByVal Puerto As String) As Integer
        Try
            Return 0
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function ApagarCursor() As Integer
        Try
            Return 0
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function CentralizarTexto(ByVal Texto As String, ByVal Linea As Integer) As Integer
        Try
            Return 0
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns 0 even when AbrirPuertoSerial was never called, since this class keeps no state
    ''' between calls.
    ''' </summary>
    Public Overrides Function CerrarPuertoSerial() As Integer
        Try
            Return 0
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function ConfigurarModelo(ByVal Modelo As Integer) As Integer
        Try
            Return 0
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns 0 without reading either argument, so a command and length that do not match go
    ''' unnoticed.
    ''' </summary>
    Public Overrides Function EnviarComando(ByVal Comando As String, ByVal TamanoComando As Integer) As Integer
        Try
            Return 0
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function EnviarTexto(ByVal Texto As String, ByVal Linea As Integer, ByVal Columna As Integer) As Integer
        Try
            Return 0
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function FijarPrecio(ByVal Texto As String, ByVal Linea As Integer) As Integer
        Try
            Return 0
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns 0 and leaves nothing changed, so a caller that checks the return code cannot tell
    ''' this class apart from a successful Bematech call that also returned 0.
    ''' </summary>
    Public Overrides Function LimpiarDisplay() As Integer
        Try
            Return 0
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function ModoCursor(ByVal Modo As Integer) As Integer
        Try
            Return 0
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function MostrarCursor() As Integer
        Try
            Return 0
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function MoverCursor(ByVal Direccion As String, ByVal Posiciones As Integer) As Integer
        Try
            Return 0
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function MoverTexto(ByVal Direccion As String, ByVal Posiciones As Integer) As Integer
        Try
            Return 0
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function PasarLetraALetra(ByVal Texto As String, ByVal PosicionInicial As Integer, ByVal Velocidad As Integer) As Integer
        Try
            Return 0
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function Pasartexto(ByVal Texto As String, ByVal Velocidad As Integer, ByVal NumeroVeces As Integer) As Integer
        Try
            Return 0
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function PosicionarCursor(ByVal Linea As Integer, ByVal Columna As Integer) As Integer
        Try
            Return 0
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function SeleccionarTipoCaracter(ByVal Tipocaracter As Integer) As Integer
        Try
            Return 0
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Ignores all four arguments and returns 0; unlike Bematech.SumarPrecio, it builds no padding
    ''' argument.
    ''' </summary>
    Public Overrides Function SumarPrecio(ByVal Producto As String, ByVal Valor As String, ByVal Finaliza As Integer, ByVal TextoFinal As String) As Integer
        Try
            Return 0
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Overrides Function TextoIntermitente(ByVal Texto As String, ByVal Velocidad As Integer, ByVal NumeroVeces As Integer) As Integer
        Try
            Return 0
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region

End Class
