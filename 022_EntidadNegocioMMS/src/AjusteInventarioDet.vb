' Describes one line of an inventory adjustment. It extends Inventario and adds the entry and exit
' inventories, a reason, lots with their prices, candidate reasons and a blocked flag. Each member
' is a plain stored value, with no checks and no links between members.
Imports EntidadNegocio.General
Public Class AjusteInventarioDet
    Inherits Inventario
    Private _inventarioEntrada As Inventario
    Private _inventarioSalida As Inventario
    ''' <summary>
    ''' Created up front, so Motivo is never Nothing on a new instance, unlike Lotes, Precios and
    ''' Motivos, which stay Nothing until assigned.
    ''' </summary>
    Private _motivo As New Atributo

    Private _lotes As List(Of Lote)
    ''' <summary>
    ''' Nothing here keeps Precios the same length as Lotes; any pairing by index is left to the
    ''' code that fills them.
    ''' </summary>
    Private _precios As List(Of Decimal)
    Private _motivos As List(Of EntidadNegocio.General.Atributo)
    Private _Bloqueado As Boolean
    ''' <summary>
    ''' Starts as an empty list and backs the property _listaMotivos; its Get hands back this same
    ''' list, so items a caller adds land in this object.
    ''' </summary>
    Private __listaMotivos As New List(Of MotivoAjuste)
    Public Property Bloqueado As Boolean
        Set(value As Boolean)
            _Bloqueado = value
        End Set
        Get
            Return _Bloqueado
        End Get
    End Property
    Public Property InventarioEntrada As Inventario
        Get
            Return _inventarioEntrada
        End Get
        Set(ByVal value As Inventario)
            _inventarioEntrada = value
        End Set
    End Property
    Public Property InventarioSalida As Inventario
        Get
            Return _inventarioSalida
        End Get
        Set(ByVal value As Inventario)
            _inventarioSalida = value
        End Set
    End Property
    Public Property Motivo As Atributo
        Get
            Return _motivo
        End Get
        Set(ByVal value As Atributo)
            _motivo = value
        End Set
    End Property

    Public Property Lotes As List(Of Lote)
        Get
            Return _lotes
        End Get
        Set(ByVal value As List(Of Lote))
            _lotes = value
        End Set
    End Property
    Public Property Precios As List(Of Decimal)
        Get
            Return _precios
        End Get
        Set(ByVal value As List(Of Decimal))
            _precios = value
        End Set
    End Property

    Public Property Motivos As List(Of EntidadNegocio.General.Atributo)
        Get
            Return _motivos
        End Get
        Set(ByVal value As List(Of EntidadNegocio.General.Atributo))
            _motivos = value
        End Set
    End Property

    Public Property _listaMotivos As List(Of MotivoAjuste)
        Get
            Return __listaMotivos
        End Get
        Set(value As List(Of MotivoAjuste))
            __listaMotivos = value
        End Set
    End Property

End Class
