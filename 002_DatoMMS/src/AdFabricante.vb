' Reads and writes manufacturer records through stored procedures. Each method builds a fresh
' AccesoDatos, adds named parameters and runs one procedure. The three read methods map reader
' rows to a Fabricante the same way: IFABRICANTE, VDESCRIPCION, BEDITABLE and BACTIVO are read,
' Codigo is set to an empty string, and a true BACTIVO becomes Activo. Writes either choose the
' insert or update procedure by the entity's Edicion value, or send a whole batch as XML. Every
' method logs a failure through Excepcion and rethrows it as an ApplicationException.
Imports System.Data.SqlTypes
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Imports Dato.Conexion
Imports Utilidad.Excepcion

''' <summary>
'''Fecha de creacion: 09-07-2015
'''Fecha de modificacion:
'''</summary>
Public Class AdFabricante

    ''' <summary>
    ''' Sends DBNull for all four filters of USP_CONFABRICANTE and turns each returned row into a
    ''' Fabricante; an empty result gives an empty list, not Nothing.
    ''' </summary>
    Public Function ObtenerItems() As List(Of Fabricante)
        Dim dr As IDataReader = Nothing
        Dim accesoDatos As New AccesoDatos
        Try
            accesoDatos.AgregarParametro("@IFABRICANTE", DBNull.Value)
            accesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value)
            accesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value)
            accesoDatos.AgregarParametro("@BACTIVO", DBNull.Value)

            dr = accesoDatos.EjecutarProcedimiento("USP_CONFABRICANTE")

            Dim ListaItems As New List(Of EntidadNegocio.MMS.Fabricante)
            While (dr.Read())
                Dim _item As New EntidadNegocio.MMS.Fabricante
                _item.Id = dr.GetInt32(dr.GetOrdinal("IFABRICANTE"))
                ' The reference column is never read here, so Codigo comes back empty for every
                ' row, whatever the database holds.
                _item.Codigo = ""
                _item.Descripcion = dr.GetString(dr.GetOrdinal("VDESCRIPCION"))
                ' GetValue returns an Object that is converted implicitly on assignment; a DBNull
                ' in BEDITABLE would fail that conversion and end in the Catch.
                _item.Editable = dr.GetValue(dr.GetOrdinal("BEDITABLE"))
                If dr.GetValue(dr.GetOrdinal("BACTIVO")) Then
                    _item.Estatus = EnumEstatus.Registro.Activo
                Else
                    _item.Estatus = EnumEstatus.Registro.Inactivo
                End If
                _item.Seleccionado = False
                If _item IsNot Nothing Then
                    ListaItems.Add(_item)
                End If
            End While
            Return ListaItems
        Catch ex As Exception
            ' The failure is logged under the class name plus the method name, then rethrown as an
            ' ApplicationException whose text joins "ERROR EN: ObtenerItems" and the original
            ' message with no space between; only that message carries over.
            Dim objExcepcion As New Excepcion(Me.ToString & ".ObtenerItems")
            objExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" & ex.Message)
        Finally
            dr = Nothing
        End Try
    End Function

    Public Function ObtenerItems(ByVal texto As String, ByVal _buscarPor As EnumBuscarPor.Fabricante) As List(Of Fabricante)
        Dim dr As IDataReader = Nothing
        Dim accesoDatos As New AccesoDatos
        Try
            accesoDatos.AgregarParametro("@IFABRICANTE", DBNull.Value)

            If _buscarPor = EnumBuscarPor.Fabricante.Codigo Then
                ' In VB, Nothing compares equal to String.Empty, so both an empty texto and a
                ' Nothing texto are sent as DBNull rather than as text.
                accesoDatos.AgregarParametro("@VREFERENCIA", IIf(texto = String.Empty, DBNull.Value, texto))
            Else
                accesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value)
            End If

            If _buscarPor = EnumBuscarPor.Fabricante.Descripcion Then
                accesoDatos.AgregarParametro("@VDESCRIPCION", IIf(texto = String.Empty, DBNull.Value, texto))
            Else
                accesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value)
            End If

            accesoDatos.AgregarParametro("@BACTIVO", DBNull.Value)

            dr = accesoDatos.EjecutarProcedimiento("USP_CONFABRICANTE")

            Dim ListaItems As New List(Of EntidadNegocio.MMS.Fabricante)
            While (dr.Read())
                Dim _item As New EntidadNegocio.MMS.Fabricante
                _item.Id = dr.GetInt32(dr.GetOrdinal("IFABRICANTE"))
                _item.Codigo = ""
                _item.Descripcion = dr.GetString(dr.GetOrdinal("VDESCRIPCION"))
                _item.Editable = dr.GetValue(dr.GetOrdinal("BEDITABLE"))

                If dr.GetValue(dr.GetOrdinal("BACTIVO")) Then
                    _item.Estatus = EnumEstatus.Registro.Activo
                Else
                    _item.Estatus = EnumEstatus.Registro.Inactivo
                End If
                ListaItems.Add(_item)
            End While
            Return ListaItems
        Catch ex As Exception
            Dim objExcepcion As New Excepcion(Me.ToString & ".ObtenerItems")
            objExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" & ex.Message)
        Finally
            If dr IsNot Nothing AndAlso dr.IsClosed = False Then

            End If
        End Try
    End Function

    ''' <summary>
    ''' Looks up one manufacturer by id and maps only the first row returned; when no row comes back
    ''' it returns a new Fabricante with default field values, never Nothing.
    ''' </summary>
    Public Function ObtenerItem(IdFabricante As Integer) As Fabricante
        Dim dr As IDataReader = Nothing
        Dim accesoDatos As New AccesoDatos
        Try
            accesoDatos.AgregarParametro("@IFABRICANTE", IdFabricante)
            accesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value)
            accesoDatos.AgregarParametro("@BACTIVO", DBNull.Value)
            dr = accesoDatos.EjecutarProcedimiento("USP_CONFABRICANTE")

            Dim item As New EntidadNegocio.MMS.Fabricante
            If (dr.Read()) Then
                item.Id = dr.GetInt32(dr.GetOrdinal("IFABRICANTE"))
                item.Editable = dr.GetValue(dr.GetOrdinal("BEDITABLE"))
                item.Codigo = ""
                item.Descripcion = dr.GetString(dr.GetOrdinal("VDESCRIPCION"))
                If dr.GetValue(dr.GetOrdinal("BACTIVO")) Then
                    item.Estatus = EnumEstatus.Registro.Activo
                Else
                    item.Estatus = EnumEstatus.Registro.Inactivo
                End If
            End If
            Return item
        Catch ex As Exception
            Dim objExcepcion As New Excepcion(Me.ToString & ".ObtenerItem")
            objExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItem" & ex.Message)
        Finally
            dr = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Chooses the procedure by Edicion: Insertar runs USP_INCFABRICANTE without an id, and every
    ''' other Edicion value runs USP_MODFABRICANTE with the id and the active flag. The note is
    ''' always sent as an empty string. Success returns True and failures throw, so False is never
    ''' returned.
    ''' </summary>
    Public Function Guardar(_fabricante As Fabricante) As Boolean
        Dim accesoDatos As New AccesoDatos
        Try
            If _fabricante.Edicion = EnumEstatus.Edicion.Insertar Then
                accesoDatos.AgregarParametro("@VREFERENCIA", _fabricante.Codigo)
                accesoDatos.AgregarParametro("@VDESCRIPCION", _fabricante.Descripcion)
                accesoDatos.AgregarParametro("@VNOTA", "")
                accesoDatos.EjecutarProcedimiento("USP_INCFABRICANTE")
            Else
                accesoDatos.AgregarParametro("@IFABRICANTE", _fabricante.Id)
                accesoDatos.AgregarParametro("@VREFERENCIA", _fabricante.Codigo)
                accesoDatos.AgregarParametro("@VDESCRIPCION", _fabricante.Descripcion)
                accesoDatos.AgregarParametro("@VNOTA", "")
                ' CBool turns the Estatus enum's underlying number into the flag: zero gives False
                ' and any other value gives True.
                accesoDatos.AgregarParametro("@BACTIVO", CBool(_fabricante.Estatus))
                accesoDatos.EjecutarProcedimiento("USP_MODFABRICANTE")
            End If
            Return True
        Catch ex As Exception
            Dim objExcepcion As New Excepcion(Me.ToString & ".Guardar")
            objExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: Guardar " & ex.Message)
        End Try
    End Function

    Public Function GuardarListaFabricantes(XmlFabricantes As Xml.Linq.XElement) As Boolean
        Dim accesoDatos As New AccesoDatos
        Try
            accesoDatos.AgregarParametro("@ACTFABRICANTE_XML", XmlFabricantes.ToString())
            accesoDatos.EjecutarProcedimiento("USP_ACTFABRICANTE")
            Return True
        Catch ex As Exception
            Dim objExcepcion As New Excepcion(Me.ToString & ".GuardarListaFabricantes")
            objExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: GuardarListaFabricantes" & ex.Message)
        End Try
    End Function

End Class
