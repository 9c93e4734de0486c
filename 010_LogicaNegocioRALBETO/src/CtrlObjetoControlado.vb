' Business-side controller for controlled objects and their access entries: it holds a current
' object and an access list as mutable state, lazily creates them and the data-access object on
' first read, and forwards queries and updates to the data layer. Callers set or fill ObjetoActivo
' and ListaAccesos through the properties before calling the update methods, which read the
' backing fields directly.
Imports EntidadNegocio.RALBETO
Imports Dato.RALBETO

Public Class CtrlObjetoControlado
    Private WithEvents _objetoActivo As ObjetoControlado
    Private WithEvents _ListaAccesos As List(Of ObjetoControlado)
    Private _adobj As AdObjetoControlado

    ''' <summary>
    ''' The getter creates an empty object on first read, so it returns Nothing only if a caller has
    ''' assigned Nothing.
    ''' </summary>
    Public Property ObjetoActivo() As ObjetoControlado
        Get
            If _objetoActivo Is Nothing Then
                _objetoActivo = New ObjetoControlado
            End If
            Return _objetoActivo
        End Get
        Set(ByVal value As ObjetoControlado)
            _objetoActivo = value
        End Set
    End Property

    Public Property ListaAccesos() As List(Of ObjetoControlado)
        Get
            If _ListaAccesos Is Nothing Then
                _ListaAccesos = New List(Of ObjetoControlado)
            End If
            Return _ListaAccesos
        End Get
        Set(ByVal value As List(Of ObjetoControlado))
            _ListaAccesos = value
        End Set
    End Property

    ''' <summary>
    ''' Created once on first use and reused by every method that goes through this property; the
    ''' access methods below build their own AdAcceso instead.
    ''' </summary>
    Public Property adObj() As AdObjetoControlado
        Get
            If _adobj Is Nothing Then
                _adobj = New AdObjetoControlado
            End If
            Return _adobj
        End Get
        Set(ByVal value As AdObjetoControlado)
            _adobj = value
        End Set
    End Property

    Public Function ObtenerListaObjControl(ByVal valorBuscar As String, ByVal campo As String) As List(Of ObjetoControlado)
        Try
            Return Me.adObj.ObtenerListaObjControl(valorBuscar, campo)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerSistemas() As List(Of Sistema)
        Try
            Return Me.adObj.ObtenerSistemas()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerEnsamblados() As List(Of String)
        Try
            Return Me.adObj.ObtenerEnsamblados()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerReflexiones() As List(Of String)
        Try
            Return Me.adObj.ObtenerReflexiones()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ActualizarObjeto() As Byte
        Try
            ' Passes the backing field, not the property, so if ObjetoActivo was never read or
            ' assigned the data layer receives Nothing.
            Return Me.adObj.ActualziarObjeto(Me._objetoActivo)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ActualziarAccesos() As Boolean
        Try
            Dim _adobja As New AdAcceso
            ' The same holds for the access list: a fresh AdAcceso is created per call and
            ' receives _ListaAccesos, which is Nothing until ListaAccesos is read or assigned.
            Return _adobja.ActualziarAccesos(Me._ListaAccesos)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerAccesosObj(ByVal idFormulario As Integer) As List(Of ObjetoControlado)
        Try
            Dim _adobja As New AdAcceso
            Return _adobja.ObtenerAccesos(idFormulario)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ObtenerIdObjetoPorEnsambladoyReflexion(ByVal ensamblado As String, ByVal reflexion As String) As Integer
        Try
            Return Me.adObj.ObtenerIdObjetoPorEnsambladoyReflexion(ensamblado, reflexion)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
