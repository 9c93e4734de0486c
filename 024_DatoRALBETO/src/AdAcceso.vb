' Reads and writes form access permissions through stored procedures. Each result row becomes an
' ObjetoControlado holding five OperacionControlada entries in a fixed order: Ejecutar, Incluir,
' Modificar, Eliminar, Consultar. ObtenerAccesos builds an editable list whose entries
' ActualziarAccesos later writes back, matching operations by those same names.
' ObtenerObjetosControlados loads a user's permissions into the shared ObjetosControlados
' collection instead of returning them, while Permite asks the database directly about one object
' and operation. Each method uses its own AccesoDatos, logs caught failures through
' Utilidad.Excepcion and rethrows them as ApplicationException.
Imports System.Data.SqlClient
Imports System.Data
Imports System.Text
Imports Dato.Conexion
Imports EntidadNegocio.RALBETO
Public Class AdAcceso
    ''' <summary>
    ''' Set by the constructor, but each method below declares a local AccesoDatos with the same
    ''' name, which hides this field.
    ''' </summary>
    Private ad As AccesoDatos

    Sub New()
        ad = New AccesoDatos
    End Sub
    ''' <summary>
    ''' Obtiene los accesos (formularios y operaciones) que se pueden controlar por idformulario.
    ''' </summary>
    ''' <param name="idFormulario">Identificador del formulario que contiene los accesos</param>
    ''' <returns>Detalle de todos los accesos por formulario</returns>
    Public Function ObtenerAccesos(ByVal idFormulario As Integer) As List(Of ObjetoControlado)

        ' Stays Nothing until the first row arrives, so a form with no accesses yields Nothing
        ' rather than an empty list, and callers must test for it.
        Dim ListaObjetos As List(Of ObjetoControlado) = Nothing
        Dim ad As New AccesoDatos
        Dim DR As IDataReader = Nothing
        Try
            ad.AgregarParametro("@IDFORMULARIO", idFormulario, ParameterDirection.Input, 0)
            DR = ad.EjecutarProcedimiento("USP_CONOBTENERACCESOS")

            While DR.Read

                Dim entAcceso As New ObjetoControlado

                entAcceso.IdObjeto = DR.GetInt32(DR.GetOrdinal("IDFORMULARIO"))
                entAcceso.IdAcceso = DR.GetInt32(DR.GetOrdinal("IDACCESO"))
                entAcceso.Objeto = DR.GetString(DR.GetOrdinal("NOMFORMULARIO"))
                entAcceso.CodSistema = DR.GetString(DR.GetOrdinal("CODSIST"))
                ' Every loaded row starts active; ActualziarAccesos deletes those a caller later
                ' sets to False.
                entAcceso.Activo = True

                ' The third argument is always False here because this query reads no APLI
                ' columns. The names must equal the Select Case labels in ActualziarAccesos
                ' exactly, or that operation's value is not sent back.
                Dim nuevoAcceso As New OperacionControlada("Ejecutar", DR.GetBoolean(DR.GetOrdinal("EJECUTAR")), False)
                Dim nuevoAcceso2 As New OperacionControlada("Incluir", DR.GetBoolean(DR.GetOrdinal("INCLUIR")), False)
                Dim nuevoAcceso3 As New OperacionControlada("Modificar", DR.GetBoolean(DR.GetOrdinal("EDITAR")), False)
                Dim nuevoAcceso4 As New OperacionControlada("Eliminar", DR.GetBoolean(DR.GetOrdinal("ELIMINAR")), False)
                Dim nuevoAcceso5 As New OperacionControlada("Consultar", DR.GetBoolean(DR.GetOrdinal("CONSULTAR")), False)
                entAcceso.ListaOperaciones.Add(nuevoAcceso)
                entAcceso.ListaOperaciones.Add(nuevoAcceso2)
                entAcceso.ListaOperaciones.Add(nuevoAcceso3)
                entAcceso.ListaOperaciones.Add(nuevoAcceso4)
                entAcceso.ListaOperaciones.Add(nuevoAcceso5)

                If ListaObjetos Is Nothing Then
                    ListaObjetos = New List(Of ObjetoControlado)
                End If

                ListaObjetos.Add(entAcceso)

            End While

            DR.Close()

            Return ListaObjetos

        Catch Ex As Exception
            Dim miExc As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerAccesos")
            miExc.RegistrarExcepcion(Ex)
            ' The caught exception is not attached as InnerException, so only its message,
            ' appended with no separator, travels upward.
            Throw New ApplicationException("ERROR EN: ObtenerAccesos" & Ex.Message)
        Finally
            If DR IsNot Nothing Then DR.Close()
        End Try

    End Function

    ''' <summary>
    ''' Returns True once all rows are added and never returns False. A SqlException is logged and
    ''' rethrown, and any other exception type, such as a failed cast on a NULL column, passes
    ''' through unlogged and unwrapped.
    ''' </summary>
    Public Function ObtenerObjetosControlados(ByVal idUsuario As Integer) As Boolean
        Dim ad As New AccesoDatos
        Dim DR As IDataReader = Nothing
        Dim entAcceso As ObjetoControlado
        Dim bol As Boolean
        Try

            ad.AgregarParametro("@IDUSUARIO", idUsuario, ParameterDirection.Input, 0)
            DR = ad.EjecutarProcedimiento("USP_CONOBTENERPERMISOS")
            While DR.Read

                entAcceso = New ObjetoControlado
                entAcceso.IdObjeto = DR.GetInt32(DR.GetOrdinal("IDFORMULARIO"))
                ' Assembly, reflection name and form name are upper-cased, so the key built below
                ' does not depend on the casing stored in the database.
                entAcceso.Ensamblado = DR.GetString(DR.GetOrdinal("ENSAMBLADO")).ToUpper
                entAcceso.Reflexion = DR.GetString(DR.GetOrdinal("NOMREFLEXION")).ToUpper
                entAcceso.Objeto = DR.GetString(DR.GetOrdinal("NOMFORMULARIO")).ToUpper
                entAcceso.EsFormulario = False

                ' The second argument comes from the ACC column and the third from the matching
                ' APLI column, unlike ObtenerAccesos, which passes False there.
                Dim nuevoAcceso As New OperacionControlada("Ejecutar", DR.GetBoolean(DR.GetOrdinal("ACCEJECUTAR")), DR.GetBoolean(DR.GetOrdinal("APLIEJECUTAR")))
                Dim nuevoAcceso2 As New OperacionControlada("Incluir", DR.GetBoolean(DR.GetOrdinal("ACCINCLUIR")), DR.GetBoolean(DR.GetOrdinal("APLIINCLUIR")))
                Dim nuevoAcceso3 As New OperacionControlada("Modificar", DR.GetBoolean(DR.GetOrdinal("ACCEDITAR")), DR.GetBoolean(DR.GetOrdinal("APLIEDITAR")))
                Dim nuevoAcceso4 As New OperacionControlada("Eliminar", DR.GetBoolean(DR.GetOrdinal("ACCELIMINAR")), DR.GetBoolean(DR.GetOrdinal("APLIELIMINAR")))
                Dim nuevoAcceso5 As New OperacionControlada("Consultar", DR.GetBoolean(DR.GetOrdinal("ACCCONSULTAR")), DR.GetBoolean(DR.GetOrdinal("APLICONSULTAR")))

                entAcceso.ListaOperaciones.Add(nuevoAcceso)
                entAcceso.ListaOperaciones.Add(nuevoAcceso2)
                entAcceso.ListaOperaciones.Add(nuevoAcceso3)
                entAcceso.ListaOperaciones.Add(nuevoAcceso4)
                entAcceso.ListaOperaciones.Add(nuevoAcceso5)
                ' GetInt16 needs MAXEJECUCIONES to be a smallint column, and GetDateTime throws if
                ' either inactivity date is NULL.
                entAcceso.MaxEjecuciones = DR.GetInt16(DR.GetOrdinal("MAXEJECUCIONES"))
                entAcceso.InactivoDesde = DR.GetDateTime(DR.GetOrdinal("INACTIVODESDE"))
                entAcceso.InactivoHasta = DR.GetDateTime(DR.GetOrdinal("INACTIVOHASTA"))

                ' The key joins the two upper-cased strings with no separator. For example,
                ' ensamblado "APP" and reflexion "APP.FRMA" give "APPAPP.FRMA".
                ObjetosControlados.Adicionar(entAcceso.Ensamblado & entAcceso.Reflexion, entAcceso)

            End While
            DR.Close()
            bol = True
        Catch Ex As SqlException
            Dim miExc As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerObjetosControlados")
            miExc.RegistrarExcepcion(Ex)
            Throw New ApplicationException("ERROR EN: ObtenerObjetosControlados" & Ex.Message)
        Finally
            If DR IsNot Nothing Then DR.Close()
            DR = Nothing
        End Try
        Return bol

    End Function
    ''' <summary>
    ''' Evalua si un objeto puede tener acceso
    ''' </summary>
    ''' <param name="idusuario">Identificador del usuario propietario del objeto</param>
    ''' <param name="obj">Nombre del objeto</param>
    ''' <remarks>La operación de tipo AccesoObjeto</remarks>
    Public Function Permite(ByVal idusuario As Int32, ByVal obj As String, ByVal operacion As TipoAcceso) As Boolean
        ' Returns False when the procedure yields no row; otherwise the first row's PERMITE value
        ' decides.
        Dim ad As New AccesoDatos
        Dim DR As IDataReader = Nothing
        Dim bol As Boolean
        Try
            bol = False
            ad.AgregarParametro("@IDUSUARIO", idusuario, ParameterDirection.Input, 0)
            ad.AgregarParametro("@OBJETO", obj.ToString, ParameterDirection.Input, 0)
            ' The operation is sent as its enum member name, so renaming a TipoAcceso member
            ' changes what the procedure receives.
            ad.AgregarParametro("@OPERACION", operacion.ToString, ParameterDirection.Input, 0)
            DR = ad.EjecutarProcedimiento("USP_CONOBTENERPERMISO")
            If DR.Read() Then
                bol = CBool(DR.GetValue(DR.GetOrdinal("PERMITE")))
            End If
            Return bol
        Catch Ex As Exception
            Dim miExc As New Utilidad.Excepcion.Excepcion(Me.ToString & ".Permite")
            miExc.RegistrarExcepcion(Ex)
            Throw New ApplicationException("ERROR EN: Permite" & Ex.Message)
        Finally
            If DR IsNot Nothing Then DR.Close()
        End Try
    End Function

    ''' <summary>
    ''' 1.Eliminar primero aquellos accesos que están desactivados
    ''' 2.Actualizar los accesos activos con sus operaciones
    ''' </summary>
    ''' <param name="accesos"></param>
    Public Function ActualziarAccesos(ByVal accesos As List(Of ObjetoControlado)) As Boolean
        ' One AccesoDatos instance serves every call in both loops.
        Dim ad As New AccesoDatos
        Dim item As ObjetoControlado
        Try

            'ELIMINAR ACCESOS MARCADOS COMO INACTIVOS
            For Each item In accesos
                ' All deletions run before any update, and no transaction is opened here, so a
                ' failure partway leaves the earlier calls applied.
                If Not item.Activo Then
                    ad.AgregarParametro("@IDACCESO", item.IdAcceso.ToString, ParameterDirection.Input, 0)
                    ad.EjecutarProcedimientoNonQuery("USP_ELIACCESOSOBJ")
                End If
            Next

            'ACTUALIZAR ACCESOS ACTIVOS 
            For Each item In accesos
                If item.Activo Then

                    ad.AgregarParametro("@IDACCESO", item.IdAcceso.ToString, ParameterDirection.Input, 0)
                    ad.AgregarParametro("@IDFORMULARIO", item.IdObjeto.ToString, ParameterDirection.Input, 0)

                    For Each oper As OperacionControlada In item.ListaOperaciones
                        ' Each operation name must equal one of the five labels exactly; any other
                        ' name adds no parameter for the update.
                        Select Case oper.Nombre
                            Case "Ejecutar"
                                ad.AgregarParametro("@EJECUTAR", oper.Permitir, ParameterDirection.Input, 0)
                            Case "Incluir"
                                ad.AgregarParametro("@INCLUIR", oper.Permitir, ParameterDirection.Input, 0)
                            Case "Modificar"
                                ad.AgregarParametro("@EDITAR", oper.Permitir, ParameterDirection.Input, 0)
                            Case "Eliminar"
                                ad.AgregarParametro("@ELIMINAR", oper.Permitir, ParameterDirection.Input, 0)
                            Case "Consultar"
                                ad.AgregarParametro("@CONSULTAR", oper.Permitir, ParameterDirection.Input, 0)
                        End Select
                    Next
                    ad.EjecutarProcedimientoNonQuery("USP_ACTACCESOSOBJ")

                End If
            Next


            ' Reached only when every call succeeded; failures throw, so False is never returned.
            ActualziarAccesos = True

        Catch Ex As Exception
            Dim miExc As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ActualziarAccesos")
            miExc.RegistrarExcepcion(Ex)
            Throw New ApplicationException("ERROR EN: ActualziarAccesos" & Ex.Message)
        End Try

    End Function

End Class
