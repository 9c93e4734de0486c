Imports System.IO
Imports System.Xml.Serialization
Imports System.Xml
Imports System.Globalization
Imports System.Data.Odbc
Imports System.Data.OleDb

Public Class UtilidadPlantilla

#Region "Enumeraciones"

    ''' <summary>
    ''' Selects which Formato method KeypessCeldaEnGrid applies. A value not listed in its Select
    ''' Case filters nothing.
    ''' </summary>
    Public Enum TipoFormato
        Numeros = 1
        Decimales = 2
        Letras = 3
        NumeroLetras = 4
        DecimalesComa = 5
        caracteres = 6
        FormatoFecha = 7
        Mayuscula = 8
        Listado = 9

        ' Other names the screens give these formats.
        Entero = Numeros
        Numero = Decimales
        Numerico = Decimales
        TipoEntero = Numeros
        FormatoEnteros = Numeros
        Cantidad = Numeros
        Cantidades = Numeros
        [Decimal] = Decimales
        DECIMAL_1 = Decimales
        TipoDecimal = Decimales
        Flotante = Decimales
        Moneda = Decimales
        Monetario = Decimales
        Monto = Decimales
        MontoDeciamles = Decimales
        Precio = Decimales
        Tasa = Decimales
        Alfanumerico = NumeroLetras
        Texto = caracteres
        Cadena = caracteres
        TipoFechaCorto = FormatoFecha
        MAYUSCULA_ANGLOSAJON = Mayuscula
    End Enum

#End Region

