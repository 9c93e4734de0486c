' Reads and writes inventory adjustment data through stored procedures and turns each result row
' into a business entity. Each method builds its own AccesoDatos, adds named parameters and runs
' one procedure; the query methods then walk the returned IDataReader row by row into a list or a
' single object. The two write methods, Incluir and Aceptar, send the adjustment as XML text along
' with the current user code from Configuracion and the numeric origin of the adjustment. Both
' header queries pass the Interno origin, while detail lines are fetched by adjustment id. Every
' method catches any exception, logs it through Excepcion under the class and method name, and
' rethrows it as an ApplicationException carrying only the original message text.
Imports System.Data.SqlClient
Imports EntidadNegocio.MMS
Imports Dato.Conexion
Imports Dato.General
Imports EntidadNegocio.General
Imports Utilidad.Excepcion
Imports EntidadNegocio.CMS

''' <summary>
''' Holds no fields, so methods share no state and can be called in any order; the only shared input
''' is the user code read from Configuracion by the write methods.
''' </summary>
Public Class AdAjusteInventario

    ''' <summary>
    ''' Saves a new adjustment with a single procedure call, and the whole adjustment travels as the
    ''' XElement's string form. The result is True whenever the call does not throw, so it never
    ''' reports False; failure reaches the caller only as an ApplicationException.
    ''' </summary>
    Public Function Incluir(ByVal _inventario As XElement, ByVal _origen As EntidadNegocio.General.EnumTipos.OrigenAjuste) As Boolean
        Dim manejador As New AccesoDatos
        Try

            ' The user code is read at call time; if Configuracion.Usuario is Nothing, the
            ' resulting error is caught and rethrown like any other failure.
            manejador.AgregarParametro("@IUSUARIO", Configuracion.Usuario.Codigo, ParameterDirection.Input, 0)
            ' GetHashCode on an enum backed by Integer returns its underlying value, so @ORIGEN
            ' carries the origin's numeric code; a member with value 1 is sent as 1.
            manejador.AgregarParametro("@ORIGEN", _origen.GetHashCode, ParameterDirection.Input, 0)
            manejador.AgregarParametro("@AJUSTEINV_XML", _inventario.ToString, ParameterDirection.Input, 0)
            ' Any reader returned by the procedure is discarded here.
            manejador.EjecutarProcedimiento("USP_INCAJUSTEINVENTARIO")
            Return True
        Catch ex As Exception
            Dim excepcion As New Excepcion(Me.ToString + ".Incluir")
            excepcion.RegistrarExcepcion(ex)
            ' The new exception is built from text only, so the original exception is not attached
            ' as its inner exception; its details survive only in what RegistrarExcepcion records.
            Throw New ApplicationException("ERROR EN: Incluir" & ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Returns adjustment reasons taken from the generic attribute store through AdAtributo, not
    ''' from the procedure that ObtenerMotivoAjuste queries.
    ''' </summary>
    Public Function ObtenerMotivos() As List(Of Atributo)
        Try
            Dim motivos As New List(Of Atributo)
            Dim adminAtributo As New AdAtributo
            motivos = adminAtributo.ObtenerAtributos(EnumAtributos.MotivoAjuste, String.Empty, String.Empty)
            'Se quita el padre 
            motivos.RemoveAll(Function(x) x.IdPadre = 0)

            ' Only children remain. For example, a root with IdPadre 0 plus three reasons under it
            ' returns a list of three.
            Return motivos

        Catch ex As Exception
            Dim excepcion As New Excepcion(Me.ToString + ".ObtenerMotivos")
            excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerMotivos" & ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Sends DBNull for all four filters, so no restriction is placed on id, description,
    ''' editability or active flag, and every row the procedure returns becomes a MotivoAjuste.
    ''' </summary>
    Public Function ObtenerMotivoAjuste() As List(Of MotivoAjuste)

        Dim lector As IDataReader = Nothing
        Dim manejador As New AccesoDatos
        Try
            manejador.AgregarParametro("@IMOTIVO", DBNull.Value, ParameterDirection.Input, 0)
            manejador.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input, 0)
            manejador.AgregarParametro("@BEDITABLE", DBNull.Value, ParameterDirection.Input, 0)
            manejador.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input, 0)
            lector = manejador.EjecutarProcedimiento("USP_CONMOTIVOAJUSTE")
            Dim lista As New List(Of EntidadNegocio.MMS.MotivoAjuste)
            Dim adminmotivo As New AdMotivoAjuste
            Dim item As MotivoAjuste
            ' Ordinals are looked up by column name on each row, so column order in the result
            ' does not matter, but each named column must be present or the lookup throws into the
            ' catch.
            While (lector.Read())
                item = New MotivoAjuste
                item.Id = lector.GetInt32(lector.GetOrdinal("IMOTIVO"))
                item.Descripcion = lector.GetString(lector.GetOrdinal("VDESCRIPCION"))
                ' BEDITABLE comes back as Object and is converted to Boolean implicitly; a DBNull
                ' value cannot be converted and would end in the catch block.
                If lector.GetValue(lector.GetOrdinal("BEDITABLE")) Then
                    item.Editable = True
                Else
                    item.Editable = False
                End If
                ' A true BACTIVO maps to Activo and a false one to Inactivo; a bit value of 0
                ' therefore yields Inactivo.
                If lector.GetValue(lector.GetOrdinal("BACTIVO")) Then
                    item.Estatus = EnumEstatus.Registro.Activo
                Else
                    item.Estatus = EnumEstatus.Registro.Inactivo
                End If

                lista.Add(item)
            End While
            Return lista

        Catch ex As Exception
            Dim excepcion As New Excepcion(Me.ToString + ".ObtenerMotivoAjuste")
            excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerMotivoAjuste" & ex.Message)
        End Try

    End Function

    Public Function ObtenerItemsInventario(ByVal texto As String, ByVal _buscarpor As EntidadNegocio.General.EnumBuscarPor.Inventario) As List(Of EntidadNegocio.MMS.Inventario)


        Dim lector As IDataReader = Nothing
        Dim manejador As New AccesoDatos
        Try
            ' The product id filter is always DBNull here; ObtenerInventario is the variant that
            ' filters by id.
            manejador.AgregarParametro("@IPRODUCTO", DBNull.Value, ParameterDirection.Input, 0)
            If _buscarpor = EntidadNegocio.General.EnumBuscarPor.Inventario.Producto Then
                manejador.AgregarParametro("@DESCRIPCIONPROD", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, 0)
            Else
                manejador.AgregarParametro("@DESCRIPCIONPROD", DBNull.Value, ParameterDirection.Input, 0)
            End If
            If _buscarpor = EntidadNegocio.General.EnumBuscarPor.Inventario.Ubicacion Then
                manejador.AgregarParametro("@DESCRIPCIONUBIC", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, 0)
            Else
                manejador.AgregarParametro("@DESCRIPCIONUBIC", DBNull.Value, ParameterDirection.Input, 0)
            End If
            If _buscarpor = EntidadNegocio.General.EnumBuscarPor.Inventario.Lote Then
                manejador.AgregarParametro("@VLOTE", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, 0)
            Else
                manejador.AgregarParametro("@VLOTE", DBNull.Value, ParameterDirection.Input, 0)
            End If
            If _buscarpor = EntidadNegocio.General.EnumBuscarPor.Inventario.FechaExp Then
                ' The expiry text is passed exactly as typed, and no date parsing happens in this
                ' method.
                manejador.AgregarParametro("@DFECHAEXP", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, 0)
            Else
                manejador.AgregarParametro("@DFECHAEXP", DBNull.Value, ParameterDirection.Input, 0)
            End If
            lector = manejador.EjecutarProcedimiento("USP_CONAJUSTEINVENTARIO")
            Dim lista As New List(Of EntidadNegocio.MMS.Inventario)
            Dim item As EntidadNegocio.MMS.Inventario
            While (lector.Read())
                item = New EntidadNegocio.MMS.Inventario
                item.IdInventario = lector.GetInt32(lector.GetOrdinal("IINVENTARIO"))
                ' BTROQUELADO is assigned from GetValue as Object and relies on implicit
                ' conversion to the property's type.
                item.ProductoTroquelado = lector.GetValue(lector.GetOrdinal("BTROQUELADO"))
                item.Producto = New Producto
                item.ProductoId = lector.GetInt32(lector.GetOrdinal("IPRODUCTO"))
                item.ProductoDescripcion = lector.GetString(lector.GetOrdinal("PRODUCTO"))
                item.Ubicacion = New Ubicacion
                item.UbicacionId = lector.GetInt32(lector.GetOrdinal("IUBICACION"))
                item.UbicacionDescripcion = lector.GetString(lector.GetOrdinal("UBICACION"))
                ' The nested Lote must exist before Costo is written on it directly below; without
                ' it that assignment would throw a NullReferenceException.
                item.Lote = New Lote
                item.LoteId = lector.GetInt32(lector.GetOrdinal("ILOTE"))
                item.LoteCodigo = lector.GetString(lector.GetOrdinal("VLOTE"))
                item.PrecioLote = lector.GetDecimal(lector.GetOrdinal("NPRECIO"))
                item.Lote.Costo = lector.GetDecimal(lector.GetOrdinal("NCOSTO"))
                ' DFECHAEXP is read with GetString, so the procedure must return it as text for
                ' this read to succeed.
                item.LoteFechaExpiracion = lector.GetString(lector.GetOrdinal("DFECHAEXP"))
                item.Cantidad = lector.GetInt32(lector.GetOrdinal("ICANTIDAD"))
                ' The detailed product id is stored on the nested Producto; ObtenerInventario does
                ' not read this column at all.
                item.Producto.IdProductoDetallado = lector.GetInt32(lector.GetOrdinal("IPRODUCTODETALLADO"))

                lista.Add(item)
            End While
            Return lista

        Catch ex As Exception
            ' The log entry and the message use the name ObtenerItemsAjusteInventario rather than
            ' this method's name, so logs for this search appear under that text.
            Dim excepcion As New Excepcion(Me.ToString + ".ObtenerItemsAjusteInventario")
            excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemsAjusteInventario" & ex.Message)
        End Try

    End Function

    Public Function ObtenerItemsAjusteInvCab() As List(Of AjusteInventarioCab)

        Dim lector As IDataReader = Nothing
        Dim manejador As New AccesoDatos
        Dim origen As EnumTipos.OrigenAjuste = EnumTipos.OrigenAjuste.Interno
        Try
            manejador.AgregarParametro("@IAJUSTE", DBNull.Value, ParameterDirection.Input, 0)
            manejador.AgregarParametro("@ORIGEN", origen.GetHashCode, ParameterDirection.Input, 0)
            lector = manejador.EjecutarProcedimiento("USP_CONAJUSTEINVENTARIOCAB")
            Dim lista As New List(Of AjusteInventarioCab)
            Dim item As AjusteInventarioCab
            While (lector.Read())
                item = New AjusteInventarioCab
                item.Id = lector.GetInt32(lector.GetOrdinal("IAJUSTE"))
                item.Fecha = lector.GetDateTime(lector.GetOrdinal("DFECHA"))
                lista.Add(item)
            End While
            Return lista

        Catch ex As Exception
            Dim excepcion As New Excepcion(Me.ToString + ".ObtenerItemsAjusteInvCab")
            excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemsAjusteInvCab" & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Looks up one product's inventory through the same procedure the list searches use, but keeps
    ''' only the first row it reads and ignores any further rows. When no row comes back, it returns
    ''' a new Inventario with unset fields rather than Nothing, so a null check cannot detect that
    ''' nothing was found.
    ''' </summary>
    Public Function ObtenerInventario(ByVal idProducto As Integer) As Inventario
        Dim manejador As New AccesoDatos
        Dim lector As IDataReader = Nothing
        Try
            manejador.AgregarParametro("@IPRODUCTO", idProducto, ParameterDirection.Input, 0)
            manejador.AgregarParametro("@DESCRIPCIONPROD", DBNull.Value, ParameterDirection.Input, 0)
            manejador.AgregarParametro("@DESCRIPCIONUBIC", DBNull.Value, ParameterDirection.Input, 0)
            manejador.AgregarParametro("@VLOTE", DBNull.Value, ParameterDirection.Input, 0)
            manejador.AgregarParametro("@DFECHAEXP", DBNull.Value, ParameterDirection.Input, 0)
            lector = manejador.EjecutarProcedimiento("USP_CONAJUSTEINVENTARIO")
            Dim item As New Inventario
            If lector.Read() Then
                item.IdInventario = lector.GetInt32(lector.GetOrdinal("IINVENTARIO"))
                item.ProductoTroquelado = lector.GetValue(lector.GetOrdinal("BTROQUELADO"))
                ' Unlike the list methods, no Ubicacion object is created here; only the flattened
                ' location id and description are set.
                item.Producto = New Producto
                item.ProductoId = lector.GetInt32(lector.GetOrdinal("IPRODUCTO"))
                item.ProductoDescripcion = lector.GetString(lector.GetOrdinal("PRODUCTO"))
                item.UbicacionId = lector.GetInt32(lector.GetOrdinal("IUBICACION"))
                item.UbicacionDescripcion = lector.GetString(lector.GetOrdinal("UBICACION"))
                item.Lote = New Lote
                item.LoteId = lector.GetInt32(lector.GetOrdinal("ILOTE"))
                item.LoteCodigo = lector.GetString(lector.GetOrdinal("VLOTE"))
                item.PrecioLote = lector.GetDecimal(lector.GetOrdinal("NPRECIO"))
                item.Lote.Costo = lector.GetDecimal(lector.GetOrdinal("NCOSTO"))
                item.LoteFechaExpiracion = lector.GetString(lector.GetOrdinal("DFECHAEXP"))
                item.Cantidad = lector.GetInt32(lector.GetOrdinal("ICANTIDAD"))

            End If
            Return item
        Catch ex As Exception
            Dim excepcion As New Excepcion(Me.ToString + ".ObtenerInventario")
            excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerInventario" & ex.Message)
        End Try

    End Function
    Public Function Aceptar(ByVal _xmlAjusteInventario As XElement, ByVal _origen As EntidadNegocio.General.EnumTipos.OrigenAjuste) As Boolean
        Dim manejador As New AccesoDatos
        Try
            manejador.AgregarParametro("@IUSUARIO", Configuracion.Usuario.Codigo, ParameterDirection.Input, 0)
            manejador.AgregarParametro("@ORIGEN", _origen.GetHashCode, ParameterDirection.Input, 0)
            manejador.AgregarParametro("@DATOS", _xmlAjusteInventario.ToString, ParameterDirection.Input, 0)
            manejador.EjecutarProcedimiento("USP_ACT_AJUSTEINVENTARIOXML")
            Return True
        Catch ex As Exception
            Dim excepcion As New Excepcion(Me.ToString + ".Aceptar")
            excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: Aceptar" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists the lots of one product. Each Lote gets its own Producto holding only the id read back
    ''' from the row.
    ''' </summary>
    Public Function ObtenerLotes(ByVal idProducto As Integer) As List(Of EntidadNegocio.MMS.Lote)

        Dim lector As IDataReader = Nothing
        Dim manejador As New AccesoDatos
        Try
            manejador.AgregarParametro("@IPRODUCTO", idProducto, ParameterDirection.Input, 0)
            lector = manejador.EjecutarProcedimiento("USP_CONPRODUCTOLOTES")
            Dim lista As New List(Of EntidadNegocio.MMS.Lote)
            Dim item As EntidadNegocio.MMS.Lote
            While (lector.Read())
                item = New EntidadNegocio.MMS.Lote
                item.Id = lector.GetInt32(lector.GetOrdinal("ILOTE"))
                item.Producto = New Producto
                item.Producto.Id = lector.GetInt32(lector.GetOrdinal("IPRODUCTO"))
                item.Codigo = lector.GetString(lector.GetOrdinal("VLOTE"))
                item.FechaExpira = lector.GetString(lector.GetOrdinal("DFECHAEXP"))
                item.Precio = lector.GetDecimal(lector.GetOrdinal("NPRECIO"))
                item.Costo = lector.GetDecimal(lector.GetOrdinal("NCOSTO"))
                ' LOTEFECHAEXP is a separate column from DFECHAEXP, and both are read as text.
                item.LoteFechaExp = lector.GetString(lector.GetOrdinal("LOTEFECHAEXP"))
                lista.Add(item)
            End While
            Return lista

        Catch ex As Exception
            Dim excepcion As New Excepcion(Me.ToString + ".ObtenerLotes")
            excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerLotes" & ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Uses the same row mapping as ObtenerItemsInventario but sends DBNull for all five filters,
    ''' giving the unfiltered result of the procedure. A change to this mapping should be matched
    ''' there and in ObtenerInventario.
    ''' </summary>
    Public Function ObtenerItemsInv() As List(Of EntidadNegocio.MMS.Inventario)

        Dim lector As IDataReader = Nothing
        Dim manejador As New AccesoDatos
        Try
            manejador.AgregarParametro("@IPRODUCTO", DBNull.Value, ParameterDirection.Input, 0)
            manejador.AgregarParametro("@DESCRIPCIONPROD", DBNull.Value, ParameterDirection.Input, 0)
            manejador.AgregarParametro("@DESCRIPCIONUBIC", DBNull.Value, ParameterDirection.Input, 0)
            manejador.AgregarParametro("@VLOTE", DBNull.Value, ParameterDirection.Input, 0)
            manejador.AgregarParametro("@DFECHAEXP", DBNull.Value, ParameterDirection.Input, 0)
            lector = manejador.EjecutarProcedimiento("USP_CONAJUSTEINVENTARIO")
            Dim lista As New List(Of EntidadNegocio.MMS.Inventario)
            Dim item As EntidadNegocio.MMS.Inventario
            While (lector.Read())
                item = New EntidadNegocio.MMS.Inventario
                item.IdInventario = lector.GetInt32(lector.GetOrdinal("IINVENTARIO"))
                item.ProductoTroquelado = lector.GetValue(lector.GetOrdinal("BTROQUELADO"))
                item.Producto = New Producto
                item.ProductoId = lector.GetInt32(lector.GetOrdinal("IPRODUCTO"))
                item.ProductoDescripcion = lector.GetString(lector.GetOrdinal("PRODUCTO"))
                item.Ubicacion = New Ubicacion
                item.UbicacionId = lector.GetInt32(lector.GetOrdinal("IUBICACION"))
                item.UbicacionDescripcion = lector.GetString(lector.GetOrdinal("UBICACION"))
                item.Lote = New Lote
                item.LoteId = lector.GetInt32(lector.GetOrdinal("ILOTE"))
                item.LoteCodigo = lector.GetString(lector.GetOrdinal("VLOTE"))
                item.PrecioLote = lector.GetDecimal(lector.GetOrdinal("NPRECIO"))
                item.Lote.Costo = lector.GetDecimal(lector.GetOrdinal("NCOSTO"))
                item.LoteFechaExpiracion = lector.GetString(lector.GetOrdinal("DFECHAEXP"))
                item.Cantidad = lector.GetInt32(lector.GetOrdinal("ICANTIDAD"))
                item.Producto.IdProductoDetallado = lector.GetInt32(lector.GetOrdinal("IPRODUCTODETALLADO"))
                lista.Add(item)
            End While
            Return lista

        Catch ex As Exception
            Dim excepcion As New Excepcion(Me.ToString + ".ObtenerItemsInv")
            excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemsInv" & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Searches adjustment headers for the Interno origin. The list is created before the guard, so
    ''' a skipped query still returns an empty list rather than Nothing.
    ''' </summary>
    Public Function ObtenerItemsAjusteCab(ByVal texto As String, ByVal _buscarpor As EntidadNegocio.General.EnumBuscarPor.AjusteInventarioCab) As List(Of EntidadNegocio.MMS.AjusteInventarioCab)
        Dim lector As IDataReader = Nothing
        Dim manejador As New AccesoDatos
        Dim lista As New List(Of EntidadNegocio.MMS.AjusteInventarioCab)
        Dim origen As EnumTipos.OrigenAjuste = EnumTipos.OrigenAjuste.Interno

        Dim iajuste As Integer
        Try
            ' An empty text or another search mode lists every header; a text that is no number
            ' matches no adjustment id, so no query runs.
            If texto = String.Empty OrElse _buscarpor <> EntidadNegocio.General.EnumBuscarPor.AjusteInventarioCab.IdAjuste OrElse Integer.TryParse(texto, iajuste) Then
                If _buscarpor = EntidadNegocio.General.EnumBuscarPor.AjusteInventarioCab.IdAjuste Then
                    ' The original text is sent rather than the parsed iajuste, so the value
                    ' reaches the procedure as a string; iajuste serves only for the TryParse
                    ' check. For example, "42" passes the check and "42" is sent.
                    manejador.AgregarParametro("@IAJUSTE", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, 0)
                Else
                    ' Any text with any other search mode sends @IAJUSTE as DBNull, so the
                    ' call matches the one in ObtenerItemsAjusteInvCab.
                    manejador.AgregarParametro("@IAJUSTE", DBNull.Value, ParameterDirection.Input, 0)
                End If
                ' As in ObtenerItemsAjusteInvCab, only headers of the Interno origin are
                ' requested.
                manejador.AgregarParametro("@ORIGEN", origen.GetHashCode, ParameterDirection.Input, 0)
                lector = manejador.EjecutarProcedimiento("USP_CONAJUSTEINVENTARIOCAB")
                Dim item As AjusteInventarioCab
                While (lector.Read())
                    item = New AjusteInventarioCab
                    item.Id = lector.GetInt32(lector.GetOrdinal("IAJUSTE"))
                    item.Fecha = lector.GetDateTime(lector.GetOrdinal("DFECHA"))
                    lista.Add(item)
                End While
            End If
            Return lista

        Catch ex As Exception
            Dim excepcion As New Excepcion(Me.ToString + ".ObtenerItemsAjusteCab")
            excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemsAjusteCab" & ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Loads the detail lines of one adjustment, one AjusteInventarioDet per returned row, each
    ''' carrying product, lot, location, quantities, reason and observation.
    ''' </summary>
    Public Function ObtenerAjusteInvDet(ByVal idAjuste As Integer) As List(Of AjusteInventarioDet)
        Dim lector As IDataReader = Nothing
        Dim manejador As New AccesoDatos

        Try
            manejador.AgregarParametro("@IAJUSTE", idAjuste, ParameterDirection.Input, 0)
            lector = manejador.EjecutarProcedimiento("USP_CONAJUSTEINVENTARIODET")
            Dim lista As New List(Of AjusteInventarioDet)
            Dim item As AjusteInventarioDet
            While (lector.Read())
                item = New AjusteInventarioDet
                item.IdAjuste = lector.GetInt32(lector.GetOrdinal("IAJUSTE"))
                With New AjusteInventarioCab
                    .Fecha = lector.GetDateTime(lector.GetOrdinal("DFECHA"))
                End With
                item.Producto = New Producto
                item.ProductoId = lector.GetInt32(lector.GetOrdinal("IPRODUCTO"))
                item.ProductoDescripcion = lector.GetString(lector.GetOrdinal("PRODUCTO"))
                item.Lote = New Lote
                item.LoteId = lector.GetInt32(lector.GetOrdinal("ILOTE"))
                item.LoteCodigo = lector.GetString(lector.GetOrdinal("VLOTE"))
                item.PrecioLote = lector.GetDecimal(lector.GetOrdinal("NPRECIO"))
                item.LoteFechaExpiracion = lector.GetString(lector.GetOrdinal("DFECHAEXP"))
                ' BTROQUELADO is again assigned from an Object through implicit conversion, as in
                ' the inventory queries.
                item.ProductoTroquelado = lector.GetValue(lector.GetOrdinal("BTROQUELADO"))
                item.Ubicacion = New Ubicacion
                item.UbicacionId = lector.GetInt32(lector.GetOrdinal("IUBICACION"))
                item.UbicacionDescripcion = lector.GetString(lector.GetOrdinal("UBICACION"))
                ' AJUSTE goes to AjusteCantidad and ICANTIDADANT to Cantidad, so Cantidad here
                ' holds the quantity before the adjustment, whereas the inventory methods fill it
                ' from ICANTIDAD.
                item.AjusteCantidad = lector.GetInt32(lector.GetOrdinal("AJUSTE"))
                item.Cantidad = lector.GetInt32(lector.GetOrdinal("ICANTIDADANT"))
                ' The reason id is stored on the detail itself, while the new MotivoAjuste
                ' receives only the description, so its own Id is left unset.
                item.MotivoID = lector.GetInt32(lector.GetOrdinal("IMOTIVO"))
                item.MotivoAjuste = New MotivoAjuste
                item.MotivoAjuste.Descripcion = lector.GetString(lector.GetOrdinal("MOTIVO"))
                ' VOBSERVACION is read with GetString, so a DBNull observation cannot be read and
                ' would end in the catch block.
                item.Observacion = lector.GetString(lector.GetOrdinal("VOBSERVACION"))
                lista.Add(item)
            End While
            Return lista

        Catch ex As Exception
            Dim excepcion As New Excepcion(Me.ToString + ".ObtenerAjusteInvDet")
            excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerAjusteInvDet" & ex.Message)
        End Try
    End Function

End Class
