' Provides general parameters in two ways. ObtenerParametrosGenerales returns a fixed list built
' in code, while the other methods work through stored procedures. Lookups by id, or by name and
' system, both call USP_CONPARAMETRO, and Guardar picks an insert or an update procedure from the
' entity's StatusReg. Every method builds its own AccesoDatos, so calls share no state. Failures
' are logged through Excepcion and rethrown as an ApplicationException whose message starts with
' ERROR EN.
Imports Dato.Conexion
Imports EntidadNegocio.CMS
Imports EntidadNegocio.General
Imports Utilidad.Excepcion
Imports System
Imports System.Data
Imports System.Collections.Generic

Public Class AdParametrosGenerales
    ''' <summary>
    ''' Builds three parameters entirely in code, in the order 1, 2, 3, with no stored procedure
    ''' call. A caller gets the same values every time, whatever the database holds.
    ''' </summary>
    Public Function ObtenerParametrosGenerales() As List(Of ParametrosGenerales)
        Dim _conexion As New AccesoDatos()

        Try

            Dim _parametros As New List(Of ParametrosGenerales)

            Dim _parametro As New ParametrosGenerales
            _parametro.IdParametro = 1
            _parametro.Nombre = "AUTORIZACION"
            _parametro.Descripcion = "AUTORIZAR PASE A TESORERIA"
            ' Multivalor matches the number of values each parameter gets: False here with one
            ' value, True for ARQUEO with two.
            _parametro.Multivalor = False
            _parametro.Sistema = New EntidadNegocio.RALBETO.Sistema()
            _parametro.Sistema.IdSistema = 3
            _parametro.Sistema.Descripcion = "FMS"

            Dim _valores As New List(Of ValoresParametros)
            Dim _valor As New ValoresParametros
            _valor.IdValor = 1
            _valor.Valor = 1

            _valores.Add(_valor)
            _parametro.Valores = _valores
            _parametros.Add(_parametro)

            _parametro = New ParametrosGenerales
            _parametro.IdParametro = 2
            _parametro.Nombre = "ARQUEO"
            _parametro.Descripcion = "ARQUEO DE CAJA"
            _parametro.Multivalor = True
            _parametro.Sistema = New EntidadNegocio.RALBETO.Sistema()
            _parametro.Sistema.IdSistema = 3
            _parametro.Sistema.Descripcion = "FMS"

            ' _valores and _valor are replaced with new objects before each parameter is filled.
            ' Adding to the previous list instead would make the parameters share one Valores
            ' list.
            _valores = New List(Of ValoresParametros)
            _valor = New ValoresParametros
            _valor.IdValor = 2
            _valor.Valor = 1
            _valores.Add(_valor)

            _valor = New ValoresParametros
            _valor.IdValor = 3
            _valor.Valor = 2
            _valores.Add(_valor)
            _parametro.Valores = _valores
            _parametros.Add(_parametro)


            _parametro = New ParametrosGenerales
            _parametro.IdParametro = 3
            _parametro.Nombre = "RUTAIMAGEN"
            _parametro.Descripcion = "RUTA IMAGEN DE PRODUCTO"
            _parametro.Multivalor = False
            _parametro.Sistema = New EntidadNegocio.RALBETO.Sistema()
            _parametro.Sistema.IdSistema = 1
            _parametro.Sistema.Descripcion = "MMS"


            _valores = New List(Of ValoresParametros)
            _valor = New ValoresParametros
            ' IdValor restarts for each parameter: value 1 exists under parameter 1 and again here
            ' under parameter 3. A value is therefore identified by the pair of parameter id and
            ' value id.
            _valor.IdValor = 1
            _valor.Valor = "C:\Proyectos\Desarrollo\BRADALIN-FARMA\PresentacionGeneral\Presentacion\Imagenes"
            _valores.Add(_valor)
            _parametro.Valores = _valores
            _parametros.Add(_parametro)


            Return _parametros
        Catch ex As Exception
            Dim _excepcion As New Excepcion(Me.ToString() + ".ObtenerParametrosGenerales")
            _excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerParametrosGenerales" + ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Fetches one parameter by id from the first row of USP_CONPARAMETRO and fills only id, name
    ''' and system id. Descripcion, Multivalor and Valores stay unset. Name and system are passed as
    ''' Nothing, and MENSAJE as an empty input string. With no row, a new ParametrosGenerales with
    ''' no fields read is returned.
    ''' </summary>
    Public Function ObtenerParametro(_idParametro As Integer) As ParametrosGenerales
        Dim _lector As IDataReader = Nothing
        Dim _conexion As New Conexion.AccesoDatos()
        Try

            _conexion.AgregarParametro("@IPARAMETRO", _idParametro, ParameterDirection.Input, 0)
            _conexion.AgregarParametro("@VNOMBRE", Nothing, ParameterDirection.Input, 0)
            _conexion.AgregarParametro("@ISISTEMA", Nothing, ParameterDirection.Input, 0)
            _conexion.AgregarParametro("@MENSAJE", "", ParameterDirection.Input, 0)
            _lector = _conexion.EjecutarProcedimiento("USP_CONPARAMETRO")


            Dim _tmp As New ParametrosGenerales
            If _lector.Read Then
                _tmp.IdParametro = _lector.GetInt32(_lector.GetOrdinal("IPARAMETRO"))
                _tmp.Nombre = _lector.GetString(_lector.GetOrdinal("VNOMBRE"))
                _tmp.Sistema.IdSistema = _lector.GetString(_lector.GetOrdinal("ISISTEMA"))
            End If

            Return _tmp
        Catch ex As Exception
            Dim _exception As New Excepcion(Me.ToString() + ".ObtenerParametro")
            _exception.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerParametro" + ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Overload that resolves a parameter's id from its name and system. It returns 0 when the
    ''' procedure yields no row, so 0 means no match.
    ''' </summary>
    Public Function ObtenerParametro(_nombre As String, _idsistema As Integer) As Integer
        Dim _lector As IDataReader = Nothing
        Dim _conexion As New Conexion.AccesoDatos
        Dim _idParam As Integer = 0
        Try
            _conexion.AgregarParametro("@IPARAMETRO", Nothing, ParameterDirection.Input, 0)
            _conexion.AgregarParametro("@VNOMBRE", _nombre, ParameterDirection.Input, 0)
            _conexion.AgregarParametro("@ISISTEMA", _idsistema, ParameterDirection.Input, 0)
            _conexion.AgregarParametro("@MENSAJE", "", ParameterDirection.Input, 0)
            _lector = _conexion.EjecutarProcedimiento("USP_CONPARAMETRO")
            Dim _tmp As New ParametrosGenerales
            If _lector.Read Then
                _idParam = _lector.GetInt32(_lector.GetOrdinal("IPARAMETRO"))
            End If

            Return _idParam
        Catch ex As Exception
            Dim _exception As New Excepcion(Me.ToString() + ".ObtenerParametro")
            _exception.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerParametro" + ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Inserts or updates depending on StatusReg: only EnumEstatus.Edicion.Nuevo inserts, and every
    ''' other status updates the row named by IdParametro. It returns True on success and never
    ''' False, since any failure throws.
    ''' </summary>
    Public Function Guardar(ByRef _parametro As ParametrosGenerales) As Boolean
        Dim _conexion As New Conexion.AccesoDatos
        Try
            If _parametro.StatusReg = EnumEstatus.Edicion.Nuevo Then
                ' The insert sends name, description and system but no id, and the id it produces
                ' is not read back into _parametro.
                _conexion.AgregarParametro("@VNOMBRE", _parametro.Nombre, ParameterDirection.Input, 0)
                _conexion.AgregarParametro("@VDESCRIPCION", _parametro.Descripcion, ParameterDirection.Input, 0)
                _conexion.AgregarParametro("@ISISTEMA", _parametro.Sistema.IdSistema, ParameterDirection.Input, 0)
                _conexion.AgregarParametro("@MENSAJE", "", ParameterDirection.Input, 0)
                _conexion.EjecutarProcedimiento("USP_INCPARAMETRO")
            Else
                ' The update sends only id, name and description, so a change to Sistema on an
                ' existing parameter is not stored by this branch.
                _conexion.AgregarParametro("@IPARAMETRO", _parametro.IdParametro, ParameterDirection.Input, 0)
                _conexion.AgregarParametro("@VNOMBRE", _parametro.Nombre, ParameterDirection.Input, 0)
                _conexion.AgregarParametro("@VDESCRIPCION", _parametro.Descripcion, ParameterDirection.Input, 0)
                _conexion.AgregarParametro("@MENSAJE", "", ParameterDirection.Input, 0)
                _conexion.EjecutarProcedimiento("USP_MODPARAMETRO")
            End If

            Return True
        Catch ex As Exception
            Dim _exception As New Excepcion(Me.ToString() + ".Actualizar")
            _exception.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: Actualizar" + ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Deletes by id through a single-parameter procedure and returns True on success. A failure
    ''' throws instead of returning False.
    ''' </summary>
    Public Function Eliminar(ByRef _id As Integer) As Boolean
        Dim _conexion As New Conexion.AccesoDatos
        Try
            _conexion.AgregarParametro("@IPARAMETRO", _id, ParameterDirection.Input, 0)
            _conexion.EjecutarProcedimiento("USP_ELIMINAR")
            Return True
        Catch ex As Exception
            Dim _exception As New Excepcion(Me.ToString() + ".Eliminar")
            _exception.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: Eliminar" + ex.Message)
        End Try
    End Function
End Class
