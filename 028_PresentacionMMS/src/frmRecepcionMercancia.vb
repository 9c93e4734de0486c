' Declares part of a Windows Forms form derived from the FrmPlantilla template. It releases the
' designer's component container on disposal, exposes grid columns and input controls as Friend
' fields, and holds private state: pending purchase orders, a purchase header with a detail list,
' a purchase-order controller, a supplier controller, selected items and supplier discounts.
Imports System.Windows
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS
Imports EntidadNegocio.General
Imports EntidadNegocio.SDS
Imports Presentacion.Plantilla.Reporte
Imports Logica.Reportes
Imports LogicaNegocio.SDS

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRecepcionMercancia
    Inherits Presentacion.Plantilla.FrmPlantilla

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, not from the finalizer, and only
        ' when the designer created a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the template form still releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents celImpuesto As DataGridViewTextBoxColumn
    Friend WithEvents Column16 As DataGridViewTextBoxColumn
    Friend WithEvents Column17 As DataGridViewTextBoxColumn
    Friend WithEvents Troquelado As DataGridViewCheckBoxColumn
    Friend WithEvents MenuInsertarSuprimir1 As Plantilla.MenuInsertarSuprimir
    Friend WithEvents gbInventario As GroupBox
    Friend WithEvents dgInventario As DataGridView
    Friend WithEvents cmbTipoDocumento As ComboBox
    Friend WithEvents txtNroControl As TextBox
    Friend WithEvents txtFactura As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents celUbicacion As DataGridViewComboBoxColumn
    Friend WithEvents celLote As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Without WithEvents, no Handles clause can bind to this column's events.
    ''' </summary>
    Friend celFecha As Plantilla.FechaGrid.CalendarColumn
    Friend WithEvents celCantidad As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn

#Region "Variables Globales"
    ''' <summary>
    ''' Determina las ordenes que estan pendiente a recibir de un proveedor
    ''' </summary>
    ''' <remarks></remarks>
    Private _ordenesPorRecibir As List(Of OrdenCompraCab)
    Private _ctrlOrdenCompra As CtrlOrdenCompra
    Private _compra As CompraCab
    Private _detallecompra As List(Of CompraDet)
    Private _ctrlProveedor As CtrlProveedor
    Private _ordenSeleccionada As OrdenCompraCab
    Private _compraSeleccionada As CompraCab
    Private _lstDctoGlobal As List(Of DescuentoProveedor)
    ''' <summary>
    ''' At class level Dim has the same access as Private.
    ''' </summary>
    Dim _codigo As List(Of CompraCab)
#End Region

End Class
