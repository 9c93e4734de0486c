''' <summary>
''' Pairs a supplier id with a web service URL as two plain stored values, with neither validated;
''' declaring each backing field after its property is allowed in Visual Basic.
''' </summary>
Public Class ProveedorWebService

#Region "Propiedades del Proveedor Web Service"

#Region "IdProveedor"

    Property IdProveedor() As Integer
        Get
            Return _IdProveedor
        End Get
        Set(ByVal value As Integer)
            _IdProveedor = value
        End Set
    End Property
    Private _IdProveedor As Integer

#End Region

#Region "UrlWebService"

    Property UrlWebService() As String
        Get
            Return _UrlWebService

        End Get
        Set(ByVal value As String)
            _UrlWebService = value
        End Set
    End Property
    Private _UrlWebService As String

#End Region

#End Region

End Class
