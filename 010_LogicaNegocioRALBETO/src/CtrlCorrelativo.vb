Imports EntidadNegocio.RALBETO
Imports Dato.RALBETO

''' <summary>
''' The system's correlatives (running numbers such as RETENCIONIVA).
''' </summary>
Public Class CtrlCorrelativo

    Public Function ObtenerCorrelativos() As List(Of Correlativo)
        Dim ad As New AdCorrelativo
        Try
            Return ad.ObtenerCorrelativos()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Saves the new number of each correlative in one call, as the XML AdCorrelativo takes:
    ''' one Correlativo per item, Id its name and Numero its NuevoNumeroCorrlativo.
    ''' </summary>
    Public Function ActualizarCorrelativo(ByVal listaCorrelativo As List(Of Correlativo)) As Boolean
        Dim ad As New AdCorrelativo
        Try
            Dim xml As New XElement("Correlativos",
                From c In listaCorrelativo
                Select New XElement("Correlativo",
                    New XElement("Id", c.NombreCorrlativo),
                    New XElement("Numero", c.NuevoNumeroCorrlativo)))
            Return ad.ActualizarCorrelativo(xml)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
