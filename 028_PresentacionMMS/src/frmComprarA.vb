' Shows suppliers in a grid so the user can tick some, then registers every product passed in with
' each ticked supplier. Load fills `_proveedores` and binds it to the grid. Accept turns the ticks
' and products into rows and saves them under the first product's order.
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS
Public Class frmComprarA
    Public _proveedores As New List(Of EntidadNegocio.MMS.Proveedor)
    Public Property _inventarioProveedor As New List(Of EntidadNegocio.MMS.InventarioProveedor2)
    Public Property _productos As New List(Of EntidadNegocio.MMS.OrdenCompraDet3)
    Public Sub New(ByVal _productosSeleccionados As List(Of EntidadNegocio.MMS.OrdenCompraDet3))
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Accept reads `_productos(0)`, so this list must not be empty.
        _productos = _productosSeleccionados
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    ''' <summary>
    ''' The argument is not used, so `_productos` stays empty.
    ''' </summary>
    Public Sub New(ByRef _proveedores As List(Of EntidadNegocio.MMS.CatalogoProductosProveedor))
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            ' Commits a checkbox still being edited, so `Seleccionado` is current before
            ' `FindAll`.
            Me.dgProveedores.EndEdit()
            Dim InventarioProv As New EntidadNegocio.MMS.InventarioProveedor2
            _inventarioProveedor = New List(Of EntidadNegocio.MMS.InventarioProveedor2)
            ' Builds every supplier–product pair. For example, 2 ticked suppliers and 3 products
            ' give 6 rows, each with that product's quantity as `Pedido`.
            For Each proveedor In _proveedores.FindAll(Function(x) x.Seleccionado)
                For Each producto In _productos

                    InventarioProv = New EntidadNegocio.MMS.InventarioProveedor2
                    InventarioProv.ProveedorID = proveedor.Id
                    InventarioProv.ProductoID = producto.ProductoId
                    InventarioProv.Pedido = producto.Cantidad
                    _inventarioProveedor.Add(InventarioProv)
                Next
            Next
            Dim ctrlInventarioProveedor As New LogicaNegocio.MMS.CtrlOrdenCompra3
            ' If the list is empty or the save throws, the Catch shows a message and the dialog
            ' stays open.
            ctrlInventarioProveedor.AgregarProductos(_productos(0).IdOrden, _inventarioProveedor)
            Me.DialogResult = DialogResult.OK

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        ' `No` lets the caller tell a cancel apart from OK.
        Me.DialogResult = DialogResult.No

    End Sub

    Private Sub frmComprarA_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim ctrlOrdenCompra As New LogicaNegocio.MMS.CtrlOrdenCompra3
            _proveedores = ctrlOrdenCompra.ObtenerProveedores()

            ' Only the designer's columns are shown.
            dgProveedores.AutoGenerateColumns = False
            ' Clearing `DataSource` first makes the grid rebind to the new list.
            dgProveedores.DataSource = Nothing
            dgProveedores.DataSource = _proveedores
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
End Class
