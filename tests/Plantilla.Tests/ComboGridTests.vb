''' <summary>
''' ComboGrid over a combo box on a form: its grid pop-up lists the rows, and closing the list
''' builds the tooltip of the current row when ShowToolTip is on.
''' </summary>
Public Class ComboGridTests

    Private Class Fila
        Public Property Nombre As String
        Public Property Codigo As String
    End Class

    <Fact>
    Public Sub ComboGrid_ConToolTipCierraLaListaEnUnaFilaSinTextoEnLaColumnaDefault()
        Using f As New Form With {.ShowInTaskbar = False}
            Dim combo As New ComboBox
            f.Controls.Add(combo)
            f.Show()
            Dim grid As New ComboGrid
            grid.Iniciar(combo, New List(Of Fila) From {New Fila With {.Nombre = Nothing, .Codigo = "01"}})
            grid.AddCol("Nombre", "Nombre")
            grid.AddCol("Codigo", "Codigo")
            grid.ColumnaValue = 1
            grid.ShowToolTip = True
            Dim cerrada As New List(Of Boolean)
            AddHandler grid.onCloseList, Sub(selecciono) cerrada.Add(selecciono)

            grid.showList()
            Application.DoEvents()
            grid.closeList(True)

            Assert.Equal({True}, cerrada)
            Assert.Equal("01", grid.ValueMember())
        End Using
    End Sub

End Class
