' Maps rows from USP_CONMOTIVOAJUSTE into MotivoAjuste entities, either one by id or as a list,
' and saves changes by passing XML to USP_ACT_MOTIVOAJUSTE. Both read methods map IMOTIVO,
' VDESCRIPCION, BEDITABLE and BACTIVO the same way, and they close their reader in Finally whether
' mapping succeeds or fails. Each method logs a failure through Excepcion and rethrows it as an
' ApplicationException carrying the original message.
Imports System.Data.SqlTypes
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Imports Dato.Conexion
Imports Utilidad.Excepcion

''' <summary>
'''Fecha de creacion: 09-07-2015
'''Fecha de modificacion:
'''</summary>
Public Class AdMotivoAjuste

    ''' <summary>
    ''' Sends the id with every other filter as DBNull and maps only the first row; if none is
    ''' returned, the caller gets a new MotivoAjuste with default values, not Nothing.
    ''' </summary>
    Public Function ObtenerItem(idMotivoAjuste As Int32) As MotivoAjuste
        Dim dr As IDataReader = Nothing
        Dim accesoDatos As New AccesoDatos
        Try
            accesoDatos.AgregarParametro("@IMOTIVO", idMotivoAjuste)
            accesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value)
            accesoDatos.AgregarParametro("@BEDITABLE", DBNull.Value)
            accesoDatos.AgregarParametro("@BACTIVO", DBNull.Value)

            dr = accesoDatos.EjecutarProcedimiento("USP_CONMOTIVOAJUSTE")
            Dim _entidad As New MotivoAjuste
            If dr.Read Then
                _entidad.Id = dr.GetInt32(dr.GetOrdinal("IMOTIVO"))
                _entidad.Descripcion = dr.GetString(dr.GetOrdinal("VDESCRIPCION"))
                ' The BEDITABLE value is tested as a Boolean and stored as an explicit True or
                ' False, so a DBNull there fails the test and lands in the Catch.
                If dr.GetValue(dr.GetOrdinal("BEDITABLE")) Then
                    _entidad.Editable = True
                Else
                    _entidad.Editable = False
                End If
                If dr.GetValue(dr.GetOrdinal("BACTIVO")) Then
                    _entidad.Estatus = EnumEstatus.Registro.Activo
                Else
                    _entidad.Estatus = EnumEstatus.Registro.Inactivo
                End If
            End If

            Return _entidad
        Catch ex As Exception
            Dim objExcepcion As New Excepcion(Me.ToString & ".ObtenerItem")
            objExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItem" & ex.Message)
        Finally
            ' This close runs on success and on error, after Return has already produced the
            ' entity.
            If dr IsNot Nothing Then dr.Close()
        End Try
    End Function

    Public Function ObtenerItems() As List(Of MotivoAjuste)
        Dim dr As IDataReader = Nothing
        Dim accesoDatos As New AccesoDatos
        Try

            accesoDatos.AgregarParametro("@IMOTIVO", DBNull.Value)
            accesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value)
            accesoDatos.AgregarParametro("@BEDITABLE", True)
            accesoDatos.AgregarParametro("@BACTIVO", True)

            dr = accesoDatos.EjecutarProcedimiento("USP_CONMOTIVOAJUSTE")

            Dim ListaItems As New List(Of EntidadNegocio.MMS.MotivoAjuste)
            While (dr.Read())
                Dim _item As New EntidadNegocio.MMS.MotivoAjuste
                _item.Id = dr.GetInt32(dr.GetOrdinal("IMOTIVO"))
                _item.Descripcion = dr.GetString(dr.GetOrdinal("VDESCRIPCION"))
                If dr.GetValue(dr.GetOrdinal("BEDITABLE")) Then
                    _item.Editable = True
                Else
                    _item.Editable = False
                End If
                If dr.GetValue(dr.GetOrdinal("BACTIVO")) Then
                    _item.Estatus = EnumEstatus.Registro.Activo
                Else
                    _item.Estatus = EnumEstatus.Registro.Inactivo
                End If
                ListaItems.Add(_item)
            End While
            Return ListaItems
        Catch ex As Exception
            Dim objExcepcion As New Excepcion(Me.ToString & ".ObtenerItems")
            objExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" & ex.Message)
        Finally
            If dr IsNot Nothing Then dr.Close()
        End Try
    End Function

    Public Function Guardar(XmlGuardarMotivoAjute As Xml.Linq.XElement) As Boolean
        Dim accesoDatos As New AccesoDatos
        Try
            accesoDatos.AgregarParametro("@DATOS", XmlGuardarMotivoAjute.ToString())
            ' No rows are read from this call, so the reader it returns is closed straight away.
            accesoDatos.EjecutarProcedimiento("USP_ACT_MOTIVOAJUSTE").Close()
            Return True
        Catch ex As Exception
            Dim objExcepcion As New Excepcion(Me.ToString & ".Guardar")
            objExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: Guardar" & ex.Message)
        End Try
    End Function

End Class
