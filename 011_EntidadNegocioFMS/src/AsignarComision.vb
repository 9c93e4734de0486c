' Ties one ComisionCab to one RALBETO.Usuario, holding each both as an object and as a bare
' integer id, along with a record status and an edit state. Each object and its id sit in separate
' fields with no code linking them. A caller that sets Comision or Usuario must also set
' IdComision or IdUsuario itself if the two are to agree.
Imports EntidadNegocio.General

Public Class AsignarComision

#Region "Campos"

    Private _id As Integer
    Private _comision As ComisionCab
    Private _idComision As Integer
    Private _usuario As RALBETO.Usuario
    Private _idUsuario As Integer
    Private _estatus As EnumEstatus.Registro
    ''' <summary>
    ''' Starts as Nuevo, while Banco and CuentaBanco start as Ninguno, so a fresh assignment is
    ''' already marked as a new record before anything else is set.
    ''' </summary>
    Private _edicion As EnumEstatus.Edicion = EnumEstatus.Edicion.Nuevo

#End Region

#Region "Propiedades"

    Public Property Id() As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            _id = value
        End Set
    End Property
    Public Property Comision() As ComisionCab
        Get
            Return _comision
        End Get
        Set(ByVal value As ComisionCab)
            _comision = value
        End Set
    End Property
    Public Property IdComision() As Integer
        Get
            Return _idComision
        End Get
        Set(ByVal value As Integer)
            _idComision = value
        End Set
    End Property
    Public Property Usuario() As RALBETO.Usuario
        Get
            Return _usuario
        End Get
        Set(ByVal value As RALBETO.Usuario)
            _usuario = value
        End Set
    End Property
    Public Property IdUsuario() As Integer
        Get
            Return _idUsuario
        End Get
        Set(ByVal value As Integer)
            _idUsuario = value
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
