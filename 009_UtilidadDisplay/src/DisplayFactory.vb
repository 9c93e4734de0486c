' Maps an EnumDisplay.Displays value to a new driver instance; any value other than _Bematech or
' _Bixolon yields Nothing.
Imports EntidadNegocio.General

Public Class DisplayFactory

    Public Shared Function InstanciarDisplay(ByVal manejador As EnumDisplay.Displays) As DisplayBase
        Select Case manejador
            Case EnumDisplay.Displays._Bematech
                Return New Bematech()
            Case EnumDisplay.Displays._Bixolon
                Return New Bixolon()
            Case Else
                Return Nothing
        End Select
    End Function

End Class
