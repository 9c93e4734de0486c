' Reads and writes the system's sequence counters through two stored procedures.
' ObtenerCorrelativos maps each row to a Correlativo with its id, reference name and current
' number. ActualizarCorrelativo hands an XML document of new values to the database in a single
' call. Both methods log failures through Utilidad.Excepcion and rethrow them as
' ApplicationException.
Imports System.Data
Imports System.Data.SqlClient
Imports Dato.Conexion
Imports System.Xml.Linq
Imports EntidadNegocio.RALBETO
Public Class AdCorrelativo
    ''' <summary>
    ''' Created in the constructor, but the methods below each declare their own local AccesoDatos
    ''' instead.
    ''' </summary>
    Private ad As AccesoDatos
    Sub New()
        ad = New AccesoDatos
    End Sub
    ''' <summary>
    ''' Lista de los correlativos del sistema
    ''' </summary>
    ''' <returns>Lista de correlativos</returns>
    Public Function ObtenerCorrelativos() As List(Of Correlativo)
        Dim ListaCorrelativo As List(Of Correlativo)
        Dim DR As IDataReader = Nothing
        Dim ad As New AccesoDatos
        Try

            DR = ad.EjecutarProcedimiento("USP_CONCORRELATIVO")
            ' Created before the loop, so no rows yield an empty list rather than Nothing, unlike
            ' AdAcceso.ObtenerAccesos.
            ListaCorrelativo = New List(Of Correlativo)
            While DR.Read

                Dim Correlativo As New Correlativo
                Correlativo.Id = DR.GetInt32(DR.GetOrdinal("ICORRELATIVO"))
                Correlativo.NombreCorrlativo = DR.GetString(DR.GetOrdinal("VREFERENCIA"))
                Correlativo.NumeroCorrlativo = DR.GetInt32(DR.GetOrdinal("INUMERO"))
                ListaCorrelativo.Add(Correlativo)

            End While
            Return ListaCorrelativo


        Catch Ex As Exception
            Dim miExc As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerCorrelativos")
            miExc.RegistrarExcepcion(Ex)
            Throw New ApplicationException("ERROR EN: ObtenerCorrelativos" & Ex.Message)
        Finally
            If DR IsNot Nothing Then DR.Close()
        End Try
    End Function

    ''' <summary>
    ''' Esquema para actualizar los correlativos del sistema:
    ''' <Correlativos>
    '''     <Correlativo>
    '''         <Id>PERSONA</Id>
    '''         <Numero>3</Numero>
    '''     </Correlativo>
    ''' </Correlativos>  </summary>
    ''' <returns>True si la operación se realizó satisfactoriamente</returns>
    Public Function ActualizarCorrelativo(ByVal XmlCorrelativo As XElement) As Boolean
        Dim ad As New AccesoDatos
        Try

            ' The whole XElement, root included, is serialized into one string parameter, so its
            ' element names must match what the procedure parses.
            ad.AgregarParametro("@DATOS", XmlCorrelativo.ToString, ParameterDirection.Input, 0)
            ' The returned reader is closed at once because only the update's effect is needed.
            ad.EjecutarProcedimiento("USP_ACTCORRELATIVOXML").Close()
            ' Failures throw instead of returning False.
            ActualizarCorrelativo = True
        Catch Ex As Exception
            Dim miExc As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ActualizarCorrelativo")
            miExc.RegistrarExcepcion(Ex)
            Throw New ApplicationException("ERROR EN: ActualizarCorrelativo: " & Ex.Message)
        End Try

    End Function

End Class
