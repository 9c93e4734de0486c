Option Strict Off
Option Explicit On

Partial Public Class dsInventario
    Inherits Global.System.Data.DataSet
    
    Partial Public Class USP_CONPROVEEDORINTERCAMBIORow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_CONPROVEEDORINTERCAMBIO As USP_CONPROVEEDORINTERCAMBIODataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSP_CONPROVEEDORINTERCAMBIO = CType(Me.Table,USP_CONPROVEEDORINTERCAMBIODataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CODIGO() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONPROVEEDORINTERCAMBIO.CODIGOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CODIGO' de la tabla 'USP_CONPROVEEDORINTERCAMBIO' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONPROVEEDORINTERCAMBIO.CODIGOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VDESCRIPCION() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONPROVEEDORINTERCAMBIO.VDESCRIPCIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'VDESCRIPCION' de la tabla 'USP_CONPROVEEDORINTERCAMBIO' es DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONPROVEEDORINTERCAMBIO.VDESCRIPCIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VALORDATOS() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONPROVEEDORINTERCAMBIO.VALORDATOSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'VALORDATOS' de la tabla 'USP_CONPROVEEDORINTERCAMBIO' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONPROVEEDORINTERCAMBIO.VALORDATOSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCODIGONull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONPROVEEDORINTERCAMBIO.CODIGOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCODIGONull()
            Me(Me.tableUSP_CONPROVEEDORINTERCAMBIO.CODIGOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVDESCRIPCIONNull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONPROVEEDORINTERCAMBIO.VDESCRIPCIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVDESCRIPCIONNull()
            Me(Me.tableUSP_CONPROVEEDORINTERCAMBIO.VDESCRIPCIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVALORDATOSNull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONPROVEEDORINTERCAMBIO.VALORDATOSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVALORDATOSNull()
            Me(Me.tableUSP_CONPROVEEDORINTERCAMBIO.VALORDATOSColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class USP_CONPROVEEDORPRODUCTORow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_CONPROVEEDORPRODUCTO As USP_CONPROVEEDORPRODUCTODataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSP_CONPROVEEDORPRODUCTO = CType(Me.Table,USP_CONPROVEEDORPRODUCTODataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IPRODUCTO() As Integer
            Get
                Return CType(Me(Me.tableUSP_CONPROVEEDORPRODUCTO.IPRODUCTOColumn),Integer)
            End Get
            Set
                Me(Me.tableUSP_CONPROVEEDORPRODUCTO.IPRODUCTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IPROVEEDOR() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONPROVEEDORPRODUCTO.IPROVEEDORColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IPROVEEDOR' de la tabla 'USP_CONPROVEEDORPRODUCTO' es DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONPROVEEDORPRODUCTO.IPROVEEDORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VREFERENCIA() As String
            Get
                Return CType(Me(Me.tableUSP_CONPROVEEDORPRODUCTO.VREFERENCIAColumn),String)
            End Get
            Set
                Me(Me.tableUSP_CONPROVEEDORPRODUCTO.VREFERENCIAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property REFERENCIAPROVEEDOR() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONPROVEEDORPRODUCTO.REFERENCIAPROVEEDORColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'REFERENCIAPROVEEDOR' de la tabla 'USP_CONPROVEEDORPRODUCTO' "& _ 
                            "es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONPROVEEDORPRODUCTO.REFERENCIAPROVEEDORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VDESCRIPCION() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONPROVEEDORPRODUCTO.VDESCRIPCIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'VDESCRIPCION' de la tabla 'USP_CONPROVEEDORPRODUCTO' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONPROVEEDORPRODUCTO.VDESCRIPCIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PERTENECE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONPROVEEDORPRODUCTO.PERTENECEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PERTENECE' de la tabla 'USP_CONPROVEEDORPRODUCTO' es DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONPROVEEDORPRODUCTO.PERTENECEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIPROVEEDORNull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONPROVEEDORPRODUCTO.IPROVEEDORColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIPROVEEDORNull()
            Me(Me.tableUSP_CONPROVEEDORPRODUCTO.IPROVEEDORColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsREFERENCIAPROVEEDORNull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONPROVEEDORPRODUCTO.REFERENCIAPROVEEDORColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetREFERENCIAPROVEEDORNull()
            Me(Me.tableUSP_CONPROVEEDORPRODUCTO.REFERENCIAPROVEEDORColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVDESCRIPCIONNull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONPROVEEDORPRODUCTO.VDESCRIPCIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVDESCRIPCIONNull()
            Me(Me.tableUSP_CONPROVEEDORPRODUCTO.VDESCRIPCIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPERTENECENull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONPROVEEDORPRODUCTO.PERTENECEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPERTENECENull()
            Me(Me.tableUSP_CONPROVEEDORPRODUCTO.PERTENECEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class USP_CONPROVEEDORPRODUCTOASOCIADORow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_CONPROVEEDORPRODUCTOASOCIADO As USP_CONPROVEEDORPRODUCTOASOCIADODataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSP_CONPROVEEDORPRODUCTOASOCIADO = CType(Me.Table,USP_CONPROVEEDORPRODUCTOASOCIADODataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IPRODUCTO() As Integer
            Get
                Return CType(Me(Me.tableUSP_CONPROVEEDORPRODUCTOASOCIADO.IPRODUCTOColumn),Integer)
            End Get
            Set
                Me(Me.tableUSP_CONPROVEEDORPRODUCTOASOCIADO.IPRODUCTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IPROVEEDOR() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONPROVEEDORPRODUCTOASOCIADO.IPROVEEDORColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IPROVEEDOR' de la tabla 'USP_CONPROVEEDORPRODUCTOASOCIADO' "& _ 
                            "es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONPROVEEDORPRODUCTOASOCIADO.IPROVEEDORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VREFERENCIA() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONPROVEEDORPRODUCTOASOCIADO.VREFERENCIAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'VREFERENCIA' de la tabla 'USP_CONPROVEEDORPRODUCTOASOCIADO' "& _ 
                            "es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONPROVEEDORPRODUCTOASOCIADO.VREFERENCIAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property REFERENCIAPROVEEDOR() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONPROVEEDORPRODUCTOASOCIADO.REFERENCIAPROVEEDORColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'REFERENCIAPROVEEDOR' de la tabla 'USP_CONPROVEEDORPRODUCTOAS"& _ 
                            "OCIADO' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONPROVEEDORPRODUCTOASOCIADO.REFERENCIAPROVEEDORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VDESCRIPCION() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONPROVEEDORPRODUCTOASOCIADO.VDESCRIPCIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'VDESCRIPCION' de la tabla 'USP_CONPROVEEDORPRODUCTOASOCIADO' "& _ 
                            "es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONPROVEEDORPRODUCTOASOCIADO.VDESCRIPCIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PERTENECE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONPROVEEDORPRODUCTOASOCIADO.PERTENECEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PERTENECE' de la tabla 'USP_CONPROVEEDORPRODUCTOASOCIADO' es"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONPROVEEDORPRODUCTOASOCIADO.PERTENECEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIPROVEEDORNull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONPROVEEDORPRODUCTOASOCIADO.IPROVEEDORColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIPROVEEDORNull()
            Me(Me.tableUSP_CONPROVEEDORPRODUCTOASOCIADO.IPROVEEDORColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVREFERENCIANull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONPROVEEDORPRODUCTOASOCIADO.VREFERENCIAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVREFERENCIANull()
            Me(Me.tableUSP_CONPROVEEDORPRODUCTOASOCIADO.VREFERENCIAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsREFERENCIAPROVEEDORNull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONPROVEEDORPRODUCTOASOCIADO.REFERENCIAPROVEEDORColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetREFERENCIAPROVEEDORNull()
            Me(Me.tableUSP_CONPROVEEDORPRODUCTOASOCIADO.REFERENCIAPROVEEDORColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVDESCRIPCIONNull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONPROVEEDORPRODUCTOASOCIADO.VDESCRIPCIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVDESCRIPCIONNull()
            Me(Me.tableUSP_CONPROVEEDORPRODUCTOASOCIADO.VDESCRIPCIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPERTENECENull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONPROVEEDORPRODUCTOASOCIADO.PERTENECEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPERTENECENull()
            Me(Me.tableUSP_CONPROVEEDORPRODUCTOASOCIADO.PERTENECEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class USP_CONPUERTODISPLAYRow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_CONPUERTODISPLAY As USP_CONPUERTODISPLAYDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSP_CONPUERTODISPLAY = CType(Me.Table,USP_CONPUERTODISPLAYDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IPUERTO() As Integer
            Get
                Return CType(Me(Me.tableUSP_CONPUERTODISPLAY.IPUERTOColumn),Integer)
            End Get
            Set
                Me(Me.tableUSP_CONPUERTODISPLAY.IPUERTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VDESCRIPCION() As String
            Get
                Return CType(Me(Me.tableUSP_CONPUERTODISPLAY.VDESCRIPCIONColumn),String)
            End Get
            Set
                Me(Me.tableUSP_CONPUERTODISPLAY.VDESCRIPCIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BACTIVO() As Boolean
            Get
                Return CType(Me(Me.tableUSP_CONPUERTODISPLAY.BACTIVOColumn),Boolean)
            End Get
            Set
                Me(Me.tableUSP_CONPUERTODISPLAY.BACTIVOColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class USP_CONREFLEXIONESRow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_CONREFLEXIONES As USP_CONREFLEXIONESDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSP_CONREFLEXIONES = CType(Me.Table,USP_CONREFLEXIONESDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NOMREFLEXION() As String
            Get
                Return CType(Me(Me.tableUSP_CONREFLEXIONES.NOMREFLEXIONColumn),String)
            End Get
            Set
                Me(Me.tableUSP_CONREFLEXIONES.NOMREFLEXIONColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class USP_CONREPORTEAJUSTERow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_CONREPORTEAJUSTE As USP_CONREPORTEAJUSTEDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSP_CONREPORTEAJUSTE = CType(Me.Table,USP_CONREPORTEAJUSTEDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IAJUSTE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEAJUSTE.IAJUSTEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IAJUSTE' de la tabla 'USP_CONREPORTEAJUSTE' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEAJUSTE.IAJUSTEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DFECHA() As Date
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEAJUSTE.DFECHAColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DFECHA' de la tabla 'USP_CONREPORTEAJUSTE' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEAJUSTE.DFECHAColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
