' Holds one branch record, along with a small parameter-value holder. The Codigo, Descripcion,
' Telefono and CorreoElectronico properties hide Nothing behind an empty string. IdEmpresa and
' IdCiudad store no value of their own; they read and write the Id of the Empresa and Ciudad
' objects, so those objects must be assigned first.
Imports EntidadNegocio.General

Public Class Sucursal

    Private _codigo As String
    Private _descripcion As String

    Public Property Id As Integer
    Public Property Codigo As String
        Get
            ' IIf evaluates both arms and returns Object, which is converted back to String, so a
            ' read never yields Nothing even when the field holds it.
            Return IIf(IsNothing(_codigo), String.Empty, _codigo)
        End Get
        Set(value As String)
            _codigo = value
        End Set
    End Property
    Public Property IdEmpresa As Integer
        Get
            ' This goes through Empresa's backing field, so with Empresa unset both get and set
            ' throw NullReferenceException. A set changes the Id on the Empresa object itself.
            Return _Empresa.Id
        End Get
        Set(value As Integer)
            _Empresa.Id = value
        End Set
    End Property
    Public Property Descripcion As String
        Get
            Try
                Return IIf(_descripcion Is Nothing, String.Empty, _descripcion)
            Catch ex As Exception
                Return String.Empty
            End Try
        End Get
        Set(value As String)
            _descripcion = value
        End Set
    End Property
    Public Property Direccion As String
    Public Property Estatus As EnumEstatus.Registro
    Public Property Edicion As EnumEstatus.Edicion = EnumEstatus.Edicion.Original
    ''' <summary>
    ''' The edit states of Edicion under the names the branch controller compares with;
    ''' SinCambio is the unchanged state a branch starts in.
    ''' </summary>
    Public Enum EstadoEdicion
        SinCambio = EnumEstatus.Edicion.Original
    End Enum
    Public Property Empresa As Empresa
    ''' <summary>
    ''' Every instance reports CMS, and no code outside the class can change it.
    ''' </summary>
    Public ReadOnly Property TipoEntidad As EnumTipos.TipoEntidad = EnumTipos.TipoEntidad.CMS
    Public Property Estado As Localidad
    Public Property Municipio As Localidad
    Public Property Ciudad As Localidad
    Public Property IdCiudad As Integer
        Get
            ' Like IdEmpresa, this requires Ciudad to be assigned first and writes straight into
            ' that Localidad object's Id.
            Return _Ciudad.Id
        End Get
        Set(value As Integer)
            _Ciudad.Id = value
        End Set
    End Property
    Public Property EsPrincipal As Boolean
    Public Property Referencia As Referencia

    Private _telefono As String

    Public Property Telefono As String
        Get
            Return IIf(IsNothing(_telefono), String.Empty, _telefono)
        End Get
        Set(value As String)
            _telefono = value
        End Set
    End Property

    Private _correoElectronico As String

    Public Property CorreoElectronico As String
        Get
            Return IIf(IsNothing(_correoElectronico), String.Empty, _correoElectronico)
        End Get
        Set(value As String)
            _correoElectronico = value
        End Set
    End Property

End Class

Public Class ValoresParametros

    Public Property IdValor As Integer
    ''' <summary>
    ''' Valor is Object, so any type fits and readers must convert it. StatusReg uses the edit-state
    ''' enum, not the record-state one.
    ''' </summary>
    Public Property Valor As Object
    Public Property IdParametro As Integer
    Public Property StatusReg As EnumEstatus.Edicion

End Class
