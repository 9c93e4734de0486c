' Declares the designer-generated half of a partial Windows Form class that derives from a shared
' template form. It holds toolbar and menu items, text boxes and labels for dollar-denominated
' totals, a rate and a due date, and a grid with columns for quantities, costs, discounts, tax,
' location, lot and expiry. Fields keep row and cell positions, return flags and discount-editing
' state. The matching half of the class reads and changes these fields.
Imports Presentacion.Plantilla.Reporte
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS
Imports LogicaNegocio.RALBETO

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRecepcionMercancia2
    Inherits Presentacion.Plantilla.FrmPlantilla

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Releases the designer's component container only when disposing is True, because managed
    ''' objects must not be touched during finalization. It then always calls the template form's
    ''' Dispose so that the base class frees its own resources. The container stays Nothing when no
    ''' designer component needed one, which is why it is checked first.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This call runs after the local cleanup, so the container is freed before the base form
        ' tears down its controls.
        MyBase.Dispose(disposing)
    End Sub
    ''' <summary>
    ''' WithEvents lets Handles clauses in the other half of the class bind to these items. Friend
    ''' exposes them to the rest of the assembly.
    ''' </summary>
    Friend WithEvents InsertarToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SuprimirToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FichaProductoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tslProveedor As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbAutomatico As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtFecha As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtExentoDolar As System.Windows.Forms.TextBox
    Friend WithEvents txtGravableDolar As System.Windows.Forms.TextBox
    Friend WithEvents txtDescuentoDolar As System.Windows.Forms.TextBox
    Friend WithEvents txtImpuestoDolar As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalDolar As System.Windows.Forms.TextBox
    Friend WithEvents txtTasaFact As System.Windows.Forms.TextBox
    Friend WithEvents lblTasaFact As System.Windows.Forms.Label
    Friend WithEvents lblFechaVenci As System.Windows.Forms.Label
    Friend WithEvents txtFechaVenc As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Columns are declared as separate fields so code can refer to them directly rather than by
    ''' index or name.
    ''' </summary>
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColTroquelado As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColProductoDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCantidadFacturada As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCantidadRecibida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCostoBruto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCostoBrutoD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDescuento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCostoNetoD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPrecioCompra As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPrecioCompraD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPrecioLista As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumIVA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColMontoAlicuota As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSubtotalD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColUbicacion As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColLote As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFechaExpira As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCantidad As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' A class-level Dim is Private. Each Integer starts at 0 and each Boolean at False until set.
    ''' </summary>
    Dim _filaAtual, _celdaAtual As Integer
    Dim _filaAtualLote, _celdaAtualLote As Integer
    Dim _regresarAFilaActual As Boolean
    Dim _regresarAFilaActualLote As Boolean
    ''' <summary>
    ''' Starts at 0D.
    ''' </summary>
    Private _dctoant As Decimal
    Private _index As Integer
    Private _regresar As Boolean
    Private _celdadcto As Boolean
    ''' <summary>
    ''' Starts as Nothing, not as an empty string, until first assigned.
    ''' </summary>
    Private _automatico As String
    Private _descuentoedit As Boolean
End Class
