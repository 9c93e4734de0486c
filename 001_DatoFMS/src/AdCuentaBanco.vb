' Maps bank accounts between stored procedures and CuentaBanco objects. Each account's bank is
' resolved through AdBanco, and its account type comes from a list built out of general
' attributes. ObtenerItem and ObtenerItems call ObtenerTipoCuenta for every row, which rebuilds
' the full type list each time, and they call AdBanco.ObtenerItem for every row while the account
' reader is still open. Guardar inserts when Edicion is Agregar and updates otherwise. Methods
' that use a reader close it in Finally and rethrow failures as ApplicationException after
' logging; the two type methods rethrow the exception as it is.
Imports System.Data
Imports Dato.Conexion
Imports Utilidad.Excepcion

Public Class AdCuentaBanco

    ''' <summary>
    ''' Loads the attributes for the arguments 1 and "BCT" and keeps only those whose IdPadre is not
    ''' 0. Top-level entries are dropped, and their children become the account types. For example,
    ''' attributes with IdPadre 0, 4 and 4 give two types. Only Id and Descripcion are copied.
    ''' </summary>
    Public Function ObtenerTiposDeCuentas() As List(Of EntidadNegocio.FMS.TipoCuenta)
        Try
            Dim lisTiposDeCuentas As New List(Of EntidadNegocio.FMS.TipoCuenta)
            Dim lisAtributosDeTiposDeCuenta As New List(Of EntidadNegocio.General.Atributo)
            lisAtributosDeTiposDeCuenta = New Dato.General.AdAtributo().ObtenerAtributos(1, "BCT", String.Empty)
            lisAtributosDeTiposDeCuenta.RemoveAll(Function(n As EntidadNegocio.General.Atributo) n.IdPadre = 0)
            For Each Atributo As EntidadNegocio.General.Atributo In lisAtributosDeTiposDeCuenta
                Dim TipoCuenta As New EntidadNegocio.FMS.TipoCuenta()
                TipoCuenta.Id = Atributo.Id
                TipoCuenta.Descripcion = Atributo.Descripcion

                lisTiposDeCuentas.Add(TipoCuenta)
            Next
            Return lisTiposDeCuentas
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Returns the type whose Id matches, or a new empty TipoCuenta when none does, so callers
    ''' never get Nothing and an unknown idTipoCuenta is not an error. Each call reloads the whole
    ''' attribute list.
    ''' </summary>
    Public Function ObtenerTipoCuenta(ByVal idTipoCuenta As Integer) As EntidadNegocio.FMS.TipoCuenta
        Try
            Dim TipoCuenta As New EntidadNegocio.FMS.TipoCuenta
            Dim lisTiposDeCuentas As New List(Of EntidadNegocio.FMS.TipoCuenta)
            lisTiposDeCuentas = ObtenerTiposDeCuentas()

            ' FindAll and then Find walk the list twice. If Ids are duplicated, Find returns the
            ' first match.
            If lisTiposDeCuentas.FindAll(Function(t As EntidadNegocio.FMS.TipoCuenta) t.Id = idTipoCuenta).Count > 0 Then
                TipoCuenta = lisTiposDeCuentas.Find(Function(t As EntidadNegocio.FMS.TipoCuenta) t.Id = idTipoCuenta)
            End If
            Return TipoCuenta
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ObtenerItem(ByVal idCuenta As Integer)

        Dim _idr As IDataReader = Nothing
        Dim _accesoDatos As New AccesoDatos
        Try

            _accesoDatos.AgregarParametro("@IBANCO", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@IBANCOCUENTA", idCuenta, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@CCUENTA", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@ITIPO", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@BPUNTOVENTA", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input, 0)
            _idr = _accesoDatos.EjecutarProcedimiento("USP_CONBANCOCUENTA")
            Dim Cuenta As New EntidadNegocio.FMS.CuentaBanco
            If _idr.Read() Then
                Cuenta.Id = _idr.GetInt32(_idr.GetOrdinal("IBANCOCUENTA"))
                Dim _adbanco As New AdBanco
                ' The bank lookup runs through a separate AdBanco instance while this reader is
                ' still open.
                Cuenta.Banco = _adbanco.ObtenerItem(_idr.GetInt32(_idr.GetOrdinal("IBANCO")))
                Cuenta.Cuenta = _idr.GetString(_idr.GetOrdinal("CCUENTA"))
                Cuenta.Descripcion = _idr.GetString(_idr.GetOrdinal("VREFERENCIA_CUENTA"))
                Cuenta.TipoCuenta = ObtenerTipoCuenta(_idr.GetInt32(_idr.GetOrdinal("ITIPO")))
                ' BPUNTOVENTA and BACTIVO are read with GetValue and converted to Boolean. A NULL
                ' in either column makes that conversion throw, and the error reaches the Catch.
                Cuenta.PuntoVenta = CType(_idr.GetValue(_idr.GetOrdinal("BPUNTOVENTA")), Boolean)
                If _idr.GetValue(_idr.GetOrdinal("BACTIVO")) Then
                    Cuenta.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo
                Else
                    Cuenta.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Inactivo
                End If
            End If
            Return Cuenta
        Catch ex As Exception
            Dim objEx As New Excepcion(Me.ToString + ".ObtenerItem")
            objEx.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItem" + ex.Message)
        Finally
            If _idr IsNot Nothing AndAlso _idr.IsClosed = False Then
                _idr.Close()
            End If
        End Try

    End Function
    ''' <summary>
    ''' Uses the same mapping as ObtenerItem with every filter set to NULL. For N rows this makes N
    ''' bank lookups and N rebuilds of the account-type list. An empty result gives an empty list.
    ''' </summary>
    Public Function ObtenerItems() As List(Of EntidadNegocio.FMS.CuentaBanco)

        Dim _idr As IDataReader = Nothing
        Dim _accesoDatos As New AccesoDatos
        Try

            _accesoDatos.AgregarParametro("@IBANCO", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@IBANCOCUENTA", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@CCUENTA", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@ITIPO", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@BPUNTOVENTA", DBNull.Value, ParameterDirection.Input, 0)
            _accesoDatos.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input, 0)
            _idr = _accesoDatos.EjecutarProcedimiento("USP_CONBANCOCUENTA")
            Dim _cuentas As New List(Of EntidadNegocio.FMS.CuentaBanco)
            While _idr.Read()
                Dim Cuenta As New EntidadNegocio.FMS.CuentaBanco
                Cuenta.Id = _idr.GetInt32(_idr.GetOrdinal("IBANCOCUENTA"))
                Dim _adbanco As New AdBanco
                Cuenta.Banco = _adbanco.ObtenerItem(_idr.GetInt32(_idr.GetOrdinal("IBANCO")))
                Cuenta.Cuenta = _idr.GetString(_idr.GetOrdinal("CCUENTA"))
                Cuenta.Descripcion = _idr.GetString(_idr.GetOrdinal("VREFERENCIA_CUENTA"))
                Cuenta.TipoCuenta = ObtenerTipoCuenta(_idr.GetInt32(_idr.GetOrdinal("ITIPO")))
                Cuenta.PuntoVenta = CType(_idr.GetValue(_idr.GetOrdinal("BPUNTOVENTA")), Boolean)
                If _idr.GetValue(_idr.GetOrdinal("BACTIVO")) Then
                    Cuenta.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo
                Else
                    Cuenta.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Inactivo
                End If
                _cuentas.Add(Cuenta)
            End While
            Return _cuentas
        Catch ex As Exception
            Dim objEx As New Excepcion(Me.ToString + ".ObtenerItems")
            objEx.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" + ex.Message)
        Finally
            If _idr IsNot Nothing AndAlso _idr.IsClosed = False Then
                _idr.Close()
            End If
        End Try

    End Function
    ''' <summary>
    ''' Edicion Agregar inserts without an account id or active flag; any other Edicion value runs
    ''' the update with the account id and the status. Banco and TipoCuenta must be set, since their
    ''' Id is read on both paths. Returns True or throws.
    ''' </summary>
    Public Function Guardar(ByVal _cuentaBanco As EntidadNegocio.FMS.CuentaBanco) As Boolean

        Dim _idr As IDataReader = Nothing
        Dim _accesoDatos As New AccesoDatos
        Try
            If _cuentaBanco.Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Agregar Then
                _accesoDatos.AgregarParametro("@IBANCO", _cuentaBanco.Banco.Id, ParameterDirection.Input, 0)
                _accesoDatos.AgregarParametro("@VREFERENCIA", _cuentaBanco.Descripcion, ParameterDirection.Input, 0)
                _accesoDatos.AgregarParametro("@CCCUENTA", _cuentaBanco.Cuenta, ParameterDirection.Input, 0)
                _accesoDatos.AgregarParametro("@ITIPO", _cuentaBanco.TipoCuenta.Id, ParameterDirection.Input, 0)
                _accesoDatos.AgregarParametro("@BPUNTOVENTA", _cuentaBanco.PuntoVenta, ParameterDirection.Input, 0)
                _idr = _accesoDatos.EjecutarProcedimiento("USP_INCBANCOCUENTA")
            Else
                _accesoDatos.AgregarParametro("@IBANCOCUENTA", _cuentaBanco.Id, ParameterDirection.Input, 0)
                _accesoDatos.AgregarParametro("@IBANCO", _cuentaBanco.Banco.Id, ParameterDirection.Input, 0)
                _accesoDatos.AgregarParametro("@VREFERENCIA", _cuentaBanco.Descripcion, ParameterDirection.Input, 0)
                _accesoDatos.AgregarParametro("@CCCUENTA", _cuentaBanco.Cuenta, ParameterDirection.Input, 0)
                _accesoDatos.AgregarParametro("@ITIPO", _cuentaBanco.TipoCuenta.Id, ParameterDirection.Input, 0)
                _accesoDatos.AgregarParametro("@BPUNTOVENTA", _cuentaBanco.PuntoVenta, ParameterDirection.Input, 0)
                ' CBool turns the Estatus enum into a flag: any nonzero value sends True and 0
                ' sends False. The stored flag therefore depends on the numeric values of
                ' EnumEstatus.Registro.
                _accesoDatos.AgregarParametro("@BACTIVO", CBool(_cuentaBanco.Estatus), ParameterDirection.Input, 0)
                _idr = _accesoDatos.EjecutarProcedimiento("USP_MODBANCOCUENTA")
            End If
        Catch ex As Exception
            Dim objEx As New Excepcion(Me.ToString + ".Guardar")
            objEx.RegistrarExcepcion(ex)
            ' Chr(13) puts a carriage return between the method name and the original message.
            Throw New ApplicationException("ERROR EN: Guardar " + Chr(13) + ex.Message)
        Finally
            If _idr IsNot Nothing AndAlso _idr.IsClosed = False Then
                _idr.Close()
            End If
        End Try
        Return True
    End Function

End Class
