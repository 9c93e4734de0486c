Imports Logica.AccesoLogica
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS
Imports EntidadNegocio.General
Imports EntidadNegocio.SDS
Imports LogicaNegocio.SDS
Imports EntidadNegocio.CMS
Imports EntidadNegocio.RALBETO
Imports System.Linq
Imports Utilidad.Excepcion
Imports System.Math
Imports Utilidad.Log
Imports Utilidad.Configuracion
Imports Utilidad.Xml
Imports Presentacion.Plantilla


Partial Public Class FrmFichaProducto
    Inherits FrmPlantilla

#Region "Metodos"
#Region "METODOS ComboBox"
    'Metodo que se encarga de llamar las Fabricantes a mostrar
    Sub MostrarFabricantes()
        Try
            'realizamos el enlace del combo a la lista de Fabricantes
            cmbFabricante.DisplayMember = "Descripcion"
            ' DisplayMember and ValueMember are set before DataSource, so the combo binds once
            ' with the right fields.
            cmbFabricante.ValueMember = "Id"
            cmbFabricante.DataSource = _listaFabricantes
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Metodo Encargado de Llamar las Presentaciones que se mostraran
    ''' </summary>
    Sub ObtenerPresentaciones()
        Try
            'Invocamos al control presentacion en nuestro formulario Producto
            _listaPresentaciones = _ctrlPresentaciones.ObtenerItems.FindAll(Function(f) f.Estatus = EnumEstatus.Registro.Activo).OrderBy(Function(f) f.Descripcion).ToList()
            ' The "NO DEFINIDO" entry with IDPresentacion 1 is added after sorting, so it
            ' always sits at the end of the list. It is also part of the autocomplete words,
            ' and NuevoProducto selects it by that text.
            Dim _presenta As New EntidadNegocio.MMS.Presentacion
            _presenta.IDPresentacion = 1
            _presenta.Descripcion = "NO DEFINIDO"
            _listaPresentaciones.Add(_presenta)

            listaAutocompletar(_listaPresentaciones.Select(Function(a) a.Descripcion).ToList(), cmbPresentacion)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    'Metodo que se encarga de llamar las Presentaciones a mostrar
    Sub MostrarPresentaciones()
        Try
            'realizamos el enlace del combo a la lista de Presentaciones
            cmbPresentacion.DisplayMember = "Descripcion"
            cmbPresentacion.ValueMember = "IDPresentacion"
            cmbPresentacion.DataSource = _listaPresentaciones
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    'Metodo Encargado de Llamar las Principio qure se mostraran
    Sub ObtenerPrincipios()
        Try
            'Invocamos al control principio activo en nuestro formulario Producto
            _listaPrincipiosA = _ctrlPrincipiosA.ObtenerItems.FindAll(Function(f) f.Estatus = EnumEstatus.Registro.Activo).OrderBy(Function(f) f.Descripcion).ToList()
            Dim _principios As New PrincipioActivo
            _principios.IdPrincipio = 1
            _principios.Descripcion = "NO DEFINIDO"
            _listaPrincipiosA.Add(_principios)
            listaAutocompletar(_listaPrincipiosA.Select(Function(a) a.Descripcion).ToList(), cmbPrincipio)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    'Metodo que se encarga de llamar los principios activos a mostrar
    Sub MostrarPrincipios()
        Try
            'realizamos el enlace del combo a la lista de Principios Activos
            cmbPrincipio.DisplayMember = "Descripcion"
            cmbPrincipio.ValueMember = "IdPrincipio"
            cmbPrincipio.DataSource = _listaPrincipiosA
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Metodo Encargado de Llamar las Tippos del Producto qure se mostraran     
    ''' </summary>
    Sub ObtenerTipos()
        Try
            'Invocamos al control tipo prodicto en nuestro formulario Producto
            _listaTipos = _ctrlTipos.ObtenerItems.FindAll(Function(f) f.Estatus = EnumEstatus.Registro.Activo).OrderBy(Function(f) f.Descripcion).ToList()
            Dim _Tipo As New TipoProducto
            _Tipo.Id = 1
            _Tipo.Descripcion = "NO DEFINIDO"
            _listaTipos.Add(_Tipo)

            listaAutocompletar(_listaTipos.Select(Function(a) a.Descripcion).ToList(), cmbTipo)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    'Metodo que se encarga de llamar los tipos de productos a mostrar
    Sub MostrarTipos()
        Try
            'realizamos el enlace del combo a la lista de Tipos
            cmbTipo.DisplayMember = "Descripcion"
            cmbTipo.ValueMember = "Id"
            cmbTipo.DataSource = _listaTipos
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Metodo Encargado de Llamar las Categoria qure se mostraran
    ''' </summary>
    Sub ObtenerCategorias()
        Try
            'Invocamos al control categoria producto en nuestro formulario Producto
            _listaCategorias = _ctrlCategoria.ObtenerItems.FindAll(Function(f) f.Estatus = EnumEstatus.Registro.Activo).OrderBy(Function(f) f.Descripcion).ToList()
            Dim _Categor As New Categoria
            _Categor.Id = 1
            ' Categories display descripcionCompleta, so the placeholder fills that property
            ' rather than Descripcion. This list gets no autocomplete words.
            _Categor.descripcionCompleta = "NO DEFINIDO"
            _listaCategorias.Add(_Categor)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    'Metodo que se encarga de llamar las categorias a mostrar
    Private Sub MostrarCategorias()
        Try
            'realizamos el enlace del combo a la lista de Categorias
            cmbCategoria.DisplayMember = "descripcionCompleta"
            cmbCategoria.ValueMember = "Id"
            cmbCategoria.DataSource = _listaCategorias
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Metodo Encargado de Llamar las Ivas qure se mostraran
    ''' </summary>
    Private Sub ObtenerIvas()
        Try
            'Invocamos al control iva en nuestro formulario Producto
            _listaIvas = _ctrlIvas.ObtenerIvas()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    'Metodo que se encarga de llamar las Ivas a mostrar
    Private Sub MostrarIvas()
        Try
            'realizamos el enlace del combo a la lista de Ivas
            cmbIva.DisplayMember = "Descripcion"
            cmbIva.ValueMember = "Id"
            cmbIva.DataSource = _listaIvas
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
#End Region
#Region "METODOS Comportamientos"
    ''' <summary>
    ''' Metodo Encargado de obtener la lsita de Comportamiento del producto a quien se le realiza la Obtencion   
    ''' </summary>
    ''' <param name="_idProducto">_idProducto referencia el Id del producto a quien se le obtiene Comportamientos</param>
    Private Sub ObtenerComportamientos(ByVal _idProducto As Integer)
        Try
            ' If loading fails, a message is shown and the previous Comportamiento stays on
            ' _producto.
            _producto.Comportamiento = _ctrlProducto.ObtenerComportamientos(_idProducto)
        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Metodo Encargado de Mostrar la lsita de Comportamiento del producto a quien se le realiza la Obtencion   
    ''' </summary>      
    Sub MostrarComportamientos()
        dgComportamiento.AutoGenerateColumns = False
        ' Clearing the source before reassigning makes the grid rebind even when
        ' _producto.Comportamiento is the same list instance as before. Reassigning the same
        ' instance alone would not refresh the rows.
        dgComportamiento.DataSource = Nothing
        dgComportamiento.DataSource = _producto.Comportamiento
    End Sub
#End Region
#Region "MEDOTOS Precio"
    ' Metodo Encargado de llamar a la Lista de Precio por producto a quien se le hace la Obtencion    
    Private Sub ObtenerListaPrecioProducto(ByVal _idProducto As Integer)
        Try
            Dim _ctrlPrecio As New LogicaNegocio.SDS.CtrlListaPrecio
            _producto.ListaPrecio = _ctrlPrecio.ObtenerListaPrecioProducto(_idProducto)
        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Metodo Encargado de mostrar la Lista de Precio de Un producto    
    ''' </summary>      
    Sub MostrarListadeprecios()
        Try
            dgListaPrecio.AutoGenerateColumns = False
            dgListaPrecio.DataSource = Nothing
            dgListaPrecio.DataSource = _producto.ListaPrecio
            dgListaPrecioDolar.AutoGenerateColumns = False
            dgListaPrecioDolar.DataSource = Nothing
            ' The local and dollar grids are bound to the same ListaPrecio instance, so both
            ' always show the same rows.
            dgListaPrecioDolar.DataSource = _producto.ListaPrecio
            dgListaPrecio.Refresh()
            dgListaPrecioDolar.Refresh()

        Catch ex As Exception

        End Try
    End Sub

    ' Metodo Encargado de Calcular el precio Detallado del producto
    Sub Precioetallado()
        Try
            ' Both boxes show zero in three cases: there is no price list, any entry has a
            ' price of 0, or the product has no detail units (IUnidadDetallado = 0). Only a
            ' list with no zero prices, for a product with detail units, reaches the
            ' calculation.
            If _producto.ListaPrecio Is Nothing Then
                txtPrecioDetallado.Text = "0,00"
                txtDolar.Text = "0,00"
            ElseIf _producto.ListaPrecio.Exists(Function(x) x.Precio = 0) Then
                txtPrecioDetallado.Text = "0,00"
                txtDolar.Text = "0,00"
            Else
                If Not _producto.IUnidadDetallado = 0 Then
                    _ctrlProducto.CalcularPrecioDetalladof(_producto.ListaPrecio)
                    ' These reads come after CalcularPrecioDetalladof has run over the same
                    ' list, so they show whatever that call left in PrecioDetallado and
                    ' PrecioDetalladoDolar.
                    txtPrecioDetallado.Text = Format(_producto.ListaPrecio.Find(Function(a) a.IProductoDet = a.IProductoDet).PrecioDetallado, "##,##0.00")
                    txtDolar.Text = Format(_producto.ListaPrecio.Find(Function(a) a.IProductoDet = a.IProductoDet).PrecioDetalladoDolar, "##,##0.00")

                Else
                    txtPrecioDetallado.Text = "0,00"
                    txtDolar.Text = "0,00"
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region
#Region "METODO Equivalentes"
    ''' <summary>
    ''' Metodo Encarago de Obtener los Equivalentes por Producto      
    ''' </summary>
    ''' <param name="_idProducto">_idProducto Referencia el Id del producto a quien se le obtienen los equivalentes</param>      
    Private Sub ObtenerEquivalentes(ByVal _idProducto As Integer)
        Try
            _producto.Equivalentes = _ctrlProducto.ObtenerEquivalentes(_idProducto)
        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Metodo Encargado de mostrar los Productos Equivalentes
    ''' </summary> 
    Private Sub MostrarEquivalentes()
        dgEquivalentes.AutoGenerateColumns = False
        dgEquivalentes.DataSource = Nothing
        dgEquivalentes.DataSource = _producto.Equivalentes
    End Sub



#End Region
#Region "METODO Proveedor"
    ''' <summary>
    ''' Metodo Encargado de mostrar los proveedores asociados
    ''' </summary>     
    Private Sub MostrarProveedores()
        Try
            dgProveedores.AutoGenerateColumns = False
            ' MarcarLista changes items inside the same list and then calls this method.
            ' Without the reset to Nothing, the new check states would not appear in the grid.
            dgProveedores.DataSource = Nothing
            dgProveedores.DataSource = _producto.Proveedores
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>    
    ''' Metodo Encargado de obtener los Proveedores Asociados
    ''' </summary>
    ''' <param name="_idProducto">_idProducto referencia el Id del producto a quien se le realiza la consulta</param>   
    Private Sub ObtenerProveedores(ByVal _idProducto As Integer)
        Try

            _producto.Proveedores = _ctrlProducto.ObtenerProveedoresAsociados(_idProducto)


        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region
#Region "METODOS Estatus de los Combobox"
    Private Sub CargarComboTipoFalla()
        UtilidadPlantilla.CargarEnumeradoAlComboBox(New EntidadNegocio.General.EnumTipos.TipoFalla, cmbTipoFalla)
    End Sub

    ''' <summary>
    ''' Metodo Encargado de Llenar el Combobox de Ubicaciones del Producto
    ''' </summary>
    Private Sub CargarComboUbicacion()
        Try
            Dim _ctrlUbicacion As New CtrlUbicacion
            _listaUbicaciones = _ctrlUbicacion.ObtenerItems().Where(Function(u) u.Estatus = EnumEstatus.Registro.Activo).ToList
            Dim _Ubicacion As New Ubicacion
            _Ubicacion.Id = 1
            _Ubicacion.Descripcion = "NO DEFINIDO"
            _listaUbicaciones.Add(_Ubicacion)
            ' Here DataSource is set before the members, the reverse of the order used by the
            ' other combos.
            cmbUbicacion.DataSource = _listaUbicaciones
            cmbUbicacion.DisplayMember = "Descripcion"
            cmbUbicacion.ValueMember = "Id"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
