Imports System.IO
Imports System.Reflection

''' <summary>
''' The older shell's menu as NodoMenu reads it from the database: every option must name a screen
''' the shell can open (a FrmPlantilla with a constructor taking the option's argument, if any, in the assembly file
''' named beside the program) under a permission key the first user holds, inside a branch.
''' </summary>
Public Class MenuTests

    <Fact>
    Public Sub Menu_CadaOpcionNombraUnaFormaQueElPrimerUsuarioPuedeAbrir()
        Dim nodo As New NodoMenu
        Dim ramas As List(Of OpcionMenu) = MenuPrincipal.Opciones.Items
        Assert.NotEmpty(ramas)
        ObjetosControlados.BorrarObjetoControlado()
        Assert.True(New CtrlAcceso().CargarPermisos(1))
        Dim carpeta As String = AppDomain.CurrentDomain.BaseDirectory

        For Each rama As OpcionMenu In ramas
            ' A top option is shown only through an option under it.
            Assert.True(rama.Items.Count > 0, rama.Texto)
            For Each opcion As OpcionMenu In rama.Items
                Dim tipo As Type = Assembly.LoadFrom(Path.Combine(carpeta, opcion.Ensamblado)).GetType(opcion.NombreVentana)
                Assert.True(tipo IsNot Nothing, opcion.NombreVentana)
                Assert.True(tipo.IsSubclassOf(GetType(FrmPlantilla)), opcion.NombreVentana)
                Assert.True(tipo.GetConstructors().Any(Function(c) c.GetParameters().Length = If(opcion.Argumento = "", 0, 1)), opcion.NombreVentana)
                Assert.True(ObjetosControlados.VerificarPermiso((opcion.Ensamblado & opcion.NombreVentana).ToUpper, TipoAcceso.Habilitado) = 1, opcion.NombreVentana)
            Next
        Next
    End Sub

End Class
