' Reads and writes payment-type records through stored procedures, and maps each result row into
' TipoPago, TipoPagoImpresora or ConfigurarTipoPago entities. Every method creates its own
' Conexion.AccesoDatos, registers its input parameters on it and runs exactly one procedure. Read
' methods then consume the returned IDataReader. The class keeps no fields, so its methods can be
' called in any order, and one call cannot leave parameters behind for the next. Single-record
' lookups read only the first row, and they return an empty entity rather than Nothing when
' nothing matches. Every failure is logged through Utilidad.Excepcion.Excepcion under a method
' label, and then reaches the caller as an ApplicationException that carries the original message.
Imports EntidadNegocio.General
Imports Dato.Conexion
Imports EntidadNegocio.FMS
Imports EntidadNegocio.SDS
''' <summary>
''' Holds no state: there are no fields and the constructor does nothing, so one instance can serve
''' any sequence of the calls below.
''' </summary>
Public Class AdTipoPago
#Region "SET/GET"
    Public Sub New()
    End Sub
#End Region

#Region "COMANDOS SQL"
    ''' <summary>
    ''' Devuelve un listado de todos los Tipos Forma de Pago
    ''' </summary>
    ''' <remarks>Devuelve un listado de todos los Tipos Forma de Pago</remarks>
    Public Function ObtenerItems() As Generic.List(Of TipoPago)
        ' Returns every payment type. All nine filter parameters of USP_CONFORMAPAGO are sent as
        ' NULL, and one TipoPago is added per returned row. An empty result therefore yields an
        ' empty list, never Nothing. The reader starts as Nothing so that Finally can tell whether
        ' the procedure call got far enough to open one.
        Dim _DR As IDataReader = Nothing
        Dim _AccesoDatos As Conexion.AccesoDatos = New Conexion.AccesoDatos
        Dim _Items As Generic.List(Of TipoPago) = New Generic.List(Of TipoPago)

        ' Both ObtenerItem overloads send this same set of nine parameters. In each of them, only
        ' the parameter that identifies the lookup carries a value.
        Try
            'parametros de entrada
            _AccesoDatos.AgregarParametro("@IFORMAPAGO", DBNull.Value, ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@BMONTO", DBNull.Value, ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@BBANCOENTIDAD", DBNull.Value, ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@BCUENTAENTIDAD", DBNull.Value, ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@BBANCOCLIENTE", DBNull.Value, ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@BNUMEROIDENTIFICADOR", DBNull.Value, ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@BNUMEROTRANSACCION", DBNull.Value, ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input, 0)

            ' The reader has to stay open until the loop below finishes, which is why closing it
            ' is left to Finally rather than done here.
            _DR = _AccesoDatos.EjecutarProcedimiento("USP_CONFORMAPAGO")

            While _DR.Read
                Dim l_Item As TipoPago = New TipoPago

                ' GetOrdinal resolves each column by name, so column order in the result does not
                ' matter. A renamed or absent column throws, though, and the whole call then fails
                ' through the Catch. Typed reads such as GetInt32 and GetString also throw when
                ' the column is NULL.
                l_Item.IdTipoPago = _DR.GetInt32(_DR.GetOrdinal("IFORMAPAGO"))
                l_Item.Descripcion = _DR.GetString(_DR.GetOrdinal("VREFERENCIA"))
                ' The raw column value is converted to Boolean for IIf's condition, which gives 1
                ' for a true bit and 0 for a false one. That 1 or 0 is then converted to the
                ' property's type. Example: BBANCOENTIDAD = 1 assigns 1 to Banco, and
                ' BBANCOENTIDAD = 0 assigns 0. A NULL column cannot become a Boolean, so it aborts
                ' the read.
                l_Item.Banco = IIf(_DR.GetValue(_DR.GetOrdinal("BBANCOENTIDAD")), 1, 0)
                l_Item.PtoVenta = IIf(_DR.GetValue(_DR.GetOrdinal("BCUENTAENTIDAD")), 1, 0)
                l_Item.Documento = IIf(_DR.GetValue(_DR.GetOrdinal("BNUMEROIDENTIFICADOR")), 1, 0)
                l_Item.Lote = IIf(_DR.GetValue(_DR.GetOrdinal("BNUMEROTRANSACCION")), 1, 0)
                ' IIf returns Object, so CType is needed to get back an EnumEstatus.Registro. A
                ' true BACTIVO maps to Activo, and a false one maps to Inactivo.
                l_Item.Status = CType(IIf(_DR.GetValue(_DR.GetOrdinal("BACTIVO")), EnumEstatus.Registro.Activo, EnumEstatus.Registro.Inactivo), EnumEstatus.Registro)
                l_Item.Cantidad = IIf(_DR.GetValue(_DR.GetOrdinal("BCANTIDAD")), 1, 0)
                l_Item.Factor = IIf(_DR.GetValue(_DR.GetOrdinal("BFACTOR")), 1, 0)
                l_Item.PtoVenta = IIf(_DR.GetValue(_DR.GetOrdinal("BPUNTOVENTA")), 1, 0)
                ' NTASA is read with GetDecimal and no conversion, so the column must hold a
                ' decimal-compatible, non-NULL value.
                l_Item.FactorValor = _DR.GetDecimal(_DR.GetOrdinal("NTASA"))
                l_Item.IdFormaPagoImpresora = _DR.GetInt32(_DR.GetOrdinal("ITIPOPAGOIMPRESORA"))
                l_Item.FormaPagoImpresora = _DR.GetString(_DR.GetOrdinal("FORMAPAGOIMPRESORA"))
                ' Seleccionado is not read from the row, so every item starts unselected.
                l_Item.Seleccionado = False
                _Items.Add(l_Item)
            End While
            ' The return happens inside Try, so Finally still closes the reader and disposes
            ' AccesoDatos before the list reaches the caller.
            Return _Items

        Catch ex As Exception
            ' The log entry is labelled with the runtime type name plus a method suffix. The new
            ' ApplicationException message is the fixed prefix followed directly by the original
            ' text. Example: a failure with message "X" becomes "ERROR EN: ObtenerItemsX".
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString + ".ObtenerItems")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" & ex.Message)
        Finally
            ' The reader is still Nothing when EjecutarProcedimiento itself failed. This check
            ' keeps Finally from raising a second exception that would replace the one being
            ' thrown.
            If _DR IsNot Nothing Then
                _DR.Close()
                _DR.Dispose()
            End If
            ' AccesoDatos is disposed last, after the reader obtained from it has been closed.
            _AccesoDatos.Dispose()
        End Try

    End Function
    ''' <summary>
    ''' Devuelve un listado de todos los Tipos Forma de Pago
    ''' </summary>
    ''' <remarks>Devuelve un listado de todos los Tipos Forma de Pago</remarks>
    Public Function ObtenerItems(ByVal _idCaja As Integer) As Generic.List(Of TipoPago)
        ' Returns the payment types tied to the caja given in _idCaja, which is sent as @ICAJA to
        ' USP_CONFORMAPAGOCAJA. These rows use the columns IFORMAPAGOSISTEMA and VFORMAPAGOSISTEMA
        ' for id and description, where the parameterless overload reads IFORMAPAGO and
        ' VREFERENCIA.
        Dim _DR As IDataReader = Nothing
        Dim _AccesoDatos As Conexion.AccesoDatos = New Conexion.AccesoDatos
        Dim _Items As Generic.List(Of TipoPago) = New Generic.List(Of TipoPago)

        Try
            'parametros de entrada
            _AccesoDatos.AgregarParametro("@ICAJA", _idCaja, ParameterDirection.Input, 0)

            _DR = _AccesoDatos.EjecutarProcedimiento("USP_CONFORMAPAGOCAJA")

            While _DR.Read
                Dim l_Item As TipoPago = New TipoPago

                l_Item.IdTipoPago = _DR.GetInt32(_DR.GetOrdinal("IFORMAPAGOSISTEMA"))
                l_Item.Descripcion = _DR.GetString(_DR.GetOrdinal("VFORMAPAGOSISTEMA"))
                ' Banco and Lote are not read from this result set. Every item from this overload
                ' has both set to False.
                l_Item.Banco = False
                l_Item.Documento = IIf(_DR.GetValue(_DR.GetOrdinal("BNUMEROIDENTIFICADOR")), 1, 0)
                l_Item.Lote = False
                l_Item.Status = CType(IIf(_DR.GetValue(_DR.GetOrdinal("BACTIVO")), EnumEstatus.Registro.Activo, EnumEstatus.Registro.Inactivo), EnumEstatus.Registro)
                l_Item.Cantidad = IIf(_DR.GetValue(_DR.GetOrdinal("BCANTIDAD")), 1, 0)
                l_Item.Factor = IIf(_DR.GetValue(_DR.GetOrdinal("BFACTOR")), 1, 0)
                l_Item.PtoVenta = IIf(_DR.GetValue(_DR.GetOrdinal("BPUNTOVENTA")), 1, 0)
                l_Item.FactorValor = _DR.GetDecimal(_DR.GetOrdinal("NTASA"))
                l_Item.IdFormaPagoImpresora = _DR.GetInt32(_DR.GetOrdinal("IFORMAPAGOIMPRESORA"))
                ' Here the printer description column is named VFORMAPAGOIMPRESORA, whereas
                ' USP_CONFORMAPAGO returns it as FORMAPAGOIMPRESORA.
                l_Item.FormaPagoImpresora = _DR.GetString(_DR.GetOrdinal("VFORMAPAGOIMPRESORA"))
                ' IIMPUESTOPAGO is an integer turned into a flag. Any nonzero value, such as 1 or
                ' 2, sets ImpuestoIGTF to True, and 0 sets it to False.
                l_Item.ImpuestoIGTF = _DR.GetInt32(_DR.GetOrdinal("IIMPUESTOPAGO")) <> 0
                ' DTASAIMPUESTOPAGO is copied into MontoIGTF unchanged, with no scaling. A stored
                ' 3.00 arrives as 3.00.
                l_Item.MontoIGTF = _DR.GetDecimal(_DR.GetOrdinal("DTASAIMPUESTOPAGO"))
                l_Item.Seleccionado = False
                _Items.Add(l_Item)
            End While
            Return _Items

        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString + ".ObtenerItems")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" & ex.Message)
        Finally
            If _DR IsNot Nothing Then
                _DR.Close()
                _DR.Dispose()
            End If
            _AccesoDatos.Dispose()
        End Try

    End Function


    ''' <summary>
    ''' Lists printer payment types from USP_CONFORMAPAGOIMPRESORA, called with no parameters. Only
    ''' IdTipoPago (taken from ITIPOPAGO), Descripcion and Seleccionado are filled. Every other
    ''' TipoPago member keeps the value the constructor gives it.
    ''' </summary>
    Public Function ObtenerItemsImpresora() As Generic.List(Of TipoPago)
        Dim _DR As IDataReader = Nothing
        Dim _AccesoDatos As Conexion.AccesoDatos = New Conexion.AccesoDatos
        Dim _Items As Generic.List(Of TipoPago) = New Generic.List(Of TipoPago)

        Try

            _DR = _AccesoDatos.EjecutarProcedimiento("USP_CONFORMAPAGOIMPRESORA")

            While _DR.Read
                Dim l_Item As TipoPago = New TipoPago

                l_Item.IdTipoPago = _DR.GetInt32(_DR.GetOrdinal("ITIPOPAGO"))
                l_Item.Descripcion = _DR.GetString(_DR.GetOrdinal("VDESCRIPCION"))
                l_Item.Seleccionado = False

                _Items.Add(l_Item)
            End While
            Return _Items

        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString + ".ObtenerItemsImpresora")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemsImpresora" & ex.Message)
        Finally

        End Try

    End Function
    ''' <summary>
    ''' Retorna un objeto tipo forma de pago de acuerdo al _idTipo
    ''' </summary>
    ''' <returns>Objeto tipoPago</returns>
    Public Function ObtenerItem(ByRef _idTipo As Integer) As TipoPago
        ' Looks up one payment type by id: _idTipo goes in @IFORMAPAGO and the other eight filters
        ' are NULL. The parameter is declared ByRef but only read, so the caller's variable is not
        ' changed. On a miss, the method returns the TipoPago built here with default members, so
        ' a miss cannot be detected by testing for Nothing.
        Dim _DR As IDataReader = Nothing
        Dim _AccesoDatos As Conexion.AccesoDatos = New Conexion.AccesoDatos
        Dim _Item As New TipoPago
        Try

            'parametros de entrada
            _AccesoDatos.AgregarParametro("@IFORMAPAGO", _idTipo, ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@BMONTO", DBNull.Value, ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@BBANCOENTIDAD", DBNull.Value, ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@BCUENTAENTIDAD", DBNull.Value, ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@BBANCOCLIENTE", DBNull.Value, ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@BNUMEROIDENTIFICADOR", DBNull.Value, ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@BNUMEROTRANSACCION", DBNull.Value, ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input, 0)

            _DR = _AccesoDatos.EjecutarProcedimiento("USP_CONFORMAPAGO")

            ' Only the first row is read. Any further rows the procedure returns are dropped when
            ' the reader is closed in Finally.
            If _DR.Read() Then
                _Item.IdTipoPago = _DR.GetInt32(_DR.GetOrdinal("IFORMAPAGO"))
                _Item.Descripcion = _DR.GetString(_DR.GetOrdinal("VREFERENCIA"))
                _Item.Banco = IIf(_DR.GetValue(_DR.GetOrdinal("BBANCOENTIDAD")), 1, 0)
                _Item.PtoVenta = IIf(_DR.GetValue(_DR.GetOrdinal("BCUENTAENTIDAD")), 1, 0)
                _Item.Documento = IIf(_DR.GetValue(_DR.GetOrdinal("BNUMEROIDENTIFICADOR")), 1, 0)
                _Item.Lote = IIf(_DR.GetValue(_DR.GetOrdinal("BNUMEROTRANSACCION")), 1, 0)
                _Item.Status = CType(IIf(_DR.GetValue(_DR.GetOrdinal("BACTIVO")), EnumEstatus.Registro.Activo, EnumEstatus.Registro.Inactivo), EnumEstatus.Registro)
                _Item.Cantidad = IIf(_DR.GetValue(_DR.GetOrdinal("BCANTIDAD")), 1, 0)
                _Item.Factor = IIf(_DR.GetValue(_DR.GetOrdinal("BFACTOR")), 1, 0)
                _Item.PtoVenta = IIf(_DR.GetValue(_DR.GetOrdinal("BPUNTOVENTA")), 1, 0)
                _Item.FactorValor = _DR.GetDecimal(_DR.GetOrdinal("NTASA"))
                _Item.IdFormaPagoImpresora = _DR.GetInt32(_DR.GetOrdinal("ITIPOPAGOIMPRESORA"))
                _Item.FormaPagoImpresora = _DR.GetString(_DR.GetOrdinal("FORMAPAGOIMPRESORA"))
                _Item.Seleccionado = False
            End If
            Return _Item
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString + ".ObtenerItem")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItem" & ex.Message)
        Finally
            If _DR IsNot Nothing Then
                _DR.Close()
                _DR.Dispose()
            End If
            _AccesoDatos.Dispose()
        End Try
    End Function
    Public Function ObtenerItem(ByRef _vreferencia As String) As TipoPago
        Dim _DR As IDataReader = Nothing
        Dim _AccesoDatos As Conexion.AccesoDatos = New Conexion.AccesoDatos
        Dim _Item As New TipoPago
        Try

            'parametros de entrada
            _AccesoDatos.AgregarParametro("@IFORMAPAGO", DBNull.Value, ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@VREFERENCIA", _vreferencia, ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@BMONTO", DBNull.Value, ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@BBANCOENTIDAD", DBNull.Value, ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@BCUENTAENTIDAD", DBNull.Value, ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@BBANCOCLIENTE", DBNull.Value, ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@BNUMEROIDENTIFICADOR", DBNull.Value, ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@BNUMEROTRANSACCION", DBNull.Value, ParameterDirection.Input, 0)
            _AccesoDatos.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input, 0)

            _DR = _AccesoDatos.EjecutarProcedimiento("USP_CONFORMAPAGO")

            If _DR.Read() Then
                _Item.IdTipoPago = _DR.GetInt32(_DR.GetOrdinal("IFORMAPAGO"))
                _Item.Descripcion = _DR.GetString(_DR.GetOrdinal("VREFERENCIA"))
                _Item.Banco = IIf(_DR.GetValue(_DR.GetOrdinal("BBANCOENTIDAD")), 1, 0)
                _Item.PtoVenta = IIf(_DR.GetValue(_DR.GetOrdinal("BCUENTAENTIDAD")), 1, 0)
                _Item.Documento = IIf(_DR.GetValue(_DR.GetOrdinal("BNUMEROIDENTIFICADOR")), 1, 0)
                _Item.Lote = IIf(_DR.GetValue(_DR.GetOrdinal("BNUMEROTRANSACCION")), 1, 0)
                _Item.Status = CType(IIf(_DR.GetValue(_DR.GetOrdinal("BACTIVO")), EnumEstatus.Registro.Activo, EnumEstatus.Registro.Inactivo), EnumEstatus.Registro)
                _Item.Cantidad = IIf(_DR.GetValue(_DR.GetOrdinal("BCANTIDAD")), 1, 0)
                _Item.Factor = IIf(_DR.GetValue(_DR.GetOrdinal("BFACTOR")), 1, 0)
                _Item.PtoVenta = IIf(_DR.GetValue(_DR.GetOrdinal("BPUNTOVENTA")), 1, 0)
                _Item.FactorValor = _DR.GetDecimal(_DR.GetOrdinal("NTASA"))
                _Item.Seleccionado = False
            End If
            Return _Item
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString + ".ObtenerItem")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItem" & ex.Message)
        Finally
            If _DR IsNot Nothing Then
                _DR.Close()
                _DR.Dispose()
            End If
            _AccesoDatos.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Guarda un objeto Tipo Forma de Pago
    ''' </summary>
    Public Function Guardar(ByRef _tipo As TipoPago) As Boolean
        ' Inserts or updates depending on _tipo.Edicion. NuevoRegistro calls USP_INCFORMAPAGO
        ' without an id or active flag. Any other Edicion value calls USP_MODFORMAPAGO, keyed by
        ' IdTipoPago, and also sends Status. The method returns True whenever no exception occurs;
        ' failures arrive as exceptions, never as False.
        Dim _AccesoDatos As Conexion.AccesoDatos = New Conexion.AccesoDatos
        Try
            ' Example: an item marked NuevoRegistro takes the insert branch even if IdTipoPago
            ' already holds a number, because the insert branch never sends the id.
            If _tipo.Edicion = EnumEstatus.Edicion.NuevoRegistro Then

                _AccesoDatos.AgregarParametro("@VREFERENCIA", _tipo.Descripcion, ParameterDirection.Input, 0)
                ' BMONTO, BBANCOCLIENTE and BFARMACIAVIRTUAL are always sent as 0 here, whatever
                ' the entity holds. BBANCOCUENTA is sent only in this insert branch.
                _AccesoDatos.AgregarParametro("@BMONTO", 0, ParameterDirection.Input, 0)
                _AccesoDatos.AgregarParametro("@BBANCOCUENTA", 0, ParameterDirection.Input, 0)
                _AccesoDatos.AgregarParametro("@BBANCOENTIDAD", _tipo.Banco, ParameterDirection.Input, 0)
                _AccesoDatos.AgregarParametro("@BCUENTAENTIDAD", _tipo.PtoVenta, ParameterDirection.Input, 0)
                _AccesoDatos.AgregarParametro("@BBANCOCLIENTE", 0, ParameterDirection.Input, 0)
                _AccesoDatos.AgregarParametro("@BNUMEROIDENTIFICADOR", _tipo.Documento, ParameterDirection.Input, 0)
                _AccesoDatos.AgregarParametro("@BNUMEROTRANSACCION", _tipo.Lote, ParameterDirection.Input, 0)
                _AccesoDatos.AgregarParametro("@BFARMACIAVIRTUAL", 0, ParameterDirection.Input, 0)


                _AccesoDatos.EjecutarProcedimiento("USP_INCFORMAPAGO")
            Else
                _AccesoDatos.AgregarParametro("@IFORMAPAGO", _tipo.IdTipoPago, ParameterDirection.Input, 0)
                _AccesoDatos.AgregarParametro("@VREFERENCIA", _tipo.Descripcion, ParameterDirection.Input, 0)
                _AccesoDatos.AgregarParametro("@BMONTO", 0, ParameterDirection.Input, 0)
                _AccesoDatos.AgregarParametro("@BBANCOENTIDAD", _tipo.Banco, ParameterDirection.Input, 0)
                _AccesoDatos.AgregarParametro("@BCUENTAENTIDAD", _tipo.PtoVenta, ParameterDirection.Input, 0)
                _AccesoDatos.AgregarParametro("@BBANCOCLIENTE", 0, ParameterDirection.Input, 0)
                _AccesoDatos.AgregarParametro("@BNUMEROIDENTIFICADOR", _tipo.Documento, ParameterDirection.Input, 0)
                _AccesoDatos.AgregarParametro("@BNUMEROTRANSACCION", _tipo.Lote, ParameterDirection.Input, 0)
                _AccesoDatos.AgregarParametro("@BFARMACIAVIRTUAL", 0, ParameterDirection.Input, 0)
                ' Status is passed as the EnumEstatus.Registro value itself. It is the only field
                ' the update sends that the insert does not, apart from the id.
                _AccesoDatos.AgregarParametro("@BACTIVO", _tipo.Status, ParameterDirection.Input, 0)

                _AccesoDatos.EjecutarProcedimiento("USP_MODFORMAPAGO")
            End If

            ' Both branches reach this line. The value EjecutarProcedimiento returns is not
            ' inspected, so success here means only that no exception was raised.
            Return True

        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString + ".Guardar")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("Error: Guardar" + ex.Message)
        Finally

        End Try
    End Function

    ''' <summary>
    ''' Devuelve un listado de todos los Tipos Forma de Pago 
    ''' </summary>
    ''' <remarks>Devuelve un listado de todos los Tipos Forma de Pago Tipos</remarks>
    Public Function ObtenerItemsFormaTipoPago() As Generic.List(Of TipoPago)
        ' Lists payment types together with their printer type and bank links, with @IFORMAPAGO
        ' sent as NULL. For each row, a new TipoPagoImpresora holds only ITIPOPAGO and a new Banco
        ' holds only IBANCO. Those nested objects therefore carry an id, not a fully loaded
        ' record.
        Dim _DR As IDataReader = Nothing
        Dim _AccesoDatos As Conexion.AccesoDatos = New Conexion.AccesoDatos
        Dim _Items As Generic.List(Of TipoPago) = New Generic.List(Of TipoPago)
        Try
            'parametros de entrada
            _AccesoDatos.AgregarParametro("@IFORMAPAGO", DBNull.Value, ParameterDirection.Input, 0)

            _DR = _AccesoDatos.EjecutarProcedimiento("USP_CONFORMATIPOPAGO")

            While _DR.Read
                Dim l_Item As TipoPago = New TipoPago
                Dim _AdBanco As New AdBanco

                l_Item.IdTipoPago = _DR.GetInt32(_DR.GetOrdinal("IFORMAPAGO"))
                l_Item.Descripcion = _DR.GetString(_DR.GetOrdinal("VREFERENCIA"))
                l_Item.FactorValor = _DR.GetDecimal(_DR.GetOrdinal("NTASA"))
                ' A fresh TipoPagoImpresora is created per row before its TipoPago member is set.
                ' Every other member of that object is left at its default.
                l_Item.TipoPagoImpresora = New TipoPagoImpresora()
                l_Item.TipoPagoImpresora.TipoPago = _DR.GetInt32(_DR.GetOrdinal("ITIPOPAGO"))
                l_Item.Bancos = New Banco()
                l_Item.Bancos.Id = _DR.GetInt32(_DR.GetOrdinal("IBANCO"))
                l_Item.Status = CType(IIf(_DR.GetValue(_DR.GetOrdinal("BACTIVO")), EnumEstatus.Registro.Activo, EnumEstatus.Registro.Inactivo), EnumEstatus.Registro)
                ' BEDITABLE goes through the same IIf 1/0 conversion as the other flags, so a NULL
                ' value aborts the read.
                l_Item.Editable = IIf(_DR.GetValue(_DR.GetOrdinal("BEDITABLE")), 1, 0)
                _Items.Add(l_Item)
            End While
            Return _Items

        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString + ".ObtenerItems")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" & ex.Message)
        Finally

        End Try
    End Function


    Public Function ObtenerItemsTipoPagoImpresora() As Generic.List(Of TipoPagoImpresora)
        Dim _DR As IDataReader = Nothing
        Dim _AccesoDatos As Conexion.AccesoDatos = New Conexion.AccesoDatos
        Dim _Items As Generic.List(Of TipoPagoImpresora) = New Generic.List(Of TipoPagoImpresora)

        Try
            'parametros de entrada
            _AccesoDatos.AgregarParametro("@IIMPRESORAFISCAL", DBNull.Value, ParameterDirection.Input, 0)

            _DR = _AccesoDatos.EjecutarProcedimiento("USP_CONFORMAPAGOIMPRESORA")

            While _DR.Read
                Dim l_Item As TipoPagoImpresora = New TipoPagoImpresora

                l_Item.TipoPago = _DR.GetInt32(_DR.GetOrdinal("IFORMAPAGOIMPRESORA"))
                l_Item.Descripcion = _DR.GetString(_DR.GetOrdinal("VDESCRIPCION"))
                l_Item.TipoPagoImpresora = _DR.GetInt32(_DR.GetOrdinal("IFORMAPAGOIMPRESORAFISICA"))
                ' GetBoolean expects a bit column. Unlike the IIf mapping used in the TipoPago
                ' readers, it does not convert from other numeric types, and it throws on NULL.
                l_Item.Editable = _DR.GetBoolean(_DR.GetOrdinal("BEDITABLE"))
                l_Item.NroImpresoraFiscal = _DR.GetInt32(_DR.GetOrdinal("IIMPRESORAFISCAL"))

                _Items.Add(l_Item)
            End While
            Return _Items

        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString + ".ObtenerItemsTipoPagoImpresora")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItemsTipoPagoImpresora" & ex.Message)
        Finally

        End Try

    End Function
    ''' <summary>
    ''' Retorna un objeto tipo TipoPagoImpresora de acuerdo al _idTipo
    ''' </summary>
    ''' <returns>Objeto TipoPagoImpresora</returns>
    Public Function ObtenerTipoPagoImpresora(ByVal _idTipo As Integer) As TipoPagoImpresora
        ' Fetches one printer payment type by _idTipo through USP_CONTIPOPAGO and reads its
        ' B-prefixed flag columns with GetBoolean.
        Dim _DR As IDataReader = Nothing
        Dim _AccesoDatos As Conexion.AccesoDatos = New Conexion.AccesoDatos
        Try

            'parametros de entrada
            _AccesoDatos.AgregarParametro("@ITIPOPAGO", _idTipo, ParameterDirection.Input, 0)

            _DR = _AccesoDatos.EjecutarProcedimiento("USP_CONTIPOPAGO")

            ' The item is created before Read, so a missing row still returns an empty
            ' TipoPagoImpresora instead of Nothing.
            Dim _Item As New TipoPagoImpresora
            If _DR.Read() Then
                _Item.TipoPago = _DR.GetInt32(_DR.GetOrdinal("ITIPOPAGO"))
                _Item.Descripcion = _DR.GetString(_DR.GetOrdinal("VDESCRIPCION"))
                _Item.TipoPagoImpresora = _DR.GetInt32(_DR.GetOrdinal("ITIPOPAGOIMPRESORA"))
                _Item.Banco = _DR.GetBoolean(_DR.GetOrdinal("BBANCO"))
                _Item.Cantidad = _DR.GetBoolean(_DR.GetOrdinal("BCANTIDAD"))
                _Item.Factor = _DR.GetBoolean(_DR.GetOrdinal("BFACTOR"))
                _Item.Efectivo = _DR.GetBoolean(_DR.GetOrdinal("BEFECTIVO"))
                _Item.Puntoventa = _DR.GetBoolean(_DR.GetOrdinal("BPUNTOVENTA"))
                _Item.Referencia = _DR.GetBoolean(_DR.GetOrdinal("BREFERENCIA"))
                _Item.Editable = _DR.GetBoolean(_DR.GetOrdinal("BEDITABLE"))
            End If
            Return _Item
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString + ".ObtenerItem")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItem" & ex.Message)
        Finally
            ' The reader is closed only if one was obtained and it is still open. AccesoDatos is
            ' disposed either way.
            If _DR IsNot Nothing AndAlso _DR.IsClosed = False Then
                _DR.Close()
            End If
            _AccesoDatos.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Guarda un listado de formas de tipo de pago a partir de un documento Xml
    ''' </summary>
    ''' <param name="XmlFormaTipoPagos">Documento Xml</param>
    ''' <returns>Boolean</returns>
    Public Function GuardarListaFormaTipoPago(ByVal XmlFormaTipoPagos As System.Xml.Linq.XElement) As Boolean
        ' Saves many payment-type rows in one call. The XElement is serialized with ToString into
        ' @DATOS, and USP_ACTFORMATIPOPAGOXML reads it, so the element and attribute names must
        ' match what that procedure parses. Passing Nothing fails on ToString and reaches the
        ' caller as an ApplicationException.
        Dim _AccesoDatos As Conexion.AccesoDatos = New Conexion.AccesoDatos

        Try
            'Se agrega el valor al parámetro
            _AccesoDatos.AgregarParametro("@DATOS", XmlFormaTipoPagos.ToString, ParameterDirection.Input, 0)
            'Se ejecuta el Sp
            _AccesoDatos.EjecutarProcedimiento("USP_ACTFORMATIPOPAGOXML")
            ' True means only that the procedure ran without raising an error; it says nothing
            ' about how many rows changed.
            Return True
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString + ".GuardarListaFormaTipoPago")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: GuardarListaFormaTipoPago: " & ex.Message)
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Devuelve los tipos de pagos del sistema
    ''' </summary>
    ''' <remarks>Devuelve los tipos de pagos del sistema</remarks>
    Public Function ObtenerFormaPagoSistema() As Generic.List(Of TipoPago)
        ' Lists system payment forms. Each row carries ten linked payment-type ids (ITIPOPAGO
        ' through ITIPOPAGO10) and an ITIPOPAGOCONF id. It also carries six flags read strictly
        ' with GetBoolean, plus BACTIVO and BEDITABLE mapped through IIf.
        Dim _DR As IDataReader = Nothing
        Dim _AccesoDatos As Conexion.AccesoDatos = New Conexion.AccesoDatos
        Dim _Items As Generic.List(Of TipoPago) = New Generic.List(Of TipoPago)

        Try
            ' No parameters are registered, so the procedure receives none and returns its full
            ' set.
            _DR = _AccesoDatos.EjecutarProcedimiento("USP_CONFORMAPAGOSISTEMA")

            While _DR.Read
                Dim l_Item As TipoPago = New TipoPago

                l_Item.IdTipoPago = _DR.GetInt32(_DR.GetOrdinal("IFORMAPAGOSISTEMA"))
                l_Item.Descripcion = _DR.GetString(_DR.GetOrdinal("VFORMAPAGOSISTEMA"))
                ' All ten slots are read with GetInt32. The procedure must therefore return a
                ' non-NULL integer in every slot, including slots a given form does not use.
                l_Item.TipoPago1 = _DR.GetInt32(_DR.GetOrdinal("ITIPOPAGO"))
                l_Item.TipoPago2 = _DR.GetInt32(_DR.GetOrdinal("ITIPOPAGO2"))
                l_Item.TipoPago3 = _DR.GetInt32(_DR.GetOrdinal("ITIPOPAGO3"))
                l_Item.TipoPago4 = _DR.GetInt32(_DR.GetOrdinal("ITIPOPAGO4"))
                l_Item.TipoPago5 = _DR.GetInt32(_DR.GetOrdinal("ITIPOPAGO5"))
                l_Item.TipoPago6 = _DR.GetInt32(_DR.GetOrdinal("ITIPOPAGO6"))
                l_Item.TipoPago7 = _DR.GetInt32(_DR.GetOrdinal("ITIPOPAGO7"))
                l_Item.TipoPago8 = _DR.GetInt32(_DR.GetOrdinal("ITIPOPAGO8"))
                l_Item.TipoPago9 = _DR.GetInt32(_DR.GetOrdinal("ITIPOPAGO9"))
                l_Item.TipoPago10 = _DR.GetInt32(_DR.GetOrdinal("ITIPOPAGO10"))
                l_Item.TipopagoConfiguracion = _DR.GetInt32(_DR.GetOrdinal("ITIPOPAGOCONF"))
                ' Here Banco, Cantidad, Factor and PtoVenta come from GetBoolean on columns named
                ' BBANCO and similar, not from the IIf conversion and the different column names
                ' used by the USP_CONFORMAPAGO readers.
                l_Item.Banco = _DR.GetBoolean(_DR.GetOrdinal("BBANCO"))
                l_Item.Cantidad = _DR.GetBoolean(_DR.GetOrdinal("BCANTIDAD"))
                l_Item.Factor = _DR.GetBoolean(_DR.GetOrdinal("BFACTOR"))
                l_Item.BEfectivo = _DR.GetBoolean(_DR.GetOrdinal("BEFECTIVO"))
                l_Item.PtoVenta = _DR.GetBoolean(_DR.GetOrdinal("BPUNTOVENTA"))
                l_Item.BReferencia = _DR.GetBoolean(_DR.GetOrdinal("BREFERENCIA"))
                l_Item.Status = CType(IIf(_DR.GetValue(_DR.GetOrdinal("BACTIVO")), EnumEstatus.Registro.Activo, EnumEstatus.Registro.Inactivo), EnumEstatus.Registro)
                l_Item.Editable = IIf(_DR.GetValue(_DR.GetOrdinal("BEDITABLE")), 1, 0)
                _Items.Add(l_Item)
            End While
            Return _Items

        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString + ".ObtenerFormaPagoSistema")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerFormaPagoSistema" & ex.Message)
        Finally

        End Try
    End Function

    ''' <summary>
    ''' Funcion que retorna un listado de configuraciones de tipo de pago.
    ''' </summary>
    ''' <returns>Objeto ConfigurarTipoPago</returns>
    Public Function ObtenerConfiguracionTipoPago() As Generic.List(Of ConfigurarTipoPago)
        ' Returns every row of USP_CONCONFIGURACIONTIPOPAGO as ConfigurarTipoPago items with only
        ' Id and Descripcion filled. No filter is sent, and an empty result gives an empty list.
        Dim _DR As IDataReader = Nothing
        Dim _AccesoDatos As Conexion.AccesoDatos = New Conexion.AccesoDatos
        Dim _Items As New Generic.List(Of ConfigurarTipoPago)()
        Try

            _DR = _AccesoDatos.EjecutarProcedimiento("USP_CONCONFIGURACIONTIPOPAGO")

            While _DR.Read()
                Dim l_Item As New ConfigurarTipoPago
                ' ITIPO and VDESCRIPCION are read with typed getters, so a NULL in either column
                ' aborts the whole list.
                l_Item.Id = _DR.GetInt32(_DR.GetOrdinal("ITIPO"))
                l_Item.Descripcion = _DR.GetString(_DR.GetOrdinal("VDESCRIPCION"))
                _Items.Add(l_Item)
            End While

            Return _Items
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString + ".ObtenerConfiguracionTipoPago")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerConfiguracionTipoPago" & ex.Message)
        Finally
            If _DR IsNot Nothing Then
                _DR.Close()
                _DR.Dispose()
            End If
            _AccesoDatos.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Funcion que retorna la tasa del dia.
    ''' </summary>
    ''' <returns>Tasa</returns>
    Public Function ObtenerTasaDelDia() As Decimal
        ' Returns NTASA from the first row of USP_CONTASADELDIA. Tasa starts at 0 and is returned
        ' unchanged when no row comes back, so a result of 0 means either no rate or a stored rate
        ' of 0. Example: a row with NTASA 36.50 returns 36.50, while an empty result returns 0.
        Dim _DR As IDataReader = Nothing
        Dim _AccesoDatos As Conexion.AccesoDatos = New Conexion.AccesoDatos
        Dim Tasa As Decimal = 0
        Try

            _DR = _AccesoDatos.EjecutarProcedimiento("USP_CONTASADELDIA")

            ' Only the first row is read, so if several rates are returned, the procedure's
            ' ordering decides which one is used.
            If _DR.Read() Then
                Tasa = _DR.GetDecimal(_DR.GetOrdinal("NTASA"))
            End If
            Return Tasa
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString + ".ObtenerTasaDelDia")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerTasaDelDia" & ex.Message)
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Retorna un listado de forma pago
    ''' </summary>
    ''' <returns>Objeto TipoPago</returns>
    Public Function ObtenerFormaPagoTasas() As Generic.List(Of TipoPago)
        ' Lists each system payment form with its rate, filling IdTipoPago, Descripcion and Tasa
        ' from IFORMAPAGOSISTEMA, VFORMAPAGOSISTEMA and NTASA. Every other TipoPago member keeps
        ' its default.
        Dim _DR As IDataReader = Nothing
        Dim _AccesoDatos As Conexion.AccesoDatos = New Conexion.AccesoDatos
        Dim _Items As Generic.List(Of TipoPago) = New Generic.List(Of TipoPago)

        Try
            _DR = _AccesoDatos.EjecutarProcedimiento("USP_CONFORMAPAGOTASAS")

            While _DR.Read
                Dim l_Item As TipoPago = New TipoPago
                l_Item.IdTipoPago = _DR.GetInt32(_DR.GetOrdinal("IFORMAPAGOSISTEMA"))
                l_Item.Descripcion = _DR.GetString(_DR.GetOrdinal("VFORMAPAGOSISTEMA"))
                ' NTASA lands in Tasa here, whereas the USP_CONFORMAPAGO and caja readers put a
                ' column of the same name into FactorValor.
                l_Item.Tasa = _DR.GetDecimal(_DR.GetOrdinal("NTASA"))
                _Items.Add(l_Item)
            End While
            Return _Items
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString + ".ObtenerFormaPagoTasas")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerFormaPagoTasas" & ex.Message)
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Guarda un listado de objetos Forma de pago(IdFormaPagoSistema y tasa)(XmlArea -> Lista de Forma de pagoTasa)
    ''' </summary>
    ''' <param name="XmlFormaTipoPagos">Documento Xml</param>
    ''' <returns>Boolean</returns>
    Public Function GuardarListaFormaPagoTasas(ByVal XmlFormaTipoPagos As System.Xml.Linq.XElement) As Boolean
        ' Follows the same batch pattern as GuardarListaFormaTipoPago: the whole XElement text
        ' goes in @DATOS, and USP_ACTFORMAPAGOTASASXML handles it in one call. Any failure is
        ' reported as a single exception for the whole batch. Whether rows processed before the
        ' failure stay saved is up to the procedure.
        Dim _AccesoDatos As Conexion.AccesoDatos = New Conexion.AccesoDatos

        Try
            'Se agrega el valor al parámetro
            _AccesoDatos.AgregarParametro("@DATOS", XmlFormaTipoPagos.ToString, ParameterDirection.Input, 0)
            'Se ejecuta el Sp
            _AccesoDatos.EjecutarProcedimiento("USP_ACTFORMAPAGOTASASXML")
            ' Returns True whenever the procedure raised no error, whatever the XML contained.
            Return True
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString + ".GuardarListaFormaPagoTasas")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: GuardarListaFormaPagoTasas: " & ex.Message)
        Finally
        End Try
    End Function

#End Region
End Class
