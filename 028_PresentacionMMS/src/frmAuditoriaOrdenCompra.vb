''' <summary>
''' Shows the audit history of one purchase order: on load, it fetches that order's records into a
''' list and binds the list to the grid. The order id comes from the constructor and is 0 with the
''' parameterless one; fetch errors show a message box.
''' </summary>
Public Class frmAuditoriaOrdenCompra
    Dim _listAuditoriaOrdenCompra As New List(Of EntidadNegocio.MMS.OrdenCompraCab2)
    Dim _ctrlAuditoriaOrdenCompra As New LogicaNegocio.MMS.CtrlOrdenCompra2
    Dim IdOrden As Integer = 0

    Sub New()
        InitializeComponent()
    End Sub

    Sub New(_iorden As Integer)
        InitializeComponent()
        IdOrden = _iorden
    End Sub

    Private Sub frmAuditoriaOrdenCompra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ObtenerAuditoriaOrdencompra(IdOrden)
            MostrarAuditoriaOrdenCompra()
        Catch ex As Exception

        End Try

    End Sub
    Public Sub ObtenerAuditoriaOrdencompra(IdOrden As Object)
        Try
            _listAuditoriaOrdenCompra = _ctrlAuditoriaOrdenCompra.ObtenerAuditoriaOrdenCompra(CInt(IdOrden))
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    Public Sub MostrarAuditoriaOrdenCompra()
        Try
            ' Only the columns defined in the designer appear.
            Me.dgAuditoria.AutoGenerateColumns = False
            ' Clearing first makes the grid rebind even when the list is the same one.
            Me.dgAuditoria.DataSource = Nothing
            Me.dgAuditoria.DataSource = _listAuditoriaOrdenCompra
        Catch ex As Exception

        End Try

    End Sub
End Class
