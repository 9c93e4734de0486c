' Passes purchase-return queries and saves through to the AdDevolucionCompra data-access class,
' and concept lookups through to AdAtributo. Guardar calls ValidarDatos first, which either
' returns True or throws. A save therefore happens only when each detail with a positive return
' quantity is covered by inventory withdrawals that have a destination location. Headers marked as
' deleted skip these checks, and every exception is rethrown to the caller.
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Imports Dato.General
Imports Dato.MMS
Public Class CtrlDevolucionCompra
    ''' <summary>
    ''' Shared by ObtenerProductosCompra, ObtenerProductosDev and Guardar, while ObtenerItems
    ''' creates its own instance.
    ''' </summary>
    Private _adDevolucionCompra As New AdDevolucionCompra
    Public Function ObtenerProductosCompra(_idCompra As Integer) As List(Of DevolucionCompraDet)
        Try
            Return _adDevolucionCompra.ObtenerProductosCompra(_idCompra)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerItems(ByVal texto As String, ByVal _buscarPor As EnumBuscarPor.DevolucionCompra) As List(Of DevolucionCompraCab)
        Dim ad As New AdDevolucionCompra
        Try
            Return ad.ObtenerItems(texto, _buscarPor)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ObtenerProductosDev(_idDevolucion As Integer, _idCompra As Integer) As List(Of DevolucionCompraDet)
        Try
            Return _adDevolucionCompra.ObtenerProductosDevolucion(_idDevolucion, _idCompra)
        Catch ex As Exception
            Throw ex
        End Try

    End Function
    Public Function ObtenerConceptos(_buscarpor As EnumTipos.TipoLista, _codnodo As String, _descnodo As String) As List(Of Atributo)
        Dim ad As New AdAtributo
        Try
            Return ad.ObtenerAtributos(_buscarpor, _codnodo, _descnodo)
        Catch ex As Exception
            Throw ex
        End Try

    End Function
    Public Function ValidarDatos(_cabecera As EntidadNegocio.MMS.DevolucionCompraCab) As Boolean
        Dim result As Boolean = True
        ' A header marked Eliminado is not checked at all, so it returns True and goes straight to
        ' the save.
        If _cabecera.Edicion <> EnumEstatus.Edicion.Eliminado Then
            'Si un detalle no tiene cantidad se elimina de la lista
            For Each detalle As DevolucionCompraDet In _cabecera.DetalleDevolucion.Where(Function(det) det.CantidadDevolucion > 0).Select(Function(det) det).ToList
                'Validar que esté completa la información antes de guardar
                If detalle.Inventarios.Where(Function(i) i.CantASacar > 0).Select(Function(i) i.CantASacar).Sum < detalle.CantidadDevolucion Then
                    ' Reached when the withdrawals with positive CantASacar add up to less than
                    ' the quantity returned, e.g. 3 + 1 = 4 against a return of 5. Details with a
                    ' zero return quantity were filtered out and are never checked.
                    result = False
                    Exit For
                End If
                ' Any withdrawal that takes stock but has no destination location
                ' (UbicacionDestinoId = 0) also makes the detail incomplete.
                If detalle.Inventarios.Where(Function(i) i.CantASacar > 0 And i.UbicacionDestinoId = 0).Select(Function(i) i).ToList.Count > 0 Then
                    result = False
                    Exit For
                End If
            Next
            ' A failure is raised as an exception instead of being returned, so Guardar never
            ' receives False from this method.
            If result = False Then
                Throw New Exception("Existen datos o registros con información incompleta. Egreso de los Productos del Inventario")
            End If
        End If
        Return result
    End Function
    Public Function Guardar(_cabecera As DevolucionCompraCab) As Boolean
        Try
            If ValidarDatos(_cabecera) = True Then
                _adDevolucionCompra.Guardar(_cabecera)
            End If

            ' True means the save call completed; validation and data errors reach the caller as
            ' exceptions, not as False.
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
