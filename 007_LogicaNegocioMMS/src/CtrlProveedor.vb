' Provides the supplier business layer between the forms and the AdProveedor data-access object.
' Nearly every public method forwards its arguments to the matching AdProveedor call and rethrows
' any exception. Methods that send collections first turn them into XElement payloads through
' private ObtenerXml_ builders. Each builder emits one DETALLE child per item, or a single DETALLE
' with empty children when the list is empty. The Cargar methods fetch sedes, descuentos or
' atributos for a whole list of suppliers in one call keyed by an id XML, then split the results
' back onto each supplier. Guardar validates a supplier, asks the user to confirm through a modal
' dialog, and only then sends the supplier plus five XML payloads.
Imports System.Windows.Forms
Imports Dato.MMS
Imports EntidadNegocio.General
Imports EntidadNegocio.CMS
Imports EntidadNegocio.MMS

''' <summary>
''' Holds no state besides the data-access object. Every result comes from AdProveedor, and this
''' class adds only validation, confirmation and XML shaping.
''' </summary>
Public Class CtrlProveedor
    ''' <summary>
    ''' Created once in the constructor and used by every method; nothing reassigns it, so all calls
    ''' on one instance share the same AdProveedor.
    ''' </summary>
    Private _adProveedor As AdProveedor

    Sub New()
        _adProveedor = New AdProveedor()
    End Sub

    ''' <summary>
    ''' This overload takes no supplier id. The other two overloads narrow the query to one id or to
    ''' an id list sent as XML.
    ''' </summary>
    Public Function ObtenerAtributos() As List(Of Atributo)
        Try
            Return _adProveedor.ObtenerAtributos()
        Catch ex As Exception
            ' Every catch in this class rethrows, so errors are never swallowed or wrapped;
            ' callers must handle the exception themselves.
            Throw ex
        End Try
    End Function

    Public Function ObtenerComportamiento(ByVal idProveedor As Integer) As List(Of Comportamiento)
        Try
            Return _adProveedor.ObtenerComportamiento(idProveedor)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerAtributos(ByVal idProveedor As Integer) As List(Of Atributo)
        Try
            Return _adProveedor.ObtenerAtributos(idProveedor)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Sends the suppliers' ids as a PROVEEDORES XML built by ObtenerXml_IdProveedores. Ids of zero
    ''' or below are dropped and repeated ids are sent once. An empty list still sends an empty
    ''' PROVEEDORES element.
    ''' </summary>
    Public Function ObtenerAtributos(ByVal _proveedores As List(Of Proveedor)) As List(Of Atributo)
        Try
            Return _adProveedor.ObtenerAtributos(ObtenerXml_IdProveedores(_proveedores))
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns every supplier matched by texto under the chosen EnumBuscarPor.Proveedor criterion.
    ''' ObtenerItemLight and ObtenerItemFull run the same kind of search but return a single
    ''' Proveedor.
    ''' </summary>
    Public Function ObtenerItemsLight(ByVal texto As String, ByVal _buscarPor As EnumBuscarPor.Proveedor) As List(Of Proveedor)
        Try
            Return _adProveedor.ObtenerItemsLight(texto, _buscarPor)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerItemLight(ByVal texto As String, ByVal _buscarPor As EnumBuscarPor.Proveedor) As Proveedor
        Try
            Return _adProveedor.ObtenerItemLight(texto, _buscarPor)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerItemFull(ByVal texto As String, ByVal _buscarPor As EnumBuscarPor.Proveedor) As Proveedor
        Try
            Return _adProveedor.ObtenerItemFull(texto, _buscarPor)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns the data layer's string verdict for the id and rif pair unchanged; this method adds
    ''' no checks of its own.
    ''' </summary>
    Public Function ValidarDatosProveedor(ByVal idProveedor As Integer, ByVal rif As String) As String
        Try
            Return _adProveedor.ValidarDatosProveedor(idProveedor, rif)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Checks required fields in a fixed order and throws on the first gap, so the message names
    ''' only one field. For example, a supplier with empty Rif and empty Direccion reports Rif. It
    ''' never returns False: callers get True or an exception. A Nothing supplier fails with
    ''' NullReferenceException on the first check.
    ''' </summary>
    Public Function ProveedorValido(ByVal _proveedor As Proveedor) As Boolean
        If String.IsNullOrEmpty(_proveedor.Rif) Then Throw New Exception("Existen datos o registros con información incompleta: Rif")
        If String.IsNullOrEmpty(_proveedor.Descripcion) Then Throw New Exception("Existen datos o registros con información incompleta: Descripcion")
        If String.IsNullOrEmpty(_proveedor.Direccion) Then Throw New Exception("Existen datos o registros con información incompleta: Direccion Fiscal")
        ' Ciudad is tested only for Nothing, unlike the text fields above, so an empty
        ' descripcionCiudad string passes.
        If _proveedor.descripcionCiudad Is Nothing Then Throw New Exception("Existen datos o registros con información incompleta: Ciudad")

        Return True
    End Function

    ''' <summary>
    ''' The list parameters map one to one, in the same order, onto the XML payloads passed to
    ''' AdProveedor.Guardar. Every list must be non-Nothing, since each builder reads Count. Returns
    ''' True only when the user confirms and the data layer reports success.
    ''' </summary>
    Public Function Guardar(ByVal _proveedor As Proveedor, ByVal _listProveedor As List(Of Comportamiento), ByVal _listaProductoAsociado As List(Of Producto), ByVal _intercambioElectronico As List(Of IntercambioElectronico), ByVal _FormatoInventarioProveedor As List(Of FormatoExcelInventarioProveedor), ByVal _intercambioFTP As List(Of IntercambioFTP)) As Boolean
        Try
            Dim guardado As Boolean = False

            ' Validation comes before the dialog. An incomplete supplier therefore throws out of
            ' Guardar, through the rethrowing catch, without the user ever being asked.
            If ProveedorValido(_proveedor) Then
                ' MessageBox.Show is modal, so Guardar blocks until the user answers; choosing No
                ' leaves guardado False and nothing is sent.
                If MessageBox.Show("¿Está seguro de guardar la información?",
                    "Guardar información",
                    MessageBoxButtons.YesNo,
                    MessageBoxIcon.Question) = DialogResult.Yes Then
                    ' All five lists are serialized before the single data-layer call. An empty
                    ' list becomes one DETALLE with empty children rather than an empty root.
                    guardado = _adProveedor.Guardar(_proveedor, ObtenerXml_comportamiento(_listProveedor), ObtenerXml_ProductoAsociado(_listaProductoAsociado), ObtenerXml_ProveedorIntercambioelectronico(_intercambioElectronico),
                                                     ObtenerXml_FormatoInventarioProveedor(_FormatoInventarioProveedor), ObtenerXml_ProveedorIntercambioFTP(_intercambioFTP))
                End If
            Else : guardado = False
                MessageBox.Show("Se produjo un error al guardar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Return guardado
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerDescuentos() As List(Of DescuentoProveedor)
        Try
            Return _adProveedor.ObtenerDescuentos()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerDescuentos(ByVal idProveedor As Integer) As List(Of DescuentoProveedor)
        Try
            Return _adProveedor.ObtenerDescuentos(idProveedor)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerIntercambioElectronico(ByVal idProveedor As Integer) As List(Of IntercambioElectronico)
        Try
            Return _adProveedor.ObtenerIntercambioElectronico(idProveedor)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Takes the list ByRef but only reads it; ids are filtered and de-duplicated into XML before
    ''' the call.
    ''' </summary>
    Public Function ObtenerDescuentos(ByRef _proveedores As List(Of Proveedor)) As List(Of DescuentoProveedor)
        Try
            Return _adProveedor.ObtenerDescuentos(ObtenerXml_IdProveedores(_proveedores))
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The two public ObtenerSedes overloads differ in result type: with a supplier id they return
    ''' Sucursal rows, without arguments they return InventarioProveedor rows.
    ''' </summary>
    Public Function ObtenerSedes(ByVal idProveedor As Integer) As List(Of Sucursal)
        Try
            Return _adProveedor.ObtenerSedes(idProveedor)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerSedes() As List(Of InventarioProveedor)
        Try
            Return _adProveedor.ObtenerSedes()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Builds the id payload shared by the list-based queries. Example: suppliers with ids 5, 0, 5
    ''' and 8 give PROVEEDORES with two PROVEEDOR elements, IPROVEEDOR 5 and 8, because the zero id
    ''' is filtered out. The list is only read, never replaced, despite ByRef.
    ''' </summary>
    Private Function ObtenerXml_IdProveedores(ByRef _proveedores As List(Of Proveedor)) As XElement
        Try
            Dim ListaIdProveedores As New List(Of Integer)
            ' Where p.Id > 0 runs before Distinct, so suppliers without a positive id never reach
            ' the query and duplicates collapse to one id.
            ListaIdProveedores.AddRange(From p In _proveedores Where p.Id > 0 Select p.Id Distinct)

            Return New XElement("PROVEEDORES", (From id As Integer In ListaIdProveedores Select New XElement("PROVEEDOR", New XElement("IPROVEEDOR", id))))

        Catch ex As Exception
            ' Bare Throw rethrows the current exception, for example a NullReferenceException when
            ' the list or one of its items is Nothing.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Fills Sedes for every supplier from one data call instead of one call per supplier. Example:
    ''' for suppliers 3 and 7 with returned sedes referencing 3, 3 and 7, supplier 3 gets two sedes
    ''' and supplier 7 gets one.
    ''' </summary>
    Public Sub CargarSedesProveedores(ByRef _proveedores As List(Of Proveedor))
        Try
            Dim ListaSedes As New List(Of Sucursal)
            ' The list created on the previous line is discarded in favour of this result.
            ListaSedes = _adProveedor.ObtenerSedes(ObtenerXml_IdProveedores(_proveedores))
            For Each proveedor As Proveedor In _proveedores
                ' Reset first so every supplier ends with a non-Nothing list. Sedes loaded earlier
                ' are dropped, and a supplier with no match keeps this empty list.
                proveedor.Sedes = New List(Of Sucursal)
                ' Matching compares s.Referencia.Id with the supplier's Id. Duplicate supplier
                ' objects with the same Id each receive their own FindAll list.
                If ListaSedes.Exists(Function(s As Sucursal) s.Referencia.Id = proveedor.Id) Then
                    proveedor.Sedes = ListaSedes.FindAll(Function(s As Sucursal) s.Referencia.Id = proveedor.Id)
                End If
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Function ObtenerXml_ProveedorDescuento(ByVal _listaDescuento As List(Of DescuentoProveedor)) As XElement
        Try
            If _listaDescuento.Count > 0 Then
                Return New XElement("MAESTRO",
                                        From vListaDescuento As DescuentoProveedor In _listaDescuento
                                        Select New XElement("DETALLE",
                                                            New XElement("VDCTO", vListaDescuento.CodigoDescuento),
                                                            New XElement("NVALOR", vListaDescuento.Valor),
                                                            New XElement("BLINEAL", vListaDescuento.EsLineal),
                                                            New XElement("BGLOBAL", vListaDescuento.EsGlobal)
                                                           )
                                       )
            Else
                Dim _XmlDescuento As New XElement(XName.Get("MAESTRO", ""))
                Dim _XmlDetalleDescuento As New XElement(XName.Get("DETALLE", ""))
                _XmlDetalleDescuento.Add(New XElement(XName.Get("VDCTO", ""), ""))
                _XmlDetalleDescuento.Add(New XElement(XName.Get("NVALOR", ""), ""))
                _XmlDetalleDescuento.Add(New XElement(XName.Get("BLINEAL", ""), ""))
                _XmlDetalleDescuento.Add(New XElement(XName.Get("BGLOBAL", ""), ""))
                _XmlDescuento.Add(_XmlDetalleDescuento)

                Return _XmlDescuento
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Serializes electronic-exchange settings as MAESTRO, with one DETALLE per item holding
    ''' CODIGO, VDESCRIPCION and VALORDATOS. A Nothing list throws on Count.
    ''' </summary>
    Private Function ObtenerXml_ProveedorIntercambioelectronico(ByVal _intercambioElectronico As List(Of IntercambioElectronico)) As XElement
        Try
            If _intercambioElectronico.Count > 0 Then
                Return New XElement("MAESTRO",
                                        From vIntercambioElectronico As IntercambioElectronico In _intercambioElectronico
                                        Select New XElement("DETALLE",
                                                            New XElement("CODIGO", vIntercambioElectronico.Codigo),
                                                            New XElement("VDESCRIPCION", vIntercambioElectronico.Descripcion),
                                                            New XElement("VALORDATOS", vIntercambioElectronico.ValordeDatos)
                                                           )
                                       )
            Else
                ' Empty input still yields one DETALLE whose three children are empty strings,
                ' giving the payload the same shape as a one-item list.
                Dim _XmlIntercambioElectronico As New XElement(XName.Get("MAESTRO", ""))
                Dim _XmlDetalleIntercambioElectronico As New XElement(XName.Get("DETALLE", ""))
                _XmlDetalleIntercambioElectronico.Add(New XElement(XName.Get("CODIGO", ""), ""))
                _XmlDetalleIntercambioElectronico.Add(New XElement(XName.Get("VDESCRIPCION", ""), ""))
                _XmlDetalleIntercambioElectronico.Add(New XElement(XName.Get("VALORDATOS", ""), ""))
                _XmlIntercambioElectronico.Add(_XmlDetalleIntercambioElectronico)

                Return _XmlIntercambioElectronico
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Uses the same element names and empty-list handling as the electronic-exchange builder but
    ''' reads IntercambioFTP items. A change to one builder's element names does not carry over to
    ''' the other.
    ''' </summary>
    Private Function ObtenerXml_ProveedorIntercambioFTP(ByVal _intercambioFTP As List(Of IntercambioFTP)) As XElement
        Try
            If _intercambioFTP.Count > 0 Then
                Return New XElement("MAESTRO",
                                        From vIntercambioFTP As IntercambioFTP In _intercambioFTP
                                        Select New XElement("DETALLE",
                                                            New XElement("CODIGO", vIntercambioFTP.Codigo),
                                                            New XElement("VDESCRIPCION", vIntercambioFTP.Descripcion),
                                                            New XElement("VALORDATOS", vIntercambioFTP.ValordeDatos)
                                                           )
                                       )
            Else
                Dim _XmlIntercambioFTP As New XElement(XName.Get("MAESTRO", ""))
                Dim _XmlDetalleIntercambioFTP As New XElement(XName.Get("DETALLE", ""))
                _XmlDetalleIntercambioFTP.Add(New XElement(XName.Get("CODIGO", ""), ""))
                _XmlDetalleIntercambioFTP.Add(New XElement(XName.Get("VDESCRIPCION", ""), ""))
                _XmlDetalleIntercambioFTP.Add(New XElement(XName.Get("VALORDATOS", ""), ""))
                _XmlIntercambioFTP.Add(_XmlDetalleIntercambioFTP)

                Return _XmlIntercambioFTP
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Writes each Excel column mapping as DESCRIPCIONFORMATO, NOMBRECOLUMNAS and POSICION, taken
    ''' from DescripcionFormato, NombreColumna and Posicion.
    ''' </summary>
    Private Function ObtenerXml_FormatoInventarioProveedor(ByVal _FormatoInventarioProveedor As List(Of FormatoExcelInventarioProveedor)) As XElement
        Try
            If _FormatoInventarioProveedor.Count > 0 Then
                Return New XElement("MAESTRO",
                                        From vFormatoInventarioProveedor As FormatoExcelInventarioProveedor In _FormatoInventarioProveedor
                                        Select New XElement("DETALLE",
                                                            New XElement("DESCRIPCIONFORMATO", vFormatoInventarioProveedor.DescripcionFormato),
                                                            New XElement("NOMBRECOLUMNAS", vFormatoInventarioProveedor.NombreColumna),
                                                            New XElement("POSICION", vFormatoInventarioProveedor.Posicion)
                                                           )
                                       )
            Else
                ' For an empty list, one placeholder DETALLE with empty values is emitted, as in
                ' the other builders.
                Dim _XmlFormatoInventarioProveedor As New XElement(XName.Get("MAESTRO", ""))
                Dim _XmlDetalleFormatoInventarioProveedor As New XElement(XName.Get("DETALLE", ""))
                _XmlDetalleFormatoInventarioProveedor.Add(New XElement(XName.Get("DESCRIPCIONFORMATO", ""), ""))
                _XmlDetalleFormatoInventarioProveedor.Add(New XElement(XName.Get("NOMBRECOLUMNAS", ""), ""))
                _XmlDetalleFormatoInventarioProveedor.Add(New XElement(XName.Get("POSICION", ""), ""))
                _XmlFormatoInventarioProveedor.Add(_XmlDetalleFormatoInventarioProveedor)

                Return _XmlFormatoInventarioProveedor
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns the Producto rows linked to one supplier, the same item type that Guardar serializes
    ''' as associated products.
    ''' </summary>
    Public Function ObtenerProductosAsociados(ByVal idProveedor As Integer) As List(Of Producto)
        Try
            Return _adProveedor.ObtenerProductosAsociados(idProveedor)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Each associated product contributes its Id, IdProveedor, CodigoRef and ProductoAsociados
    ''' values under IPRODUCTO, IPROVEEDOR, VREFERENCIA and PERTENECE.
    ''' </summary>
    Private Function ObtenerXml_ProductoAsociado(ByVal _listaProductoAsociado As List(Of Producto)) As XElement
        Try
            If _listaProductoAsociado.Count > 0 Then
                Return New XElement("MAESTROS",
                                    From vListaProductoAsociado As Producto In _listaProductoAsociado
                                    Select New XElement("DETALLE",
                                                        New XElement("IPRODUCTO", vListaProductoAsociado.Id),
                                                        New XElement("IPROVEEDOR", vListaProductoAsociado.IdProveedor),
                                                        New XElement("VREFERENCIA", vListaProductoAsociado.CodigoRef),
                                                        New XElement("PERTENECE", vListaProductoAsociado.ProductoAsociados)
                                                       )
                                   )
            Else
                ' The placeholder detail keeps the four child names of the non-empty branch, each
                ' with an empty value.
                Dim _XmlProductoAsociado As New XElement(XName.Get("MAESTRO", ""))
                Dim _XmlDetalleProductoAsociado As New XElement(XName.Get("DETALLE", ""))
                _XmlDetalleProductoAsociado.Add(New XElement(XName.Get("IPRODUCTO", ""), ""))
                _XmlDetalleProductoAsociado.Add(New XElement(XName.Get("IPROVEEDOR", ""), ""))
                _XmlDetalleProductoAsociado.Add(New XElement(XName.Get("VREFERENCIA", ""), ""))
                _XmlDetalleProductoAsociado.Add(New XElement(XName.Get("PERTENECE", ""), ""))
                _XmlProductoAsociado.Add(_XmlDetalleProductoAsociado)

                Return _XmlProductoAsociado
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Maps each Comportamiento's Id, Descripcion and Valor to IPOSICION, VDESCRIPCION and VALOR.
    ''' The parameter name aside, the items are Comportamiento rows, not suppliers.
    ''' </summary>
    Private Function ObtenerXml_comportamiento(ByVal _listProveedor As List(Of Comportamiento)) As XElement
        Try
            If _listProveedor.Count > 0 Then
                Return New XElement("MAESTROS",
                                    From vProveedor As Comportamiento In _listProveedor
                                    Select New XElement("DETALLE",
                                                        New XElement("IPOSICION", vProveedor.Id),
                                                        New XElement("VDESCRIPCION", vProveedor.Descripcion),
                                                        New XElement("VALOR", vProveedor.Valor)
                                                       )
                                   )
            Else
                ' The empty-list branch emits one DETALLE with empty IPOSICION, VDESCRIPCION and
                ' VALOR.
                Dim _XmlProveedor As New XElement(XName.Get("MAESTRO", ""))
                Dim _XmlDetalleProveedor As New XElement(XName.Get("DETALLE", ""))
                _XmlDetalleProveedor.Add(New XElement(XName.Get("IPOSICION", ""), ""))
                _XmlDetalleProveedor.Add(New XElement(XName.Get("VDESCRIPCION", ""), ""))
                _XmlDetalleProveedor.Add(New XElement(XName.Get("VALOR", ""), ""))
                _XmlProveedor.Add(_XmlDetalleProveedor)

                Return _XmlProveedor
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Uses the same batch-then-split approach as CargarSedesProveedores, matching on
    ''' d.Proveedor.Id. Afterwards every supplier's Descuentos is a fresh list, empty when nothing
    ''' matched.
    ''' </summary>
    Public Sub CargarDescuentosProveedores(ByRef _proveedores As List(Of Proveedor))
        Try
            Dim ListaDescuentos As New List(Of DescuentoProveedor)
            ' Overload resolution picks the List(Of Proveedor) version, which sends the filtered,
            ' de-duplicated id XML.
            ListaDescuentos = ObtenerDescuentos(_proveedores)
            For Each proveedor As Proveedor In _proveedores
                proveedor.Descuentos = New List(Of DescuentoProveedor)
                If ListaDescuentos.Exists(Function(d As DescuentoProveedor) d.Proveedor.Id = proveedor.Id) Then
                    proveedor.Descuentos = ListaDescuentos.FindAll(Function(d As DescuentoProveedor) d.Proveedor.Id = proveedor.Id)
                End If
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Loads attributes for all suppliers in one call and assigns each supplier its entries by
    ''' c.Referencia.Id. Every supplier's Atributos is replaced with a new list, empty when nothing
    ''' matched.
    ''' </summary>
    Public Sub CargarAtributosProveedores(ByRef _proveedores As List(Of Proveedor))
        Try
            Dim ListaAtributos As New List(Of Atributo)
            ' Distinct here uses Proveedor's default equality. Repeated ids are collapsed anyway
            ' when the id XML is built, and the loop below still visits every item of the original
            ' list.
            ListaAtributos = ObtenerAtributos(_proveedores.Distinct.ToList)
            For Each proveedor As Proveedor In _proveedores
                proveedor.Atributos = New List(Of Atributo)
                If ListaAtributos.Exists(Function(c As Atributo) c.Referencia.Id = proveedor.Id) Then
                    proveedor.Atributos = ListaAtributos.FindAll(Function(c As Atributo) c.Referencia.Id = proveedor.Id)
                End If
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' This and the two following Actualizar methods take only the supplier id and return nothing;
    ''' any failure surfaces as a rethrown exception.
    ''' </summary>
    Public Sub ActualizarInventarioProveedor(ByVal idProveedor As Integer)
        Try
            _adProveedor.ActualizarInventarioProveedor(idProveedor)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub ActualizarCatalogoProveedor(ByVal idProveedor As Integer)
        Try
            _adProveedor.ActualizarCatalogoProveedor(idProveedor)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub ActualizarFacturaProveedor(ByVal idProveedor As Integer)
        Try
            _adProveedor.ActualizarFacturaProveedor(idProveedor)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Function ObtenerProveedor() As List(Of Proveedor)
        Try
            Return _adProveedor.ObtenerProveedor()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns the Excel column mappings stored for one supplier, the same
    ''' FormatoExcelInventarioProveedor type Guardar serializes.
    ''' </summary>
    Public Function ObtenerFormatoInventarioProveedor(ByVal idProveedor As Integer) As List(Of FormatoExcelInventarioProveedor)
        Try
            Return _adProveedor.ObtenerFormatoInventarioProveedor(idProveedor)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerRetencionesISLR() As List(Of Retencion)
        Try
            Return _adProveedor.ObtenerRetencionesISLR()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Sends the imported inventory rows as XML, passes the supplier id and the Activar value
    ''' through unchanged, and returns the data layer's string.
    ''' </summary>
    Public Function ActualizarInvProveedor(ByVal _lista As List(Of ImportarInventarioProveedor), ByVal _IdProveedor As Integer, ByVal Activar As Integer) As String
        Try
            Return _adProveedor.ActualizarInvProveedor(ObtenerXml_InventarioProveedor(_lista), _IdProveedor, Activar)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Writes six fields per row: Codigo, CodigoBarra, Precio, Existencia, Descuento and Producto.
    ''' ActualizarInvProveedor and MensajeInventarioProveedor share this builder, so both send the
    ''' same payload for the same list.
    ''' </summary>
    Private Function ObtenerXml_InventarioProveedor(ByVal _lista As List(Of ImportarInventarioProveedor)) As XElement
        Try
            If _lista.Count > 0 Then
                Return New XElement("MAESTRO",
                                        From vImportarInventarioProveedor As ImportarInventarioProveedor In _lista
                                        Select New XElement("DETALLE",
                                                            New XElement("CODIGO", vImportarInventarioProveedor.Codigo),
                                                            New XElement("CODIGOBARRA", vImportarInventarioProveedor.CodigoBarra),
                                                            New XElement("PRECIO", vImportarInventarioProveedor.Precio),
                                                            New XElement("EXISTENCIA", vImportarInventarioProveedor.Existencia),
                                                            New XElement("DESCUENTO", vImportarInventarioProveedor.Descuento),
                                                            New XElement("PRODUCTO", vImportarInventarioProveedor.Producto)
                                                           )
                                       )
            Else
                ' An empty import still produces one DETALLE with six empty children.
                Dim _XmlInventarioProveedor As New XElement(XName.Get("MAESTRO", ""))
                Dim _XmlDetalleInventarioProveedor As New XElement(XName.Get("DETALLE", ""))
                _XmlDetalleInventarioProveedor.Add(New XElement(XName.Get("CODIGO", ""), ""))
                _XmlDetalleInventarioProveedor.Add(New XElement(XName.Get("CODIGOBARRA", ""), ""))
                _XmlDetalleInventarioProveedor.Add(New XElement(XName.Get("PRECIO", ""), ""))
                _XmlDetalleInventarioProveedor.Add(New XElement(XName.Get("EXISTENCIA", ""), ""))
                _XmlDetalleInventarioProveedor.Add(New XElement(XName.Get("DESCUENTO", ""), ""))
                _XmlDetalleInventarioProveedor.Add(New XElement(XName.Get("PRODUCTO", ""), ""))
                _XmlInventarioProveedor.Add(_XmlDetalleInventarioProveedor)

                Return _XmlInventarioProveedor
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' Both retention lists, ISLR and IVA, come back as Retencion items from separate data-layer
    ''' calls.
    ''' </summary>
    Public Function ObtenerRetencionesIVA() As List(Of Retencion)
        Try
            Return _adProveedor.ObtenerRetencionesIVA()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Builds the same inventory XML as ActualizarInvProveedor but calls a different data-layer
    ''' method with no Activar argument, and returns its string.
    ''' </summary>
    Public Function MensajeInventarioProveedor(ByVal _lista As List(Of ImportarInventarioProveedor), ByVal idProveedor As Integer) As String
        Try
            Return _adProveedor.MensajeInventarioProveedor(ObtenerXml_InventarioProveedor(_lista), idProveedor)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Converts the bulk supplier rows through ObtenerXml_ListaPrecio and returns the data layer's
    ''' string result.
    ''' </summary>
    Public Function ActualizarCargaMasivaProveedor(ByVal _listProveedor As List(Of CargaMasivaProveedor)) As String
        Try
            Return _adProveedor.ActualizarCargaMasivaProveedor(ObtenerXml_ListaPrecio(_listProveedor))
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Despite its name, reads CargaMasivaProveedor rows. It writes Rif, Descripcion, Direccion,
    ''' Ciudad, Telefono and Correo as RIF, PROVEEDOR, DIRECCIONFISCAL, CUIDAD, TELEFONO and CORREO.
    ''' </summary>
    Private Function ObtenerXml_ListaPrecio(ByVal _listProveedor As List(Of CargaMasivaProveedor)) As XElement
        Try
            If _listProveedor.Count > 0 Then
                Return New XElement("MAESTRO",
                                      From vListaProveedores As CargaMasivaProveedor In _listProveedor
                                      Select New XElement("DETALLE",
                                                          New XElement("RIF", vListaProveedores.Rif),
                                                          New XElement("PROVEEDOR", vListaProveedores.Descripcion),
                                                          New XElement("DIRECCIONFISCAL", vListaProveedores.Direccion),
                                                          New XElement("CUIDAD", vListaProveedores.Ciudad),
                                                          New XElement("TELEFONO", vListaProveedores.Telefono),
                                                          New XElement("CORREO", vListaProveedores.Correo)
                                   )
                               )
            Else
                ' The empty-list branch emits one DETALLE carrying the same six child names with
                ' empty values.
                Dim _XmlListaPrecio As New XElement(XName.Get("MAESTRO", ""))
                Dim _XmlDetalleListaPrecio As New XElement(XName.Get("DETALLE", ""))
                _XmlDetalleListaPrecio.Add(New XElement(XName.Get("RIF", ""), ""))
                _XmlDetalleListaPrecio.Add(New XElement(XName.Get("PROVEEDOR", ""), ""))
                _XmlDetalleListaPrecio.Add(New XElement(XName.Get("DIRECCIONFISCAL", ""), ""))
                _XmlDetalleListaPrecio.Add(New XElement(XName.Get("CUIDAD", ""), ""))
                _XmlDetalleListaPrecio.Add(New XElement(XName.Get("TELEFONO", ""), ""))
                _XmlDetalleListaPrecio.Add(New XElement(XName.Get("CORREO", ""), ""))
                _XmlListaPrecio.Add(_XmlDetalleListaPrecio)

                Return _XmlListaPrecio
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerTipoProveedor() As List(Of TipoProveedor)
        Try
            Return _adProveedor.ObtenerTipoProveedor()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' ObtenerProveedor and ObtenerProveedores each return a supplier list from a separate
    ''' data-layer method; this class treats them no differently.
    ''' </summary>
    Public Function ObtenerProveedores() As List(Of Proveedor)
        Try
            Return _adProveedor.ObtenerProveedores()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns the FTP exchange settings for one supplier as IntercambioFTP items, the same type
    ''' Guardar accepts for its FTP payload.
    ''' </summary>
    Public Function ObtenerFTP(ByVal idProveedor As Integer) As List(Of IntercambioFTP)
        Try
            Return _adProveedor.ObtenerFTP(idProveedor)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
