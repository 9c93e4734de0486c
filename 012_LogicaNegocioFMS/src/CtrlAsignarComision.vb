' Reads all commission-assignment rows through AdAsignarComision and saves only those flagged as
' edited, after checking that each has an Id; data-layer exceptions are passed on to the caller.
Imports EntidadNegocio.FMS
Imports Dato.FMS

Public Class CtrlAsignarComision
    Private _adAsignarComision As AdAsignarComision

    Public Sub New()
        _adAsignarComision = New AdAsignarComision
    End Sub

    Public Function ObtenerItems() As List(Of AsignarComision)
        Try
            Return _adAsignarComision.ObtenerItems()
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Signals incomplete rows by throwing rather than by returning False, so callers get either
    ''' True or an exception; an empty list passes.
    ''' </summary>
    Public Function DetAsignarComisionValidos(_detAsignarComision As List(Of AsignarComision)) As Boolean
        Dim valido As Boolean = True

        If _detAsignarComision.Where(Function(b) String.IsNullOrEmpty(b.Id)).Select(Function(b) b.Id).Count > 0 Then
            Throw New Exception("Existen datos o registros con información incompleta")
        End If

        Return True
    End Function
    ''' <summary>
    ''' The entry being checked counts itself, so only two or more entries with this Id return True.
    ''' </summary>
    Public Function DatoDuplicado(_detAsignarComision As List(Of AsignarComision), id As Integer) As Boolean
        If _detAsignarComision.FindAll(Function(b) b.Id = id).Count > 1 Then
            Return True
        Else
            Return False
        End If

    End Function
    Public Function Guardar(_detAsignarComision As List(Of AsignarComision)) As Boolean
        Try
            Dim detAsignarComision As List(Of AsignarComision)

            ' Only rows flagged Edicion are validated and saved; if none are flagged, an empty
            ' list still reaches the data layer.
            detAsignarComision = _detAsignarComision.Where(Function(b) b.Edicion).Select(Function(b) b).ToList()

            If DetAsignarComisionValidos(detAsignarComision) = True Then
                _adAsignarComision.Guardar(detAsignarComision)
                Return True
            Else
                Return False

            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
