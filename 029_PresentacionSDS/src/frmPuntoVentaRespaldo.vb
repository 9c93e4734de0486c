Imports EntidadNegocio.SDS
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS
Imports LogicaNegocio.SDS
Imports EntidadNegocio.FMS
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.RALBETO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPuntoVentaRespaldo
    Inherits Presentacion.Plantilla.FrmPlantilla

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed members are released only when disposing is True; on the finalizer path other
        ' objects may already be finalized. components stays Nothing when the designer added no
        ' components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs whether or not components existed, so the template base form always releases its
        ' own resources too.
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblTasaCambio As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents MenuInsertarSuprimir1 As Presentacion.Plantilla.MenuInsertarSuprimir
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ParametrosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConsolidadoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DescripcionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrincipioActivoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LblTotalFacturadoCaja As System.Windows.Forms.Label
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UbicaciónToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColCodigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CcodBarra As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPrincipio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PVP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CDescuento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrecioDolares As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CRentabilidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Codigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Descripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cantidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Precio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Descuento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalNeto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Impuesto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Total As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Dolares As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescuentoUnitario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColLote As System.Windows.Forms.DataGridViewTextBoxColumn

#Region "Eventos"
    ''' <summary>
    ''' Handlers must match these delegate signatures. The form raises the events, so subscribers
    ''' hold a reference to it until they unsubscribe.
    ''' </summary>
    Public Event ComenzandoImpresion As frmPuntoVentaNew.ComenzandoImpresionEventHandler
    Public Event FinalizandoImpresion As frmPuntoVentaNew.FinalizandoImpresionEventHandler
#End Region
#Region "Propiedades"
    ''' <summary>
    ''' Class-level Dim is Private, the same as the Private fields. Every List field here is Nothing
    ''' until assigned, and a For Each over it throws NullReferenceException.
    ''' </summary>
    Dim _listfacturapago As List(Of FacturaPago)
    Private _ctrlproducto As CtrlProducto
    Private _caja As Caja
    Private _aperturacaja As AperturaCaja
    Private _ctrlaperturacaja As CtrlAperturaCaja
    Private _ctrlcaja As CtrlCaja

    Private _FacturaCab As FacturaCab
    ''' <summary>
    ''' Holds the catalog products separately from _listcatalogoproductosRespaldo, so assigning one
    ''' list leaves the other unchanged.
    ''' </summary>
    Dim _listcatalogoproductos As List(Of ProductoDet)
    Dim _listcatalogoproductosRespaldo As List(Of ProductoDet)
    Dim strUltimoProducto As String
    Dim cellTextBox As DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' Held as Double while the exchange rate below is Decimal. Mixing the two needs an explicit
    ''' conversion, and Double does not hold decimal fractions exactly.
    ''' </summary>
    Dim _supago As Double
    Dim _sucambio As Double
    Dim bolBuscar As Boolean
    ''' <summary>
    ''' WithEvents ties any Handles clause to whatever instance this field holds. Assigning a new
    ''' form unhooks the old one and hooks the new one, and setting it to Nothing detaches every
    ''' handler.
    ''' </summary>
    Friend WithEvents _catalago As Presentacion.Plantilla.frmCatalogo
    ''' <summary>
    ''' Printer events reach this form only through this field. Replacing the controller without
    ''' assigning it here leaves the new instance's events unhandled.
    ''' </summary>
    Friend WithEvents _ctrlimpresorafiscal As CtrlImpresoraFiscal
    Friend WithEvents _frmmensajeimpresorafiscal As Plantilla.frmMensaje
    Friend WithEvents _frmvariacionenpresupuesto As frmVariacionEnPresupuesto
    Dim _ubicacion As Ubicacion
    Dim _listaproducto As List(Of Producto)
    Dim _ctrlcliente As LogicaNegocio.FMS.CtrlCliente
    Dim _cliente As Cliente
    Friend WithEvents _frmcliente As FMS.frmCliente
    Dim _listclientesBusqueda As List(Of Cliente)
    ''' <summary>
    ''' The edit and search flags below start False. Code reading them before any assignment sees
    ''' False.
    ''' </summary>
    Dim dgProductosEdit As Boolean
    Dim dgCatalogoEdit As Boolean
    Dim txtCedulaRifEdit As Boolean
    Dim txtBuscarEdit As Boolean

    Dim TSLblCodigoBuscar As Boolean
    Dim TSLblDescripcionBuscar As Boolean
    Dim TSLblPrincipioBuscar As Boolean
    Dim _ctrlParametro As ctrlParametro
    Dim _listParametro As List(Of Parametro)
    ''' <summary>
    ''' Starts at 0 until assigned. A Decimal division by it while still zero throws
    ''' DivideByZeroException rather than giving infinity.
    ''' </summary>
    Dim _tasaCambioDolar As Decimal
    Dim _permitirFacturarDebajoDelCosto As Boolean
    Dim _permitirConsultarProductosEnCero As Boolean
    Dim _delivery As Boolean
    ''' <summary>
    ''' An Integer field starts at 0, so reading it before assignment gives zero.
    ''' </summary>
    Dim _cantidadInicial As Integer
    Dim _eliminandoProducto As Boolean
    Dim _validarUsuarioPorProducto As Boolean
    Dim _usuarioValidado As Boolean
    ''' <summary>
    ''' Starts at 0 until assigned, as does _criterioBusquedaRespaldo.
    ''' </summary>
    Dim _criterioBusqueda As Integer
    Dim _criterioBusquedaRespaldo As Integer

    Private _ctrlImpresora As CtrlImpresora
    Dim _impresoraCaja As Impresora
    Dim _permitirFacturarDelivery As Boolean
    Dim _validarDescuento As Boolean
    Dim _validarMostrarFichaProducto As Boolean
    Dim _validarLimpiarCatalogo As Boolean
    Dim _mostrarResumenVentaDelivery As Boolean

    ''' <summary>
    ''' Nothing until assigned, so member access on it before then throws.
    ''' </summary>
    Dim _estadocolaImpresion As ColaImpresion
    Dim _ctrlIvas As CtrlIva
    Dim _listaIvas As List(Of Iva)
    Dim _iva As Iva
    Dim salir As Boolean
    Dim _retroceso As Boolean
    Dim _equivalentes As Boolean
    ''' <summary>
    ''' Declared without WithEvents, so no Handles clause can attach to this strip or its label.
    ''' </summary>
    Dim _status As StatusStrip
    Dim _label As ToolStripLabel
    ''' <summary>
    ''' An enum field starts at its zero value until assigned.
    ''' </summary>
    Dim _modoModulo As EntidadNegocio.General.EnumTipos.TipoModoPuntodeVenta
    Dim _CtrlColaImpresion As CtrlColaImpresion
#End Region


End Class
