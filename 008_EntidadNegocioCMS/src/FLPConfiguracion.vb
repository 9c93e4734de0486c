' Each instance holds one configuration record with its own list of detail entries. The shared
' side holds one process-wide list of FLPDetalleConfiguracion, which named read-only properties
' search by a fixed Id. A caller must first assign that list through ListaConfiguracion. Every
' shared getter then runs List.Find on it at each read and converts the matching entry's String
' Valor to the property's type. Reading any of them before the list is assigned, or when no entry
' has the expected Id, throws a NullReferenceException.
Imports EntidadNegocio.General
Public Class FLPConfiguracion
    Private _id As Integer
    Private _codigo As String
    Private _descripcion As String
    Private _multiValor As Boolean
    Private _estatus As EnumEstatus.Registro
    Private _edicion As EnumEstatus.Edicion = EnumEstatus.Edicion.Nuevo
    Private _detalle As List(Of FLPDetalleConfiguracion)
    ''' <summary>
    ''' Shared, so one list serves all instances and callers; assigning ListaConfiguracion again
    ''' replaces it for everyone, and the shared getters never consult an instance's Detalle list.
    ''' </summary>
    Private Shared _listdetalle As List(Of FLPDetalleConfiguracion)

    Public Property Id As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            _id = value
        End Set
    End Property

    Public Property Codigo As String
        Get
            ' Returns String.Empty when the field is Nothing, so callers never receive Nothing
            ' from this getter; IIf evaluates both branches, which is harmless here.
            Return IIf(IsNothing(_codigo), String.Empty, _codigo)
        End Get
        Set(ByVal value As String)
            _codigo = value
        End Set
    End Property

    Public Property Descripcion As String
        Get
            Return _descripcion
        End Get
        Set(ByVal value As String)
            _descripcion = value
        End Set
    End Property

    Public Property MultiValor As Boolean
        Get
            Return _multiValor
        End Get
        Set(ByVal value As Boolean)
            _multiValor = value
        End Set
    End Property

    Public Property Estatus As EnumEstatus.Registro
        Get
            Return _estatus
        End Get
        Set(ByVal value As EnumEstatus.Registro)
            _estatus = value
        End Set
    End Property

    Public Property Edicion As EnumEstatus.Edicion
        Get
            Return _edicion
        End Get
        Set(ByVal value As EnumEstatus.Edicion)
            _edicion = value
        End Set
    End Property

    Public Property Detalle As List(Of FLPDetalleConfiguracion)
        Get
            Return _detalle
        End Get
        Set(ByVal value As List(Of FLPDetalleConfiguracion))
            _detalle = value
        End Set
    End Property

    ''' <summary>
    ''' Write-only: it stores the caller's list reference, so entries later added to or edited in
    ''' that list are seen by the next lookup.
    ''' </summary>
    Public Shared WriteOnly Property ListaConfiguracion As List(Of FLPDetalleConfiguracion)
        Set(ByVal value As List(Of FLPDetalleConfiguracion))
            _listdetalle = value
        End Set
    End Property

    Public Shared ReadOnly Property RutaImagenes As String
        Get
            Return _listdetalle.Find(Function(c) c.Id = 1).Valor
        End Get
    End Property
    Public Shared ReadOnly Property CargarPromocionAlIniciarFLP As Boolean
        Get
            ' Parses the Valor of the entry with Id 2 through CInt and returns True only for 1;
            ' for example "1" gives True, "0" or "2" give False, and non-numeric text throws an
            ' InvalidCastException.
            Return IIf(CInt(_listdetalle.Find(Function(c) c.Id = 2).Valor) = 1, True, False)
        End Get
    End Property
    Public Shared ReadOnly Property MaximaCantidadPorRenglon As Integer
        Get
            ' Valor is a String converted implicitly to Integer on return, so text such as "12"
            ' becomes 12 and non-numeric text throws an InvalidCastException; PuertoHost, TipoHost
            ' and IntervaloDescargaPedido work the same way.
            Return _listdetalle.Find(Function(c) c.Id = 3).Valor
        End Get
    End Property
    Public Shared ReadOnly Property HostEmail As String
        Get
            Return _listdetalle.Find(Function(c) c.Id = 4).Valor
        End Get
    End Property
    Public Shared ReadOnly Property UsuarioHost As String
        Get
            Return _listdetalle.Find(Function(c) c.Id = 5).Valor
        End Get
    End Property
    Public Shared ReadOnly Property ClaveUsuarioHost As String
        Get
            Return _listdetalle.Find(Function(c) c.Id = 6).Valor
        End Get
    End Property

    Public Shared ReadOnly Property PuertoHost As Integer
        Get
            Return _listdetalle.Find(Function(c) c.Id = 7).Valor
        End Get
    End Property

    Public Shared ReadOnly Property TipoHost As Integer
        Get
            Return _listdetalle.Find(Function(c) c.Id = 8).Valor
        End Get
    End Property
    Public Shared ReadOnly Property RutaArchivoXMLPorEjecutar As String
        Get
            ' Calling ToString on the String Valor returns the same text, so this reads like the
            ' getters without it.
            Return _listdetalle.Find(Function(c) c.Id = 13).Valor.ToString
        End Get
    End Property
    Public Shared ReadOnly Property RutaArchivoXMLEjecutados As String
        Get
            Return _listdetalle.Find(Function(c) c.Id = 14).Valor.ToString
        End Get
    End Property
    Public Shared ReadOnly Property RangoDescargaPedido As String
        Get
            Return _listdetalle.Find(Function(c) c.Id = 15).Valor.ToString
        End Get
    End Property

    Public Shared ReadOnly Property IntervaloDescargaPedido As Integer
        Get
            Return _listdetalle.Find(Function(c) c.Id = 16).Valor
        End Get
    End Property

    Public Shared ReadOnly Property PaginaWebInicioPrisato As String
        Get
            Return _listdetalle.Find(Function(c) c.Id = 17).Valor
        End Get
    End Property
    Public Shared ReadOnly Property PermiteNavegarOtrasURL As Boolean
        Get
            Return IIf(CInt(_listdetalle.Find(Function(c) c.Id = 18).Valor) = 1, True, False)
        End Get
    End Property
End Class
