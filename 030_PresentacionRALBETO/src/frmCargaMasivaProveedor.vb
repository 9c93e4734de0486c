' Turns each imported sheet row into a CargaMasivaProveedor with six text fields, shows the
' pending rows in the grid and sends the whole list to CtrlProveedor in one call. The handlers
' share _lista. Importar appends rows to it, and repeated imports accumulate until a send succeeds
' or Cancelar runs. Procesar replaces the list only when the returned message is empty. After a
' failure the rows stay, so they can be sent again.
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS

''' <summary>
''' Loads suppliers in bulk from a sheet, as frmCargaMasivaCliente loads clients: the rows come in
''' through frmImportar and Procesar sends them in one call, which creates each supplier or updates
''' it by its RIF.
''' </summary>
Public Class frmCargaMasivaProveedor
#Region "Atributos"
    Private _ctrlProveedor As New CtrlProveedor
    ''' <summary>
    ''' Bound to the grid, so the grid shows exactly the rows that Procesar will send.
    ''' </summary>
    Private _lista As New List(Of CargaMasivaProveedor)
#End Region
#Region "Metodos"
    ''' <summary>
    ''' A blank cell leaves the property empty.
    ''' </summary>
    Private Function Texto(ByVal row As DataRow, ByVal columna As String) As String
        ' DBNull, the value of an empty cell, is mapped to an empty string because CStr would
        ' throw on it.
        If row(columna) Is DBNull.Value Then Return ""
        Return CStr(row(columna))
    End Function

    Private Sub btnImportar_Click(sender As Object, e As EventArgs) Handles btnImportar.Click
        Try
            Dim _frm As New Plantilla.frmImportar("Carga Masiva Proveedor")
            ' These column names must match the Texto(row, "...") lookups below.
            _frm.CrearColumna("Rif", GetType(String), True)
            _frm.CrearColumna("Proveedor", GetType(String), True)
            _frm.CrearColumna("Direccion", GetType(String))
            _frm.CrearColumna("Ciudad", GetType(String))
            _frm.CrearColumna("Telefono", GetType(String))
            _frm.CrearColumna("Correo", GetType(String))

            _frm.ShowDialog()
            If _frm.DialogResult = Windows.Forms.DialogResult.OK Then
                For Each row As DataRow In _frm.DatosImportados.Rows
                    Dim item As New CargaMasivaProveedor
                    ' Every column is read as text. A blank Direccion, Ciudad, Telefono or Correo
                    ' reaches the entity as an empty string, not Nothing.
                    item.Rif = Texto(row, "Rif")
                    item.Descripcion = Texto(row, "Proveedor")
                    item.Direccion = Texto(row, "Direccion")
                    item.Ciudad = Texto(row, "Ciudad")
                    item.Telefono = Texto(row, "Telefono")
                    item.Correo = Texto(row, "Correo")
                    _lista.Add(item)
                Next
                ' Clearing DataSource before setting it again forces the grid to rebind.
                ' Otherwise, reassigning the same list would leave the added rows unseen.
                dgCargaMasivaProveedor.DataSource = Nothing
                dgCargaMasivaProveedor.DataSource = _lista
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnProcesar_Click(sender As Object, e As EventArgs) Handles btnProcesar.Click
        Try
            ' The grid has rows only while _lista is bound after an import, so this check stands
            ' for "something was imported".
            If dgCargaMasivaProveedor.RowCount > 0 Then
                Dim mensaje As String = _ctrlProveedor.ActualizarCargaMasivaProveedor(_lista)
                ' An empty message is success. The grid is then unbound and a new list started, so
                ' the sent rows cannot be sent twice.
                If mensaje = "" Then
                    MessageBox.Show("Datos actualizados con éxito")
                    dgCargaMasivaProveedor.DataSource = Nothing
                    _lista = New List(Of CargaMasivaProveedor)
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
    ''' Discards the pending suppliers without sending them.
    ''' </summary>
    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        dgCargaMasivaProveedor.DataSource = Nothing
        _lista = New List(Of CargaMasivaProveedor)
    End Sub

    Private Sub btnSalir_Click(sender As Object, e As EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub
#End Region
End Class
