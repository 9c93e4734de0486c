' Reads and saves categories through the USP_CONCLASE query and two write procedures. Both
' ObtenerItems overloads always send @BACTIVO = 1. The parameterless overload also maps the parent
' id, three node names and the full description. The filtered overload maps only id, description
' and status. GuardarCategoria inserts one category, while GuardarCategorias sends a batch as XML.
' Failures are logged and rethrown as ApplicationException with the original message.
Imports System.Data.SqlClient
Imports Dato.Conexion
Imports EntidadNegocio.General.EnumEstatus
Imports EntidadNegocio.MMS
Imports System.Xml.Linq

''' <summary>
''' Módulo de Materiales y Servicios
''' Tabla LS_CLASE
''' Tablas relacionadas 
'''     LS_FAMILIA HAS MANY LS_CLASE
'''     LS_NIVEL_MATERIAL_SERVICIO HAS MANY LS_CLASE
''' </summary>
''' <remarks></remarks>
Public Class AdCategoria


    ''' <summary>
    ''' Obtiene una lista de categorias
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ObtenerItems() As List(Of Categoria)
        Dim dr As IDataReader = Nothing
        Dim db As New AccesoDatos

        Try
            db.AgregarParametro("@ICLASE", DBNull.Value, ParameterDirection.Input)
            db.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
            ' The status filter is fixed to 1 in both read overloads, and callers cannot change
            ' it.
            db.AgregarParametro("@BACTIVO", 1, ParameterDirection.Input)

            dr = db.EjecutarProcedimiento("USP_CONCLASE")
            Dim listaClase As New List(Of Categoria)
            Dim obj As Categoria
            While dr.Read()
                obj = New Categoria()
                obj.Id = dr.GetInt32(dr.GetOrdinal("ICLASE"))
                obj.Descripcion = dr.GetString(dr.GetOrdinal("VDESCRIPCION"))
                obj.Estatus = IIf(dr.GetValue(dr.GetOrdinal("BACTIVO")), EntidadNegocio.General.EnumEstatus.Registro.Activo, EntidadNegocio.General.EnumEstatus.Registro.Inactivo)
                ' GetInt32 and GetString throw on DBNull, so every row must carry a parent id and
                ' all three node names.
                obj.IdPadre = dr.GetInt32(dr.GetOrdinal("IPADRE"))
                obj.Nodo1 = dr.GetString(dr.GetOrdinal("NODO1"))
                obj.Nodo2 = dr.GetString(dr.GetOrdinal("NODO2"))
                obj.Nodo3 = dr.GetString(dr.GetOrdinal("NODO3"))
                ' The full description comes straight from the procedure; it is not built here
                ' from the node names.
                obj.descripcionCompleta = dr.GetString(dr.GetOrdinal("VDESCRIPCIONCOMPLETA"))

                listaClase.Add(obj)
            End While

            Return listaClase

        Catch ex As Exception
            Dim exception As New Utilidad.Excepcion.Excepcion(Me.ToString() + ".ObtenerItems")
            exception.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" + ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Obtiene como resultado una lista de categorias, filtradas por la opcion escrita por el usuario(numero, descripcion).
    ''' </summary>
    ''' <param name="texto"></param>
    ''' <param name="_buscarPor"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ObtenerItems(ByVal texto As String, ByVal _buscarPor As EntidadNegocio.General.EnumBuscarPor.Categoria) As List(Of Categoria)
        Dim dr As IDataReader = Nothing
        Dim db As New AccesoDatos

        Try
            ' The text goes either to @ICLASE or to @VDESCRIPCION, depending on _buscarPor, and
            ' the other parameter is sent as null. An empty text becomes null. For example, texto
            ' "15" with Codigo sends @ICLASE "15" and @VDESCRIPCION null. Any other _buscarPor
            ' value leaves both filters null.
            If _buscarPor = EntidadNegocio.General.EnumBuscarPor.Categoria.Codigo Then
                ' The text is passed as a string; it is not converted to an integer before it is
                ' sent as the id filter.
                db.AgregarParametro("@ICLASE", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input)
            Else
                db.AgregarParametro("@ICLASE", DBNull.Value, ParameterDirection.Input)
            End If

            If _buscarPor = EntidadNegocio.General.EnumBuscarPor.Categoria.Descripcion Then
                db.AgregarParametro("@VDESCRIPCION", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input)
            Else
                db.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
            End If

            db.AgregarParametro("@BACTIVO", 1, ParameterDirection.Input)

            dr = db.EjecutarProcedimiento("USP_CONCLASE")
            Dim listaClase As New List(Of Categoria)
            Dim obj As Categoria
            ' Only id, description and status are mapped here. IdPadre, the node fields and
            ' descripcionCompleta stay at the Categoria defaults.
            While dr.Read()
                obj = New Categoria()
                obj.Id = dr.GetInt32(dr.GetOrdinal("ICLASE"))
                obj.Descripcion = dr.GetString(dr.GetOrdinal("VDESCRIPCION"))
                obj.Estatus = IIf(dr.GetValue(dr.GetOrdinal("BACTIVO")), EntidadNegocio.General.EnumEstatus.Registro.Activo, EntidadNegocio.General.EnumEstatus.Registro.Inactivo)

                listaClase.Add(obj)
            End While

            Return listaClase

        Catch ex As Exception
            Dim exception As New Utilidad.Excepcion.Excepcion(Me.ToString() + ".ObtenerItems")
            exception.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: .ObtenerItems" + ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Although _cate is passed ByRef, it is not modified, and no id for the new row is read back.
    ''' </summary>
    Public Function GuardarCategoria(ByRef _cate As Categoria) As Boolean
        Dim db As New AccesoDatos

        Try
            db.AgregarParametro("@VDESCRIPCION", _cate.Descripcion, ParameterDirection.Input)
            db.AgregarParametro("@IPADRE", _cate.IdPadre, ParameterDirection.Input)
            ' The active flag is a Boolean comparison, so only the Activo status sends True.
            db.AgregarParametro("@BACTIVO", _cate.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo, ParameterDirection.Input)
            db.EjecutarProcedimiento("USP_INCCLASE")
            Return True
        Catch ex As Exception
            Dim exception As New Utilidad.Excepcion.Excepcion(Me.ToString() + "GuardarCategoria")
            exception.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: GuardarCategoria" + ex.Message)
        End Try
    End Function

    Public Function GuardarCategorias(ByVal _xmlCategoria As XElement) As Boolean
        Dim db As New AccesoDatos
        Try
            ' The whole XElement is sent as its string form in one parameter, and the procedure
            ' applies all the changes. Success returns True; any failure is logged and rethrown.
            db.AgregarParametro("@DATOS", _xmlCategoria.ToString(), ParameterDirection.Input)
            db.EjecutarProcedimiento("USP_ACT_CATEGORIAXML")
            Return True
        Catch ex As Exception
            Dim exception As New Utilidad.Excepcion.Excepcion(Me.ToString() + "GuardarCategorias")
            exception.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: GuardarCategorias" + ex.Message)
        End Try
    End Function

End Class
