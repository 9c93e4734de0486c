Imports System.Threading
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Imports LogicaNegocio.MMS
Imports Xunit

''' <summary>
''' What the purchasing tests share: answering the controllers' confirmation boxes, and the
''' suppliers, products and stock rows each test makes through the program's own calls.
''' </summary>
Friend Module Apoyo

    ''' <summary>
    ''' Runs accion while a watcher answers Yes to every message box it opens, as a user
    ''' confirming the save would.
    ''' </summary>
    Public Sub ConfirmandoMensajes(ByVal accion As Action)
        Dim terminado As Boolean = False
        Dim vigilante As New Thread(
            Sub()
                While Not Volatile.Read(terminado)
                    Dim abiertos As Form() = {}
                    Try
                        abiertos = Application.OpenForms.Cast(Of Form)().ToArray()
                    Catch ex As InvalidOperationException
                    End Try
                    For Each caja As Form In abiertos.Where(Function(f) f.GetType().Name.Contains("MessageBox") AndAlso f.Visible)
                        Try
                            caja.Invoke(Sub() caja.DialogResult = DialogResult.Yes)
                        Catch ex As Exception
                        End Try
                    Next
                    Thread.Sleep(50)
                End While
            End Sub)
        vigilante.IsBackground = True
        vigilante.Start()
        Try
            accion()
        Finally
            Volatile.Write(terminado, True)
            vigilante.Join()
        End Try
    End Sub

    ''' <summary>
    ''' A text no other test uses, for RIFs, codes and names.
    ''' </summary>
    Public Function Unico(ByVal prefijo As String) As String
        Return prefijo & Guid.NewGuid().ToString("N").Substring(0, 10).ToUpperInvariant()
    End Function

    ''' <summary>
    ''' A supplier saved as the supplier form saves a new one (its lists as the controller gives
    ''' them for a supplier not saved yet), read back by its RIF.
    ''' </summary>
    Public Function NuevoProveedor(Optional ByVal retencionIva As Decimal = 0) As Proveedor
        Dim ctrl As New CtrlProveedor()
        Dim proveedor As New Proveedor With {.Id = 0, .Rif = Unico("J-"), .Descripcion = Unico("DROGUERIA "),
                                             .Direccion = "AV. PRINCIPAL", .descripcionCiudad = "CARACAS",
                                             .Telefono = "02125550000", .CorreoElectronico = "compras@drogueria.test",
                                             .Estatus = EnumEstatus.Registro.Activo, .Rent = retencionIva}
        proveedor.Retencion.IdIVA = 1
        proveedor.TipoProveedor.ITipoProveedor = 1
        ConfirmandoMensajes(Sub() ctrl.Guardar(proveedor, ctrl.ObtenerComportamiento(0), New List(Of Producto),
                                               ctrl.ObtenerIntercambioElectronico(0), ctrl.ObtenerFormatoInventarioProveedor(0),
                                               ctrl.ObtenerFTP(0)))
        Return ctrl.ObtenerItemFull(proveedor.Rif, EnumBuscarPor.Proveedor.CodigoProveedor)
    End Function

    ''' <summary>
    ''' Products the supplier offers, made new from its imported inventory (name, price, units in
    ''' stock, commercial discount each), as the inventory import saves them.
    ''' </summary>
    Public Function ProductosImportados(ByVal idProveedor As Integer, ParamArray filas() As ImportarInventarioProveedor) As List(Of InventarioProveedor2)
        Dim resultado As String = New CtrlProveedor().ActualizarInvProveedor(filas.ToList(), idProveedor, 1)
        Assert.Equal(String.Empty, resultado)
        Dim inventario As List(Of InventarioProveedor2) = New CtrlOrdenCompra3().ObtenerInventarioProveedor(idProveedor, String.Empty)
        Return filas.Select(Function(f) inventario.Single(Function(i) i.ProductoDescripcion = f.Producto)).ToList()
    End Function

    Public Function Fila(ByVal nombre As String, ByVal precio As Decimal, ByVal existencia As Integer, Optional ByVal descuento As Decimal = 0) As ImportarInventarioProveedor
        Return New ImportarInventarioProveedor With {.Codigo = Unico("C"), .CodigoBarra = Unico("759"), .Producto = nombre,
                                                     .Precio = precio, .Existencia = existencia, .Descuento = descuento}
    End Function

    ''' <summary>
    ''' The units of a product in a location, as the inventory screens read them.
    ''' </summary>
    Public Function Existencia(ByVal idProducto As Integer, ByVal idUbicacion As Integer) As Integer
        Return New CtrlInventario().ObtenerInventario(idProducto, 0, 0, idUbicacion).Sum(Function(i) i.Cantidad)
    End Function

End Module
