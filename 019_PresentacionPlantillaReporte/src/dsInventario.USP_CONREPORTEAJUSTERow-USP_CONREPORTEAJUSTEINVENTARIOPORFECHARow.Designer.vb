Option Strict Off
Option Explicit On

Partial Public Class dsInventario
    Inherits Global.System.Data.DataSet
    
    Partial Public Class USP_CONREPORTEAJUSTERow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IPRODUCTO() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEAJUSTE.IPRODUCTOColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IPRODUCTO' de la tabla 'USP_CONREPORTEAJUSTE' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEAJUSTE.IPRODUCTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PRODUCTO() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEAJUSTE.PRODUCTOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PRODUCTO' de la tabla 'USP_CONREPORTEAJUSTE' es DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEAJUSTE.PRODUCTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VLOTE() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEAJUSTE.VLOTEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'VLOTE' de la tabla 'USP_CONREPORTEAJUSTE' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEAJUSTE.VLOTEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DFECHAEXP() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEAJUSTE.DFECHAEXPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DFECHAEXP' de la tabla 'USP_CONREPORTEAJUSTE' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEAJUSTE.DFECHAEXPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UBICACIONENTRADA() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEAJUSTE.UBICACIONENTRADAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'UBICACIONENTRADA' de la tabla 'USP_CONREPORTEAJUSTE' e"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEAJUSTE.UBICACIONENTRADAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UBICACIONSALIDA() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEAJUSTE.UBICACIONSALIDAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'UBICACIONSALIDA' de la tabla 'USP_CONREPORTEAJUSTE' es "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEAJUSTE.UBICACIONSALIDAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ALMACEN() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEAJUSTE.ALMACENColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ALMACEN' de la tabla 'USP_CONREPORTEAJUSTE' es DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEAJUSTE.ALMACENColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ICANTIDAD() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEAJUSTE.ICANTIDADColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ICANTIDAD' de la tabla 'USP_CONREPORTEAJUSTE' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEAJUSTE.ICANTIDADColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MOTIVO() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEAJUSTE.MOTIVOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'MOTIVO' de la tabla 'USP_CONREPORTEAJUSTE' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEAJUSTE.MOTIVOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIAJUSTENull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTEAJUSTE.IAJUSTEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIAJUSTENull()
            Me(Me.tableUSP_CONREPORTEAJUSTE.IAJUSTEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDFECHANull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTEAJUSTE.DFECHAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDFECHANull()
            Me(Me.tableUSP_CONREPORTEAJUSTE.DFECHAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIPRODUCTONull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTEAJUSTE.IPRODUCTOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIPRODUCTONull()
            Me(Me.tableUSP_CONREPORTEAJUSTE.IPRODUCTOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPRODUCTONull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTEAJUSTE.PRODUCTOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPRODUCTONull()
            Me(Me.tableUSP_CONREPORTEAJUSTE.PRODUCTOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVLOTENull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTEAJUSTE.VLOTEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVLOTENull()
            Me(Me.tableUSP_CONREPORTEAJUSTE.VLOTEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDFECHAEXPNull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTEAJUSTE.DFECHAEXPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDFECHAEXPNull()
            Me(Me.tableUSP_CONREPORTEAJUSTE.DFECHAEXPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUBICACIONENTRADANull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTEAJUSTE.UBICACIONENTRADAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUBICACIONENTRADANull()
            Me(Me.tableUSP_CONREPORTEAJUSTE.UBICACIONENTRADAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUBICACIONSALIDANull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTEAJUSTE.UBICACIONSALIDAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUBICACIONSALIDANull()
            Me(Me.tableUSP_CONREPORTEAJUSTE.UBICACIONSALIDAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsALMACENNull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTEAJUSTE.ALMACENColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetALMACENNull()
            Me(Me.tableUSP_CONREPORTEAJUSTE.ALMACENColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsICANTIDADNull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTEAJUSTE.ICANTIDADColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetICANTIDADNull()
            Me(Me.tableUSP_CONREPORTEAJUSTE.ICANTIDADColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMOTIVONull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTEAJUSTE.MOTIVOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMOTIVONull()
            Me(Me.tableUSP_CONREPORTEAJUSTE.MOTIVOColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class USP_CONREPORTEAJUSTEINVENTARIOPORFECHARow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_CONREPORTEAJUSTEINVENTARIOPORFECHA As USP_CONREPORTEAJUSTEINVENTARIOPORFECHADataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSP_CONREPORTEAJUSTEINVENTARIOPORFECHA = CType(Me.Table,USP_CONREPORTEAJUSTEINVENTARIOPORFECHADataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IAJUSTE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEAJUSTEINVENTARIOPORFECHA.IAJUSTEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IAJUSTE' de la tabla 'USP_CONREPORTEAJUSTEINVENTARIOPO"& _ 
                            "RFECHA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEAJUSTEINVENTARIOPORFECHA.IAJUSTEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DFECHA() As Date
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEAJUSTEINVENTARIOPORFECHA.DFECHAColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DFECHA' de la tabla 'USP_CONREPORTEAJUSTEINVENTARIOPOR"& _ 
                            "FECHA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEAJUSTEINVENTARIOPORFECHA.DFECHAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IPRODUCTO() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEAJUSTEINVENTARIOPORFECHA.IPRODUCTOColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IPRODUCTO' de la tabla 'USP_CONREPORTEAJUSTEINVENTARI"& _ 
                            "OPORFECHA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEAJUSTEINVENTARIOPORFECHA.IPRODUCTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PRODUCTO() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEAJUSTEINVENTARIOPORFECHA.PRODUCTOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PRODUCTO' de la tabla 'USP_CONREPORTEAJUSTEINVENTARIO"& _ 
                            "PORFECHA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEAJUSTEINVENTARIOPORFECHA.PRODUCTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VLOTE() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEAJUSTEINVENTARIOPORFECHA.VLOTEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'VLOTE' de la tabla 'USP_CONREPORTEAJUSTEINVENTARIOPOR"& _ 
                            "FECHA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEAJUSTEINVENTARIOPORFECHA.VLOTEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DFECHAEXP() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEAJUSTEINVENTARIOPORFECHA.DFECHAEXPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DFECHAEXP' de la tabla 'USP_CONREPORTEAJUSTEINVENTARI"& _ 
                            "OPORFECHA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEAJUSTEINVENTARIOPORFECHA.DFECHAEXPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UBICACIONENTRADA() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEAJUSTEINVENTARIOPORFECHA.UBICACIONENTRADAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'UBICACIONENTRADA' de la tabla 'USP_CONREPORTEAJUSTEINV"& _ 
                            "ENTARIOPORFECHA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEAJUSTEINVENTARIOPORFECHA.UBICACIONENTRADAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UBICACIONSALIDA() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEAJUSTEINVENTARIOPORFECHA.UBICACIONSALIDAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'UBICACIONSALIDA' de la tabla 'USP_CONREPORTEAJUSTEINV"& _ 
                            "ENTARIOPORFECHA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEAJUSTEINVENTARIOPORFECHA.UBICACIONSALIDAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ALMACEN() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEAJUSTEINVENTARIOPORFECHA.ALMACENColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ALMACEN' de la tabla 'USP_CONREPORTEAJUSTEINVENTARIOP"& _ 
                            "ORFECHA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEAJUSTEINVENTARIOPORFECHA.ALMACENColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ICANTIDAD() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEAJUSTEINVENTARIOPORFECHA.ICANTIDADColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ICANTIDAD' de la tabla 'USP_CONREPORTEAJUSTEINVENTARI"& _ 
                            "OPORFECHA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEAJUSTEINVENTARIOPORFECHA.ICANTIDADColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MOTIVO() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEAJUSTEINVENTARIOPORFECHA.MOTIVOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'MOTIVO' de la tabla 'USP_CONREPORTEAJUSTEINVENTARIOPO"& _ 
                            "RFECHA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEAJUSTEINVENTARIOPORFECHA.MOTIVOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIAJUSTENull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTEAJUSTEINVENTARIOPORFECHA.IAJUSTEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIAJUSTENull()
            Me(Me.tableUSP_CONREPORTEAJUSTEINVENTARIOPORFECHA.IAJUSTEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDFECHANull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTEAJUSTEINVENTARIOPORFECHA.DFECHAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDFECHANull()
            Me(Me.tableUSP_CONREPORTEAJUSTEINVENTARIOPORFECHA.DFECHAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIPRODUCTONull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTEAJUSTEINVENTARIOPORFECHA.IPRODUCTOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIPRODUCTONull()
            Me(Me.tableUSP_CONREPORTEAJUSTEINVENTARIOPORFECHA.IPRODUCTOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPRODUCTONull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTEAJUSTEINVENTARIOPORFECHA.PRODUCTOColumn)
        End Function
        
    End Class
    
End Class
