' Holds the state of a goods-receipt form: a purchase header, its detail lines, lots, parameter
' lists and two lists of purchases. It also has helpers that fill this state or bind it to grids.
' The inventory grid's location combo column is bound to locations sorted by description. A
' purchase loaded by id replaces the shared header field. The detail list's size is shown as the
' header of the detail grid's first column.
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.MMS
Imports LogicaNegocio.RALBETO
Imports Presentacion.Plantilla

Partial Public Class frmRecepcionMercancia2
    Inherits Plantilla.FrmPlantilla

#Region "Atributos"

    Dim _hayDiferenciasEnTotales As Boolean = False
    Private _compra As New CompraCab
    Private _detalleCompra As New List(Of CompraDet)
    Private _lotes As New List(Of Lote)
    Private _listaParametro As New List(Of EntidadNegocio.RALBETO.Parametro)
    Dim _ctrlParametro As New ctrlParametro
    Private _parametro As New Reporte.Parametro
    Private _listAutomatico As New List(Of CompraCab)
    Private _listMontoManual As New List(Of CompraCab)
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Metodos"

    'cargar las ubicaciones a los comboboxs del grid inventario
    Private Sub CargarUbicacionesEngridInventario()
        Try
            Dim _ctrlUbic As New CtrlUbicacion
            Dim listaUbicaciones As New List(Of Ubicacion)

            listaUbicaciones = _ctrlUbic.ObtenerItems(1, EnumBuscarPor.Ubicacion.Items) 'items

            With Me.dgInventario.Columns.Item("ColUbicacion")
                ' The combo lists locations by Descripcion, but the cell values hold the location
                ' Id, so an inventory cell's value must match an Id in this list to display.
                CType(Me.dgInventario.Columns("ColUbicacion"), DataGridViewComboBoxColumn).DataSource = listaUbicaciones.OrderBy(Function(c) c.Descripcion).ToList
                CType(Me.dgInventario.Columns("ColUbicacion"), DataGridViewComboBoxColumn).DisplayMember = "Descripcion"
                CType(Me.dgInventario.Columns("ColUbicacion"), DataGridViewComboBoxColumn).ValueMember = "Id"
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub


    Private Sub ObtenerCompra(ByVal _idcompra As Integer)
        Try
            Dim _ctrlCompra As New CtrlCompra

            ' If the lookup throws, the user sees the message and _compra keeps its previous value.
            _compra = _ctrlCompra.ObtenerCompra(_idcompra)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub

    Public Sub MostrarCantidadFilas()
        Try
            ' This count equals _detalleCompra.Count, which is the list size rather than the grid
            ' row count, so call this again after the list changes.
            Dim _cantidadFilas As String = CStr((From n As CompraDet In _detalleCompra Select n).ToList.Count)
            Me.dgDetalle.Columns.Item(0).HeaderText = _cantidadFilas
        Catch ex As Exception

        End Try
    End Sub
#End Region

End Class
