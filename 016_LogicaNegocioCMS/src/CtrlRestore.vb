Imports Dato.CMS
Imports System.Xml.Linq

Public Class CtrlRestore

    ''' <summary>
    ''' One AdRestore is created per CtrlRestore and reused by every method. Because the field is
    ''' Public, a caller can replace it, and every later call then goes to the replacement.
    ''' </summary>
    Public _adRestore As New Dato.CMS.AdRestore
    ''' <summary>
    ''' Starts as "" and is written only by Sp_ExecuteSQL, on success and on failure alike. No other
    ''' method clears it, so it keeps the text of the last Sp_ExecuteSQL call until the next one.
    ''' </summary>
    Public _Mensaje As String = ""
#Region "Ejecutar Sp"
    ''' <summary>
    ''' Each Marcar method hands the client code and XElement to the AdRestore method of the same
    ''' name and returns its string as is. Nothing is checked here, so a Nothing XElement or any
    ''' client code reaches the data layer unchanged. The Try/Catch only rethrows, so failures
    ''' surface to the caller.
    ''' </summary>
    Public Function MarcarCliente(_codCliente As Integer, _xml As XElement) As String
        Try
            Return _adRestore.MarcarCliente(_codCliente, _xml)

        Catch ex As Exception
            Throw ex
        End Try
    End Function


    Public Function MarcarCompra(_codCliente As Integer, _xml As XElement) As String
        Try
            Return _adRestore.MarcarCompra(_codCliente, _xml)

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Same pass-through as MarcarCliente. The returned string comes only from
    ''' AdRestore.MarcarCorrelativo, and this class does not read or interpret it.
    ''' </summary>
    Public Function MarcarCorrelativo(_codCliente As Integer, _xml As XElement) As String
        Try
            Return _adRestore.MarcarCorrelativo(_codCliente, _xml)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function MarcarDevolucion(_codCliente As Integer, _xml As XElement) As String
        Try
            Return _adRestore.MarcarDevolucion(_codCliente, _xml)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function MarcarFactura(_codCliente As Integer, _xml As XElement) As String
        Try
            Return _adRestore.MarcarFactura(_codCliente, _xml)

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function MarcarInventario(_codCliente As Integer, _xml As XElement) As String
        Try
            Return _adRestore.MarcarInventario(_codCliente, _xml)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Like the other Marcar methods, this one adds no state and no ordering. Calling several
    ''' Marcar methods in sequence is independent at this level, and any required sequence lives in
    ''' the caller or the data layer.
    ''' </summary>
    Public Function MarcarOrdenCompra(_codCliente As Integer, _xml As XElement) As String
        Try
            Return _adRestore.MarcarOrdenCompra(_codCliente, _xml)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function MarcarProducto(_codCliente As Integer, _xml As XElement) As String
        Try
            Return _adRestore.MarcarProducto(_codCliente, _xml)

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function MarcarProveedor(_codCliente As Integer, _xml As XElement) As String
        Try
            Return _adRestore.MarcarProveedor(_codCliente, _xml)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function MarcarConfiguracion(_codCliente As Integer, _xml As XElement) As String
        Try
            Return _adRestore.MarcarConfiguracion(_codCliente, _xml)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Last of the Marcar group; it has the same signature and behavior, so a new entity would
    ''' follow this exact pattern.
    ''' </summary>
    Public Function MarcarTipoLista(_codCliente As Integer, _xml As XElement) As String
        Try
            Return _adRestore.MarcarTipoLista(_codCliente, _xml)

        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region
#Region "XML"

    ''' <summary>
    ''' Each Xml method forwards _token, _codCliente, _registros and _directorio in that order to
    ''' AdRestore and returns the XElement it builds. In these methods _registros is an Integer
    ''' argument, unlike the Boolean local of the same name in Sp_ExecuteSQL.
    ''' </summary>
    Public Function XmlCliente(_token As Integer, _codCliente As Integer, _registros As Integer, _directorio As String) As XElement
        Try
            Return _adRestore.XmlCliente(_token, _codCliente, _registros, _directorio)

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' The parameters are all positional and three of them are Integer, so swapping _token,
    ''' _codCliente and _registros at a call site still compiles but sends the wrong values on.
    ''' </summary>
    Public Function XmlCompra(_token As Integer, _codCliente As Integer, _registros As Integer, _directorio As String) As XElement
        Try
            Return _adRestore.XmlCompra(_token, _codCliente, _registros, _directorio)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function XmlCorrelativo(_token As Integer, _codCliente As Integer, _registros As Integer, _directorio As String) As XElement
        Try
            Return _adRestore.XmlCorrelativo(_token, _codCliente, _registros, _directorio)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function XmlDevolucion(_token As Integer, _codCliente As Integer, _registros As Integer, _directorio As String) As XElement
        Try
            Return _adRestore.XmlDevolucion(_token, _codCliente, _registros, _directorio)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function XmlFactura(_token As Integer, _codCliente As Integer, _registros As Integer, _directorio As String) As XElement
        Try
            Return _adRestore.XmlFactura(_token, _codCliente, _registros, _directorio)

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function XmlInventario(_token As Integer, _codCliente As Integer, _registros As Integer, _directorio As String) As XElement
        Try
            Return _adRestore.XmlInventario(_token, _codCliente, _registros, _directorio)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function XmlOrdenCompra(_token As Integer, _codCliente As Integer, _registros As Integer, _directorio As String) As XElement
        Try
            Return _adRestore.XmlOrdenCompra(_token, _codCliente, _registros, _directorio)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Same forwarding as XmlCliente. The directory string is passed untouched, with no check that
    ''' it exists or is non-empty.
    ''' </summary>
    Public Function XmlProducto(_token As Integer, _codCliente As Integer, _registros As Integer, _directorio As String) As XElement
        Try
            Return _adRestore.XmlProducto(_token, _codCliente, _registros, _directorio)

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function XmlProveedor(_token As Integer, _codCliente As Integer, _registros As Integer, _directorio As String) As XElement
        Try
            Return _adRestore.XmlProveedor(_token, _codCliente, _registros, _directorio)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function XmlConfiguracion(_token As Integer, _codCliente As Integer, _registros As Integer, _directorio As String) As XElement
        Try
            Return _adRestore.XmlConfiguracion(_token, _codCliente, _registros, _directorio)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Last of the Xml group; it returns whatever XElement AdRestore.XmlTipoLista produces,
    ''' including Nothing if that is what comes back.
    ''' </summary>
    Public Function XmlTipoLista(_token As Integer, _codCliente As Integer, _registros As Integer, _directorio As String) As XElement
        Try
            Return _adRestore.XmlTipoLista(_token, _codCliente, _registros, _directorio)

        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region
