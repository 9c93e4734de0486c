' Holds one line of a commission: the header id it belongs to, an integer type and code, a
' description, a Decimal value, a status and an edit state, all as plain fields.
Imports EntidadNegocio.General

Public Class ComisionDet

#Region "Campos"

    ''' <summary>
    ''' Ties the line to ComisionCab.Id by value only; neither class sets it when a line is added to
    ''' Detalle.
    ''' </summary>
    Private _idComision As Integer
    Private _idTipo As Integer
    Private _codigo As Integer
    Private _descripcion As String
    ''' <summary>
    ''' Decimal keeps base-ten amounts such as 0.1 exact, whereas the money fields in Cliente and
    ''' CuadreCaja are Double.
    ''' </summary>
    Private _valor As Decimal
    Private _estatus As EnumEstatus.Registro
    ''' <summary>
    ''' No initializer, so a new line starts with the enum's zero value.
    ''' </summary>
    Private _edicion As EnumEstatus.Edicion

#End Region

#Region "Propiedades"

    Public Property IdComision() As Integer
        Get
            Return _idComision
        End Get
        Set(ByVal value As Integer)
            _idComision = value
        End Set
    End Property
    Public Property IdTipo() As Integer
        Get
            Return _idTipo
        End Get
        Set(ByVal value As Integer)
            _idTipo = value
        End Set
    End Property
    Public Property Codigo() As Integer
        Get
            Return _codigo
        End Get
        Set(ByVal value As Integer)
            _codigo = value
        End Set
    End Property

    Public Property Descripcion() As String
        Get
            Return _descripcion
        End Get
        Set(ByVal value As String)
            _descripcion = value
        End Set
    End Property

    Public Property Valor() As Decimal
        Get
            Return _valor
        End Get
        Set(ByVal value As Decimal)
            _valor = value
        End Set
    End Property

    Public Property Estatus() As EnumEstatus.Registro
        Get
            Return _estatus
        End Get
        Set(ByVal value As EnumEstatus.Registro)
            _estatus = value
        End Set
    End Property
    Public Property Edicion() As EnumEstatus.Edicion
        Get
            Return _edicion
        End Get
        Set(ByVal value As EnumEstatus.Edicion)
            _edicion = value
        End Set
    End Property

#End Region


End Class
