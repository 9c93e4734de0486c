' Business-layer controller for physical inventory counts, covering configuration headers,
' location details, count lines and count status. Every method creates its own Dato.MMS.AdTFI,
' delegates one call to it, and clears the local reference in Finally. Read methods rethrow
' exceptions to the caller. Five write methods ask the user to confirm with a Yes/No dialog and
' return False when the answer is No. The write methods do not rethrow errors: they show the
' exception message in a message box and return False.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Dato.General.Eliminado

Public Class CtrlTFI
    ''' <summary>
    ''' _valor is typed Object and is handed to the data layer unchanged, together with the
    ''' _buscarpor enum value that goes with it.
    ''' </summary>
    Public Function ObtenerItems(ByVal _valor As Object, ByVal _buscarpor As EntidadNegocio.General.EnumBuscarPor.ConfiguracionTFI) As List(Of EntidadNegocio.MMS.ConfiguracionTFICab)
        Dim _adtfi As New Dato.MMS.AdTFI
        Try
            Return _adtfi.ObtenerItems(_valor, _buscarpor)
        Catch ex As Exception
            Throw ex
        Finally
            ' This only drops the local reference after the return value has been computed; no
            ' Dispose is called, and the same step ends every method in this class.
            _adtfi = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Also passes the user id to the data layer; the next overload takes the same TFI id, count
    ''' number and location but no user.
    ''' </summary>
    Public Function ObtenerItemsConteoDet(_itfi As Integer,
                                          _numeroconteo As Integer,
                                          _ubicacion As Integer,
                                          _usuario As Integer) As List(Of EntidadNegocio.MMS.Inventario)
        Dim _adtfi As New Dato.MMS.AdTFI
        Try
            Return _adtfi.ObtenerItemsConteoDet(_itfi, _numeroconteo, _ubicacion, _usuario)
        Catch ex As Exception
            Throw ex
        Finally
            _adtfi = Nothing
        End Try
    End Function
    Public Function ObtenerItemsConteoDet(_itfi As Integer,
                                          _numeroconteo As Integer,
                                          _ubicacion As Integer) As List(Of EntidadNegocio.MMS.Inventario)
        Dim _adtfi As New Dato.MMS.AdTFI
        Try
            Return _adtfi.ObtenerItemsConteoDet(_itfi, _numeroconteo, _ubicacion)
        Catch ex As Exception
            Throw ex
        Finally
            _adtfi = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Fetches a single count line, identified by TFI id, count number, location, product and lot.
    ''' </summary>
    Public Function ObtenerItemConteoDet(_itfi As Integer,
                                         _numeroconteo As Integer,
                                         _ubicacion As Integer,
                                         _producto As Integer,
                                         _lote As Integer) As EntidadNegocio.MMS.Inventario
        Dim _adtfi As New Dato.MMS.AdTFI
        Try
            Return _adtfi.ObtenerItemConteoDet(_itfi, _numeroconteo, _ubicacion, _producto, _lote)
        Catch ex As Exception
            Throw ex
        Finally
            _adtfi = Nothing
        End Try
    End Function
    Public Function ObtenerItem(ByVal _valor As Object, ByVal _buscarpor As EntidadNegocio.General.EnumBuscarPor.ConfiguracionTFI) As EntidadNegocio.MMS.ConfiguracionTFICab
        Dim _adtfi As New Dato.MMS.AdTFI
        Try
            Return _adtfi.ObtenerItem(_valor, _buscarpor)
        Catch ex As Exception
            Throw ex
        Finally
            _adtfi = Nothing
        End Try
    End Function
    Public Function ObtenerDetalleUbicacion(ByVal _itfi As Integer) As List(Of EntidadNegocio.MMS.ConfiguracionTFIDet)
        Dim _adtfi As New Dato.MMS.AdTFI
        Try
            Return _adtfi.ObtenerDetalleUbicacion(_itfi)
        Catch ex As Exception
            Throw ex
        Finally
            _adtfi = Nothing
        End Try
    End Function
    ''' <summary>
    ''' The data method called here is named ObtenerUbicacionConteoUsuario. It receives the TFI id,
    ''' the count number and the user id.
    ''' </summary>
    Public Function ObtenerUbicacionUsuario(_itfi As Integer, _numeroconteo As Integer, _usuario As Integer) As List(Of EntidadNegocio.MMS.Ubicacion)
        Dim _adtfi As New Dato.MMS.AdTFI
        Try
            Return _adtfi.ObtenerUbicacionConteoUsuario(_itfi, _numeroconteo, _usuario)
        Catch ex As Exception
            Throw ex
        Finally
            _adtfi = Nothing
        End Try
    End Function
    Public Function ObtenerUbicacionPorConteo(_itfi As Integer, _numeroconteo As Integer) As List(Of EntidadNegocio.MMS.Ubicacion)
        Dim _adtfi As New Dato.MMS.AdTFI
        Try
            Return _adtfi.ObtenerUbicacionPorConteo(_itfi, _numeroconteo)
        Catch ex As Exception
            Throw ex
        Finally
            _adtfi = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Returns False when the user answers No. If the save throws, the message is shown and the
    ''' Catch block ends without a Return, so the function yields False, the Boolean default; a
    ''' refusal and a failure therefore both reach the caller as False.
    ''' </summary>
    Public Function Guardar(ByVal _conftfi As EntidadNegocio.MMS.ConfiguracionTFICab) As Boolean
        Dim _return As Boolean = False
        Dim _adtfi As New Dato.MMS.AdTFI
        Try
            ' The dialog is shown from this business-layer class, so any caller of Guardar gets a
            ' modal prompt before anything is saved.
            If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                _return = _adtfi.Guardar(_conftfi)
            End If
            Return _return
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            _adtfi = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Follows the same confirm, call and error-message pattern as Guardar; a No answer and an
    ''' exception both give False.
    ''' </summary>
    Public Function FinalizarTomaFisica(_itfi As Integer, _usuario As Integer) As Boolean
        Dim _return As Boolean = False
        Dim _adtfi As New Dato.MMS.AdTFI
        Try
            If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                _return = _adtfi.FinalizarTomaFisica(_itfi, _usuario)
            End If
            Return _return
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            _adtfi = Nothing
        End Try
    End Function
    ''' <summary>
    ''' _estatus is passed through as a plain Integer, and no range or allowed-value check is made
    ''' here.
    ''' </summary>
    Public Function ActualizarConteoUbicacion(_itfi As Integer,
                                              _numeroconteo As Integer,
                                              _ubicacion As Integer,
                                              _usuario As Integer,
                                              _estatus As Integer) As Boolean
        Dim _return As Boolean = False
        Dim _adtfi As New Dato.MMS.AdTFI
        Try
            If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                _return = _adtfi.ActualizarConteoUbicacion(_itfi, _numeroconteo, _ubicacion, _usuario, _estatus)
            End If
            Return _return
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            _adtfi = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Unlike the five confirmed writes, this method shows no prompt and calls the data layer
    ''' directly; errors still appear in a message box and the result is then False.
    ''' </summary>
    Public Function ActualizarItemConteoDet(_conftfi As EntidadNegocio.MMS.ConfiguracionTFICab,
                                            _conteodet As EntidadNegocio.MMS.Inventario,
                                            _usuario As Integer) As Boolean
        Dim _adtfi As New Dato.MMS.AdTFI
        Try
            Return _adtfi.ActualizarItemConteoDet(_conftfi, _conteodet, _usuario)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            _adtfi = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Takes the same TFI id and count number as FinalizarConteo below and follows the same
    ''' confirm-then-call pattern. The prompt text is the generic save question used by every
    ''' confirmed write here.
    ''' </summary>
    Public Function IniciarConteo(_itfi As Integer, _numeroconteo As Integer) As Boolean
        Dim _return As Boolean = False
        Dim _adtfi As New Dato.MMS.AdTFI
        Try
            If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                _return = _adtfi.IniciarConteo(_itfi, _numeroconteo)
            End If
            Return _return
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            _adtfi = Nothing
        End Try
    End Function


    Public Function FinalizarConteo(_itfi As Integer, _numeroconteo As Integer) As Boolean
        Dim _return As Boolean = False
        Dim _adtfi As New Dato.MMS.AdTFI
        Try
            ' A No answer leaves _return False and the data layer is never called, so the count's
            ' state is not changed.
            If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                _return = _adtfi.FinalizarConteo(_itfi, _numeroconteo)
            End If
            Return _return
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            _adtfi = Nothing
        End Try
    End Function


End Class
