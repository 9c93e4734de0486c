' Collects a date range and opens the fiscal inventory report for it. On load the pickers get
' their default period first, and then the report folder is read into _parametro. Accepting checks
' the range, builds a frmReporte from that folder and the two dates, and shows it. A completed or
' rejected accept, and cancel, put the default period back.
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.RALBETO
Imports Presentacion.Plantilla.Reporte

''' <summary>
''' Filter of the fiscal inventory report: the period whose opening stock, entries, exits and
''' closing stock the report lists. The main window opens it from its inventory tab.
''' </summary>
Public Class frmRptInventarioFiscal

    Private _listaParametro As New List(Of EntidadNegocio.RALBETO.Parametro)
    Private _ctrlParametro As New ctrlParametro
    ''' <summary>
    ''' Holds the report folder that ObtenerParametros fills and MenuAceptar puts in front of the
    ''' report file name.
    ''' </summary>
    Private _parametro As New Presentacion.Plantilla.Reporte.Parametro

    Private Sub frmRptInventarioFiscal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        inicializar()
        ObtenerParametros()
    End Sub

    ''' <summary>
    ''' The report folder comes from the RUTA_REPORTE parameter, as in the other report screens.
    ''' </summary>
    Private Sub ObtenerParametros()
        Try
            _listaParametro = _ctrlParametro.ObtenerParametros("")
            ' If no RUTA_REPORTE parameter exists, Find returns Nothing and reading Valor throws
            ' into the Catch, so the folder stays unset.
            _parametro.Valor = _listaParametro.Find(Function(x) x.Codigo = "RUTA_REPORTE").Valor
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' The period starts as the current month up to today.
    ''' </summary>
    Private Sub inicializar()
        DateFechaInicio.Value = New Date(Today.Year, Today.Month, 1)
        DateFechaFin.Value = Today
    End Sub

    Private Sub MenuAceptarCancelar1_Load(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.Load
        Me.MenuAceptarCancelar1.mstpItemAceptar.Visible = True
        Me.MenuAceptarCancelar1.mstpItemCancelar.Visible = True
        Me.MenuAceptarCancelar1.mstpItemSalir.Visible = True
    End Sub

    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            ' Only the date parts are compared, so a range whose start and end fall on the same
            ' day passes. A start after the end opens nothing and restores the default period.
            If Me.DateFechaInicio.Value.Date > Me.DateFechaFin.Value.Date Then
                MessageBox.Show("El rango de fecha no se puede procesar", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                inicializar()
                Exit Sub
            End If
            Dim _frmReporte As New frmReporte
            With _frmReporte
                .PathSource = _parametro.Valor & "\RptInventarioFiscal.rpt"
                .DisplayGroupTree = False
                .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                .Parametros.Add(.AddParametrosDate("@FECHAF", DateFechaFin))
            End With
            ' The viewer opens without blocking, so this filter stays open and is reset for the
            ' next request.
            _frmReporte.Show()
            inicializar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        inicializar()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub

    Private Sub frmRptInventarioFiscal_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Keys pressed on the form are passed on to the menu control.
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

End Class
