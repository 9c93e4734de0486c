' Collects the filters of the purchase orders report and opens the report in frmReporte. On load
' the report folder is read from the parameters, the active suppliers fill the combo and the
' filter is reset. Aceptar checks the date range, builds the report path and its three parameters,
' shows the report and resets the filter again. The check box for every supplier decides whether
' the supplier combo can be used and whether @IPROVEEDOR goes as Null or as an Id.
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.RALBETO
Imports EntidadNegocio.General
Imports Presentacion.Plantilla.Reporte

''' <summary>
''' Filter of the purchase orders report: the orders of a period, of every supplier or of the one
''' chosen. The main window opens it from its purchasing tab.
''' </summary>
Public Class frmRptOrdenesCompra

    ''' <summary>
    ''' Filled from the parameter list on load. Later only _parametro.Valor, the report folder, is
    ''' used to build PathSource.
    ''' </summary>
    Private _listaParametro As New List(Of EntidadNegocio.RALBETO.Parametro)
    Private _ctrlParametro As New ctrlParametro
    Private _parametro As New Presentacion.Plantilla.Reporte.Parametro

    ''' <summary>
    ''' Parameters are read first so the report path is known before Aceptar. inicializar runs last
    ''' and leaves the check box on and the combo off.
    ''' </summary>
    Private Sub frmRptOrdenesCompra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ObtenerParametros()
        CargarProveedores()
        inicializar()
    End Sub

    ''' <summary>
    ''' The report folder comes from the RUTA_REPORTE parameter, as in the other report screens.
    ''' </summary>
    Private Sub ObtenerParametros()
        Try
            _listaParametro = _ctrlParametro.ObtenerParametros("")
            ' When no parameter has the code RUTA_REPORTE, Find returns Nothing and reading Valor
            ' throws. The warning then shows the exception text, and _parametro.Valor is not
            ' assigned.
            _parametro.Valor = _listaParametro.Find(Function(x) x.Codigo = "RUTA_REPORTE").Valor
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Active suppliers, as the reception screen lists them.
    ''' </summary>
    Private Sub CargarProveedores()
        Try
            Dim _ctrlProveedor As New CtrlProveedor
            cmbProveedor.DisplayMember = "Descripcion"
            cmbProveedor.ValueMember = "Id"
            ' Only suppliers with active status are bound. DisplayMember and ValueMember are set
            ' before DataSource, so SelectedValue gives the Id that is sent as @IPROVEEDOR.
            cmbProveedor.DataSource = _ctrlProveedor.ObtenerItemsLight(String.Empty, EnumBuscarPor.Proveedor.Codigo).FindAll(Function(p) p.Estatus = EnumEstatus.Registro.Activo)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub inicializar()
        ' The range opens on the current month to date. On the 17th of a month, it runs from the
        ' 1st to the 17th.
        DateFechaInicio.Value = New Date(Today.Year, Today.Month, 1)
        DateFechaFin.Value = Today
        chkProveedor.Checked = True
        ' Enabled is set directly because assigning Checked = True to a box that is already
        ' checked raises no CheckedChanged.
        cmbProveedor.Enabled = False
    End Sub

    Private Sub chkProveedor_CheckedChanged(sender As Object, e As EventArgs) Handles chkProveedor.CheckedChanged
        cmbProveedor.Enabled = Not chkProveedor.Checked
    End Sub

    Private Sub MenuAceptarCancelar1_Load(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.Load
        Me.MenuAceptarCancelar1.mstpItemAceptar.Visible = True
        Me.MenuAceptarCancelar1.mstpItemCancelar.Visible = True
        Me.MenuAceptarCancelar1.mstpItemSalir.Visible = True
    End Sub

    ''' <summary>
    ''' @IPROVEEDOR goes as Null for every supplier, or as the Id of the chosen one.
    ''' </summary>
    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            ' Dates are compared by .Date so the times held by the pickers don't count. A start
            ' after the end resets the filter to the month to date.
            If Me.DateFechaInicio.Value.Date > Me.DateFechaFin.Value.Date Then
                MessageBox.Show("El rango de fecha no se puede procesar", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                inicializar()
                Exit Sub
            End If
            Dim _frmReporte As New frmReporte
            With _frmReporte
                .PathSource = _parametro.Valor & "\RptOrdenesCompra.rpt"
                .DisplayGroupTree = False
                .Parametros.Add(.AddParametrosDate("@FECHAI", DateFechaInicio))
                .Parametros.Add(.AddParametrosDate("@FECHAF", DateFechaFin))
                If Me.chkProveedor.Checked Then
                    .Parametros.Add(.AddParametrosNull("@IPROVEEDOR"))
                Else
                    .Parametros.Add(.AddParametrosInt("@IPROVEEDOR", Me.cmbProveedor.SelectedValue))
                End If
            End With
            ' The report is shown modeless, so this filter can build another report while it is
            ' open.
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

    Private Sub frmRptOrdenesCompra_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

    Private Sub cmbProveedor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbProveedor.KeyPress
        ' Typed characters are swallowed so no text can be entered in the combo, and the supplier
        ' is picked from the list.
        e.Handled = True
    End Sub

End Class
