' Runs the cash register reconciliation for the register assigned to this machine. On Shown it
' applies a chain of guards, and any failure warns the user and disposes the form before anything
' is loaded. Once every guard passes, Inicializar fills each grid through an Obtener/Cargar pair:
' Obtener stores the fetched data in a shared list field, and Cargar binds that list and writes
' its total. The Obtener call must therefore run before its Cargar. Cell edits in the cash, cheque
' and debit grids then recompute their totals.
Imports System.Drawing.Drawing2D
Imports Presentacion.Plantilla
Imports Presentacion.Plantilla.UtilidadPlantilla

Imports LogicaNegocio.CMS
Imports LogicaNegocio.FMS
Imports LogicaNegocio.SDS
Imports EntidadNegocio.CMS
Imports EntidadNegocio.FMS
Imports EntidadNegocio.SDS
Imports EntidadNegocio.General

Partial Public Class frmCuadreCaja
    Inherits FrmPlantilla

    ''' <summary>
    ''' Builds the controllers and most lists up front. If a later fetch throws, its Cargar method
    ''' then binds an empty list instead of Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        _caja = New Caja
        _ctrlcaja = New CtrlCaja
        _ctrlCuadreCaja = New CtrlCuadreCaja
        _ctrlTesoreria = New CtrlTesoreria
        _aperturacaja = New AperturaCaja
        _ctrlaperturacaja = New CtrlAperturaCaja
        _lstMovimientos = New List(Of CuadreCaja)
        _lstPases = New List(Of TesoreriaCab)
        _lstDenominaciones = New List(Of Denominaciones)
        _ctrlDenominaciones = New CtrlDenominaciones
    End Sub

    Private Sub frmCuadreCaja_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' The guards run in dependency order: the register is needed to find the opening, and the
    ''' opening is needed for the status and cashier checks. Each failure returns right after
    ''' Dispose so Inicializar is never reached.
    ''' </summary>
    Private Sub frmCuadreCaja_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        If FormularioVentaEstaCargado() Then
            MessageBox.Show("El Punto de Venta esta Facturando. El Cuadre de Caja No Procede", "Cuedre de Caja", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Dispose()
            Return
        End If

        ' The register is looked up by machine name, so the result depends on the station and not
        ' on the user.
        _caja = _ctrlcaja.ObtenerCajaPorEstacion(My.Computer.Name)

        If (IsNothing(_caja)) Then
            MessageBox.Show("Estación No Configurada para Devolución de Venta.!", "Cuadre de Caja", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Dispose()
            Return
        End If

        _aperturacaja = _ctrlaperturacaja.ObtenerUltimaApertura(_caja.NumeroCaja)

        If (IsNothing(_aperturacaja)) Then
            MessageBox.Show("No Existe Apertura de Caja.!", "Cuadre de Caja", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Dispose()
            Return
        End If

        ' Status "CE" is rejected with the same message as a missing opening.
        If _aperturacaja.Status = "CE" Then
            MessageBox.Show("No Existe Apertura de Caja.!", "Cuadre de Caja", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Dispose()
            Return
        End If

        If _aperturacaja.Status = "BL" Then
            MessageBox.Show("Caja Bloqueada.!", "Cuadre de Caja", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Dispose()
            Return
        End If

        ' Only the cashier recorded on the opening may reconcile it. That cashier's code is
        ' compared with the configured current user.
        If _aperturacaja.UsuarioCajero.Codigo <> Configuracion.Usuario.Codigo Then
            MessageBox.Show("Usuario no Valido para Pases a Tesoreria.!", "Cuadre de Caja", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Dispose()
            Return
        End If

        Inicializar()
    End Sub


    ''' <summary>
    ''' The name is compared after UCase, so any capitalization of FRMPUNTOVENTA counts as an open
    ''' sales form.
    ''' </summary>
    Private Function FormularioVentaEstaCargado() As Boolean
        For i As Integer = 0 To Application.OpenForms.Count - 1
            If UCase(Application.OpenForms(i).Name) = "FRMPUNTOVENTA" Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Movements are fetched first but bound last, after the tab layout is settled. Hiding a tab is
    ''' done by setting its Parent to Nothing.
    ''' </summary>
    Private Sub Inicializar()

        txtNumeroCaja.Text = _caja.NumeroCaja
        txtFechaCierre.Text = FormatDateTime(_aperturacaja.FechaApertura, DateFormat.ShortDate)

        ObtenerMovimientos()

        ObtenerPases()

        CargarPases()

        ObtenerDenominaciones()
        CargarDenominaciones()

        ' Outside general mode the documents tab is attached, while the cheque and CestaT tabs are
        ' removed. In general mode only the documents tab is removed.
        If Not Configuracion.TipoCuadreCajaGeneral Then
            tabDocumentos.Parent = tabCuadreCaja
            tabCheques.Parent = Nothing
            tabCestaT.Parent = Nothing

            ObtenerTipoPagoPorPasar()
            CargarTipoPagoPorPasar()

        Else

            tabDocumentos.Parent = Nothing

        End If

        CargarMovimientos()
    End Sub

    Private Sub frmCuadreCaja_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        MenuInsertarSuprimir1.mstpItemInsert.Visible = False
        MenuInsertarSuprimir2.mstpItemInsert.Visible = False

        Me.HelpTopicID = 6
    End Sub

    Private Sub frmCuadreCaja_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        MenuInsertarSuprimir1.TeclaPresionada(e.KeyCode)
        MenuInsertarSuprimir2.TeclaPresionada(e.KeyCode)
    End Sub


    Private Sub ObtenerMovimientos()
        'MOVIMIENTOS DE LA APERTURA
        Try
            _lstMovimientos = _ctrlCuadreCaja.ObtenerItems(_aperturacaja.NumeroApertura)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CargarMovimientos()
        dgMovimientos.AutoGenerateColumns = False
        ' Clearing DataSource first forces the grid to rebind, because a plain List raises no
        ' change notifications when it is reassigned.
        dgMovimientos.DataSource = Nothing
        dgMovimientos.DataSource = _lstMovimientos

        ' An empty list sums to 0 and shows "0.00". A total of 1234.5 shows as "1,234.50".
        txtTotalMovimientos.Text = Format((From c As CuadreCaja In _lstMovimientos Select c.Monto).Sum, "##,##0.00")

    End Sub

    Private Sub ObtenerPases()
        'LISTA DE PASES A TESORERIA 
        Try
            ' Only treasury headers whose type Id is 39 are kept. If the call throws, _lstPases
            ' keeps its previous contents.
            _lstPases = (From t As TesoreriaCab In _ctrlTesoreria.ObtenerItems(_aperturacaja.NumeroApertura)
                        Where t.Tipo.Id = 39
                       Select t).ToList
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CargarPases()
        dgPasesATesoreria.AutoGenerateColumns = False
        dgPasesATesoreria.DataSource = Nothing
        dgPasesATesoreria.DataSource = _lstPases

        txtTotalPasesT.Text = Format((From c As TesoreriaCab In _lstPases Select c.Monto).Sum, "##,##0.00")
    End Sub

    Private Sub ObtenerDenominaciones()
        ' Lista de Denominaciones de Monedas
        Try
            ' Keeps only active denominations, sorted by ascending Factor. The bound row order
            ' therefore matches list order, and the cash edit handler relies on this to index the
            ' list by row.
            _lstDenominaciones = _ctrlDenominaciones.ObtenerItems.FindAll(Function(d) d.Status = EnumEstatus.Registro.Activo).OrderBy(Function(d) d.Factor).ToList
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CargarDenominaciones()
        dgEfectivo.AutoGenerateColumns = False
        dgEfectivo.DataSource = Nothing
        dgEfectivo.DataSource = _lstDenominaciones
    End Sub

    Private Sub ObtenerTipoPagoPorPasar()
        'Lista Totales de Documento de Venta segun Tipo de Pago 
        Try
            _lstDocumentos = New List(Of CuadreCaja)
            ' Replaces the empty list created on the line above. If the call throws, the empty
            ' list stays bound.
            _lstDocumentos = _ctrlCuadreCaja.ObtenerItemsPorPasar(_aperturacaja.NumeroApertura)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CargarTipoPagoPorPasar()
        dgDocumentos.AutoGenerateColumns = False
        dgDocumentos.DataSource = Nothing
        ' Binds a filtered copy that excludes cash payments and any amount of zero or less. For
        ' example, a card total of 0 does not appear.
        dgDocumentos.DataSource = (From d As CuadreCaja In _lstDocumentos
                                   Where d.TipoPago.IdTipoPago <> EnumTipos.TipoPago.Efectivo And d.Monto > 0
                                   Select d).ToList
    End Sub
    ''' <summary>
    ''' When the edited value is 0 or more, column 4 is set to the product of columns 1 and 3; for
    ''' example, 20 × 5 gives 100. A negative value leaves the row and the total untouched.
    ''' </summary>
    Private Sub dgEfectivo_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgEfectivo.CellEndEdit

        If dgEfectivo.CurrentCell.Value >= 0 Then

            dgEfectivo.CurrentRow.Cells(4).Value = CDec(dgEfectivo.CurrentRow.Cells(1).Value) * CDec(dgEfectivo.CurrentRow.Cells(3).Value)

            ' The total is taken from the bound list's Factor × Cantidad rather than from the grid
            ' cells, and the row is then flagged as modified. The flag uses the row index as the
            ' list index, which holds only while the grid shows the list unsorted.
            txtTotalEfectivo.Text = Format((From d As Denominaciones In _lstDenominaciones Select (d.Factor * d.Cantidad)).Sum, "##,##0.00")

            '++++++++ Si Cambia el Monto la Linea Se Marca Modificada
            _lstDenominaciones(dgEfectivo.CurrentRow.Index).Edicion = EnumEstatus.Edicion.Modificado

        End If
    End Sub

    Private Sub dgCheques_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgCheques.CellEndEdit
        ' CALCULO TOTAL  CHEQUES
        If dgCheques.CurrentCell.Value >= 0 Then
            ' Sums the MontoCheque column over every row, not just the edited one. A cell whose
            ' value is Nothing converts to 0.
            txtTotalCheques.Text = Format(dgCheques.Rows.Cast(Of DataGridViewRow)().Sum(Function(x) Convert.ToDouble(x.Cells.Item("MontoCheque").Value)), "##,##0.00")
        End If
    End Sub

    Private Sub dgTarjetaDeb_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgTarjetaDeb.CellEndEdit
        ' CALCULO TOTAL DE TARJETAS DEBITO
        If dgTarjetaDeb.CurrentCell.Value >= 0 Then
            ' Applies the same whole-grid recomputation to the MontoDebito column.
            txtTotalTarjDeb.Text = Format(dgTarjetaDeb.Rows.Cast(Of DataGridViewRow)().Sum(Function(x) Convert.ToDouble(x.Cells.Item("MontoDebito").Value)), "##,##0.00")
        End If
    End Sub

    ''' <summary>
    ''' Cheque cells are edited with the Monto format type.
    ''' </summary>
    Private Sub dgCheques_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgCheques.EditingControlShowing
        'FORMATO CELDAS
        FormatoCeldaGrid(Me.dgCheques, e, dgCheques.CurrentCell.ColumnIndex, UtilidadPlantilla.TipoFormato.Monto)
    End Sub

    ''' <summary>
    ''' The cash grid uses the Cantidad format type, because its cells are counts of pieces rather
    ''' than amounts.
    ''' </summary>
    Private Sub dgEfectivo_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgEfectivo.EditingControlShowing
        'FORMATO CELDAS
        FormatoCeldaGrid(Me.dgEfectivo, e, dgEfectivo.CurrentCell.ColumnIndex, UtilidadPlantilla.TipoFormato.Cantidad)
    End Sub

    ''' <summary>
    ''' Debit cells are edited with the Monto format type, as cheques are.
    ''' </summary>
    Private Sub dgTarjetaDeb_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgTarjetaDeb.EditingControlShowing
        'FORMATO CELDAS
        FormatoCeldaGrid(Me.dgTarjetaDeb, e, dgTarjetaDeb.CurrentCell.ColumnIndex, UtilidadPlantilla.TipoFormato.Monto)
    End Sub
End Class
