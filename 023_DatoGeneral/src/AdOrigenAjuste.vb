' Loads every adjustment-origin row returned by USP_CONORIGENAJUSTE into a list of OrigenAjuste
' and maps the BACTIVO flag to ACTIVO or INACTIVO. Errors are logged and rethrown as
' ApplicationException, and the reader is closed in every case.
Imports EntidadNegocio.General
Public Class AdOrigenAjuste

    Public Function ObtenerItems() As List(Of OrigenAjuste)

        Dim reader As IDataReader = Nothing
        Dim acceso As New Conexion.AccesoDatos

        Try

            ' @IORIGEN is sent as DBNull, so no origin id is supplied.
            acceso.AgregarParametro("@IORIGEN", DBNull.Value, ParameterDirection.Input, 0)

            reader = acceso.EjecutarProcedimiento("USP_CONORIGENAJUSTE")

            Dim lista As New List(Of OrigenAjuste)

            While reader.Read

                Dim obj As New OrigenAjuste()

                obj.Id = reader.GetInt32(reader.GetOrdinal("IORIGEN"))
                obj.Descripcion = reader.GetString(reader.GetOrdinal("VDESCRIPCION"))

                ' A NULL BACTIVO makes CBool throw, which sends the call to the Catch below.
                If CBool(reader.GetValue(reader.GetOrdinal("BACTIVO"))) = True Then
                    obj.Estatus = EnumEstatus.Registro.ACTIVO
                Else
                    obj.Estatus = EnumEstatus.Registro.INACTIVO
                End If

                lista.Add(obj)

            End While

            Return lista

        Catch ex As Exception
            Dim obj As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerItems")
            obj.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" & ex.Message)

        Finally
            If reader IsNot Nothing Then
                reader.Close()
            End If

        End Try

    End Function

End Class
