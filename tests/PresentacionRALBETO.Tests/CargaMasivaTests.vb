Imports EntidadNegocio.FMS
Imports EntidadNegocio.MMS
Imports LogicaNegocio.FMS
Imports LogicaNegocio.MMS
Imports Presentacion.Plantilla

''' <summary>
''' The bulk loads: Importar opens frmImportar, the sheet's rows come in through its CargarDatos
''' (what its Excel reader feeds; the OLE DB Excel providers are not on this machine) and Procesar
''' stores them through the controllers.
''' </summary>
Public Class CargaMasivaTests

    Public Sub New()
        IniciarSesion()
    End Sub

    ''' <summary>
    ''' Answers frmImportar with the sheet's rows, as read from a file, and accepts them.
    ''' </summary>
    Private Shared Sub Importar(ByVal v As Ventanas, ByVal columnas() As String, ParamArray filas()() As String)
        v.Al(Of frmImportar)(Sub(i)
                                 Dim hoja As New DataTable
                                 For Each columna As String In columnas
                                     hoja.Columns.Add(columna, GetType(String))
                                 Next
                                 For Each fila() As String In filas
                                     hoja.Rows.Add(fila)
                                 Next
                                 i.CargarDatos(hoja)
                                 i.MostrarDatos()
                                 Control(Of Button)(i, "btnAceptar").PerformClick()
                             End Sub)
    End Sub

    <Fact>
    Public Sub CargaMasivaCliente_GuardaLosClientesImportados()
        Dim rif As String = "V" & New Random().Next(10000000, 99999999)
        Using v As New Ventanas
            Dim f As New frmCargaMasivaCliente
            Usar(f, Sub()
                        Importar(v, {"Rif/Cedula", "Cliente", "Direccion", "Ciudad"}, {rif, "CLIENTE " & rif, "AV. BOLIVAR", "VALENCIA"})
                        Control(Of Button)(f, "btnImportar").PerformClick()
                        Assert.Equal(1, Control(Of DataGridView)(f, "dgCargaMasivaCliente").Rows.Count)
                        Control(Of Button)(f, "btnProcesar").PerformClick()
                    End Sub)
            v.Verificar()
            Assert.True(v.Mostro("Datos actualizados con éxito"))
        End Using
        Dim cliente As Cliente = New CtrlCliente().ObtenerItems(rif, EnumBuscarPor.Cliente.Rif).Single()
        Assert.Equal("CLIENTE " & rif, cliente.Nombre)
    End Sub

    <Fact>
    Public Sub CargaMasivaProveedor_CreaYActualizaPorRif()
        Dim rif As String = "J" & New Random().Next(10000000, 99999999)
        Dim columnas() As String = {"Rif", "Proveedor", "Direccion", "Ciudad", "Telefono", "Correo"}
        For Each nombre As String In {"DROGUERIA " & rif, "DROGUERIA NUEVA " & rif}
            Using v As New Ventanas
                Dim f As New frmCargaMasivaProveedor
                Usar(f, Sub()
                            Importar(v, columnas, {rif, nombre, "ZONA INDUSTRIAL", "MARACAY", "0243-5550000", "ventas@drogueria.test"})
                            Control(Of Button)(f, "btnImportar").PerformClick()
                            Control(Of Button)(f, "btnProcesar").PerformClick()
                        End Sub)
                v.Verificar()
                Assert.True(v.Mostro("Datos actualizados con éxito"))
            End Using
        Next
        Dim proveedor As Proveedor = New CtrlProveedor().ObtenerItemsLight(rif, EnumBuscarPor.Proveedor.Rif).Single()
        Assert.Equal("DROGUERIA NUEVA " & rif, proveedor.Descripcion)
    End Sub

End Class
