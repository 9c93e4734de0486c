Imports Presentacion.Plantilla

''' <summary>
''' frmSociedad: a company entered with Nuevo (F7), saved with Guardar (F10) through 016 and found
''' again with Buscar (F8) in the company catalogue.
''' </summary>
Public Class SociedadTests

    ''' <summary>
    ''' Fills the company's fields as a user does after Nuevo, with a RIF of type J.
    ''' </summary>
    Private Shared Sub Llenar(ByVal f As frmSociedad, ByVal rif As String, ByVal nombre As String)
        Control(Of ComboBox)(f, "cmbRif").SelectedValue = CInt(EntidadNegocio.General.Enumerados.EnumRif.J)
        Control(Of TextBox)(f, "txtRif").Text = rif
        Control(Of TextBox)(f, "txtNombre").Text = nombre
        Control(Of TextBox)(f, "txtDireccion").Text = "AV. BOLIVAR"
        Control(Of TextBox)(f, "txtCorreo").Text = "ventas@farmacia.com.ve"
        Control(Of TextBox)(f, "txtTelefono").Text = "02125550000"
        Control(Of TextBox)(f, "txtTelfMovil").Text = "04145550000"
        Control(Of TextBox)(f, "txtPerContacto").Text = "ANA PEREZ"
        Control(Of TextBox)(f, "txtNroSerial").Text = "Z1B0000001"
    End Sub

    ''' <summary>
    ''' The messages other than expected ones, leaving out those about the default image, which
    ''' the form reads from a fixed folder of the developer's machine.
    ''' </summary>
    Private Shared Function SinImagen(ByVal mensajes As List(Of String)) As List(Of String)
        Return mensajes.Where(Function(m) Not m.Contains("noimg.jpg")).ToList()
    End Function

    <Fact>
    Public Sub Sociedad_SeGuardaYSeEncuentraEnElCatalogo()
        Dim rif As String = CStr(Azar.Next(100000000, 999999999))
        Dim nombre As String = "INVERSIONES " & Unico()
        Dim f As New frmSociedad
        AlAbrirse(Of frmCatalagoPlus)(
            Sub(catalogo)
                Dim grid As DataGridView = Control(Of DataGridView)(catalogo, "dgCatalago")
                Caracter(Control(Of TextBox)(catalogo, "txtBuscar"), ChrW(13))
                Dim fila As DataGridViewRow = grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CType(r.DataBoundItem, Sociedad).Nombre = nombre)
                grid.CurrentCell = fila.Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
                fila.Selected = True
                Control(Of Button)(catalogo, "btnAceptar").PerformClick()
            End Sub)

        Dim mensajes As List(Of String) = MostrarDialogo(f,
            Sub()
                Tecla(f, Keys.F7)
                Llenar(f, rif, nombre)
                Tecla(f, Keys.F10)

                Tecla(f, Keys.F8)
                Assert.Equal(nombre, Control(Of TextBox)(f, "txtNombre").Text)
                Assert.Equal(rif, Control(Of TextBox)(f, "txtRif").Text)
                Assert.Equal("J", Control(Of ComboBox)(f, "cmbRif").Text)
                Assert.Equal("ANA PEREZ", Control(Of TextBox)(f, "txtPerContacto").Text)
                Assert.True(Control(Of CheckBox)(f, "chkActivo").Checked)
            End Sub)

        Assert.Equal({"Guardar información: ¿Está seguro de guardar la información?",
                      "Guardar información: Información guardada con exito",
                      "Salir: ¿Está Seguro de Cerrar la Ventana?"}, SinImagen(mensajes))
        Dim guardada As Sociedad = New CtrlSociedad().ObtenerItemsSociedad("J" & rif, EnumBuscarPor.Sociedad.Rif).Single()
        Assert.Equal(nombre, guardada.Nombre)
        Assert.Equal("ventas@farmacia.com.ve", guardada.Correo)
    End Sub

    <Fact>
    Public Sub Sociedad_RifJuridicoCorto_NoSeGuarda()
        Dim rif As String = CStr(Azar.Next(10000000, 99999999))
        Dim f As New frmSociedad
        Dim mensajes As List(Of String) = MostrarDialogo(f,
            Sub()
                Tecla(f, Keys.F7)
                Llenar(f, rif, "CORTA " & rif)
                Tecla(f, Keys.F10)
            End Sub)

        Assert.Equal({"Error: La longitud del Rif debe tener 9 dígitos como mínimo",
                      "Salir: ¿Está Seguro de Cerrar la Ventana?"}, SinImagen(mensajes))
        Assert.Empty(New CtrlSociedad().ObtenerItemsSociedad("J" & rif, EnumBuscarPor.Sociedad.Rif))
    End Sub

End Class
