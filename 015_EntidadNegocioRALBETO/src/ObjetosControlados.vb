Imports System

''' <summary>
''' clase que mantiene una lista de objetos controlados
''' </summary>
Public Class ObjetosControlados

    '''<summary>
    ''' Instancia de un objeto tipo Generic Dictionary, que 
    ''' almacena los objetos controlados.
    ''' </summary>
    Private Shared _Items As Dictionary(Of String, ObjetoControlado)
    ''' <summary>
    ''' Propiedad que mantiene en memoria el diccionario de objetos 
    ''' controlados
    ''' </summary>
    Public Shared ReadOnly Property Items() As Dictionary(Of String, ObjetoControlado)
        Get
            ' Returns the live shared dictionary, not a copy, and Nothing until Adicionar or
            ' AsigarObjetoControlado has run. Changes made by a caller affect every later
            ' permission check.
            Return _Items
        End Get
    End Property
    ''' <summary>
    ''' Metodo que crea el diccionario de objetos controlados si es nulo
    ''' y luego agrega los objetos al diccionario
    ''' </summary>
    Public Shared Function Adicionar(ByVal clave As String, ByVal valor As ObjetoControlado) As Boolean
        Try
            If _Items Is Nothing Then
                _Items = New Dictionary(Of String, ObjetoControlado)
            End If
            ' A duplicate key keeps the first object and still returns True, so a later
            ' registration under the same key is ignored silently. A Nothing key throws.
            If Not _Items.ContainsKey(clave) Then
                _Items.Add(clave, valor)
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Function
    ''' <summary>
    ''' Metodo iportante que controla los accesos del usuario a los 
    ''' objetos
    ''' </summary>
    Public Shared Function VerificarPermiso(ByVal clave As String, ByVal tipo As EntidadNegocio.RALBETO.TipoAcceso) As Short
        Try
            Dim objeto As ObjetoControlado = Nothing

            If _Items Is Nothing Then Return 0

            If _Items.ContainsKey(clave) Then
                objeto = _Items.Item(clave)
            Else
                Return 0
            End If

            ' tipo.ToString gives the member name, for example "Consultar", which is matched
            ' against each operation's Nombre.
            If objeto.OperacionActivada(tipo.ToString) Then
                If objeto.ObtenerPermiso(tipo.ToString) Then
                    Return 1
                Else
                    Return 2
                End If
            End If

            ' Only an operation that is both present and activated can deny access. Unknown or
            ' inactive operations return 1.
            Return 1 'Si no hay operación activada retorna 1 para dar acceso
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Function
    ''' <summary>
    ''' obtiene un objeto controlado
    ''' </summary>
    Public Shared Function ObtenerObjetoControlado(ByVal clave As String) As ObjetoControlado
        Dim objeto As ObjetoControlado = Nothing

        If _Items IsNot Nothing AndAlso _Items.ContainsKey(clave) Then
            objeto = _Items.Item(clave)
        End If

        Return objeto
    End Function
    ''' <summary>
    ''' Metodo que retorna el diccionario de objetos 
    ''' controlados
    ''' </summary>
    Public Shared Function ObtenerObjetoControlado() As Dictionary(Of String, ObjetoControlado)

        Try
            Return _Items
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Function
    ''' <summary>
    ''' Metodo que asigna el diccionario de objetos 
    ''' controlados
    ''' </summary>
    Public Shared Function AsigarObjetoControlado(ByVal Items As Dictionary(Of String, ObjetoControlado)) As Boolean
        Try
            ' Stores the caller's dictionary by reference, so later edits by the caller show
            ' up here. Passing Nothing makes VerificarPermiso return 0 for every key.
            _Items = Items
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Function
    ''' <summary>
    ''' Metodo que borra todos los elementos del diccionario 
    ''' de objetos controlados
    ''' </summary>
    Public Shared Function BorrarObjetoControlado() As Boolean
        Try
            If _Items IsNot Nothing Then
                ' Clears in place, which also empties any dictionary reference obtained from
                ' Items or passed to AsigarObjetoControlado.
                _Items.Clear()
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Function

End Class
