' Wraps a branch data-access object for a Windows Forms screen: reads pass straight through to it,
' and saving works on an edited list. Guardar keeps only rows whose edit state is not SinCambio
' and checks them with SucursalesValidos. It then asks the user to confirm and saves each row
' through the shared data-access object. DatoDuplicado is a separate per-code check.
Imports System.Windows.Forms
Imports Dato.CMS
Imports Dato.MMS
Imports EntidadNegocio.CMS
Imports EntidadNegocio.MMS


Public Class CtrlSucursal
    ''' <summary>
    ''' Created once in the constructor and shared by every read and save of this controller.
    ''' </summary>
    Private _adSucursal As AdSucursal
    Public Sub New()
        _adSucursal = New AdSucursal()
    End Sub
    Public Function ObtenerItems() As List(Of Sucursal)
        Try
            Return _adSucursal.ObtenerItems()
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ObtenerItem(idSucursal As Integer) As Sucursal
        Try
            Return _adSucursal.ObtenerItem(idSucursal)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function SucursalesValidos(_sucursales As List(Of Sucursal)) As Boolean
        Dim esValido As Boolean = True
        ' A row is incomplete if its code, description or address is null or empty, or if its
        ' Empresa or Ciudad id is 0.
        Dim sucursalesIncompletos = (From s In _sucursales
                                     Where String.IsNullOrEmpty(s.Codigo) Or
                                    String.IsNullOrEmpty(s.Descripcion) Or
                                    String.IsNullOrEmpty(s.Direccion) Or
                                    s.Empresa.Id = 0 Or
                                    s.Ciudad.Id = 0
                                     Select s.Codigo)
        ' Any incomplete row aborts with an exception instead of a False result, and an empty list
        ' passes.
        If sucursalesIncompletos.Count > 0 Then
            Throw New Exception("Existen datos o registros con información incompleta")
        End If
        Return True
    End Function
    Public Function DatoDuplicado(_sucursales As List(Of Sucursal), codigo As String) As Boolean
        ' Matching ignores case and includes the code's own row, so "A01" and "a01" in the list
        ' count 2 and return True, while one occurrence returns False.
        If _sucursales.FindAll(Function(s) s.Codigo.ToUpper = codigo.ToUpper).Count > 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function Guardar(_sucursales As List(Of Sucursal)) As Boolean
        Try
            Dim _exito As Boolean = False
            Dim _sucursalesModificados = (From s In _sucursales
                                         Where s.Edicion <> Sucursal.EstadoEdicion.SinCambio
                                         Select s).ToList
            If SucursalesValidos(_sucursalesModificados) Then
                ' With nothing edited, no dialog is shown and False is returned.
                If _sucursalesModificados.Count = 0 Then
                    _exito = False
                ElseIf _sucursalesModificados.Count > 0 Then
                    ' Answering No leaves _exito False and saves nothing.
                    If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                        _exito = True
                        For Each _sucursal As Sucursal In _sucursalesModificados
                            ' Every branch is saved; _exito stays True only if all saves
                            ' succeed.
                            _exito = _adSucursal.Guardar(_sucursal) AndAlso _exito
                        Next
                    End If
                Else
                    _exito = False
                    MessageBox.Show("Se produjo un error al guardar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                _exito = False
            End If
            Return _exito
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
