' Manages general parameters and their values: it lists parameters and systems, and it saves or
' deletes only after the user confirms in a Windows Forms dialog. Only records whose StatusReg is
' not eNingunO are processed. For each such parameter, its changed values are linked to the stored
' parameter id and then validated and saved through AdValoresParametros. The data objects are
' created in different methods, so ObtenerParametrosGenerales must run on the same instance before
' Guardar or Eliminar, which use _adParametros without creating it.
Imports Dato.CMS
Imports EntidadNegocio.CMS
Imports EntidadNegocio.RALBETO
Imports System.Windows.Forms


Public Class CtrlParametrosGenerales

#Region "Atributos"
    Private _adParametros As AdParametrosGenerales
    Private _adValores As AdValoresParametros
    Private _adSistemas As AdSistemas
#End Region


    Public Function ObtenerParametrosGenerales() As List(Of ParametrosGenerales)
        Try
            _adParametros = New AdParametrosGenerales
            Return _adParametros.ObtenerParametrosGenerales
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerSistemas() As List(Of Sistema)
        Try
            _adSistemas = New AdSistemas
            Return _adSistemas.ObtenerSistemas
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Throws on the first problem rather than returning False. It first throws if any item lacks a
    ''' name or description, then if ObtenerParametro finds a nonzero id for the same name and
    ''' system, which counts as an existing duplicate.
    ''' </summary>
    Private Function ValidarParametros(ByVal _lista As List(Of ParametrosGenerales)) As Boolean
        Dim _valid As Boolean
        _valid = True

        If _lista.Where(Function(p) p.Descripcion = "" Or p.Nombre = "").Select(Function(p) p.Descripcion).Count > 0 Then
            Throw New Exception("Existen datos o registros con información incompleta")
        End If

        For Each regPara In _lista
            If _adParametros.ObtenerParametro(regPara.Nombre, regPara.Sistema.IdSistema) <> 0 Then
                Throw New Exception("Existen registros con datos repetidos")
            End If
            _valid = True
        Next
        Return _valid

    End Function

    Private Function ValidarValores(ByVal _lista As List(Of ValoresParametros)) As Boolean
        Dim _valid As Boolean
        _valid = True
        ' A Nothing Valor also matches here, since VB string equality treats Nothing as empty.
        ' Duplicates are detected by a nonzero ExisteValor for the same value and parameter.
        If _lista.Where(Function(p) p.Valor = "").Select(Function(p) p.Valor).Count > 0 Then
            Throw New Exception("Existen datos o registros con información incompleta")
        End If

        For Each regPara In _lista
            If _adValores.ExisteValor(regPara.Valor, regPara.IdParametro) <> 0 Then
                Throw New Exception("Existen registros con datos repetidos")
            End If
            _valid = True
        Next
        Return _valid

    End Function

    Public Function GuardarValores(ByRef _valores As List(Of ValoresParametros)) As Boolean
        Try
            Dim _resp As Boolean = False
            If _adValores Is Nothing Then
                _adValores = New AdValoresParametros
            End If
            ' The result reflects only the last Guardar call: two items saved as True then False
            ' return False, and an empty filtered list returns False.
            Dim _lista As List(Of ValoresParametros) =
                (From P In _valores
                 Where P.StatusReg <> EstatusEnum.eNingunO).Select(Function(P) P).ToList()
            If ValidarValores(_lista) Then
                For Each Item In _lista
                    _resp = _adValores.Guardar(Item)
                Next
            End If
            Return _resp
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function Guardar(ByRef _lista As List(Of ParametrosGenerales)) As Boolean
        Try
            Dim _resp As Boolean = False
            Dim _listaP As List(Of ParametrosGenerales) =
                (From P In _lista
                 Where P.StatusReg <> EstatusEnum.eNingunO).Select(Function(P) P).ToList()

            If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                For Each Item In _listaP
                    Dim _listaV As List(Of ValoresParametros) =
                        (From P In Item.Valores
                         Where P.StatusReg <> EstatusEnum.eNingunO).Select(Function(P) P).ToList()
                    For Each _itemV In _listaV
                        ' The same name-and-system lookup that ValidarParametros uses to detect
                        ' duplicates supplies the parent id for each value here.
                        _itemV.IdParametro = _adParametros.ObtenerParametro(Item.Nombre, Item.Sistema.IdSistema)
                    Next
                    GuardarValores(_listaV)
                Next
                ' Set to True once the user confirms, whatever GuardarValores returned; declining
                ' returns False with nothing written.
                _resp = True
            End If

            Return _resp

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Public Function Eliminar(ByRef _id As Integer) As Boolean
        Try
            Dim _resp As Boolean = False

            If MessageBox.Show("¿Está seguro de eliminar la información?", "Eliminar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                _resp = _adParametros.Eliminar(_id)
            End If
            Return _resp
        Catch ex As Exception
            Throw ex
        End Try


    End Function

End Class
