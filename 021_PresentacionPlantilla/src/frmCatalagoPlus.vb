Imports LogicaNegocio.MMS
Imports EntidadNegocio.General.EnumCatalago
Imports LogicaNegocio.FMS
Imports LogicaNegocio.SDS
Imports LogicaNegocio.CMS
Imports LogicaNegocio.General
Imports LogicaNegocio.RALBETO
Imports EntidadNegocio.FMS
Imports EntidadNegocio.RALBETO
Imports EntidadNegocio.MMS
Imports EntidadNegocio.SDS
Imports EntidadNegocio.General
Imports EntidadNegocio.CMS
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCatalagoPlus
    Inherits FrmPlantilla

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only the designer's component container is released here. The base class then disposes
        ' the controls.
        If disposing AndAlso components IsNot Nothing Then
            ' InitializeComponent in this form never assigns components, so it stays Nothing and
            ' this call is skipped unless other code fills it.
            components.Dispose()
        End If
        ' The base call runs for both values of disposing, so the cleanup in FrmPlantilla is not
        ' bypassed.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCatalagoPlus))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtBuscar = New System.Windows.Forms.TextBox()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnDesmarcarTodo = New System.Windows.Forms.Button()
        Me.btnMarcarTodo = New System.Windows.Forms.Button()
        Me.dgCatalago = New System.Windows.Forms.DataGridView()
        Me.cboBuscarPor = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkSoloSeleccionados = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.dgCatalago, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 7
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.73826!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.02013!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.16779!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 17.44967!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.7651!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtBuscar, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnCancelar, 6, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.btnAceptar, 5, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.btnDesmarcarTodo, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.btnMarcarTodo, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.dgCatalago, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cboBuscarPor, 6, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.chkSoloSeleccionados, 4, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 93.4555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.544503!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 47.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(745, 536)
        Me.TableLayoutPanel1.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(63, 465)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Buscar"
        '
        'txtBuscar
        '
        Me.txtBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBuscar.BackColor = System.Drawing.Color.White
        Me.txtBuscar.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtBuscar, 3)
        Me.txtBuscar.Location = New System.Drawing.Point(109, 462)
        Me.txtBuscar.Name = "txtBuscar"
        Me.txtBuscar.Size = New System.Drawing.Size(284, 20)
        Me.txtBuscar.TabIndex = 0
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancelar.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(639, 495)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(103, 34)
        Me.btnCancelar.TabIndex = 4
        Me.btnCancelar.Text = "      &Cancelar"
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAceptar.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(529, 494)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.btnAceptar.Size = New System.Drawing.Size(104, 35)
        Me.btnAceptar.TabIndex = 3
        Me.btnAceptar.Text = "     &Aceptar"
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'btnDesmarcarTodo
        '
        Me.btnDesmarcarTodo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDesmarcarTodo.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnDesmarcarTodo.Image = CType(resources.GetObject("btnDesmarcarTodo.Image"), System.Drawing.Image)
        Me.btnDesmarcarTodo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDesmarcarTodo.Location = New System.Drawing.Point(399, 495)
        Me.btnDesmarcarTodo.Name = "btnDesmarcarTodo"
        Me.btnDesmarcarTodo.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.btnDesmarcarTodo.Size = New System.Drawing.Size(124, 34)
        Me.btnDesmarcarTodo.TabIndex = 6
        Me.btnDesmarcarTodo.Text = "Desmarcar Todos"
        Me.btnDesmarcarTodo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDesmarcarTodo.UseVisualStyleBackColor = False
        Me.btnDesmarcarTodo.Visible = False
        '
        'btnMarcarTodo
        '
        Me.btnMarcarTodo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMarcarTodo.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnMarcarTodo.Image = CType(resources.GetObject("btnMarcarTodo.Image"), System.Drawing.Image)
        Me.btnMarcarTodo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMarcarTodo.Location = New System.Drawing.Point(286, 495)
        Me.btnMarcarTodo.Name = "btnMarcarTodo"
        Me.btnMarcarTodo.Size = New System.Drawing.Size(107, 33)
        Me.btnMarcarTodo.TabIndex = 5
        Me.btnMarcarTodo.Text = "Marcar Todos"
        Me.btnMarcarTodo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnMarcarTodo.UseVisualStyleBackColor = False
        '
        'dgCatalago
        '
        Me.dgCatalago.AllowUserToAddRows = False
        Me.dgCatalago.AllowUserToResizeRows = False
        Me.dgCatalago.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.dgCatalago.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TableLayoutPanel1.SetColumnSpan(Me.dgCatalago, 7)
        Me.dgCatalago.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgCatalago.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgCatalago.Location = New System.Drawing.Point(3, 3)
        Me.dgCatalago.MultiSelect = False
        Me.dgCatalago.Name = "dgCatalago"
        Me.dgCatalago.RowHeadersVisible = False
        Me.dgCatalago.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgCatalago.Size = New System.Drawing.Size(739, 450)
        Me.dgCatalago.TabIndex = 7
        '
        'cboBuscarPor
        '
        Me.cboBuscarPor.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboBuscarPor.FormattingEnabled = True
        Me.cboBuscarPor.Location = New System.Drawing.Point(639, 461)
        Me.cboBuscarPor.Name = "cboBuscarPor"
        Me.cboBuscarPor.Size = New System.Drawing.Size(103, 21)
        Me.cboBuscarPor.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(575, 465)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Buscar por"
        '
        'chkSoloSeleccionados
        '
        Me.chkSoloSeleccionados.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.chkSoloSeleccionados.AutoSize = True
        Me.chkSoloSeleccionados.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.chkSoloSeleccionados.Location = New System.Drawing.Point(427, 463)
        Me.chkSoloSeleccionados.Name = "chkSoloSeleccionados"
        Me.chkSoloSeleccionados.Size = New System.Drawing.Size(96, 17)
        Me.chkSoloSeleccionados.TabIndex = 8
        Me.chkSoloSeleccionados.Text = "Seleccionados"
        Me.chkSoloSeleccionados.UseVisualStyleBackColor = False
        '
        'frmCatalagoPlus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(745, 536)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "frmCatalagoPlus"
        Me.Text = "Catalago"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.dgCatalago, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    ''' <summary>
    ''' The designer creates each of these controls in InitializeComponent, so they are Nothing
    ''' until the constructor has called it; WithEvents lets Handles clauses bind to them.
    ''' </summary>
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtBuscar As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboBuscarPor As System.Windows.Forms.ComboBox
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnDesmarcarTodo As System.Windows.Forms.Button
    Friend WithEvents btnMarcarTodo As System.Windows.Forms.Button
    Friend WithEvents dgCatalago As System.Windows.Forms.DataGridView
    Friend WithEvents chkSoloSeleccionados As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Like every list field here except _listaproveedores, this starts as Nothing and stays so
    ''' until its property is set.
    ''' </summary>
    Dim _productos As List(Of Producto)
    Public Property Productos() As List(Of Producto)
        Get
            ' The caller gets the same list instance, so changes made through it are seen by this
            ' form.
            Return Me._productos
        End Get

        Set(ByVal _prod As List(Of Producto))
            ' The setter keeps the caller's reference as it is and accepts Nothing.
            Me._productos = _prod
        End Set
    End Property


    Dim _ctrlProducto As CtrlProducto

    Dim _proveedores As List(Of Proveedor)
    Public Property Proveedores() As List(Of Proveedor)
        Get
            Return Me._proveedores
        End Get

        Set(ByVal _prov As List(Of Proveedor))
            Me._proveedores = _prov
        End Set
    End Property
    Dim _ctrlProveedor As CtrlProveedor

    Dim _clientes As List(Of Cliente)
    Public Property Clientes() As List(Of Cliente)
        Get
            Return Me._clientes
        End Get

        Set(ByVal _cli As List(Of Cliente))
            Me._clientes = _cli
        End Set
    End Property
    Dim _ctrlCliente As CtrlCliente
    ''' <summary>
    ''' Set only in the constructor; nothing in this file changes it afterwards.
    ''' </summary>
    Dim _miCatalago As EnumCatalago.Catalogo

    Dim _multiSeleccion As Boolean
    ''' <summary>
    ''' Holds idColumnaBuscarPorDefecto, which is 1 when the caller omits it.
    ''' </summary>
    Dim _idColumna As Integer
    ''' <summary>
    ''' The array starts with one element holding 0, so unless the caller passes its own array, the
    ''' enum member whose value is 0 is treated as hidden and gets no grid column.
    ''' </summary>
    Dim _idColumnasInvisibles(0) As Integer
    ''' <summary>
    ''' Starts at 0, the first grid row.
    ''' </summary>
    Dim _fila As Integer = 0

    Dim _categorias As List(Of Categoria)
    Public Property Categorias() As List(Of Categoria)
        Get
            Return Me._categorias
        End Get

        Set(ByVal _cat As List(Of Categoria))
            Me._categorias = _cat
        End Set
    End Property
    Dim _ctrlCategoria As CtrlCategoria

    ''' <summary>
    ''' Holds the same Categoria type as Categorias, but in a separate list kept apart from it.
    ''' </summary>
    Dim _subCategorias As List(Of Categoria)
    Public Property SubCategorias() As List(Of Categoria)
        Get
            Return Me._subCategorias
        End Get

        Set(ByVal _subcat As List(Of Categoria))
            Me._subCategorias = _subcat
        End Set
    End Property

    Dim _fabricantes As List(Of Fabricante)
    Public Property Fabricantes() As List(Of Fabricante)
        Get
            Return Me._fabricantes
        End Get

        Set(ByVal _fab As List(Of Fabricante))
            Me._fabricantes = _fab
        End Set
    End Property

    Dim _ctrlFabricante As CtrlFabricante

    Dim _tipoProductos As List(Of TipoProducto)
    Public Property TipoProductos() As List(Of TipoProducto)
        Get
            Return Me._tipoProductos
        End Get

        Set(ByVal _tipo As List(Of TipoProducto))
            Me._tipoProductos = _tipo
        End Set
    End Property
    Dim _ctrlTipoProducto As CtrlTipoProducto

    Dim _facturasCab As List(Of FacturaCab)
    Public Property FacturaCab() As List(Of FacturaCab)
        Get
            Return Me._facturasCab
        End Get

        Set(ByVal _fac As List(Of FacturaCab))
            Me._facturasCab = _fac
        End Set
    End Property
    Dim _ctrlFactura As CtrlFactura

    ''' <summary>
    ''' Returns use the FacturaCab type, the same as the invoice list, so only the property read
    ''' tells the two apart.
    ''' </summary>
    Dim _devolucionesCab As List(Of FacturaCab)
    Public Property DevolucionesCab() As List(Of FacturaCab)
        Get
            Return Me._devolucionesCab
        End Get

        Set(ByVal _dev As List(Of FacturaCab))
            Me._devolucionesCab = _dev
        End Set
    End Property
    Dim _ctrlDevoluciones As CtrlDevolucionVenta

    ''' <summary>
    ''' Elements are typed as Object, so whoever reads them must know the type at each position and
    ''' cast it.
    ''' </summary>
    Dim _parametros As List(Of Object)
    Public Property parametros() As List(Of Object)
        Get
            Return Me._parametros
        End Get

        Set(ByVal _par As List(Of Object))
            Me._parametros = _par
        End Set
    End Property

    Dim _ordenesCompra As List(Of OrdenCompraCab2)
    Public Property OrdenesCompra() As List(Of OrdenCompraCab2)
        Get
            Return Me._ordenesCompra
        End Get

        Set(ByVal _or As List(Of OrdenCompraCab2))
            Me._ordenesCompra = _or
        End Set
    End Property
    Dim _ctrlOrdenCompra As CtrlOrdenCompra2


    Dim _comprasCab As List(Of CompraCab)
    Public Property ComprasCab() As List(Of CompraCab)
        Get
            Return Me._comprasCab
        End Get

        Set(ByVal _comp As List(Of CompraCab))
            Me._comprasCab = _comp
        End Set
    End Property
    Dim _ctrlCompra As CtrlCompra


    'DEVOLUCIONES------------------------------------

    Dim _devComprasCab As List(Of DevolucionCompraCab)
    Public Property DevComprasCab() As List(Of DevolucionCompraCab)
        Get
            Return Me._devComprasCab
        End Get

        Set(ByVal _devComp As List(Of DevolucionCompraCab))
            Me._devComprasCab = _devComp
        End Set
    End Property
    Dim _ctrlDevCompra As CtrlDevolucionCompra


    Dim _comprasDet As List(Of CompraDet)
    Public Property ComprasDet() As List(Of CompraDet)
        Get
            Return Me._comprasDet
        End Get

        Set(ByVal _compDet As List(Of CompraDet))
            Me._comprasDet = _compDet
        End Set
    End Property

    ''' <summary>
    ''' Defaults to 0 when the caller gives no supplier id.
    ''' </summary>
    Dim _idProv As Integer

    Dim _sociedades As List(Of Sociedad)
    Public Property Sociedades() As List(Of Sociedad)
        Get
            Return Me._sociedades
        End Get

        Set(ByVal _soc As List(Of Sociedad))
            Me._sociedades = _soc
        End Set
    End Property
    Dim _ctrlSociedad As CtrlSociedad
    Dim _listaproveedores As New List(Of CatalogoProductosProveedor)
    Public Property Listaproveedores As List(Of CatalogoProductosProveedor)
        Get
            Return Me._listaproveedores
        End Get
        Set(ByVal value As List(Of CatalogoProductosProveedor))
            Me._listaproveedores = value
        End Set
    End Property
    ''' <summary>
    ''' Unlike the other controller fields, which start as Nothing, this one is created with each
    ''' form instance.
    ''' </summary>
    Dim _ctrlOrdenCompra2 As New CtrlOrdenCompra2
    ''' <summary>
    ''' With only the first argument, a caller gets search column 1, single selection, enum member 0
    ''' hidden, no filter, supplier id 0 and a Nothing supplier list.
    ''' </summary>
    Public Sub New(ByVal _catalodo As EnumCatalago.Catalogo, ByVal Optional idColumnaBuscarPorDefecto As Integer = 1, ByVal Optional multiSeleccion As Boolean = False, ByVal Optional idColumnasInvisibles() As Integer = Nothing, ByVal Optional filtro As Object = Nothing, ByVal Optional idProv As Integer = 0, ByVal Optional listaproveedoresp As List(Of CatalogoProductosProveedor) = Nothing)
        InitializeComponent()
        ' InitializeComponent reads none of these fields, so the values assigned after it have no
        ' effect on the designer layout.
        Me._miCatalago = _catalodo
        Me._multiSeleccion = multiSeleccion
        ' Stored as given, with no check here that the value matches a visible column.
        Me._idColumna = idColumnaBuscarPorDefecto
        ' Passing Nothing keeps that default array. A caller's array replaces it entirely, so 0
        ' must be listed again if it should stay hidden.
        If idColumnasInvisibles IsNot Nothing Then
            Me._idColumnasInvisibles = idColumnasInvisibles
        End If

        Me._filtro = filtro
        Me._idProv = idProv
        ' When the argument is omitted, this replaces the empty list created at the field with
        ' Nothing, so readers of Listaproveedores must allow for Nothing.
        Me.Listaproveedores = listaproveedoresp
    End Sub

    ''' <summary>
    ''' Appends to whatever columns dgCatalago already has without clearing them, so each call adds
    ''' another full set. For example, with hidden ids {0} and enum values 0, 1 and 2, only the
    ''' columns for 1 and 2 are added.
    ''' </summary>
    Private Sub EstablecerColumnasProducto()
        Dim columnaId As DataGridViewTextBoxColumn
        ' Columns are added in the order ValoresEnumerado returns, which is sorted by value, not
        ' declaration order. Each value is converted to Integer so it can be compared with the
        ' hidden-column ids.
        For Each columna As Integer In UtilidadPlantilla.ValoresEnumerado(GetType(EnumBuscarPor.Producto))

            ' The check is a linear scan over the hidden ids, so its cost grows with the length of
            ' the array the caller passed.
            If Not Me._idColumnasInvisibles.Contains(columna) Then
                ' A new column object is made for each member because a DataGridView column can
                ' belong to only one grid.
                columnaId = New DataGridViewTextBoxColumn
                ' Name, HeaderText and DataPropertyName all come from the same member name, so the
                ' three stay in step.
                columnaId.Name = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.Producto), columna)
                columnaId.HeaderText = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.Producto), columna)
                columnaId.Width = 100
                ' AllCells sizing overrides the fixed width of 100 set above. That width only
                ' applies if the auto-size mode is changed.
                columnaId.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                ' Binding matches the enum member name to a Producto property of that name.
                ' Renaming either side leaves the column empty without an error.
                columnaId.DataPropertyName = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.Producto), columna)
                ' Cells are read-only because the grid only picks entries and never edits the
                ' catalogue.
                columnaId.ReadOnly = True
                ' Columns take their left-to-right display order from the order they are added
                ' here.
                dgCatalago.Columns.Add(columnaId)
            End If

        Next
    End Sub
End Class
