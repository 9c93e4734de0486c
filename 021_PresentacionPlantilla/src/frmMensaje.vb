Public Class frmMensaje

    ''' <summary>
    ''' Only when True does Activated start the timer; otherwise the window stays until the caller
    ''' closes it.
    ''' </summary>
    Private _usarTemporizador As Boolean

    Public WriteOnly Property Mensaje As String
        Set(value As String)
            lblMensaje.Text = value
        End Set
    End Property

    ' Declaración de tipos de constante
    Public Enum TipoMensaje
        ImpresoraFiscal
        Espera
        Informacion
        Imprimiendo = ImpresoraFiscal
    End Enum

    ' Constructor de la clase
    Public Sub New(ByVal Titulo As String, ByVal Mensaje As String, ByVal TipoMensaje As TipoMensaje, Optional UsarTemporizador As Boolean = True)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Asignar el valor del parámetro de temporizador a la variable global
        _usarTemporizador = UsarTemporizador

        ' Agregar cualquier inicialización después de la llamada a InitializeComponent().
        lblTituloMensaje.Text = Titulo
        lblMensaje.Text = Mensaje

        ' Selección del tipo de mensaje
        Select Case TipoMensaje
            Case Presentacion.Plantilla.frmMensaje.TipoMensaje.ImpresoraFiscal
                ' The hidden picture boxes only hold images; other TipoMensaje values keep the
                ' designer image.
                pbMensaje.Image = pbImpresoraFiscal.Image
            Case Presentacion.Plantilla.frmMensaje.TipoMensaje.Espera
                pbMensaje.Image = pbEspera.Image
        End Select

        ' Mostrar el mensaje
        pbMensaje.SizeMode = PictureBoxSizeMode.StretchImage
    End Sub

    ' Forzar a que se muestre la información del formulario
    Private Sub frmMensaje_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Paints at once, without waiting for the message loop, which a busy caller may not be
        ' running.
        Refresh()
        lblMensaje.Refresh()
        lblTituloMensaje.Refresh()
        pbMensaje.Refresh()
        ' Activated can fire again on refocus; Start on a running timer does not restart it.
        If _usarTemporizador = True Then
            TmrMensaje.Start()
        End If
    End Sub

    ' Habilitar el cursor mouse con el que antes se trabajaba
    Private Sub frmMensajeImpresoraFiscal_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Disposed

        Cursor = Cursors.Default

    End Sub

    ' Dejar el cursor del mouse a la espera mientras carga el formulario
    Private Sub frmMensajeImpresoraFiscal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Cursor = Cursors.WaitCursor

    End Sub

    ' Cerrar formulario luego de 4 segundos
    Private Sub TmrMensaje_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrMensaje.Tick

        Close()

    End Sub
End Class
