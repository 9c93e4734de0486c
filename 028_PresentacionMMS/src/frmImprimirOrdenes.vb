' Prints purchase-order receipt reports in one of three ways: one report per order, one
' consolidated report from an XML document, or a consolidated report limited to one supplier. The
' constructor receives the XML, the supplier codes and the order codes. Load centers the form and
' calls Inicializar, which fills the supplier combo. The accept handler reads the radio buttons
' and calls one of three ImprimirOrden overloads. Each overload opens its own report window on the
' same .rpt file with a different set of parameters.
Imports EntidadNegocio.CMS.Configuracion
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS
Imports System.Xml.Linq
Public Class frmImprimirOrdenes

#Region "Atributos"
    Private XML As XElement
    Private _listacodproveedores As New List(Of Integer)
    Private _listacodordenes As New List(Of Integer)
    Private _ctrlProveedores As New CtrlProveedor
    Private _listaproveedores As New List(Of Proveedor)

#End Region

#Region "Constructores"
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal _xml As XElement, ByVal _proveedores As List(Of Integer), ByVal _ordenes As List(Of Integer))
        InitializeComponent()
        ' The caller's lists are kept by reference, so later changes the caller makes to them are
        ' seen here.
        _listacodproveedores = _proveedores
        _listacodordenes = _ordenes
        XML = _xml
    End Sub

#End Region

#Region "Control de Eventos"

    Private Sub rbtnProveedor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnProveedor.CheckedChanged
        If rbtnProveedor.Checked = True Then
            cmbProveedor.Enabled = True
        Else
            cmbProveedor.Enabled = False
        End If
    End Sub

    Private Sub frmImprimirOrdenes_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)

    End Sub

    Private Sub frmImprimirOrdenes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        'Colocamos el form al centro de la pantalla
        Dim X As Integer, Y As Integer
        ' Integer division halves the free space. For example, a working area 1920 wide and a form
        ' 800 wide give X = 560.
        X = My.Computer.Screen.WorkingArea.Width - Me.Width
        X \= 2
        Y = My.Computer.Screen.WorkingArea.Height - Me.Height
        Y \= 2
        Me.Location = New Drawing.Point(X, Y)

        Inicializar()


    End Sub
#End Region

#Region "Metodos"

    ''' <summary>
    ''' Makes one lookup per supplier code, in list order, so a repeated code yields a repeated
    ''' combo entry. The accept handler reads the combo, so this must run before printing. Cancel
    ''' also calls it to reset the choice to consolidated.
    ''' </summary>
    Private Sub Inicializar()

        Dim _proveedor As New Proveedor()
        _listaproveedores = New List(Of Proveedor)
        For Each _idproveedor As Integer In _listacodproveedores
            _proveedor = _ctrlProveedores.ObtenerItemFull(_idproveedor.ToString, EntidadNegocio.General.EnumBuscarPor.Proveedor.Codigo)
            _listaproveedores.Add(_proveedor)
        Next

        cmbProveedor.DataSource = _listaproveedores
        cmbProveedor.DisplayMember = "Descripcion"
        ' SelectedValue then returns the supplier's id, which the accept handler converts with
        ' CInt.
        cmbProveedor.ValueMember = "id"
        rbtnConsolidadas.Checked = True
        cmbProveedor.Enabled = False


    End Sub

    ''' <summary>
    ''' Individual mode opens one report window per order code, so an empty order list opens
    ''' nothing. Otherwise the XML is printed whole or, with the supplier option, filtered to the
    ''' selected supplier.
    ''' </summary>
    Private Sub MenuAceptarCancelar1_MenuAceptar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuAceptar

        If (rbtnIndividuales.Checked = True) Then
            For Each _item As Integer In _listacodordenes
                ImprimirOrden(_item)
            Next

        Else

            If (rbtnConsolidadas.Checked = True) Then

                ImprimirOrden(XML)
            Else

                ' If the combo is empty, SelectedValue is Nothing and CInt turns it into 0.
                ImprimirOrden(XML, CInt(cmbProveedor.SelectedValue))

            End If

        End If

    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuCancelar

        Inicializar()

    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAceptarCancelar1.MenuSalir

        Me.Close()

    End Sub


    ''' <summary>
    ''' Only the order number is given. The other filters are null, and the end date is the current
    ''' time.
    ''' </summary>
    Private Sub ImprimirOrden(ByVal _numeroorden As Integer)
        Dim frm As New frmReporte
        With frm
            .PathSource = EntidadNegocio.CMS.Configuracion.RutaReporte + "\MMS\RptOrdenDeCompraRecibo.rpt"
            .DisplayGroupTree = False
            .Parametros.Add(.AddParametrosInt("@ORDEN", _numeroorden))
            .Parametros.Add(.AddParametrosNull("@FECHAI"))
            .Parametros.Add(.AddParametrosHour("@FECHAF", Now))
            .Parametros.Add(.AddParametrosNull("@ISTATUS"))
            .Parametros.Add(.AddParametrosNull("@IPROVEEDOR"))
            .Parametros.Add(.AddParametrosNull("@xml"))

        End With
        ' Show(Me) makes this form the owner but does not block. Several report windows can be
        ' open at once.
        frm.Show(Me)
        frm.BringToFront()

    End Sub

    ''' <summary>
    ''' Sends the serialized XML together with the supplier id.
    ''' </summary>
    Private Sub ImprimirOrden(ByVal _xml As XElement, ByVal _prov As Integer)
        Dim frm As New frmReporte
        With frm
            .PathSource = EntidadNegocio.CMS.Configuracion.RutaReporte + "\MMS\RptOrdenDeCompraRecibo.rpt"
            .DisplayGroupTree = False
            .Parametros.Add(.AddParametrosString("@XML", _xml.ToString))
            .Parametros.Add(.AddParametrosInt("@IPROVEEDOR", _prov))
            .Parametros.Add(.AddParametrosNull("@ORDEN"))
            .Parametros.Add(.AddParametrosNull("@FECHAI"))
            .Parametros.Add(.AddParametrosHour("@FECHAF", Now))
            .Parametros.Add(.AddParametrosNull("@ISTATUS"))

        End With
        frm.Show(Me)
        frm.BringToFront()

    End Sub

    ''' <summary>
    ''' Like the supplier overload, but the supplier parameter is null, so no supplier filter is
    ''' applied.
    ''' </summary>
    Private Sub ImprimirOrden(ByVal _xml As XElement)
        Dim frm As New frmReporte
        With frm
            .PathSource = EntidadNegocio.CMS.Configuracion.RutaReporte + "\MMS\RptOrdenDeCompraRecibo.rpt"
            .DisplayGroupTree = False
            .Parametros.Add(.AddParametrosString("@XML", _xml.ToString))
            .Parametros.Add(.AddParametrosNull("@IPROVEEDOR"))
            .Parametros.Add(.AddParametrosNull("@ORDEN"))
            .Parametros.Add(.AddParametrosNull("@FECHAI"))
            .Parametros.Add(.AddParametrosHour("@FECHAF", Now))
            .Parametros.Add(.AddParametrosNull("@ISTATUS"))
        End With
        frm.Show(Me)
        frm.BringToFront()
    End Sub

#End Region

End Class
