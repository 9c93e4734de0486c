' Reads and saves active-ingredient detail records through stored procedures. Every read overload
' funnels into the four-argument ObtenerItems, which turns the sentinel values -1 and empty string
' into SQL NULL and sends the status filter only when no other filter is given. Guardar picks the
' insert or the modify procedure from the entity's Edicion state.
Imports Dato.Conexion

Imports EntidadNegocio
Imports EntidadNegocio.MMS
Imports EntidadNegocio.General

Imports Utilidad.Excepcion

Public Class AdPrincipioActivoDetalle
    Public Function ObtenerItems(ByVal IPRINCIPIOACTIVODETALLE As Integer, _
                                 ByVal VDESCRIPCION As String, _
                                 ByVal IPRINCIPIOACTIVO As String, _
                                 ByVal Estatus As EntidadNegocio.General.EnumEstatus.Registro) As List(Of EntidadNegocio.MMS.PrincipioActivoDetalle)
        Dim dr As IDataReader = Nothing
        Dim datos As New AccesoDatos
        Try
            If IPRINCIPIOACTIVODETALLE > -1 Then
                datos.AgregarParametro("@IPRINCIPIOACTIVODETALLE", IPRINCIPIOACTIVODETALLE, ParameterDirection.Input)
            Else
                datos.AgregarParametro("@IPRINCIPIOACTIVODETALLE", DBNull.Value, ParameterDirection.Input)
            End If

            If VDESCRIPCION <> "" Then
                datos.AgregarParametro("@VDESCRIPCION", VDESCRIPCION, ParameterDirection.Input)
            Else
                datos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
            End If

            If IPRINCIPIOACTIVO <> "" Then
                datos.AgregarParametro("@IPRINCIPIOACTIVO", IPRINCIPIOACTIVO, ParameterDirection.Input)
            Else
                datos.AgregarParametro("@IPRINCIPIOACTIVO", DBNull.Value, ParameterDirection.Input)
            End If

            ' @BACTIVO carries Estatus only when all three other filters are absent;
            ' ObtenerItems() therefore sends NULL for everything except @BACTIVO, which gets
            ' Activo.
            If IPRINCIPIOACTIVODETALLE < 0 And VDESCRIPCION = "" And IPRINCIPIOACTIVO = "" Then
                datos.AgregarParametro("@BACTIVO", Estatus, ParameterDirection.Input)
            Else
                datos.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)
            End If

            dr = datos.EjecutarProcedimiento("USP_CONPRINCIPIOACTIVODETALLE ")

            Dim lista As New List(Of EntidadNegocio.MMS.PrincipioActivoDetalle)

            While dr.Read
                Dim item As New EntidadNegocio.MMS.PrincipioActivoDetalle
                item.IdPrincipio = dr.GetInt32(dr.GetOrdinal("IPRINCIPIOACTIVODETALLE"))
                item.Descripcion = dr.GetString(dr.GetOrdinal("VDESCRIPCION"))
                item.IdPrincipios = dr.GetString(dr.GetOrdinal("IPRINCIPIOACTIVO"))
                ' Status is set to Activo on every row whatever status was queried, since no
                ' status column is read.
                item.Status = EntidadNegocio.General.EnumEstatus.Registro.Activo
                lista.Add(item)
            End While
            ObtenerItems = lista
        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString & ".ObtenerItems")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" & ex.Message)
        Finally
            ' Closes the reader whether the loop finished or threw; dr stays Nothing when the
            ' procedure call itself failed, hence the check.
            If dr IsNot Nothing Then dr.Close()
        End Try
    End Function

    Public Function ObtenerItems() As List(Of EntidadNegocio.MMS.PrincipioActivoDetalle)
        Return ObtenerItems(-1, "", "", EntidadNegocio.General.EnumEstatus.Registro.Activo)
    End Function

    Public Function ObtenerItems(ByVal Estatus As EntidadNegocio.General.EnumEstatus.Registro) As List(Of EntidadNegocio.MMS.PrincipioActivoDetalle)
        Return ObtenerItems(-1, "", "", Estatus)
    End Function

    Public Function ObtenerItems(ByVal IPRINCIPIOACTIVO As String) As List(Of EntidadNegocio.MMS.PrincipioActivoDetalle)
        Return ObtenerItems(-1, "", IPRINCIPIOACTIVO, EntidadNegocio.General.EnumEstatus.Registro.Activo)
    End Function

    Public Function ObtenerItem(ByVal IdPrincipioActivoDetalle As Integer) As EntidadNegocio.MMS.PrincipioActivoDetalle
        ' FirstOrDefault gives Nothing when no record has that id.
        Return ObtenerItems(IdPrincipioActivoDetalle, "", "", EntidadNegocio.General.EnumEstatus.Registro.Activo).FirstOrDefault
    End Function

    ''' <summary>
    ''' New records send only the ingredient list; any other Edicion value also sends the detail id
    ''' and goes to the modify procedure. The returned readers are closed at once since no rows are
    ''' read. Returns True or throws, and _principio is not changed despite ByRef.
    ''' </summary>
    Public Function Guardar(ByRef _principio As EntidadNegocio.MMS.PrincipioActivoDetalle) As Boolean
        Dim datos As New AccesoDatos
        Try
            If _principio.Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Nuevo Then
                datos.AgregarParametro("@VLISTAPRINCIPIOSACTIVOS", _principio.IdPrincipios, ParameterDirection.Input)
                datos.EjecutarProcedimiento("USP_INCPRINCIPIOACTIVODETALLE").Close()
            Else
                datos.AgregarParametro("@IPRINCIPIOACTIVODETALLE", _principio.IdPrincipio, ParameterDirection.Input)
                datos.AgregarParametro("@VLISTAPRINCIPIOSACTIVOS", _principio.IdPrincipios, ParameterDirection.Input)
                datos.EjecutarProcedimiento("USP_MODPRINCIPIOACTIVODETALLE").Close()
            End If
            Guardar = True
        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString & ".Guardar")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: Guardar" & ex.Message)
        End Try
    End Function

End Class
