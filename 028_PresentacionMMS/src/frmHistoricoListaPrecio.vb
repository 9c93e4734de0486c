' Shows a product's price-list history in a grid: Load fetches the history for the constructor's
' product id through CtrlListaPrecio, then binds that list, so fetching must come first.
Imports EntidadNegocio.General
Imports LogicaNegocio.SDS
Public Class frmHistoricoListaPrecio
    Dim _ctrlListaPrecio As New CtrlListaPrecio
    Dim _lstListaPrecio As New List(Of ListaPrecio)
    Dim _productoHistorico As Integer = 0
    Dim _idProducto As Integer

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' The parameterless constructor leaves the product id at 0.
    ''' </summary>
    Public Sub New(ByVal _productoH As Integer)
        InitializeComponent()
        _productoHistorico = _productoH
    End Sub
    Public Sub ObtenerHistoricoListaPrecio(ByVal _productoHistorico)
        Try
            ' On failure the message is shown and the list keeps its previous contents, which
            ' start empty.
            _lstListaPrecio = _ctrlListaPrecio.obtenerHistoricoListaPrecio(_productoHistorico)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Public Sub MostarListaPrecio()
        Try
            dgHistoricoListaPrecio.AutoGenerateColumns = False
            ' Clearing first makes the grid rebind even if the same list instance is assigned
            ' again.
            dgHistoricoListaPrecio.DataSource = Nothing
            dgHistoricoListaPrecio.DataSource = _lstListaPrecio
        Catch ex As Exception
        End Try
    End Sub

    Private Sub frmHistoricoListaPrecio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ObtenerHistoricoListaPrecio(_productoHistorico)
            MostarListaPrecio()
        Catch ex As Exception
        End Try

    End Sub
End Class
