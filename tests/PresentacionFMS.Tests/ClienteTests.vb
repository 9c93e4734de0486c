' Exercises the customer card in three ways. It is opened as a window and filled field by field,
' opened as a modal dialog seeded with a Rif whose Guardar event hands back the saved customer,
' and saved a second time with a Rif already taken. Each test draws a fresh Rif, fills the text
' boxes and, where needed, adds contact rows through the insert menu and Editar. It saves through
' the menu, then reads the customer back through CtrlCliente by Rif. The dialog tests do their
' typing in the Shown handler, because ShowDialog does not return until the form closes.
Imports Presentacion.Plantilla

''' <summary>
''' The customer card, frmCliente, as the main window and the sale screens open it.
''' </summary>
Public Class ClienteTests

    ''' <summary>
    ''' One controller per test instance, used only to read back what the screen stored.
    ''' </summary>
    Private ReadOnly _ctrl As New CtrlCliente()
    ''' <summary>
    ''' Shared, so every test draws from one sequence of numbers.
    ''' </summary>
    Private Shared ReadOnly _azar As New Random()

    Private Shared Function NuevoRif() As String
        ' Next excludes its upper bound, so the Rif is V plus 8 digits from 10000000 to 99999998,
        ' for example V12345678.
        Return "V" & _azar.Next(10000000, 99999999).ToString()
    End Function

    <Fact>
    Public Sub frmCliente_CreaUnClienteConSuContacto()
        ' A contact kind of its own, so the saved contact can be checked against its id.
        Dim medio As Atributo = NuevoItemDeLista(EnumTipos.TipoLista.MediosContacto, Unico("MC"), "CORREO")
        Dim rif As String = NuevoRif()
        Using frm As frmCliente = Abrir(New frmCliente)
            Control(Of TextBox)(frm, "txtRif").Text = rif
            ' Enter is pressed on the Rif box as the user does after typing it, before the rest of
            ' the card is filled.
            Tecla(Control(Of TextBox)(frm, "txtRif"), Keys.Enter)
            Control(Of TextBox)(frm, "txtNombre").Text = "CLIENTE " & rif
            Control(Of TextBox)(frm, "txtDireccion").Text = "AV. PRINCIPAL"
            Control(Of TextBox)(frm, "txtCiudad").Text = "MARACAY"
            Control(Of TextBox)(frm, "txtTelefono").Text = "0243-5550000"
            Control(Of ComboBox)(frm, "cmbContribuyente").SelectedValue = EnumTipos.Contribuyente.Juridico
            Control(Of MenuInsertarSuprimir)(frm, "MenuInsertarSuprimir1").mstpItemInsert.PerformClick()
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgContactos")
            ' The grid was empty, so the inserted contact is row 0.
            Editar(dg, 0, "colTipo", medio.Id)
            Editar(dg, 0, "colValor", "cliente@correo.com")
            Confirmando(Sub() Control(Of MenuGuardarCancelar)(frm, "MenuGuardarCancelar1").mstpItemGuardar.PerformClick())
            ' A non-zero code shows the form holds the customer as stored.
            Assert.NotEqual(0, frm.Cliente.Codigo)
        End Using
        Dim creado As Cliente = _ctrl.ObtenerItems(rif, EnumBuscarPor.Cliente.Rif).Single()
        Dim leido As Cliente = _ctrl.ObtenerItem(creado.Codigo)
        Assert.Equal("CLIENTE " & rif, leido.Nombre)
        ' The city typed is read back from Ciudades.
        Assert.Equal("MARACAY", leido.Ciudades)
        Assert.Equal("0243-5550000", leido.Telefono)
        Assert.Equal(EnumEstatus.Registro.Activo, leido.Status)
        Assert.Equal(EnumTipos.Contribuyente.Juridico, leido.Contribuyente)
        ' Single shows exactly one contact was stored for the customer.
        Dim contacto As ClienteContacto = _ctrl.ObtenerClienteContacto(creado.Codigo).Single()
        Assert.Equal(medio.Id, contacto.IContacto)
        Assert.Equal("cliente@correo.com", contacto.ValorContacto)
    End Sub

    <Fact>
    Public Sub frmCliente_ComoDialogoDeVentaEntregaElClienteGuardado()
        Dim rif As String = NuevoRif()
        Dim entregado As Cliente = Nothing
        Dim resultado As DialogResult
        ' Built with a Rif, as a sale screen would open it, and shown modally below.
        Using frm As New frmCliente(rif, False)
            AddHandler frm.Guardar, Sub(c) entregado = c
            ' Runs once the dialog is on screen; saving should close it with OK, which lets
            ' ShowDialog return.
            AddHandler frm.Shown,
                Sub()
                    Assert.Equal(rif, Control(Of TextBox)(frm, "txtRif").Text)
                    Control(Of TextBox)(frm, "txtNombre").Text = "CLIENTE DE CAJA"
                    Confirmando(Sub() Control(Of MenuGuardarCancelar)(frm, "MenuGuardarCancelar1").mstpItemGuardar.PerformClick())
                End Sub
            resultado = frm.ShowDialog()
        End Using
        ' An OK result together with a customer delivered by Guardar shows the dialog closed
        ' itself after saving.
        Assert.Equal(DialogResult.OK, resultado)
        Assert.NotNull(entregado)
        ' The customer delivered is the one stored under that Rif.
        Assert.Equal(_ctrl.ObtenerItems(rif, EnumBuscarPor.Cliente.Rif).Single().Codigo, entregado.Codigo)
        Assert.Equal("CLIENTE DE CAJA", entregado.Nombre)
    End Sub

    <Fact>
    Public Sub frmCliente_NoGuardaUnRifQueTieneOtroCliente()
        Dim rif As String = NuevoRif()
        Dim mensajes As List(Of String) = Nothing
        Using frm As New frmCliente(rif, False)
            AddHandler frm.Shown,
                Sub()
                    Control(Of TextBox)(frm, "txtNombre").Text = "PRIMERO"
                    Confirmando(Sub() Control(Of MenuGuardarCancelar)(frm, "MenuGuardarCancelar1").mstpItemGuardar.PerformClick())
                End Sub
            ' The first customer with this Rif is saved through the dialog.
            frm.ShowDialog()
        End Using
        Using frm As frmCliente = Abrir(New frmCliente)
            Control(Of TextBox)(frm, "txtRif").Text = rif
            Control(Of TextBox)(frm, "txtNombre").Text = "SEGUNDO"
            ' Responder, not Confirmando, so the expected error box is collected instead of
            ' failing the test.
            mensajes = Responder(DialogResult.Yes, Sub() Control(Of MenuGuardarCancelar)(frm, "MenuGuardarCancelar1").mstpItemGuardar.PerformClick())
        End Using
        ' The error box must be captioned Error and name the repeated Rif.
        Assert.Contains(mensajes, Function(m) m.StartsWith("Error") AndAlso m.Contains(rif))
        ' The second save stored nothing; the only customer with the Rif is still the first.
        Assert.Equal("PRIMERO", _ctrl.ObtenerItems(rif, EnumBuscarPor.Cliente.Rif).Single().Nombre)
    End Sub

    ''' <summary>
    ''' Two contacts of the kinds a new installation has; Supr on the last one, the current row,
    ''' leaves the first to be saved.
    ''' </summary>
    <Fact>
    Public Sub frmCliente_QuitaConSuprElUltimoDeDosContactos()
        ' The contact kinds already in the database; the loop below needs at least two of them.
        Dim medios As List(Of Atributo) = _ctrl.ObtenerAtributos()
        Dim rif As String = NuevoRif()
        Using frm As frmCliente = Abrir(New frmCliente)
            Control(Of TextBox)(frm, "txtRif").Text = rif
            Tecla(Control(Of TextBox)(frm, "txtRif"), Keys.Enter)
            Control(Of TextBox)(frm, "txtNombre").Text = "CLIENTE " & rif
            Dim menu As MenuInsertarSuprimir = Control(Of MenuInsertarSuprimir)(frm, "MenuInsertarSuprimir1")
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgContactos")
            ' Each pass inserts a row and fills it, so row i takes kind i and the value VALOR i.
            For i As Integer = 0 To 1
                menu.mstpItemInsert.PerformClick()
                Editar(dg, i, "colTipo", medios(i).Id)
                Editar(dg, i, "colValor", "VALOR " & i)
            Next
            ' Editar last made a cell of row 1 current, so Supr removes that row and leaves row 0.
            menu.mstpItemSupr.PerformClick()
            ' Lets the grid finish the removal before its rows are counted.
            Application.DoEvents()
            Assert.Equal(1, dg.Rows.Count)
            Confirmando(Sub() Control(Of MenuGuardarCancelar)(frm, "MenuGuardarCancelar1").mstpItemGuardar.PerformClick())
        End Using
        ' Single shows only the first contact was stored.
        Dim contacto As ClienteContacto = _ctrl.ObtenerClienteContacto(_ctrl.ObtenerItems(rif, EnumBuscarPor.Cliente.Rif).Single().Codigo).Single()
        Assert.Equal(medios(0).Id, contacto.IContacto)
        Assert.Equal("VALOR 0", contacto.ValorContacto)
    End Sub

End Class
