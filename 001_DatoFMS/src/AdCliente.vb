' Reads and writes client records, their contacts and related lookup data through stored
' procedures, filling entity objects from the returned rows. Most methods build their own
' AccesoDatos, add parameters, run one procedure and map each row by column name; the class keeps
' no state between calls. The read and write paths meet at the contacts: ObtenerContactos sets
' each contact's Edicion flag, and Guardar passes that flag to GuardarContactos, which then
' inserts, modifies or skips the contact. On any error, a method logs the exception under its name
' through Excepcion and raises an ApplicationException; methods that hold a reader close it in
' Finally.
Imports System.Data
Imports Dato.Conexion
Imports EntidadNegocio.General
Imports EntidadNegocio.FMS
Imports Utilidad.Excepcion
Imports EntidadNegocio.RALBETO
''' <summary>
''' Has no fields, so one instance can serve any sequence of calls, and each call works with its own
''' data access object.
''' </summary>
Public Class AdCliente


    ''' <summary>
    ''' Obtiene el listado de atributos configurados para el módulo
    ''' </summary>
    ''' <returns>Lista de Atributo</returns>
    ''' <remarks>Caso de uso N°1. Crear</remarks>
    Public Function ObtenerAtributos() As List(Of Atributo)
        Try
            Dim Lista As New List(Of Atributo)
            ' The attribute list comes from the general AdAtributo with module code 69 and empty
            ' text filters. RemoveAll then drops every entry whose IdPadre is 0, so only
            ' attributes under a parent are returned. For example, attributes with IdPadre 0, 5
            ' and 5 leave two.
            Lista = (New General.AdAtributo).ObtenerAtributos(69, String.Empty, String.Empty)
            Lista.RemoveAll(Function(n) n.IdPadre = 0)
            Return Lista
        Catch ex As Exception
            ' Logs under the class name plus method, then rethrows. The new message is the prefix
            ' joined straight to the inner message with no separator, so callers get "ERROR EN:
            ' ObtenerAtributos" followed by the original text; every method in this class follows
            ' the same pattern.
            Call New Excepcion(Me.ToString & ".ObtenerAtributos").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerAtributos" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Obtiene el listado de atributos configurados para el módulo
    ''' </summary>
    ''' <param name="idcliente">Identificador interno del cliente</param>
    ''' <returns>Lista de Atributo</returns>
    ''' <remarks>Caso de uso N°1. Crear</remarks>
    Public Function ObtenerAtributos(ByVal idcliente As Integer) As List(Of Atributo)
        Dim _Reader As IDataReader = Nothing
        Dim AccesoD As New AccesoDatos()
        Try
            Dim Lista As New List(Of Atributo)
            ' A client id of 0 is sent as DBNull, not as zero. The other three filters are always
            ' DBNull, so only the client id shapes the query.
            AccesoD.AgregarParametro("@ICLIENTE", IIf(idcliente = 0, DBNull.Value, idcliente), ParameterDirection.Input)
            AccesoD.AgregarParametro("@ITIPO", DBNull.Value, ParameterDirection.Input)
            AccesoD.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
            AccesoD.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)

            ' This is the procedure ObtenerContactos also calls. This overload sends four
            ' parameters and reads the product and attribute-definition columns instead of VDATO
            ' and VNOTA.
            _Reader = AccesoD.EjecutarProcedimiento("USP_CONCLIENTECONTACTO")
            While _Reader.Read
                Dim Atributo As New Atributo
                Atributo.Referencia = New Referencia
                ' Referencia carries the product id and product name the attribute row belongs to.
                Atributo.Referencia.Id = _Reader.GetInt32(_Reader.GetOrdinal("IPRODUCTO"))
                Atributo.Referencia.Descripcion = _Reader.GetString(_Reader.GetOrdinal("PRODUCTO"))
                Atributo.Id = _Reader.GetInt32(_Reader.GetOrdinal("IATRIBUTO"))
                Atributo.Atributo = _Reader.GetString(_Reader.GetOrdinal("VREFERENCIA"))
                Atributo.Descripcion = _Reader.GetString(_Reader.GetOrdinal("VATRIBUTO"))
                Dim TipoDato As String = _Reader.GetString(_Reader.GetOrdinal("VTIPODATO"))
                ' Maps the one-letter data-type code to the enum. A code other than I, V, B, N or
                ' T matches no case and leaves TipoDato as a new Atributo sets it.
                Select Case TipoDato
                    Case "I" : Atributo.TipoDato = EnumTipos.TipoDato.Numerico
                    Case "V" : Atributo.TipoDato = EnumTipos.TipoDato.Alfabetico
                    Case "B" : Atributo.TipoDato = EnumTipos.TipoDato.Booleano
                    Case "N" : Atributo.TipoDato = EnumTipos.TipoDato.Decimal
                    Case "T" : Atributo.TipoDato = EnumTipos.TipoDato.Fecha
                End Select
                Atributo.Valor = _Reader.GetString(_Reader.GetOrdinal("VVALOR"))
                ' ASOCIADO is copied untyped with GetValue, so its type depends on what the column
                ' returns.
                Atributo.Asociado = _Reader.GetValue(_Reader.GetOrdinal("ASOCIADO"))
                ' Every row is marked Activo; no status column is read for this list.
                Atributo.Estatus = EnumEstatus.Registro.Activo
                Lista.Add(Atributo)
            End While
            Return Lista
        Catch ex As Exception
            Call New Excepcion(Me.ToString & ".ObtenerAtributos").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerAtributos" & ex.Message)
        Finally
            ' The reader is Nothing when EjecutarProcedimiento itself failed, and the IsClosed
            ' test avoids closing it twice.
            If _Reader IsNot Nothing AndAlso Not _Reader.IsClosed Then
                _Reader.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Obtiene el listado de items configurados para el módulo
    ''' </summary>
    ''' <returns>Lista de cliente</returns>
    ''' <remarks>Caso de uso N°1. Crear</remarks>
    Public Function ObtenerItems() As List(Of Cliente)
        Dim _Reader As IDataReader = Nothing
        Dim AccesoD As New AccesoDatos()
        Try
            ' Every filter is DBNull, so USP_CONCLIENTE is asked for the unfiltered set. The same
            ' ten parameters are sent each time this class calls that procedure.
            AccesoD.AgregarParametro("@ICLIENTE", DBNull.Value, ParameterDirection.Input)
            AccesoD.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
            AccesoD.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
            AccesoD.AgregarParametro("@NSALDO", DBNull.Value, ParameterDirection.Input)
            AccesoD.AgregarParametro("@IGRUPO", DBNull.Value, ParameterDirection.Input)
            AccesoD.AgregarParametro("@GRUPO", DBNull.Value, ParameterDirection.Input)
            AccesoD.AgregarParametro("@VCIUDAD", DBNull.Value, ParameterDirection.Input)
            AccesoD.AgregarParametro("@VDIRECCION", DBNull.Value, ParameterDirection.Input)
            AccesoD.AgregarParametro("@TCONTRIBUYENTE", DBNull.Value, ParameterDirection.Input)
            AccesoD.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)
            _Reader = AccesoD.EjecutarProcedimiento("USP_CONCLIENTE")
            Dim Lista As New List(Of Cliente)

            While _Reader.Read
                Dim ItemInfo As New Cliente
                ItemInfo.Codigo = _Reader.GetInt32(_Reader.GetOrdinal("ICLIENTE"))
                ItemInfo.Rif = _Reader.GetString(_Reader.GetOrdinal("VREFERENCIA"))
                ItemInfo.Nombre = _Reader.GetString(_Reader.GetOrdinal("VDESCRIPCION"))
                ' NSALDO is read untyped with GetValue, which leaves the conversion to the type of
                ' the Saldo property.
                ItemInfo.Saldo = _Reader.GetValue(_Reader.GetOrdinal("NSALDO"))
                ItemInfo.Grupo = New EntidadNegocio.FMS.Grupo
                ItemInfo.Grupo.IdGrupo = _Reader.GetInt32(_Reader.GetOrdinal("IGRUPO"))
                ItemInfo.Grupo.Descripcion = _Reader.GetString(_Reader.GetOrdinal("GRUPO"))
                ItemInfo.Ciudades = _Reader.GetString(_Reader.GetOrdinal("VCIUDAD"))
                ItemInfo.Direccion = _Reader.GetString(_Reader.GetOrdinal("VDIRECCION"))
                ' For IIf, the TCONTRIBUYENTE value is converted to Boolean: true or 1 gives
                ' Juridico, and false or 0 gives Natural. A DBNull value cannot convert and raises
                ' an error, which fails the whole list.
                ItemInfo.Contribuyente = IIf(_Reader.GetValue(_Reader.GetOrdinal("TCONTRIBUYENTE")), EnumTipos.Contribuyente.Juridico, EnumTipos.Contribuyente.Natural)
                ' BACTIVO follows the same rule: true gives Activo and false gives Inactivo.
                ItemInfo.Status = IIf(_Reader.GetValue(_Reader.GetOrdinal("BACTIVO")), EnumEstatus.Registro.Activo, EnumEstatus.Registro.Inactivo)
                Lista.Add(ItemInfo)
            End While
            Return Lista
        Catch ex As Exception
            Call New Excepcion(Me.ToString & ".ObtenerItems").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" & ex.Message)
        Finally
            If _Reader IsNot Nothing AndAlso Not _Reader.IsClosed Then
                _Reader.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Obtiene el listado de items configurados para el módulo
    ''' </summary>
    ''' <returns>Lista de cliente</returns>
    ''' <remarks>Caso de uso N°2. Modificar</remarks>
    Public Function ObtenerItems(ByVal texto As String, _buscarPor As EnumBuscarPor.Cliente) As List(Of Cliente)
        Dim _Reader As IDataReader = Nothing
        Dim AccesoD As New AccesoDatos()
        Try
            Dim IdBuscar As Object

            ' Only the field named by _buscarPor receives the search text, and the other is sent
            ' as DBNull. For example, texto "ABC" with Nombre sends VDESCRIPCION "ABC" and
            ' VREFERENCIA DBNull. An empty texto, or any other enum value, sends both as DBNull,
            ' which matches the unfiltered overload.
            If _buscarPor = EnumBuscarPor.Cliente.Rif Then
                IdBuscar = IIf(texto = String.Empty, DBNull.Value, texto)
                AccesoD.AgregarParametro("@VREFERENCIA", IdBuscar, ParameterDirection.Input)
            Else
                AccesoD.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
            End If

            If _buscarPor = EnumBuscarPor.Cliente.Nombre Then
                IdBuscar = IIf(texto = String.Empty, DBNull.Value, texto)
                AccesoD.AgregarParametro("@VDESCRIPCION", IdBuscar, ParameterDirection.Input)
            Else
                AccesoD.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
            End If

            AccesoD.AgregarParametro("@ICLIENTE", DBNull.Value, ParameterDirection.Input)
            AccesoD.AgregarParametro("@NSALDO", DBNull.Value, ParameterDirection.Input)
            AccesoD.AgregarParametro("@IGRUPO", DBNull.Value, ParameterDirection.Input)
            AccesoD.AgregarParametro("@GRUPO", DBNull.Value, ParameterDirection.Input)
            AccesoD.AgregarParametro("@VCIUDAD", DBNull.Value, ParameterDirection.Input)
            AccesoD.AgregarParametro("@VDIRECCION", DBNull.Value, ParameterDirection.Input)
            AccesoD.AgregarParametro("@TCONTRIBUYENTE", DBNull.Value, ParameterDirection.Input)
            AccesoD.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)
            _Reader = AccesoD.EjecutarProcedimiento("USP_CONCLIENTE")
            Dim Lista As New List(Of Cliente)

            ' The mapping is the same as in the parameterless overload, except that IGRUPO and
            ' GRUPO are not read. Each Cliente therefore keeps the Grupo a new instance starts
            ' with.
            While _Reader.Read
                Dim ItemInfo As New Cliente
                ItemInfo.Codigo = _Reader.GetInt32(_Reader.GetOrdinal("ICLIENTE"))
                ItemInfo.Rif = _Reader.GetString(_Reader.GetOrdinal("VREFERENCIA"))
                ItemInfo.Nombre = _Reader.GetString(_Reader.GetOrdinal("VDESCRIPCION"))
                ItemInfo.Saldo = _Reader.GetValue(_Reader.GetOrdinal("NSALDO"))
                ItemInfo.Ciudades = _Reader.GetString(_Reader.GetOrdinal("VCIUDAD"))
                ItemInfo.Direccion = _Reader.GetString(_Reader.GetOrdinal("VDIRECCION"))
                ItemInfo.Contribuyente = IIf(_Reader.GetValue(_Reader.GetOrdinal("TCONTRIBUYENTE")), EnumTipos.Contribuyente.Juridico, EnumTipos.Contribuyente.Natural)
                ItemInfo.Status = IIf(_Reader.GetValue(_Reader.GetOrdinal("BACTIVO")), EnumEstatus.Registro.Activo, EnumEstatus.Registro.Inactivo)
                Lista.Add(ItemInfo)

            End While
            Return Lista
        Catch ex As Exception
            Call New Excepcion(Me.ToString & ".ObtenerItems").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" & ex.Message)
        Finally
            If _Reader IsNot Nothing AndAlso Not _Reader.IsClosed Then
                _Reader.Close()
            End If
        End Try
    End Function


    ''' <summary>
    ''' Obtiene el listado de Contactos configurados para el módulo
    ''' </summary>
    ''' <returns>Lista de Cliente Contacto</returns>
    ''' <remarks>Caso de uso N°3. Anular</remarks>
    Public Function ObtenerContactos(_id As Integer) As List(Of Atributo)
        Dim _Reader As IDataReader = Nothing
        Dim AccesoD As New AccesoDatos()
        Try
            ' Only @ICLIENTE is sent here, and _id is passed as it is, so 0 goes as zero rather
            ' than DBNull as in ObtenerAtributos(idcliente).
            AccesoD.AgregarParametro("@ICLIENTE", _id, ParameterDirection.Input)
            _Reader = AccesoD.EjecutarProcedimiento("USP_CONCLIENTECONTACTO")
            Dim Lista As New List(Of Atributo)

            While _Reader.Read
                Dim Contacto As New Atributo
                Contacto.Id = _Reader.GetInt32(_Reader.GetOrdinal("IATRIBUTO"))
                Contacto.Descripcion = _Reader.GetString(_Reader.GetOrdinal("VATRIBUTO"))
                ' Value and note come from the VDATO and VNOTA columns, not from VVALOR as in the
                ' attribute overload.
                Contacto.Valor = _Reader.GetString(_Reader.GetOrdinal("VDATO"))
                Contacto.Nota = _Reader.GetString(_Reader.GetOrdinal("VNOTA"))
                ' ASOCIADO = 0 marks the contact Agregado; any other value marks it Ninguno. When
                ' the list returns through Guardar, this flag drives GuardarContactos: a contact
                ' read with ASOCIADO 0 is inserted with USP_INCCLIENTECONTACTO, and one read with
                ' 1 is skipped unless the caller set it to Modificado. ASOCIADO must read as an
                ' integer here, because GetInt32 is used.
                Contacto.Edicion = IIf(_Reader.GetInt32(_Reader.GetOrdinal("ASOCIADO")) = 0, EnumEstatus.Edicion.Agregado, EnumEstatus.Edicion.Ninguno)
                Lista.Add(Contacto)
                ' Setting the local to Nothing only drops this variable's reference; the list
                ' still holds the object.
                Contacto = Nothing
            End While

            Return Lista
        Catch ex As Exception
            Call New Excepcion(Me.ToString & ".ObtenerContactos").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerContactos" & ex.Message)
        Finally
            If _Reader IsNot Nothing AndAlso Not _Reader.IsClosed Then
                _Reader.Close()
            End If
        End Try
    End Function


    ''' <summary>
    ''' Obtiene el cliente por su codigo
    ''' </summary>
    ''' <param name="_id">Identificador interno del item</param>
    ''' <returns>Instancia de cliente</returns>
    ''' <remarks>Caso de uso N°2. Modificar</remarks>
    Public Function ObtenerItem(ByVal _id As Integer) As Cliente
        Dim _Reader As IDataReader = Nothing
        Dim AccesoD As New AccesoDatos()
        Try

            AccesoD.AgregarParametro("@ICLIENTE", _id, ParameterDirection.Input)
            AccesoD.AgregarParametro("@VREFERENCIA", DBNull.Value, ParameterDirection.Input)
            AccesoD.AgregarParametro("@VDESCRIPCION", DBNull.Value, ParameterDirection.Input)
            AccesoD.AgregarParametro("@NSALDO", DBNull.Value, ParameterDirection.Input)
            AccesoD.AgregarParametro("@IGRUPO", DBNull.Value, ParameterDirection.Input)
            AccesoD.AgregarParametro("@GRUPO", DBNull.Value, ParameterDirection.Input)
            AccesoD.AgregarParametro("@VCIUDAD", DBNull.Value, ParameterDirection.Input)
            AccesoD.AgregarParametro("@VDIRECCION", DBNull.Value, ParameterDirection.Input)
            AccesoD.AgregarParametro("@TCONTRIBUYENTE", DBNull.Value, ParameterDirection.Input)
            AccesoD.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)
            _Reader = AccesoD.EjecutarProcedimiento("USP_CONCLIENTE")
            ' The Cliente is created before reading, so an id with no row returns an empty
            ' instance rather than Nothing, and callers can spot a miss from unset fields such as
            ' Codigo. Only the first row is read.
            Dim ItemInfo As New Cliente
            If _Reader.Read() Then
                ItemInfo.Codigo = _Reader.GetInt32(_Reader.GetOrdinal("ICLIENTE"))
                ItemInfo.Rif = _Reader.GetString(_Reader.GetOrdinal("VREFERENCIA"))
                ItemInfo.Nombre = _Reader.GetString(_Reader.GetOrdinal("VDESCRIPCION"))
                ItemInfo.Saldo = _Reader.GetValue(_Reader.GetOrdinal("NSALDO"))
                ItemInfo.Grupo = New EntidadNegocio.FMS.Grupo
                ItemInfo.Grupo.IdGrupo = _Reader.GetInt32(_Reader.GetOrdinal("IGRUPO"))
                ItemInfo.Grupo.Descripcion = _Reader.GetString(_Reader.GetOrdinal("GRUPO"))
                ' Estado gets a new, empty Localidad, so a found client always has a non-null
                ' Estado.
                ItemInfo.Estado = New EntidadNegocio.CMS.Localidad
                ItemInfo.Ciudades = _Reader.GetString(_Reader.GetOrdinal("VCIUDAD"))
                ItemInfo.Direccion = _Reader.GetString(_Reader.GetOrdinal("VDIRECCION"))
                ' Unlike in the list methods, TCONTRIBUYENTE is assigned raw here. The conversion
                ' is left to the type of the Contribuyente property rather than done by the
                ' Juridico/Natural IIf mapping.
                ItemInfo.Contribuyente = _Reader.GetValue(_Reader.GetOrdinal("TCONTRIBUYENTE"))
                ItemInfo.Status = IIf(_Reader.GetValue(_Reader.GetOrdinal("BACTIVO")), EnumEstatus.Registro.Activo, EnumEstatus.Registro.Inactivo)
                ' Telefono is filled only by this method; the list methods do not read VTELEFONO.
                ItemInfo.Telefono = _Reader.GetString(_Reader.GetOrdinal("VTELEFONO"))
            End If

            Return ItemInfo
        Catch ex As Exception
            ' Logging and the error text use the name ObtenerClientePorCodigo, so log searches for
            ' this method must use that name.
            Call New Excepcion(Me.ToString & ".ObtenerClientePorCodigo").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerClientePorCodigo" & ex.Message)
        Finally
            If _Reader IsNot Nothing AndAlso Not _Reader.IsClosed Then
                _Reader.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Returns the MENSAJE column from the first row that USP_VALIDARDATOSCLIENTE gives for the id
    ''' and reference. When the reader is Nothing or has no row, it returns an empty string. The
    ''' method only relays the text and does not interpret it.
    ''' </summary>
    Public Function ValidarDatosCliente(IdCliente As Integer, CedulaRif As String) As String
        Dim Mensaje As String = String.Empty
        Dim _Reader As IDataReader = Nothing
        Dim AccesoD As New AccesoDatos
        Try
            AccesoD.AgregarParametro("@ICLIENTE", IdCliente, ParameterDirection.Input)
            AccesoD.AgregarParametro("@VREFERENCIA", CedulaRif, ParameterDirection.Input)
            _Reader = AccesoD.EjecutarProcedimiento("USP_VALIDARDATOSCLIENTE")
            If _Reader IsNot Nothing Then
                If _Reader.Read Then
                    Mensaje = _Reader.GetString(_Reader.GetOrdinal("MENSAJE"))
                End If
            End If
            Return Mensaje
        Catch ex As Exception
            Call New Excepcion(Me.ToString & "ValidarDatosCliente").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ValidarDatosCliente" & ex.Message)
        Finally
            If _Reader IsNot Nothing AndAlso Not _Reader.IsClosed Then
                _Reader.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Writes the client first, then its contacts. Edicion Agregado calls USP_INCCLIENTE without
    ''' ICLIENTE, NSALDO or BACTIVO; any other Edicion calls USP_MODCLIENTE with the full set, keyed
    ''' by Codigo. ILOCALIDAD is 0 in both branches.
    ''' </summary>
    Public Function Guardar(ByRef _cliente As Cliente) As Boolean
        Dim AccesoD As New AccesoDatos
        Try
            If _cliente.Edicion = EnumEstatus.Edicion.Agregado Then
                AccesoD.AgregarParametro("@VREFERENCIA", _cliente.Rif, ParameterDirection.Input)
                AccesoD.AgregarParametro("@VDESCRIPCION", _cliente.Nombre, ParameterDirection.Input)
                AccesoD.AgregarParametro("@ILOCALIDAD", 0, ParameterDirection.Input)
                AccesoD.AgregarParametro("@VDIRECCION", _cliente.Direccion, ParameterDirection.Input)
                AccesoD.AgregarParametro("@TCONTRIBUYENTE", _cliente.Contribuyente, ParameterDirection.Input)
                AccesoD.AgregarParametro("@CIUDAD", _cliente.Ciudades, ParameterDirection.Input)
                AccesoD.EjecutarProcedimiento("USP_INCCLIENTE")
            Else
                AccesoD.AgregarParametro("@ICLIENTE", _cliente.Codigo, ParameterDirection.Input)
                AccesoD.AgregarParametro("@VREFERENCIA", _cliente.Rif, ParameterDirection.Input)
                AccesoD.AgregarParametro("@VDESCRIPCION", _cliente.Nombre, ParameterDirection.Input)
                AccesoD.AgregarParametro("@NSALDO", _cliente.Saldo, ParameterDirection.Input)
                AccesoD.AgregarParametro("@ILOCALIDAD", 0, ParameterDirection.Input)
                AccesoD.AgregarParametro("@VDIRECCION", _cliente.Direccion, ParameterDirection.Input)
                AccesoD.AgregarParametro("@TCONTRIBUYENTE", _cliente.Contribuyente, ParameterDirection.Input)
                AccesoD.AgregarParametro("@BACTIVO", _cliente.Status, ParameterDirection.Input)
                AccesoD.AgregarParametro("@CIUDAD", _cliente.Ciudades, ParameterDirection.Input)
                AccesoD.EjecutarProcedimiento("USP_MODCLIENTE")
            End If

            ' Contacts are saved one at a time after the client. GuardarContactos identifies the
            ' client by Rif, which the insert path has even though it sends no Codigo. If
            ' Contactos is Nothing, or a contact fails, an error is raised and the loop stops;
            ' contacts before the failure have already been sent. Failures surface only as
            ' exceptions, so the result is never False.
            For Each atributo In _cliente.Contactos
                GuardarContactos(_cliente, atributo)
            Next

            Return True
        Catch ex As Exception
            Call New Excepcion(Me.ToString & ".Guardar").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: Guardar" & ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Guarda los datos de un contacto asociado a un cliente
    ''' </summary>
    ''' <param name="_contacto">Contacto a guardar</param>
    ''' <returns>True o False</returns>
    ''' <remarks>Caso de uso N°1. Crear</remarks>
    Public Function GuardarContactos(_cliente As Cliente, ByRef _contacto As Atributo) As Boolean
        Dim AccesoD As New AccesoDatos()
        Try
            ' Agregado runs the insert procedure and Modificado runs the modify procedure. Any
            ' other Edicion, such as Ninguno from ObtenerContactos, sends nothing and still
            ' returns True. Edicion holds one value, so both Ifs never run together and parameters
            ' are never added twice to the same AccesoD.
            If _contacto.Edicion = EnumEstatus.Edicion.Agregado Then
                AccesoD.AgregarParametro("@VREFERENCIA", _cliente.Rif, ParameterDirection.Input)
                AccesoD.AgregarParametro("@ITIPO", _contacto.Id, ParameterDirection.Input)
                AccesoD.AgregarParametro("@VDATO", _contacto.Valor, ParameterDirection.Input)
                ' A Nothing note is sent as an empty string. The client is identified by Rif, and
                ' _contacto.Id goes into @ITIPO.
                AccesoD.AgregarParametro("@VNOTA", IIf(IsNothing(_contacto.Nota), "", _contacto.Nota), ParameterDirection.Input)
                AccesoD.EjecutarProcedimiento("USP_INCCLIENTECONTACTO")
            End If

            If _contacto.Edicion = EnumEstatus.Edicion.Modificado Then
                AccesoD.AgregarParametro("@VREFERENCIA", _cliente.Rif, ParameterDirection.Input)
                AccesoD.AgregarParametro("@ITIPO", _contacto.Id, ParameterDirection.Input)
                AccesoD.AgregarParametro("@VDATO", _contacto.Valor, ParameterDirection.Input)
                AccesoD.AgregarParametro("@VNOTA", IIf(IsNothing(_contacto.Nota), "", _contacto.Nota), ParameterDirection.Input)
                AccesoD.EjecutarProcedimiento("USP_MODCLIENTECONTACTO")
            End If

            Return True
        Catch ex As Exception
            Call New Excepcion(Me.ToString & ".GuardarContactos").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: GuardarContactos" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Obtiene los valores permitidos para un parametro
    ''' </summary>
    ''' <returns>Lista de Valor Parametro</returns>
    Public Function ObtenerValoresPermitidos(IdParametro As Integer)
        ' The function is declared without a return type, so it returns Object; the value is a
        ' List(Of ValorParametro), which ObtenerValorParametro assigns to ValoresPermitidos. The
        ' list is created before Try, but the Return after the block is reached only on success,
        ' because errors are rethrown.
        Dim Lista As New List(Of ValorParametro)
        Dim _Reader As IDataReader = Nothing
        Dim AccesoD As New AccesoDatos
        Try
            Dim ValorParametro As ValorParametro
            AccesoD.AgregarParametro("@IDPARAMETRO", IdParametro, ParameterDirection.Input)
            _Reader = AccesoD.EjecutarProcedimiento("USP_CONPARAMETROVALOR")
            While _Reader.Read
                ValorParametro = New ValorParametro
                ValorParametro.IdParametro = _Reader.GetInt32(_Reader.GetOrdinal("IDPARAMETRO"))
                ' VALUEMEMBER is read untyped with GetValue, so Valor holds whatever type the
                ' column returns; DISPLAYMEMBER must be text.
                ValorParametro.Valor = _Reader.GetValue(_Reader.GetOrdinal("VALUEMEMBER"))
                ValorParametro.Descripcion = _Reader.GetString(_Reader.GetOrdinal("DISPLAYMEMBER"))
                Lista.Add(ValorParametro)
            End While
        Catch ex As Exception
            Call New Excepcion(Me.ToString & ".ObtenerValoresPermitidos").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: .ObtenerValoresPermitidos" & ex.Message)
        Finally
            If _Reader IsNot Nothing AndAlso Not _Reader.IsClosed Then
                _Reader.Close()
            End If
        End Try
        Return Lista
    End Function

    ''' <summary>
    ''' Obtiene el valor asociado a los parametros del sistema
    ''' </summary>
    ''' <returns>Lista de Parametro</returns>
    Public Function ObtenerValorParametro(_codigo As String) As List(Of Parametro)
        Dim _Reader As IDataReader = Nothing
        Dim AccesoD As New AccesoDatos

        Try
            AccesoD.AgregarParametro("@CODIGO", _codigo, ParameterDirection.Input)
            _Reader = AccesoD.EjecutarProcedimiento("USP_CONPARAMETRO")
            Dim Lista As New List(Of Parametro)
            While _Reader.Read
                Dim Info As New Parametro
                Info.Idn = _Reader.GetInt32(_Reader.GetOrdinal("IPARAMETRO"))
                Info.Codigo = _Reader.GetString(_Reader.GetOrdinal("CODIGO"))
                Info.Descripcion = _Reader.GetString(_Reader.GetOrdinal("DESCRIPCION"))
                Info.TipoDato = _Reader.GetString(_Reader.GetOrdinal("TIPODATO"))
                Info.Longitud = _Reader.GetInt32(_Reader.GetOrdinal("LONGITUDDATO"))
                Info.Valor = _Reader.GetString(_Reader.GetOrdinal("VALOR"))
                Info.Requerido = _Reader.GetBoolean(_Reader.GetOrdinal("REQUERIDO"))
                Info.Editable = _Reader.GetBoolean(_Reader.GetOrdinal("EDITABLE"))
                Info.Modulo = _Reader.GetString(_Reader.GetOrdinal("MODULO"))
                Info.Sistema = _Reader.GetString(_Reader.GetOrdinal("SISTEMA"))
                ' Each parameter row makes its own USP_CONPARAMETROVALOR call while this reader is
                ' still open. For example, three parameter rows mean four procedure executions in
                ' all.
                Info.ValoresPermitidos = ObtenerValoresPermitidos(Info.Idn)
                Lista.Add(Info)
            End While

            Return Lista
        Catch ex As Exception
            Call New Excepcion(Me.ToString & ".ObtenerValorParametro").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerValorParametro" & ex.Message)
        Finally
            If _Reader IsNot Nothing AndAlso Not _Reader.IsClosed Then
                _Reader.Close()
            End If
        End Try
    End Function

    Public Function ObtenerCiudades() As List(Of Ciudad)
        Dim _Reader As IDataReader = Nothing
        Dim AccesoD As New AccesoDatos
        Try
            ' No parameters are added, and only VCIUDAD is read, one Ciudad per row.
            _Reader = AccesoD.EjecutarProcedimiento("USP_CONCIUDAD")
            Dim Lista As New List(Of Ciudad)
            While _Reader.Read
                Dim Info As New Ciudad
                Info.Ciudad = _Reader.GetString(_Reader.GetOrdinal("VCIUDAD"))
                Lista.Add(Info)
            End While

            Return Lista
        Catch ex As Exception
            Call New Excepcion(Me.ToString & ".ObtenerCiudades").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerCiudades" & ex.Message)
        Finally
            If _Reader IsNot Nothing AndAlso Not _Reader.IsClosed Then
                _Reader.Close()
            End If
        End Try
    End Function


    ''' <summary>
    ''' Elimina el cliente de su tabla
    ''' </summary>
    ''' <param name="_cliente">Cliente a eliminar</param>
    ''' <returns>True o False</returns>
    ''' <remarks>Caso de uso N°3. Anular</remarks>
    Public Function Eliminar(ByRef _cliente As Cliente) As Boolean
        Dim AccesoD As New AccesoDatos
        Try
            ' Sends the same parameters as the update branch of Guardar to the same
            ' USP_MODCLIENTE. Its effect is therefore set by the values already on _cliente, such
            ' as Status, and not by a procedure of its own. Contacts are not touched.
            AccesoD.AgregarParametro("@ICLIENTE", _cliente.Codigo, ParameterDirection.Input)
            AccesoD.AgregarParametro("@VREFERENCIA", _cliente.Rif, ParameterDirection.Input)
            AccesoD.AgregarParametro("@VDESCRIPCION", _cliente.Nombre, ParameterDirection.Input)
            AccesoD.AgregarParametro("@NSALDO", _cliente.Saldo, ParameterDirection.Input)
            AccesoD.AgregarParametro("@ILOCALIDAD", 0, ParameterDirection.Input)
            AccesoD.AgregarParametro("@VDIRECCION", _cliente.Direccion, ParameterDirection.Input)
            AccesoD.AgregarParametro("@TCONTRIBUYENTE", _cliente.Contribuyente, ParameterDirection.Input)
            AccesoD.AgregarParametro("@BACTIVO", _cliente.Status, ParameterDirection.Input)
            AccesoD.AgregarParametro("@CIUDAD", _cliente.Ciudades, ParameterDirection.Input)
            AccesoD.EjecutarProcedimiento("USP_MODCLIENTE")
            Return True
        Catch ex As Exception
            Call New Excepcion(Me.ToString & ".Eliminar").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: Eliminar" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Obtiene los contactos asociados a un cliente
    ''' </summary>
    ''' <param name="ICliente">Identificador interno del cliente</param>
    ''' <returns>Lista de contactos</returns>
    Public Function ObtenerClienteContacto(ByVal ICliente As Integer) As List(Of ClienteContacto)
        Dim _Reader As IDataReader = Nothing
        Dim AccesoD As New AccesoDatos
        Try
            AccesoD.AgregarParametro("@ICLIENTE", ICliente, ParameterDirection.Input)
            ' Calls USP_CONCONTACTOCLIENTE, a different procedure from USP_CONCLIENTECONTACTO, and
            ' returns ClienteContacto items rather than Atributo.
            _Reader = AccesoD.EjecutarProcedimiento("USP_CONCONTACTOCLIENTE")
            Dim Lista As New List(Of ClienteContacto)
            While _Reader.Read
                Dim Info As New ClienteContacto
                Info.IContacto = _Reader.GetInt32(_Reader.GetOrdinal("ICONTACTO"))
                Info.Contacto = _Reader.GetString(_Reader.GetOrdinal("CONTACTO"))
                Info.ValorContacto = _Reader.GetString(_Reader.GetOrdinal("VALORDELCONTACTO"))
                Info.Nota = _Reader.GetString(_Reader.GetOrdinal("NOTA"))
                Lista.Add(Info)
            End While
            Return Lista
        Catch ex As Exception
            Call New Excepcion(Me.ToString & ".ObtenerClienteContacto").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerClienteContacto" & ex.Message)
        Finally
            If _Reader IsNot Nothing AndAlso Not _Reader.IsClosed Then
                _Reader.Close()
            End If
        End Try
    End Function

#Region "ACTUALIZADOR"

    Public Function GuardarCliente(_cliente As Cliente, XmlClienteContacto As XElement) As Boolean
        Dim AccesoD As New AccesoDatos
        Try
            ' Saves the client and all its contacts in one procedure call. The contacts go as the
            ' XML text of the XElement in @CONTACTOS, and the phone is sent too, which Guardar
            ' does not do. If XmlClienteContacto is Nothing, ToString raises an error before the
            ' procedure runs.
            AccesoD.AgregarParametro("@ICLIENTE", _cliente.Codigo, ParameterDirection.Input)
            AccesoD.AgregarParametro("@VREFERENCIA", _cliente.Rif, ParameterDirection.Input)
            AccesoD.AgregarParametro("@VDESCRIPCION", _cliente.Nombre, ParameterDirection.Input)
            AccesoD.AgregarParametro("@NSALDO", _cliente.Saldo, ParameterDirection.Input)
            AccesoD.AgregarParametro("@ILOCALIDAD", 0, ParameterDirection.Input)
            AccesoD.AgregarParametro("@VDIRECCION", _cliente.Direccion, ParameterDirection.Input)
            AccesoD.AgregarParametro("@TCONTRIBUYENTE", _cliente.Contribuyente, ParameterDirection.Input)
            AccesoD.AgregarParametro("@BACTIVO", _cliente.Status, ParameterDirection.Input)
            AccesoD.AgregarParametro("@CIUDAD", _cliente.Ciudades, ParameterDirection.Input)
            AccesoD.AgregarParametro("@VTELEFONO", _cliente.Telefono, ParameterDirection.Input)
            AccesoD.AgregarParametro("@CONTACTOS", XmlClienteContacto.ToString(), ParameterDirection.Input)
            AccesoD.EjecutarProcedimiento("USP_ACT_CLIENTE")
            Return True
        Catch ex As Exception
            Call New Excepcion(Me.ToString & ".GuardarCliente").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: GuardarCliente" & ex.Message)
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Sends a whole bulk-load XML document as text to one procedure. It returns the MENSAJE of the
    ''' first row, or an empty string if there is no row or the reader is Nothing.
    ''' </summary>
    Public Function ActualizarCargaMasivaCliente(xElement As XElement) As String
        Dim Mensaje As String = String.Empty
        Dim _Reader As IDataReader = Nothing
        Dim AccesoD As New AccesoDatos
        Try
            AccesoD.AgregarParametro("@CARGAMASIVACLIENTE", xElement.ToString, ParameterDirection.Input)
            _Reader = AccesoD.EjecutarProcedimiento("USP_ACTCARGAMASIVACLIENTEXML")
            If _Reader IsNot Nothing Then
                If _Reader.Read Then
                    Mensaje = _Reader.GetString(_Reader.GetOrdinal("MENSAJE"))
                End If
            End If
            Return Mensaje
        Catch ex As Exception
            Call New Excepcion(Me.ToString & ".ActualizarCargaMasivaCliente").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarCargaMasivaCliente" & ex.Message)
        Finally
            If _Reader IsNot Nothing AndAlso Not _Reader.IsClosed Then
                _Reader.Close()
            End If
        End Try

    End Function

End Class
