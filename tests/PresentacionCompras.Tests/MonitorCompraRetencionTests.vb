Imports System.IO

''' <summary>
''' The withholding monitor (frmMonitorCompraRetencion): the VAT withholding of an entered invoice,
''' ticked and generated, is exported as its voucher, mailed to the supplier through the mail
''' server of the configuration with the mail settings of vouchers a new installation holds, and no
''' longer pending.
''' </summary>
Public Class MonitorCompraRetencionTests

    Public Sub New()
        IniciarSesion()
    End Sub

    <Fact>
    Public Sub frmMonitorCompraRetencion_ExportaYEnviaPorCorreoElComprobanteDeIVA()
        Dim correo As String = Unico("ventas").ToLower() & "@drogueria.test"
        Dim proveedor As Proveedor = NuevoProveedor({"I.E Orden Compra"}, correo:=correo, retencionIva:=75)
        Dim producto As InventarioProveedor2 = ProductosImportados(proveedor.Id, Fila(Unico("ENALAPRIL "), 10D, 40)).Single()
        Dim compra As Integer = RecepcionMercanciaTests.Recibir(proveedor, RecepcionMercanciaTests.OrdenEnviada(proveedor, producto, 5),
                                                               Unico("L"), 5, RecepcionMercanciaTests.UbicacionInicial, 16)
        Dim factura As String = New CtrlCompra().ObtenerCompra(compra).NumeroFactura
        Dim enviados As Integer = If(Directory.Exists(Path.Combine(CarpetaCorreo, "new")), Directory.GetFiles(Path.Combine(CarpetaCorreo, "new")).Length, 0)

        Dim comprobante As Integer
        Using frm As frmMonitorCompraRetencion = Abrir(New frmMonitorCompraRetencion)
            Dim dg As DataGridView = Control(Of DataGridView)(frm, "dgMonitorCompraRetencion")
            Dim fila As DataGridViewRow = dg.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("Column10").Value) = factura)
            Dim retencion As CompraCab = CType(fila.DataBoundItem, CompraCab)
            Assert.Equal("IVA", retencion.TipoRetencion)
            Assert.Equal(6D, retencion.MontoRetenido)
            comprobante = retencion.Retencion.NroComprobante
            Editar(dg, fila.Index, "Column1", True)
            Dim mensajes As List(Of String) = Confirmando(Sub() Control(Of Button)(frm, "btnGenerar").PerformClick())
            Assert.Contains(mensajes, Function(m) m.Contains("Archivos enviados con éxito"))
            Assert.DoesNotContain(dg.Rows.Cast(Of DataGridViewRow)(), Function(r) CStr(r.Cells("Column10").Value) = factura)
            frm.Close()
        End Using

        Dim mensaje As String = Assert.Single(Directory.GetFiles(Path.Combine(CarpetaCorreo, "new")).
            Select(Function(f) File.ReadAllText(f)).Where(Function(t) t.Contains(correo)))
        ' The attachment is the voucher the report exported, for this withholding's number.
        Dim adjunto As String = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(
            Text.RegularExpressions.Regex.Match(mensaje, "application/pdf[\s\S]*?\r?\n\r?\n([A-Za-z0-9+/=\r\n]+)").Groups(1).Value.Replace(vbCr, "").Replace(vbLf, "")))
        Assert.Contains("RptComprobanteRetencion.rpt", adjunto)
        Assert.Contains("@NRORETENCION = " & comprobante, adjunto)
        Assert.Equal(enviados + 1, Directory.GetFiles(Path.Combine(CarpetaCorreo, "new")).Length)
    End Sub

End Class
