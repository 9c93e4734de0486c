''' <summary>
''' Holds one line of a CompraRT as plain data: fifteen scalar values plus two child lists,
''' DESCUENTOS of CompraDescuentoRT and LOTES of CompraLoteRT. Every property simply stores and
''' returns its field, so amounts, quantities and list contents are whatever the caller assigns. The
''' line links to its parent CompraRT and to its children only through matching ICOMPRA and
''' ICOMPRADET values, and nothing here keeps those in step.
''' </summary>
Public Class CompraDetalleRT

    Private _ICOMPRADET As Integer
    Private _ICOMPRA As Integer
    Private _IORDENCOMPRA As Integer
    Private _IPRODUCTO As Integer
    ''' <summary>
    ''' ICANTIDADFAC, ICANTIDADREC and ICANTIDADDEV are independent Integers; no setter compares
    ''' them or limits one by another.
    ''' </summary>
    Private _ICANTIDADFAC As Integer
    Private _ICANTIDADREC As Integer
    Private _ICANTIDADDEV As Integer
    Private _NCOSTOBRUTO As Decimal
    Private _NCOSTONETO As Decimal
    Private _BGRAVADO As Integer
    ''' <summary>
    ''' NALICUOTA, NMONTOALICUOTA and NMONTONETO are not derived from NCOSTOBRUTO, NCOSTONETO or
    ''' each other; each keeps the exact Decimal the caller stores, so any consistency between them
    ''' is up to the caller.
    ''' </summary>
    Private _NALICUOTA As Decimal
    Private _NMONTOALICUOTA As Decimal
    Private _NMONTONETO As Decimal
    Private _BTROQUELADO As Integer
    Private _BACTIVO_DET As Integer
    ''' <summary>
    ''' Both child lists start as Nothing; callers must assign a list before adding items or reading
    ''' Count, or a NullReferenceException follows.
    ''' </summary>
    Private _DESCUENTOS As List(Of CompraDescuentoRT)
    Private _LOTES As List(Of CompraLoteRT)

    Public Property ICOMPRADET As Integer
        Get
            Return _ICOMPRADET
        End Get
        Set(value As Integer)
            _ICOMPRADET = value
        End Set
    End Property

    Public Property ICOMPRA As Integer
        Get
            Return _ICOMPRA
        End Get
        Set(value As Integer)
            _ICOMPRA = value
        End Set
    End Property

    Public Property IORDENCOMPRA As Integer
        Get
            Return _IORDENCOMPRA
        End Get
        Set(value As Integer)
            _IORDENCOMPRA = value
        End Set
    End Property

    Public Property IPRODUCTO As Integer
        Get
            Return _IPRODUCTO
        End Get
        Set(value As Integer)
            _IPRODUCTO = value
        End Set
    End Property

    Public Property ICANTIDADFAC As Integer
        Get
            Return _ICANTIDADFAC
        End Get
        Set(value As Integer)
            _ICANTIDADFAC = value
        End Set
    End Property

    Public Property ICANTIDADREC As Integer
        Get
            Return _ICANTIDADREC
        End Get
        Set(value As Integer)
            _ICANTIDADREC = value
        End Set
    End Property

    Public Property ICANTIDADDEV As Integer
        Get
            Return _ICANTIDADDEV
        End Get
        Set(value As Integer)
            _ICANTIDADDEV = value
        End Set
    End Property

    Public Property NCOSTONETO As Decimal
        Get
            Return _NCOSTONETO
        End Get
        Set(value As Decimal)
            _NCOSTONETO = value
        End Set
    End Property

    Public Property NCOSTOBRUTO As Decimal
        Get
            Return _NCOSTOBRUTO
        End Get
        Set(value As Decimal)
            _NCOSTOBRUTO = value
        End Set
    End Property

    Public Property BGRAVADO As Integer
        Get
            Return _BGRAVADO
        End Get
        Set(value As Integer)
            _BGRAVADO = value
        End Set
    End Property

    Public Property NALICUOTA As Decimal
        Get
            Return _NALICUOTA
        End Get
        Set(value As Decimal)
            _NALICUOTA = value
        End Set
    End Property

    Public Property NMONTOALICUOTA As Decimal
        Get
            Return _NMONTOALICUOTA
        End Get
        Set(value As Decimal)
            _NMONTOALICUOTA = value
        End Set
    End Property

    Public Property NMONTONETO As Decimal
        Get
            Return _NMONTONETO
        End Get
        Set(value As Decimal)
            _NMONTONETO = value
        End Set
    End Property

    Public Property BTROQUELADO As Integer
        Get
            Return _BTROQUELADO
        End Get
        Set(value As Integer)
            _BTROQUELADO = value
        End Set
    End Property

    Public Property BACTIVO_DET As Integer
        Get
            Return _BACTIVO_DET
        End Get
        Set(value As Integer)
            _BACTIVO_DET = value
        End Set
    End Property

    ''' <summary>
    ''' The setter keeps the caller's list reference, not a copy, so later additions to that list
    ''' appear here; each CompraDescuentoRT's ICOMPRADET is not checked against this line's.
    ''' </summary>
    Public Property DESCUENTOS As List(Of CompraDescuentoRT)
        Get
            Return _DESCUENTOS
        End Get
        Set(value As List(Of CompraDescuentoRT))
            _DESCUENTOS = value
        End Set
    End Property

    ''' <summary>
    ''' Works the same way as DESCUENTOS: the assigned list is shared by reference, and the lots'
    ''' ICOMPRADET values are not set from this line.
    ''' </summary>
    Public Property LOTES As List(Of CompraLoteRT)
        Get
            Return _LOTES
        End Get
        Set(value As List(Of CompraLoteRT))
            _LOTES = value
        End Set
    End Property

End Class
