' Shows a read-only grid of one product's locations. The constructor keeps the product id, and the
' Load handler fetches the list through CtrlProducto into a form field and then binds that list to
' the grid. Accept, cancel and exit all simply close the form.
Imports Presentacion.Plantilla
Imports LogicaNegocio.MMS
Imports EntidadNegocio.MMS
Public Class frmUbicacionProducto

    Private _regresar As Boolean = False
    Private _ctrlProducto As New CtrlProducto
    Private _lstUbicaciones As New List(Of ProductoDet)
    Private _idProducto As Integer

    Public Sub New(ByVal idProducto As Integer)

        InitializeComponent()

        ' The id is only stored here; nothing is fetched until the form loads.
        _idProducto = idProducto

    End Sub

#Region "Carga datos"

    Private Sub CargarUbicaciones(ByVal idProducto As Integer)
        'Carga las lista de ubicaciones
        Try

            ' If this call throws, the field keeps its earlier value, which starts as an empty
            ' list, so the grid shows no rows.
            _lstUbicaciones = _ctrlProducto.ObtenerItemLightPorUbicacion(idProducto)

        Catch ex As Exception
            MessageBox.Show("Se produjo un error al cargar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    Private Sub MostrarUbicaciones()

        Try
            'Muestra la ultimas ubicaciones
            dgUbicacionProducto.AutoGenerateColumns = False
            ' Clearing the source first makes the grid rebind even when the same list instance is
            ' assigned again.
            dgUbicacionProducto.DataSource = Nothing
            dgUbicacionProducto.DataSource = _lstUbicaciones
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

#Region "Form"

    Private Sub frmUbicacionProducto_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Loading must run before binding, or the grid would show the empty starting list.
        CargarUbicaciones(_idProducto)
        MostrarUbicaciones()
    End Sub

#End Region

#Region "Menu"

    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        Me.Close()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        Me.Close()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub
    Private Sub frmUbicacionProducto_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Key codes are passed to the menu control so that it can handle its own shortcut keys.
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

#End Region


End Class
