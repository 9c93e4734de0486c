' Business layer for company records. The lookups create a new AdEmpresa on each call and pass the
' results through, while Guardar uses the field instance. Saving keeps only changed rows,
' validates them with EmpresasValidas, confirms with the user and then saves row by row.
' DatoDuplicado is a separate helper that callers use to detect a Rif value repeated within a
' list.
Imports System.Windows.Forms
Imports EntidadNegocio.CMS

Public Class CtrlEmpresa
    Private _adEmpresa As New Dato.CMS.AdEmpresa
    Public Function ObtenerItems() As List(Of Empresa)
        Try
            Dim _dato As New Dato.CMS.AdEmpresa
            Return _dato.ObtenerItems
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerItem(ByVal idEmpresa As Integer) As Empresa
        Try
            Dim _dato As New Dato.CMS.AdEmpresa
            Return _dato.ObtenerItem(idEmpresa)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ObtenerItem(ByVal rif As String) As Empresa
        Try
            Dim _dato As New Dato.CMS.AdEmpresa
            Return _dato.ObtenerItem(rif)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function EmpresasValidas(_empresas As List(Of EntidadNegocio.CMS.Empresa)) As Boolean
        ' Counts rows whose Rif or Nombre is null or empty. Or evaluates both tests, and
        ' whitespace-only values still pass.
        Dim _dato = (From dat In _empresas Where String.IsNullOrEmpty(dat.Rif) Or String.IsNullOrEmpty(dat.Nombre)).Select(Function(e) e.Rif).Count


        ' Any incomplete row makes the method throw, so it either returns True or raises, never
        ' False. An empty list counts as valid.
        If _dato > 0 Then
            Throw New Exception("Existen datos o registros con información incompleta")
        End If

        Return True
    End Function
    Public Function DatoDuplicado(ByVal _empresas As List(Of EntidadNegocio.CMS.Empresa), rif As String) As Boolean
        ' Case is ignored because both sides are upper-cased. The count includes the row being
        ' checked when it is in the list, so a duplicate means more than one match: rows "j1" and
        ' "J1" checked against "J1" give 2 and return True.
        Dim flt_dpl As Integer = _empresas.FindAll(Function(e) e.Rif.ToUpper = rif.ToUpper).Count

        Dim _vl As Boolean
        If flt_dpl > 1 Then
            _vl = True
        Else
            _vl = False
        End If
        Return _vl
    End Function
    ''' <summary>
    ''' Guarda o actualiza la informacion pasada por parametro, recibe una lista de 
    ''' los registros a guardar.
    ''' Retorna un true o false si se a ejecutado o no el proceso.
    ''' </summary>
    ''' <param name="_empresas"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Guardar(_empresas As List(Of EntidadNegocio.CMS.Empresa)) As Boolean
        Try

            Dim _vl As Boolean = False
            ' Only rows whose Edicion differs from Sin_cambios are validated and saved.
            Dim _qry = (From dat In _empresas Where dat.Edicion <> EntidadNegocio.General.EnumEstatus.Edicion.Sin_cambios Select dat).ToList
            If EmpresasValidas(_qry) Then
                ' With nothing changed, the method returns False without asking the user.
                If _qry.Count() = 0 Then
                    _vl = False
                ElseIf _qry.Count() > 0 Then
                    Dim rslt As System.Windows.Forms.DialogResult = MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If rslt = Windows.Forms.DialogResult.Yes Then
                        For Each empre As EntidadNegocio.CMS.Empresa In _qry
                            ' Saves go through the shared _adEmpresa, and the returned value is
                            ' that of the last row saved.
                            _vl = _adEmpresa.Guardar(empre)
                        Next
                    End If
                Else
                    _vl = False
                    MessageBox.Show("Se produjo un error al guardar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                _vl = False
            End If
            Return _vl
        Catch ex As Exception
            Throw ex

        End Try
    End Function

End Class