#Region "Metodos"

    ''' <summary>
    ''' Acepta solo digitos numericos, incluso el retroceso
    ''' </summary>
    ''' <param name="e">Parametro del evento Keypress</param>
    ''' <remarks></remarks>
    Public Shared Sub FormatoNumeroEntero(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        'Formato para ingresar un numero entero
        If Char.IsDigit(e.KeyChar) Then
            ' The control-character branch below also lets through the Ctrl+C, Ctrl+V and Ctrl+X
            ' codes. Pasted text is not checked by this method.
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            'Permite borrar
            e.Handled = False
        Else
            'No se permiten caracteres no numericos
            e.Handled = True
        End If

    End Sub
    ''' <summary>
    ''' Formato para ingresar solo letras incluyendo el retroceso
    ''' </summary>
    ''' <param name="e">Parametro del evento Keypress</param>
    ''' <remarks></remarks>
    Public Shared Sub FormatoLetra(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        'Formato para ingresar solo letras
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If

    End Sub

    Public Shared Sub FormatoLetraEspacio(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        'Formato para ingresar solo letras
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsSeparator(e.KeyChar) Then
            ' IsSeparator accepts the space and the other Unicode space and line separators.
            e.Handled = False
        Else
            e.Handled = True
        End If

    End Sub

    Public Shared Sub FormatoCaracteres(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        'Formato para ingresar solo letras
        If Char.IsLetter(e.KeyChar) Then
            ' Letters, separators, digits, control keys and only the symbols . @ _ * + - & $ # / !
            ' are accepted. Every other key is blocked.
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsSeparator(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsDigit(e.KeyChar) Or e.KeyChar = "." Then
            e.Handled = False
        ElseIf Char.IsDigit(e.KeyChar) Or e.KeyChar = "@" Then
            e.Handled = False
        ElseIf Char.IsDigit(e.KeyChar) Or e.KeyChar = "_" Then
            e.Handled = False
        ElseIf Char.IsDigit(e.KeyChar) Or e.KeyChar = "*" Then
            e.Handled = False
        ElseIf Char.IsDigit(e.KeyChar) Or e.KeyChar = "+" Then
            e.Handled = False
        ElseIf Char.IsDigit(e.KeyChar) Or e.KeyChar = "-" Then
            e.Handled = False
        ElseIf Char.IsDigit(e.KeyChar) Or e.KeyChar = "&" Then
            e.Handled = False
        ElseIf Char.IsDigit(e.KeyChar) Or e.KeyChar = "$" Then
            e.Handled = False
        ElseIf Char.IsDigit(e.KeyChar) Or e.KeyChar = "#" Then
            e.Handled = False
        ElseIf Char.IsDigit(e.KeyChar) Or e.KeyChar = "/" Then
            e.Handled = False
        ElseIf Char.IsDigit(e.KeyChar) Or e.KeyChar = "!" Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If

    End Sub
    ''' <summary>
    ''' Evento para ingresar solo numeros y tambien letras.
    ''' Formato de placas de autos y letras
    ''' </summary>
    ''' <param name="e">Parametro del evento Keypress</param>
    ''' <remarks></remarks>
    Public Shared Sub FormatoLetraNumero(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        'Formato para ingresar solo letras
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsSeparator(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If

    End Sub

    Public Shared Sub FormatoCedulaRif(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        'Formato para Cedula, Rif y Pasaporte
        If Char.IsLetter(e.KeyChar) Then
            ' Hyphens and other punctuation are refused. Only letters, digits, separators and
            ' control keys pass.
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsSeparator(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Solo acepta digitos numericos y el punto como decimal
    ''' </summary>
    ''' <param name="e">Parametro del evento Keypress</param>
    ''' <remarks></remarks>
    Public Shared Sub FormatoNumeroDecimal(ByVal e As System.Windows.Forms.KeyPressEventArgs, ByVal _controlTextBox As System.Windows.Forms.TextBox)
        'Formato para ingresar numeros decimales
        Dim largo As Integer
        ' largo is the length the text would have if the key were appended, not the current
        ' length.
        largo = Len(_controlTextBox.Text & e.KeyChar)

        'Para permitir Borrar
        If e.KeyChar = ChrW(Keys.Back) Then
            e.Handled = False
            Exit Sub
        End If 'Fin del permitir Borrar

        If Char.IsDigit(e.KeyChar) Or e.KeyChar = "." Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
        ' While text is selected the point is always refused, and the loop below is skipped.
        ' Digits typed over a selection are not checked for decimal count.
        If _controlTextBox.SelectedText <> "" Then
            If e.KeyChar = "." Then e.Handled = True
        End If
        ' A point cannot be the first character. "." on an empty box gives largo = 1 and is
        ' refused.
        If largo = 1 And e.KeyChar = "." Then e.Handled = True

        Dim i As Integer
        Dim Puntos As Integer
        Dim Enteros As Integer
        Dim HayPunto As Boolean
        If _controlTextBox.SelectedText = "" Then
            ' The loop checks the current text with the key added at the end, wherever the caret
            ' is. Once two decimals exist, every key except backspace is refused, including digits
            ' typed before the point.
            For i = 0 To largo - 1
                If (_controlTextBox.Text & e.KeyChar).Substring(i, 1) = "." Then
                    Puntos = Puntos + 1
                    HayPunto = True
                End If
                If HayPunto Then Enteros = Enteros + 1
                ' Enteros counts the point and every character after it, so reaching 4 means a
                ' third decimal. Example: "12.34" plus "5" counts ".345" as 4 and is refused,
                ' while "12.3" plus "4" counts 3 and passes. At most two decimals are allowed.
                If Enteros >= 4 Or Puntos >= 2 Then
                    e.Handled = True
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Formato de decimales en donde se utiliza la coma como decimal
    ''' </summary>
    ''' <param name="e">Parametro del evento del Keypress</param>
    ''' <param name="_controlTextBox">Control de entrada de texto</param>
    ''' <remarks></remarks>
    Public Shared Sub FormatoNumeroDecimalComa(ByVal e As System.Windows.Forms.KeyPressEventArgs, ByRef _controlTextBox As System.Windows.Forms.TextBox)
        'Formatear numeros decimales con punto o coma
        Dim largo As Integer
        Dim i As Integer
        Dim Puntos As Integer
        Dim Enteros As Integer
        Dim HayPunto As Boolean
        largo = Len(_controlTextBox.Text & e.KeyChar)
        'Se usa el separador decimal de la cultura actual
        Dim PuntoDecimal As Char = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator(0)
        ' Both comma and point are rewritten to the current culture's decimal separator before any
        ' checks. Later comparisons accept either one, so a culture using "," or "." behaves the
        ' same.
        If e.KeyChar = "," Or e.KeyChar = "." Then
            e.KeyChar = PuntoDecimal
        End If
        If e.KeyChar = ChrW(Keys.Back) Then    ' Permite Borrar
            e.Handled = False
            Exit Sub
        End If 'Fin del permitir Borrar

        If Char.IsDigit(e.KeyChar) Or e.KeyChar = "," Or e.KeyChar = "." Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
        If _controlTextBox.SelectedText <> "" Then
            If e.KeyChar = "," Or e.KeyChar = "." Then e.Handled = True
        End If
        ' A separator cannot be the first character. Puntos counts commas and points together, so
        ' "1,2." is refused as a second separator.
        If largo = 1 And (e.KeyChar = "," Or e.KeyChar = ".") Then e.Handled = True
        If _controlTextBox.SelectedText = "" Then
            For i = 0 To largo - 1
                With _controlTextBox.Text & e.KeyChar
                    If .Substring(i, 1) = "," Or .Substring(i, 1) = "." Then
                        Puntos = Puntos + 1
                        HayPunto = True
                    End If
                    If HayPunto Then Enteros = Enteros + 1
                    If Enteros >= 4 Or Puntos >= 2 Then
                        e.Handled = True
                    End If
                End With
            Next
        End If
    End Sub


    ''' <summary>
    ''' Aceptar solo digitos en el formato [00-00-0000]
    ''' </summary>
    ''' <param name="e">Parametro del evento Keypress del control</param>
    ''' <remarks></remarks>
    Public Shared Sub FormatoFecha(ByVal e As System.Windows.Forms.KeyPressEventArgs, ByVal _controlTextBox As System.Windows.Forms.TextBox)
        ' Backspace returns before the position check, so a date can be shortened and retyped from
        ' any length.
        If e.KeyChar = ChrW(Keys.Back) Then    ' Permite Borrar
            Exit Sub
        End If

        ' The position of the new character is taken as text length plus one, which assumes typing
        ' at the end. Positions 1-2 are the day, 3 and 6 are hyphens, 4-5 are the month and 7-10
        ' are the year (dd-mm-yyyy).
        Select Case Len(_controlTextBox.Text) + 1
            Case 1
                'validar que solo se pueda ingresar numeros del 0 a 3
                If Not IsNumeric(e.KeyChar) Then
                    ' Replacing KeyChar with Chr(0) discards the key without touching Handled.
                    ' Keys that pass reach an Exit Sub.
                    e.KeyChar = Chr(0)
                ElseIf CInt(e.KeyChar.ToString) > 3 Then
                    e.KeyChar = Chr(0)
                Else
                    Exit Sub
                End If
            ' The day's second digit is checked against the first digit as a number: "3" then "2"
            ' gives 32 and is refused. "0" then "0" gives 0 and passes.
            Case 2
                'validar que solo se pueda ingresar numeros del 0 a 31
                If Not IsNumeric(e.KeyChar) Then
                    e.KeyChar = Chr(0)
                ElseIf CInt(_controlTextBox.Text & e.KeyChar.ToString) > 31 Then
                    e.KeyChar = Chr(0)
                Else
                    Exit Sub
                End If
            Case 3, 6
                'validar que solo se pueda ingresar el guion separador
                If (e.KeyChar <> "-") Then
                    e.KeyChar = Chr(0)
                Else
                    Exit Sub
                End If
            Case 4
                'validar que solo se pueda ingresar numeros del 0 a 1
                If Not IsNumeric(e.KeyChar) Then
                    e.KeyChar = Chr(0)
                ElseIf CInt(e.KeyChar.ToString) > 1 Then
                    e.KeyChar = Chr(0)
                Else
                    Exit Sub
                End If
            ' The month is the text after the first hyphen plus the new digit. "15-1" plus "3"
            ' gives 13 and is refused, and "15-0" plus "0" gives 0 and is refused.
            Case 5
                'validar que solo se pueda ingresar numeros del 1 a 12
                If Not IsNumeric(e.KeyChar) Then
                    e.KeyChar = Chr(0)
                ElseIf CInt(Split(_controlTextBox.Text, "-")(1) & e.KeyChar.ToString) = 0 Or CInt(Split(_controlTextBox.Text, "-")(1) & e.KeyChar.ToString) > 12 Then
                    e.KeyChar = Chr(0)
                Else
                    Exit Sub
                End If
            Case 7
                'validar que el primer digito del año sea del 1 a 9
                If Not IsNumeric(e.KeyChar) Then
                    e.KeyChar = Chr(0)
                ElseIf CInt(e.KeyChar.ToString) < 1 Then
                    e.KeyChar = Chr(0)
                Else
                    Exit Sub
                End If
            Case 8, 9, 10
                'validar que solo se pueda ingresar numeros
                If Not IsNumeric(e.KeyChar) Then
                    e.KeyChar = Chr(0)
                Else
                    Exit Sub
                End If
            ' Any key at position 11 or later is discarded, so the text cannot grow past ten
            ' characters.
            Case Else
                e.KeyChar = Chr(0)
        End Select
    End Sub

#Region "Metodos Evento KeyPress Grid"

    ''' <summary>
    ''' These fields are shared by the whole application. The last call to FormatoCeldaGrid sets the
    ''' grid, column and format for every handler already attached.
    ''' </summary>
    Private Shared _grid As DataGridView
    Private Shared _caracter As TipoFormato

    Private Shared Sub KeypessCeldaEnGrid(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' The grid reuses its editing TextBox across columns. Checking the current column at key
        ' time keeps the filter to the configured column only.
        If _columnIndex <> _grid.CurrentCell.ColumnIndex Then Exit Sub

        With _caracter

            Select Case _caracter
                Case TipoFormato.Numeros
                    FormatoNumeroEntero(e)
                Case TipoFormato.Decimales
                    FormatoNumeroDecimal(e, CType(sender, TextBox))
                Case TipoFormato.Letras
                    FormatoLetra(e)
                Case TipoFormato.NumeroLetras
                    FormatoLetraNumero(e)
                Case TipoFormato.DecimalesComa
                    FormatoNumeroDecimalComa(e, CType(sender, TextBox))
                Case TipoFormato.caracteres
                    FormatoCaracteres(e)
                Case TipoFormato.FormatoFecha
                    FormatoFecha(e, CType(sender, TextBox))
            End Select


        End With

    End Sub
    Private Shared _columnIndex As Integer = 0
    ''' <summary>
    ''' Formatea una celda del grid para aplicar validaciones con eventos.
    ''' </summary>
    ''' <param name="_controlDataGridView">Parametro que define el control a utilizar</param>
    ''' <param name="e">Parametro del evento</param>
    ''' <param name="columnIndex">Columna que se le va a aplicar el formato</param>
    ''' <param name="caracter">Formato que se va a a aplicar a la columna: Numeros, Decimales, Letras, NumeroLetras</param>
    ''' <remarks></remarks>
    Public Shared Sub FormatoCeldaGrid(ByVal _controlDataGridView As DataGridView, ByVal e As DataGridViewEditingControlShowingEventArgs, ByVal columnIndex As Integer, ByVal caracter As TipoFormato)
        Try
            _grid = _controlDataGridView
            _columnIndex = columnIndex
            _caracter = caracter
            ' Cells whose editing control is not a TextBox make DirectCast throw. The exception is
            ' swallowed and those cells get no filtering.
            AddHandler DirectCast(e.Control, TextBox).KeyPress, AddressOf KeypessCeldaEnGrid
        Catch ex As Exception
            'No hacer nada
        End Try
    End Sub


    ''' <summary>
    ''' Writes a grid cell only when its value changes, as .NET's grid raises CellValueChanged only
    ''' then: Mono's grid raises it for an unchanged value too, so cells whose CellValueChanged
    ''' write each other would answer each other for ever.
    ''' </summary>
    Public Shared Sub AsignarCelda(ByVal celda As DataGridViewCell, ByVal valor As Object)
        If Not Object.Equals(celda.Value, valor) Then celda.Value = valor
    End Sub

#End Region

#Region "Metodos Controles"


    ''' <summary>
    ''' Only controls that contain other controls are renumbered. Leaf controls keep their own
    ''' TabIndex.
    ''' </summary>
    Private Shared Sub OrganizarTabIndex2(ByRef _control As Control, index As Integer)
        _control.TabIndex = index
        For Each control As Control In _control.Controls
            If control.Controls.Count > 0 Then
                OrganizarTabIndex2(control, _control.TabIndex + 1)
            End If

        Next
    End Sub
    ''' <summary>
    ''' Organiza el tab index del control telecargado, organiza todos los controles que este contenga
    ''' </summary>
    ''' <param name="_control">Control al que se le va a organizar el tab index de manera recursiva</param>
    ''' <remarks></remarks>
    Public Shared Sub OrganizarTabIndex(ByRef _control As Control)
        Try
            _control.TabIndex = 0
            ' OrganizarTabIndex2 overwrites the root's index, so the root ends at 1 and not 0.
            ' Nested containers get their parent's value plus 1: 2, then 3, and so on. Siblings at
            ' the same depth share a value.
            OrganizarTabIndex2(_control, _control.TabIndex + 1)
        Catch ex As Exception
            'Exepcion Silenciosa
        End Try
    End Sub

    Private Shared Sub HabilitarControl(ByRef _control As Control, recursivo As Boolean)
        _control.Enabled = True
        If recursivo Then
            For Each control As Control In _control.Controls
                ' Recursion enters only children that contain controls. Leaf children keep their
                ' own Enabled value, but still follow a disabled container on screen.
                If control.Controls.Count > 0 Then
                    HabilitarControl(control, recursivo)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Permite habilitar los controles, tiene un parametro optativo si desea que la busqueda de los controles
    ''' hijos sea recursivo
    ''' </summary>
    ''' <param name="_control">Control padre que contiene a todos los controles hijos</param>
    ''' <param name="recursivo">Defincion recursiva , indica si se buscaran controles dentro de contenedores
    ''' que esten dentro del control padre, pro defecto esta true</param>

    ''' <remarks>probado funcionando</remarks>
    Public Shared Sub HabilitarControles(ByRef _control As Control, Optional recursivo As Boolean = True)
        HabilitarControl(_control, recursivo)
    End Sub

    Private Shared Sub DesHabilitarControl(ByRef _control As Control, recursivo As Boolean)
        _control.Enabled = False
        If recursivo Then
            For Each control As Control In _control.Controls
                If control.Controls.Count > 0 Then
                    DesHabilitarControl(control, recursivo)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Permite deshabilitar los controles, tiene un parametro optativo que si desea que la
    ''' busqueda de los controles sea recursivo
    ''' </summary>
    ''' <param name="_control">Control padre</param>
    ''' <param name="recursivo">true si es recursivo, false si no es recursivo, por defecto es true</param>

    ''' <remarks>Probado Funcionando</remarks>
    Public Shared Sub DesHabilitarControles(ByRef _control As Control, Optional recursivo As Boolean = True)
        DesHabilitarControl(_control, recursivo)
    End Sub

    Private Shared Sub LimpiarControl(ByRef _control As Control)
        Try
            ' Matching is by exact type name, so a subclass of these controls has its own name and
            ' is not cleared.
            If _control.GetType.Name = "TextBox" Then
                _control.Text = String.Empty
            End If

            If _control.GetType.Name = "ComboBox" Then
                _control.Text = String.Empty
                TryCast(_control, ComboBox).SelectedItem = Nothing
            End If

            If _control.GetType.Name = "DataGridView" Then
                ' DataSource is cleared first because Rows.Clear throws on a data-bound grid.
                TryCast(_control, DataGridView).DataSource = Nothing
                TryCast(_control, DataGridView).Rows.Clear()
            End If

            If _control.GetType.Name = "TreeView" Then
                TryCast(_control, TreeView).Nodes.Clear()
            End If

            If _control.GetType.Name = "NumericUpDown" Then
                ' A NumericUpDown resets to its Minimum, which need not be zero.
                TryCast(_control, NumericUpDown).Value = TryCast(_control, NumericUpDown).Minimum
            End If

            ' Each child is cleared in its own call with its own Try. A failure in one child does
            ' not stop its siblings, but a failure above skips this control's children.
            If _control.Controls.Count > 0 Then
                For Each control As Control In _control.Controls
                    LimpiarControl(control)
                Next
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Permite limpiar todos los controles de un control contenedor
    ''' </summary>
    ''' <param name="_control">Control que contiene a todos los contenedores y controles hijos que se van a limpiar</param>

    ''' <remarks>Probado Funcionando</remarks>
    Public Shared Sub LimpiarControles(ByRef _control As Control)
        LimpiarControl(_control)
    End Sub

    ''' <summary>
    ''' The values of an enum type, each once and in ascending order. The enums give some values
    ''' several names, which Enum.GetValues would list once per name.
    ''' </summary>
    Public Shared Function ValoresEnumerado(ByVal tipo As Type) As List(Of Integer)
        Return tipo.GetFields(System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static).Select(Function(f) CInt(f.GetValue(Nothing))).Distinct().OrderBy(Function(v) v).ToList()
    End Function

    ''' <summary>
    ''' The name declared first for a value of an enum type, or Nothing when no member has it.
    ''' Enum.GetName may answer with any of the names a value has.
    ''' </summary>
    Public Shared Function NombreEnumerado(ByVal tipo As Type, ByVal valor As Integer) As String
        Dim campo = tipo.GetFields(System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static).FirstOrDefault(Function(f) CInt(f.GetValue(Nothing)) = valor)
        Return If(campo Is Nothing, Nothing, campo.Name)
    End Function

    ''' <summary>
    ''' Convierte un Enumerado en un diccionario para llenarlo al conbobox
    ''' </summary>
    ''' <param name="_enumerado">Nombre del enumerado a convertir en DIccionario</param>
    ''' <returns>Retorna un diccionario</returns>
    ''' <remarks></remarks>
    Public Shared Function ConvertirEnumeradoADiccionario(ByVal _enumerado As Object) As Dictionary(Of String, Integer)
        'Este método lee un Enumerado y lo almacena en un componente diccionario
        'El resultado del método puede ser usado en una combo
        Dim _resultado As New Dictionary(Of String, Integer)
        Try
            ' _enumerado is a value of the enum, not its type. A number with several names is
            ' listed once, under the name declared first. Nothing yields an empty dictionary.
            For Each i As Integer In ValoresEnumerado(_enumerado.GetType)
                _resultado.Add(NombreEnumerado(_enumerado.GetType, i), i)
            Next
        Catch ex As Exception

        End Try

        Return _resultado
    End Function

    Public Shared Function ConvertirEnumeradoADiccionario(ByVal _lista As List(Of Object), ByVal _enumerado As Object) As Dictionary(Of String, Integer)
        'Este método lee un Enumerado y lo almacena en un componente diccionario
        Dim _resultado As New Dictionary(Of String, Integer)
        Try
            ' A number with no member gives a Nothing name, so Add throws. The loop stops there
            ' and returns what was added up to that point.
            For Each i As Integer In _lista
                _resultado.Add(NombreEnumerado(_enumerado.GetType, i), i)
            Next
        Catch ex As Exception

        End Try
        Return _resultado
    End Function

    Public Shared Function ConvertirEnumeradoADiccionario(ByVal _enumerado As Object, ByVal idColumnasInvisibles As Integer()) As Dictionary(Of String, Integer)
        'Este método lee un Enumerado y lo almacena en un componente diccionario
        'El resultado del método puede ser usado en una combo
        Dim _resultado As New Dictionary(Of String, Integer)
        Dim invisible As Boolean = False
        Try
            For Each i As Integer In ValoresEnumerado(_enumerado.GetType)
                invisible = False
                If idColumnasInvisibles IsNot Nothing Then
                    ' Values listed in idColumnasInvisibles are left out of the dictionary.
                    ' Nothing means no value is excluded.
                    For Each item As Integer In idColumnasInvisibles
                        If item = i Then
                            invisible = True
                            Exit For
                        End If
                    Next
                End If
                If Not invisible Then
                    _resultado.Add(NombreEnumerado(_enumerado.GetType, i), i)
                End If
            Next
        Catch ex As Exception

        End Try

        Return _resultado
    End Function

    ''' <summary>
    ''' Carga un Enumerado en una Combobox 
    ''' </summary>
    ''' <param name="_enumerado">Nombre del Enumerado a cargar en el Combo</param>
    ''' <param name="_controlComboBox">Combobox a la cual se le va a cargar el Enumerado</param>
    ''' <remarks></remarks>
    Public Shared Sub CargarEnumeradoAlComboBox(ByVal _enumerado As Object, ByRef _controlComboBox As ComboBox)
        Try
            ' Key and Value are the KeyValuePair properties the BindingSource exposes.
            ' SelectedValue returns the enum number as Integer.
            _controlComboBox.DisplayMember = "Key"
            _controlComboBox.ValueMember = "Value"
            _controlComboBox.DataSource = New BindingSource(ConvertirEnumeradoADiccionario(_enumerado), Nothing)
        Catch ex As Exception

        End Try
    End Sub

    Public Shared Sub CargarEnumeradoAlToolStripComboBox(ByVal _enumerado As Object, ByRef _controlToolStripComboBox As ToolStripComboBox)
        Try
            _controlToolStripComboBox.ComboBox.DisplayMember = "Key"
            _controlToolStripComboBox.ComboBox.ValueMember = "Value"
            _controlToolStripComboBox.ComboBox.DataSource = New BindingSource(ConvertirEnumeradoADiccionario(_enumerado), Nothing)
        Catch ex As Exception

        End Try
    End Sub

    Public Shared Sub CargarEnumeradoAlToolStripComboBox(ByVal _lista As List(Of Object), ByVal _enumerado As Object, ByRef _controlToolStripComboBox As ToolStripComboBox)
        Try
            _controlToolStripComboBox.ComboBox.DisplayMember = "Key"
            _controlToolStripComboBox.ComboBox.ValueMember = "Value"
            _controlToolStripComboBox.ComboBox.DataSource = New BindingSource(ConvertirEnumeradoADiccionario(_lista, _enumerado), Nothing)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Carga un Diccionario a una Combobox 
    ''' </summary>
    ''' <param name="_diccionario">Diccionario a cargar en el Combo</param>
    ''' <param name="_controlComboBox">Combobox a la cual se le va a cargar el Diccionario</param>
    ''' <remarks></remarks>
    Public Shared Sub CargarDiccionarioAlComboBox(ByVal _diccionario As Dictionary(Of String, Integer), ByRef _controlComboBox As ComboBox)
        Try
            _controlComboBox.DisplayMember = "Key"
            _controlComboBox.ValueMember = "Value"
            _controlComboBox.DataSource = New BindingSource(_diccionario, Nothing)
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Adicionales"


    ''' <summary>
    ''' Crea un TreeNode y lo agrega a la lista de node que se pasa como parametro
    ''' </summary>
    ''' <param name="textNode">Text del Treenode a agregar</param>
    ''' <param name="coleccionNodos">Coleccion de nodos a la cual se le va a agregar el treenode</param>
    ''' <param name="nameNode">Nombre del treenode a crear, vital para encontrar el objeto si fuese necesario</param>
    ''' <param name="tagNode">Tag del treenode a crear, este contendra el objeto que relaciona el nodo</param>
    ''' <param name="checkedNode">Status del nodo a crear, check o uncheck, por defecto esta en false es decir uncheck</param>
    ''' <param name="imgNode">Indice de la imagen a relacionar con el treenode, estas imagenes son las mostradas en el treeview</param>
    ''' <returns>Retorna el nodo creado y relacionado a la coleccion de nodo que se paso como parametro</returns>
    '''<remarks></remarks>
    Public Shared Function AgregarNodoEnArbol(textNode As String, ByRef coleccionNodos As TreeNodeCollection,
                                              Optional nameNode As String = Nothing, Optional tagNode As Object = Nothing,
                                             Optional checkedNode As Boolean = False, Optional imgNode As Integer = 0) As TreeNode
        'Creando el treenode a agregar
        Dim nodeNew As New TreeNode
        nodeNew.Text = textNode
        nodeNew.Tag = tagNode
        nodeNew.Checked = checkedNode
        nodeNew.ImageIndex = imgNode
        nodeNew.SelectedImageIndex = imgNode
        nodeNew.Name = nameNode

        'Buscando el nodo si existe o no
        For Each _treeNode As TreeNode In coleccionNodos
            ' Only the direct children of the collection are searched. A match returns the
            ' existing node unchanged, and the new text, tag, check state and image are dropped.
            ' A call without nameNode searches nothing (Nothing and "" compare equal in VB, so
            ' it would find the first unnamed node) and always adds its node.
            If nameNode IsNot Nothing AndAlso _treeNode.Name = nodeNew.Name Then
                Return _treeNode
            End If
        Next

        coleccionNodos.Add(nodeNew)

        ' IndexOf finds the node just added, so this returns nodeNew itself.
        Return coleccionNodos(coleccionNodos.IndexOf(nodeNew))

    End Function


    ''' <summary>
    ''' Crea copia exacta de un objeto
    ''' </summary>
    ''' <param name="_objetoAClonar"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function Clonar(_objetoAClonar As Object) As Object

        Try
            Dim sb As New StringWriter
            ' XmlSerializer copies only public read/write fields and properties, and the type
            ' needs a public parameterless constructor. Private state is not carried over. Any
            ' failure returns Nothing.
            Dim xml As New XmlSerializer(_objetoAClonar.GetType)
            Dim obj As Object

            xml.Serialize(sb, _objetoAClonar)

            Dim xmlAsString As String = sb.ToString()

            sb.Close()

            Dim xml_codigos As New XmlSerializer(_objetoAClonar.GetType)

            Dim str_codigo As New StringReader(xmlAsString)

            obj = xml_codigos.Deserialize(str_codigo)

            Return obj

        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    Private Shared Function CrearArchivoEnRuta(rutaArchivo As String, nombreArchivo As String) As String

        Try
            ' Only the folder is created here. The file itself is created later by
            ' File.AppendText.
            Dim _pathNuevoArchivo As String = rutaArchivo & "\" & nombreArchivo

            ' Chequeando que no exista el archivo o la ruta 
            If Not File.Exists(_pathNuevoArchivo) AndAlso Not Directory.Exists(rutaArchivo) Then

                ' Creando la ruta
                Directory.CreateDirectory(rutaArchivo)
            End If

            ' Retornando el path del archivo
            Return _pathNuevoArchivo
        Catch ex As Exception
            ' An empty string tells Archivo_Abrir that the path could not be prepared.
            Return String.Empty
        End Try

    End Function

    ''' <summary>
    ''' Abre un archivo con la estrucrura automaticamnete
    ''' </summary>
    ''' <param name="rutaArchivo"></param>
    ''' <param name="nombreArchivo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function Archivo_Abrir(rutaArchivo As String, nombreArchivo As String) As StreamWriter
        Try
            ' The test is case-sensitive and matches ".txt" anywhere, so "a.txt.bak" passes. Or
            ' evaluates both sides, so a Nothing name throws NullReferenceException.
            If nombreArchivo = String.Empty Or nombreArchivo.Contains(".txt") = False Then
                Throw New Exception("Nombre de Archivo invalido")
            End If

            Dim pathArchivo As String = CrearArchivoEnRuta(rutaArchivo, nombreArchivo)

            If pathArchivo <> String.Empty Then
                ' An existing file is appended to, never truncated. The caller owns the writer and
                ' must close it with Archivo_Cerrar.
                Return File.AppendText(pathArchivo)
            Else
                Return Nothing
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Escribe una linea en el archivo abierto
    ''' </summary>
    ''' <param name="_archivo"></param>
    ''' <param name="Textolinea"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function Archivo_EscribirLinea(_archivo As StreamWriter, Textolinea As String) As Boolean
        Try
            ' False is returned instead of throwing, for example when the writer is already
            ' closed.
            _archivo.WriteLine(Textolinea)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Cierra el archivo
    ''' </summary>
    ''' <param name="_archivo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function Archivo_Cerrar(_archivo As StreamWriter) As Boolean
        Try
            _archivo.Flush()
            _archivo.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

#End Region

#Region "XML"
    Public Shared Function ObtenerXml_Codigos(_objetos As Object()) As XElement
        Try
            ' The members are resolved at run time by name, so each object must expose codigo. The
            ' XElement constructor runs the query immediately, so a missing member is caught here
            ' and returns Nothing.
            Return <LISTA>
                       <%= From _obj In _objetos
                           Select <ELEMENTO>
                                      <CODIGO><%= _obj.codigo %></CODIGO>
                                  </ELEMENTO> %>
                   </LISTA>
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Shared Function ObtenerXml_Nombres(_objetos As Object()) As XElement
        Try
            Return <LISTA>
                       <%= From _obj In _objetos
                           Select <ELEMENTO>
                                      <NOMBRE><%= _obj.Nombre %></NOMBRE>
                                  </ELEMENTO> %>
                   </LISTA>
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
#End Region

#Region "Tabla"


    ''' <summary>
    ''' Permite IMPORTAR DATOS DESDE UN ARCHVO EXCEL EN UN DATATABLE
    ''' </summary>
    ''' <param name="idColumnGuia">Establece una columna de Guia, la cual debe de estar vacia en los datos a importar o sera levantado un
    ''' error, esto solo funciona si el funcionario escoje un archivo de excel en formatoxls o xlsx </param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function ImportarDatosDesdeExcel(ByVal idColumnGuia As Integer) As DataTable

        'Primeramente definimos las variables con las que trabajaremos
        Dim ruta As String = ""
        ' Only a sheet named Hoja1 is read, its first row as the column names.
        Dim nomHoja As String = "Hoja1"

        'creamos el objeto opendialog nos servira para elegir el fichero de origen
        Dim dialogo As New OpenFileDialog
        'Creamos el datatable que recibira los datos
        Dim dataTa As New DataTable
        Dim dtbtemp As New DataTable
        Dim strComando As New OdbcDataAdapter

        Try

            dialogo.InitialDirectory = "c:\"
            dialogo.Filter = "Excel (*.xls);(*.xlsx)|*.xls;*xlsx"
            dialogo.FilterIndex = 2
            dialogo.RestoreDirectory = True

            If dialogo.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If dialogo.FileName.Length > 0 Then
                    ruta = dialogo.FileName
                    'una vez cargado el excel para exportarlo procedemos a realizar la extraccion
                    'Antes de iniciar el proceso validaremos que el fichero exista y no este abierto
                    If IO.File.Exists(ruta) Then

                        Dim _dtb As DataTable
                        Dim _filas As DataRow()

                        If Not IsFileOpen(ruta) Then

                            Dim _dts As New DataTable("TestTable")
                            ' A file that is not an .xls or .xlsx book fails into the error message.
                            LlenarDesdeExcel(ruta, nomHoja, _dts)

                            'despues de obtener el datatable se procede a validarlo o trabajarlo
                            _dtb = _dts.Clone

                            'Despues de enlazado el datatable se puede trabajar directamente con el o desagregarlo
                            _filas = _dts.Select()

                            'Ahora se valida el datatable filtrando todos los datos que no aplican
                            'filtramos todos aquellos datos que contengan en el deductivo igual a vacio "" por medio de la funcion de empty de visual
                            For i As Integer = 0 To _filas.Count - 1

                                'validamos que la columna de guia para llenar no se vacia o null
                                Select Case True
                                    ' Import stops at the first row whose guide column is empty.
                                    ' Rows after it are dropped even if they hold data.
                                    ' idColumnGuia is a zero-based column index.
                                    Case _filas(i)(idColumnGuia) Is DBNull.Value
                                        'de que el deductivo es vacio o null salimos del recorrido y dejamos de leer mas datos
                                        Exit For
                                    Case Else
                                        'importamos todo lo contenido en la fila actual hacia el nuevo datatable validado
                                        _dtb.ImportRow(_filas(i))
                                End Select
                            Next
                            ' _dtb has the schema of the sheet and only the rows before the first
                            ' empty guide cell.
                            Return _dtb
                        Else
                            MsgBox("El archivo: " & " " & ruta & ", " & "se encuentra abierto debe cerrarlo", MsgBoxStyle.Exclamation + vbOKOnly + vbDefaultButton1)
                        End If
                    Else
                        MsgBox("No se ha encontrado el archivo: " & ruta, MsgBoxStyle.Exclamation + vbOKOnly + vbDefaultButton1)
                    End If

                End If
            Else
                'no se ha elegido ningun archivo
                dtbtemp = Nothing
                ' Cancelling the dialog returns Nothing.
                Return dtbtemp
            End If

        Catch ex As Exception
            MessageBox.Show("Error: Imposible completar la operacion de importar datos desde excel. Detalle: " & ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' A missing or open file, or any error, returns an empty DataTable with no columns, unlike
        ' the Nothing returned on cancel.
        Return dtbtemp
    End Function

    ''' <summary>
    ''' Fills tabla with the sheet named hoja of an .xls or .xlsx file, its first row as the column
    ''' names (as HDR=YES did) and its empty cells as DBNull. A file without that sheet raises an
    ''' error.
    ''' </summary>
    Public Shared Sub LlenarDesdeExcel(ByVal ruta As String, ByVal hoja As String, ByVal tabla As DataTable)
        Using archivo As FileStream = File.OpenRead(ruta), libro As ExcelDataReader.IExcelDataReader = ExcelDataReader.ExcelReaderFactory.CreateReader(archivo)
            While libro.Name <> hoja
                If Not libro.NextResult() Then Throw New ApplicationException("El archivo no tiene la hoja " & hoja)
            End While
            If libro.Read() Then
                For c As Integer = 0 To libro.FieldCount - 1
                    tabla.Columns.Add(Convert.ToString(libro.GetValue(c)), GetType(Object))
                Next
            End If
            While libro.Read()
                tabla.Rows.Add(Enumerable.Range(0, libro.FieldCount).Select(Function(c) libro.GetValue(c)).ToArray())
            End While
        End Using
    End Sub

    Private Shared Function IsFileOpen(ByVal filePath As String) As Boolean
        ' Returns True only when the file cannot be opened for writing with an IOException, such
        ' as when another program holds it open.
        Dim flag As Boolean = False ' Assume the file exists, but isn't open until we discover otherwise
        Try
            ' OpenWrite does not truncate, and this method is only called after File.Exists. An
            ' UnauthorizedAccessException, for a read-only file, is not caught here and reaches
            ' the caller's error message.
            IO.File.OpenWrite(filePath).Close()
        Catch ex As IO.IOException
            flag = True
        End Try
        Return flag
    End Function

#End Region

#End Region

End Class
