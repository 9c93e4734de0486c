' Business layer for FLP configuration records. Reads go straight to a new AdFLPConfiguracion on
' each call, which is released afterwards. Guardar asks the user first, then saves only the
' records marked as edited, each with its Detalle, and has no validation step. Failures are
' rethrown as a new Exception carrying only the original message, so the caller loses the original
' exception type and inner exception.
Imports System.Windows.Forms
Imports EntidadNegocio.General
Imports EntidadNegocio.CMS

Public Class CtrlFLPConfiguracion
    Public Function Guardar(ByVal _Configuracion As List(Of EntidadNegocio.CMS.FLPConfiguracion), Optional MostrarMsj As Boolean = True) As Boolean
        Dim _vl As Boolean = False
        Dim _dtFlpCnf As New Dato.CMS.AdFLPConfiguracion
        Dim rslt As System.Windows.Forms.DialogResult = DialogResult.Yes
        Try
            If MostrarMsj Then
                rslt = MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            End If
            If rslt = DialogResult.Yes Then

                ' The question comes before this filter, so the user is asked even when no record
                ' is edited. In that case no save runs and the method returns False.
                Dim CnfRegSave = (From regEdt In _Configuracion Where regEdt.Edicion = EnumEstatus.Edicion.Editado).ToList

                If CnfRegSave.Count > 0 Then
                    For Each Config As EntidadNegocio.CMS.FLPConfiguracion In CnfRegSave
                        If Config.Edicion = EnumEstatus.Edicion.Editado Then

                            ' Header and detail reach the data layer in one call. The returned
                            ' value reflects only the last record saved.
                            _vl = _dtFlpCnf.Guardar(Config, Config.Detalle)

                        End If
                    Next
                End If

            End If

            Return _vl
        Catch ex As Exception
            Throw New Exception(ex.Message)
        Finally
            _dtFlpCnf = Nothing
        End Try
    End Function
    Public Function ObtenerConfiguracion() As List(Of EntidadNegocio.CMS.FLPConfiguracion)
        Dim _dtFlpCnf As New Dato.CMS.AdFLPConfiguracion
        Try
            Return _dtFlpCnf.ObtenerConfiguracion()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        Finally
            _dtFlpCnf = Nothing
        End Try

    End Function
    Public Function ObtenerConfiguracionDet() As List(Of EntidadNegocio.CMS.FLPDetalleConfiguracion)
        Dim _dtFlpCnf As New Dato.CMS.AdFLPConfiguracion
        Try
            Return _dtFlpCnf.ObtenerConfiguracionDet()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        Finally
            _dtFlpCnf = Nothing
        End Try

    End Function
    Public Function ObtenerConfiguracionDet(ByVal idConfiguracion As Integer) As List(Of EntidadNegocio.CMS.FLPDetalleConfiguracion)
        Dim _dtFlpCnf As New Dato.CMS.AdFLPConfiguracion
        Try
            Return _dtFlpCnf.ObtenerConfiguracionDet(idConfiguracion)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        Finally
            _dtFlpCnf = Nothing
        End Try
    End Function
End Class
