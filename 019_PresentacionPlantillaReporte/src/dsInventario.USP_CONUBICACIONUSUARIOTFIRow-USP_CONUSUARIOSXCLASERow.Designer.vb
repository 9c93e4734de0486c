Option Strict Off
Option Explicit On

Partial Public Class dsInventario
    Inherits Global.System.Data.DataSet
    
    Partial Public Class USP_CONUBICACIONUSUARIOTFIRow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_CONUBICACIONUSUARIOTFI As USP_CONUBICACIONUSUARIOTFIDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSP_CONUBICACIONUSUARIOTFI = CType(Me.Table,USP_CONUBICACIONUSUARIOTFIDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IUBICACION() As Integer
            Get
                Return CType(Me(Me.tableUSP_CONUBICACIONUSUARIOTFI.IUBICACIONColumn),Integer)
            End Get
            Set
                Me(Me.tableUSP_CONUBICACIONUSUARIOTFI.IUBICACIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VDESCRIPCION() As String
            Get
                Return CType(Me(Me.tableUSP_CONUBICACIONUSUARIOTFI.VDESCRIPCIONColumn),String)
            End Get
            Set
                Me(Me.tableUSP_CONUBICACIONUSUARIOTFI.VDESCRIPCIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TESTATUS() As Byte
            Get
                Return CType(Me(Me.tableUSP_CONUBICACIONUSUARIOTFI.TESTATUSColumn),Byte)
            End Get
            Set
                Me(Me.tableUSP_CONUBICACIONUSUARIOTFI.TESTATUSColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class USP_CONUSUARIORow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_CONUSUARIO As USP_CONUSUARIODataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSP_CONUSUARIO = CType(Me.Table,USP_CONUSUARIODataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IUSUARIO() As Integer
            Get
                Return CType(Me(Me.tableUSP_CONUSUARIO.IUSUARIOColumn),Integer)
            End Get
            Set
                Me(Me.tableUSP_CONUSUARIO.IUSUARIOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VREFERENCIA() As String
            Get
                Return CType(Me(Me.tableUSP_CONUSUARIO.VREFERENCIAColumn),String)
            End Get
            Set
                Me(Me.tableUSP_CONUSUARIO.VREFERENCIAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VDESCRIPCION() As String
            Get
                Return CType(Me(Me.tableUSP_CONUSUARIO.VDESCRIPCIONColumn),String)
            End Get
            Set
                Me(Me.tableUSP_CONUSUARIO.VDESCRIPCIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BACTIVO() As Boolean
            Get
                Return CType(Me(Me.tableUSP_CONUSUARIO.BACTIVOColumn),Boolean)
            End Get
            Set
                Me(Me.tableUSP_CONUSUARIO.BACTIVOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DACTREG() As Date
            Get
                Return CType(Me(Me.tableUSP_CONUSUARIO.DACTREGColumn),Date)
            End Get
            Set
                Me(Me.tableUSP_CONUSUARIO.DACTREGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DULTSIN() As Date
            Get
                Return CType(Me(Me.tableUSP_CONUSUARIO.DULTSINColumn),Date)
            End Get
            Set
                Me(Me.tableUSP_CONUSUARIO.DULTSINColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class USP_CONUSUARIOSGRUPORow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_CONUSUARIOSGRUPO As USP_CONUSUARIOSGRUPODataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSP_CONUSUARIOSGRUPO = CType(Me.Table,USP_CONUSUARIOSGRUPODataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IDUSUARIO() As Integer
            Get
                Return CType(Me(Me.tableUSP_CONUSUARIOSGRUPO.IDUSUARIOColumn),Integer)
            End Get
            Set
                Me(Me.tableUSP_CONUSUARIOSGRUPO.IDUSUARIOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NOMUSUARIO() As String
            Get
                Return CType(Me(Me.tableUSP_CONUSUARIOSGRUPO.NOMUSUARIOColumn),String)
            End Get
            Set
                Me(Me.tableUSP_CONUSUARIOSGRUPO.NOMUSUARIOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NOMBRE() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONUSUARIOSGRUPO.NOMBREColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NOMBRE' de la tabla 'USP_CONUSUARIOSGRUPO' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONUSUARIOSGRUPO.NOMBREColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CLAVE() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONUSUARIOSGRUPO.CLAVEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CLAVE' de la tabla 'USP_CONUSUARIOSGRUPO' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONUSUARIOSGRUPO.CLAVEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PREGUNTA() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONUSUARIOSGRUPO.PREGUNTAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PREGUNTA' de la tabla 'USP_CONUSUARIOSGRUPO' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONUSUARIOSGRUPO.PREGUNTAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RESPUESTA() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONUSUARIOSGRUPO.RESPUESTAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'RESPUESTA' de la tabla 'USP_CONUSUARIOSGRUPO' es DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONUSUARIOSGRUPO.RESPUESTAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CLASEUSUARIO() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONUSUARIOSGRUPO.CLASEUSUARIOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CLASEUSUARIO' de la tabla 'USP_CONUSUARIOSGRUPO' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONUSUARIOSGRUPO.CLASEUSUARIOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ESTATUS() As Boolean
            Get
                Return CType(Me(Me.tableUSP_CONUSUARIOSGRUPO.ESTATUSColumn),Boolean)
            End Get
            Set
                Me(Me.tableUSP_CONUSUARIOSGRUPO.ESTATUSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EMAIL() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONUSUARIOSGRUPO.EMAILColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'EMAIL' de la tabla 'USP_CONUSUARIOSGRUPO' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONUSUARIOSGRUPO.EMAILColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CEDULA() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONUSUARIOSGRUPO.CEDULAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CEDULA' de la tabla 'USP_CONUSUARIOSGRUPO' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONUSUARIOSGRUPO.CEDULAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNOMBRENull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONUSUARIOSGRUPO.NOMBREColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNOMBRENull()
            Me(Me.tableUSP_CONUSUARIOSGRUPO.NOMBREColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCLAVENull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONUSUARIOSGRUPO.CLAVEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCLAVENull()
            Me(Me.tableUSP_CONUSUARIOSGRUPO.CLAVEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPREGUNTANull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONUSUARIOSGRUPO.PREGUNTAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPREGUNTANull()
            Me(Me.tableUSP_CONUSUARIOSGRUPO.PREGUNTAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRESPUESTANull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONUSUARIOSGRUPO.RESPUESTAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRESPUESTANull()
            Me(Me.tableUSP_CONUSUARIOSGRUPO.RESPUESTAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCLASEUSUARIONull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONUSUARIOSGRUPO.CLASEUSUARIOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCLASEUSUARIONull()
            Me(Me.tableUSP_CONUSUARIOSGRUPO.CLASEUSUARIOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEMAILNull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONUSUARIOSGRUPO.EMAILColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetEMAILNull()
            Me(Me.tableUSP_CONUSUARIOSGRUPO.EMAILColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCEDULANull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONUSUARIOSGRUPO.CEDULAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCEDULANull()
            Me(Me.tableUSP_CONUSUARIOSGRUPO.CEDULAColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class USP_CONUSUARIOSXCLASERow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_CONUSUARIOSXCLASE As USP_CONUSUARIOSXCLASEDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSP_CONUSUARIOSXCLASE = CType(Me.Table,USP_CONUSUARIOSXCLASEDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IDUSUARIO() As Integer
            Get
                Return CType(Me(Me.tableUSP_CONUSUARIOSXCLASE.IDUSUARIOColumn),Integer)
            End Get
            Set
                Me(Me.tableUSP_CONUSUARIOSXCLASE.IDUSUARIOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NOMUSUARIO() As String
            Get
                Return CType(Me(Me.tableUSP_CONUSUARIOSXCLASE.NOMUSUARIOColumn),String)
            End Get
            Set
                Me(Me.tableUSP_CONUSUARIOSXCLASE.NOMUSUARIOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NOMBRE() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONUSUARIOSXCLASE.NOMBREColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NOMBRE' de la tabla 'USP_CONUSUARIOSXCLASE' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONUSUARIOSXCLASE.NOMBREColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CLAVE() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONUSUARIOSXCLASE.CLAVEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CLAVE' de la tabla 'USP_CONUSUARIOSXCLASE' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONUSUARIOSXCLASE.CLAVEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PREGUNTA() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONUSUARIOSXCLASE.PREGUNTAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PREGUNTA' de la tabla 'USP_CONUSUARIOSXCLASE' es DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONUSUARIOSXCLASE.PREGUNTAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RESPUESTA() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONUSUARIOSXCLASE.RESPUESTAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'RESPUESTA' de la tabla 'USP_CONUSUARIOSXCLASE' es DBNul"& _
                        "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONUSUARIOSXCLASE.RESPUESTAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CLASEUSUARIO() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONUSUARIOSXCLASE.CLASEUSUARIOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CLASEUSUARIO' de la tabla 'USP_CONUSUARIOSXCLASE' es DB"& _
                        "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONUSUARIOSXCLASE.CLASEUSUARIOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ESTATUS() As Boolean
            Get
                Return CType(Me(Me.tableUSP_CONUSUARIOSXCLASE.ESTATUSColumn),Boolean)
            End Get
            Set
                Me(Me.tableUSP_CONUSUARIOSXCLASE.ESTATUSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EMAIL() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONUSUARIOSXCLASE.EMAILColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'EMAIL' de la tabla 'USP_CONUSUARIOSXCLASE' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONUSUARIOSXCLASE.EMAILColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CEDULA() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONUSUARIOSXCLASE.CEDULAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CEDULA' de la tabla 'USP_CONUSUARIOSXCLASE' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONUSUARIOSXCLASE.CEDULAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNOMBRENull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONUSUARIOSXCLASE.NOMBREColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNOMBRENull()
            Me(Me.tableUSP_CONUSUARIOSXCLASE.NOMBREColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCLAVENull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONUSUARIOSXCLASE.CLAVEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCLAVENull()
            Me(Me.tableUSP_CONUSUARIOSXCLASE.CLAVEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPREGUNTANull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONUSUARIOSXCLASE.PREGUNTAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPREGUNTANull()
            Me(Me.tableUSP_CONUSUARIOSXCLASE.PREGUNTAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRESPUESTANull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONUSUARIOSXCLASE.RESPUESTAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRESPUESTANull()
            Me(Me.tableUSP_CONUSUARIOSXCLASE.RESPUESTAColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
