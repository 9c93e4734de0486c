''' <summary>
''' Holds four values as plain data behind read/write properties that store and return them
''' unchanged; CompraDetalleRT keeps these in its LOTES list, matched only by the ICOMPRADET each
''' one carries.
''' </summary>
Public Class CompraLoteRT

    Private _ICOMPRADET As Integer
    Private _ILOTE As Integer
    ''' <summary>
    ''' Any Integer is accepted, including zero or negative; nothing checks it against the detail's
    ''' quantities.
    ''' </summary>
    Private _ICANTIDAD As Integer
    Private _BACTIVO_LOT As Integer

    Public Property ICOMPRADET As Integer
        Get
            Return _ICOMPRADET
        End Get
        Set(value As Integer)
            _ICOMPRADET = value
        End Set
    End Property

    Public Property ILOTE As Integer
        Get
            Return _ILOTE
        End Get
        Set(value As Integer)
            _ILOTE = value
        End Set
    End Property

    Public Property ICANTIDAD As Integer
        Get
            Return _ICANTIDAD
        End Get
        Set(value As Integer)
            _ICANTIDAD = value
        End Set
    End Property

    Public Property BACTIVO_LOT As Integer
        Get
            Return _BACTIVO_LOT
        End Get
        Set(value As Integer)
            _BACTIVO_LOT = value
        End Set
    End Property

End Class
