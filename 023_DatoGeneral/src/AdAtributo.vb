' Reads and writes list-type attribute records through stored procedures and maps each result row
' to an Atributo. Both ObtenerAtributos overloads send the same four parameters to
' USP_CONTIPOLISTA and map rows the same way; they differ only in whether @ITIPO carries a caller
' value or DBNull. Guardar chooses an insert or an update from the entity's Edicion flag. Each
' method creates its own Conexion.AccesoDatos, so no state is shared between calls, and failures
' are logged through Utilidad.Excepcion and rethrown as ApplicationException (Guardar does this
' only for SqlException).
Imports EntidadNegocio.General
Public Class AdAtributo

    Public Function ObtenerAtributos(ByVal IdAtributoPadre As Integer, ByVal codAtributo As String, ByVal desAtributo As String) As List(Of Atributo)

        Dim reader As IDataReader = Nothing
        Dim acceso As New Conexion.AccesoDatos()

        Try

            acceso.AgregarParametro("@ITIPO", IdAtributoPadre, ParameterDirection.Input, 0)
            acceso.AgregarParametro("@VREFERENCIA", codAtributo, ParameterDirection.Input, 0)
            acceso.AgregarParametro("@VDESCRIPCION", desAtributo, ParameterDirection.Input, 0)
            acceso.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input, 0)

            reader = acceso.EjecutarProcedimiento("USP_CONTIPOLISTA")

            Dim lista As New List(Of Atributo)

            While reader.Read

                Dim objAtributo As New Atributo
                ' Columns are looked up by name on every row, so the procedure must keep returning
                ' ITIPO, ITIPO_F, VREFERENCIA, VDESCRIPCION, VTIPODATO and BACTIVO under those
                ' names.
                objAtributo.Id = reader.GetInt32(reader.GetOrdinal("ITIPO"))
                ' A NULL parent maps to 0, so callers cannot tell a missing parent from a stored
                ' 0.
                If reader.IsDBNull(reader.GetOrdinal("ITIPO_F")) Then
                    objAtributo.IdPadre = 0
                Else
                    objAtributo.IdPadre = reader.GetInt32(reader.GetOrdinal("ITIPO_F"))
                End If
                ' GetString throws on a NULL reference or description. The Catch below logs and
                ' rethrows that error, so one bad row aborts the whole call.
                objAtributo.Atributo = reader.GetString(reader.GetOrdinal("VREFERENCIA"))
                objAtributo.Descripcion = reader.GetString(reader.GetOrdinal("VDESCRIPCION"))

                ' One-letter codes map to TipoDato; for example, a row with VTIPODATO "O" becomes
                ' COMBO. A code outside these nine matches no Case, so TipoDato keeps whatever
                ' value a new Atributo starts with.
                Select Case reader.GetString(reader.GetOrdinal("VTIPODATO"))
                    Case "I"
                        objAtributo.TipoDato = EnumTipos.TipoDato.INTEGER
                    Case "V"
                        objAtributo.TipoDato = EnumTipos.TipoDato.CARACTER
                    Case "B"
                        objAtributo.TipoDato = EnumTipos.TipoDato.BINARIO
                    Case "N"
                        objAtributo.TipoDato = EnumTipos.TipoDato.NUMERICO
                    Case "T"
                        objAtributo.TipoDato = EnumTipos.TipoDato.TEXTO
                    Case "E"
                        objAtributo.TipoDato = EnumTipos.TipoDato.ENTERO
                    Case "O"
                        objAtributo.TipoDato = EnumTipos.TipoDato.COMBO
                    Case "W"
                        objAtributo.TipoDato = EnumTipos.TipoDato.LISTBOX
                    Case "Q"
                        objAtributo.TipoDato = EnumTipos.TipoDato.CHECKBOX
                End Select

                ' CBool treats any nonzero numeric or True value as True. A NULL BACTIVO makes
                ' CBool throw, which ends in the Catch below.
                If CBool(reader.GetValue(reader.GetOrdinal("BACTIVO"))) = True Then
                    objAtributo.Estatus = EnumEstatus.Registro.ACTIVO
                Else
                    objAtributo.Estatus = EnumEstatus.Registro.INACTIVO
                End If

                lista.Add(objAtributo)

            End While

            Return lista
        Catch ex As Exception

            ' The error is recorded under this class name plus the method name before a new
            ' ApplicationException is raised. Callers get the original message text but not the
            ' original exception as InnerException.
            Dim obj As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerAtributos")
            obj.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerAtributos" & ex.Message)

        Finally
            ' Runs on both the return path and the rethrow path, so the reader is closed even when
            ' mapping fails partway. It is Nothing only if the procedure call itself threw.
            If reader IsNot Nothing Then reader.Close()
        End Try

    End Function

    Public Function ObtenerAtributos(ByVal codAtributo As String, ByVal desAtributo As String) As List(Of Atributo)

        Dim reader As IDataReader = Nothing
        Dim acceso As New Conexion.AccesoDatos()

        Try

            acceso.AgregarParametro("@ITIPO", DBNull.Value, ParameterDirection.Input, 0)
            acceso.AgregarParametro("@VREFERENCIA", codAtributo, ParameterDirection.Input, 0)
            acceso.AgregarParametro("@VDESCRIPCION", desAtributo, ParameterDirection.Input, 0)
            acceso.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input, 0)

            reader = acceso.EjecutarProcedimiento("USP_CONTIPOLISTA")

            Dim lista As New List(Of Atributo)

            While reader.Read

                Dim objAtributo As New Atributo
                objAtributo.Id = reader.GetInt32(reader.GetOrdinal("ITIPO"))
                If reader.IsDBNull(reader.GetOrdinal("ITIPO_F")) Then
                    objAtributo.IdPadre = 0
                Else
                    objAtributo.IdPadre = reader.GetInt32(reader.GetOrdinal("ITIPO_F"))
                End If
                objAtributo.Atributo = reader.GetString(reader.GetOrdinal("VREFERENCIA"))
                objAtributo.Descripcion = reader.GetString(reader.GetOrdinal("VDESCRIPCION"))

                Select Case reader.GetString(reader.GetOrdinal("VTIPODATO"))
                    Case "I"
                        objAtributo.TipoDato = EnumTipos.TipoDato.INTEGER
                    Case "V"
                        objAtributo.TipoDato = EnumTipos.TipoDato.CARACTER
                    Case "B"
                        objAtributo.TipoDato = EnumTipos.TipoDato.BINARIO
                    Case "N"
                        objAtributo.TipoDato = EnumTipos.TipoDato.NUMERICO
                    Case "T"
                        objAtributo.TipoDato = EnumTipos.TipoDato.TEXTO
                    Case "E"
                        objAtributo.TipoDato = EnumTipos.TipoDato.ENTERO
                    Case "O"
                        objAtributo.TipoDato = EnumTipos.TipoDato.COMBO
                    Case "W"
                        objAtributo.TipoDato = EnumTipos.TipoDato.LISTBOX
                    Case "Q"
                        objAtributo.TipoDato = EnumTipos.TipoDato.CHECKBOX
                End Select

                If CBool(reader.GetValue(reader.GetOrdinal("BACTIVO"))) = True Then
                    objAtributo.Estatus = EnumEstatus.Registro.ACTIVO
                Else
                    objAtributo.Estatus = EnumEstatus.Registro.INACTIVO
                End If

                lista.Add(objAtributo)

            End While

            Return lista
        Catch ex As Exception

            Dim obj As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerAtributos")
            obj.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerAtributos" & ex.Message)

        Finally
            If reader IsNot Nothing Then reader.Close()
        End Try

    End Function

    ''' <summary>
    ''' Inserts when Edicion equals Modo and updates otherwise, returning True on success. It never
    ''' returns False, because failures surface as exceptions.
    ''' </summary>
    Public Function Guardar(ByRef _atributo As EntidadNegocio.General.Atributo) As Boolean

        Dim acceso As New Conexion.AccesoDatos

        Try

            If _atributo.Edicion = EnumEstatus.Edicion.Modo Then ' CREAR
                acceso.AgregarParametro("@VREFERENCIA", _atributo.Atributo, ParameterDirection.Input, 0)
                acceso.AgregarParametro("@VDESCRIPCION", _atributo.Descripcion, ParameterDirection.Input, 0)
                ' The insert sends only the reference, description and parent. Id and Estatus are
                ' not passed, and the new Id is not read back into _atributo.
                acceso.AgregarParametro("@ITIPO_F", _atributo.IdPadre, ParameterDirection.Input, 0)

                ' The returned reader is closed at once because the procedure's result rows are
                ' not used.
                acceso.EjecutarProcedimiento("USP_INCTIPOLISTA").Close()
            Else
                acceso.AgregarParametro("@ITIPO", _atributo.Id, ParameterDirection.Input, 0)
                acceso.AgregarParametro("@VREFERENCIA", _atributo.Atributo, ParameterDirection.Input, 0)
                acceso.AgregarParametro("@VDESCRIPCION", _atributo.Descripcion, ParameterDirection.Input, 0)
                ' The update passes the Estatus value as @BACTIVO and sends no parent id.
                acceso.AgregarParametro("@BACTIVO", _atributo.Estatus, ParameterDirection.Input, 0)

                acceso.EjecutarProcedimiento("USP_MODTIPOLISTA").Close()
            End If

            Return True

        Catch ex As SqlClient.SqlException
            Dim obj As New Utilidad.Excepcion.Excepcion(Me.ToString & ".Guardar")
            obj.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: .Guardar" & ex.Message)

        End Try

    End Function

End Class
