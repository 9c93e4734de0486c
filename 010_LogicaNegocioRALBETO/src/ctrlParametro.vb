' Moves parameter and system records between the data layer and Windows Forms grids, and saves
' edited parameters as XML. A typical round trip loads a list with ObtenerParametros or
' ObtenerParametrosEditable and shows it with AsociarParametrosEnGrid.
' CargarValoresGridEnParametros then copies the user's edits back into the same list objects,
' ExisteParametroRequeridoSinValor checks it, and ActualizarParametro saves it. The only state
' kept between calls is _cargarValoresGridEnParametros, which turns read-back into a no-op while a
' grid is being filled.
Imports System.Drawing
Imports System.Windows.Forms
Imports EntidadNegocio.RALBETO
Imports Dato.RALBETO

Public Class ctrlParametro

    Private _adParametro As New AdParametro
    Private _parametros As New List(Of Parametro)
    Private _sistemas As New List(Of Sistema)
    ''' <summary>
    ''' Starts True and is False only while AsociarParametrosEnGrid runs, so a read-back made during
    ''' row building leaves the parameters untouched.
    ''' </summary>
    Private _cargarValoresGridEnParametros As Boolean = True


#Region "Metodos Publicos"

    Public Function ObtenerParametros(Optional ByVal _modulo As String = "") As List(Of Parametro)
        Try
            Return _adParametro.ObtenerParametros(_modulo)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerParametrosEditable(Optional ByVal _modulo As String = "") As List(Of Parametro)
        Try
            Return _adParametro.ObtenerParametrosEditable(_modulo)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The list should already hold the grid's values, so CargarValoresGridEnParametros must run
    ''' before this.
    ''' </summary>
    Public Function ActualizarParametro(ByVal _listParametro As List(Of Parametro)) As Boolean
        Try
            Return _adParametro.ActualizarParametro(ObtenerXml_ListaParametro(_listParametro))
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Each parameter becomes one DETALLE holding its Idn and Valor; for example, Idn 5 with Valor
    ''' "10" gives DETALLE(IPARAMETRO 5, VALOR 10). A Nothing list fails on Count and the exception
    ''' is rethrown.
    ''' </summary>
    Private Function ObtenerXml_ListaParametro(ByVal _listParametro As List(Of Parametro)) As XElement
        Try

            If _listParametro.Count > 0 Then
                Return New XElement("MAESTRO",
        From r In _listParametro
        Select New XElement("DETALLE",
            New XElement("IPARAMETRO", r.Idn),
            New XElement("VALOR", r.Valor)))
            Else
                ' An empty list still yields one DETALLE whose IPARAMETRO and VALOR have empty
                ' content, so the data layer never receives a bare MAESTRO.
                Dim xmlRetornar As New XElement(XName.Get("MAESTRO", ""))

                Dim xmlDetalle As New XElement(XName.Get("DETALLE", ""))
                Dim xmlIdParametro As New XElement(XName.Get("IPARAMETRO", ""))
                xmlIdParametro.Add("")
                xmlDetalle.Add(xmlIdParametro)

                Dim xmlValor As New XElement(XName.Get("VALOR", ""))
                xmlValor.Add("")
                xmlDetalle.Add(xmlValor)
                'agrego el nodo detalle
                xmlRetornar.Add(xmlDetalle)
                Return xmlRetornar
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Failures are recorded through RegistrarExcepcion under the type name plus
    ''' ".ObtenerSistemas", then replaced by an ApplicationException carrying only that name.
    ''' </summary>
    Public Function ObtenerSistemas(CODSISTEMA As String, Optional ByVal MODULO As String = "") As List(Of Sistema)
        Dim _xListSistema As New List(Of Sistema)
        Try
            _xListSistema = _adParametro.ObtenerSistemas(CODSISTEMA, MODULO)
        Catch ex As Exception
            Dim ex_log As New Utilidad.Excepcion.Excepcion(ToString & ".ObtenerSistemas")
            ex_log.RegistrarExcepcion(ex)
            Throw New ApplicationException("Error en capa  logica: " & ToString & ".ObtenerSistemas")
        End Try
        Return _xListSistema
    End Function

    ''' <summary>
    ''' Columns are rebuilt on every call, so repeated calls do not stack duplicates; only the
    ''' description column is visible.
    ''' </summary>
    Public Sub AsociarSistemasEnGrid(ByVal _sistemas As List(Of Sistema), ByVal _grid As DataGridView)
        Try
            _grid.AllowUserToAddRows = False
            _grid.RowHeadersVisible = False
            _grid.Columns.Clear()
            _grid.Rows.Clear()

            'columna id del Sistema
            Dim col0 As New DataGridViewTextBoxColumn()
            col0.Name = "colId"
            col0.HeaderText = "Id"
            col0.DataPropertyName = "IdSistema"
            col0.Width = 10
            col0.ReadOnly = True
            col0.Visible = False

            'columna Codigo del Sistema
            Dim col1 As New DataGridViewTextBoxColumn()
            col1.Name = "colCodigo"
            col1.HeaderText = "Codigo"
            col1.DataPropertyName = "Codigo"
            col1.Width = 100
            col1.ReadOnly = True
            col1.Visible = False

            'columna descripcion del Sistema
            Dim col2 As New DataGridViewTextBoxColumn
            col2.Name = "colDescripcion"
            col2.HeaderText = "Sistema"
            col2.DataPropertyName = "Descripcion"
            col2.Width = 200
            col2.ReadOnly = True
            col2.Visible = True

            Dim Columnas As DataGridViewColumn() = {col0, col1, col2}
            _grid.Columns.AddRange(Columnas)

            'DataSource
            _grid.AutoGenerateColumns = False
            ' With AutoGenerateColumns off, only the three columns above appear, matched to
            ' Sistema properties through DataPropertyName; clearing DataSource first forces a
            ' rebind even when the same list is passed again.
            _grid.DataSource = Nothing
            _grid.DataSource = _sistemas

        Catch ex As Exception


            Dim ex_log As New Utilidad.Excepcion.Excepcion(ToString & ".AsociarSistemasEnGrid")
            ex_log.RegistrarExcepcion(ex)
            Throw New ApplicationException("Error en capa  logica: " & ToString & ".AsociarSistemasEnGrid")
        End Try
    End Sub

    ''' <summary>
    ''' Builds rows by hand instead of binding, because the value cell's type depends on the
    ''' parameter. The column order (hidden id, description, value, marker) is what
    ''' CargarValoresGridEnParametros reads back by index 0 and 2.
    ''' </summary>
    Public Sub AsociarParametrosEnGrid(ByVal _parametros As List(Of Parametro), ByVal _gridParametros As DataGridView)

        Try
            ' If an exception escapes, this stays False and read-back does nothing until a later
            ' call here completes.
            _cargarValoresGridEnParametros = False

            _gridParametros.AllowUserToAddRows = False
            _gridParametros.RowHeadersVisible = False
            _gridParametros.Columns.Clear()
            _gridParametros.Rows.Clear()

            Dim Fila As New DataGridViewRow

            Dim Columna_Id As New DataGridViewTextBoxCell
            Dim Columna_Descripcion As New DataGridViewTextBoxCell
            Dim Columna_valor As DataGridViewCell
            Dim comboCell As New DataGridViewComboBoxCell
            Dim Columna_requerido As New DataGridViewTextBoxCell

            Dim Columna_valorCheck As New DataGridViewComboBoxCell

            Dim col0 As New DataGridViewTextBoxColumn()
            col0.Name = "celId"
            col0.HeaderText = "Id"
            col0.Width = 5
            col0.ReadOnly = True
            col0.Visible = False

            'Columna: Descripcion
            Dim col1 As New DataGridViewTextBoxColumn()
            col1.Name = "celParametro"
            col1.HeaderText = "Parametro"
            col1.Width = 340
            col1.ReadOnly = True
            col1.Visible = True

            'Columna: valor 
            Dim col2 As New DataGridViewTextBoxColumn()
            col2.Name = "celValor"
            col2.HeaderText = "Valor"
            col2.Width = 360
            col2.ReadOnly = False
            col2.Visible = True


            Dim col3 As New DataGridViewTextBoxColumn()
            col3.Name = "celRequerido"
            col3.HeaderText = ""
            col3.Width = 15
            col3.ReadOnly = True
            col3.Visible = True
            col3.Resizable = DataGridViewTriState.False
            col3.ToolTipText = "Indica con el caracter * si el dato es requerido."


            Dim Columnas As DataGridViewColumn() = {col0, col1, col2, col3}
            _gridParametros.Columns.AddRange(Columnas)

            For Each _parametro As Parametro In _parametros

                ' Fresh cells are created for every row, because a cell instance can belong to
                ' only one row.
                Fila = New DataGridViewRow

                'Id Parametro
                Columna_Id = New DataGridViewTextBoxCell
                Columna_Id.Value = _parametro.Idn

                'Descripcion
                Columna_Descripcion = New DataGridViewTextBoxCell
                Columna_Descripcion.Value = _parametro.Descripcion

                'dependiendo del tipo de dato
                If _parametro.TipoDato = "B" Then
                    Columna_valorCheck = New DataGridViewComboBoxCell
                    Columna_valorCheck.Items.Add("Si")
                    Columna_valorCheck.Items.Add("No")
                    Columna_valorCheck.FlatStyle = FlatStyle.Flat

                    ' Boolean values: "1" shows as Si, any other non-empty text as No, and an
                    ' empty value leaves the combo blank.
                    If _parametro.Valor = String.Empty Then
                        Columna_valorCheck.Value = ""

                    Else
                        Columna_valorCheck.Value = IIf(_parametro.Valor = "1", "Si", "No")
                    End If

                    Columna_valor = Columna_valorCheck

                Else

                    ' The combo stores Valor and shows Descripcion; the stored Valor is
                    ' preselected only when it matches an allowed entry, otherwise the cell starts
                    ' blank.
                    If _parametro.ValoresPermitidos.Count > 0 Then
                        comboCell = New DataGridViewComboBoxCell()
                        comboCell.FlatStyle = FlatStyle.Flat
                        comboCell.DataSource = Nothing
                        comboCell.DataSource = _parametro.ValoresPermitidos
                        comboCell.ValueMember = "Valor"
                        comboCell.DisplayMember = "Descripcion"
                        If _parametro.Valor <> String.Empty Then
                            Dim idValor As String = _parametro.Valor
                            If _parametro.ValoresPermitidos.Exists(Function(x) x.Valor = idValor) Then
                                comboCell.Value = _parametro.ValoresPermitidos.Find(Function(x) x.Valor = idValor).Valor

                            End If

                        End If
                        Columna_valor = comboCell
                    Else


                        Dim cell As New System.Windows.Forms.DataGridViewTextBoxCell

                        With cell
                            .Value = _parametro.Valor
                            ' Free-text input is limited to Longitud characters.
                            .MaxInputLength = _parametro.Longitud
                        End With
                        Columna_valor = cell

                    End If



                End If


                'Requerido
                Columna_requerido = New DataGridViewTextBoxCell
                ' The red asterisk is display only; the real check is
                ' ExisteParametroRequeridoSinValor.
                Columna_requerido.Value = IIf(_parametro.Requerido, "*", "")
                Columna_requerido.Style.ForeColor = Color.Red

                Fila.Cells.AddRange(Columna_Id, Columna_Descripcion, Columna_valor, Columna_requerido)


                'Agregamos la fila al Grid
                _gridParametros.Rows.Add(Fila)
                _gridParametros.Refresh()

            Next
            _cargarValoresGridEnParametros = True


        Catch ex As Exception


            Dim ex_log As New Utilidad.Excepcion.Excepcion(ToString & ".AsociarParametrosEnGrid")
            ex_log.RegistrarExcepcion(ex)
            Throw New ApplicationException("Error en capa  logica: " & ToString & ".AsociarParametrosEnGrid")
        End Try

    End Sub

    ''' <summary>
    ''' Copies the value column back into the matching Parametro by Idn. Every Idn in the grid must
    ''' exist in _parametros, or the Nothing lookup fails and surfaces as an ApplicationException.
    ''' </summary>
    Public Sub CargarValoresGridEnParametros(ByVal _parametros As List(Of Parametro), ByVal _gridParametros As DataGridView)
        Try
            If _cargarValoresGridEnParametros = True Then
                Dim valor As String = String.Empty
                Dim idParametro As Integer = 0
                Dim valorCombo As String = String.Empty


                ' Commits the cell still being edited, so FormattedValue below returns its new
                ' text.
                _gridParametros.EndEdit()
                For Each _row As DataGridViewRow In _gridParametros.Rows

                    idParametro = _row.Cells(0).Value
                    Dim _par As Parametro = _parametros.Find(Function(x) x.Idn = idParametro)

                    ' Reverses the display mapping: Si becomes "1", other non-empty text becomes
                    ' "0", and blank stays empty.
                    If _par.TipoDato = "B" Then
                        If _row.Cells(2).FormattedValue = String.Empty Then
                            valor = String.Empty
                        Else
                            valor = IIf(_row.Cells(2).FormattedValue = "Si", "1", "0")
                        End If

                    Else

                        If _par.ValoresPermitidos.Count > 0 Then

                            ' A combo's FormattedValue is the shown Descripcion, mapped back to
                            ' Valor; for example, an entry with Valor "01" and Descripcion "Soles"
                            ' turns a row showing Soles into "01".
                            valorCombo = _row.Cells(2).FormattedValue
                            If valorCombo = String.Empty Then
                                valor = String.Empty
                            Else
                                If _par.ValoresPermitidos.Exists(Function(x) x.Descripcion = valorCombo) Then
                                    valor = _par.ValoresPermitidos.Find(Function(x) x.Descripcion = valorCombo).Valor
                                End If
                            End If
                        Else

                            valor = _row.Cells(2).FormattedValue
                        End If
                    End If

                    _par = Nothing

                    ' This writes into the caller's own list objects, so ActualizarParametro later
                    ' sees the edits.
                    If _parametros.Exists(Function(x) x.Idn = idParametro) Then
                        _parametros.Find(Function(x) x.Idn = idParametro).Valor = valor
                    End If

                Next

            End If

        Catch ex As Exception
            Dim ex_log As New Utilidad.Excepcion.Excepcion(ToString & ".CargarParametrosEnGrid")
            ex_log.RegistrarExcepcion(ex)
            Throw New ApplicationException("Error en capa  logica: " & ToString & ".CargarParametrosEnGrid")
        End Try
    End Sub

    ''' <summary>
    ''' True when a Requerido parameter has a Nothing or empty Valor; an empty list gives False.
    ''' </summary>
    Public Function ExisteParametroRequeridoSinValor(_parametros As List(Of Parametro)) As Boolean
        Try
            If _parametros.Exists(Function(p) p.Requerido = True And String.IsNullOrEmpty(p.Valor) = True) Then
                Return True
            End If

            Return False

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' CInt turns "3" into 3; non-numeric text raises an exception that is rethrown.
    ''' </summary>
    Public Function ObtenerParametroCorreo(ByVal _tipoDocumento As String) As Correo
        Try
            Return _adParametro.ObtenerParametroCorreo(CInt(_tipoDocumento))
        Catch ex As Exception
            Throw ex
        End Try
    End Function




#End Region

End Class
