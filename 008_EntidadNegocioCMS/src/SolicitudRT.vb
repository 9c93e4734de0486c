''' <summary>
''' Declares a request carrying a token, a client code and a Registros string, plus eleven marking
''' shapes that all follow one pattern. Each Marcar...RT class holds a CodCliente and one wrapper
''' object. That wrapper's single property is a list of MarcarRT items, and each item carries only a
''' NUMERO string.
''' </summary>
Public Class SolicitudRT

    Public Property Token As String
    Public Property CodCliente As String
    Public Property Registros As String

End Class
''' <summary>
''' This is the one item type shared by every list below; NUMERO is a String, so no numeric check or
''' conversion happens here.
''' </summary>
Public Class MarcarRT

    Public Property NUMERO As String

End Class

Public Class MarcarClienteRT

    Public Property CodCliente As String

    ''' <summary>
    ''' The nesting is MarcarClienteRT.CLIENTES.CLIENTE(i).NUMERO, and both CLIENTES and CLIENTE
    ''' start as Nothing, so a caller must create both before adding items; every other pair behaves
    ''' the same way.
    ''' </summary>
    Public Property CLIENTES As MarcarRTListaCliente

End Class

Public Class MarcarRTListaCliente

    Public Property CLIENTE As List(Of MarcarRT)

End Class
Public Class MarcarCompraRT

    Public Property CodCliente As String

    Public Property COMPRAS As MarcarRTListaCompra

End Class

Public Class MarcarRTListaCompra

    Public Property COMPRA As List(Of MarcarRT)

End Class
Public Class MarcarCorrelativoRT

    Public Property CodCliente As String

    Public Property CORRELATIVOS As MarcarRTListaCorrelativo

End Class

Public Class MarcarRTListaCorrelativo

    Public Property CORRELATIVO As List(Of MarcarRT)

End Class
Public Class MarcarDevolucionRT

    Public Property CodCliente As String

    Public Property DEVOLUCIONES As MarcarRTListaDevolucion

End Class

Public Class MarcarRTListaDevolucion

    Public Property DEVOLUCION As List(Of MarcarRT)

End Class
Public Class MarcarFacturaRT

    Public Property CodCliente As String

    Public Property FACTURAS As MarcarRTListaFactura

End Class

Public Class MarcarRTListaFactura

    Public Property FACTURA As List(Of MarcarRT)

End Class
Public Class MarcarInventarioRT

    Public Property CodCliente As String

    Public Property INVENTARIOS As MarcarRTListaInventario

End Class

Public Class MarcarRTListaInventario

    Public Property INVENTARIO As List(Of MarcarRT)

End Class
Public Class MarcarOrdenCompraRT

    Public Property CodCliente As String

    ''' <summary>
    ''' ORDENES and ORDEN do not repeat the class's word the way the other wrappers do, so a rename
    ''' by pattern would miss them.
    ''' </summary>
    Public Property ORDENES As MarcarRTListaOrdenCompra

End Class

Public Class MarcarRTListaOrdenCompra

    Public Property ORDEN As List(Of MarcarRT)

End Class
Public Class MarcarProductoRT

    Public Property CodCliente As String

    Public Property PRODUCTOS As MarcarRTListaProducto

End Class

Public Class MarcarRTListaProducto

    Public Property PRODUCTO As List(Of MarcarRT)

End Class
Public Class MarcarProveedorRT

    Public Property CodCliente As String

    Public Property PROVEEDORES As MarcarRTListaProveedor

End Class

Public Class MarcarRTListaProveedor

    Public Property PROVEEDOR As List(Of MarcarRT)

End Class
Public Class MarcarConfiguracionRT

    Public Property CodCliente As String

    Public Property CONFIGURACIONES As MarcarRTListaConfiguracion

End Class

Public Class MarcarRTListaConfiguracion

    Public Property CONFIGURACION As List(Of MarcarRT)

End Class
''' <summary>
''' This type name puts TipoLista before RT, unlike the other outer types, while its wrapper
''' MarcarRTListaTipoLista keeps the shared naming.
''' </summary>
Public Class MarcarTipoListaRT

    Public Property CodCliente As String

    Public Property TIPOSLISTAS As MarcarRTListaTipoLista

End Class

Public Class MarcarRTListaTipoLista

    Public Property TIPOLISTA As List(Of MarcarRT)

End Class
