''' <summary>
''' Stored procedure calls through System.Data.SqlClient against the SQL Server stand-in,
''' which runs them on MariaDB (database PRD). The procedures are made by each test through a SQL batch.
''' </summary>
Public Class ProcedimientoTests

    Private Const CadenaConexion As String = "Data Source=127.0.0.1,1433;Initial Catalog=PRD;User ID=prd;Password=prd2026;Encrypt=false"

    ''' <summary>Opens a connection and creates the procedure from its definition (sent as a batch).</summary>
    Private Function Conectar(ByVal nombre As String, ByVal definicion As String) As SqlConnection
        Dim cn As New SqlConnection(CadenaConexion)
        cn.Open()
        ' The procedure is dropped before it is created, so each run defines it anew even when an
        ' earlier run left one behind. The caller owns the returned open connection and disposes
        ' it through Using.
        Using cmd As New SqlCommand("DROP PROCEDURE IF EXISTS " & nombre & "; CREATE PROCEDURE " & nombre & definicion, cn)
            cmd.ExecuteNonQuery()
        End Using
        Return cn
    End Function

    Private Function Procedimiento(ByVal cn As SqlConnection, ByVal nombre As String) As SqlCommand
        Dim cmd As New SqlCommand(nombre, cn)
        ' With StoredProcedure the command text is only the procedure name, and the parameters are
        ' matched to its arguments by name.
        cmd.CommandType = CommandType.StoredProcedure
        Return cmd
    End Function

    <Fact>
    Public Sub ProcedimientoConParametros_DevuelveColumnasTipadasYDosResultados()
        ' The procedure takes six inputs but the test supplies five. The test expects the missing
        ' p_NOTA to come back as DBNull in column 5, and the "@NOMBRE " name with a trailing space
        ' to still bind to p_NOMBRE.
        Using cn = Conectar("TEST_CONSULTA", "(IN p_ID INT, IN p_NOMBRE VARCHAR(50), IN p_PRECIO DECIMAL(12,2), IN p_ACTIVO BOOLEAN, IN p_FECHA DATETIME, IN p_NOTA VARCHAR(10)) " &
                            "BEGIN SELECT p_ID AS IID, p_NOMBRE AS VNOMBRE, p_PRECIO AS NPRECIO, p_ACTIVO AS BACTIVO, p_FECHA AS DFECHA, p_NOTA AS VNOTA; " &
                            "SELECT p_NOMBRE AS VNOMBRE UNION ALL SELECT 'Ibuprofeno'; END")
            Dim cmd = Procedimiento(cn, "TEST_CONSULTA")
            cmd.Parameters.AddWithValue("@ID", 7)
            cmd.Parameters.AddWithValue("@NOMBRE ", "Paracetamol ñ")
            cmd.Parameters.Add("@PRECIO", SqlDbType.Decimal).Value = 12.5D
            cmd.Parameters.Add("@ACTIVO", SqlDbType.Bit).Value = True
            cmd.Parameters.Add("@FECHA", SqlDbType.DateTime).Value = New DateTime(2024, 3, 5, 10, 20, 30)
            Using drd = cmd.ExecuteReader()
                Assert.True(drd.Read())
                Assert.Equal(7, drd.GetInt32(0))
                Assert.Equal("Paracetamol ñ", drd.GetString(1))
                Assert.Equal(12.5D, drd.GetDecimal(2))
                Assert.True(drd.GetBoolean(3))
                Assert.Equal(New DateTime(2024, 3, 5, 10, 20, 30), drd.GetDateTime(4))
                Assert.True(drd.IsDBNull(5))
                ' The first result set holds exactly one row. NextResult then moves to the UNION
                ' ALL set, which yields the echoed name first and the literal second.
                Assert.False(drd.Read())
                Assert.True(drd.NextResult())
                Assert.True(drd.Read())
                Assert.Equal("Paracetamol ñ", drd.GetString(0))
                Assert.True(drd.Read())
                Assert.Equal("Ibuprofeno", drd.GetString(0))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ErroresDeMariaDB_LleganComoSqlException()
        ' SIGNAL SQLSTATE '45000' raises a user error, whose MESSAGE_TEXT the test expects to find
        ' in the SqlException.
        Using cn = Conectar("TEST_ERROR", "(IN p_ID INT) BEGIN SIGNAL SQLSTATE '45000' SET MESSAGE_TEXT = 'Stock insuficiente'; END")
            Dim cmd = Procedimiento(cn, "TEST_ERROR")
            cmd.Parameters.AddWithValue("@ID", 1)
            Dim ex = Assert.Throws(Of SqlException)(Sub() cmd.ExecuteNonQuery())
            Assert.Contains("Stock insuficiente", ex.Message)

            ' This runs on the same connection after the failure, so the connection is expected to
            ' stay usable. A parameter name the procedure lacks is expected to fail with that name
            ' in the message.
            Dim otro = Procedimiento(cn, "TEST_ERROR")
            otro.Parameters.AddWithValue("@NOEXISTE", 1)
            ex = Assert.Throws(Of SqlException)(Sub() otro.ExecuteNonQuery())
            Assert.Contains("@NOEXISTE", ex.Message)
        End Using
    End Sub

    <Fact>
    Public Sub ParametroInputOutput_DevuelveElValorDelProcedimiento()
        Using cn = Conectar("TEST_SALIDA", "(IN p_CANTIDAD INT, INOUT p_TOTAL INT) BEGIN SET p_TOTAL = p_TOTAL + p_CANTIDAD; END")
            Dim cmd = Procedimiento(cn, "TEST_SALIDA")
            cmd.Parameters.AddWithValue("@CANTIDAD", 5)
            ' The InputOutput parameter sends 10 in and is overwritten by the procedure's p_TOTAL.
            ' With CANTIDAD 5 this gives 10 + 5 = 15.
            Dim total = cmd.Parameters.Add("@TOTAL", SqlDbType.Int)
            total.Direction = ParameterDirection.InputOutput
            total.Value = 10
            cmd.ExecuteNonQuery()
            Assert.Equal(15, CInt(total.Value))
        End Using
    End Sub

End Class
