' Builds the parameter set for an inventory report and opens it in a report viewer form. On load
' it reads the report folder from the system parameters. It also caches the active products and
' active ingredients to feed text box autocompletion, and binds the behaviour combo. Each filter
' pairs an "all" check box with an input control, and the check box handlers enable that input and
' fill the warehouse and location combos on demand. Accept turns the current filter state into
' named report parameters, shows the report and resets the form to its defaults, which Cancel also
' does.
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS
Imports PlantillaReportes = Presentacion.Plantilla.Reporte
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.RALBETO
Imports EntidadNegocio.General

Public Class frmRptInventario
    Dim _listaUbicaciones As New List(Of Ubicacion)
    Dim _listaAlmacen As New List(Of Almacen)
    Dim _ubicacion As New Ubicacion
    Dim _almacen As New Almacen
    ''' <summary>
    ''' Active products and active ingredients are cached here because the Accept handler maps the
    ''' typed description back to an Id by searching these lists.
    ''' </summary>
    Dim _listaProductos As New List(Of Producto)
    Dim _listaParametro As New List(Of Parametro)
    Dim _ctrlParametro As New ctrlParametro
    ''' <summary>
    ''' Holds only the report folder path read in ObtenerParametros; the Accept handler appends the
    ''' report file name to it.
    ''' </summary>
    Dim _parametro As New PlantillaReportes.Parametro
    Dim _listaPrincipioActivo As New List(Of PrincipioActivo)
    Dim _listaComportamiento As New List(Of EntidadNegocio.General.Comportamiento)

    ''' <summary>
    ''' ObtenerParametros runs first so the report path exists before Accept. Each Cargar call must
    ''' come before its lista call, because the autocomplete source is built from the list that call
    ''' fills.
    ''' </summary>
    Private Sub frmRptInventario_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ObtenerParametros()
        CargarProductos()
        listaProducto()
        CargarPrincipioActivo()
        listaPrincipios()
        ' The behaviour combo is bound only here, with the behaviours returned for product Id 0.
        CargarComportamientos(0)
        chkPrecio.Checked = True
        Me.HelpTopicID = 60
        inicializar()
    End Sub

    ''' <summary>
    ''' Runs only when chkUbicacion is cleared, so the list is read again each time the user
    ''' switches from all to a specific location. Only records with active status are offered.
    ''' </summary>
    Private Sub CargarComboUbicacion()
        Try
            Dim _ctrlUbicacion As New CtrlUbicacion
            _listaUbicaciones = _ctrlUbicacion.ObtenerItems.Where(Function(u) u.Estatus = EnumEstatus.Registro.Activo).ToList
            cmbUbicacion.DataSource = _listaUbicaciones
            cmbUbicacion.DisplayMember = "Descripcion"
            cmbUbicacion.ValueMember = "Id"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same on-demand pattern as the location combo, triggered by clearing chkAlmacen.
    ''' </summary>
    Private Sub CargarComboAlmacen()
        Try
            Dim _ctrlAlmacen As New CtrlAlmacen
            _listaAlmacen = _ctrlAlmacen.ObtenerItems.Where(Function(u) u.Estatus = EnumEstatus.Registro.Activo).ToList
            cmbAlmacen.DataSource = _listaAlmacen
            cmbAlmacen.DisplayMember = "Descripcion"
            cmbAlmacen.ValueMember = "Id"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the combo's data source outright. If the controller throws, the list field is not
    ''' reassigned, so the previously bound list stays in place.
    ''' </summary>
    Private Sub CargarComportamientos(ByVal _idProducto As Integer)
        Try
            Dim _ctrlProducto As New CtrlProducto
            _listaComportamiento = _ctrlProducto.ObtenerComportamientos(_idProducto)
            Me.cmbComportamiento.DataSource = _listaComportamiento
            Me.cmbComportamiento.DisplayMember = "Descripcion"
            Me.cmbComportamiento.ValueMember = "Id"
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Only fills the cache; listaProducto must run afterwards to expose it as autocompletion. On
    ''' failure the cache stays as the empty list created with the field, so autocompletion offers
    ''' nothing.
    ''' </summary>
    Private Sub CargarProductos()
        Try
            Dim _ctrlProducto As New CtrlProducto
            _listaProductos = _ctrlProducto.ObtenerProductosConDetalle.Where(Function(u) u.Estatus = EnumEstatus.Registro.Activo).ToList
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CargarPrincipioActivo()
        Try
            Dim _ctrlPrincipio As New CtrlPrincipioActivo
            _listaPrincipioActivo = _ctrlPrincipio.ObtenerItems.Where(Function(u) u.Estatus = EnumEstatus.Registro.Activo).ToList
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub listaProducto()
        listaAutocompletar(_listaProductos.Select(Function(a) a.Descripcion).ToList, txtProductos)
    End Sub

    Private Sub listaPrincipios()
        listaAutocompletar(_listaPrincipioActivo.Select(Function(a) a.Descripcion).ToList, txtPrincipioActivo)
    End Sub

    ''' <summary>
    ''' SuggestAppend with a custom source both drops down matches and completes the text inline.
    ''' The collection is rebuilt from scratch on every call.
    ''' </summary>
    Private Sub listaAutocompletar(_Lista As List(Of String), txtbox As TextBox)
        Dim _arrayColeccion As New AutoCompleteStringCollection
        _arrayColeccion.AddRange(_Lista.ToArray)
        txtbox.AutoCompleteCustomSource = _arrayColeccion
        txtbox.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        txtbox.AutoCompleteSource = AutoCompleteSource.CustomSource
    End Sub

    Private Sub inicializar()
        chkAlmacen.Checked = True
        chkUbicacion.Checked = True
        chkProducto.Checked = True
        chkPrincipioActivo.Checked = True
        chkFechaExp.Checked = True
        chkComportamiento.Checked = True

        cmbAlmacen.Text = "Todos"
        cmbUbicacion.Text = "Todos"
        txtProductos.Text = "Todos"
        txtPrincipioActivo.Text = "Todos"

        dtpFechaExp.Enabled = False
        dtpFechaExp.Value = Date.Now

        cmbComportamiento.Text = "Todos"

        chkPrecio.Checked = True
        chkMoneda.Checked = True

        ' Empty range texts are sent as nulls by the Accept handler.
        txtDesde.Text = ""
        txtHasta.Text = ""

        chkCantidad.Checked = True

    End Sub

    ''' <summary>
    ''' Forwards each pressed key code to the menu control so it can react to keyboard input.
    ''' </summary>
    Private Sub frmRptInventario_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Me.MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

    Private Sub MenuAceptarCancelar1_Load(sender As System.Object, e As System.EventArgs) Handles MenuAceptarCancelar1.Load
        Me.MenuAceptarCancelar1.mstpItemAceptar.Visible = True
        Me.MenuAceptarCancelar1.mstpItemCancelar.Visible = True
        Me.MenuAceptarCancelar1.mstpItemSalir.Visible = True
    End Sub

    ''' <summary>
    ''' Assembles the report parameters in a fixed order and opens the viewer. Any exception along
    ''' the way, including a failed description lookup, is shown in a message box, and the form is
    ''' then not reset.
    ''' </summary>
    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            Dim _frmReporte As New frmReporte
            With _frmReporte
                ' The path is the RUTA_REPORTE folder plus the report file name. If that parameter
                ' was not found at load, Valor was never set.
                .PathSource = _parametro.Valor & "\RptInventario2.rpt"
                .DisplayGroupTree = False

                ' Here 0 stands for all. With chkAlmacen checked, @IALMACEN is 0; unchecked with
                ' the warehouse whose Id is 5 selected, it is 5. The same holds for location and
                ' behaviour.
                .Parametros.Add(New PlantillaReportes.Parametro With {.NomParametro = "@IALMACEN", .Valor = IIf(Me.chkAlmacen.Checked = True, 0, Me.cmbAlmacen.SelectedValue)})
                .Parametros.Add(New PlantillaReportes.Parametro With {.NomParametro = "@IUBICACION", .Valor = IIf(Me.chkUbicacion.Checked = True, 0, Me.cmbUbicacion.SelectedValue)})
                .Parametros.Add(New PlantillaReportes.Parametro With {.NomParametro = "@ICOMPORTAMIENTO", .Valor = IIf(Me.chkComportamiento.Checked = True, 0, Me.cmbComportamiento.SelectedValue)})

                ' Product and ingredient use null instead of 0 for all. A specific value is found
                ' by exact match between the typed text and a cached description, so "ABC"
                ' resolves only if a cached product is described exactly "ABC". With no match,
                ' Find returns Nothing and the .Id access throws into the Catch below.
                If Me.chkProducto.Checked = True Then
                    .Parametros.Add(.AddParametrosNull("@IPRODUCTO"))
                Else
                    .Parametros.Add(New PlantillaReportes.Parametro With {.NomParametro = "@IPRODUCTO", .Valor = _listaProductos.Find(Function(x) x.Descripcion = Me.txtProductos.Text).Id})
                End If


                If Me.chkPrincipioActivo.Checked = True Then
                    .Parametros.Add(.AddParametrosNull("@IPRINCIPIOACTIVO"))
                Else
                    .Parametros.Add(New PlantillaReportes.Parametro With {.NomParametro = "@IPRINCIPIOACTIVO", .Valor = _listaPrincipioActivo.Find(Function(x) x.Descripcion = Me.txtPrincipioActivo.Text).IdPrincipio})
                End If

                ' The flag filters send True when checked and null, not False, when cleared;
                ' @BMONEDA and @BCANTIDAD follow the same pattern.
                If Me.chkPrecio.Checked = True Then
                    .Parametros.Add(New PlantillaReportes.Parametro With {.NomParametro = "@BPRECIO", .Valor = Me.chkPrecio.Checked})
                Else
                    .Parametros.Add(.AddParametrosNull("@BPRECIO"))
                End If

                ' Checked means no expiry filter. Otherwise the picker value is sent as formatted
                ' text rather than as a date.
                If Me.chkFechaExp.Checked = True Then
                    .Parametros.Add(.AddParametrosNull("@FECHAEXP"))
                Else
                    Dim _fecha As String = Format(Me.dtpFechaExp.Value, "yyy-MM-ddTHH:mm:ss")
                    .Parametros.Add(New PlantillaReportes.Parametro With {.NomParametro = "@FECHAEXP", .Valor = _fecha})
                End If

                If Me.chkMoneda.Checked = True Then
                    .Parametros.Add(New PlantillaReportes.Parametro With {.NomParametro = "@BMONEDA", .Valor = Me.chkMoneda.Checked})
                Else
                    .Parametros.Add(.AddParametrosNull("@BMONEDA"))
                End If

                ' Range bounds are passed as the raw typed text, with no numeric check here; an
                ' empty box becomes null.
                If Me.txtDesde.Text <> "" Then
                    .Parametros.Add(New PlantillaReportes.Parametro With {.NomParametro = "@DESDE", .Valor = Me.txtDesde.Text})
                Else
                    .Parametros.Add(.AddParametrosNull("@DESDE"))
                End If

                If Me.txtHasta.Text <> "" Then
                    .Parametros.Add(New PlantillaReportes.Parametro With {.NomParametro = "@HASTA", .Valor = Me.txtHasta.Text})
                Else
                    .Parametros.Add(.AddParametrosNull("@HASTA"))
                End If

                If Me.chkCantidad.Checked = True Then
                    .Parametros.Add(New PlantillaReportes.Parametro With {.NomParametro = "@BCANTIDAD", .Valor = Me.chkCantidad.Checked})
                Else
                    .Parametros.Add(.AddParametrosNull("@BCANTIDAD"))
                End If

            End With
            ' Every parameter value has already been evaluated into the report form, so the reset
            ' that follows does not change the report being shown.
            _frmReporte.Show()
            inicializar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As System.Object, e As System.EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        inicializar()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As System.Object, e As System.EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub

    ''' <summary>
    ''' Swallowing every key press stops free typing, so the combo value can only come from its
    ''' list.
    ''' </summary>
    Private Sub cmbAlmacen_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbAlmacen.KeyPress
        e.Handled = True
    End Sub

    Private Sub cmbUbicacion_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbUbicacion.KeyPress
        e.Handled = True
    End Sub

    Private Sub cmbProducto_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Checking restores the "all" display; clearing enables the combo and reloads the warehouse
    ''' list from the controller each time.
    ''' </summary>
    Private Sub chkAlmacen_CheckedChanged(sender As Object, e As EventArgs) Handles chkAlmacen.CheckedChanged
        If chkAlmacen.Checked = True Then
            cmbAlmacen.Enabled = False
            cmbAlmacen.Text = "Todos"
        Else
            cmbAlmacen.Enabled = True
            CargarComboAlmacen()
        End If
    End Sub

    Private Sub chkUbicacion_CheckedChanged(sender As Object, e As EventArgs) Handles chkUbicacion.CheckedChanged
        If chkUbicacion.Checked = True Then
            cmbUbicacion.Enabled = False
            cmbUbicacion.Text = "Todos"
        Else
            cmbUbicacion.Enabled = True
            CargarComboUbicacion()
        End If
    End Sub

    ''' <summary>
    ''' Clearing empties the text so the user starts typing a description that autocompletion can
    ''' match against the cached products.
    ''' </summary>
    Private Sub chkProducto_CheckedChanged(sender As Object, e As EventArgs) Handles chkProducto.CheckedChanged
        If chkProducto.Checked = True Then
            txtProductos.Enabled = False
            txtProductos.Text = "Todos"
        Else
            txtProductos.Enabled = True
            txtProductos.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Reads the parameter list and keeps only the value whose code is RUTA_REPORTE. A missing code
    ''' makes Find return Nothing, which ends in the warning message and leaves the report path
    ''' unset.
    ''' </summary>
    Private Sub ObtenerParametros()
        Try
            _listaParametro = _ctrlParametro.ObtenerParametros("")

            _parametro.Valor = _listaParametro.Find(Function(x) x.Codigo = "RUTA_REPORTE").Valor
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub chkPrincipioActivo_CheckedChanged(sender As Object, e As EventArgs) Handles chkPrincipioActivo.CheckedChanged
        If chkPrincipioActivo.Checked = True Then
            txtPrincipioActivo.Enabled = False
            txtPrincipioActivo.Text = "Todos"
        Else
            txtPrincipioActivo.Enabled = True
            txtPrincipioActivo.Text = ""
        End If
    End Sub

    Private Sub chkFechaExp_CheckedChanged(sender As Object, e As EventArgs) Handles chkFechaExp.CheckedChanged
        If chkFechaExp.Checked = True Then
            dtpFechaExp.Enabled = False
        Else
            dtpFechaExp.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Clearing blanks the text but keeps the list bound at load; the Accept handler reads
    ''' SelectedValue, not the text.
    ''' </summary>
    Private Sub chkComportamiento_CheckedChanged(sender As Object, e As EventArgs) Handles chkComportamiento.CheckedChanged
        If chkComportamiento.Checked = True Then
            cmbComportamiento.Enabled = False
            cmbComportamiento.Text = "Todos"
        Else
            cmbComportamiento.Enabled = True
            cmbComportamiento.Text = ""
        End If
    End Sub

    Private Sub chkMoneda_CheckedChanged(sender As Object, e As EventArgs) Handles chkMoneda.CheckedChanged
        If chkMoneda.Checked = True Then
            chkMoneda.Text = "Bolivares"
        Else
            chkMoneda.Text = "Divisas"
        End If
    End Sub

    Private Sub cmbComportamiento_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbComportamiento.KeyPress
        e.Handled = True
    End Sub
End Class
