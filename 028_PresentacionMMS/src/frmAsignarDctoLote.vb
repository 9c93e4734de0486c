' A modal dialog that shows a supplier's DescuentoProveedor list in a grid and lets the user pick
' an active product type and a regulated flag. The constructor takes the list and the supplier,
' and Load fills the combo, grid and supplier label. Moving through the grid refreshes the type
' and packing-unit labels for the current row. On accept, the form keeps only the entries with
' Valor above zero and stores the chosen type and flag, so the caller should read Descuentos,
' TipoProducto and AplicarRegulado after an OK result.
#Region "Librerias"
Imports EntidadNegocio.General
Imports LogicaNegocio.General
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS
#End Region

Public Class frmAsignarDctoLote
    Inherits Plantilla.FrmPlantilla

#Region "Atributos"
    Private _tipos As List(Of TipoProducto)
    Private _categorias As List(Of Categoria)
    Private _listaDctos As List(Of DescuentoProveedor)
    Private _tipoProducto As Integer
    Private _aplicarRegulado As Boolean = False
    Private _prov As Proveedor
#End Region

#Region "Propiedades"
    Public Property Descuentos As List(Of DescuentoProveedor)
        Get
            Return _listaDctos
        End Get
        Set(value As List(Of DescuentoProveedor))
            _listaDctos = value
        End Set
    End Property

    Public Property TipoProducto As Integer
        Get
            Return _tipoProducto
        End Get
        Set(value As Integer)
            _tipoProducto = value
        End Set
    End Property

    Public Property AplicarRegulado As Boolean
        Get
            Return _aplicarRegulado
        End Get
        Set(value As Boolean)
            _aplicarRegulado = value
        End Set
    End Property

#End Region

#Region "Constructor"
    ''' <summary>
    ''' The list passed in is both what the grid shows and what Descuentos returns until accept
    ''' filters it. The supplier is used only for its Descripcion on load.
    ''' </summary>
    Public Sub New(ByVal _lstDescuentosProv As List(Of DescuentoProveedor), ByVal _proveedor As Proveedor)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _tipos = New List(Of TipoProducto)
        _categorias = New List(Of Categoria)
        _listaDctos = _lstDescuentosProv
        _prov = New Proveedor
        _prov = _proveedor
    End Sub

#End Region

#Region "Metodos Privados"
    ''' <summary>
    ''' Funcion que carga los tipos de producto en lista.
    ''' </summary>
    Private Sub frmAsignarDctoLote_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Centers the form in the screen's working area, for example (1920 - 800) \ 2 = 560 for
        ' the left edge.
        Dim left As Integer = (My.Computer.Screen.WorkingArea.Width - Me.Width) \ 2
        Dim top As Integer = (My.Computer.Screen.WorkingArea.Height - Me.Height) \ 2
        Me.Location = New Point(left, top)

        ' The types must be loaded before MostrarTipos binds them to the combo.
        CargarTipos()
        MostrarTipos()
        MostrarDescuentos()
        lblProveedor.Text = _prov.Descripcion
    End Sub

    Private Sub frmAsignarDctoLote_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub
#End Region

#Region "Metodos Publicos"
    Public Sub CargarTipos()
        Dim _ctrlTipos As New CtrlTipoProducto
        ' Asks the controller again on each call, keeps only records whose status is active, and
        ' sorts them by Descripcion.
        _tipos = (From f In _ctrlTipos.ObtenerItems Where f.Estatus = EnumEstatus.Registro.Activo Order By f.Descripcion).ToList
    End Sub
    Public Sub MostrarTipos()
        ' With ValueMember set to Id, cmbTipo.SelectedValue returns the type's Id, which the
        ' accept handler reads.
        Me.cmbTipo.ValueMember = "Id"
        Me.cmbTipo.DisplayMember = "Descripcion"
        Me.cmbTipo.DataSource = _tipos
    End Sub
    Private Sub MostrarDescuentos()
        Try
            dgDescuentos.AutoGenerateColumns = False
            InicializarInfoDescuentos()
            ' If the list is empty, CurrentCell is Nothing and the resulting exception is
            ' swallowed by the empty Catch.
            dgDescuentos.DataSource = Nothing
            If _listaDctos IsNot Nothing Then
                dgDescuentos.DataSource = _listaDctos
                dgDescuentos.CurrentCell.Selected = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub InicializarInfoDescuentos()
        InfoTipoDesc.Text = String.Empty
        valorInfoTipoDesc.Text = String.Empty
        infoUniEmpaque.Text = String.Empty
        valorinfoUniEmpaque.Text = String.Empty
    End Sub

    Private Sub MostrarInfoDescuentos()
        Try
            InicializarInfoDescuentos()
            ' Labels stay blank when the grid has no rows or the current cell has no value.
            If dgDescuentos.RowCount > 0 AndAlso dgDescuentos.CurrentCell.Value IsNot Nothing Then
                Dim _item As DescuentoProveedor = dgDescuentos.CurrentRow.DataBoundItem
                InfoTipoDesc.Text = "Tipo:"
                ' A false EsLineal is shown as "Cascada".
                valorInfoTipoDesc.Text = IIf(_item.EsLineal, "Lineal", "Cascada")

                infoUniEmpaque.Text = "Unid:"
                valorinfoUniEmpaque.Text = _item.UnidadEmpaque
                _item = Nothing
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub dgDescuentos_SelectionChanged(sender As Object, e As EventArgs) Handles dgDescuentos.SelectionChanged
        Try
            ' Exceptions rethrown by MostrarInfoDescuentos are dropped here, so a bad row only
            ' leaves the labels blank.
            MostrarInfoDescuentos()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkTipoProd_CheckedChanged(sender As Object, e As EventArgs) Handles chkTipoProd.CheckedChanged
        If chkTipoProd.Checked Then
            CargarTipos()
            MostrarTipos()
        End If
    End Sub

    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Me.DialogResult = Windows.Forms.DialogResult.OK
        ' For example, values 5, 0 and 3 leave two entries. The fields are assigned after
        ' DialogResult is set but before control returns to the caller.
        _listaDctos = (From d As DescuentoProveedor In _listaDctos Where d.Valor > 0 Select d).ToList
        _tipoProducto = cmbTipo.SelectedValue()
        _aplicarRegulado = chkRegulado.Checked
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        ' Closes without setting OK, so the properties keep the values the dialog started with.
        Me.Close()
    End Sub
#End Region

End Class
