' Carries one inventory rotation row: a product, lot, warehouse and location text, stock, incoming
' and outgoing quantities, and price.
Imports EntidadNegocio.General

Public Class RotacionInventario

    Public Property Producto As Producto

    Public Property Lote As String

    ''' <summary>
    ''' Almacen and Ubicacion here are plain strings, not those entity types.
    ''' </summary>
    Public Property Almacen As String

    Public Property Ubicacion As String

    Public Property Existencia As Integer

    Public Property Cantentrante As Integer

    Public Property Cantsaliente As Integer

    Public Property Precio As Decimal

End Class
