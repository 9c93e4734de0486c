' Coordinates adjustment-reason records between the UI and the data-access class AdMotivoAjuste.
' Reads pass straight through to it. Saving keeps only the rows marked as edited and validates
' them, then asks the user to confirm in a dialog. It then serializes the rows to XML for the data
' layer's Guardar. Validation failures surface as exceptions carrying user-facing messages rather
' than as a False result.
Imports Dato.MMS
Imports EntidadNegocio.MMS
Imports EntidadNegocio.General
Imports System.Xml.Linq
Imports System.Windows.Forms
Public Class CtrlMotivoAjuste
    ''' <summary>
    ''' Created once in the constructor and shared by the read methods and the save.
    ''' </summary>
    Private _adMotivoAjuste As AdMotivoAjuste
    Sub New()
        _adMotivoAjuste = New AdMotivoAjuste()
    End Sub
    Public Function ObtenerItems() As List(Of MotivoAjuste)
        Try
            Return _adMotivoAjuste.ObtenerItems()
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ObtenerItem(id As Integer) As MotivoAjuste
        Try
            Return _adMotivoAjuste.ObtenerItem(id)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Counts active entries whose description matches case-insensitively and reports a duplicate
    ''' only above one match, so a single match such as the entry itself is not flagged; "Merma" and
    ''' "MERMA", both active, give 2 and return True.
    ''' </summary>
    Public Function DatoDuplicado(_listmotivoajustes As List(Of MotivoAjuste), Descripcion As String) As Boolean
        Return _listmotivoajustes.FindAll(Function(f) f.Descripcion.ToUpper() = Descripcion.ToUpper And f.Estatus = EnumEstatus.Registro.Activo).Count > 1
    End Function

    Public Function MotivoAjusteValidos(_listmotivoajustes As List(Of MotivoAjuste)) As Boolean
        Dim _respuesta As Boolean = True
        Dim motivoajuste As New MotivoAjuste
        ' Any row with a null or empty description aborts the whole save with an exception.
        If _listmotivoajustes.Where(Function(f) String.IsNullOrEmpty(f.Descripcion)).Select(Function(f) f).Count > 0 Then
            Throw New Exception("Existen datos o registros con información incompleta")
        End If
        ' Only active rows are grouped, on the upper-cased description, so inactive rows may
        ' repeat a description; two active rows "merma" and "Merma" form a group of 2 and throw.
        If _listmotivoajustes.FindAll(Function(x) x.Estatus = EnumEstatus.Registro.Activo).GroupBy(Function(g) g.Descripcion.ToUpper()).Where(Function(w) w.Count > 1).ToList.Count > 0 Then
            Throw New Exception("Existen registros con datos repetidos")
        End If
        Return True
    End Function
    Public Function Guardar(_listmotivoajustes As List(Of MotivoAjuste)) As Boolean
        Try
            Dim result As Boolean = False
            ' Rows whose edit type is Ninguno are left out, so unchanged rows are neither
            ' validated nor sent.
            Dim ListaAGuardar As List(Of MotivoAjuste) = _listmotivoajustes.Where(Function(f) f.Edicion <> EnumTipoEdicion.Ninguno).Select(Function(f) f).ToList()
            ' MotivoAjusteValidos either returns True or throws, and its message reaches the
            ' caller through the Catch below.
            If MotivoAjusteValidos(ListaAGuardar) = True Then
                ' With no edited rows the method returns False without showing the confirmation
                ' dialog.
                If ListaAGuardar.Count = 0 Then
                    result = False
                ElseIf ListaAGuardar.Count > 0 Then
                    ' Answering No leaves result False and nothing is sent to the data layer.
                    If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        result = _adMotivoAjuste.Guardar(ObtenerXml_MotivoAjuste(ListaAGuardar))
                    End If
                Else
                    result = False
                    MessageBox.Show("Se produjo un error al guardar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                result = False
            End If
            Return result
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Function ObtenerXml_MotivoAjuste(_listmotivoajustes As List(Of MotivoAjuste)) As XElement
        Try
            If _listmotivoajustes.Count > 0 Then
                ' Only rows with Editable set become DETALLE elements; Estatus Activo maps to
                ' BACTIVO True and any other status to False.
                Return <MAESTROS>
                           <%= From _motivoajuste In _listmotivoajustes.FindAll(Function(a) a.Editable = True)
                               Select <DETALLE>
                                          <IMOTIVO><%= _motivoajuste.Id %></IMOTIVO>
                                          <VDESCRIPCION><%= _motivoajuste.Descripcion %></VDESCRIPCION>
                                          <BEDITABLE><%= _motivoajuste.Editable %></BEDITABLE>
                                          <BACTIVO><%= IIf(_motivoajuste.Estatus = EnumEstatus.Registro.Activo, True, False) %></BACTIVO>
                                      </DETALLE>
                           %>
                       </MAESTROS>
            Else
                ' For an empty list a single DETALLE with blank values is built under a MAESTRO
                ' root.
                Dim almacenxml = New XElement(XName.Get("MAESTRO", ""))
                almacenxml.Add(New XElement(XName.Get("DETALLE", ""),
                                    New XElement(XName.Get("IMOTIVO", "")) With {.Value = ""},
                                    New XElement(XName.Get("VDESCRIPCION", "")) With {.Value = ""},
                                     New XElement(XName.Get("BEDITABLE", "")) With {.Value = ""},
                                    New XElement(XName.Get("BACTIVO", "")) With {.Value = ""}))

                Return almacenxml
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
