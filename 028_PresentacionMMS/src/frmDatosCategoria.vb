' A modal dialog that edits one category's description, checks it against a list of categories,
' and tells the caller through DialogResult and EjecutarObtenerCategorias whether anything was
' saved. The constructor keeps the caller's entity and list objects, so changes made here are
' visible to the caller. Accept validates the text. It then either reactivates a deactivated entry
' in the list (only for new categories) or saves through CtrlCategoria.
Imports Presentacion.Plantilla
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS
Imports EntidadNegocio.General

Public Class frmDatosCategoria
    Private _micategoria As New Categoria
    Private _lista As New List(Of Categoria)
    ''' <summary>
    ''' Becomes True only after a save reaches CtrlCategoria. The caller can read it to decide
    ''' whether to reload categories.
    ''' </summary>
    Public EjecutarObtenerCategorias As Boolean = False

#Region "Eventos del Formulario "
    Public Sub New(ByRef _categoria As Categoria, ByRef _Categorias As List(Of Categoria))

        ' Llamada necesaria para el Diseñador.
        InitializeComponent()
        _micategoria = _categoria
        _lista = _Categorias
    End Sub
    Private Sub frmDatosCategoria_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Reset on each load so that a reused form instance does not report an earlier save.
        EjecutarObtenerCategorias = False
        txtCategoria.Text = _micategoria.Descripcion
    End Sub
#End Region


#Region "Funciones"
    Private Sub guardarEnBaseDatos()
        Dim ctrlcategoria As New CtrlCategoria
        If MessageBox.Show("Los datos seran guardados en base de datos. ¿Desea continuar?", "Desea Incluirla",
                          MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' An Id of 0 marks an unsaved category, which is inserted with GuardarCategoria and
            ' its Boolean result checked. Existing ones are sent as a one-item list to
            ' GuardarCategorias, whose return value is not read.
            If _micategoria.Id = 0 Then
                If ctrlcategoria.GuardarCategoria(_micategoria) Then
                    EjecutarObtenerCategorias = True
                    ' Setting DialogResult on a modal form closes it. The accept handler also
                    ' reads this value to decide whether to restore the old description.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Else
                    MessageBox.Show("Error al Guardar")
                End If
            Else
                Dim listaAuxiliar As List(Of Categoria) = New List(Of Categoria)
                listaAuxiliar.Add(_micategoria)
                ctrlcategoria.GuardarCategorias(listaAuxiliar)
                EjecutarObtenerCategorias = True
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If


    End Sub
#End Region

#Region "Eventos del menu "
    Private Sub mstpItemAceptar_Click(sender As Object, e As EventArgs) Handles mstpItemAceptar.Click, MenuAceptarCancelar1.MenuAceptar
        Try
            If txtCategoria.Text = "" Then
                MessageBox.Show("Dato invalido", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            If txtCategoria.Text.ToUpper = "NO DEFINIDO" Then
                MessageBox.Show("Dato Invalido. La Descipcion NO DEFINIDO esta reservada por el sistema ", "Alerta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' The comparison ignores case, and only Activo entries count, so "ropa" is rejected
            ' when an active "ROPA" exists.
            If _lista.Exists(Function(x) x.Descripcion.ToUpper = txtCategoria.Text.ToUpper And x.Estatus = EnumEstatus.Registro.Activo) Then
                MessageBox.Show("Existen registros con datos repetidos", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' The new name is set before confirmation; if the save is not confirmed, the previous
            ' name is put back on the entity.
            Dim _descripcionAnterior As String = _micategoria.Descripcion
            _micategoria.Descripcion = txtCategoria.Text.ToUpper
            ' A new name matching a Baja entry revives that list entry as Activo and Modificado
            ' instead of inserting. The form closes with OK, but EjecutarObtenerCategorias stays
            ' False.
            If _micategoria.Id = 0 And _lista.Exists(Function(x) x.Descripcion.ToUpper = txtCategoria.Text.ToUpper And x.Estatus = EnumEstatus.Registro.Baja) Then
                _lista.Find(Function(x) x.Descripcion.ToUpper = txtCategoria.Text.ToUpper).Estatus = EnumEstatus.Registro.Activo
                _lista.Find(Function(x) x.Descripcion.ToUpper = txtCategoria.Text.ToUpper).Edicion = EnumEstatus.Edicion.Modificado
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                guardarEnBaseDatos()
                ' If the user answered No or the insert failed, DialogResult is not OK, so the
                ' previous description is put back.
                If Me.DialogResult <> Windows.Forms.DialogResult.OK Then _micategoria.Descripcion = _descripcionAnterior
            End If

        Catch ex As Exception
            ' Any exception only shows its message, and the form stays open.
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub mstpItemCancelar_Click(sender As Object, e As EventArgs) Handles mstpItemCancelar.Click, MenuAceptarCancelar1.MenuCancelar
        ' Only discards the typed text. The form stays open.
        txtCategoria.Text = _micategoria.Descripcion
    End Sub

    Private Sub mstpItemSalir_Click(sender As Object, e As EventArgs) Handles mstpItemSalir.Click, MenuAceptarCancelar1.MenuSalir
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
#End Region

End Class
