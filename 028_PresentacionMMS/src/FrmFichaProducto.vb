Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS
Imports EntidadNegocio.RALBETO
Imports Presentacion.Plantilla

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmFichaProducto
    Inherits FrmPlantilla

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is still disposed even if disposing the
        ' component container throws.
        Try
            ' The container is released only on an explicit Dispose call. When the finalizer calls
            ' this with disposing False, other managed objects may already be gone, so they are
            ' not touched. The container stays Nothing when the designer placed no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These two fields are declared without WithEvents, so a Handles clause cannot attach to them.
    ''' Adding a designer event handler for them would change the declaration.
    ''' </summary>
    Friend tabProducto As System.Windows.Forms.TabControl
    Friend tpGenerales As System.Windows.Forms.TabPage
    Friend WithEvents chkInvFar As System.Windows.Forms.CheckBox
    Friend WithEvents txtInvFar As System.Windows.Forms.TextBox
    Friend WithEvents txtInvProv As System.Windows.Forms.TextBox
    Friend WithEvents DctoHasta As System.Windows.Forms.DateTimePicker

#Region "Atributos"
    'Esta lista contiene todas la entidades tipo Producto
    'Tablas auxiliares
    'Controles de acceso a datos
    Private _filaAtual As Integer
    Private _celdaAtual As Integer
    Private _regresarAFilaActual As Boolean
    Private _usuario As Integer
#End Region

End Class
