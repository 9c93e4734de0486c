' Sends an inventory import, already built as an XElement, to USP_IMPORTARINVENTARIO as one XML
' string parameter.
Imports Dato.Conexion
Imports Utilidad.Excepcion
Imports EntidadNegocio.CMS
Imports EntidadNegocio.General
Imports System.Xml.Linq

Public Class AdImportarInventario

#Region "Importar Inventario"

    Public Function Incluir(ByVal _inventario As XElement) As Integer

        Dim _Acceso As New AccesoDatos
        Try
            _Acceso.AgregarParametro("@IMPORTARINV_XML", _inventario.ToString, ParameterDirection.Input)
            _Acceso.EjecutarProcedimiento("USP_IMPORTARINVENTARIO")

            ' The method returns -1 whenever the procedure call completes. Errors are logged under
            ' the name IncluirProductoInventario and rethrown.
            Return -1
        Catch ex As Exception
            Dim _Excepcion As New Excepcion(Me.ToString & ".IncluirProductoInventario")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New System.ApplicationException("ERROR EN: IncluirProductoInventario" & ex.Message)
        End Try
    End Function

#End Region

End Class
