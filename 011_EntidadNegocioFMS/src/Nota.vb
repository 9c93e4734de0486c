' Holds one note document tied to a supplier, with its amounts, tax, balance, rate, registry
' status and edit state. The Seleccionado and Monto properties sit alongside the document fields.
Imports EntidadNegocio.General
Public Class Nota

    Public Property Id() As Integer
    Public Property Tipo() As String
    Public Property Fecha() As String
    Public Property FechaVencimiento() As String
    Public Property Referencia() As String
    Public Property Nro() As String
    Public Property MontoTotal() As Decimal
    Public Property MontoGravado() As Decimal
    Public Property MontoExento() As Decimal
    Public Property MontoImpuesto() As Decimal
    Public Property Iva() As Decimal
    Public Property Saldo() As Decimal
    Public Property Proveedor() As String
    Public Property Tasa() As Decimal
    Public Property Observacion() As String
    Public Property Estatus() As EnumEstatus.Registro
    Public Property Edicion() As EnumEstatus.Edicion
    ''' <summary>
    ''' Declared as Int16, unlike the Integer IdProveedor in CuentasPorPagar. Assigning an id above
    ''' 32767 from that class overflows.
    ''' </summary>
    Public Property IdProveedor() As Int16
    Public Property Seleccionado As Boolean
    Public Property Monto As Decimal
End Class
