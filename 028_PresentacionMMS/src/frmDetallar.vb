' A dialog that moves part of a parent inventory line into its detailed child product at a
' location the user picks. On load it shows the parent's product and lot as read-only fields. It
' also fills the location list, keeps the "DETALLADO" adjustment reasons and loads the parent
' product's price list. On Accept it validates the quantity, then AsociarDatos writes the
' adjustment into the parent and child objects given to the constructor. It closes with OK unless
' the caller's adjustment list already has an active entry with the same child description.
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Collections.Generic


Public Class frmDetallar

#Region "Atributos"

    ''' <summary>
    ''' Parent line whose stock is reduced; the constructor replaces this instance with the caller's
    ''' object.
    ''' </summary>
    Private _invPadre As New EntidadNegocio.MMS.Inventario
    ''' <summary>
    ''' Child line for the detailed product; the constructor sets it and AsociarDatos fills it in.
    ''' </summary>
    Private _invHijo As New EntidadNegocio.MMS.Inventario
    Private _listaUbicaciones As New List(Of EntidadNegocio.MMS.Ubicacion)
    Private _ctrlInventario As New LogicaNegocio.MMS.CtrlInventario
    Private _listaAjusteInvDet As New List(Of EntidadNegocio.MMS.AjusteInventarioDet)
    Private _ctrlProducto As New LogicaNegocio.MMS.CtrlProducto
    Private _ctrlAjusteInventario As New LogicaNegocio.MMS.CtrlAjusteInventario
    Private _listaMotivos As New List(Of EntidadNegocio.MMS.MotivoAjuste)
    ''' <summary>
    ''' Only its ListaPrecio is used, loaded on Load and read by AsociarDatos to price the child
    ''' lot.
    ''' </summary>
    Private _productoPadre As New EntidadNegocio.MMS.Producto
#End Region

#Region "Constructor"
    ''' <summary>
    ''' Stores the three arguments for AsociarDatos and for the duplicate check in the Accept
    ''' handler.
    ''' </summary>
    Public Sub New(ByVal _invAjuste As EntidadNegocio.MMS.AjusteInventarioDet, ByVal _listaAjuste As List(Of EntidadNegocio.MMS.AjusteInventarioDet), ByVal _inv As EntidadNegocio.MMS.Inventario)

        InitializeComponent()
        _invPadre = _invAjuste
        _listaAjusteInvDet = _listaAjuste
        _invHijo = _inv

    End Sub
#End Region

#Region "Funciones y Procedimientos"
    Private Sub frmDetallar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        txtProducto.Text = _invPadre.ProductoDescripcion
        txtProducto.ReadOnly = True
        txtLote.Text = _invPadre.LoteCodigo
        txtLote.ReadOnly = True
        CargarComboUbicacion()
        txtCantidad.Focus()
        ObtenerMotivoAjuste()
        ObtenerListaPrecioProducto(_invPadre.ProductoId)

    End Sub

    Private Sub CargarComboUbicacion()

        Try

            Dim ctrlUbicacion As New LogicaNegocio.MMS.CtrlUbicacion
            _listaUbicaciones = ctrlUbicacion.ObtenerItems

            ' Offers only locations that are active and editable; Id becomes SelectedValue, which
            ' validarDatos compares with 0.
            cmbUbicacion.DataSource = _listaUbicaciones.Where(Function(a) a.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo And a.Editable = True).Select(Function(a) a).ToList
            cmbUbicacion.DisplayMember = "Descripcion"
            cmbUbicacion.ValueMember = "Id"

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub ObtenerMotivoAjuste()

        Try
            ' Keeps only reasons described exactly as "DETALLADO"; if none match, the list is
            ' empty and AsociarDatos fails when it reads the reason Id.
            _listaMotivos = _ctrlAjusteInventario.ObtenerMotivoAjuste.FindAll(Function(x) x.Descripcion = "DETALLADO")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub AsociarDatos()

        'definir iproducto de inventario hijo
        Dim producto As New EntidadNegocio.MMS.Producto
        Dim idProducto As Integer
        idProducto = _invPadre.Producto.IdProductoDetallado
        ' The text is converted implicitly, so the value is the parent's remaining stock: with
        ' Cantidad 10 and "3" typed, AjusteCantidad is 7.
        _invPadre.AjusteCantidad = _invPadre.Cantidad - txtCantidad.Text
        ' Takes the first kept reason with a nonzero Id, and the child copies it below.
        _invPadre.MotivoID = _listaMotivos.Find(Function(x) x.Id <> 0).Id
        producto = _ctrlProducto.ObtenerProductoDetallado(idProducto)

        _invHijo.ProductoId = producto.Id 'producto detallado
        _invHijo.ProductoDescripcion = producto.Descripcion 'producto detallado
        _invHijo.Ubicacion = cmbUbicacion.SelectedItem
        _invHijo.UbicacionDescripcion = _invHijo.Ubicacion.Descripcion
        _invHijo.LoteId = _invPadre.LoteId
        _invHijo.LoteCodigo = _invPadre.LoteCodigo
        ' Unit price is the first price-list entry with a nonzero Precio, divided by the units per
        ' detailed item, plus the margin percent. For example, 120 / 12 * (1 + 25/100) = 12.5.
        _invHijo.PrecioLote = _productoPadre.ListaPrecio.Find(Function(x) Convert.ToBoolean(x.Precio)).Precio / producto.IUnidadDetallado * (1 + (producto.RentabilidadDetallado / 100)) 'CALCULOS
        _invHijo.LoteFechaExpiracion = _invPadre.LoteFechaExpiracion
        ' Current stock of the detailed product for this lot and the chosen location, used as the
        ' base for the new quantity.
        _invHijo.Cantidad = _ctrlInventario.CantidadProductoDetallado(idProducto, _invHijo.Lote.Id, _invHijo.Ubicacion.Id)
        ' Each parent unit becomes IUnidadDetallado child units: with 5 in stock, "3" typed and 12
        ' units per item, 5 + 36 = 41.
        _invHijo.AjusteCantidad = _invHijo.Cantidad + (txtCantidad.Text * producto.IUnidadDetallado)  'CALCULOS
        _invHijo.MotivoID = _invPadre.MotivoID
        _invHijo.ProductoTroquelado = _invPadre.ProductoTroquelado
        _invHijo.Producto.ProductoDetallado = producto.ProductoDetallado

    End Sub

    ''' <summary>
    ''' Checks in order a chosen location, a non-empty quantity, a nonzero quantity and a quantity
    ''' no larger than the parent's stock. Text is compared through implicit conversion, so
    ''' non-numeric text throws and the method returns False. With stock 10, "12" is rejected.
    ''' </summary>
    Private Function validarDatos() As Boolean

        Try
            If cmbUbicacion.SelectedValue = 0 Then
                MessageBox.Show("Seleccione una ubicación ", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                cmbUbicacion.Focus()
                Return False

            ElseIf txtCantidad.Text = "" Then
                MessageBox.Show("Introduzca una cantidad ", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtCantidad.Focus()
                Return False

            ElseIf txtCantidad.Text = 0 Then
                MessageBox.Show("Introduzca una cantidad ", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtCantidad.Focus()
                Return False

            ElseIf txtCantidad.Text > _invPadre.Cantidad Then
                MessageBox.Show("La Cantidad a detallar no puede ser mayor a la existencia ", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False

            End If

            Return True

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function

    Private Sub txtCantidad_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs)

        If Char.IsDigit(e.KeyChar) Then

            e.Handled = False

        ElseIf Char.IsControl(e.KeyChar) Then

            e.Handled = False

        Else

            e.Handled = True

        End If

    End Sub

    ''' <summary>
    ''' Discards every typed character, so a location can be chosen only from the list.
    ''' </summary>
    Private Sub cmbUbicacion_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbUbicacion.KeyPress

        e.Handled = True

    End Sub

    Private Sub ObtenerListaPrecioProducto(ByVal _idProducto As Integer)

        Try

            Dim ctrlListaPrecio As New LogicaNegocio.SDS.CtrlListaPrecio
            ' Stored for AsociarDatos; on failure the list stays unset, so the price step later
            ' throws inside the Accept handler's Try.
            _productoPadre.ListaPrecio = ctrlListaPrecio.ObtenerListaPrecioProducto(_idProducto)

        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

#Region "Validar KeyPress - Eventos"


    ''' <summary>
    ''' Lets through digits and control keys such as Backspace and drops the rest, so typed text
    ''' stays a non-negative whole number.
    ''' </summary>
    Private Sub txtCantidad_KeyPress_1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtCantidad.KeyPress

        Try

            If Char.IsDigit(e.KeyChar) Then

                e.Handled = False

            ElseIf Char.IsControl(e.KeyChar) Then

                e.Handled = False

            Else

                e.Handled = True

            End If

        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub frmDetallar_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Passes each key code to the menu control so it can handle its key shortcuts.
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As System.EventArgs) Handles MenuAceptarCancelar1.MenuAceptar

        Try

            ' AsociarDatos runs before the duplicate check, so the parent and child objects are
            ' already changed even when the duplicate message appears.
            If validarDatos() Then

                AsociarDatos()
                Dim nomcompleto As String = _invHijo.ProductoDescripcion

                ' Matches on the child's description and active status only; setting DialogResult
                ' to OK closes the modal dialog.
                If Not _listaAjusteInvDet.Exists(Function(b) b.ProductoDescripcion = nomcompleto And b.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo) Then
                    Me.DialogResult = DialogResult.OK
                Else
                    MessageBox.Show("El Producto detallado: " + nomcompleto + " ya esta incluido para ajuste", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As System.EventArgs) Handles MenuAceptarCancelar1.MenuCancelar

        Try

            ' Cancel only clears the quantity; the form stays open and the location choice is
            ' kept.
            txtCantidad.Text = ""

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As System.EventArgs) Handles MenuAceptarCancelar1.MenuSalir

        Try

            ' Closing without setting DialogResult makes a dialog shown with ShowDialog return
            ' Cancel.
            Me.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

End Class
