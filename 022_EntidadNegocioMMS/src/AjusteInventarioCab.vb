' Holds the header of an inventory adjustment: its id, a reference, a date, the origin of the
' adjustment and the list of detail lines it owns. It is a plain property bag with no checks, so
' whatever a caller assigns is stored and returned unchanged.
Imports EntidadNegocio.General
Public Class AjusteInventarioCab
    Private _id As Integer
    Private _referencia As EntidadNegocio.General.Referencia
    Private _fecha As DateTime
    Private _origen As EnumTipos.OrigenAjuste
    ''' <summary>
    ''' Neither constructor creates this list, so Ajustes is Nothing until a caller assigns one, and
    ''' code that adds detail lines must create it first.
    ''' </summary>
    Private _ajustes As List(Of AjusteInventarioDet)
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Sets only the origin; Fecha still starts at DateTime.MinValue and Id at 0.
    ''' </summary>
    Public Sub New(_origenAjuste As EnumTipos.OrigenAjuste)
        _origen = _origenAjuste
    End Sub
    Public Property Id As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            _id = value
        End Set
    End Property
    Public Property Referencia As EntidadNegocio.General.Referencia
        Get
            Return _referencia
        End Get
        Set(ByVal value As EntidadNegocio.General.Referencia)
            _referencia = value
        End Set
    End Property
    Public Property Fecha As Date
        Get
            Return _fecha
        End Get
        Set(ByVal value As Date)
            _fecha = value
        End Set
    End Property
    Public Property Origen As EnumTipos.OrigenAjuste
        Get
            Return _origen
        End Get
        Set(ByVal value As EnumTipos.OrigenAjuste)
            _origen = value
        End Set
    End Property
    Public Property Ajustes As List(Of AjusteInventarioDet)
        Get
            Return _ajustes
        End Get
        Set(ByVal value As List(Of AjusteInventarioDet))
            _ajustes = value
        End Set
    End Property

End Class
