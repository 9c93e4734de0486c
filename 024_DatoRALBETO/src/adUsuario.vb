' Wraps stored-procedure calls for user records: each public method loads named input parameters
' into an AccesoDatos object, runs one procedure and, where rows come back, copies columns into
' EntidadNegocio.RALBETO.Usuario objects or scalar results. Two result shapes are read. Lookups by
' code or status read columns IUSUARIO/VREFERENCIA/VDESCRIPCION/BACTIVO inline, while search,
' login and class queries pass each row to FillDataRecordUsuario, which also asks AdPerfil for the
' user's class. Every public method logs failures through Excepcion under the name "type.method"
' before rethrowing. Most methods create their own AccesoDatos per call; ValidarUsuario alone uses
' the class-level instance.
Imports Dato.Conexion
Imports Utilidad.Excepcion

Public Class adUsuario
#Region "DECLARACION DE VARIABLES"
    ''' <summary>
    ''' Class-level data access object; ValidarUsuario is the only method that uses it, every other
    ''' method declares a local AccesoDatos.
    ''' </summary>
    Private ad As New AccesoDatos
    Private _idreturn As Integer

    Public Property IdReturn() As Integer
        Get
            Return Me._idreturn
        End Get
        Set(ByVal Value As Integer)
            Me._idreturn = Value
        End Set
    End Property
#End Region

