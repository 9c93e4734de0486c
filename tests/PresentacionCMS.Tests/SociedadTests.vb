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
        Dim mensajes As List(Of String) = MostrarDialogo(f,
            Sub()
                Tecla(f, Keys.F7)
                Llenar(f, rif, nombre)
                Tecla(f, Keys.F10)

                Buscar(f, nombre)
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

    ''' <summary>
    ''' Finds the company by name with Buscar (F8), as a user picks it in the catalogue.
    ''' </summary>
    Private Shared Sub Buscar(ByVal f As frmSociedad, ByVal nombre As String)
        AlAbrirse(Of frmCatalagoPlus)(
            Sub(catalogo)
                Dim grid As DataGridView = Control(Of DataGridView)(catalogo, "dgCatalago")
                Caracter(Control(Of TextBox)(catalogo, "txtBuscar"), ChrW(13))
                Dim fila As DataGridViewRow = grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CType(r.DataBoundItem, Sociedad).Nombre = nombre)
                grid.CurrentCell = fila.Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
                fila.Selected = True
                Control(Of Button)(catalogo, "btnAceptar").PerformClick()
            End Sub)
        Tecla(f, Keys.F8)
    End Sub

    ''' <summary>
    ''' Picks a new one-colour JPEG as the logo with btnLogo and returns its path.
    ''' </summary>
    Private Shared Function ElegirLogo(ByVal f As frmSociedad, ByVal color As Color) As String
        Dim ruta As String = IO.Path.Combine(IO.Path.GetTempPath(), "logo" & Unico() & ".jpg")
        Using imagen As New Bitmap(8, 8)
            Using g As Graphics = Graphics.FromImage(imagen)
                g.Clear(color)
            End Using
            imagen.Save(ruta, Imaging.ImageFormat.Jpeg)
        End Using
        ElegirArchivo(ruta)
        Control(Of Button)(f, "btnLogo").PerformClick()
        Return ruta
    End Function

    <Fact>
    Public Sub Sociedad_ElLogoElegidoParaOtraSociedadNoReemplazaElDeLaQueSeModifica()
        Dim rif As String = CStr(Azar.Next(100000000, 999999990))
        Dim nombre As String = "LOGO " & Unico()
        Dim logo As String = Nothing
        Dim otro As String = Nothing
        Dim f As New frmSociedad
        Dim mensajes As List(Of String) = MostrarDialogo(f,
            Sub()
                Tecla(f, Keys.F7)
                Llenar(f, rif, nombre)
                Tecla(f, Keys.F10)
                ' Its logo is kept in the company's folder when it is chosen on the saved company.
                Buscar(f, nombre)
                Tecla(f, Keys.F9)
                logo = ElegirLogo(f, Color.Red)
                Tecla(f, Keys.F10)
                ' Another company is saved with a logo of its own.
                Tecla(f, Keys.F7)
                Llenar(f, CStr(CInt(rif) + 1), "OTRA " & nombre)
                otro = ElegirLogo(f, Color.Blue)
                Tecla(f, Keys.F10)
                ' The first one is modified without choosing a logo.
                Buscar(f, nombre)
                Tecla(f, Keys.F9)
                Control(Of TextBox)(f, "txtPerContacto").Text = "LUIS ROJAS"
                Tecla(f, Keys.F10)
            End Sub)

        ' Four saves, and no copy of a logo over the first company's.
        Assert.Equal(Enumerable.Repeat({"Guardar información: ¿Está seguro de guardar la información?",
                                        "Guardar información: Información guardada con exito"}, 4).SelectMany(Function(m) m) _
                     .Concat({"Salir: ¿Está Seguro de Cerrar la Ventana?"}), SinImagen(mensajes))
        Dim guardada As Sociedad = New CtrlSociedad().ObtenerItemsSociedad("J" & rif, EnumBuscarPor.Sociedad.Rif).Single()
        Assert.Equal("LUIS ROJAS", guardada.PerContacto)
        ' The folder the form keeps logos in, read here with this system's separator.
        Dim carpeta As String = "C:\Proyetos\ImagenesDALDETRA\".Replace("\"c, IO.Path.DirectorySeparatorChar)
        Dim copia As String = carpeta & guardada.IdSociedad & IO.Path.DirectorySeparatorChar & IO.Path.GetFileName(logo)
        Try
            Assert.Equal(IO.File.ReadAllBytes(logo), IO.File.ReadAllBytes(copia))
        Finally
            IO.File.Delete(copia)
            IO.File.Delete(logo)
            IO.File.Delete(otro)
            ' A new company's logo is copied to the folder of Id 0.
            IO.File.Delete(carpeta & "0" & IO.Path.DirectorySeparatorChar & IO.Path.GetFileName(otro))
        End Try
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

    <Fact>
    Public Sub Sociedad_UnaNuevaSinLogoNoGuardaElLogoDeLaAnterior()
        Dim rif As String = CStr(Azar.Next(100000000, 999999990))
        Dim logo As String = Nothing
        Dim f As New frmSociedad
        MostrarDialogo(f,
            Sub()
                Tecla(f, Keys.F7)
                Llenar(f, rif, "CON LOGO " & rif)
                logo = ElegirLogo(f, Color.Green)
                Tecla(f, Keys.F10)
                Tecla(f, Keys.F7)
                Llenar(f, CStr(CInt(rif) + 1), "SIN LOGO " & rif)
                Tecla(f, Keys.F10)
            End Sub)
        Dim carpeta As String = "C:\Proyetos\ImagenesDALDETRA\0\".Replace("\"c, IO.Path.DirectorySeparatorChar)
        IO.File.Delete(carpeta & IO.Path.GetFileName(logo))
        IO.File.Delete(logo)
        Assert.Equal(IO.Path.GetFileName(logo), New CtrlSociedad().ObtenerItemsSociedad("J" & rif, EnumBuscarPor.Sociedad.Rif).Single().Logo)
        Assert.Equal("", New CtrlSociedad().ObtenerItemsSociedad("J" & CStr(CInt(rif) + 1), EnumBuscarPor.Sociedad.Rif).Single().Logo)
    End Sub

End Class
