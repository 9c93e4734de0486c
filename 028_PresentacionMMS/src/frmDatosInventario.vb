' Collects one inventory adjustment line in a modal dialog: the user picks a product from a
' catalog, then a lot and an active, editable location from combos filled for that product, and
' types a whole-number quantity. On Aceptar the entries are validated, copied into the Inventario
' object received in the constructor, and checked both through CtrlInventario and against the
' adjustment lines already collected. The dialog returns OK only when both checks pass. Inputs
' stay disabled until a product has been loaded, and Cancelar clears and disables them again.
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS

Public Class frmDatosInventario

    #Region "Declaraciones"
    ''' <summary>
    ''' Set by BuscarProductoBD; AsociarDatosInventario and btnLote_Click read its Id and
    ''' Descripcion.
    ''' </summary>
    Dim _producto As New Producto
    Dim _ctrlProducto As New CtrlProducto
    Dim _listaUbicaciones As New List(Of Ubicacion)
    ''' <summary>
    ''' Also handed to frmDatosLote, and reloaded after that dialog returns OK.
    ''' </summary>
    Dim _listaLote As New List(Of Lote)
    Dim _ctrlAjusteInventario As New CtrlAjusteInventario
    Dim _inventario As New Inventario
    Dim _ctrlInventario As New CtrlInventario
    ''' <summary>
    ''' Lines already in the adjustment; used only for the duplicate check in Aceptar.
    ''' </summary>
    Dim _listaAjusteInvDet As New List(Of AjusteInventarioDet)
    Private WithEvents frmInventario As Plantilla.frmCatalogo
    Dim _ctrlLote As New CtrlLote
    #End Region

    #Region "METODOS"

    Public Sub New(ByRef _inv As Inventario, ByVal _listaAjuste As List(Of AjusteInventarioDet))
        InitializeComponent()
        ' The constructor keeps the object it is given; AsociarDatosInventario later writes the
        ' selected values into it.
        _inventario = _inv
        _listaAjusteInvDet = _listaAjuste
    End Sub

    Private Sub frmDatosInventario_Load(sender As Object, e As EventArgs) Handles Me.Load
        txtProducto.ReadOnly = True
        ' Nothing can be entered until a product is chosen through btnBuscar.
        Inhabilitar()
    End Sub


    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click

        Try
            Using frmBuscarProducto As New Plantilla.frmCatalagoPlus(EntidadNegocio.General.EnumCatalago.Catalogo.Producto, 3, False, {6, 7}, Nothing, 0, Nothing)

                frmBuscarProducto.ShowDialog()
                ' Only the first selected product is used; on any other result the form is left as
                ' it was.
                If frmBuscarProducto.DialogResult = System.Windows.Forms.DialogResult.OK Then
                    'Búsqueda en BD
                    BuscarProductoBD(frmBuscarProducto.Productos(0).Id)
                End If
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub ObtenerCatalogoProductos(ByVal valorBuscado As String, ByRef binding As Object, ByVal columnaBuscada As Integer) Handles frmInventario.BuscarDato
        Try
            ' An empty search lists every active product; otherwise the column picks the field,
            ' and a column other than 0, 1 or 2 leaves binding unchanged.
            If valorBuscado = String.Empty Then
                'Búsqueda en BD
                binding = _ctrlProducto.ObtenerProductos.FindAll(Function(x) x.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo)
            Else
                Select Case columnaBuscada
                    Case 0 ' Buscar por Código de producto caso 0
                        binding = _ctrlProducto.ObtenerItemsLight(valorBuscado, EntidadNegocio.General.EnumBuscarPor.Producto.Codigo).FindAll(Function(x) x.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo)
                    Case 1 'Buscar por Descripcion de producto caso 1
                        binding = _ctrlProducto.ObtenerItemsLight(valorBuscado, EntidadNegocio.General.EnumBuscarPor.Producto.Descripcion).FindAll(Function(x) x.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo)
                    Case 2 'Buscar por Nombre Comercial caso 2
                        binding = _ctrlProducto.ObtenerItemsLight(valorBuscado, EntidadNegocio.General.EnumBuscarPor.Producto.NombreComercial).FindAll(Function(x) x.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo)
                End Select
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub BuscarProductoBD(ByVal idProducto As Integer)
        _producto = _ctrlProducto.ObtenerItemFull(idProducto)
        ' The group is cleared before the description is written, so the clear does not erase the
        ' new product's text.
        Plantilla.UtilidadPlantilla.LimpiarControles(gbDatos)
        Habilitar()
        txtProducto.Text = _producto.Descripcion
        ' Lots are loaded for this product id; locations do not depend on the product.
        CargarComboLote(idProducto)
        CargarComboUbicacion()

    End Sub

    Private Sub Habilitar()
        txtProducto.Enabled = True
        txtCantidad.Enabled = True
        cmbLote.Enabled = True
        cmbUbicacion.Enabled = True
        btnLote.Enabled = True

    End Sub

    Private Sub Inhabilitar()
        txtProducto.Enabled = False
        txtCantidad.Enabled = False
        cmbLote.Enabled = False
        cmbUbicacion.Enabled = False
        btnLote.Enabled = False
    End Sub
    Private Sub AsociarDatosInventario()
        Dim _idProducto As Integer = _producto.Id
        _inventario.ProductoId = _idProducto
        _inventario.ProductoDescripcion = txtProducto.Text
        ' validarDatos has already rejected a SelectedValue of 0, so a location is expected to be
        ' selected here.
        _inventario.Ubicacion = DirectCast(cmbUbicacion.SelectedItem, Ubicacion)
        _inventario.UbicacionDescripcion = _inventario.Ubicacion.Descripcion
        ' The combos swallow typed keys, so the text is empty only when no lot is listed or
        ' selected; in that case a default lot is created and saved.
        If cmbLote.Text <> "" Then
            _inventario.Lote = DirectCast(cmbLote.SelectedItem, Lote)
            _inventario.PrecioLote = _inventario.Lote.Precio
            _inventario.LoteFechaExpiracion = _inventario.Lote.FechaExpira
        Else
            CrearLote()
        End If

        ' The text holds only digits, but a value above Integer.MaxValue throws here. The Aceptar
        ' handler's catch shows it and the dialog stays open.
        _inventario.AjusteCantidad = CType(txtCantidad.Text, Integer)

    End Sub
    ''' <summary>
    ''' Starts from the product's list-price lot with an empty code and expiry, saves it, then reads
    ''' it back by product id and empty code to get the stored lot. Errors are passed on to
    ''' Aceptar, which shows them and stops.
    ''' </summary>
    Private Sub CrearLote()
        Try
            Dim _lote As New Lote
            _lote = _ctrlLote.ObtenerPrecioLista(_inventario.ProductoId)
            _lote.Codigo = ""
            _lote.FechaExpira = ""
            _inventario.PrecioLote = _lote.Precio
            _inventario.LoteFechaExpiracion = _lote.FechaExpira
            _ctrlLote.GuardarLote(_lote)
            _inventario.Lote = _ctrlProducto.ObtenerProductoLote(_lote.Producto.Id, _lote.Codigo)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub CargarComboUbicacion()
        Try
            Dim _ctrlUbicacion As New CtrlUbicacion

            _listaUbicaciones = _ctrlUbicacion.ObtenerItems
            ' Only locations that are both active and editable are offered. Each Descripcion is
            ' shown, and Id becomes the SelectedValue that validarDatos tests.
            cmbUbicacion.DataSource = _listaUbicaciones.Where(Function(a) a.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo And a.Editable = True).Select(Function(a) a).ToList()
            cmbUbicacion.DisplayMember = "Descripcion"
            cmbUbicacion.ValueMember = "Id"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CargarComboLote(ByVal idproducto As Integer)
        Try

            _listaLote = _ctrlAjusteInventario.ObtenerLotes(idproducto)
            cmbLote.DataSource = _listaLote
            ' Lots are shown by their LoteFechaExp property and valued by Id.
            cmbLote.DisplayMember = "LoteFechaExp"
            cmbLote.ValueMember = "Id"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmbLote_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbLote.KeyPress
        ' Typed characters are discarded, so the combo text can only come from a listed item.
        e.Handled = True
    End Sub

    Private Sub cmbUbicacion_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbUbicacion.KeyPress
        e.Handled = True
    End Sub

    Private Sub btnLote_Click(sender As Object, e As EventArgs) Handles btnLote.Click
        Try
            Dim _lote As New Lote
            If ValidarProducto() Then
                Dim _frmDatosLote As New frmDatosLote(_lote, _listaLote, _producto.Descripcion, _producto.Id)
                _frmDatosLote.ShowDialog()
                If _frmDatosLote.DialogResult = DialogResult.OK Then
                    ' On OK the new lot's price and Troquelado are copied into the inventory, and
                    ' the lot list is reloaded so the new lot can be picked.
                    _inventario.Lote.Precio = _lote.Precio
                    _inventario.ProductoTroquelado = _lote.Troquelado
                    CargarComboLote(_producto.Id)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txtCantidad_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCantidad.KeyPress
        ' Digits and control keys such as Backspace are let through. Signs, separators and letters
        ' are blocked, so only non-negative whole numbers can be typed.
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Function validarDatos() As Boolean
        Try
            If txtProducto.Text = "" Then
                MessageBox.Show("Seleccione un producto", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtProducto.Focus()
                Return False
            End If
            ' Checks run in order: product, location, empty quantity, zero quantity. The first
            ' failure warns, moves focus and returns False.
            If cmbUbicacion.SelectedValue = 0 Then
                MessageBox.Show("Seleccione una ubicación ", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                cmbUbicacion.Focus()
                Return False
            End If
            If txtCantidad.Text = "" Then
                MessageBox.Show("Introduzca una cantidad ", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtCantidad.Focus()
                Return False
            ElseIf CType(txtCantidad.Text, Double) = 0 Then
                MessageBox.Show("Introduzca una cantidad ", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtCantidad.Focus()
                Return False
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    Private Function ValidarProducto() As Boolean
        Try
            If txtProducto.Text = "" Then
                MessageBox.Show("Seleccione un producto para crear el Lote", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    Private Function ExisteProducto() As String
        Try
            ' The caller treats an empty message as "no conflict"; any other text is shown as a
            ' warning and the dialog stays open.
            Dim _mensaje As String = _ctrlInventario.ExisteInventario(_inventario.ProductoId, _inventario.UbicacionId, _inventario.LoteId)
            txtProducto.Focus()
            Return _mensaje
        Catch ex As Exception
            Throw ex
        End Try
    End Function

#End Region

#Region "Menu"

    Private Sub MenuAceptarCancelar1_MenuAceptar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            If validarDatos() Then
                ' This writes into _inventario before the existence checks. When a lot had to be
                ' created, it is already saved even if a check below then rejects the line.
                AsociarDatosInventario()

                Dim _msj As String = String.Empty
                ' The values are copied into locals so the Exists lambda compares fixed values.
                Dim _productoDescripcion As String = _inventario.ProductoDescripcion
                Dim _ubicacionId As Integer = _inventario.UbicacionId
                Dim _loteCodigo As String = _inventario.LoteCodigo
                Dim _loteFechaExpiracion As String = _inventario.LoteFechaExpiracion

                _msj = ExisteProducto()
                If _msj = String.Empty Then
                    ' A line counts as a duplicate only when it is active and matches all four
                    ' fields. For example, an active line with the same description, UbicacionId
                    ' 4, lot code "A1" and the same expiry blocks a second entry, while an
                    ' inactive one does not.
                    If Not _listaAjusteInvDet.Exists(Function(a) a.ProductoDescripcion = _productoDescripcion _
                                                    And a.UbicacionId = _ubicacionId _
                                                    And a.LoteCodigo = _loteCodigo _
                                                    And a.LoteFechaExpiracion = _loteFechaExpiracion _
                                                    And a.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo) Then

                        ' Setting DialogResult closes the modal dialog and returns OK to its
                        ' caller.
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                    Else
                        MessageBox.Show("El Producto: " + _productoDescripcion + " ya esta incluido para ajuste", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                Else
                    MessageBox.Show(_msj, "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If


            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        Try
            ' Cancelar only resets the inputs and keeps the dialog open; any error is silently
            ' ignored.
            Plantilla.UtilidadPlantilla.LimpiarControles(gbDatos)
            Inhabilitar()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmDatosInventario_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Every key pressed on the form is passed to the menu control, which decides whether it
        ' triggers one of its actions.
        Me.MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

#End Region

End Class
