' Reads and writes supplier and client account documents through stored procedures, mapping each
' result row into an entity from the EntidadNegocio namespaces. Every method creates its own
' AccesoDatos, adds parameters by name, runs one procedure and walks the returned reader, so the
' class holds no state and its methods can be called in any order. ObtenerListaPago is the one
' composite path: for each payable row it also calls ObtenerFormaPagoProveedor and ObtenerBanco to
' attach fresh lookup lists. The write methods serialize their XElement arguments to strings and
' hand each one whole to the database. Failures are logged through Utilidad.Excepcion and rethrown
' as ApplicationException.
Imports Dato.Conexion
Imports EntidadNegocio.MMS
Imports EntidadNegocio.General
Imports EntidadNegocio.FMS
Imports System.Xml.Linq
Imports Utilidad.Excepcion

Public Class AdCuentasPorPagar
    Public Function ObtenerCuentasPorPagar(ByVal _nombreModulo As String, ByVal _tipoMoneda As String, ByVal _idCombo As Integer, ByVal _estatus As String) As List(Of CuentasPorPagar)
        Dim oIDataReader As IDataReader = Nothing
        Dim oAccesoDatos As New AccesoDatos
        Try
            oAccesoDatos.AgregarParametro("@VTIPOMONEDA", _tipoMoneda, ParameterDirection.Input)
            ' With _nombreModulo "C" and _idCombo 15, @IPROVEEDOR is 15 and @ICliente is 0. With
            ' "V" the values swap. Any other value sends 0 to both, so the id is ignored.
            If _nombreModulo = "C" Then
                oAccesoDatos.AgregarParametro("@IPROVEEDOR", _idCombo, ParameterDirection.Input)
            Else
                oAccesoDatos.AgregarParametro("@IPROVEEDOR", 0, ParameterDirection.Input)
            End If

            ' This test is independent of the previous If, and the two letters differ, so at most
            ' one of the two id parameters carries _idCombo.
            If _nombreModulo = "V" Then
                oAccesoDatos.AgregarParametro("@ICliente", _idCombo, ParameterDirection.Input)
            Else
                oAccesoDatos.AgregarParametro("@ICliente", 0, ParameterDirection.Input)
            End If
            oAccesoDatos.AgregarParametro("@VESTATUS", _estatus, ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@VTIPO", _nombreModulo, ParameterDirection.Input)
            oIDataReader = oAccesoDatos.EjecutarProcedimiento("USP_CONCUENTAS")
            Dim List As New List(Of CuentasPorPagar)
            ' Each pass maps one row. An empty result set yields an empty list, not Nothing.
            While oIDataReader.Read
                Dim oCuentasPorPagar As New CuentasPorPagar
                With oCuentasPorPagar
                    .TipoDocumento = oIDataReader.GetString(oIDataReader.GetOrdinal("VTIPODOC"))
                    ' Both date fields are read with GetString, so the procedure must return them
                    ' already formatted as text; a date-typed column would throw here.
                    .Fecha = oIDataReader.GetString(oIDataReader.GetOrdinal("DFECHA"))
                    .FechaVencer = oIDataReader.GetString(oIDataReader.GetOrdinal("VFECHAVENC"))
                    .Referencia = oIDataReader.GetString(oIDataReader.GetOrdinal("VREFERENCIA"))
                    .DiasCredito = oIDataReader.GetInt32(oIDataReader.GetOrdinal("IDIASCREDITO"))
                    .NroDocumento = oIDataReader.GetString(oIDataReader.GetOrdinal("VNRODOC"))
                    .IdProveedor = oIDataReader.GetInt32(oIDataReader.GetOrdinal("IPROVEEDOR"))
                    .IdCliente = oIDataReader.GetInt32(oIDataReader.GetOrdinal("ICLIENTE"))
                    .Descripcion = oIDataReader.GetString(oIDataReader.GetOrdinal("VDESCRIPCION"))
                    .Rif = oIDataReader.GetString(oIDataReader.GetOrdinal("RIF"))
                    .MontoTotal = oIDataReader.GetDecimal(oIDataReader.GetOrdinal("NMONTOTOTAL"))
                    .MontoGravado = oIDataReader.GetDecimal(oIDataReader.GetOrdinal("NMONTOGRAVADO"))
                    .MontoExento = oIDataReader.GetDecimal(oIDataReader.GetOrdinal("NMONTOEXENTO"))
                    .MontoImpuesto = oIDataReader.GetDecimal(oIDataReader.GetOrdinal("NMONTOALICUOTA"))
                    .Tasa = oIDataReader.GetDecimal(oIDataReader.GetOrdinal("NTASA"))
                    .Saldo = oIDataReader.GetDecimal(oIDataReader.GetOrdinal("NSALDO"))
                    .Observacion = oIDataReader.GetString(oIDataReader.GetOrdinal("VOBSERVACION"))
                    .TipoMoneda = oIDataReader.GetString(oIDataReader.GetOrdinal("VTIPOMONEDA"))
                    ' GetValue keeps the column's own type, and the assignment relies on implicit
                    ' conversion into the type of Vencido.
                    .Vencido = oIDataReader.GetValue(oIDataReader.GetOrdinal("VENCIDO"))
                End With
                List.Add(oCuentasPorPagar)
            End While
            Return List
        Catch ex As Exception
            ' Logs the original exception under the class and method name before rethrowing. The
            ' new ApplicationException carries the original message, appended directly after the
            ' prefix with no separator, but not the original exception object.
            Dim oExcepcion As New Utilidad.Excepcion.Excepcion(Me.ToString + ".ObtenerCuentasPorPagar")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: USP_CONCUENTASPORPAGAR" + ex.Message)
        Finally
            ' Runs on success and on failure. The reader is still Nothing if the procedure call
            ' itself threw, hence the check.
            If oIDataReader IsNot Nothing AndAlso Not oIDataReader.IsClosed Then
                oIDataReader.Close()
            End If
        End Try
    End Function


    ''' <summary>
    ''' Lists suppliers with every filter parameter sent as DBNull. VREFERENCIA is mapped into Rif
    ''' and the BACTIVO flag into the Registro enum.
    ''' </summary>
    Public Function ObtenerProveedores() As List(Of Proveedor)
        Dim oIDataReader As IDataReader = Nothing
        Dim oAccesoDatos As New AccesoDatos
        Try
            oAccesoDatos.AgregarParametro("@IPROVEEDOR", DBNull.Value, ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@VCIUDAD", DBNull.Value, ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@VDIRECCION", DBNull.Value, ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)
            oIDataReader = oAccesoDatos.EjecutarProcedimiento("USP_CONPROVEEDOR")
            Dim List As New List(Of Proveedor)
            While oIDataReader.Read
                Dim oProveedor As New Proveedor
                With oProveedor
                    .Id = oIDataReader.GetInt32(oIDataReader.GetOrdinal("IPROVEEDOR"))
                    .Rif = oIDataReader.GetString(oIDataReader.GetOrdinal("VREFERENCIA"))
                    .Descripcion = oIDataReader.GetString(oIDataReader.GetOrdinal("VDESCRIPCION"))
                    ' BACTIVO comes back untyped and is converted to Boolean implicitly. A true
                    ' value gives Activo and a false one gives Inactivo; a DBNull would fail the
                    ' conversion and be rethrown by the catch.
                    If oIDataReader.GetValue(oIDataReader.GetOrdinal("BACTIVO")) Then
                        .Estatus = EnumEstatus.Registro.Activo
                    Else
                        .Estatus = EnumEstatus.Registro.Inactivo
                    End If
                End With
                List.Add(oProveedor)
            End While
            Return List
        Catch ex As Exception
            Dim oExcepcion As New Utilidad.Excepcion.Excepcion(Me.ToString + ".ObtenerProveedores")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: USP_CONPROVEEDOR" + ex.Message)
        Finally
            If oIDataReader IsNot Nothing AndAlso Not oIDataReader.IsClosed Then
                oIDataReader.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Sends the XML document as a single string to USP_ACTPAGODOCUMENTOPROVEEDOR. The rows it
    ''' returns are read back as payable documents carrying RIF, supplier name, number, saldo and
    ''' tasa.
    ''' </summary>
    Public Function ObtenerListaPago(ByVal xElement As XElement) As List(Of CuentasPorPagar)
        Dim oIDataReader As IDataReader = Nothing
        Dim oAccesoDatos As New AccesoDatos
        Try
            oAccesoDatos.AgregarParametro("@DATOS ", xElement.ToString, ParameterDirection.Input)
            oIDataReader = oAccesoDatos.EjecutarProcedimiento("USP_ACTPAGODOCUMENTOPROVEEDOR")
            Dim List As New List(Of CuentasPorPagar)
            While oIDataReader.Read
                Dim oCuentasPorPagar As New CuentasPorPagar
                With oCuentasPorPagar
                    .Rif = oIDataReader.GetString(oIDataReader.GetOrdinal("RIF"))
                    ' The supplier name lands in Descripcion, whereas ObtenerCuentasPorPagar fills
                    ' Descripcion from VDESCRIPCION.
                    .Descripcion = oIDataReader.GetString(oIDataReader.GetOrdinal("PROVEEDOR"))
                    .TipoDocumento = oIDataReader.GetString(oIDataReader.GetOrdinal("TIPODOCUMENTO"))
                    .NroDocumento = oIDataReader.GetString(oIDataReader.GetOrdinal("NRODOCUMENTO"))
                    .Saldo = oIDataReader.GetDecimal(oIDataReader.GetOrdinal("SALDO"))
                    .Tasa = oIDataReader.GetDecimal(oIDataReader.GetOrdinal("TASA"))
                    .FormaPagoProveedor = New List(Of FormaPagoProveedor)
                    ' Each row gets its own lists from separate database calls, so three rows mean
                    ' six extra procedure runs and no list is shared between documents. An error
                    ' in either lookup is logged and rethrown there, and this catch then logs and
                    ' wraps it again.
                    .FormaPagoProveedor = ObtenerFormaPagoProveedor()
                    .Banco = New List(Of Banco)
                    .Banco = ObtenerBanco()
                End With
                List.Add(oCuentasPorPagar)
            End While
            Return List
        Catch ex As Exception
            Dim oExcepcion As New Utilidad.Excepcion.Excepcion(Me.ToString + ".ObtenerListaPago")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: USP_ACTPAGODOCUMENTOPROVEEDOR" + ex.Message)
        Finally
            If oIDataReader IsNot Nothing AndAlso Not oIDataReader.IsClosed Then
                oIDataReader.Close()
            End If
        End Try
    End Function

    Public Function ObtenerFormaPagoProveedor() As List(Of FormaPagoProveedor)
        Dim oIDataReader As IDataReader = Nothing
        Dim oAccesoDatos As New AccesoDatos
        Try
            oAccesoDatos.AgregarParametro("@IFORMAPAGO", DBNull.Value, ParameterDirection.Input)
            oIDataReader = oAccesoDatos.EjecutarProcedimiento("USP_CONFORMATIPOPAGOPROVEEDOR")
            Dim List As New List(Of FormaPagoProveedor)
            While oIDataReader.Read
                Dim oFormaPagoProveedor As New FormaPagoProveedor
                With oFormaPagoProveedor
                    .Nombre = oIDataReader.GetString(oIDataReader.GetOrdinal("VREFERENCIA"))
                    ' This is the same numeric key that ObtenerFormaPagoProveedorValor takes as
                    ' @IFORMAPAGO.
                    .Formapago = oIDataReader.GetInt32(oIDataReader.GetOrdinal("IFORMAPAGO"))
                    .Codigo = oIDataReader.GetString(oIDataReader.GetOrdinal("VCODIGO"))

                End With
                List.Add(oFormaPagoProveedor)
            End While
            Return List
        Catch ex As Exception
            Dim oExcepcion As New Utilidad.Excepcion.Excepcion(Me.ToString + ".ObtenerFormaPagoProveedor")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: USP_CONFORMATIPOPAGOPROVEEDOR" + ex.Message)
        Finally
            If oIDataReader IsNot Nothing AndAlso Not oIDataReader.IsClosed Then
                oIDataReader.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Runs USP_CONNOTACREDITO without parameters and maps each note with its supplier, saldo and
    ''' tasa.
    ''' </summary>
    Public Function ObtenerNotasCredito() As List(Of Nota)
        Dim oIDataReader As IDataReader = Nothing
        Dim oAccesoDatos As New AccesoDatos
        Try
            oIDataReader = oAccesoDatos.EjecutarProcedimiento("USP_CONNOTACREDITO")
            Dim List As New List(Of Nota)
            While oIDataReader.Read
                Dim oNota As New Nota
                With oNota
                    .Id = oIDataReader.GetInt32(oIDataReader.GetOrdinal("INOTA"))
                    .Tipo = oIDataReader.GetString(oIDataReader.GetOrdinal("VTIPO"))
                    .Nro = oIDataReader.GetString(oIDataReader.GetOrdinal("VNOTA"))
                    .IdProveedor = oIDataReader.GetInt32(oIDataReader.GetOrdinal("IPROVEEDOR"))
                    .Proveedor = oIDataReader.GetString(oIDataReader.GetOrdinal("VDESCRIPCION"))
                    .Referencia = oIDataReader.GetString(oIDataReader.GetOrdinal("VREFERENCIA"))
                    .Saldo = oIDataReader.GetDecimal(oIDataReader.GetOrdinal("NSALDO"))
                    .Tasa = oIDataReader.GetDecimal(oIDataReader.GetOrdinal("NTASA"))
                    ' Monto starts at 0 on every note; the database supplies only the balance and
                    ' the rate.
                    .Monto = 0
                End With
                List.Add(oNota)
            End While
            Return List
        Catch ex As Exception
            Dim oExcepcion As New Utilidad.Excepcion.Excepcion(Me.ToString + ".ObtenerNotasCredito")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: USP_CONNOTACREDITO" + ex.Message)
        Finally
            If oIDataReader IsNot Nothing AndAlso Not oIDataReader.IsClosed Then
                oIDataReader.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Lists banks with every filter parameter sent as DBNull. Here VREFERENCIA becomes Codigo, not
    ''' Rif as it does for suppliers.
    ''' </summary>
    Public Function ObtenerBanco() As List(Of Banco)
        Dim oIDataReader As IDataReader = Nothing
        Dim oAccesoDatos As New AccesoDatos
        Try
            oAccesoDatos.AgregarParametro("@IBANCO", DBNull.Value, ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)

            oIDataReader = oAccesoDatos.EjecutarProcedimiento("USP_CONBANCO")
            Dim List As New List(Of Banco)
            While oIDataReader.Read
                Dim oItem As New Banco
                With oItem
                    .Id = oIDataReader.GetInt32(oIDataReader.GetOrdinal("IBANCO"))
                    .Codigo = oIDataReader.GetString(oIDataReader.GetOrdinal("VREFERENCIA"))
                    .Descripcion = oIDataReader.GetString(oIDataReader.GetOrdinal("VDESCRIPCION"))
                    If oIDataReader.GetValue(oIDataReader.GetOrdinal("BACTIVO")) Then
                        .Estatus = CType(-1, EnumEstatus.Registro)
                    Else
                        .Estatus = EnumEstatus.Registro.Inactivo
                    End If
                End With
                List.Add(oItem)
            End While
            Return List
        Catch ex As Exception
            Dim oExcepcion As New Utilidad.Excepcion.Excepcion(Me.ToString + ".ObtenerItems")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" + ex.Message)
        Finally
            If oIDataReader IsNot Nothing AndAlso Not oIDataReader.IsClosed Then
                oIDataReader.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Sends documents and notes as two XML strings in one procedure call. The method returns True
    ''' whenever the call completes and throws on any failure, so callers never receive False.
    ''' </summary>
    Public Function GuardarPagoProveedor(ByVal xElement As XElement, ByVal xNotas As XElement) As Boolean
        Dim oAccesoDatos As New AccesoDatos
        Try
            oAccesoDatos.AgregarParametro("@DOCUMENTOS", xElement.ToString, ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@NOTAS", xNotas.ToString, ParameterDirection.Input)
            ' The value returned by EjecutarProcedimiento is not read; only whether the call
            ' throws matters.
            oAccesoDatos.EjecutarProcedimiento("USP_ACTPAGOPROVEEDORXML")
            Return True
        Catch ex As Exception
            Dim oExcepcion As New Utilidad.Excepcion.Excepcion(Me.ToString + ".GuardarPagoProveedor")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: USP_ACTPAGOPROVEEDORXML: " + ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Works like GuardarPagoProveedor but sends only the documents XML, to
    ''' USP_ACTPAGOPROVEEDORXML3, with no notes parameter. It likewise returns True or throws.
    ''' </summary>
    Public Function GuardarPagoProveedor2(ByVal xElement As XElement) As Boolean
        Dim oAccesoDatos As New AccesoDatos
        Try
            oAccesoDatos.AgregarParametro("@DOCUMENTOS", xElement.ToString, ParameterDirection.Input)
            oAccesoDatos.EjecutarProcedimiento("USP_ACTPAGOPROVEEDORXML3")
            Return True
        Catch ex As Exception
            Dim oExcepcion As New Utilidad.Excepcion.Excepcion(Me.ToString + ".GuardarPagoProveedor")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: USP_ACTPAGOPROVEEDORXML: " + ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fetches the flags of one payment method and reads only the first row. If the procedure
    ''' returns no row, the caller gets a new FormaPagoProveedor with default property values rather
    ''' than Nothing.
    ''' </summary>
    Public Function ObtenerFormaPagoProveedorValor(_tipoPago As Integer) As FormaPagoProveedor
        Dim oIDataReader As IDataReader = Nothing
        Dim oAccesoDatos As New AccesoDatos
        Dim val As New FormaPagoProveedor
        Try
            oAccesoDatos.AgregarParametro("@IFORMAPAGO", _tipoPago, ParameterDirection.Input)
            oIDataReader = oAccesoDatos.EjecutarProcedimiento("USP_CONFORMAPAGOPROVEEDORVALOR")
            If oIDataReader.Read Then
                val.Formapago = oIDataReader.GetInt32(oIDataReader.GetOrdinal("IFORMAPAGO"))
                ' The BFACTOR column feeds the BTasa property.
                val.BTasa = oIDataReader.GetBoolean(oIDataReader.GetOrdinal("BFACTOR"))
                val.BCantidad = oIDataReader.GetBoolean(oIDataReader.GetOrdinal("BCANTIDAD"))
                val.BBanco = oIDataReader.GetBoolean(oIDataReader.GetOrdinal("BBANCO"))
                val.BMonto = oIDataReader.GetBoolean(oIDataReader.GetOrdinal("BMONTO"))
            End If
            Return val
        Catch ex As Exception
            Dim oExcepcion As New Utilidad.Excepcion.Excepcion(Me.ToString + ".ObtenerFormaPagoProveedorValor")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: USP_CONFORMAPAGOPROVEEDORVALOR" + ex.Message)
        Finally
            If oIDataReader IsNot Nothing AndAlso Not oIDataReader.IsClosed Then
                oIDataReader.Close()
            End If
        End Try

    End Function

    Public Function GuardarNota(ByVal XmlNota As XElement, ByVal _nombreModulo As String) As Boolean
        Dim oAccesoDatos As New AccesoDatos
        Try
            oAccesoDatos.AgregarParametro("@DATOS", XmlNota.ToString, ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@VTIPO", _nombreModulo, ParameterDirection.Input)
            oAccesoDatos.EjecutarProcedimiento("USP_ACTNOTAXML")
            Return True
        Catch ex As Exception
            Dim oExcepcion As New Utilidad.Excepcion.Excepcion(Me.ToString + ".GuardarNota")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: USP_ACTNOTAXML: " + ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Lists clients with all ten filter parameters sent as DBNull and builds a nested Grupo from
    ''' the IGRUPO and GRUPO columns.
    ''' </summary>
    Public Function ObtenerItemsClientes() As List(Of Cliente)
        Dim oIDataReader As IDataReader = Nothing
        Dim oAccesoDatos As New AccesoDatos
        Try
            oAccesoDatos.AgregarParametro("@ICLIENTE", DBNull.Value, ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@NSALDO", DBNull.Value, ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@IGRUPO", DBNull.Value, ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@GRUPO", DBNull.Value, ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@VCIUDAD", DBNull.Value, ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@VDIRECCION", DBNull.Value, ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@TCONTRIBUYENTE", DBNull.Value, ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)

            oIDataReader = oAccesoDatos.EjecutarProcedimiento("USP_CONCLIENTE")
            Dim List As New List(Of Cliente)
            While oIDataReader.Read
                Dim oCliente As New Cliente
                With oCliente
                    .Id = oIDataReader.GetInt32(oIDataReader.GetOrdinal("ICLIENTE"))
                    .Rif = oIDataReader.GetString(oIDataReader.GetOrdinal("VREFERENCIA"))
                    .Descripcion = oIDataReader.GetString(oIDataReader.GetOrdinal("VDESCRIPCION"))
                    ' Saldo is read with GetValue, so it is converted implicitly into the
                    ' property's type instead of being checked by GetDecimal.
                    .Saldo = oIDataReader.GetValue(oIDataReader.GetOrdinal("NSALDO"))

                    .Grupo = New Grupo
                    .Grupo.IdGrupo = oIDataReader.GetInt32(oIDataReader.GetOrdinal("IGRUPO"))
                    .Grupo.Descripcion = oIDataReader.GetString(oIDataReader.GetOrdinal("GRUPO"))
                    .Ciudades = oIDataReader.GetString(oIDataReader.GetOrdinal("VCIUDAD"))
                    .Direccion = oIDataReader.GetString(oIDataReader.GetOrdinal("VDIRECCION"))
                    ' IIf evaluates both branches and returns Object. A true TCONTRIBUYENTE gives
                    ' Juridico and a false one gives Natural, and the result is converted back
                    ' into the enum on assignment; BACTIVO is mapped the same way on the next
                    ' line.
                    .Contribuyente = IIf(oIDataReader.GetValue(oIDataReader.GetOrdinal("TCONTRIBUYENTE")), EnumTipos.Contribuyente.Juridico, EnumTipos.Contribuyente.Natural)
                    .Status = IIf(oIDataReader.GetValue(oIDataReader.GetOrdinal("BACTIVO")), EnumEstatus.Registro.Activo, EnumEstatus.Registro.Inactivo)
                End With
                List.Add(oCliente)
            End While
            Return List
        Catch ex As Exception
            Dim oExcepcion As New Utilidad.Excepcion.Excepcion(Me.ToString + ".ObtenerItemsClientes")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemsClientes" + ex.Message)
        Finally
            If oIDataReader IsNot Nothing AndAlso Not oIDataReader.IsClosed Then
                oIDataReader.Close()
            End If
        End Try
    End Function
End Class
