Imports EntidadNegocio.SDS
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS
Imports LogicaNegocio.SDS
Imports EntidadNegocio.FMS
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.RALBETO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPuntoVentaRespaldo
    Inherits frmPuntoVentaNew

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
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LblTotalFacturadoCaja As System.Windows.Forms.Label

#Region "Constructor"
    ''' <summary>
    ''' A sale window on frmPuntoVentaNew's work: its fields, handlers and printing events are the
    ''' base's. The base lays out its own window first; this one drops it and lays out its own on
    ''' the same fields, so the base's handlers serve these controls.
    ''' </summary>
    Public Sub New()
        MyBase.New(Nothing, Nothing, EntidadNegocio.General.EnumTipos.TipoModoPuntodeVenta.PuntoDeVenta)
        For Each _control As Control In Me.Controls.Cast(Of Control)().ToList()
            _control.Dispose()
        Next
        InitializeComponent()
    End Sub
#End Region


End Class
