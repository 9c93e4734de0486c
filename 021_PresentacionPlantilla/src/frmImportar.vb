''' <summary>
''' A dialog that lets the user import rows from Excel, check each value against a column layout
''' declared beforehand, and accept the load only when every row passes. The caller defines the
''' columns with CrearColumna and the guide column with DefinirColumnGuia before the import runs.
''' btnImportar sends the spreadsheet data to CargarDatos, which copies it as text and records one
''' validity flag per row. MostrarDatos binds that text table to the grid, and
''' EstablecerColorCatalogo colours each row from its flag. Accepting the dialog depends on the flag
''' that colouring sets.
''' </summary>
Public Class frmImportar
    Inherits FrmPlantilla
    ''' <summary>
    ''' Holds only the typed column definitions that the validation compares against; no rows are
    ''' ever added to it.
    ''' </summary>
    Private _datosImportadosConFormato As New DataTable
    ''' <summary>
    ''' Holds the same columns typed as String, so any imported value can be stored and shown even
    ''' when it does not parse.
    ''' </summary>
    Private _datosImportadosSinFortmato As New DataTable
    ''' <summary>
    ''' Holds one entry per row of the text table, in the same order, so the grid row index selects
    ''' the matching flag.
    ''' </summary>
    Private _listaFormatosValidos As New List(Of Boolean)
    Private _idColumnaGuia As Integer
    ''' <summary>
    ''' Set only by EstablecerColorCatalogo; it is True when at least one row was painted as
    ''' invalid.
    ''' </summary>
    Private _GridColoreada As Boolean = False
    Public Sub New(ByVal Titulo As String)
        InitializeComponent()
        Me.Text = "Importar: " + Titulo
    End Sub
    Property DatosImportados() As DataTable
        Get
            Return _datosImportadosSinFortmato

        End Get
        Set(ByVal value As DataTable)
            _datosImportadosSinFortmato = value
        End Set
    End Property

    ''' <summary>
    ''' Stores the column index that is passed to the Excel import helper when btnImportar is
    ''' clicked.
    ''' </summary>
    Public Sub DefinirColumnGuia(ByVal _idColumn As Integer)
        _idColumnaGuia = _idColumn
    End Sub

    ''' <summary>
    ''' Adds a column with the same name to both tables, which keeps their column positions aligned.
    ''' A duplicate name raises in Columns.Add and is only shown in a message box.
    ''' </summary>
    Public Sub CrearColumna(ByVal nombre As String, ByVal tipo As System.Type, Optional ByVal requerido As Boolean = False)
        Try
            Dim nuvaColumna As New DataColumn()
            nuvaColumna.ColumnName = nombre
            nuvaColumna.DataType = tipo
            nuvaColumna.AllowDBNull = (Not requerido)
            nuvaColumna.ReadOnly = True
            _datosImportadosConFormato.Columns.Add(nuvaColumna)

            Dim nuvaColumna2 As New DataColumn()
            nuvaColumna2.ColumnName = nombre
            nuvaColumna2.DataType = GetType(String)
            nuvaColumna2.AllowDBNull = (Not requerido)
            nuvaColumna2.ReadOnly = True
            _datosImportadosSinFortmato.Columns.Add(nuvaColumna2)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' If the flag list is shorter than the grid, the indexer throws and the exception is
    ''' swallowed. The rows already visited stay coloured, and _GridColoreada keeps the value
    ''' reached so far.
    ''' </summary>
    Private Sub EstablecerColorCatalogo()

        Try
            _GridColoreada = False
            For Each fila As DataGridViewRow In dgDatos.Rows
                If _listaFormatosValidos.Item(fila.Index) Then
                    fila.DefaultCellStyle.BackColor = System.Drawing.Color.White
                Else
                    fila.DefaultCellStyle.BackColor = System.Drawing.Color.Coral
                    _GridColoreada = True
                End If
            Next
            dgDatos.Refresh()
        Catch ex As Exception
        End Try

    End Sub

    Public Sub MostrarDatos()
        dgDatos.DataSource = _datosImportadosSinFortmato
        dgDatos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

        EstablecerColorCatalogo()
    End Sub

    ''' <summary>
    ''' Source columns whose names were not declared are removed first. The remaining columns are
    ''' then read by position, so they must come in the same order as the CrearColumna calls.
    ''' </summary>
    Public Sub CargarDatos(ByVal _datos As DataTable)
        Try
            Dim nuevaFila As DataRow = Nothing
            Dim numFila As Integer = 1
            _datosImportadosSinFortmato.Rows.Clear()

            _listaFormatosValidos.Clear()
            Dim formatoValido As Boolean = True
            If _datos IsNot Nothing Then

                'Remover Columnas no validas

                Dim nombresColumnas As New List(Of String)
                For Each _columna As DataColumn In _datos.Columns
                    nombresColumnas.Add(_columna.ColumnName)
                Next
                For Each _nombreColumna As String In nombresColumnas
                    If (_datosImportadosSinFortmato.Columns.IndexOf(_nombreColumna) < 0) Then
                        _datos.Columns.Remove(_nombreColumna)
                    End If

                Next


                For Each fila As DataRow In _datos.Rows
                    numFila += 1
                    Try
                        nuevaFila = _datosImportadosSinFortmato.NewRow
                        formatoValido = True

                        ' A row is invalid if any single cell fails its check. Each typed check
                        ' only tests the text, and the text itself is always stored.
                        For i As Integer = 0 To _datosImportadosSinFortmato.Columns.Count - 1
                            If fila(i) IsNot DBNull.Value Then

                                ' The test uses current-culture parsing, so "12.5" can pass or
                                ' fail depending on the decimal separator.
                                If (_datosImportadosConFormato.Columns(i).DataType).Equals((New Decimal).GetType) Then
                                    Try
                                        Dim tempValue As Decimal
                                        If (Not Decimal.TryParse(fila(i).ToString, tempValue)) Then formatoValido = False
                                    Catch ex As Exception
                                        formatoValido = False
                                    End Try
                                End If

                                If (_datosImportadosConFormato.Columns(i).DataType).Equals((New Integer).GetType) Then
                                    Try
                                        Dim tempInteger As Integer
                                        If (Not Integer.TryParse(fila(i).ToString, tempInteger)) Then formatoValido = False
                                    Catch ex As Exception
                                        formatoValido = False
                                    End Try
                                End If

                                ' A Char cell must be exactly one character and must not be
                                ' numeric. For example, "A" passes, while "7" and "AB" fail.
                                If (_datosImportadosConFormato.Columns(i).DataType).Equals((New Char).GetType) Then
                                    Try
                                        Dim tempChar As Char
                                        If (Not Char.TryParse(fila(i).ToString, tempChar)) Then
                                            formatoValido = False
                                        ElseIf IsNumeric(fila(i).ToString) Then
                                            formatoValido = False

                                        End If
                                    Catch ex As Exception
                                        formatoValido = False
                                    End Try
                                End If

                                nuevaFila.Item(i) = fila(i).ToString

                            Else
                                ' An empty cell makes the row invalid when its column is required,
                                ' and also whenever it is column index 1, whatever that column
                                ' allows.
                                If (_datosImportadosSinFortmato.Columns(i).AllowDBNull = False) Or (i = 1) Then
                                    formatoValido = False
                                End If

                                nuevaFila.Item(i) = ""
                            End If
                        Next

                        _listaFormatosValidos.Add(formatoValido)
                        _datosImportadosSinFortmato.Rows.Add(nuevaFila)

                    Catch ex As Exception
                        ' Any failure while building a row discards every row loaded so far and
                        ' stops the import. Flags already added stay in the list.
                        MessageBox.Show(ex.Message + " en la linea nro: " + numFila.ToString, "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        _datosImportadosSinFortmato.Rows.Clear()
                        Exit Sub
                    End Try
                Next
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
    End Sub

    Private Sub frmExportar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            MostrarDatos()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Cancelling the event suppresses the grid's default error dialog for values it cannot
    ''' display.
    ''' </summary>
    Private Sub dgDatos_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgDatos.DataError
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Closes with OK only when the grid has rows and the last colouring pass found no invalid row.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        If dgDatos.RowCount > 0 Then
            If Not _GridColoreada Then
                DialogResult = System.Windows.Forms.DialogResult.OK
            Else
                MessageBox.Show("Existen columnas con datos Invalidos para Realizar la Carga Masiva", "Importar", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("No existen registros importados", "Importar", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Try
            DialogResult = System.Windows.Forms.DialogResult.Cancel
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnImportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportar.Click
        Try
            ' CargarDatos must run before MostrarDatos, because the colouring reads the flags
            ' CargarDatos just rebuilt.
            CargarDatos(UtilidadPlantilla.ImportarDatosDesdeExcel(_idColumnaGuia))
            MostrarDatos()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
