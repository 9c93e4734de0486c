' Exercises each configuration form through its UI, then reads the stored values back through the
' matching controller to confirm what was saved or left untouched. Tests that change shared data
' either restore it in a Finally block or create their own rows. Those rows use Unico names and
' random register numbers from 1000 to 899999, so reruns do not collide with earlier data. Dialogs
' that a form opens are answered by handlers registered beforehand with v.Al.
Imports EntidadNegocio.FMS
Imports EntidadNegocio.SDS
Imports LogicaNegocio.FMS
Imports LogicaNegocio.SDS
Imports Presentacion.Plantilla

''' <summary>
''' The configuration screens save what they show: frmParametro the parameters, frmCorrelativo the
''' correlatives, frmImpresoraTiquera the ticket printers, frmImpresoraFiscal the fiscal printers
''' (and opens frmTipoPagoImpresora on a saved one), frmTipoPagoImpresora a printer's payment
''' names and frmAsociarCajas the payment forms each register takes. frmServicios lists the
''' services and tells its owner when it closes.
''' </summary>
Public Class ConfiguracionTests

    ''' <summary>
    ''' xUnit creates a fresh instance per test, so IniciarSesion runs before each test here.
    ''' </summary>
    Public Sub New()
        IniciarSesion()
    End Sub

    ''' <summary>
    ''' Finds an instance, non-public overload whose one parameter type equals the argument's
    ''' runtime type exactly. The argument cannot be Nothing, since GetType is called on it. It is
    ''' used to raise OnCellContentClick without a mouse.
    ''' </summary>
    Private Shared Sub Invocar(ByVal destino As Object, ByVal metodo As String, ByVal argumento As Object)
        destino.GetType().GetMethod(metodo, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing,
                                    New Type() {argumento.GetType()}, Nothing).Invoke(destino, New Object() {argumento})
    End Sub

    ''' <summary>
    ''' A register with that number, configured through 025 as the register screen does.
    ''' </summary>
    Private Shared Sub CrearCaja(ByVal numero As Integer)
        Using v As New Ventanas
            Assert.True(New CtrlCaja().GuardarCaja(New List(Of Caja) From {
                New Caja With {.NumeroCaja = numero, .NombreEstacion = "ESTACION" & numero, .Estatus = True}}))
        End Using
    End Sub

    ''' <summary>
    ''' On these forms Aceptar is a menu item, not a button, so tests reach it through the control
    ''' named MenuAceptarCancelar1.
    ''' </summary>
    Private Shared Function Aceptar(ByVal f As Form) As ToolStripMenuItem
        Return Control(Of MenuAceptarCancelar)(f, "MenuAceptarCancelar1").mstpItemAceptar
    End Function

    ''' <summary>
    ''' Reads every parameter with an empty filter and picks one by code. Single throws if the code
    ''' is missing or repeated.
    ''' </summary>
    Private Shared Function Parametro(ByVal codigo As String) As Parametro
        Return New ctrlParametro().ObtenerParametros("").Single(Function(p) p.Codigo = codigo)
    End Function

    ''' <summary>
    ''' Sets the parameter's value cell in frmParametro's grid, found by its description.
    ''' </summary>
    Private Shared Sub ValorDe(ByVal f As frmParametro, ByVal codigo As String, ByVal valor As String)
        ' The grid shows descriptions rather than codes, so the code is first turned into its
        ' description.
        Dim descripcion As String = Parametro(codigo).Descripcion
        Dim grid As DataGridView = Control(Of DataGridView)(f, "dgParametros")
        If grid.Rows.Count = 0 Then
            ' The system row is clicked, as the user does to see its parameters.
            Dim sistemas As DataGridView = Control(Of DataGridView)(f, "dgSistema")
            sistemas.ClearSelection()
            ' Selecting the first system row is what fills dgParametros, so the parameter has to
            ' belong to that first system.
            sistemas.Rows(0).Selected = True
        End If
        ' The value is written straight into celValor as text. Single fails if two parameters
        ' share the description.
        grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("celParametro").Value) = descripcion).Cells("celValor").Value = valor
    End Sub

    <Fact>
    Public Sub Parametro_GuardaElValorEditado()
        ' The old value is kept so the Finally block can put it back whether or not the assertions
        ' pass.
        Dim anterior As String = Parametro("ID_FARMACIA_NUBE").Valor
        Try
            Using v As New Ventanas
                Dim f As New frmParametro
                Usar(f, Sub()
                            ValorDe(f, "ID_FARMACIA_NUBE", "77")
                            Control(Of Button)(f, "btnGuardar").PerformClick()
                        End Sub)
                Assert.True(v.Mostro("Parametros Configurados con éxito"))
            End Using
            Assert.Equal("77", Parametro("ID_FARMACIA_NUBE").Valor)
        Finally
            ' The reset goes through ObtenerParametrosEditable and ActualizarParametro instead of
            ' the form, so it does not depend on the UI being tested.
            Dim control As New ctrlParametro
            Dim lista As List(Of Parametro) = control.ObtenerParametrosEditable("")
            lista.Single(Function(p) p.Codigo = "ID_FARMACIA_NUBE").Valor = anterior
            control.ActualizarParametro(lista)
        End Try
    End Sub

    <Fact>
    Public Sub Parametro_ConUnRequeridoVacio_NoGuardaNada()
        Dim anterior As String = Parametro("ID_FARMACIA_NUBE").Valor
        Using v As New Ventanas
            Dim f As New frmParametro
            Usar(f, Sub()
                        ' A valid change is made together with an empty required RUTA_REPORTE to
                        ' show that the whole save is refused, not just the empty row.
                        ValorDe(f, "ID_FARMACIA_NUBE", "78")
                        ValorDe(f, "RUTA_REPORTE", "")
                        Control(Of Button)(f, "btnGuardar").PerformClick()
                    End Sub)
            Assert.True(v.Mostro("Existen parametros requeridos por definir"))
        End Using
        Assert.Equal(anterior, Parametro("ID_FARMACIA_NUBE").Valor)
        ' Reportes is the RUTA_REPORTE value this test expects storage to hold, unchanged by the
        ' refused save.
        Assert.Equal("Reportes", Parametro("RUTA_REPORTE").Valor)
    End Sub

    <Fact>
    Public Sub Correlativo_GuardaSoloUnNumeroMayor()
        Dim ctrl As New CtrlCorrelativo
        ' The current numbers of both correlatives are read first, so the expectations are
        ' relative and hold for any starting state.
        Dim iva As Integer = ctrl.ObtenerCorrelativos().Single(Function(c) c.NombreCorrlativo = "RETENCIONIVA").NumeroCorrlativo
        Dim islr As Integer = ctrl.ObtenerCorrelativos().Single(Function(c) c.NombreCorrlativo = "RETENCIONISLR").NumeroCorrlativo
        Using v As New Ventanas
            Dim f As New frmCorrelativo
            Usar(f, Sub()
                        Assert.Equal(CStr(iva), Control(Of TextBox)(f, "txtIVA").Text)
                        ' An x is typed ahead of the digits, and the next assertion shows the box
                        ' keeps only the digits.
                        Escribir(Control(Of TextBox)(f, "txtNuevoIVA"), "x" & (iva + 5))
                        Assert.Equal(CStr(iva + 5), Control(Of TextBox)(f, "txtNuevoIVA").Text)
                        ' A smaller ISLR number is typed only when islr - 1 is not negative. The
                        ' final assertion shows it is not stored, while IVA's larger number is.
                        If islr > 0 Then Escribir(Control(Of TextBox)(f, "txtNuevoISLR"), CStr(islr - 1))
                        Aceptar(f).PerformClick()
                        ' After saving, txtIVA shows the new number, which means the form reloads
                        ' the current value.
                        Assert.Equal(CStr(iva + 5), Control(Of TextBox)(f, "txtIVA").Text)
                    End Sub)
            Assert.True(v.Mostro("Información guardada con exito"))
        End Using
        Assert.Equal(iva + 5, ctrl.ObtenerCorrelativos().Single(Function(c) c.NombreCorrlativo = "RETENCIONIVA").NumeroCorrlativo)
        Assert.Equal(islr, ctrl.ObtenerCorrelativos().Single(Function(c) c.NombreCorrlativo = "RETENCIONISLR").NumeroCorrlativo)
    End Sub

    <Fact>
    Public Sub Correlativo_UnNumeroFueraDeRango_AvisaYNoGuarda()
        Dim ctrl As New CtrlCorrelativo
        Dim iva As Integer = ctrl.ObtenerCorrelativos().Single(Function(c) c.NombreCorrlativo = "RETENCIONIVA").NumeroCorrlativo
        Using v As New Ventanas
            Dim f As New frmCorrelativo
            Usar(f, Sub()
                        ' An eleven-digit number is beyond Integer's maximum of 2,147,483,647.
                        Escribir(Control(Of TextBox)(f, "txtNuevoIVA"), "99999999999")
                        Aceptar(f).PerformClick()
                    End Sub)
            ' The warning must appear and the success message must not. The stored number is then
            ' compared with the one read before.
            Assert.True(v.Mostro("Guardar información"))
            Assert.False(v.Mostro("Información guardada con exito"))
        End Using
        Assert.Equal(iva, ctrl.ObtenerCorrelativos().Single(Function(c) c.NombreCorrlativo = "RETENCIONIVA").NumeroCorrlativo)
    End Sub

    <Fact>
    Public Sub ImpresoraTiquera_GuardaLaFilaEditadaYRechazaCajasRepetidas()
        ' Random.Next with these bounds gives 1000 to 899999. The register is created so the
        ' printer rows can point at it.
        Dim caja As Integer = New Random().Next(1000, 900000)
        CrearCaja(caja)
        Dim nombre As String = "TIQUERA " & Unico()
        Dim otra As String = "TIQUERA " & Unico()
        Dim ctrl As New CtrlImpresoraTiquera
        Using v As New Ventanas
            ' Two printers are stored directly, one on the new register and one on register 0.
            ' This gives the grid a row that can be moved onto the register already taken.
            Assert.True(ctrl.GuardarImpresoraTiquera(New List(Of ImpresoraTiquera) From {
                New ImpresoraTiquera With {.Descripcion = nombre, .Caja = caja, .Ancho = 80, .Edicion = EnumEstatus.Edicion.Actualizado},
                New ImpresoraTiquera With {.Descripcion = otra, .Caja = 0, .Ancho = 80, .Edicion = EnumEstatus.Edicion.Actualizado}}))
        End Using

        Using v As New Ventanas
            Dim f As New frmImpresoraTiquera
            Usar(f, Sub()
                        Dim grid As DataGridView = Control(Of DataGridView)(f, "dgImpresoraTikera")
                        Dim fila As Integer = grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("ColTikera").Value) = nombre).Index
                        Dim filaOtra As Integer = grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("ColTikera").Value) = otra).Index
                        ' Giving the second printer the first printer's register is what should
                        ' trigger the repeated-register check on Aceptar.
                        Editar(grid, filaOtra, "ColCaja", caja)
                        Aceptar(f).PerformClick()
                        Assert.True(v.Mostro("Existen cajas repetidas"))
                        ' Cancel drops the repeated register before the second save. The row is
                        ' then found again by name instead of reusing the earlier index.
                        Control(Of MenuAceptarCancelar)(f, "MenuAceptarCancelar1").mstpItemCancelar.PerformClick()
                        fila = grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("ColTikera").Value) = nombre).Index
                        Editar(grid, fila, "ColAncho", 58)
                        Aceptar(f).PerformClick()
                    End Sub)
            Assert.True(v.Mostro("Información guardada con exito"))
        End Using
        Dim guardadas As List(Of ImpresoraTiquera) = ctrl.ObtenerImpresoraTiquera()
        Assert.Equal(58, guardadas.Single(Function(t) t.Descripcion = nombre).Ancho)
        Assert.Equal(caja, guardadas.Single(Function(t) t.Descripcion = nombre).Caja)
        ' otra still has register 0, so the rejected edit was never stored.
        Assert.Equal(0, guardadas.Single(Function(t) t.Descripcion = otra).Caja)
    End Sub

    <Fact>
    Public Sub ImpresoraFiscal_NuevaImpresoraDeUnaCaja_YSusTiposDePago()
        Dim caja As Integer = New Random().Next(1000, 900000)
        CrearCaja(caja)
        Dim serial As String = "Z1B" & Unico()
        Dim abrioTiposDePago As Boolean = False
        Using v As New Ventanas
            Dim f As New frmImpresoraFiscal
            Usar(f, Sub()
                        Dim grid As DataGridView = Control(Of DataGridView)(f, "dgImpresoraFiscal")
                        Control(Of Button)(f, "btnAgregar").PerformClick()
                        ' btnAgregar appends the new row at the end, so the last index is the new
                        ' printer.
                        Dim fila As Integer = grid.Rows.Count - 1
                        Editar(grid, fila, "ColSerial", serial)
                        Editar(grid, fila, "ColPuerto", "COM3")
                        Aceptar(f).PerformClick()
                        ' The first save, without a register, must be refused before the register
                        ' is set on the same row.
                        Assert.True(v.Mostro("Debe asociar una caja a la impresora"))
                        Editar(grid, fila, "ColCaja", caja)
                        Aceptar(f).PerformClick()
                        Assert.True(v.Mostro("Información guardada con exito"))

                        ' After saving, the row is located again by serial rather than by trusting
                        ' the index from before the save.
                        fila = grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("ColSerial").Value) = serial).Index
                        ' Registered before the click, so the frmTipoPagoImpresora dialog is noted
                        ' and closed as soon as it opens.
                        v.Al(Of frmTipoPagoImpresora)(Sub(t)
                                                          abrioTiposDePago = True
                                                          t.Close()
                                                      End Sub)
                        ' Acts as a click on the ColTipoPago cell of the saved printer's row, by
                        ' invoking the protected OnCellContentClick with that column and row.
                        Invocar(grid, "OnCellContentClick", New DataGridViewCellEventArgs(grid.Columns("ColTipoPago").Index, fila))
                    End Sub)
            v.Verificar()
        End Using
        Assert.True(abrioTiposDePago)
        Dim impresora As ImpresoraRALBETO = New CtrlImpresoraRALBETO().ObtenerImpresoraFiscal().Single(Function(i) i.Serial = serial)
        Assert.Equal(caja, impresora.ICaja)
        Assert.Equal("COM3", impresora.Puerto)
        ' A non-zero IImpresora shows the saved printer received its own id.
        Assert.NotEqual(0, impresora.IImpresora)
    End Sub

    <Fact>
    Public Sub TipoPagoImpresora_NombraLasFormasDePagoDeLaImpresora()
        ' A random printer number, expected to have no names yet. The Single check below requires
        ' that only the name set here is non-empty.
        Dim impresora As Integer = New Random().Next(1000, 900000)
        Dim cajas As New CtrlCaja
        Using v As New Ventanas
            Dim f As New frmTipoPagoImpresora(impresora, False)
            Usar(f, Sub()
                        Dim grid As DataGridView = Control(Of DataGridView)(f, "dgTipoPagoImpresora")
                        ' Each of the printer's payment slots, 1 to 16, to be named.
                        Assert.Equal(16, grid.Rows.Count)
                        ' Row index 2 is the third slot, which is why TipoPagoImpresora is
                        ' expected to be 3: row i stands for slot i + 1.
                        Editar(grid, 2, "ColDescripcion", "EFECTIVO BS")
                        Aceptar(f).PerformClick()
                    End Sub)
            Assert.True(v.Mostro("Información guardada con exito"))
        End Using
        ' ObtenerTipoPagoImpresora2 is called with the same False the form was built with. Exactly
        ' one named slot must come back.
        Dim guardado As TipoPagoImpresora = cajas.ObtenerTipoPagoImpresora2(impresora, False).Single(Function(t) t.Descripcion <> "")
        Assert.Equal("EFECTIVO BS", guardado.Descripcion)
        Assert.Equal(3, guardado.TipoPagoImpresora)
    End Sub

    <Fact>
    Public Sub ImpresoraTiquera_DaSuImpresoraYSuAnchoAUnaCajaNueva()
        Dim caja As Integer = New Random().Next(1000, 900000)
        CrearCaja(caja)
        Dim nombre As String = "TIQUERA " & Unico()
        Using v As New Ventanas
            Dim f As New frmImpresoraTiquera
            Usar(f, Sub()
                        Dim grid As DataGridView = Control(Of DataGridView)(f, "dgImpresoraTikera")
                        ' The new register's row is found by its number before any printer is
                        ' given to it, so creating the register alone is enough to list it here.
                        Dim fila As Integer = grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CInt(r.Cells("ColCaja").Value) = caja).Index
                        Editar(grid, fila, "ColTikera", nombre)
                        ' Ancho picked in its drop-down: it opens on the row's 80, and 58 is chosen.
                        grid.CurrentCell = grid.Rows(fila).Cells("ColAncho")
                        ' BeginEdit(True) creates the combo box editor so the drop-down value can
                        ' be picked as a user would. EndEdit then commits it to the cell.
                        grid.BeginEdit(True)
                        Dim ancho As ComboBox = CType(grid.EditingControl, ComboBox)
                        Assert.Equal("80", ancho.Text)
                        ancho.SelectedIndex = ancho.FindStringExact("58")
                        grid.EndEdit()
                        Aceptar(f).PerformClick()
                    End Sub)
            Assert.True(v.Mostro("Información guardada con exito"))
        End Using
        Dim guardada As ImpresoraTiquera = New CtrlImpresoraTiquera().ObtenerImpresoraTiquera().Single(Function(t) t.Descripcion = nombre)
        Assert.Equal(caja, guardada.Caja)
        Assert.Equal(58, guardada.Ancho)
    End Sub

    <Fact>
    Public Sub AsociarCajas_LaCajaTomaLaFormaDePagoMarcada()
        ' Register 9 is created because the grid has a fixed ColCaja9 column that the test ticks.
        CrearCaja(9)
        Dim formas As New CtrlTipoPago
        formas.ObtenerItems()
        Dim descripcion As String = "PAGO " & Unico()
        Using v As New Ventanas
            ' NuevoRegistro marks the payment form as a new row for Guardar.
            Assert.True(formas.Guardar(New List(Of TipoPago) From {
                New TipoPago With {.Descripcion = descripcion, .Status = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.NuevoRegistro}}))
        End Using

        Using v As New Ventanas
            Dim f As New frmAsociarCajas
            Usar(f, Sub()
                        Dim grid As DataGridView = Control(Of DataGridView)(f, "dgFormaPagoCajas")
                        Dim fila As Integer = grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("ColDescripcion").Value) = descripcion).Index
                        ' Ticking ColCaja9 on the new payment form's row links it to register 9.
                        Editar(grid, fila, "ColCaja9", True)
                        Aceptar(f).PerformClick()
                    End Sub)
            Assert.True(v.Mostro("Información guardada con exito"))
        End Using
        Assert.True(New CtrlCaja().ObtenerFormaPagoCajas().Single(Function(t) t.Descripcion = descripcion).Caja9)
        ' ObtenerItems(9) lists register 9's payment forms, which shows the tick reached the
        ' payment forms the register takes.
        Assert.Contains(New CtrlTipoPago().ObtenerItems(9), Function(t) t.Descripcion = descripcion)
    End Sub

    <Fact>
    Public Sub Servicios_ListaLosServiciosYAvisaAlCerrar()
        ' frmServicios needs a status strip and one of its labels, so they are built here without
        ' a main window.
        Dim barra As New StatusStrip
        Dim etiqueta As New ToolStripLabel("Servicios")
        barra.Items.Add(etiqueta)
        Dim servicios As New List(Of Servicio) From {New Servicio With {.Descripcion = "SOINFARMA - Impresion"},
                                                    New Servicio With {.Descripcion = "SOINFARMA - Cloud"}}
        Dim cerrado As Boolean = False
        Dim f As New frmServicios(barra, etiqueta, servicios)
        ' Cerrar is the form's own event. The flag checks that the close button raises it.
        AddHandler f.Cerrar, Sub() cerrado = True
        MostrarDialogo(f, Sub()
                              Dim grid As DataGridView = Control(Of DataGridView)(f, "dgServicios")
                              Assert.Equal({"SOINFARMA - Impresion", "SOINFARMA - Cloud"},
                                           grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("ColServicio").Value)).ToArray())
                              Control(Of Button)(f, "btnCerrar").PerformClick()
                          End Sub)
        Assert.True(cerrado)
        ' Either a disposed or a hidden form counts as closed.
        Assert.True(f.IsDisposed OrElse Not f.Visible)
    End Sub

End Class
