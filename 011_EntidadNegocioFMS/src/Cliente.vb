' Holds one customer's data, from identity and tax fields through location, contacts and credit
' terms. Each property is a plain field with no validation and no link to any other, so setting
' one never updates another. Only the credit flag and the credit days get explicit starting
' values; the lists and object references stay Nothing until a caller assigns them.
Imports EntidadNegocio.General

Public Class Cliente


    ''' <summary>
    ''' Codigo and the Id field further down are separate integers; nothing here copies one into the
    ''' other.
    ''' </summary>
    Private _codigo As Integer
    Private _rif As String
    Private _nombre As String
    Private _direccion As String
    Private _saldo As Double
    Private _grupo As Grupo
    Private _estado As CMS.Localidad
    Private _municipio As CMS.Localidad
    Private _ciudad As CMS.Localidad
    Private _contribuyente As EnumTipos.Contribuyente
    Private _status As EnumEstatus.Registro
    ''' <summary>
    ''' This field has no initializer, so a new Cliente holds the enum's zero value.
    ''' AsignarComision, Banco and CuentaBanco, by contrast, each set a starting edit state.
    ''' </summary>
    Private _edicion As EnumEstatus.Edicion
    Private _seleccionado As Boolean
    ''' <summary>
    ''' Contactos and ClienteContacto are two unrelated lists with different element types. Both are
    ''' Nothing until assigned, so a caller must create a list before adding items to it.
    ''' </summary>
    Private _contactos As List(Of Atributo)
    Private _ClienteContacto As List(Of ClienteContacto)
    ''' <summary>
    ''' Credito and DiasCredito are stored independently. Nothing resets DiasCredito to 0 when
    ''' Credito is False, and nothing requires positive days when it is True.
    ''' </summary>
    Private _credito As Boolean = False
    Private _diasCredito As Integer = 0
#Region "Propiedades"
    Public Property Codigo() As Integer
        Get
            Return _codigo
        End Get
        Set(ByVal value As Integer)
            _codigo = value
        End Set
    End Property

    Public Property Rif() As String
        Get
            Return _rif
        End Get
        Set(ByVal value As String)
            _rif = value
        End Set
    End Property

    Public Property Nombre() As String
        Get
            Return _nombre
        End Get
        Set(ByVal value As String)
            _nombre = value
        End Set
    End Property

    Public Property Direccion() As String
        Get
            Return _direccion
        End Get
        Set(ByVal value As String)
            _direccion = value
        End Set
    End Property

    Public Property Contribuyente() As EnumTipos.Contribuyente
        Get
            Return _contribuyente
        End Get
        Set(ByVal value As EnumTipos.Contribuyente)
            _contribuyente = value
        End Set
    End Property

    Public Property Status() As EnumEstatus.Registro
        Get
            Return _status
        End Get
        Set(ByVal value As EnumEstatus.Registro)
            _status = value
        End Set
    End Property

    Public Property Edicion() As EnumEstatus.Edicion
        Get
            Return _edicion
        End Get
        Set(ByVal value As EnumEstatus.Edicion)
            _edicion = value
        End Set
    End Property
    Public Property Saldo() As Double
        Get
            Return _saldo
        End Get
        Set(ByVal value As Double)
            _saldo = value
        End Set
    End Property

    Public Property Grupo() As Grupo
        Get
            Return _grupo
        End Get
        Set(ByVal value As Grupo)
            _grupo = value
        End Set
    End Property

    Public Property Estado() As CMS.Localidad
        Get
            Return _estado
        End Get
        Set(ByVal value As CMS.Localidad)
            _estado = value
        End Set
    End Property

    Public Property Municipio() As CMS.Localidad
        Get
            Return _municipio
        End Get
        Set(ByVal value As CMS.Localidad)
            _municipio = value
        End Set
    End Property

    Public Property Ciudad() As CMS.Localidad
        Get
            Return _ciudad
        End Get
        Set(ByVal value As CMS.Localidad)
            _ciudad = value
        End Set
    End Property

    ''' <summary>
    ''' Seleccionado is only a flag kept for callers; nothing in this class reads it.
    ''' </summary>
    Public Property Seleccionado() As Boolean
        Get
            Return _seleccionado
        End Get
        Set(ByVal value As Boolean)
            _seleccionado = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the stored list itself, so a caller that adds to it changes this customer's list.
    ''' </summary>
    Public Property Contactos() As List(Of Atributo)
        Get
            Return _contactos
        End Get
        Set(ByVal value As List(Of Atributo))
            _contactos = value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Ciudades is free text kept apart from the Ciudad property, which holds a CMS.Localidad;
    ''' changing one leaves the other as it was.
    ''' </summary>
    Private _Ciudades As String

    Public Property Ciudades() As String

        Get
            Return _Ciudades
        End Get
        Set(ByVal value As String)
            _Ciudades = value
        End Set
    End Property

    Public Property ClienteContacto() As List(Of ClienteContacto)

        Get
            Return _ClienteContacto
        End Get
        Set(ByVal value As List(Of ClienteContacto))
            _ClienteContacto = value
        End Set
    End Property
    Private _Telefono As String


    Public Property Telefono() As String
        Get
            Return _Telefono
        End Get
        Set(ByVal value As String)
            _Telefono = value
        End Set
    End Property
    Public Property Credito() As Boolean
        Get
            Return _credito
        End Get
        Set(ByVal value As Boolean)
            _credito = value
        End Set
    End Property
    Public Property DiasCredito() As Integer
        Get
            Return _diasCredito
        End Get
        Set(ByVal value As Integer)
            _diasCredito = value
        End Set
    End Property

    ''' <summary>
    ''' Id and Descripcion are plain fields placed after the region, independent of Codigo and
    ''' Nombre.
    ''' </summary>
    Private _Id As Integer
    Public Property Id() As Integer

        Get
            Return _Id
        End Get
        Set(ByVal value As Integer)
            _Id = value
        End Set
    End Property

    Private _Descripcion As String
    Public Property Descripcion() As String

        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            _Descripcion = value
        End Set
    End Property


End Class
