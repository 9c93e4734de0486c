' Declares part of the main window form: report menu items and a printer toolbar button, all
' declared WithEvents, plus private state for a print-queue controller, a version string, a
' Boolean flag and a list of applications.
Imports Presentacion.RALBETO
Imports Presentacion.MMS
Imports Presentacion.SDS
Imports EntidadNegocio.SDS
Imports LogicaNegocio.SDS
Imports EntidadNegocio.MMS
Imports LogicaNegocio.FMS
Imports LogicaNegocio.RALBETO
Imports EntidadNegocio.RALBETO
Imports Presentacion.Plantilla.Reporte
Imports Presentacion.Plantilla
Imports EntidadNegocio.CMS
Imports LogicaNegocio.CMS
Imports LogicaNegocio.MMS
Imports System.Threading
Imports EntidadNegocio.General
Imports LogicaNegocio.General

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmVentanaPrincipal2
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers in this partial class attach to these items through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents tsbtnReporteIGTF As ToolStripMenuItem
    Friend WithEvents tsbtnReporteCobroVentaDetallado As ToolStripMenuItem
    Friend WithEvents tsbtnReporteCobroNotaGeneral As ToolStripMenuItem
    Friend WithEvents tsbtnReporteCobroNotaDetallado As ToolStripMenuItem
    Friend WithEvents tsbtnImpresoraTikera As ToolStripButton
    Friend WithEvents tsbtnReporteResumenInventario As ToolStripMenuItem

    ''' <summary>
    ''' Starts as Nothing until something assigns a controller.
    ''' </summary>
    Private _ctrlColaImpresion As LogicaNegocio.SDS.CtrlColaImpresion

    ''' <summary>
    ''' Starts as Nothing, and the flag below starts as False.
    ''' </summary>
    Private _nuevaVersion As String
    Private _mandatoria As Boolean
    ''' <summary>
    ''' Starts as Nothing, so it must be assigned before it is read.
    ''' </summary>
    Private _listAplicacion As List(Of EntidadNegocio.General.Aplicacion)
End Class
