' Collects the warehouse filter of the inventory summary report and opens the report in
' frmReporte. Load reads the report folder from the parameters, fills the combo with the active
' warehouses and resets the filter. Aceptar builds the report path with the single parameter
' @IALMACEN, shows the report and resets the filter. The check box for every warehouse turns the
' combo off, and while the box is on the combo's value is ignored.
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.RALBETO
Imports EntidadNegocio.General
Imports Presentacion.Plantilla.Reporte

''' <summary>
''' Filter of the inventory summary report: the stock and its value, of every warehouse or of the
''' one chosen. The main window opens it from its inventory tab.
''' </summary>
Public Class frmRptResumenInventario

    ''' <summary>
    ''' Active warehouses bound to cmbAlmacen, kept after load as the combo's data source.
    ''' </summary>
    Private _listaAlmacen As New List(Of Almacen)
    Private _listaParametro As New List(Of EntidadNegocio.RALBETO.Parametro)
    Private _ctrlParametro As New ctrlParametro
    Private _parametro As New Presentacion.Plantilla.Reporte.Parametro

    ''' <summary>
    ''' There is no date range on this screen, so inicializar only resets the check box and the
    ''' combo.
    ''' </summary>
    Private Sub frmRptResumenInventario_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ObtenerParametros()
        CargarComboAlmacen()
        inicializar()
    End Sub

    ''' <summary>
    ''' The report folder comes from the RUTA_REPORTE parameter, as in the other report screens.
    ''' </summary>
    Private Sub ObtenerParametros()
        Try
            _listaParametro = _ctrlParametro.ObtenerParametros("")
            _parametro.Valor = _listaParametro.Find(Function(x) x.Codigo = "RUTA_REPORTE").Valor
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub CargarComboAlmacen()
        Try
            Dim _ctrlAlmacen As New CtrlAlmacen
            ' Only warehouses with active status reach the combo. With ValueMember set to Id,
            ' SelectedValue is the warehouse Id.
            _listaAlmacen = _ctrlAlmacen.ObtenerItems.Where(Function(u) u.Estatus = EnumEstatus.Registro.Activo).ToList
            cmbAlmacen.DisplayMember = "Descripcion"
            cmbAlmacen.ValueMember = "Id"
            cmbAlmacen.DataSource = _listaAlmacen
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub inicializar()
        ' Enabled is also set on the next line, since Checked = True on a box that is already
        ' checked raises no CheckedChanged.
        chkAlmacen.Checked = True
        cmbAlmacen.Enabled = False
    End Sub

    Private Sub chkAlmacen_CheckedChanged(sender As Object, e As EventArgs) Handles chkAlmacen.CheckedChanged
        cmbAlmacen.Enabled = Not chkAlmacen.Checked
    End Sub

    Private Sub MenuAceptarCancelar1_Load(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.Load
        Me.MenuAceptarCancelar1.mstpItemAceptar.Visible = True
        Me.MenuAceptarCancelar1.mstpItemCancelar.Visible = True
        Me.MenuAceptarCancelar1.mstpItemSalir.Visible = True
    End Sub

    ''' <summary>
    ''' @IALMACEN is 0 for every warehouse, or the Id of the chosen one.
    ''' </summary>
    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            Dim _frmReporte As New frmReporte
            With _frmReporte
                .PathSource = _parametro.Valor & "\RptResumenInventario.rpt"
                .DisplayGroupTree = False
                ' The parameter is built as a Parametro directly, with 0 rather than Null for
                ' every warehouse. IIf evaluates both branches, so SelectedValue is read even when
                ' the box is checked and is then discarded. With the box cleared and a warehouse
                ' of Id 3 chosen, the report gets 3.
                .Parametros.Add(New Presentacion.Plantilla.Reporte.Parametro With {.NomParametro = "@IALMACEN", .Valor = IIf(Me.chkAlmacen.Checked, 0, Me.cmbAlmacen.SelectedValue)})
            End With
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

    Private Sub frmRptResumenInventario_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

    Private Sub cmbAlmacen_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbAlmacen.KeyPress
        ' Typed characters are swallowed, so a warehouse can only be picked from the list.
        e.Handled = True
    End Sub

End Class
