' Runs the daily cash close (Cierre Z) for the register tied to this workstation by queuing print
' requests rather than talking to the printer directly. When the form is shown, it finds the
' register by computer name, loads its latest opening and every opening on that date into the
' grid, and builds the close record. Accept runs three server-side checks in order, asks for
' confirmation, then queues a CierreZCaja entry and shows a modal notice. The reprint button
' queues a ReimprimirZCaja entry carrying the typed Z number. Disposal drops the held objects and
' closes the fiscal printer's serial port when one is held.
Imports LogicaNegocio.SDS
Imports EntidadNegocio.SDS
Imports Presentacion.Plantilla
Imports EntidadNegocio.General
Imports LogicaNegocio.RALBETO
Imports EntidadNegocio.RALBETO

Public Class frmCierreCaja

#Region "Declaracion de Variables"

    ''' <summary>
    ''' Register resolved from the computer name in the Shown handler; the constructor's empty
    ''' instance only keeps early field access from hitting Nothing.
    ''' </summary>
    Private _caja As Caja
    Private _cierrediario As CierreDiario
    Private _ctrlcierrediario As CtrlCierreDiario
    ''' <summary>
    ''' Latest opening for the register; its NumeroApertura goes into every queue entry, and its
    ''' FechaApertura selects which openings are listed.
    ''' </summary>
    Private _aperturacaja As AperturaCaja
    Private _ctrlaperturacaja As CtrlAperturaCaja
    Private _ctrlcaja As CtrlCaja
    ''' <summary>
    ''' Openings of the current date, bound to dgAperturas.
    ''' </summary>
    Private _listaperturacaja As List(Of AperturaCaja)
    ''' <summary>
    ''' Writes ColaImpresion entries.
    ''' </summary>
    Private _ctrlImpresora As New CtrlImpresora
    Private _status As StatusStrip
    Private _label As ToolStripLabel

#End Region

