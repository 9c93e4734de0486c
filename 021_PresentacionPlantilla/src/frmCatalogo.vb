''' <summary>
''' Search-and-pick dialog. The caller gives the grid columns (Columnas) and answers BuscarDato with
''' the rows for the searched value; after the dialog closes, the pick is read from the shared
''' ValorBuscar. A column whose Tag holds "/Buscar = S" is offered in the search-by list, and its
''' position in Columnas is the columnaBuscada the caller receives.
''' </summary>
Public Class frmCatalogo

#Region "Atributos"
    Public Event BuscarDato(ByVal valorBuscado As String, ByRef binding As Object, ByVal columnaBuscada As Integer)

    ''' <summary>
    ''' Name of the tick column added under multiple selection.
    ''' </summary>
    Private Const ColumnaSeleccion As String = "sel"
#End Region

#Region "Propiedades"
    ''' <summary>
    ''' The pick of the last dialog: the bound item of the chosen row, or under multiple selection a
    ''' List(Of Object) of the ticked items. Nothing when the dialog was cancelled or nothing was
    ''' chosen.
    ''' </summary>
    Public Shared Property ValorBuscar As Object

    Public Property Columnas As DataGridViewColumn()
    Public Property SeleccionMultiple As Boolean
    ''' <summary>
    ''' Shows the button that ticks every row (multiple selection only).
    ''' </summary>
    Public Property MarcarTodo As Boolean
    ''' <summary>
    ''' Shows the button that clears every tick (multiple selection only).
    ''' </summary>
    Public Property EliTodo As Boolean
    ''' <summary>
    ''' True runs the search for the assigned value as soon as the dialog opens.
    ''' </summary>
    Public Property Precargado As Boolean
#End Region

#Region "Metodos"

    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        dgCatalogo.AutoGenerateColumns = False
        ' A new dialog starts with nothing picked, so its caller never reads an earlier pick.
        ValorBuscar = Nothing
    End Sub

    ''' <summary>
    ''' Puts Columnas in the grid and the searchable ones in the search-by list.
    ''' </summary>
    Public Sub EstablecerColumnas()
        Dim buscarPor As New Dictionary(Of String, Integer)
        dgCatalogo.Columns.Clear()
        If Columnas Is Nothing Then Exit Sub

        For i As Integer = 0 To Columnas.Length - 1
            dgCatalogo.Columns.Add(Columnas(i))
            If (CStr(Columnas(i).Tag) & "").Replace(" ", "").ToUpper.Contains("/BUSCAR=S") _
                AndAlso Not buscarPor.ContainsKey(Columnas(i).HeaderText) Then
                buscarPor.Add(Columnas(i).HeaderText, i)
            End If
        Next
        UtilidadPlantilla.CargarDiccionarioAlComboBox(buscarPor, cboBuscarPor)
    End Sub

    ''' <summary>
    ''' Places a value in the search box, to be searched when the dialog opens (Precargado) or when
    ''' the user searches.
    ''' </summary>
    Public Sub AsignarValorBuscar(ByVal valor As String)
        txtBuscar.Text = valor
    End Sub

    ''' <summary>
    ''' Asks the caller for the rows matching the search box in the chosen column and shows them.
    ''' An empty box asks for every row.
    ''' </summary>
    Private Sub Buscar()
        Dim binding As Object = Nothing
        Dim columna As Integer = 0
        If cboBuscarPor.SelectedValue IsNot Nothing Then columna = CInt(cboBuscarPor.SelectedValue)

        RaiseEvent BuscarDato(txtBuscar.Text.Trim, binding, columna)
        dgCatalogo.DataSource = binding
        If dgCatalogo.Rows.Count > 0 Then dgCatalogo.Focus()
    End Sub

    ''' <summary>
    ''' Leaves the pick in ValorBuscar and ends the dialog: OK with a pick, Cancel without one.
    ''' </summary>
    Private Sub Aceptar()
        ValorBuscar = Nothing
        If SeleccionMultiple Then
            dgCatalogo.EndEdit()
            Dim marcados As New List(Of Object)
            For Each fila As DataGridViewRow In dgCatalogo.Rows
                If CBool(fila.Cells(ColumnaSeleccion).Value) Then marcados.Add(fila.DataBoundItem)
            Next
            If marcados.Count > 0 Then ValorBuscar = marcados
        ElseIf dgCatalogo.CurrentRow IsNot Nothing Then
            ValorBuscar = dgCatalogo.CurrentRow.DataBoundItem
        End If
        Me.DialogResult = If(ValorBuscar Is Nothing, DialogResult.Cancel, DialogResult.OK)
    End Sub

    Private Sub Cancelar()
        ValorBuscar = Nothing
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub Marcar(ByVal valor As Boolean)
        For Each fila As DataGridViewRow In dgCatalogo.Rows
            fila.Cells(ColumnaSeleccion).Value = valor
        Next
    End Sub

#End Region

#Region "Eventos"

    Private Sub frmCatalogo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If dgCatalogo.Columns.Count = 0 Then EstablecerColumnas()
            If SeleccionMultiple AndAlso Not dgCatalogo.Columns.Contains(ColumnaSeleccion) Then
                Dim seleccion As New DataGridViewCheckBoxColumn
                seleccion.Name = ColumnaSeleccion
                seleccion.HeaderText = ""
                seleccion.Width = 40
                dgCatalogo.Columns.Insert(0, seleccion)
            End If
            btnMarcarTodo.Visible = SeleccionMultiple And MarcarTodo
            btnEliTodo.Visible = SeleccionMultiple And EliTodo
            If Precargado Then Buscar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txtBuscar_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtBuscar.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            Buscar()
        End If
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBuscar.Click
        Buscar()
    End Sub

    Private Sub dgCatalogo_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgCatalogo.CellDoubleClick
        If Not SeleccionMultiple AndAlso e.RowIndex >= 0 Then Aceptar()
    End Sub

    Private Sub dgCatalogo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles dgCatalogo.KeyDown
        If e.KeyCode = Keys.Enter AndAlso Not SeleccionMultiple Then
            e.Handled = True
            Aceptar()
        End If
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAceptar.Click
        Aceptar()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancelar.Click
        Cancelar()
    End Sub

    Private Sub btnMarcarTodo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMarcarTodo.Click
        Marcar(True)
    End Sub

    Private Sub btnEliTodo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEliTodo.Click
        Marcar(False)
    End Sub

#End Region

End Class
