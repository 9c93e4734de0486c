''' <summary>
''' Opens the cash drawer and then removes itself. On load, if the configuration says a fiscal
''' printer is in use, it finds the register (Caja) assigned to this computer's name. Unless that
''' register's printer type is the virtual one, it builds a fiscal printer controller on the
''' register's printer port and asks it to open the drawer. Printer errors raised by the controller,
''' and any exception during load, are shown in message boxes. The form disposes itself when it is
''' first shown, so the user never works with it.
''' </summary>
Public Class frmAbrirGaveta


#Region "Atributos"

    ''' <summary>
    ''' Declared WithEvents so the controller's ErrorImpresora event reaches the handler below while
    ''' the drawer command runs.
    ''' </summary>
    Private WithEvents _ctrlimpresorafiscal As LogicaNegocio.SDS.CtrlImpresoraFiscal

#End Region

#Region "Eventos"

    Private Sub frmAbrirGaveta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If EntidadNegocio.CMS.Configuracion.UsaImpresorafiscal Then

                'Abre la caja al Iniciar el Cajero
                Dim _ctrlCaja As LogicaNegocio.SDS.CtrlCaja = New LogicaNegocio.SDS.CtrlCaja()
                Dim objCaja As EntidadNegocio.SDS.Caja = _ctrlCaja.ObtenerCajaPorEstacion(My.Computer.Name)
                ' If no register is assigned to this station, the drawer is left closed and
                ' nothing is reported.
                If Not IsNothing(objCaja) Then
                    If objCaja.TipoImpresoraFiscal <> EntidadNegocio.General.EnumImpresoras.Impresoras.ImpresoraVirtual Then
                        Dim _impresora As EntidadNegocio.SDS.Impresora = New LogicaNegocio.SDS.CtrlImpresora().ObtenerImpresoraCaja(objCaja)
                        Me._ctrlimpresorafiscal = New LogicaNegocio.SDS.CtrlImpresoraFiscal(objCaja.TipoImpresoraFiscal, _impresora.Puerto)
                        Me._ctrlimpresorafiscal.AbrirGavetaDinero(objCaja.TipoImpresoraFiscal)
                    End If
                End If
                objCaja = Nothing
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    Private Sub frmAbrirGaveta_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Load finishes before Shown is raised, so the drawer request has already been sent when
        ' the form is disposed.
        Me.Dispose()
    End Sub


    Private Sub _ctrlimpresorafiscal_ErrorImpresora(Mensaje As Object) Handles _ctrlimpresorafiscal.ErrorImpresora

        MessageBox.Show(Mensaje, "Error en Impresora", MessageBoxButtons.OK, MessageBoxIcon.Error)

    End Sub
#End Region

#Region "Metodos"

    Public Sub New()

        MyBase.New()

        ' Llamada requerida por el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

#End Region


End Class
