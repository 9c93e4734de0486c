' Maps a printer enumeration value to a new ImpresoraBase instance, so callers choose the concrete
' fiscal printer class from an enum value without referencing HKA or EPSON directly.
Imports EntidadNegocio.SDS
Imports EntidadNegocio.General

Public Class ImpresoraFactory
    ''' <summary>
    ''' Both HKA kinds share one class. Unlisted values return Nothing.
    ''' </summary>
    Public Shared Function InstanciarImpresora(ByVal manejador As EnumImpresoras.Impresoras) As ImpresoraBase
        Select Case manejador
            Case EnumImpresoras.Impresoras.hNacional
                ' Each call builds a fresh instance; nothing is cached or shared between callers.
                Return New HKA
            Case EnumImpresoras.Impresoras.hAlmacenFiscal
                Return New HKA
            Case EnumImpresoras.Impresoras.epson
                Return New EPSON
            ' Callers must check for Nothing before using the result.
            Case Else
                Return Nothing
        End Select
    End Function
End Class
