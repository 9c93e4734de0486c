' Declares the controls and private state of a form built on FrmPlantilla, and frees its designer
' components when the form is disposed. The WithEvents fields cover the status-bar labels, the
' client text boxes and button, the save/cancel menu, the dgGenericos grid with its columns, and
' two child forms, so handlers in the class can attach to their events. The private fields hold a
' client, business controllers, cash-register data, an invoice header, three product-detail lists
' and grid-editing state, all shared by every member of the class.
Imports Presentacion.FMS
Imports EntidadNegocio
Imports EntidadNegocio.General
Imports EntidadNegocio.SDS
Imports EntidadNegocio.RALBETO
Imports EntidadNegocio.CMS
Imports LogicaNegocio.CMS
Imports LogicaNegocio.FMS
Imports LogicaNegocio.MMS
Imports LogicaNegocio.SDS
Imports LogicaNegocio.RALBETO
Imports Presentacion.Plantilla
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmPresupuesto
    Inherits Plantilla.FrmPlantilla

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only a call with disposing True releases the designer container; components stays
        ' Nothing when the designer created no components, so the check avoids a null reference.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is always disposed after the container, whichever path the check took.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolStripStatusLabel5 As ToolStripStatusLabel
    Friend WithEvents lblPsicotropicos As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As ToolStripStatusLabel
    Friend WithEvents lblNaturales As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel9 As ToolStripStatusLabel
    Friend WithEvents lblControlados As ToolStripStatusLabel
    Friend WithEvents picDefault As PictureBox
    Friend WithEvents DataGridViewTextBoxColumn12 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As DataGridViewTextBoxColumn
    Friend WithEvents Column11 As DataGridViewTextBoxColumn
    Friend WithEvents Column12 As DataGridViewTextBoxColumn
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents Label2 As Label
    Friend WithEvents txtCedulaRif As TextBox
    Friend WithEvents txtNombre As TextBox
    Friend WithEvents btncatCliente As Button
    ''' <summary>
    ''' Declared WithEvents so the class can attach handlers to this menu control's events through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents MenuGuardarCancelar1 As Plantilla.MenuGuardarCancelar
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents CDescuento As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents Column14 As DataGridViewTextBoxColumn
    ''' <summary>
    ''' The grid is declared alongside the separate column fields, and each column is a text-box
    ''' column.
    ''' </summary>
    Friend WithEvents dgGenericos As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn11 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As DataGridViewTextBoxColumn
    Friend WithEvents Codigo As DataGridViewTextBoxColumn
    Friend WithEvents Descripcion As DataGridViewTextBoxColumn
    Friend WithEvents Cantidad As DataGridViewTextBoxColumn
    Friend WithEvents Precio As DataGridViewTextBoxColumn
    Friend WithEvents Descuento As DataGridViewTextBoxColumn
    Friend WithEvents TotalNeto As DataGridViewTextBoxColumn
    Friend WithEvents Impuesto As DataGridViewTextBoxColumn
    Friend WithEvents Total As DataGridViewTextBoxColumn
    Friend WithEvents Column13 As DataGridViewTextBoxColumn
    Friend WithEvents DescuentoUnitario As DataGridViewTextBoxColumn
    Friend WithEvents lblRecipe As Label


    ''' <summary>
    ''' Stays Nothing until the class assigns a client, so code that reads it must check for Nothing
    ''' first.
    ''' </summary>
    Private _cliente As EntidadNegocio.FMS.Cliente
    Private _ctrlparametrosgenerales As LogicaNegocio.CMS.CtrlParametrosGenerales

    Private _ctrlcliente As LogicaNegocio.FMS.CtrlCliente
    Private _ctrlproducto As LogicaNegocio.MMS.CtrlProducto

    Private _caja As EntidadNegocio.SDS.Caja ' campo de la clase
    Private _aperturacaja As EntidadNegocio.SDS.AperturaCaja 'campo de la clase
    Private _ctrlaperturacaja As LogicaNegocio.SDS.CtrlAperturaCaja
    Private _ctrlcaja As LogicaNegocio.SDS.CtrlCaja
    Private _FacturaCab As EntidadNegocio.SDS.FacturaCab

    ''' <summary>
    ''' All three lists share the ProductoDet element type, and each is Nothing until it is
    ''' assigned.
    ''' </summary>
    Private _listequivalencias As List(Of EntidadNegocio.MMS.ProductoDet)
    Private _listgenericos As List(Of EntidadNegocio.MMS.ProductoDet)
    Private _listcatalogoproductos As List(Of EntidadNegocio.MMS.ProductoDet)


    ''' <summary>
    ''' A DataGridView hosts this control type while a text cell is in edit mode.
    ''' </summary>
    Private cellTextBox As DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' A Boolean field starts as False when the form is created.
    ''' </summary>
    Private bolBuscar As Boolean

    ''' <summary>
    ''' Because the field is WithEvents, assigning a new frmCatalogo moves any Handles-clause
    ''' handlers from the old instance to the new one, and the same holds for _frmcliente.
    ''' </summary>
    Friend WithEvents _catalago As Presentacion.Plantilla.frmCatalogo
    Friend WithEvents _frmcliente As Presentacion.FMS.frmCliente
End Class
