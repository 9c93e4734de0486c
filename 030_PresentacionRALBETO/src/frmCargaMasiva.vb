' Turns each imported sheet row into a CargaMasivaProducto, shows the pending rows in the grid and
' hands the whole list to CtrlProducto at once. _lista is the state the handlers share. Importar
' appends to it, so a second import adds its rows after the ones still pending. Procesar sends it
' and starts a new list only when the returned message is empty. Cancelar discards it unsent.
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS

''' <summary>
''' Loads products in bulk from a sheet, as frmCargaMasivaCliente loads clients: the rows come in
''' through frmImportar and Procesar sends them in one call, which creates each product or updates
''' it by its code.
''' </summary>
Public Class frmCargaMasiva
#Region "Atributos"
    Private _ctrlProducto As New CtrlProducto
    ''' <summary>
    ''' The grid is bound to this same list. It is replaced, not cleared, after a successful send or
    ''' a cancel.
    ''' </summary>
    Private _lista As New List(Of CargaMasivaProducto)
#End Region
#Region "Metodos"
    ''' <summary>
    ''' A blank cell leaves the property empty.
    ''' </summary>
    Private Function Texto(ByVal row As DataRow, ByVal columna As String) As String
        ' An empty cell arrives as DBNull, which CStr cannot convert, so it becomes an empty
        ' string. Any other value goes through CStr.
        If row(columna) Is DBNull.Value Then Return ""
        Return CStr(row(columna))
    End Function

    Private Sub btnImportar_Click(sender As Object, e As EventArgs) Handles btnImportar.Click
        Try
            Dim _frm As New Plantilla.frmImportar("Carga Masiva Productos")
            ' These column names must match the Texto(row, "...") lookups below.
            _frm.CrearColumna("Codigo", GetType(String), True)
            _frm.CrearColumna("Producto", GetType(String), True)
            _frm.CrearColumna("Codigo Barras", GetType(String))

            _frm.ShowDialog()
            If _frm.DialogResult = Windows.Forms.DialogResult.OK Then
                For Each row As DataRow In _frm.DatosImportados.Rows
                    Dim item As New CargaMasivaProducto
                    item.Codigo = Texto(row, "Codigo")
                    item.Descripcion = Texto(row, "Producto")
                    item.CodigoBarras = Texto(row, "Codigo Barras")
                    _lista.Add(item)
                Next
                ' Unbinding first makes the grid read _lista again. Assigning the same list it
                ' already holds would not show the newly added rows.
                dgCargaMasivaProducto.DataSource = Nothing
                dgCargaMasivaProducto.DataSource = _lista
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnProcesar_Click(sender As Object, e As EventArgs) Handles btnProcesar.Click
        Try
            If dgCargaMasivaProducto.RowCount > 0 Then
                Dim mensaje As String = _ctrlProducto.ActualizarCargaMasivaProducto(_lista)
                ' An empty message means the whole list was accepted. Any other text is shown, and
                ' _lista is kept, so the same rows can be sent again.
                If mensaje = "" Then
                    MessageBox.Show("Datos actualizados con éxito")
                    dgCargaMasivaProducto.DataSource = Nothing
                    _lista = New List(Of CargaMasivaProducto)
                Else
                    MessageBox.Show(mensaje, "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Else
                MessageBox.Show("Debe Importar Primero el Archivo Excel", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Drops the pending rows without calling CtrlProducto.
    ''' </summary>
    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        dgCargaMasivaProducto.DataSource = Nothing
        _lista = New List(Of CargaMasivaProducto)
    End Sub

    Private Sub btnSalir_Click(sender As Object, e As EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub
#End Region
End Class
