' Holds the main window's state (payment, parameter, printer and cash controllers, two cash
' records, a rate, a print flag and the installed version) plus its constructor and disposal.
Imports EntidadNegocio.SDS
Imports LogicaNegocio.FMS
Imports LogicaNegocio.SDS
Imports LogicaNegocio.RALBETO

Partial Public Class frmVentanaPrincipal2
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms

    Private _ctrlTipoPago As New CtrlTipoPago
    Private _tasa As Decimal = 0

    Private _esPullImpresion As Boolean = False

    Private _listaParametro As New List(Of EntidadNegocio.RALBETO.Parametro)
    Dim _ctrlParametro As New ctrlParametro
    Dim _parametro As New Global.Presentacion.Plantilla.Reporte.Parametro

    Private _caja As New Caja
    Private _aperturaCaja As New Caja
    Private _ctrlImpresora As New CtrlImpresora
    Private _ctrlCaja As New CtrlCaja
    ''' <summary>
    ''' Starts as "0.0.0" so the version is never Nothing before it is assigned.
    ''' </summary>
    Private _versionInstalada As String = "0.0.0"

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is disposed even if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
