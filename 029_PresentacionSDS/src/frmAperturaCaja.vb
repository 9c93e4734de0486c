' A Windows Forms dialog that opens the cash register assigned to the current workstation for the
' logged-in user. When the form is shown, a chain of checks runs: workstation date against server
' date, register lookup by machine name, active flag, last opening status, Z-close limits and
' other open registers for the user. Any failed check shows a message and disposes the form. If
' all pass, the register's opening payment types are bound to the grid, and each cell edit
' recomputes the base amount. On accept, a save list is built from the grid rows and catalogue
' factors and passed to GuardarApertura together with the shared _caja instance.
Imports System.Collections.Generic
Imports System.Linq
Imports EntidadNegocio.CMS
Imports EntidadNegocio.FMS
Imports EntidadNegocio.SDS
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.CMS
Imports LogicaNegocio.FMS
Imports LogicaNegocio.SDS
Imports Presentacion.Plantilla

Public Class frmAperturaCaja

#Region "Declaraciones"

    Private _ctrlaperturacaja As CtrlAperturaCaja
    ''' <summary>
    ''' Replaced in the Shown handler by the register found for this station. It holds the
    ''' ListaTipoPagos bound to the grid and the ListaUsuarios, and AsociarDatos fills it in before
    ''' saving.
    ''' </summary>
    Private _caja As Caja
    Private _ctrlcaja As CtrlCaja
    Private _ctrlTipoPagos As New CtrlTipoPago
    ''' <summary>
    ''' Rebuilt from the grid rows on every accept; this is the list handed to GuardarApertura.
    ''' </summary>
    Private _listaTipoPagos As New List(Of TipoPago)
    ''' <summary>
    ''' Payment-type catalogue with FactorValor, reloaded by FactoValor on each accept so
    ''' AsociarDatos can look up conversion factors.
    ''' </summary>
    Private _listaFactor As New List(Of TipoPago)
    ''' <summary>
    ''' Running total, recomputed for display in CellEndEdit and again in AsociarDatos for the saved
    ''' opening amount.
    ''' </summary>
    Private _Monto As Decimal

#End Region

