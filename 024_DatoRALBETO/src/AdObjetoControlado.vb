' Reads and writes the security module's controlled objects and systems through stored procedures
' and maps each result row to entity objects. Each method adds parameters to an AccesoDatos
' instance, runs one procedure, reads the returned IDataReader and closes it. ActualziarObjeto
' also stores the generated id in IdReturn, so a caller should read that property only after the
' call. ObtenerListaObjControl and ActualziarObjeto share five operation names that link the
' permission columns to OperacionControlada entries. Every method logs a failure through Excepcion
' and rethrows it as an ApplicationException that carries only the original message.
Imports System.Data
Imports System.Data.SqlClient
Imports Dato.Conexion
Imports Utilidad.Excepcion
Imports EntidadNegocio.RALBETO


Public Class AdObjetoControlado

    ''' <summary>
    ''' ObtenerEnsamblados and ObtenerReflexiones use this instance, so it is shared by calls on the
    ''' same object. The other methods declare a local AccesoDatos that hides this field.
    ''' </summary>
    Private ad As New AccesoDatos
    ''' <summary>
    ''' ActualziarObjeto writes this value from the IDRETURN column only when its procedure returns
    ''' a row. When no row comes back, the previous value stays.
    ''' </summary>
    Private _idreturn As Integer

    ''' <summary>
    ''' Retorna el id del objeto generado
    ''' </summary>
    Public Property IdReturn() As Integer
        Get
            Return _idreturn
        End Get
        Set(ByVal value As Integer)
            _idreturn = value
        End Set
    End Property

    ''' <summary>
    ''' Obtiene los objetos controlados por el módulo de seguridad
    ''' </summary>
    Public Function ObtenerListaObjControl(ByVal valorBuscar As String, ByVal campo As String) As List(Of ObjetoControlado)
        ' The list is created on the first row read, so a search with no matches returns Nothing
        ' rather than an empty list. Callers must test for Nothing.
        Dim listaObjControlado As List(Of ObjetoControlado) = Nothing
        Dim ad As New AccesoDatos
        Dim drObjControlado As IDataReader = Nothing
        Dim objControl As ObjetoControlado
        Dim opControlada As OperacionControlada
        Try

            ' Both strings go to USP_CONOBJETOSCONTROLADOS unchanged. No filtering happens in this
            ' method.
            ad.AgregarParametro("@VALORBUSCAR", valorBuscar, ParameterDirection.Input)
            ad.AgregarParametro("@CAMPO", campo, ParameterDirection.Input)

            drObjControlado = ad.EjecutarProcedimiento("USP_CONOBJETOSCONTROLADOS")

            While drObjControlado.Read
                objControl = New ObjetoControlado

                objControl.IdObjeto = drObjControlado.GetInt32(drObjControlado.GetOrdinal("IDFORMULARIO"))
                objControl.Ensamblado = drObjControlado.GetString(drObjControlado.GetOrdinal("ENSAMBLADO"))
                objControl.Reflexion = drObjControlado.GetString(drObjControlado.GetOrdinal("NOMREFLEXION"))
                objControl.Objeto = drObjControlado.GetString(drObjControlado.GetOrdinal("NOMFORMULARIO"))
                ' Only an ESTATUS of ACT, in any letter case, gives True. Any other value, for
                ' example DES, gives False, which matches the ACT and DES values that
                ' ActualziarObjeto writes.
                objControl.Activo = IIf(drObjControlado.GetString(drObjControlado.GetOrdinal("ESTATUS")).ToUpper = "ACT", True, False)
                objControl.IdSistema = drObjControlado.GetValue(drObjControlado.GetOrdinal("IDSIST"))

                ' Each row yields these five operations in this order. Each gets False as its
                ' second argument and the row's permission bit as its third. The names must stay
                ' identical to the Select Case labels in ActualziarObjeto, and Modificar is tied
                ' to the EDITAR column.
                opControlada = New OperacionControlada("Ejecutar", False, drObjControlado.GetBoolean(drObjControlado.GetOrdinal("EJECUTAR")))
                objControl.ListaOperaciones.Add(opControlada)

                opControlada = New OperacionControlada("Incluir", False, drObjControlado.GetBoolean(drObjControlado.GetOrdinal("INCLUIR")))
                objControl.ListaOperaciones.Add(opControlada)

                opControlada = New OperacionControlada("Modificar", False, drObjControlado.GetBoolean(drObjControlado.GetOrdinal("EDITAR")))
                objControl.ListaOperaciones.Add(opControlada)

                opControlada = New OperacionControlada("Eliminar", False, drObjControlado.GetBoolean(drObjControlado.GetOrdinal("ELIMINAR")))
                objControl.ListaOperaciones.Add(opControlada)

                opControlada = New OperacionControlada("Consultar", False, drObjControlado.GetBoolean(drObjControlado.GetOrdinal("CONSULTAR")))
                objControl.ListaOperaciones.Add(opControlada)

                If listaObjControlado Is Nothing Then
                    listaObjControlado = New List(Of ObjetoControlado)
                End If

                listaObjControlado.Add(objControl)
            End While

            ' This closes the reader on the normal path. The Finally block closes it again and
            ' also covers the exception path.
            drObjControlado.Close()
            drObjControlado.Dispose()

            Return listaObjControlado
        Catch ex As Exception
            ' The log label is the object's ToString plus the method name. The new message appends
            ' ex.Message directly after the method name with no separator, and the original
            ' exception is not passed on as an inner exception.
            Dim myex As New Excepcion(Me.ToString & ".ObtenerListaObjControl")
            myex.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: ObtenerListaObjControl" & ex.Message)
        Finally
            If drObjControlado IsNot Nothing Then drObjControlado.Close()
            drObjControlado = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Obtiene los sistemas
    ''' </summary>
    Public Function ObtenerSistemas() As List(Of Sistema)
        ' The list is created lazily here as well, so a procedure that returns no systems gives
        ' Nothing.
        Dim listaSistema As List(Of Sistema) = Nothing
        Dim ad As New AccesoDatos
        Dim drSistema As IDataReader = Nothing
        Dim obj As Sistema
        Try

            drSistema = ad.EjecutarProcedimiento("USP_CONSISTEMAS")

            While drSistema.Read
                obj = New Sistema

                obj.IdSistema = drSistema.GetValue(drSistema.GetOrdinal("IDSIST"))
                obj.Codigo = drSistema.GetString(drSistema.GetOrdinal("CODSIST"))
                obj.Nombre = drSistema.GetString(drSistema.GetOrdinal("NOMSIST"))
                obj.Descripcion = drSistema.GetString(drSistema.GetOrdinal("DESSIST"))
                ' ACT in any letter case maps to EstatusSistema.Activo. Every other status,
                ' including an unexpected one, becomes Inactivo.
                obj.Estatus = IIf(drSistema.GetString(drSistema.GetOrdinal("ESTATUS")).ToUpper = "ACT", EstatusSistema.Activo, EstatusSistema.Inactivo)

                If listaSistema Is Nothing Then
                    listaSistema = New List(Of Sistema)
                End If

                listaSistema.Add(obj)
            End While

            drSistema.Close()
            drSistema.Dispose()

            Return listaSistema
        Catch ex As Exception
            Dim myex As New Excepcion(Me.ToString & ".ObtenerSistemas")
            myex.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: ObtenerSistemas" & ex.Message)
        Finally
            If drSistema IsNot Nothing Then drSistema.Close()
            drSistema = Nothing

        End Try
    End Function

    ''' <summary>
    ''' Actualiza los objetos controlados
    ''' </summary>
    Public Function ActualziarObjeto(obj As ObjetoControlado) As Byte
        Dim drObjeto As IDataReader = Nothing
        Dim ad As New AccesoDatos
        ' This value defaults to 0 and stays 0 when the procedure returns no row.
        Dim resultado As Byte
        Try

            ' The ids and names are sent as text, and @REFERENCIA and @TIPO always get 0 and an
            ' empty string.
            ad.AgregarParametro("@IDOBJETO", obj.IdObjeto.ToString, ParameterDirection.Input)
            ad.AgregarParametro("@IDSISTEMA", obj.IdSistema.ToString, ParameterDirection.Input)

            ad.AgregarParametro("@NOMFORMULARIO", obj.Objeto.ToString, ParameterDirection.Input)
            ad.AgregarParametro("@ENSAMBLADO", obj.Ensamblado.ToString, ParameterDirection.Input)
            ad.AgregarParametro("@NOMREFLEXION", obj.Reflexion.ToString, ParameterDirection.Input)
            ad.AgregarParametro("@ESTATUS", IIf(obj.Activo, "ACT", "DES"), ParameterDirection.Input)
            ad.AgregarParametro("@REFERENCIA", 0, ParameterDirection.Input)
            ad.AgregarParametro("@TIPO", String.Empty, ParameterDirection.Input)

            ' Only an operation whose Nombre equals one of these five labels adds its flag
            ' parameter. An operation with another name is skipped, and a label that is absent
            ' from the list leaves its parameter out of the call.
            For Each operacion As OperacionControlada In obj.ListaOperaciones
                Select Case operacion.Nombre
                    Case "Ejecutar"
                        ad.AgregarParametro("@EJECUTAR", operacion.Activa, ParameterDirection.Input)

                    Case "Incluir"
                        ad.AgregarParametro("@INCLUIR", operacion.Activa, ParameterDirection.Input)

                    Case "Modificar"
                        ad.AgregarParametro("@EDITAR", operacion.Activa, ParameterDirection.Input)

                    Case "Eliminar"
                        ad.AgregarParametro("@ELIMINAR", operacion.Activa, ParameterDirection.Input)

                    Case "Consultar"
                        ad.AgregarParametro("@CONSULTAR", operacion.Activa, ParameterDirection.Input)

                End Select

            Next

            drObjeto = ad.EjecutarProcedimiento("USP_ACTOBJETOSCONTROL")

            ' Only the first row is read. IDRETURN goes to IdReturn and RESULTADO becomes the
            ' return value.
            If drObjeto.Read Then
                IdReturn = drObjeto.GetValue(drObjeto.GetOrdinal("IDRETURN"))
                ' RESULTADO is converted to Integer and then narrowed to Byte on assignment. A
                ' value outside 0 to 255 raises an overflow, which the Catch turns into an
                ' ApplicationException.
                resultado = CInt(drObjeto.GetValue(drObjeto.GetOrdinal("RESULTADO")))
            End If

            drObjeto.Close()
            drObjeto.Dispose()

            Return resultado
        Catch ex As Exception
            Dim myex As New Excepcion(Me.ToString & ".ActualziarObjeto")
            myex.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: ActualziarObjeto" & ex.Message)
        Finally
            If drObjeto IsNot Nothing Then drObjeto.Close()
            drObjeto = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Devuelve un booleano si el número de ejecuciones o usuarios ejecutando el formulario no ha 
    ''' superado el máximo permitido para el mismo.
    ''' </summary>
    Public Function revisarCantidadUsuarios(ByRef maxEjecuciones As Integer, ByRef idFormulario As Integer) As Boolean
        ' Both ByRef arguments are only read here and are never assigned.
        Dim ad As New AccesoDatos
        Dim drFormulario As IDataReader = Nothing
        Dim cantidadUsuarios As Integer
        Try

            ad.AgregarParametro("@IDFORMULARIO", idFormulario, ParameterDirection.Input)

            drFormulario = ad.EjecutarProcedimiento("USP_SEG_OBTENERACCESOFORMULARIO")

            ' If several rows come back, the last CANTIDADUSUARIOS value read is kept. With no
            ' rows the count stays 0.
            While drFormulario.Read

                cantidadUsuarios = drFormulario.GetValue(drFormulario.GetOrdinal("CANTIDADUSUARIOS"))

            End While

            ' The limit is inclusive: with maxEjecuciones 5, a count of 4 returns True and a count
            ' of 5 returns False. A maxEjecuciones of 0 always gives False, even with no rows.
            ' This early return skips the Close below, so the Finally block closes the reader.
            If cantidadUsuarios >= maxEjecuciones Then
                Return False
            End If

            drFormulario.Close()
            drFormulario.Dispose()

            Return True
        Catch ex As Exception
            Dim myex As New Excepcion(Me.ToString & ".revisarCantidadUsuarios")
            myex.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: revisarCantidadUsuarios" & ex.Message)

        Finally
            If drFormulario IsNot Nothing Then drFormulario.Close()
            drFormulario = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Obtiene los ensamblados registrados para controlar los objetos
    ''' </summary>
    Public Function ObtenerEnsamblados() As List(Of String)
        ' Unlike ObtenerListaObjControl, an empty result gives an empty list, not Nothing.
        Dim ld As New List(Of String)
        Dim drEsamblado As IDataReader = Nothing
        Try

            ' This call runs on the class-level AccesoDatos rather than a new local one and adds
            ' no parameters.
            drEsamblado = ad.EjecutarProcedimiento("USP_CONENSAMBLADOS")

            While drEsamblado.Read
                ld.Add(drEsamblado.GetString(drEsamblado.GetOrdinal("ENSAMBLADO")))
            End While

            drEsamblado.Close()
            drEsamblado.Dispose()

            Return ld

        Catch ex As Exception
            Dim myex As New Excepcion(Me.ToString & ".ObtenerEnsamblados")
            myex.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: ObtenerEnsamblados" & ex.Message)
        Finally
            drEsamblado = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Obtiene las reflexiones registradas de los objetos controlados
    ''' </summary>
    Public Function ObtenerReflexiones() As List(Of String)
        ' Like ObtenerEnsamblados, this method returns an empty list when there are no rows and
        ' uses the class-level AccesoDatos.
        Dim ld As New List(Of String)
        Dim drReflexion As IDataReader = Nothing
        Try

            drReflexion = ad.EjecutarProcedimiento("USP_CONREFLEXIONES")

            While drReflexion.Read
                ld.Add(drReflexion.GetString(drReflexion.GetOrdinal("NOMREFLEXION")))
            End While

            drReflexion.Close()
            drReflexion.Dispose()

            Return ld
        Catch ex As Exception
            Dim myex As New Excepcion(Me.ToString & ".ObtenerReflexiones")
            myex.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: ObtenerReflexiones" & ex.Message)
        Finally
            drReflexion = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Obtiene el Id del objeto controlado
    ''' </summary>
    Public Function ObtenerIdObjetoPorEnsambladoyReflexion(ByVal ensamblado As String, ByVal reflexion As String) As Integer
        ' This value stays 0 when no object matches the assembly and reflection pair, so callers
        ' get 0 in that case.
        Dim idObjeto As Integer
        Dim ad As New AccesoDatos
        Dim drObjetoControlado As IDataReader = Nothing

        Try

            ad.AgregarParametro("@ENSAMBLADO", ensamblado, ParameterDirection.Input)
            ad.AgregarParametro("@NOMREFLEXION", reflexion, ParameterDirection.Input)

            drObjetoControlado = ad.EjecutarProcedimiento("USP_CONIDOBJCONTROLADO")

            ' Only the first matching row is used.
            If drObjetoControlado.Read Then
                idObjeto = drObjetoControlado.GetInt32(drObjetoControlado.GetOrdinal("ID"))
            End If

            Return idObjeto

        Catch ex As Exception
            Dim myex As New Excepcion(Me.ToString & ".ObtenerIdObjetoPorEnsambladoyReflexion")
            myex.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerIdObjetoPorEnsambladoyReflexion" & ex.Message)
        Finally
            If drObjetoControlado IsNot Nothing Then drObjetoControlado.Close()
        End Try
    End Function
End Class
