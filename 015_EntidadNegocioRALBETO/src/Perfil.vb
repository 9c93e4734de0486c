' Describes a profile by Id and Descripcion plus three lists: user classes, group classes, and a
' second list of group classes under GruposAD. Each list starts empty and is handed out by
' reference, so callers fill it in place. The setters may replace a list, including with Nothing.
Imports System.Collections.Generic

Public Class Perfil

#Region "Atributos"
    Private _id As Integer
    Private _descripcion As String
    Private _clasesUsuarios As New List(Of ClaseUsuario)
    ''' <summary>
    ''' _clasesGrupos and _GruposAD are distinct lists of the same type; adding to one never affects
    ''' the other, though both may hold the same ClaseGrupo object.
    ''' </summary>
    Private _clasesGrupos As New List(Of ClaseGrupo)
    Private _GruposAD As New List(Of ClaseGrupo)
#End Region

#Region "Propiedades"
    Public Property Id() As Integer
        Get
            Return _id
        End Get
        Set(value As Integer)
            _id = value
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

    Public Property ClasesUsuarios() As List(Of ClaseUsuario)
        Get
            Return _clasesUsuarios
        End Get
        Set(value As List(Of ClaseUsuario))
            _clasesUsuarios = value
        End Set
    End Property

    Public Property ClasesGrupos() As List(Of ClaseGrupo)
        Get
            Return _clasesGrupos
        End Get
        Set(value As List(Of ClaseGrupo))
            _clasesGrupos = value
        End Set
    End Property

    Public Property GruposAD() As List(Of ClaseGrupo)
        Get
            Return _GruposAD
        End Get
        Set(value As List(Of ClaseGrupo))
            _GruposAD = value
        End Set
    End Property
#End Region

End Class
