''' <summary>
''' Turns a ComboBox into the front end of a borderless pop-up Form that holds a DataGridView, so
''' that a row picked from a grid with several columns fills in the combo's text. Iniciar must run
''' first: it takes over the combo, binds the grid to the given list and builds the pop-up, and
''' AddCol then defines the grid's bound columns. Mouse-down, Return or Down on the combo call
''' showList. Moving the selection copies the row into the combo, and double-click, Enter or Escape
''' all end in closeList. ValueColumn and ValueMember read the current row at the column indexes
''' stored in m_Columna and m_ColumnaValue.
''' </summary>
Public Class ComboGrid

    Private WithEvents m_ComboBox As ComboBox
    Private WithEvents dg As New DataGridView
    Private WithEvents m_frm_Container As New Form
    Private WithEvents m_Button As Button
    Private m_textboton As String
    Private m_Ancho_Lista As Integer = 500
    Private m_Alto_Lista As Integer = 130
    ''' <summary>
    ''' Zero-based index, in AddCol order, of the column whose text goes into the combo; it also
    ''' supplies the tooltip title and the cell the list opens on.
    ''' </summary>
    Private m_Columna As Integer = 0
    ''' <summary>
    ''' Column index read by ValueMember; it can point at a column added with Visible False, so a
    ''' hidden key travels alongside the shown text.
    ''' </summary>
    Private m_ColumnaValue As Integer = 0
    Private mShowToolTip As Boolean = False
    Private mShowDialog As Boolean = False
    ''' <summary>
    ''' Captured by showList before the pop-up opens; Escape restores it, undoing the live updates
    ''' made by dg_SelectionChanged.
    ''' </summary>
    Private comboOldValue As String = ""
    Private tooltip As ToolTip
    Private Const CB_SHOWDROPDOWN As Integer = &H14F


    Public Event onButtonClick()
    Public Event onCloseList(ByVal SeleccionoValor As Boolean)
    Public Event onOpenList()

    Public Property ColumnaDefault() As Integer
        Get
            Return m_Columna
        End Get
        Set(ByVal value As Integer)
            m_Columna = value
        End Set
    End Property

    Public Property ColumnaValue() As Integer
        Get
            Return m_ColumnaValue
        End Get
        Set(ByVal value As Integer)
            m_ColumnaValue = value
        End Set
    End Property

    Public Property AltoLista() As Integer
        Get
            Return m_Alto_Lista
        End Get

        Set(ByVal value As Integer)

            ' Values below 100 are replaced by 200, not clamped: 80 gives 200, while 100 stays
            ' 100.
            If value < 100 Then
                m_Alto_Lista = 200
            Else
                m_Alto_Lista = value
            End If

        End Set
    End Property

    Public WriteOnly Property NombreBoton() As String
        Set(ByVal value As String)
            m_textboton = value
        End Set
    End Property

    Public Property AnchoLista() As Integer
        Get
            Return m_Ancho_Lista
        End Get

        Set(ByVal value As Integer)

            ' Reads m_ComboBox, so Iniciar must already have run; any width up to the combo's
            ' becomes combo width plus 10, e.g. a 120-pixel combo turns 100 into 130.
            If value <= m_ComboBox.Width Then
                m_Ancho_Lista = m_ComboBox.Width + 10
            Else
                m_Ancho_Lista = value
            End If

        End Set
    End Property

    Public Property ShowToolTip() As Boolean
        Get
            Return mShowToolTip
        End Get

        Set(ByVal value As Boolean)
            mShowToolTip = value
        End Set
    End Property

    Public Property ShowDialog() As Boolean
        Get
            Return mShowDialog
        End Get
        Set(ByVal value As Boolean)
            mShowDialog = value
        End Set
    End Property

    Public Sub Iniciar(ByVal Combo As ComboBox, ByVal Lista As Object)
        m_ComboBox = Combo

        With m_ComboBox
            ' A 1-pixel native drop-down lets the pop-up form stand in for the combo's own list;
            ' Items only ever hold the one value copied from the grid.
            .DropDownHeight = 1
            .DropDownWidth = 1
            .Items.Clear()
        End With

        Dim pto As New Point
        Dim coordenadas = m_ComboBox.PointToScreen(pto)
        Dim coordenadasForm = m_frm_Container.PointToClient(coordenadas)

        With m_frm_Container
            ' Places the pop-up just below the combo's top-left corner in screen coordinates; the
            ' extra 25 pixels leave room for the button, so the default 130 gives a 155-pixel
            ' form.
            .SetBounds(coordenadas.X, (coordenadas.Y + m_ComboBox.Height), m_Ancho_Lista, m_Alto_Lista + 25)
            .FormBorderStyle = Windows.Forms.FormBorderStyle.None
            .ShowInTaskbar = False
            .Visible = False
            .BackColor = Color.FromArgb(175, 214, 239)
        End With

        With dg
            .Parent = m_frm_Container
            .Visible = True
            .AutoGenerateColumns = False
            .DataSource = Lista
            .RowHeadersVisible = False
            .MultiSelect = False
            .BackgroundColor = Color.White
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .BackgroundColor = Color.FromArgb(232, 244, 249)
        End With

        m_Button = New Button
        m_Button.Parent = m_frm_Container

    End Sub

    Private Sub m_ComboBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_ComboBox.GotFocus
        With m_ComboBox
            .BackColor = Color.PaleGoldenrod
            .ForeColor = Color.Black
        End With

    End Sub

    Private Sub m_ComboBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles m_ComboBox.KeyDown
        ' Fires only while the pop-up is hidden, so Return or Down pressed while the list is shown
        ' does nothing here.
        If (((e.KeyCode = Keys.Return) Or (e.KeyCode = Keys.Down)) And (m_ComboBox.Focused) And (m_frm_Container.Visible = False)) Then
            showList()
        End If
    End Sub

    Private Sub m_ComboBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles m_ComboBox.MouseDown
        PostMessage(m_ComboBox.Handle, CB_SHOWDROPDOWN, 0, 0)
        showList()
    End Sub

    ''' <summary>
    ''' Both selection paths and Escape come here. The tooltip is rebuilt before the form hides, and
    ''' onCloseList is raised even if the pop-up was already hidden.
    ''' </summary>
    Public Sub closeList(ByVal SeleccionoValor As Boolean)
        MostrarToolTip()
        If m_frm_Container.Visible = True Then
            m_frm_Container.Visible = False
        End If

        RaiseEvent onCloseList(SeleccionoValor)

    End Sub

    Private Sub m_frm_Container_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_frm_Container.Deactivate
        ' Clicking outside hides the pop-up without raising onCloseList or restoring
        ' comboOldValue, so the combo keeps the last selected row.
        If m_frm_Container.Visible = True Then
            m_frm_Container.Visible = False
        End If
    End Sub

    Public Sub showList()
        If m_frm_Container.Visible = False Then
            comboOldValue = m_ComboBox.Text

            Dim pto As New Point
            Dim coordenadas = m_ComboBox.PointToScreen(pto)
            Dim coordenadasForm = m_frm_Container.PointToClient(coordenadas)

            With m_frm_Container
                ' Recomputed on every open, so the pop-up follows the combo if its form has moved
                ' since Iniciar.
                .SetBounds(coordenadas.X, (coordenadas.Y + m_ComboBox.Height), m_Ancho_Lista, m_Alto_Lista + 25)
                .BringToFront()
            End With

            With m_ComboBox
                .BackColor = Color.PaleGoldenrod
                .ForeColor = Color.Black
            End With

            'Creando Boton
            With m_Button

                .Text = m_textboton
                Dim g As Graphics = m_frm_Container.CreateGraphics
                Dim sizeFont As New System.Drawing.SizeF
                sizeFont = g.MeasureString(.Text, .Font)
                g.Dispose()
                ' Width is the caption width plus a quarter, so a 40-pixel caption gives a
                ' 50-pixel button; the height is fixed at 22.
                .Size = New Size(CInt(sizeFont.Width * 1.25), 22)
                ' Anchors the button 2 pixels in from the bottom-right corner; on a 500 by 155
                ' form a 50-pixel button lands at 448, 131.
                .Location = New Point(m_frm_Container.Width - (.Width + 2), m_frm_Container.Height - (.Height) - 2)

            End With

            With dg
                If .Parent Is Nothing Then .Parent = m_frm_Container
                .AutoGenerateColumns = False
                ' Leaves a small margin and 34 pixels at the bottom for the button, so a 500 by
                ' 155 form gets a 495 by 121 grid.
                .SetBounds(2, 3, .Parent.Width - 5, .Parent.Height - 34)
                .CurrentCell = dg(m_Columna, 0)
            End With

            RaiseEvent onOpenList()

            ' In dialog mode ShowDialog blocks until the pop-up is hidden, and focus then returns
            ' to the combo; otherwise Show returns at once and the grid takes focus.
            If mShowDialog Then
                dg.Focus()
                m_frm_Container.ShowDialog()
                m_ComboBox.Focus()
            Else
                m_frm_Container.Show()
                dg.Focus()
            End If
        End If

    End Sub

    Private Sub m_button_Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_Button.Click
        RaiseEvent onButtonClick()
    End Sub

    Private Sub dg_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg.CellEndEdit
        If e.ColumnIndex = m_Columna Then
            With m_ComboBox
                .Items.Clear()
                .Items.Add(ValueColumn)
                .Text = ValueColumn()
            End With
        End If
    End Sub

    Private Sub dg_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dg.DoubleClick
        With m_ComboBox
            .Items.Clear()

            If ValueColumn() IsNot Nothing Then
                .Items.Add(ValueColumn())
                .Text = ValueColumn()
            End If

        End With

        closeList(True)
    End Sub

    ''' <summary>
    ''' Escape restores the earlier text and reports no selection; Enter keeps the current row and
    ''' reports a selection.
    ''' </summary>
    Private Sub dg_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dg.KeyDown
        If e.KeyCode = Keys.Escape Then

            With m_ComboBox
                .Items.Clear()
                .Text = comboOldValue
            End With

            closeList(False)

        End If

        If e.KeyCode = Keys.Enter Then
            ' Suppressing the key press stops the grid from moving down a row on Enter, so the row
            ' that is committed is the one the user saw.
            e.SuppressKeyPress = True
            With m_ComboBox
                .Items.Clear()
                If ValueColumn() IsNot Nothing Then
                    .Items.Add(ValueColumn)
                    .Text = ValueColumn()
                End If

            End With

            closeList(True)

        End If
    End Sub

    ''' <summary>
    ''' Each selection move rewrites the combo at once, so the combo previews the highlighted row
    ''' before the list closes.
    ''' </summary>
    Private Sub dg_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dg.SelectionChanged
        With m_ComboBox
            .Items.Clear()
            If ValueColumn() IsNot Nothing Then
                .Items.Add(ValueColumn)
                .Text = ValueColumn()
            End If

        End With
    End Sub

    ''' <summary>
    ''' Returns Nothing when there is no current row or the cell is null; an exception is shown in a
    ''' message box and also yields Nothing.
    ''' </summary>
    Public Function ValueColumn() As String
        If dg Is Nothing Or dg.CurrentRow Is Nothing Then Return Nothing

        With dg
            Try
                If .Item(m_Columna, .CurrentRow.Index).Value IsNot Nothing Then
                    Return dg(m_Columna, .CurrentRow.Index).Value.ToString()
                End If
            Catch ex As Exception
                MsgBox(ex.Message.ToString())
            End Try

            Return Nothing
        End With
    End Function

    Public Function ValueMember() As String
        If dg Is Nothing Or dg.CurrentRow Is Nothing Then Return Nothing

        With dg
            Try
                If .Item(m_ColumnaValue, .CurrentRow.Index).Value IsNot Nothing Then
                    Return dg(m_ColumnaValue, .CurrentRow.Index).Value.ToString()
                End If
            Catch ex As Exception
                MsgBox(ex.Message.ToString())
            End Try

            Return Nothing
        End With
    End Function

    Private Sub MostrarToolTip(Optional ByVal delay As Integer = 3000)
        ' Builds the tooltip only when ShowToolTip is on and a row is current.
        If dg.CurrentRow Is Nothing Or mShowToolTip = False Then Return

        Dim Detalle As String = String.Empty
        Dim Valor As String = String.Empty
        Dim Encabezado As String = String.Empty

        'generar el detalle a mostrar
        With dg

            ' Includes hidden columns, adding one "Header: value" line for each non-empty cell.
            For j As Integer = 0 To .ColumnCount - 1
                Encabezado = .Columns(j).HeaderText

                If .Item(j, .CurrentRow.Index).Value IsNot Nothing Then
                    Valor = .Item(j, .CurrentRow.Index).Value.ToString
                    If Valor <> String.Empty Then
                        Detalle &= Encabezado & ": " & Valor & vbCrLf
                    End If
                End If
            Next
        End With

        ' Disposing the previous tooltip keeps only one attached to the combo across repeated
        ' closes.
        If tooltip IsNot Nothing Then
            tooltip.Dispose()
        End If


        tooltip = New ToolTip

        With tooltip
            .AutomaticDelay = delay
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = Convert.ToString(dg(m_Columna, dg.CurrentRow.Index).Value)
            .SetToolTip(Me.m_ComboBox, Detalle)
        End With

    End Sub


    Private Sub m_frm_Container_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles m_frm_Container.Paint
        e.Graphics.DrawRectangle(Pens.Silver, New Rectangle(0, 1, m_frm_Container.Width - 2, m_frm_Container.Height - 2))
    End Sub

    Public Sub Dispose()
        Me.Finalize()
    End Sub

    ''' <summary>
    ''' Columns are indexed in the order they are added, which is what ColumnaDefault and
    ''' ColumnaValue refer to; each one is read-only and sized to fit all its cells.
    ''' </summary>
    Public Sub AddCol(ByVal Nombre As String, ByVal DataPropertry As String, Optional ByVal Visible As Boolean = True)
        Dim col As New DataGridViewTextBoxColumn
        col.HeaderText = Nombre
        col.DataPropertyName = DataPropertry
        col.ReadOnly = True
        col.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

        If Visible = False Then col.Visible = False

        dg.Columns.Add(col)
    End Sub

    Private Declare Function PostMessage Lib "user32" Alias "PostMessageA" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer

End Class
