<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the screen tests share: opening a screen as the program does, answering the message
''' boxes it shows as a user would, editing grid cells as the keyboard does, reaching controls
''' by their designer names and making names no other test uses.
''' </summary>
Friend Module Apoyo

    ''' <summary>
    ''' Shows the screen (the program shows these as windows of the main window) and lets it load.
    ''' </summary>
    Public Function Abrir(Of T As Form)(ByVal forma As T) As T
        forma.Show()
        Application.DoEvents()
        Return forma
    End Function

    ''' <summary>
    ''' Runs accion while every message box it opens is answered with respuesta (or with what
    ''' respuestaA gives for its text) and every other dialog it opens is handed to dialogo;
    ''' returns the text of each box, caption first.
    ''' </summary>
    Public Function Responder(ByVal respuesta As DialogResult, ByVal accion As Action, Optional ByVal dialogo As Action(Of Form) = Nothing,
                              Optional ByVal respuestaA As Func(Of String, DialogResult) = Nothing) As List(Of String)
        Dim mensajes As New List(Of String)
        Dim atendidos As New HashSet(Of Form)
        Dim fallo As Exception = Nothing
        Using reloj As New Timer With {.Interval = 50}
            AddHandler reloj.Tick,
                Sub()
                    For Each caja As Form In Application.OpenForms.Cast(Of Form)().ToList()
                        If caja.GetType().Name.Contains("MessageBox") Then
                            mensajes.Add(caja.Text & ": " & TextoDe(caja))
                            caja.DialogResult = If(respuestaA Is Nothing, respuesta, respuestaA(mensajes.Last()))
                        ElseIf dialogo IsNot Nothing AndAlso caja.Modal AndAlso caja.Visible AndAlso caja Is Form.ActiveForm AndAlso atendidos.Add(caja) Then
                            ' Once it is the active window (until then Mono drops a Close given to
                            ' it while the modal form that opened it is still the active one),
                            ' posted to the dialog's own loop, so a dialog it opens in turn is
                            ' answered by a later tick.
                            caja.BeginInvoke(
                                Sub()
                                    Try
                                        dialogo(caja)
                                    Catch ex As Exception
                                        If fallo Is Nothing Then fallo = ex
                                        If Not caja.IsDisposed Then caja.DialogResult = DialogResult.Abort
                                    End Try
                                End Sub)
                        End If
                    Next
                End Sub
            reloj.Start()
            accion()
            Application.DoEvents()
        End Using
        If fallo IsNot Nothing Then Throw New Exception("Fallo dentro del dialogo", fallo)
        Return mensajes
    End Function

    ''' <summary>
    ''' Runs accion answering Yes to each message box, and fails on any box captioned Error.
    ''' </summary>
    Public Function Confirmando(ByVal accion As Action, Optional ByVal dialogo As Action(Of Form) = Nothing) As List(Of String)
        Dim mensajes As List(Of String) = Responder(DialogResult.Yes, accion, dialogo)
        Assert.DoesNotContain(mensajes, Function(m) m.StartsWith("Error"))
        Return mensajes
    End Function

    ''' <summary>
    ''' The message of a box: Mono's message box keeps it in a field of its own, not in a control.
    ''' </summary>
    Private Function TextoDe(ByVal caja As Form) As String
        Return String.Join(" ", caja.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).
                                Where(Function(f) f.FieldType Is GetType(String)).
                                Select(Function(f) CStr(f.GetValue(caja))))
    End Function

    ''' <summary>
    ''' The control of the form with that name, found as the designer named it.
    ''' </summary>
    Public Function Control(Of T As Control)(ByVal forma As Control, ByVal nombre As String) As T
        Return CType(forma.Controls.Find(nombre, True).Single(), T)
    End Function

    ''' <summary>
    ''' Types a character on a control, as the keyboard does; true when its KeyPress handlers let
    ''' it through.
    ''' </summary>
    Public Function Caracter(ByVal destino As Control, ByVal tecla As Char) As Boolean
        Dim e As New KeyPressEventArgs(tecla)
        destino.GetType().GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic) _
            .Invoke(destino, New Object() {e})
        Return Not e.Handled
    End Function

    ''' <summary>
    ''' Types texto on a text box key by key, as the keyboard does: each key goes through the
    ''' box's KeyPress handlers, and only a key they let through is written.
    ''' </summary>
    Public Sub Escribir(ByVal destino As TextBox, ByVal texto As String)
        For Each tecla As Char In texto
            If Caracter(destino, tecla) Then destino.SelectedText = tecla
        Next
    End Sub

    ''' <summary>
    ''' A member the designer declared that is not a control of the form (a tool strip item).
    ''' </summary>
    Public Function Campo(Of T)(ByVal forma As Object, ByVal nombre As String) As T
        Return CType(forma.GetType().GetProperty(nombre, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(forma), T)
    End Function

    ''' <summary>
    ''' Types valor into a cell as the user does: the cell becomes current, its editor takes the
    ''' value and the edit ends, so the grid raises CellEndEdit.
    ''' </summary>
    Public Sub Editar(ByVal dg As DataGridView, ByVal fila As Integer, ByVal columna As String, ByVal valor As Object)
        dg.CurrentCell = dg.Rows(fila).Cells(columna)
        dg.BeginEdit(True)
        Select Case True
            Case TypeOf dg.EditingControl Is ComboBox
                ' The item of that value is picked in the cell's editing combo.
                Dim combo As ComboBox = CType(dg.EditingControl, ComboBox)
                If combo.DataSource Is Nothing Then combo.SelectedItem = valor Else combo.SelectedValue = valor
            Case TypeOf dg.EditingControl Is TextBox
                dg.EditingControl.Text = CStr(valor)
            Case TypeOf dg.CurrentCell Is IDataGridViewEditingCell
                CType(dg.CurrentCell, IDataGridViewEditingCell).EditingCellFormattedValue = valor
                dg.NotifyCurrentCellDirty(True)
            Case Else
                dg.CurrentCell.Value = valor
        End Select
        dg.EndEdit()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Presses a key on a control, as the keyboard does.
    ''' </summary>
    Public Sub Tecla(ByVal destino As Control, ByVal tecla As Keys)
        destino.GetType().GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic) _
            .Invoke(destino, New Object() {New KeyEventArgs(tecla)})
    End Sub

    ''' <summary>
    ''' A new item of list idLista (TIPOLISTA), saved through 023 as the list screens save one.
    ''' </summary>
    Public Function NuevoItemDeLista(ByVal idLista As Integer, ByVal referencia As String, ByVal descripcion As String) As Atributo
        Dim ad As New Dato.General.AdAtributo()
        ad.Guardar(New Atributo With {.Atributo = referencia, .Descripcion = descripcion, .IdPadre = idLista, .Edicion = EnumEstatus.Edicion.Modo})
        Return ad.ObtenerAtributos(idLista, referencia, String.Empty).Single()
    End Function

    ''' <summary>
    ''' Picks in an open frmCatalogo the first row found for texto in the search-by column named
    ''' columna, as the user searches and accepts.
    ''' </summary>
    Public Sub Elegir(ByVal catalogo As Form, ByVal columna As String, ByVal texto As String)
        Dim buscarPor As ComboBox = Control(Of ComboBox)(catalogo, "cboBuscarPor")
        If columna IsNot Nothing Then buscarPor.SelectedIndex = buscarPor.FindStringExact(columna)
        Control(Of TextBox)(catalogo, "txtBuscar").Text = texto
        Control(Of Button)(catalogo, "btnBuscar").PerformClick()
        Dim dg As DataGridView = Control(Of DataGridView)(catalogo, "dgCatalogo")
        dg.CurrentCell = dg.Rows(0).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
        Control(Of Button)(catalogo, "btnAceptar").PerformClick()
    End Sub

    ''' <summary>
    ''' A product type saved as the product type screen saves a new one.
    ''' </summary>
    Public Function NuevoTipoDeProducto() As EntidadNegocio.MMS.TipoProducto
        Dim ctrl As New LogicaNegocio.MMS.CtrlTipoProducto()
        Dim codigo As String = Unico("T")
        Confirmando(Sub() Assert.True(ctrl.GuardarTipos(New List(Of EntidadNegocio.MMS.TipoProducto) From {
            New EntidadNegocio.MMS.TipoProducto With {.Codigo = codigo, .Descripcion = "TIPO " & codigo,
                                                      .Estatus = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.Creado}})))
        Dim tipo As EntidadNegocio.MMS.TipoProducto = ctrl.ObtenerItems(codigo, EnumBuscarPor.TipoProducto.Codigo).Single()
        ' The list leaves Codigo empty; the catalogue is searched by the code the type was saved with.
        tipo.Codigo = codigo
        Return tipo
    End Function

    ''' <summary>
    ''' A new active product of the given type, saved as the product sheet saves one (the other
    ''' references are the ones every installation has).
    ''' </summary>
    Public Function NuevoProducto(ByVal tipo As EntidadNegocio.MMS.TipoProducto) As EntidadNegocio.MMS.Producto
        Dim ctrl As New LogicaNegocio.MMS.CtrlProducto()
        Dim descripcion As String = Unico("ACETAMINOFEN 500MG ")
        Dim producto As New EntidadNegocio.MMS.Producto With {
            .Id = 0, .Descripcion = descripcion, .CodigoBarras = Guid.NewGuid().ToString("N").Substring(0, 13),
            .Estatus = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.Nuevo,
            .Fabricante = New EntidadNegocio.MMS.Fabricante With {.Id = 1},
            .Presentacion = New EntidadNegocio.MMS.Presentacion With {.IDPresentacion = 1},
            .PrincipioActivo = New EntidadNegocio.MMS.PrincipioActivo With {.IdPrincipio = 1},
            .Tipo = New EntidadNegocio.MMS.TipoProducto With {.Id = tipo.Id},
            .Categoria = New EntidadNegocio.MMS.Categoria With {.Id = 1}, .Ubicacion = New EntidadNegocio.MMS.Ubicacion With {.Id = 1},
            .Iva = New EntidadNegocio.MMS.Iva With {.Id = 1},
            .Inventario = New EntidadNegocio.MMS.Inventario With {.StockMinimo = 1, .StockMaximo = 50, .UnidadManejo = 1},
            .Prioridad = 5, .HastaDctoVenta = Date.Today}
        Assert.True(ctrl.Guardar(producto, ctrl.ObtenerComportamientos(0), ctrl.ObtenerProveedoresAsociados(0)))
        Return ctrl.ObtenerItemsLight(descripcion, EnumBuscarPor.Producto.Descripcion).Single()
    End Function

    Public Function Unico(ByVal prefijo As String) As String
        Return prefijo & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
    End Function

    ''' <summary>
    ''' Logs the first user in, as frmLogin leaves EntidadNegocio.CMS.Configuracion.Usuario, and
    ''' loads the system settings as the main window does when it starts.
    ''' </summary>
    Public Sub IniciarSesion()
        Dim autenticacion As New LogicaNegocio.RALBETO.CtrlAutenticacion
        Assert.True(autenticacion.Autenticar("admin", "admin123"))
        EntidadNegocio.CMS.Configuracion.Usuario = autenticacion.UsuarioAutenticado
        EntidadNegocio.CMS.Configuracion.ListaConfiguracion = New LogicaNegocio.CMS.CtrlDetalleConfiguracion().ObtenerItems()
    End Sub

End Module
