Imports Dato.Conexion
Imports Utilidad.Excepcion

''' <summary>
''' One option of the older shell's menu: a branch (Items holds its options) or a form, opened by
''' its full type name (NombreVentana) from its assembly file (Ensamblado), handed Argumento when
''' its constructor takes one. Opcion is the option's code in the menu table.
''' </summary>
Public Class OpcionMenu

#Region "Propiedades"
    Public Property Items As New List(Of OpcionMenu)
    Public Property Texto As String = ""
    Public Property NombreVentana As String = ""
    Public Property Ensamblado As String = ""
    Public Property Opcion As Integer
    Public Property Argumento As String = ""
#End Region

End Class

''' <summary>
''' Reads the menu tree from the menu table (USP_CONMENUPRINCIPAL) when it is created and leaves it
''' in Opciones, whose Items are the menu's top branches.
''' </summary>
Public Class NodoMenu

    Public Sub New()
        Opciones = ObtenerMenu()
    End Sub

    ''' <summary>
    ''' Every option in the table, each hung from its parent (IOPCION_F, 0 for a top branch), in
    ''' the table's order.
    ''' </summary>
    Private Function ObtenerMenu() As OpcionMenu
        Dim _accesoDatos As New AccesoDatos
        Dim dr As IDataReader = Nothing
        Try
            Dim raiz As New OpcionMenu
            Dim opciones As New Dictionary(Of Integer, OpcionMenu)
            Dim padres As New List(Of KeyValuePair(Of OpcionMenu, Integer))
            dr = _accesoDatos.EjecutarProcedimiento("USP_CONMENUPRINCIPAL")
            While dr.Read
                Dim opcion As New OpcionMenu
                opcion.Opcion = dr.GetInt32(dr.GetOrdinal("IOPCION"))
                opcion.Texto = dr.GetString(dr.GetOrdinal("VTEXTO"))
                opcion.NombreVentana = dr.GetString(dr.GetOrdinal("VNOMBREVENTANA"))
                opcion.Ensamblado = dr.GetString(dr.GetOrdinal("VENSAMBLADO"))
                opcion.Argumento = dr.GetString(dr.GetOrdinal("VARGUMENTO"))
                opciones.Add(opcion.Opcion, opcion)
                padres.Add(New KeyValuePair(Of OpcionMenu, Integer)(opcion, dr.GetInt32(dr.GetOrdinal("IOPCION_F"))))
            End While
            For Each par In padres
                If opciones.ContainsKey(par.Value) Then
                    opciones(par.Value).Items.Add(par.Key)
                Else
                    raiz.Items.Add(par.Key)
                End If
            Next
            Return raiz
        Catch ex As Exception
            Call New Excepcion(Me.ToString & ".ObtenerMenu").RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerMenu" & ex.Message)
        Finally
            If dr IsNot Nothing Then dr.Close()
        End Try
    End Function

End Class

''' <summary>
''' The menu tree the last NodoMenu read.
''' </summary>
Public Module MenuPrincipal
    Public Property Opciones As OpcionMenu
End Module
