''' <summary>
''' frmLocalidad: the states, and under the chosen one its municipalities, and under the chosen
''' municipality its cities, each read by level through 016.
''' </summary>
Public Class LocalidadTests

    ''' <summary>
    ''' Reads that column of every row as text, in grid order, so each assert sees what the grid
    ''' lists at that moment.
    ''' </summary>
    Private Shared Function Descripciones(ByVal grid As DataGridView, ByVal columna As String) As List(Of String)
        Return grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(columna).Value)).ToList()
    End Function

    <Fact>
    Public Sub Localidad_ListaCadaNivelBajoElElegido()
        Dim f As New frmLocalidad
        Dim mensajes As List(Of String) = MostrarDialogo(f,
            Sub()
                Dim estados As DataGridView = Control(Of DataGridView)(f, "dgEstado")
                Dim municipios As DataGridView = Control(Of DataGridView)(f, "dgMunicipio")
                Dim ciudades As DataGridView = Control(Of DataGridView)(f, "dgCiudad")

                Assert.Contains("DISTRITO CAPITAL", Descripciones(estados, "colDescripcionEsta"))
                ' LIBERTADOR is a municipality, so not finding it among the states shows the grid
                ' holds one level only.
                Assert.DoesNotContain("LIBERTADOR", Descripciones(estados, "colDescripcionEsta"))

                ' Making this row current is what fills dgMunicipio; Single fails if the state is
                ' missing or listed twice.
                estados.CurrentCell = estados.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("colDescripcionEsta").Value) = "DISTRITO CAPITAL").Cells("colDescripcionEsta")
                Assert.Contains("LIBERTADOR", Descripciones(municipios, "colDescripcionMuni"))
                Assert.DoesNotContain("CARACAS", Descripciones(municipios, "colDescripcionMuni"))

                ' The same one level down: the chosen municipality fills dgCiudad.
                municipios.CurrentCell = municipios.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("colDescripcionMuni").Value) = "LIBERTADOR").Cells("colDescripcionMuni")
                Assert.Contains("CARACAS", Descripciones(ciudades, "colDescripcionCiud"))
                ' The first city listed has code 3.
                Assert.Equal(3, CInt(ciudades.Rows(0).Cells("colCodigoCiud").Value))
            End Sub)

        ' The closing confirmation is the only box: choosing rows raised no message.
        Assert.Equal({"Salir: ¿Está Seguro de Cerrar la Ventana?"}, mensajes)
    End Sub

End Class
