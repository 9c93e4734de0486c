' Loads and saves configurable parameters, plus the mail settings for a document type, through
' stored procedures. ObtenerParametros and ObtenerParametrosEditable map USP_CONPARAMETRO rows to
' Parametro objects. For each parameter of type L they call ObtenerValoresPermitidos, so the
' entity carries its allowed values. ActualizarParametro sends changes for many parameters in one
' XML document. ObtenerParametroCorreo builds a single Correo from its procedure's rows.
Imports System.Data
Imports System.Data.SqlClient
Imports Dato.Conexion
Imports Utilidad.Excepcion
Imports EntidadNegocio.RALBETO
Imports System.Xml.Linq

Public Class AdParametro

    ''' <summary>
    ''' Despliega la lista de parametros Obligatorio que se deben poner en Get(Documentos y Contratos)
    ''' </summary>
    Public Function ObtenerParametros(Optional _modulo As String = "") _
    As List(Of Parametro)

        Dim dr As IDataReader = Nothing
        Dim ad As New AccesoDatos
        Try

            ' IPARAMETRO and CODIGO are sent as database nulls. When the caller omits the module,
            ' it is sent as an empty string rather than a null.
            ad.AgregarParametro("@IPARAMETRO", DBNull.Value, ParameterDirection.Input)
            ad.AgregarParametro("@CODIGO", DBNull.Value, ParameterDirection.Input)
            ad.AgregarParametro("@MODULO", _modulo, ParameterDirection.Input)
            dr = ad.EjecutarProcedimiento("USP_CONPARAMETRO")

            ' A list is always returned, and it is empty when no rows match.
            Dim lista As New List(Of Parametro)
            While dr.Read

                Dim obj As New Parametro
                obj.Idn = dr.GetInt32(dr.GetOrdinal("IPARAMETRO"))
                obj.Codigo = dr.GetString(dr.GetOrdinal("CODIGO"))
                obj.Descripcion = dr.GetString(dr.GetOrdinal("DESCRIPCION"))
                obj.TipoDato = dr.GetString(dr.GetOrdinal("TIPODATO"))
                obj.Longitud = dr.GetInt32(dr.GetOrdinal("LONGITUDDATO"))
                obj.Valor = dr.GetString(dr.GetOrdinal("VALOR"))
                obj.Requerido = dr.GetBoolean(dr.GetOrdinal("REQUERIDO"))
                obj.Editable = dr.GetBoolean(dr.GetOrdinal("EDITABLE"))
                obj.Modulo = dr.GetString(dr.GetOrdinal("MODULO"))
                obj.Sistema = dr.GetString(dr.GetOrdinal("SISTEMA"))
                ' A TipoDato of L, in either case, triggers one extra procedure call per such row
                ' on a new AccesoDatos while this reader is still open. Other types get an empty
                ' list, so ValoresPermitidos is never Nothing.
                If obj.TipoDato.ToUpper = "L" Then
                    obj.ValoresPermitidos = ObtenerValoresPermitidos(obj.Idn)
                Else
                    obj.ValoresPermitidos = New List(Of ValorParametro)
                End If

                lista.Add(obj)

            End While

            Return lista
        Catch ex As Exception
            Dim myex As New Excepcion(Me.ToString & ".ObtenerParametros")
            myex.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: ObtenerParametros" & ex.Message)
        Finally
            ' The reader is closed here on both success and failure.
            If dr IsNot Nothing Then dr.Close()
        End Try


    End Function

    ''' <summary>
    ''' Despliega la lista de parametros Obligatorio que se deben poner en Get(Documentos y Contratos) que son editables
    ''' </summary>
    Public Function ObtenerParametrosEditable(Optional _modulo As String = "") _
    As List(Of Parametro)

        Dim dr As IDataReader = Nothing
        Dim ad As New AccesoDatos
        Try

            ad.AgregarParametro("@IPARAMETRO", DBNull.Value, ParameterDirection.Input)
            ad.AgregarParametro("@CODIGO", DBNull.Value, ParameterDirection.Input)
            ad.AgregarParametro("@MODULO", _modulo, ParameterDirection.Input)
            ' This is the same query as ObtenerParametros plus @EDITABLE set to 1. The row mapping
            ' and the allowed-values lookup repeat that method's, so a change to one loop usually
            ' belongs in both.
            ad.AgregarParametro("@EDITABLE", 1, ParameterDirection.Input)
            dr = ad.EjecutarProcedimiento("USP_CONPARAMETRO")

            Dim lista As New List(Of Parametro)
            While dr.Read

                Dim obj As New Parametro
                obj.Idn = dr.GetInt32(dr.GetOrdinal("IPARAMETRO"))
                obj.Codigo = dr.GetString(dr.GetOrdinal("CODIGO"))
                obj.Descripcion = dr.GetString(dr.GetOrdinal("DESCRIPCION"))
                obj.TipoDato = dr.GetString(dr.GetOrdinal("TIPODATO"))
                obj.Longitud = dr.GetInt32(dr.GetOrdinal("LONGITUDDATO"))
                obj.Valor = dr.GetString(dr.GetOrdinal("VALOR"))
                obj.Requerido = dr.GetBoolean(dr.GetOrdinal("REQUERIDO"))
                obj.Editable = dr.GetBoolean(dr.GetOrdinal("EDITABLE"))
                obj.Modulo = dr.GetString(dr.GetOrdinal("MODULO"))
                obj.Sistema = dr.GetString(dr.GetOrdinal("SISTEMA"))
                If obj.TipoDato.ToUpper = "L" Then
                    obj.ValoresPermitidos = ObtenerValoresPermitidos(obj.Idn)
                Else
                    obj.ValoresPermitidos = New List(Of ValorParametro)
                End If

                lista.Add(obj)

            End While

            Return lista
        Catch ex As Exception
            Dim myex As New Excepcion(Me.ToString & ".ObtenerParametros")
            myex.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: ObtenerParametros" & ex.Message)
        Finally
            If dr IsNot Nothing Then dr.Close()
        End Try


    End Function

    ''' <summary>
    ''' Actualiza uno o multiples parametros obligatorios en un get(Documentos y Contratos) de forma masiva
    ''' </summary>
    Public Function ActualizarParametro(ByVal xElement As XElement) As Boolean
        Try
            Dim ad As New AccesoDatos


            ' The whole XElement is serialized into one string parameter, so any number of
            ' parameters are updated in a single procedure call.
            ad.AgregarParametro("@PARAMETROS", xElement.ToString(), ParameterDirection.Input)

            Dim dr As IDataReader = ad.EjecutarProcedimiento("USP_ACT_PARAMETROXML")
            ' No rows are read; the reader is opened only to run the procedure and is closed at
            ' once.
            If dr IsNot Nothing Then dr.Close()


            ' The method never returns False. Any failure, including a Nothing xElement, ends in
            ' an ApplicationException.
            Return True
        Catch ex As Exception
            Dim myex As New Excepcion(Me.ToString & ".ActualizarParametro")
            myex.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: ActualizarParametro" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Retorna la lista de sistemas que tienen parámetros obligatorio
    ''' </summary>
    Public Function ObtenerSistemas(ByVal CODSISTEMA As String, Optional MODULO As String = "") As List(Of Sistema)
        Dim lista As New List(Of Sistema)
        Dim obj As Sistema = Nothing
        Dim ad As New AccesoDatos

        Try

            ' The result is built in code rather than read from the database: a one-element list
            ' whose Sistema has Codigo and Descripcion set to OBVARIA.
            obj = New Sistema
            obj.Codigo = "OBVARIA"
            obj.Descripcion = "OBVARIA"

            lista.Add(obj)

        Catch ex As Exception

            Dim myex As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerSistemas")
            myex.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: ObtenerSistemas" & ex.Message)
        End Try

        Return lista
    End Function

    ''' <summary>
    ''' Trae una lista de valores excluyentes asociados a un campo de parámetro Obligatorio
    ''' </summary>
    Public Function ObtenerValoresPermitidos(ByVal IdParametro As Integer)

        ' No return type is declared, so the function returns Object. The List(Of ValorParametro)
        ' it holds reaches ValoresPermitidos through an implicit conversion.
        Dim lista As New List(Of ValorParametro), dr As IDataReader = Nothing, vp As ValorParametro
        Dim ad As New AccesoDatos

        Try

            ad.AgregarParametro("@IDPARAMETRO", IdParametro, ParameterDirection.Input)
            dr = ad.EjecutarProcedimiento("USP_CONPARAMETROVALOR")
            While dr.Read
                vp = New ValorParametro
                vp.IdParametro = dr.GetInt32(dr.GetOrdinal("IDPARAMETRO"))
                ' Valor keeps the raw type that GetValue returns for the VALUEMEMBER column.
                vp.Valor = dr.GetValue(dr.GetOrdinal("VALUEMEMBER"))
                vp.Descripcion = dr.GetString(dr.GetOrdinal("DISPLAYMEMBER"))

                lista.Add(vp)
            End While

        Catch ex As Exception
            Dim mEx As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerValoresPermitidos")
            mEx.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: ObtenerValoresPermitidos" & ex.Message)

        Finally
            If dr IsNot Nothing Then dr.Close()
        End Try

        ' The list is empty when the parameter has no allowed values.
        Return lista

    End Function

    ''' <summary>
    ''' Realiza el llenado de un correo a ser enviado segun unos parametros establecidos a traves de
    ''' el tipo de documento
    ''' </summary>
    Public Function ObtenerParametroCorreo(ByVal _tipoDocumento As Integer) As EntidadNegocio.RALBETO.Correo

        ' A default Correo is returned unchanged when the procedure yields no row, so the result
        ' is never Nothing.
        Dim obj As New EntidadNegocio.RALBETO.Correo
        Dim dr As IDataReader = Nothing
        Dim ad As New AccesoDatos
        Try

            ad.AgregarParametro("@tipoDocumento", _tipoDocumento, ParameterDirection.Input)
            dr = ad.EjecutarProcedimiento("USP_CONPARAMETROSENVIOCORREO")


            While dr.Read
                ' Each row replaces obj, so when several rows come back only the last row's
                ' settings are returned.
                obj = New EntidadNegocio.RALBETO.Correo
                obj.Ruta = dr.GetString(dr.GetOrdinal("RUTA_DOCUMENTO"))
                obj.NombreRemitente = dr.GetString(dr.GetOrdinal("NOMBRE_REMITENTE"))
                obj.CorreoRemitente = dr.GetString(dr.GetOrdinal("CORREO_REMITENTE"))
                obj.ClaveCorreo = dr.GetString(dr.GetOrdinal("CLAVECORREO_REMITENTE"))
                obj.Body = dr.GetString(dr.GetOrdinal("VBODY"))
                obj.Host = dr.GetString(dr.GetOrdinal("VHOST"))
                obj.Subject = dr.GetString(dr.GetOrdinal("VSUBJECT"))
                obj.NombreDocumento = dr.GetString(dr.GetOrdinal("VNOMBREDOCUMENTO"))
                obj.RutaRpt = dr.GetString(dr.GetOrdinal("RUTA_RPT"))

            End While
            Return obj
        Catch ex As Exception
            Dim myex As New Excepcion(Me.ToString & ".ObtenerValoresPermitidos")
            myex.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: ObtenerValoresPermitidos" & ex.Message)
        Finally
            If dr IsNot Nothing Then dr.Close()
        End Try


    End Function
End Class
