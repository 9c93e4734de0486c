Imports LogicaNegocio.RALBETO
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.MMS
Imports EntidadNegocio.MMS
Imports EntidadNegocio.FMS
Imports EntidadNegocio.General
Imports LogicaNegocio.General
Imports EntidadNegocio.CMS
Imports EntidadNegocio.SDS
Imports LogicaNegocio.SDS
Imports LogicaNegocio.CMS
Imports LogicaNegocio.FMS

Public Class FrmPlantilla

#Region "Atributos"
    Public Enum TipoFormato As Integer
        Numeros = 1
        Decimales = 2
        Letras = 3
        NumeroLetras = 4
        DecimalesComa = 5     '; Es usado en la ventana de mantenimiento de productos
        caracteres = 6        '; Es usado en la ventana de mantenimiento de productos
        DecimalesNegativo = 7 '; Es usado en la ventana de mantenimiento de productos
        Mayuscula = 8         '; Same number as UtilidadPlantilla.TipoFormato.Mayuscula

        ' Other names the screens give these formats.
        Entero = Numeros
        Numtero = Numeros
        Numerico = Numeros
        [Decimal] = Decimales
        Numerico3Deci = Decimales
        Moneda = Decimales
        Codigo = NumeroLetras
    End Enum

    Private _columnIndex As Integer = 0
    Private _grid As DataGridView
    Private _caracter As TipoFormato
    Public _colorfondoforma As Color = Color.FromArgb(232, 244, 249)
    Public _colorfondogrid As Color = Color.FromArgb(232, 244, 249)
    Private _obj As Object = Nothing
    Public _ctrlObjetosControlados As LogicaNegocio.RALBETO.CtrlObjetoControlado
    Private _helpTopicID As Integer = 0

#End Region

#Region "Atributos Publicos"
    Public Shared claveFormulario As String = Nothing
    ''' <summary>
    ''' Shared, so one rate serves every form; Nothing makes it 0 until ActualizarTasa succeeds.
    ''' </summary>
    Public Shared _tasaDolar As Decimal = Nothing
    ''' <summary>
    ''' The help file is expected next to the executable.
    ''' </summary>
    Private _rutamanual As String = Application.StartupPath & "\ManualUsuario.chm"
#End Region

#Region "Propiedades"
    Public Property HelpTopicID() As Integer
        Get
            Return _helpTopicID
        End Get
        Set(ByVal value As Integer)
            _helpTopicID = value
        End Set
    End Property
#End Region


