Namespace FechaGrid

    ''' <summary>
    ''' Grid column whose cells hold dates, shown and typed as dd/MM/yyyy.
    ''' </summary>
    Public Class CalendarColumn
        Inherits DataGridViewColumn

        Public Sub New()
            MyBase.New(New CalendarCell())
        End Sub

    End Class

    ''' <summary>
    ''' Cell of a CalendarColumn: the typed text is parsed into a Date, and a new row starts on today.
    ''' </summary>
    Public Class CalendarCell
        Inherits DataGridViewTextBoxCell

        Public Sub New()
            Me.Style.Format = "dd/MM/yyyy"
        End Sub

        Public Overrides ReadOnly Property ValueType() As Type
            Get
                Return GetType(Date)
            End Get
        End Property

        Public Overrides ReadOnly Property DefaultNewRowValue() As Object
            Get
                Return Date.Today
            End Get
        End Property

    End Class

End Namespace
