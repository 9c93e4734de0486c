' Declares the payment form's disposal logic, its designer-managed controls and the private fields
' that keep its state between calls. Disposal frees the designer's component container and then
' the base form. Each field is private to the class and so keeps its value for as long as the form
' instance lives.
Imports EntidadNegocio.FMS
Imports EntidadNegocio.SDS
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.FMS
Imports LogicaNegocio.SDS
Imports LogicaNegocio.RALBETO
Imports Presentacion.FMS
Imports Presentacion.Plantilla

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPagoVenta
    Inherits Presentacion.Plantilla.FrmPlantilla

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is only released when disposing is True, meaning an explicit Dispose call,
        ' and only when it exists, since it stays Nothing if no container-based components were
        ' added.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the inherited form's resources are released even
        ' when there is no container.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind event handlers to these controls, and rebinds them if a
    ''' field is reassigned.
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblTotalFacturaIGTF As System.Windows.Forms.Label
    Friend WithEvents lblTotalFacturaDolaresIGTF As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label

#Region "Atributos"
    Private _codigocliente As Integer
    Private _listfacturapago As List(Of EntidadNegocio.SDS.FacturaPago)
    Private _pagos As List(Of EntidadNegocio.SDS.FacturaPago)
    Private _listbanco As List(Of EntidadNegocio.FMS.Banco)
    Private _listcuentabanco As List(Of EntidadNegocio.FMS.CuentaBanco)
    Private _listtipospagos As List(Of EntidadNegocio.FMS.TipoPago)
    Private _ctrltipopago As LogicaNegocio.FMS.CtrlTipoPago
    Private _ctrlfactura As LogicaNegocio.SDS.CtrlFactura
    Private _ctrlcaja As LogicaNegocio.SDS.CtrlCaja
    Private _cliente As EntidadNegocio.FMS.Cliente
    Private _ctrlcliente As LogicaNegocio.FMS.CtrlCliente
    Private _ctrlbanco As LogicaNegocio.FMS.CtrlBanco
    Private _supago As Double
    Private _sucambio As Double
    Private _caja As EntidadNegocio.SDS.Caja
    Private _ctrlParametro As LogicaNegocio.RALBETO.ctrlParametro
    Private _listParametro As List(Of EntidadNegocio.RALBETO.Parametro)
    Private _tasaCambioDolar As Decimal
    Private _tipopagoNotaCredito As EntidadNegocio.FMS.TipoPago
    Private _delivery As Boolean
    Private _listatipopagos As List(Of EntidadNegocio.FMS.TipoPago)
    ''' <summary>
    ''' The Decimal fields use base-10 arithmetic, so an amount such as 0.1 is held exactly rather
    ''' than rounded as a Double would be.
    ''' </summary>
    Private _totalFactura As Decimal
    Private _divisasbase As Decimal
    Private _bolivaresbase As Decimal
    Private _igtf As Decimal
    Private _divisasAnterior As Decimal
    Private _bolivaresAnterior As Decimal
    Private _baseIGTFActual As Decimal
    Private _aplicaIGTV As Boolean
    Private _BaseIGTFPantalla As Decimal
    Private _IGTFPantalla As Decimal

#End Region
End Class
