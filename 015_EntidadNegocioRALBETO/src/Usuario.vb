' Holds one user's account data: login, password, recovery question and answer, identity, status,
' editing state, class, station and groups. Apart from plain storage, the only logic is
' GruposPertenece, which filters the assigned groups by their Pertenece flag. Grupos must be
' assigned before GruposPertenece is read.
Imports System
Public Class Usuario
	Private _codigo As Integer
	''' <summary>
	''' Login, Password, Pregunta and Respuesta start as empty strings rather than Nothing; the
	''' other strings start as Nothing.
	''' </summary>
	Private _Login As String = ""
	Private _Password As String = ""
	Private _cedularif As String
	Private _nombre As String
	Private _status As EntidadNegocio.General.EnumEstatus.Registro
	Private _statusedicion As EntidadNegocio.General.EnumEstatus.Edicion
	Private _seleccionado As Boolean
	Private _Email As String
	Private _Pregunta As String = ""
	Private _Respuesta As String = ""
	''' <summary>
	''' Starts as Nothing. GruposPertenece iterates it directly, so reading that property before
	''' Grupos is set throws NullReferenceException.
	''' </summary>
	Private _lstGrupos As List(Of Grupo)
       ''' <summary>
       ''' Created with the user, so Clase returns an object without any assignment.
       ''' </summary>
       Private _clase As New ClaseUsuario
       Private _Pertenece As Boolean

       Private _Estacion As String


       Sub new()
	End Sub
	Public Property Codigo() As Integer
		Get
			Return _codigo
		End Get
		Set(ByVal value As Integer)
			_codigo = value
		End Set
	End Property
	Public Property Login() As String
		Get
			Return _Login
		End Get
		Set(ByVal value As String)
			_Login = value
		End Set
	End Property
	Public Property Password() As String
		Get
			Return _Password
		End Get
		Set(ByVal value As String)
			_Password = value
		End Set
	End Property

	Public Property Clase() As ClaseUsuario
		Get
			Return _clase
		End Get
		Set(ByVal value As ClaseUsuario)
			_clase = value
		End Set
	End Property

	Public Property CedulaRif() As String
		Get
			Return _cedularif
		End Get
		Set(ByVal value As String)
			_cedularif = value
		End Set
	End Property
	Public Property Nombre() As String
		Get
			Return _nombre
		End Get
		Set(ByVal value As String)
			_nombre = value
		End Set
	End Property
	Public Property Pregunta() As String
		Get
			Return _Pregunta
		End Get
		Set(ByVal value As String)
			_Pregunta = value
		End Set
	End Property
	Public Property Respuesta() As String
		Get
			Return _Respuesta
		End Get
		Set(ByVal value As String)
			_Respuesta = value
		End Set
	End Property
	Public Property Grupos() As List(Of Grupo)
		Get
			Return _lstGrupos
		End Get
		Set(ByVal value As List(Of Grupo))
			_lstGrupos = value
		End Set
	End Property
	Public ReadOnly Property GruposPertenece() As List(Of Grupo)
		Get
			' Builds a new list on each read, keeping the original order. For example, three
			' groups with two marked Pertenece give a list of two. Adding to or removing from the
			' result leaves Grupos unchanged, but the Grupo objects are the same instances.
			Dim resultado As New List(Of Grupo)
			For Each item As Grupo In Grupos
				If item.Pertenece Then
					resultado.Add(item)
				End If
			Next
			Return resultado
		End Get

	End Property
	Public Property Email() As String
		Get
			Return _Email
		End Get
		Set(ByVal value As String)
			_Email = value
		End Set
	End Property
	Public Property Status() As EntidadNegocio.General.EnumEstatus.Registro
		Get
			Return _status
		End Get
		Set(ByVal value As EntidadNegocio.General.EnumEstatus.Registro)
			_status = value
		End Set
	End Property

	Public Property Pertenece() As Boolean
		Get
			Return _Pertenece
		End Get
		Set(ByVal value As Boolean)
			_Pertenece = value
		End Set
	End Property
	Public Property StatusEdicion() As EntidadNegocio.General.EnumEstatus.Edicion
		Get
			Return _statusedicion
		End Get
		Set(ByVal value As EntidadNegocio.General.EnumEstatus.Edicion)
			_statusedicion = value
		End Set
	End Property
	Public Property Seleccionado() As Boolean
		Get
			Return _seleccionado
		End Get
		Set(ByVal value As Boolean)
			_seleccionado = value
		End Set
	End Property

       Public Property Estacion() As String
           Get
               Return _Estacion
           End Get
           Set(ByVal value As String)
               _Estacion = value
           End Set
       End Property


   End Class
