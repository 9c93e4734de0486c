Option Strict Off
Option Explicit On

Partial Public Class dsInventario
    Inherits Global.System.Data.DataSet
    
    Partial Public Class USP_INCCAJACIERREZRow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_INCCAJACIERREZ As USP_INCCAJACIERREZDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BACTIVO() As Boolean
            Get
                Return CType(Me(Me.tableUSP_INCCAJACIERREZ.BACTIVOColumn),Boolean)
            End Get
            Set
                Me(Me.tableUSP_INCCAJACIERREZ.BACTIVOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DACTREG() As Date
            Get
                Return CType(Me(Me.tableUSP_INCCAJACIERREZ.DACTREGColumn),Date)
            End Get
            Set
                Me(Me.tableUSP_INCCAJACIERREZ.DACTREGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DULTSIN() As Date
            Get
                Return CType(Me(Me.tableUSP_INCCAJACIERREZ.DULTSINColumn),Date)
            End Get
            Set
                Me(Me.tableUSP_INCCAJACIERREZ.DULTSINColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class USP_INCOMPRACABRow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_INCOMPRACAB As USP_INCOMPRACABDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSP_INCOMPRACAB = CType(Me.Table,USP_INCOMPRACABDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ICOMPRA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_INCOMPRACAB.ICOMPRAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ICOMPRA' de la tabla 'USP_INCOMPRACAB' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_INCOMPRACAB.ICOMPRAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsICOMPRANull() As Boolean
            Return Me.IsNull(Me.tableUSP_INCOMPRACAB.ICOMPRAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetICOMPRANull()
            Me(Me.tableUSP_INCOMPRACAB.ICOMPRAColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class USP_INI_CLIENTERow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_INI_CLIENTE As USP_INI_CLIENTEDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSP_INI_CLIENTE = CType(Me.Table,USP_INI_CLIENTEDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RESULTADO() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableUSP_INI_CLIENTE.RESULTADOColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'RESULTADO' de la tabla 'USP_INI_CLIENTE' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_INI_CLIENTE.RESULTADOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRESULTADONull() As Boolean
            Return Me.IsNull(Me.tableUSP_INI_CLIENTE.RESULTADOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRESULTADONull()
            Me(Me.tableUSP_INI_CLIENTE.RESULTADOColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class USP_INI_COMPRARow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_INI_COMPRA As USP_INI_COMPRADataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSP_INI_COMPRA = CType(Me.Table,USP_INI_COMPRADataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RESULTADO() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableUSP_INI_COMPRA.RESULTADOColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'RESULTADO' de la tabla 'USP_INI_COMPRA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_INI_COMPRA.RESULTADOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRESULTADONull() As Boolean
            Return Me.IsNull(Me.tableUSP_INI_COMPRA.RESULTADOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRESULTADONull()
            Me(Me.tableUSP_INI_COMPRA.RESULTADOColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class USP_INI_CONFIGURACIONRow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_INI_CONFIGURACION As USP_INI_CONFIGURACIONDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSP_INI_CONFIGURACION = CType(Me.Table,USP_INI_CONFIGURACIONDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RESULTADO() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableUSP_INI_CONFIGURACION.RESULTADOColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'RESULTADO' de la tabla 'USP_INI_CONFIGURACION' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_INI_CONFIGURACION.RESULTADOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRESULTADONull() As Boolean
            Return Me.IsNull(Me.tableUSP_INI_CONFIGURACION.RESULTADOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRESULTADONull()
            Me(Me.tableUSP_INI_CONFIGURACION.RESULTADOColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class USP_INI_CORRELATIVORow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_INI_CORRELATIVO As USP_INI_CORRELATIVODataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSP_INI_CORRELATIVO = CType(Me.Table,USP_INI_CORRELATIVODataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RESULTADO() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableUSP_INI_CORRELATIVO.RESULTADOColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'RESULTADO' de la tabla 'USP_INI_CORRELATIVO' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_INI_CORRELATIVO.RESULTADOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRESULTADONull() As Boolean
            Return Me.IsNull(Me.tableUSP_INI_CORRELATIVO.RESULTADOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRESULTADONull()
            Me(Me.tableUSP_INI_CORRELATIVO.RESULTADOColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class USP_INI_DEVOLUCIONRow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_INI_DEVOLUCION As USP_INI_DEVOLUCIONDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSP_INI_DEVOLUCION = CType(Me.Table,USP_INI_DEVOLUCIONDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RESULTADO() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableUSP_INI_DEVOLUCION.RESULTADOColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'RESULTADO' de la tabla 'USP_INI_DEVOLUCION' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_INI_DEVOLUCION.RESULTADOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRESULTADONull() As Boolean
            Return Me.IsNull(Me.tableUSP_INI_DEVOLUCION.RESULTADOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRESULTADONull()
            Me(Me.tableUSP_INI_DEVOLUCION.RESULTADOColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class USP_INI_FACTURARow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_INI_FACTURA As USP_INI_FACTURADataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSP_INI_FACTURA = CType(Me.Table,USP_INI_FACTURADataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RESULTADO() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableUSP_INI_FACTURA.RESULTADOColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'RESULTADO' de la tabla 'USP_INI_FACTURA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_INI_FACTURA.RESULTADOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRESULTADONull() As Boolean
            Return Me.IsNull(Me.tableUSP_INI_FACTURA.RESULTADOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRESULTADONull()
            Me(Me.tableUSP_INI_FACTURA.RESULTADOColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class USP_INI_INVENTARIORow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_INI_INVENTARIO As USP_INI_INVENTARIODataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSP_INI_INVENTARIO = CType(Me.Table,USP_INI_INVENTARIODataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RESULTADO() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableUSP_INI_INVENTARIO.RESULTADOColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'RESULTADO' de la tabla 'USP_INI_INVENTARIO' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_INI_INVENTARIO.RESULTADOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRESULTADONull() As Boolean
            Return Me.IsNull(Me.tableUSP_INI_INVENTARIO.RESULTADOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRESULTADONull()
            Me(Me.tableUSP_INI_INVENTARIO.RESULTADOColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class USP_INI_ORDENCOMPRARow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_INI_ORDENCOMPRA As USP_INI_ORDENCOMPRADataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSP_INI_ORDENCOMPRA = CType(Me.Table,USP_INI_ORDENCOMPRADataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RESULTADO() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableUSP_INI_ORDENCOMPRA.RESULTADOColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'RESULTADO' de la tabla 'USP_INI_ORDENCOMPRA' es DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_INI_ORDENCOMPRA.RESULTADOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRESULTADONull() As Boolean
            Return Me.IsNull(Me.tableUSP_INI_ORDENCOMPRA.RESULTADOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRESULTADONull()
            Me(Me.tableUSP_INI_ORDENCOMPRA.RESULTADOColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class USP_INI_PRODUCTORow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_INI_PRODUCTO As USP_INI_PRODUCTODataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSP_INI_PRODUCTO = CType(Me.Table,USP_INI_PRODUCTODataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RESULTADO() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableUSP_INI_PRODUCTO.RESULTADOColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'RESULTADO' de la tabla 'USP_INI_PRODUCTO' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_INI_PRODUCTO.RESULTADOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRESULTADONull() As Boolean
            Return Me.IsNull(Me.tableUSP_INI_PRODUCTO.RESULTADOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRESULTADONull()
            Me(Me.tableUSP_INI_PRODUCTO.RESULTADOColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class USP_INI_PROVEEDORRow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_INI_PROVEEDOR As USP_INI_PROVEEDORDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSP_INI_PROVEEDOR = CType(Me.Table,USP_INI_PROVEEDORDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RESULTADO() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableUSP_INI_PROVEEDOR.RESULTADOColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'RESULTADO' de la tabla 'USP_INI_PROVEEDOR' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_INI_PROVEEDOR.RESULTADOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRESULTADONull() As Boolean
            Return Me.IsNull(Me.tableUSP_INI_PROVEEDOR.RESULTADOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRESULTADONull()
            Me(Me.tableUSP_INI_PROVEEDOR.RESULTADOColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class USP_INI_TIPOLISTARow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_INI_TIPOLISTA As USP_INI_TIPOLISTADataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSP_INI_TIPOLISTA = CType(Me.Table,USP_INI_TIPOLISTADataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RESULTADO() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableUSP_INI_TIPOLISTA.RESULTADOColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'RESULTADO' de la tabla 'USP_INI_TIPOLISTA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_INI_TIPOLISTA.RESULTADOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRESULTADONull() As Boolean
            Return Me.IsNull(Me.tableUSP_INI_TIPOLISTA.RESULTADOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRESULTADONull()
            Me(Me.tableUSP_INI_TIPOLISTA.RESULTADOColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class USP_OBTENERPROVEEDORRow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_OBTENERPROVEEDOR As USP_OBTENERPROVEEDORDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSP_OBTENERPROVEEDOR = CType(Me.Table,USP_OBTENERPROVEEDORDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IPROVEEDOR() As Integer
            Get
                Return CType(Me(Me.tableUSP_OBTENERPROVEEDOR.IPROVEEDORColumn),Integer)
            End Get
            Set
                Me(Me.tableUSP_OBTENERPROVEEDOR.IPROVEEDORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LISTAPRECIO() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableUSP_OBTENERPROVEEDOR.LISTAPRECIOColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'LISTAPRECIO' de la tabla 'USP_OBTENERPROVEEDOR' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_OBTENERPROVEEDOR.LISTAPRECIOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ORDENCOMPRA() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableUSP_OBTENERPROVEEDOR.ORDENCOMPRAColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ORDENCOMPRA' de la tabla 'USP_OBTENERPROVEEDOR' es DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_OBTENERPROVEEDOR.ORDENCOMPRAColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
