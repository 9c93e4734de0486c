' Lets the user edit a list of filters in a grid and then accept or undo the edits. The
' constructor gives the internal controller the caller's Filtros. Load binds that list to the grid
' and copies it. Accept leaves the edits in place, Cancel rebuilds the list from the copy, and
' Eliminar clears the filters and rebinds the grid.
Imports LogicaNegocio.RALBETO
Imports EntidadNegocio.RALBETO

Public Class frmFiltro
    Inherits FrmPlantilla
    Private _mifiltro As New LogicaNegocio.General.CtrlFiltro
    Private _listRespaldoFiltro As New List(Of EntidadNegocio.General.Filtro)

    Public Sub New(ByRef _filtro As LogicaNegocio.General.CtrlFiltro)
        MyBase.New()
        InitializeComponent()
        _mifiltro.Filtros = _filtro.Filtros
    End Sub


    Private Sub frmFiltro_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            CargarComboOperador()
            MostrarGridFiltro()
            ' The copy is taken after binding and before any user edits, so Cancel can bring back
            ' the values as they were when the dialog opened.
            RespaldarLista()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub MostrarGridFiltro()
        Try
            '' Cargamos grilla Filtro
            ''Alimentando la grilla con los filtros vacios que siempre van a estar
            dgFiltro.AutoGenerateColumns = False
            ' Clearing the source first makes the grid rebind even when the same list instance is
            ' assigned again, such as after LimpiarFiltros.
            dgFiltro.DataSource = Nothing
            dgFiltro.DataSource = _mifiltro.Filtros
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub RespaldarLista()
        For Each obj In _mifiltro.Filtros
            _listRespaldoFiltro.Add(New EntidadNegocio.General.Filtro With {
                                    .Operador = obj.Operador,
                                    .Propiedad = obj.Propiedad,
                                    .Valor = obj.Valor})
        Next
    End Sub

    Private Sub CargarComboOperador()
    End Sub

    Private Sub dgFiltro_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgFiltro.DataError
        ' Suppresses the grid's default error dialog when a cell value cannot be committed.
        e.Cancel = True
    End Sub

    Private Sub MenuFiltro1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuFiltro1.MenuAceptar
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub MenuFiltro1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuFiltro1.MenuCancelar
        ' New objects are added so the backup copies stay separate from the restored list.
        _mifiltro.Filtros.Clear()
        For Each obj In _listRespaldoFiltro
            _mifiltro.Filtros.Add(New EntidadNegocio.General.Filtro With {
                                      .Operador = obj.Operador,
                                      .Propiedad = obj.Propiedad,
                                      .Valor = obj.Valor})
        Next

        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub MenuFiltro1_MenuEliminar(sender As Object, e As EventArgs) Handles MenuFiltro1.MenuEliminar
        _mifiltro.LimpiarFiltros()
        MostrarGridFiltro()
    End Sub

End Class
