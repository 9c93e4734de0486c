' Describes one parameter: Idn and Codigo, a description, a value held as a string, type and
' length metadata, a Requerido flag, allowed values, an Editable flag, and Modulo and Sistema
' strings. Only Valor adds logic: its getter turns an unset value into String.Empty, so readers
' never get Nothing from it. Nothing here checks Valor against TipoDato, Longitud, Requerido or
' ValoresPermitidos; those members are only carried along.
Imports System.Collections.Generic

Public Class Parametro
#Region "Atributos"
    Private _idn As Integer
    Private _codigo As String
    Private _descripcion As String
    ''' <summary>
    ''' May hold Nothing internally, even though Valor never returns it.
    ''' </summary>
    Private _valor As String
    Private _tipodato As String
    Private _longitud As Integer
    Private _sistema As String
    Private _requerido As Boolean
    ''' <summary>
    ''' Starts as an empty list and is returned by reference, so entries can be added in place; the
    ''' setter may swap in another list.
    ''' </summary>
    Private _valoresPermitidos As New List(Of ValorParametro)
    Private _Editable As Boolean
    Private _Modulo As String

#End Region

#Region "Propiedades"
    Public Property Idn() As Integer
        Get
            Return _idn
        End Get
        Set(value As Integer)
            _idn = value
        End Set
    End Property
    Public Property Codigo() As String
        Get
            Return _codigo
        End Get
        Set(value As String)
            _codigo = value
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
    Public Property Valor() As String
        Get
            ' Example: a new Parametro, or one given Valor = Nothing, reads back as String.Empty,
            ' so code comparing Valor with an empty string sees a match in both cases.
            If _valor Is Nothing Then Return String.Empty
            Return _valor
        End Get
        Set(value As String)
            _valor = value

        End Set
    End Property
    Public Property TipoDato() As String
        Get
            Return _tipodato
        End Get
        Set(value As String)
            _tipodato = value
        End Set
    End Property
    Public Property Longitud() As Integer
        Get
            Return _longitud
        End Get
        Set(value As Integer)
            _longitud = value
        End Set
    End Property
    Public Property Sistema() As String
        Get
            Return _sistema
        End Get
        Set(value As String)
            _sistema = value
        End Set
    End Property
    Public Property Requerido() As Boolean
        Get
            Return _requerido
        End Get
        Set(value As Boolean)
            _requerido = value
        End Set
    End Property

    Public Property ValoresPermitidos() As List(Of ValorParametro)

        Get
            Return _valoresPermitidos
        End Get
        Set(ByVal value As List(Of ValorParametro))
            _valoresPermitidos = value
        End Set
    End Property

    Public Property Editable() As Boolean
        Get
            Return _Editable
        End Get
        Set(value As Boolean)
            _Editable = value
        End Set
    End Property

    Public Property Modulo() As String
        Get
            Return _Modulo
        End Get
        Set(value As String)
            _Modulo = value
        End Set
    End Property

#End Region


End Class
