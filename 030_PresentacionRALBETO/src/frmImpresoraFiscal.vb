' Keeps the fiscal printers in a list bound to the grid, loaded through CtrlImpresoraRALBETO and
' rebound after every change. Adding a row or editing a cell marks that row Actualizado. Aceptar
' commits the grid's pending edit, checks the registers with DatosCorrectos, sends the whole list
' to GuardarImpresoraFiscal and then reloads it from storage. Cancelar reloads the same way,
' dropping unsaved changes. The register and model combo columns are filled on load, before the
' printers are bound.
Imports EntidadNegocio.General
Imports EntidadNegocio.RALBETO
Imports EntidadNegocio.SDS
Imports LogicaNegocio.RALBETO
Imports LogicaNegocio.SDS

''' <summary>
''' The fiscal printer of each register: its model, port, serial and whether it prints the IGTF.
''' Rows edited or added are saved together; the payment types a saved printer knows are set in
''' frmTipoPagoImpresora, opened from the row's button.
''' </summary>
Public Class frmImpresoraFiscal
    ''' <summary>
    ''' Bound to the grid, so a grid row index is also an index into this list.
    ''' </summary>
    Private _listaImpresoraFiscal As New List(Of ImpresoraRALBETO)
    Private _ctrlImpresoraFiscal As New CtrlImpresoraRALBETO
    Private _listaCajas As New List(Of Caja)
    Private _listaModelos As New List(Of Impresora)

    Private Sub frmImpresoraFiscal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Presentacion.Plantilla.CeldaComboValor.Aplicar(dgImpresoraFiscal)
        Try
            dgImpresoraFiscal.AutoGenerateColumns = False
            _listaCajas = New CtrlCaja().ObtenerItems()
            ' Register 0 is put first so that a printer whose ICaja is 0 still has a matching
            ' entry in the combo column.
            Dim _sinCaja As New Caja
            _sinCaja.NumeroCaja = 0
            _listaCajas.Insert(0, _sinCaja)
            With ColCaja
                .DisplayMember = "NumeroCaja"
                .ValueMember = "NumeroCaja"
                .DataSource = _listaCajas
            End With
            _listaModelos = New CtrlImpresora().ObtenerItemsModeloImpresora()
            With ColModelo
                .DisplayMember = "Modelo"
                .ValueMember = "IdImpresora"
                .DataSource = _listaModelos
            End With
            CargarImpresoras()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CargarImpresoras()
        _listaImpresoraFiscal = _ctrlImpresoraFiscal.ObtenerImpresoraFiscal()
        MostrarImpresoras()
    End Sub

    Private Sub MostrarImpresoras()
        ' Clearing the source first makes the grid read the list again; without this, items added
        ' to the list would not show.
        dgImpresoraFiscal.DataSource = Nothing
        dgImpresoraFiscal.DataSource = _listaImpresoraFiscal
    End Sub

    ''' <summary>
    ''' A new printer starts on the first model, with no register; it is saved with the others.
    ''' </summary>
    Private Sub btnAgregar_Click(sender As Object, e As EventArgs) Handles btnAgregar.Click
        Try
            ' Commits the cell being edited to its row before the list changes and the grid is
            ' rebound.
            dgImpresoraFiscal.EndEdit()
            Dim _impresora As New ImpresoraRALBETO
            ' With no models loaded, IImpresora keeps whatever value a new ImpresoraRALBETO starts
            ' with.
            If _listaModelos.Count > 0 Then _impresora.IImpresora = _listaModelos(0).IdImpresora
            _impresora.Puerto = ""
            _impresora.Serial = ""
            ' The mark lets Aceptar find something to send, and it makes DatosCorrectos require a
            ' register for this row.
            _impresora.Edicion = EnumEstatus.Edicion.Actualizado
            _listaImpresoraFiscal.Add(_impresora)
            MostrarImpresoras()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Only rows marked Actualizado are sent, so an edit marks its row.
    ''' </summary>
    Private Sub dgImpresoraFiscal_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgImpresoraFiscal.CellEndEdit
        ' The index is checked against the list because the grid can report a row that has no item
        ' in the list.
        If e.RowIndex >= 0 AndAlso e.RowIndex < _listaImpresoraFiscal.Count Then
            _listaImpresoraFiscal(e.RowIndex).Edicion = EnumEstatus.Edicion.Actualizado
        End If
    End Sub

    Private Sub dgImpresoraFiscal_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgImpresoraFiscal.CellContentClick
        Try
            If e.RowIndex < 0 OrElse dgImpresoraFiscal.Columns(e.ColumnIndex).Name <> "ColTipoPago" Then Exit Sub
            Dim _impresora As ImpresoraRALBETO = _listaImpresoraFiscal(e.RowIndex)
            ' An IImpresoraFiscal of 0 marks a printer that has not been saved yet, so there is
            ' nothing to attach payment types to.
            If _impresora.IImpresoraFiscal = 0 Then
                MessageBox.Show("Guarde la impresora antes de configurar sus tipos de pago", "Impresora Fiscal", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim _frm As New frmTipoPagoImpresora(_impresora.IImpresoraFiscal, _impresora.BIGTF)
            _frm.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub dgImpresoraFiscal_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgImpresoraFiscal.DataError
        ' Cancelling suppresses the grid's default error dialog when a cell value, such as one
        ' missing from a combo list, can't be shown or committed.
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' A register takes one fiscal printer, and an edited printer needs a register.
    ''' </summary>
    Private Function DatosCorrectos() As Boolean
        ' With registers 1, 2 and 2 there are 3 items but only 2 distinct, so the check fails.
        ' Printers on register 0 are left out, so any number of them may have no register.
        Dim _cajas = (From x In _listaImpresoraFiscal Where x.ICaja > 0 Select x.ICaja).ToList
        If _cajas.Count > _cajas.Distinct.Count Then
            MessageBox.Show("Existen cajas repetidas. por favor verifique", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        ' A new or edited printer, however, is refused while its register is 0.
        If _listaImpresoraFiscal.Exists(Function(x) x.ICaja = 0 And x.Edicion = EnumEstatus.Edicion.Actualizado) Then
            MessageBox.Show("Debe asociar una caja a la impresora. por favor verifique", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        Return True
    End Function

    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            ' Committing here runs CellEndEdit for the last edited cell, so its row is marked
            ' before the checks below.
            dgImpresoraFiscal.EndEdit()
            ' When no row is marked, nothing is saved and no message is shown.
            If Not _listaImpresoraFiscal.Exists(Function(x) x.Edicion = EnumEstatus.Edicion.Actualizado) Then Exit Sub
            If Not DatosCorrectos() Then Exit Sub
            ' Both marked and unmarked rows are sent; after a successful save, reloading replaces
            ' the edited list with what storage returns.
            If _ctrlImpresoraFiscal.GuardarImpresoraFiscal(_listaImpresoraFiscal) Then
                CargarImpresoras()
                MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Discards unsaved edits by reloading the stored printers.
    ''' </summary>
    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        Try
            CargarImpresoras()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub

    Private Sub frmImpresoraFiscal_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

End Class
