Option Strict Off
Option Explicit On

Partial Public Class dsInventario
    Inherits Global.System.Data.DataSet
    
    Partial Public Class USP_CONPRODUCTOPROVEEDOR_XMLRow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_CONPRODUCTOPROVEEDOR_XML As USP_CONPRODUCTOPROVEEDOR_XMLDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROVEEDOR() As String
            Get
                Return CType(Me(Me.tableUSP_CONPRODUCTOPROVEEDOR_XML.PROVEEDORColumn),String)
            End Get
            Set
                Me(Me.tableUSP_CONPRODUCTOPROVEEDOR_XML.PROVEEDORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CONEXIONPRODUCTO() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONPRODUCTOPROVEEDOR_XML.CONEXIONPRODUCTOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CONEXIONPRODUCTO' de la tabla 'USP_CONPRODUCTOPROVEEDOR_XML'"& _ 
                            " es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONPRODUCTOPROVEEDOR_XML.CONEXIONPRODUCTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPRODUCTONull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONPRODUCTOPROVEEDOR_XML.PRODUCTOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPRODUCTONull()
            Me(Me.tableUSP_CONPRODUCTOPROVEEDOR_XML.PRODUCTOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCONEXIONPRODUCTONull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONPRODUCTOPROVEEDOR_XML.CONEXIONPRODUCTOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCONEXIONPRODUCTONull()
            Me(Me.tableUSP_CONPRODUCTOPROVEEDOR_XML.CONEXIONPRODUCTOColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class USP_CONPRODUCTOPROVEEDORCATALOGORow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_CONPRODUCTOPROVEEDORCATALOGO As USP_CONPRODUCTOPROVEEDORCATALOGODataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSP_CONPRODUCTOPROVEEDORCATALOGO = CType(Me.Table,USP_CONPRODUCTOPROVEEDORCATALOGODataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IPRODUCTO() As Integer
            Get
                Return CType(Me(Me.tableUSP_CONPRODUCTOPROVEEDORCATALOGO.IPRODUCTOColumn),Integer)
            End Get
            Set
                Me(Me.tableUSP_CONPRODUCTOPROVEEDORCATALOGO.IPRODUCTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PRODUCTO() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONPRODUCTOPROVEEDORCATALOGO.PRODUCTOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PRODUCTO' de la tabla 'USP_CONPRODUCTOPROVEEDORCATALOGO' es"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONPRODUCTOPROVEEDORCATALOGO.PRODUCTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BACTIVO() As Boolean
            Get
                Return CType(Me(Me.tableUSP_CONPRODUCTOPROVEEDORCATALOGO.BACTIVOColumn),Boolean)
            End Get
            Set
                Me(Me.tableUSP_CONPRODUCTOPROVEEDORCATALOGO.BACTIVOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VCODBARRA() As String
            Get
                Return CType(Me(Me.tableUSP_CONPRODUCTOPROVEEDORCATALOGO.VCODBARRAColumn),String)
            End Get
            Set
                Me(Me.tableUSP_CONPRODUCTOPROVEEDORCATALOGO.VCODBARRAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ITRANSITO() As Integer
            Get
                Return CType(Me(Me.tableUSP_CONPRODUCTOPROVEEDORCATALOGO.ITRANSITOColumn),Integer)
            End Get
            Set
                Me(Me.tableUSP_CONPRODUCTOPROVEEDORCATALOGO.ITRANSITOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPRODUCTONull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONPRODUCTOPROVEEDORCATALOGO.PRODUCTOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPRODUCTONull()
            Me(Me.tableUSP_CONPRODUCTOPROVEEDORCATALOGO.PRODUCTOColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class USP_CONPRODUCTOPROVEEDORESRow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_CONPRODUCTOPROVEEDORES As USP_CONPRODUCTOPROVEEDORESDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSP_CONPRODUCTOPROVEEDORES = CType(Me.Table,USP_CONPRODUCTOPROVEEDORESDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VREFERENCIA() As String
            Get
                Return CType(Me(Me.tableUSP_CONPRODUCTOPROVEEDORES.VREFERENCIAColumn),String)
            End Get
            Set
                Me(Me.tableUSP_CONPRODUCTOPROVEEDORES.VREFERENCIAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VDESCRIPCION() As String
            Get
                Return CType(Me(Me.tableUSP_CONPRODUCTOPROVEEDORES.VDESCRIPCIONColumn),String)
            End Get
            Set
                Me(Me.tableUSP_CONPRODUCTOPROVEEDORES.VDESCRIPCIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PERTENECE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONPRODUCTOPROVEEDORES.PERTENECEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PERTENECE' de la tabla 'USP_CONPRODUCTOPROVEEDORES' es DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONPRODUCTOPROVEEDORES.PERTENECEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPERTENECENull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONPRODUCTOPROVEEDORES.PERTENECEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPERTENECENull()
            Me(Me.tableUSP_CONPRODUCTOPROVEEDORES.PERTENECEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class USP_CONPRODUCTOTRANSMISIONRow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_CONPRODUCTOTRANSMISION As USP_CONPRODUCTOTRANSMISIONDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSP_CONPRODUCTOTRANSMISION = CType(Me.Table,USP_CONPRODUCTOTRANSMISIONDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property XML_PRODUCTOS() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONPRODUCTOTRANSMISION.XML_PRODUCTOSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'XML_PRODUCTOS' de la tabla 'USP_CONPRODUCTOTRANSMISION' es"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONPRODUCTOTRANSMISION.XML_PRODUCTOSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsXML_PRODUCTOSNull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONPRODUCTOTRANSMISION.XML_PRODUCTOSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetXML_PRODUCTOSNull()
            Me(Me.tableUSP_CONPRODUCTOTRANSMISION.XML_PRODUCTOSColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class USP_CONPRODUCTOVENTARow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_CONPRODUCTOVENTA As USP_CONPRODUCTOVENTADataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSP_CONPRODUCTOVENTA = CType(Me.Table,USP_CONPRODUCTOVENTADataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IPRODUCTO() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONPRODUCTOVENTA.IPRODUCTOColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IPRODUCTO' de la tabla 'USP_CONPRODUCTOVENTA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONPRODUCTOVENTA.IPRODUCTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IFABRICANTE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONPRODUCTOVENTA.IFABRICANTEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IFABRICANTE' de la tabla 'USP_CONPRODUCTOVENTA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONPRODUCTOVENTA.IFABRICANTEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FABRICANTE() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONPRODUCTOVENTA.FABRICANTEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'FABRICANTE' de la tabla 'USP_CONPRODUCTOVENTA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONPRODUCTOVENTA.FABRICANTEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VREFERENCIA() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONPRODUCTOVENTA.VREFERENCIAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'VREFERENCIA' de la tabla 'USP_CONPRODUCTOVENTA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONPRODUCTOVENTA.VREFERENCIAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VDESCRIPCION() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONPRODUCTOVENTA.VDESCRIPCIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'VDESCRIPCION' de la tabla 'USP_CONPRODUCTOVENTA' es DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONPRODUCTOVENTA.VDESCRIPCIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VCODBARRA() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONPRODUCTOVENTA.VCODBARRAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'VCODBARRA' de la tabla 'USP_CONPRODUCTOVENTA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONPRODUCTOVENTA.VCODBARRAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ICLASE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONPRODUCTOVENTA.ICLASEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ICLASE' de la tabla 'USP_CONPRODUCTOVENTA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONPRODUCTOVENTA.ICLASEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CLASE() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONPRODUCTOVENTA.CLASEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CLASE' de la tabla 'USP_CONPRODUCTOVENTA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONPRODUCTOVENTA.CLASEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ITIPO() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONPRODUCTOVENTA.ITIPOColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ITIPO' de la tabla 'USP_CONPRODUCTOVENTA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONPRODUCTOVENTA.ITIPOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TIPO() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONPRODUCTOVENTA.TIPOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TIPO' de la tabla 'USP_CONPRODUCTOVENTA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONPRODUCTOVENTA.TIPOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IPRESENTACION() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONPRODUCTOVENTA.IPRESENTACIONColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IPRESENTACION' de la tabla 'USP_CONPRODUCTOVENTA' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONPRODUCTOVENTA.IPRESENTACIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PRESENTACION() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONPRODUCTOVENTA.PRESENTACIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PRESENTACION' de la tabla 'USP_CONPRODUCTOVENTA' es DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONPRODUCTOVENTA.PRESENTACIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IPRINCIPIOACTIVO() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONPRODUCTOVENTA.IPRINCIPIOACTIVOColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IPRINCIPIOACTIVO' de la tabla 'USP_CONPRODUCTOVENTA' es DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONPRODUCTOVENTA.IPRINCIPIOACTIVOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PRINCIPIOACTIVO() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONPRODUCTOVENTA.PRINCIPIOACTIVOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PRINCIPIOACTIVO' de la tabla 'USP_CONPRODUCTOVENTA' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONPRODUCTOVENTA.PRINCIPIOACTIVOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IALICUOTA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONPRODUCTOVENTA.IALICUOTAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IALICUOTA' de la tabla 'USP_CONPRODUCTOVENTA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONPRODUCTOVENTA.IALICUOTAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NALICUOTA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONPRODUCTOVENTA.NALICUOTAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NALICUOTA' de la tabla 'USP_CONPRODUCTOVENTA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONPRODUCTOVENTA.NALICUOTAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ISTOCKMIN() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONPRODUCTOVENTA.ISTOCKMINColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ISTOCKMIN' de la tabla 'USP_CONPRODUCTOVENTA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONPRODUCTOVENTA.ISTOCKMINColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ISTOCKMAX() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONPRODUCTOVENTA.ISTOCKMAXColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ISTOCKMAX' de la tabla 'USP_CONPRODUCTOVENTA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONPRODUCTOVENTA.ISTOCKMAXColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
