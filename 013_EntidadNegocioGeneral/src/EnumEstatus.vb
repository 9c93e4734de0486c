''' <summary>
''' Status enums. Where a member is 0, it is also the value of an unset field of that type.
''' </summary>
Public Class EnumEstatus

    Enum Edicion
        Normal = 0
        Nuevo = 1
        Editado = 2
        Eliminado = 3

        ' Other names the code gives these states.
        Ninguno = Normal
        None = Normal
        Libre = Normal
        SinCambio = Normal
        Sin_cambios = Normal
        SinEstatus = Normal
        Original = Normal
        N = Normal
        Detectar = Normal
        Automatico = Normal
        EDITABLE = Normal
        Finalizado = Normal
        Insertado = Nuevo
        Insertada = Nuevo
        Insertar = Nuevo
        Insert = Nuevo
        Insercion = Nuevo
        Inserccion = Nuevo
        Inserción = Nuevo
        Agregado = Nuevo
        Agregar = Nuevo
        Adicion = Nuevo
        Crear = Nuevo
        Creacion = Nuevo
        Creado = Nuevo
        NuevoRegistro = Nuevo
        Registro_Nuevo = Nuevo
        Registro = Nuevo
        S = Nuevo
        Modo = Nuevo
        ModoEdicion = Nuevo
        Habilitado = Nuevo
        Activo = Nuevo
        Modificado = Editado
        Modificacion = Editado
        Modificar = Editado
        MODIFICAR_ORDEN = Editado
        Actualizado = Editado
        Actualizar = Editado
        Actualizable = Editado
        Update = Editado
        Editada = Editado
        registro_editado = Editado
        EnLinea = Editado
        Eliminar = Eliminado
        Suprimido = Eliminado
    End Enum

    Enum EstadoDevolucion
        Registrado = 0
        Transito = 1
        Eliminado = 2
        Rechazado = 3
        Procesado = 4
        Actualizar = Registrado
        NotaCredito = 6
        Nuevo = Registrado
        ANULADA = Eliminado
        PROCESADA = Procesado
    End Enum

    Enum EstadoOrdenCompra
        Abierta = 0
        Grabada = 1
        Enviada = 2
        IngresadaParcial = 3
        IngresadaTotal = 4
        Cancelada = 5
        Pendiente = 6
        Aprobación = 7
        Aprobado = 8

        ''' <summary>
        ''' The names AdOrdenCompra2 gives the stored codes 0 to 5, and other names for the same states.
        ''' </summary>
        TEMPORAL = Abierta
        Nuevo = Abierta
        ACTIVO = Grabada
        Creada = Grabada
        ''' <summary>
        ''' The state frmOrdenCompra2 opens for editing: an order just begun (TEMPORAL).
        ''' </summary>
        Creado = Abierta
        Generada = Grabada
        EMITIDA = Enviada
        Enviado = Enviada
        Pedido = Enviada
        RECIBIDA_PARCIAL = IngresadaParcial
        RECIBIDA = IngresadaTotal
        Liquidado = IngresadaTotal
        CERRADA = Cancelada
        Cerrado = Cancelada
        Anulada = Cancelada
        Anulado = Cancelada
    End Enum

    ''' <summary>
    ''' This starts at 1, unlike EstadoOrdenCompra, so an unset EstadoCompra holds 0, which
    ''' names no member.
    ''' </summary>
    Enum EstadoCompra
        Abierta = 1
        Grabada = 2
        Ingresada = 3
        Eliminada = 4
        Cerrada_Parcial = 5
        Creada = Abierta
        BORRADOR = Abierta
        Recepcion = Abierta
        Procesando = Abierta
        INGRESADO = Ingresada
        Entrada_Inventario = Ingresada
        Procesada = Ingresada
        ''' <summary>
        ''' A purchase whose goods were received into stock is recorded (Grabada): the returns
        ''' catalogue lists purchases of this status.
        ''' </summary>
        COMPLETADA = Grabada
        Cerrada = Grabada
        ANULADA = Eliminada
    End Enum

    Enum EstadoDeposito
        Registrado = 0
        Procesado = 1
        ''' <summary>
        ''' A deposit is stored as BACTIVO = CBool(Estatus), so Activo is nonzero and the other names are 0.
        ''' </summary>
        Activo = Procesado
        Inactivo = Registrado
        NoProcesado = Registrado
        Pendiente = Registrado
    End Enum

    Enum EstadoPaseTesoreria
        Transito = 0
        Recibido = 1
        PorConfirmar = Transito
        RegistradoEnTesoreria = Recibido
    End Enum

    Enum EstadoOrdenDespacho
        Pausada = 0
        EnPedido = 1
        Anulada = 2
        Cerrada = 3

        ''' <summary>
        ''' Values 4 to 8 are the Delivery states, and 0 to 3 are the others.
        ''' </summary>
        Delivery = 4
        DeliveryCerrada = 5
        DeliveryConsolidada = 6
        DeliveryConsolidadaFacturada = 7
        DeliveryAnulada = 8
        EnProceso = Pausada
        DeliveryEntregaPunto = Delivery
    End Enum

    Enum EstadoAperturaCaja
        Abierta = 0
        Bloqueada = 1
        Cerrada = 2
        Todas = 3
    End Enum

    Enum EstadoImpresora
        Apagada = 1
        Encendida = 2
        EnLinea = 3
        FueraLinea = 4
        SinPapel = 5
        SinConexion = 6
        Desconocido = 7
        ImpresoraApagada = Apagada
        ImpresoraEncendida = Encendida
        ImpresoraEnLinea = EnLinea
        ImpresoraFueraDeLinea = FueraLinea
        ImpresoraSinPapel = SinPapel
        ImpresoraSinConexion = SinConexion
        Conectada = EnLinea
        DesconectadaOApagada = Apagada
    End Enum
    Enum EstadoColaImpresion

        Recibida = 1
        EnCola = 2
        EnProceso = 3
        Impresa = 4
        Imprimiendo = 5
        EnPausa = 6
        Falla = 7
        EnEspera = 8
        Cerrada = 9
        Desconocido = 10
        DocumentoRecibido = Recibida
        DocumentoEnCola = EnCola
        Procesando = EnProceso
        DocumentoImpreso = Impresa
        Impreso = Impresa
        FallaEnImpresion = Falla
        ErrorConImpresora = Falla
        Pausado = EnPausa
        Pendiente = EnEspera
        ColaCerrada = Cerrada
        CerradoPorUsuario = Cerrada
    End Enum

    Enum EstadoTFI
        Abierta = 0
        Procesada = 1
        Anulada = 2
        Ninguno = Abierta
        Finalizado = Procesada
    End Enum

    ''' <summary>
    ''' Inactivo is 0 and Activo is 1, so an unset value reads as Inactivo.
    ''' </summary>
    Enum Registro
        Inactivo = 0
        Activo = 1
        ''' <summary>
        ''' A record is stored as BACTIVO = CBool(Estatus), so every name of an active record is 1 and
        ''' every other name is 0.
        ''' </summary>
        AC = Activo
        Alta = Activo
        Confirmado = Activo
        Registrado = Activo
        Baja = Inactivo
        Anulado = Inactivo
        Borrado = Inactivo
        Desactivo = Inactivo
        Descativado = Inactivo
        Eliminado = Inactivo
        Eliminar = Inactivo
        Inhabilitado = Inactivo
        Suspendido = Inactivo
    End Enum

    ''' <summary>
    ''' Sort order given to the supplier catalogue entries built for an order.
    ''' </summary>
    Enum EstadoCatalogoProductoProveedor
        ENPREPARACION = 1
    End Enum

    ''' <summary>
    ''' Record states named directly on EnumEstatus; each is a Registro value.
    ''' </summary>
    Public Const RegistroActivo As Registro = Registro.Activo
    Public Const RegistroInactivo As Registro = Registro.Inactivo
    Public Const Eliminado As Registro = Registro.Inactivo
    Public Const Suprimido As Registro = Registro.Inactivo

End Class
