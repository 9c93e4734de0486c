' Reads and saves warehouse records through stored procedures. Each method creates its own
' AccesoDatos, adds named parameters and then calls EjecutarProcedimiento. The three read methods
' all call USP_CONALMACEN and differ only in which filter parameter gets a value (none, an id, or
' a type). They map each row into an Almacen and fill some fields with fixed values instead of row
' data. Guardar picks the insert or the update procedure from the entity's Edicion state, and
' GuardarListaAlmacenes sends a whole batch as XML text. Every failure is logged with the class
' and method name, then rethrown as an ApplicationException that carries only the original message
' text.
Imports System.Data.SqlClient
Imports Dato.Conexion
Imports EntidadNegocio.General.EnumEstatus
Imports EntidadNegocio.MMS
Imports EntidadNegocio.General
Imports System.Xml.Linq

Public Class AdAlmacen

    ''' <summary>
    ''' Obtiene una lista de almacenes
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ObtenerItemsTipo(ByVal A As Int32) As List(Of Almacen)
        Dim dr As IDataReader = Nothing
        Dim db As New AccesoDatos

        Try
            ' All filters except the type go as DBNull, so only A can narrow the query. Parameters
            ' are added by name, so their order does not matter.
            db.AgregarParametro("@IALMACEN", DBNull.Value, ParameterDirection.Input)
            db.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
            db.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
            db.AgregarParametro("@IPRIORIDAD", DBNull.Value, ParameterDirection.Input)
            db.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)
            ' A value of 0 sends null instead of a type, which is the same request ObtenerItems
            ' makes. Any other value, for example 3, is sent as the type filter @TTIPOALMACEN = 3.
            If A = 0 Then
                db.AgregarParametro("@TTIPOALMACEN", DBNull.Value, ParameterDirection.Input)
            Else
                db.AgregarParametro("@TTIPOALMACEN", A, ParameterDirection.Input)
            End If

            dr = db.EjecutarProcedimiento("USP_CONALMACEN")
            Dim listaAlmacen As New List(Of Almacen)
            Dim obj As Almacen
            While dr.Read()
                obj = New Almacen()
                ' Columns are looked up by name through GetOrdinal, so column order in the result
                ' set is irrelevant. If one of these column names is missing from the result, the
                ' read throws.
                obj.Id = dr.GetInt32(dr.GetOrdinal("IALMACEN"))
                ' Codigo is always an empty string here; the reference value is never read back
                ' from the row.
                obj.Codigo = ("")
                obj.Descripcion = dr.GetString(dr.GetOrdinal("VDESCRIPCION"))
                ' Unlike ObtenerItem and ObtenerItems, this method leaves Prioridad and
                ' TipoAlmacen at the Almacen defaults.
                obj.TipoInventario = EnumTipos.TipoInventario.Almacen
                ' GetValue returns an Object that is converted to Boolean by late binding. For
                ' example, a BACTIVO of 1 gives Activo and 0 gives Inactivo. A DBNull in this
                ' column makes the conversion throw.
                obj.Estatus = IIf(dr.GetValue(dr.GetOrdinal("BACTIVO")), EntidadNegocio.General.EnumEstatus.Registro.Activo, EntidadNegocio.General.EnumEstatus.Registro.Inactivo)
                obj.Editable = dr.GetValue(dr.GetOrdinal("BEDITABLE"))
                obj.Ventas = dr.GetValue(dr.GetOrdinal("BVENTA"))
                obj.Consignacion = dr.GetValue(dr.GetOrdinal("BCONSIGNADO"))
                listaAlmacen.Add(obj)
            End While

            Return listaAlmacen

        Catch ex As Exception
            ' The failure is logged under the class name plus ".ObtenerItemsTipo" before being
            ' rethrown, so callers only receive the message text.
            Dim exception As New Utilidad.Excepcion.Excepcion(Me.ToString() + ".ObtenerItemsTipo")
            exception.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemsTipo" + ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Obtiene una lista de almacenes mediante @idAlmacen
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ObtenerItem(ByVal idalmacen As Int32) As Almacen
        Dim dr As IDataReader = Nothing
        Dim db As New AccesoDatos

        Try
            ' Only the id filter carries a value; every other filter is sent as null.
            db.AgregarParametro("@IALMACEN", idalmacen, ParameterDirection.Input)
            db.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
            db.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
            db.AgregarParametro("@IPRIORIDAD", DBNull.Value, ParameterDirection.Input)
            db.AgregarParametro("@TTIPOALMACEN", DBNull.Value, ParameterDirection.Input)
            db.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)

            dr = db.EjecutarProcedimiento("USP_CONALMACEN")
            ' The object is created before reading, so when no row matches, the caller gets a
            ' default Almacen rather than Nothing. Callers should check Id to tell whether a
            ' record was found.
            Dim obj As New Almacen()
            ' Only the first row is mapped; any further rows are ignored.
            If dr.Read() Then
                obj.Id = dr.GetInt32(dr.GetOrdinal("IALMACEN"))
                obj.Codigo = ("")
                obj.Descripcion = dr.GetString(dr.GetOrdinal("VDESCRIPCION"))
                ' Prioridad and TipoAlmacen are fixed to 0 and General whatever the stored values
                ' are. Saving this object back through Guardar would therefore write these fixed
                ' values.
                obj.Prioridad = 0
                obj.TipoAlmacen = EnumTipos.TipoAlmacen.General
                obj.TipoInventario = EnumTipos.TipoInventario.Almacen
                obj.Estatus = IIf(dr.GetValue(dr.GetOrdinal("BACTIVO")), EntidadNegocio.General.EnumEstatus.Registro.Activo, EntidadNegocio.General.EnumEstatus.Registro.Inactivo)
                obj.Editable = dr.GetValue(dr.GetOrdinal("BEDITABLE"))
                obj.Ventas = dr.GetValue(dr.GetOrdinal("BVENTA"))
                obj.Consignacion = dr.GetValue(dr.GetOrdinal("BCONSIGNADO"))

            End If

            Return obj

        Catch ex As Exception
            Dim exception As New Utilidad.Excepcion.Excepcion(Me.ToString() + ".ObtenerItem")
            exception.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItem" + ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Obtiene una lista de almacenes mediante @idAlmacen
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ObtenerItems() As List(Of Almacen)
        Dim dr As IDataReader = Nothing
        Dim db As New AccesoDatos

        Try
            ' With every filter null, this reads the same rows as ObtenerItemsTipo(0).
            db.AgregarParametro("@IALMACEN", DBNull.Value, ParameterDirection.Input)
            db.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
            db.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
            db.AgregarParametro("@IPRIORIDAD", DBNull.Value, ParameterDirection.Input)
            db.AgregarParametro("@TTIPOALMACEN", DBNull.Value, ParameterDirection.Input)
            db.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)

            dr = db.EjecutarProcedimiento("USP_CONALMACEN")
            Dim listaAlmacen As New List(Of Almacen)
            Dim obj As Almacen
            While dr.Read()
                obj = New Almacen()
                obj.Id = dr.GetInt32(dr.GetOrdinal("IALMACEN"))
                obj.Codigo = ("")
                obj.Descripcion = dr.GetString(dr.GetOrdinal("VDESCRIPCION"))
                obj.Prioridad = 0
                obj.TipoAlmacen = EnumTipos.TipoAlmacen.General
                obj.TipoInventario = EnumTipos.TipoInventario.Almacen
                obj.Estatus = IIf(dr.GetValue(dr.GetOrdinal("BACTIVO")), EntidadNegocio.General.EnumEstatus.Registro.Activo, EntidadNegocio.General.EnumEstatus.Registro.Inactivo)
                obj.Editable = dr.GetValue(dr.GetOrdinal("BEDITABLE"))
                obj.Ventas = dr.GetValue(dr.GetOrdinal("BVENTA"))
                obj.Consignacion = dr.GetValue(dr.GetOrdinal("BCONSIGNADO"))
                ' This is the only read method that resets Seleccionado. The value is used for
                ' list selection before a batch save.
                obj.Seleccionado = False
                listaAlmacen.Add(obj)
            End While

            Return listaAlmacen

        Catch ex As Exception
            Dim exception As New Utilidad.Excepcion.Excepcion(Me.ToString() + ".ObtenerItems")
            exception.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" + ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Guarda los cambios en el almacen
    ''' </summary>
    ''' <param name="_almacen"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Guardar(ByVal _almacen As Almacen) As Boolean
        Dim db As New AccesoDatos
        Try
            ' Only the Nuevo state inserts, and no @IALMACEN is sent because the id is not known
            ' yet. Every other Edicion value goes to the update branch.
            If _almacen.Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Nuevo Then
                db.AgregarParametro("@VREFERENCIA", _almacen.Codigo, ParameterDirection.Input)
                db.AgregarParametro("@VDESCRIPCION", _almacen.Descripcion, ParameterDirection.Input)
                db.AgregarParametro("@IPRIORIDAD", _almacen.Prioridad, ParameterDirection.Input)
                ' Enums are sent as their Int32 values. CBool on Estatus gives False only when the
                ' enum's numeric value is 0, and True for any other value.
                db.AgregarParametro("@TTIPOALMACEN", CInt(_almacen.TipoAlmacen), ParameterDirection.Input)
                db.AgregarParametro("@ITIPOINVENTARIO", CInt(_almacen.TipoInventario), ParameterDirection.Input)
                db.AgregarParametro("@BACTIVO", CBool(_almacen.Estatus), ParameterDirection.Input)
                db.EjecutarProcedimiento("USP_INCALMACEN")
            Else
                ' The update identifies the row by Id, so an Almacen that ObtenerItem returned
                ' with no match would update with Id 0.
                db.AgregarParametro("@IALMACEN", _almacen.Id, ParameterDirection.Input)
                db.AgregarParametro("@VREFERENCIA", _almacen.Codigo, ParameterDirection.Input)
                db.AgregarParametro("@VDESCRIPCION", _almacen.Descripcion, ParameterDirection.Input)
                db.AgregarParametro("@IPRIORIDAD", _almacen.Prioridad, ParameterDirection.Input)
                db.AgregarParametro("@TTIPOALMACEN", CInt(_almacen.TipoAlmacen), ParameterDirection.Input)
                db.AgregarParametro("@BACTIVO", CBool(_almacen.Estatus), ParameterDirection.Input)
                db.AgregarParametro("@ITIPOINVENTARIO", CInt(_almacen.TipoInventario), ParameterDirection.Input)
                db.EjecutarProcedimiento("USP_MODALMACEN")
            End If

        Catch ex As Exception
            Dim exception As New Utilidad.Excepcion.Excepcion(Me.ToString() + ".Guardar")
            exception.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: Guardar" + ex.Message)
        End Try

        ' True is only reached when no exception occurs. Failures always throw, so this method
        ' never returns False.
        Return True
    End Function


    ''' <summary>
    '''  GuardarListaAlmacenes
    '''  Crea, edita ó inactiva almacenes seleccionados
    ''' </summary>
    ''' <param name="XmlAlmacenes"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GuardarListaAlmacenes(ByVal XmlAlmacenes As XElement) As Boolean
        Dim db As New AccesoDatos

        Try

            ' The XElement is serialised with ToString and passed as one string parameter. The
            ' procedure decides per element whether to create, edit or deactivate.
            db.AgregarParametro("@ACTALMACEN_XML", XmlAlmacenes.ToString(), ParameterDirection.Input)
            db.EjecutarProcedimiento("USP_ACTALMACEN")

            Return True

        Catch ex As Exception

            Dim exception As New Utilidad.Excepcion.Excepcion(Me.ToString() + ".GuardarListaAlmacenes")
            exception.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: GuardarListaAlmacenes" + ex.Message)
        End Try

    End Function

End Class
