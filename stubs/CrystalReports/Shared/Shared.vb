' Stands in for the Crystal Reports runtime assembly CrystalDecisions.Shared (a report renderer that
' can't be had here). Only the members the program calls are provided; they hold what they are given.

Namespace [Shared]

    ''' <summary>
    ''' The server, database and login a report reads its data with.
    ''' </summary>
    Public Class ConnectionInfo
        Public Property ServerName As String
        Public Property DatabaseName As String
        Public Property UserID As String
        Public Property Password As String
        Public Property IntegratedSecurity As Boolean

        ''' <summary>
        ''' Points the connection at a server and database in one call.
        ''' </summary>
        Public Sub SetConnection(server As String, database As String, useIntegratedSecurity As Boolean)
            ServerName = server
            DatabaseName = database
            IntegratedSecurity = useIntegratedSecurity
        End Sub
    End Class

    ''' <summary>
    ''' The logon of one report table.
    ''' </summary>
    Public Class TableLogOnInfo
        Public Property ConnectionInfo As New ConnectionInfo
    End Class

    Public Enum ExportFormatType
        PortableDocFormat
    End Enum

    Public Enum ExportDestinationType
        DiskFile
    End Enum

    Public Enum PaperSize
        PaperLetter
        PaperLegal
    End Enum

    Public Enum PaperOrientation
        Portrait
        Landscape
    End Enum

    ''' <summary>
    ''' The file an export is written to.
    ''' </summary>
    Public Class DiskFileDestinationOptions
        Public Property DiskFileName As String
    End Class

    ''' <summary>
    ''' Where and in which format a report is exported.
    ''' </summary>
    Public Class ExportOptions
        Public Property ExportDestinationType As ExportDestinationType
        Public Property ExportFormatType As ExportFormatType
        Public Property DestinationOptions As Object
    End Class

    ''' <summary>
    ''' A report parameter as the typed reports expose it.
    ''' </summary>
    Public Interface IParameterField
        ReadOnly Property Name As String
    End Interface

    ''' <summary>
    ''' The request a cached report is built for.
    ''' </summary>
    Public Class RequestContext
    End Class

End Namespace
