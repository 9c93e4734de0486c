' Keeps a grid of ImpresoraTiquera records that pair a box number with a printer name and a width.
' The records come from CtrlImpresoraTiquera and are bound to the grid, and each edit marks its
' row as Modificado. Three combo columns are filled: box numbers from CtrlCaja, printer names
' taken from the installed printers plus names already stored, and the widths 58 and 80. Accept
' checks for duplicate boxes and printers and for incomplete pairs, then saves the whole list and
' reloads everything. The records must be loaded before the printer combo is built, because that
' step reads them.
Option Strict On
Imports EntidadNegocio.CMS
Imports EntidadNegocio.General
Imports EntidadNegocio.RALBETO
Imports EntidadNegocio.SDS
Imports LogicaNegocio.SDS
Imports LogicaNegocio.RALBETO

Public Class frmImpresoraTiquera
    ''' <summary>
    ''' Bound to the grid, so cell edits write straight into these objects, and the whole list is
    ''' what gets passed to the save call.
    ''' </summary>
    Private _listaImpresoraTiquera As New List(Of ImpresoraTiquera)
    Private _ctrlImpresoraTiquera As New CtrlImpresoraTiquera
    Private _listaNroCajas As New List(Of Caja)

    Public Sub ObtenerImpresoraTikera()
        Try
            ' If loading fails, the previous list reference is kept and only a message is shown.
            _listaImpresoraTiquera = _ctrlImpresoraTiquera.ObtenerImpresoraTiquera
        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub MostrarImpresoraTikera()
        Try
            dgImpresoraTikera.AutoGenerateColumns = False
            ' Clearing first makes the grid rebind even when the same list instance is assigned
            ' again.
            dgImpresoraTikera.DataSource = Nothing
            dgImpresoraTikera.DataSource = _listaImpresoraTiquera
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ObtenerCaja()
        Try
            Dim ctrlCaja As New CtrlCaja
            _listaNroCajas = ctrlCaja.ObtenerItems()
        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CargarComboCajaTikera()
        Try
            ObtenerCaja()
            ' Display and value are both NumeroCaja, so the Caja cell holds the plain box number.
            With CType(dgImpresoraTikera.Columns("ColCaja"), DataGridViewComboBoxColumn)
                .DisplayMember = "NumeroCaja"
                .ValueMember = "NumeroCaja"
                .DataSource = _listaNroCajas
            End With
            ' A NumeroCaja 0 entry gives rows with Caja 0 (no box) a matching item, and it is
            ' appended to the same list instance already set as DataSource.
            Dim item = New Caja
            item.NumeroCaja = 0
            _listaNroCajas.Add(item)
        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CargarComboImpresoras()
        Dim lista As New List(Of InstalledPrinter)
        Dim printer As String
        Dim itemPrinter As New InstalledPrinter
        For i As Integer = 0 To System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count - 1
            printer = System.Drawing.Printing.PrinterSettings.InstalledPrinters(i)
            itemPrinter = New InstalledPrinter
            itemPrinter.Nombre = printer
            lista.Add(itemPrinter)
        Next
        ' Stored printer names not installed on this machine are added too, so existing rows still
        ' find their value among the items, and Exists keeps names from repeating.
        For Each item In _listaImpresoraTiquera
            If item.Descripcion <> "" Then
                If Not lista.Exists(Function(x) x.Nombre = item.Descripcion) Then
                    itemPrinter = New InstalledPrinter
                    itemPrinter.Nombre = item.Descripcion
                    lista.Add(itemPrinter)
                End If

            End If
        Next
        ' An empty name lets a row have no printer, and validation treats "" as unassigned.
        itemPrinter = New InstalledPrinter
        itemPrinter.Nombre = ""
        lista.Add(itemPrinter)
        With CType(dgImpresoraTikera.Columns("ColTikera"), DataGridViewComboBoxColumn)
            .DisplayMember = "Nombre"
            .DataSource = lista
        End With
    End Sub

    Private Sub CargarComboAncho()
        Dim lista As New List(Of Integer)
        Dim item As Integer
        ' Only two widths are offered: 58 and 80.
        item = 58
        lista.Add(item)
        item = New Integer
        item = 80
        lista.Add(item)
        With CType(dgImpresoraTikera.Columns("ColAncho"), DataGridViewComboBoxColumn)
            .DataSource = lista
        End With
    End Sub

    Private Sub frmImpresoraTikera_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Presentacion.Plantilla.CeldaComboValor.Aplicar(dgImpresoraTikera)
        Try
            ' Order matters: the list is loaded before CargarComboImpresoras reads it, and the
            ' combos are configured before the rows are bound.
            ObtenerImpresoraTikera()
            CargarComboCajaTikera()
            CargarComboImpresoras()
            CargarComboAncho()
            MostrarImpresoraTikera()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub GuardarImpresoraTikera()
        Try
            ' Commits any cell still being edited into its bound object before the list is saved.
            dgImpresoraTikera.EndEdit()
            ' Reload and confirmation happen only when the save returns True, and a False result
            ' leaves the grid unchanged with no message.
            If _ctrlImpresoraTiquera.GuardarImpresoraTiquera(_listaImpresoraTiquera) Then
                ObtenerImpresoraTikera()
                MostrarImpresoraTikera()
                CargarComboCajaTikera()
                CargarComboImpresoras()
                CargarComboAncho()
                MessageBox.Show("Información guardada con exito", "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show("Se produjo un error al guardar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Try
            dgImpresoraTikera.EndEdit()
            ' Compares the count of nonzero box values with their distinct count. For boxes 1, 2,
            ' 1 and 0, that gives 3 against 2, so the save is refused; Caja 0 is ignored.
            Dim sumaCantCajas = (From x In _listaImpresoraTiquera Where x.Caja > 0 Select x.Caja).Count
            Dim cantCajas = (From x In _listaImpresoraTiquera Where x.Caja > 0 Select x.Caja).Distinct.Count
            If sumaCantCajas > cantCajas Then
                MessageBox.Show("Existen cajas repetidas. por favor verifique", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Same duplicate test for printer names, with empty names ignored.
            Dim sumaCantHardware = (From x In _listaImpresoraTiquera Where x.Descripcion <> "" Select x.Descripcion).Count
            Dim cantHardware = (From x In _listaImpresoraTiquera Where x.Descripcion <> "" Select x.Descripcion).Distinct.Count
            If sumaCantHardware > cantHardware Then
                MessageBox.Show("Existen impresoras repetidas. por favor verifique", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Only rows whose Edicion is Modificado are checked for a printer without a box, or
            ' (below) a box without a printer.
            If _listaImpresoraTiquera.Exists(Function(x) x.Descripcion <> "" And x.Caja = 0 And x.Edicion = EnumEstatus.Edicion.Modificado) = True Then
                MessageBox.Show("Debe asociar una caja a la impresora. por favor verifique", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If _listaImpresoraTiquera.Exists(Function(x) x.Descripcion = "" And x.Caja <> 0 And x.Edicion = EnumEstatus.Edicion.Modificado) = True Then
                MessageBox.Show("Debe seleccionar una impresora. por favor verifique", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            GuardarImpresoraTikera()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        Try
            ' Cancel throws away edits by reloading from the controller and rebuilding the grid
            ' and combos.
            ObtenerImpresoraTikera()
            MostrarImpresoraTikera()
            CargarComboCajaTikera()
            CargarComboImpresoras()
            CargarComboAncho()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmImpresoraTikera_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Forwards the key to the menu control, which decides whether it triggers one of its
        ' actions.
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

    Private Sub dgImpresoraTikera_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgImpresoraTikera.CellEndEdit
        Try
            ' Rows already Agregado keep that state, and any other row becomes Modificado, which
            ' the pairing checks rely on.
            If CType(dgImpresoraTikera.CurrentRow.DataBoundItem, ImpresoraTiquera).Edicion <> EnumEstatus.Edicion.Agregado Then CType(dgImpresoraTikera.CurrentRow.DataBoundItem, ImpresoraTiquera).Edicion = EnumEstatus.Edicion.Modificado
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Handling the event with an empty body stops the grid from showing its default error dialog,
    ''' for example when a cell value is not among its combo items.
    ''' </summary>
    Private Sub dgImpresoraTikera_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgImpresoraTikera.DataError

    End Sub
End Class
