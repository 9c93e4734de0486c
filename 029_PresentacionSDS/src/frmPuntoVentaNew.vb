' Holds the fields, controls and events for frmPuntoVentaNew, a Windows Forms class derived from
' FrmPlantilla. It includes the designer's component container with its Dispose override, the
' toolbar, menu and grid-column controls, and private fields for invoice, cash register, client,
' catalog, parameter, tax, printer and print-queue objects. Because the class is Partial, every
' member declared here belongs to the single compiled frmPuntoVentaNew type. No field is
' initialized in its declaration, so each starts at its type's default value until something
' assigns it.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Imports EntidadNegocio.CMS
Imports LogicaNegocio.MMS
Imports EntidadNegocio.RALBETO
Imports EntidadNegocio.SDS
Imports EntidadNegocio.FMS
Imports LogicaNegocio.SDS
Imports LogicaNegocio.CMS
Imports LogicaNegocio.FMS
Imports Presentacion.Plantilla
Imports LogicaNegocio.RALBETO
Imports Presentacion.FMS
Imports Dato.General
''' <summary>
''' Parte del objeto formulario de puntos de venta donde se declaran los campos y propiedades necesarios para su funcionamiento
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPuntoVentaNew
    Inherits Presentacion.Plantilla.FrmPlantilla

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer created no container. A False disposing means
        ' the call came from finalization, where managed components must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether disposing is True or False, so the form's own window
        ' resources are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, any method with a Handles clause naming one of these controls is wired to
    ''' whichever instance the field currently holds. Reassigning the field moves those handlers to
    ''' the new instance.
    ''' </summary>
    Friend WithEvents MenuInsertarSuprimir1 As Presentacion.Plantilla.MenuInsertarSuprimir
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ParametrosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConsolidadoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DescripcionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrincipioActivoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label11 As System.Windows.Forms.Label
    ''' <summary>
    ''' Column fields let code address DataGridView columns by field name rather than by index, so
    ''' reordering columns in the designer does not shift references.
    ''' </summary>
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UbicaciónToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ColCodigo As DataGridViewTextBoxColumn
    Friend WithEvents CcodBarra As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents ColPrincipio As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents PVP As DataGridViewTextBoxColumn
    Friend WithEvents CDescuento As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents PrecioDolares As DataGridViewTextBoxColumn
    Friend WithEvents CRentabilidad As DataGridViewTextBoxColumn
    Friend WithEvents Column16 As DataGridViewTextBoxColumn
    Friend WithEvents Codigo As DataGridViewTextBoxColumn
    Friend WithEvents Descripcion As DataGridViewTextBoxColumn
    Friend WithEvents Cantidad As DataGridViewTextBoxColumn
    Friend WithEvents Precio As DataGridViewTextBoxColumn
    Friend WithEvents Descuento As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents TotalNeto As DataGridViewTextBoxColumn
    Friend WithEvents Impuesto As DataGridViewTextBoxColumn
    Friend WithEvents Total As DataGridViewTextBoxColumn
    Friend WithEvents Dolares As DataGridViewTextBoxColumn
    Friend WithEvents Column17 As DataGridViewTextBoxColumn
    Friend WithEvents DescuentoUnitario As DataGridViewTextBoxColumn
    Friend WithEvents ColLote As DataGridViewTextBoxColumn
    Friend WithEvents ReimprimirFacturaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSTxtReimprimirFactura As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ReimprimirNotaDeEntregaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSTxtReimprimirNota As System.Windows.Forms.ToolStripTextBox

#Region "Campos y propiedades"
    ''' <summary>
    ''' Until assigned, this list is Nothing, so calling Add or Count before assignment throws
    ''' NullReferenceException.
    ''' </summary>
    Private _listfacturapago As List(Of FacturaPago)
    Private _ctrlproducto As LogicaNegocio.MMS.CtrlProducto
    Private _caja As Caja
    Private _aperturacaja As AperturaCaja
    Private _ctrlaperturacaja As CtrlAperturaCaja
    Private _ctrlcaja As LogicaNegocio.SDS.CtrlCaja
    Private _FacturaCab As FacturaCab
    Private _listcatalogoproductos As List(Of ProductoDet)
    ''' <summary>
    ''' This list has the same element type as _listcatalogoproductos. Assigning one field to the
    ''' other shares a single List instance rather than copying it.
    ''' </summary>
    Private _listcatalogoproductosRespaldo As List(Of ProductoDet)
    Private strUltimoProducto As String

    Private cellTextBox As DataGridViewTextBoxEditingControl

    ''' <summary>
    ''' _supago and _sucambio are Double while _BaseIGTF and _IGTF are Decimal. An expression mixing
    ''' the two widens the Decimal to Double, so the result loses Decimal's exact base-10 rounding.
    ''' </summary>
    Private _supago As Double
    Private _sucambio As Double
    Private bolBuscar As Boolean
    Private _BaseIGTF As Decimal
    Private _IGTF As Decimal

    ''' <summary>
    ''' Subscribers attach with AddHandler or Handles. RaiseEvent on either event does nothing when
    ''' no handler is attached.
    ''' </summary>
    Public Event ComenzandoImpresion As ComenzandoImpresionEventHandler
    Public Event FinalizandoImpresion As FinalizandoImpresionEventHandler
    ''' <summary>
    ''' A WithEvents form field detaches its Handles-bound handlers when set to Nothing, and
    ''' re-attaches them to each new instance assigned.
    ''' </summary>
    Private WithEvents _catalago As Plantilla.frmCatalogo
    Private WithEvents _frmmensajeimpresorafiscal As Plantilla.frmMensaje
    Private WithEvents _frmvariacionenpresupuesto As frmVariacionEnPresupuesto

    Private _ubicacion As Ubicacion
    Private _listaproducto As List(Of Producto)

    Private _ctrlcliente As CtrlCliente
    Private _cliente As Cliente
    Private WithEvents _frmcliente As frmCliente


    Private _listclientesBusqueda As List(Of Cliente)

    ''' <summary>
    ''' All of these Boolean flags start False, so any check on them reads False until code sets
    ''' them.
    ''' </summary>
    Private dgProductosEdit As Boolean
    Private dgCatalogoEdit As Boolean
    Private txtCedulaRifEdit As Boolean
    Private txtBuscarEdit As Boolean
    Private TSLblCodigoBuscar As Boolean
    Private TSLblDescripcionBuscar As Boolean
    Private TSLblPrincipioBuscar As Boolean

    Private _ctrlParametro As ctrlParametro
    Private _listParametro As List(Of Parametro)

    ''' <summary>
    ''' Decimal fields start at 0, so dividing by _tasaCambioDolar before it is assigned throws
    ''' DivideByZeroException.
    ''' </summary>
    Private _tasaCambioDolar As Decimal
    Private _permitirFacturarDebajoDelCosto As Boolean
    Private _permitirConsultarProductosEnCero As Boolean
    Private _delivery As Boolean
    Private _cantidadInicial As Integer
    Private _eliminandoProducto As Boolean
    Private _validarUsuarioPorProducto As Boolean
    Private _usuarioValidado As Boolean

    ''' <summary>
    ''' _tipoBusqueda and _criterioBusqueda are plain Integers paired with _tipoBusquedaTexto and
    ''' _criterioBusquedaRespaldo. Each starts at 0 until assigned.
    ''' </summary>
    Private _tipoBusqueda As Integer
    Private _tipoBusquedaTexto As String
    Private _criterioBusqueda As Integer
    Private _criterioBusquedaRespaldo As Integer


    Private _ctrlImpresora As CtrlImpresora
    Private _impresoraCaja As Impresora


    Private _permitirFacturarDelivery As Boolean
    Private _validarDescuento As Boolean

    Private _validarMostrarFichaProducto As Boolean
    Private _validarLimpiarCatalogo As Boolean
    Private _mostrarResumenVentaDelivery As Boolean

    ''' <summary>
    ''' This is an Integer rather than a Boolean, so it can hold more than two states. It starts at
    ''' 0.
    ''' </summary>
    Private _imprimirNotaEntrega As Integer

    Private _estadocolaImpresion As ColaImpresion

    Private _ctrlIvas As CtrlIva
    Private _listaIvas As List(Of Iva)
    Private _iva As Iva

    Private salir As Boolean

    Private _retroceso As Boolean

    Private _equivalentes As Boolean

    Private _status As StatusStrip
    Private _label As ToolStripLabel

#End Region

    ''' <summary>
    ''' An enum field defaults to the value 0 of TipoModoPuntodeVenta, whether or not a named member
    ''' has that value.
    ''' </summary>
    Private _modoModulo As EnumTipos.TipoModoPuntodeVenta
    Private _CtrlColaImpresion As CtrlColaImpresion
    Private _cerrarVentana As Boolean
#Region "Propiedades"

#End Region
End Class
