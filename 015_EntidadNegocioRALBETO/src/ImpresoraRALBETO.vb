' Holds one printer configuration record: the integers IImpresoraFiscal, IImpresora, ICaja and
' Marca, the strings Puerto and Serial, the BIGTF and ModeloBIGTF flags, and an Edicion value.
' Every member is a plain property with no validation and no link to any other member, so each
' value is stored exactly as given and read back unchanged.
Imports EntidadNegocio.General.EnumEstatus

''' <summary>
''' The import above is what lets Edicion be named here without qualification.
''' </summary>
Public Class ImpresoraRALBETO
    ''' <summary>
    ''' Declared outside the Atributos region but exposed like the others; until it is set, it holds
    ''' the Edicion value whose underlying number is zero.
    ''' </summary>
    Private _edicion As Edicion

#Region "Atributos"
    Private _IImpresoraFiscal As Integer
    Private _IImpresora As Integer
    Private _Puerto As String
    Private _Serial As String
    ''' <summary>
    ''' BIGTF and ModeloBIGTF are separate flags; setting one never changes the other.
    ''' </summary>
    Private _BIGTF As Boolean
    Private _ICaja As Integer
    Private _Marca As Integer
    Private _ModeloBIGTF As Boolean
#End Region

#Region "Propiedades"
    Public Property IImpresoraFiscal() As Integer
        Get
            Return _IImpresoraFiscal
        End Get
        Set(value As Integer)
            _IImpresoraFiscal = value
        End Set
    End Property
    Public Property IImpresora() As Integer
        Get
            Return _IImpresora
        End Get
        Set(value As Integer)
            _IImpresora = value
        End Set
    End Property
    Public Property Puerto() As String
        Get
            Return _Puerto
        End Get
        Set(value As String)
            _Puerto = value
        End Set
    End Property
    Public Property Serial() As String
        Get
            Return _Serial
        End Get
        Set(value As String)
            _Serial = value
        End Set
    End Property
    Public Property BIGTF() As Boolean
        Get
            Return _BIGTF
        End Get
        Set(value As Boolean)
            _BIGTF = value
        End Set
    End Property
    Public Property ICaja() As Integer
        Get
            Return _ICaja
        End Get
        Set(value As Integer)
            _ICaja = value
        End Set
    End Property
    Public Property Marca() As Integer
        Get
            Return _Marca
        End Get
        Set(value As Integer)
            _Marca = value
        End Set
    End Property

    Public Property Edicion() As Edicion
        Get
            Return _edicion
        End Get
        Set(ByVal value As Edicion)
            _edicion = value
        End Set
    End Property

    Public Property ModeloBIGTF() As Boolean
        Get
            Return _ModeloBIGTF
        End Get
        Set(value As Boolean)
            _ModeloBIGTF = value
        End Set
    End Property

#End Region
End Class
