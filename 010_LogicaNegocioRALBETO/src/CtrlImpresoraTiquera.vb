' Business-side controller for ticket printers: it lists printers and their cash-register
' assignments from the data layer and saves edits as a MAESTRO/DETALLE XML element. Saving first
' asks the user for confirmation through a Windows Forms dialog, so it must run where a message
' box can be shown and it waits until the user answers. Only entries marked as updated are
' serialized, and exceptions are rethrown.
Imports System.Windows.Forms
Imports EntidadNegocio.RALBETO

Public Class CtrlImpresoraTiquera

    Private _adImpresoraTiquera As Dato.RALBETO.AdImpresoraTiquera

    Public Sub New()
        _adImpresoraTiquera = New Dato.RALBETO.AdImpresoraTiquera
    End Sub
    Public Function ObtenerImpresoraTiquera() As List(Of EntidadNegocio.RALBETO.ImpresoraTiquera)
        Try
            Return _adImpresoraTiquera.ObtenerImpresoraTiquera()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function GuardarImpresoraTiquera(ByVal _listaImpresoraTiquera As List(Of EntidadNegocio.RALBETO.ImpresoraTiquera)) As Boolean
        Dim _efectuado As Boolean = False

        Dim _adImpresoraTiquera As New Dato.RALBETO.AdImpresoraTiquera
        Try
            ' Answering No skips both the XML build and the data call, so the method returns the
            ' initial False.
            If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                _efectuado = _adImpresoraTiquera.GuardarImpresoraTiquera(Me.ObtenerXml_ImpresoraTiquera(_listaImpresoraTiquera))
            End If
            Return _efectuado
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Keeps only items whose Edicion is Actualizado and maps Id, Descripcion, Caja and Ancho to
    ''' ID, VDESCRIPCION, ICAJA and IANCHO; for example two items with one updated produce a single
    ''' DETALLE.
    ''' </summary>
    Private Function ObtenerXml_ImpresoraTiquera(ByVal _listaImpresoraTiquera As List(Of EntidadNegocio.RALBETO.ImpresoraTiquera)) As Xml.Linq.XElement
        Try
            If _listaImpresoraTiquera.Count > 0 Then
                Return <MAESTRO>
                               <%= From _Impresora In _listaImpresoraTiquera
                             Where _Impresora.Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Actualizado
                             Select <DETALLE>
                                        <ID><%= _Impresora.Id %></ID>
                                        <VDESCRIPCION><%= _Impresora.Descripcion %></VDESCRIPCION>
                                        <ICAJA><%= _Impresora.Caja %></ICAJA>
                                        <IANCHO><%= _Impresora.Ancho %></IANCHO>
                                    </DETALLE> %>
                           </MAESTRO>
            Else
                ' With an empty list the XML holds a single DETALLE with blank fields rather than
                ' no DETALLE at all.
                Return <MAESTRO>
                               <DETALLE>
                                   <ID></ID>
                                   <VDESCRIPCION></VDESCRIPCION>
                                   <ICAJA></ICAJA>
                                   <IANCHO></IANCHO>
                               </DETALLE>
                           </MAESTRO>
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns the same entity type as the printer list, but from a separate data query, using its
    ''' own data-access instance.
    ''' </summary>
    Public Function ObtenerCajaTiquera() As List(Of EntidadNegocio.RALBETO.ImpresoraTiquera)
        Dim _adImpresoraTiquera As New Dato.RALBETO.AdImpresoraTiquera
        Try
            Return _adImpresoraTiquera.ObtenerCajaTiquera()
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
