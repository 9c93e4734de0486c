' Pairs a quantity with the warehouse (Almacen), location (Ubicacion) and lot objects it comes
' from. All four are plain stored values, and the two name properties read descriptions straight
' from the held Almacen and Ubicacion.
Imports EntidadNegocio.MMS

Public Class FacturaDetUbicacion

    Public Sub New()

    End Sub

    Public Property Almacen() As EntidadNegocio.MMS.Almacen
        Get
            Return _almacen
        End Get
        Set(ByVal value As EntidadNegocio.MMS.Almacen)
            _almacen = value
        End Set
    End Property
    ''' <summary>
    ''' Dim at class level makes these fields Private. The constructor sets nothing, so the
    ''' references start as Nothing and the quantity as 0.
    ''' </summary>
    Dim _almacen As EntidadNegocio.MMS.Almacen
    Public Property Ubicacion() As EntidadNegocio.MMS.Ubicacion
        Get
            Return _ubicacion
        End Get
        Set(ByVal value As EntidadNegocio.MMS.Ubicacion)
            _ubicacion = value
        End Set
    End Property
    Dim _ubicacion As EntidadNegocio.MMS.Ubicacion
    Public Property Cantidad() As Integer
        Get
            Return _cantidad
        End Get
        Set(ByVal value As Integer)
            _cantidad = value
        End Set
    End Property
    Dim _cantidad As Integer
    Public Property Lote() As EntidadNegocio.MMS.Lote
        Get
            Return _lote
        End Get
        Set(ByVal value As EntidadNegocio.MMS.Lote)
            _lote = value
        End Set
    End Property
    Dim _lote As EntidadNegocio.MMS.Lote
    ''' <summary>
    ''' Throws NullReferenceException until Almacen is assigned; NombreUbicacion needs Ubicacion in
    ''' the same way.
    ''' </summary>
    Public ReadOnly Property NombreAlmacen() As String
        Get
            Return _almacen.Descripcion
        End Get
    End Property
    Public ReadOnly Property NombreUbicacion() As String
        Get
            Return _ubicacion.Descripcion
        End Get
    End Property
End Class
