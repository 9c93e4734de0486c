' Records a cash flow against the latest opening of the cash register configured for this
' computer. When the form is shown it looks up the register by machine name and then that
' register's last opening. The form closes itself if either is missing, if the opening has status
' "CE", or if the logged-in user is not the opening's user and is not "ADMINISTRADOR". Otherwise
' it fills the header, binds the opening's payment types to the grid, and recomputes the total
' after each cell edit. Accepting copies the grid rows into separate payment records and passes
' the register and those records to the controller to be saved.
Imports EntidadNegocio.SDS
Imports LogicaNegocio.SDS
Imports LogicaNegocio.FMS
Imports Presentacion.Plantilla

Public Class frmFlujoCaja

    ''' <summary>
    ''' Register for this station; its ListaTipoPagos is the grid's data source and the list read by
    ''' the total and the save loop.
    ''' </summary>
    Private _caja As New Caja
    Private _ctrlcaja As New CtrlCaja

    Private _ctrlTipoPagos As New CtrlTipoPago
    ''' <summary>
    ''' Rebuilt by AsociarDatos on each accept and passed to GuardarFlujoCaja alongside _caja.
    ''' </summary>
    Private _listaTipoPagos As New List(Of EntidadNegocio.FMS.TipoPago)
    ''' <summary>
    ''' Filled by ObtenerFormasDePago with the items returned by CtrlTipoPago.ObtenerItems.
    ''' </summary>
    Private _listaFactor As New List(Of EntidadNegocio.FMS.TipoPago)

    ''' <summary>
    ''' Latest opening of the register; its NumeroApertura is stamped on every saved payment record.
    ''' </summary>
    Private _cajaApertura As New Caja

    ''' <summary>
    ''' Sum of the grid amounts in base currency, recomputed from zero after each cell edit.
    ''' </summary>
    Private _Monto As Decimal

    ''' <summary>
    ''' Only the menu is adjusted here; the register and opening are loaded from the Shown handler.
    ''' </summary>
    Private Sub frmFlujoCaja_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            MenuAceptarCancelar1.mstpItemCancelar.Visible = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ObtenerCaja()
        Try
            ' The station is identified by the machine name, and Nothing means no register is
            ' configured for it.
            _caja = _ctrlcaja.ObtenerCajaPorEstacion(My.Computer.Name)
            If IsNothing(_caja) Then
                MessageBox.Show("Estación No Configurada Para Punto De Venta.!" & vbCr & "Se Recomienda Configurar la Caja.", "Flujo de Caja" _
                                , MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' No Exit Sub follows, so ObtenerAperturaCaja still runs from Shown, but its
                ' Nothing check on _caja skips all of its work.
                Me.Dispose()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ObtenerAperturaCaja()
        Try
            If Not IsNothing(_caja) Then

                _cajaApertura = _ctrlcaja.ObtenerUltimaApertura(_caja.NumeroCaja)
                ' When no opening is returned, no cash flow may be recorded and the form is
                ' closed.
                If IsNothing(_cajaApertura) Then
                    MessageBox.Show("No Existe Apertura de Caja.!", "Flujo de Caja" _
                    , MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                    Me.Dispose()
                    Exit Sub
                End If

                If Not IsNothing(_cajaApertura) Then
                    ' A status of "CE" is handled exactly like a missing opening.
                    If _cajaApertura.EstatusCaja = "CE" Then
                        MessageBox.Show("No Existe Apertura de Caja.!", "Flujo de Caja" _
                        , MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Me.Dispose()
                        Exit Sub
                    End If

                    ' Because this uses And rather than AndAlso, both login comparisons are always
                    ' evaluated.
                    If _cajaApertura.Usuario.Login <> EntidadNegocio.CMS.Configuracion.Usuario.Login And EntidadNegocio.CMS.Configuracion.Usuario.Login <> "ADMINISTRADOR" Then
                        MessageBox.Show("El usuario logueado no coincide con el usuario de la apertura de Caja.!", "Flujo de Caja" _
                                        , MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        Me.Dispose()
                        Exit Sub
                    End If
                End If

                ' Header fields are filled first, then the opening's payment types are loaded into
                ' _caja and bound to the grid.
                MostrarDatos()

                ObtenerFormasDePago()

                MostrarFormasDePago()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MostrarDatos()
        Try
            txtEstacion.Text = _caja.NombreEstacion
            txtUsuario.Text = EntidadNegocio.CMS.Configuracion.Usuario.Nombre
            txtNumeroCaja.Text = _caja.NumeroCaja
            txtMontoApertura.Text = _caja.MontoApertura
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ObtenerFormasDePago()
        Try
            _listaFactor = _ctrlTipoPagos.ObtenerItems

            ' Replaces the register's payment list with the payment types of its opening, which
            ' become the grid rows.
            _caja.ListaTipoPagos = _ctrlcaja.ObtenerFormaPagoApertura(_caja.NumeroCaja)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MostrarFormasDePago()
        Try
            dgFormaPago.AutoGenerateColumns = False
            ' Clearing the source first makes the grid rebind to the new list object.
            dgFormaPago.DataSource = Nothing
            dgFormaPago.DataSource = _caja.ListaTipoPagos
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frmFlujoCaja_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try
            ObtenerCaja()
            ObtenerAperturaCaja()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub dgFormaPago_EditingControlShowing(sender As Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgFormaPago.EditingControlShowing
        Try
            ' Only the amount column's editor is given decimal formatting.
            Dim Col As Integer = dgFormaPago.CurrentCell.ColumnIndex 'Indico la columna actual
            If dgFormaPago.Columns(Col).Name.ToString = "colMonto" Then
                UtilidadPlantilla.FormatoCeldaGrid(dgFormaPago, e, Col, UtilidadPlantilla.TipoFormato.Decimales)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub dgFormaPago_CellEndEdit(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgFormaPago.CellEndEdit
        Try
            ' Rows with a positive Tasa are converted by multiplying. For example, 10 at Tasa 35
            ' plus 50 at Tasa 0 gives 400.
            _Monto = 0

            For Each dato In _caja.ListaTipoPagos
                If dato.Tasa > 0 Then
                    _Monto += dato.MontoApertura * dato.Tasa
                Else
                    _Monto += dato.MontoApertura
                End If
            Next
            ' A Decimal plus a String is added numerically, so with an opening of 100 and 400 from
            ' the grid the text becomes 500. _caja.MontoApertura changes only on accept, so
            ' repeated edits do not accumulate.
            txtMontoApertura.Text = _caja.MontoApertura + Format(_Monto, "##,##0.00")

            dgFormaPago.Refresh()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            ' Commits the cell still being edited so its value reaches ListaTipoPagos before
            ' AsociarDatos reads it.
            dgFormaPago.EndEdit()
            AsociarDatos()

            ' The form is disposed only when the save reports success; otherwise it stays open for
            ' another attempt.
            If _ctrlcaja.GuardarFlujoCaja(_caja, _listaTipoPagos) Then
                MessageBox.Show("Flujo de Caja realizado con éxito", "Guardar información", MessageBoxButtons.OK, _
               MessageBoxIcon.Information)
                Me.Dispose()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub AsociarDatos()
        Try
            _caja.NumeroCaja = txtNumeroCaja.Text
            ' Stores the displayed total, which already includes the grid amounts converted by
            ' rate.
            _caja.MontoApertura = txtMontoApertura.Text

            ' Cleared so that a retry after a failed save does not add duplicate records.
            _listaTipoPagos.Clear()

            For Each dato In _caja.ListaTipoPagos
                Dim _tipoPago As New EntidadNegocio.FMS.TipoPago

                _tipoPago.NumeroApertura = _cajaApertura.NumeroApertura
                _tipoPago.Usuario.Codigo = EntidadNegocio.CMS.Configuracion.Usuario.Codigo
                _tipoPago.NumeroCaja = _caja.NumeroCaja
                _tipoPago.IdTipoPago = dato.IdTipoPago
                _tipoPago.Descripcion = dato.Descripcion
                _tipoPago.Tasa = dato.Tasa

                ' For a rated type, the entered amount is kept as a quantity and converted for
                ' Apertura: 10 at Tasa 35 gives CantidadTipoPago 10 and Apertura 350. An unrated
                ' type gets quantity 0 and keeps its amount unchanged.
                If _tipoPago.Tasa > 0 Then
                    _tipoPago.CantidadTipoPago = dato.MontoApertura
                    _tipoPago.Apertura = dato.MontoApertura * _tipoPago.Tasa
                Else
                    _tipoPago.CantidadTipoPago = 0
                    _tipoPago.Apertura = dato.MontoApertura
                End If

                _listaTipoPagos.Add(_tipoPago)
            Next

        Catch ex As Exception
            ' Rethrown so the accept handler shows the error and skips the save.
            Throw
        End Try
    End Sub


    Private Sub frmFlujoCaja_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Every key code the form receives is handed to the menu control.
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

End Class
