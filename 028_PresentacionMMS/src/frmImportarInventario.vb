''' <summary>
''' Loads a supplier's inventory spreadsheet, shows it in a grid and sends it to the business layer.
''' On load, the supplier's column layout (position, column name, format description) is fetched and
''' used to name six grid columns. Import builds the columns of a generic import dialog from that
''' layout in position order and marks the barcode column as the guide. It then maps each returned
''' row into an inventory entity, finding each field's column by its format description. Process
''' asks the controller whether new products exist, lets the user choose whether to save them, and
''' updates. Every step reads the layout, so it must be loaded first.
''' </summary>
Public Class frmImportarInventario : Inherits Plantilla.FrmPlantilla

    ''' <summary>
    ''' Set only by the parameterized constructor; the parameterless one leaves it at 0, and that
    ''' value is still passed to the layout lookup and the update.
    ''' </summary>
    Private _IdProveedor As Integer
    Private _InventarioProveedor As List(Of EntidadNegocio.MMS.FormatoExcelInventarioProveedor)
    Private _ctrlInventarioProveedor As New LogicaNegocio.MMS.CtrlProveedor
    Private _lista As New List(Of EntidadNegocio.MMS.ImportarInventarioProveedor)
    Private _Inventarioprov As New EntidadNegocio.MMS.ImportarInventarioProveedor
    ''' <summary>
    ''' Supplier layout entries, looked up by Posicion for grid headers and by DescripcionFormato
    ''' when mapping imported rows.
    ''' </summary>
    Private _InventarioProveedorPosicion As New List(Of EntidadNegocio.MMS.FormatoExcelInventarioProveedor)
    Public Sub New(ByVal _iProveedor As Integer)
        Me.InitializeComponent()
        _IdProveedor = _iProveedor

    End Sub
    Public Sub New()
        Me.InitializeComponent()
    End Sub
    ''' <summary>
    ''' If the lookup throws, the exception is swallowed and the list keeps its previous contents,
    ''' at first the empty list from the field initializer.
    ''' </summary>
    Private Sub CargarInventarioPosicion(ByVal _IdProveedor)
        Try
            _InventarioProveedorPosicion = _ctrlInventarioProveedor.ObtenerFormatoInventarioProveedor(_IdProveedor)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub frmImportarFormtoExcel_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            CargarInventarioPosicion(_IdProveedor)
            Me.MostarInventarioProveedor()
        Catch ex As Exception

        End Try

    End Sub
#Region "Mostrar Inventario Proveedor"
    ''' <summary>
    ''' Names columns 0 to 5 after the layout entries with Posicion 1 to 6. If a position has no
    ''' entry, Find returns Nothing and the exception is swallowed, so that column and all later
    ''' ones keep their old names.
    ''' </summary>
    Private Sub MostarInventarioProveedor()
        Try

            dgCargaMasivaFormato.ColumnCount = 6
            dgCargaMasivaFormato.ColumnHeadersVisible = True

            Dim columnHeaderStyle As New DataGridViewCellStyle()
            columnHeaderStyle.BackColor = Color.White
            columnHeaderStyle.Font = New Font("Microsoft Sans Serif", 9, FontStyle.Regular)
            dgCargaMasivaFormato.ColumnHeadersDefaultCellStyle = columnHeaderStyle
            dgCargaMasivaFormato.Columns(0).Name = _InventarioProveedorPosicion.Find(Function(x) x.Posicion = 1).NombreColumna
            dgCargaMasivaFormato.Columns(1).Name = _InventarioProveedorPosicion.Find(Function(x) x.Posicion = 2).NombreColumna
            dgCargaMasivaFormato.Columns(2).Name = _InventarioProveedorPosicion.Find(Function(x) x.Posicion = 3).NombreColumna
            dgCargaMasivaFormato.Columns(3).Name = _InventarioProveedorPosicion.Find(Function(x) x.Posicion = 4).NombreColumna
            dgCargaMasivaFormato.Columns(4).Name = _InventarioProveedorPosicion.Find(Function(x) x.Posicion = 5).NombreColumna
            dgCargaMasivaFormato.Columns(5).Name = _InventarioProveedorPosicion.Find(Function(x) x.Posicion = 6).NombreColumna


        Catch ex As Exception

        End Try
    End Sub
