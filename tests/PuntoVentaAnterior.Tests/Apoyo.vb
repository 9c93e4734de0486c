Imports EntidadNegocio.MMS

''' <summary>
''' What the tests of the older point-of-sale screens add to the shared helpers of
''' frmPuntoVentaNew's tests (tests/PuntoVenta.Tests/Apoyo.vb, compiled here too): keys on a
''' form, a search in a grid's entry row, and the payment dialog filled in.
''' </summary>
Friend Module ApoyoAnterior

    ''' <summary>
    ''' Presses a key on a form as the keyboard does while one of its grids is being edited: the
    ''' form sees it first, as a command key.
    ''' </summary>
    Public Sub Comando(ByVal forma As Form, ByVal tecla As Keys)
        forma.GetType().GetMethod("ProcessCmdKey", BindingFlags.Instance Or BindingFlags.NonPublic) _
            .Invoke(forma, New Object() {New Message(), tecla})
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Types texto in the grid's entry row and presses Enter, as the user does in the grid.
    ''' </summary>
    Public Sub Buscar(ByVal forma As Form, ByVal dg As DataGridView, ByVal texto As String)
        dg.Focus()
        dg.CurrentCell = dg.Rows(dg.RowCount - 1).Cells("Descripcion")
        If Not dg.IsCurrentCellInEditMode Then dg.BeginEdit(True)
        dg.EditingControl.Text = texto
        Comando(forma, Keys.Enter)
    End Sub

    ''' <summary>
    ''' The payment dialog as the cashier fills it: the customer by RIF, efectivo in cash, accept;
    ''' the change goes back in cash and the sale's message is closed.
    ''' </summary>
    Public Sub Pagar(ByVal dialogo As Form, ByVal cliente As Cliente, ByVal forma As TipoPago, ByVal efectivo As Decimal)
        Select Case dialogo.Name
            Case "frmPagoVenta"
                Dim cedula As TextBox = Control(Of TextBox)(dialogo, "txtCedulaRif")
                cedula.Text = cliente.Rif
                Tecla(cedula, Keys.Enter)
                Dim pagos As DataGridView = Control(Of DataGridView)(dialogo, "dgPagoPrincipal")
                Dim fila As Integer = pagos.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CType(r.DataBoundItem, FacturaPago).IdTipoPago = forma.IdTipoPago).Index
                Editar(pagos, fila, "Monto", efectivo)
                Control(Of Presentacion.Plantilla.MenuAceptarCancelar)(dialogo, "MenuAceptarCancelar1").mstpItemAceptar.PerformClick()
                If dialogo.DialogResult = DialogResult.None Then Tecla(dialogo, Keys.Escape)
            Case "frmPagoVentaVuelto"
                Dim vuelto As DataGridView = Control(Of DataGridView)(dialogo, "dgVuelto")
                For Each fila As DataGridViewRow In vuelto.Rows
                    CType(fila.DataBoundItem, FacturaPago).Monto = 0
                Next
                Dim efectivoFila As Integer = vuelto.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CType(r.DataBoundItem, FacturaPago).IdTipoPago = forma.IdTipoPago).Index
                Editar(vuelto, efectivoFila, "colMonto", Control(Of Label)(dialogo, "lblCambio").Text)
                Control(Of Presentacion.Plantilla.MenuAceptarCancelar)(dialogo, "MenuAceptarCancelar1").mstpItemAceptar.PerformClick()
            Case "frmMensajeVenta"
                Control(Of Button)(dialogo, "btnAceptar").PerformClick()
        End Select
    End Sub
End Module
