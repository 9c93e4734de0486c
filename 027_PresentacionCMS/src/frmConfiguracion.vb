' Loads five groups of configuration entries, fetched by the numeric system codes 3, 1, 2, 4 and
' 5, into five master grids, and shows the Detalle collection of the selected master row in a
' paired value grid. Finishing an edit in a value grid flags the selected master entry as
' Modificado and enables Save and Cancel. Save commits pending cell edits, gathers the flagged
' entries from all five lists and sends them to CtrlConfiguracion.Guardar in one call, while
' Cancel fetches every list again. Each list is bound directly to its master grid, so a grid row
' index is also the list index used to find the entry.
Imports Presentacion.Plantilla
Imports LogicaNegocio.CMS
Imports EntidadNegocio.CMS
Imports EntidadNegocio.General

Public Class frmConfiguracion
#Region "Variables"
    ''' <summary>
    ''' Entries for the products grid, replaced with a freshly fetched list on every MostrarDatos
    ''' call, which happens on load and on Cancel; the other four lists follow the same rule for
    ''' their own grids.
    ''' </summary>
    Private _ConfiguracionProd As List(Of Configuracion)
    Private _ConfiguracionVent As List(Of Configuracion)
    Private _ConfiguracionFinan As List(Of Configuracion)
    Private _ConfiguracionMant As List(Of Configuracion)
    Private _ConfiguracionSeg As List(Of Configuracion)
    ''' <summary>
    ''' Created anew in MostrarDatos and again for each save, then set to Nothing after saving, so
    ''' nothing relies on one instance living across calls.
    ''' </summary>
    Private _ctrlConfiguracion As CtrlConfiguracion
#End Region

#Region "Eventos del Formulario"
    ''' <summary>
    ''' Runs for every close, including the one started by the menu's Salir item; answering No
    ''' cancels the close, whether or not there are unsaved edits.
    ''' </summary>
    Private Sub frmConfiguracion_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
            e.Cancel = True
        End If
    End Sub

    Private Sub frmConfiguracion_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        MenuGuardarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

    ''' <summary>
    ''' MostrarDatos must run before the five detail methods, because those read the master grids'
    ''' selection and index the lists it fills.
    ''' </summary>
    Private Sub frmConfiguracion_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        MostrarDatos()
        MostrarDatosProductos()
        MostrarDatosVentas()
        MostrarDatosFinanzas()
        MostrarDatosMantenimiento()
        MostrarDatosSeguridad()
        MenuGuardarCancelar1.mstpItemCancelar.Enabled = False
        ' Both buttons start disabled because nothing has been edited since the data was loaded.
        MenuGuardarCancelar1.mstpItemGuardar.Enabled = False
        tabConfiguracion.SelectedTab = MMS
    End Sub

#End Region

#Region "Metodos y Funciones"
    ''' <summary>
    ''' Funcion para mostrar los datos
    ''' </summary>
    Private Sub MostrarDatos()
        _ctrlConfiguracion = New CtrlConfiguracion

        ' All five lists are assigned here, before any grid is bound below, so a SelectionChanged
        ' raised during binding can already index its list safely.
        _ConfiguracionProd = _ctrlConfiguracion.ObtenerConfgPorSistema(3)
        _ConfiguracionVent = _ctrlConfiguracion.ObtenerConfgPorSistema(1)
        _ConfiguracionFinan = _ctrlConfiguracion.ObtenerConfgPorSistema(2)
        _ConfiguracionMant = _ctrlConfiguracion.ObtenerConfgPorSistema(4)
        _ConfiguracionSeg = _ctrlConfiguracion.ObtenerConfgPorSistema(5)

        ' With automatic column generation off, only the columns defined on the grid are shown,
        ' whatever properties the bound objects have.
        dgProductos.AutoGenerateColumns = False
        ' Clearing the source first drops the old binding, so the grid shows only the list
        ' assigned below.
        dgProductos.DataSource = Nothing
        dgVentas.AutoGenerateColumns = False
        dgVentas.DataSource = Nothing
        dgFinanzas.AutoGenerateColumns = False
        dgFinanzas.DataSource = Nothing
        dgMantenimiento.AutoGenerateColumns = False
        dgMantenimiento.DataSource = Nothing
        dgSeguridad.AutoGenerateColumns = False
        dgSeguridad.DataSource = Nothing
        ' Binding to a plain List means cell edits are written straight into the Configuracion
        ' objects, which is what the save later filters.
        dgProductos.DataSource = _ConfiguracionProd
        dgVentas.DataSource = _ConfiguracionVent
        dgFinanzas.DataSource = _ConfiguracionFinan
        dgMantenimiento.DataSource = _ConfiguracionMant
        dgSeguridad.DataSource = _ConfiguracionSeg
    End Sub

    ''' <summary>
    ''' Funcion para mostrar los datos de configuracion
    ''' </summary>
    Private Sub MostrarDatosProductos()
        ' The detail grid is cleared first so that, with no selected master row or an empty list,
        ' it shows nothing rather than the previous entry's values.
        dgValProductos.AutoGenerateColumns = False
        dgValProductos.DataSource = Nothing
        If dgProductos.SelectedRows.Count > 0 Then
            ' The selected row's index picks the list item; for example, selecting the third
            ' products row (index 2) binds _ConfiguracionProd(2).Detalle.
            dgValProductos.DataSource = _ConfiguracionProd.Item(dgProductos.SelectedRows(0).Index).Detalle
        End If
    End Sub

    ''' <summary>
    ''' Funcion para mostrar los datos de configuracion
    ''' </summary>
    Private Sub MostrarDatosVentas()
        dgValVentas.AutoGenerateColumns = False
        dgValVentas.DataSource = Nothing
        If dgVentas.SelectedRows.Count > 0 Then
            ' Same pattern as products: the selected sales row's index picks the entry whose
            ' Detalle is shown.
            dgValVentas.DataSource = _ConfiguracionVent.Item(dgVentas.SelectedRows(0).Index).Detalle
        End If
    End Sub

    ''' <summary>
    ''' Funcion para mostrar los datos de configuracion
    ''' </summary>
    Private Sub MostrarDatosFinanzas()
        dgValFinanzas.AutoGenerateColumns = False
        dgValFinanzas.DataSource = Nothing
        If dgFinanzas.SelectedRows.Count > 0 Then
            dgValFinanzas.DataSource = _ConfiguracionFinan.Item(dgFinanzas.SelectedRows(0).Index).Detalle
        End If
    End Sub

    ''' <summary>
    ''' Funcion para mostrar los datos de configuracion
    ''' </summary>
    Private Sub MostrarDatosMantenimiento()
        dgValMantenimiento.AutoGenerateColumns = False
        dgValMantenimiento.DataSource = Nothing
        If dgMantenimiento.SelectedRows.Count > 0 Then
            dgValMantenimiento.DataSource = _ConfiguracionMant.Item(dgMantenimiento.SelectedRows(0).Index).Detalle
        End If
    End Sub

    ''' <summary>
    ''' Funcion para mostrar los datos de configuracion
    ''' </summary>
    Private Sub MostrarDatosSeguridad()
        dgValSeguridad.AutoGenerateColumns = False
        dgValSeguridad.DataSource = Nothing
        If dgSeguridad.SelectedRows.Count > 0 Then
            dgValSeguridad.DataSource = _ConfiguracionSeg.Item(dgSeguridad.SelectedRows(0).Index).Detalle
        End If
    End Sub
#End Region

#Region "Eventos de los Controles"
    Private Sub dgProductos_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgProductos.CellContentClick

    End Sub

    ''' <summary>
    ''' Rebinding on every selection change keeps the value grid showing the Detalle of whichever
    ''' products entry is selected.
    ''' </summary>
    Private Sub dgProductos_SelectionChanged(sender As Object, e As System.EventArgs) Handles dgProductos.SelectionChanged
        MostrarDatosProductos()
    End Sub

    Private Sub dgVentas_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgVentas.CellContentClick

    End Sub

    Private Sub dgVentas_SelectionChanged(sender As Object, e As System.EventArgs) Handles dgVentas.SelectionChanged
        MostrarDatosVentas()
    End Sub

    Private Sub dgFinanzas_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgFinanzas.CellContentClick

    End Sub

    Private Sub dgFinanzas_SelectionChanged(sender As Object, e As System.EventArgs) Handles dgFinanzas.SelectionChanged
        MostrarDatosFinanzas()
    End Sub

    Private Sub dgMantenimiento_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMantenimiento.CellContentClick

    End Sub

    Private Sub dgMantenimiento_SelectionChanged(sender As Object, e As System.EventArgs) Handles dgMantenimiento.SelectionChanged
        MostrarDatosMantenimiento()
    End Sub

    Private Sub dgSeguridad_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgSeguridad.CellContentClick

    End Sub

    Private Sub dgSeguridad_SelectionChanged(sender As Object, e As System.EventArgs) Handles dgSeguridad.SelectionChanged
        MostrarDatosSeguridad()
    End Sub

    Private Sub dgValMantenimiento_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgValMantenimiento.CellContentClick

    End Sub

    Private Sub dgValMantenimiento_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgValMantenimiento.CellEndEdit
        ' Flags the whole selected maintenance entry, not the single value row; a master row is
        ' selected here because the value grid only has rows when one is. Editing a value under
        ' master row 1 marks _ConfiguracionMant(1).
        _ConfiguracionMant.Item(dgMantenimiento.SelectedRows(0).Index).Edicion = EnumEstatus.Edicion.Modificado
        MenuGuardarCancelar1.mstpItemCancelar.Enabled = True
        MenuGuardarCancelar1.mstpItemGuardar.Enabled = True
    End Sub

    Private Sub dgValProductos_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgValProductos.CellContentClick

    End Sub

    Private Sub dgValProductos_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgValProductos.CellEndEdit
        ' Marks the selected products entry so the save picks it up, then enables Save and Cancel.
        _ConfiguracionProd.Item(dgProductos.SelectedRows(0).Index).Edicion = EnumEstatus.Edicion.Modificado
        MenuGuardarCancelar1.mstpItemCancelar.Enabled = True
        MenuGuardarCancelar1.mstpItemGuardar.Enabled = True
    End Sub

    Private Sub dgValVentas_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgValVentas.CellContentClick

    End Sub

    Private Sub dgValVentas_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgValVentas.CellEndEdit
        ' Same rule for sales: the entry selected in dgVentas is the one flagged.
        _ConfiguracionVent.Item(dgVentas.SelectedRows(0).Index).Edicion = EnumEstatus.Edicion.Modificado
        MenuGuardarCancelar1.mstpItemCancelar.Enabled = True
        MenuGuardarCancelar1.mstpItemGuardar.Enabled = True
    End Sub

    Private Sub dgValFinanzas_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgValFinanzas.CellContentClick

    End Sub

    Private Sub dgValFinanzas_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgValFinanzas.CellEndEdit
        ' Same rule for finance: the entry selected in dgFinanzas is the one flagged.
        _ConfiguracionFinan.Item(dgFinanzas.SelectedRows(0).Index).Edicion = EnumEstatus.Edicion.Modificado
        MenuGuardarCancelar1.mstpItemCancelar.Enabled = True
        MenuGuardarCancelar1.mstpItemGuardar.Enabled = True
    End Sub

    Private Sub dgValSeguridad_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgValSeguridad.CellContentClick

    End Sub

    Private Sub dgValSeguridad_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgValSeguridad.CellEndEdit
        ' Same rule for security: the entry selected in dgSeguridad is the one flagged.
        _ConfiguracionSeg.Item(dgSeguridad.SelectedRows(0).Index).Edicion = EnumEstatus.Edicion.Modificado
        MenuGuardarCancelar1.mstpItemCancelar.Enabled = True
        MenuGuardarCancelar1.mstpItemGuardar.Enabled = True
    End Sub

    Private Sub MenuGuardarCancelar1_Load(sender As System.Object, e As System.EventArgs) Handles MenuGuardarCancelar1.Load

    End Sub

    ''' <summary>
    ''' Discards in-memory edits by fetching all five lists again and rebinding every master and
    ''' detail grid, then disables both buttons as on load.
    ''' </summary>
    Private Sub MenuGuardarCancelar1_MenuCancelar(sender As System.Object, e As System.EventArgs) Handles MenuGuardarCancelar1.MenuCancelar
        MostrarDatos()
        MostrarDatosProductos()
        MostrarDatosVentas()
        MostrarDatosFinanzas()
        MostrarDatosMantenimiento()
        MostrarDatosSeguridad()
        MenuGuardarCancelar1.mstpItemCancelar.Enabled = False
        MenuGuardarCancelar1.mstpItemGuardar.Enabled = False
    End Sub

    Private Sub MenuGuardarCancelar1_MenuGuardar(sender As System.Object, e As System.EventArgs) Handles MenuGuardarCancelar1.MenuGuardar
        Try
            ' Commits any cell still being typed in, so its CellEndEdit runs and flags the entry
            ' before the filtering below; without it, a value left in edit mode when Save is
            ' pressed would be missed.
            FinalizarEdicionControles()

            Dim ConfiguracionList As New List(Of Configuracion)
            Dim ConfiguracionAux As List(Of Configuracion)


            ' Only entries flagged Modificado are collected; the combined list holds them in the
            ' order products, sales, finance, maintenance, security.
            ConfiguracionAux = _ConfiguracionProd.Where(Function(c) c.Edicion = EnumEstatus.Edicion.Modificado).ToList

            If ConfiguracionAux.Count > 0 Then
                ConfiguracionList.AddRange(ConfiguracionAux)
            End If


            ConfiguracionAux = _ConfiguracionVent.Where(Function(c) c.Edicion = EnumEstatus.Edicion.Modificado).ToList

            If ConfiguracionAux.Count > 0 Then
                ConfiguracionList.AddRange(ConfiguracionAux)
            End If

            ConfiguracionAux = _ConfiguracionFinan.Where(Function(c) c.Edicion = EnumEstatus.Edicion.Modificado).ToList

            If ConfiguracionAux.Count > 0 Then
                ConfiguracionList.AddRange(ConfiguracionAux)
            End If


            ConfiguracionAux = _ConfiguracionMant.Where(Function(c) c.Edicion = EnumEstatus.Edicion.Modificado).ToList

            If ConfiguracionAux.Count > 0 Then
                ConfiguracionList.AddRange(ConfiguracionAux)
            End If


            ConfiguracionAux = _ConfiguracionSeg.Where(Function(c) c.Edicion = EnumEstatus.Edicion.Modificado).ToList

            If ConfiguracionAux.Count > 0 Then
                ConfiguracionList.AddRange(ConfiguracionAux)
            End If


            ' When nothing is flagged, no call is made and no message appears, and the buttons
            ' stay as they were.
            If ConfiguracionList.Count > 0 Then
                _ctrlConfiguracion = New CtrlConfiguracion
                ' On success both buttons are disabled; when Guardar returns False nothing is
                ' shown and the buttons stay enabled, so the user can try again.
                If _ctrlConfiguracion.Guardar(ConfiguracionList, True) Then
                    MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    MenuGuardarCancelar1.mstpItemCancelar.Enabled = False
                    MenuGuardarCancelar1.mstpItemGuardar.Enabled = False
                End If
                ' The instance is released after use; the next load or save creates a new one.
                _ctrlConfiguracion = Nothing
            End If
        Catch ex As Exception
            ' Any exception from committing edits, filtering or Guardar lands here, leaving the
            ' data and the button states as they were.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Calls EndEdit on each of the five value grids, so pending edits on every tab are committed,
    ''' not only the visible one.
    ''' </summary>
    Private Sub FinalizarEdicionControles()
        dgValProductos.EndEdit()
        dgValVentas.EndEdit()
        dgValFinanzas.EndEdit()
        dgValMantenimiento.EndEdit()
        dgValSeguridad.EndEdit()
    End Sub

    Private Sub MenuGuardarCancelar1_MenuSalir(sender As System.Object, e As System.EventArgs) Handles MenuGuardarCancelar1.MenuSalir
        ' Closing goes through FormClosing, so the user is still asked to confirm.
        Me.Close()
    End Sub

#End Region

End Class
