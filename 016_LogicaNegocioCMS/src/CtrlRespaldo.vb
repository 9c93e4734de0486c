' Reads and runs database backups through AdRespaldo, creating a fresh data object for each call.
' EjecutarRespaldo checks that seven descriptive fields are non-blank before asking the data layer
' to run the backup.
Imports Dato.CMS
Imports EntidadNegocio.CMS
Imports System.Windows.Forms


Public Class CtrlRespaldo

#Region "Métodos"

    Public Function ObtenerItem() As Respaldo
        Try
            Dim _adRespaldo As New AdRespaldo
            Return _adRespaldo.ObtenerItem
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Never returns False to its caller: any blank field makes it throw, so a True result means
    ''' all seven fields passed.
    ''' </summary>
    Public Function ValidarDatos(ByVal _respaldo As Respaldo) As Boolean

        ValidarDatos = True

        If Trim(_respaldo.NombreUsuario) = "" Then
            ValidarDatos = False
        End If
        If Trim(_respaldo.NombreBD) = "" Then
            ValidarDatos = False
        End If
        If Trim(_respaldo.DireccionRespaldo) = "" Then
            ValidarDatos = False
        End If
        If Trim(_respaldo.FechaRespaldo) = "" Then
            ValidarDatos = False
        End If
        If Trim(_respaldo.NombreServidor) = "" Then
            ValidarDatos = False
        End If
        If Trim(_respaldo.NombreEstacion) = "" Then
            ValidarDatos = False
        End If
        If Trim(_respaldo.NombreRespaldo) = "" Then
            ValidarDatos = False
        End If


        If ValidarDatos = False Then
            Throw New Exception("Existen datos o registros con información incompleta")
        End If

        Return ValidarDatos

    End Function

    Public Function EjecutarRespaldo(ByVal _respaldo As Respaldo) As Boolean
        Dim _resp As Boolean
        EjecutarRespaldo = False
        Dim _adRespaldo As New AdRespaldo
        Try
            If ValidarDatos(_respaldo) = True Then
                _resp = _adRespaldo.EjecutarRespaldo(_respaldo)
            End If
            EjecutarRespaldo = _resp
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message, "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            _adRespaldo = Nothing
        End Try

    End Function
#End Region

End Class
