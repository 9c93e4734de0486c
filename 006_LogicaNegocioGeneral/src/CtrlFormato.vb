Imports System.Windows.Forms

Public Class CtrlFormato

    Sub New()
    End Sub

    ''' <summary>
    ''' Lets through digits, control keys such as backspace and separators like space; anything else
    ''' is swallowed.
    ''' </summary>
    Public Sub NumeroEntero(e As System.Windows.Forms.KeyPressEventArgs, Text As TextBox)

        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
            Exit Sub
        End If
        If Char.IsControl(e.KeyChar) Then
            e.Handled = False
            Exit Sub
        End If
        If Char.IsSeparator(e.KeyChar) Then
            e.Handled = False
            Exit Sub
        End If

        e.Handled = True

    End Sub

    Public Sub NumeroDecimal(e As System.Windows.Forms.KeyPressEventArgs, Text As System.Windows.Forms.TextBox)
        ' This is the length the text would have after the key; a value of 1 means the box is
        ' empty.
        Dim longitudNueva As Integer = Len(Text.Text & e.KeyChar)
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Back) Then
            e.Handled = False
            Exit Sub
        End If
        'Buscamos si tiene punto.
        If (Char.IsDigit(e.KeyChar) Or e.KeyChar = ".") Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If

        ' With text selected, a dot is refused and the scan below is skipped.
        If Not (Text.SelectedText = "") Then
            If e.KeyChar = "." Then
                e.Handled = True
            End If
        End If
        'Si es el primer caracter no puede ser "."
        If longitudNueva = 1 And e.KeyChar = "." Then
            e.Handled = True
        End If

        ' The scan checks the text as if the key were appended at the end.
        Dim i, punt, adicional As Integer
        Dim bpunto As Boolean

        If Text.SelectedText = "" Then
            ' Counting starts at the dot, so the dot plus two decimals gives 3; "12.34" plus "5"
            ' reaches 4 and is rejected, as is a second dot.
            For i = 0 To longitudNueva - 1
                If (Text.Text & e.KeyChar).Substring(i, 1) = "." Then
                    punt = punt + 1
                    bpunto = True
                End If
                If bpunto Then
                    adicional = adicional + 1
                End If
                'Un solo punto y decimal max 2
                If adicional >= 4 Or punt >= 2 Then
                    e.Handled = True
                End If
            Next
        End If
    End Sub

    Sub Fecha(ByVal text As System.Windows.Forms.TextBox, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If e.KeyChar <> ChrW(Keys.Back) Then

            ' Mask for dd/MM/yyyy by the position the key would occupy: digits at 1-2, 4-5 and
            ' 7-10, a slash at 3 and 6, nothing past 10.
            Select Case Len(text.Text) + 1
                Case 1, 2, 4, 5, 7, 8, 9, 10
                    'Es un numero
                    If Not IsNumeric(e.KeyChar) Then
                        e.KeyChar = ""
                    End If
                Case 3, 6
                    'Es la barra "/"
                    If Not CStr(e.KeyChar) = "/" Then
                        e.KeyChar = ""
                    End If
                Case Else
                    e.KeyChar = ""
            End Select

        End If

    End Sub

    ''' <summary>
    ''' The sender must be a TextBox; empty text is left alone, an unparseable date is cleared and a
    ''' valid one is rewritten in the same format.
    ''' </summary>
    Sub FechaValida(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim text As System.Windows.Forms.TextBox = sender
        If Not text.Text = String.Empty Then
            Dim _dateProvider As System.Globalization.CultureInfo
            _dateProvider = System.Windows.Forms.Application.CurrentCulture

            Dim d As Date
            ' In a .NET format string, "/" means the culture's date separator, so the slash is
            ' quoted to read and write the slash the mask types, whatever the culture.
            If Not Date.TryParseExact(text.Text, "dd'/'MM'/'yyyy", _dateProvider, Globalization.DateTimeStyles.None, d) Then
                text.Clear()
            Else
                text.Text = String.Format("{0:dd'/'MM'/'yyyy}", d)
            End If

        End If
    End Sub

End Class
