' Implements a Windows Forms dialog where the user enters ND or NC notes for one document and
' supplier, edits them in a grid bound to an in-memory list, and saves them through
' CtrlCuentasPorPagar. Every grid row is a Nota object held in _listaNotas, so edits, deletions
' and computed amounts change those objects directly. Rows are added through AñadirNota, deleted
' by marking or removal, and shown again by MostrarListaNotas, which binds only active notes.
' Saving runs DatosValidos first and, on success, closes the dialog with DialogResult.OK.
Imports EntidadNegocio.FMS
Imports LogicaNegocio.FMS
Imports EntidadNegocio.General
Imports Presentacion.Plantilla

Public Class frmNotas

#Region "Declaraciones"
    ''' <summary>
    ''' Working set of notes, holding new, edited and deleted-but-not-yet-saved notes; the grid only
    ''' ever shows the active ones.
    ''' </summary>
    Dim _listaNotas As New List(Of Nota)
    Dim _ctrlCuentasPorPagar As New CtrlCuentasPorPagar
    ''' <summary>
    ''' Document number copied into the Referencia of each note created here.
    ''' </summary>
    Dim _referencia As String = ""
    Dim _idProv As Integer = 0
    ''' <summary>
    ''' Rate copied into the Tasa of each new note.
    ''' </summary>
    Dim _tasaD As Decimal = 0.0
    ''' <summary>
    ''' Passed unchanged to GuardarNotas together with the list.
    ''' </summary>
    Dim _nombreModulo As String = ""

#End Region

#Region "Inicio"

    ''' <summary>
    ''' The module name is taken ByRef but only read, so the caller's variable is never changed.
    ''' </summary>
    Public Sub New(_nroDocumento As String, _idProveedor As Integer, ByVal _tasa As Decimal, ByRef _modulo As String)
        InitializeComponent()
        Me._referencia = _nroDocumento
        Me._idProv = _idProveedor
        Me._tasaD = _tasa
        Me._nombreModulo = _modulo
    End Sub

    Private Sub dgNota_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgNota.DataError
        ' Cancelling the event hides the grid's default error dialog when a cell value cannot be
        ' converted.
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' FindAll builds a new list holding the same Nota objects, so edits in the grid still reach
    ''' the objects in _listaNotas. Any exception here is swallowed silently.
    ''' </summary>
    Private Sub MostrarListaNotas()
        Try
            'Desactivamos la generacion automatica de columnas
            dgNota.AutoGenerateColumns = False

            ' Vinculamos la grilla con la Lista.
            dgNota.DataSource = Nothing
            'Filtramos la informacion a mostrar en la grilla
            dgNota.DataSource = _listaNotas.FindAll(Function(x) x.Estatus = EnumEstatus.Registro.Activo)
        Catch ex As Exception
        End Try
    End Sub


#End Region

