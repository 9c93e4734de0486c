' Loads and saves active-ingredient records for a Windows Forms screen through AdPrincipioActivo.
' Reads come in three forms: all items, one item by integer id, or a set chosen by an id string
' that is forwarded unchanged. GuardarPrincipioActivo keeps the edited rows, checks them with
' Validar, asks the user to confirm, builds XML with CrearXmlPrincipioActivo and passes it to the
' data layer. Validation problems are raised as exceptions. A False return means nothing was
' edited, the user declined, or the data layer returned False.
Imports LogicaNegocio.CMS.CtrlTipoCuenta
Imports Dato.MMS
Imports EntidadNegocio.MMS
Imports Dato.General
Imports System.Xml.Serialization
Imports EntidadNegocio.General
Imports System.Xml.Linq
Imports System.Windows.Forms

Public Class CtrlPrincipioActivo
    ''' <summary>
    ''' Single data-access instance shared by every read and by the save.
    ''' </summary>
    Private _adprincipioActivo As New AdPrincipioActivo
    Private WithEvents _principio As PrincipioActivo

    Public Function ObtenerItems() As List(Of PrincipioActivo)
        Try
            Return _adprincipioActivo.ObtenerItems
        Catch ex As Exception : Throw ex
        End Try
    End Function

    Public Function ObtenerItem(ByVal idPrincipio As Integer) As PrincipioActivo
        Try
            Return _adprincipioActivo.ObtenerItem(idPrincipio)
        Catch ex As Exception : Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The format of the id string is set by the data layer; this method passes it through as
    ''' given.
    ''' </summary>
    Public Function ObtenerItems(ByVal idPrincipiosActivos As String) As List(Of PrincipioActivo)
        Try
            Return _adprincipioActivo.ObtenerItems(idPrincipiosActivos)
        Catch ex As Exception : Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Throws instead of returning False. Empty or Nothing descriptions fail on any row. Duplicates
    ''' are checked only among active rows, ignoring case.
    ''' </summary>
    Private Function Validar(ByVal _lstPrincipios As List(Of PrincipioActivo)) As Boolean
        'SE VALIDAR SI HAY MAESTROS CON REGISTROS INCOMPLETOS
        If (From p In _lstPrincipios
           Where String.IsNullOrEmpty(p.Descripcion)
           Select p).Count > 0 Then
            Throw New Exception("Existen datos o registros con información incompleta")
        End If
        'VALIDAR QUE NO EXISTAN MAESTROS DUPLICADOS 
        If (From p In _lstPrincipios.FindAll(Function(x) x.Estatus = EnumEstatus.Registro.Activo)
           Group By Descripcion = p.Descripcion.ToUpper
               Into g = Group
           Where g.Count > 1).Count > 0 Then
            Throw New Exception("Existen registros con datos repetidos")
        End If
        Return True
    End Function

    Public Function DatoDuplicado(ByVal _lstPrincipios As List(Of PrincipioActivo), ByVal Descripcion As String) As Boolean
        ' Every Descripcion and the argument must be non-Nothing for ToUpper. The entry being
        ' checked counts itself if it is in the list. For example, one active "Paracetamol" gives
        ' 1 and False, while two give 2 and True.
        Dim _lstPrincipiosValidar = _lstPrincipios.FindAll(Function(a) a.Descripcion.ToUpper() = Descripcion.ToUpper() And a.Estatus = EnumEstatus.Registro.Activo)
        If _lstPrincipiosValidar.Count > 1 Then
            Return True
        Else
            Return False
        End If
    End Function


    Public Function GuardarPrincipioActivo(ByVal _lstPrincipios As List(Of PrincipioActivo)) As Boolean
        Try
            Dim resultado As Boolean = False
            ' This entity uses the Edicion property, where presentations use StatusEdicion. Rows
            ' marked Ninguno are unchanged and are skipped.
            Dim _lstPrincipiosCrear = From f In _lstPrincipios
                                Where f.Edicion <> EnumEstatusEdicion.Ninguno
                                  Select f

            Dim lstPrincipios As New List(Of PrincipioActivo)
            lstPrincipios = _lstPrincipiosCrear.ToList

            If Validar(lstPrincipios) Then

                ' With no edited rows, it returns False before any prompt or data-layer call.
                If lstPrincipios.Count = 0 Then
                    resultado = False
                    Return resultado
                End If
                If lstPrincipios.Count > 0 Then
                    ' Only a Yes answer reaches the data layer. Otherwise resultado stays False.
                    Dim result = MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If result = DialogResult.Yes Then
                        resultado = _adprincipioActivo.GuardarPrincipioActivo(CrearXmlPrincipioActivo(lstPrincipios))
                    End If
                Else
                    resultado = False
                    MessageBox.Show("Se produjo un error al guardar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                resultado = False
            End If

            Return resultado

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The XML keeps only rows whose Editable is True. BACTIVO is True only for Estatus Activo, and
    ''' the id goes into IPRINCIPIOACTIVO.
    ''' </summary>
    Private Function CrearXmlPrincipioActivo(ByVal _lstPrincipios As List(Of PrincipioActivo)) As XElement
        Try
            If _lstPrincipios.Count > 0 Then
                Return New XElement(XName.Get("MAESTROS"), From p In _lstPrincipios.FindAll(Function(a) a.Editable)
                                                                               Select New XElement(XName.Get("DETALLE"),
                                                                                                   New XElement(XName.Get("IPRINCIPIOACTIVO"), p.IdPrincipio),
                                                                                                   New XElement(XName.Get("VDESCRIPCION"), p.Descripcion),
                                                                                                   New XElement(XName.Get("BACTIVO"), IIf(p.Estatus = EnumEstatus.Registro.Activo, True, False)),
            New XElement(XName.Get("BEDITABLE"), p.Editable)))
            Else
                ' For an empty list it returns a MAESTRO root with one DETALLE of empty values,
                ' and that detail uses an IPRESENTACION child for the id.
                Dim eRaiz As New XElement(XName.Get("MAESTRO"))
                Dim eDetalleMaestro As XElement = New XElement(XName.Get("DETALLE"))
                eDetalleMaestro.Add(New XElement(XName.Get("IPRESENTACION"), ""))
                eDetalleMaestro.Add(New XElement(XName.Get("VDESCRIPCION"), ""))
                eDetalleMaestro.Add(New XElement(XName.Get("BACTIVO"), ""))
                eDetalleMaestro.Add(New XElement(XName.Get("BEDITABLE"), ""))
                eRaiz.Add(eDetalleMaestro)
                Return eRaiz
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
