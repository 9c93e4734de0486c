Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.RALBETO
Imports Presentacion.Plantilla

Public Class frmParametro
    Private _ctrlParametro As New ctrlParametro
    Private _sistemas As New List(Of Sistema)
    Private _listParametro As New List(Of Parametro)
    Private _tipoP As String

#Region "Constructor"
    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        Try
            _listParametro = _ctrlParametro.ObtenerParametrosEditable("")
            _sistemas = _ctrlParametro.ObtenerSistemas("", "")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
    End Sub

    Public Sub New(ByVal _codSistema As String, ByVal _codModulo As String)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        Try
            ' Only the editable parameters of the given module are loaded, while the system list
            ' is not filtered.
            _listParametro = _ctrlParametro.ObtenerParametrosEditable(_codModulo)
            _sistemas = _ctrlParametro.ObtenerSistemas("", "")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try


        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub
#End Region

#Region "Eventos"
    Private Sub frmParametros_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            'Carga información de la grilla de sistemas
            Call _ctrlParametro.AsociarSistemasEnGrid(_sistemas, dgSistema)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub dgSistema_SelectionChanged(sender As Object, e As EventArgs) Handles dgSistema.SelectionChanged
        Try
            ' Grid edits are copied into the list before the grid is rebound to another system.
            ' Without this step, edits made under the previous system would be lost.
            If dgParametros.RowCount > 0 Then
                'Almacena los valores modificados de la grilla en el listado
                Call _ctrlParametro.CargarValoresGridEnParametros(_listParametro, dgParametros)
            End If
            If dgSistema.CurrentRow IsNot Nothing Then
                'Iniciar columna
                Dim codigoSistema As String = ""
                ' DataBoundItem must be a Sistema, otherwise the cast throws.
                codigoSistema = CType(dgSistema.CurrentRow.DataBoundItem, Sistema).Codigo
                ' The tax parameter drops out of the grid once its value is "1" but stays in
                ' _listParametro, so it is still validated and saved. The same filter appears in
                ' btnCancelar_Click and btnGuardar_Click and should be kept in step with this one.
                If _listParametro.Exists(Function(a) a.Codigo = "IMPUESTO_IGTF" And a.Valor = "1") Then
                    'Carga información en la grilla de parámetros respectivos al sistema
                    Call _ctrlParametro.AsociarParametrosEnGrid(_listParametro.FindAll(Function(p) p.Sistema = codigoSistema And p.Codigo <> "IMPUESTO_IGTF"), dgParametros)
                Else
                    'Carga información en la grilla de parámetros respectivos al sistema
                    Call _ctrlParametro.AsociarParametrosEnGrid(_listParametro.FindAll(Function(p) p.Sistema = codigoSistema), dgParametros)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub btnSalir_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Try
            ' Rebinds from the list, which discards edits not yet copied into it. Edits already
            ' stored by a system change stay in the list.
            dgParametros.Refresh()
            'Iniciar columna
            Dim codigoSistema As String = ""
            'Almacena el código del sistema seleccionado actualmente en la grilla
            codigoSistema = CType(dgSistema.CurrentRow.DataBoundItem, Sistema).Codigo
            If _listParametro.Exists(Function(a) a.Codigo = "IMPUESTO_IGTF" And a.Valor = "1") Then
                'Carga información en la grilla de parámetros respectivos al sistema
                Call _ctrlParametro.AsociarParametrosEnGrid(_listParametro.FindAll(Function(p) p.Sistema = codigoSistema And p.Codigo <> "IMPUESTO_IGTF"), dgParametros)
            Else
                'Carga información en la grilla de parámetros respectivos al sistema
                Call _ctrlParametro.AsociarParametrosEnGrid(_listParametro.FindAll(Function(p) p.Sistema = codigoSistema), dgParametros)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click
        Try
            ' Commits the cell still in edit so its value is read by
            ' CargarValoresGridEnParametros.
            dgParametros.EndEdit()
            If _listParametro.Count > 0 Then
                'Almacena nuevos valores en el listado
                Call _ctrlParametro.CargarValoresGridEnParametros(_listParametro, dgParametros)
                ' The whole list is checked, across all systems, so a required value missing in a
                ' system not shown also blocks the save. It returns before any ActualizarParametro
                ' call, so nothing is stored.
                If _ctrlParametro.ExisteParametroRequeridoSinValor(_listParametro) Then
                    MessageBox.Show("Existen parametros requeridos por definir", "Guardar Parametro", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If
            'Actualiza valores de los parametros
            For Each _parametro In _listParametro
                Call _ctrlParametro.ActualizarParametro(_listParametro)
            Next
            'Si no hay excepción se enviara una respuesta favorable del guardado
            DialogResult = DialogResult.OK
            ' Setting DialogResult closes a modal form once this handler returns, which raises the
            ' close prompt in FormClosing. Answering No there keeps the form open.
            MessageBox.Show("Parametros Configurados con éxito", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            'Iniciar columna
            Dim codigoSistema As String = ""
            'Almacena el código sobre el cual se ma refrescar los valores.
            codigoSistema = CType(dgSistema.CurrentRow.DataBoundItem, Sistema).Codigo
            ' Rebuilds the grid after saving, so a tax parameter just set to "1" disappears at
            ' this point.
            If _listParametro.Exists(Function(g) g.Codigo = "IMPUESTO_IGTF" And g.Valor = "1") Then
                'Carga información en la grilla de parámetros respectivos al sistema
                Call _ctrlParametro.AsociarParametrosEnGrid(_listParametro.FindAll(Function(p) p.Sistema = codigoSistema And p.Codigo <> "IMPUESTO_IGTF"), dgParametros)
            Else
                'Carga información en la grilla de parámetros respectivos al sistema
                Call _ctrlParametro.AsociarParametrosEnGrid(_listParametro.FindAll(Function(p) p.Sistema = codigoSistema), dgParametros)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub dgParametros_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgParametros.EditingControlShowing
        Try
            'Valida opciones porcada valor del parametros
            Call ValidarParametros(_listParametro, dgParametros, e)
            ' This runs after the type-based format from ValidarParametros, and only on the
            ' celValor column.
            If dgParametros.Columns(dgParametros.CurrentCell.ColumnIndex).Name = "celValor" Then
                'Formato de la columna según tipo de dato
                Call UtilidadPlantilla.FormatoCeldaGrid(dgParametros, e, dgParametros.CurrentCell.ColumnIndex, Plantilla.UtilidadPlantilla.TipoFormato.Texto)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


    ''' <summary>
    ''' Se deshabilita el evento de error en la grilla
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgParametros_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgParametros.DataError
        ' Handling this event stops the grid from showing its default error dialog for values it
        ' cannot convert.
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Se deshabilita el evento de error en la grilla
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgSistema_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgSistema.DataError
        ' Handling this event stops the grid from showing its default error dialog for values it
        ' cannot convert.
        e.Cancel = True
    End Sub

#End Region

#Region "Metodos"
    Public Sub ValidarParametros(_parametros As List(Of Parametro), _gridParametros As DataGridView, e As DataGridViewEditingControlShowingEventArgs)
        Try
            Dim _idn As Integer = 0
            If _gridParametros.Rows.Count > 0 AndAlso _gridParametros.CurrentRow IsNot Nothing Then
                ' The first cell holds the parameter Idn. A non-numeric value throws, the
                ' exception is swallowed, and no type format is applied.
                _idn = CInt(_gridParametros.CurrentRow.Cells(0).Value)
            Else
                Exit Sub
            End If

            If _parametros.Exists(Function(p) p.Idn = _idn) Then
                ' TipoDato is upper-cased so that lowercase type codes still match the cases
                ' below. Find returns the first parameter with this Idn.
                Dim _tipoP As String = _parametros.Find(Function(f) f.Idn = _idn).TipoDato.ToUpper
                'Formato de la columna según tipo de dato
                Select Case _tipoP
                    Case "V"
                        Call UtilidadPlantilla.FormatoCeldaGrid(_gridParametros, e, enuColumnaParametro.Valor, Plantilla.UtilidadPlantilla.TipoFormato.Alfanumerico)
                    Case "I"
                        Call UtilidadPlantilla.FormatoCeldaGrid(_gridParametros, e, enuColumnaParametro.Valor, Plantilla.UtilidadPlantilla.TipoFormato.Entero)
                    Case "N"
                        Call UtilidadPlantilla.FormatoCeldaGrid(_gridParametros, e, enuColumnaParametro.Valor, Plantilla.UtilidadPlantilla.TipoFormato.Decimal)
                    ' Type "D" gets free alphanumeric input, the same as unknown types.
                    Case "D"
                        Call UtilidadPlantilla.FormatoCeldaGrid(_gridParametros, e, enuColumnaParametro.Valor, Plantilla.UtilidadPlantilla.TipoFormato.Alfanumerico)
                    ' Type "B" is entered as an integer.
                    Case "B"
                        Call UtilidadPlantilla.FormatoCeldaGrid(_gridParametros, e, enuColumnaParametro.Valor, Plantilla.UtilidadPlantilla.TipoFormato.Entero)
                    Case "L"
                        Call UtilidadPlantilla.FormatoCeldaGrid(_gridParametros, e, enuColumnaParametro.Valor, Plantilla.UtilidadPlantilla.TipoFormato.Flotante)
                    Case Else
                        Call UtilidadPlantilla.FormatoCeldaGrid(_gridParametros, e, enuColumnaParametro.Valor, Plantilla.UtilidadPlantilla.TipoFormato.Alfanumerico)
                End Select
            End If

        Catch ex As Exception

        End Try
    End Sub
#End Region

    Private Sub frmParametro_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' The prompt appears on every close, including the one triggered by a successful save.
        If MessageBox.Show("¿Está Seguro de Cerrar la Ventana?", "Salir", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            e.Cancel = True
        End If

    End Sub
End Class
