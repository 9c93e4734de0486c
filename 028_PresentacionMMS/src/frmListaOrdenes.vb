' A Windows form that shows purchase order headers in a grid, lets the user tick them, sends the
' ticked ones one at a time and opens a print form for them with their distinct supplier ids.
' Orders come from the constructor, or are loaded through the controller on form load when none
' were passed. The send and print handlers both assume the grid is bound to the same list in the
' same order, so a row index equals a list index. The controller's wait-start and wait-end events
' open and close a message form owned by this one.
Imports LogicaNegocio.MMS
Imports EntidadNegocio.MMS
Imports EntidadNegocio.General
Imports System.Xml.Linq
Imports Entidad


Public Class frmListaOrdenes


#Region "Atributos"
    Private _ordenesGeneradas As List(Of OrdenCompraCab)
    ''' <summary>
    ''' Declared WithEvents so the wait handlers below run; events raised by the other controller
    ''' instance are not handled.
    ''' </summary>
    Private WithEvents _ctrlOrden As New LogicaNegocio.MMS.CtrlOrdenCompra
    ''' <summary>
    ''' Holds the open wait message between the start and end events; Nothing when none is shown.
    ''' </summary>
    Private _frmMensaje As Presentacion.Plantilla.frmMensaje
    Private _ctrlordencompra As New LogicaNegocio.MMS.CtrlOrdenCompra
#End Region

#Region "Constructor"
    Public Sub New()

        ' El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    ''' <summary>
    ''' The passed list itself becomes the grid's data source, so ticks, notes and status changes
    ''' are made on the caller's objects.
    ''' </summary>
    Public Sub New(_ordenes As List(Of OrdenCompraCab))

        ' El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()
        _ordenesGeneradas = _ordenes
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub
#End Region

#Region "Metodo"
    Private Sub MostrarOrdenes()
        ' With no list passed in, loads the headers whose status matches "1".
        If IsNothing(_ordenesGeneradas) Then
            _ordenesGeneradas = _ctrlordencompra.ObtenerMaestros("1", EnumBuscarPor.OrdenCompraCab.Estatus)
            ' Only the columns defined in the designer are shown.
            dgOrdenes.AutoGenerateColumns = False
            dgOrdenes.DataSource = _ordenesGeneradas
        Else
            dgOrdenes.AutoGenerateColumns = False
            dgOrdenes.DataSource = _ordenesGeneradas
        End If
    End Sub

#End Region

#Region "Eventos"
    Private Sub frmListaOrdenes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            MostrarOrdenes()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub tmsEnviar_Click(sender As Object, e As EventArgs) Handles tmsEnviar.Click
        Dim msg As String
        Dim enviadas As Boolean = True

        Try
            Me.Cursor = Cursors.WaitCursor
            ' Commits a pending cell edit to the bound order before its properties are read.
            dgOrdenes.EndEdit()

            ' Every order gets a fresh note. Unticked ones are marked as not selected, and only an
            ' "OK" reply marks the order as sent; any other reply keeps the list open with its note.
            For Each Fila In _ordenesGeneradas

                Fila.Observacion = String.Empty
                dgOrdenes.Refresh()

                If Fila.Seleccionado = True Then
                    msg = _ctrlOrden.EnviarOrden(Fila.Id)
                    Fila.Observacion = "Envio: " + msg
                    ' Only an exact "OK" counts as sent; any other reply clears the flag but the
                    ' loop still goes on to the remaining orders.
                    If msg = "OK" Then
                        Fila.EstatusOrden = EnumEstatus.EstadoOrdenCompra.Enviada
                    Else
                        enviadas = False
                    End If
                    dgOrdenes.Refresh()
                Else
                    Fila.Observacion = "Envio: No Seleccionado"
                    dgOrdenes.Refresh()
                End If
            Next

            Me.Cursor = Cursors.Default

            ' If nothing was ticked the flag stays True, so the success message shows and the form
            ' closes.
            If Not enviadas Then
                MessageBox.Show("No se enviaron todas las órdenes seleccionadas, revise la observación de cada una.", "Enviar Orden", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            MessageBox.Show("Orden(es) Enviada(s) Exitosamente.!", "Enviar Orden", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Refresh()
            Me.Close()
        Catch ex As Exception
            ' The cursor reset after the loop is skipped when an exception is thrown, so it is
            ' repeated here.
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub tmsSalir_Click(sender As Object, e As EventArgs) Handles tmsSalir.Click
        Me.Close()
    End Sub
    Private Sub _ctrlOrden__finEspera() Handles _ctrlOrden._finEspera
        ' Clearing the reference makes a repeated end event do nothing.
        If Not IsNothing(_frmMensaje) Then
            _frmMensaje.Close()
            _frmMensaje = Nothing
        End If
    End Sub
    Private Sub _ctrlOrden__inicioEspera(titulo As String, mensaje As String) Handles _ctrlOrden._inicioEspera
        ' Shown without blocking, with this form as owner, until the end event closes it.
        _frmMensaje = New Presentacion.Plantilla.frmMensaje(titulo, mensaje, Presentacion.Plantilla.frmMensaje.TipoMensaje.Informacion, True)
        _frmMensaje.Show(Me)
    End Sub

    Private Sub tmsImprimir_Click(sender As Object, e As EventArgs) Handles tmsImprimir.Click
        Dim cont As Integer = 0
        Dim lista As New List(Of Integer)
        Dim listaproveedor As New List(Of Integer)
        If dgOrdenes.Rows.Count = 0 Then Exit Sub
        ' Moving the current cell commits a pending checkbox edit, so column 0 holds the latest
        ' ticks.
        dgOrdenes.CurrentCell = dgOrdenes(3, 0)

        ' cont indexes both the grid rows and the list; for example, ticked rows 0 and 2 that
        ' share supplier 7 give two order ids and the supplier list {7}.
        For Each Fila As DataGridViewRow In dgOrdenes.Rows
            If dgOrdenes.Rows(cont).Cells(0).Value = True Then
                lista.Add(_ordenesGeneradas(cont).Id)
                If Me.ProveedorRepetido(listaproveedor, _ordenesGeneradas(cont).ProveedorID) = False Then
                    listaproveedor.Add(_ordenesGeneradas(cont).ProveedorID)
                End If
            End If
            cont = cont + 1
        Next

        Dim xml As XElement = _ctrlOrden.ObtenerXml_IdOrdenes(lista)

        Dim frmimprime As New frmImprimirOrdenes(xml, listaproveedor, lista)
        frmimprime.ShowDialog()

    End Sub

    ''' <summary>
    ''' Linear search that returns True at the first equal id and False for an empty list.
    ''' </summary>
    Private Function ProveedorRepetido(_listaProveedores As List(Of Integer), id As Integer) As Boolean
        For Each item As Integer In _listaProveedores
            If item = id Then
                ProveedorRepetido = True
                Exit Function
            End If
        Next
        Return False
    End Function

    Private Sub btnSeleccionar_Click(sender As Object, e As EventArgs) Handles btnSeleccionar.Click
        Dim cont As Integer = 0

        If dgOrdenes.Rows.Count = 0 Then Exit Sub

        'Ccontrlamos si ya todas esta marcaddas las estaltda
        If dgOrdenes.Rows(0).Cells(0).Value = False Then
            For Each Fila As DataGridViewRow In dgOrdenes.Rows
                dgOrdenes.Rows(cont).Cells(0).Value = True
                cont = cont + 1
            Next
        Else
            For Each Fila As DataGridViewRow In dgOrdenes.Rows
                dgOrdenes.Rows(cont).Cells(0).Value = False
                cont = cont + 1
            Next
        End If
    End Sub

#End Region



End Class
