Partial Public Class dsInventario
    Inherits Global.System.Data.DataSet
    
    Partial Public Class USP_CONREPORTEDEVOLVENTASRow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_CONREPORTEDEVOLVENTAS As USP_CONREPORTEDEVOLVENTASDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CODPRODUCTO() As Integer
            Get
                Return CType(Me(Me.tableUSP_CONREPORTEDEVOLVENTAS.CODPRODUCTOColumn),Integer)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEDEVOLVENTAS.CODPRODUCTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PRODUCTO() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEDEVOLVENTAS.PRODUCTOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PRODUCTO' de la tabla 'USP_CONREPORTEDEVOLVENTAS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEDEVOLVENTAS.PRODUCTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OBSERVACION() As String
            Get
                Return CType(Me(Me.tableUSP_CONREPORTEDEVOLVENTAS.OBSERVACIONColumn),String)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEDEVOLVENTAS.OBSERVACIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CANTIDAD() As Integer
            Get
                Return CType(Me(Me.tableUSP_CONREPORTEDEVOLVENTAS.CANTIDADColumn),Integer)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEDEVOLVENTAS.CANTIDADColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PRECIO() As Decimal
            Get
                Return CType(Me(Me.tableUSP_CONREPORTEDEVOLVENTAS.PRECIOColumn),Decimal)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEDEVOLVENTAS.PRECIOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DSCTO() As Decimal
            Get
                Return CType(Me(Me.tableUSP_CONREPORTEDEVOLVENTAS.DSCTOColumn),Decimal)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEDEVOLVENTAS.DSCTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOTAL() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEDEVOLVENTAS.TOTALColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TOTAL' de la tabla 'USP_CONREPORTEDEVOLVENTAS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEDEVOLVENTAS.TOTALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPRODUCTONull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTEDEVOLVENTAS.PRODUCTOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPRODUCTONull()
            Me(Me.tableUSP_CONREPORTEDEVOLVENTAS.PRODUCTOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTOTALNull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTEDEVOLVENTAS.TOTALColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTOTALNull()
            Me(Me.tableUSP_CONREPORTEDEVOLVENTAS.TOTALColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class USP_CONREPORTEEDOCUENTACOMPRARow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_CONREPORTEEDOCUENTACOMPRA As USP_CONREPORTEEDOCUENTACOMPRADataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSP_CONREPORTEEDOCUENTACOMPRA = CType(Me.Table,USP_CONREPORTEEDOCUENTACOMPRADataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NRODOCUM() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEEDOCUENTACOMPRA.NRODOCUMColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NRODOCUM' de la tabla 'USP_CONREPORTEEDOCUENTACOMPRA' es DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEEDOCUENTACOMPRA.NRODOCUMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROVEEDOR() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEEDOCUENTACOMPRA.PROVEEDORColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PROVEEDOR' de la tabla 'USP_CONREPORTEEDOCUENTACOMPRA' es"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEEDOCUENTACOMPRA.PROVEEDORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TIPODOCUMENTO() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEEDOCUENTACOMPRA.TIPODOCUMENTOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TIPODOCUMENTO' de la tabla 'USP_CONREPORTEEDOCUENTACOMPRA' e"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEEDOCUENTACOMPRA.TIPODOCUMENTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FECHA() As Date
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEEDOCUENTACOMPRA.FECHAColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'FECHA' de la tabla 'USP_CONREPORTEEDOCUENTACOMPRA' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEEDOCUENTACOMPRA.FECHAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ORDEN() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEEDOCUENTACOMPRA.ORDENColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ORDEN' de la tabla 'USP_CONREPORTEEDOCUENTACOMPRA' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEEDOCUENTACOMPRA.ORDENColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MONTO() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEEDOCUENTACOMPRA.MONTOColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'MONTO' de la tabla 'USP_CONREPORTEEDOCUENTACOMPRA' es DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEEDOCUENTACOMPRA.MONTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SALDO() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEEDOCUENTACOMPRA.SALDOColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'SALDO' de la tabla 'USP_CONREPORTEEDOCUENTACOMPRA' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEEDOCUENTACOMPRA.SALDOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNRODOCUMNull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTEEDOCUENTACOMPRA.NRODOCUMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNRODOCUMNull()
            Me(Me.tableUSP_CONREPORTEEDOCUENTACOMPRA.NRODOCUMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROVEEDORNull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTEEDOCUENTACOMPRA.PROVEEDORColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROVEEDORNull()
            Me(Me.tableUSP_CONREPORTEEDOCUENTACOMPRA.PROVEEDORColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTIPODOCUMENTONull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTEEDOCUENTACOMPRA.TIPODOCUMENTOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTIPODOCUMENTONull()
            Me(Me.tableUSP_CONREPORTEEDOCUENTACOMPRA.TIPODOCUMENTOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFECHANull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTEEDOCUENTACOMPRA.FECHAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFECHANull()
            Me(Me.tableUSP_CONREPORTEEDOCUENTACOMPRA.FECHAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsORDENNull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTEEDOCUENTACOMPRA.ORDENColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetORDENNull()
            Me(Me.tableUSP_CONREPORTEEDOCUENTACOMPRA.ORDENColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMONTONull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTEEDOCUENTACOMPRA.MONTOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMONTONull()
            Me(Me.tableUSP_CONREPORTEEDOCUENTACOMPRA.MONTOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSALDONull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTEEDOCUENTACOMPRA.SALDOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSALDONull()
            Me(Me.tableUSP_CONREPORTEEDOCUENTACOMPRA.SALDOColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class USP_CONREPORTEFACTURAVENTARow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_CONREPORTEFACTURAVENTA As USP_CONREPORTEFACTURAVENTADataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSP_CONREPORTEFACTURAVENTA = CType(Me.Table,USP_CONREPORTEFACTURAVENTADataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CODCLI() As Integer
            Get
                Return CType(Me(Me.tableUSP_CONREPORTEFACTURAVENTA.CODCLIColumn),Integer)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEFACTURAVENTA.CODCLIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NOMBRECLI() As String
            Get
                Return CType(Me(Me.tableUSP_CONREPORTEFACTURAVENTA.NOMBRECLIColumn),String)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEFACTURAVENTA.NOMBRECLIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RAZONSOCIAL() As String
            Get
                Return CType(Me(Me.tableUSP_CONREPORTEFACTURAVENTA.RAZONSOCIALColumn),String)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEFACTURAVENTA.RAZONSOCIALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NROFACT() As Integer
            Get
                Return CType(Me(Me.tableUSP_CONREPORTEFACTURAVENTA.NROFACTColumn),Integer)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEFACTURAVENTA.NROFACTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FECHA() As Date
            Get
                Return CType(Me(Me.tableUSP_CONREPORTEFACTURAVENTA.FECHAColumn),Date)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEFACTURAVENTA.FECHAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CODPROD() As Integer
            Get
                Return CType(Me(Me.tableUSP_CONREPORTEFACTURAVENTA.CODPRODColumn),Integer)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEFACTURAVENTA.CODPRODColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PRODUCTO() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEFACTURAVENTA.PRODUCTOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PRODUCTO' de la tabla 'USP_CONREPORTEFACTURAVENTA' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEFACTURAVENTA.PRODUCTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CANT() As Integer
            Get
                Return CType(Me(Me.tableUSP_CONREPORTEFACTURAVENTA.CANTColumn),Integer)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEFACTURAVENTA.CANTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PVP() As Decimal
            Get
                Return CType(Me(Me.tableUSP_CONREPORTEFACTURAVENTA.PVPColumn),Decimal)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEFACTURAVENTA.PVPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IMPUESTO() As Decimal
            Get
                Return CType(Me(Me.tableUSP_CONREPORTEFACTURAVENTA.IMPUESTOColumn),Decimal)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEFACTURAVENTA.IMPUESTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MONTOIMPUESTO() As Decimal
            Get
                Return CType(Me(Me.tableUSP_CONREPORTEFACTURAVENTA.MONTOIMPUESTOColumn),Decimal)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEFACTURAVENTA.MONTOIMPUESTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DSCTO() As Decimal
            Get
                Return CType(Me(Me.tableUSP_CONREPORTEFACTURAVENTA.DSCTOColumn),Decimal)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEFACTURAVENTA.DSCTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MONTODSCTO() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEFACTURAVENTA.MONTODSCTOColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'MONTODSCTO' de la tabla 'USP_CONREPORTEFACTURAVENTA' es D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEFACTURAVENTA.MONTODSCTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PVFAR() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEFACTURAVENTA.PVFARColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PVFAR' de la tabla 'USP_CONREPORTEFACTURAVENTA' es DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEFACTURAVENTA.PVFARColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOTALNETO() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEFACTURAVENTA.TOTALNETOColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TOTALNETO' de la tabla 'USP_CONREPORTEFACTURAVENTA' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEFACTURAVENTA.TOTALNETOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOTALFACTURA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEFACTURAVENTA.TOTALFACTURAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TOTALFACTURA' de la tabla 'USP_CONREPORTEFACTURAVENTA' es"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEFACTURAVENTA.TOTALFACTURAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPRODUCTONull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTEFACTURAVENTA.PRODUCTOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPRODUCTONull()
            Me(Me.tableUSP_CONREPORTEFACTURAVENTA.PRODUCTOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMONTODSCTONull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTEFACTURAVENTA.MONTODSCTOColumn)
        End Function
        
    End Class
    
End Class
