''' <summary>
''' Combo cell of a grid that keeps the value of the item the user picks. Mono's grid commits the
''' text a combo cell shows as its value (refused when the value is a number, so the cell keeps
''' its old one) and shows the value itself; this cell looks the item up by DisplayMember and
''' ValueMember in its DataSource (or Items) instead. .NET's combo cell does the same lookups, so
''' there nothing changes.
''' </summary>
Public Class CeldaComboValor
    Inherits DataGridViewComboBoxCell

    ''' <summary>
    ''' Gives each combo column of the grids this cell as its template, with the list, members and
    ''' look it had. Called before the grids get their rows: rows already there keep their cells.
    ''' </summary>
    Public Shared Sub Aplicar(ByVal ParamArray grids() As DataGridView)
        For Each columna As DataGridViewComboBoxColumn In grids.SelectMany(Function(g) g.Columns.OfType(Of DataGridViewComboBoxColumn)())
            Dim anterior As DataGridViewComboBoxCell = CType(columna.CellTemplate, DataGridViewComboBoxCell)
            If TypeOf anterior Is CeldaComboValor Then Continue For
            Dim celda As New CeldaComboValor With {.DisplayStyle = anterior.DisplayStyle, .FlatStyle = anterior.FlatStyle,
                .DisplayStyleForCurrentCellOnly = anterior.DisplayStyleForCurrentCellOnly, .AutoComplete = anterior.AutoComplete,
                .MaxDropDownItems = anterior.MaxDropDownItems, .DropDownWidth = anterior.DropDownWidth,
                .DisplayMember = anterior.DisplayMember, .ValueMember = anterior.ValueMember, .DataSource = anterior.DataSource}
            If anterior.DataSource Is Nothing Then celda.Items.AddRange(anterior.Items.Cast(Of Object)().ToArray())
            columna.CellTemplate = celda
        Next
    End Sub

    ''' <summary>
    ''' The shown text of an item goes back as the item's value: the item picked in the editing
    ''' combo when it shows that text (items may share a text), else the first item showing it.
    ''' </summary>
    Public Overrides Function ParseFormattedValue(ByVal formattedValue As Object, ByVal cellStyle As DataGridViewCellStyle,
                                                  ByVal formattedValueTypeConverter As System.ComponentModel.TypeConverter,
                                                  ByVal valueTypeConverter As System.ComponentModel.TypeConverter) As Object
        Dim combo As ComboBox = If(IsInEditMode, TryCast(DataGridView.EditingControl, ComboBox), Nothing)
        Dim item As Object = If(combo IsNot Nothing AndAlso combo.SelectedIndex >= 0 AndAlso Object.Equals(combo.Text, formattedValue),
                                combo.SelectedItem, Buscar(DisplayMember, formattedValue))
        If item Is Nothing OrElse String.IsNullOrEmpty(ValueMember) Then
            Return MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter)
        End If
        Return Miembro(item, ValueMember)
    End Function

    ''' <summary>
    ''' A value shown as itself is shown as its item's text.
    ''' </summary>
    Protected Overrides Function GetFormattedValue(ByVal value As Object, ByVal rowIndex As Integer, ByRef cellStyle As DataGridViewCellStyle,
                                                   ByVal valueTypeConverter As System.ComponentModel.TypeConverter,
                                                   ByVal formattedValueTypeConverter As System.ComponentModel.TypeConverter,
                                                   ByVal context As DataGridViewDataErrorContexts) As Object
        Dim texto As Object = MyBase.GetFormattedValue(value, rowIndex, cellStyle, valueTypeConverter, formattedValueTypeConverter, context)
        If String.IsNullOrEmpty(ValueMember) OrElse Not Object.Equals(texto, Convert.ToString(value)) Then Return texto
        Dim item As Object = Buscar(ValueMember, value)
        Return If(item Is Nothing, texto, Convert.ToString(Miembro(item, DisplayMember)))
    End Function

    ''' <summary>
    ''' The editing combo opens on the cell's own item, so leaving it unchanged keeps the value.
    ''' </summary>
    Public Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal initialFormattedValue As Object, ByVal dataGridViewCellStyle As DataGridViewCellStyle)
        MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
        Dim combo As ComboBox = TryCast(DataGridView.EditingControl, ComboBox)
        Dim item As Object = Buscar(ValueMember, GetValue(rowIndex))
        If combo IsNot Nothing AndAlso item IsNot Nothing Then combo.SelectedItem = item
    End Sub

    ''' <summary>
    ''' The first item of the DataSource (or of Items when there is none) whose member equals
    ''' valor, compared also as text; Nothing when none does.
    ''' </summary>
    Private Function Buscar(ByVal nombre As String, ByVal valor As Object) As Object
        Dim lista As IEnumerable = If(DataSource Is Nothing, Items, TryCast(DataSource, IEnumerable))
        If TypeOf DataSource Is System.ComponentModel.IListSource Then lista = CType(DataSource, System.ComponentModel.IListSource).GetList()
        If lista Is Nothing OrElse valor Is Nothing OrElse valor Is DBNull.Value Then Return Nothing
        For Each item As Object In lista
            Dim propio As Object = Miembro(item, nombre)
            If Object.Equals(propio, valor) OrElse Convert.ToString(propio) = Convert.ToString(valor) Then Return item
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' The member of the item with that name; the item itself when the name is empty.
    ''' </summary>
    Private Function Miembro(ByVal item As Object, ByVal nombre As String) As Object
        If String.IsNullOrEmpty(nombre) Then Return item
        Dim propiedad As System.ComponentModel.PropertyDescriptor = System.ComponentModel.TypeDescriptor.GetProperties(item).Find(nombre, True)
        Return If(propiedad Is Nothing, Nothing, propiedad.GetValue(item))
    End Function

End Class
