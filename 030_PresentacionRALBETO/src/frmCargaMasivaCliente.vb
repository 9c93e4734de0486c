' Imports client rows through a generic import dialog, shows them in a grid, and sends them as one
' batch to CtrlCliente for update. _lista is the batch that all handlers share: importing appends
' to it, processing sends it and resets it only on success, and cancelling discards it. Processing
' requires a prior import, because it checks the grid's row count.
Imports EntidadNegocio.FMS
Imports LogicaNegocio.FMS

Public Class frmCargaMasivaCliente
#Region "Atributos"
    Private _ctrlCliente As New CtrlCliente
    ''' <summary>
    ''' Pending batch. It is not reset before an import, so two imports without processing or
    ''' cancelling put both files' rows in one batch.
    ''' </summary>
    Private _lista As New List(Of CargaMasivaCliente)
#End Region
#Region "Constructores"
#End Region
#Region "Metodos"
    Private Sub btnImportar_Click(sender As Object, e As EventArgs) Handles btnImportar.Click
        Dim i = 1
        Try
            Dim _frm As New Plantilla.frmImportar("Carga Masiva Cliente")
            ' These four column names are the same keys read from each DataRow in the loop below,
            ' so they must stay identical.
            _frm.CrearColumna("Rif/Cedula", GetType(String), True)
            _frm.CrearColumna("Cliente", GetType(String), True)
            _frm.CrearColumna("Direccion", GetType(String), True)
            _frm.CrearColumna("Ciudad", GetType(String), True)

            _frm.ShowDialog()
            If _frm.DialogResult = Windows.Forms.DialogResult.OK Then
                'Recorro las filas importadas
                For Each row As DataRow In _frm.DatosImportados.Rows
                    i = i + 1
                    Dim item As New CargaMasivaCliente
                    ' DBNull cells are skipped, leaving the property at its default instead of
                    ' assigning DBNull.
                    If Not row("Rif/Cedula") Is DBNull.Value Then
                        item.RifCedula = row("Rif/Cedula")
                    End If
                    If Not row("Cliente") Is DBNull.Value Then
                        item.Descripcion = row("Cliente")
                    End If
                    If Not row("Direccion") Is DBNull.Value Then
                        item.Direccion = row("Direccion")
                    End If
                    If Not row("Ciudad") Is DBNull.Value Then
                        item.Ciudad = row("Ciudad")
                    End If
                    _lista.Add(item)
                Next
                ' Binding the same list instance again would not change DataSource, so the source
                ' and columns are cleared first to make the grid rebuild from the grown list.
                dgCargaMasivaCliente.DataSource = Nothing
                dgCargaMasivaCliente.ColumnCount = 0
                dgCargaMasivaCliente.DataSource = _lista
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    Private Sub btnProcesar_Click(sender As Object, e As EventArgs) Handles btnProcesar.Click
        Try
            ' This tests the grid, not _lista, so after a successful process or a cancel the grid
            ' is unbound and the user is asked to import again.
            If dgCargaMasivaCliente.RowCount > 0 Then
                Dim mensaje As String = _ctrlCliente.ActualizarCargaMasivaCliente(_lista)
                ' An empty message means success. Any other text is shown as the error, and the
                ' batch is kept so it can be sent again.
                If mensaje = "" Then
                    MessageBox.Show("Datos actualizados con éxito")
                    dgCargaMasivaCliente.DataSource = Nothing
                    _lista = New List(Of CargaMasivaCliente)
                Else
                    MessageBox.Show(mensaje, "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Else
                MessageBox.Show("Debe Importar Primero el Archivo Excel", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Try
            ' Discards the pending batch without saving it.
            dgCargaMasivaCliente.DataSource = Nothing
            _lista = New List(Of CargaMasivaCliente)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnSalir_Click(sender As Object, e As EventArgs) Handles btnSalir.Click
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

#End Region
End Class
