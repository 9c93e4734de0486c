''' <summary>
''' The day's dollar rate, changed in frmTasas and from the main window's status bar label
''' (frmActualizarTasa). Both are refused while a register is open, so each test starts with
''' every register closed.
''' </summary>
Public Class TasaTests

    ''' <summary>
    ''' Shared with both rate screens, which write the new rate into this label; its starting
    ''' "36.50" matches the 36.5 given to DOLARES below.
    ''' </summary>
    Private ReadOnly _estado As New StatusStrip
    Private ReadOnly _etiqueta As New ToolStripStatusLabel With {.Text = "36.50"}

    Public Sub New()
        IniciarSesion()
        FormaDePago("EFECTIVO")
        FormaDePago("DOLARES", 36.5D)
        _estado.Items.Add(_etiqueta)
        CerrarCajasAbiertas()
    End Sub

    <Fact>
    Public Sub Tasas_GuardaLaNuevaTasaDelDolarYLaMuestraEnLaBarra()
        Dim f As frmTasas = Abrir(New frmTasas(_estado, _etiqueta))
        Dim grid As DataGridView = Control(Of DataGridView)(f, "dgFormaPagoTasa")
        ' The DOLARES row is found by its bound item rather than by position; Single fails the
        ' test if it is missing or appears twice.
        Dim fila As Integer = grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CType(r.DataBoundItem, TipoPago).Descripcion = "DOLARES").Index

        Escribir(grid, fila, "colTasa", "40")
        Dim mensajes As List(Of String) = Responder(Sub() Aceptar(f))

        ' A disposed form means the screen accepted and closed; otherwise the collected messages
        ' explain the refusal.
        Assert.True(f.IsDisposed, String.Join(" | ", mensajes))
        ' Saving from the grid updates both the day's rate and the DOLARES factor.
        Assert.Equal(40D, New LogicaNegocio.FMS.CtrlTipoPago().ObtenerTasaDelDia())
        Assert.Equal(40D, New LogicaNegocio.FMS.CtrlTipoPago().ObtenerItem("DOLARES").FactorValor)
        ' The label shows two decimals, so 40 reads "40.00".
        Assert.Equal("40.00", _etiqueta.Text)
    End Sub

    <Fact>
    Public Sub Tasas_ConUnaCajaAbiertaNoSeCambian()
        Dim caja As Caja = CajaDeEstaEstacion(FormaDePago("EFECTIVO"))
        ' An open register on this station is what makes the screen refuse.
        AbrirCaja(caja, 10D)
        Dim f As frmTasas = Abrir(New frmTasas(_estado, _etiqueta))
        Dim grid As DataGridView = Control(Of DataGridView)(f, "dgFormaPagoTasa")
        Dim fila As Integer = grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CType(r.DataBoundItem, TipoPago).Descripcion = "DOLARES").Index

        Escribir(grid, fila, "colTasa", "45")
        Dim mensajes As List(Of String) = Responder(Sub() Aceptar(f))

        Assert.Contains(mensajes, Function(m) m.Contains("caja abierta"))
        Assert.False(f.IsDisposed)
        Assert.Equal(36.5D, New LogicaNegocio.FMS.CtrlTipoPago().ObtenerItem("DOLARES").FactorValor)
        Assert.Equal("36.50", _etiqueta.Text)
        f.Dispose()
        ' Closes the register again so the other tests are not refused.
        CerrarCajasAbiertas()
    End Sub

    <Fact>
    Public Sub ActualizarTasa_DesdeLaBarraDeEstadoCambiaLaTasaDelDia()
        Dim f As frmActualizarTasa = Abrir(New frmActualizarTasa(_estado, _etiqueta))
        ' The text box starts from the label's current text.
        Assert.Equal("36.50", Control(Of TextBox)(f, "txtTasa").Text)

        Control(Of TextBox)(f, "txtTasa").Text = "41.25"
        Dim mensajes As List(Of String) = Responder(Sub() Aceptar(f))

        Assert.True(f.IsDisposed, String.Join(" | ", mensajes))
        Assert.Equal(41.25D, New LogicaNegocio.FMS.CtrlTipoPago().ObtenerTasaDelDia())
        Assert.Equal("41.25", _etiqueta.Text)
    End Sub

    <Fact>
    Public Sub ActualizarTasa_UnaTasaDeMilOMasAceptadaSinCambiosQuedaIgual()
        ' With a thousands group separator, 1234.5 shows as "1,234.50"; accepting it unedited must
        ' still store 1234.5.
        _etiqueta.Text = Format(1234.5D, "##,##0.00")
        Dim f As frmActualizarTasa = Abrir(New frmActualizarTasa(_estado, _etiqueta))

        Dim mensajes As List(Of String) = Responder(Sub() Aceptar(f))

        Assert.True(f.IsDisposed, String.Join(" | ", mensajes))
        Assert.Equal(1234.5D, New LogicaNegocio.FMS.CtrlTipoPago().ObtenerTasaDelDia())
    End Sub

End Class
