' Fetches the list of groups through a new AdGrupo adapter on each call, rethrowing any error it
' raises.
Imports EntidadNegocio.FMS
Imports Dato.FMS
Public Class CtrlGrupo

#Region "Atributos"
    Private _adGrupo As AdGrupo
#End Region

#Region "Metodos-Públicos"
    Public Function ObtenerItems() As List(Of Grupo)
        Try
            _adGrupo = New AdGrupo
            Return _adGrupo.ObtenerItems
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region

End Class
