' A dialog that lists the point-of-sale payment entries available for one cash box and lets the
' user pick one. The constructor stores the box number and creates the cash controller, and the
' list is fetched and bound to the grid only when the form is shown. Accepting from the menu or
' pressing Enter copies the current row's bound FacturaPago into the FacturaPago property and
' closes with OK. Exit closes with No and cancel closes with Cancel. Callers should read
' FacturaPago only after an OK result.
Imports LogicaNegocio.SDS
Imports Presentacion.FMS
Imports LogicaNegocio.FMS
Imports Presentacion.Plantilla
Imports EntidadNegocio.SDS
Public Class frmCajasConPunto
    Inherits FrmPlantilla


    Private _codigocliente As Integer
    ''' <summary>
    ''' Stays Nothing until the Shown event loads it for _numeroCaja.
    ''' </summary>
    Dim _listaPuntosDisponibles As List(Of FacturaPago)
    Private _pagos As List(Of EntidadNegocio.SDS.FacturaPago)
    Private _listbanco As List(Of EntidadNegocio.FMS.Banco)
    Private _listcuentabanco As List(Of EntidadNegocio.FMS.CuentaBanco)
    Private _listtipospagos As List(Of EntidadNegocio.FMS.TipoPago)
    Private _ctrltipopago As LogicaNegocio.FMS.CtrlTipoPago
    Private _ctrlfactura As LogicaNegocio.SDS.CtrlFactura
    Private _ctrlcaja As CtrlCaja
    Private _cliente As EntidadNegocio.FMS.Cliente
    Private _ctrlcliente As LogicaNegocio.FMS.CtrlCliente
    Private _ctrlbanco As LogicaNegocio.FMS.CtrlBanco
    Private _supago As Double
    Private _sucambio As Double
    Private WithEvents _catalago As Plantilla.frmCatalogo
    Private WithEvents _frmcalculadora As frmCalculadora
    Private WithEvents _frmcalculadoraticket As frmCalculadoraCTicket
    Private WithEvents _frmcalculadoradenominacion As frmCalculadoraDenominacion
    Private WithEvents _frmcliente As frmCliente
    Private _numeroCaja As Integer
    ''' <summary>
    ''' Starts as an empty instance, so after No or Cancel the property still returns this default
    ''' or whatever the caller assigned.
    ''' </summary>
    Private _facturaPago As FacturaPago = New FacturaPago()

    Sub New(NumeroCaja As Integer)

        InitializeComponent()
        _numeroCaja = NumeroCaja
        _ctrlcaja = New LogicaNegocio.SDS.CtrlCaja()
        ' Establecemos que no se creen automáticamente las columnas del DataGridView.
        dgPuntosDisponibles.AutoGenerateColumns = False
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
    End Sub
    Public Property FacturaPago() As FacturaPago
        Get
            Return _facturaPago
        End Get
        Set(ByVal value As FacturaPago)
            _facturaPago = value
        End Set
    End Property
    Private Sub frmCajasConPunto_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        _listaPuntosDisponibles = _ctrlcaja.ObtenerCajaPuntoVentaDisponible(_numeroCaja)
        MostrarPuntosDisponibles()
    End Sub
    Private Sub MostrarPuntosDisponibles()
        ' Clearing the source first makes the grid rebind even when the same list instance is
        ' assigned again.
        dgPuntosDisponibles.DataSource = Nothing
        dgPuntosDisponibles.DataSource = _listaPuntosDisponibles
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        ' No is used here instead of Cancel, so callers can tell exit apart from cancel.
        DialogResult = System.Windows.Forms.DialogResult.No
        Me.Dispose()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        ' With an empty list, Accept does nothing and the dialog stays open.
        If (dgPuntosDisponibles.RowCount > 0) Then
            FacturaPago = dgPuntosDisponibles.CurrentRow.DataBoundItem()
            DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Dispose()
        End If
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Dispose()
    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Try

            Select Case keyData
                Case Keys.Enter
                    ' Enter checks CurrentRow rather than RowCount, so it also does nothing when
                    ' no row is current.
                    If dgPuntosDisponibles.CurrentRow IsNot Nothing Then
                        FacturaPago = dgPuntosDisponibles.CurrentRow.DataBoundItem()
                        DialogResult = System.Windows.Forms.DialogResult.OK
                        Me.Dispose()
                    End If

            End Select
            ' Every key, including Enter, is passed to the menu control. Returning False lets
            ' normal key processing continue.
            MenuAceptarCancelar1.TeclaPresionada(keyData)
            Return False
        Catch ex As Exception
            ' Any exception is shown to the user and swallowed, so key handling goes on.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function
End Class
