' Passes requests for the OrigenAjuste list straight to one AdOrigenAjuste, created with the
' instance, and rethrows any exception it raises.
#Region "Importaciones"

Imports EntidadNegocio.General
Imports Dato.General

#End Region

Public Class CtrlOrigenAjuste

#Region "Atributos"

    Private _adOrigenAjuste As AdOrigenAjuste

#End Region

#Region "Constructores"

    Public Sub New()
        _adOrigenAjuste = New AdOrigenAjuste
    End Sub

#End Region

#Region "Metodos"

    Public Function ObtenerItems() As List(Of OrigenAjuste)
        Try
            Return _adOrigenAjuste.ObtenerItems
        Catch ex As Exception
            Throw ex
        End Try
    End Function

#End Region

End Class
