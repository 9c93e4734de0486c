Option Strict Off
Option Explicit On

Partial Public Class dsInventario
    Inherits Global.System.Data.DataSet
    
    Partial Public Class USP_CONORDENCOMPRACABRow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_CONORDENCOMPRACAB As USP_CONORDENCOMPRACABDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VFECHA() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONORDENCOMPRACAB.VFECHAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'VFECHA' de la tabla 'USP_CONORDENCOMPRACAB' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONORDENCOMPRACAB.VFECHAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CONEXIONCLIENTE() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONORDENCOMPRACAB.CONEXIONCLIENTEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CONEXIONCLIENTE' de la tabla 'USP_CONORDENCOMPRACAB' es DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONORDENCOMPRACAB.CONEXIONCLIENTEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VESTATUS() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONORDENCOMPRACAB.VESTATUSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'VESTATUS' de la tabla 'USP_CONORDENCOMPRACAB' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONORDENCOMPRACAB.VESTATUSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsISEDENull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONORDENCOMPRACAB.ISEDEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetISEDENull()
            Me(Me.tableUSP_CONORDENCOMPRACAB.ISEDEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVFECHANull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONORDENCOMPRACAB.VFECHAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVFECHANull()
            Me(Me.tableUSP_CONORDENCOMPRACAB.VFECHAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCONEXIONCLIENTENull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONORDENCOMPRACAB.CONEXIONCLIENTEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCONEXIONCLIENTENull()
            Me(Me.tableUSP_CONORDENCOMPRACAB.CONEXIONCLIENTEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVESTATUSNull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONORDENCOMPRACAB.VESTATUSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVESTATUSNull()
            Me(Me.tableUSP_CONORDENCOMPRACAB.VESTATUSColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class USP_CONORDENCOMPRACAB_XMLRow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_CONORDENCOMPRACAB_XML As USP_CONORDENCOMPRACAB_XMLDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSP_CONORDENCOMPRACAB_XML = CType(Me.Table,USP_CONORDENCOMPRACAB_XMLDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IORDENCOMPRA() As Integer
            Get
                Return CType(Me(Me.tableUSP_CONORDENCOMPRACAB_XML.IORDENCOMPRAColumn),Integer)
            End Get
            Set
                Me(Me.tableUSP_CONORDENCOMPRACAB_XML.IORDENCOMPRAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IPROVEEDOR() As Integer
            Get
                Return CType(Me(Me.tableUSP_CONORDENCOMPRACAB_XML.IPROVEEDORColumn),Integer)
            End Get
            Set
                Me(Me.tableUSP_CONORDENCOMPRACAB_XML.IPROVEEDORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROVEEDOR() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONORDENCOMPRACAB_XML.PROVEEDORColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PROVEEDOR' de la tabla 'USP_CONORDENCOMPRACAB_XML' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONORDENCOMPRACAB_XML.PROVEEDORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ISEDE() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONORDENCOMPRACAB_XML.ISEDEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ISEDE' de la tabla 'USP_CONORDENCOMPRACAB_XML' es DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONORDENCOMPRACAB_XML.ISEDEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SEDE() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONORDENCOMPRACAB_XML.SEDEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'SEDE' de la tabla 'USP_CONORDENCOMPRACAB_XML' es DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONORDENCOMPRACAB_XML.SEDEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CONEXIONSEDE() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONORDENCOMPRACAB_XML.CONEXIONSEDEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CONEXIONSEDE' de la tabla 'USP_CONORDENCOMPRACAB_XML' es"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONORDENCOMPRACAB_XML.CONEXIONSEDEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TESTATUS() As Byte
            Get
                Return CType(Me(Me.tableUSP_CONORDENCOMPRACAB_XML.TESTATUSColumn),Byte)
            End Get
            Set
                Me(Me.tableUSP_CONORDENCOMPRACAB_XML.TESTATUSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NMONTO() As Decimal
            Get
                Return CType(Me(Me.tableUSP_CONORDENCOMPRACAB_XML.NMONTOColumn),Decimal)
            End Get
            Set
                Me(Me.tableUSP_CONORDENCOMPRACAB_XML.NMONTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VFECHA() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONORDENCOMPRACAB_XML.VFECHAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'VFECHA' de la tabla 'USP_CONORDENCOMPRACAB_XML' es DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONORDENCOMPRACAB_XML.VFECHAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CONEXIONCLIENTE() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONORDENCOMPRACAB_XML.CONEXIONCLIENTEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CONEXIONCLIENTE' de la tabla 'USP_CONORDENCOMPRACAB_XML'"& _ 
                            " es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONORDENCOMPRACAB_XML.CONEXIONCLIENTEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPROVEEDORNull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONORDENCOMPRACAB_XML.PROVEEDORColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPROVEEDORNull()
            Me(Me.tableUSP_CONORDENCOMPRACAB_XML.PROVEEDORColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsISEDENull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONORDENCOMPRACAB_XML.ISEDEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetISEDENull()
            Me(Me.tableUSP_CONORDENCOMPRACAB_XML.ISEDEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSEDENull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONORDENCOMPRACAB_XML.SEDEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSEDENull()
            Me(Me.tableUSP_CONORDENCOMPRACAB_XML.SEDEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCONEXIONSEDENull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONORDENCOMPRACAB_XML.CONEXIONSEDEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCONEXIONSEDENull()
            Me(Me.tableUSP_CONORDENCOMPRACAB_XML.CONEXIONSEDEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVFECHANull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONORDENCOMPRACAB_XML.VFECHAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVFECHANull()
            Me(Me.tableUSP_CONORDENCOMPRACAB_XML.VFECHAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCONEXIONCLIENTENull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONORDENCOMPRACAB_XML.CONEXIONCLIENTEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCONEXIONCLIENTENull()
            Me(Me.tableUSP_CONORDENCOMPRACAB_XML.CONEXIONCLIENTEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class USP_CONORDENCOMPRACABHIJASRow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_CONORDENCOMPRACABHIJAS As USP_CONORDENCOMPRACABHIJASDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSP_CONORDENCOMPRACABHIJAS = CType(Me.Table,USP_CONORDENCOMPRACABHIJASDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IORDENCOMPRA() As Integer
            Get
                Return CType(Me(Me.tableUSP_CONORDENCOMPRACABHIJAS.IORDENCOMPRAColumn),Integer)
            End Get
            Set
                Me(Me.tableUSP_CONORDENCOMPRACABHIJAS.IORDENCOMPRAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IPROVEEDOR() As Integer
            Get
                Return CType(Me(Me.tableUSP_CONORDENCOMPRACABHIJAS.IPROVEEDORColumn),Integer)
            End Get
            Set
                Me(Me.tableUSP_CONORDENCOMPRACABHIJAS.IPROVEEDORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROVEEDOR() As String
            Get
                Return CType(Me(Me.tableUSP_CONORDENCOMPRACABHIJAS.PROVEEDORColumn),String)
            End Get
            Set
                Me(Me.tableUSP_CONORDENCOMPRACABHIJAS.PROVEEDORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TESTATUS() As Byte
            Get
                Return CType(Me(Me.tableUSP_CONORDENCOMPRACABHIJAS.TESTATUSColumn),Byte)
            End Get
            Set
                Me(Me.tableUSP_CONORDENCOMPRACABHIJAS.TESTATUSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NMONTO() As Decimal
            Get
                Return CType(Me(Me.tableUSP_CONORDENCOMPRACABHIJAS.NMONTOColumn),Decimal)
            End Get
            Set
                Me(Me.tableUSP_CONORDENCOMPRACABHIJAS.NMONTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VFECHA() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONORDENCOMPRACABHIJAS.VFECHAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'VFECHA' de la tabla 'USP_CONORDENCOMPRACABHIJAS' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONORDENCOMPRACABHIJAS.VFECHAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VESTATUS() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONORDENCOMPRACABHIJAS.VESTATUSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'VESTATUS' de la tabla 'USP_CONORDENCOMPRACABHIJAS' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONORDENCOMPRACABHIJAS.VESTATUSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVFECHANull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONORDENCOMPRACABHIJAS.VFECHAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVFECHANull()
            Me(Me.tableUSP_CONORDENCOMPRACABHIJAS.VFECHAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVESTATUSNull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONORDENCOMPRACABHIJAS.VESTATUSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVESTATUSNull()
            Me(Me.tableUSP_CONORDENCOMPRACABHIJAS.VESTATUSColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class USP_CONORDENCOMPRACABTRANSITORow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_CONORDENCOMPRACABTRANSITO As USP_CONORDENCOMPRACABTRANSITODataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSP_CONORDENCOMPRACABTRANSITO = CType(Me.Table,USP_CONORDENCOMPRACABTRANSITODataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IORDENCOMPRA() As Integer
            Get
                Return CType(Me(Me.tableUSP_CONORDENCOMPRACABTRANSITO.IORDENCOMPRAColumn),Integer)
            End Get
            Set
                Me(Me.tableUSP_CONORDENCOMPRACABTRANSITO.IORDENCOMPRAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IPROVEEDOR() As Integer
            Get
                Return CType(Me(Me.tableUSP_CONORDENCOMPRACABTRANSITO.IPROVEEDORColumn),Integer)
            End Get
            Set
                Me(Me.tableUSP_CONORDENCOMPRACABTRANSITO.IPROVEEDORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROVEEDOR() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONORDENCOMPRACABTRANSITO.PROVEEDORColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PROVEEDOR' de la tabla 'USP_CONORDENCOMPRACABTRANSITO' e"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONORDENCOMPRACABTRANSITO.PROVEEDORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ISEDE() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONORDENCOMPRACABTRANSITO.ISEDEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ISEDE' de la tabla 'USP_CONORDENCOMPRACABTRANSITO' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONORDENCOMPRACABTRANSITO.ISEDEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SEDE() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONORDENCOMPRACABTRANSITO.SEDEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'SEDE' de la tabla 'USP_CONORDENCOMPRACABTRANSITO' es DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONORDENCOMPRACABTRANSITO.SEDEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CONEXIONSEDE() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONORDENCOMPRACABTRANSITO.CONEXIONSEDEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CONEXIONSEDE' de la tabla 'USP_CONORDENCOMPRACABTRANSITO"& _ 
                            "' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONORDENCOMPRACABTRANSITO.CONEXIONSEDEColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
