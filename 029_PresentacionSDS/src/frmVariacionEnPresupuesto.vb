Imports LogicaNegocio.SDS
Imports EntidadNegocio.SDS

''' <summary>
''' Shows how a budget's lines have changed since it was made: the quantity and price stored with
''' the budget next to the current stock and sale price (CtrlOrdenDespacho.ObtenerVariacionPresupuesto).
''' Accept answers OK so the caller goes on with the budget; cancel answers Cancel.
''' </summary>
Public Class frmVariacionEnPresupuesto

#Region "Variables Privadas"
    Private _numeropresupuesto As Integer
#End Region

#Region "Constructor"
    Public Sub New(ByVal NumeroPresupuesto As Integer)
        InitializeComponent()
        _numeropresupuesto = NumeroPresupuesto
    End Sub
#End Region

#Region "Eventos del Formulario"
    Private Sub frmVariacionEnPresupuesto_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Try
            dgVariacion.Rows.Clear()
            For Each _item As FacturaDet In New CtrlOrdenDespacho().ObtenerVariacionPresupuesto(_numeropresupuesto)
                dgVariacion.Rows.Add(_item.Producto.Descripcion, _item.Cantidad, _item.PrecioBruto, _item.ExistenciaActual, _item.PrecioActual)
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frmVariacionEnPresupuesto_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub
#End Region

#Region "Eventos de la botonera"
    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar, MenuAceptarCancelar1.MenuSalir
        DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub
#End Region

End Class
