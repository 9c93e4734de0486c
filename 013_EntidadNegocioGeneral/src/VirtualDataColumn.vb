''' <summary>
''' A column of a VirtualDataGrid: its index in the grid, its name and its header text.
''' </summary>
Public Class VirtualDataColumn

    Public Property Index As Integer
    Public Property Name As String
    Public Property HeaderText As String

    Public Sub New(ByVal index As Integer, ByVal name As String, ByVal headerText As String)
        Me.Index = index
        Me.Name = name
        Me.HeaderText = headerText
    End Sub

End Class
