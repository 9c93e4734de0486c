' Wraps a single DisplayBase driver chosen when the object is created and exposes a smaller set of
' Sub calls that forward to it. The integer codes returned by the driver are discarded, so callers
' of these Subs learn of failures only through exceptions.
Imports EntidadNegocio.General

Public Class Display

#Region "Declaraciones"
    Private _accesodisplay As DisplayBase = Nothing
    Private _proveedordisplay As EnumDisplay.Displays
#End Region

#Region "Propiedades"
    ''' <summary>
    ''' Returns the wrapped driver so that callers can reach DisplayBase methods this class does not
    ''' forward, such as MoverCursor or PosicionarCursor.
    ''' </summary>
    Public ReadOnly Property AccesoImpresora() As DisplayBase
        Get
            Return _accesodisplay
        End Get
    End Property
#End Region

#Region "Metodos Publicos"
    ''' <summary>
    ''' If DisplayFactory returns Nothing for an unlisted enum value, construction still succeeds,
    ''' and every later call then raises NullReferenceException, which the Catch blocks pass on.
    ''' </summary>
    Public Sub New(_display As EnumDisplay.Displays)
        _accesodisplay = DisplayFactory.InstanciarDisplay(_display)
    End Sub
    Public Sub AbrirPuertoSerial(ByVal PuertoDisplay As String)
        Try
            _accesodisplay.AbrirPuertoSerial(PuertoDisplay)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Public Sub LimpiarDisplay()
        Try
            _accesodisplay.LimpiarDisplay()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Public Sub PasarTextoDisplay(ByVal Texto As String, ByVal Velocidad As Integer, ByVal NumeroVeces As Integer)
        Try
            _accesodisplay.Pasartexto(Texto, Velocidad, NumeroVeces)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Public Sub EnviarTextoDisplay(ByVal Texto As String, ByVal Linea As Integer, ByVal Columna As Integer)
        Try
            _accesodisplay.EnviarTexto(Texto, Linea, Columna)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Public Sub SumarPrecio(ByVal Producto As String, ByVal Valor As String, ByVal Finalizar As Integer, ByVal TextoFinal As String)
        Try
            _accesodisplay.SumarPrecio(Producto, Valor, Finalizar, TextoFinal)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Public Sub FijarPrecio()
        Try
            _accesodisplay.FijarPrecio("Subtotal:", 2)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Public Sub ConfigurarModelo(ByVal Modelo As Integer)
        Try
            _accesodisplay.ConfigurarModelo(Modelo)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Public Sub CerrarPuertoSerial()
        Try
            _accesodisplay.CerrarPuertoSerial()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
#End Region

End Class
