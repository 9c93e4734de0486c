' Holds one printer record as plain values: Id, Descripcion, Caja, Ancho, CajaTiquera and an
' Edicion value, each stored exactly as given.
Imports EntidadNegocio.General.EnumEstatus

Public Class ImpresoraTiquera

    ''' <summary>
    ''' Starts at the Edicion value whose underlying number is zero.
    ''' </summary>
    Private _edicion As Edicion
#Region "Atributos"
    Private _Id As Integer
    Private _Descripcion As String
    ''' <summary>
    ''' Caja is an Integer while CajaTiquera is a separate String; neither is derived from the
    ''' other, so both must be set.
    ''' </summary>
    Private _Caja As Integer
    ''' <summary>
    ''' Zero until set; there is no range check, so zero or negative values pass through unchanged.
    ''' </summary>
    Private _Ancho As Integer
    Private _CajaTiquera As String
#End Region

#Region "Propiedades"
    Public Property Id() As Integer
        Get
            Return _Id
        End Get
        Set(value As Integer)
            _Id = value
        End Set
    End Property
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(value As String)
            _Descripcion = value
        End Set
    End Property
    Public Property Caja() As Integer
        Get
            Return _Caja
        End Get
        Set(value As Integer)
            _Caja = value
        End Set
    End Property
    Public Property Ancho() As Integer
        Get
            Return _Ancho
        End Get
        Set(value As Integer)
            _Ancho = value
        End Set
    End Property

    Public Property Edicion() As Edicion
        Get
            Return _edicion
        End Get
        Set(ByVal value As Edicion)
            _edicion = value
        End Set
    End Property

    Public Property CajaTiquera() As String
        Get
            Return _CajaTiquera
        End Get
        Set(value As String)
            _CajaTiquera = value
        End Set
    End Property

#End Region

End Class
