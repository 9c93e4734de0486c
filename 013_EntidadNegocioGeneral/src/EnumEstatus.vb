''' <summary>
''' Status enums. Where a member is 0, it is also the value of an unset field of that type.
''' </summary>
Public Class EnumEstatus

    Enum Edicion
        Normal = 0
        Nuevo = 1
        Editado = 2
    End Enum

    Enum EstadoDevolucion
        Registrado = 0
        Transito = 1
        Eliminado = 2
        Rechazado = 3
        Procesado = 4
    End Enum

    Enum EstadoOrdenCompra
        Abierta = 0
        Grabada = 1
        Enviada = 2
        IngresadaParcial = 3
        IngresadaTotal = 4
        Cancelada = 5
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
    End Enum

    Enum EstadoDeposito
        Registrado = 0
        Procesado = 1
    End Enum

    Enum EstadoPaseTesoreria
        Transito = 0
        Recibido = 1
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
    End Enum

    Enum EstadoTFI
        Abierta = 0
        Procesada = 1
        Anulada = 2
    End Enum

    ''' <summary>
    ''' Inactivo is 0 and Activo is 1, so an unset value reads as Inactivo.
    ''' </summary>
    Enum Registro
        Inactivo = 0
        Activo = 1
    End Enum

End Class
