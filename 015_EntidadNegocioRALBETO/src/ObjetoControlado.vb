''' <summary>
''' clase donde se guardaran los objetos cargados y los permisos que 
''' tiene el usuario sobre estos
''' </summary>
Public Class ObjetoControlado
    Private _IdObjeto As Integer
    Private _IdSistema As Integer
    Private _IdAcceso As Integer
    Private _NomObjeto As String
    Private _CodSistema As String
    Private _Ensamblado As String
    Private _Reflexion As String
    ''' <summary>
    ''' Starts as an empty list. DetalleAcceso and the str* properties read positions 0 to 4 by
    ''' index, so they need at least five operations added in the order Ejecutar, Incluir,
    ''' Modificar, Eliminar, Consultar; with fewer, indexing throws ArgumentOutOfRangeException.
    ''' </summary>
    Private _Operacion As New List(Of OperacionControlada)
    ''' <summary>
    ''' Defaults to True, which makes ObtenerPermiso deny any operation name not found in the list;
    ''' when False, unlisted names are allowed.
    ''' </summary>
    Private _EsFormulario As Boolean = True
    Private _Pertenece As Boolean
    Private _Activo As Boolean
    Private _intMaxEjecuciones As Integer
    Private _dateFechaInactivoDesde As Date
    Private _dateFechaInactivoHasta As Date
    Private _actualizado As Boolean

    ''' <summary>
    ''' Leaves IdObjeto at 0 and every string Nothing; DetalleAcceso needs CodSistema and Objeto set
    ''' before it is read.
    ''' </summary>
    Sub New()
    End Sub

    ''' <summary>
    ''' constructor 
    ''' </summary>
    Sub New(ByVal IdObjeto As Integer)
        _IdObjeto = IdObjeto
    End Sub

    Public Property Actualizado() As Boolean
        Get
            Return _actualizado
        End Get
        Set(ByVal value As Boolean)
            _actualizado = value
        End Set
    End Property

    Public Property IdObjeto() As Integer
        Get
            Return _IdObjeto
        End Get
        Set(ByVal value As Integer)
            _IdObjeto = value
        End Set
    End Property
    ''' <summary>
    ''' Propiedad que mantiene la identificación del acceso,
    ''' Ejecutar, Modificar, Eliminar, Consultar 
    ''' </summary>
    Public Property IdAcceso() As Integer
        Get
            Return _IdAcceso
        End Get
        Set(ByVal value As Integer)
            _IdAcceso = value
        End Set
    End Property

    Public Property IdSistema() As Integer
        Get
            Return _IdSistema
        End Get
        Set(ByVal value As Integer)
            _IdSistema = value
        End Set
    End Property

    Public Property Activo() As Boolean
        Get
            Return _Activo
        End Get
        Set(ByVal value As Boolean)
            _Activo = value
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

    ''' <summary>
    ''' propiedad del nombre del objeto a controlar
    ''' </summary>
    Public Property Objeto() As String
        Get
            Return _NomObjeto
        End Get
        Set(ByVal value As String)
            _NomObjeto = value
        End Set
    End Property
    ''' <summary>
    ''' propiedad del codigo del sistema donde
    ''' se cargara el objeto
    ''' </summary>
    Public Property CodSistema() As String
        Get
            Return _CodSistema
        End Get
        Set(ByVal value As String)
            _CodSistema = value
        End Set
    End Property
    ''' <summary>
    ''' propiedad del nombre del ensamblado donde se 
    ''' encuentra la clase o formulario
    ''' </summary>
    Public Property Ensamblado() As String
        Get
            Return _Ensamblado
        End Get
        Set(ByVal value As String)
            _Ensamblado = value
        End Set
    End Property
    ''' <summary>
    ''' propiedad del camino o reflexion guardado en la tabla 
    ''' de acceso
    ''' </summary>
    Public Property Reflexion() As String
        Get
            Return _Reflexion
        End Get
        Set(ByVal value As String)
            _Reflexion = value
        End Set
    End Property

    Public Property ListaOperaciones() As List(Of OperacionControlada)
        Get
            Return _Operacion
        End Get
        Set(ByVal value As List(Of OperacionControlada))
            ' Replacing the list also replaces the positional layout that the str* properties
            ' read. AgregarOperacion recreates an empty list if this is set to Nothing, but the
            ' lookup methods iterate whatever is stored.
            _Operacion = value
        End Set
    End Property

    Public Property EsFormulario() As Boolean
        Get
            Return _EsFormulario
        End Get
        Set(ByVal value As Boolean)
            _EsFormulario = value
        End Set
    End Property

    ''' <summary>
    ''' MaxEjecuciones, InactivoDesde and InactivoHasta are only stored; no logic in this class
    ''' reads them.
    ''' </summary>
    Public Property MaxEjecuciones() As Integer
        Get
            Return _intMaxEjecuciones
        End Get
        Set(value As Integer)
            _intMaxEjecuciones = value
        End Set
    End Property

    Public Property InactivoDesde() As Date
        Get
            Return _dateFechaInactivoDesde
        End Get
        Set(value As Date)
            _dateFechaInactivoDesde = value
        End Set
    End Property

    Public Property InactivoHasta() As Date
        Get
            Return _dateFechaInactivoHasta
        End Get
        Set(value As Date)
            _dateFechaInactivoHasta = value
        End Set
    End Property

    ''' <summary>
    ''' propiedad calculada para Detalle de Acceso es solo de lectura
    ''' </summary>
    Public ReadOnly Property DetalleAcceso() As String
        Get
            Dim Posicion As String = String.Empty

            ' Joins the system code, the upper-cased object name, the access id and the
            ' name=permission pairs of the first five operations. For example, CodSistema "ADM",
            ' Objeto "frmUsuarios", IdAcceso 7 and an allowed first operation give
            ' "ADM-FRMUSUARIOS ID= 7 - ACCESOS: (Ejecutar= True, ...)".
            Return _CodSistema.ToString() + "-" + _NomObjeto.ToUpper() + " ID= " + IdAcceso.ToString() + _
                   " - ACCESOS: (" + _Operacion(0).Nombre.ToString() + "= " + _Operacion(0).Permitir.ToString() + ", " + _
                   _Operacion(1).Nombre.ToString() + "= " + _Operacion(1).Permitir.ToString() + ", " + _
                   _Operacion(2).Nombre.ToString() + "= " + _Operacion(2).Permitir.ToString() + ", " + _
                   _Operacion(3).Nombre.ToString() + "= " + _Operacion(3).Permitir.ToString() + ", " + _
                   _Operacion(4).Nombre.ToString() + "= " + _Operacion(4).Permitir.ToString() + ")"
        End Get
    End Property


    Public ReadOnly Property strEjecutar() As String
        Get
            Dim str As String = String.Empty

            ' The check covers only an entry that is Nothing at position 0, which yields an empty
            ' string; a list with no items still fails on the index.
            If Not _Operacion(0) Is Nothing Then
                str = _Operacion(0).Permitir.ToString()
            End If
            Return str
        End Get
    End Property


    ''' <summary>
    ''' strIncluir, strModificar, strEliminar and strConsultar follow the same pattern for positions
    ''' 1, 2, 3 and 4.
    ''' </summary>
    Public ReadOnly Property strIncluir() As String
        Get
            Dim str As String = String.Empty

            If Not _Operacion(1) Is Nothing Then
                str = _Operacion(1).Permitir.ToString()
            End If
            Return str
        End Get
    End Property


    Public ReadOnly Property strModificar() As String
        Get
            Dim str As String = String.Empty

            If Not _Operacion(2) Is Nothing Then
                str = _Operacion(2).Permitir.ToString()
            End If
            Return str
        End Get
    End Property


    Public ReadOnly Property strEliminar() As String
        Get
            Dim str As String = String.Empty

            If Not _Operacion(3) Is Nothing Then
                str = _Operacion(3).Permitir.ToString()
            End If
            Return str
        End Get
    End Property


    Public ReadOnly Property strConsultar() As String
        Get
            Dim str As String = String.Empty

            If Not _Operacion(4) Is Nothing Then
                str = _Operacion(4).Permitir.ToString()
            End If
            Return str
        End Get
    End Property

    ''' <summary>
    ''' Appends without checking names. A duplicate name is stored but never reached, because the
    ''' lookup methods stop at the first match. Returns True when the add succeeds.
    ''' </summary>
    Public Function AgregarOperacion(ByVal operacion As OperacionControlada) As Boolean
        Try
            If _Operacion Is Nothing Then
                _Operacion = New List(Of OperacionControlada)
            End If
            _Operacion.Add(operacion)
            Return True
        Catch ex As Exception
            ' Any failure is rethrown as a plain Exception with the same message and the original
            ' as InnerException; OperacionActivada and ObtenerPermiso do the same.
            Throw New Exception(ex.Message, ex)
        End Try
    End Function

    ''' <summary>
    ''' Looks the name up case-insensitively by upper-casing both sides. It returns the Activa flag
    ''' of the first match, or False when no operation has that name.
    ''' ObjetosControlados.VerificarPermiso calls it with a TipoAcceso name and returns 1 (access)
    ''' when it gives False, so the permission is then never checked.
    ''' </summary>
    Public Function OperacionActivada(ByVal nombre As String) As Boolean
        Try
            For Each ope In _Operacion
                If ope.Nombre.ToUpper = nombre.ToUpper Then
                    Return ope.Activa
                End If
            Next
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try

        Return False
    End Function

    ''' <summary>
    ''' Returns Permitir of the first operation whose name matches case-insensitively. For example,
    ''' with "ELIMINAR" active but denied, ObtenerPermiso("Eliminar") returns False and
    ''' VerificarPermiso returns 2.
    ''' </summary>
    Public Function ObtenerPermiso(ByVal nombre As String) As Boolean
        Try
            For Each ope In _Operacion
                If ope.Nombre.ToUpper = nombre.ToUpper Then
                    Return ope.Permitir
                End If
            Next
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try

        ' This fallback applies to a name that matches no operation: a form denies it and any
        ' other object allows it. For example, "Lectura" on a form holding only the five standard
        ' operations returns False.
        If _EsFormulario Then
            Return False
        Else
            Return True
        End If

    End Function

End Class
