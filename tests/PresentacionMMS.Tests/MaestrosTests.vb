''' <summary>
''' The inventory lists kept in a grid: each entry added, saved and listed again, and a second
''' entry of the same name refused.
''' </summary>
Public Class MaestrosTests

    Public Sub New()
        IniciarSesion()
    End Sub

    <Fact>
    Public Sub frmAlmacen_GuardaUnAlmacenYRechazaElRepetido()
        Dim descripcion As String = Unico("ALMACEN ")
        Using frm As frmAlmacen = Abrir(New frmAlmacen)
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgAlmacenes")
            Control(Of MenuInsertarSuprimir)(frm, "MenuInsertarSuprimir1").mstpItemInsert.PerformClick()
            Editar(dg, dg.Rows.Count - 1, "colDescripcion", descripcion)
            Confirmando(Sub() Control(Of MenuGuardarCancelar)(frm, "MenuGuardarCancelar1").mstpItemGuardar.PerformClick())
            Assert.Single(New CtrlAlmacen().ObtenerItems().Where(Function(a) a.Descripcion = descripcion))

            Control(Of MenuInsertarSuprimir)(frm, "MenuInsertarSuprimir1").mstpItemInsert.PerformClick()
            Dim mensajes = Responder(DialogResult.OK, Sub() Editar(dg, dg.Rows.Count - 1, "colDescripcion", descripcion.ToLower))
            Assert.Contains("Error: Existen registros con datos repetidos", mensajes)
            Cerrar(frm)
        End Using
    End Sub

End Class
