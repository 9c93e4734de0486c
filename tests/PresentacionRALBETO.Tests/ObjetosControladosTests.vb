' Registers a new controlled form through frmObjetosControlados, then checks the result in storage
' and in the frmAccesos dialog it opens. The name is typed in lower case with a unique suffix, and
' the assertions expect it stored in upper case with every operation active. The frmAccesos
' handler is registered with v.Al before the menu item is clicked. It only copies txtObjeto and
' closes the dialog.
Imports Presentacion.Plantilla

''' <summary>
''' frmObjetosControlados registers a controlled form (its name typed in upper case) with every
''' operation, and from there opens frmAccesos on the object just saved.
''' </summary>
Public Class ObjetosControladosTests

    Public Sub New()
        IniciarSesion()
    End Sub

    <Fact>
    Public Sub Nuevo_GuardaElObjetoYAbreSusAccesos()
        Dim sufijo As String = Unico()
        ' The Unico suffix keeps the reflection name unique, so the lookup by assembly and
        ' reflection finds only this run's object.
        Dim reflexion As String = "Presentacion.RALBETO.frmPrueba" & sufijo
        Dim objetoDeAccesos As String = Nothing
        Using v As New Ventanas
            Dim f As New frmObjetosControlados
            Usar(f, Sub()
                        Control(Of MenuMaestro)(f, "MenuMaestro").mstpItemNuevo.PerformClick()
                        Escribir(Control(Of TextBox)(f, "txtnombre"), "frmprueba" & sufijo.ToLower)
                        Control(Of ComboBox)(f, "cmbEnsamblado").Text = "Presentacion.RALBETO.dll"
                        Control(Of ComboBox)(f, "cmbReflexion").Text = reflexion
                        Control(Of ComboBox)(f, "cmbsistema").SelectedValue = "RALBETO"
                        Control(Of MenuMaestro)(f, "MenuMaestro").mstpItemGuardar.PerformClick()

                        v.Al(Of frmAccesos)(Sub(a)
                                                objetoDeAccesos = Control(Of TextBox)(a, "txtObjeto").Text
                                                a.Close()
                                            End Sub)
                        ' Asignar acceso is a drop-down item under Opciones, reached by name
                        ' through the menu's Items and then DropDownItems.
                        Dim opciones As ToolStripMenuItem = CType(Control(Of MenuStrip)(f, "MenuOpciones").Items("OpcionesToolStripMenuItem"), ToolStripMenuItem)
                        opciones.DropDownItems("AsignarAccesoAToolStripMenuItem").PerformClick()
                    End Sub)
            v.Verificar()
            Assert.True(v.Mostro("Registro Guardado con Exito"))
        End Using

        Dim ctrl As New CtrlObjetoControlado
        Dim id As Integer = ctrl.ObtenerIdObjetoPorEnsambladoyReflexion("Presentacion.RALBETO.dll", reflexion)
        Assert.NotEqual(0, id)
        ' The id is passed as text together with the IDFORMULARIO key to fetch just the saved
        ' object.
        Dim guardado As ObjetoControlado = ctrl.ObtenerListaObjControl(CStr(id), "IDFORMULARIO").Single()
        Assert.Equal("FRMPRUEBA" & sufijo, guardado.Objeto)
        Assert.True(guardado.ListaOperaciones.All(Function(o) o.Activa))
        Assert.Equal("FRMPRUEBA" & sufijo, objetoDeAccesos)
    End Sub

End Class
