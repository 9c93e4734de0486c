' Validates and saves a list of bank accounts, and passes lookups to AdCuentaBanco.
' GuardarCuentasBancos keeps only the accounts not in Modo.Lectura, checks them with
' CuentasValidas, asks for confirmation, and saves them one by one through _adCuenta.
' ObtenerTiposDeCuentas and ObtenerItems share that same _adCuenta instance, while ObtenerItem
' uses a fresh AdCuentaBanco.
Imports EntidadNegocio.FMS
Imports Dato.FMS
Imports System.Windows.Forms
Public Class CtrlCuentaBanco

    Dim _adCuenta As New AdCuentaBanco

    Public Function ObtenerTiposDeCuentas() As List(Of TipoCuenta)
        Try
            Return _adCuenta.ObtenerTiposDeCuentas
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ObtenerItem(_valor As Int32) As CuentaBanco
        Dim c As New AdCuentaBanco
        Try
            ObtenerItem = c.ObtenerItem(_valor)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerItems() As List(Of CuentaBanco)
        Try
            Return _adCuenta.ObtenerItems
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function CuentasValidas(_cuentas As List(Of CuentaBanco)) As Boolean
        ' Because the conditions are joined with Or, all of them are evaluated for each account.
        ' Any account with an empty Cuenta or Descripcion, an IdTipoCuenta of 0 or a Banco.Id of 0
        ' makes the method throw, so it never returns False. An empty list passes.
        If (From c In _cuentas Where _
            (String.IsNullOrEmpty(c.Cuenta) Or String.IsNullOrEmpty(c.Descripcion) _
              Or c.IdTipoCuenta = 0 Or c.Banco.Id = 0)
            Select c).Count > 0 Then
            Throw New Exception("Existen datos o registros con información incompleta")
        End If

        Return True
    End Function

    Public Function DatoDuplicado(_cuentas As List(Of CuentaBanco), cuenta As String) As Boolean
        ' Compares trimmed, uppercased numbers and needs more than one match, so the entry being
        ' checked can be in the list itself. For example, ' abc' and 'ABC' checked against cuenta
        ' 'Abc' give 2 matches and True, while a single match gives False.
        If _cuentas.FindAll(Function(o) o.Cuenta IsNot Nothing AndAlso o.Cuenta.ToUpper.Trim = cuenta.ToUpper.Trim).Count > 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function GuardarCuentasBancos(_cuentas As List(Of CuentaBanco)) As Boolean
        Try
            Dim _resultado As Boolean = False

            Dim _listadoCuentas = (From c In _cuentas Where c.Edicion <> Modo.Lectura Select c).ToList

            If CuentasValidas(_listadoCuentas) Then
                ' When nothing was edited, returns False without asking the user.
                If _listadoCuentas.Count = 0 Then
                    _resultado = False
                ElseIf _listadoCuentas.Count > 0 Then
                    If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información",
                                   MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                        ' Each account is saved in its own call, and _resultado is True only if
                        ' every save succeeds.
                        _resultado = True
                        For Each obj As CuentaBanco In _listadoCuentas
                            ' Guardar comes before AndAlso so that each account is still saved
                            ' even after an earlier one fails.
                            _resultado = _adCuenta.Guardar(obj) AndAlso _resultado
                        Next
                    End If
                Else
                    _resultado = False
                    MessageBox.Show("Se produjo un error al guardar la información", "Error",
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                _resultado = False
            End If

            Return _resultado
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
