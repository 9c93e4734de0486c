''' <summary>
''' Keeps Codigo, Descripcion, Permite and Estatus along with a baseline copy of each, so a caller
''' can tell whether values changed after loading. While ClaseCargada is False, every setter writes
''' both the current field and its baseline. Once ClaseCargada is True, setters change only the
''' current field, and Actualizado compares all four pairs. The required order is therefore: assign
''' the loaded values, set ClaseCargada True, then allow edits.
''' </summary>
Public Class ClaseGrupo

#Region "Atributos"
    Private _codigo As String
    Private _descripcion As String
    Private _permite As Boolean
    ''' <summary>
    ''' Until this turns True, each assignment also resets that field's baseline; setting it back to
    ''' False lets the next assignments reset baselines again.
    ''' </summary>
    Private _claseCargada As Boolean = False
    Private _codigo_old As String
    Private _descripcion_old As String
    Private _permite_old As Boolean
    Private _estatus As Boolean
    Private _estatus_old As Boolean
#End Region

#Region "Propiedades"
    Public Property Codigo() As String
        Get
            Return _codigo
        End Get
        Set(value As String)
            If Not _claseCargada Then
                _codigo_old = value
            End If
            _codigo = value
        End Set
    End Property

    Public Property Descripcion() As String
        Get
            Return _descripcion
        End Get
        Set(value As String)

            If Not _claseCargada Then
                _descripcion_old = value
            End If
            _descripcion = value
        End Set
    End Property

    Public Property Permite() As Boolean
        Get
            Return _permite
        End Get
        Set(value As Boolean)
            If Not _claseCargada Then
                _permite_old = value
            End If
            _permite = value
        End Set
    End Property

    Public Property ClaseCargada() As Boolean
        Get
            Return _claseCargada
        End Get
        Set(value As Boolean)
            _claseCargada = value
        End Set
    End Property

    ''' <summary>
    ''' Example: Codigo is set to "A" while not loaded, then ClaseCargada is set True, then Codigo
    ''' is set to "B", which gives True; setting it back to "A" gives False again.
    ''' </summary>
    Public ReadOnly Property Actualizado() As Boolean
        Get
            If _codigo <> _codigo_old Or
            _descripcion <> _descripcion_old Or
            _estatus <> _estatus_old Or
            _permite <> _permite_old Then

                Return True
            Else
                Return False
            End If

        End Get
    End Property

    Public Property Estatus() As Boolean
        Get
            Return _estatus
        End Get
        Set(value As Boolean)
            If Not _claseCargada Then
                _estatus_old = value
            End If
            _estatus = value
        End Set
    End Property


#End Region

End Class
