Imports System.Configuration
Imports System.IO

''' <summary>
''' Records an exception, with the place it came from, in the program's log file: the file named by
''' the AppSettings LogDirectory and LogArchive, the same log the C# part writes. The newest entry is
''' written at the top, and a file above 10 MB is renamed with the date and time and a new one begun.
''' </summary>
Public Class Excepcion

#Region "Atributos"

    Private ReadOnly _origen As String
    Private ReadOnly _archivoLog As String

#End Region

#Region "Constructores"

    Public Sub New()
        Me.New(String.Empty)
    End Sub

    ''' <summary>
    ''' The origin is usually the class and method that failed (Me.ToString &amp; ".Metodo").
    ''' </summary>
    Public Sub New(ByVal origen As String)
        _origen = origen
        Dim directorio As String = ConfigurationManager.AppSettings("LogDirectory")
        Dim archivo As String = ConfigurationManager.AppSettings("LogArchive")
        ' Without LogDirectory or LogArchive in the program's settings, the log is kept beside the
        ' program, as Excepcion.log.
        If String.IsNullOrEmpty(directorio) Then directorio = AppDomain.CurrentDomain.BaseDirectory
        If String.IsNullOrEmpty(archivo) Then archivo = "Excepcion.log"
        _archivoLog = Path.Combine(directorio, archivo)
    End Sub

#End Region

#Region "Metodos"

    ''' <summary>
    ''' Writes the date, the origin and the whole exception (message and stack trace). Any failure
    ''' while writing is swallowed, so logging never hides the caller's own error.
    ''' </summary>
    Public Sub RegistrarExcepcion(ByVal ex As Exception)
        Try
            Directory.CreateDirectory(Path.GetDirectoryName(_archivoLog))
            Dim contenido As String = String.Empty
            If File.Exists(_archivoLog) Then
                If New FileInfo(_archivoLog).Length > 10485760 Then
                    File.Move(_archivoLog, _archivoLog & "_" & Now.ToString("ddMMyyyyHHmmss"))
                Else
                    contenido = File.ReadAllText(_archivoLog)
                End If
            End If

            Using escritor As New StreamWriter(_archivoLog, False)
                escritor.WriteLine("Fecha     = " & Now)
                escritor.WriteLine("Origen    = " & _origen)
                escritor.WriteLine("ERROR     = " & ex.ToString)
                escritor.WriteLine(New String("="c, 123))
                escritor.Write(contenido)
            End Using
        Catch
        End Try
    End Sub

#End Region

End Class
