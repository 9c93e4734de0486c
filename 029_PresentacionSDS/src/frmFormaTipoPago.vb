Imports EntidadNegocio.FMS
Imports EntidadNegocio.General
Imports LogicaNegocio.FMS

''' <summary>
''' The system's payment forms and, for each fiscal printer (1 to 10), the printer's payment type
''' each one is printed as, with its configuration type (CtrlTipoPago: USP_CONFORMAPAGOSISTEMA,
''' USP_CONFORMAPAGOIMPRESORA, USP_CONCONFIGURACIONTIPOPAGO). The blank last line adds a payment
''' form (the grid's own new row is off: Mono's grid drops it when the cell is left, and crashes);
''' Guardar sends the rows edited (USP_ACTFORMATIPOPAGOXML). The main window opens it only while
''' no register is open.
''' </summary>
Public Class frmFormaTipoPago

#Region "Atributos"
    Private _ctrlTipoPago As New CtrlTipoPago
    Private _listaFormas As New System.ComponentModel.BindingList(Of TipoPago)
#End Region

#Region "Constructor"
    Public Sub New()
        InitializeComponent()
        dgFormaTipoPago.AutoGenerateColumns = False
    End Sub
#End Region

#Region "Procedimientos"
    ''' <summary>
    ''' One combo column per fiscal printer with its payment types (0: none); a printer without
    ''' types keeps its column hidden.
    ''' </summary>
    Private Sub CargarColumnas()
        Dim _tiposImpresora As List(Of TipoPagoImpresora) = _ctrlTipoPago.ObtenerItemsTipoPagoImpresora()
        For n As Integer = 1 To 10
            Dim _impresora As Integer = n
            Dim _columna As DataGridViewComboBoxColumn = CType(dgFormaTipoPago.Columns("colImpresora" & n), DataGridViewComboBoxColumn)
            Dim _opciones As New List(Of TipoPagoImpresora) From {New TipoPagoImpresora With {.TipoPago = 0, .Descripcion = "(NINGUNO)"}}
            _opciones.AddRange(_tiposImpresora.Where(Function(t) t.NroImpresoraFiscal = _impresora))
            _columna.DataSource = _opciones
            _columna.DisplayMember = "Descripcion"
            _columna.ValueMember = "TipoPago"
            _columna.Visible = _opciones.Count > 1
        Next
        Dim _configuraciones As New List(Of EntidadNegocio.SDS.ConfigurarTipoPago) From {New EntidadNegocio.SDS.ConfigurarTipoPago With {.Id = 0, .Descripcion = "(NINGUNA)"}}
        _configuraciones.AddRange(_ctrlTipoPago.ObtenerConfiguracionTipoPago())
        colConfiguracion.DataSource = _configuraciones
        colConfiguracion.DisplayMember = "Descripcion"
        colConfiguracion.ValueMember = "Id"
    End Sub

    Public Sub ObtenerFormas()
        Try
            _listaFormas = New System.ComponentModel.BindingList(Of TipoPago)(_ctrlTipoPago.ObtenerItemsFormaTipoPago())
            _listaFormas.Add(New TipoPago With {.Status = EnumEstatus.Registro.Activo})
            dgFormaTipoPago.DataSource = Nothing
            dgFormaTipoPago.DataSource = _listaFormas
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "Eventos"
    Private Sub frmFormaTipoPago_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Presentacion.Plantilla.CeldaComboValor.Aplicar(dgFormaTipoPago)
        Try
            CargarColumnas()
            ObtenerFormas()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frmFormaTipoPago_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        MenuGuardarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

    ''' <summary>
    ''' A changed row is marked for saving: new when it has no id yet, edited otherwise. Once a
    ''' description is typed on the blank last line, another blank line follows.
    ''' </summary>
    Private Sub dgFormaTipoPago_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgFormaTipoPago.CellValueChanged
        If e.RowIndex < 0 OrElse dgFormaTipoPago.Rows(e.RowIndex).IsNewRow Then Exit Sub
        Dim _forma As TipoPago = CType(dgFormaTipoPago.Rows(e.RowIndex).DataBoundItem, TipoPago)
        If _forma Is Nothing Then Exit Sub
        _forma.Edicion = If(_forma.IdTipoPago = 0, EnumEstatus.Edicion.Nuevo, EnumEstatus.Edicion.Editado)
        If e.RowIndex = _listaFormas.Count - 1 AndAlso Trim(_forma.Descripcion) <> "" Then _listaFormas.Add(New TipoPago With {.Status = EnumEstatus.Registro.Activo})
    End Sub

    Private Sub dgFormaTipoPago_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgFormaTipoPago.DataError
        e.Cancel = True
    End Sub

    Private Sub MenuGuardarCancelar1_MenuGuardar(sender As Object, e As EventArgs) Handles MenuGuardarCancelar1.MenuGuardar
        Try
            dgFormaTipoPago.EndEdit()
            Dim _lista As List(Of TipoPago) = _listaFormas.Where(Function(f) f.IdTipoPago <> 0 OrElse Trim(f.Descripcion) <> "").ToList()
            For Each _forma As TipoPago In _lista.Where(Function(f) f.Edicion <> EnumEstatus.Edicion.Normal)
                If _ctrlTipoPago.DatoDuplicado(_lista, If(_forma.Descripcion, "")) Then
                    MessageBox.Show("La forma de pago " & _forma.Descripcion & " ya existe", "Formas de Pago", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            Next
            If _ctrlTipoPago.GuardarListaTipoPagos(_lista) Then
                ObtenerFormas()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuGuardarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuGuardarCancelar1.MenuCancelar
        ObtenerFormas()
    End Sub

    Private Sub MenuGuardarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuGuardarCancelar1.MenuSalir
        Me.Close()
    End Sub
#End Region

End Class
