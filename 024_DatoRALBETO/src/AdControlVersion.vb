' Reads the application and database versions offered for installation, plus whether installing
' them is mandatory, and returns them as a one-element list.
Imports Dato.Conexion
Imports EntidadNegocio.General
Public Class AdControlVersion
    Sub New()
    End Sub
    ''' <summary>
    ''' La versión de la aplicación y base de datos disponible para la instalación
    ''' </summary>
    Public Function ConsultarVersionInstalada() As List(Of Aplicacion)
        ' One Aplicacion is reused for all rows, so with several rows the last one wins. With
        ' none, the list still holds one item with default values.
        Dim item As New Aplicacion
        Dim dr As IDataReader = Nothing
        Dim ad As New AccesoDatos
        Dim lista As List(Of Aplicacion) = Nothing
        Try
            dr = ad.EjecutarProcedimiento("USP_CON_VERSIONAPPINSTALADA")
            While dr.Read

                item.VersionAppDisponible = dr("VERSIONAPP").ToString
                item.VersionBDDisponible = dr("VERSIONBD").ToString
                ' Converted through its string form, so the column must hold text that CBool
                ' accepts.
                item.Mandatoria = CBool(dr("MANDATORIA").ToString)

            End While

            If lista Is Nothing Then lista = New List(Of Aplicacion)
            lista.Add(item)
            Return lista

        Catch Ex As Exception
            Dim miExc As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ConsultarVersionInstalada")
            miExc.RegistrarExcepcion(Ex)
            Throw New ApplicationException("ERROR EN: ConsultarVersionInstalada" & Ex.Message)
        Finally
            If dr IsNot Nothing Then dr.Close()
        End Try
    End Function
End Class
