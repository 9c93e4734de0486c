''' <summary>
''' frmEmpresa and frmSucursal: rows added with Insert, typed into the grid and saved with F10
''' through 016, then found again.
''' </summary>
Public Class EmpresaTests

    <Fact>
    Public Sub Empresa_SeAgregaGuardaYSeEncuentra()
        ' "J" plus nine unique characters gives a RIF that no earlier run has saved, so
        ' ObtenerItem finds only this company.
        Dim rif As String = "J" & Unico(9)
        Dim f As New frmEmpresa
        Dim mensajes As List(Of String) = MostrarDialogo(f,
            Sub()
                Dim grid As DataGridView = Control(Of DataGridView)(f, "dgEmpresas")
                ' Insert on the form adds an empty row, and the test takes it to be the last row
                ' of the grid.
                Tecla(f, Keys.Insert)
                Dim fila As Integer = grid.Rows.Count - 1
                Escribir(grid, fila, "Column1", rif)
                Escribir(grid, fila, "Column2", "DROGUERIA " & rif)
                ' Escribir types 123 as the text "123". It is read back below as the number
                ' CodRegenciaSanidad.
                Escribir(grid, fila, "Column3", 123)
                Tecla(f, Keys.F10)
                ' After saving the grid shows the stored companies again.
                Assert.Contains(rif, grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("Column1").Value)))
            End Sub)

        ' MostrarDialogo answered Yes to each box, in this order: the save confirmation, its
        ' success, then the closing question.
        Assert.Equal({"Guardar información: ¿Está seguro de guardar la información?",
                      "Guardar información: Información guardada con exito",
                      "Salir: ¿Está Seguro de Cerrar la Ventana?"}, mensajes)
        Dim guardada As Empresa = New CtrlEmpresa().ObtenerItem(rif)
        Assert.Equal("DROGUERIA " & rif, guardada.Nombre)
        Assert.Equal(123, guardada.CodRegenciaSanidad)
        ' No status was typed, so saving must have set the new company Activo on its own.
        Assert.Equal(EnumEstatus.Registro.Activo, guardada.Status)
    End Sub

    <Fact>
    Public Sub Empresa_RifRepetido_SeBorraYNoSeGuarda()
        Dim rif As String = "J" & Unico(9)
        Dim f As New frmEmpresa
        Dim mensajes As List(Of String) = MostrarDialogo(f,
            Sub()
                Dim grid As DataGridView = Control(Of DataGridView)(f, "dgEmpresas")
                For Each nombre As String In {"PRIMERA", "SEGUNDA"}
                    Tecla(f, Keys.Insert)
                    ' Column2 is written before Column1, so the RIF is the last value typed in
                    ' each row. In the second row that RIF repeats the first row's.
                    Escribir(grid, grid.Rows.Count - 1, "Column2", nombre & " " & rif)
                    Escribir(grid, grid.Rows.Count - 1, "Column1", rif)
                Next
                ' The form has emptied the repeated RIF in the second row's cell instead of
                ' keeping it.
                Assert.Equal("", CStr(grid.Rows(grid.Rows.Count - 1).Cells("Column1").Value))
                Tecla(f, Keys.F10)
            End Sub)

        ' F10 then reports repeated and incomplete data, and no save confirmation appears, so
        ' nothing is saved.
        Assert.Equal({"Error: Existen registros con datos repetidos",
                      "Error: Existen datos o registros con información incompleta",
                      "Salir: ¿Está Seguro de Cerrar la Ventana?"}, mensajes)
        ' Names that are Nothing are skipped before EndsWith. Neither "PRIMERA" nor "SEGUNDA" with
        ' this RIF may be stored.
        Assert.DoesNotContain(New CtrlEmpresa().ObtenerItems(), Function(e) e.Nombre IsNot Nothing AndAlso e.Nombre.EndsWith(rif))
    End Sub

    <Fact>
    Public Sub Sucursal_SeAgregaConSuEmpresaYCiudad_YSeEncuentra()
        Dim codigo As String = "S" & Unico(7)
        Dim f As New frmSucursal
        Dim mensajes As List(Of String) = MostrarDialogo(f,
            Sub()
                Dim grid As DataGridView = Control(Of DataGridView)(f, "dgSucursales")
                Tecla(f, Keys.Insert)
                Dim fila As Integer = grid.Rows.Count - 1
                ' colEmpresa and colCiudad are combo cells, so Escribir picks the items by value 1
                ' and 3. The asserts below expect FARMACIA and CARACAS in the test database.
                Escribir(grid, fila, "colEmpresa", 1)
                Escribir(grid, fila, "Column1", codigo)
                Escribir(grid, fila, "Column2", "SUCURSAL " & codigo)
                Escribir(grid, fila, "Column4", "AV. URDANETA")
                Escribir(grid, fila, "colCiudad", 3)
                Tecla(f, Keys.F10)
                Assert.Contains(codigo, grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("Column1").Value)))
            End Sub)

        Assert.Equal({"Guardar información: ¿Está seguro de guardar la información?",
                      "Guardar información: Información guardada con exito",
                      "Salir: ¿Está Seguro de Cerrar la Ventana?"}, mensajes)
        ' Single fails if the code was saved twice or not at all.
        Dim guardada As Sucursal = New CtrlSucursal().ObtenerItems().Single(Function(s) s.Codigo = codigo)
        Assert.Equal("SUCURSAL " & codigo, guardada.Descripcion)
        Assert.Equal("FARMACIA", guardada.Empresa.Nombre)
        Assert.Equal("CARACAS", guardada.Ciudad.Descripcion)
        ' The address is checked through ObtenerItem by the saved id.
        Assert.Equal("AV. URDANETA", New CtrlSucursal().ObtenerItem(guardada.Id).Direccion)
    End Sub

End Class
