''' <summary>
''' Fiscal printer settings. The Caracteres and Lineas values are stored limits only; nothing in
''' this class trims text or checks it against them.
''' </summary>
Public Class Impresora


    ''' <summary>
    ''' Backing field for IdImpresora. A new instance reads 0 here until a caller assigns an id, and
    ''' the setter accepts any Integer, including 0 or negative values.
    ''' </summary>
    Private _idImpresora As Integer

    Public Property IdImpresora() As Integer
        Get
            Return _idImpresora
        End Get
        Set(ByVal value As Integer)
            _idImpresora = value
        End Set
    End Property

    ''' <summary>
    ''' String fields like this one start as Nothing, not as an empty string, so code that reads
    ''' Marca before it is set must handle a null reference.
    ''' </summary>
    Private _Marca As String

    Public Property Marca() As String
        Get
            Return _Marca
        End Get
        Set(ByVal value As String)
            _Marca = value
        End Set
    End Property

    ''' <summary>
    ''' Marca and IdMarca are separate fields, as are Modelo and IdModelo. Nothing keeps a name in
    ''' step with its id.
    ''' </summary>
    Private _idMarca As Integer

    Public Property IdMarca() As Integer
        Get
            Return _idMarca
        End Get
        Set(ByVal value As Integer)
            _idMarca = value
        End Set
    End Property

    ''' <summary>
    ''' Like Marca, Modelo is Nothing until set, and its setter stores whatever it is given with no
    ''' trimming or length check.
    ''' </summary>
    Private _Modelo As String

    Public Property Modelo() As String
        Get
            Return _Modelo
        End Get
        Set(ByVal value As String)
            _Modelo = value
        End Set
    End Property

    ''' <summary>
    ''' Header limits are kept in three independent fields: total characters, line count and
    ''' characters per line. No relation between them is enforced, so setting LineasEncabezado to 4
    ''' and CaracteresLineasEncabezado to 40 leaves CaracteresEncabezado unchanged rather than
    ''' making it 160.
    ''' </summary>
    Private _CaracteresEncabezado As Integer
    Public Property CaracteresEncabezado() As Integer
        Get
            Return _CaracteresEncabezado
        End Get
        Set(ByVal value As Integer)
            _CaracteresEncabezado = value
        End Set
    End Property

    Private _LineasEncabezado As Integer
    Public Property LineasEncabezado() As Integer
        Get
            Return _LineasEncabezado
        End Get
        Set(ByVal value As Integer)
            _LineasEncabezado = value
        End Set
    End Property

    Private _CaracteresLineasEncabezado As Integer

    Public Property CaracteresLineasEncabezado() As Integer
        Get
            Return _CaracteresLineasEncabezado
        End Get
        Set(ByVal value As Integer)
            _CaracteresLineasEncabezado = value
        End Set
    End Property

    ''' <summary>
    ''' The footer has a character limit and a line limit but no per-line character field like the
    ''' header's, and both start at 0.
    ''' </summary>
    Private _CaracteresPieDePagina As Integer
    Public Property CaracteresPieDePagina() As Integer
        Get
            Return _CaracteresPieDePagina
        End Get
        Set(ByVal value As Integer)
            _CaracteresPieDePagina = value
        End Set
    End Property

    Private _LineasPieDePagina As Integer
    Public Property LineasPieDePagina() As Integer
        Get
            Return _LineasPieDePagina
        End Get
        Set(ByVal value As Integer)
            _LineasPieDePagina = value
        End Set
    End Property

    ''' <summary>
    ''' Each remaining Caracteres limit is a separate Integer with no minimum, so 0 or a negative
    ''' value is stored exactly as given.
    ''' </summary>
    Private _CaracteresRIF As Integer
    Public Property CaracteresRIF() As Integer
        Get
            Return _CaracteresRIF
        End Get
        Set(ByVal value As Integer)
            _CaracteresRIF = value
        End Set
    End Property

    Private _CaracteresRazonSocial As Integer
    Public Property CaracteresRazonSocial() As Integer
        Get
            Return _CaracteresRazonSocial
        End Get
        Set(ByVal value As Integer)
            _CaracteresRazonSocial = value
        End Set
    End Property
    Private _CaracteresInformacionAdicional As Integer
    Public Property CaracteresInformacionAdicional() As Integer
        Get
            Return _CaracteresInformacionAdicional
        End Get
        Set(ByVal value As Integer)
            _CaracteresInformacionAdicional = value
        End Set
    End Property

    Private _CaracteresComentario As Integer
    Public Property CaracteresComentario() As Integer
        Get
            Return _CaracteresComentario
        End Get
        Set(ByVal value As Integer)
            _CaracteresComentario = value
        End Set
    End Property

    Private _CaracteresDescripcionProducto As Integer
    Public Property CaracteresDescripcionProducto() As Integer
        Get
            Return _CaracteresDescripcionProducto
        End Get
        Set(ByVal value As Integer)
            _CaracteresDescripcionProducto = value
        End Set
    End Property

    ''' <summary>
    ''' Boolean here, unlike the Registro enum used for Estatus in the invoice classes.
    ''' </summary>
    Private _estatus As Boolean
    ''' <summary>
    ''' Estatus has no initializer, so a new instance reads False until it is set.
    ''' </summary>
    Public Property Estatus() As Boolean
        Get
            Return _estatus
        End Get
        Set(ByVal value As Boolean)
            _estatus = value
        End Set
    End Property

    ''' <summary>
    ''' Puerto and SerialMaquina are free text with no format check here.
    ''' </summary>
    Private _Puerto As String
    Public Property Puerto() As String
        Get
            Return _Puerto
        End Get
        Set(ByVal value As String)
            _Puerto = value
        End Set
    End Property

    Private _SerialMaquina As String
    Public Property SerialMaquina() As String
        Get
            Return _SerialMaquina
        End Get
        Set(ByVal value As String)
            _SerialMaquina = value
        End Set
    End Property

    ''' <summary>
    ''' IdModelo reads 0 until it is assigned, and its setter takes any Integer without checking it.
    ''' </summary>
    Private _IdModelo As Integer
    Public Property IdModelo() As Integer
        Get
            Return _IdModelo
        End Get
        Set(ByVal value As Integer)
            _IdModelo = value
        End Set
    End Property

    ''' <summary>
    ''' Salida is a plain Boolean with no initializer, so it reads False until set.
    ''' </summary>
    Private _salida As Boolean
    Public Property Salida() As Boolean
        Get
            Return _salida
        End Get
        Set(ByVal value As Boolean)
            _salida = value
        End Set
    End Property

    ''' <summary>
    ''' Flag is free text that holds Nothing until set, and its setter puts no restriction on the
    ''' values stored.
    ''' </summary>
    Private _flag As String
    Public Property Flag() As String
        Get
            Return _flag
        End Get
        Set(ByVal value As String)
            _flag = value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to False. This printer flag is not linked to FacturaPago.ImpuestoIGTF or
    ''' FacturaCab.BIGTF.
    ''' </summary>
    Private _IGTF As Boolean = False
    Public Property IGTF() As Boolean
        Get
            Return _IGTF
        End Get
        Set(ByVal value As Boolean)
            _IGTF = value
        End Set
    End Property

    ''' <summary>
    ''' No range check; it is 0 until set.
    ''' </summary>
    Private _libreria As Int32
    Public Property Libreria() As Int32
        Get
            Return _libreria
        End Get
        Set(ByVal value As Int32)
            _libreria = value
        End Set
    End Property

    ''' <summary>
    ''' Stored only. The number of FacturaPago entries is not checked against it here.
    ''' </summary>
    Private _CantidadMediosPago As Integer
    Public Property CantidadMediosPago() As Integer
        Get
            Return _CantidadMediosPago
        End Get
        Set(ByVal value As Integer)
            _CantidadMediosPago = value
        End Set
    End Property

End Class