#Region "Metodos"

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub DefinirColorDeFondo(ByVal c As Control)
        ' Contains matches any type whose name includes the text, so "MaskedTextBox" and
        ' "RichTextBox" become white and "LinkLabel" gets the form colour.
        If c.GetType().Name.Contains("TextBox") Then
            c.BackColor = Color.White
        End If
        If c.GetType().Name.Contains("MenuStrip") Then
            c.BackColor = _colorfondoforma
        End If
        If c.GetType().Name.Contains("TableLayoutPanel") Then
            c.BackColor = _colorfondoforma
        End If
        If c.GetType().Name.Contains("Label") Then
            c.BackColor = _colorfondoforma
        End If
        If c.GetType().Name.Contains("GroupBox") Then
            c.BackColor = _colorfondoforma
        End If
        If c.GetType().Name.Contains("CheckBox") Then
            c.BackColor = _colorfondoforma
        End If

        If (c.GetType().Name = "DataGridView") Then
            CType(c, DataGridView).BackgroundColor = _colorfondogrid
        End If

        If (c.GetType().Name = "TreeView") Then
            c.BackColor = _colorfondogrid
        End If

        ' Exact name match, so only plain TextBox and ComboBox get the focus highlight.
        If (c.GetType().Name = "TextBox") Then
            Dim txt As TextBox = CType(c, TextBox)
            AddHandler txt.Enter, AddressOf TieneFoco
            AddHandler txt.Leave, AddressOf PierdeFoco
        End If

        If (c.GetType().Name = "ComboBox") Then
            Dim cbx As ComboBox = CType(c, ComboBox)
            AddHandler cbx.Enter, AddressOf TieneFoco
            AddHandler cbx.Leave, AddressOf PierdeFoco
        End If

        For Each subcontrol As Control In c.Controls
            If c.Controls.Count > 0 Then
                DefinirColorDeFondo(subcontrol)
            End If
        Next
    End Sub

    Private Sub TieneFoco(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Late-bound call that works for any sender exposing BackColor.
        sender.BackColor = Color.PaleGoldenrod
    End Sub

    Private Sub PierdeFoco(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Leaving restores the system window colour, not the White set in DefinirColorDeFondo.
        sender.BackColor = System.Drawing.SystemColors.Window
    End Sub

    ''' <summary>
    ''' ControlAdded fires only for direct children of the form, so DefinirColorDeFondo recurses
    ''' into their existing children. Controls added to a container after it is already on the form
    ''' are not coloured or given focus handlers.
    ''' </summary>
    Private Sub FrmPlantilla_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles Me.ControlAdded
        DefinirColorDeFondo(e.Control)
    End Sub

    Private Sub FrmPlantilla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Return TeclaDeCelda(Me, keyData, AddressOf OnKeyDown) OrElse MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Mono's grid keeps the keys its cell editor wants (a text cell's function keys) from the
    ''' form's KeyPreview, so a function key (F10 Aceptar, F12 Cancelar) typed there reaches the
    ''' form's KeyDown (alTeclear) from its ProcessCmdKey, as on .NET, acting as after Enter: once
    ''' the edit has ended and the cell's own handling, the posted part included, has run. The key
    ''' is then spent (the ended edit's editor would hand it to the KeyPreview once more); an edit
    ''' the cell refuses to end keeps it. Shared, so a form not built on this one forwards alike.
    ''' </summary>
    Public Shared Function TeclaDeCelda(ByVal forma As Form, ByVal keyData As Keys, ByVal alTeclear As Action(Of KeyEventArgs)) As Boolean
        Dim editor As IDataGridViewEditingControl = TryCast(forma.ActiveControl, IDataGridViewEditingControl)
        If forma.KeyPreview AndAlso keyData >= Keys.F1 AndAlso keyData <= Keys.F24 AndAlso editor IsNot Nothing _
         AndAlso Type.GetType("Mono.Runtime") IsNot Nothing AndAlso editor.EditingControlWantsInputKey(keyData, False) Then
            If Not editor.EditingControlDataGridView.EndEdit() Then Return True
            Application.DoEvents()
            alTeclear(New KeyEventArgs(keyData))
            Return True
        End If
        Return False
    End Function

    Public Sub ActualizarTasa()
        ' On any error the previous rate is kept silently.
        Try
            _tasaDolar = (New LogicaNegocio.FMS.CtrlTipoPago).ObtenerTasaDelDia
        Catch ex As Exception
        End Try
    End Sub

#End Region


    Private Sub FrmPlantilla_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        hpAyuda.HelpNamespace = _rutamanual
        Location = New Point(0, 0)

        Me.BackColor = _colorfondoforma
        ' Runs in Load, after the derived form's InitializeComponent, so all designer controls
        ' already exist.
        VerificarSeguridad()

    End Sub

    Public Sub VerificarSeguridad()
        ' One exception stops the check for all remaining controls, and they keep their designer
        ' state.
        Try
            Dim cont As Control
            For Each cont In Me.Controls
                ' The key prefix is the bare form name with no separator and no upper-casing. Form
                ' "FrmClientes" and control "txtNombre" give "FrmClientestxtNombre".
                VerificiarControl(cont, Me.Name)
            Next
        Catch ex As Exception
            'Se produce un error porque el formulario no esta expuesto. No se lo considera seguridad
            MessageBox.Show("Error: Seguridad Nivel 3. Consulte a Sistemas", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    Public Function VerificarSeguridadNivel1(ByVal claveobjeto As String) As Boolean
        Try

            ' Only a result of 1 grants access; any other result or an exception returns False.
            If ObjetosControlados.VerificarPermiso(claveobjeto.ToUpper, TipoAcceso.Habilitado) = 1 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MessageBox.Show("Error: Seguridad Nivel 1. Consulte a Sistemas", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False

        End Try
    End Function

    'Verifica los objetos del formulario y supende o oculta algun control, por nivel 3 de seguridad
    Private Sub VerificiarControl(ByVal MeControl As Object, ByVal ensamblado As String)
        _obj = CType(MeControl, Control)

        Dim tipo As String
        tipo = _obj.GetType().ToString()
        ' Matching is on the exact full type name, so a subclass of TextBox, DataGridView or
        ' TabControl falls to Case Else.
        Select Case (tipo)

            Case "System.Windows.Forms.TextBox"     'Validacion para TextBox

                Dim txtbox As TextBox = CType(_obj, TextBox)

                'Control de Solo Lectura
                If ObjetosControlados.VerificarPermiso(ensamblado & txtbox.Name, TipoAcceso.Modificacion) = 2 Then

                    txtbox.ReadOnly = True
                End If

                'Control de Visibilidad
                If ObjetosControlados.VerificarPermiso(ensamblado & txtbox.Name, TipoAcceso.Visibilidad) = 2 Then

                    ' Denied visibility masks the text and locks it rather than hiding the box.
                    txtbox.ReadOnly = True
                    txtbox.UseSystemPasswordChar = True
                End If


            Case "System.Windows.Forms.DataGridView" 'Validacion para DataGrid

                Dim dtgrid As DataGridView = CType(_obj, DataGridView)

                'Para cada columna del DataGrid
                For Each col As DataGridViewColumn In dtgrid.Columns

                    'Control de Visibilidad
                    If ObjetosControlados.VerificarPermiso(ensamblado & col.Name, TipoAcceso.Visibilidad) = 2 Then
                        col.Visible = False
                    End If

                    'Control de Solo Lectura
                    If ObjetosControlados.VerificarPermiso(ensamblado & col.Name, TipoAcceso.Modificacion) = 2 Then
                        col.ReadOnly = True
                    End If

                Next

            Case "System.Windows.Forms.TabControl"   'Validacion para TabControl

                Dim tabctrl As TabControl = CType(_obj, TabControl)

                'Para cada Pestaña del Tab Contro
                For Each tab As TabPage In tabctrl.TabPages

                    'Control de Visibilidad
                    If ObjetosControlados.VerificarPermiso(ensamblado & tab.Name, TipoAcceso.Visibilidad) = 2 Then
                        ' Only the page's controls are hidden; the tab page itself stays visible
                        ' and selectable.
                        For Each ctrl As Control In tab.Controls
                            ctrl.Visible = False
                        Next
                    End If

                Next

            Case "Presentacion.Plantilla.MenuMaestro"     'Validacion del Menu de Mantenimiento

                Dim menu As MenuStrip = CType(CType(MeControl, MenuMaestro).Controls(0), MenuStrip)

                If Not (VerificarSeguridadNivel2("Nuevo")) Then
                    ' Menu actions are found by position (0, 1, 2 and 4), so reordering the items
                    ' in MenuMaestro changes which action gets disabled. Tag "N" marks an item
                    ' disabled by permission.
                    Dim btnNuevo As ToolStripMenuItem = menu.Items(0)
                    btnNuevo.Tag = "N"
                    btnNuevo.Enabled = False
                End If

                If Not (VerificarSeguridadNivel2("Buscar")) Then
                    Dim btnBuscar As ToolStripMenuItem = menu.Items(1)
                    btnBuscar.Tag = "N"
                    btnBuscar.Enabled = False
                End If

                If Not (VerificarSeguridadNivel2("Modificar")) Then
                    Dim btnModificar As ToolStripMenuItem = menu.Items(2)
                    btnModificar.Tag = "N"
                    btnModificar.Enabled = False
                End If

                If Not (VerificarSeguridadNivel2("Eliminar")) Then
                    Dim btnEliminar As ToolStripMenuItem = menu.Items(4)
                    btnEliminar.Tag = "N"
                    btnEliminar.Enabled = False
                End If

            ' These menu containers get no check of their own. Their child controls are still
            ' visited by the recursion below.
            Case "Presentacion.Plantilla.MenuGuardarCancelar", "Presentacion.Plantilla.MenuAceptarCancelar", "Presentacion.Plantilla.MenuDevoluciones", "Presentacion.Plantilla.MenuInsertarSuprimir", "Presentacion.Plantilla.MenuPuntoVenta"

            Case Else

                'Control de Habilitado
                If ObjetosControlados.VerificarPermiso(ensamblado + MeControl.Name, TipoAcceso.Habilitado) = 2 Then
                    MeControl.Enabled = False
                End If

                'Control de Visibilidad
                If ObjetosControlados.VerificarPermiso(ensamblado + MeControl.Name, TipoAcceso.Visibilidad) = 2 Then
                    MeControl.Visible = False
                End If

        End Select

        'Recursividad hacia los controles hijos del formulario
        If MeControl.HasChildren Then
            Dim ctrl As Control


            For Each ctrl In MeControl.Controls
                VerificiarControl(ctrl, ensamblado)    ' este control puede ser formulario, tabpage o cualquier container, siempre ejecuta el methodo con el 1er parametro igual al control
            Next
        End If

    End Sub

    'Controla los permisos de nuevo buscar modificar y eliminar de los formularios de mnatenimientos
    Public Function VerificarSeguridadNivel2(ByVal Operacion As String) As Boolean
        Try

            ' Builds the form's key as ProductName, ".dll", ProductName, "." and form name, in
            ' upper case. With ProductName "Presentacion" and form "FrmClientes" the key is
            ' "PRESENTACION.DLLPRESENTACION.FRMCLIENTES".
            Dim claveobjeto As String = Me.ProductName & ".dll" & Me.ProductName & "." & Me.Name
            claveobjeto = claveobjeto.ToUpper
            ' An operation name not listed here returns True, and access is refused only when the
            ' result is 2.
            Select Case Operacion
                Case "Nuevo"
                    If ObjetosControlados.VerificarPermiso(claveobjeto, TipoAcceso.Creacion) = 2 Then
                        Return False
                    End If
                Case "Modificar"
                    If ObjetosControlados.VerificarPermiso(claveobjeto, TipoAcceso.Modificacion) = 2 Then
                        Return False
                    End If
                Case "Eliminar"
                    If ObjetosControlados.VerificarPermiso(claveobjeto, TipoAcceso.Eliminacion) = 2 Then
                        Return False
                    End If
                Case "Buscar"
                    If ObjetosControlados.VerificarPermiso(claveobjeto, TipoAcceso.Visibilidad) = 2 Then
                        Return False
                    End If
            End Select

            Return True
        Catch ex As Exception
            MessageBox.Show("Error: Seguridad Nivel 2. Consulte a Sistemas", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function
End Class
