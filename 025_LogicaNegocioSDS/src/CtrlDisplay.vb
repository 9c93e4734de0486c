' Drives a display through Utilidad.Display. Each public method builds a fresh Display for the
' chosen EnumDisplay value, stores it in _vdisplay and forwards one operation to it. Any
' exception, whether from construction or from the operation, is swallowed, so callers get no sign
' that the display failed.
Imports Utilidad.Display
Imports EntidadNegocio.General

Public Class CtrlDisplay
    ''' <summary>
    ''' Holds only the instance made by the most recent call. It is overwritten on every call and
    ''' never reused, so a later call does not work on the object that AbrirPuertoSerial created.
    ''' </summary>
    Private _vdisplay As Display

    Public Sub LimpiarDisplay(_display As EnumDisplay.Displays)
        Try
            _vdisplay = New Display(_display)
            _vdisplay.LimpiarDisplay()
        Catch ex As Exception
        End Try
    End Sub

    Public Sub EnviarTextoDisplay(_display As EnumDisplay.Displays, Texto As String, Linea As Integer, Columna As Integer)
        Try
            _vdisplay = New Display(_display)
            _vdisplay.EnviarTextoDisplay(Texto, Linea, Columna)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Product text, value, the _finalizar integer and the closing text are forwarded unchanged,
    ''' and their formatting is left to Display.
    ''' </summary>
    Public Sub SumarPrecio(_display As EnumDisplay.Displays, _producto As String, _valor As String, _finalizar As Integer, _textofinal As String)
        Try
            _vdisplay = New Display(_display)
            _vdisplay.SumarPrecio(_producto, _valor, _finalizar, _textofinal)
        Catch ex As Exception
        End Try
    End Sub

    Public Sub FijarPrecio(_display As EnumDisplay.Displays)
        Try
            _vdisplay = New Display(_display)
            _vdisplay.FijarPrecio()
        Catch ex As Exception
        End Try
    End Sub

    Public Sub ConfigurarModelo(_display As EnumDisplay.Displays, _modelo As Integer)
        Try
            _vdisplay = New Display(_display)
            _vdisplay.ConfigurarModelo(_modelo)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A bad or unavailable port name raises no error here because the exception is discarded.
    ''' </summary>
    Public Sub AbrirPuertoSerial(_display As EnumDisplay.Displays, _puertoserial As String)
        Try
            _vdisplay = New Display(_display)
            _vdisplay.AbrirPuertoSerial(_puertoserial)
        Catch ex As Exception
        End Try

    End Sub

    Public Sub CerrarPuertoSerial(_display As EnumDisplay.Displays)
        Try
            _vdisplay = New Display(_display)
            _vdisplay.CerrarPuertoSerial()
        Catch ex As Exception
        End Try
    End Sub
End Class
