' Lists, fetches and saves Denominaciones entries through the USP_CONCALCULADORA,
' USP_INCCALCULADORA and USP_MODCALCULADORA procedures. ObtenerItems returns every row,
' ObtenerItem returns one by id, and Guardar inserts or updates depending on the entity's Edicion
' flag. Each call uses a fresh AccesoDatos, so nothing is shared between calls; errors are logged
' and rethrown as ApplicationException.
Imports Dato.Conexion
Imports EntidadNegocio.FMS
Imports EntidadNegocio.General
Imports Utilidad.Excepcion

Public Class AdDenominaciones

    ''' <summary>
    ''' Sends DBNull for every column parameter and maps each returned row; an empty result gives an
    ''' empty list. BACTIVO becomes Activo or Inactivo through IIf, and the result is converted back
    ''' to the enum on assignment.
    ''' </summary>
    Public Function ObtenerItems() As List(Of Denominaciones)
        Dim oIDataReader As IDataReader = Nothing
        Dim oAccesoDatos As New AccesoDatos
        Dim List As New List(Of Denominaciones)
        Try

            oAccesoDatos.AgregarParametro("@ICALCULADORA", DBNull.Value, ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@IORDEN", DBNull.Value, ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@NFACTOR", DBNull.Value, ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@VRUTAIMAGEN", DBNull.Value, ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)

            oIDataReader = oAccesoDatos.EjecutarProcedimiento("USP_CONCALCULADORA ")
            While oIDataReader.Read
                Dim oDenominaciones As New Denominaciones
                With oDenominaciones
                    .IdDenominacion = oIDataReader.GetInt32(oIDataReader.GetOrdinal("ICALCULADORA"))
                    .Orden = oIDataReader.GetInt32(oIDataReader.GetOrdinal("IORDEN"))
                    .Factor = oIDataReader.GetDecimal(oIDataReader.GetOrdinal("NFACTOR"))
                    .Descripcion = oIDataReader.GetString(oIDataReader.GetOrdinal("VREFERENCIA"))
                    .Status = IIf(oIDataReader.GetValue(oIDataReader.GetOrdinal("BACTIVO")), EnumEstatus.Registro.Activo, EnumEstatus.Registro.Inactivo)

                End With
                List.Add(oDenominaciones)
            End While
            Return List
        Catch ex As Exception
            ' Logs the exception under the method name, then rethrows it with the original message
            ' appended to the prefix.
            Dim oExcepcion As New Utilidad.Excepcion.Excepcion(Me.ToString + ".ObtenerItems")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" + ex.Message)
        End Try
    End Function

    Public Function ObtenerItem(ByRef _idDenominacion As Int32) As Denominaciones
        Dim oIDataReader As IDataReader = Nothing
        Dim oAccesoDatos As New AccesoDatos
        Dim oDenominaciones As New Denominaciones
        Try

            oAccesoDatos.AgregarParametro("@ICALCULADORA", _idDenominacion, ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@IORDEN", DBNull.Value, ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@NFACTOR", DBNull.Value, ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@VRUTAIMAGEN", DBNull.Value, ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)

            oIDataReader = oAccesoDatos.EjecutarProcedimiento("USP_CONCALCULADORA ")
            If oIDataReader.Read Then
                With oDenominaciones
                    .IdDenominacion = oIDataReader.GetInt32(oIDataReader.GetOrdinal("ICALCULADORA"))
                    .Orden = oIDataReader.GetInt32(oIDataReader.GetOrdinal("IORDEN"))
                    .Factor = oIDataReader.GetDecimal(oIDataReader.GetOrdinal("NFACTOR"))
                    .Descripcion = oIDataReader.GetString(oIDataReader.GetOrdinal("VREFERENCIA"))
                    .Status = IIf(oIDataReader.GetValue(oIDataReader.GetOrdinal("BACTIVO")), EnumEstatus.Registro.Activo, EnumEstatus.Registro.Inactivo)
                End With
            End If
            Return oDenominaciones
        Catch ex As Exception
            Dim oExcepcion As New Utilidad.Excepcion.Excepcion(Me.ToString + ".ObtenerItem")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItem" + ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Chooses insert or update from Edicion. Habilitado sends order, factor and description to
    ''' USP_INCCALCULADORA, without an id or active flag. Any other value also sends the id and
    ''' Status, to USP_MODCALCULADORA. The method returns True on completion and throws on failure,
    ''' so it never reports False.
    ''' </summary>
    Public Function Guardar(ByRef _denominacion As Denominaciones) As Boolean
        Dim oAccesoDatos As New AccesoDatos
        Try
            If _denominacion.Edicion = EnumEstatus.Edicion.Habilitado Then
                oAccesoDatos.AgregarParametro("@IORDEN", _denominacion.Orden, ParameterDirection.Input)
                oAccesoDatos.AgregarParametro("@NFACTOR", _denominacion.Factor, ParameterDirection.Input)
                oAccesoDatos.AgregarParametro("@VREFERENCIA", _denominacion.Descripcion, ParameterDirection.Input)
                ' @VRUTAIMAGEN is an empty string in both branches, so this method never passes an
                ' image path.
                oAccesoDatos.AgregarParametro("@VRUTAIMAGEN", "", ParameterDirection.Input)

                oAccesoDatos.EjecutarProcedimiento("USP_INCCALCULADORA")
            Else
                oAccesoDatos.AgregarParametro("@ICALCULADORA", _denominacion.IdDenominacion, ParameterDirection.Input)
                oAccesoDatos.AgregarParametro("@IORDEN", _denominacion.Orden, ParameterDirection.Input)
                oAccesoDatos.AgregarParametro("@NFACTOR", _denominacion.Factor, ParameterDirection.Input)
                oAccesoDatos.AgregarParametro("@VREFERENCIA", _denominacion.Descripcion, ParameterDirection.Input)
                oAccesoDatos.AgregarParametro("@VRUTAIMAGEN", "", ParameterDirection.Input)
                ' Status goes to @BACTIVO as the enum value itself, with no conversion to Boolean
                ' here.
                oAccesoDatos.AgregarParametro("@BACTIVO", _denominacion.Status, ParameterDirection.Input)

                oAccesoDatos.EjecutarProcedimiento("USP_MODCALCULADORA")
            End If
            Return True
        Catch ex As Exception
            Dim oExcepcion As New Utilidad.Excepcion.Excepcion(Me.ToString + ".Guardar")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: Guardar " + ex.Message)
        End Try
    End Function


End Class
