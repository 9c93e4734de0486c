' Part of the main MDI window that enables or disables toolbar buttons from the current user's
' read permissions, and handles logging out, locking the session, two single-instance popup
' windows and opening child forms. VerificarSeguridadBarratareas asks VerificarSeguridadNivel1
' about one permission key per button, and VerificarSeguridadNivel1 asks ObjetosControlados for
' read access on that key. The click handlers do not check permissions again, so which options a
' user can open depends on the enabled state set by that pass. The _frmlogin, _frmalert and
' _frmServicios fields hold the open login, alert and services windows. Each popup's Cerrar
' handler sets its field back to Nothing so the popup can be shown again.
Imports System.Data.SqlClient
Imports EntidadNegocio.CMS
Imports EntidadNegocio.General
Imports EntidadNegocio.RALBETO
Imports EntidadNegocio.MMS
Imports Presentacion.RALBETO
Imports Presentacion.MMS
Imports Presentacion.Correspondencia
Partial Public Class frmVentanaPrincipal2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each check sets Enabled to True or False, never only one of them, so this method can be
    ''' called again after the user or role changes and still leave every listed button right. Each
    ''' key is an assembly file name followed directly by a full type name. If the permission lookup
    ''' throws, each affected check shows its own error box and disables its button, so one failing
    ''' store can bring up many dialogs.
    ''' </summary>
    Private Sub VerificarSeguridadBarratareas()
        ' This key has a capital F in FrmFichaProducto, unlike most keys. VerificarSeguridadNivel1
        ' upper-cases the key first, so the casing here makes no difference to the lookup.
        If Not VerificarSeguridadNivel1("Presentacion.MMS.dllPresentacion.MMS.FrmFichaProducto") Then
            tsbtnProducto.Enabled = False
        Else
            tsbtnProducto.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.MMS.dllPresentacion.MMS.frmAlmacen") Then
            tsbtnAlmacen.Enabled = False
        Else
            tsbtnAlmacen.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.MMS.dllPresentacion.MMS.frmUbicacion") Then
            tsbtnUbicacion.Enabled = False
        Else
            tsbtnUbicacion.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.MMS.dllPresentacion.MMS.frmPresentacion") Then
            tsbtnPresentacion.Enabled = False
        Else
            tsbtnPresentacion.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.MMS.dllPresentacion.MMS.frmPrincipioActivo") Then
            tsbtnPrincipio.Enabled = False
        Else
            tsbtnPrincipio.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.MMS.dllPresentacion.MMS.frmFabricante") Then
            tsbtnFabricante.Enabled = False
        Else
            tsbtnFabricante.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.MMS.dllPresentacion.MMS.frmTipoProducto") Then
            tsbtnTipoProducto.Enabled = False
        Else
            tsbtnTipoProducto.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.MMS.dllPresentacion.MMS.frmMotivoAjuste") Then
            tsbtnMotivoAjuste.Enabled = False
        Else
            tsbtnMotivoAjuste.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.MMS.dllPresentacion.MMS.frmAjusteInventario") Then
            tsbtnAjuste.Enabled = False
        Else
            tsbtnAjuste.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.MMS.dllPresentacion.MMS.frmCategoria") Then
            tsbtnCategoria.Enabled = False
        Else
            tsbtnCategoria.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.MMS.dllPresentacion.MMS.frmActualizacionMasiva") Then
            tsbtnActualizacionMasiva.Enabled = False
        Else
            tsbtnActualizacionMasiva.Enabled = True
        End If
        ' From here on the keys refer to the SDS and FMS assemblies as well as MMS. The key format
        ' is the same, so only the assembly prefix changes.
        If Not VerificarSeguridadNivel1("Presentacion.SDS.dllPresentacion.SDS.frmAperturaCaja") Then
            tsbtnApertura.Enabled = False
        Else
            tsbtnApertura.Enabled = True
        End If
        ' The key names frmCuadreCaja2, not frmCuadreCaja, so permissions must be granted on that
        ' exact type name for the cuadre button to be enabled.
        If Not VerificarSeguridadNivel1("Presentacion.FMS.dllPresentacion.FMS.frmCuadreCaja2") Then
            tsbtnCuadre.Enabled = False
        Else
            tsbtnCuadre.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.SDS.dllPresentacion.SDS.frmCierreCaja") Then
            tsbtnCierre.Enabled = False
        Else
            tsbtnCierre.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.SDS.dllPresentacion.SDS.frmRptX") Then
            tsbtnReporteX.Enabled = False
        Else
            tsbtnReporteX.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.SDS.dllPresentacion.SDS.frmFlujoCaja") Then
            tsbtnFlujoCaja.Enabled = False
        Else
            tsbtnFlujoCaja.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.MMS.dllPresentacion.MMS.frmProveedor") Then
            tsbtnProveedor.Enabled = False
        Else
            tsbtnProveedor.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.MMS.dllPresentacion.MMS.frmOrdenCompra2") Then
            tsbtnOrdenCompra.Enabled = False
        Else
            tsbtnOrdenCompra.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.MMS.dllPresentacion.MMS.frmRecepcionMercancia2") Then
            tsbtnRecepcionMercancia.Enabled = False
        Else
            tsbtnRecepcionMercancia.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.MMS.dllPresentacion.MMS.frmMonitorOrdenCompra") Then
            tsbtnMonitorOrdenCompra.Enabled = False
        Else
            tsbtnMonitorOrdenCompra.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.MMS.dllPresentacion.MMS.frmMonitorCompraRetencion") Then
            tsbtnRetencionesIva.Enabled = False
        Else
            tsbtnRetencionesIva.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.MMS.dllPresentacion.MMS.frmProductoServicio") Then
            tsbtnProductoServicios.Enabled = False
        Else
            tsbtnProductoServicios.Enabled = True
        End If
        ' The cuentas por pagar button is gated by the frmCuentas key, so it shares its permission
        ' with anything else checked against that type.
        If Not VerificarSeguridadNivel1("Presentacion.FMS.dllPresentacion.FMS.frmCuentas") Then
            tsbtnCuentasPorPagar.Enabled = False
        Else
            tsbtnCuentasPorPagar.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.SDS.dllPresentacion.SDS.frmPuntoVentaNew") Then
            tsbtnPuntoVenta.Enabled = False
        Else
            tsbtnPuntoVenta.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.SDS.dllPresentacion.SDS.frmListaPrecio") Then
            tsbtnListaPrecio.Enabled = False
        Else
            tsbtnListaPrecio.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.FMS.dllPresentacion.FMS.frmCliente") Then
            tsbtnCliente.Enabled = False
        Else
            tsbtnCliente.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.SDS.dllPresentacion.SDS.frmOrdenPuntoVenta") Then
            tsbtnOrdenPuntoVenta.Enabled = False
        Else
            tsbtnOrdenPuntoVenta.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.SDS.dllPresentacion.SDS.frmDevolucionVenta") Then
            tsbtnDevolucionVenta.Enabled = False
        Else
            tsbtnDevolucionVenta.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.SDS.dllPresentacion.SDS.frmMonitorPedidosWeb") Then
            tsbtnMonitorPedidosWeb.Enabled = False
        Else
            tsbtnMonitorPedidosWeb.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.MMS.dllPresentacion.MMS.frmRptOrdenesCompra") Then
            tsbtnReporteOrdenCompra.Enabled = False
        Else
            tsbtnReporteOrdenCompra.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.MMS.dllPresentacion.MMS.frmRptAjusteInventario") Then
            tsbtnReporteAjusteInventario.Enabled = False
        Else
            tsbtnReporteAjusteInventario.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.MMS.dllPresentacion.MMS.frmRptInventario") Then
            tsbtnReporteInventario.Enabled = False
        Else
            tsbtnReporteInventario.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.FMS.dllPresentacion.FMS.frmRptLibroVentas") Then
            tsbtnReporteLibroVenta.Enabled = False
        Else
            tsbtnReporteLibroVenta.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.FMS.dllPresentacion.FMS.frmRptLibroCompras") Then
            tsbtnReporteLibroCompra.Enabled = False
        Else
            tsbtnReporteLibroCompra.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.MMS.dllPresentacion.MMS.frmRptProductoLoteHistorico") Then
            tsbtnReporteProductoLote.Enabled = False
        Else
            tsbtnReporteProductoLote.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.SDS.dllPresentacion.SDS.frmRptListadePrecio") Then
            tsbtnReporteListaPrecio.Enabled = False
        Else
            tsbtnReporteListaPrecio.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.SDS.dllPresentacion.SDS.frmRptVentasGeneral") Then
            tsbtnReporteCobroVentaGeneral.Enabled = False
        Else
            tsbtnReporteCobroVentaGeneral.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.SDS.dllPresentacion.SDS.frmRptVentasDetallado") Then
            tsbtnReporteVentasDetallado.Enabled = False
        Else
            tsbtnReporteVentasDetallado.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.SDS.dllPresentacion.SDS.frmRptVentasMasVendido") Then
            tsbtnReporteVentasMasVendido.Enabled = False
        Else
            tsbtnReporteVentasMasVendido.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.MMS.dllPresentacion.MMS.frmRptProducto") Then
            tsbtnFichaProducto.Enabled = False
        Else
            tsbtnFichaProducto.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.MMS.dllPresentacion.MMS.frmReporteInventarioProveedor") Then
            tsbtnInventarioProveedor.Enabled = False
        Else
            tsbtnInventarioProveedor.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.MMS.dllPresentacion.MMS.frmRptRecepcionMercancia") Then
            tsbtnReporteRecepcionMercancia.Enabled = False
        Else
            tsbtnReporteRecepcionMercancia.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.SDS.dllPresentacion.SDS.frmRptDevolucionVenta") Then
            tsbtnReporteDevolucionVenta.Enabled = False
        Else
            tsbtnReporteDevolucionVenta.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.MMS.dllPresentacion.MMS.frmReporteHistoricoListaPrecio") Then
            tsbtnHistoricoListaPrecio.Enabled = False
        Else
            tsbtnHistoricoListaPrecio.Enabled = True
        End If

        If Not VerificarSeguridadNivel1("Presentacion.FMS.dllPresentacion.FMS.frmRptCuadreCaja") Then
            tsbtnReporteCuadreCaja.Enabled = False
        Else
            tsbtnReporteCuadreCaja.Enabled = True
        End If

        If Not VerificarSeguridadNivel1("Presentacion.FMS.dllPresentacion.FMS.frmRptLibroVentasInterno") Then
            tsbtnReporteLibroVentasInterno.Enabled = False
        Else
            tsbtnReporteLibroVentasInterno.Enabled = True
        End If

        If Not VerificarSeguridadNivel1("Presentacion.FMS.dllPresentacion.FMS.frmRptLibroComprasInterno") Then
            tsbtnReporteLibroComprasInterno.Enabled = False
        Else
            tsbtnReporteLibroComprasInterno.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.FMS.dllPresentacion.FMS.frmRptResumenlibros") Then
            tsbtnRepoteResumenLibros.Enabled = False
        Else
            tsbtnRepoteResumenLibros.Enabled = True
        End If


        If Not VerificarSeguridadNivel1("Presentacion.MMS.dllPresentacion.MMS.frmRptInventarioFiscal") Then
            tsbtnReporteInventarioFiscal.Enabled = False
        Else
            tsbtnReporteInventarioFiscal.Enabled = True
        End If

        If Not VerificarSeguridadNivel1("Presentacion.MMS.dllPresentacion.MMS.frmRptComprasDetallado") Then
            tsbtnReporteComprasDetallado.Enabled = False
        Else
            tsbtnReporteComprasDetallado.Enabled = True
        End If

        If Not VerificarSeguridadNivel1("Presentacion.SDS.dllPresentacion.SDS.frmRptCobroVenta") Then
            tsbtnReporteCobroVentaDetallado.Enabled = False
        Else
            tsbtnReporteCobroVentaDetallado.Enabled = True
        End If

        If Not VerificarSeguridadNivel1("Presentacion.SDS.dllPresentacion.SDS.frmRptRentabilidaProductos") Then
            tsbtnReporteRentabilidadProductos.Enabled = False
        Else
            tsbtnReporteRentabilidadProductos.Enabled = True
        End If

        If Not VerificarSeguridadNivel1("Presentacion.SDS.dllPresentacion.SDS.frmRptVentasPausadas") Then
            tsbtnReporteVentasPausadas.Enabled = False
        Else
            tsbtnReporteVentasPausadas.Enabled = True
        End If

        ' One permission controls two buttons here. Granting read on frmRptOrdenesDespacho also
        ' enables the detailed nota de entrega report button, and revoking it disables both.
        If Not VerificarSeguridadNivel1("Presentacion.SDS.dllPresentacion.SDS.frmRptOrdenesDespacho") Then
            tsbtnReporteOrdenesDespacho.Enabled = False
            tsbtnReporteNotaDeEntregaDetallado.Enabled = False
        Else
            tsbtnReporteOrdenesDespacho.Enabled = True
            tsbtnReporteNotaDeEntregaDetallado.Enabled = True
        End If

        If Not VerificarSeguridadNivel1("Presentacion.SDS.dllPresentacion.SDS.frmRptCobroNotas") Then
            tsbtnReporteCobroNotaDetallado.Enabled = False
        Else
            tsbtnReporteCobroNotaDetallado.Enabled = True
        End If

        If Not VerificarSeguridadNivel1("Presentacion.SDS.dllPresentacion.SDS.frmRptNotasGeneral") Then
            tsbtnReporteCobroNotaGeneral.Enabled = False
        Else
            tsbtnReporteCobroNotaGeneral.Enabled = True
        End If

        If Not VerificarSeguridadNivel1("Presentacion.FMS.dllPresentacion.FMS.frmRptAnalisisRentabilidad") Then
            tsbtnReporteAnalisisRentabilidad.Enabled = False
        Else
            tsbtnReporteAnalisisRentabilidad.Enabled = True
        End If

        ' The button name differs from the key, which refers to the sales-by-vendor report. Keep
        ' the pairing as it is when renaming either side.
        If Not VerificarSeguridadNivel1("Presentacion.SDS.dllPresentacion.SDS.frmRptVentasporVendedor") Then
            tsbtnReporteVentasGenetal.Enabled = False
        Else
            tsbtnReporteVentasGenetal.Enabled = True
        End If

        If Not VerificarSeguridadNivel1("Presentacion.SDS.dllPresentacion.SDS.frmRptNotadeEntregaporVendedor") Then
            tsbtnReporteNotaDeEntregaGeneral.Enabled = False
        Else
            tsbtnReporteNotaDeEntregaGeneral.Enabled = True
        End If

        If Not VerificarSeguridadNivel1("Presentacion.SDS.dllPresentacion.SDS.frmRptFallas") Then
            tsbtnFallas.Enabled = False
        Else
            tsbtnFallas.Enabled = True
        End If

        If Not VerificarSeguridadNivel1("Presentacion.FMS.dllPresentacion.FMS.frmRptAnalisisRotacion") Then
            tsbtnAnálisisDeRotación.Enabled = False
        Else
            tsbtnAnálisisDeRotación.Enabled = True
        End If

        If Not VerificarSeguridadNivel1("Presentacion.SDS.dllPresentacion.SDS.frmRptIgtf") Then
            tsbtnReporteIGTF.Enabled = False
        Else
            tsbtnReporteIGTF.Enabled = True
        End If

        ' The RALBETO keys gate configuration and administration options such as parameters, bulk
        ' loads, printers, users, roles, access, backup and correlatives.
        If Not VerificarSeguridadNivel1("Presentacion.RALBETO.dllPresentacion.RALBETO.frmParametro") Then
            tsbtnParametro.Enabled = False
        Else
            tsbtnParametro.Enabled = True
        End If
        ' One permission controls both the toolbar button and the CargaMasiva menu item, so the
        ' two always end up in the same state.
        If Not VerificarSeguridadNivel1("Presentacion.RALBETO.dllPresentacion.RALBETO.frmCargaMasiva") Then
            tsbtnCargaMasivaProductos.Enabled = False
            CargaMasivaToolStripMenuItem.Enabled = False
        Else
            tsbtnCargaMasivaProductos.Enabled = True
            CargaMasivaToolStripMenuItem.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.RALBETO.dllPresentacion.RALBETO.frmCargaMasivaProveedor") Then
            tsbtnCargaMasivaProveedor.Enabled = False
        Else
            tsbtnCargaMasivaProveedor.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.RALBETO.dllPresentacion.RALBETO.frmCargaMasivaCliente") Then
            tsbtnCargaMasivaClientes.Enabled = False
        Else
            tsbtnCargaMasivaClientes.Enabled = True
        End If

        ' tsbtnAsociarCajas is set here and set again by the frmAsociarCajas check further down.
        ' The later assignment wins, so that button finally follows the frmAsociarCajas
        ' permission, while tsbtnFormaPagos follows only this one.
        If Not VerificarSeguridadNivel1("Presentacion.SDS.dllPresentacion.SDS.frmFormaTipoPago") Then
            tsbtnAsociarCajas.Enabled = False
            tsbtnFormaPagos.Enabled = False
        Else
            tsbtnAsociarCajas.Enabled = True
            tsbtnFormaPagos.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.SDS.dllPresentacion.SDS.frmConfigurarTipoPagoImpresora") Then
            tsbtnConfigurarFormaPago.Enabled = False
        Else
            tsbtnConfigurarFormaPago.Enabled = True
        End If

        If Not VerificarSeguridadNivel1("Presentacion.RALBETO.dllPresentacion.RALBETO.frmImpresoraFiscal") Then
            tsbtnImpresoraFiscal.Enabled = False
        Else
            tsbtnImpresoraFiscal.Enabled = True
        End If
        ' Because this check runs after the frmFormaTipoPago block, moving it above that block
        ' would change which permission decides tsbtnAsociarCajas.
        If Not VerificarSeguridadNivel1("Presentacion.RALBETO.dllPresentacion.RALBETO.frmAsociarCajas") Then
            tsbtnAsociarCajas.Enabled = False
        Else
            tsbtnAsociarCajas.Enabled = True
        End If
        ' As with frmCuadreCaja2, the key names the numbered type frmConfigurarCaja2.
        If Not VerificarSeguridadNivel1("Presentacion.SDS.dllPresentacion.SDS.frmConfigurarCaja2") Then
            tsbtnCaja.Enabled = False
        Else
            tsbtnCaja.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.RALBETO.dllPresentacion.RALBETO.frmImpresoraTiquera") Then
            tsbtnImpresoraTikera.Enabled = False
        Else
            tsbtnImpresoraTikera.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.MMS.dllPresentacion.MMS.frmRptResumenInventario") Then
            tsbtnReporteResumenInventario.Enabled = False
        Else
            tsbtnReporteResumenInventario.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.RALBETO.dllPresentacion.RALBETO.frmUsuario") Then
            tsbtnUsuario.Enabled = False
        Else
            tsbtnUsuario.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.RALBETO.dllPresentacion.RALBETO.frmRol") Then
            tsbtnRol.Enabled = False
        Else
            tsbtnRol.Enabled = True
        End If
        If Not VerificarSeguridadNivel1("Presentacion.RALBETO.dllPresentacion.RALBETO.frmAccesos") Then
            tsbtnAcceso.Enabled = False
        Else
            tsbtnAcceso.Enabled = True
        End If

        If Not VerificarSeguridadNivel1("Presentacion.RALBETO.dllPresentacion.RALBETO.frmBackUp") Then
            tsbtnBackUp.Enabled = False
        Else
            tsbtnBackUp.Enabled = True
        End If

        If Not VerificarSeguridadNivel1("Presentacion.RALBETO.dllPresentacion.RALBETO.frmCorrelativo") Then
            tsbtnCorrelativo.Enabled = False
        Else
            tsbtnCorrelativo.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Logging out is allowed only when no MDI child window is open. Reading the first child throws
    ''' when the MdiChildren array is empty, so the Catch branch is the path taken when every child
    ''' is closed. If any child is open, the user just gets the warning.
    ''' </summary>
    Private Sub CerraSesion()
        Try
            ' Only the exception matters. If a child exists this line succeeds and the warning
            ' follows. If none exists the line throws and control moves straight to the logout
            ' prompt.
            Dim nombre = Me.MdiChildren(0).Name
            MessageBox.Show("Debe Cerrar Todas las Ventanas.!", "Salir", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Catch ex As Exception
            If MessageBox.Show("¿Desea Cerrar la Sesión?", "Sesión de Usuario", MessageBoxButtons.YesNo, _
                   MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' The shared current-user entry is cleared to code 0 and an empty name before the
                ' login dialog opens, so nothing that reads Configuracion.Usuario during the
                ' dialog sees the previous user.
                EntidadNegocio.CMS.Configuracion.Usuario.Codigo = 0
                EntidadNegocio.CMS.Configuracion.Usuario.Nombre = ""
                ' The main window is hidden and controlled objects are cleared before the login
                ' dialog is shown modally. The dialog is disposed and the field released once it
                ' returns.
                Me.Visible = False
                ObjetosControlados.BorrarObjetoControlado()
                _frmlogin = New RALBETO.frmLogin
                _frmlogin.ShowDialog()
                _frmlogin.Dispose()
                _frmlogin = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Locking keeps the current user in Configuracion.Usuario and any open child windows. It only
    ''' shows a modal login dialog built with the current user's login, which blocks this window
    ''' until that dialog closes.
    ''' </summary>
    Private Sub BloquearSesion()
        If MessageBox.Show("¿Desea Bloquear la Sesión.?", "Sesión de Usuario", MessageBoxButtons.YesNo, _
                   MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            _frmlogin = New RALBETO.frmLogin(EntidadNegocio.CMS.Configuracion.Usuario.Login)
            _frmlogin.ShowDialog()
            _frmlogin.Dispose()
            _frmlogin = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Shows the supplier inventory alert only when none is open. _frmalert stays set until the
    ''' alert's Cerrar event clears it, so repeated calls do nothing in the meantime.
    ''' </summary>
    Private Sub MostrarProveedoresInventario()

        If IsNothing(_frmalert) Then
            Dim servicio As New LogicaNegocio.MMS.CtrlProveedor
            Dim ctrlConfiguracion As New LogicaNegocio.CMS.CtrlConfiguracion
            Dim listaProveedores As List(Of EntidadNegocio.MMS.Proveedor) = Nothing
            Dim codigo As Integer
            ' codigo is never assigned before this call, so it goes in with the Integer default of
            ' 0, which asks for every supplier.
            listaProveedores = ctrlConfiguracion.ObtenerUltimaActualizacionInventarioForaneo(codigo)

            Dim fechaMin As DateTime = Nothing
            ' Now.Date is midnight at the start of today in local time, which sets the cutoff used
            ' in the loop below.
            fechaMin = Now.Date

            Dim nuevaListaProveedores As New List(Of EntidadNegocio.MMS.Proveedor)

            For Each item As EntidadNegocio.MMS.Proveedor In listaProveedores
                ' A supplier is marked only if its last inventory update is at or after the
                ' start of the current day on this machine. For example, an update stamped
                ' earlier today is marked and one stamped yesterday is left unmarked.
                If (item.UltimaActualizacionInventario >= fechaMin) Then
                    item.Seleccionado = True
                Else
                    item.Seleccionado = False
                End If
                ' Every supplier returned is passed on, marked or not, so the alert gets the full
                ' list with Seleccionado flags rather than a filtered one.
                nuevaListaProveedores.Add(item)
            Next

            ' The alert gets the status strip and the inventory label so it can update them
            ' itself. It is shown as owned by this window rather than as an MDI child, so
            ' CerraSesion does not count it.
            _frmalert = New MMS.frmAlert(Me.StatusStrip1, Me.tsplblInventario, nuevaListaProveedores)
            _frmalert.Show(Me)
        End If
    End Sub
    ''' <summary>
    ''' This handler runs through the WithEvents field. Setting the field to Nothing after Close
    ''' both drops the event hookup and lets MostrarProveedoresInventario create a new alert next
    ''' time.
    ''' </summary>
    Private Sub _frmalert_Cerrar() Handles _frmalert.Cerrar
        If Not IsNothing(_frmalert) Then
            _frmalert.Close()
            _frmalert = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Shows the services window once, with a fixed list of five entries that have only their
    ''' Descripcion set. It follows the same single-instance pattern as the alert, using
    ''' _frmServicios and its Cerrar handler.
    ''' </summary>
    Private Sub MostrarServicios()
        If IsNothing(_frmServicios) Then
            Dim listaServicios As New List(Of EntidadNegocio.RALBETO.Servicio)
            Dim item As New EntidadNegocio.RALBETO.Servicio
            item.Descripcion = "SOINFARMA - Impresion"
            listaServicios.Add(item)
            item = New EntidadNegocio.RALBETO.Servicio
            item.Descripcion = "SOINFARMA - Descargas"
            listaServicios.Add(item)
            item = New EntidadNegocio.RALBETO.Servicio
            item.Descripcion = "SOINFARMA - Cloud"
            listaServicios.Add(item)
            item = New EntidadNegocio.RALBETO.Servicio
            item.Descripcion = "SOINFARMA - Web"
            listaServicios.Add(item)
            item = New EntidadNegocio.RALBETO.Servicio
            item.Descripcion = "SOINFARMA - Updater"
            listaServicios.Add(item)
            ' This uses the same status strip and inventory label as the supplier alert, so both
            ' popups can write to the same status area.
            _frmServicios = New RALBETO.frmServicios(Me.StatusStrip1, Me.tsplblInventario, listaServicios)
            _frmServicios.Show(Me)
        End If
    End Sub
    Private Sub _frmServicios_Cerrar() Handles _frmServicios.Cerrar
        If Not IsNothing(_frmServicios) Then
            _frmServicios.Close()
            _frmServicios = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Repaints the whole main window each time an MDI child becomes active.
    ''' </summary>
    Private Sub frmVentanaPrincipal2_MdiChildActivate(sender As Object, e As EventArgs) Handles Me.MdiChildActivate
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Asks only for read access (Lectura). A result of exactly 1 allows the option, and any other
    ''' value denies it. Upper-casing means the lookup ignores the casing of the key literals. On
    ''' any exception it shows a generic error and returns False, so a failed lookup leaves the
    ''' option disabled.
    ''' </summary>
    Public Function VerificarSeguridadNivel1(ByVal claveobjeto As String) As Boolean
        Try

            Dim tipoacceso As TipoAcceso
            tipoacceso = TipoAcceso.Lectura
            Dim result As Integer = ObjetosControlados.VerificarPermiso(claveobjeto.ToUpper, tipoacceso)
            If result = 1 Then
                Return True ' Acepto Seguridad Nivel 1
            Else
                Return False 'DENEGAR no tiene permisos
            End If

        Catch ex As Exception
            MessageBox.Show("Error: Seguridad Nivel 1. Consulte a Sistemas", "Error", MessageBoxButtons.OK, _
                              MessageBoxIcon.Error)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Opens the product form as an MDI child of this window unless one is already loaded. The name
    ''' checked is the full type name without the assembly prefix used in the permission key. Any
    ''' error while building or showing the form is reported and leaves no new window open.
    ''' </summary>
    Private Sub tsbtnProducto_Click(sender As Object, e As EventArgs) Handles tsbtnProducto.Click
        Try

            If Not Me.FormularioEstaCargado("Presentacion.MMS.FrmFichaProducto") Then
                Dim f As New MMS.FrmFichaProducto()
                ' Setting MdiParent makes the form a child that CerraSesion counts through
                ' MdiChildren, so logging out stays blocked while it is open.
                f.MdiParent = Me
                f.Show()
            Else
            MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' The same single-instance pattern is used for the warehouse form. The string passed to
    ''' FormularioEstaCargado has to match the form's type name, or a second copy could open.
    ''' </summary>
    Private Sub tsbtnAlmacen_Click(sender As Object, e As EventArgs) Handles tsbtnAlmacen.Click
        Try
            If Not Me.FormularioEstaCargado("Presentacion.MMS.frmAlmacen") Then
                Dim f As New MMS.frmAlmacen
                f.MdiParent = Me
                f.Show()
            Else
            MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, _
                                        MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the location form once, as an MDI child, and reports any error in a message box.
    ''' </summary>
    Private Sub tsbtnUbicacion_Click(sender As Object, e As EventArgs) Handles tsbtnUbicacion.Click
        Try
            If Not Me.FormularioEstaCargado("Presentacion.MMS.frmUbicacion") Then
                Dim f As New MMS.frmUbicacion
                f.MdiParent = Me
                f.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, _
                                            MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the presentation form once, as an MDI child. Its toolbar button is enabled only when
    ''' the frmPresentacion read permission was granted.
    ''' </summary>
    Private Sub tsbtnPresentacion_Click(sender As Object, e As EventArgs) Handles tsbtnPresentacion.Click
        Try
            If Not Me.FormularioEstaCargado("Presentacion.MMS.frmPresentacion") Then
                Dim f As New MMS.frmPresentacion
                f.MdiParent = Me
                f.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, _
                                            MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
