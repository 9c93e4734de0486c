Imports EntidadNegocio.RALBETO
Imports Logica

Public Class frmReporteInventarioProveedor

    Private _listaProveedores As New List(Of EntidadNegocio.MMS.Proveedor)
    Private _listaParametro As New List(Of Parametro)
    Private _ctrlParametro As New LogicaNegocio.RALBETO.ctrlParametro
    ''' <summary>
    ''' Only its Valor is used, to hold the report folder read at load; it is never added to the
    ''' report's parameter list.
    ''' </summary>
    Private _parametro As New Plantilla.Reporte.Parametro

    Private Sub frmRptProducto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' inicializar runs before the folder lookup, so the filters are reset even if the
            ' lookup fails. If a box was unchecked, setting it to True raises its CheckedChanged
            ' handler, which disables the combo.
            inicializar()
            ObtenerParametros()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub inicializar()
        chkProveedor.Checked = True
        chkCosto.Checked = True

        cmbProveedor.Text = "Todos"
        cmbCosto.Text = "Todos"

    End Sub

    Sub ObtenerProveedor()
        Try
            Dim ctrlProveedor As New LogicaNegocio.MMS.CtrlProveedor
            _listaProveedores = ctrlProveedor.ObtenerProveedor()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    Sub MostrarProveedor()
        Try
            cmbProveedor.DataSource = _listaProveedores
            cmbProveedor.DisplayMember = "Descripcion"
            cmbProveedor.ValueMember = "Id"
        Catch ex As Exception

        End Try
    End Sub


    Private Sub ObtenerParametros()
        Try

            _listaParametro = _ctrlParametro.ObtenerParametros("")
            ' Find returns Nothing when no RUTA_REPORTE entry exists, so reading Valor throws, the
            ' message box appears, and the folder stays unset.
            _parametro.Valor = _listaParametro.Find(Function(x) x.Codigo = "RUTA_REPORTE").Valor
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


    Private Sub cmbProveedor_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbProveedor.KeyPress
        Try
            ' Discarding every typed character means the combo can only change by choosing an item
            ' from its list.
            e.Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkProveedor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProveedor.CheckedChanged
        Try
            If chkProveedor.Checked = True Then
                cmbProveedor.Enabled = False
                cmbProveedor.Text = "Todos"
            Else
                cmbProveedor.Enabled = True
                ' The list is fetched again on each uncheck and must be loaded before binding,
                ' since MostrarProveedor binds whatever _listaProveedores holds; a failed fetch
                ' leaves the previous list.
                ObtenerProveedor()
                MostrarProveedor()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkCosto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCosto.CheckedChanged
        Try
            If chkCosto.Checked = True Then
                cmbCosto.Enabled = False
                cmbCosto.Text = "Todos"
            Else
                cmbCosto.Enabled = True

            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub MenuAceptarCancelar1_MenuAceptar(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            With New frmReporte
                .PathSource = _parametro.Valor & "\RptInventarioProveedor.rpt"


                .DisplayGroupTree = False
                ' A checked box sends 0 for @IPROVEEDOR, otherwise the selected supplier's Id
                ' through ValueMember. IIf evaluates both branches, so SelectedValue is read even
                ' when it is unused.
                .Parametros.Add(New Plantilla.Reporte.Parametro With {.NomParametro = "@IPROVEEDOR", .Valor = IIf(chkProveedor.Checked = True, 0, cmbProveedor.SelectedValue)})
                If chkCosto.Checked = True Then
                    .Parametros.Add(New Plantilla.Reporte.Parametro With {.NomParametro = "@COSTO", .Valor = "Todos"})
                Else
                    .Parametros.Add(New Plantilla.Reporte.Parametro With {.NomParametro = "@COSTO", .Valor = cmbCosto.Text})
                End If

                .Show()
                ' The parameters were already built from the current choices, so this reset only
                ' affects the form.
                inicializar()
            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        Try
            ' Cancel only restores the default filters; the form stays open.
            inicializar()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmReporteInventarioProveedor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

    Private Sub cmbCosto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbCosto.KeyPress
        ' As with the supplier combo, typing is blocked so the cost text comes only from a list
        ' item.
        e.Handled = True
    End Sub
End Class
