' A grid editor for Sucursal records. On load it fetches localities and companies, fills the
' grid's company, status and city combo columns, then loads and binds the branch list. Insert,
' delete, save and cancel come from two menu controls, or from keys passed to them, and all of
' them act on the shared _sucursales list. Each item's Edicion is marked Insert or Modificado so
' that Guardar receives the whole list with its pending changes. Saving successfully and
' cancelling both reload the list from CtrlSucursal and bind it again.
Imports EntidadNegocio.CMS
Imports LogicaNegocio.CMS

Public Class frmSucursal
  ''' <summary>
  ''' Holds every locality loaded. Only those of type Ciudad reach the city combo.
  ''' </summary>
  Dim _localidades As List(Of EntidadNegocio.CMS.Localidad)
  Dim _ctrlLocalidad As New CtrlLocalidad
  Dim _ctrlSucursal As New CtrlSucursal
  Dim _empresas As List(Of EntidadNegocio.CMS.Empresa)
  ''' <summary>
  ''' The list bound to the grid. Saved rows that are deleted stay in it, marked Inactivo. Only rows
  ''' still marked Insert are removed.
  ''' </summary>
  Dim _sucursales As New List(Of EntidadNegocio.CMS.Sucursal)
  Dim _estatusRegistro As New List(Of EntidadNegocio.General.EstatusRegistro)

#Region "Procedimientos Sub"

  ''' <summary>
  ''' There is no Try here, so a failure surfaces in the Load handler's Catch.
  ''' </summary>
  Private Sub CargarLocalidades()
    _localidades = _ctrlLocalidad.ObtenerItems()
  End Sub

  Private Sub CargarEmpresas()
    Try
      Dim obj As New LogicaNegocio.CMS.CtrlEmpresa
      _empresas = obj.ObtenerItems()
    Catch ex As Exception
      ' On failure _empresas keeps its previous value, which is Nothing on first load.
      MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  Private Sub LlenarComboEmpresas()
    Try
      Dim colEmpresa As DataGridViewComboBoxColumn = Me.dgSucursales.Columns("colEmpresa")
      colEmpresa.DataSource = _empresas
      colEmpresa.DisplayMember = "Nombre"
      colEmpresa.ValueMember = "Id"

    Catch ex As Exception
      MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  Private Sub CargarSucursales()
    Try
      _sucursales = _ctrlSucursal.ObtenerItems()
    Catch ex As Exception
      MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  Private Sub MostrarSucursales()
    Try
      ' Only the columns defined on the grid are shown.
      dgSucursales.AutoGenerateColumns = False
      ' Clearing the source first forces a rebind even when the same list instance is assigned
      ' again.
      dgSucursales.DataSource = Nothing
      ' A fresh binding context, so the list bound again does not keep the position of a
      ' removed row.
      dgSucursales.BindingContext = New BindingContext
      dgSucursales.DataSource = _sucursales
    Catch ex As Exception
      MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  Private Sub AñadirSucursal()
    Try
      Dim sucursal As New Sucursal
      ' A new row starts as Activo and Insert, with empty company and city objects for the combo
      ' cells to read.
      sucursal.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo
      sucursal.Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Insert
      sucursal.Empresa = New Empresa
      sucursal.Ciudad = New Localidad
      If _sucursales.Count() = 0 Then
        _sucursales = New List(Of Sucursal)
      End If
      _sucursales.Add(sucursal)
      MostrarSucursales()
      ' Puts focus on column 1 of the new last row, the column that CellEndEdit checks for
      ' duplicate codes.
      Me.dgSucursales.CurrentCell = Me.dgSucursales.Rows(dgSucursales.Rows.Count() - 1).Cells(1)
    Catch ex As Exception
      MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  ''' <summary>
  ''' Deletion is soft for stored rows. If no row is current, the cast fails and the error is shown.
  ''' </summary>
  Private Sub EliminarSucursal()
    Try
      Dim that As Sucursal = CType(Me.dgSucursales.CurrentRow.DataBoundItem, Sucursal)
      that.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Inactivo
      If that.Edicion <> EntidadNegocio.General.EnumEstatus.Edicion.Insert Then
        that.Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Modificado
      Else
        _sucursales.Remove(CType(Me.dgSucursales.CurrentRow.DataBoundItem, Sucursal))
      End If
      MostrarSucursales()
    Catch ex As Exception
      MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  Private Sub GuardarSucursales()
    Try
      ' Commits a cell still being edited into its bound object before the list is sent.
      Me.dgSucursales.EndEdit()
      Dim success As Boolean = _ctrlSucursal.Guardar(_sucursales)
      ' When saving fails, nothing is reloaded, so the user's edits stay on screen.
      If success = True Then
        CargarSucursales()
        MostrarSucursales()
        MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
      End If
      Me.dgSucursales.EndEdit()
    Catch ex As Exception
      MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub


  ''llena los combos estatus'
  Private Sub LlenarComboEstatus()
    Try
      Dim colEstatus As DataGridViewComboBoxColumn = Me.dgSucursales.Columns("colEstatus")
      Dim estatusRegistro As New List(Of EntidadNegocio.General.EstatusRegistro)
      Dim estatus As EntidadNegocio.General.EstatusRegistro
      ' Builds one entry per member of Registro, pairing the member's name with its integer value,
      ' so the cell shows the name and stores the number.
      For Each val As Integer In [Enum].GetValues(GetType(EntidadNegocio.General.EnumEstatus.Registro))
        estatus = New EntidadNegocio.General.EstatusRegistro
        estatus.Descripcion = [Enum].GetName(GetType(EntidadNegocio.General.EnumEstatus.Registro), val)
        estatus.Estatus = val
        estatusRegistro.Add(estatus)
      Next
      colEstatus.DataSource = estatusRegistro
      colEstatus.DisplayMember = "Descripcion"
      colEstatus.ValueMember = "Estatus"

    Catch ex As Exception
      MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub
  Private Sub LlenarComboCiudadGrid()
    Try
      Dim colEstatus As DataGridViewComboBoxColumn = Me.dgSucursales.Columns("colCiudad")
      ' Only Ciudad localities, sorted by Descripcion. If _localidades was never loaded, the
      ' resulting error is shown.
      colEstatus.DataSource = _localidades.FindAll(Function(c As Localidad) c.TipoLocalidad = EntidadNegocio.General.EnumTipos.TipoLocalidad.Ciudad).OrderBy(Function(c As Localidad) c.Descripcion).ToList()
      colEstatus.DisplayMember = "Descripcion"
      colEstatus.ValueMember = "Id"

    Catch ex As Exception
      MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

#End Region

#Region "Eventos"

  Private Sub frmSucursal_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

    ' Every close asks for confirmation, including the one started by the Salir menu.
    If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
      e.Cancel = True
    End If

  End Sub

  Private Sub frmSucursal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    ' Runs outside the Try, so its exceptions are not caught here.
    Presentacion.Plantilla.CeldaComboValor.Aplicar(dgSucursales)
    Try

      CargarLocalidades()
      CargarEmpresas()
      LlenarComboEmpresas()
      LlenarComboEstatus()
      LlenarComboCiudadGrid()
      CargarSucursales()
      MostrarSucursales()
      Me.HelpTopicID = 74
    Catch ex As Exception
      MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  Private Sub MenuGuardarCancelar1_MenuSalir(sender As Object, e As System.EventArgs) Handles MenuGuardarCancelar1.MenuSalir
    Me.Close()
  End Sub

  Private Sub MenuGuardarCancelar1_MenuGuardar(sender As Object, e As System.EventArgs) Handles MenuGuardarCancelar1.MenuGuardar
    GuardarSucursales()
  End Sub

  Private Sub MenuGuardarCancelar1_MenuCancelar(sender As Object, e As System.EventArgs) Handles MenuGuardarCancelar1.MenuCancelar
    ' Cancel drops all unsaved changes by reloading from storage.
    CargarSucursales()
    MostrarSucursales()
  End Sub

  Private Sub MenuInsertarSuprimir1_MenuInsert(sender As Object, e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuInsert
    AñadirSucursal()
  End Sub

  Private Sub MenuInsertarSuprimir1_MenuSuprimir(sender As Object, e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuSuprimir
    EliminarSucursal()
  End Sub

  Private Sub dgSucursales_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgSucursales.DataError
    ' Suppresses the grid's error dialog for values it cannot show or convert, such as a combo
    ' value missing from its items.
    e.Cancel = True
  End Sub

  Private Sub frmSucursal_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
    ' Each menu receives every key and decides for itself whether to act.
    MenuGuardarCancelar1.TeclaPresionada(e.KeyCode)
    MenuInsertarSuprimir1.TeclaPresionada(e.KeyCode)
  End Sub


  Private Sub dgSucursales_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgSucursales.CellEndEdit
    Try
      ' After the code column is edited, the whole list is checked for this code. A duplicate is
      ' cleared and the user is told.
      If e.ColumnIndex = 1 AndAlso _ctrlSucursal.DatoDuplicado(_sucursales, CType(Me.dgSucursales.CurrentRow.DataBoundItem, Sucursal).Codigo) Then
        MessageBox.Show("Existen registros con datos repetidos", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        CType(Me.dgSucursales.CurrentRow.DataBoundItem, Sucursal).Codigo = String.Empty
      End If
      ' Rows loaded from storage become Modificado after any edit. New rows keep Insert.
      If CType(Me.dgSucursales.CurrentRow.DataBoundItem, Sucursal).Edicion <> EntidadNegocio.General.EnumEstatus.Edicion.Insert Then
        CType(Me.dgSucursales.CurrentRow.DataBoundItem, Sucursal).Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Modificado
      End If
      ' Redraws so that a cleared code shows at once.
      dgSucursales.Refresh()
    Catch ex As Exception
      MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

#End Region

End Class
