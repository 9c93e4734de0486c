' Lists payment receipts in a grid and turns the checked ones into PDF files, or previews the
' current one, using a Crystal Reports template. On load the form reads the report and PDF folder
' paths from the parameter table, fetches the receipts and binds them to the grid. These steps run
' in that order because both the export and the preview build their paths from the stored
' parameter values. Row checkboxes write into each receipt's Seleccionado flag, which the bulk
' export reads back after committing the grid edit.
Imports EntidadNegocio.MMS
Imports Presentacion.Plantilla.Reporte
Imports LogicaNegocio.RALBETO
Imports CrystalDecisions.CrystalReports.Engine

Public Class frmReciboPago
    ''' <summary>
    ''' Bound directly to the grid, so checkbox edits and MarcarLista change these same objects.
    ''' </summary>
    Private _listRecibosPagos As New List(Of ReciboPago)

    Private _ctrlRecibo As New LogicaNegocio.MMS.CtrlCompra
    Private _listaParametro As New List(Of EntidadNegocio.RALBETO.Parametro)
    Private _ctrlParametro As New LogicaNegocio.RALBETO.ctrlParametro

    Private _parametro As New Plantilla.Reporte.Parametro
    Private _parametroPdf As New Plantilla.Reporte.Parametro

    Private _icompra As Integer = 0
    Private _report As New ReportDocument
    Private _recibo As New ReciboPago

    Private Sub frmReciboPago_Load(sender As Object, e As EventArgs) Handles Me.Load
        ObtenerParametros()
        ObtenerRecibosPago()
        MostrarRecibosPago()


    End Sub

    Private Sub ObtenerParametros()
        Try
            ' Fetches every parameter. If either code below is absent, Find returns Nothing and
            ' reading Valor throws, so the error box shows and the path stays unset.
            _listaParametro = _ctrlParametro.ObtenerParametros("")
            _parametro.Valor = _listaParametro.Find(Function(x) x.Codigo = "RUTA_REPORTE").Valor
            _parametroPdf.Valor = _listaParametro.Find(Function(x) x.Codigo = "RUTA_DOCUMENTO_PDF").Valor
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Public Sub ObtenerRecibosPago()
        Try
            _listRecibosPagos = _ctrlRecibo.ObtenerRecibosPago()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub MostrarRecibosPago()
        Try
            ' Only designer-defined columns appear, and properties of ReciboPago get no column of
            ' their own.
            dgRecibos.AutoGenerateColumns = False
            ' Clearing first forces a rebind even when the same list instance is assigned again.
            dgRecibos.DataSource = Nothing
            dgRecibos.DataSource = _listRecibosPagos
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub btnPdf_Click(sender As Object, e As EventArgs) Handles btnPdf.Click
        Try
            ' Commits a pending checkbox edit so Seleccionado is current before the filter reads
            ' it.
            dgRecibos.EndEdit()
            Dim rpt As String = _parametro.Valor & "\RptReciboPago.rpt"
            Dim pdfFile As String = ""
            Dim parametros As New Dictionary(Of String, Object)
            Dim errores As New List(Of String)
            ' Only checked receipts numbered above 1104 are exported and the others are skipped.
            ' If none qualify, the loop does nothing and the success message still appears.
            For Each item In _listRecibosPagos.FindAll(Function(x) x.Seleccionado = True And x.NroRecibo > 1104)
                'guardamos en la parametros los datos spara el crystalreport
                parametros.Clear()
                parametros.Add("NRORECIBO", item.NroRecibo.ToString())

                If Not IO.Directory.Exists(_parametroPdf.Valor) Then
                    IO.Directory.CreateDirectory(_parametroPdf.Valor)
                End If
                ' For NroCasa "A12" and NroRecibo 1200 the target is A12-1200.pdf inside the PDF
                ' folder.
                pdfFile = _parametroPdf.Valor & "\" & item.NroCasa & "-" & item.NroRecibo.ToString & ".pdf"
                ' A failed export only records the path, so the loop continues with the remaining
                ' receipts and all failures are reported together afterwards.
                If Not ImprimirCrystalReportToPdf(rpt, pdfFile, parametros) Then
                    errores.Add(pdfFile)
                End If
            Next

            If errores.Count > 0 Then
                MessageBox.Show("No se pudieron generar: " & String.Join(", ", errores), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Archivos Generados Exitosamente", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Shared, so it needs no form state. It returns False instead of throwing on any failure, and
    ''' the Finally block disposes the report whether or not the export succeeded.
    ''' </summary>
    Public Shared Function ImprimirCrystalReportToPdf(_rpt As String, _pdf As String, Optional _Parametros As Dictionary(Of String, Object) = Nothing, Optional _TamañoLegal As Boolean = False,
                                                      Optional _OrientacionHorizontal As Boolean = False) As Boolean
        Dim Report As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing
        Try
            Report = New CrystalDecisions.CrystalReports.Engine.ReportDocument
            Report.Load(_rpt)
            'DATOS DEL SERVIDOR
            Report.DataSourceConnections(0).SetConnection(EntidadNegocio.CMS.Configuracion.NombreServidor, EntidadNegocio.CMS.Configuracion.NombreBaseDato, True)

            ' Each key gets an "@" prefix, so the key "NRORECIBO" sets the report parameter
            ' "@NRORECIBO".
            If Not _Parametros Is Nothing Then
                For Each item As KeyValuePair(Of String, Object) In _Parametros
                    Report.SetParameterValue("@" & item.Key, item.Value)
                Next
            End If

            ' Letter size in portrait is used when both optional flags are left False.
            Report.PrintOptions.PaperSize = IIf(_TamañoLegal, CrystalDecisions.Shared.PaperSize.PaperLegal, CrystalDecisions.Shared.PaperSize.PaperLetter)
            Report.PrintOptions.PaperOrientation = IIf(_OrientacionHorizontal, CrystalDecisions.Shared.PaperOrientation.Landscape, CrystalDecisions.Shared.PaperOrientation.Portrait)

            Dim DeOpciones As New CrystalDecisions.Shared.DiskFileDestinationOptions
            DeOpciones.DiskFileName = _pdf

            Dim expOpciones As New CrystalDecisions.Shared.ExportOptions

            expOpciones.ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
            expOpciones.ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
            expOpciones.DestinationOptions = DeOpciones
            Report.Export(expOpciones)
            Return True
        Catch ex As Exception
            Return False
        Finally
            If Report IsNot Nothing Then
                Report.Dispose()
            End If
        End Try
    End Function

    Private Sub MarcarTodosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MarcarTodosToolStripMenuItem.Click
        dgRecibos.EndEdit()
        MarcarLista(True)
    End Sub

    Private Sub DesmarcarTodosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DesmarcarTodosToolStripMenuItem.Click
        dgRecibos.EndEdit()
        MarcarLista(False)
    End Sub

    Private Sub ImprimirToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImprimirToolStripMenuItem.Click
        dgRecibos.EndEdit()

        'obtenemos recibopago seleccionado de la grilla
        If dgRecibos.CurrentRow Is Nothing Then Return
        ' Uses the row that has focus, not the checked rows, so the preview shows a single
        ' receipt.
        _recibo = CType(dgRecibos.CurrentRow.DataBoundItem, ReciboPago)

        If Not IsNothing(_listRecibosPagos) Then
            With New frmReporte
                .PathSource = _parametro.Valor & "\RptReciboPago.rpt"
                .DisplayGroupTree = False
                'agregamos un solo valor ya que lo que obtenemos del reporte es el recibo de pago
                .Parametros.Add(.AddParametrosInt("@NRORECIBO", _recibo.NroRecibo))
                .Show()
            End With
        End If
    End Sub

    Private Sub MarcarLista(valor As Boolean)
        For Each item As DataGridViewRow In dgRecibos.Rows
            ' Writes through the bound objects rather than the cells, and Refresh then repaints
            ' the grid so the checkboxes show the new values.
            CType(item.DataBoundItem, ReciboPago).Seleccionado = valor
        Next
        dgRecibos.Refresh()
    End Sub

End Class
