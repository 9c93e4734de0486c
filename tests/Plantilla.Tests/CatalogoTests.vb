''' <summary>
''' frmCatalogo as its callers use it (frmUsuario's user search): the caller's BuscarDato handler
''' fills the grid through 010 and the pick comes back in the shared ValorBuscar.
''' </summary>
Public Class CatalogoTests

    Private ReadOnly _usuario As New CtrlUsuario
    Private ReadOnly _columnasBuscadas As New List(Of Object)

    Public Sub New()
        IniciarSesion()
    End Sub

    ''' <summary>
    ''' The handler frmUsuario attaches: column 0 searches the login, any other the name.
    ''' </summary>
    Private Sub BuscarDatoUsuario(ByVal valor As Object, ByRef binding As Object, ByVal columnaBuscada As Object)
        _columnasBuscadas.Add(columnaBuscada)
        binding = _usuario.ObtenerListaUsuario(valor, IIf(CInt(columnaBuscada) = 0, "NOMUSUARIO", "NOMBRE"),
                                               EntidadNegocio.CMS.Configuracion.Usuario.Codigo)
    End Sub

    ''' <summary>
    ''' A catalogue set up as frmUsuario.Buscar sets it: Login and Nombre, both searchable.
    ''' </summary>
    Private Function CrearCatalogo(ByVal multiple As Boolean) As frmCatalogo
        Dim f As New frmCatalogo
        Dim login As New DataGridViewTextBoxColumn With {.Name = "nomusuario", .HeaderText = "Login",
            .DataPropertyName = "Login", .Tag = "/Buscar = S", .ReadOnly = True}
        Dim nombre As New DataGridViewTextBoxColumn With {.Name = "nombre", .HeaderText = "Nombre",
            .DataPropertyName = "Nombre", .Tag = "/Buscar = S", .ReadOnly = True}
        AddHandler f.BuscarDato, AddressOf BuscarDatoUsuario
        f.Columnas = {login, nombre}
        f.SeleccionMultiple = multiple
        f.MarcarTodo = multiple
        f.EliTodo = multiple
        Return f
    End Function

    <Fact>
    Public Sub Catalogo_BuscaPorElManejadorDelLlamador_YDevuelveLaFilaElegida()
        Dim elegido As Usuario = CrearUsuario("CATALOGO", "clave1234")
        Dim otro As Usuario = CrearUsuario("CATALOGO", "clave1234")
        Dim f As frmCatalogo = CrearCatalogo(False)

        Dim resultado As DialogResult = MostrarDialogo(f,
            Sub()
                Dim grid As DataGridView = Control(Of DataGridView)(f, "dgCatalogo")
                Control(Of TextBox)(f, "txtBuscar").Text = elegido.Login
                Tecla(Control(Of TextBox)(f, "txtBuscar"), Keys.Enter)
                Assert.Equal(1, grid.Rows.Count)

                ' Searching by the name column finds both users, and the second one is picked.
                Control(Of ComboBox)(f, "cboBuscarPor").SelectedIndex = 1
                Control(Of TextBox)(f, "txtBuscar").Text = elegido.Nombre.Split(" "c)(0)
                Control(Of Button)(f, "btnBuscar").PerformClick()
                Dim fila As DataGridViewRow = grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("nomusuario").Value) = otro.Login)
                grid.CurrentCell = fila.Cells("nombre")
                Control(Of Button)(f, "btnAceptar").PerformClick()
            End Sub)

        Assert.Equal(DialogResult.OK, resultado)
        Assert.Equal(New Object() {0, 1}, _columnasBuscadas.ToArray())
        Dim usuario As Usuario = CType(frmCatalogo.ValorBuscar, Usuario)
        Assert.Equal(otro.Codigo, usuario.Codigo)
        Assert.Equal(otro.Login, usuario.Login)
    End Sub

    <Fact>
    Public Sub Catalogo_SeleccionMultiple_DevuelveLosMarcados()
        Dim lote As String = "LOTE" & Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper
        Dim primero As Usuario = CrearUsuario(lote, "clave1234")
        Dim segundo As Usuario = CrearUsuario(lote, "clave1234")
        Dim f As frmCatalogo = CrearCatalogo(True)
        f.AsignarValorBuscar(lote)
        f.Precargado = True

        ' Precargado searches on opening; the list starts on the login column, so nothing matches
        ' the batch name until the name column is chosen.
        Dim resultado As DialogResult = MostrarDialogo(f,
            Sub()
                Dim grid As DataGridView = Control(Of DataGridView)(f, "dgCatalogo")
                Assert.Equal(0, grid.Rows.Count)
                Control(Of ComboBox)(f, "cboBuscarPor").SelectedIndex = 1
                Control(Of Button)(f, "btnBuscar").PerformClick()
                Assert.Equal(2, grid.Rows.Count)
                Assert.True(Control(Of Button)(f, "btnMarcarTodo").Visible)

                Control(Of Button)(f, "btnMarcarTodo").PerformClick()
                Control(Of Button)(f, "btnEliTodo").PerformClick()
                grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("nomusuario").Value) = segundo.Login).Cells("sel").Value = True
                Control(Of Button)(f, "btnAceptar").PerformClick()
            End Sub)

        Assert.Equal(DialogResult.OK, resultado)
        Dim marcados As List(Of Object) = CType(frmCatalogo.ValorBuscar, List(Of Object))
        Assert.Equal(segundo.Codigo, CType(marcados.Single(), Usuario).Codigo)
    End Sub

    <Fact>
    Public Sub Catalogo_CanceladoOSinFila_NoDejaValor()
        Dim usuario As Usuario = CrearUsuario("CATALOGO", "clave1234")

        ' A pick from an earlier dialog is not seen by the next one when it is cancelled.
        Dim f As frmCatalogo = CrearCatalogo(False)
        f.AsignarValorBuscar(usuario.Login)
        f.Precargado = True
        Assert.Equal(DialogResult.OK, MostrarDialogo(f, Sub() Control(Of Button)(f, "btnAceptar").PerformClick()))
        Assert.Equal(usuario.Codigo, CType(frmCatalogo.ValorBuscar, Usuario).Codigo)

        Dim cancelado As frmCatalogo = CrearCatalogo(False)
        cancelado.AsignarValorBuscar(usuario.Login)
        cancelado.Precargado = True
        Assert.Equal(DialogResult.Cancel, MostrarDialogo(cancelado, Sub() Control(Of Button)(cancelado, "btnCancelar").PerformClick()))
        Assert.Null(frmCatalogo.ValorBuscar)

        ' Accepting an empty grid is a cancel too.
        Dim vacio As frmCatalogo = CrearCatalogo(False)
        vacio.AsignarValorBuscar("NOEXISTE" & Guid.NewGuid().ToString("N"))
        vacio.Precargado = True
        Assert.Equal(DialogResult.Cancel, MostrarDialogo(vacio, Sub() Control(Of Button)(vacio, "btnAceptar").PerformClick()))
        Assert.Null(frmCatalogo.ValorBuscar)
    End Sub

End Class
