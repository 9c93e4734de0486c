' Tests the customer controller against the database: creation and lookup by RIF, edits that add
' contact media, replacing contacts, duplicate and incomplete data, RIF validation, connection
' release after queries, and bulk loads. NuevoCliente builds an unsaved active legal-entity
' customer, and Crear saves it and reads it back by RIF so later steps have the stored Codigo.
' Contact media are list items created per test. ObtenerAtributos then offers them for the
' customer with an Asociado flag that tells whether the customer already has a value for that
' medium.
Imports EntidadNegocio.FMS
Imports EntidadNegocio.General
Imports LogicaNegocio.FMS
Imports Xunit

''' <summary>
''' Customers through CtrlCliente → AdCliente → the procedures of db/procedures/DatoFMS.sql.
''' </summary>
Public Class ClienteTests

    Private ReadOnly _ctrl As New CtrlCliente()

    ''' <summary>
    ''' Contactos is an empty list, so Guardar receives no contacts for a new customer.
    ''' </summary>
    Private Function NuevoCliente(ByVal rif As String) As Cliente
        Return New Cliente With {.Rif = rif, .Nombre = "CLIENTE " & rif, .Direccion = "AV. BOLIVAR",
                                 .Ciudades = "VALENCIA", .Contribuyente = EnumTipos.Contribuyente.Juridico,
                                 .Status = EnumEstatus.Registro.Activo, .Edicion = EnumEstatus.Edicion.Agregado,
                                 .Contactos = New List(Of Atributo)}
    End Function

    Private Function Crear(ByVal rif As String) As Cliente
        Dim resultado As Boolean
        ConfirmandoMensajes(Sub() resultado = _ctrl.Guardar(NuevoCliente(rif)))
        Assert.True(resultado)
        ' The RIF search must return exactly one row, so each test uses its own generated RIF.
        Return _ctrl.ObtenerItems(rif, EnumBuscarPor.Cliente.Rif).Single()
    End Function

    <Fact>
    Public Sub Guardar_CreaElClienteYSeEncuentraPorRif()
        Dim rif As String = Unico("J-")

        Dim hallado As Cliente = Crear(rif)

        Assert.Equal("CLIENTE " & rif, hallado.Nombre)
        Assert.Equal(EnumTipos.Contribuyente.Juridico, hallado.Contribuyente)
        Assert.Equal(EnumEstatus.Registro.Activo, hallado.Status)
        Dim leido As Cliente = _ctrl.ObtenerItem(hallado.Codigo)
        Assert.Equal(rif, leido.Rif)
        Assert.Equal("VALENCIA", leido.Ciudades)
        ' NuevoCliente sets no group, yet the read-back is expected to carry the group description
        ' CLIENTE.
        Assert.Equal("CLIENTE", leido.Grupo.Descripcion)
        Assert.Contains(_ctrl.ObtenerItems(), Function(c) c.Codigo = hallado.Codigo)
    End Sub

    <Fact>
    Public Sub Guardar_ModificaElClienteYAgregaSusContactos()
        Dim medio As Atributo = NuevoItemDeLista(EnumTipos.TipoLista.MediosContacto, Unico("TEL"), "TELEFONO MOVIL")
        Dim cliente As Cliente = Crear(Unico("V-"))

        ' ObtenerAtributos lists the new contact medium for this customer before it is associated,
        ' with Asociado False.
        Dim contacto As Atributo = _ctrl.ObtenerAtributos(cliente.Codigo).Single(Function(a) a.Id = medio.Id)
        Assert.False(contacto.Asociado)
        contacto.Valor = "0414-5550101"
        ' The contact is marked Agregado and the customer Modificado, so one Guardar call both
        ' updates the name and adds the contact.
        contacto.Edicion = EnumEstatus.Edicion.Agregado
        cliente.Contactos = New List(Of Atributo) From {contacto}
        cliente.Nombre = "NOMBRE CAMBIADO"
        cliente.Edicion = EnumEstatus.Edicion.Modificado
        Dim resultado As Boolean
        ConfirmandoMensajes(Sub() resultado = _ctrl.Guardar(cliente))

        Assert.True(resultado)
        Assert.Equal("NOMBRE CAMBIADO", _ctrl.ObtenerItem(cliente.Codigo).Nombre)
        Dim guardado As ClienteContacto = _ctrl.ObtenerClienteContacto(cliente.Codigo).Single()
        ' The saved contact points back to the medium by its Id and carries the medium's
        ' description as Contacto.
        Assert.Equal(medio.Id, guardado.IContacto)
        Assert.Equal("TELEFONO MOVIL", guardado.Contacto)
        Assert.Equal("0414-5550101", guardado.ValorContacto)
        Dim asociado As Atributo = _ctrl.ObtenerAtributos(cliente.Codigo).Single(Function(a) a.Id = medio.Id)
        ' After saving, the same medium reports Asociado and shows the stored value.
        Assert.True(asociado.Asociado)
        Assert.Equal("0414-5550101", asociado.Valor)
    End Sub

    <Fact>
    Public Sub GuardarCliente_ReemplazaLosContactosPorLosDeLaLista()
        Dim medio As Atributo = NuevoItemDeLista(EnumTipos.TipoLista.MediosContacto, Unico("MAIL"), "CORREO")
        Dim rif As String = Unico("E-")
        Dim cliente As Cliente = NuevoCliente(rif)
        cliente.Telefono = "0241-8000000"
        Dim contactos As New List(Of ClienteContacto) From {
            New ClienteContacto With {.IContacto = medio.Id, .ValorContacto = "a&b@correo.com", .Nota = "oficina"}}
        Dim resultado As Boolean

        ConfirmandoMensajes(Sub() resultado = _ctrl.GuardarCliente(cliente, contactos))
        Assert.True(resultado)
        Dim creado As Cliente = _ctrl.ObtenerItems(rif, EnumBuscarPor.Cliente.Rif).Single()
        Assert.Equal("0241-8000000", _ctrl.ObtenerItem(creado.Codigo).Telefono)
        Assert.Equal("a&b@correo.com", _ctrl.ObtenerClienteContacto(creado.Codigo).Single().ValorContacto)

        ' An empty list still sends one empty DETALLE, which stands for no contact.
        cliente.Codigo = creado.Codigo
        ' With the stored Codigo set, this call updates the same customer, so the RIF search still
        ' finds one row.
        ConfirmandoMensajes(Sub() resultado = _ctrl.GuardarCliente(cliente, New List(Of ClienteContacto)))
        Assert.True(resultado)
        Assert.Empty(_ctrl.ObtenerClienteContacto(creado.Codigo))
        Assert.Single(_ctrl.ObtenerItems(rif, EnumBuscarPor.Cliente.Rif))
    End Sub

    <Fact>
    Public Sub Consultas_DevuelvenSuConexionAlTerminar()
        Dim cliente As Cliente = Crear(Unico("V-"))

        ' Every listed query is expected to leave no connection open: ConexionesQueDeja must
        ' report 0 after running them all.
        Assert.Equal(0L, ConexionesQueDeja(Sub()
                                               _ctrl.ObtenerAtributos(cliente.Codigo)
                                               _ctrl.ObtenerItems()
                                               _ctrl.ObtenerItem(cliente.Codigo)
                                               _ctrl.ValidarDatosCliente(0, cliente.Rif)
                                               _ctrl.ObtenerCiudades()
                                               _ctrl.ObtenerClienteContacto(cliente.Codigo)
                                           End Sub))
    End Sub

    <Fact>
    Public Sub ValidarDatosCliente_AvisaSoloCuandoElRifEsDeOtroCliente()
        Dim cliente As Cliente = Crear(Unico("G-"))

        ' With Codigo 0, the RIF of an existing customer yields a message that contains that RIF.
        ' With that customer's own Codigo, or with an unused RIF, the result is empty.
        Assert.Contains(cliente.Rif, _ctrl.ValidarDatosCliente(0, cliente.Rif))
        Assert.Equal(String.Empty, _ctrl.ValidarDatosCliente(cliente.Codigo, cliente.Rif))
        Assert.Equal(String.Empty, _ctrl.ValidarDatosCliente(0, Unico("G-")))
    End Sub

    <Fact>
    Public Sub Guardar_RifRepetidoODatosIncompletosDevuelvenFalse()
        Dim existente As Cliente = Crear(Unico("J-"))
        Dim resultado As Boolean = True

        ' A second customer with a RIF already taken is refused with a message, and only the
        ' original row remains.
        Dim mensajes As List(Of String) = ConfirmandoMensajes(Sub() resultado = _ctrl.Guardar(NuevoCliente(existente.Rif)))
        Assert.False(resultado)
        Assert.Contains(mensajes, Function(m) m.Contains("Ya existe un cliente"))
        Assert.Single(_ctrl.ObtenerItems(existente.Rif, EnumBuscarPor.Cliente.Rif))

        Dim sinNombre As Cliente = NuevoCliente(Unico("J-"))
        ' A name made only of blanks counts as missing: the save is refused as incomplete and
        ' nothing is stored.
        sinNombre.Nombre = "  "
        mensajes = ConfirmandoMensajes(Sub() resultado = _ctrl.Guardar(sinNombre))
        Assert.False(resultado)
        Assert.Contains(mensajes, Function(m) m.Contains("incompleta"))
        Assert.Empty(_ctrl.ObtenerItems(sinNombre.Rif, EnumBuscarPor.Cliente.Rif))
    End Sub

    <Fact>
    Public Sub ActualizarCargaMasivaCliente_AgregaYActualizaPorRifOSeRechazaEntera()
        Dim existente As Cliente = Crear(Unico("V-"))
        Dim nuevoRif As String = Unico("V-")
        Dim ciudad As String = Unico("CIUDAD ")
        ' Rows are matched by RIF. The first row updates the existing customer, the second adds a
        ' new one, and the third is entirely empty, yet the load still returns no error text.
        Dim carga As New List(Of CargaMasivaCliente) From {
            New CargaMasivaCliente With {.RifCedula = existente.Rif, .Descripcion = "ACTUALIZADO", .Direccion = "CALLE 2", .Ciudad = ciudad},
            New CargaMasivaCliente With {.RifCedula = nuevoRif, .Descripcion = "NUEVO", .Direccion = "CALLE 3", .Ciudad = ciudad},
            New CargaMasivaCliente()}

        Assert.Equal(String.Empty, _ctrl.ActualizarCargaMasivaCliente(carga))
        Assert.Equal("ACTUALIZADO", _ctrl.ObtenerItem(existente.Codigo).Nombre)
        Assert.Equal("NUEVO", _ctrl.ObtenerItems(nuevoRif, EnumBuscarPor.Cliente.Rif).Single().Nombre)
        ' The city used by the loaded rows becomes available through ObtenerCiudades.
        Assert.Contains(_ctrl.ObtenerCiudades(), Function(c) c.Ciudad = ciudad)

        Dim otroRif As String = Unico("V-")
        Dim mala As New List(Of CargaMasivaCliente) From {
            New CargaMasivaCliente With {.RifCedula = otroRif, .Descripcion = "BIEN"},
            New CargaMasivaCliente With {.Descripcion = "SIN RIF"}}
        ' The second row has no RIF, so the whole load is refused with a message naming fila 2,
        ' and even the valid first row is not stored.
        Assert.Contains("fila 2", _ctrl.ActualizarCargaMasivaCliente(mala))
        Assert.Empty(_ctrl.ObtenerItems(otroRif, EnumBuscarPor.Cliente.Rif))
    End Sub

End Class
