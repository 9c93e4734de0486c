''' <summary>
''' Holds seven values as a plain data object, each behind a read/write property that stores and
''' returns it unchanged. CompraDetalleRT keeps these objects in its DESCUENTOS list.
''' </summary>
Public Class CompraDescuentoRT

    ''' <summary>
    ''' Carries its own copy of ICOMPRADET; placing this object in a CompraDetalleRT's DESCUENTOS
    ''' list does not set it or check it against that detail's ICOMPRADET.
    ''' </summary>
    Private _ICOMPRADET As Integer
    Private _IDESCUENTO As Integer
    ''' <summary>
    ''' Decimal, stored exactly as assigned; no setter here applies it to any cost or amount.
    ''' </summary>
    Private _NDESCUENTO As Decimal
    Private _IEMPAQUE As Integer
    ''' <summary>
    ''' BLINEAL, BGLOBAL and BACTIVO_DES are Integers with no range check, and no setter ties one to
    ''' another.
    ''' </summary>
    Private _BLINEAL As Integer
    Private _BGLOBAL As Integer
    Private _BACTIVO_DES As Integer

    Public Property ICOMPRADET As Integer
        Get
            Return _ICOMPRADET
        End Get
        Set(value As Integer)
            _ICOMPRADET = value
        End Set
    End Property

    Public Property IDESCUENTO As Integer
        Get
            Return _IDESCUENTO
        End Get
        Set(value As Integer)
            _IDESCUENTO = value
        End Set
    End Property

    Public Property NDESCUENTO As Decimal
        Get
            Return _NDESCUENTO
        End Get
        Set(value As Decimal)
            _NDESCUENTO = value
        End Set
    End Property

    Public Property IEMPAQUE As Integer
        Get
            Return _IEMPAQUE
        End Get
        Set(value As Integer)
            _IEMPAQUE = value
        End Set
    End Property

    Public Property BLINEAL As Integer
        Get
            Return _BLINEAL
        End Get
        Set(value As Integer)
            _BLINEAL = value
        End Set
    End Property

    Public Property BGLOBAL As Integer
        Get
            Return _BGLOBAL
        End Get
        Set(value As Integer)
            _BGLOBAL = value
        End Set
    End Property

    Public Property BACTIVO_DES As Integer
        Get
            Return _BACTIVO_DES
        End Get
        Set(value As Integer)
            _BACTIVO_DES = value
        End Set
    End Property

End Class
