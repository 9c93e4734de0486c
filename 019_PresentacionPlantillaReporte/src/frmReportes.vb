Imports CrystalDecisions.CrystalReports.Engine
Imports EntidadNegocio.CMS

''' <summary>
''' Report viewer that every report screen opens: the screen sets PathSource and Parametros, and on
''' showing, the form loads the .rpt, logs it on to the program's database and displays it.
''' </summary>
Public Class frmReportes

#Region "Propiedades"
    Private _pathSource As String
    Private _displayGroupTree As Boolean
    Private _parametros As New List(Of Parametro)
    Private _reporte As ReportDocument

    ''' <summary>
    ''' Full path of the .rpt file to show.
    ''' </summary>
    Public Property PathSource() As String
        Get
            Return _pathSource
        End Get
        Set(ByVal value As String)
            _pathSource = value
        End Set
    End Property

    Public Property DisplayGroupTree() As Boolean
        Get
            Return _displayGroupTree
        End Get
        Set(ByVal value As Boolean)
            _displayGroupTree = value
        End Set
    End Property

    ''' <summary>
    ''' Parameters handed to the report, by name, when it is shown.
    ''' </summary>
    Public Property Parametros() As List(Of Parametro)
        Get
            Return _parametros
        End Get
        Set(ByVal value As List(Of Parametro))
            _parametros = value
        End Set
    End Property
#End Region

#Region "Metodos"
    ''' <summary>
    ''' A parameter with no value, so the report takes every record.
    ''' </summary>
    Public Function AddParametrosNull(ByVal nombre As String) As Parametro
        Return New Parametro With {.NomParametro = nombre, .Valor = Nothing}
    End Function

    ''' <summary>
    ''' The picker's date without its time.
    ''' </summary>
    Public Function AddParametrosDate(ByVal nombre As String, ByVal fecha As DateTimePicker) As Parametro
        Return New Parametro With {.NomParametro = nombre, .Valor = fecha.Value.Date}
    End Function

    ''' <summary>
    ''' The date with its time.
    ''' </summary>
    Public Function AddParametrosHour(ByVal nombre As String, ByVal fecha As Date) As Parametro
        Return New Parametro With {.NomParametro = nombre, .Valor = fecha}
    End Function

    Public Function AddParametrosInt(ByVal nombre As String, ByVal valor As Integer) As Parametro
        Return New Parametro With {.NomParametro = nombre, .Valor = valor}
    End Function

    Public Function AddParametrosString(ByVal nombre As String, ByVal valor As String) As Parametro
        Return New Parametro With {.NomParametro = nombre, .Valor = valor}
    End Function
#End Region

#Region "Eventos"
    Private Sub frmReportes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            _reporte = New ReportDocument
            _reporte.Load(_pathSource)
            _reporte.SetDatabaseLogon(Configuracion.UsuarioBD, Configuracion.ClaveUsuarioBD, Configuracion.NombreServidor, Configuracion.NombreBaseDato)
            For Each parametro As Parametro In _parametros
                _reporte.SetParameterValue(parametro.NomParametro, parametro.Valor)
            Next
            crvReporte.DisplayGroupTree = _displayGroupTree
            crvReporte.ReportSource = _reporte
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frmReportes_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        If _reporte IsNot Nothing Then _reporte.Dispose()
    End Sub
#End Region

End Class
