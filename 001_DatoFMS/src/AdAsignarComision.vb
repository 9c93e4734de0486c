' Loads and saves which users belong to which commission. ObtenerItems reads every assignment row
' and maps its BACTIVO bit to Activo or Inactivo, leaving Edicion at Ninguno. Guardar packs the
' whole list into one XML document and sends it as the single @DATOS parameter. Both methods log a
' failure, then rethrow it as an ApplicationException. Its message is the method name joined to
' the original text with no separator, and the original exception is not attached.
Imports System.Data
Imports System.Xml.Linq
Imports Dato.Conexion
Imports Utilidad.Excepcion

''' <summary>
''' Data access for the users each commission is assigned to (USP_CONCOMISIONUSUARIO and
''' USP_ACTCOMISIONUSUARIOXML).
''' </summary>
Public Class AdAsignarComision

    Public Function ObtenerItems() As List(Of EntidadNegocio.FMS.AsignarComision)

        Dim _idr As IDataReader = Nothing
        Dim _accesoDatos As New AccesoDatos
        Try
            ' Both filters go as DBNull, so the procedure is asked for all assignments, not those
            ' of one commission or one user.
            _accesoDatos.AgregarParametro("@ICOMISION", DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@IUSUARIO", DBNull.Value, ParameterDirection.Input)
            _idr = _accesoDatos.EjecutarProcedimiento("USP_CONCOMISIONUSUARIO")
            Dim _items As New List(Of EntidadNegocio.FMS.AsignarComision)
            While _idr.Read()
                Dim _asignacion As New EntidadNegocio.FMS.AsignarComision
                _asignacion.Id = _idr.GetInt32(_idr.GetOrdinal("ICOMISIONUSUARIO"))
                _asignacion.IdComision = _idr.GetInt32(_idr.GetOrdinal("ICOMISION"))
                _asignacion.IdUsuario = _idr.GetInt32(_idr.GetOrdinal("IUSUARIO"))
                If _idr.GetBoolean(_idr.GetOrdinal("BACTIVO")) Then
                    _asignacion.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo
                Else
                    _asignacion.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Inactivo
                End If
                _asignacion.Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Ninguno
                _items.Add(_asignacion)
            End While
            Return _items
        Catch ex As Exception
            Call New Excepcion(Me.ToString & ".ObtenerItems").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' The list is the whole set of assignments, as frmAsignarComision sends it from its tree: it
    ''' replaces the stored one in a single call, so a user left out is no longer assigned.
    ''' </summary>
    Public Function Guardar(ByVal _asignaciones As List(Of EntidadNegocio.FMS.AsignarComision)) As Boolean

        Dim _accesoDatos As New AccesoDatos
        Try
            ' Each assignment becomes one DETALLE element. BACTIVO is CBool(Estatus) written as
            ' true or false, so any nonzero status is stored as active. An empty list gives just
            ' <ASIGNACIONES />, which is still sent to the procedure.
            Dim _xml As New XElement("ASIGNACIONES", From a In _asignaciones
                                                     Select New XElement("DETALLE",
                                                                         New XElement("ICOMISION", a.IdComision),
                                                                         New XElement("IUSUARIO", a.IdUsuario),
                                                                         New XElement("BACTIVO", CBool(a.Estatus))))
            _accesoDatos.AgregarParametro("@DATOS", _xml.ToString, ParameterDirection.Input)
            ' The reader this call returns is not used. The method returns True on success and
            ' never returns False, because every failure leaves through the Catch.
            _accesoDatos.EjecutarProcedimiento("USP_ACTCOMISIONUSUARIOXML")
            Return True
        Catch ex As Exception
            Call New Excepcion(Me.ToString & ".Guardar").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: Guardar" & ex.Message)
        Finally
            _accesoDatos.Dispose()
        End Try

    End Function

End Class
