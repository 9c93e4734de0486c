''' <summary>
''' The suppliers' downloads window (frmAlert) the main window shows over its status bar: the
''' supplier picked lists the exchanges it has brought in, with the date of the last one.
''' </summary>
Public Class AlertTests

    Public Sub New()
        IniciarSesion()
    End Sub

    <Fact>
    Public Sub frmAlert_ListaLaUltimaDescargaDelProveedorElegido()
        Dim proveedor As Proveedor = NuevoProveedor({"I.E Ftp"})
        ' Loading the supplier's inventory list is its inventory download.
        ProductosImportados(proveedor.Id, Fila(Unico("RANITIDINA "), 3D, 12))
        Using principal As New Form, barra As New StatusStrip, etiqueta As New ToolStripLabel
            barra.Items.Add(etiqueta)
            principal.Controls.Add(barra)
            principal.Show()
            Using frm As frmAlert = Abrir(New frmAlert(barra, etiqueta, New List(Of Proveedor)))
                ' The combo's text cleared and the supplier picked from its list, as a user picks one.
                Dim combo As ComboBox = Control(Of ComboBox)(frm, "cmbProveedor")
                combo.Text = ""
                combo.SelectedValue = proveedor.Id
                Application.DoEvents()
                Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgInventarioProveeAct")
                Dim fila As DataGridViewRow = Assert.Single(dg.Rows.Cast(Of DataGridViewRow)())
                Assert.Equal("Inventario", CStr(fila.Cells("Column1").Value))
                Assert.Equal(Date.Today, CDate(fila.Cells("Column3").Value).Date)
                frm.Close()
            End Using
        End Using
    End Sub

End Class
