' Validates and saves a list of presentation records edited on a Windows Forms screen, reading and
' writing through AdPresentacion. Guardar keeps only rows whose StatusEdicion is not Ninguno and
' checks them with PresentacionValidos. It then asks the user to confirm in a message box, turns
' the rows into XML with ObtenerXml_Presentacion and hands that to the data layer. Validation
' failures are raised as exceptions with Spanish messages rather than returned as False, so
' callers must catch them. DatoDuplicado gives a separate duplicate check for a single
' description.
Imports LogicaNegocio.CMS.CtrlTipoCuenta
Imports Dato.MMS
Imports EntidadNegocio.MMS
Imports Dato.General
Imports System.Xml
Imports System.Xml.Serialization
Imports EntidadNegocio.General
Imports System.Xml.Linq
Imports System.Windows.Forms


Public Class CtrlPresentacion
    ''' <summary>
    ''' Data-access instance used by Guardar; ObtenerItems builds its own local one instead.
    ''' </summary>
    Private _adPresentacion As New AdPresentacion

    Public Function ObtenerItems() As List(Of EntidadNegocio.MMS.Presentacion)
        ' This local shadows the field, so the field is left untouched by reads.
        Dim _adPresentacion = New AdPresentacion
        Try
            Return _adPresentacion.ObtenerItems()
        Catch ex As Exception
            Throw ex
        Finally
            _adPresentacion = Nothing
        End Try
    End Function
    Private Function PresentacionesValidas(ByVal _presentacion As List(Of EntidadNegocio.MMS.Presentacion)) As Boolean
        ' Only a Descripcion of Nothing fails here; an empty string passes, unlike in
        ' PresentacionValidos, which uses IsNullOrEmpty.
        If (From i In _presentacion
            Where i.Descripcion Is Nothing
            Select i.Descripcion).Count > 0 Then
            Throw New Exception("Existen datos o registros con información incompleta")
        Else
            Return True
        End If


    End Function

    '' <summary> 
    '' Metodo que verifica si existe valor duplicado
    '' </summary> 
    '' <param name="_lstPresentacion">EntidadNegocio.MMS.Presentacion</param>
    '' <param name="Descripcion">string</param>
    '' <returns>boolean</returns>
    Public Function DatoDuplicado(ByVal _lstPresentacion As List(Of EntidadNegocio.MMS.Presentacion), ByVal Descripcion As String) As Boolean
        ' The match ignores case and looks only at active entries. Every Descripcion and the
        ' argument must be non-Nothing, because ToUpper is called on them. The count includes the
        ' entry being checked if it is already in the list. For example, active "Caja" and "CAJA"
        ' give 2, so True.
        Dim _lstPresentacionValidar = _lstPresentacion.FindAll(Function(a) a.Descripcion.ToUpper() = Descripcion.ToUpper() And a.Estatus = EnumEstatus.Registro.Activo)
        If _lstPresentacionValidar.Count > 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' The method either throws or returns True. The empty-description check covers every row, but
    ''' the duplicate check groups only active rows. An inactive row may therefore repeat an active
    ''' description.
    ''' </summary>
    Public Function PresentacionValidos(ByVal _lstPresentacion As List(Of EntidadNegocio.MMS.Presentacion)) As Boolean
        'SE VALIDAR SI HAY MAESTROS CON REGISTROS INCOMPLETOS
        If (From f In _lstPresentacion
            Where String.IsNullOrEmpty(f.Descripcion)
            Select f).Count > 0 Then
            Throw New Exception("Existen datos o registros con información incompleta")
        End If
        'VALIDAR QUE NO EXISTAN MAESTROS DUPLICADOS 
        If (From i In _lstPresentacion.FindAll(Function(a)
                                                   Return a.Estatus = EnumEstatus.Registro.Activo
                                               End Function)
            Group By Descripcion = i.Descripcion.ToUpper()
                 Into j = Group
            Where j.Count > 1).Count > 0 Then
            Throw New Exception("Existen registros con datos repetidos")
        End If
        Return True
    End Function

    Public Function Guardar(ByVal _lstPresentacion As List(Of EntidadNegocio.MMS.Presentacion)) As Boolean
        Try
            Dim resultado As Boolean = False

            ' Rows with StatusEdicion Ninguno are unchanged and are excluded, so both validation
            ' and saving see only edited rows.
            Dim _lstPresentacionCrear = From f In _lstPresentacion
                                   Where f.StatusEdicion <> EnumEstatusEdicion.Ninguno Select f

            Dim lstCTipoCuenta = _lstPresentacionCrear.ToList

            If PresentacionValidos(lstCTipoCuenta) Then
                ' With nothing edited, it returns False without prompting the user or calling the
                ' data layer.
                If lstCTipoCuenta.Count = 0 Then
                    resultado = False
                    Return resultado
                End If
                If lstCTipoCuenta.Count > 0 Then
                    ' If the user answers No, resultado stays False. On Yes, the method returns
                    ' whatever the data layer's Guardar reports.
                    Dim result = MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If result = DialogResult.Yes Then
                        resultado = _adPresentacion.Guardar(ObtenerXml_Presentacion(lstCTipoCuenta))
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
    ''' Builds a MAESTROS root with one DETALLE per row whose Editable is True, so non-editable rows
    ''' are left out even though they were validated. BACTIVO is True only when Estatus is Activo.
    ''' </summary>
    Private Function ObtenerXml_Presentacion(ByVal _lstPresentacion As List(Of EntidadNegocio.MMS.Presentacion)) As XElement
        Try
            'GENERAR XML CON LA LISTA DE PRESENTACION 

            If _lstPresentacion.Count > 0 Then
                Return New XElement(XName.Get("MAESTROS"), From p In _lstPresentacion.FindAll(Function(a) a.Editable)
                                                                               Select New XElement(XName.Get("DETALLE"),
                                                                                New XElement(XName.Get("IPRESENTACION"), p.IDPresentacion),
                                                               New XElement(XName.Get("VDESCRIPCION"), p.Descripcion),
                                                               New XElement(XName.Get("BACTIVO"), IIf(p.Estatus = EnumEstatus.Registro.Activo, True, False)),
                                                               New XElement(XName.Get("BEDITABLE"), p.Editable)))
            Else
                ' For an empty list the root is named MAESTRO, holding one DETALLE whose four
                ' children all have empty-string values.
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
