' Releases the designer's component container when the form is disposed, and declares a few
' controls plus fields holding an OrdenCompraCab, its TipoOrden, a message form and a list of
' supplier discounts.
Imports Entidad
Imports Entidad.EnumTipos
Imports LogicaNegocio.MMS
Imports EntidadNegocio.MMS
Imports Presentacion.Plantilla

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmOrdenCompra
    Inherits Presentacion.Plantilla.FrmPlantilla

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are freed only on an explicit Dispose; the container is Nothing if the
        ' designer created none.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on every path, so the inherited template form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents TableLayoutPanel12 As TableLayoutPanel
    Friend WithEvents Label8 As Label
    Friend WithEvents TbxProveedor As TextBox

    Dim _orden As OrdenCompraCab
    Dim _miTipoOrden As EntidadNegocio.General.EnumTipos.TipoOrden
    Private _frmMensaje As frmMensaje


    ''' <summary>
    ''' Holds Nothing until the class assigns a list.
    ''' </summary>
    Dim _lstDescuentosProv As List(Of DescuentoProveedor)

End Class
