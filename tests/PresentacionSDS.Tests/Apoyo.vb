Imports System.Data.SqlClient
Imports Dato.Conexion
Imports Presentacion.Plantilla

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the sales screen tests share: a user of their own logged in, a register of their own for
''' this station (the screens find it by the machine's name), driving a screen as the cashier does
''' (its buttons and menus, the message boxes and dialogs it opens answered) and reading the
''' database back.
''' </summary>
Friend Module Apoyo

    Public Const Serial As String = "Z1B8000029"

    Public Function Unico(ByVal prefijo As String) As String
        Return prefijo & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
    End Function

    ''' <summary>
    ''' A new active user, made as frmUsuario makes one, logged in as frmLogin leaves it.
    ''' </summary>
    Public Function IniciarSesion() As Usuario
        Dim ctrl As New LogicaNegocio.RALBETO.CtrlUsuario
        Dim sufijo As String = Unico("")
        ctrl.UsuarioActivo = New Usuario With {.Login = "C" & sufijo, .Nombre = "CAJERO " & sufijo,
            .Password = New Encriptacion().Encrypt("clave1234"), .Status = EnumEstatus.Registro.Activo, .CedulaRif = sufijo, .Email = ""}
        Assert.True(ctrl.Actualizar())
        ctrl.UsuarioActivo.Codigo = ctrl.ObtenerIdUsuarioPorLogin(ctrl.UsuarioActivo.Login)
        EntidadNegocio.CMS.Configuracion.Usuario = ctrl.UsuarioActivo
        Return ctrl.UsuarioActivo
    End Function

    ''' <summary>
    ''' The payment form named descripcion, made through 012 the first time it is asked for, with
    ''' its rate when one is given.
    ''' </summary>
    Public Function FormaDePago(ByVal descripcion As String, Optional ByVal tasa As Decimal = 0D) As TipoPago
        Dim ctrl As New LogicaNegocio.FMS.CtrlTipoPago()
        If ctrl.ObtenerItem(descripcion).IdTipoPago = 0 Then
            Dim forma As New TipoPago With {.Descripcion = descripcion, .Status = EnumEstatus.Registro.Activo,
                                            .Edicion = EnumEstatus.Edicion.NuevoRegistro}
            Responder(Sub() Assert.True(ctrl.Guardar(New List(Of TipoPago) From {forma})))
        End If
        If tasa > 0D Then
            Dim conTasa As TipoPago = ctrl.ObtenerItem(descripcion)
            conTasa.Tasa = tasa
            Responder(Sub() Assert.True(ctrl.GuardarListaTasas(New List(Of TipoPago) From {conTasa})))
        End If
        Return ctrl.ObtenerItem(descripcion)
    End Function

    ''' <summary>
    ''' A new register for this station, as the register screens configure it: the one it had
    ''' moves to another station name, the new one prints its own documents on an HKA printer and
    ''' takes the given payment forms, the first of them by default.
    ''' </summary>
    Public Function CajaDeEstaEstacion(ByVal ParamArray formas() As TipoPago) As Caja
        Dim ctrl As New CtrlCaja()
        Dim cajas As New List(Of Caja)
        Dim anterior As Caja = ctrl.ObtenerCajaPorEstacion(My.Computer.Name)
        If anterior IsNot Nothing Then
            anterior.NombreEstacion = Unico("ANTERIOR")
            cajas.Add(anterior)
        End If
        cajas.Add(New Caja With {.NumeroCaja = 0, .NombreEstacion = My.Computer.Name, .PullImpresion = True, .Estatus = True})
        Responder(Sub() Assert.True(ctrl.GuardarCaja(cajas)))
        Dim caja As Caja = ctrl.ObtenerCajaPorEstacion(My.Computer.Name)
        Assert.True(New CtrlImpresora().GuardarImpresoraCaja(caja.NumeroCaja, 2, "COM1", Serial, True))
        caja.ListaTipoPagos = formas.Select(Function(f, i) New TipoPago With {.IdTipoPago = f.IdTipoPago, .Seleccionado = True,
                                                                               .Tasa = If(f.FactorValor > 0D, f.FactorValor, 1D), .PtoVtaPredeterminado = (i = 0)}).ToList()
        Responder(Sub() Assert.True(ctrl.GuardarTipoPago(caja)))
        Return ctrl.ObtenerCajaPorEstacion(My.Computer.Name)
    End Function

    ''' <summary>
    ''' Opens the register with monto in its first payment form, as frmAperturaCaja saves it.
    ''' </summary>
    Public Function AbrirCaja(ByVal caja As Caja, ByVal monto As Decimal) As AperturaCaja
        Dim ctrl As New CtrlCaja()
        Dim lineas As List(Of TipoPago) = ctrl.ObtenerFormaPagoApertura(caja.NumeroCaja)
        For Each linea As TipoPago In lineas
            linea.NumeroCaja = caja.NumeroCaja
            linea.Usuario.Codigo = EntidadNegocio.CMS.Configuracion.Usuario.Codigo
        Next
        lineas(0).Apertura = monto
        Dim datos As New Caja With {.NumeroCaja = caja.NumeroCaja, .NombreEstacion = caja.NombreEstacion, .MontoApertura = monto,
                                    .EstatusCaja = "AB", .Usuario = EntidadNegocio.CMS.Configuracion.Usuario}
        Responder(Sub() Assert.True(ctrl.GuardarApertura(datos, lineas)))
        Return New CtrlAperturaCaja().ObtenerUltimaApertura(caja.NumeroCaja)
    End Function

    ''' <summary>
    ''' Shows a screen as the main window does (not modal) and lets its Load and Shown run.
    ''' </summary>
    Public Function Abrir(Of T As Form)(ByVal forma As T) As T
        forma.Show()
        For i As Integer = 1 To 5
            Application.DoEvents()
        Next
        Return forma
    End Function

    ''' <summary>
    ''' Runs accion while every message box it opens is answered with respuesta and every dialog
    ''' of a type in dialogos is handed, once, to its handler; returns the text of each message
    ''' box, caption first.
    ''' </summary>
    Public Function Responder(ByVal accion As Action, Optional ByVal respuesta As DialogResult = DialogResult.Yes,
                              Optional ByVal dialogos As Dictionary(Of Type, Action(Of Form)) = Nothing) As List(Of String)
        Dim mensajes As New List(Of String)
        Dim atendidos As New HashSet(Of Form)
        Using reloj As New Timer With {.Interval = 50}
            AddHandler reloj.Tick,
                Sub()
                    For Each abierta As Form In Application.OpenForms.Cast(Of Form)().ToList()
                        If atendidos.Contains(abierta) OrElse Not abierta.Visible Then Continue For
                        If abierta.GetType().Name.Contains("MessageBox") Then
                            atendidos.Add(abierta)
                            mensajes.Add(abierta.Text & ": " & TextoDe(abierta))
                            abierta.DialogResult = respuesta
                        ElseIf dialogos IsNot Nothing AndAlso dialogos.ContainsKey(abierta.GetType()) Then
                            atendidos.Add(abierta)
                            dialogos(abierta.GetType())(abierta)
                        End If
                    Next
                End Sub
            reloj.Start()
            accion()
        End Using
        Return mensajes
    End Function

    ''' <summary>
    ''' The message of a box: Mono's message box keeps it in a field of its own, not in a control.
    ''' </summary>
    Private Function TextoDe(ByVal caja As Form) As String
        Return String.Join(" ", caja.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).
                                Where(Function(f) f.FieldType Is GetType(String)).
                                Select(Function(f) CStr(f.GetValue(caja))))
    End Function

    ''' <summary>
    ''' The control of the form with that name, found as the designer named it.
    ''' </summary>
    Public Function Control(Of T As Control)(ByVal forma As Control, ByVal nombre As String) As T
        Return CType(forma.Controls.Find(nombre, True).Single(), T)
    End Function

    Public Sub Aceptar(ByVal forma As Form)
        Control(Of MenuAceptarCancelar)(forma, "MenuAceptarCancelar1").mstpItemAceptar.PerformClick()
    End Sub

    Public Sub Guardar(ByVal forma As Form)
        Control(Of MenuGuardarCancelar)(forma, "MenuGuardarCancelar1").mstpItemGuardar.PerformClick()
    End Sub

    ''' <summary>
    ''' Types a value in a grid cell as the cashier does: the cell is edited and the edit ends.
    ''' </summary>
    Public Sub Escribir(ByVal grid As DataGridView, ByVal fila As Integer, ByVal columna As String, ByVal valor As String)
        grid.CurrentCell = grid.Rows(fila).Cells(columna)
        grid.BeginEdit(True)
        If grid.EditingControl IsNot Nothing Then
            grid.EditingControl.Text = Convert.ToString(valor)
            grid.NotifyCurrentCellDirty(True)
        Else
            grid.CurrentCell.Value = valor
        End If
        grid.EndEdit()
    End Sub

    ''' <summary>
    ''' The first row of a query on the program's database, column by column.
    ''' </summary>
    Public Function Fila(ByVal sql As String, ParamArray parametros() As Object) As Dictionary(Of String, Object)
        Using conexion As New SqlConnection(New AccesoDatos().CadenaConexion)
            conexion.Open()
            Using comando As New SqlCommand(sql, conexion)
                For i As Integer = 0 To parametros.Length - 1
                    comando.Parameters.AddWithValue("@p" & i, parametros(i))
                Next
                Using lector As SqlDataReader = comando.ExecuteReader()
                    If Not lector.Read() Then Return Nothing
                    Dim valores As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                    For c As Integer = 0 To lector.FieldCount - 1
                        valores(lector.GetName(c)) = lector.GetValue(c)
                    Next
                    Return valores
                End Using
            End Using
        End Using
    End Function

End Module
