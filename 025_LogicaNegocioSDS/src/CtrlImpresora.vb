' Exposes the printer catalogue, the printer assignment for each register, and print-queue
' operations by creating a new AdImpresora on each call and returning its result. Most methods
' rethrow exceptions. GuardarDocumentoProcesadoColaImpresion and ValidarUltimoDocumentoEnBD
' instead turn a failure into False, so a negative answer and an error look the same. Queue
' documents are saved with GuardarDocumentoColaImpresion, read back by ObtenerItemsFiscal or
' ObtenerItemsTicket with a ColaImpresion used as the filter, and marked processed through
' GuardarDocumentoProcesadoColaImpresion.
Imports Dato.SDS
Imports EntidadNegocio.SDS
Imports EntidadNegocio.General

Public Class CtrlImpresora
    Public Function ObtenerItemsMarca() As List(Of Impresora)
        Dim _Dato As New AdImpresora
        Try
            Return _Dato.ObtenerItemsMarca()
        Catch ex As Exception
            Throw ex
        Finally
            _Dato = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Marca and Modelo are passed as given, and how empty values filter is decided by the data
    ''' layer.
    ''' </summary>
    Public Function ObtenerItemsModelo(Marca As String, Modelo As String) As List(Of Impresora)
        Dim _Dato As New AdImpresora
        Try
            Return _Dato.ObtenerItemsModelo(Marca, Modelo)
        Catch ex As Exception
            Throw ex
        Finally
            _Dato = Nothing
        End Try
    End Function
    Public Function ObtenerItemsModeloEspecificaciones(Marca As String, Modelo As String) As List(Of Impresora)
        Dim _Dato As New AdImpresora
        Try
            Return _Dato.ObtenerItemsModeloEspecificaciones(Marca, Modelo)
        Catch ex As Exception
            Throw ex
        Finally
            _Dato = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Assigns printer _impresora to register _caja with its port, serial and status flag, and any
    ''' exception reaches the caller.
    ''' </summary>
    Public Function GuardarImpresoraCaja(_caja As Integer, _impresora As Integer, _puerto As String, _serial As String, _estatus As Boolean) As Boolean
        Dim _Dato As New AdImpresora
        Try
            Return _Dato.GuardarImpresoraCaja(_caja, _impresora, _puerto, _serial, _estatus)
        Catch ex As Exception
            Throw ex
        Finally
            _Dato = Nothing
        End Try
    End Function

    Public Function ObtenerImpresoraCaja(_caja As Caja) As Impresora
        Dim _Dato As New AdImpresora
        Try
            Return _Dato.ObtenerImpresoraCaja(_caja)
        Catch ex As Exception
            Throw ex
        Finally
            _Dato = Nothing
        End Try
    End Function

    ''' <summary>
    ''' A companion to ObtenerImpresoraCaja for the same Caja, using the data layer's fiscal lookup
    ''' instead.
    ''' </summary>
    Public Function ObtenerImpresoraFiscalCaja(_caja As Caja) As Impresora
        Dim _Dato As New AdImpresora
        Try
            Return _Dato.ObtenerImpresoraFiscalCaja(_caja)
        Catch ex As Exception
            Throw ex
        Finally
            _Dato = Nothing
        End Try
    End Function
    Public Function ObtenerItemsModeloImpresora() As List(Of Impresora)
        Dim _Dato As New AdImpresora
        Try
            Return _Dato.ObtenerItemsModeloImpresora()
        Catch ex As Exception
            Throw ex
        Finally
            _Dato = Nothing
        End Try
    End Function
    Public Function GuardarDocumentoColaImpresion(_colaImpresion As ColaImpresion) As Boolean
        Dim _Dato As New AdImpresora
        Try

            Return _Dato.GuardarDocumentoColaImpresion(_colaImpresion)
        Catch ex As Exception
            Throw (ex)

        Finally
            _Dato = Nothing
        End Try
    End Function

    ''' <summary>
    ''' The ColaImpresion argument serves as a filter object here, not as a document to store.
    ''' </summary>
    Public Function ObtenerItemsFiscal(_filtro As ColaImpresion) As List(Of ColaImpresion)
        Dim _Dato As New AdImpresora
        Try
            Return _Dato.ObtenerItemsFiscal(_filtro)
        Catch ex As Exception
            Throw (ex)

        Finally
            _Dato = Nothing
        End Try
    End Function
    Public Function ObtenerItemsTicket(_filtro As ColaImpresion) As List(Of ColaImpresion)
        Dim _Dato As New AdImpresora
        Try
            Return _Dato.ObtenerItemsTicket(_filtro)
        Catch ex As Exception
            Throw (ex)

        Finally
            _Dato = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns the data layer's result, or False if it throws; the exception is discarded without
    ''' being shown or rethrown.
    ''' </summary>
    Public Function GuardarDocumentoProcesadoColaImpresion(_colaImpresion As ColaImpresion) As Boolean
        Dim _Dato As New AdImpresora
        Try

            Return _Dato.GuardarDocumentoProcesadoColaImpresion(_colaImpresion)
        Catch ex As Exception
            Return False
        Finally
            _Dato = Nothing
        End Try

        Return True

    End Function

    ''' <summary>
    ''' valido starts as False, so an exception leaves the answer False. _Adato is released only
    ''' when the call succeeds.
    ''' </summary>
    Public Function ValidarUltimoDocumentoEnBD(_icola As Integer, _nroDocumento As Integer) As Boolean
        Dim _Adato As New AdImpresora
        Dim valido As Boolean = False
        Try
            valido = _Adato.ValidarUltimoDocumentoEnBD(_icola, _nroDocumento)
            _Adato = Nothing
        Catch ex1 As Exception

        End Try

        Return valido

    End Function


End Class
