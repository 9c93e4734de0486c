' Shows a small popup window just above a label in a status strip, with a provider combo box and a
' grid of update entries. On load it places itself, fills the combo from CtrlProveedor and binds
' the grid to the list passed in by the caller. Changing the combo text reloads the grid with the
' last foreign-inventory update dates for the chosen provider. Clicking an update cell runs the
' inventory, catalog or invoice update for that provider, raises Cerrar and closes the form.
' Clicking the Excel cell on the inventory row opens an import dialog instead.
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS
Imports LogicaNegocio.CMS

Public Class frmAlert
    ''' <summary>
    ''' Raised just before each Close call made in this class, from the picture click or a finished
    ''' update. Closing the window any other way does not raise it.
    ''' </summary>
    Public Event Cerrar()


    Private _status As StatusStrip
    Private _label As ToolStripLabel
    Private _lstproveedores As List(Of Proveedor)

    Private _listproveedor As List(Of Proveedor)
    ''' <summary>
    ''' Id of the provider last read from the combo. While it is 0, no update or import is run.
    ''' </summary>
    Private _iProveedor As Integer = 0

    Sub New(ByVal _control As StatusStrip, ByVal _contrllbl As ToolStripLabel, ByVal _proveedores As List(Of Proveedor))

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

        _status = _control
        _label = _contrllbl
        _lstproveedores = _proveedores
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub frmAlert_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim point As New Point
        Dim formPosition As Point = _status.PointToScreen(point)

        ' Centers the form over the label. For example, with the strip at screen X 100, the label
        ' at X 40 and 80 wide, and the form 200 wide, this gives 100 + 40 - 60 = 80.
        Dim xpos As Integer = formPosition.X + _label.Bounds.X - (Me.Width - _label.Width) / 2
        ' Puts the form's bottom edge on the strip's top edge.
        Dim ypos As Integer = formPosition.Y - Me.Height

        ' Keeps the form within 0 and the working-area width horizontally.
        If xpos < 0 Then
            xpos = 0
        End If

        Dim screenRight As Integer = My.Computer.Screen.WorkingArea.Width

        If (xpos + Me.Width) > screenRight Then
            xpos = screenRight - Me.Width
        End If


        Dim position As New Point(xpos, ypos)
        Me.Location = position
        Me.BringToFront()

        ' The grid is bound after the combo. So the caller's list is what shows on load, even if
        ' filling the combo already reloaded the grid through TextChanged.
        ObtenerProveedor()
        MostrarProveedores()
        dgInventarioProveeAct.AutoGenerateColumns = False
        dgInventarioProveeAct.DataSource = _lstproveedores

    End Sub


    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        RaiseEvent Cerrar()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Errors are swallowed. _listproveedor then stays Nothing and the combo is left empty.
    ''' </summary>
    Sub ObtenerProveedor()
        Try
            Dim obj As New CtrlProveedor
            _listproveedor = obj.ObtenerProveedor()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub MostrarProveedores()
        Try
            Me.cmbProveedor.ValueMember = "Id"
            Me.cmbProveedor.DisplayMember = "Descripcion"
            Me.cmbProveedor.DataSource = _listproveedor
        Catch ex As Exception
        End Try

    End Sub

    Private Sub dgInventarioProveeAct_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgInventarioProveeAct.CellContentClick
        Try
            Dim obj As New CtrlProveedor
            ' Commits any pending cell edit before the row is read.
            dgInventarioProveeAct.EndEdit()
            If Not IsNothing(cmbProveedor.SelectedItem) Then
                _iProveedor = CType(cmbProveedor.SelectedItem, Proveedor).Id

                If _iProveedor <> 0 Then

                    ' The action is chosen by the bound row's Descripcion text and the clicked
                    ' column's name. Exit Sub makes sure a click runs at most one update.
                    If CType(dgInventarioProveeAct.CurrentRow.DataBoundItem, Proveedor).Descripcion = "Inventario" And dgInventarioProveeAct.Columns(dgInventarioProveeAct.CurrentCell.ColumnIndex).Name = "ColActualizar" Then
                        obj.ActualizarInventarioProveedor(_iProveedor)
                        dgInventarioProveeAct.Refresh()
                        RaiseEvent Cerrar()
                        Me.Close()
                        Exit Sub
                    End If
                    If CType(dgInventarioProveeAct.CurrentRow.DataBoundItem, Proveedor).Descripcion = "Catalogo" And dgInventarioProveeAct.Columns(dgInventarioProveeAct.CurrentCell.ColumnIndex).Name = "ColActualizar" Then
                        obj.ActualizarCatalogoProveedor(_iProveedor)
                        dgInventarioProveeAct.Refresh()
                        RaiseEvent Cerrar()
                        Me.Close()
                        Exit Sub

                    End If
                    If CType(dgInventarioProveeAct.CurrentRow.DataBoundItem, Proveedor).Descripcion = "Factura" And dgInventarioProveeAct.Columns(dgInventarioProveeAct.CurrentCell.ColumnIndex).Name = "ColActualizar" Then
                        obj.ActualizarFacturaProveedor(_iProveedor)
                        dgInventarioProveeAct.Refresh()
                        RaiseEvent Cerrar()
                        Me.Close()
                        Exit Sub
                    End If

                    ' Abrir ventana para cargar Inventario del Proveedor en el Sistema desde un archivo Excel
                    If CType(dgInventarioProveeAct.CurrentRow.DataBoundItem, Proveedor).Descripcion = "Inventario" And dgInventarioProveeAct.Columns(dgInventarioProveeAct.CurrentCell.ColumnIndex).Name = "ColExcel" Then
                        Try
                            With New frmImportarInventario(_iProveedor)
                                .ShowDialog()
                                .Dispose()
                            End With
                        Catch ex As Exception
                        End Try
                    End If

                End If
            End If
        Catch ex As Exception
            ' Only errors outside the import block reach the user. Import errors are caught
            ' silently by the inner Try.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Sub cargarfechaactualizacion()

        Try
            Dim objConfi As New CtrlConfiguracion
            Dim lstproveedor As New List(Of Proveedor)
            ' With no item selected, reading Id throws. The catch below then leaves the grid
            ' unchanged.
            _iProveedor = CType(cmbProveedor.SelectedItem, Proveedor).Id

            lstproveedor = objConfi.ObtenerUltimaActualizacionInventarioForaneo(_iProveedor)
            dgInventarioProveeAct.AutoGenerateColumns = False
            dgInventarioProveeAct.DataSource = lstproveedor
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Fires on every text change, including typing, so each change reloads the grid.
    ''' </summary>
    Private Sub cmbProveedor_TextChanged(sender As System.Object, e As System.EventArgs) Handles cmbProveedor.TextChanged
        cargarfechaactualizacion()
    End Sub
End Class
