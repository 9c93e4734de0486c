Imports Presentacion.Plantilla
Public Class Depurar
    <Fact>
    Public Sub Combo()
        Dim banco As Banco = BancoTests.NuevoBanco()
        Using frm As frmCuentaBanco = Abrir(New frmCuentaBanco)
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgCuentas")
            Control(Of MenuInsertarSuprimir)(frm, "MenuInsertarSuprimir1").mstpItemInsert.PerformClick()
            Dim fila As Integer = dg.Rows.Count - 1
            dg.CurrentCell = dg.Rows(fila).Cells("colBanco")
            Console.WriteLine("begin " & dg.BeginEdit(True) & " ctl " & If(dg.EditingControl Is Nothing, "nada", dg.EditingControl.GetType().Name))
            Dim cb = CType(dg.EditingControl, ComboBox)
            Console.WriteLine("items " & cb.Items.Count & " ds " & (cb.DataSource IsNot Nothing))
            cb.SelectedValue = banco.Id
            Console.WriteLine("sel " & cb.SelectedIndex & " text " & cb.Text)
            Console.WriteLine("end " & dg.EndEdit())
            Console.WriteLine("value " & CStr(dg.Rows(fila).Cells("colBanco").Value) & " obj " & CType(dg.Rows(fila).DataBoundItem, CuentaBanco).IdBanco)
        End Using
    End Sub
End Class
