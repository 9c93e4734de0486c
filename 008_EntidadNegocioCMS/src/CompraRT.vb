''' <summary>
''' Holds one header record as plain data: fifteen scalar values and a DETALLES list of
''' CompraDetalleRT lines, each behind a property that stores and returns its field unchanged. No
''' member computes totals from the lines or checks that a line's ICOMPRA matches this header's. A
''' caller building or reading an instance must therefore keep those values consistent itself.
''' ComprasRT groups instances of this class in a list.
''' </summary>
Public Class CompraRT

    Private _IIDENTIFICADOR As Integer
    Private _ICOMPRA As Integer
    Private _IFACTURA As Integer
    Private _ICONTROL As Integer
    Private _IPROVEEDOR As Integer
    Private _IENTIDAD As Integer
    ''' <summary>
    ''' A plain Integer with no check against any set of allowed values.
    ''' </summary>
    Private _TESTATUS As Integer
    ''' <summary>
    ''' NMONTOTOTAL, NMONTOGRAVADO, NMONTOEXENTO and NMONTOALICUOTA are stored as given; none is
    ''' summed from the others or from DETALLES. For example, setting NMONTOGRAVADO to 100 and
    ''' NMONTOEXENTO to 20 leaves NMONTOTOTAL at 0 until it is set too.
    ''' </summary>
    Private _NMONTOTOTAL As Decimal
    Private _NMONTOGRAVADO As Decimal
    Private _NMONTOEXENTO As Decimal
    Private _NMONTOALICUOTA As Decimal
    ''' <summary>
    ''' DFECHAFAC, DFECHAING and DACTREG are Strings, so text is kept without parsing, and comparing
    ''' or sorting them works on the characters, not on parsed values.
    ''' </summary>
    Private _DFECHAFAC As String
    Private _DFECHAING As String
    Private _BACTIVO As Integer
    Private _DACTREG As String
    ''' <summary>
    ''' Stays Nothing until assigned; the setter keeps the caller's list itself, so changes made
    ''' through either reference are seen by both.
    ''' </summary>
    Private _DETALLES As List(Of CompraDetalleRT)

    Public Property IIDENTIFICADOR As Integer
        Get
            Return _IIDENTIFICADOR
        End Get
        Set(value As Integer)
            _IIDENTIFICADOR = value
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

    Public Property IFACTURA As Integer
        Get
            Return _IFACTURA
        End Get
        Set(value As Integer)
            _IFACTURA = value
        End Set
    End Property

    Public Property ICONTROL As Integer
        Get
            Return _ICONTROL
        End Get
        Set(value As Integer)
            _ICONTROL = value
        End Set
    End Property

    Public Property IPROVEEDOR As Integer
        Get
            Return _IPROVEEDOR
        End Get
        Set(value As Integer)
            _IPROVEEDOR = value
        End Set
    End Property

    Public Property IENTIDAD As Integer
        Get
            Return _IENTIDAD
        End Get
        Set(value As Integer)
            _IENTIDAD = value
        End Set
    End Property

    Public Property TESTATUS As Integer
        Get
            Return _TESTATUS
        End Get
        Set(value As Integer)
            _TESTATUS = value
        End Set
    End Property

    Public Property NMONTOTOTAL As Decimal
        Get
            Return _NMONTOTOTAL
        End Get
        Set(value As Decimal)
            _NMONTOTOTAL = value
        End Set
    End Property

    Public Property NMONTOGRAVADO As Decimal
        Get
            Return _NMONTOGRAVADO
        End Get
        Set(value As Decimal)
            _NMONTOGRAVADO = value
        End Set
    End Property

    Public Property NMONTOEXENTO As Decimal
        Get
            Return _NMONTOEXENTO
        End Get
        Set(value As Decimal)
            _NMONTOEXENTO = value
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

    Public Property DFECHAFAC As String
        Get
            Return _DFECHAFAC
        End Get
        Set(value As String)
            _DFECHAFAC = value
        End Set
    End Property

    Public Property DFECHAING As String
        Get
            Return _DFECHAING
        End Get
        Set(value As String)
            _DFECHAING = value
        End Set
    End Property

    Public Property BACTIVO As Integer
        Get
            Return _BACTIVO
        End Get
        Set(value As Integer)
            _BACTIVO = value
        End Set
    End Property

    Public Property DACTREG As String
        Get
            Return _DACTREG
        End Get
        Set(value As String)
            _DACTREG = value
        End Set
    End Property

    Public Property DETALLES As List(Of CompraDetalleRT)
        Get
            Return _DETALLES
        End Get
        Set(value As List(Of CompraDetalleRT))
            _DETALLES = value
        End Set
    End Property
End Class
