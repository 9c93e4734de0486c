' Read-only controller that forwards deposit-detail lookups to one shared AdDetalleDeposito
' adapter and rethrows any error.
Imports EntidadNegocio.FMS
Imports Dato.FMS
Imports EntidadNegocio.General

Public Class CtrlDetalleDeposito

#Region "Atributos"
    Private _adDetalleDeposito As New AdDetalleDeposito
#End Region
#Region "Métodos Públicos"

    Public Function VerDetDepositoEfectivo(_valor1 As Integer, _valor2 As EnumTipos.TipoDeposito) As DetalleDeposito
        Try

            ' The adapter is always asked for the Efectivo deposit type here and returns a single
            ' detail, while the cheque lookup below sends Cheque and returns a list.
            Return _adDetalleDeposito.VerDetDepositoEfectivo(_valor1, EnumTipos.TipoDeposito.Efectivo)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function VerDetDepositoCheque(_valor1 As Integer, _valor2 As EnumTipos.TipoDeposito) As List(Of DetalleDeposito)
        Try

            Return _adDetalleDeposito.VerDetDepositoCheque(_valor1, EnumTipos.TipoDeposito.Cheque)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerItems(_valor As Integer) As List(Of DetalleDeposito)
        Try
            ' No deposit type is passed here, unlike the two lookups above.
            Return _adDetalleDeposito.ObtenerItems(_valor)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region
End Class
