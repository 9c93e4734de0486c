''' <summary>
''' Holds eight values as plain data, each behind a read/write property that stores and returns it
''' unchanged; CorrelativosRT groups instances in a list.
''' </summary>
Public Class CorrelativoRT
    Private _IIDENTIFICADOR As Integer
    Private _ICORRELATIVO As Integer
    ''' <summary>
    ''' A String that may be Nothing; unlike FLPConfiguracion.Codigo, the getter does not replace
    ''' Nothing with an empty string.
    ''' </summary>
    Private _VREFERENCIA As String
    ''' <summary>
    ''' INUMERO, IMINIMO and IMAXIMO are independent Integers and no setter compares one with
    ''' another, so any combination, such as INUMERO 50 with IMINIMO 1 and IMAXIMO 10, is stored as
    ''' given.
    ''' </summary>
    Private _INUMERO As Integer
    Private _IMINIMO As Integer
    Private _IMAXIMO As Integer
    ''' <summary>
    ''' Held as a String, so the text is kept without parsing or format checks.
    ''' </summary>
    Private _DACTREG As String
    ''' <summary>
    ''' Any Integer is accepted; there is no range check.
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

    Public Property ICORRELATIVO As Integer
        Get
            Return _ICORRELATIVO
        End Get
        Set(value As Integer)
            _ICORRELATIVO = value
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

    Public Property INUMERO As Integer
        Get
            Return _INUMERO
        End Get
        Set(value As Integer)
            _INUMERO = value
        End Set
    End Property

    Public Property IMINIMO As Integer
        Get
            Return _IMINIMO
        End Get
        Set(value As Integer)
            _IMINIMO = value
        End Set
    End Property

    Public Property IMAXIMO As Integer
        Get
            Return _IMAXIMO
        End Get
        Set(value As Integer)
            _IMAXIMO = value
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
