''' <summary>
''' Holds one product row as plain values: barcode, description, quantity, price, cost, tax and
''' regulation text, code, location, lot and expiry. Each property only reads and writes its own
''' backing field, with no checks, conversion or link between members, so the object keeps exactly
''' what the caller assigns.
''' </summary>
Public Class ProductoMasivo
    Private _CodigoBarra As String
    Property CodigoBarra() As String
        Get
            Return _CodigoBarra
        End Get
        Set(ByVal value As String)
            _CodigoBarra = value
        End Set
    End Property

    Private _Descripcion As String
    Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            _Descripcion = value
        End Set
    End Property

    ''' <summary>
    ''' No range check is made, so zero or negative quantities are stored as given.
    ''' </summary>
    Private _Cantidad As Integer
    Property Cantidad() As Integer
        Get
            Return _Cantidad
        End Get
        Set(ByVal value As Integer)
            _Cantidad = value
        End Set
    End Property

    ''' <summary>
    ''' Precio and Costo are independent values; nothing here derives one from the other or compares
    ''' them.
    ''' </summary>
    Private _Precio As Decimal
    Property Precio() As Decimal
        Get
            Return _Precio
        End Get
        Set(ByVal value As Decimal)
            _Precio = value
        End Set
    End Property

    Private _Costo As Decimal
    Property Costo() As Decimal
        Get
            Return _Costo
        End Get
        Set(ByVal value As Decimal)
            _Costo = value
        End Set
    End Property

    ''' <summary>
    ''' IVA and Regulado are kept as text rather than numbers or Booleans, so any meaning is applied
    ''' by whatever code reads them.
    ''' </summary>
    Private _IVA As String
    Property IVA() As String
        Get
            Return _IVA
        End Get
        Set(ByVal value As String)
            _IVA = value
        End Set
    End Property

    Private _Regulado As String
    Property Regulado() As String
        Get
            Return _Regulado
        End Get
        Set(ByVal value As String)
            _Regulado = value
        End Set
    End Property

    ''' <summary>
    ''' codigo and CodigoBarra are separate fields; setting one never changes the other.
    ''' </summary>
    Private _codigo As String
    Property codigo() As String
        Get
            Return _codigo
        End Get
        Set(ByVal value As String)
            _codigo = value
        End Set
    End Property

    Private _Ubicacion As String
    Property Ubicacion() As String
        Get
            Return _Ubicacion
        End Get
        Set(ByVal value As String)
            _Ubicacion = value
        End Set
    End Property


    Private _Lote As String
    Property Lote() As String
        Get
            Return _Lote
        End Get
        Set(ByVal value As String)
            _Lote = value
        End Set
    End Property


    ''' <summary>
    ''' The expiry is stored as a String, so no date parsing or validation happens here and its
    ''' format is whatever the caller supplies.
    ''' </summary>
    Private _FechaExp As String
    Property FechaExp() As String
        Get
            Return _FechaExp
        End Get
        Set(ByVal value As String)
            _FechaExp = value
        End Set
    End Property

End Class