#Region "SP Restore"

    ''' <summary>
    ''' Passes _vTexto to AdRestore.Sp_ExecuteSQL and reports the outcome as a Boolean, while
    ''' leaving a message in _Mensaje. Since the field is overwritten on every call, callers have to
    ''' read _Mensaje after this call and before the next one.
    ''' </summary>
    Public Function Sp_ExecuteSQL(_vTexto As String) As Boolean
        ' False is the starting value; it is replaced only if the data-layer call returns
        ' normally.
        Dim _registros As Boolean = False
        Try

            _registros = _adRestore.Sp_ExecuteSQL(_vTexto)
            ' Copies the data layer's message after the call so that it reflects this execution.
            ' If _MensajeSp_ExecuteSQL is Nothing, ToString throws, and the Catch below handles
            ' that exception like any other failure.
            _Mensaje = _adRestore._MensajeSp_ExecuteSQL.ToString
        Catch ex As Exception
            ' On failure _Mensaje receives the exception text before the exception is rethrown, so
            ' a caller that catches it can still read the message from this field.
            _Mensaje = ex.Message
            _registros = False
            Throw ex
        End Try
        ' Reached only when no exception occurred, so the value is exactly what AdRestore
        ' returned.
        Return _registros
    End Function

#End Region
#Region "Inicializar Data"

    ''' <summary>
    ''' Each Inicializar method passes a whole XElement to the AdRestore method of the same name and
    ''' returns its Boolean. This class enforces no order among them, so any order the data layer
    ''' needs is up to the caller.
    ''' </summary>
    Public Function InicializarCorrelativos(_xml As XElement) As Boolean
        Try
            Return _adRestore.InicializarCorrelativos(_xml)

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function InicializarTipoLista(_xml As XElement) As Boolean
        Try
            Return _adRestore.InicializarTipoLista(_xml)

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function InicializarClientes(_xml As XElement) As Boolean
        Try
            Return _adRestore.InicializarClientes(_xml)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function InicializarProveedor(_xml As XElement) As Boolean
        Try
            Return _adRestore.InicializarProveedor(_xml)

        Catch ex As Exception
            Throw ex
        End Try
    End Function


    Public Function InicializarProductos(_xml As XElement) As Boolean
        Try
            Return _adRestore.InicializarProductos(_xml)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function InicializarInventario(_xml As XElement) As Boolean
        Try
            Return _adRestore.InicializarInventario(_xml)

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Same pass-through as InicializarCorrelativos. A False result is returned as is, with no
    ''' message recorded in _Mensaje.
    ''' </summary>
    Public Function InicializarFactura(_xml As XElement) As Boolean
        Try
            Return _adRestore.InicializarFactura(_xml)

        Catch ex As Exception
            Throw ex
        End Try
    End Function


    Public Function InicializarDevolucion(_xml As XElement) As Boolean
        Try
            Return _adRestore.InicializarDevolucion(_xml)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function InicializarOrdenCompra(_xml As XElement) As Boolean
        Try
            Return _adRestore.InicializarOrdenCompra(_xml)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function InicializarCompra(_xml As XElement) As Boolean
        Try
            Return _adRestore.InicializarCompra(_xml)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Last of the Inicializar group; no input is checked, so an empty or Nothing XElement goes
    ''' straight to AdRestore.InicializarConfiguracion.
    ''' </summary>
    Public Function InicializarConfiguracion(_xml As XElement) As Boolean
        Try
            Return _adRestore.InicializarConfiguracion(_xml)

        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region
