''' <summary>
''' Plain calculator of the payment screens: the operation typed (numbers with + - * / and
''' parentheses) is worked out as it is typed, and the result is raised to the caller through
''' Resultado, like its siblings frmCalculadoraCTicket and frmCalculadoraDenominacion.
''' </summary>
Public Class frmCalculadora

#Region "Eventos"
    Public Event Resultado(ByVal Resultado)
#End Region

#Region "Variables Privadas"
    Private _totalfactura As Double
#End Region

#Region "Constructor"
    Public Sub New(ByVal TotalFactura As Double)
        InitializeComponent()
        _totalfactura = TotalFactura
    End Sub
#End Region

#Region "Metodos"
    ''' <summary>
    ''' Works out the operation typed; an incomplete or invalid one leaves the result empty.
    ''' </summary>
    Private Sub Calcular()
        Try
            Dim valor As Double = Convert.ToDouble(New DataTable().Compute(txtOperacion.Text.Replace(",", "."), ""))
            txtResultado.Text = Format(valor, "###,###0.00")
        Catch
            txtResultado.Text = String.Empty
        End Try
    End Sub
#End Region

#Region "Eventos del Formulario"
    Private Sub frmCalculadora_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        txtOperacion.Text = _totalfactura.ToString(Globalization.CultureInfo.InvariantCulture)
        txtOperacion.Focus()
        txtOperacion.SelectAll()
    End Sub

    Private Sub frmCalculadora_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        MenuAceptarCancelar1.TeclaPresionada(e.KeyCode)
    End Sub

    Private Sub txtOperacion_TextChanged(sender As Object, e As EventArgs) Handles txtOperacion.TextChanged
        Calcular()
    End Sub
#End Region

#Region "Eventos de la botonera"
    Private Sub MenuAceptarCancelar1_MenuAceptar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuAceptar
        If txtResultado.Text = String.Empty Then Exit Sub
        RaiseEvent Resultado(CDbl(txtResultado.Text))
        Me.Close()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuCancelar(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuCancelar
        txtOperacion.Clear()
        txtOperacion.Focus()
    End Sub

    Private Sub MenuAceptarCancelar1_MenuSalir(sender As Object, e As EventArgs) Handles MenuAceptarCancelar1.MenuSalir
        Me.Close()
    End Sub
#End Region

End Class
