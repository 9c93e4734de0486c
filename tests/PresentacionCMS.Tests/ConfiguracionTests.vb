''' <summary>
''' frmConfiguracion: the settings of each module in its own tab; values edited in two modules are
''' saved together with F10 through 016.
''' </summary>
Public Class ConfiguracionTests

    ''' <summary>
    ''' A setting of the module with one value, made as the synchronisation and 016 make them.
    ''' </summary>
    Private Shared Function CrearAjuste(ByVal sistema As Integer, ByVal valor As String) As Integer
        Dim id As Integer = 2000000 + Azar.Next(1, 900000)
        Dim ajuste As New Configuracion With {.Id = id, .IdSistema = sistema, .Codigo = "PRUEBA" & id, .Descripcion = "AJUSTE " & id,
            .Edicion = EnumEstatus.Edicion.Modo, .Detalle = New List(Of DetalleConfiguracion) From {New DetalleConfiguracion With {.Valor = valor}}}
        Assert.True(New CtrlConfiguracion().Guardar(New List(Of Configuracion) From {ajuste}, False))
        Return id
    End Function

    ''' <summary>
    ''' Chooses the setting in the module's grid and types the new text over its first value.
    ''' </summary>
    Private Shared Sub CambiarValor(ByVal f As frmConfiguracion, ByVal pestana As String, ByVal ajustes As String, ByVal valores As String,
                                    ByVal columnaValor As String, ByVal id As Integer, ByVal valor As String)
        Control(Of TabControl)(f, "tabConfiguracion").SelectedTab = Control(Of TabPage)(f, pestana)
        Dim grid As DataGridView = Control(Of DataGridView)(f, ajustes)
        Dim fila As DataGridViewRow = grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CType(r.DataBoundItem, Configuracion).Id = id)
        grid.CurrentCell = fila.Cells(1)
        Escribir(Control(Of DataGridView)(f, valores), 0, columnaValor, valor)
    End Sub

    <Fact>
    Public Sub Configuracion_ValoresDeDosModulos_SeGuardanJuntos()
        Dim productos As Integer = CrearAjuste(3, "ANTES")
        Dim ventas As Integer = CrearAjuste(1, "NO")
        Dim f As New frmConfiguracion
        Dim mensajes As List(Of String) = MostrarDialogo(f,
            Sub()
                ' Nothing edited yet: F10 does nothing.
                Tecla(f, Keys.F10)
                CambiarValor(f, "MMS", "dgProductos", "dgValProductos", "colValorProd", productos, "DESPUES")
                CambiarValor(f, "SDS", "dgVentas", "dgValVentas", "colValorVent", ventas, "SI")
                Tecla(f, Keys.F10)
            End Sub)

        Assert.Equal({"Guardar información: ¿Está seguro de guardar la información?",
                      "Guardar información: Información guardada con exito",
                      "Salir: ¿Está Seguro de Cerrar la Ventana?"}, mensajes)
        Dim ctrl As New CtrlConfiguracion
        Assert.Equal("DESPUES", Assert.Single(ctrl.ObtenerItemsDet(productos)).Valor)
        Assert.Equal("SI", Assert.Single(ctrl.ObtenerItemsDet(ventas)).Valor)
        Assert.Equal(3, ctrl.ObtenerCabConfiguracionDet(productos).IdSistema)
    End Sub

End Class
