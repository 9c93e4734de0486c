''' <summary>
''' The suppliers' downloads window (frmAlert) the main window shows over its status bar: it opens
''' on every supplier's downloads, and the supplier picked lists the exchanges it has brought in,
''' with the date of the last one.
''' </summary>
Public Class AlertTests

    Public Sub New()
        IniciarSesion()
    End Sub

    <Fact>
    Public Sub frmAlert_ListaLaUltimaDescargaDelProveedorElegido()
        Dim proveedor As Proveedor = NuevoProveedor({"I.E Ftp"}), otro As Proveedor = NuevoProveedor({"I.E Ftp"})
        ' Loading the supplier's inventory list is its inventory download.
        ProductosImportados(proveedor.Id, Fila(Unico("RANITIDINA "), 3D, 12))
        ProductosImportados(otro.Id, Fila(Unico("RANITIDINA "), 3D, 12))
        ' The main windows ask with 0 for every supplier's downloads and open the window on them.
        Using principal As New Form, barra As New StatusStrip, etiqueta As New ToolStripLabel
            barra.Items.Add(etiqueta)
            principal.Controls.Add(barra)
            principal.Show()
            Using frm As frmAlert = Abrir(New frmAlert(barra, etiqueta, New LogicaNegocio.CMS.CtrlConfiguracion().ObtenerUltimaActualizacionInventarioForaneo(0)))
                Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgInventarioProveeAct")
                ' Both suppliers' inventory downloads of today are among them.
                Assert.True(dg.Rows.Cast(Of DataGridViewRow)().Count(Function(r) CStr(r.Cells("Column1").Value) = "Inventario" AndAlso
                                                                         CDate(r.Cells("Column3").Value).Date = Date.Today) >= 2)
                ' The combo's text cleared and the supplier picked from its list, as a user picks one.
                Dim combo As ComboBox = Control(Of ComboBox)(frm, "cmbProveedor")
                combo.Text = ""
                combo.SelectedValue = proveedor.Id
                Application.DoEvents()
                Dim fila As DataGridViewRow = Assert.Single(dg.Rows.Cast(Of DataGridViewRow)())
                Assert.Equal("Inventario", CStr(fila.Cells("Column1").Value))
                Assert.Equal(Date.Today, CDate(fila.Cells("Column3").Value).Date)
                frm.Close()
            End Using
        End Using
    End Sub

End Class
