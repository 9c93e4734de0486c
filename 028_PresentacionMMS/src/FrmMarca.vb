' Edits the brand list in a grid bound directly to `_marcas`, loaded from and saved through
' `CtrlMarca`. Each `Marca` carries `Edicion`, which is Insertado for rows added here and
' Actualizable for loaded rows that were edited or deactivated. It also carries `Estatus`, which
' is active or inactive. On load, the status combo column is filled before the rows are loaded and
' bound. Saving sends the whole list, then reloads and rebinds it on success.
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS
Public Class frmMarca

  Private _ctrlMarca As CtrlMarca = New CtrlMarca
  Private _marcas As List(Of Marca) = New List(Of Marca)
  Private _estatusRegistro As List(Of EstatusRegistro) = New List(Of EstatusRegistro)

#Region "Metodos"

  ''' <summary>
  ''' On failure `_marcas` keeps its previous contents, so the grid still shows the old list.
  ''' </summary>
  Private Sub CargarMarcas()
    Try
      _marcas = _ctrlMarca.ObtenerItems()
    Catch ex As Exception
      MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  Private Sub MostrarMarcas()
    Try
      dgMarcas.AutoGenerateColumns = False
      dgMarcas.DataSource = Nothing
      ' A fresh binding context, so the list bound again does not keep the position of a
      ' removed row.
      dgMarcas.BindingContext = New BindingContext
      dgMarcas.DataSource = _marcas
    Catch ex As Exception
      MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  ''' <summary>
  ''' New rows start active and Insertado. `Add` appends and the grid shows the list in order, so
  ''' the last grid row is the new one.
  ''' </summary>
  Private Sub AñadirMarca()
    Try
      Dim marca As Marca = New Marca
      marca.Estatus = EnumEstatus.Registro.Activo
      marca.Edicion = EnumEstatus.Edicion.Insertado
      _marcas.Add(marca)
      MostrarMarcas()
      dgMarcas.CurrentCell = dgMarcas.Rows(dgMarcas.Rows.Count - 1).Cells(0)
    Catch ex As Exception
      MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  ''' <summary>
  ''' An unsaved row (Insertado) is removed outright. A loaded row stays in the list as Inactivo and
  ''' Actualizable, so it remains visible and the save can send the change. With no current row,
  ''' `CurrentRow` is Nothing and the resulting error is shown in the message box.
  ''' </summary>
  Private Sub EliminarMarcas()
    Try
      CType(dgMarcas.CurrentRow.DataBoundItem, Marca).Estatus = EnumEstatus.Registro.Inactivo
      If CType(dgMarcas.CurrentRow.DataBoundItem, Marca).Edicion <> EnumEstatus.Edicion.Insertado Then
        CType(dgMarcas.CurrentRow.DataBoundItem, Marca).Edicion = EnumEstatus.Edicion.Actualizable
      Else
        _marcas.Remove(CType(dgMarcas.CurrentRow.DataBoundItem, Marca))
      End If
      MostrarMarcas()
    Catch ex As Exception
      MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  Private Sub GuardarMarcas()
    Try
      ' Commits the cell being edited so `CellEndEdit` marks its row before the list is sent.
      dgMarcas.EndEdit()
      ' When the controller returns False, nothing is reloaded and no message appears.
      If _ctrlMarca.GuardarMarcas(_marcas) Then
        CargarMarcas()
        MostrarMarcas()
        MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
      End If
      dgMarcas.EndEdit()
    Catch ex As Exception
      MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  Private Sub LlenarComboGrid()
    Try
      ' The cast requires grid column 1 to be a combo-box column.
      Dim colEstatus As DataGridViewComboBoxColumn = dgMarcas.Columns(1)
      Dim ListaEstado As List(Of EstatusRegistro) = New List(Of EstatusRegistro)
      Dim estado As EstatusRegistro
      ' Each enum value becomes one entry: `Descripcion` holds the member name and `Estatus` holds
      ' its integer. The integer is matched against `Marca.Estatus` through `ValueMember`.
      For Each Entrada As Integer In [Enum].GetValues(GetType(EnumEstatus.Registro))
        estado = New EstatusRegistro
        estado.Descripcion = [Enum].GetName(GetType(EnumEstatus.Registro), Entrada)
        estado.Estatus = Entrada
        ListaEstado.Add(estado)
      Next
      colEstatus.DataSource = ListaEstado
      colEstatus.DisplayMember = "Descripcion"
      colEstatus.ValueMember = "Estatus"
    Catch ex As Exception
      MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

#End Region

#Region "Eventos"

  ''' <summary>
  ''' Also asks when `MenuSalir` calls `Close`. Answering No keeps the form open with unsaved edits
  ''' intact.
  ''' </summary>
  Private Sub frmMarca_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
      e.Cancel = True
    End If
  End Sub

  Private Sub frmMarca_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Try
      LlenarComboGrid()
      CargarMarcas()
      MostrarMarcas()
    Catch ex As Exception
      MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  Private Sub MenuMaestro1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuMaestro1.Load

  End Sub

  Private Sub MenuMaestro1_MenuGuardar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMaestro1.MenuGuardar
    GuardarMarcas()
  End Sub

  Private Sub MenuMaestro1_MenuSalir(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMaestro1.MenuSalir
    Close()
  End Sub

  Private Sub MenuInsertarSuprimir1_MenuInsert(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuInsert
    AñadirMarca()
  End Sub

  Private Sub MenuInsertarSuprimir1_MenuSuprimir(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuInsertarSuprimir1.MenuSuprimir
    EliminarMarcas()
  End Sub

  Private Sub dgMarcas_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgMarcas.DataError
    ' Suppresses grid data errors, for example a status value that has no entry in the combo list.
    e.Cancel = True
  End Sub

  Private Sub dgMarcas_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgMarcas.CellBeginEdit
  End Sub

  Private Sub dgMarcas_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgMarcas.CellEndEdit
    Try
      ' Any finished cell edit marks a loaded row Actualizable. Rows still Insertado keep that
      ' state so they are saved as new.
      If CType(dgMarcas.CurrentRow.DataBoundItem, Marca).Edicion <> EnumEstatus.Edicion.Insertado Then
        CType(dgMarcas.CurrentRow.DataBoundItem, Marca).Edicion = EnumEstatus.Edicion.Actualizable
      End If
      dgMarcas.Refresh()
    Catch ex As Exception
      MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

#End Region

End Class
