' Loads and saves ticket-printer settings through stored procedures. ObtenerImpresoraTiquera and
' ObtenerCajaTiquera both map rows into ImpresoraTiquera, and the latter also fills CajaTiquera
' from its own procedure. GuardarImpresoraTiquera sends the whole configuration as one XML string.
' Each method shown creates its own AccesoDatos and disposes it, along with any reader it holds,
' in Finally.
Imports Dato.Conexion
Imports EntidadNegocio.RALBETO
Imports System.Xml.Linq

Public Class AdImpresoraTiquera

    Private ad As New AccesoDatos

    ''' <summary>
    ''' Returns an empty list when USP_CONTIKERA yields no rows. CajaTiquera is not filled here;
    ''' ObtenerCajaTiquera is the method that sets it.
    ''' </summary>
    Public Function ObtenerImpresoraTiquera() As List(Of ImpresoraTiquera)

        Dim lector As IDataReader = Nothing
        Dim adoLectura As New AccesoDatos
        Try
            lector = adoLectura.EjecutarProcedimiento("USP_CONTIKERA")

            Dim ListaImpresoraTiquera As New List(Of ImpresoraTiquera)

            While lector.Read
                Dim impresora As New ImpresoraTiquera
                ' ID, ICAJA and IANCHO are read with GetInt32, so they must be non-null 32-bit
                ' integer columns; a NULL or a different type aborts the read with an exception.
                impresora.Id = lector.GetInt32(lector.GetOrdinal("ID"))
                impresora.Descripcion = lector.GetString(lector.GetOrdinal("VDESCRIPCION"))
                impresora.Caja = lector.GetInt32(lector.GetOrdinal("ICAJA"))
                impresora.Ancho = lector.GetInt32(lector.GetOrdinal("IANCHO"))
                ListaImpresoraTiquera.Add(impresora)
            End While

            Return ListaImpresoraTiquera

        Catch ex As Exception
            Dim excp As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerImpresoraTiquera")
            excp.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: " & "ObtenerImpresoraTiquera" & ex.Message)
        Finally
            If lector IsNot Nothing Then
                lector.Close()
                lector.Dispose()
            End If
            adoLectura.Dispose()
        End Try

    End Function

    Public Function GuardarImpresoraTiquera(ByVal XmlImpresoraTiquera As XElement) As Boolean

        Dim ado As New AccesoDatos
        Try

            ado.AgregarParametro("@DATOS", XmlImpresoraTiquera.ToString)
            ado.EjecutarProcedimiento("USP_ACT_IMPRESORATIKERAXML")
            Return True
        Catch ex As Exception
            Dim excp As New Utilidad.Excepcion.Excepcion(Me.ToString & ".GuardarImpresoraTiquera")
            excp.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: " & "GuardarImpresoraTiquera: " & ex.Message)
        Finally
            ado.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Uses the same mapping as ObtenerImpresoraTiquera plus the VCAJATIKERA text, read from
    ''' USP_CONCAJATIKERA. The list is created before the query, so it comes back empty rather than
    ''' Nothing when there are no rows.
    ''' </summary>
    Public Function ObtenerCajaTiquera() As List(Of ImpresoraTiquera)

        Dim lector As IDataReader = Nothing
        Dim ado As New AccesoDatos
        Dim lista As New List(Of ImpresoraTiquera)
        Try
            lector = ado.EjecutarProcedimiento("USP_CONCAJATIKERA")

            While lector.Read
                Dim impresora As New ImpresoraTiquera
                impresora.Id = lector.GetInt32(lector.GetOrdinal("ID"))
                impresora.Descripcion = lector.GetString(lector.GetOrdinal("VDESCRIPCION"))
                impresora.Caja = lector.GetInt32(lector.GetOrdinal("ICAJA"))
                impresora.Ancho = lector.GetInt32(lector.GetOrdinal("IANCHO"))
                impresora.CajaTiquera = lector.GetString(lector.GetOrdinal("VCAJATIKERA"))
                lista.Add(impresora)
            End While

            Return lista

        Catch ex As Exception
            Dim excp As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerCajaTiquera")
            excp.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: " & "ObtenerCajaTiquera" & ex.Message)
        Finally
            ' Runs on both the return and the exception path, closing and disposing the reader
            ' before the AccesoDatos object is disposed.
            If lector IsNot Nothing Then
                lector.Close()
                lector.Dispose()
            End If
            ado.Dispose()
        End Try

    End Function

End Class
