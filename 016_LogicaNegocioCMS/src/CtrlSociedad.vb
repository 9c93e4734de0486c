' Saves and looks up Sociedad records through AdSociedad. Guardar first asks the user to confirm
' in a message box, then shows any error text that the data layer returns.
Imports Dato.CMS
Imports System.Windows.Forms

Public Class CtrlSociedad

    Private _adSociedad As New AdSociedad

    ''' <summary>
    ''' Declining the prompt returns False without calling the data layer. After a save, empty
    ''' returned text means success and any other text is shown as a warning, giving False. A
    ''' Nothing result also counts as success, because VB's = treats Nothing as "".
    ''' </summary>
    Public Function Guardar(ByVal _sociedad As EntidadNegocio.CMS.Sociedad) As Boolean
        Try
            Dim _mensaje As String = String.Empty
            If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información",
                               MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                _mensaje = _adSociedad.Guardar(_sociedad)
            Else
                Return False
            End If
            If _mensaje = "" Then
                Return True
            Else
                MessageBox.Show(_mensaje, "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerItemsSociedad(ByVal texto As String, ByVal _buscarPor As EntidadNegocio.General.EnumBuscarPor.Sociedad) As List(Of EntidadNegocio.CMS.Sociedad)
        Try
            Return _adSociedad.ObtenerItemsSociedad(texto, _buscarPor)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' The result depends only on txt.Text being non-empty.
    ''' </summary>
    Public Function Validarsociedad(ByVal txt As TextBox, ByVal texto As String) As Boolean
        If txt.Text = String.Empty Then
            Return False
        Else
            Return True
        End If
    End Function

End Class
