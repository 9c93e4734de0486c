' Loads and saves fiscal printer configuration through stored procedures. ObtenerImpresoraFiscal
' maps every row of USP_CONIMPRESORAFISCAL into an ImpresoraRALBETO, while GuardarImpresoraFiscal
' sends a whole XML document in one @DATOS parameter. Both create their own AccesoDatos and
' dispose it in Finally, and both log failures before rethrowing them as ApplicationException.
Imports Dato.Conexion
Imports EntidadNegocio.RALBETO
Imports System.Xml.Linq

Public Class AdImpresoraRALBETO

    ''' <summary>
    ''' Returns an empty list, not Nothing, when there are no rows; the reader is closed in Finally
    ''' on both the success and the failure path.
    ''' </summary>
    Public Function ObtenerImpresoraFiscal() As List(Of ImpresoraRALBETO)

        Dim lector As IDataReader = Nothing
        Dim adoLectura As New AccesoDatos
        Try
            lector = adoLectura.EjecutarProcedimiento("USP_CONIMPRESORAFISCAL")

            Dim ListaImpresoraRALBETO As New List(Of ImpresoraRALBETO)

            While lector.Read
                Dim impresora As New ImpresoraRALBETO
                impresora.IImpresoraFiscal = lector.GetInt32(lector.GetOrdinal("IIMPRESORAFISCAL"))
                impresora.IImpresora = lector.GetInt32(lector.GetOrdinal("IIMPRESORA"))
                impresora.Puerto = lector.GetString(lector.GetOrdinal("VPUERTO"))
                impresora.Serial = lector.GetString(lector.GetOrdinal("VSERIAL"))
                impresora.BIGTF = lector.GetBoolean(lector.GetOrdinal("BIGTF"))
                impresora.ICaja = lector.GetInt32(lector.GetOrdinal("ICAJA"))
                ' BIGTF and MODELOBIGTF are read with GetBoolean, and the integer fields with
                ' GetInt32, so these columns must be non-null values of those types or the whole
                ' read fails.
                impresora.ModeloBIGTF = lector.GetBoolean(lector.GetOrdinal("MODELOBIGTF"))
                ListaImpresoraRALBETO.Add(impresora)
            End While

            Return ListaImpresoraRALBETO

        Catch ex As Exception
            Dim excp As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerImpresoraFiscal")
            excp.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: " & "ObtenerImpresoraFiscal" & ex.Message)
        Finally
            If lector IsNot Nothing Then lector.Close()
            adoLectura.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' The XElement is serialized with ToString, so the procedure receives the full XML text
    ''' including the root element. The method returns True or throws, never False.
    ''' </summary>
    Public Function GuardarImpresoraFiscal(ByVal XmlImpresoraFiscal As XElement) As Boolean

        Dim ado As New AccesoDatos
        Try

            ado.AgregarParametro("@DATOS", XmlImpresoraFiscal.ToString)
            ' Runs through the reader-returning call and ignores its result, so success means only
            ' that no exception was raised.
            ado.EjecutarProcedimiento("USP_ACT_IMPRESORAFISCALXML")
            Return True
        Catch ex As Exception
            Dim excp As New Utilidad.Excepcion.Excepcion(Me.ToString & ".GuardarImpresoraFiscal")
            excp.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: " & "GuardarImpresoraFiscal: " & ex.Message)
        Finally
            ado.Dispose()
        End Try

    End Function

End Class
