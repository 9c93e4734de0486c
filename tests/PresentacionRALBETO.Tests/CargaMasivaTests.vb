' Drives the client and supplier bulk-load forms end to end. Each test opens a form inside a
' Ventanas scope and queues an answer for the frmImportar dialog through Importar. It then presses
' the form's Importar and Procesar buttons. Finally it checks the messages the scope recorded and
' what the controllers read back by Rif. Importar must be called before the button that opens
' frmImportar, because it only registers a handler with v.Al.
Imports System.IO
Imports EntidadNegocio.FMS
Imports EntidadNegocio.MMS
Imports LogicaNegocio.FMS
Imports LogicaNegocio.MMS
Imports Presentacion.Plantilla

''' <summary>
''' The bulk loads: Importar opens frmImportar, Cargar Archivo reads the sheet Hoja1 of a small
''' book under Hojas/ and Procesar stores its rows through the controllers.
''' </summary>
Public Class CargaMasivaTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so IniciarSesion runs before every test in the
    ''' class.
    ''' </summary>
    Public Sub New()
        IniciarSesion()
    End Sub

    ''' <summary>
    ''' Answers frmImportar by loading each book in turn, as the user picks them, and accepts the
    ''' rows of the last one.
    ''' </summary>
    Friend Shared Sub Importar(ByVal v As Ventanas, ParamArray libros() As String)
        ' The handler is registered ahead of time and runs on the frmImportar instance once it
        ' appears. Each book path is given through v.Archivo before its btnImportar click, so the
        ' dialog reads the books in argument order.
        v.Al(Of frmImportar)(Sub(i)
                                 For Each libro As String In libros
                                     ' Books are resolved against the Hojas folder under the test
                                     ' output directory, so the sheet files have to be present
                                     ' there at run time.
                                     v.Archivo(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Hojas", libro))
                                     Control(Of Button)(i, "btnImportar").PerformClick()
                                 Next
                                 ' A single Aceptar follows all the books. The first test passes
                                 ' SinHoja1.xlsx ahead of Clientes.xls, which shows that a failing
                                 ' book does not stop the next one from loading.
                                 Control(Of Button)(i, "btnAceptar").PerformClick()
                             End Sub)
    End Sub

    <Fact>
    Public Sub CargaMasivaCliente_GuardaLosClientesDelLibroXls_YUnLibroSinHoja1DaElMensajeDeError()
        Using v As New Ventanas
            Dim f As New frmCargaMasivaCliente
            Usar(f, Sub()
                        ' SinHoja1.xlsx fails first and Clientes.xls is read next. Both answers
                        ' are queued before btnImportar opens the dialog.
                        Importar(v, "SinHoja1.xlsx", "Clientes.xls")
                        Control(Of Button)(f, "btnImportar").PerformClick()
                        ' Clientes.xls holds two client rows, the same two that are checked by Rif
                        ' after the scope ends.
                        Assert.Equal(2, Control(Of DataGridView)(f, "dgCargaMasivaCliente").Rows.Count)
                        Control(Of Button)(f, "btnProcesar").PerformClick()
                    End Sub)
            v.Verificar()
            Assert.True(v.Mostro("Imposible completar la operacion de importar datos desde excel. Detalle: El archivo no tiene la hoja Hoja1"))
            Assert.True(v.Mostro("Datos actualizados con éxito"))
        End Using
        ' Read back after the Ventanas scope has ended. The accented names show that the book's
        ' text is stored as written.
        Assert.Equal("JOSÉ MUÑOZ", New CtrlCliente().ObtenerItems("V00000011", EnumBuscarPor.Cliente.Rif).Single().Nombre)
        Assert.Equal("MARÍA PÉREZ", New CtrlCliente().ObtenerItems("V00000022", EnumBuscarPor.Cliente.Rif).Single().Nombre)
    End Sub

    <Fact>
    Public Sub CargaMasivaCliente_UnSegundoLibroSeSumaALosClientesDeLaTabla()
        Using v As New Ventanas
            Dim f As New frmCargaMasivaCliente
            Usar(f, Sub()
                        Importar(v, "Clientes.xls")
                        Control(Of Button)(f, "btnImportar").PerformClick()
                        Importar(v, "Clientes.xls")
                        Control(Of Button)(f, "btnImportar").PerformClick()
                        ' Two imports of the same two-row book give four rows, so a second book is
                        ' appended to the grid rather than replacing it, and repeated rows are not
                        ' merged here.
                        Assert.Equal(4, Control(Of DataGridView)(f, "dgCargaMasivaCliente").Rows.Count)
                    End Sub)
            v.Verificar()
        End Using
    End Sub

    <Fact>
    Public Sub CargaMasivaProveedor_CreaYActualizaPorRifLosProveedoresDelLibro()
        ' One supplier of the book is already there under another name.
        Assert.Equal("", New CtrlProveedor().ActualizarCargaMasivaProveedor(New List(Of CargaMasivaProveedor) From {
            New CargaMasivaProveedor With {.Rif = "J000000022", .Descripcion = "DROGUERIA VIEJA", .Direccion = "", .Ciudad = "", .Telefono = "", .Correo = ""}}))
        Using v As New Ventanas
            Dim f As New frmCargaMasivaProveedor
            Usar(f, Sub()
                        Importar(v, "Proveedores.xlsx")
                        Control(Of Button)(f, "btnImportar").PerformClick()
                        Control(Of Button)(f, "btnProcesar").PerformClick()
                    End Sub)
            v.Verificar()
            Assert.True(v.Mostro("Datos actualizados con éxito"))
        End Using
        ' J000000022 now carries the book's name and Single finds exactly one row, so Procesar
        ' updated the existing supplier by Rif instead of adding another.
        Assert.Equal("DROGUERIA NORTE", New CtrlProveedor().ObtenerItemsLight("J000000011", EnumBuscarPor.Proveedor.Rif).Single().Descripcion)
        Assert.Equal("DROGUERIA SUR", New CtrlProveedor().ObtenerItemsLight("J000000022", EnumBuscarPor.Proveedor.Rif).Single().Descripcion)
    End Sub

End Class