#End Region
#Region "METODOS Otros"
    ''' <summary>
    ''' Metodo Encargado de determinar si es posble Registrar el producto segun lo elementos que posee el mismo.
    ''' </summary>
    Private Function ValidarDetallado() As Boolean
        Try
            ' The comparison is on the exact text. An empty detail description also matches an
            ' empty product description and is refused.
            If txtDescProdDetallado.Text = _producto.Descripcion Then
                MessageBox.Show("La Descripción del Producto Detallado no puede ser igual al Producto Original", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                txtDescProdDetallado.Focus()
                Return False
            End If
            ' Detail description and detail units must go together. Both empty passes, while
            ' one without the other is refused.
            If txtDescProdDetallado.Text = String.Empty And nudUnidadDetallado.Value <> 0 Then
                MessageBox.Show("Debe indicar el detalle del Producto", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            If txtDescProdDetallado.Text <> String.Empty And nudUnidadDetallado.Value = 0 Then
                MessageBox.Show("Seleccione las unidades del detalle del Producto", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Metodo Encargado de determinar si es posble Registrar el producto segun lo elementos que posee el mismo.
    ''' </summary>
    Private Function ValidarDescuentoVenta() As Boolean
        Try

            ' The text is compared with the number 0, so VB converts it to a number first.
            ' Empty or non-numeric text raises an exception, which is rethrown to the caller.
            ' A discount of 0 is refused when either the pharmacy or the supplier inventory
            ' box is checked.
            If txtDctoVenta.Text = 0 And chkInvFar.Checked = True Then
                MessageBox.Show("Debe indicar el descuento", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                txtDctoVenta.Focus()
                Return False
            End If
            If txtDctoVenta.Text = 0 And ChkInvProv.Checked = True Then
                MessageBox.Show("Debe indicar el descuento", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                txtDctoVenta.Focus()
                Return False
            End If

            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Metodo encargado de tomar un listado en forma de List(of String) y lo convierte en dato del tipo: AutoCompleteStringCollection
    ''' el cual puede utilizarse para al autocompletado de los combos
    ''' </summary>
    ''' <param name="_Lista">_Lista Listado para autocompletar</param>
    ''' <param name="cmbbox">cmbbox Combo al que se le asigna el autocompletado</param>
    Private Sub listaAutocompletar(ByVal _Lista As List(Of String), ByVal cmbbox As ComboBox)
        Dim AutoCompleteList As New System.Windows.Forms.AutoCompleteStringCollection
        ' Each call replaces the combo's whole autocomplete collection. With SuggestAppend and
        ' CustomSource, suggestions come only from these words.
        AutoCompleteList.AddRange(_Lista.ToArray())
        cmbbox.AutoCompleteCustomSource = AutoCompleteList
        cmbbox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        cmbbox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource

    End Sub

#End Region
#End Region
#Region "EVENTOS"

    Private Sub dgComportamiento_DataError(sender As Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgComportamiento.DataError
        ' Because the event is handled, the grid shows no default error dialog for cell values
        ' it cannot convert or commit.
        e.Cancel = True
    End Sub

    Private Sub dgComportamiento_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgComportamiento.CellEndEdit
        ' The bound row is marked as modified every time an edit ends, whether or not the
        ' value changed. This needs a current row with a Comportamiento behind it.
        CType(dgComportamiento.CurrentRow.DataBoundItem, Comportamiento).Edicion = EnumEstatus.Edicion.Modificado
    End Sub

    Private Sub MarcarLista(valor As Boolean)
        ' Proveedores must already be loaded, since a Nothing list makes this loop throw. The
        ' grid is rebound afterwards so the new check state is shown.
        For Each _proveedor In _producto.Proveedores
            _proveedor.ProveedorAsociado = valor
        Next
        MostrarProveedores()
    End Sub

    Private Sub MarcarTodosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MarcarTodosToolStripMenuItem.Click
        MarcarLista(True)
    End Sub

    Private Sub DesmarcarTodosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DesmarcarTodosToolStripMenuItem.Click
        MarcarLista(False)
        ' This runs after MarcarLista has rebound the grid, so each row's DataBoundItem is a
        ' Proveedor from _producto.Proveedores. The reference is cleared only when unmarking
        ' all, not when marking.
        For Each fila As DataGridViewRow In dgProveedores.Rows
            CType(fila.DataBoundItem, Proveedor).ProductoAsociadoReferencia = ""
        Next
    End Sub
#Region "CONTROL MENU PRINCIPAL"

    Private Sub MenuMaestro1_MenuNuevo(sender As Object, e As EventArgs) Handles MenuMaestro1.MenuNuevo
        Try
            NuevoProducto()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Metodo Encargado de preparar el formulario para registrar un nuevo producto
    ''' </summary>
    Private Sub NuevoProducto()
        UtilidadPlantilla.LimpiarControles(tabProducto)
        Habilitar()
        _producto = New EntidadNegocio.MMS.Producto
        _producto.Id = 0
        _producto.Estatus = EnumEstatus.Registro.Activo
        _producto.Edicion = EnumEstatus.Edicion.Nuevo
        ' These combos are selected by text, so each one needs a "NO DEFINIDO" entry in its
        ' bound list for the selection to take.
        cmbFabricante.Text = "NO DEFINIDO"
        cmbPrincipio.Text = "NO DEFINIDO"
        cmbPresentacion.Text = "NO DEFINIDO"
        cmbTipo.Text = "NO DEFINIDO"
        cmbCategoria.Text = "NO DEFINIDO"
        ' Active locations come first and the "NO DEFINIDO" entry is appended last, so the
        ' last index is always the placeholder.
        cmbUbicacion.SelectedValue = _listaUbicaciones(_listaUbicaciones.Count - 1).Id
        _producto.Iva = New EntidadNegocio.MMS.Iva
        _producto.Fecha = DateTime.Now
        _producto.HastaDctoVenta = DateTime.Now
        _producto.Inventario = New EntidadNegocio.MMS.Inventario
        ' Id 0 asks for the supplier and behaviour rows of a product that is not saved yet. A
        ' failure in either call only shows a message and leaves the list as the new Producto
        ' created it.
        ObtenerProveedores(_producto.Id)
        ObtenerComportamientos(_producto.Id)
        MostrarProducto()
        txtFechaM.Enabled = False
        chkActivo.Checked = True
        gbEstatus.Enabled = False
        ' A new product starts with priority 5.
        cmbPrioridad.Text = CStr(5)
        txtInvProv.Enabled = False
        txtInvFar.Enabled = False
        MenuMaestro1.ControlBotonesMenu(MenuMaestro.AccionMenu.Nuevo)
        txtCodbarras.Focus()
        ' Only the SISTEMAS and ADMINISTRADOR logins keep the behaviour grid editable. For
        ' those two, the grid's Enabled state is left as it was, not switched on here.
        If Not (EntidadNegocio.CMS.Configuracion.Usuario.Login = "SISTEMAS" Or EntidadNegocio.CMS.Configuracion.Usuario.Login = "ADMINISTRADOR") Then
            dgComportamiento.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Metodo que valida si el producto que se va a Enviar al controlador de Producto no Este Repetido
    ''' </summary>
    ''' <returns>devuelve el mensaje de la validacion que se realizo</returns>
    Private Function ValidarRepetidos() As String
        Try
            Dim validacion As String
            validacion = _ctrlProducto.ValidarDatosProducto(_producto.Id, _producto.CodigoBarras, _producto.Descripcion)
            ' Focus moves only when the returned text matches one of these two messages
            ' exactly. Any other result is returned without moving focus.
            If validacion = "EXISTE OTRO PRODUCTO CON EL CODIGO DE BARRAS" Then
                txtCodbarras.Focus()
            ElseIf validacion = "EXISTE OTRO PRODUCTO CON LA DESCRIPCIÓN" Then
                txtDescripcionl.Focus()
            End If
            Return validacion
        Catch ex As Exception
            Throw ex
        End Try


    End Function
#End Region


#End Region

End Class
