''' <summary>
''' Holds one record of eleven values as a plain data object. Each private field sits behind a
''' read/write property whose getter returns it and whose setter stores the value unchanged. No
''' member validates, converts or derives anything. A fresh instance therefore reports 0 for every
''' Integer and Decimal property and Nothing for every String one until a caller assigns them.
''' CLientesRT groups instances of this class in a list.
''' </summary>
Public Class CLienteRT

    Private _IIDENTIFICADOR As Integer
    Private _ICLIENTE As Integer
    Private _VREFERENCIA As String
    Private _VDESCRIPCION As String
    ''' <summary>
    ''' Decimal rather than Double, so assigned amounts keep their exact decimal digits; no rounding
    ''' or sign check happens here.
    ''' </summary>
    Private _NSALDO As Decimal
    Private _IGRUPO As Integer
    Private _ILOCALIDAD As Integer
    Private _VDIRECCION As String
    Private _TCONTRIBUYENTE As Integer
    ''' <summary>
    ''' Held as a String, not a Date, so whatever text the caller assigns is kept with no parsing or
    ''' format check.
    ''' </summary>
    Private _DACTREG As String
    ''' <summary>
    ''' A plain Integer with no range check; any Integer value is accepted and returned as is.
    ''' </summary>
    Private _BACTIVO As Integer

    Public Property IIDENTIFICADOR As Integer
        Get
            Return _IIDENTIFICADOR
        End Get
        Set(value As Integer)
            _IIDENTIFICADOR = value
        End Set
    End Property

    Public Property ICLIENTE As Integer
        Get
            Return _ICLIENTE
        End Get
        Set(value As Integer)
            _ICLIENTE = value
        End Set
    End Property

    Public Property VREFERENCIA As String
        Get
            Return _VREFERENCIA
        End Get
        Set(value As String)
            _VREFERENCIA = value
        End Set
    End Property

    Public Property VDESCRIPCION As String
        Get
            Return _VDESCRIPCION
        End Get
        Set(value As String)
            _VDESCRIPCION = value
        End Set
    End Property

    Public Property NSALDO As Decimal
        Get
            Return _NSALDO
        End Get
        Set(value As Decimal)
            _NSALDO = value
        End Set
    End Property

    Public Property IGRUPO As Integer
        Get
            Return _IGRUPO
        End Get
        Set(value As Integer)
            _IGRUPO = value
        End Set
    End Property

    Public Property ILOCALIDAD As Integer
        Get
            Return _ILOCALIDAD
        End Get
        Set(value As Integer)
            _ILOCALIDAD = value
        End Set
    End Property

    Public Property VDIRECCION As String
        Get
            Return _VDIRECCION
        End Get
        Set(value As String)
            _VDIRECCION = value
        End Set
    End Property

    Public Property TCONTRIBUYENTE As Integer
        Get
            Return _TCONTRIBUYENTE
        End Get
        Set(value As Integer)
            _TCONTRIBUYENTE = value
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

    Public Property BACTIVO As Integer
        Get
            Return _BACTIVO
        End Get
        Set(value As Integer)
            _BACTIVO = value
        End Set
    End Property

End Class
