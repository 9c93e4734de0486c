''' <summary>
''' The application and database versions available for installation, and whether the update is
''' mandatory.
''' </summary>
Public Class Aplicacion

    Public Property VersionAppDisponible As String
    Public Property VersionBDDisponible As String
    Public Property Mandatoria As Boolean

End Class
