Imports System.Runtime.CompilerServices
Imports EntidadNegocio.CMS
Imports EntidadNegocio.FMS
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Imports EntidadNegocio.SDS
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.CMS
Imports LogicaNegocio.FMS
Imports LogicaNegocio.MMS
Imports LogicaNegocio.SDS
Imports Presentacion.FMS
Imports Presentacion.MMS
Imports Presentacion.Plantilla
Imports Presentacion.Plantilla.Reporte
Imports Presentacion.RALBETO
Imports LogicaNegocio.RALBETO


Partial Class frmPuntoVentaNew
    Inherits FrmPlantilla

#Region "Delegados"


#Region "Delegados para controlar que la Pantalla de punto de venta no se estanque"
    ''' <summary>
    ''' Delegado para lanzar la pantalla de espera de la aplicacion
    ''' </summary> 
    Delegate Sub lanzarpantallaEspera()
    ''' <summary>
    ''' Delegado para actualizar la pantalla de espera de la aplicacion
    ''' </summary> 
    Delegate Sub actualizapantallaEspera(_Mensaje As String)
    ''' <summary>
    ''' Delegado para cerrar la pantalla de espera de la aplicacion
    ''' </summary>  
    Delegate Sub cerrarpantallaEspera()
    ''' <summary>
    ''' Delegado para cambiar el mensaje de espera de la pantalla
    ''' </summary>
    Delegate Sub actualizarestadobotonpantalla(_color As Color, _mensaje As String)
#End Region

#Region "Delegados para lanzar pantallas"
    ''' <summary>
    ''' Delegado para lanzar la pantalla de resumen de factura
    ''' </summary>
    ''' <param name="_numeroFactura">int Numero de factura del resumen</param>
    Delegate Sub pantallaResumen(_numeroFactura As Integer)
#End Region

#Region "Delegados para comenzar y finalizar la imprision"
    ''' <summary>
    ''' Signature for the signal that printing has begun; it carries a title and a message for the
    ''' handler to show. A handler that updates controls must run on the UI thread, so marshal it
    ''' with Control.Invoke when it is raised from another thread.
    ''' </summary>
    Public Delegate Sub ComenzandoImpresionEventHandler(Titulo As String, Mensaje As String)

    ''' <summary>
    ''' Marks the end of printing. It takes no parameters, so a handler cannot tell from it whether
    ''' printing succeeded.
    ''' </summary>
    Public Delegate Sub FinalizandoImpresionEventHandler()
#End Region

#End Region
End Class