#Region "Cargando Form"
    Private Sub frmNotas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            AñadirNota()
            LlenarComboTipo()
            MenuInsertarSuprimir1.grbBuscar.Visible = False


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Appends a blank active note marked Nuevo, rebinds the grid and moves the cursor to the first
    ''' cell of the last row.
    ''' </summary>
    Private Sub AñadirNota()
        Try
            dgNota.Focus()
            Dim nota As New Nota
            ' Id 0 with Edicion Nuevo marks a note that exists only in memory.
            nota.Id = 0
            nota.Tipo = String.Empty
            ' Dates start empty so that DatosValidos catches notes left unfilled.
            nota.Fecha = String.Empty
            nota.FechaVencimiento = String.Empty
            nota.Referencia = Me._referencia
            nota.IdProveedor = _idProv
            nota.Tasa = _tasaD
            nota.Estatus = EnumEstatus.Registro.Activo
            nota.Edicion = EnumEstatus.Edicion.Nuevo

            If _listaNotas.Count = 0 Then
                _listaNotas = New List(Of Nota)
            End If

            _listaNotas.Add(nota)

            MostrarListaNotas()

            ' The new note is last in both _listaNotas and the filtered list, so the grid's last
            ' row is the note just added.
            dgNota.CurrentCell = dgNota.Rows(dgNota.Rows.Count - 1).Cells(0)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The type column accepts only ND and NC; Clear stops a repeat call from Cancel adding the
    ''' options twice.
    ''' </summary>
    Private Sub LlenarComboTipo()
        Try

            Dim cboTipo = CType(dgNota.Columns("colTipo"), DataGridViewComboBoxColumn)
            cboTipo.Items.Clear()
            'Cargando las opciones del DataGridViewComboBoxColumn.
            cboTipo.Items.Add("ND")
            cboTipo.Items.Add("NC")

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Validaciones"

    ''' <summary>
    ''' Checks run in a fixed order, and the first failure shows its message and returns False.
    ''' Every note in the list is checked, including those marked for deletion.
    ''' </summary>
    Private Function DatosValidos() As Boolean
        Try
            Dim datosValid As Boolean = True

            ' Commits the cell being edited so its value is in the Nota before the checks run.
            dgNota.EndEdit()

            If _listaNotas.Exists(Function(x) x.Tipo = String.Empty) Then
                MessageBox.Show("Debe Ingresar el Tipo", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                datosValid = False
                Return datosValid
            End If


            If _listaNotas.Exists(Function(x) x.Fecha = String.Empty) Then
                MessageBox.Show("Debe Ingresar una Fecha", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                datosValid = False
                Return datosValid
            End If

            ' Only the length is checked: a non-empty date shorter than ten characters, the length
            ' of dd-mm-yyyy, is rejected, and a longer one passes.
            If _listaNotas.Exists(Function(x) x.Fecha <> String.Empty And x.Fecha.Length < 10) Then
                MessageBox.Show("Formato de Fecha invalido (dd-mm-yyyy)", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                datosValid = False
                Return datosValid
            End If

            ' A due date is required only for ND notes; an NC note may leave it empty.
            If _listaNotas.Exists(Function(x) x.Tipo = "ND" And x.FechaVencimiento = String.Empty) Then
                MessageBox.Show("Debe Ingresar una Fecha de Vencimiento", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                datosValid = False
                Return datosValid
            End If

            If _listaNotas.Exists(Function(x) x.FechaVencimiento <> String.Empty And x.FechaVencimiento.Length < 10) Then
                MessageBox.Show("Formato de Fecha de Vencimiento invalido (dd-mm-yyyy)", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                datosValid = False
                Return datosValid
            End If


            If _listaNotas.Exists(Function(x) x.Nro = String.Empty) Then
                MessageBox.Show("Debe Ingresar el Nro del Documento", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                datosValid = False
                Return datosValid
            End If

            ' A taxed amount needs a non-zero IVA rate; for example a taxed amount of 100 with IVA
            ' 0 is rejected.
            If _listaNotas.Exists(Function(x) x.MontoGravado > 0 And x.Iva = 0) Then
                MessageBox.Show("Debe Ingresar el IVA", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                datosValid = False
                Return datosValid
            End If

            ' MontoTotal comes from dgNota_CellEndEdit, so this fails when no amount cell was ever
            ' edited on that note.
            If _listaNotas.Exists(Function(x) x.MontoTotal = 0) Then
                MessageBox.Show("Debe Ingresar los Montos", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                datosValid = False
                Return datosValid
            End If

            Return datosValid

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

#End Region

#Region "Eventos del Form"

    ''' <summary>
    ''' Drops every pending change, including notes marked Eliminar, and leaves a single blank note.
    ''' </summary>
    Private Sub MenuGuardarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuGuardarCancelar1.MenuCancelar
        Try
            dgNota.EndEdit()

            _listaNotas.Clear()

            AñadirNota()

            LlenarComboTipo()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuGuardarCancelar1_MenuGuardar(sender As Object, e As EventArgs) Handles MenuGuardarCancelar1.MenuGuardar
        Try
            dgNota.EndEdit()

            ' Nothing is shown when GuardarNotas returns False; the form just stays open.
            If DatosValidos() = True Then
                If _ctrlCuentasPorPagar.GuardarNotas(_listaNotas, _nombreModulo) = True Then
                    MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    'Cerrando el formulario
                    Me.DialogResult = DialogResult.OK
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuGuardarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuGuardarCancelar1.MenuSalir
        Me.Close()
    End Sub

    Private Sub MenuInsertarSuprimir1_MenuInsert(sender As Object, e As EventArgs) Handles MenuInsertarSuprimir1.MenuInsert
        Try
            AñadirNota()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frmNotas_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Forwards the key to both menu controls so their keyboard shortcuts also work while focus
        ' is elsewhere on the form.
        MenuGuardarCancelar1.TeclaPresionada(e.KeyCode)
        MenuInsertarSuprimir1.TeclaPresionada(e.KeyCode)
    End Sub

    ''' <summary>
    ''' Notes already stored are kept in the list as Inactivo and Eliminar so GuardarNotas still
    ''' receives them. Notes that are only in memory are removed outright. Either way the rebind
    ''' hides the row.
    ''' </summary>
    Private Sub MenuInsertarSuprimir1_MenuSuprimir(sender As Object, e As EventArgs) Handles MenuInsertarSuprimir1.MenuSuprimir
        Try
            dgNota.EndEdit()

            If dgNota.RowCount > 0 Then
                Dim _currentNota As Nota = CType(dgNota.CurrentRow.DataBoundItem, Nota)
                _currentNota.Estatus = EnumEstatus.Registro.Inactivo
                If _currentNota.Edicion <> EnumEstatus.Edicion.Nuevo Then
                    'Si cumple con esta condicion se modificara el registro en la BD
                    _currentNota.Edicion = EnumEstatus.Edicion.Eliminar
                Else
                    'Si cumple con esta condicion se eliminara el registro de la Lista ya que solo esta en memoria
                    _listaNotas.Remove(CType(dgNota.CurrentRow.DataBoundItem, Nota))
                End If
            End If

            'Ocultando un registro del Grid
            MostrarListaNotas()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Chooses the input format for the cell editor by column name: decimal for amounts and rates,
    ''' short date for both dates, whole numbers for the document number. Other columns get no
    ''' special format.
    ''' </summary>
    Private Sub dgNota_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgNota.EditingControlShowing
        Try
            Dim columna As Integer = dgNota.CurrentCell.ColumnIndex
            Select Case dgNota.Columns(columna).Name.ToString
                Case "colTotal", "colGravado", "colExento", "colImpuesto", "colIva", "colSaldo", "colTasa"
                    UtilidadPlantilla.FormatoCeldaGrid(dgNota, e, columna, UtilidadPlantilla.TipoFormato.TipoDecimal)

                Case "colFecha", "colFechaVenc"
                    UtilidadPlantilla.FormatoCeldaGrid(dgNota, e, columna, UtilidadPlantilla.TipoFormato.TipoFechaCorto)

                Case "colNro"
                    UtilidadPlantilla.FormatoCeldaGrid(dgNota, e, columna, UtilidadPlantilla.TipoFormato.TipoEntero)
            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub dgNota_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgNota.CellEndEdit
        Try
            dgNota.EndEdit()

            Dim nota As New Nota
            nota = CType(dgNota.CurrentRow.DataBoundItem, Nota)

            ' Recomputes tax and total after any cell edit. For example, a taxed amount of 100
            ' with IVA 16 gives a tax of 16, and with an exempt amount of 20 the total is 136.
            nota.MontoImpuesto = nota.MontoGravado * (nota.Iva / 100)
            nota.MontoTotal = nota.MontoGravado + nota.MontoExento + nota.MontoImpuesto

            ' Refresh redraws the grid so the computed amounts appear, since they are set on the
            ' object and not through the cells.
            dgNota.Refresh()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub dgNota_KeyDown(sender As Object, e As KeyEventArgs) Handles dgNota.KeyDown
        Try
            If dgNota.RowCount > 0 Then
                Dim columna As Integer = dgNota.CurrentCell.ColumnIndex
                Dim registro As Integer = dgNota.CurrentCell.RowIndex
                Dim nombreColumna As String = dgNota.Columns(columna).Name.ToString

                Dim nota As New Nota
                nota = CType(dgNota.CurrentRow.DataBoundItem, Nota)

                ' Suppressing the key stops the grid's default move down a row on Enter, so Enter
                ' moves to the next column instead, except in the observation column.
                If e.KeyCode = Keys.Enter And dgNota.EndEdit = True Then
                    e.SuppressKeyPress = True
                    If nombreColumna <> "colObservacion" Then
                        'desplazar hacia la siguiente Columna
                        dgNota.CurrentCell = dgNota.Rows(registro).Cells(columna + 1)
                    End If

                    If nombreColumna = "colFechaVenc" Then
                        nota.FechaVencimiento = nota.FechaVencimiento.ToString()
                    End If

                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' For an NC note, editing the grid's third column (index 2) is blocked; other notes may edit
    ''' it.
    ''' </summary>
    Private Sub dgNota_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles dgNota.CellBeginEdit
        Try
            Dim dNota As New Nota
            dNota = CType(dgNota.CurrentRow.DataBoundItem, Nota)

            If dNota.Tipo = "NC" Then
                If e.ColumnIndex = 2 Then
                    e.Cancel = True
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

End Class
