Imports EntidadNegocio.SDS
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.SDS
Imports LogicaNegocio.RALBETO

''' <summary>
''' Filter screen shared by the sales reports the main window opens (general, detailed, best
''' sellers, by seller, product profitability and IGTF): a date range, a register and a user,
''' each "Todos" by default. Accept hands frmReporte the report of the subclass, under the folder
''' of the RUTA_REPORTE parameter, with @FECHAI, @FECHAF, @ICAJA and @IUSUARIO.
''' </summary>
Public Class frmRptVentas

#Region "Atributos"
    Dim _ctrlParametro As New ctrlParametro
    Dim _rutaReporte As String = String.Empty
    Dim _listaCaja As New List(Of Caja)
    Dim _listaUsuarios As New List(Of Usuario)
    ''' <summary>
    ''' File name of the report, set only by the protected constructor; with the designer's
    ''' constructor it stays Nothing and the path ends at the folder's backslash.
    ''' </summary>
    Private _reporte As String
#End Region

#Region "Constructor"
    ''' <summary>
    ''' The designer's constructor; the reports give their own file and title.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Sub New(ByVal reporte As String, ByVal titulo As String)
        ' Chaining to Me.New runs InitializeComponent first, so the title set next is not
        ' overwritten by the designer's own.
        Me.New()
        _reporte = reporte
        Me.Text = titulo
    End Sub
#End Region

#Region "Procedimientos"
    Private Sub frmRptVentas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' If no parameter has code RUTA_REPORTE, Find returns Nothing and reading Valor
            ' throws; the message is shown and the folder stays empty, so the path becomes "\"
            ' plus the file name. This separate Try lets the combos load anyway.
            _rutaReporte = _ctrlParametro.ObtenerParametros("").Find(Function(x) x.Codigo = "RUTA_REPORTE").Valor
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        Try
            ' The combos take NumeroCaja and Codigo as their values, and these become @ICAJA and
            ' @IUSUARIO on accept.
            _listaCaja = New CtrlCaja().ObtenerItems()
            cmbCaja.DataSource = _listaCaja
            cmbCaja.DisplayMember = "NumeroCaja"
            cmbCaja.ValueMember = "NumeroCaja"
            _listaUsuarios = New CtrlUsuario().ObtenerItems()
            cmbUsuario.DataSource = _listaUsuarios
            cmbUsuario.DisplayMember = "Nombre"
            cmbUsuario.ValueMember = "Codigo"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Inicializar()
    End Sub

    Private Sub Inicializar()
        DateFechaInicio.Value = Today
        DateFechaFin.Value = Today
        chkCaja.Checked = True
        chkUsuario.Checked = True
    End Sub

    Private Sub chkCaja_CheckedChanged(sender As Object, e As EventArgs) Handles chkCaja.CheckedChanged
        cmbCaja.Enabled = Not chkCaja.Checked
    End Sub

    Private Sub chkUsuario_CheckedChanged(sender As Object, e As EventArgs) Handles chkUsuario.CheckedChanged
        cmbUsuario.Enabled = Not chkUsuario.Checked
    End Sub

    Private Sub frmRptVentas_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            If DateFechaInicio.Value.Date > DateFechaFin.Value.Date Then
                MessageBox.Show("El rango de fecha no se puede procesar", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Inicializar()
                Exit Sub
            End If
            Dim frm As New frmReporte
            With frm
                .PathSource = _rutaReporte & "\" & _reporte
                .DisplayGroupTree = False
                .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                .Parametros.Add(.AddParametrosDate("@FECHAF", DateFechaFin))
                If chkCaja.Checked OrElse cmbCaja.SelectedValue Is Nothing Then
                    .Parametros.Add(.AddParametrosNull("@ICAJA"))
                Else
                    .Parametros.Add(.AddParametrosInt("@ICAJA", CInt(cmbCaja.SelectedValue)))
                End If
                If chkUsuario.Checked OrElse cmbUsuario.SelectedValue Is Nothing Then
                    .Parametros.Add(.AddParametrosNull("@IUSUARIO"))
                Else
                    .Parametros.Add(.AddParametrosInt("@IUSUARIO", CInt(cmbUsuario.SelectedValue)))
                End If
            End With
            ' Show does not block, so the filters reset at once while the report stays open.
            frm.Show()
            Inicializar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        Inicializar()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub
#End Region

End Class
