' Reads printer brands, models and their print limits, links a printer to a cash register, and
' keeps a queue of documents to print, all through stored procedures. Each method builds its own
' AccesoDatos, adds named input parameters, runs one procedure and maps the reader rows onto
' Impresora or ColaImpresion objects, so no state is carried between calls. ObtenerImpresoraCaja
' is the one chained path: it reads the register's assignment and then calls ObtenerItemModelo to
' add the model's limits. Errors are logged through Excepcion; most methods then rethrow an
' ApplicationException, while ObtenerItemsFiscal, GuardarDocumentoProcesadoColaImpresion and
' ValidarUltimoDocumentoEnBD return a default value instead.
Imports System.Data
Imports System.Data.SqlClient
Imports Dato.Conexion.AccesoDatos
Imports EntidadNegocio.SDS
Imports Utilidad.Excepcion
Imports EntidadNegocio.General

''' <summary>
''' The class holds no fields, so one instance can serve any number of calls, and only
''' ObtenerImpresoraCaja depends on another method here.
''' </summary>
Public Class AdImpresora

#Region "Funciones Consultar"
    Public Function ObtenerItemsMarca() As List(Of Impresora)
        Dim dr As IDataReader = Nothing
        Dim _accesoDatos As New Dato.Conexion.AccesoDatos
        Dim listadoModelo As New List(Of Impresora)

        Try
            ' USP_CONIMPRESORA always receives all seven parameters. The four methods that call it
            ' differ only in which ones carry values, so a new caller must send all seven as well.
            _accesoDatos.AgregarParametro("@IMARCA", DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@VMARCA", DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@IIMPRESORA", DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@VMODELO", DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@BESPECIFICACIONES", DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@BACTIVOMARCA", DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@BACTIVOMODELO", 0, ParameterDirection.Input)

            dr = _accesoDatos.EjecutarProcedimiento("USP_CONIMPRESORA")
            ' GetInt32 and GetString throw on DBNull, so one null brand column in any row makes
            ' the whole call fail through the Catch below.
            Do While dr.Read
                Dim Impresoras As New Impresora
                Impresoras.IdMarca = dr.GetInt32(dr.GetOrdinal("IMARCA"))
                Impresoras.Marca = dr.GetString(dr.GetOrdinal("VMARCA"))
                Impresoras.Estatus = True

                listadoModelo.Add(Impresoras)
                Impresoras = Nothing
            Loop
            Return listadoModelo
        Catch ex As Exception
            ' The log entry is named with the class name plus the method. The rethrown message
            ' joins "ERROR EN: ObtenerItemsMarca" directly to the original text with no separator,
            ' and the original exception is not attached as the inner exception.
            Dim myLog As New Excepcion(Me.ToString & ".ObtenerItemsMarca")
            myLog.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemsMarca" & ex.Message)
        Finally
            ' dr stays Nothing when EjecutarProcedimiento itself throws, which is why it is
            ' checked. The Finally block runs after the Return above, so the list is already
            ' complete when the reader is closed.
            If dr IsNot Nothing Then
                dr.Close()
                dr.Dispose()
            End If
            _accesoDatos.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Funcion de consulta de Modelo
    ''' </summary>
    Public Function ObtenerItemsModelo(ByVal Marca As String, ByVal Modelo As String) As List(Of Impresora)
        ' Filters models by brand name and model name. For example, Marca "" and Modelo "X" send
        ' @VMARCA as null and @VMODELO as "X", while the specification flag is 0 and the
        ' active-model flag is 1.
        Dim dr As IDataReader = Nothing
        Dim _accesoDatos As New Dato.Conexion.AccesoDatos
        Dim listadoModelo As New List(Of Impresora)

        Try
            _accesoDatos.AgregarParametro("@IMARCA", DBNull.Value, ParameterDirection.Input)
            ' In VB, comparing a string to String.Empty with = is also True when the string is
            ' Nothing, so both Nothing and "" become DBNull. IIf evaluates both branches and
            ' returns Object, which AgregarParametro receives.
            _accesoDatos.AgregarParametro("@VMARCA", IIf(Marca = String.Empty, DBNull.Value, Marca), ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@IIMPRESORA", DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@VMODELO", IIf(Modelo = String.Empty, DBNull.Value, Modelo), ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@BESPECIFICACIONES", 0, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@BACTIVOMARCA", DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@BACTIVOMODELO", 1, ParameterDirection.Input)

            dr = _accesoDatos.EjecutarProcedimiento("USP_CONIMPRESORA")
            Do While dr.Read
                Dim Impresoras As New Impresora
                Impresoras.IdMarca = dr.GetInt32(dr.GetOrdinal("IMARCA"))
                Impresoras.Marca = dr.GetString(dr.GetOrdinal("VMARCA"))
                Impresoras.IdImpresora = dr.GetInt32(dr.GetOrdinal("IIMPRESORA"))
                Impresoras.Modelo = dr.GetString(dr.GetOrdinal("VMODELO"))
                Impresoras.Estatus = True

                listadoModelo.Add(Impresoras)
                Impresoras = Nothing
            Loop
            Return listadoModelo
        Catch ex As Exception
            Dim myLog As New Excepcion(Me.ToString & ".ObtenerItemsModelo")
            myLog.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemsModelo" & ex.Message)
        Finally
            If dr IsNot Nothing Then
                dr.Close()
                dr.Dispose()
            End If
            _accesoDatos.Dispose()
        End Try
    End Function

    Public Function ObtenerItemsModeloEspecificaciones(ByVal Marca As String, ByVal Modelo As String) As List(Of Impresora)
        Dim dr As IDataReader = Nothing
        Dim _accesoDatos As New Dato.Conexion.AccesoDatos
        Dim listadoModelo As New List(Of Impresora)

        Try
            _accesoDatos.AgregarParametro("@IMARCA", DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@VMARCA", IIf(Marca = String.Empty, DBNull.Value, Marca), ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@IIMPRESORA", DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@VMODELO", IIf(Modelo = String.Empty, DBNull.Value, Modelo), ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@BESPECIFICACIONES", 1, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@BACTIVOMARCA", DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@BACTIVOMODELO", 1, ParameterDirection.Input)

            dr = _accesoDatos.EjecutarProcedimiento("USP_CONIMPRESORA")
            Do While dr.Read
                Dim Impresoras As New Impresora
                Impresoras.IdMarca = dr.GetInt32(dr.GetOrdinal("IMARCA"))
                Impresoras.Marca = dr.GetString(dr.GetOrdinal("VMARCA"))
                Impresoras.IdImpresora = dr.GetInt32(dr.GetOrdinal("IIMPRESORA"))
                Impresoras.Modelo = dr.GetString(dr.GetOrdinal("VMODELO"))
                ' The header, footer, RIF, business name, extra information, comment and product
                ' description limits are copied one-to-one from their columns. Callers that lay
                ' out printed text take their widths and line counts from these properties.
                Impresoras.CaracteresEncabezado = dr.GetInt32(dr.GetOrdinal("IENCABEZADO"))
                Impresoras.LineasEncabezado = dr.GetInt32(dr.GetOrdinal("ILINEASENCABEZADO"))
                Impresoras.CaracteresPieDePagina = dr.GetInt32(dr.GetOrdinal("IPIEDEPAGINA"))
                Impresoras.LineasPieDePagina = dr.GetInt32(dr.GetOrdinal("ILINEASPIEDEPAGINA"))
                Impresoras.CaracteresRIF = dr.GetInt32(dr.GetOrdinal("IRIF"))
                Impresoras.CaracteresRazonSocial = dr.GetInt32(dr.GetOrdinal("IRAZONSOCIAL"))
                Impresoras.CaracteresInformacionAdicional = dr.GetInt32(dr.GetOrdinal("IINFORMACIONADICIONAL"))
                Impresoras.CaracteresComentario = dr.GetInt32(dr.GetOrdinal("ICOMENTARIO"))
                Impresoras.CaracteresDescripcionProducto = dr.GetInt32(dr.GetOrdinal("IDESCRIPCIONPRODUCTO"))
                Impresoras.Estatus = True

                listadoModelo.Add(Impresoras)
                Impresoras = Nothing
            Loop
            Return listadoModelo
        Catch ex As Exception
            Dim myLog As New Excepcion(Me.ToString & ".ObtenerItemsModeloEspecificaciones")
            myLog.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemsModeloEspecificaciones" & ex.Message)
        Finally
            If dr IsNot Nothing Then
                dr.Close()
                dr.Dispose()
            End If
            _accesoDatos.Dispose()
        End Try
    End Function
#End Region

#Region "modulo de configuraciones de impresoras"

    ''' <summary>
    ''' Sends the register number, model id, port, serial and active flag to
    ''' USP_MODCAJAIMPRESORAFISCAL. It returns True as soon as the call comes back, and failures
    ''' arrive as ApplicationException, so the Boolean result is True whenever the method returns at
    ''' all.
    ''' </summary>
    Public Function GuardarImpresoraCaja(ByVal _caja As Integer, ByVal _impresora As Integer, ByVal _puerto As String,
                                         ByVal _serial As String, ByVal _estatus As Boolean) As Boolean
        Dim _accesoDatos As New Dato.Conexion.AccesoDatos

        Try
            _accesoDatos.AgregarParametro("@ICAJA", _caja, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@IIMPRESORA", _impresora, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@VPUERTO", _puerto, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@VSERIAL", _serial, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@BACTIVO", _estatus, ParameterDirection.Input)

            _accesoDatos.EjecutarProcedimiento("USP_MODCAJAIMPRESORAFISCAL")
            Return True
        Catch ex As Exception
            Dim miLog As New Excepcion(Me.ToString & ".GuardarImpresoraCaja")
            miLog.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: GuardarImpresoraCaja" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads one model by its id, with its specifications and also IMEDIOSPAGO, which the list
    ''' methods do not read. Every row writes into the same Impresora, so with several rows the last
    ''' one wins. With no rows, a fresh Impresora comes back with its default values and Estatus not
    ''' set to True.
    ''' </summary>
    Public Function ObtenerItemModelo(ByVal Modelo As Integer) As Impresora
        Dim dr As IDataReader = Nothing
        Dim _accesoDatos As New Dato.Conexion.AccesoDatos
        Dim Impresoras As New Impresora

        Try
            _accesoDatos.AgregarParametro("@IMARCA", DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@VMARCA", DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@IIMPRESORA", Modelo, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@VMODELO", DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@BESPECIFICACIONES", 1, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@BACTIVOMARCA", DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@BACTIVOMODELO", 1, ParameterDirection.Input)

            dr = _accesoDatos.EjecutarProcedimiento("USP_CONIMPRESORA")
            Do While dr.Read
                Impresoras.IdMarca = dr.GetInt32(dr.GetOrdinal("IMARCA"))
                Impresoras.Marca = dr.GetString(dr.GetOrdinal("VMARCA"))
                Impresoras.IdImpresora = dr.GetInt32(dr.GetOrdinal("IIMPRESORA"))
                Impresoras.Modelo = dr.GetString(dr.GetOrdinal("VMODELO"))
                Impresoras.CaracteresEncabezado = dr.GetInt32(dr.GetOrdinal("IENCABEZADO"))
                Impresoras.LineasEncabezado = dr.GetInt32(dr.GetOrdinal("ILINEASENCABEZADO"))
                Impresoras.CaracteresPieDePagina = dr.GetInt32(dr.GetOrdinal("IPIEDEPAGINA"))
                Impresoras.LineasPieDePagina = dr.GetInt32(dr.GetOrdinal("ILINEASPIEDEPAGINA"))
                Impresoras.CaracteresRIF = dr.GetInt32(dr.GetOrdinal("IRIF"))
                Impresoras.CaracteresRazonSocial = dr.GetInt32(dr.GetOrdinal("IRAZONSOCIAL"))
                Impresoras.CaracteresInformacionAdicional = dr.GetInt32(dr.GetOrdinal("IINFORMACIONADICIONAL"))
                Impresoras.CaracteresComentario = dr.GetInt32(dr.GetOrdinal("ICOMENTARIO"))
                Impresoras.CaracteresDescripcionProducto = dr.GetInt32(dr.GetOrdinal("IDESCRIPCIONPRODUCTO"))
                Impresoras.CantidadMediosPago = dr.GetInt32(dr.GetOrdinal("IMEDIOSPAGO"))
                Impresoras.Estatus = True
            Loop
            Return Impresoras
        Catch ex As Exception
            Dim myLog As New Excepcion(Me.ToString & ".ObtenerItemModelo")
            myLog.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemModelo" & ex.Message)
        Finally
            If dr IsNot Nothing Then
                dr.Close()
                dr.Dispose()
            End If
            _accesoDatos.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Works in two steps. It reads the register's printer assignment from
    ''' USP_CONCAJAIMPRESORAFISCAL, where the last row wins, and then fetches that model's details
    ''' through ObtenerItemModelo. If no assignment row exists, IdImpresora keeps its default, and
    ''' that value is what gets looked up.
    ''' </summary>
    Public Function ObtenerImpresoraCaja(ByVal _caja As Caja) As Impresora
        Dim dr As IDataReader = Nothing
        Dim _accesoDatos As New Dato.Conexion.AccesoDatos
        Dim _Impresora As New Impresora
        Dim _ImpresoraAux As New Impresora

        Try
            _accesoDatos.AgregarParametro("@ICAJA", _caja.NumeroCaja, ParameterDirection.Input)
            dr = _accesoDatos.EjecutarProcedimiento("USP_CONCAJAIMPRESORAFISCAL")
            Do While dr.Read
                _Impresora.IdImpresora = dr.GetInt32(dr.GetOrdinal("IIMPRESORA"))
                _Impresora.Puerto = dr.GetString(dr.GetOrdinal("VPUERTO"))
                _Impresora.SerialMaquina = dr.GetString(dr.GetOrdinal("VSERIAL"))
                _Impresora.Estatus = dr.GetBoolean(dr.GetOrdinal("BACTIVO"))
            Loop
            ' This nested call opens a second AccesoDatos while dr from the first one is still
            ' open. If it throws, its ApplicationException is caught and wrapped again below,
            ' giving a message that starts "ERROR EN: ObtenerImpresoraCajaERROR EN:
            ' ObtenerItemModelo".
            _ImpresoraAux = ObtenerItemModelo(_Impresora.IdImpresora)
            _Impresora.IdMarca = _ImpresoraAux.IdMarca
            _Impresora.Marca = _ImpresoraAux.Marca
            _Impresora.Modelo = _ImpresoraAux.Modelo
            ' IdImpresora is overwritten with the id returned by the model lookup. When that
            ' lookup found no row, it holds the Impresora default rather than the id read from the
            ' register.
            _Impresora.IdImpresora = _ImpresoraAux.IdImpresora
            _Impresora.CaracteresEncabezado = _ImpresoraAux.CaracteresEncabezado
            _Impresora.LineasEncabezado = _ImpresoraAux.LineasEncabezado
            _Impresora.CaracteresPieDePagina = _ImpresoraAux.CaracteresPieDePagina
            _Impresora.LineasPieDePagina = _ImpresoraAux.LineasPieDePagina
            _Impresora.CaracteresRIF = _ImpresoraAux.CaracteresRIF
            _Impresora.CaracteresRazonSocial = _ImpresoraAux.CaracteresRazonSocial
            _Impresora.CaracteresInformacionAdicional = _ImpresoraAux.CaracteresInformacionAdicional
            _Impresora.CaracteresComentario = _ImpresoraAux.CaracteresComentario
            _Impresora.CaracteresDescripcionProducto = _ImpresoraAux.CaracteresDescripcionProducto
            _Impresora.CantidadMediosPago = _ImpresoraAux.CantidadMediosPago
            ' Estatus is replaced by ObtenerItemModelo's value, which that method sets to True
            ' only when it read a row. The BACTIVO flag read from the register row above is
            ' therefore not what the caller receives.
            _Impresora.Estatus = _ImpresoraAux.Estatus
            Return _Impresora
        Catch ex As Exception
            Dim myLog As New Excepcion(Me.ToString & ".ObtenerImpresoraCaja")
            myLog.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerImpresoraCaja" & ex.Message)
        Finally
            If dr IsNot Nothing Then
                dr.Close()
                dr.Dispose()
            End If
            _accesoDatos.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Reads the register's fiscal printer from USP_CONIMPRESORAFISCAL without loading any model
    ''' limits. Here IIMPRESORAFISCAL goes to IdImpresora and IIMPRESORA to IdModelo, whereas
    ''' ObtenerImpresoraCaja puts IIMPRESORA into IdImpresora. The last row read wins.
    ''' </summary>
    Public Function ObtenerImpresoraFiscalCaja(ByVal _caja As Caja) As Impresora
        Dim dr As IDataReader = Nothing
        Dim _accesoDatos As New Dato.Conexion.AccesoDatos
        Dim _Impresora As New Impresora

        Try
            _accesoDatos.AgregarParametro("@ICAJA", _caja.NumeroCaja, ParameterDirection.Input)
            dr = _accesoDatos.EjecutarProcedimiento("USP_CONIMPRESORAFISCAL")
            Do While dr.Read
                _Impresora.IdImpresora = dr.GetInt32(dr.GetOrdinal("IIMPRESORAFISCAL"))
                _Impresora.IdModelo = dr.GetInt32(dr.GetOrdinal("IIMPRESORA"))
                _Impresora.Modelo = dr.GetString(dr.GetOrdinal("VMODELO"))
                _Impresora.Puerto = dr.GetString(dr.GetOrdinal("VPUERTO"))
                _Impresora.SerialMaquina = dr.GetString(dr.GetOrdinal("VSERIAL"))
                _Impresora.Estatus = dr.GetBoolean(dr.GetOrdinal("BACTIVO"))
            Loop
            Return _Impresora
        Catch ex As Exception
            ' Entries from this method are logged and reported under the name
            ' ObtenerImpresoraCaja, so in the log they look the same as entries from that method.
            Dim myLog As New Excepcion(Me.ToString & ".ObtenerImpresoraCaja")
            myLog.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerImpresoraCaja" & ex.Message)
        Finally
            If dr IsNot Nothing Then
                dr.Close()
                dr.Dispose()
            End If
            _accesoDatos.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Funcion de consulta de Modelo
    ''' </summary>
    Public Function ObtenerItemsModeloImpresora() As List(Of Impresora)
        ' Lists models from USP_CONIMPRESORAS, a different procedure that takes only brand and
        ' model filters, both sent as null. For each model it reads the IGTF flag and the
        ' ILIBRERIA number but leaves Estatus unset.
        Dim dr As IDataReader = Nothing
        Dim _accesoDatos As New Dato.Conexion.AccesoDatos
        Dim listadoModelo As New List(Of Impresora)

        Try
            _accesoDatos.AgregarParametro("@IMARCA", DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@IIMPRESORA", DBNull.Value, ParameterDirection.Input)

            dr = _accesoDatos.EjecutarProcedimiento("USP_CONIMPRESORAS")
            Do While dr.Read
                Dim Impresoras As New Impresora
                Impresoras.IdMarca = dr.GetInt32(dr.GetOrdinal("IMARCA"))
                Impresoras.Marca = dr.GetString(dr.GetOrdinal("VMARCA"))
                Impresoras.IdImpresora = dr.GetInt32(dr.GetOrdinal("IIMPRESORA"))
                Impresoras.Modelo = dr.GetString(dr.GetOrdinal("VMODELO"))
                Impresoras.IGTF = dr.GetBoolean(dr.GetOrdinal("BIGTF"))
                Impresoras.Libreria = dr.GetInt32(dr.GetOrdinal("ILIBRERIA"))
                listadoModelo.Add(Impresoras)
                Impresoras = Nothing
            Loop
            Return listadoModelo
        Catch ex As Exception
            Dim myLog As New Excepcion(Me.ToString & ".ObtenerItemsModeloImpresora")
            myLog.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemsModeloImpresora" & ex.Message)
        Finally
            If dr IsNot Nothing Then
                dr.Close()
                dr.Dispose()
            End If
            _accesoDatos.Dispose()
        End Try
    End Function
#End Region

#Region "Cola de Impresión de Documentos"
    ''' <summary>
    ''' Adds a document to the print queue through USP_INCCOLAIMPRESION, sending its type, register,
    ''' document number and register opening number. It returns True once the call comes back. The
    ''' reader that comes back is closed in Finally, and errors are logged under
    ''' GuardarImpresoraCaja.
    ''' </summary>
    Public Function GuardarDocumentoColaImpresion(ByVal _colaImpresion As ColaImpresion) As Boolean
        Dim dr As IDataReader = Nothing
        Dim _accesoDatos As New Dato.Conexion.AccesoDatos

        Try
            _accesoDatos.AgregarParametro("@ITIPODOCUMENTO", _colaImpresion.Tipo, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@ICAJA", _colaImpresion.Caja, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@INUMERODOCUMENTO", _colaImpresion.Numero, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@ICAJABITACORA", _colaImpresion.NumeroAperturaCaja, ParameterDirection.Input)

            dr = _accesoDatos.EjecutarProcedimiento("USP_INCCOLAIMPRESION")
            Return True
        Catch ex As Exception
            Dim myLog As New Excepcion(Me.ToString & ".GuardarImpresoraCaja")
            myLog.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: GuardarImpresoraCaja" & ex.Message)
        Finally
            If dr IsNot Nothing Then
                dr.Close()
                dr.Dispose()
            End If
            _accesoDatos.Dispose()
        End Try
    End Function

    Public Function ObtenerItemsFiscal(ByVal _filtro As ColaImpresion) As List(Of ColaImpresion)
        Dim _dr As IDataReader = Nothing
        Dim colaImpresions As New List(Of ColaImpresion)

        Try
            Dim _accesoDatos As New Dato.Conexion.AccesoDatos
            _accesoDatos.AgregarParametro("@ICAJA", IIf(_filtro.Caja = 0, DBNull.Value, _filtro.Caja), ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@ICAJAIMPRESION", IIf(_filtro.NroCajaImpresora = 0, DBNull.Value, _filtro.NroCajaImpresora), ParameterDirection.Input)
            ' Tipo values 0, 1 and 2 all become DBNull, and only 3 and above reach the procedure
            ' as a filter.
            _accesoDatos.AgregarParametro("@ITIPODOCUMENTO", IIf(_filtro.Tipo < 3, DBNull.Value, _filtro.Tipo), ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@DFECHA", DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@BPROCESADO", 0, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@ITIPOIMPRESORA", _filtro.TipoImpresora, ParameterDirection.Input)
            _dr = _accesoDatos.EjecutarProcedimiento("USP_CONCOLAIMPRESION")
            Do While _dr.Read
                Dim docImpresion As New ColaImpresion
                docImpresion.Id = _dr.GetInt32(_dr.GetOrdinal("ICOLA"))
                ' ICAJA is read as an integer and converted with ToString before it is assigned to
                ' Caja.
                docImpresion.Caja = _dr.GetInt32(_dr.GetOrdinal("ICAJA")).ToString
                docImpresion.Numero = _dr.GetInt32(_dr.GetOrdinal("INUMERODOCUMENTO"))
                docImpresion.Tipo = _dr.GetInt32(_dr.GetOrdinal("ITIPODOCUMENTO"))
                colaImpresions.Add(docImpresion)
            Loop
            ' The reader and AccesoDatos are closed here only when the loop finishes. After an
            ' exception the method returns through the Catch without reaching these lines.
            _dr.Close()
            _dr.Dispose()
            _accesoDatos.Dispose()
        Catch ex As Exception
            Dim miLog As New Excepcion(Me.ToString & ".ObtenerItemsFiscal")
            miLog.RegistrarExcepcion(ex)
        End Try
        Return colaImpresions
    End Function

    ''' <summary>
    ''' Runs the same procedure with the same filters and mapping as ObtenerItemsFiscal. The only
    ''' difference is error handling: failures are logged and rethrown as ApplicationException
    ''' instead of giving back a partial list. Both methods pass _filtro.TipoImpresora, so the
    ''' caller chooses which queue it reads.
    ''' </summary>
    Public Function ObtenerItemsTicket(ByVal _filtro As ColaImpresion) As List(Of ColaImpresion)
        Dim _dr As IDataReader = Nothing
        Dim colaImpresions As New List(Of ColaImpresion)

        Try
            Dim _accesoDatos As New Dato.Conexion.AccesoDatos
            _accesoDatos.AgregarParametro("@ICAJA", IIf(_filtro.Caja = 0, DBNull.Value, _filtro.Caja), ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@ICAJAIMPRESION", IIf(_filtro.NroCajaImpresora = 0, DBNull.Value, _filtro.NroCajaImpresora), ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@ITIPODOCUMENTO", IIf(_filtro.Tipo < 3, DBNull.Value, _filtro.Tipo), ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@DFECHA", DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@BPROCESADO", 0, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@ITIPOIMPRESORA", _filtro.TipoImpresora, ParameterDirection.Input)
            _dr = _accesoDatos.EjecutarProcedimiento("USP_CONCOLAIMPRESION")
            Do While _dr.Read
                Dim docImpresion As New ColaImpresion
                docImpresion.Id = _dr.GetInt32(_dr.GetOrdinal("ICOLA"))
                docImpresion.Caja = _dr.GetInt32(_dr.GetOrdinal("ICAJA")).ToString
                docImpresion.Numero = _dr.GetInt32(_dr.GetOrdinal("INUMERODOCUMENTO"))
                docImpresion.Tipo = _dr.GetInt32(_dr.GetOrdinal("ITIPODOCUMENTO"))
                colaImpresions.Add(docImpresion)
            Loop
            _dr.Close()
            _dr.Dispose()
            _accesoDatos.Dispose()
        Catch ex As Exception
            Dim miLog As New Excepcion(Me.ToString & ".ObtenerItemsTicket")
            miLog.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemsTicket" & ex.Message)
        End Try
        Return colaImpresions
    End Function


    ''' <summary>
    ''' Marks one queue entry as processed by its Id through USP_MODCOLAIMPRESION. It returns True
    ''' on success and False after logging an error, so callers check the Boolean result instead of
    ''' catching exceptions.
    ''' </summary>
    Public Function GuardarDocumentoProcesadoColaImpresion(ByVal _colaImpresion As ColaImpresion) As Boolean
        Try
            Dim _accesoDatos As New Dato.Conexion.AccesoDatos
            _accesoDatos.AgregarParametro("@ICOLA", _colaImpresion.Id, ParameterDirection.Input)
            Dim dr As IDataReader = _accesoDatos.EjecutarProcedimiento("USP_MODCOLAIMPRESION")
            dr.Close()
            dr.Dispose()
            _accesoDatos.Dispose()
            Return True
        Catch ex As Exception
            Dim miLog As New Excepcion(Me.ToString & ".GuardarDocumentoProcesadoColaImpresion")
            miLog.RegistrarExcepcion(ex)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Sends the current queue id and the last printed document number to
    ''' USP_VALIDARCOLAIMPRESIONCONTROL and returns the first row's VALIDO value. If no row comes
    ''' back, the result is False. Errors are logged under ValidarDocumentoNoConfirmado and also
    ''' return False, so a caller cannot tell a failure from a negative answer.
    ''' </summary>
    Public Function ValidarUltimoDocumentoEnBD(ByVal _icola As Integer, ByVal _nroDocumento As Integer) As Boolean
        Dim dr As IDataReader = Nothing
        Dim respuesta As Boolean = False
        Try
            Dim _accesoDatos As New Dato.Conexion.AccesoDatos
            _accesoDatos.AgregarParametro("@ICOLAACTUAL", _icola, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@ULTIMODOCUMENTOIMPRESO", _nroDocumento, ParameterDirection.Input)
            dr = _accesoDatos.EjecutarProcedimiento("USP_VALIDARCOLAIMPRESIONCONTROL")
            If dr.Read Then
                ' CBool accepts a bit or a numeric value, for example 1 gives True and 0 gives
                ' False. A null VALIDO makes CBool throw, and the Catch turns that into False.
                respuesta = CBool(dr.GetValue(dr.GetOrdinal("VALIDO")))
            End If
            dr.Close()
            dr.Dispose()
            _accesoDatos.Dispose()
            Return respuesta
        Catch ex As Exception
            Dim miLog As New Excepcion(Me.ToString & ".ValidarDocumentoNoConfirmado")
            miLog.RegistrarExcepcion(ex)
            Return False
        End Try
    End Function
#End Region

End Class