#Region "METODOS PRIVADOS"

    ''' <summary>
    ''' Maps one row of the full user shape (IDUSUARIO, NOMUSUARIO, NOMBRE, CLAVE, PREGUNTA,
    ''' RESPUESTA, ESTATUS, EMAIL, CEDULA) into a Usuario; the caller must already have advanced the
    ''' reader with Read. A missing column or a DBNull text column makes GetOrdinal or GetString
    ''' throw, which is rewrapped with the same message and the original as inner exception.
    ''' </summary>
    Private Function FillDataRecordUsuario(ByVal myDataRecord As IDataRecord) As EntidadNegocio.RALBETO.Usuario
        Dim valor As New EntidadNegocio.RALBETO.Usuario
        Dim oPerfil As New AdPerfil
        Try
            valor.Codigo = myDataRecord.GetValue(myDataRecord.GetOrdinal("IDUSUARIO"))
            ' The login is upper-cased on read, matching Actualizar, which upper-cases it before
            ' writing.
            valor.Login = myDataRecord.GetString(myDataRecord.GetOrdinal("NOMUSUARIO")).ToString.ToUpper
            valor.Nombre = myDataRecord.GetString(myDataRecord.GetOrdinal("NOMBRE")).ToString
            valor.Password = myDataRecord.GetString(myDataRecord.GetOrdinal("CLAVE")).ToString
            valor.Pregunta = myDataRecord.GetString(myDataRecord.GetOrdinal("PREGUNTA")).ToString
            valor.Respuesta = myDataRecord.GetString(myDataRecord.GetOrdinal("RESPUESTA")).ToString
            ' ESTATUS is converted with CBool, so any nonzero value maps to Activo and 0 maps to
            ' Inactivo; for example, 1 becomes Activo.
            valor.Status = IIf(CBool(myDataRecord.GetValue(myDataRecord.GetOrdinal("ESTATUS"))), EntidadNegocio.General.EnumEstatus.Registro.Activo, EntidadNegocio.General.EnumEstatus.Registro.Inactivo)
            valor.Email = myDataRecord.GetString(myDataRecord.GetOrdinal("EMAIL")).ToString
            valor.CedulaRif = myDataRecord.GetString(myDataRecord.GetOrdinal("CEDULA")).ToString
            ' Issues a second data call per row through AdPerfil and keeps only element 0 of the
            ' returned list, so an empty list for that user throws and aborts the whole read.
            valor.Clase = oPerfil.ObtenerListaClaseUsuario(myDataRecord.GetValue(myDataRecord.GetOrdinal("IDUSUARIO")))(0)

            Return valor
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try

    End Function

#End Region

#Region "METODOS PUBLICOS"

    ''' <summary>
    ''' Chooses the procedure from StatusEdicion: Agregar inserts with only reference and
    ''' description, and any other edit state updates by Codigo, also sending Status. Returns True
    ''' on completion; any failure is logged and rethrown as ApplicationException whose text is
    ''' "ERROR EN: Guardar" joined directly to the original message, so it never returns False.
    ''' </summary>
    Public Function Guardar(ByRef _usuario As EntidadNegocio.RALBETO.Usuario) As Boolean

        Dim dataAccess As New AccesoDatos
        Try

            If _usuario.StatusEdicion = EntidadNegocio.General.EnumEstatus.Edicion.Agregar Then
                dataAccess.AgregarParametro("@VREFERENCIA", _usuario.CedulaRif, ParameterDirection.Input)
                dataAccess.AgregarParametro("@VDESCRIPCION", _usuario.Nombre, ParameterDirection.Input)
                dataAccess.EjecutarProcedimiento("USP_INCUSUARIO")
            Else
                dataAccess.AgregarParametro("@IUSUARIO", _usuario.Codigo, ParameterDirection.Input)
                dataAccess.AgregarParametro("@VREFERENCIA", _usuario.CedulaRif, ParameterDirection.Input)
                dataAccess.AgregarParametro("@VDESCRIPCION", _usuario.Nombre, ParameterDirection.Input)
                dataAccess.AgregarParametro("@BACTIVO", _usuario.Status, ParameterDirection.Input)
                dataAccess.EjecutarProcedimiento("USP_MODUSUARIO")
            End If

            Return True
        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString & ".Guardar")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: Guardar" & ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Reads a single user by code from USP_CONUSUARIO, sending DBNull for the other three filters.
    ''' Returns Nothing when no row comes back, unlike ObtenerSegUsuario and ObtenerUsuarioPorLogin,
    ''' which return an empty Usuario.
    ''' </summary>
    Public Function ObtenerItem(ByVal intCodigo As Integer) As EntidadNegocio.RALBETO.Usuario
        Dim myReader As IDataReader = Nothing
        Dim dataAccess As New AccesoDatos

        Try

            dataAccess.AgregarParametro("@IUSUARIO", intCodigo, ParameterDirection.Input)
            dataAccess.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
            dataAccess.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
            dataAccess.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)


            myReader = dataAccess.EjecutarProcedimiento("USP_CONUSUARIO")

            Dim oUsuario As EntidadNegocio.RALBETO.Usuario = Nothing

            If myReader.Read Then
                oUsuario = New EntidadNegocio.RALBETO.Usuario
                ' Uses the short column shape (IUSUARIO, VREFERENCIA, VDESCRIPCION, BACTIVO), not
                ' the one FillDataRecordUsuario expects, so these rows cannot be passed to that
                ' helper.
                oUsuario.Codigo = myReader.GetInt32(myReader.GetOrdinal("IUSUARIO"))
                oUsuario.CedulaRif = myReader.GetString(myReader.GetOrdinal("VREFERENCIA"))
                oUsuario.Nombre = myReader.GetString(myReader.GetOrdinal("VDESCRIPCION"))
                oUsuario.Status = IIf(CBool(myReader.GetValue(myReader.GetOrdinal("BACTIVO"))), EntidadNegocio.General.EnumEstatus.Registro.Activo, EntidadNegocio.General.EnumEstatus.Registro.Inactivo)
                ' Each loaded user starts with Seleccionado set to 0, the same as in both
                ' ObtenerItems overloads.
                oUsuario.Seleccionado = 0
            End If

            Return oUsuario

        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString & ".ObtenerItem")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItem" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same procedure as ObtenerItem with every filter set to DBNull; returns an empty list, not
    ''' Nothing, when no rows are read.
    ''' </summary>
    Public Function ObtenerItems() As List(Of EntidadNegocio.RALBETO.Usuario)
        Dim myReader As IDataReader = Nothing
        Dim dataAccess As New AccesoDatos

        Try

            dataAccess.AgregarParametro("@IUSUARIO", DBNull.Value, ParameterDirection.Input)
            dataAccess.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
            dataAccess.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
            dataAccess.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)

            myReader = dataAccess.EjecutarProcedimiento("USP_CONUSUARIO")

            Dim Lista As New List(Of EntidadNegocio.RALBETO.Usuario)

            While myReader.Read
                Dim oUsuario As New EntidadNegocio.RALBETO.Usuario
                oUsuario.Codigo = myReader.GetInt32(myReader.GetOrdinal("IUSUARIO"))
                oUsuario.CedulaRif = myReader.GetString(myReader.GetOrdinal("VREFERENCIA"))
                oUsuario.Nombre = myReader.GetString(myReader.GetOrdinal("VDESCRIPCION"))
                oUsuario.Status = IIf(CBool(myReader.GetValue(myReader.GetOrdinal("BACTIVO"))), EntidadNegocio.General.EnumEstatus.Registro.Activo, EntidadNegocio.General.EnumEstatus.Registro.Inactivo)
                oUsuario.Seleccionado = 0
                Lista.Add(oUsuario)

                oUsuario = Nothing
            End While
            Return Lista
        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString & ".ObtenerItems")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" & ex.Message)
        End Try
    End Function

    Public Function ObtenerItems(ByVal Estatus As EntidadNegocio.General.EnumEstatus.Registro) As List(Of EntidadNegocio.RALBETO.Usuario)
        Dim myReader As IDataReader = Nothing
        Dim dataAccess As New AccesoDatos

        Try

            dataAccess.AgregarParametro("@IUSUARIO", DBNull.Value, ParameterDirection.Input)
            dataAccess.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
            dataAccess.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
            dataAccess.AgregarParametro("@BACTIVO", Estatus, ParameterDirection.Input)

            myReader = dataAccess.EjecutarProcedimiento("USP_CONUSUARIO")

            Dim Lista As New List(Of EntidadNegocio.RALBETO.Usuario)

            While myReader.Read

                Dim oUsuario As New EntidadNegocio.RALBETO.Usuario
                oUsuario.Codigo = myReader.GetInt32(myReader.GetOrdinal("IUSUARIO"))
                oUsuario.CedulaRif = myReader.GetString(myReader.GetOrdinal("VREFERENCIA"))
                oUsuario.Nombre = myReader.GetString(myReader.GetOrdinal("VDESCRIPCION"))
                oUsuario.Status = IIf(CBool(myReader.GetValue(myReader.GetOrdinal("BACTIVO"))), EntidadNegocio.General.EnumEstatus.Registro.Activo, EntidadNegocio.General.EnumEstatus.Registro.Inactivo)
                oUsuario.Seleccionado = 0
                Lista.Add(oUsuario)

                oUsuario = Nothing
            End While
            Return Lista
        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString & ".ObtenerItems")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Searches through USP_CONOBTENERUSUARIO with a value, a field name and an optional user id
    ''' that defaults to 0. Each row goes through FillDataRecordUsuario, so one search costs one
    ''' extra AdPerfil call per returned user.
    ''' </summary>
    Public Function ObtenerListaUsuarios(ByVal valorBuscar As String, ByVal campo As String _
                                         , Optional idUsuario As Integer = 0) As List(Of EntidadNegocio.RALBETO.Usuario)

        Dim Lista As New List(Of EntidadNegocio.RALBETO.Usuario)
        Dim myReader As IDataReader = Nothing
        Dim dataAccess As New AccesoDatos

        Try
            dataAccess.AgregarParametro("@VALORBUSCAR", valorBuscar, ParameterDirection.Input)
            dataAccess.AgregarParametro("@CAMPO", campo, ParameterDirection.Input)
            dataAccess.AgregarParametro("@IDUSUARIO", idUsuario, ParameterDirection.Input)
            myReader = dataAccess.EjecutarProcedimiento("USP_CONOBTENERUSUARIO")

            While myReader.Read
                Dim oUsuario As New EntidadNegocio.RALBETO.Usuario

                Lista.Add(FillDataRecordUsuario(myReader))

            End While
            Return Lista

        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString & ".ObtenerListaUsuarios")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerListaUsuarios " & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Loads the full user shape for one id. valor starts as a new empty Usuario, so a missing row
    ''' yields an object with default fields rather than Nothing.
    ''' </summary>
    Public Function ObtenerSegUsuario(ByVal idusuario As Integer) As EntidadNegocio.RALBETO.Usuario

        Dim valor As New EntidadNegocio.RALBETO.Usuario
        Dim myReader As IDataReader = Nothing
        Dim dataAccess As New AccesoDatos

        Try
            dataAccess.AgregarParametro("@IDUSUARIO", idusuario, ParameterDirection.Input)

            myReader = dataAccess.EjecutarProcedimiento("USP_CONDATOUSUARIO")

            If myReader.Read Then
                valor = FillDataRecordUsuario(myReader)
            End If

        Catch ex As Exception

            Dim oExcepcion As New Excepcion(Me.ToString & ".ObtenerSegUsuario")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerSegUsuario " & ex.Message)
        End Try

        Return valor
    End Function

    ''' <summary>
    ''' Returns the MENSAJE text from the first row of USP_VALIDARDATOSUSUARIO, or String.Empty when
    ''' the reader is Nothing or has no row, so callers can treat an empty result as no message.
    ''' </summary>
    Public Function ValidarDatosUsuario(ByVal IdUsuario As Integer, ByVal CedulaRif As String) As String

        Dim Mensaje As String = String.Empty
        Dim myReader As IDataReader = Nothing
        Dim dataAccess As New AccesoDatos

        Try

            dataAccess.AgregarParametro("@IUSUARIO", IdUsuario, ParameterDirection.Input)
            dataAccess.AgregarParametro("@VREFERENCIA", CedulaRif, ParameterDirection.Input)
            myReader = dataAccess.EjecutarProcedimiento("USP_VALIDARDATOSUSUARIO")

            If Not myReader Is Nothing Then
                If myReader.Read Then
                    Mensaje = myReader.GetString(myReader.GetOrdinal("MENSAJE"))
                End If

            End If

            Return Mensaje

        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString & ".ValidarDatosUsuario")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ValidarDatosUsuario" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Writes every field of the full user shape through USP_ACTUSUARIO. Login must not be Nothing,
    ''' because ToUpper on it throws before the procedure runs, and that error is logged and
    ''' rethrown like any other.
    ''' </summary>
    Public Function Actualizar(ByRef _usuario As EntidadNegocio.RALBETO.Usuario) As Boolean
        Dim dataAccess As New AccesoDatos
        Try

            dataAccess.AgregarParametro("@IDUSUARIO", CInt(_usuario.Codigo), ParameterDirection.Input)
            dataAccess.AgregarParametro("@NOMUSUARIO", _usuario.Login.ToUpper, ParameterDirection.Input)
            dataAccess.AgregarParametro("@NOMBRE", _usuario.Nombre, ParameterDirection.Input)
            dataAccess.AgregarParametro("@CLAVE", _usuario.Password, ParameterDirection.Input)
            dataAccess.AgregarParametro("@PREGUNTA", _usuario.Pregunta, ParameterDirection.Input)
            dataAccess.AgregarParametro("@RESPUESTA", _usuario.Respuesta, ParameterDirection.Input)
            ' CBool on the Status enum sends False only for an underlying value of 0; any other
            ' value is sent as True.
            dataAccess.AgregarParametro("@ESTATUS", CBool(_usuario.Status), ParameterDirection.Input)
            dataAccess.AgregarParametro("@EMAIL", _usuario.Email, ParameterDirection.Input)
            dataAccess.AgregarParametro("@CEDULA", _usuario.CedulaRif, ParameterDirection.Input)
            dataAccess.EjecutarProcedimiento("USP_ACTUSUARIO")

            Return True
        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString & ".Actualizar")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: Actualizar" & ex.Message)
        End Try
    End Function

    Public Function PerteneceAlSistema(ByRef _login As String) As Integer

        Dim dataAccess As New AccesoDatos
        Dim IdUsuario As Integer = 0

        Try
            dataAccess.AgregarParametro("@IDUSUARIO", DBNull.Value, ParameterDirection.InputOutput)
            dataAccess.AgregarParametro("@NOMUSUARIO", _login.ToString, ParameterDirection.Input)
            dataAccess.EjecutarProcedimientoNonQuery("USP_CONVALIDARUSUARIO")

            ' The name passed to ObtenerParametro has no "@", unlike the name used in
            ' AgregarParametro above.
            IdUsuario = dataAccess.ObtenerParametro("IDUSUARIO")
        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString & ".PerteneceAlSistema")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: PerteneceAlSistema" & ex.Message)
        End Try

        Return IdUsuario
    End Function

    ''' <summary>
    ''' Runs USP_ELIUSUARIO through EjecutarProcedimiento and ignores any returned reader; returns
    ''' True unless an exception is raised.
    ''' </summary>
    Public Function EliminarUsuario(ByVal IdUsuario As Integer) As Boolean
        Dim dataAccess As New AccesoDatos
        Try
            dataAccess.AgregarParametro("@IUSUARIO", IdUsuario, ParameterDirection.Input)
            dataAccess.EjecutarProcedimiento("USP_ELIUSUARIO")
            Return True
        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString & ".EliminarUsuario")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: EliminarUsuario" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the IDUSUARIO of the first row for the given login, or 0 when no row is read.
    ''' </summary>
    Public Function ValidarUsuario(ByRef login As String) As Integer
        Dim idUsuario As Integer = 0
        Dim myReader As IDataReader = Nothing
        Try
            ' Parameters are added to the shared instance ad, not to a fresh AccesoDatos as in the
            ' other methods.
            ad.AgregarParametro("@NOMUSUARIO", login, ParameterDirection.Input)
            myReader = ad.EjecutarProcedimiento("USP_CONVALIDARUSUARIO")
            If myReader.Read Then
                idUsuario = myReader.GetInt32(myReader.GetOrdinal("IDUSUARIO"))
            End If
        Catch ex As SqlClient.SqlException
            Throw New SystemException(ex.Message, ex)
        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString & ".ValidarUsuario")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ValidarUsuario" & ex.Message)
        End Try
        Return idUsuario
    End Function

    ''' <summary>
    ''' IdUsuario keeps the Integer default 0 when USP_CONIDUSUARIO returns no row; otherwise the ID
    ''' column is converted implicitly from the value GetValue returns.
    ''' </summary>
    Public Function ObtenerIdUsuarioPorLogin(ByVal login As String) As Integer
        Dim IdUsuario As Integer
        Dim myReader As IDataReader = Nothing
        Dim dataAccess As New AccesoDatos

        Try

            dataAccess.AgregarParametro("@NOMUSUARIO", login, ParameterDirection.Input)

            myReader = dataAccess.EjecutarProcedimiento("USP_CONIDUSUARIO")

            If myReader.Read Then
                IdUsuario = myReader.GetValue(myReader.GetOrdinal("ID"))
            End If

        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString & ".ObtenerIdUsuarioPorLogin")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerIdUsuarioPorLogin" & ex.Message)
        End Try


        Return IdUsuario

    End Function


    ''' <summary>
    ''' Passes the receiving user id and the donor user id to USP_ACTCLONARROLUSUARIO in that order;
    ''' swapping the arguments reverses which user is changed.
    ''' </summary>
    Public Function ClonarRolDeUsuario(ByVal idUsuarioReceptor As Integer, ByVal idUsuarioDonador As Integer) As Boolean
        Dim dataAccess As New AccesoDatos
        Try
            dataAccess.AgregarParametro("@IDUSUARIOREC", idUsuarioReceptor, ParameterDirection.Input)
            dataAccess.AgregarParametro("@IDUSUARIODON", idUsuarioDonador, ParameterDirection.Input)
            dataAccess.EjecutarProcedimientoNonQuery("USP_ACTCLONARROLUSUARIO")
            Return True
        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString & ".ClonarRolDeUsuario")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ClonarRolDeUsuario" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' idUsuario is declared ByRef but only read. Returns False when no row comes back; otherwise
    ''' the ADMINISTRADOR value is converted implicitly to Boolean.
    ''' </summary>
    Public Function EsUsuarioAdministrador(ByRef idUsuario As Integer) As Boolean
        Dim myReader As IDataReader = Nothing
        Dim dataAccess As New AccesoDatos
        Dim esAdministrador As Boolean = False
        Try
            dataAccess.AgregarParametro("@IDUSUARIO", idUsuario, ParameterDirection.Input)
            myReader = dataAccess.EjecutarProcedimiento("USP_CONESUSUARIOADMIN")
            If myReader.Read Then
                esAdministrador = myReader.GetValue(myReader.GetOrdinal("ADMINISTRADOR"))
            End If
            Return esAdministrador
        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString & ".EsUsuarioAdministrador")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: EsUsuarioAdministrador" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists users of one class code through USP_CONUSUARIOSXCLASE, with an optional user id
    ''' defaulting to 0, mapping each row through FillDataRecordUsuario and its per-row AdPerfil
    ''' call.
    ''' </summary>
    Public Function ObtenerUsuariosPorClaseUsuario(ByVal codClaseUsuario As String,
                                                   Optional idUsuario As Integer = 0) As List(Of EntidadNegocio.RALBETO.Usuario)
        Dim Lista As New List(Of EntidadNegocio.RALBETO.Usuario)
        Dim myReader As IDataReader = Nothing
        Dim dataAccess As New AccesoDatos

        Try
            dataAccess.AgregarParametro("@CLASEUSUARIO", codClaseUsuario, ParameterDirection.Input)
            dataAccess.AgregarParametro("@IDUSUARIO", idUsuario, ParameterDirection.Input)
            myReader = dataAccess.EjecutarProcedimiento("USP_CONUSUARIOSXCLASE")

            While myReader.Read
                Dim oUsuario As New EntidadNegocio.RALBETO.Usuario

                Lista.Add(FillDataRecordUsuario(myReader))

            End While
            Return Lista

        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString & ".ObtenerUsuariosPorClaseUsuario")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerUsuariosPorClaseUsuario" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Looks a user up by login and returns a new empty Usuario when nothing matches; the reader is
    ''' closed only on the success path.
    ''' </summary>
    Public Function ObtenerUsuarioPorLogin(ByVal login As String) As EntidadNegocio.RALBETO.Usuario
        Dim usuario As New EntidadNegocio.RALBETO.Usuario
        Dim myReader As IDataReader = Nothing
        Dim dataAccess As New AccesoDatos

        Try
            dataAccess.AgregarParametro("@LOGIN", login, ParameterDirection.Input)
            myReader = dataAccess.EjecutarProcedimiento("USP_CONUSUARIOXLOGIN")
            If myReader.Read Then
                usuario = FillDataRecordUsuario(myReader)
            End If
            myReader.Close()
        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString & ".ObtenerUsuarioPorLogin")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerUsuarioPorLogin" & ex.Message)
        End Try
        Return usuario
    End Function

    Public Function SetNuevoPasswordEncriptado(ByVal login As String, ByVal passwordEncriptado As String) As Boolean

        Dim dataAccess As New AccesoDatos
        Try
            dataAccess.AgregarParametro("@LOGIN", login, ParameterDirection.Input)
            dataAccess.AgregarParametro("@CLAVE", passwordEncriptado, ParameterDirection.Input)
            dataAccess.EjecutarProcedimientoNonQuery("USP_ACTCLAVEUSUARIO")
            Return True
        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString & ".SetNuevoPasswordEncriptado")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: SetNuevoPasswordEncriptado" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Inserts a station name through USP_INCESTACION and returns True when no exception is raised.
    ''' </summary>
    Public Function GuardarEstacion(ByVal _estacion As String) As Boolean

        Dim dataAccess As New AccesoDatos
        Try
            dataAccess.AgregarParametro("@VNOMBRE", _estacion, ParameterDirection.Input)
            dataAccess.EjecutarProcedimientoNonQuery("USP_INCESTACION")
            Return True
        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString & ".GuardarEstacion")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: GuardarEstacion" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the EXISTE flag for the user and group name, or False when no row is read.
    ''' GetBoolean needs EXISTE to be a boolean column; any other type raises an error that the
    ''' general clause logs and rethrows.
    ''' </summary>
    Public Function ValidarGrupoUsuario(ByVal idUsuario As Integer, ByVal grupo As String) As Boolean
        Dim esGrupoUsuario As Boolean = False
        Dim myReader As IDataReader = Nothing
        Dim dataAccess As New AccesoDatos

        Try

            dataAccess.AgregarParametro("@IDUSUARIO", idUsuario, ParameterDirection.Input)
            dataAccess.AgregarParametro("@NOMGRUPO", grupo, ParameterDirection.Input)

            myReader = dataAccess.EjecutarProcedimiento("USP_CONEXISTEGRUPOUSUARIO")

            If myReader.Read Then
                esGrupoUsuario = myReader.GetBoolean(myReader.GetOrdinal("EXISTE"))
            End If

        Catch ex As SqlClient.SqlException
            Throw New SystemException(ex.Message, ex)
        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString & ".ValidarGrupoUsuario")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ValidarGrupoUsuario" & ex.Message)
        End Try

        Return esGrupoUsuario

    End Function
#End Region


End Class
