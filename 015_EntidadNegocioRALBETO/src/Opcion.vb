' Describes an option with an id, a name, a description and a list of child Opcion items, so
' options can nest into a tree of any depth.
Imports System.Collections.Generic

Public Class Opcion


#Region "Constructor de clase"
    Sub New()

    End Sub

#End Region
#Region "Atributos"
    Private _IdOpcion As Integer
    Private _Nombre As String
    Private _descripcion As String
    Private _IdPadre As Integer = 0
    ''' <summary>
    ''' Starts as an empty list and is returned by reference, so callers add children in place; the
    ''' setter may replace it, even with Nothing.
    ''' </summary>
    Private _Items As List(Of Opcion) = New List(Of Opcion)()
#End Region

#Region "Propiedades"
    Public Property IdOpcion() As Integer
        Get
            Return _IdOpcion
        End Get
        Set(value As Integer)
            _IdOpcion = value
        End Set
    End Property

    Public Property Nombre() As String
        Get
            Return _Nombre
        End Get
        Set(value As String)
            _Nombre = value
        End Set
    End Property

    Public Property Descripcion() As String
        Get
            Return _descripcion
        End Get
        Set(value As String)
            _descripcion = value
        End Set
    End Property

    Public Property Items() As List(Of Opcion)
        Get
            Return _Items
        End Get
        Set(value As List(Of Opcion))
            _Items = value
        End Set
    End Property
#End Region

End Class
