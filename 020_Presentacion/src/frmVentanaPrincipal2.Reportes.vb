' Handlers for the report toolbar buttons of the main window, each opening one report screen. Most
' handlers first call FormularioEstaCargado with the report form's fully qualified type name. If
' that returns False, the handler creates the form, makes this window its MDI parent and shows it;
' otherwise it shows an "already loaded" error box and creates nothing. Two handlers instead open
' the generic FMS frmReporte, pointing it at a .rpt file under the folder held in
' _parametro.Valor, with no duplicate check. Exceptions are shown in a message box by most
' handlers and silently discarded by a few.
Imports Presentacion.Plantilla

Imports Presentacion.Plantilla.Mensaje
Imports Presentacion.Plantilla.Reporte

Imports Presentacion.SDS
Imports Presentacion.MMS
Imports Presentacion.FMS
Imports Presentacion.CMS
Imports Presentacion.RALBETO
Imports EntidadNegocio.General
Imports LogicaNegocio.General
Imports LogicaNegocio.CMS
Imports EntidadNegocio.SDS
Imports LogicaNegocio.SDS

Partial Public Class frmVentanaPrincipal2
    Inherits Form

#Region "Reporte"
    ''' <summary>
    ''' The string passed to FormularioEstaCargado is the report form's full type name, written by
    ''' hand. If the form class is renamed or moved to another namespace and this string is not
    ''' updated, the check looks for a name that no longer matches the class being created.
    ''' </summary>
    Private Sub tsbtnReporteInventario_Click(sender As Object, e As EventArgs) Handles tsbtnReporteInventario.Click
        Try
            If Not FormularioEstaCargado("Presentacion.MMS.frmRptInventario") Then
                Dim Frm As New Presentacion.MMS.frmRptInventario
                ' Setting MdiParent before Show makes the report open inside the main window as a
                ' child rather than as a separate top-level window.
                Frm.MdiParent = Me
                Frm.Show()
            Else
                ' A repeat click only shows this message. The already-open instance is not
                ' activated or brought to the front, so the user must find it among the MDI
                ' children.
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            ' Any exception thrown while constructing or showing the report form, including one
            ' raised in its Load event, ends up here. Only its Message is shown, and nothing is
            ' rethrown.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the MDI reports, this handler has no duplicate check and no MdiParent. Every click
    ''' opens a new top-level viewer window, so several copies of the same report can be open at
    ''' once.
    ''' </summary>
    Private Sub tsbtnFallas_Click(sender As Object, e As EventArgs) Handles tsbtnFallas.Click
        Try
            Dim frm As New Presentacion.FMS.frmReporte
            ' The path is plain string concatenation of the folder in _parametro.Valor and a
            ' backslash-prefixed file name. For example, a Valor of "D:\Rpt" gives
            ' "D:\Rpt\RptFalla.rpt". PathSource is assigned before Show because Show raises the
            ' form's Load event.
            frm.PathSource = _parametro.Valor & "\RptFalla.rpt"
            frm.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnReporteListaPrecio_Click(sender As Object, e As EventArgs) Handles tsbtnReporteListaPrecio.Click
        Try
            ' Inner and outer Try: the inner Catch reports errors from creating or showing the
            ' form. The outer empty Catch only sees exceptions raised inside that inner Catch,
            ' such as a failing MessageBox.Show, and discards them without any message.
            Try
                If Not FormularioEstaCargado("Presentacion.SDS.frmRptListadePrecio") Then
                    Dim Frm As New Presentacion.SDS.frmRptListadePrecio
                    Frm.MdiParent = Me
                    Frm.Show()
                Else
                    MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same single-instance pattern, for the MMS historical product-lot report form.
    ''' </summary>
    Private Sub tsbtnReporteProductoLote_Click(sender As Object, e As EventArgs) Handles tsbtnReporteProductoLote.Click
        Try
            If Not FormularioEstaCargado("Presentacion.MMS.frmRptProductoLoteHistorico") Then
                Dim Frm As New Presentacion.MMS.frmRptProductoLoteHistorico
                Frm.MdiParent = Me
                Frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnInventarioProveedor_Click(sender As Object, e As EventArgs) Handles tsbtnInventarioProveedor.Click
        Try
            ' The check string and the constructed type must stay in step. Here both name
            ' Presentacion.MMS.frmReporteInventarioProveedor.
            If Not FormularioEstaCargado("Presentacion.MMS.frmReporteInventarioProveedor") Then
                Dim Frm As New Presentacion.MMS.frmReporteInventarioProveedor
                Frm.MdiParent = Me
                Frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnHistoricoListaPrecio_Click(sender As Object, e As EventArgs) Handles tsbtnHistoricoListaPrecio.Click
        Try
            ' This handler lives in the MMS namespace even though the related price-list report in
            ' the handler above comes from SDS. The two forms are different types, so both can be
            ' open at the same time.
            If Not FormularioEstaCargado("Presentacion.MMS.frmReporteHistoricoListaPrecio") Then
                Dim Frm As New Presentacion.MMS.frmReporteHistoricoListaPrecio
                Frm.MdiParent = Me
                Frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnReporteResumenInventario_Click(sender As Object, e As EventArgs) Handles tsbtnReporteResumenInventario.Click
        Try
            If Not FormularioEstaCargado("Presentacion.MMS.frmRptResumenInventario") Then
                Dim Frm As New Presentacion.MMS.frmRptResumenInventario
                Frm.MdiParent = Me
                Frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the FMS profitability-analysis form. It is a different type from SDS
    ''' frmRptRentabilidaProductos, so the single-instance checks for the two do not block each
    ''' other.
    ''' </summary>
    Private Sub tsbtnReporteAnalisisRentabilidad_Click(sender As Object, e As EventArgs) Handles tsbtnReporteAnalisisRentabilidad.Click
        Try
            If Not FormularioEstaCargado("Presentacion.FMS.frmRptAnalisisRentabilidad") Then
                Dim Frm As New Presentacion.FMS.frmRptAnalisisRentabilidad
                Frm.MdiParent = Me
                Frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The handler's name contains accented characters while the form type name does not. The check
    ''' string follows the form type, not the handler name.
    ''' </summary>
    Private Sub tsbtnAnálisisDeRotación_Click(sender As Object, e As EventArgs) Handles tsbtnAnálisisDeRotación.Click
        Try
            If Not FormularioEstaCargado("Presentacion.FMS.frmRptAnalisisRotacion") Then
                Dim Frm As New Presentacion.FMS.frmRptAnalisisRotacion
                Frm.MdiParent = Me
                Frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The detailed and general note-collection reports (this handler and the next) are separate
    ''' form types, so each has its own single-instance check and both may be open together.
    ''' </summary>
    Private Sub tsbtnReporteCobroNotaDetallado_Click(sender As Object, e As EventArgs) Handles tsbtnReporteCobroNotaDetallado.Click
        Try
            If Not FormularioEstaCargado("Presentacion.SDS.frmRptCobroNotas") Then
                Dim Frm As New Presentacion.SDS.frmRptCobroNotas
                Frm.MdiParent = Me
                Frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnReporteCobroNotaGeneral_Click(sender As Object, e As EventArgs) Handles tsbtnReporteCobroNotaGeneral.Click
        Try
            If Not FormularioEstaCargado("Presentacion.SDS.frmRptNotasGeneral") Then
                Dim Frm As New Presentacion.SDS.frmRptNotasGeneral
                Frm.MdiParent = Me
                Frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The local variable is lower-case frm here. Visual Basic is case-insensitive, so this is the
    ''' same pattern as the Frm handlers.
    ''' </summary>
    Private Sub tsbtnReporteCobroVentaDetallado_Click(sender As Object, e As EventArgs) Handles tsbtnReporteCobroVentaDetallado.Click
        Try
            If Not FormularioEstaCargado("Presentacion.SDS.frmRptCobroVenta") Then
                Dim frm As New Presentacion.SDS.frmRptCobroVenta
                frm.MdiParent = Me
                frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' General sales-collection report. Its check and constructor both use frmRptVentasGeneral.
    ''' </summary>
    Private Sub tsbtnReporteCobroVentaGeneral_Click(sender As Object, e As EventArgs) Handles tsbtnReporteCobroVentaGeneral.Click
        Try
            If Not FormularioEstaCargado("Presentacion.SDS.frmRptVentasGeneral") Then
                Dim Frm As New Presentacion.SDS.frmRptVentasGeneral
                Frm.MdiParent = Me
                Frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnReporteDevolucionVenta_Click(sender As Object, e As EventArgs) Handles tsbtnReporteDevolucionVenta.Click
        ' Errors in this handler are caught and dropped. The Catch block is empty, so a failure
        ' while creating or showing frmRptDevolucionVenta leaves the user with no window and no
        ' message.
        Try
            If Not FormularioEstaCargado("Presentacion.SDS.frmRptDevolucionVenta") Then
                Dim Frm As New Presentacion.SDS.frmRptDevolucionVenta
                Frm.MdiParent = Me
                Frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tsbtnReporteIGTF_Click(sender As Object, e As EventArgs) Handles tsbtnReporteIGTF.Click
        Try
            ' Standard single-instance open for the SDS frmRptIgtf form, with errors shown in a
            ' message box.
            If Not FormularioEstaCargado("Presentacion.SDS.frmRptIgtf") Then
                Dim Frm As New Presentacion.SDS.frmRptIgtf
                Frm.MdiParent = Me
                Frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnReporteLibroVentasInterno_Click(sender As Object, e As EventArgs) Handles tsbtnReporteLibroVentasInterno.Click
        ' As in the return-report handler, the Catch here is empty, so an exception from
        ' frmRptLibroVentasInterno is discarded with no feedback.
        Try
            If Not FormularioEstaCargado("Presentacion.FMS.frmRptLibroVentasInterno") Then
                Dim Frm As New Presentacion.FMS.frmRptLibroVentasInterno
                Frm.MdiParent = Me
                Frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tsbtnReporteVentasMasVendido_Click(sender As Object, e As EventArgs) Handles tsbtnReporteVentasMasVendido.Click
        Try
            ' Same single-instance pattern for frmRptVentasMasVendido.
            If Not FormularioEstaCargado("Presentacion.SDS.frmRptVentasMasVendido") Then
                Dim Frm As New Presentacion.SDS.frmRptVentasMasVendido
                Frm.MdiParent = Me
                Frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnReporteNotaDeEntregaDetallado_Click(sender As Object, e As EventArgs) Handles tsbtnReporteNotaDeEntregaDetallado.Click
        Try
            ' This handler and the dispatch-orders handler below check the same type name,
            ' frmRptOrdenesDespacho. Only one of the two variants can be open at a time. If either
            ' one is open, clicking the other button shows the "already loaded" message instead of
            ' opening the other variant.
            If Not FormularioEstaCargado("Presentacion.SDS.frmRptOrdenesDespacho") Then
                ' The constructor flag selects the variant. This button passes True, while the
                ' dispatch-orders button passes False to the same form class.
                Dim estatus As Boolean = True
                Dim Frm As New Presentacion.SDS.frmRptOrdenesDespacho(estatus)
                Frm.MdiParent = Me
                Frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnReporteNotaDeEntregaGeneral_Click(sender As Object, e As EventArgs) Handles tsbtnReporteNotaDeEntregaGeneral.Click
        Try
            ' The general delivery-note report uses a separate form type,
            ' frmRptNotadeEntregaporVendedor. It is therefore not blocked by an open
            ' frmRptOrdenesDespacho.
            If Not FormularioEstaCargado("Presentacion.SDS.frmRptNotadeEntregaporVendedor") Then
                Dim Frm As New Presentacion.SDS.frmRptNotadeEntregaporVendedor
                Frm.MdiParent = Me
                Frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnReporteOrdenesDespacho_Click(sender As Object, e As EventArgs) Handles tsbtnReporteOrdenesDespacho.Click
        Try
            If Not FormularioEstaCargado("Presentacion.SDS.frmRptOrdenesDespacho") Then
                ' False is passed here, the opposite of the delivery-note detailed button. Both
                ' share the single-instance check keyed on frmRptOrdenesDespacho.
                Dim estatus As Boolean = False
                Dim Frm As New Presentacion.SDS.frmRptOrdenesDespacho(estatus)
                Frm.MdiParent = Me
                Frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnReporteRentabilidadProductos_Click(sender As Object, e As EventArgs) Handles tsbtnReporteRentabilidadProductos.Click
        Try
            ' The check string keeps the type's spelling, frmRptRentabilidaProductos. It must
            ' match the class name exactly as declared.
            If Not FormularioEstaCargado("Presentacion.SDS.frmRptRentabilidaProductos") Then
                Dim Frm As New Presentacion.SDS.frmRptRentabilidaProductos
                Frm.MdiParent = Me
                Frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The handler name's spelling Genetal comes from the toolbar button it is wired to through
    ''' Handles. It opens frmRptVentasporVendedor.
    ''' </summary>
    Private Sub tsbtnReporteVentasGenetal_Click(sender As Object, e As EventArgs) Handles tsbtnReporteVentasGenetal.Click
        Try
            If Not FormularioEstaCargado("Presentacion.SDS.frmRptVentasporVendedor") Then
                Dim Frm As New Presentacion.SDS.frmRptVentasporVendedor
                Frm.MdiParent = Me
                Frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnReporteVentasDetallado_Click(sender As Object, e As EventArgs) Handles tsbtnReporteVentasDetallado.Click
        Try
            ' Detailed sales report. It is a separate type from the general one, so both can be
            ' open together.
            If Not FormularioEstaCargado("Presentacion.SDS.frmRptVentasDetallado") Then
                Dim Frm As New Presentacion.SDS.frmRptVentasDetallado
                Frm.MdiParent = Me
                Frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnReporteVentasPausadas_Click(sender As Object, e As EventArgs) Handles tsbtnReporteVentasPausadas.Click
        Try
            ' Like the failure report, this opens a new generic viewer on every click, outside the
            ' MDI area. Only the file name appended to _parametro.Valor differs:
            ' "\RptVentasPausadas.rpt".
            Dim frm As New Presentacion.FMS.frmReporte
            frm.PathSource = _parametro.Valor & "\RptVentasPausadas.rpt"
            frm.Show()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnReporteOrdenCompra_Click(sender As Object, e As EventArgs) Handles tsbtnReporteOrdenCompra.Click
        Try
            ' The variable is spelled FRM here. Because names are case-insensitive, the behaviour
            ' is identical to the other single-instance handlers.
            If Not FormularioEstaCargado("Presentacion.MMS.frmRptOrdenesCompra") Then
                Dim FRM As New Presentacion.MMS.frmRptOrdenesCompra
                FRM.MdiParent = Me
                FRM.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnReporteRecepcionMercancia_Click(sender As Object, e As EventArgs) Handles tsbtnReporteRecepcionMercancia.Click
        Try
            ' The Catch for this handler is empty, so failures opening frmRptRecepcionMercancia
            ' are silently discarded.
            If Not FormularioEstaCargado("Presentacion.MMS.frmRptRecepcionMercancia") Then
                Dim Frm As New Presentacion.MMS.frmRptRecepcionMercancia
                Frm.MdiParent = Me
                Frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub tsbtnReporteLibroComprasInterno_Click(sender As Object, e As EventArgs) Handles tsbtnReporteLibroComprasInterno.Click
        Try
            ' Errors are discarded here as well. The internal purchase-book form gives no message
            ' if it fails to open.
            If Not FormularioEstaCargado("Presentacion.FMS.frmRptLibroComprasInterno") Then
                Dim Frm As New Presentacion.FMS.frmRptLibroComprasInterno
                Frm.MdiParent = Me
                Frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub tsbtnReporteComprasDetallado_Click(sender As Object, e As EventArgs) Handles tsbtnReporteComprasDetallado.Click
        Try
            ' Same silent-error handling as the two handlers above, for frmRptComprasDetallado.
            If Not FormularioEstaCargado("Presentacion.MMS.frmRptComprasDetallado") Then
                Dim Frm As New Presentacion.MMS.frmRptComprasDetallado
                Frm.MdiParent = Me
                Frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub tsbtnReporteCuadreCaja_Click(sender As Object, e As EventArgs) Handles tsbtnReporteCuadreCaja.Click
        Try
            ' The cash-reconciliation report also swallows exceptions, with an empty Catch.
            If Not FormularioEstaCargado("Presentacion.FMS.frmRptCuadreCaja") Then
                Dim Frm As New Presentacion.FMS.frmRptCuadreCaja
                Frm.MdiParent = Me
                Frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub tsbtnReporteLibroVenta_Click(sender As Object, e As EventArgs) Handles tsbtnReporteLibroVenta.Click
        Try
            ' Sales book and purchase book (the next handler) are distinct FMS form types, each
            ' with its own check. Unlike the internal book variants, both of these show errors in
            ' a message box.
            If Not FormularioEstaCargado("Presentacion.FMS.frmRptLibroVentas") Then
                Dim Frm As New Presentacion.FMS.frmRptLibroVentas
                Frm.MdiParent = Me
                Frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnReporteLibroCompra_Click(sender As Object, e As EventArgs) Handles tsbtnReporteLibroCompra.Click
        Try
            ' Single-instance open for frmRptLibroCompras, reporting any exception to the user.
            If Not FormularioEstaCargado("Presentacion.FMS.frmRptLibroCompras") Then
                Dim Frm As New Presentacion.FMS.frmRptLibroCompras
                Frm.MdiParent = Me
                Frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnRepoteResumenLibros_Click(sender As Object, e As EventArgs) Handles tsbtnRepoteResumenLibros.Click
        Try
            ' The handler name's spelling Repote comes from its toolbar button. This is the last
            ' report handler in the region and follows the standard check, open and report-error
            ' pattern for frmRptResumenLibros.
            If Not FormularioEstaCargado("Presentacion.FMS.frmRptResumenLibros") Then
                Dim Frm As New Presentacion.FMS.frmRptResumenLibros
                Frm.MdiParent = Me
                Frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

End Class
