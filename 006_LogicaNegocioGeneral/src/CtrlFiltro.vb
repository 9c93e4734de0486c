' Keeps a list of Filtro entries, each naming a property. Callers add properties one at a time,
' then either blank every entry's value or drop all the entries.
#Region "Importaciones"

Imports EntidadNegocio.General

#End Region

Public Class CtrlFiltro

#Region "Atributos"

    Private _listFiltro As List(Of Filtro)

#End Region

#Region "Constructores"

    Sub New()
        _listFiltro = New List(Of Filtro)
    End Sub

#End Region

#Region "Propiedades"

    ''' <summary>
    ''' Get hands out the live list itself, so changes made through it show up here.
    ''' </summary>
    Public Property Filtros() As List(Of Filtro)
        Get
            Return _listFiltro
        End Get
        Set(ByVal value As List(Of Filtro))
            _listFiltro = value
        End Set
    End Property
#End Region

#Region "Metodos"

    ''' <summary>
    ''' There is no duplicate check, so adding the same name twice gives two entries.
    ''' </summary>
    Sub IncluirPropiedad(Propiedad As String)
        Dim _filtro As New Filtro
        _filtro.Propiedad = Propiedad
        _listFiltro.Add(_filtro)
    End Sub

    ''' <summary>
    ''' Every entry and its Propiedad stays in the list; only LimpiarPropiedades empties it.
    ''' </summary>
    Sub LimpiarFiltros()
        For Each filtro As Filtro In _listFiltro
            filtro.Valor = String.Empty
        Next
    End Sub

    Sub LimpiarPropiedades()
        _listFiltro.Clear()
    End Sub

#End Region
End Class
