''' <summary>
''' Represents a category node in a tree: each category has an id, a description, status and edit
''' mode, two timestamps, a parent id, child lists and three level names. The tree is held only by
''' references the caller sets: SubCategoria and kf are separate lists of Categoria, and IdPadre is
''' a plain number that is not checked against any parent. Nothing in the class builds
''' descripcionCompleta from the Nodo fields or the parents; every value is stored as assigned.
''' </summary>
Public Class Categoria
    Private _idcategoria As Integer
    Private _descripcion As String
    Private _estatus As EntidadNegocio.General.EnumEstatus.Registro
    Private _actReg As DateTime
    Private _ultsInc As DateTime
    Private _edicion As EntidadNegocio.General.EnumEstatus.Edicion
    ''' <summary>
    ''' Both child lists start as Nothing; a caller must assign a list before adding children, and
    ''' filling one does not fill the other.
    ''' </summary>
    Private _subCategoria As List(Of Categoria)
    ''' <summary>
    ''' Seleccionado is the only member with an explicit initializer; the rest take their type's
    ''' default, so for example Estatus and Edicion start at the zero value of their enums.
    ''' </summary>
    Private _seleccionado As Boolean = False
    Private _Categoria As List(Of Categoria)
    Private _idPadre As Integer
    ''' <summary>
    ''' Nodo1 to Nodo3 are public fields rather than properties, so they are read and written
    ''' directly with no accessor.
    ''' </summary>
    Public Nodo1 As String
    Public Nodo2 As String
    Public Nodo3 As String
    Private _descripcionCompleta As String

    Public Property Id() As Integer
        Get
            Return _idcategoria
        End Get
        Set(ByVal value As Integer)
            _idcategoria = value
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

    Public Property Estatus() As EntidadNegocio.General.EnumEstatus.Registro
        Get
            Return _estatus
        End Get
        Set(ByVal value As EntidadNegocio.General.EnumEstatus.Registro)
            _estatus = value
        End Set
    End Property

    Public Property ActReg() As DateTime
        Get
            Return _actReg
        End Get
        Set(ByVal value As DateTime)
            _actReg = value
        End Set
    End Property

    Public Property UltsInc() As DateTime
        Get
            Return _ultsInc
        End Get
        Set(ByVal value As DateTime)
            _ultsInc = value
        End Set
    End Property

    Public Property Edicion() As EntidadNegocio.General.EnumEstatus.Edicion
        Get
            Return _edicion
        End Get
        Set(ByVal value As EntidadNegocio.General.EnumEstatus.Edicion)
            _edicion = value
        End Set
    End Property
    Public Property SubCategoria() As List(Of Categoria)
        Get
            Return _subCategoria
        End Get
        Set(ByVal value As List(Of Categoria))
            _subCategoria = value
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
    Public Property kf() As List(Of Categoria)
        Get
            Return _Categoria
        End Get
        Set(ByVal value As List(Of Categoria))
            _Categoria = value
        End Set
    End Property
    Public Property IdPadre() As Integer
        Get
            Return _idPadre
        End Get
        Set(ByVal value As Integer)
            _idPadre = value
        End Set
    End Property

    Public Property descripcionCompleta() As String
        Get
            Return _descripcionCompleta
        End Get
        Set(ByVal value As String)
            _descripcionCompleta = value
        End Set
    End Property

End Class