#Region "Metodos Generados"

    ''' <summary>
    ''' Creates the controllers and a placeholder Caja so the fields are not Nothing before the
    ''' Shown handler replaces _caja.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        _ctrlaperturacaja = New CtrlAperturaCaja
        _caja = New Caja
        _ctrlcaja = New CtrlCaja
    End Sub

    Private Sub frmAperturaCaja_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Hides the cancel item, so leaving goes through MenuSalir, whose Close passes through
            ' the FormClosing confirmation.
            MenuAceptarCancelar1.mstpItemCancelar.Visible = False
            Me.HelpTopicID = 5
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuAceptar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            ' EndEdit commits any value still being typed into the bound row before it is read.
            ' FactoValor must run before AsociarDatos because AsociarDatos looks up factors in
            ' _listaFactor. Exceptions rethrown by either land in the catch below, and nothing is
            ' saved.
            dgFormaPago.EndEdit()
            FactoValor()
            AsociarDatos()
            If _ctrlcaja.GuardarApertura(_caja, _listaTipoPagos) Then
                MessageBox.Show("Apertura de caja realizado", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Dispose()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub

#End Region

#Region "Metodos Estructurados"


    Private Sub ObtenerFormasDePago()
        Try
            ' Fetches the opening payment types for this register number into
            ' _caja.ListaTipoPagos, which MostrarFormasDePago binds to the grid.
            _caja.ListaTipoPagos = _ctrlcaja.ObtenerFormaPagoApertura(_caja.NumeroCaja)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MostrarFormasDePago()
        Try
            ' With auto-generation off, only the designer-defined columns appear; clearing
            ' DataSource first forces the grid to rebind to the list.
            dgFormaPago.AutoGenerateColumns = False
            dgFormaPago.DataSource = Nothing
            dgFormaPago.DataSource = _caja.ListaTipoPagos
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub dgFormaPago_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgFormaPago.DataError
        ' Having this handler keeps the grid from showing its default error dialog when a typed
        ' value fails conversion, and Cancel rejects that change.
        e.Cancel = True
    End Sub


    Private Sub dgFormaPago_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles dgFormaPago.EditingControlShowing
        Try
            Dim iColumnaEditar As Integer

            'Obteniendo indice de columna que esta en edicion
            iColumnaEditar = dgFormaPago.CurrentCell.ColumnIndex

            'Definiendo Procedimiento de Formato
            If dgFormaPago.Columns(iColumnaEditar).Name.ToString() = "colMonto" Then
                UtilidadPlantilla.FormatoCeldaGrid(dgFormaPago, e, iColumnaEditar, UtilidadPlantilla.TipoFormato.Moneda)
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub dgFormaPago_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgFormaPago.CellEndEdit
        Try
            Dim indice As Integer

            'Obteniendo indice de columna que esta en edicion
            indice = dgFormaPago.CurrentCell.ColumnIndex
            dgFormaPago.Columns(indice).Name.ToString()
            Dim tpago As New TipoPago
            _Monto = 0

            ' Sums every row: the amount is multiplied by Tasa when Tasa is positive, otherwise it
            ' is taken as is. For example, 10 at Tasa 4.5 plus 20 at Tasa 0 gives 45 + 20 = 65,
            ' shown as 65.00. Saving recomputes the total with catalogue FactorValor instead of
            ' Tasa.
            For Each formaPago In _caja.ListaTipoPagos
                If formaPago.Tasa > 0 Then
                    _Monto += formaPago.MontoApertura * formaPago.Tasa
                Else
                    _Monto += formaPago.MontoApertura
                End If
            Next
            ' Grouped with two decimals, so 1234.5 displays as 1,234.50 under a culture that uses
            ' comma grouping.
            txtMontoBase.Text = Format(_Monto, "##,##0.00")
            dgFormaPago.Refresh()
        Catch ex As Exception
        End Try
    End Sub


    Private Sub frmAperturaCaja_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Every close, including the one from MenuSalir, asks for confirmation; answering No
        ' cancels the close.
        If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            e.Cancel = True
        End If
    End Sub

    Private Sub frmAperturaCaja_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

    Private Sub frmAperturaCaja_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Drops the references once the form is disposed.
        _ctrlaperturacaja = Nothing
        _caja = Nothing
        _ctrlcaja = Nothing
    End Sub

#End Region

#Region "nuevos metodos"

    Private Sub frmAperturaCaja_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Each guard below shows a message, disposes the form and returns, so the first failing
        ' check stops the rest. An unexpected exception also disposes the form.
        Try
            'verificando fechas.
            Dim ctrlConfig As New CtrlConfiguracion
            Dim servidor As Date = ctrlConfig.ObtenerFechaServidor
            ' Only the short-date strings are compared, so differences in time of day pass this
            ' check.
            If (FormatDateTime(System.DateTime.Now, DateFormat.ShortDate) <> (FormatDateTime(servidor, DateFormat.ShortDate))) Then

                MessageBox.Show("La Fecha de la Estación es Diferente a la Fecha del Servidor.!" & Chr(13) & _
                "Se Recomienda Configurar la Fecha de la Estación." & Chr(13) & "Fecha del Servidor:" & servidor, _
                "Apertura de Caja", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.Dispose()
                Return

            End If

            ' Looks up the register by this machine's name; Nothing means no register is set up
            ' for the station.
            _caja = _ctrlcaja.ObtenerCajaPorEstacion(My.Computer.Name)
            If (IsNothing(_caja)) Then
                MessageBox.Show("Estación No Configurada Para Punto De Venta.!" & Chr(13) & _
                "Se Recomienda Configurar la Caja.", _
                "Apertura de Caja", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.Dispose()
                Return

            End If
            ' The case-insensitive comparison guards against a returned register whose station
            ' name does not match this machine.
            If (UCase(_caja.NombreEstacion) <> UCase(My.Computer.Name)) Then

                MessageBox.Show("Estación no Configurada para Punto de Venta.!" & Chr(13) & _
                "Se Recomienda Configurar la Caja.", "Punto de Venta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.Dispose()
                Return
            End If

            If (_caja.Activo = 0) Then

                MessageBox.Show("La caja está Inactiva" & Chr(13) & "Se Recomienda Configurar la Caja.", "Punto de Venta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.Dispose()
                Return

            End If

            _caja.ListaUsuarios = _ctrlcaja.ObtenerUsuarios(_caja.NumeroCaja)
            Dim caja2 As New Caja
            ' Nothing means the register has no previous opening, which is allowed. "AB" (reported
            ' as open) and "BL" (reported as blocked) both stop the opening; "AB" is also the
            ' status AsociarDatos writes on save.
            caja2 = _ctrlcaja.ObtenerUltimaApertura(_caja.NumeroCaja)
            If Not (IsNothing(caja2)) Then
                If caja2.EstatusCaja = "AB" Then

                    MessageBox.Show("La Caja Esta Abierta.!", "Apertura de Caja", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.Dispose()
                    Return
                ElseIf caja2.EstatusCaja = "BL" Then

                    MessageBox.Show("La Caja Esta Bloqueada.!", "Apertura de Caja", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.Dispose()
                    Return
                End If
            End If
            Dim caja3 As New Caja
            caja3 = _ctrlcaja.ObtenerCierrePorCajaYFecha(_caja.NumeroCaja, Date.Now)

            ' Three queries with different codes; going by their messages, a False result means
            ' the Z-close limit is used up, a Z close is pending, or a Z is being printed.
            If _ctrlcaja.ObtenerCierreDiarioValido(_caja.NumeroCaja, 1) = False Then

                MessageBox.Show("No se puede Aperturar Caja. Se Completó la Cantidad de Cierres Z Permitidos.! ", "Caja", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.Dispose()
                Return

            End If

            If _ctrlcaja.ObtenerCierreDiarioValido(_caja.NumeroCaja, 4) = False Then

                MessageBox.Show("Existe un Cierre Z pendiente por realizar! ", "Caja", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.Dispose()
                Return

            End If

            If _ctrlcaja.ObtenerCierreDiarioValido(_caja.NumeroCaja, 5) = False Then

                MessageBox.Show("Hay un Z en proceso de impresión.! ", "Caja", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.Dispose()
                Return

            End If
            Dim cajaAbierta As Integer = 0

            ' A positive result is the number of another register this user already has open,
            ' which blocks opening a second one.
            cajaAbierta = _ctrlcaja.ObtenerUsuarioPorCaja(Configuracion.Usuario.Codigo)
            If cajaAbierta > 0 Then
                MessageBox.Show("El Usuario tiene la caja N° " & cajaAbierta.ToString & " abierta", "Apertura de Caja", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.Dispose()
                Return

            End If
            txtEstacion.Text = _caja.NombreEstacion
            txtUsuarioCajero.Text = Configuracion.Usuario.Nombre
            txtNumeroCaja.Text = _caja.NumeroCaja
            ' The base amount starts at zero and only changes once a grid cell is edited.
            txtMontoBase.Text = Format(0, "##,##0.00")

            If (IsNothing(caja2)) Then

                caja2 = New Caja

            End If
            ' Loading must come before display, because MostrarFormasDePago binds whatever
            ' ListaTipoPagos holds.
            ObtenerFormasDePago()
            MostrarFormasDePago()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Dispose()
        End Try
    End Sub

    Private Function UsuarioActivoEstaConfigurado() As Boolean

        ' Returns True when at least one entry in ListaUsuarios has the current user's code and
        ' active status; duplicate entries still give True. And is not short-circuited, so both
        ' conditions are evaluated for every entry.
        If _caja.ListaUsuarios.Where(Function(X) X.Codigo = Configuracion.Usuario.Codigo And X.Status = EntidadNegocio.General.EnumEstatus.Registro.Activo).Select(Function(X) X.Codigo).Count = 0 Then

            Return False
        Else
            Return True

        End If
    End Function


    Private Sub txtMontoBase_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtMontoBase.KeyPress
        ' Accepts only digits and control keys such as Backspace, so decimal separators, group
        ' separators and minus signs cannot be typed here.
        If Char.IsDigit(e.KeyChar) Then
            ' el carácter tecleado es un dígito, pasamos el evento
            e.Handled = False


        ElseIf Char.IsControl(e.KeyChar) Then
            ' el carácter tecleado es una tecla de control, pasamos el evento
            e.Handled = False

        Else
            ' el carácter tecleado es alguna otra cosa, no dejamos pasar el evento
            e.Handled = True
        End If
    End Sub

#End Region

#Region "Metodos Asociados Apertura"

    Private Sub FactoValor()
        Try
            ' Throw rethrows the original exception to MenuAceptar, which reports it and skips the
            ' save.
            _listaFactor = _ctrlTipoPagos.ObtenerItems()
        Catch ex As Exception
            Throw
        End Try
    End Sub
    Private Sub AsociarDatos()


        Try

            ' Header fields are copied back from the text boxes that the Shown handler filled.
            _caja.NombreEstacion = txtEstacion.Text
            _caja.Usuario.Nombre = txtUsuarioCajero.Text
            _caja.Usuario.Codigo = Configuracion.Usuario.Codigo
            _caja.NumeroCaja = txtNumeroCaja.Text
            _caja.EstatusCaja = "AB"

            ' Clearing the list and total keeps a retried accept after a failed save from
            ' duplicating rows or inflating the amount.
            _listaTipoPagos.Clear()
            _Monto = 0

            For Each tpago In _caja.ListaTipoPagos

                Dim tpagobd As New TipoPago

                tpagobd.NumeroApertura = _caja.NumeroApertura
                tpagobd.Usuario.Codigo = Configuracion.Usuario.Codigo
                tpagobd.NumeroCaja = _caja.NumeroCaja
                tpagobd.IdTipoPago = tpago.IdTipoPago
                tpagobd.Descripcion = tpago.Descripcion
                tpagobd.Sistema = tpago.Sistema

                ' If a payment type is missing from the catalogue, Find returns Nothing and
                ' reading FactorValor throws, which aborts the whole save. With a positive factor,
                ' the typed amount is treated as a count. For example, 3 at factor 20 gives
                ' CantidadTipoPago 3, Apertura 60 and Tasa 20, and adds 60 to the total. CInt
                ' rounds to even, so 2.5 becomes 2.
                If _listaFactor.Find(Function(x) x.IdTipoPago = tpago.IdTipoPago).FactorValor > 0 Then

                    tpagobd.CantidadTipoPago = CInt(tpago.MontoApertura)
                    tpagobd.Apertura = tpago.MontoApertura * _listaFactor.Find(Function(x) x.IdTipoPago = tpago.IdTipoPago).FactorValor
                    _Monto += tpago.MontoApertura * _listaFactor.Find(Function(x) x.IdTipoPago = tpago.IdTipoPago).FactorValor
                    tpagobd.Tasa = _listaFactor.Find(Function(x) x.IdTipoPago = tpago.IdTipoPago).FactorValor

                Else

                    ' Without a factor, the typed amount is the money value itself and no count is
                    ' recorded.
                    tpagobd.CantidadTipoPago = 0
                    tpagobd.Apertura = tpago.MontoApertura
                    _Monto += tpago.MontoApertura

                End If

                tpagobd.Fisico = tpago.Fisico
                tpagobd.Tesoreria = tpago.Tesoreria
                tpagobd.Pase = tpago.Pase
                tpagobd.Diferencia = tpago.Diferencia
                tpagobd.Observacion = ""


                _listaTipoPagos.Add(tpagobd)

            Next
            ' The total goes through the same two-decimal format as the display, so 65 is assigned
            ' as "65.00".
            _caja.MontoApertura = Format(_Monto, "##,##0.00")

        Catch ex As Exception
            Throw
        End Try

    End Sub
#End Region

End Class
