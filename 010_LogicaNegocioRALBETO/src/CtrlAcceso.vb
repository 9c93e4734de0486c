Imports EntidadNegocio.RALBETO
Imports Dato.RALBETO

''' <summary>
''' Permissions of the logged user: loads the forms the user may reach into ObjetosControlados,
''' which the main windows check, and answers single permission questions.
''' </summary>
Public Class CtrlAcceso

    ''' <summary>
    ''' Adds every controlled object the user can reach to ObjetosControlados.
    ''' </summary>
    Public Function CargarPermisos(ByVal idUsuario As Integer) As Boolean
        Dim ad As New AdAcceso
        Try
            Return ad.ObtenerObjetosControlados(idUsuario)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' True when one of the user's roles grants the operation on the object (for a control, the
    ''' form name followed by the control name).
    ''' </summary>
    Public Function Permite(ByVal idUsuario As Integer, ByVal objeto As String, ByVal operacion As TipoAcceso) As Boolean
        Dim ad As New AdAcceso
        Try
            Return ad.Permite(idUsuario, objeto, operacion)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The accesses defined for a form; 0 gives those of every form.
    ''' </summary>
    Public Function ObtenerAccesosObj(ByVal idFormulario As Integer) As List(Of ObjetoControlado)
        Dim ad As New AdAcceso
        Try
            Return ad.ObtenerAccesos(idFormulario)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
