' Stands in for the Crystal Reports runtime assembly CrystalDecisions.CrystalReports.Engine (a report
' renderer that can't be had here). Only the members the program calls are provided. A report keeps the
' path, parameters, logon and print options it is given; an export writes a plain text file listing
' them instead of a rendered document, and printing has no printer to go to. The .rpt file is not read.
Imports System.IO
Imports System.Text
Imports CrystalDecisions.Shared

Namespace CrystalReports.Engine

    ''' <summary>
    ''' One report: the .rpt path with the values to run it with.
    ''' </summary>
    Public Class ReportDocument
        Inherits System.ComponentModel.Component

        Private ReadOnly _conexion As New ConnectionInfo

        Public Sub New()
            Database = New Database(Me)
        End Sub

        Public Property FileName As String
        Public ReadOnly Property Database As Database
        Public ReadOnly Property PrintOptions As New PrintOptions
        Public ReadOnly Property ReportDefinition As New ReportDefinition
        Public ReadOnly Property DataDefinition As New DataDefinition

        ''' <summary>
        ''' The report's data connections; there is one, shared by every table.
        ''' </summary>
        Public ReadOnly Property DataSourceConnections As List(Of ConnectionInfo)
            Get
                Return New List(Of ConnectionInfo) From {_conexion}
            End Get
        End Property

        Public Sub Load(filename As String)
            Me.FileName = filename
        End Sub

        ''' <summary>
        ''' Sets a parameter; a second value under the same name replaces the first.
        ''' </summary>
        Public Sub SetParameterValue(name As String, val As Object)
            Dim campo = DataDefinition.ParameterFields.Find(Function(p) p.Name = name)
            If campo Is Nothing Then
                campo = New ParameterFieldDefinition(name)
                DataDefinition.ParameterFields.Add(campo)
            End If
            campo.Valor = val
        End Sub

        Public Sub SetDatabaseLogon(user As String, password As String, server As String, database As String)
            _conexion.UserID = user
            _conexion.Password = password
            _conexion.ServerName = server
            _conexion.DatabaseName = database
        End Sub

        Friend Sub AplicarConexion(info As ConnectionInfo)
            _conexion.ServerName = info.ServerName
            _conexion.DatabaseName = info.DatabaseName
            _conexion.UserID = info.UserID
            _conexion.Password = info.Password
            _conexion.IntegratedSecurity = info.IntegratedSecurity
        End Sub

        Public Sub Export(options As ExportOptions)
            If options.ExportDestinationType = ExportDestinationType.DiskFile Then
                ExportToDisk(options.ExportFormatType, CType(options.DestinationOptions, DiskFileDestinationOptions).DiskFileName)
            End If
        End Sub

        Public Sub ExportToDisk(formatType As ExportFormatType, fileName As String)
            File.WriteAllText(fileName, ToString())
        End Sub

        ''' <summary>
        ''' There is no printer behind this stand-in, so nothing is printed.
        ''' </summary>
        Public Sub PrintToPrinter(nCopies As Integer, collated As Boolean, startPageN As Integer, endPageN As Integer)
        End Sub

        ''' <summary>
        ''' The plain text an export writes and the viewer shows.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim texto As New StringBuilder
            texto.AppendLine("Reporte: " & FileName)
            If _conexion.IntegratedSecurity Then
                texto.AppendLine(String.Format("Servidor: {0}  Base de datos: {1}  Seguridad integrada", _conexion.ServerName, _conexion.DatabaseName))
            Else
                texto.AppendLine(String.Format("Servidor: {0}  Base de datos: {1}  Usuario: {2}", _conexion.ServerName, _conexion.DatabaseName, _conexion.UserID))
            End If
            texto.AppendLine(String.Format("Papel: {0} {1}", PrintOptions.PaperSize, PrintOptions.PaperOrientation))
            texto.AppendLine("Parametros:")
            For Each campo In DataDefinition.ParameterFields
                texto.AppendLine(String.Format("  {0} = {1}", campo.Name, If(campo.Valor Is Nothing, "(nulo)", campo.Valor.ToString)))
            Next
            Return texto.ToString
        End Function
    End Class

    ''' <summary>
    ''' A typed report class generated from an .rpt file.
    ''' </summary>
    Public Class ReportClass
        Inherits ReportDocument
        Public Overridable Property ResourceName As String
        Public Overridable Property NewGenerator As Boolean
        Public Overridable Property FullResourceName As String
    End Class

    Public Class PrintOptions
        Public Property PaperSize As PaperSize
        Public Property PaperOrientation As PaperOrientation
        Public Property PrinterName As String
    End Class

    Public Class Database
        Public ReadOnly Property Tables As Tables

        Friend Sub New(reporte As ReportDocument)
            Tables = New Tables(reporte)
        End Sub
    End Class

    ''' <summary>
    ''' The report's tables; the .rpt is not read, so the report has one table on its one connection.
    ''' </summary>
    Public Class Tables
        Implements IEnumerable(Of Table)

        Private ReadOnly _tablas As List(Of Table)

        Friend Sub New(reporte As ReportDocument)
            _tablas = New List(Of Table) From {New Table(reporte)}
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of Table) Implements IEnumerable(Of Table).GetEnumerator
            Return _tablas.GetEnumerator
        End Function

        Private Function GetEnumeratorNoGenerico() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _tablas.GetEnumerator
        End Function
    End Class

    Public Class Table
        Private ReadOnly _reporte As ReportDocument

        Friend Sub New(reporte As ReportDocument)
            _reporte = reporte
        End Sub

        Public ReadOnly Property LogOnInfo As TableLogOnInfo
            Get
                Return New TableLogOnInfo
            End Get
        End Property

        Public Sub ApplyLogOnInfo(logonInfo As TableLogOnInfo)
            _reporte.AplicarConexion(logonInfo.ConnectionInfo)
        End Sub
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections As New List(Of Section)
    End Class

    Public Class Section
    End Class

    Public Class DataDefinition
        Public ReadOnly Property ParameterFields As New List(Of ParameterFieldDefinition)
    End Class

    Public Class ParameterFieldDefinition
        Implements IParameterField

        Friend Valor As Object

        Friend Sub New(name As String)
            Me.Name = name
        End Sub

        Public ReadOnly Property Name As String Implements IParameterField.Name
    End Class

End Namespace
