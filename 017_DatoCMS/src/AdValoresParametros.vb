' Checks for and saves parameter values through stored procedures. ExisteValor queries
' USP_CONVALOR for a value under a given parameter, and Guardar inserts or updates depending on
' the entity's StatusReg. Both methods handle failures like the other classes here: they hand the
' exception to Excepcion and rethrow it as an ApplicationException.
Imports EntidadNegocio.CMS
Imports EntidadNegocio.General
Imports Dato.Conexion
Imports System.Data
Imports System.Data.SqlClient
Imports Utilidad.Excepcion

Public Class AdValoresParametros

    Public Function ExisteValor(ByVal _valor As Object, ByVal _idParametro As Integer) As Integer
        Dim _adc As New AccesoDatos
        Try
            _adc.AgregarParametro("@IVALOR", Nothing, ParameterDirection.Input)
            _adc.AgregarParametro("@VALOR", _valor, ParameterDirection.Input)
            _adc.AgregarParametro("@IPARAMETRO", _idParametro, ParameterDirection.Input)
            _adc.AgregarParametro("@MENSAJE", "", ParameterDirection.Input)
            ' Using closes the reader even though the Return statements run inside the block.
            Using drE As IDataReader = _adc.EjecutarProcedimiento("USP_CONVALOR")
                If drE.Read Then
                    Return -1
                Else
                    Return 0
                End If
            End Using

        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString & ".ExisteValor")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ExisteValor" & ex.Message)

        End Try
    End Function

    Public Function Guardar(ByRef _val As ValoresParametros) As Boolean
        Dim _ad As New AccesoDatos
        Try

            ' When StatusReg equals Nuevo, the value is inserted through USP_INCVALORES without an
            ' id. Any other StatusReg updates through USP_MODVALORES, keyed by IdValor. Both
            ' branches send an empty @MENSAJE. The method returns True on success, and errors
            ' throw.
            If _val.StatusReg = EntidadNegocio.General.EnumEstatus.Edicion.Nuevo Then
                _ad.AgregarParametro("@IDPARAMETRO", _val.IdParametro, ParameterDirection.Input)
                _ad.AgregarParametro("@VALOR", _val.Valor, ParameterDirection.Input)
                _ad.AgregarParametro("@MENSAJE", "", ParameterDirection.Input)
                _ad.EjecutarProcedimiento("USP_INCVALORES").Close()
            Else
                _ad.AgregarParametro("@IVALOR", _val.IdValor, ParameterDirection.Input)
                _ad.AgregarParametro("@IDPARAMETRO", _val.IdParametro, ParameterDirection.Input)
                _ad.AgregarParametro("@VALOR", _val.Valor, ParameterDirection.Input)
                _ad.AgregarParametro("@MENSAJE", "", ParameterDirection.Input)
                _ad.EjecutarProcedimiento("USP_MODVALORES").Close()
            End If

            Return True
        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString & ".Guardar")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: Guardar" & ex.Message)
        End Try
    End Function


End Class
