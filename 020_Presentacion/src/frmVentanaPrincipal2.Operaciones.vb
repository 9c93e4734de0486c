' Wires the main window's toolbar buttons to the child windows they open, and gives each of four
' toolbars its own Sesion and Salir buttons. Every opening handler follows one pattern: pass a
' literal full type name to FormularioEstaCargado, and only when that returns False build the
' child, make this form its MdiParent and show it; otherwise show an "already loaded" error. Some
' children get controls of this form (StatusStrip1, tsplblPoolImpresion, tsplbTasa), a mode value
' or a letter through their constructors. Any exception while building or showing a child is
' caught and shown in a message box instead of leaving the click event. ObtenerParametros
' separately reloads the parameter list through _ctrlParametro and copies the RUTA_REPORTE value
' into _parametro.
Imports EntidadNegocio.General.EnumTipos
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.RALBETO
Partial Public Class frmVentanaPrincipal2
    Inherits System.Windows.Forms.Form

#Region "Atributos"
#End Region

    ''' <summary>
    ''' Opens frmPrincipioActivo as an MDI child unless FormularioEstaCargado reports that key as
    ''' loaded. Most handlers below copy this shape and change only the key string, the class and
    ''' any constructor arguments.
    ''' </summary>
    Private Sub tsbtnPrincipio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnPrincipio.Click
        ' The Try covers construction as well as Show, so an exception from the child's
        ' constructor or from its Load event (raised during Show) ends in the same error box as
        ' any other failure.
        Try
            ' The key is a literal string, not taken from the type, so renaming frmPrincipioActivo
            ' or moving it to another namespace leaves this text stale while the code below still
            ' compiles.
            If (Not FormularioEstaCargado("Presentacion.MMS.frmPrincipioActivo")) Then
                Dim frm As Presentacion.MMS.frmPrincipioActivo
                frm = New Presentacion.MMS.frmPrincipioActivo()
                ' MdiParent is set before Show so the child opens inside this window. Assigning it
                ' throws ArgumentException if this form is not an MDI container, and that
                ' exception reaches the Catch.
                frm.MdiParent = Me
                frm.Show()
            Else
                ' A repeat click does not bring the open instance to the front. It only reports
                ' the duplicate, so the user has to find the existing child window.
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            ' Only ex.Message is shown. The exception type and stack trace are not displayed, and
            ' the error is not rethrown.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub tsbtnFabricante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnFabricante.Click
        Try
            ' The key and the class constructed below must name the same form. If they drift
            ' apart, the guard checks one window while the handler opens another.
            If (Not FormularioEstaCargado("Presentacion.MMS.frmFabricante")) Then
                Dim frm As Presentacion.MMS.frmFabricante
                frm = New Presentacion.MMS.frmFabricante()
                frm.MdiParent = Me
                frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub tsbtnTipoProducto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnTipoProducto.Click
        Try
            ' Like every guarded handler here, this creates a new instance on each permitted
            ' click. It keeps no field that points to the child.
            If (Not FormularioEstaCargado("Presentacion.MMS.frmTipoProducto")) Then
                Dim frm As Presentacion.MMS.frmTipoProducto
                frm = New Presentacion.MMS.frmTipoProducto()
                frm.MdiParent = Me
                frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub tsbtnMotivoAjuste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnMotivoAjuste.Click
        Try
            ' The guard is the only thing that stops duplicates. Nothing here disables the button
            ' while frmMotivoAjuste is open.
            If (Not FormularioEstaCargado("Presentacion.MMS.frmMotivoAjuste")) Then
                Dim frm As Presentacion.MMS.frmMotivoAjuste
                frm = New Presentacion.MMS.frmMotivoAjuste()
                frm.MdiParent = Me
                frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub tsbtnAjuste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnAjuste.Click
        Try
            ' This key differs from the one used by tsbtnReporteAjusteInventario_Click, so the
            ' adjustment window and its report window can be open at the same time.
            If (Not FormularioEstaCargado("Presentacion.MMS.frmAjusteInventario")) Then
                Dim frm As Presentacion.MMS.frmAjusteInventario
                frm = New Presentacion.MMS.frmAjusteInventario()
                frm.MdiParent = Me
                frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub tsbtnCategoria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnCategoria.Click
        Try
            If (Not FormularioEstaCargado("Presentacion.MMS.frmCategoria")) Then
                Dim frm As Presentacion.MMS.frmCategoria
                frm = New Presentacion.MMS.frmCategoria()
                frm.MdiParent = Me
                frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub tsbtnActualizacionMasiva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnActualizacionMasiva.Click
        Try
            ' If frmActualizacionMasiva's constructor throws, the Catch shows the message and no
            ' child is attached.
            If (Not FormularioEstaCargado("Presentacion.MMS.frmActualizacionMasiva")) Then
                Dim frm As Presentacion.MMS.frmActualizacionMasiva
                frm = New Presentacion.MMS.frmActualizacionMasiva()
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
    ''' All four Sesion handlers call the same CerraSesion, so any change to what ending a session
    ''' does belongs there, not in these handlers.
    ''' </summary>
    Private Sub tsbtnSesion1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnSesion1.Click
        CerraSesion()
    End Sub

    ''' <summary>
    ''' Closing this MDI parent also closes its MDI children. Each child receives FormClosing first,
    ''' and a child that cancels it stops the whole close.
    ''' </summary>
    Private Sub tsbtnSalir1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnSalir1.Click
        Me.Close()
    End Sub

    Private Sub tsbtnCaja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnCaja.Click
        Try
            If (Not FormularioEstaCargado("Presentacion.SDS.frmConfigurarCaja2")) Then
                Dim frm As Presentacion.SDS.frmConfigurarCaja2
                ' The child is given tsplbTasa, a label on this form, as a reference. Renaming or
                ' removing that label breaks this call.
                frm = New Presentacion.SDS.frmConfigurarCaja2(Me.tsplbTasa)
                frm.MdiParent = Me
                frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub tsbtnApertura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnApertura.Click
        Try
            If (Not FormularioEstaCargado("Presentacion.SDS.frmAperturaCaja")) Then
                Dim frm As Presentacion.SDS.frmAperturaCaja
                ' frmAperturaCaja takes no arguments, unlike frmConfigurarCaja2 and
                ' frmCuadreCaja2. Adding a parameter to its constructor must be matched here.
                frm = New Presentacion.SDS.frmAperturaCaja()
                frm.MdiParent = Me
                frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub tsbtnCuadre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnCuadre.Click
        Try
            If (Not FormularioEstaCargado("Presentacion.FMS.frmCuadreCaja2")) Then
                Dim frm As Presentacion.FMS.frmCuadreCaja2
                ' StatusStrip1 and tsplblPoolImpresion are the same pair passed to
                ' frmPuntoVentaNew and frmDevolucionVenta2, so several open children can hold
                ' references to these controls of the main window at once.
                frm = New Presentacion.FMS.frmCuadreCaja2(Me.StatusStrip1, Me.tsplblPoolImpresion)
                frm.MdiParent = Me
                frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub tsbtnCierre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnCierre.Click
        Try
            ' This is the last guarded handler before the second toolbar's session buttons. It has
            ' the same shape but a different namespace in its key.
            If (Not FormularioEstaCargado("Presentacion.SDS.frmCierreCaja")) Then
                Dim frm As Presentacion.SDS.frmCierreCaja
                frm = New Presentacion.SDS.frmCierreCaja()
                frm.MdiParent = Me
                frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnFlujoCaja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnFlujoCaja.Click
        Try
            ' The key uses the SDS namespace. The string must repeat whatever namespace the class
            ' really lives in, exactly as written.
            If (Not FormularioEstaCargado("Presentacion.SDS.frmFlujoCaja")) Then
                Dim frm As Presentacion.SDS.frmFlujoCaja
                frm = New Presentacion.SDS.frmFlujoCaja()
                frm.MdiParent = Me
                frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


    Private Sub tsbtnSesion2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnSesion2.Click
        CerraSesion()
    End Sub
    Private Sub tsbtnSalir2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnSalir2.Click
        Me.Close()
    End Sub

    Private Sub tsbtnProveedor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnProveedor.Click
        Try
            ' The supplier window is guarded independently of the purchase-order windows below, so
            ' all of them can be open together.
            If (Not FormularioEstaCargado("Presentacion.MMS.frmProveedor")) Then
                Dim frm As Presentacion.MMS.frmProveedor
                frm = New Presentacion.MMS.frmProveedor()
                frm.MdiParent = Me
                frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnOrdenCompra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnOrdenCompra.Click
        Try
            ' The key includes the numeric suffix of frmOrdenCompra3. Pointing the handler at a
            ' differently numbered class means changing both the key and the two lines below.
            If (Not FormularioEstaCargado("Presentacion.MMS.frmOrdenCompra3")) Then
                Dim frm As Presentacion.MMS.frmOrdenCompra3
                frm = New Presentacion.MMS.frmOrdenCompra3()
                frm.MdiParent = Me
                frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnRecepcionMercancia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnRecepcionMercancia.Click
        Try
            ' As with frmOrdenCompra3, the suffix "2" is part of the guard key and must match the
            ' constructed class.
            If (Not FormularioEstaCargado("Presentacion.MMS.frmRecepcionMercancia2")) Then
                Dim frm As Presentacion.MMS.frmRecepcionMercancia2
                frm = New Presentacion.MMS.frmRecepcionMercancia2()
                frm.MdiParent = Me
                frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnListaPrecio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnListaPrecio.Click
        Try
            ' frmListaPrecio lives in the SDS namespace even though this handler sits among MMS
            ' purchase buttons. The key follows the class, not the toolbar.
            If (Not FormularioEstaCargado("Presentacion.SDS.frmListaPrecio")) Then
                Dim frm As Presentacion.SDS.frmListaPrecio
                frm = New Presentacion.SDS.frmListaPrecio()
                frm.MdiParent = Me
                frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnLibroCompra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub tsbtnSesion3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnSesion3.Click
        CerraSesion()
    End Sub
    Private Sub tsbtnSalir3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnSalir3.Click
        Me.Close()
    End Sub

    Private Sub tsbtnMonitorOrdenCompra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnMonitorOrdenCompra.Click
        Try
            ' The monitor has its own key, so it can be open at the same time as frmOrdenCompra3.
            If (Not FormularioEstaCargado("Presentacion.MMS.frmMonitorOrdenCompra")) Then
                Dim frm As Presentacion.MMS.frmMonitorOrdenCompra
                frm = New Presentacion.MMS.frmMonitorOrdenCompra()
                frm.MdiParent = Me
                frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnRetencionesIva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnRetencionesIva.Click
        Try
            ' The key names frmMonitorCompraRetencion, not the button's RetencionesIva wording.
            ' Searching by button name will not find the form.
            If (Not FormularioEstaCargado("Presentacion.MMS.frmMonitorCompraRetencion")) Then
                Dim frm As Presentacion.MMS.frmMonitorCompraRetencion
                frm = New Presentacion.MMS.frmMonitorCompraRetencion()
                frm.MdiParent = Me
                frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnProductoServicios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnProductoServicios.Click
        Try
            ' The handler name says ProductoServicios but the class and key are
            ' frmProductoServicio. The key must follow the class.
            If (Not FormularioEstaCargado("Presentacion.MMS.frmProductoServicio")) Then
                Dim frm As Presentacion.MMS.frmProductoServicio
                frm = New Presentacion.MMS.frmProductoServicio()
                frm.MdiParent = Me
                frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnCuentasPorPagar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnCuentasPorPagar.Click
        Try
            ' This handler and tsbtnCuentasPorCobrar_Click use the same key. While either window
            ' is open, the other button reports "already loaded" even though the letter passed
            ' differs.
            If (Not FormularioEstaCargado("Presentacion.FMS.frmCuentas")) Then
                Dim frm As Presentacion.FMS.frmCuentas
                Dim str As String = "C"
                frm = New Presentacion.FMS.frmCuentas(str)
                frm.MdiParent = Me
                frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnPuntoVenta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnPuntoVenta.Click
        Try
            ' frmPuntoVentaNew backs four buttons that differ only in the TipoModoPuntodeVenta
            ' value. Because all four share this key, opening any mode blocks the other three
            ' until that window closes.
            If (Not FormularioEstaCargado("Presentacion.SDS.frmPuntoVentaNew")) Then
                Dim frm As Presentacion.SDS.frmPuntoVentaNew
                frm = New Presentacion.SDS.frmPuntoVentaNew(Me.StatusStrip1, Me.tsplblPoolImpresion, TipoModoPuntodeVenta.ModoVenta)
                frm.MdiParent = Me
                frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub tsbtnCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnCliente.Click
        Try
            If (Not FormularioEstaCargado("Presentacion.FMS.frmCliente")) Then
                Dim frm As Presentacion.FMS.frmCliente
                ' frmCliente is built with no arguments, unlike the FMS windows that take the
                ' status controls.
                frm = New Presentacion.FMS.frmCliente()
                frm.MdiParent = Me
                frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnOrdenPuntoVenta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnOrdenPuntoVenta.Click
        Try
            If (Not FormularioEstaCargado("Presentacion.SDS.frmOrdenPuntoVenta")) Then
                Dim frm As Presentacion.SDS.frmOrdenPuntoVenta
                ' frmOrdenPuntoVenta has its own key, so it can stay open alongside a
                ' frmPuntoVentaNew window in any mode.
                frm = New Presentacion.SDS.frmOrdenPuntoVenta()
                frm.MdiParent = Me
                frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnPresupuesto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnPresupuesto.Click
        Try
            If (Not FormularioEstaCargado("Presentacion.SDS.frmPuntoVentaNew")) Then
                Dim frm As Presentacion.SDS.frmPuntoVentaNew
                ' In quote mode, a click while a sale, price-check or credit window is open is
                ' refused instead of opening a second frmPuntoVentaNew.
                frm = New Presentacion.SDS.frmPuntoVentaNew(Me.StatusStrip1, Me.tsplblPoolImpresion, TipoModoPuntodeVenta.ModoPresupuesto)
                frm.MdiParent = Me
                frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnConsultaPrecios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnConsultaPrecios.Click
        Try
            If (Not FormularioEstaCargado("Presentacion.SDS.frmPuntoVentaNew")) Then
                Dim frm As Presentacion.SDS.frmPuntoVentaNew
                frm = New Presentacion.SDS.frmPuntoVentaNew(Me.StatusStrip1, Me.tsplblPoolImpresion, TipoModoPuntodeVenta.ModoConsultaPrecio)
                frm.MdiParent = Me
                ' Text is assigned after the constructor runs, so it replaces any title the
                ' constructor set. The other three modes keep whatever title frmPuntoVentaNew
                ' gives itself.
                frm.Text = "Consulta de Precios"
                frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnVentaACredito_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnVentaACredito.Click
        Try
            ' Same shared guard as sale, quote and price-check.
            If (Not FormularioEstaCargado("Presentacion.SDS.frmPuntoVentaNew")) Then
                Dim frm As Presentacion.SDS.frmPuntoVentaNew
                ' This mode gets the same StatusStrip1 and tsplblPoolImpresion pair as the other
                ' three, so all four modes share those main-window controls.
                frm = New Presentacion.SDS.frmPuntoVentaNew(Me.StatusStrip1, Me.tsplblPoolImpresion, TipoModoPuntodeVenta.VentaACredito)
                frm.MdiParent = Me
                frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnCuentasPorCobrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnCuentasPorCobrar.Click
        Try
            ' "V" opens frmCuentas on the receivables (customers); payables take "C".
            If (Not FormularioEstaCargado("Presentacion.FMS.frmCuentas")) Then
                Dim frm As Presentacion.FMS.frmCuentas
                Dim str As String = "V"
                frm = New Presentacion.FMS.frmCuentas(str)
                frm.MdiParent = Me
                frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnDevolucionVenta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnDevolucionVenta.Click
        Try
            If (Not FormularioEstaCargado("Presentacion.SDS.frmDevolucionVenta2")) Then
                Dim frm As Presentacion.SDS.frmDevolucionVenta2
                ' This uses the same status-control pair as frmCuadreCaja2. A change to
                ' frmDevolucionVenta2's constructor signature must be matched here.
                frm = New Presentacion.SDS.frmDevolucionVenta2(Me.StatusStrip1, Me.tsplblPoolImpresion)
                frm.MdiParent = Me
                frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnMonitorPedidosWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnMonitorPedidosWeb.Click
        Try
            ' The web-order monitor uses the common shape with no constructor arguments and no
            ' shared controls.
            If (Not FormularioEstaCargado("Presentacion.SDS.frmMonitorPedidosWeb")) Then
                Dim frm As Presentacion.SDS.frmMonitorPedidosWeb
                frm = New Presentacion.SDS.frmMonitorPedidosWeb()
                frm.MdiParent = Me
                frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbtnSesion4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnSesion4.Click
        CerraSesion()
    End Sub
    Private Sub tsbtnSalir4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnSalir4.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reloads the full parameter list and copies the RUTA_REPORTE entry's Valor into _parametro.
    ''' That object must already exist, or the assignment throws and ends in the Catch.
    ''' </summary>
    Private Sub ObtenerParametros()
        Try
            ' The list field is replaced before the lookup, so the fresh list stays in
            ' _listaParametro even if the next line fails.
            Me._listaParametro = Me._ctrlParametro.ObtenerParametros("")
            ' When no element's Codigo equals RUTA_REPORTE, Find yields Nothing and reading Valor
            ' throws. _parametro.Valor then keeps the value it had before this call.
            Me._parametro.Valor = Me._listaParametro.Find(Function(x) x.Codigo = "RUTA_REPORTE").Valor
        Catch ex As Exception
            ' Failures are shown as a warning, not the Error boxes used by the click handlers, and
            ' are not rethrown. Code that runs afterwards sees whatever _parametro held before.
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub tsbtnReporteAjusteInventario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnReporteAjusteInventario.Click
        Try
            ' The report window has a key separate from frmAjusteInventario's, so opening one
            ' never blocks the other.
            If (Not FormularioEstaCargado("Presentacion.MMS.frmRptAjusteInventario")) Then
                Dim frm As Presentacion.MMS.frmRptAjusteInventario
                frm = New Presentacion.MMS.frmRptAjusteInventario()
                frm.MdiParent = Me
                frm.Show()
            Else
                MessageBox.Show("Opción ya está cargada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
