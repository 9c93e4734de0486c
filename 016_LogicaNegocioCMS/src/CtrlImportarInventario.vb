' Imports products in bulk: a list of Producto is checked for blank required fields, each product
' is saved one by one through AdProducto while a Progreso event reports the position, and then the
' stocked items are sent together as one XML document to AdImportarInventario. Guardar drives the
' whole sequence. Validation throws rather than returning False, so bad input stops the import
' before any product is written.
Imports Dato.CMS
Imports Dato.MMS
Imports EntidadNegocio.CMS
Imports EntidadNegocio.MMS

Public Class CtrlImportarInventario

    ''' <summary>
    ''' Raised once per product, just before it is saved, with the list size and the 1-based
    ''' position; three products give (3,1), (3,2), (3,3).
    ''' </summary>
    Public Event Progreso(ByVal max As Integer, ByVal value As Integer)
    Private _adProducto As New Dato.MMS.AdProducto
    Private _adImportarInv As New AdImportarInventario


#Region "Metodos"

    Public Function ValidarDatos(ByVal _productos As List(Of Producto)) As Boolean
        Dim _blnRetVal As Boolean = True

        ' The first item with any blank field throws; Trim also turns Nothing into an empty
        ' string, so a missing value counts as blank. An empty list passes and returns True.
        For Each _item In _productos
            If Trim(_item.CodigoBarras) = "" Then
                _blnRetVal = False
            End If
            If Trim(_item.Codigo) = "" Then
                _blnRetVal = False
            End If
            If Trim(_item.Descripcion) = "" Then
                _blnRetVal = False
            End If

            If _blnRetVal = False Then
                Throw New Exception("Existen datos o registros con información incompleta")
            End If
        Next

        Return _blnRetVal

    End Function

    Public Function Guardar(ByVal _productos As List(Of Producto)) As Boolean
        Try

            If ValidarDatos(_productos) = True Then
                Dim _numProductos As Integer = 0
                For Each _item In _productos
                    _numProductos += 1
                    RaiseEvent Progreso(_productos.Count, _numProductos)
                    _adProducto.Guardar(_item)
                Next
                GuardarInventario(_productos)
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Builds one INVENTARIO element per product whose Cantidad is above zero. Products with zero
    ''' or negative quantity are still saved by Guardar but get no inventory row, and an empty
    ''' selection yields a bare IMPORTARINV root. Every row carries the current user's code from
    ''' Configuracion.
    ''' </summary>
    Private Function ObtenerXmlInventario(ByVal _productos As List(Of Producto)) As XElement
        Try
            Return <IMPORTARINV>
                       <%= From _item In _productos
                           Where _item.Cantidad > 0
                           Select New XElement("INVENTARIO",
                                       New XElement("IPRODUCTO", _item.Id),
                                       New XElement("NCOSTOBRUTO", _item.CostoBruto),
                                       New XElement("NCOSTONETO", _item.CostoNeto),
                                       New XElement("VLOTE", _item.Inventario.LoteCodigo),
                                       New XElement("DFECHAEXP", _item.Inventario.LoteFechaExpiracion),
                                       New XElement("IUBICACION", _item.Inventario.UbicacionId),
                                       New XElement("ICANTIDAD", _item.Cantidad),
                                       New XElement("IUSUARIO", Configuracion.Usuario.Codigo),
                                       New XElement("BTROQUELADO", _item.Troquelado))
                       %>
                   </IMPORTARINV>

        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function GuardarInventario(ByRef _productos As List(Of Producto)) As Boolean
        Try
            _adImportarInv.Incluir(ObtenerXmlInventario(_productos))
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region

End Class
