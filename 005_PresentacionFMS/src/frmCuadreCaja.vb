' Declares half of a partial form that inherits FrmPlantilla: it releases the designer component
' container when disposed, declares the layout, label, text box and grid-column controls, and
' holds private fields for controller objects, entity lists and an integer, none of which is
' assigned in this code.
Imports LogicaNegocio.SDS
Imports EntidadNegocio.SDS
Imports Presentacion.Plantilla

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCuadreCaja
    Inherits Presentacion.Plantilla.FrmPlantilla

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are freed only on an explicit dispose (disposing True), never from the
        ' finalizer path; the Nothing check covers forms whose designer created no container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call sits outside the If, so base cleanup runs on both paths.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TableLayoutPanel7 As TableLayoutPanel
    Friend WithEvents Label2 As Label
    Friend WithEvents txtTotalDoc As TextBox
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents MontoCestaT As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Despite its name, this column is a checkbox column.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents MontoCredito As DataGridViewTextBoxColumn
    Friend WithEvents MontoDebito As DataGridViewTextBoxColumn
    Friend WithEvents MontoCheque As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn

    Private _caja As Caja

    Private _ctrlcaja As CtrlCaja

    Private _aperturacaja As AperturaCaja

    Private _ctrlaperturacaja As CtrlAperturaCaja

    Private _ctrlTesoreria As LogicaNegocio.FMS.CtrlTesoreria

    Private _ctrlCuadreCaja As LogicaNegocio.FMS.CtrlCuadreCaja

    ''' <summary>
    ''' This list and the one below share the element type.
    ''' </summary>
    Private _lstMovimientos As List(Of EntidadNegocio.FMS.CuadreCaja)

    Private _lstDocumentos As List(Of EntidadNegocio.FMS.CuadreCaja)

    Private _lstPases As List(Of EntidadNegocio.FMS.TesoreriaCab)

    Private _lstDenominaciones As List(Of EntidadNegocio.FMS.Denominaciones)

    Private _ctrlDenominaciones As LogicaNegocio.FMS.CtrlDenominaciones

    ''' <summary>
    ''' A class-level Dim is Private, and the value starts at 0.
    ''' </summary>
    Dim _cuadreGral As Integer

End Class
