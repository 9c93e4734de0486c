' Runs a polling dispatch screen: a timer asks CtrlOrdenDespacho for pending invoices and, once
' one is returned, loads its first invoice, expands each line into one grid row per warehouse
' location and stops polling. The operator enters or scans quantities into the grid's dispatch
' column. Accept validates them against each location's stock, then sums them per product and
' sends the totals back through the controller. Inicializar must run before each BuscarOrden so
' the shared lists and grid start empty. Cancel, or an invoice with no lines, re-enables the timer
' to look again.
Imports EntidadNegocio.SDS
Imports LogicaNegocio.SDS
Imports EntidadNegocio.MMS
Imports EntidadNegocio.CMS


Public Class frmDespachoMercancia

    Dim ctrlordendespacho As New CtrlOrdenDespacho
    ''' <summary>
    ''' Holds the pending invoices returned by the controller. Only element 0 is loaded, shown and
    ''' updated.
    ''' </summary>
    Dim factura As New List(Of FacturaCab)
    Dim Detalles As New List(Of FacturaDet)
    ''' <summary>
    ''' Reassigned for each invoice line inside BuscarOrden. It only holds the locations of the line
    ''' being expanded.
    ''' </summary>
    Dim DetallesUbicacion As New List(Of FacturaDetUbicacion)
    ''' <summary>
    ''' Bound to DataGridView1, so row i of the grid is element i of this list. Accept and Validar
    ''' rely on that shared index.
    ''' </summary>
    Dim Detalleorden As New List(Of tipodetalleorden)
    Private Shared timer As System.Timers.Timer
    ''' <summary>
    ''' One grid row: a product at one location and lot, with the quantity stored there in Cant. A
    ''' product stored in several locations yields several rows that share the same Codigo and
    ''' Ordendet.
    ''' </summary>
    Public Class tipodetalleorden
        Private _cod As Long
        Private _descripcion As String
        Private _ubicacion As String
        Private _cant As Integer
        Private _producto As Producto
        Private _ordendet As Integer
        Private _lote As String
        Public Property Descripcion As String
            Get
                Return _descripcion
            End Get
            Set(value As String)
                _descripcion = value
            End Set
        End Property
        Public Property Codigo As Long
            Get
                Return _cod
            End Get
            Set(value As Long)
                _cod = value
            End Set
        End Property
        Public Property Ubicacion As String
            Get
                Return _ubicacion
            End Get
            Set(value As String)
                _ubicacion = value
            End Set
        End Property
        Public Property Cant As Integer
            Get
                Return _cant
            End Get
            Set(value As Integer)
                _cant = value
            End Set
        End Property
        Public Property Producto As Producto
            Get
                Return _producto
            End Get
            Set(value As Producto)
                _producto = value
            End Set
        End Property
        Public Property Ordendet As Integer
            Get
                Return _ordendet
            End Get
            Set(value As Integer)
                _ordendet = value
            End Set
        End Property
        Public Property LoteProducto As String
            Get
                Return _lote
            End Get
            Set(value As String)
                _lote = value
            End Set
        End Property
    End Class
    Private Sub btnRefrescar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefrescar.Click
        Inicializar()
        BuscarOrden()
    End Sub
    ''' <summary>
    ''' Also runs when the Salir menu calls Me.Close, so every close asks for confirmation and
    ''' answering No keeps the form open.
    ''' </summary>
    Private Sub frmDespachoMercancia_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            e.Cancel = True
        End If
    End Sub

    Private Sub frmDespachoMercancia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub
    ''' <summary>
    ''' Clears the screen without saving. Turning the timer back on makes the next tick reload the
    ''' pending invoice from scratch.
    ''' </summary>
    Private Sub MenuAceptarCancelar1_MenuCancelar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        Inicializar()
        Timer1.Enabled = True

    End Sub
    Private Sub MenuAceptarCancelar1_MenuSalir(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub
    ''' <summary>
    ''' Saves only after Validar passes. For each invoice line it adds up the dispatch quantities of
    ''' every grid row with that product code and passes the total to ActualizarDetalle.
    ''' </summary>
    Private Sub MenuAceptarCancelar1_MenuAceptar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Dim ultimafila As Integer = 0
        Dim indice As Integer = 0
        Dim ultimoproducto As Integer = 0
        If Validar() Then
            For Each det In Detalles

                For Each fil As DataGridViewRow In DataGridView1.Rows
                    ' Grid rows and Detalleorden share one index because the grid is bound to that
                    ' list. Cell 5 is "Cantidad a Despachar", the sixth column added to the grid.
                    If Detalleorden(indice).Codigo = det.Producto.Codigo Then
                        ' Example: product 10 split over two locations with 2 and 3 entered gives
                        ' ultimoproducto = 5 for that line.
                        ultimoproducto = ultimoproducto + CInt(fil.Cells(5).Value)
                    End If

                    indice = indice + 1
                Next
                indice = 0
                ' VB's And does not short-circuit, so ActualizarDetalle is always called. The
                ' error appears and the loop stops only when it returns False while the summed
                ' total equals the line's Cantidad. Lines already sent stay sent.
                If ctrlordendespacho.ActualizarDetalle(factura(0).IdFactura, det.NumeroOrdenDet, det.Producto, ultimoproducto) = False And Detalles(ultimafila).Cantidad = ultimoproducto Then
                    MessageBox.Show("¡Cantidad Despachada no coincide con Cantidad Solicitada!", "Mostrar información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                Else

                    ' Advances once per processed line, so Detalles(ultimafila) stays on the same
                    ' element as det.
                    ultimafila = ultimafila + 1
                End If
                ultimoproducto = 0
            Next

        Else
            MessageBox.Show("¡Verifique las Cantidades a Despachar!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        MessageBox.Show("¡Despacho Procesado!", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Inicializar()
        BuscarOrden()
    End Sub
    Private Sub frmDespachoMercancia_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Inicializar()
        Me.BuscarOrden()
        Me.txtCodigoBarra.Focus()

        If EntidadNegocio.CMS.Configuracion.UsaLectorBarra = True Then
            groupCodigoBarra.Visible = True
            txtCodigoBarra.Visible = True
            txtCodigoBarra.Focus()
        End If

        Me.txtCodigoBarra.Focus()
        HelpTopicID = 2
    End Sub

    ''' <summary>
    ''' Empties the bound grid and the shared lists. Without this, BuscarOrden would append the new
    ''' rows after the old ones in Detalleorden.
    ''' </summary>
    Private Sub Inicializar()
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.DataSource = Nothing
        Me.txtCliente.Text = ""
        Me.txtNroFactura.Text = ""
        Me.txtNroOrden.Text = ""
        Me.txtCodigoBarra.Text = ""
        txtFecha.Text = ""
        DataGridView1.DataSource = Nothing
        factura.Clear()
        Detalles.Clear()
        Detalleorden.Clear()

    End Sub
    ''' <summary>
    ''' Takes the first pending invoice and its lines, then asks for the locations of each line. It
    ''' stops the timer only when an invoice with lines was loaded; in every other case the timer
    ''' keeps polling.
    ''' </summary>
    Private Sub BuscarOrden()
        factura = ctrlordendespacho.ObtenerItemsDespacho
        If factura.Count > 0 Then
            Detalles = ctrlordendespacho.ObtenerItemsDet(factura(0).IdFactura, True)
            If Detalles.Count > 0 Then
                Me.txtCliente.Text = factura(0).Cliente.Nombre.ToString
                Me.txtNroFactura.Text = factura(0).NumeroFactura
                Me.txtNroOrden.Text = factura(0).IdFactura
                Me.txtFecha.Text = factura(0).FechaFactura
                Dim tmp As tipodetalleorden
                For Each deta In Detalles
                    DetallesUbicacion = ctrlordendespacho.ObtenerUbicaciones(deta.IdFactura, deta.Producto.Codigo, CType(deta.PrecioBruto, Double))
                    For Each det In DetallesUbicacion
                        tmp = New tipodetalleorden
                        tmp.Codigo = deta.Producto.Codigo
                        tmp.Descripcion = deta.Producto.Descripcion
                        tmp.Ubicacion = det.NombreUbicacion
                        tmp.Cant = det.Cantidad
                        tmp.Producto = deta.Producto
                        tmp.Ordendet = deta.NumeroOrdenDet
                        tmp.LoteProducto = det.Lote.Codigo

                        Detalleorden.Add(tmp)
                    Next
                Next
                ' Binding happens after the list is complete. With AutoGenerateColumns off, the
                ' designer's columns decide which properties are shown.
                Me.DataGridView1.DataSource = Detalleorden
                Me.Timer1.Enabled = False
                ' With a barcode reader configured, the dispatch column is locked so quantities
                ' only grow through scans.
                If EntidadNegocio.CMS.Configuracion.UsaLectorBarra = True Then
                    For Each fila As DataGridViewRow In DataGridView1.Rows()
                        fila.Cells(5).ReadOnly = True
                    Next
                End If

            Else
                Me.Timer1.Enabled = True
            End If
        Else
            Me.Timer1.Enabled = True

        End If
    End Sub
    ''' <summary>
    ''' Returns False when no invoice is loaded or any row asks for more than its location holds.
    ''' Example: Cant 3 with 4 entered fails. An empty cell converts to 0 and passes. A grid with no
    ''' rows returns True.
    ''' </summary>
    Private Function Validar() As Boolean
        Dim ind As Integer = 0
        If factura.Count > 0 Then
            For ind = 0 To DataGridView1.RowCount - 1
                If Detalleorden(ind).Cant < CInt(DataGridView1.Rows(ind).Cells(5).Value) Then
                    Return False
                End If
            Next
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Fires only while the timer is enabled, that is while no invoice is on screen. Each tick
    ''' rebuilds the screen from the controller.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Inicializar()
        BuscarOrden()
    End Sub

    Private Sub txtCodigoBarra_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoBarra.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.SumarCodigoBarras()
        End If

    End Sub
    ''' <summary>
    ''' Scanning acts only on the selected row. Its dispatch cell grows by one for each Detalleorden
    ''' entry whose Codigo matches the row's first cell and whose product barcode equals the scanned
    ''' text.
    ''' </summary>
    Private Sub SumarCodigoBarras()
        Dim fila As DataGridViewRow = DataGridView1.CurrentRow
        For Each det In Detalleorden
            If fila.Cells(0).Value = det.Codigo Then
                If det.Producto.CodigoBarras = txtCodigoBarra.Text.ToString Then
                    fila.Cells(5).Value += 1
                End If

            End If
        Next

    End Sub

    Private Sub txtCodigoBarra_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoBarra.TextChanged

    End Sub


    Private Sub MenuAceptarCancelar1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.Load

    End Sub

    ''' <summary>
    ''' When dispatch is configured to happen at the point of sale, the form warns and disposes
    ''' itself right after it is first shown.
    ''' </summary>
    Private Sub frmDespachoMercancia_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If EntidadNegocio.CMS.Configuracion.DespachoPorPuntoVenta = True Then

            MessageBox.Show("Sistema no configurado para despachar productos.!", "Información", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Dispose()
        End If
    End Sub
End Class
