' Builds the filters for the product report and opens it in a report viewer. Each of the four
' filters (supplier, manufacturer, product type, active ingredient) pairs a checkbox with a combo:
' a ticked box means no filter, and unticking it fetches that list from its controller and binds
' it to the combo. Loading the form resets the filters and reads the report folder into
' _parametro. Accepting reads that folder back to locate the template, passes one value per
' filter, and then resets the form. The load step must run first, or the template path has no
' folder.
Imports EntidadNegocio.MMS
Imports Presentacion.Plantilla.Reporte
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.RALBETO
Imports EntidadNegocio.General
Imports LogicaNegocio.MMS

Public Class frmRptProducto

    ''' <summary>
    ''' Each of these four lists holds the last fetch for its filter. The whole list is replaced on
    ''' every untick and becomes that combo's DataSource.
    ''' </summary>
    Private _listaProveedores As New List(Of Proveedor)
    Private _listaFabricante As New List(Of Fabricante)
    Private _listaTipo As New List(Of TipoProducto)
    Private _listaPrincipioActivo As New List(Of PrincipioActivo)

    ''' <summary>
    ''' Filled with every parameter returned by the controller for an empty argument. Only the
    ''' RUTA_REPORTE entry is read from it.
    ''' </summary>
    Private _listaParametro As New List(Of EntidadNegocio.RALBETO.Parametro)
    Private _ctrlParametro As New ctrlParametro
    ''' <summary>
    ''' Used only to carry the report folder from ObtenerParametros to the Accept handler. If the
    ''' lookup failed, its Valor stays unset and the template path is just "\RptProducto.rpt".
    ''' </summary>
    Private _parametro As New Plantilla.Reporte.Parametro

    ''' <summary>
    ''' If inicializar throws, the exception is ignored and ObtenerParametros is skipped, so the
    ''' report folder is never read.
    ''' </summary>
    Private Sub frmRptProducto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            inicializar()
            ObtenerParametros()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub inicializar()
        ' Checkboxes start unticked, so setting them True raises CheckedChanged, which disables
        ' each combo. On later calls, only boxes the user had unticked fire the handler again.
        chkProveedor.Checked = True
        chKFabricante.Checked = True
        chkTipo.Checked = True
        chkPrincipioActivo.Checked = True

        cmbProveedor.Text = "Todos"
        cmbFabricante.Text = "Todos"
        cmbTipo.Text = "Todos"
        cmbPrincipioActivo.Text = "Todos"
    End Sub


    ''' <summary>
    ''' Unlike the other three lists, suppliers are not filtered by status. If the controller
    ''' throws, the previous list is kept.
    ''' </summary>
    Public Sub ObtenerProveedor()
        Try
            Dim objCtrlProveedor = New CtrlProveedor

            _listaProveedores = objCtrlProveedor.ObtenerProveedor

        Catch ex As Exception

        End Try
    End Sub


    Public Sub MostrarProveedor()
        Try

            cmbProveedor.DataSource = _listaProveedores
            cmbProveedor.DisplayMember = "Descripcion"
            cmbProveedor.ValueMember = "Id"

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the supplier fetch, but only entries whose Estatus equals
    ''' EnumEstatus.Registro.Activo are kept.
    ''' </summary>
    Public Sub ObtenerFabricante()
        Try
            Dim objCtrlFabricante As New LogicaNegocio.MMS.CtrlFabricante

            ' Only manufacturers with status Registro are offered.
            _listaFabricante = objCtrlFabricante.ObtenerItems.Where(Function(u) u.Estatus = EnumEstatus.Registro.Activo).ToList
        Catch ex As Exception

        End Try
    End Sub
    Public Sub MostrarFabricante()
        Try
            cmbFabricante.DataSource = _listaFabricante
            cmbFabricante.DisplayMember = "Descripcion"
            cmbFabricante.ValueMember = "Id"
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Product types are filtered to the Activo status, like manufacturers.
    ''' </summary>
    Public Sub ObtenerTipo()
        Try
            Dim ctrlTipo = New CtrlTipoProducto

            _listaTipo = ctrlTipo.ObtenerItems.Where(Function(u) u.Estatus = EnumEstatus.Registro.Activo).ToList
        Catch ex As Exception

        End Try
    End Sub
    Public Sub MostrarTipo()
        Try
            cmbTipo.DataSource = _listaTipo
            cmbTipo.DisplayMember = "Descripcion"
            cmbTipo.ValueMember = "Id"
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Active ingredients are also filtered to the Activo status before binding.
    ''' </summary>
    Public Sub ObtenerPrincipioActivo()
        Try
            Dim objCtrlPrincipioActivo = New CtrlPrincipioActivo


            _listaPrincipioActivo = objCtrlPrincipioActivo.ObtenerItems.Where(Function(u) u.Estatus = EnumEstatus.Registro.Activo).ToList

        Catch ex As Exception

        End Try
    End Sub

    Public Sub MostrarPrincipioActivo()
        Try
            cmbPrincipioActivo.DataSource = _listaPrincipioActivo
            cmbPrincipioActivo.DisplayMember = "Descripcion"
            ' The value member here is IdPrincipio, not Id, so SelectedValue carries that
            ' property.
            cmbPrincipioActivo.ValueMember = "IdPrincipio"

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Called once, from the form load.
    ''' </summary>
    Private Sub ObtenerParametros()
        Try
            _listaParametro = _ctrlParametro.ObtenerParametros("")

            ' If no parameter has the code RUTA_REPORTE, Find returns Nothing, the .Valor read
            ' throws, and the message is shown below.
            _parametro.Valor = _listaParametro.Find(Function(x) x.Codigo = "RUTA_REPORTE").Valor
        Catch ex As Exception
            ' This message box is the form's only visible error report; every other handler
            ' ignores its exceptions.
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub chkProveedor_CheckedChanged(sender As Object, e As EventArgs) Handles chkProveedor.CheckedChanged
        Try

            ' The list is loaded only when the box is unticked. Each untick fetches it again from
            ' the controller.
            If chkProveedor.Checked = True Then
                cmbProveedor.Enabled = False
                cmbProveedor.Text = "Todos"
            Else
                cmbProveedor.Enabled = True
                ObtenerProveedor()
                MostrarProveedor()
            End If


        Catch ex As Exception

        End Try
    End Sub

    Private Sub chKFabricante_CheckedChanged(sender As Object, e As EventArgs) Handles chKFabricante.CheckedChanged
        Try
            ' Same as the supplier handler: a ticked box disables the combo, and an untick
            ' re-fetches the list and rebinds it.
            If chKFabricante.Checked = True Then
                cmbFabricante.Enabled = False
                cmbFabricante.Text = "Todos"
            Else
                cmbFabricante.Enabled = True
                ObtenerFabricante()
                MostrarFabricante()

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same enable-and-refetch pattern for product types.
    ''' </summary>
    Private Sub chkTipo_CheckedChanged(sender As Object, e As EventArgs) Handles chkTipo.CheckedChanged
        Try
            If chkTipo.Checked = True Then
                cmbTipo.Enabled = False
                cmbTipo.Text = "Todos"
            Else
                cmbTipo.Enabled = True

                ObtenerTipo()
                MostrarTipo()

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for active ingredients, whose bound value is IdPrincipio.
    ''' </summary>
    Private Sub chkPrincipioActivo_CheckedChanged(sender As Object, e As EventArgs) Handles chkPrincipioActivo.CheckedChanged
        Try
            If chkPrincipioActivo.Checked = True Then
                cmbPrincipioActivo.Enabled = False
                cmbPrincipioActivo.Text = "Todos"
            Else
                cmbPrincipioActivo.Enabled = True
                ObtenerPrincipioActivo()
                MostrarPrincipioActivo()
            End If


        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbProveedor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbProveedor.KeyPress


        ' Typed keys are discarded, so a value can only come from picking an item in the list.
        e.Handled = True

    End Sub

    ''' <summary>
    ''' Same as the supplier combo: all typed characters are dropped.
    ''' </summary>
    Private Sub cmbFabricante_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbFabricante.KeyPress
        e.Handled = True

    End Sub

    ''' <summary>
    ''' Typing is blocked, so only list picks set the value.
    ''' </summary>
    Private Sub cmbTipo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbTipo.KeyPress


        e.Handled = True
    End Sub

    ''' <summary>
    ''' Typing is blocked here as well.
    ''' </summary>
    Private Sub cmbPrincipioActivo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbPrincipioActivo.KeyPress


        e.Handled = True
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        ' Cancel re-ticks every box, which disables the combos. The fetched lists stay in the
        ' fields until the next untick replaces them.
        inicializar()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try

            ' The template path is the RUTA_REPORTE folder plus "\RptProducto.rpt". For example,
            ' C:\Rpt becomes C:\Rpt\RptProducto.rpt.
            Dim reporte = New frmReporte With {
               .PathSource = CStr(_parametro.Valor & "\RptProducto.rpt"),
                .DisplayGroupTree = False
            }

            With reporte

                ' Each parameter gets 0 when its box is ticked, otherwise the combo's
                ' SelectedValue. For example, supplier unticked with an item of Id 7 selected
                ' gives @IPROVEEDOR = 7; ticked gives 0. IIf evaluates both branches and returns
                ' Object, so the value keeps the type of the bound property.
                .Parametros.Add(New Plantilla.Reporte.Parametro With {
                   .NomParametro = "@IPROVEEDOR",
                    .Valor = IIf(chkProveedor.Checked = True, 0, cmbProveedor.SelectedValue)
               })

                .Parametros.Add(New Plantilla.Reporte.Parametro With {
                   .NomParametro = "@IFABRICANTE",
                    .Valor = IIf(chKFabricante.Checked = True, 0, cmbFabricante.SelectedValue)
               })

                .Parametros.Add(New Plantilla.Reporte.Parametro With {
                   .NomParametro = "@ITIPO",
                    .Valor = IIf(chkTipo.Checked = True, 0, cmbTipo.SelectedValue)
               })

                ' For this filter the passed value is IdPrincipio, because that is the combo's
                ' ValueMember.
                .Parametros.Add(New Plantilla.Reporte.Parametro With {
                   .NomParametro = "@IPRINCIPIOACTIVO",
                    .Valor = IIf(chkPrincipioActivo.Checked = True, 0, cmbPrincipioActivo.SelectedValue)
               })

                ' Show opens the viewer without waiting, so control returns here at once.
                reporte.Show()

            End With

            ' The reset runs right after the viewer opens, clearing the filters for the next
            ' report. If any earlier step throws, the reset is skipped and the choices stay.
            inicializar()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Every key pressed on the form is passed to the menu control as its key code.
    ''' </summary>
    Private Sub frmRptProducto_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Form KeyPreview is True, so keys reach the menu even while a combo has focus.
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub
End Class