#Region "Constructores"

    ''' <summary>
    ''' Every field is given an object here so handlers that run before Shown finishes can read them
    ''' without null checks.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        _caja = New Caja
        _ctrlcierrediario = New CtrlCierreDiario
        _aperturacaja = New AperturaCaja
        _aperturacaja.UsuarioCajero = New Usuario
        _ctrlaperturacaja = New CtrlAperturaCaja
        _ctrlcaja = New CtrlCaja
        _cierrediario = New CierreDiario
        _listaperturacaja = New List(Of AperturaCaja)
    End Sub

#End Region

#Region "Metodos"

    Private Sub MenuAceptarCancelar1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.Load
        ' Hiding Cancel leaves only Accept and Exit, so the close can only be confirmed or the
        ' window left.
        MenuAceptarCancelar1.mstpItemCancelar.Visible = False
    End Sub

    Private Function ObtenerUltimoZimpreso() As Integer
        Try
            Dim _ultimoz As Integer = 0
            _ultimoz = _ctrlimpresorafiscal.ObtenerUltimoZ(_caja.TipoImpresoraFiscal, FormatDateTime(_aperturacaja.FechaApertura, DateFormat.ShortDate))
            'Reintentando la consulta
            If _ultimoz <= 0 Then
                For _intento As Integer = 0 To 5
                    System.Threading.Thread.Sleep(500)
                    _ultimoz = 0
                    _ultimoz = _ctrlimpresorafiscal.ObtenerUltimoZ(_caja.TipoImpresoraFiscal, FormatDateTime(_aperturacaja.FechaApertura, DateFormat.ShortDate))
                    If _ultimoz > 0 Then
                        _intento = 6
                    End If
                Next
            End If
            Return _ultimoz
        Catch ex As Exception
            Return 0
        End Try

    End Function

    Private Sub MenuAceptarCancelar1_MenuAceptar(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        CierreDiario()
    End Sub

    ''' <summary>
    ''' Each failed precondition shows its reason and ends the form with Dispose, so the user must
    ''' reopen it after fixing the cause; the checks stop at the first failure.
    ''' </summary>
    Private Sub CierreDiario()
        Try

            'Si No hay cajas abiertas
            If Not _ctrlcaja.ObtenerCierreDiarioValido(_caja.NumeroCaja, EnumTipos.ConsultaCierreDiario.CajasAbiertas) Then
                MessageBox.Show("Existen Cajas Abiertas, no puede realizar Cierre Diario.! ", "Cierre Diario", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.Dispose()
                Exit Sub
            End If

            'Verifico que esxista alguna apertura diaria sin cierre diario
            If Not _ctrlcaja.ObtenerCierreDiarioValido(_caja.NumeroCaja, EnumTipos.ConsultaCierreDiario.CierresPendientes) Then
                MessageBox.Show("No existen cierres diarios pendientes por realizar.! ", "Caja", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.Dispose()
                Exit Sub
            End If

            'Verificar que no haya una Z pendiente de generarse en cola
            If Not _ctrlcaja.ObtenerCierreDiarioValido(_caja.NumeroCaja, EnumTipos.ConsultaCierreDiario.ColaImpresion) Then
                MessageBox.Show("Hay un Z en proceso de impresión.! ", "Caja", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.Dispose()
                Exit Sub
            End If

            ' The wait cursor is set before the confirmation box; answering No restores it, while
            ' Yes keeps it until the form is disposed.
            Me.Cursor = Cursors.WaitCursor

            If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                _cierrediario.NumeroReporteZ = 0
                ' If queuing fails, ImprimirCierreZ throws, so the Dispose below is skipped and
                ' the Catch shows the message while the form stays open for another try.
                ImprimirCierreZ()
                Me.Dispose()
            Else
                Me.Cursor = Cursors.Default
            End If


        Catch ex As Exception
            ' Restores the cursor here because any exception after the wait cursor was set would
            ' otherwise leave it on.
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ImprimirCierreZ()

        If VerificarCajasAbiertasPull() Then
            ' Passes 0 as the number for a new close; the reprint path passes the number typed by
            ' the user instead.
            If Not CBool(EnviarAColaImpresion(0, EnumTipos.EnumTipoColaImpresion.CierreZCaja)) Then
                Throw New Exception("No se pudo enviar el Cierre Z a la cola de impresión.")
            End If
            ' The notice is modal, so the caller's Dispose runs only after the user dismisses it.
            _ComenzandoImpresion("Imprimiendo Cierre Z", "Cierre Z enviado a la impresora fiscal")
        End If
    End Sub

    ''' <summary>
    ''' Unlike ImprimirCierreZ, a queue failure here is reported with a message rather than thrown,
    ''' because the button handler that calls it has no Catch.
    ''' </summary>
    Private Sub ReImprimirCierreZ()

        If VerificarCajasAbiertasPull() Then
            ' The text is converted without checks because BtnReimprimirZ_Click has already
            ' confirmed that it parses as a positive integer.
            If CBool(EnviarAColaImpresion(CType(TBxReimprimirZ.Text, Integer), EnumTipos.EnumTipoColaImpresion.ReimprimirZCaja)) Then
                _ComenzandoImpresion("Reimprimiendo Cierre Z", "Cierre Z enviado a la impresora fiscal")
            Else
                MessageBox.Show("No se pudo enviar el Cierre Z a la cola de impresión.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub


    Private Function VerificarCajasAbiertasPull() As Boolean
        Return True
    End Function


#End Region

    ''' <summary>
    ''' Fields are released in any order; the fiscal printer controller is the only one whose serial
    ''' port is closed, and only when the field is set.
    ''' </summary>
    Private Sub frmCierreCaja_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        _ctrlcierrediario = Nothing
        _caja = Nothing
        _aperturacaja = Nothing
        _ctrlaperturacaja = Nothing
        _ctrlcaja = Nothing
        _cierrediario = Nothing
        _listaperturacaja = Nothing
        If _ctrlimpresorafiscal IsNot Nothing Then
            _ctrlimpresorafiscal.CerrarPuertoSerial()
            _ctrlimpresorafiscal = Nothing
        End If
    End Sub

    ''' <summary>
    ''' The Exit menu calls Close, so leaving that way also goes through this Yes/No prompt;
    ''' answering No keeps the form open.
    ''' </summary>
    Private Sub frmCierreCaja_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            e.Cancel = True
        End If
    End Sub

    Private Sub frmCierreCaja_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Key codes are passed to the menu control so its keyboard shortcuts work on this form.
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

    Private Sub frmCierreCaja_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' With auto-generation off, the bound list shows only the columns defined on the grid.
        dgAperturas.AutoGenerateColumns = False
        HelpTopicID = EnumTipos.EnumHelp.Cierre_de_Caja
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub

    Private Sub frmCierreCaja_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            ' Both checks below end the form: first when no register matches this computer, then
            ' when the returned register's station name differs, compared case-insensitively
            ' through UCase.
            _caja = _ctrlcaja.ObtenerCajaPorEstacion(My.Computer.Name)
            If IsNothing(_caja) Then
                MessageBox.Show("Estación No Configurada Para Punto De Venta.!" & vbCr & "Se Recomienda Configurar la Caja.", "Cierre Diario", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.Dispose()
                Exit Sub
            End If

            If UCase(_caja.NombreEstacion) <> UCase(My.Computer.Name) Then
                MessageBox.Show("Estación no Configurada para Punto de Venta.!" & vbCr & "Se Recomienda Configurar la Caja.", "Cierre Diario", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.Dispose()
                Exit Sub
            End If

            'Si la caja existe, busco la última apertura de caja
            _aperturacaja = _ctrlaperturacaja.ObtenerUltimaApertura(_caja.NumeroCaja)

            ' With no opening, the list stays the empty one from the constructor, so the grid is
            ' empty and the date box stays blank.
            If Not IsNothing(_aperturacaja) Then
                'Obtengo todas las aperturas de caja por fecha
                _listaperturacaja = _ctrlaperturacaja.ObtenerAperturasPorFecha(_caja.NumeroCaja, _aperturacaja.FechaApertura)
                txtFechaCierre.Text = FormatDateTime(_aperturacaja.FechaApertura, DateFormat.ShortDate)
                _cierrediario.FechaCierre = CType(txtFechaCierre.Text, Date)
            End If

            ObtenerUsuariosPorApertura()
            dgAperturas.DataSource = _listaperturacaja
            txtNumeroCaja.Text = _caja.NumeroCaja
            ' The close record is built from the register number, the logged-in user's code from
            ' configuration and the register's series.
            _cierrediario = New CierreDiario
            _cierrediario.Caja = New Caja
            _cierrediario.Caja.NumeroCaja = _caja.NumeroCaja
            _cierrediario.Usuario = New Usuario
            _cierrediario.Usuario.Codigo = EntidadNegocio.CMS.Configuracion.Usuario.Codigo
            _cierrediario.Serie = _caja.Serie
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Replaces each opening's cashier with the user record CtrlUsuario returns for that cashier's
    ''' code; an empty list skips the loop.
    ''' </summary>
    Private Sub ObtenerUsuariosPorApertura()
        Dim _ctrlusuario As New CtrlUsuario
        For intCont As Integer = 0 To _listaperturacaja.Count - 1
            _listaperturacaja(intCont).UsuarioCajero = _ctrlusuario.ObtenerItem(_listaperturacaja(intCont).UsuarioCajero.Codigo)
        Next
        _ctrlusuario = Nothing
    End Sub

#Region "Impresion"
    Private WithEvents _frmmensajeimpresorafiscal As frmMensaje
    Private WithEvents _ctrlimpresorafiscal As CtrlImpresoraFiscal

    Private Sub _ComenzandoImpresion(ByVal Titulo As String, ByVal Mensaje As String)
        ' The notice is owned by this form and shown modally, blocking input here until it is
        ' closed.
        _frmmensajeimpresorafiscal = New frmMensaje(Titulo, Mensaje, Plantilla.frmMensaje.TipoMensaje.Informacion, True)
        _frmmensajeimpresorafiscal.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Builds one queue entry from the current register and opening. Any exception, including a
    ''' missing register or opening, returns False, otherwise True. The Object return type is why
    ''' callers wrap the result in CBool.
    ''' </summary>
    Public Function EnviarAColaImpresion(ByVal _numero As Integer, ByVal _tipo As EnumTipos.EnumTipoColaImpresion) As Object
        Try
            Dim _cola As New ColaImpresion
            _cola.Caja = _caja.NumeroCaja.ToString()
            _cola.Tipo = _tipo
            ' For register 3 the label reads "Cierre Z Caja 3".
            _cola.Cliente = "Cierre Z Caja " & _caja.NumeroCaja.ToString()
            _cola.Numero = _numero
            _cola.NumeroAperturaCaja = _aperturacaja.NumeroApertura
            _ctrlImpresora.GuardarDocumentoColaImpresion(_cola)
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

#End Region

    Private Sub BtnReimprimirZ_Click(sender As System.Object, e As System.EventArgs) Handles BtnReimprimirZ.Click
        Dim _numeroz As Integer
        ' Only a positive whole number triggers a reprint; empty text, "0" or "abc" do nothing and
        ' show no message.
        If Integer.TryParse(TBxReimprimirZ.Text, _numeroz) AndAlso _numeroz > 0 Then
            ReImprimirCierreZ()
        End If
    End Sub



    Private Sub TBxReimprimirZ_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TBxReimprimirZ.KeyPress
        Try
            ' Digits and control characters such as Backspace are accepted and everything else is
            ' blocked, but Ctrl+V is a control character, so pasted text can still reach the box;
            ' that is why the button parses the text again.
            If (Char.IsDigit(e.KeyChar)) Then
                e.Handled = False

            ElseIf (Char.IsControl(e.KeyChar)) Then

                e.Handled = False
            Else

                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