#Region "Sincronizar"

    ''' <summary>
    ''' Each Sincronizar method takes one record as separate typed fields and passes them
    ''' positionally to AdRestore. Because the call relies on position, adding or reordering a
    ''' parameter here must be mirrored in the matching AdRestore signature and at every call site.
    ''' </summary>
    Public Function SincronizarCorrelativos(_id As Integer, _vReferencia As String, _iNumero As Integer, _iMin As Integer, _iMax As Integer, _dUltSin As Date, _bActivo As Boolean) As Boolean
        Try
            Return _adRestore.SincronizarCorrelativos(_id, _vReferencia, _iNumero, _iMin, _iMax, _dUltSin, _bActivo)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function SincronizarTipoLista(_id As Integer, _vReferencia As String, _vDescripcion As String, _iTipoF As Integer, _vTipoDato As String, _dUltSin As Date, _bActivo As Boolean) As Boolean
        Try
            Return _adRestore.SincronizarTipoLista(_id, _vReferencia, _vDescripcion, _iTipoF, _vTipoDato, _dUltSin, _bActivo)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function SincronizarClientes(_id As Integer, _vReferencia As String, _vDescripcion As String, _nSaldo As Decimal, _iGrupo As Integer, _iLocalidad As Integer, _vDireccion As String, _tContribuyente As Integer, _dUltSin As Date, _bActivo As Boolean) As Boolean
        Try
            Return _adRestore.SincronizarClientes(_id, _vReferencia, _vDescripcion, _nSaldo, _iGrupo, _iLocalidad, _vDireccion, _tContribuyente, _dUltSin, _bActivo)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function SincronizarProveedor(_id As Integer, _vReferencia As String, _vDescripcion As String, _nSaldo As Decimal, _iLocalidad As Integer, _vDireccion As String, _bSys As Boolean, _tContribuyente As Integer, _dUltSin As Date, _bActivo As Boolean) As Boolean
        Try
            Return _adRestore.SincronizarProveedor(_id, _vReferencia, _vDescripcion, _nSaldo, _iLocalidad, _vDireccion, _bSys, _tContribuyente, _dUltSin, _bActivo)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Twenty positional arguments, most of them Integer. A swap such as _iStockMin with _iStockMax
    ''' compiles silently and sends the values on exactly as given.
    ''' </summary>
    Public Function SincronizarProductos(_id As Integer, _iFabricante As Integer, _vReferencia As String, _vDescripcion As String, _vCodBarra As String, _iSubClase As Integer, _iTipo As Integer, _iPresentacion As Integer, _iPrincActivo As Integer, _iTransito As Integer, _iAlicuota As Integer, _iStockMin As Integer, _iStockMax As Integer, _tFalla As Integer, _tReposicion As Integer, _iUnidManejo As Integer, _bDetallado As Boolean, _tTipDet As Integer, _dUltSin As Date, _bActivo As Boolean) As Boolean
        Try
            Return _adRestore.SincronizarProductos(_id, _iFabricante, _vReferencia, _vDescripcion, _vCodBarra, _iSubClase, _iTipo, _iPresentacion, _iPrincActivo, _iTransito, _iAlicuota, _iStockMin, _iStockMax, _tFalla, _tReposicion, _iUnidManejo, _bDetallado, _tTipDet, _dUltSin, _bActivo)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Unlike the other Sincronizar methods, _id comes fifth here, after _iUbicacion, _iProducto,
    ''' _iLote and _nPrecio, so callers must not assume _id is first.
    ''' </summary>
    Public Function SincronizarInventario(_iUbicacion As Integer, _iProducto As Integer, _iLote As Integer, _nPrecio As Decimal, _id As Integer, _iCantidad As Integer, _iReservado As Integer, _bTroquelado As Boolean, _dUltSin As Date, _bActivo As Boolean) As Boolean
        Try
            Return _adRestore.SincronizarInventario(_iUbicacion, _iProducto, _iLote, _nPrecio, _id, _iCantidad, _iReservado, _bTroquelado, _dUltSin, _bActivo)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' SincronizarFactura, SincronizarDevolucion, SincronizarOrdenCompra, SincronizarCompra and
    ''' SincronizarConfiguracion also take an XElement last. In them _bActivo precedes _dUltSin, the
    ''' reverse of the earlier Sincronizar methods. The four Decimal amounts are not checked against
    ''' each other here and reach AdRestore as given.
    ''' </summary>
    Public Function SincronizarFactura(_id As Integer, _vRefeFiscal As String, _iFatCli As Integer, _iOrdeDesp As Integer, _iCodCli As Integer, _vReferencia As String, _vDescripcion As String, _iLocalidad As Integer, _vDireccion As String, _dFecha As Date, _nMontoTotal As Decimal, _nMontoGravado As Decimal, _nMontoExento As Decimal, _nMontoAlicuota As Decimal, _iCajaBitacora As Integer, _bActivo As Boolean, _dUltSin As Date, _xml As XElement) As Boolean
        Try
            Return _adRestore.SincronizarFactura(_id, _vRefeFiscal, _iFatCli, _iOrdeDesp, _iCodCli, _vReferencia, _vDescripcion, _iLocalidad, _vDireccion, _dFecha, _nMontoTotal, _nMontoGravado, _nMontoExento, _nMontoAlicuota, _iCajaBitacora, _bActivo, _dUltSin, _xml)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function SincronizarDevolucion(_id As Integer, _iDevoCli As Integer, _iFactura As Integer, _iCodCli As Integer, _vReferencia As String, _vDescripcion As String, _iLocalidad As Integer, _vDireccion As String, _dFecha As Date, _nMontoTotal As Decimal, _nMontoGravado As Decimal, _nMontoExento As Decimal, _nMontoAlicuota As Decimal, _iCajaBitacora As Integer, _vObservacion As String, _bActivo As Boolean, _dUltSin As Date, _xml As XElement) As Boolean
        Try
            Return _adRestore.SincronizarDevolucion(_id, _iDevoCli, _iFactura, _iCodCli, _vReferencia, _vDescripcion, _iLocalidad, _vDireccion, _dFecha, _nMontoTotal, _nMontoGravado, _nMontoExento, _nMontoAlicuota, _iCajaBitacora, _vObservacion, _bActivo, _dUltSin, _xml)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function SincronizarOrdenCompra(_id As Integer, _iProveedor As Integer, _iEntidad As Integer, _tEstatus As Integer, _nMonto As Decimal, _dFecha As Date, _bActivo As Boolean, _dUltSin As Date, _xml As XElement) As Boolean
        Try
            Return _adRestore.SincronizarOrdenCompra(_id, _iProveedor, _iEntidad, _tEstatus, _nMonto, _dFecha, _bActivo, _dUltSin, _xml)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Three Date parameters (_dFechaFac, _dFechaIng, _dUltSin) share one type, so mixing them up
    ''' at a call site compiles without complaint.
    ''' </summary>
    Public Function SincronizarCompra(_id As Integer, _iFactura As Integer, _iControl As Integer, _iProveedor As Integer, _iEntidad As Integer, _tEstatus As Integer, _nMontoTotal As Decimal, _nMontoGravado As Decimal, _nMontoExento As Decimal, _nMontoAlicuota As Decimal, _dFechaFac As Date, _dFechaIng As Date, _bActivo As Boolean, _dUltSin As Date, _xml As XElement) As Boolean
        Try
            Return _adRestore.SincronizarCompra(_id, _iFactura, _iControl, _iProveedor, _iEntidad, _tEstatus, _nMontoTotal, _nMontoGravado, _nMontoExento, _nMontoAlicuota, _dFechaFac, _dFechaIng, _bActivo, _dUltSin, _xml)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' _bMultiValor and _bActivo are adjacent Booleans, so swapping them goes unnoticed by the
    ''' compiler and reaches AdRestore as passed.
    ''' </summary>
    Public Function SincronizarConfiguracion(_id As Integer, _sDsist As Integer, _vReferencia As String, _vDescripcion As String, _bMultiValor As Boolean, _bActivo As Boolean, _dUltSin As Date, _xml As XElement) As Boolean
        Try
            Return _adRestore.SincronizarConfiguracion(_id, _sDsist, _vReferencia, _vDescripcion, _bMultiValor, _bActivo, _dUltSin, _xml)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

#End Region
End Class
