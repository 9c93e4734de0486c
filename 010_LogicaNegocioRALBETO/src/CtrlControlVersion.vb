' Sends the installed-version query to one data-access object created with each controller
' instance.
Imports Dato.RALBETO
Imports EntidadNegocio.General
Public Class CtrlControlVersion
    Dim ad As New AdControlVersion
    Public Function ConsultarVersionInstalada() As List(Of Aplicacion)
        Try
            Return ad.ConsultarVersionInstalada
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
