Imports System.Data.SqlClient
Imports System.IO
Imports EntidadNegocio.CMS

''' <summary>
''' Runs the program's stored procedures on the server named in ConfServidor.xml beside the
''' program. Each instance has its own connection: a reader closes it when it is closed, and
''' Dispose closes it too. The parameters sent are those added since the last execution; a
''' SqlException reaches the caller as it is.
''' </summary>
Public Class AccesoDatos
    Implements IDisposable

#Region "Atributos"

    Private ReadOnly _cadenaConexion As String
    Private ReadOnly _conexion As SqlConnection
    Private _parametros As New List(Of SqlParameter)
    Private _parametrosEnviados As SqlParameterCollection
    Private _lector As SqlDataReader

#End Region

#Region "Constructores"

    ''' <summary>
    ''' Reads ConfServidor.xml (SERVIDOR, BASEDATO, AUTENTICACION, USUARIO and the encrypted
    ''' CLAVE) and fills the shared server settings of Configuracion with the same values.
    ''' </summary>
    Public Sub New()
        Dim xml As XElement = XElement.Load(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ConfServidor.xml"))
        Configuracion.NombreServidor = xml.Element("SERVIDOR").Value
        Configuracion.NombreBaseDato = xml.Element("BASEDATO").Value
        ' AUTENTICACION holds the number of TipoAutenticacion, as frmSincronizacion writes it.
        Configuracion.Autenticacion = CInt(Val(xml.Element("AUTENTICACION").Value))
        Configuracion.UsuarioBD = xml.Element("USUARIO").Value
        Configuracion.ClaveUsuarioBD = New EntidadNegocio.General.Encriptacion().Decrypt(xml.Element("CLAVE").Value)

        Dim cadena As New SqlConnectionStringBuilder
        cadena.DataSource = Configuracion.NombreServidor
        cadena.InitialCatalog = Configuracion.NombreBaseDato
        If Configuracion.Autenticacion = Configuracion.TipoAutenticacion.Windows Then
            cadena.IntegratedSecurity = True
        Else
            cadena.UserID = Configuracion.UsuarioBD
            cadena.Password = Configuracion.ClaveUsuarioBD
        End If
        _cadenaConexion = cadena.ConnectionString
        _conexion = New SqlConnection(_cadenaConexion)
    End Sub

#End Region

#Region "Propiedades"

    Public ReadOnly Property CadenaConexion As String
        Get
            Return _cadenaConexion
        End Get
    End Property

#End Region

#Region "Metodos"

    Public Sub AgregarParametro(ByVal nombre As String, ByVal valor As Object)
        AgregarParametro(nombre, valor, ParameterDirection.Input, 0)
    End Sub

    Public Sub AgregarParametro(ByVal nombre As String, ByVal valor As Object, ByVal direccion As ParameterDirection)
        AgregarParametro(nombre, valor, direccion, 0)
    End Sub

    ''' <summary>
    ''' The type 0 (the literal 0, DbType.AnsiString, and SqlDbType.BigInt, which all arrive here as
    ''' 0) leaves the type to SqlClient, which takes it from the value; any other value sets it.
    ''' An output parameter gets room for a value of up to 4000 characters.
    ''' </summary>
    Public Sub AgregarParametro(ByVal nombre As String, ByVal valor As Object, ByVal direccion As ParameterDirection, ByVal tipo As DbType)
        Dim parametro As New SqlParameter(nombre, valor)
        parametro.Direction = direccion
        If tipo <> 0 Then parametro.DbType = tipo
        If direccion <> ParameterDirection.Input Then parametro.Size = 4000
        _parametros.Add(parametro)
    End Sub

    ''' <summary>
    ''' Returns the procedure's reader; closing it closes this instance's connection.
    ''' </summary>
    Public Function EjecutarProcedimiento(ByVal nombre As String) As IDataReader
        Dim comando As SqlCommand = CrearComando(nombre)
        Try
            _conexion.Open()
            _lector = comando.ExecuteReader(CommandBehavior.CloseConnection)
            Return _lector
        Catch
            _conexion.Close()
            Throw
        End Try
    End Function

    Public Function EjecutarProcedimientoNonQuery(ByVal nombre As String) As Integer
        Dim comando As SqlCommand = CrearComando(nombre)
        Try
            _conexion.Open()
            Return comando.ExecuteNonQuery()
        Finally
            _conexion.Close()
        End Try
    End Function

    Public Function EjecutarProcedimientoInDataTable(ByVal nombre As String) As DataTable
        Dim tabla As New DataTable
        Using adaptador As New SqlDataAdapter(CrearComando(nombre))
            adaptador.Fill(tabla)
        End Using
        Return tabla
    End Function

    ''' <summary>
    ''' The value an output parameter of the last execution came back with; the name may be given
    ''' with or without "@". For a reader, the value is there once the reader is closed.
    ''' </summary>
    Public Function ObtenerParametro(ByVal nombre As String) As Object
        If _parametrosEnviados Is Nothing Then Return Nothing
        Dim indice As Integer = _parametrosEnviados.IndexOf("@" & nombre.TrimStart("@"c))
        If indice < 0 Then Return Nothing
        Return _parametrosEnviados(indice).Value
    End Function

    ''' <summary>
    ''' True when a connection to the server opens; False when the server can't be reached or
    ''' refuses the login.
    ''' </summary>
    Public Function ProbarConexion() As Boolean
        Try
            Using conexion As New SqlConnection(_cadenaConexion)
                conexion.Open()
            End Using
            Return True
        Catch ex As SqlException
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Closes a reader left open by the previous execution (which closes the connection), then
    ''' builds the command with the parameters added since that execution.
    ''' </summary>
    Private Function CrearComando(ByVal nombre As String) As SqlCommand
        If _lector IsNot Nothing AndAlso Not _lector.IsClosed Then _lector.Close()
        _conexion.Close()
        Dim comando As New SqlCommand(nombre, _conexion)
        comando.CommandType = CommandType.StoredProcedure
        comando.Parameters.AddRange(_parametros.ToArray())
        _parametrosEnviados = comando.Parameters
        _parametros = New List(Of SqlParameter)
        Return comando
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If _lector IsNot Nothing AndAlso Not _lector.IsClosed Then _lector.Close()
        _conexion.Dispose()
    End Sub

#End Region

End Class