#End Region
    Private Sub btnImportar_Click(sender As Object, e As EventArgs) Handles btnImportar.Click
        ' Starts at 1 and is raised once per imported row, so the first data row gets 2.
        Dim IndexR As Integer = 1
        Try
            ' The binding must be cleared first, because a DataGridView rejects setting
            ' ColumnCount while it is data-bound.
            dgCargaMasivaFormato.DataSource = Nothing
            _lista = New List(Of EntidadNegocio.MMS.ImportarInventarioProveedor)
            Me.MostarInventarioProveedor()
            Using _frmCargaMasiva As New Presentacion.Plantilla.frmImportar("Inventario Proveedor")
            Dim IndexC As Integer = 0
            ' Entries with an empty name create no column. For example, if position 2 is empty and
            ' the barcode is at position 4, the barcode column becomes guide index 2.
            For Each Posicion In _InventarioProveedorPosicion.OrderBy(Function(x) x.Posicion)
                If Posicion.NombreColumna <> "" Then
                    ' The IIf always yields True here, because the enclosing check has already
                    ' excluded empty names.
                    _frmCargaMasiva.CrearColumna(Posicion.NombreColumna, GetType(System.String), CBool(IIf(Posicion.NombreColumna <> "", True, False)))
                    If Posicion.DescripcionFormato = "CODIGOBARRA" Then
                        ' The guide column index is zero-based and counts only the columns
                        ' actually created.
                        _frmCargaMasiva.DefinirColumnGuia(IndexC)
                    End If
                    IndexC = IndexC + 1
                End If
            Next
            _frmCargaMasiva.ShowDialog()
            If _frmCargaMasiva.DialogResult = DialogResult.OK Then
                ' Each cell is read as Object and converted implicitly to the entity's property
                ' type. A cell that cannot be converted throws, and the catch below reports it.
                For Each rowProducto As DataRow In _frmCargaMasiva.DatosImportados.Rows
                    IndexR = IndexR + 1
                    Dim _detalleInventario As New EntidadNegocio.MMS.ImportarInventarioProveedor
                    ' CODIGO and DESCUENTO are optional: without a named layout entry they default
                    ' to "" and 0. CODIGOBARRA, PRECIO, EXISTENCIA and PRODUCTO have no such
                    ' check, so if one is missing, the Find result is Nothing and the import stops
                    ' with an error message.
                    If _InventarioProveedorPosicion.Exists(Function(x) x.DescripcionFormato = "CODIGO" And x.NombreColumna <> "") Then
                        _detalleInventario.Codigo = rowProducto.Item(_InventarioProveedorPosicion.Find(Function(x) x.DescripcionFormato = "CODIGO").NombreColumna)
                    Else
                        _detalleInventario.Codigo = ""
                    End If
                    _detalleInventario.CodigoBarra = rowProducto.Item(_InventarioProveedorPosicion.Find(Function(x) x.DescripcionFormato = "CODIGOBARRA").NombreColumna)
                    _detalleInventario.Precio = rowProducto.Item(_InventarioProveedorPosicion.Find(Function(x) x.DescripcionFormato = "PRECIO").NombreColumna)
                    _detalleInventario.Existencia = rowProducto.Item(_InventarioProveedorPosicion.Find(Function(x) x.DescripcionFormato = "EXISTENCIA").NombreColumna)
                    If _InventarioProveedorPosicion.Exists(Function(x) x.DescripcionFormato = "DESCUENTO" And x.NombreColumna <> "") Then
                        _detalleInventario.Descuento = rowProducto.Item(_InventarioProveedorPosicion.Find(Function(x) x.DescripcionFormato = "DESCUENTO").NombreColumna)
                    Else
                        _detalleInventario.Descuento = 0
                    End If

                    _detalleInventario.Producto = rowProducto.Item(_InventarioProveedorPosicion.Find(Function(x) x.DescripcionFormato = "PRODUCTO").NombreColumna)

                    _lista.Add(_detalleInventario)
                Next

                ' Removing the unbound columns lets the binding generate columns from the entity's
                ' properties.
                dgCargaMasivaFormato.ColumnCount = 0
                dgCargaMasivaFormato.ColumnHeadersVisible = True
                dgCargaMasivaFormato.DataSource = _lista
                dgCargaMasivaFormato.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
                ' Formats the third generated column, whichever entity property binding places
                ' there, with thousands separators and two decimals.
                dgCargaMasivaFormato.Columns(2).DefaultCellStyle.Format = "###,###0.00"
            End If
            End Using
        Catch ex As Exception
            ' Dialog, mapping and conversion errors all end here. _lista may then hold only the
            ' rows mapped before the failure.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Try

            ' Resets to the state after load: no binding, an empty list and the six layout-named
            ' columns.
            dgCargaMasivaFormato.DataSource = Nothing
            _lista = New List(Of EntidadNegocio.MMS.ImportarInventarioProveedor)
            Me.MostarInventarioProveedor()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnSalir_Click(sender As Object, e As EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    Private Sub btnProcesar_Click(sender As Object, e As EventArgs) Handles btnProcesar.Click
        Dim tmpGuardarNuevosProductos As Boolean = False
        Try

            If dgCargaMasivaFormato.RowCount > 0 Then
                ' Only this exact controller message triggers the prompt. Any other reply,
                ' including an empty one, sends False, so new products are not saved.
                If _ctrlInventarioProveedor.MensajeInventarioProveedor(_lista, _IdProveedor) = "EXISTEN PRODUCTOS NUEVOS DESEA GUARDARLOS" Then
                    If MessageBox.Show("¿Existen productos nuevos desea guardarlos?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                        tmpGuardarNuevosProductos = True
                    Else
                        tmpGuardarNuevosProductos = False
                    End If
                Else
                    tmpGuardarNuevosProductos = False
                End If
                Dim _ctrlCompra As New LogicaNegocio.MMS.CtrlCompra
                Dim _resultado As String = ""
                ' The update receives whatever the last successful import left in _lista.
                _resultado = _ctrlInventarioProveedor.ActualizarInvProveedor(_lista, _IdProveedor, tmpGuardarNuevosProductos)
                ' An empty string means success. Any other text is treated as an error and shown
                ' to the user.
                If _resultado = "" Then
                    MessageBox.Show("Informacion Guardada con Exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    dgCargaMasivaFormato.DataSource = Nothing
                    _lista = New List(Of EntidadNegocio.MMS.ImportarInventarioProveedor)
                    ' After success, the grid, the list and the columns are reset so the same data
                    ' cannot be processed twice.
                    MostarInventarioProveedor()
                Else
                    MessageBox.Show(_resultado, "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Else
                MessageBox.Show("Debe Importar Primero el Archivo Excel", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
