' Builds the result grid and the search-by combo of a catalog picker form, using one enum from
' EnumBuscarPor per catalog to describe that catalog's fields. EstablecerColumnas clears
' dgCatalago and adds a bound checkbox column when _multiSeleccion is set. It then looks at
' _miCatalago and calls one EstablecerColumnas* builder, which turns each enum member into a
' bound, read-only text column. EstablecerComboBuscarpor looks at the same catalogs, fills
' cboBuscarPor from the same enum and then selects _idColumna. Both methods read the shared fields
' _miCatalago and _idColumnasInvisibles, so one hidden id removes a field from the grid and from
' the search list at the same time, as long as those fields are set before either method runs.
Imports LogicaNegocio.General
Imports LogicaNegocio.CMS
Imports EntidadNegocio.General
Imports LogicaNegocio.RALBETO
Imports LogicaNegocio.FMS
Partial Public Class frmCatalagoPlus
    Inherits FrmPlantilla

#Region "Atributos"
#End Region
#Region "Configuracion"
    ''' <summary>
    ''' Adds one read-only text column per member of the catalog's enum, in the enum's value order,
    ''' skipping hidden ids. The other EstablecerColumnas* builders follow the same pattern with
    ''' their own enum.
    ''' </summary>
    Private Sub EstablecerColumnasProductoDetallado()
        ' One variable is reused across the loop, but each pass assigns a new column object before
        ' adding it, so no column instance ends up in two grid positions.
        Dim verColumna As DataGridViewTextBoxColumn
        ' Example: if the enum's members have the values 0, 1 and 2 and _idColumnasInvisibles
        ' holds only 1, the loop adds the columns for 0 and 2, in that order, and 1 never reaches
        ' the grid.
        For Each col As Int32 In UtilidadPlantilla.ValoresEnumerado(GetType(EnumBuscarPor.ProductoDetallado))
            ' Compared as Int32 against the enum values, so a hidden id of 3 hides whichever
            ' member of this enum has value 3.
            If Not _idColumnasInvisibles.Contains(col) Then
                ' A fresh DataGridViewTextBoxColumn is created only for members that pass the
                ' hidden-id test, so hidden members cost nothing.
                verColumna = New DataGridViewTextBoxColumn()
                ' Name, HeaderText and DataPropertyName all use the enum member name. Renaming a
                ' member therefore changes the header and breaks binding unless the bound property
                ' is renamed too.
                verColumna.Name = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.ProductoDetallado), col)
                verColumna.HeaderText = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.ProductoDetallado), col)
                verColumna.Width = 100
                ' With AllCells auto sizing, the grid sizes the column to fit its header and every
                ' cell, so the width of 100 set above does not hold once sizing takes over.
                verColumna.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                verColumna.DataPropertyName = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.ProductoDetallado), col)
                ' Only the data columns are read-only; the "sel" checkbox column stays editable so
                ' rows can still be ticked.
                verColumna.ReadOnly = True
                ' Columns are appended in loop order, so in multiple selection they follow the
                ' "sel" column that EstablecerColumnas added at index 0.
                dgCatalago.Columns.Add(verColumna)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same column recipe as EstablecerColumnasProductoDetallado, driven by
    ''' EnumBuscarPor.Proveedor, and called by EstablecerColumnas only for the PROVEEDOR catalog.
    ''' </summary>
    Private Sub EstablecerColumnasProveedor()
        Dim verColumna As DataGridViewTextBoxColumn
        For Each col As Int32 In UtilidadPlantilla.ValoresEnumerado(GetType(EnumBuscarPor.Proveedor))
            ' A hidden id that is not a value of the Proveedor enum matches no member here and
            ' leaves every column in place.
            If Not _idColumnasInvisibles.Contains(col) Then
                verColumna = New DataGridViewTextBoxColumn()
                verColumna.Name = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.Proveedor), col)
                verColumna.HeaderText = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.Proveedor), col)
                verColumna.Width = 100
                verColumna.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                verColumna.DataPropertyName = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.Proveedor), col)
                verColumna.ReadOnly = True
                dgCatalago.Columns.Add(verColumna)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Builds the client columns from EnumBuscarPor.Cliente. EstablecerComboBuscarpor reads the
    ''' same enum for CLIENTE, so a member added there shows up both as a column and as a search
    ''' choice.
    ''' </summary>
    Private Sub EstablecerColumnasCliente()
        Dim verColumna As DataGridViewTextBoxColumn
        For Each col As Int32 In UtilidadPlantilla.ValoresEnumerado(GetType(EnumBuscarPor.Cliente))
            ' An empty hidden-id list adds one column per Cliente member. If the list holds every
            ' value, no data columns are added.
            If Not _idColumnasInvisibles.Contains(col) Then
                verColumna = New DataGridViewTextBoxColumn()
                verColumna.Name = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.Cliente), col)
                verColumna.HeaderText = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.Cliente), col)
                verColumna.Width = 100
                verColumna.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                verColumna.DataPropertyName = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.Cliente), col)
                verColumna.ReadOnly = True
                dgCatalago.Columns.Add(verColumna)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Shared by the CATEGORIA and CATEGORIA_BDOL catalogs, so any change to
    ''' EnumBuscarPor.Categoria changes both grids at once.
    ''' </summary>
    Private Sub EstablecerColumnasCategoria()
        Dim verColumna As DataGridViewTextBoxColumn
        For Each col As Int32 In UtilidadPlantilla.ValoresEnumerado(GetType(EnumBuscarPor.Categoria))
            ' For CATEGORIA_BDOL the hidden ids are also matched against Categoria values, because
            ' this same loop runs for it.
            If Not _idColumnasInvisibles.Contains(col) Then
                verColumna = New DataGridViewTextBoxColumn()
                verColumna.Name = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.Categoria), col)
                verColumna.HeaderText = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.Categoria), col)
                verColumna.Width = 100
                verColumna.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                verColumna.DataPropertyName = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.Categoria), col)
                verColumna.ReadOnly = True
                dgCatalago.Columns.Add(verColumna)
            End If
        Next

    End Sub
    ''' <summary>
    ''' Used only for FABRICANTE. Each column's DataPropertyName is a member name of
    ''' EnumBuscarPor.Fabricante, so the bound rows must expose properties with those exact names
    ''' for the cells to fill.
    ''' </summary>
    Private Sub EstablecerColumnasFabricante()
        Dim verColumna As DataGridViewTextBoxColumn
        For Each col As Int32 In UtilidadPlantilla.ValoresEnumerado(GetType(EnumBuscarPor.Fabricante))
            If Not _idColumnasInvisibles.Contains(col) Then
                verColumna = New DataGridViewTextBoxColumn()
                verColumna.Name = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.Fabricante), col)
                verColumna.HeaderText = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.Fabricante), col)
                verColumna.Width = 100
                verColumna.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                verColumna.DataPropertyName = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.Fabricante), col)
                verColumna.ReadOnly = True
                dgCatalago.Columns.Add(verColumna)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Builds the product-type columns from EnumBuscarPor.TipoProducto, and is called only when
    ''' _miCatalago is TIPOPRODUCTO.
    ''' </summary>
    Private Sub EstablecerColumnasTipoProducto()
        Dim verColumna As DataGridViewTextBoxColumn
        For Each col As Int32 In UtilidadPlantilla.ValoresEnumerado(GetType(EnumBuscarPor.TipoProducto))
            If Not _idColumnasInvisibles.Contains(col) Then
                verColumna = New DataGridViewTextBoxColumn()
                verColumna.Name = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.TipoProducto), col)
                verColumna.HeaderText = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.TipoProducto), col)
                verColumna.Width = 100
                verColumna.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                verColumna.DataPropertyName = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.TipoProducto), col)
                verColumna.ReadOnly = True
                dgCatalago.Columns.Add(verColumna)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Reads EnumBuscarPor.Factura, not a header-specific enum. Both FACTURACOMPLETOCAB and
    ''' FACTURACOMPLETOCREDITOCAB reach this builder, so their grids are identical.
    ''' </summary>
    Private Sub EstablecerColumnasFacturaCab()
        Dim verColumna As DataGridViewTextBoxColumn
        For Each col As Int32 In UtilidadPlantilla.ValoresEnumerado(GetType(EnumBuscarPor.Factura))
            ' Because the two invoice catalogs share this enum, the same hidden id hides the same
            ' field in either one.
            If Not _idColumnasInvisibles.Contains(col) Then
                verColumna = New DataGridViewTextBoxColumn()
                verColumna.Name = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.Factura), col)
                verColumna.HeaderText = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.Factura), col)
                verColumna.Width = 100
                verColumna.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                verColumna.DataPropertyName = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.Factura), col)
                verColumna.ReadOnly = True
                dgCatalago.Columns.Add(verColumna)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Builds the sales-return columns from EnumBuscarPor.DevolucionVenta for
    ''' FACTURACOMPLETODEVCAB. These are not the same as the purchase-return columns built from
    ''' DevolucionCompra.
    ''' </summary>
    Private Sub EstablecerColumnasDevolucionCab()
        Dim verColumna As DataGridViewTextBoxColumn
        For Each col As Int32 In UtilidadPlantilla.ValoresEnumerado(GetType(EnumBuscarPor.DevolucionVenta))
            If Not _idColumnasInvisibles.Contains(col) Then
                verColumna = New DataGridViewTextBoxColumn()
                verColumna.Name = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.DevolucionVenta), col)
                verColumna.HeaderText = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.DevolucionVenta), col)
                verColumna.Width = 100
                verColumna.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                verColumna.DataPropertyName = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.DevolucionVenta), col)
                verColumna.ReadOnly = True
                dgCatalago.Columns.Add(verColumna)
            End If
        Next
    End Sub
    ''' <summary>
    ''' The builder's name says OrdenCompra, but it reads EnumBuscarPor.OrdenCompraCab.
    ''' EstablecerComboBuscarpor uses that same enum for ORDENCOMPRACAB, which keeps columns and
    ''' search choices aligned.
    ''' </summary>
    Private Sub EstablecerColumnasOrdenCompra()
        Dim verColumna As DataGridViewTextBoxColumn
        For Each col As Int32 In UtilidadPlantilla.ValoresEnumerado(GetType(EnumBuscarPor.OrdenCompraCab))
            If Not _idColumnasInvisibles.Contains(col) Then
                verColumna = New DataGridViewTextBoxColumn()
                verColumna.Name = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.OrdenCompraCab), col)
                verColumna.HeaderText = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.OrdenCompraCab), col)
                verColumna.Width = 100
                verColumna.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                verColumna.DataPropertyName = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.OrdenCompraCab), col)
                verColumna.ReadOnly = True
                dgCatalago.Columns.Add(verColumna)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Purchase header columns come from EnumBuscarPor.Compra, not from an enum with Cab in its
    ''' name, and are used only for the COMPRACAB catalog.
    ''' </summary>
    Private Sub EstablecerColumnasCompraCab()
        Dim verColumna As DataGridViewTextBoxColumn
        For Each col As Int32 In UtilidadPlantilla.ValoresEnumerado(GetType(EnumBuscarPor.Compra))
            If Not _idColumnasInvisibles.Contains(col) Then
                verColumna = New DataGridViewTextBoxColumn()
                verColumna.Name = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.Compra), col)
                verColumna.HeaderText = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.Compra), col)
                verColumna.Width = 100
                verColumna.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                verColumna.DataPropertyName = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.Compra), col)
                verColumna.ReadOnly = True
                dgCatalago.Columns.Add(verColumna)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Purchase-return columns come from EnumBuscarPor.DevolucionCompra and are used for
    ''' COMPRACABDEVOLUCIONCAB.
    ''' </summary>
    Private Sub EstablecerColumnasDevCompraCab()
        Dim verColumna As DataGridViewTextBoxColumn
        For Each col As Int32 In UtilidadPlantilla.ValoresEnumerado(GetType(EnumBuscarPor.DevolucionCompra))
            If Not _idColumnasInvisibles.Contains(col) Then
                verColumna = New DataGridViewTextBoxColumn()
                verColumna.Name = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.DevolucionCompra), col)
                verColumna.HeaderText = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.DevolucionCompra), col)
                verColumna.Width = 100
                verColumna.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                verColumna.DataPropertyName = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.DevolucionCompra), col)
                verColumna.ReadOnly = True
                dgCatalago.Columns.Add(verColumna)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Purchase detail columns come from EnumBuscarPor.DetalleCompra and are used only for the
    ''' DETALLECOMPRA catalog.
    ''' </summary>
    Private Sub EstablecerColumnasCompraDet()
        Dim verColumna As DataGridViewTextBoxColumn
        For Each col As Int32 In UtilidadPlantilla.ValoresEnumerado(GetType(EnumBuscarPor.DetalleCompra))
            If Not _idColumnasInvisibles.Contains(col) Then
                verColumna = New DataGridViewTextBoxColumn()
                verColumna.Name = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.DetalleCompra), col)
                verColumna.HeaderText = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.DetalleCompra), col)
                verColumna.Width = 100
                verColumna.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                verColumna.DataPropertyName = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.DetalleCompra), col)
                verColumna.ReadOnly = True
                dgCatalago.Columns.Add(verColumna)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Builds the columns for the SOCIEDAD catalog from EnumBuscarPor.Sociedad. It is the last
    ''' builder EstablecerColumnas can call.
    ''' </summary>
    Private Sub EstablecerColumnasSociedad()
        Dim verColumna As DataGridViewTextBoxColumn
        For Each col As Int32 In UtilidadPlantilla.ValoresEnumerado(GetType(EnumBuscarPor.Sociedad))
            If Not _idColumnasInvisibles.Contains(col) Then
                verColumna = New DataGridViewTextBoxColumn()
                verColumna.Name = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.Sociedad), col)
                verColumna.HeaderText = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.Sociedad), col)
                verColumna.Width = 100
                verColumna.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                verColumna.DataPropertyName = UtilidadPlantilla.NombreEnumerado(GetType(EnumBuscarPor.Sociedad), col)
                verColumna.ReadOnly = True
                dgCatalago.Columns.Add(verColumna)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds the grid columns from scratch for the current catalog. Call it after _miCatalago,
    ''' _multiSeleccion and _idColumnasInvisibles are set, because the builders read them as they
    ''' run.
    ''' </summary>
    Private Sub EstablecerColumnas()
        dgCatalago.AutoGenerateColumns = False 'Se establece en falso para que solo muestre las columnas que le indicamos.
        ' Clearing first lets this method run again after the catalog changes without leaving the
        ' old catalog's columns in front of the new ones.
        dgCatalago.Columns.Clear() 'Se limpiar las columnas
        ' The checkbox column is added before any data column, so in multiple selection every data
        ' column's index shifts by one.
        If _multiSeleccion Then
            Dim verColumna As New DataGridViewCheckBoxColumn
            ' Code that reads the ticked rows can find this column by the name "sel".
            verColumna.Name = "sel"
            verColumna.HeaderText = ""
            ' Only this column gets a fixed width and no auto-size mode of its own, so it keeps a
            ' narrow, stable size next to the auto-sized data columns.
            verColumna.Width = 40
            ' The bound items must expose a Seleccionado property for the tick to show and be
            ' stored through binding.
            verColumna.DataPropertyName = "Seleccionado"
            dgCatalago.Columns.Add(verColumna)
        End If
        ' The checks are separate Ifs rather than a Select. A catalog value that matches none of
        ' them leaves the grid with only the checkbox column, or with no columns at all.
        If _miCatalago = EnumCatalago.Catalogo.PRODUCTO Or _miCatalago = EnumCatalago.Catalogo.ProductoSeleccionado Then
            ' Or evaluates both comparisons, and either match calls the same builder, so
            ' ProductoSeleccionado gets exactly the PRODUCTO layout.
            EstablecerColumnasProducto()
        End If
        ' Each If is tested even after an earlier one matched. If two catalog members ever shared
        ' a value, both builders would run and their columns would follow one another in the grid.
        If _miCatalago = EnumCatalago.Catalogo.PRODUCTODETALLADO Then
            EstablecerColumnasProductoDetallado()
        End If
        If _miCatalago = EnumCatalago.Catalogo.PROVEEDOR Then
            EstablecerColumnasProveedor()
        End If
        If _miCatalago = EnumCatalago.Catalogo.CLIENTE Then
            EstablecerColumnasCliente()
        End If
        If _miCatalago = EnumCatalago.Catalogo.CATEGORIA Then
            EstablecerColumnasCategoria()
        End If
        ' CATEGORIA_BDOL reuses the Categoria layout, so its hidden ids and preselected field are
        ' read against the Categoria enum.
        If _miCatalago = EnumCatalago.Catalogo.CATEGORIA_BDOL Then
            EstablecerColumnasCategoria()
        End If
        If _miCatalago = EnumCatalago.Catalogo.FABRICANTE Then
            ' Only the FABRICANTE catalog reaches the Fabricante builder; no other catalog value
            ' shares it.
            EstablecerColumnasFabricante()
        End If
        If _miCatalago = EnumCatalago.Catalogo.TIPOPRODUCTO Then
            EstablecerColumnasTipoProducto()
        End If

        If _miCatalago = EnumCatalago.Catalogo.FACTURACOMPLETOCAB Then
            EstablecerColumnasFacturaCab()
        End If

        ' Credit invoices share the Factura layout with FACTURACOMPLETOCAB.
        If _miCatalago = EnumCatalago.Catalogo.FACTURACOMPLETOCREDITOCAB Then
            EstablecerColumnasFacturaCab()
        End If

        ' Sales returns map to DevolucionVenta. Purchase returns further down map to
        ' DevolucionCompra, so hidden ids mean different fields for each.
        If _miCatalago = EnumCatalago.Catalogo.FACTURACOMPLETODEVCAB Then
            EstablecerColumnasDevolucionCab()
        End If

        If _miCatalago = EnumCatalago.Catalogo.ORDENCOMPRACAB Then
            EstablecerColumnasOrdenCompra()
        End If

        If _miCatalago = EnumCatalago.Catalogo.COMPRACAB Then
            ' COMPRACAB maps to the Compra enum, while the order-header catalog above maps to
            ' OrdenCompraCab.
            EstablecerColumnasCompraCab()
        End If

        If _miCatalago = EnumCatalago.Catalogo.COMPRACABDEVOLUCIONCAB Then
            EstablecerColumnasDevCompraCab()
        End If

        If _miCatalago = EnumCatalago.Catalogo.DETALLECOMPRA Then
            EstablecerColumnasCompraDet()
        End If

        If _miCatalago = EnumCatalago.Catalogo.SOCIEDAD Then
            ' Last catalog check. Whatever columns exist when the method returns are the only ones
            ' the grid will show, because AutoGenerateColumns is off.
            EstablecerColumnasSociedad()
        End If

    End Sub
    ''' <summary>
    ''' Fills cboBuscarPor from the same enum the grid uses for this catalog, excluding the same
    ''' hidden ids. That keeps the search choices in line with the visible columns.
    ''' </summary>
    Private Sub EstablecerComboBuscarpor()
        ' Any exception from building the dictionary, loading the combo or setting SelectedValue
        ' is caught here. The method then returns to its caller normally, with the combo left as
        ' far as loading got.
        Try
            If _miCatalago = EnumCatalago.Catalogo.PRODUCTO Or _miCatalago = EnumCatalago.Catalogo.ProductoSeleccionado Then
                ' The branches must stay in step with EstablecerColumnas: a catalog listed there
                ' but not here shows columns with an empty search list.
                UtilidadPlantilla.CargarDiccionarioAlComboBox(UtilidadPlantilla.ConvertirEnumeradoADiccionario(CType(0, EnumBuscarPor.Producto), _idColumnasInvisibles), cboBuscarPor)
            End If
            If _miCatalago = EnumCatalago.Catalogo.PRODUCTODETALLADO Then
                ' Casting 0 to the catalog's enum gives ConvertirEnumeradoADiccionario an argument
                ' of that enum type. VB accepts the cast whether or not 0 names a member.
                UtilidadPlantilla.CargarDiccionarioAlComboBox(UtilidadPlantilla.ConvertirEnumeradoADiccionario(CType(0, EnumBuscarPor.ProductoDetallado), _idColumnasInvisibles), cboBuscarPor)
            End If

            If _miCatalago = EnumCatalago.Catalogo.PROVEEDOR Then
                ' Proveedor search choices come from the same enum and hidden ids that
                ' EstablecerColumnasProveedor uses, so each choice has a matching visible column.
                UtilidadPlantilla.CargarDiccionarioAlComboBox(UtilidadPlantilla.ConvertirEnumeradoADiccionario(CType(0, EnumBuscarPor.Proveedor), _idColumnasInvisibles), cboBuscarPor)
            End If

            If _miCatalago = EnumCatalago.Catalogo.CLIENTE Then
                UtilidadPlantilla.CargarDiccionarioAlComboBox(UtilidadPlantilla.ConvertirEnumeradoADiccionario(CType(0, EnumBuscarPor.Cliente), _idColumnasInvisibles), cboBuscarPor)
            End If

            If _miCatalago = EnumCatalago.Catalogo.CATEGORIA Then
                ' Each branch passes _idColumnasInvisibles to the conversion, so a field hidden
                ' from the grid is also left out of the search list.
                UtilidadPlantilla.CargarDiccionarioAlComboBox(UtilidadPlantilla.ConvertirEnumeradoADiccionario(CType(0, EnumBuscarPor.Categoria), _idColumnasInvisibles), cboBuscarPor)
            End If
            If _miCatalago = EnumCatalago.Catalogo.CATEGORIA_BDOL Then
                ' CATEGORIA_BDOL reads the Categoria enum here as well, matching the layout
                ' EstablecerColumnas gives it.
                UtilidadPlantilla.CargarDiccionarioAlComboBox(UtilidadPlantilla.ConvertirEnumeradoADiccionario(CType(0, EnumBuscarPor.Categoria), _idColumnasInvisibles), cboBuscarPor)
            End If

            If _miCatalago = EnumCatalago.Catalogo.FABRICANTE Then
                UtilidadPlantilla.CargarDiccionarioAlComboBox(UtilidadPlantilla.ConvertirEnumeradoADiccionario(CType(0, EnumBuscarPor.Fabricante), _idColumnasInvisibles), cboBuscarPor)
            End If

            If _miCatalago = EnumCatalago.Catalogo.TIPOPRODUCTO Then
                UtilidadPlantilla.CargarDiccionarioAlComboBox(UtilidadPlantilla.ConvertirEnumeradoADiccionario(CType(0, EnumBuscarPor.TipoProducto), _idColumnasInvisibles), cboBuscarPor)
            End If

            If _miCatalago = EnumCatalago.Catalogo.FACTURACOMPLETOCAB Then
                UtilidadPlantilla.CargarDiccionarioAlComboBox(UtilidadPlantilla.ConvertirEnumeradoADiccionario(CType(0, EnumBuscarPor.Factura), _idColumnasInvisibles), cboBuscarPor)
            End If
            If _miCatalago = EnumCatalago.Catalogo.FACTURACOMPLETOCREDITOCAB Then
                ' Credit invoices search over the Factura fields, the same as the
                ' FACTURACOMPLETOCAB branch above.
                UtilidadPlantilla.CargarDiccionarioAlComboBox(UtilidadPlantilla.ConvertirEnumeradoADiccionario(CType(0, EnumBuscarPor.Factura), _idColumnasInvisibles), cboBuscarPor)
            End If

            If _miCatalago = EnumCatalago.Catalogo.FACTURACOMPLETODEVCAB Then
                ' Sales returns search over DevolucionVenta fields. The purchase-return branch
                ' below uses DevolucionCompra, so a hidden id can mean a different field in each.
                UtilidadPlantilla.CargarDiccionarioAlComboBox(UtilidadPlantilla.ConvertirEnumeradoADiccionario(CType(0, EnumBuscarPor.DevolucionVenta), _idColumnasInvisibles), cboBuscarPor)
            End If

            If _miCatalago = EnumCatalago.Catalogo.ORDENCOMPRACAB Then
                ' The order-header search list uses OrdenCompraCab, the same enum
                ' EstablecerColumnasOrdenCompra reads for its columns.
                UtilidadPlantilla.CargarDiccionarioAlComboBox(UtilidadPlantilla.ConvertirEnumeradoADiccionario(CType(0, EnumBuscarPor.OrdenCompraCab), _idColumnasInvisibles), cboBuscarPor)
            End If

            If _miCatalago = EnumCatalago.Catalogo.COMPRACAB Then
                UtilidadPlantilla.CargarDiccionarioAlComboBox(UtilidadPlantilla.ConvertirEnumeradoADiccionario(CType(0, EnumBuscarPor.Compra), _idColumnasInvisibles), cboBuscarPor)
            End If

            If _miCatalago = EnumCatalago.Catalogo.COMPRACABDEVOLUCIONCAB Then
                ' Purchase returns search over DevolucionCompra fields, in line with
                ' EstablecerColumnasDevCompraCab.
                UtilidadPlantilla.CargarDiccionarioAlComboBox(UtilidadPlantilla.ConvertirEnumeradoADiccionario(CType(0, EnumBuscarPor.DevolucionCompra), _idColumnasInvisibles), cboBuscarPor)
            End If

            If _miCatalago = EnumCatalago.Catalogo.DETALLECOMPRA Then
                ' Purchase detail search choices come from DetalleCompra, the same enum used for
                ' the DETALLECOMPRA grid.
                UtilidadPlantilla.CargarDiccionarioAlComboBox(UtilidadPlantilla.ConvertirEnumeradoADiccionario(CType(0, EnumBuscarPor.DetalleCompra), _idColumnasInvisibles), cboBuscarPor)
            End If

            If _miCatalago = EnumCatalago.Catalogo.SOCIEDAD Then
                ' If _miCatalago matches no branch, nothing is loaded, and the selection set next
                ' can only match items cboBuscarPor already held.
                UtilidadPlantilla.CargarDiccionarioAlComboBox(UtilidadPlantilla.ConvertirEnumeradoADiccionario(CType(0, EnumBuscarPor.Sociedad), _idColumnasInvisibles), cboBuscarPor)
            End If
            ' Set after the list is loaded so the value has items to match against; _idColumna
            ' must be a value of this catalog's enum that is not in the hidden ids.
            cboBuscarPor.SelectedValue = _idColumna
        Catch ex As Exception

        End Try
    End Sub

#End Region
End Class
