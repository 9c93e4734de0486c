' Supplies the group list without querying the database: ObtenerItems builds the same two active
' entries on each call.
Imports EntidadNegocio
Imports EntidadNegocio.FMS
Imports EntidadNegocio.General
Imports EntidadNegocio.RALBETO
Imports EntidadNegocio.MMS
Imports EntidadNegocio.SDS
Imports Utilidad.Excepcion
Imports Dato.Conexion

Public Class AdGrupo

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Builds a new list on each call, holding IdGrupo 1 CLIENTE and IdGrupo 2 EMPLEADO, both
    ''' Activo. A caller can change it without affecting later calls.
    ''' </summary>
    Public Function ObtenerItems() As List(Of EntidadNegocio.FMS.Grupo)
        Dim ac As New AccesoDatos
        Try
            Dim _listagrupo As New List(Of EntidadNegocio.FMS.Grupo)
            Dim _grupo As New EntidadNegocio.FMS.Grupo
            _grupo.IdGrupo = 1
            _grupo.Descripcion = "CLIENTE"
            _grupo.Status = EnumEstatus.Registro.Activo
            _listagrupo.Add(_grupo)
            _grupo = New EntidadNegocio.FMS.Grupo
            _grupo.IdGrupo = 2
            _grupo.Descripcion = "EMPLEADO"
            _grupo.Status = EnumEstatus.Registro.Activo
            _listagrupo.Add(_grupo)
            Return _listagrupo
        Catch ex As Exception
            Dim _excepcion As New Excepcion(Me.ToString & ".ObtenerItems")
            _excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" & ex.Message)
        End Try
    End Function

End Class
