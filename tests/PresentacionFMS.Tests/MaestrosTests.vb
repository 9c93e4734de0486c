' Fills each cash master screen's grid through MenuInsertarSuprimir and saves it through
' MenuGuardarCancelar. The saved row is then read back through the screen's controller and found
' by a description made unique with Unico. Cells are set with Editar by their designer column
' names (Column2, Column4 and so on), so renaming a designer column breaks these tests. Two tests
' also insert and delete a spare row, to check that the delete removes only the new row.
Imports Presentacion.Plantilla

''' <summary>
''' The cash screens' lists: denominations, expense types and payment types, each added in its grid
''' and saved.
''' </summary>
Public Class MaestrosTests

    <Fact>
    Public Sub frmDenominaciones_GuardaUnaDenominacion()
        Dim descripcion As String = Unico("BILLETE ")
        Using frm As frmDenominaciones = Abrir(New frmDenominaciones)
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgDenominaciones")
            Control(Of MenuInsertarSuprimir)(frm, "MenuInsertarSuprimir1").mstpItemInsert.PerformClick()
            ' The inserted row is taken as the last one, because the grid may already hold saved
            ' denominations.
            Dim fila As Integer = dg.Rows.Count - 1
            ' Column4 and Column5 carry the order and the factor, as the checks on Orden and
            ' Factor show. They are typed as text, as a user would type them.
            Editar(dg, fila, "Column4", "7")
            Editar(dg, fila, "Column5", "50")
            Editar(dg, fila, "Column2", descripcion)
            Confirmando(Sub() Control(Of MenuGuardarCancelar)(frm, "MenuGuardarCancelar1").mstpItemGuardar.PerformClick())
        End Using
        Dim guardada As Denominaciones = New CtrlDenominaciones().ObtenerItems().Single(Function(d) d.Descripcion = descripcion)
        Assert.Equal(7, guardada.Orden)
        Assert.Equal(50D, guardada.Factor)
        ' The test sets no status, so a new row must be stored as Activo by default.
        Assert.Equal(EnumEstatus.Registro.Activo, guardada.Status)
    End Sub

    <Fact>
    Public Sub frmDenominaciones_QuitaUnaFilaSinGuardarYMuestraLasDemas()
        Dim descripcion As String = Unico("MONEDA ")
        Using frm As frmDenominaciones = Abrir(New frmDenominaciones)
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgDenominaciones")
            Dim menu As MenuInsertarSuprimir = Control(Of MenuInsertarSuprimir)(frm, "MenuInsertarSuprimir1")
            menu.mstpItemInsert.PerformClick()
            Editar(dg, dg.Rows.Count - 1, "Column2", descripcion)
            ' The count is taken after the first row is filled, so the second insert and its
            ' delete must bring the grid back to it.
            Dim filas As Integer = dg.Rows.Count
            menu.mstpItemInsert.PerformClick()
            ' Supr asks for confirmation, hence Confirmando. It must remove the empty row just
            ' inserted and leave the filled row last.
            Confirmando(Sub() menu.mstpItemSupr.PerformClick())
            Assert.Equal(filas, dg.Rows.Count)
            Assert.Equal(descripcion, dg.Rows(filas - 1).Cells("Column2").Value)
        End Using
    End Sub

    <Fact>
    Public Sub frmTipoGasto_GuardaUnTipoDeGasto()
        Dim descripcion As String = Unico("PAPELERIA ")
        Using frm As frmTipoGasto = Abrir(New frmTipoGasto)
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgTipoGasto")
            Dim menu As MenuInsertarSuprimir = Control(Of MenuInsertarSuprimir)(frm, "MenuInsertarSuprimir1")
            menu.mstpItemInsert.PerformClick()
            Editar(dg, dg.Rows.Count - 1, "Column2", descripcion)
            ' A row inserted and removed before saving leaves the grid.
            Dim filas As Integer = dg.Rows.Count
            menu.mstpItemInsert.PerformClick()
            Confirmando(Sub() menu.mstpItemSupr.PerformClick())
            Assert.Equal(filas, dg.Rows.Count)
            Confirmando(Sub() Control(Of MenuGuardarCancelar)(frm, "MenuGuardarCancelar1").mstpItemGuardar.PerformClick())
        End Using
        ' The controller is queried by list type and the FS_ prefix. The saved code must start
        ' with FS_ and hang from the TipoGasto list.
        Dim guardado As Atributo = New CtrlTipoGasto().ObtenerItems(EnumTipos.TipoLista.TipoGasto, "FS_", String.Empty).
            Single(Function(a) a.Descripcion = descripcion)
        Assert.StartsWith("FS_", guardado.Atributo)
        Assert.Equal(CInt(EnumTipos.TipoLista.TipoGasto), guardado.IdPadre)
    End Sub

    <Fact>
    Public Sub frmTipoPago_GuardaUnTipoDePago()
        Dim descripcion As String = Unico("TRANSFERENCIA ")
        Using frm As frmTipoPago = Abrir(New frmTipoPago)
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgTipoPago")
            Control(Of MenuInsertarSuprimir)(frm, "MenuInsertarSuprimir1").mstpItemInsert.PerformClick()
            Dim fila As Integer = dg.Rows.Count - 1
            Editar(dg, fila, "Column2", descripcion)
            ' Column4 is a check box cell, so a Boolean is passed; it is read back as the Banco
            ' flag.
            Editar(dg, fila, "Column4", True)
            Confirmando(Sub() Control(Of MenuGuardarCancelar)(frm, "MenuGuardarCancelar1").mstpItemGuardar.PerformClick())
        End Using
        Dim guardado As TipoPago = New CtrlTipoPago().ObtenerItems().Single(Function(t) t.Descripcion = descripcion)
        Assert.True(guardado.Banco)
        Assert.Equal(EnumEstatus.Registro.Activo, guardado.Status)
    End Sub

End Class
