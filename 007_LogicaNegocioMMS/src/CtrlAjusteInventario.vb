' Acts as a pass-through layer between callers and AdAjusteInventario for inventory adjustments,
' mostly forwarding each query straight to the data-access object and returning its result. Saving
' works in two ways, and each turns a list of AjusteInventarioDet into an XElement before handing
' it over with an OrigenAjuste value. Incluir builds an AJUSTEINV document of INVENTARIO rows
' carrying price, lot, source and destination locations and a die-cut flag. Aceptar first asks the
' user to confirm in a Windows Forms dialog and then sends a MAESTROS document of DETALLE rows
' carrying location, adjustment quantity and an observation. Every Catch rethrows, so data-layer
' errors reach the caller unchanged.
Imports Dato.MMS
Imports EntidadNegocio.MMS
Imports EntidadNegocio.General
Imports Dato.General
Imports EntidadNegocio.CMS
Imports System.Windows.Forms
Imports System.Xml.Linq
''' <summary>
''' Clase con descripcion de la tabla ajusteinventario para la invocación a métodos
''' del acceso a datos
''' </summary>
Public Class CtrlAjusteInventario
    ''' <summary>
    ''' Shared data-access instance used by most methods here; ObtenerMotivos and Incluir create
    ''' their own AdAjusteInventario instead of using this field.
    ''' </summary>
    Private _adAjusteInventario As New AdAjusteInventario()

    ''' <summary>
    ''' Permite obtener los motivos de ajuste
    ''' </summary>
    Public Function ObtenerMotivos() As List(Of EntidadNegocio.General.Atributo)
        Try
            ' A new data-access object is created on each call rather than reusing the class
            ' field.
            Dim _adAjuste As New AdAjusteInventario()
            Return _adAjuste.ObtenerMotivos()
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Permite Obtener los Motivos Ajuste.
    ''' </summary>
    Public Function ObtenerMotivoAjuste() As List(Of MotivoAjuste)
        Try
            Return _adAjusteInventario.ObtenerMotivoAjuste()
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Devuelve el xml del maestro de ajuste inventario
    ''' para el envío a base de datos
    ''' </summary>
    Private Function ObtenerXmlInventario(ByVal _inventario As List(Of AjusteInventarioDet)) As XElement
        Try
            ' XElement enumerates the query as it is built, so a Nothing list or a detail whose
            ' Producto is Nothing fails here, inside the Try, and is rethrown. Each detail becomes
            ' one INVENTARIO element. BTROQUELADO is written as 1 when ProductoTroquelado is True
            ' and 0 otherwise, so a die-cut item gives <BTROQUELADO>1</BTROQUELADO>. The product
            ' id comes from the nested Producto.Id, not from ProductoId as in
            ' CrearXmlAjusteInventario.
            Return New XElement("AJUSTEINV", From _inv As AjusteInventarioDet In _inventario
                                                   Select New XElement("INVENTARIO",
                                                                   New XElement("IPRODUCTO",
                                                                       _inv.Producto.Id),
                                                                   New XElement("NPRECIO",
                                                                       _inv.Precio),
                                                                   New XElement("ILOTE",
                                                                       _inv.LoteId),
                                                                   New XElement("IUBICACIONENTRADA",
                                                                       _inv.UbicacionDestinoId),
                                                                    New XElement("IUBICACIONSALIDA",
                                                                       _inv.UbicacionOrigenId),
                                                                   New XElement("IMOTIVO",
                                                                        _inv.MotivoID),
                                                                    New XElement("ICANTIDAD",
                                                                        _inv.Cantidad),
                                                                     New XElement("BTROQUELADO",
                                                                        IIf(_inv.ProductoTroquelado = True, 1, 0))))
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Permite gestionar el ajuste de inventarios.
    ''' <param name="_inventario">recibe un objeto con los datos correspondientes al ajuste</param>
    ''' <returns>booleano</returns>
    ''' </summary>
    Public Function Incluir(ByVal _inventario As List(Of AjusteInventarioDet), _origen As EnumTipos.OrigenAjuste) As Boolean
        Try
            ' This local hides the class field of the same name, so the call below goes through a
            ' fresh instance.
            Dim _adAjusteInventario As New AdAjusteInventario()
            ' An empty list gives an AJUSTEINV element with no children, and it is still sent to
            ' the data layer.
            Dim _xml As XElement = ObtenerXmlInventario(_inventario)
            ' The result is assigned to the function name, and that value is what the Return below
            ' hands back.
            Incluir = _adAjusteInventario.Incluir(_xml, _origen)

        Catch ex As Exception
            Throw
        End Try
        Return Incluir
    End Function

    ''' <summary>
    ''' Permite obtener los items del ajuste.
    ''' </summary>
    Public Function ObtenerItemsInventario(ByVal texto As String, _buscarPor As EntidadNegocio.General.EnumBuscarPor.Inventario) As List(Of Inventario)
        Try
            ' Forwards the search text and criterion unchanged; any filtering is done by the data
            ' layer.
            Return _adAjusteInventario.ObtenerItemsInventario(texto, _buscarPor)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Permite obtener el inventario por producto
    ''' </summary>
    Public Function ObtenerInventario(ByVal idProducto As Integer) As Inventario
        Try
            Return _adAjusteInventario.ObtenerInventario(idProducto)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Permite Obtener los items del inventario 
    ''' </summary>
    Public Function ObtenerItemsInv() As List(Of Inventario)
        Try
            Return _adAjusteInventario.ObtenerItemsInv()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Permite aceptar la información del ajuste
    ''' </summary>
    ''' <returns>Boolean</returns>
    Public Function Aceptar(ByVal _listaAjusteInvDet As List(Of AjusteInventarioDet), _origen As EnumTipos.OrigenAjuste) As Boolean
        Try
            Dim _aceptado As Boolean = False
            ' An empty list never reaches the data layer or the confirmation dialog. A list that
            ' is Nothing throws here and is rethrown.
            If _listaAjusteInvDet.Count > 0 Then
                ' The call blocks until the user answers, so Aceptar has to run where a Windows
                ' Forms message box can be shown. Answering No leaves _aceptado False and sends
                ' nothing.
                If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                    ' Only after a Yes is the MAESTROS document built and passed on, and the data
                    ' layer's Boolean becomes the result.
                    _aceptado = _adAjusteInventario.Aceptar(CrearXmlAjusteInventario(_listaAjusteInvDet), _origen)
                End If
            Else
                ' An empty list shows this error box and returns False without asking for
                ' confirmation.
                MessageBox.Show("Se produjo un error al guardar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                _aceptado = False
            End If
            Return _aceptado
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Builds the MAESTROS document used by Aceptar, one DETALLE per detail, with the fields
    ''' IPRODUCTO, IUBICACION, ILOTE, ICANTIDAD, IAJUSTE, IMOTIVO and VOBSERVACION in that order.
    ''' </summary>
    Private Function CrearXmlAjusteInventario(ByVal _listaAjusteInvDet As List(Of AjusteInventarioDet)) As XElement
        Try
            If _listaAjusteInvDet.Count > 0 Then
                ' Unlike the Incluir document, this one takes the product from ProductoId and a
                ' single location from UbicacionId. It sends both the current quantity (Cantidad)
                ' and the adjustment quantity (AjusteCantidad), plus the free-text observation.
                Return New XElement("MAESTROS", From _inv As AjusteInventarioDet In _listaAjusteInvDet
                                                Select New XElement("DETALLE",
                                                New XElement("IPRODUCTO", _inv.ProductoId),
                                                New XElement("IUBICACION", _inv.UbicacionId),
                                                New XElement("ILOTE", _inv.LoteId),
                                                New XElement("ICANTIDAD", _inv.Cantidad),
                                                New XElement("IAJUSTE", _inv.AjusteCantidad),
                                                New XElement("IMOTIVO", _inv.MotivoID),
                                                New XElement("VOBSERVACION", _inv.Observacion)))

            Else
                ' For an empty list, the method builds one DETALLE whose seven children carry no
                ' values, keeping the same element names and order as the filled-in case.
                Dim _xml As New System.Xml.Linq.XElement(System.Xml.Linq.XName.Get("MAESTROS", ""))
                Dim _maestro As New System.Xml.Linq.XElement(System.Xml.Linq.XName.Get("DETALLE", ""))
                Dim _codigo As New System.Xml.Linq.XElement(System.Xml.Linq.XName.Get("IPRODUCTO", ""))
                _codigo.Add("")
                _maestro.Add(_codigo)
                Dim _ubicacion As New System.Xml.Linq.XElement(System.Xml.Linq.XName.Get("IUBICACION", ""))
                _ubicacion.Add("")
                _maestro.Add(_ubicacion)
                Dim _lote As New System.Xml.Linq.XElement(System.Xml.Linq.XName.Get("ILOTE", ""))
                _lote.Add("")
                _maestro.Add(_lote)
                Dim _cantidad As New System.Xml.Linq.XElement(System.Xml.Linq.XName.Get("ICANTIDAD", ""))
                _cantidad.Add("")
                _maestro.Add(_cantidad)
                Dim _ajuste As New System.Xml.Linq.XElement(System.Xml.Linq.XName.Get("IAJUSTE", ""))
                _ajuste.Add("")
                _maestro.Add(_ajuste)
                Dim _motivo As New System.Xml.Linq.XElement(System.Xml.Linq.XName.Get("IMOTIVO", ""))
                _motivo.Add("")
                _maestro.Add(_motivo)
                Dim _obs As New System.Xml.Linq.XElement(System.Xml.Linq.XName.Get("VOBSERVACION", ""))
                _obs.Add("")
                _maestro.Add(_obs)
                ' The single placeholder DETALLE is attached only after all seven children have
                ' been added to it.
                _xml.Add(_maestro)

                Return _xml
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Permite obtener los lotes a partir de un producto
    ''' @param: Entero representa el id del producto
    ''' </summary>
    ''' <returns>Lista de Lotes</returns>
    Public Function ObtenerLotes(ByVal idProducto As Integer) As List(Of Lote)
        Try
            ' Returns the lots of the given product id exactly as the data layer supplies them.
            Return _adAjusteInventario.ObtenerLotes(idProducto)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Función que devuelve el número de ajustes realizados.
    ''' </summary>
    Public Function ObtenerItemsAjusteInvCab() As List(Of AjusteInventarioCab)
        Try
            ' Called without arguments, so the data layer decides which adjustment headers are
            ' returned.
            Return _adAjusteInventario.ObtenerItemsAjusteInvCab
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Función que devuelve el número de ajustes realizados por criterio de búsqueda y texto
    ''' </summary>
    Public Function ObtenerItemsAjusteCab(ByVal texto As String, _buscarPor As EntidadNegocio.General.EnumBuscarPor.Inventario) As List(Of AjusteInventarioCab)
        Try
            ' Same search pattern as ObtenerItemsInventario, but it returns adjustment headers
            ' (AjusteInventarioCab) instead of inventory items.
            Return _adAjusteInventario.ObtenerItemsAjusteCab(texto, _buscarPor)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Función que devuelve los detalles de Ajuste
    ''' </summary>
    Public Function ObtenerAjusteInvDet(idAjuste As Integer) As List(Of AjusteInventarioDet)
        Try
            ' Returns the detail lines of one adjustment, identified by the header id idAjuste.
            Return _adAjusteInventario.ObtenerAjusteInvDet(idAjuste)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
