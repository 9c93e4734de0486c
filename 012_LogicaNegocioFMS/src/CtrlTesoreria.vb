' Controller for treasury headers and their pases. Reads create a new AdTesoreria before querying,
' while both save methods use the current field instance, ask the user to confirm and return False
' if declined. The pase save first turns the list of payment types into an XML document with
' CrearXmlCajabitacora and hands it to the adapter with the header. Unlike CtrlGasto, every error
' here is rethrown to the caller rather than shown.
Imports Dato.FMS
Imports EntidadNegocio.FMS
Imports System.Windows.Forms
Public Class CtrlTesoreria
#Region "Atributos"
    ''' <summary>
    ''' Built with the controller and replaced on each read, so the save methods work even before
    ''' any read.
    ''' </summary>
    Private _adTesoreria As New AdTesoreria
#End Region

#Region "Metodos-Públicos"
    ''' <summary>
    ''' The ByRef key is only read, never reassigned, so the caller's variable is unchanged.
    ''' </summary>
    Public Function ObtenerItems(ByRef _idcajabitacora As Integer) As List(Of TesoreriaCab)
        Try
            _adTesoreria = New AdTesoreria
            Return _adTesoreria.ObtenerItems(_idcajabitacora)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ObtenerItem(ByRef _idtesoreria As Integer) As TesoreriaCab
        Try
            _adTesoreria = New AdTesoreria
            Return _adTesoreria.ObtenerItem(_idtesoreria)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function Guardar(ByRef _tesoreria As TesoreriaCab) As Boolean
        Try
            Dim status As Boolean = False
            ' No field checks run before saving; once confirmed, the header goes to the adapter as
            ' given.
            If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                status = _adTesoreria.Guardar(_tesoreria)
            End If
            Return status
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ObtenerPases(ByRef _idcajabitacora As Integer) As List(Of TesoreriaCab)
        Try
            _adTesoreria = New AdTesoreria
            Return _adTesoreria.ObtenerPases(_idcajabitacora)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function GuardarPaseTesoreria(ByRef _tesoreria As TesoreriaCab, _listaTipoPagos As List(Of TipoPago)) As Boolean
        Try
            Dim status As Boolean = False
            If MessageBox.Show("¿Está seguro de realizar el Pase a Tesoreria?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' The XML is built only after the user confirms, so a bad payment list raises its
                ' error after the Yes answer.
                status = _adTesoreria.GuardarPaseTesoreria(_tesoreria, CrearXmlCajabitacora(_listaTipoPagos))
            End If
            Return status
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region


    ''' <summary>
    ''' Produces a MAESTROS root with one DETALLE per payment type, copying each item's properties
    ''' such as NumeroApertura, NumeroAperturaDet, Usuario.Codigo, IdTipoPago and Tasa into the
    ''' matching upper-case elements; two payment types give two DETALLE elements.
    ''' </summary>
    Private Function CrearXmlCajabitacora(_listaTipoPagos As List(Of TipoPago)) As XElement
        Try
            ' A null list fails here with a NullReferenceException, which the bare Throw below
            ' rethrows unchanged.
            If _listaTipoPagos.Count > 0 Then

                Return <MAESTROS>
                           <%= From _tipo In _listaTipoPagos
                               Select <DETALLE>
                                          <ICAJABITACORA><%= _tipo.NumeroApertura %></ICAJABITACORA>
                                          <ICAJABITACORADET><%= _tipo.NumeroAperturaDet %></ICAJABITACORADET>
                                          <IUSUARIO><%= _tipo.Usuario.Codigo %></IUSUARIO>
                                          <ICAJA><%= _tipo.NumeroCaja %></ICAJA>
                                          <IFORMAPAGO><%= _tipo.IdTipoPago %></IFORMAPAGO>
                                          <NSISTEMA><%= _tipo.Sistema %></NSISTEMA>
                                          <ICANTIDAD><%= _tipo.CantidadTipoPago %></ICANTIDAD>
                                          <NFISICO><%= _tipo.Fisico %></NFISICO>
                                          <NTESORERIA><%= _tipo.Tesoreria %></NTESORERIA>
                                          <NPASE><%= _tipo.Pase %></NPASE>
                                          <NDIFERENCIA><%= _tipo.Diferencia %></NDIFERENCIA>
                                          <VOBSERVACION><%= _tipo.Observacion %></VOBSERVACION>
                                          <NAPERTURA><%= _tipo.Apertura %></NAPERTURA>
                                          <NTASA><%= _tipo.Tasa %></NTASA>
                                      </DETALLE>
                           %>
                       </MAESTROS>
            Else

                ' With no payment types, a single DETALLE of empty elements is sent instead of an
                ' empty root; this template has no ICAJABITACORADET element.
                Return <MAESTROS>
                                      <DETALLE>
                                          <ICAJABITACORA></ICAJABITACORA>
                                          <IUSUARIO></IUSUARIO>
                                          <ICAJA></ICAJA>
                                          <IFORMAPAGO></IFORMAPAGO>
                                          <NSISTEMA></NSISTEMA>
                                          <ICANTIDAD></ICANTIDAD>
                                          <NFISICO></NFISICO>
                                          <NTESORERIA></NTESORERIA>
                                          <NPASE></NPASE>
                                          <NDIFERENCIA></NDIFERENCIA>
                                          <VOBSERVACION></VOBSERVACION>
                                          <NAPERTURA></NAPERTURA>
                                          <NTASA></NTASA>
                                      </DETALLE>
                                  </MAESTROS>
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
