' Acts as the business layer for clients, sitting between the forms and AdCliente. Read methods
' pass straight through to a new AdCliente and rethrow any error. The save and delete methods
' validate, ask the user to confirm through a MessageBox, and show failures in a dialog instead of
' throwing. GuardarCliente and ActualizarCargaMasivaCliente first turn their lists into a
' MAESTRO/DETALLE XElement, built by the private ObtenerXml_ helpers, and hand that document to
' the data layer. Each call creates its own AdCliente, so no state is shared between methods.
Imports Dato.FMS
Imports EntidadNegocio.FMS
Imports EntidadNegocio.General
Imports EntidadNegocio.RALBETO
Imports System.Text.RegularExpressions
Imports System.Windows.Forms


Public Class CtrlCliente
    ''' <summary>
    ''' Like the other lookups below, this creates a fresh AdCliente for the call and rethrows any
    ''' exception to the caller rather than handling it here.
    ''' </summary>
    Public Function ObtenerAtributos() As List(Of Atributo)
        Dim c As New AdCliente
        Try
            Return c.ObtenerAtributos
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' This overload passes idcliente to the data layer, while the parameterless one above passes
    ''' no id.
    ''' </summary>
    Public Function ObtenerAtributos(idcliente As Integer) As List(Of Atributo)
        Dim c As New AdCliente
        Try
            Return c.ObtenerAtributos(idcliente)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ObtenerItems() As List(Of Cliente)
        Dim c As New AdCliente
        Try
            Return c.ObtenerItems
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' texto and _buscarPor reach the data layer unchanged, with no trimming or checks here.
    ''' </summary>
    Public Function ObtenerItems(texto As String, _buscarPor As EnumBuscarPor.Cliente) As List(Of Cliente)
        Dim c As New AdCliente
        Try
            Return c.ObtenerItems(texto, _buscarPor)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ObtenerItem(_id As Integer) As Cliente
        Dim c As New AdCliente
        Try

            Return c.ObtenerItem(_id)
        Catch ex As Exception
            Throw ex
        Finally
            c = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Accepts an uppercase V, E, G or J prefix followed by digits, in one of two forms. The
    ''' hyphenated form is letter, hyphen, 6 to 8 digits, and optionally a hyphen and one more
    ''' digit. The unhyphenated form is the letter followed by 6 to 9 digits in a row. For example,
    ''' 'J-12345678-9' matches the first pattern and 'V1234567' the second, while 'j-1234567' fails
    ''' both. A failure throws instead of returning False, so whenever the method returns, the
    ''' result is True.
    ''' </summary>
    Private Function ValidarRif(_rifcliente As String) As Boolean
        Dim char_regex As New Regex("^[VEGJ]-[0-9]{6,8}-[0-9]{1}$|^[VEGJ]-[0-9]{6,8}$")
        Dim char_regex2 As New Regex("^[VEGJ][0-9]{6,8}[0-9]{1}$|^[VEGJ][0-9]{6,8}$")
        Dim bCaracteres As Boolean = char_regex.IsMatch(_rifcliente)
        Dim bCaracteres2 As Boolean = char_regex2.IsMatch(_rifcliente)
        If Not (bCaracteres Or bCaracteres2) Then
            Throw New Exception("Ingrese una Identificacion de Cliente Valida.!")
        End If

        Return True
    End Function
    ''' <summary>
    ''' A Rif or Nombre that is empty after Trim counts as incomplete. Both fields are checked
    ''' before one shared message is thrown, so the caller cannot tell which field failed. The
    ''' method throws instead of returning False, so Guardar and GuardarCliente reach their catch
    ''' blocks on bad data.
    ''' </summary>
    Public Function ValidarDatos(_cliente As EntidadNegocio.FMS.Cliente) As Boolean
        Dim _resultado As Boolean = True

        'se esta posponiendo la validacion del rif

        If Trim(_cliente.Rif) = "" Then
            _resultado = False
        End If

        If Trim(_cliente.Nombre) = "" Then
            _resultado = False
        End If
        If Not _resultado Then
            Throw New Exception("Existen datos o registros con información incompleta")
        End If

        Return _resultado
    End Function

    ''' <summary>
    ''' The returned string comes unchanged from AdCliente.ValidarDatosCliente.
    ''' </summary>
    Public Function ValidarDatosCliente(IdCliente As Integer, CedulaRif As String) As String
        Dim c As New AdCliente
        Try
            Return c.ValidarDatosCliente(IdCliente, CedulaRif)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns False in three cases: incomplete data (ValidarDatos throws and the catch shows its
    ''' message), the user answering No, or a data-layer error, which is shown in an error dialog
    ''' and never rethrown. Only a Yes answer reaches c.Guardar.
    ''' </summary>
    Public Function Guardar(_cliente As EntidadNegocio.FMS.Cliente) As Boolean
        Dim _resultado As Boolean = False
        Dim c As New AdCliente
        Try
            If ValidarDatos(_cliente) Then
                If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información",
                                   MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then

                    _resultado = c.Guardar(_cliente)

                End If

            End If
            Return _resultado
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Guardar información",
        MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            c = Nothing
        End Try
    End Function
    Public Function ObtenerValorParametro(_codigo As String) As List(Of EntidadNegocio.RALBETO.Parametro)
        Try
            Dim c As New AdCliente
            Return c.ObtenerValorParametro(_codigo)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerCiudades() As List(Of EntidadNegocio.FMS.Ciudad)
        Dim c As New AdCliente
        Try
            Return c.ObtenerCiudades
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' No validation runs before the confirmation. As in Guardar, errors are shown in a dialog and
    ''' turned into False rather than rethrown.
    ''' </summary>
    Public Function Eliminar(_cliente As EntidadNegocio.FMS.Cliente) As Boolean
        Dim _resultado As Boolean = False
        Dim c As New AdCliente
        Try


            If MessageBox.Show("¿Está seguro de eliminar la información?", "Eliminar información",
                                   MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then

                _resultado = c.Eliminar(_cliente)

            End If


            Return _resultado
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Guardar información",
        MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            c = Nothing
        End Try
    End Function

    Public Function ObtenerClienteContacto(ICliente As Integer) As List(Of ClienteContacto)
        Try
            Dim c As New AdCliente
            Return c.ObtenerClienteContacto(ICliente)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Saves the client and its contacts in one data-layer call, passing the contacts as the XML
    ''' from ObtenerXml_ClienteContacto. Validation failures and errors both end in the catch dialog
    ''' with a result of False.
    ''' </summary>
    Public Function GuardarCliente(_cliente As EntidadNegocio.FMS.Cliente,
                                 _listaClienteContacto As List(Of EntidadNegocio.FMS.ClienteContacto)) As Boolean
        Dim _resultado As Boolean = False
        Dim c As New AdCliente
        Try
            If ValidarDatos(_cliente) Then

                If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información",
                                   MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then

                    _resultado = c.GuardarCliente(_cliente, ObtenerXml_ClienteContacto(_listaClienteContacto))
                End If
            Else
                _resultado = False
                MessageBox.Show("Se produjo un error al guardar la información", "Error",
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Return _resultado
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Guardar información",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            c = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Builds a MAESTRO element with one DETALLE per contact, each holding ICONTACTO,
    ''' VALORDELCONTACTO and NOTA. An empty list still yields a single DETALLE with empty children,
    ''' so the document always has at least one DETALLE. For example, two contacts give two filled
    ''' DETALLE nodes, and zero contacts give one blank node.
    ''' </summary>
    Private Function ObtenerXml_ClienteContacto(_listaClienteContacto As List(Of EntidadNegocio.FMS.ClienteContacto)) As XElement
        Try
            If _listaClienteContacto.Count > 0 Then
                Return _
                    <MAESTRO><%= From c In _listaClienteContacto
                                 Select
                   <DETALLE>
                       <ICONTACTO><%= c.IContacto %></ICONTACTO>
                       <VALORDELCONTACTO><%= c.ValorContacto %></VALORDELCONTACTO>
                       <NOTA><%= c.Nota %></NOTA>
                   </DETALLE>
                 %>
                    </MAESTRO>
            Else
                Dim _xml As New XElement(XName.Get("MAESTRO", ""))
                With _xml
                    .Add(<DETALLE>
                             <ICONTACTO></ICONTACTO>
                             <VALORDELCONTACTO></VALORDELCONTACTO>
                             <NOTA></NOTA>
                         </DETALLE>)
                End With

                Return _xml
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Sends every bulk-load row in one XML document and returns the data layer's string unchanged.
    ''' Unlike Guardar, errors are rethrown here.
    ''' </summary>
    Public Function ActualizarCargaMasivaCliente(_listCliente As List(Of EntidadNegocio.FMS.CargaMasivaCliente)) As String
        Dim c As New AdCliente
        Try
            Return c.ActualizarCargaMasivaCliente(ObtenerXml_ListaCliente(_listCliente))
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Same shape as ObtenerXml_ClienteContacto, but each DETALLE holds RIF, CLIENTE, DIRECCION and
    ''' CUIDAD, taken from RifCedula, Descripcion, Direccion and Ciudad. An empty list again gives a
    ''' single DETALLE with empty fields.
    ''' </summary>
    Private Function ObtenerXml_ListaCliente(_listCliente As List(Of EntidadNegocio.FMS.CargaMasivaCliente)) As XElement
        Try
            If _listCliente.Count > 0 Then
                Return _
                    <MAESTRO><%= From c In _listCliente
                                 Select
                   <DETALLE>
                       <RIF><%= c.RifCedula %></RIF>
                       <CLIENTE><%= c.Descripcion %></CLIENTE>
                       <DIRECCION><%= c.Direccion %></DIRECCION>
                       <CUIDAD><%= c.Ciudad %></CUIDAD>
                   </DETALLE>
                 %>
                    </MAESTRO>
            Else
                Dim _xml As New XElement(XName.Get("MAESTRO", ""))
                With _xml
                    .Add(<DETALLE>
                             <RIF></RIF>
                             <CLIENTE></CLIENTE>
                             <DIRECCION></DIRECCION>
                             <CUIDAD></CUIDAD>
                         </DETALLE>)
                End With

                Return _xml
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
