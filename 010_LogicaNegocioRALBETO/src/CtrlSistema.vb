' Lets callers request a database backup by delegating to AdSistema.CrearBackUp and returning its
' result.
Imports EntidadNegocio.RALBETO
Imports EntidadNegocio.CMS
Imports Dato.RALBETO


Public Class CtrlSistema

    Private _adConfig As New AdSistema
    Private _adSistema As New AdSistema


#Region "Propiedades"

    Private _usuarioActual As New EntidadNegocio.RALBETO.Usuario
#End Region

#Region "Constructor"
    Public Sub New()
        ' Replaces the field's initial Usuario with whatever Configuracion.Usuario holds when the
        ' controller is created.
        _usuarioActual = Configuracion.Usuario
    End Sub
#End Region

    Public Function CrearBackUp() As Boolean
        Try
            Return _adSistema.CrearBackUp()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
