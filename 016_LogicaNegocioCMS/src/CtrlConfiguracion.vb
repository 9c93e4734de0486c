Imports System.Windows.Forms
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Imports EntidadNegocio.RALBETO
Imports EntidadNegocio.CMS

Public Class CtrlConfiguracion
    Public _idConfiguracion As Integer
    ''' <summary>
    ''' Reassigned with a new instance on every call to ObtenerSistemaPorCodigo or ObtenerSistemas,
    ''' so nothing from one call is reused by the next.
    ''' </summary>
    Private _adSistemas As Dato.CMS.AdSistemas
    Public Function ObtenerSistemaPorCodigo(ByVal _codSistema As String) As EntidadNegocio.RALBETO.Sistema
        Try
            _adSistemas = New Dato.CMS.AdSistemas()
            Return _adSistemas.ObtenerItemPorCodigo(_codSistema)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ObtenerSistemas() As List(Of EntidadNegocio.RALBETO.Sistema)
        Try
            _adSistemas = New Dato.CMS.AdSistemas()
            Return _adSistemas.ObtenerSistemas()
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Devuelve los datos de una configuración incluyendo un detalle
    ''' </summary>
    ''' <param name="_sdist"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ObtenerCabConfiguracionDet(_sdist As Integer) As EntidadNegocio.CMS.Configuracion
        Dim _dtconf As New Dato.CMS.AdConfiguracion
        Try
            Return _dtconf.ObtenerCabConfiguracionDet(_sdist)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ObtenerConfgPorSistema(_sdist As Integer) As List(Of EntidadNegocio.CMS.Configuracion)
        Dim _dtconf As New Dato.CMS.AdConfiguracion
        Try
            Return _dtconf.ObtenerConfiguracionPorSistema(_sdist)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ObtenerItemsDet(_sdist As Integer) As List(Of EntidadNegocio.CMS.DetalleConfiguracion)
        Dim _dtconf As New Dato.CMS.AdConfiguracion
        Try
            Return _dtconf.ObtenerItemsDet(_sdist)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ObtenerItemsDet() As List(Of EntidadNegocio.CMS.DetalleConfiguracion)
        Dim _dtconf As New Dato.CMS.AdConfiguracion
        Try
            Return _dtconf.ObtenerItemsDet()
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Checks records in order and stops at the first incomplete one: an Id or IdSistema of 0, a
    ''' blank Codigo or Descripcion, or no Detalle. It never returns False, because an incomplete
    ''' record makes it throw. An empty list passes with True.
    ''' </summary>
    Public Function ValidarDatos(_Configuracion As List(Of EntidadNegocio.CMS.Configuracion)) As Boolean
        Dim _vl As Boolean = True
        For Each cf As EntidadNegocio.CMS.Configuracion In _Configuracion
            ' Trim turns the number into text, which is then compared with 0, so only an Id of
            ' exactly 0 fails here.
            If Trim(cf.Id) = 0 Then
                _vl = False
                Exit For
            End If
            If Trim(cf.Codigo) = "" Then
                _vl = False
                Exit For
            End If
            If Trim(cf.Descripcion) = "" Then
                _vl = False
                Exit For
            End If
            If Trim(cf.IdSistema) = 0 Then
                _vl = False
                Exit For
            End If
            If IsNothing(cf.Detalle) Then
                _vl = False
                Exit For
            End If
        Next
        If _vl = False Then
            Throw New Exception("Existen datos o registros con información incompleta")
        End If
        Return _vl
    End Function
    Public Function ObtenerFechaServidor() As DateTime
        Dim _dato As New Dato.CMS.AdConfiguracion
        Try
            Return _dato.ObtenerFechaServidor
        Catch ex As Exception
            Throw ex
        Finally
            _dato = Nothing
        End Try
    End Function

    ''' <summary>
    ''' _iproveedor has no declared type, so whatever value is given reaches the data layer as
    ''' Object.
    ''' </summary>
    Public Function ObtenerUltimaActualizacionInventarioForaneo(ByVal _iproveedor) As List(Of EntidadNegocio.MMS.Proveedor)
        Dim _dato As New Dato.CMS.AdConfiguracion
        Try
            Return _dato.ObtenerUltimaActualizacionInventarioForaneo(_iproveedor)
        Catch ex As Exception
            Throw ex
        Finally
            _dato = Nothing
        End Try
    End Function

    ''' <summary>
    ''' The whole list is validated before anything is asked, so one bad record stops all saving.
    ''' With MostrarMsj False the dialog is skipped and rslt stays Yes. Records are saved one by
    ''' one, and only the last save's result is returned. An empty list returns False.
    ''' </summary>
    Public Function Guardar(_Configuracion As List(Of EntidadNegocio.CMS.Configuracion), Optional MostrarMsj As Boolean = True) As Boolean
        Dim _vl As Boolean = False
        Dim _dto As New Dato.CMS.AdConfiguracion
        Try
            Dim rslt As System.Windows.Forms.DialogResult = DialogResult.Yes
            If ValidarDatos(_Configuracion) Then
                If MostrarMsj Then
                    rslt = MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                End If
                If rslt = DialogResult.Yes Then
                    For Each cf As EntidadNegocio.CMS.Configuracion In _Configuracion
                        _vl = _dto.Guardar(cf)
                    Next
                End If
            End If
            Return _vl
        Catch ex As Exception
            ' Any exception, including the one from ValidarDatos, is shown to the user and turned
            ' into False, so callers never receive it.
            MessageBox.Show(ex.Message, "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            _dto = Nothing
        End Try
    End Function
    Public Function Eliminar(_Configuracion As EntidadNegocio.CMS.Configuracion) As Boolean
        Dim _vl As Boolean = False
        Dim _dto As New Dato.CMS.AdConfiguracion
        Try
            ' Deletion is logical: the record is marked inactive and edited, then stored through
            ' the same Guardar used for updates. These marks are set on the caller's object before
            ' the question, so they remain whichever button is chosen.
            _Configuracion.Estatus = EnumEstatus.Registro.Inactivo
            _Configuracion.Edicion = EnumEstatus.Edicion.Editado
            Dim rslt As DialogResult = MessageBox.Show("¿Está seguro de eliminar la información?", "Eliminar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If rslt = Windows.Forms.DialogResult.Yes Then
                _vl = _dto.Guardar(_Configuracion)
            End If
            Return _vl
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            _dto = Nothing
        End Try
    End Function
End Class
