' Declares the designer half of a point-of-sale form built on FrmPlantilla. It holds the
' status-bar labels, grids and grid columns the form shows. It also holds private state fields:
' invoice payments, a cash register and its opening record, an invoice header, product lists and
' two child forms. The Dispose override frees the designer's component container first and then
' hands off to the base form so the form itself is released.
Imports EntidadNegocio.CMS
Imports EntidadNegocio.SDS
Imports EntidadNegocio.MMS
Imports EntidadNegocio.General
Imports LogicaNegocio.MMS
Imports LogicaNegocio.CMS
Imports LogicaNegocio.SDS
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.RALBETO
Imports Presentacion.Plantilla
Imports LogicaNegocio

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPuntoVenta
    Inherits Presentacion.Plantilla.FrmPlantilla

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is Friend WithEvents, so any method with a Handles clause naming it is
    ''' wired up automatically. Assigning a new instance to the field moves those handlers to the
    ''' new object.
    ''' </summary>
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblNaturales As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel9 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblControlados As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents picDefault As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Each column field is a separate column object, and a DataGridViewColumn can belong to only
    ''' one grid at a time, so these columns cannot be shared between dgUbicacion, dgGenericos or
    ''' any other grid.
    ''' </summary>
    Friend WithEvents dgUbicacion As System.Windows.Forms.DataGridView
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgGenericos As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Codigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Descripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cantidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Precio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Descuento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalNeto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Impuesto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Total As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescuentoUnitario As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Plain labels raise no grid events, but WithEvents still lets Click or similar handlers be
    ''' attached through Handles.
    ''' </summary>
    Friend WithEvents lblRecipe As System.Windows.Forms.Label
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CDescuento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label6 As System.Windows.Forms.Label

#Region "Atributos"

#Region "Variables"

    ''' <summary>
    ''' None of these fields has an initializer, so object and list fields start as Nothing and must
    ''' be created before use. The Double fields start at 0 and the Boolean starts as False.
    ''' </summary>
    Private _listfacturapago As List(Of FacturaPago)
    Private _ctrlproducto As CtrlProducto
    Private _caja As Caja
    Private _aperturacaja As AperturaCaja
    Private _ctrlaperturacaja As CtrlAperturaCaja
    Private _ctrlcaja As CtrlCaja
    Private _FacturaCab As FacturaCab
    Private _listequivalencias As List(Of EntidadNegocio.MMS.ProductoDet)
    Private _listgenericos As List(Of EntidadNegocio.MMS.ProductoDet)
    Private _listubicaciones As List(Of FacturaDetUbicacion)
    Private _listcatalogoproductos As List(Of EntidadNegocio.MMS.ProductoDet)
    Private strUltimoProducto As String
    ''' <summary>
    ''' Holds the DataGridViewTextBoxEditingControl type, which a DataGridView supplies while a text
    ''' cell is being edited. A reference kept here outlives the edit unless it is reset.
    ''' </summary>
    Private cellTextBox As DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' Declared as Double, so amounts stored here follow binary floating-point rounding rather than
    ''' Decimal arithmetic.
    ''' </summary>
    Private _supago As Double
    Private _sucambio As Double
    Private bolBuscar As Boolean

    ''' <summary>
    ''' The child form fields are WithEvents too, so events raised by the assigned frmCatalogo
    ''' instance reach this form's Handles methods. Until an instance is assigned the field is
    ''' Nothing and no handler fires.
    ''' </summary>
    Friend WithEvents _catalago As frmCatalogo

    ''' <summary>
    ''' Replacing either field with a new instance detaches the handlers from the old one
    ''' automatically.
    ''' </summary>
    Friend WithEvents _frmmensajeimpresorafiscal As frmMensaje
    Friend WithEvents _frmvariacionenpresupuesto As frmVariacionEnPresupuesto

    'Variables para la consulta de medicamentos
    Private _listProductos As List(Of Producto)
    ''' <summary>
    ''' Starts as Nothing, like the other fields without initializers.
    ''' </summary>
    Private _ubicacion As Ubicacion

#End Region

#End Region

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, not during finalization. In that
        ' case managed components are freed, and the Nothing check covers a form where the
        ' designer never created the container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs whether or not disposing is True, so the base form always gets to release its own
        ' resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
