' Data-entry dialog for one product lot. It captures the lot code, an expiry month typed as
' MMYYYY, and whether the lot is troquelado; price and cost are prefilled from the product's list
' price through CtrlLote. On accept, validarDatos checks the input first, then AsociarDatoslote
' copies the fields into the Lote given to the constructor, then CtrlLote saves it and the dialog
' returns OK. The troquelado check box decides whether price and cost are typed by the user or
' reloaded from the list price.
Imports Utilidad.Excepcion
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS

Public Class frmDatosLote

    ''' <summary>
    ''' Holds the Lote passed to the constructor, so it is the object that AsociarDatoslote fills
    ''' and GuardarLote saves.
    ''' </summary>
    Private _nuevoLote As New Lote
    Private _lista As New List(Of Lote)
    Private _productoDescripcion As String
    Private _productoId As Integer
    Private _ctrlLote As New CtrlLote
    Private _producto As New Producto

    ''' <summary>
    ''' Only stores the arguments; nothing is read from controls until Load, and the product id
    ''' drives every list-price lookup.
    ''' </summary>
    Public Sub New(ByRef _lote As Lote, ByRef _listaLotes As List(Of Lote), _productoLote As String, _idproducto As Integer)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        _nuevoLote = _lote
        _lista = _listaLotes
        _productoDescripcion = _productoLote
        _productoId = _idproducto

    End Sub

    Private Sub frmDatosLote_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' The product is fixed by the caller, so its description is shown but cannot be edited.
        txtProducto.Text = _productoDescripcion
        txtProducto.ReadOnly = True
        habilitarPrecio()
        ObtenerPrecioLista(_productoId)
        lblFecha.ForeColor = Color.Blue

    End Sub

    ''' <summary>
    ''' Checked lets the user type price and cost, starting from empty boxes. Unchecked locks both
    ''' boxes and refills them from the list price, so an untroquelado lot always carries the list
    ''' values.
    ''' </summary>
    Private Sub habilitarPrecio()

        If chkTroquelado.Checked = True Then
            txtPrecio.Enabled = True
            txtPrecio.Text = ""
            txtPrecio.Focus()
            txtCosto.Enabled = True
            txtCosto.Text = ""
        Else
            txtPrecio.Enabled = False
            txtCosto.Enabled = False
            ObtenerPrecioLista(_productoId)
        End If

    End Sub

    Private Sub chkTroquelado_CheckedChanged(sender As Object, e As EventArgs) Handles chkTroquelado.CheckedChanged

        habilitarPrecio()

    End Sub

    ''' <summary>
    ''' Lets through only digits and control keys such as Backspace. The same filter on price and
    ''' cost means no decimal separator can be typed.
    ''' </summary>
    Private Sub txtFechaExpiracion_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFechaExpiracion.KeyPress

        If Char.IsDigit(e.KeyChar) Then
            'Si es número entonces se muestra
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If

    End Sub

    Private Sub txtPrecio_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPrecio.KeyPress

        If Char.IsDigit(e.KeyChar) Then
            'Si es número entonces se muestra
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Runs the checks in order and stops at the first failure, showing an alert. Any conversion
    ''' error inside is caught below and also yields False.
    ''' </summary>
    Private Function validarDatos() As Boolean

        Try

            If txtLote.Text = String.Empty Then
                MessageBox.Show("Introduzca un código ", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                txtLote.Focus()
                Return False
            End If

            If txtFechaExpiracion.Text = String.Empty Then
                MessageBox.Show("Introduza la fecha de Expiración", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                txtFechaExpiracion.Focus()
                Return False
            End If

            ' Compares the amounts: cost "80" against price "50" is rejected.
            If chkTroquelado.Checked = True And Val(txtPrecio.Text) < Val(txtCosto.Text) Then
                MessageBox.Show("El costo debe ser menor al precio", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                txtCosto.Focus()
                Return False
            End If

            If chkTroquelado.Checked = True And txtPrecio.Text = "" Then
                MessageBox.Show("Introduzca el precio", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                txtPrecio.Focus()
                Return False
            End If

            ' Also applies when unchecked, so a product whose list price is 0 cannot be saved.
            If CDbl(txtPrecio.Text) = 0 Or txtPrecio.Text = "" Then
                MessageBox.Show("Introduzca el precio", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                txtPrecio.Focus()
                Return False
            End If
            If chkTroquelado.Checked = True And txtCosto.Text = "" Then
                MessageBox.Show("Introduzca el costo", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                txtCosto.Focus()
                Return False
            End If

            ' The first month digit must be 0 or 1, so text starting with "3" is rejected as an
            ' invalid month.
            If CDbl(txtFechaExpiracion.Text.Substring(0, 1)) > 1 Then
                MessageBox.Show("Mes invalido", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            ' When the first digit is 1, the second may be at most 2: "12" passes, "13" is
            ' rejected.
            If CDbl(txtFechaExpiracion.Text.Substring(0, 1)) = 1 And CDbl(txtFechaExpiracion.Text.Substring(1, 1)) > 2 Then
                MessageBox.Show("Formato de fecha invalido", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            ' Exactly six digits are expected, two for the month and four for the year; fewer are
            ' rejected.
            If txtFechaExpiracion.Text.Length < 6 Then
                MessageBox.Show("Formato de fecha invalido", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            Return True

        Catch ex As Exception
            ' Reached when CDbl or Substring throws, for example on an empty price, and shows the
            ' exception text instead of an alert.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False

        End Try
    End Function

    ''' <summary>
    ''' Assumes validarDatos passed, so the expiry text has at least six digits and price and cost
    ''' convert to Decimal.
    ''' </summary>
    Private Sub AsociarDatoslote()

        _nuevoLote.Producto.Id = _productoId
        _nuevoLote.Producto.Descripcion = _productoDescripcion
        _nuevoLote.Codigo = txtLote.Text
        ' Reorders MMYYYY into "YYYY-MM-01", so the expiry always falls on the first day of the
        ' month: "MMYYYY" becomes "YYYY-MM-01".
        _nuevoLote.FechaExpira = txtFechaExpiracion.Text.Substring(2, 4) + "-" + txtFechaExpiracion.Text.Substring(0, 2) + "-01"
        _nuevoLote.Troquelado = chkTroquelado.Checked
        _nuevoLote.Precio = CDec(txtPrecio.Text)
        _nuevoLote.Costo = CDec(txtCosto.Text)

    End Sub

    ''' <summary>
    ''' Writes the lot's list price and cost into the boxes; a lookup failure is shown and leaves
    ''' the boxes unchanged.
    ''' </summary>
    Private Sub ObtenerPrecioLista(idproducto As Integer)

        Try
            Dim _loteX As New Lote
            _loteX = _ctrlLote.ObtenerPrecioLista(idproducto)
            txtPrecio.Text = CStr(_loteX.Precio)
            txtCosto.Text = CStr(_loteX.Costo)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    Private Sub txtCosto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCosto.KeyPress

        If Char.IsDigit(e.KeyChar) Then
            'Si es número entonces se muestra
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' The save happens only after validation and field copying; any exception from saving is
    ''' shown, and the dialog stays open.
    ''' </summary>
    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar

        Try
            If validarDatos() Then
                AsociarDatoslote()
                _ctrlLote.GuardarLote(_nuevoLote)
                ' Setting DialogResult closes a modal dialog and tells the caller that the Lote
                ' was filled and saved.
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception

            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    ''' <summary>
    ''' Resets the entry fields instead of closing. Unchecking raises CheckedChanged, which also
    ''' reloads the list price.
    ''' </summary>
    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        Try
            txtLote.Text = ""
            txtFechaExpiracion.Text = ""
            chkTroquelado.Checked = False
            ObtenerPrecioLista(_productoId)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Try
            Me.Close()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Passes each key code to the menu control so it can map keys to its own actions.
    ''' </summary>
    Private Sub frmDatosLote_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)

    End Sub

End Class
