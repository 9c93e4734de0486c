' Reads the detail lines of one deposit through USP_CONDETDEPOSITO. Every call sends the deposit
' id and leaves the bank, identifier, amount and status parameters as DBNull.
' VerDetDepositoEfectivo and VerDetDepositoCheque also send a deposit type and stamp it onto their
' results, returning one line or a list. ObtenerItems sends no type and reads it from each row.
' Each method closes its reader in Finally and logs and wraps failures the same way AdDeposito
' does.
Imports EntidadNegocio
Imports EntidadNegocio.FMS
Imports EntidadNegocio.General
Imports EntidadNegocio.RALBETO
Imports EntidadNegocio.MMS
Imports EntidadNegocio.SDS
Imports Utilidad.Excepcion
Imports Dato.Conexion
Imports System.Data.SqlClient

Public Class AdDetalleDeposito

    ''' <summary>
    ''' Reads only the first row; any further rows are ignored. With no row it returns a new
    ''' DetalleDeposito with none of its fields set here, not Nothing, so callers must inspect the
    ''' fields to tell that nothing was found.
    ''' </summary>
    Public Function VerDetDepositoEfectivo(ByVal ideposito As Integer, tipoDepo As EnumTipos.TipoDeposito) As DetalleDeposito
        Dim dr As IDataReader = Nothing
        Dim ac As New AccesoDatos
        Try
            ac.AgregarParametro("@IDETDEPOSITO", DBNull.Value, ParameterDirection.Input, 0)
            ac.AgregarParametro("@ITIPODEPOSITO", tipoDepo, ParameterDirection.Input, 0)
            ac.AgregarParametro("@IBANCO", DBNull.Value, ParameterDirection.Input, 0)
            ac.AgregarParametro("@VNUMEROIDENTIFICADOR", DBNull.Value, ParameterDirection.Input, 0)
            ac.AgregarParametro("@NMONTO", DBNull.Value, ParameterDirection.Input, 0)
            ac.AgregarParametro("@IDEPOSITO", ideposito, ParameterDirection.Input, 0)
            ac.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input, 0)
            dr = ac.EjecutarProcedimiento("USP_CONDETDEPOSITO")
            Dim _detDep As New DetalleDeposito
            If dr.Read Then
                _detDep.Id = dr.GetInt32(dr.GetOrdinal("IDETDEPOSITO"))
                ' TipoDeposito and IdDepCab come from the arguments rather than the row, so they
                ' always match what was sent as the filter.
                _detDep.TipoDeposito = tipoDepo
                _detDep.IdBanco = dr.GetInt32(dr.GetOrdinal("IBANCO"))
                _detDep.NumeroIdentificador = dr.GetString(dr.GetOrdinal("VNUMEROIDENTIFICADOR"))
                _detDep.Monto = dr.GetDecimal(dr.GetOrdinal("NMONTO"))
                _detDep.IdDepCab = ideposito
                ' A true BACTIVO gives Registro.Activo and false gives Inactivo. A DBNull cannot
                ' convert to Boolean and throws into the Catch.
                If dr.GetValue(dr.GetOrdinal("BACTIVO")) Then
                    _detDep.Estatus = EnumEstatus.Registro.Activo
                Else
                    _detDep.Estatus = EnumEstatus.Registro.Inactivo
                End If
            End If
            Return _detDep
        Catch ex As Exception
            Dim _excepcion As New Excepcion(Me.ToString & ".VerDetDepositoEfectivo")
            _excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: VerDetDepositoEfectivo" & ex.Message)
        Finally
            ' Runs after the return value is taken or the exception is raised, so the reader is
            ' closed on both paths.
            If dr IsNot Nothing Then dr.Close()
        End Try

    End Function

    ''' <summary>
    ''' Same query and parameters as VerDetDepositoEfectivo, but it collects every returned row. No
    ''' match gives an empty list.
    ''' </summary>
    Public Function VerDetDepositoCheque(ByVal ideposito As Integer, tipoDepo As EnumTipos.TipoDeposito) As List(Of DetalleDeposito)
        Dim dr As IDataReader = Nothing
        Dim ac As New AccesoDatos
        Try
            ac.AgregarParametro("@IDETDEPOSITO", DBNull.Value, ParameterDirection.Input, 0)
            ac.AgregarParametro("@ITIPODEPOSITO", tipoDepo, ParameterDirection.Input, 0)
            ac.AgregarParametro("@IBANCO", DBNull.Value, ParameterDirection.Input, 0)
            ac.AgregarParametro("@VNUMEROIDENTIFICADOR", DBNull.Value, ParameterDirection.Input, 0)
            ac.AgregarParametro("@NMONTO", DBNull.Value, ParameterDirection.Input, 0)
            ac.AgregarParametro("@IDEPOSITO", ideposito, ParameterDirection.Input, 0)
            ac.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input, 0)
            dr = ac.EjecutarProcedimiento("USP_CONDETDEPOSITO")
            Dim _listDetDep As New List(Of DetalleDeposito)
            While dr.Read
                Dim _detDep As New DetalleDeposito
                _detDep.Id = dr.GetInt32(dr.GetOrdinal("IDETDEPOSITO"))
                _detDep.TipoDeposito = tipoDepo
                _detDep.IdBanco = dr.GetInt32(dr.GetOrdinal("IBANCO"))
                _detDep.NumeroIdentificador = dr.GetString(dr.GetOrdinal("VNUMEROIDENTIFICADOR"))
                _detDep.Monto = dr.GetDecimal(dr.GetOrdinal("NMONTO"))
                _detDep.IdDepCab = ideposito
                If dr.GetValue(dr.GetOrdinal("BACTIVO")) Then
                    _detDep.Estatus = EnumEstatus.Registro.Activo
                Else
                    _detDep.Estatus = EnumEstatus.Registro.Inactivo
                End If
                _listDetDep.Add(_detDep)
            End While
            Return _listDetDep
        Catch ex As Exception
            Dim _excepcion As New Excepcion(Me.ToString & ".VerDetDepositoCheque")
            _excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: VerDetDepositoCheque" & ex.Message)
        Finally
            If dr IsNot Nothing Then dr.Close()
        End Try
    End Function

    Public Function ObtenerItems(ideposito As Integer) As List(Of DetalleDeposito)
        Dim dr As IDataReader = Nothing
        Dim ac As New AccesoDatos
        Try
            ac.AgregarParametro("@IDETDEPOSITO", DBNull.Value, ParameterDirection.Input, 0)
            ac.AgregarParametro("@ITIPODEPOSITO", DBNull.Value, ParameterDirection.Input, 0)
            ac.AgregarParametro("@IBANCO", DBNull.Value, ParameterDirection.Input, 0)
            ac.AgregarParametro("@VNUMEROIDENTIFICADOR", DBNull.Value, ParameterDirection.Input, 0)
            ac.AgregarParametro("@NMONTO", DBNull.Value, ParameterDirection.Input, 0)
            ac.AgregarParametro("@IDEPOSITO", ideposito, ParameterDirection.Input, 0)
            ac.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input, 0)
            dr = ac.EjecutarProcedimiento("USP_CONDETDEPOSITO")
            Dim _listDetDep As New List(Of DetalleDeposito)
            While dr.Read
                Dim _detDep As New DetalleDeposito
                _detDep.Id = dr.GetInt32(dr.GetOrdinal("IDETDEPOSITO"))
                ' CType to the enum does not check the number, so a value with no matching member
                ' is kept as that raw integer.
                _detDep.TipoDeposito = CType(dr.GetInt32(dr.GetOrdinal("ITIPODEPOSITO")), EnumTipos.TipoDeposito)
                _detDep.IdBanco = dr.GetInt32(dr.GetOrdinal("IBANCO"))
                _detDep.NumeroIdentificador = dr.GetString(dr.GetOrdinal("VNUMEROIDENTIFICADOR"))
                ' GetDecimal expects NMONTO to come back as a decimal value; another column type
                ' makes it throw.
                _detDep.Monto = dr.GetDecimal(dr.GetOrdinal("NMONTO"))
                _detDep.IdDepCab = ideposito
                If dr.GetValue(dr.GetOrdinal("BACTIVO")) Then
                    _detDep.Estatus = EnumEstatus.Registro.Activo
                Else
                    _detDep.Estatus = EnumEstatus.Registro.Inactivo
                End If
                _listDetDep.Add(_detDep)
            End While
            Return _listDetDep
        Catch ex As Exception
            Dim _excepcion As New Excepcion(Me.ToString & ".ObtenerItems")
            _excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" & ex.Message)
        Finally
            If dr IsNot Nothing Then dr.Close()
            dr = Nothing
        End Try
    End Function
End Class
