Option Strict Off
Option Explicit On

Partial Public Class dsInventario
    Inherits Global.System.Data.DataSet
    
    Partial Public Class USP_FVCONDETCONFIGURACIONDataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_FVCONDETCONFIGURACIONRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsInventario = New dsInventario()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "USP_FVCONDETCONFIGURACIONDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class USP_FVCONPEDIDOCABDataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_FVCONPEDIDOCABRow)
        
        Private columnIPEDIDO As Global.System.Data.DataColumn
        
        Private columnICARRITOCOMPRA As Global.System.Data.DataColumn
        
        Private columnIORDENDESPACHO As Global.System.Data.DataColumn
        
        Private columnDFECHA As Global.System.Data.DataColumn
        
        Private columnVCLIENTE As Global.System.Data.DataColumn
        
        Private columnVNOMBRECLIENTE As Global.System.Data.DataColumn
        
        Private columnVDIRECCIONCLIENTE As Global.System.Data.DataColumn
        
        Private columnVTELEFONOCLIENTE As Global.System.Data.DataColumn
        
        Private columnVCLIENTEFACTURA As Global.System.Data.DataColumn
        
        Private columnVNOMBRECLIENTEFACTURA As Global.System.Data.DataColumn
        
        Private columnVDIRECCIONCLIENTEFACTURA As Global.System.Data.DataColumn
        
        Private columnVAUTORIZADO As Global.System.Data.DataColumn
        
        Private columnVNOMBREAUTORIZADO As Global.System.Data.DataColumn
        
        Private columnVTELEFONOAUTORIZADO As Global.System.Data.DataColumn
        
        Private columnNMONTO As Global.System.Data.DataColumn
        
        Private columnNMONTOIMPUESTO As Global.System.Data.DataColumn
        
        Private columnTESTATUS As Global.System.Data.DataColumn
        
        Private columnBFACTURADO As Global.System.Data.DataColumn
        
        Private columnIUNIDADES As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "USP_FVCONPEDIDOCAB"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IPEDIDOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIPEDIDO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ICARRITOCOMPRAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICARRITOCOMPRA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IORDENDESPACHOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIORDENDESPACHO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DFECHAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDFECHA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VCLIENTEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVCLIENTE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VNOMBRECLIENTEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVNOMBRECLIENTE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VDIRECCIONCLIENTEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVDIRECCIONCLIENTE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VTELEFONOCLIENTEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVTELEFONOCLIENTE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VCLIENTEFACTURAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVCLIENTEFACTURA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VNOMBRECLIENTEFACTURAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVNOMBRECLIENTEFACTURA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VDIRECCIONCLIENTEFACTURAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVDIRECCIONCLIENTEFACTURA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VAUTORIZADOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVAUTORIZADO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VNOMBREAUTORIZADOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVNOMBREAUTORIZADO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VTELEFONOAUTORIZADOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVTELEFONOAUTORIZADO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NMONTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNMONTO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NMONTOIMPUESTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNMONTOIMPUESTO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TESTATUSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTESTATUS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BFACTURADOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBFACTURADO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IUNIDADESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIUNIDADES
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As USP_FVCONPEDIDOCABRow
            Get
                Return CType(Me.Rows(index),USP_FVCONPEDIDOCABRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_FVCONPEDIDOCABRowChanging As USP_FVCONPEDIDOCABRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_FVCONPEDIDOCABRowChanged As USP_FVCONPEDIDOCABRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_FVCONPEDIDOCABRowDeleting As USP_FVCONPEDIDOCABRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_FVCONPEDIDOCABRowDeleted As USP_FVCONPEDIDOCABRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddUSP_FVCONPEDIDOCABRow(ByVal row As USP_FVCONPEDIDOCABRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddUSP_FVCONPEDIDOCABRow( _
                    ByVal IPEDIDO As Integer,  _
                    ByVal ICARRITOCOMPRA As Integer,  _
                    ByVal IORDENDESPACHO As Integer,  _
                    ByVal DFECHA As Date,  _
                    ByVal VCLIENTE As String,  _
                    ByVal VNOMBRECLIENTE As String,  _
                    ByVal VDIRECCIONCLIENTE As String,  _
                    ByVal VTELEFONOCLIENTE As String,  _
                    ByVal VCLIENTEFACTURA As String,  _
                    ByVal VNOMBRECLIENTEFACTURA As String,  _
                    ByVal VDIRECCIONCLIENTEFACTURA As String,  _
                    ByVal VAUTORIZADO As String,  _
                    ByVal VNOMBREAUTORIZADO As String,  _
                    ByVal VTELEFONOAUTORIZADO As String,  _
                    ByVal NMONTO As Decimal,  _
                    ByVal NMONTOIMPUESTO As Decimal,  _
                    ByVal TESTATUS As Byte,  _
                    ByVal BFACTURADO As Boolean,  _
                    ByVal IUNIDADES As Integer) As USP_FVCONPEDIDOCABRow
            Dim rowUSP_FVCONPEDIDOCABRow As USP_FVCONPEDIDOCABRow = CType(Me.NewRow,USP_FVCONPEDIDOCABRow)
            Dim columnValuesArray() As Object = New Object() {IPEDIDO, ICARRITOCOMPRA, IORDENDESPACHO, DFECHA, VCLIENTE, VNOMBRECLIENTE, VDIRECCIONCLIENTE, VTELEFONOCLIENTE, VCLIENTEFACTURA, VNOMBRECLIENTEFACTURA, VDIRECCIONCLIENTEFACTURA, VAUTORIZADO, VNOMBREAUTORIZADO, VTELEFONOAUTORIZADO, NMONTO, NMONTOIMPUESTO, TESTATUS, BFACTURADO, IUNIDADES}
            rowUSP_FVCONPEDIDOCABRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowUSP_FVCONPEDIDOCABRow)
            Return rowUSP_FVCONPEDIDOCABRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByIPEDIDO(ByVal IPEDIDO As Integer) As USP_FVCONPEDIDOCABRow
            Return CType(Me.Rows.Find(New Object() {IPEDIDO}),USP_FVCONPEDIDOCABRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As USP_FVCONPEDIDOCABDataTable = CType(MyBase.Clone,USP_FVCONPEDIDOCABDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New USP_FVCONPEDIDOCABDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIPEDIDO = MyBase.Columns("IPEDIDO")
            Me.columnICARRITOCOMPRA = MyBase.Columns("ICARRITOCOMPRA")
            Me.columnIORDENDESPACHO = MyBase.Columns("IORDENDESPACHO")
            Me.columnDFECHA = MyBase.Columns("DFECHA")
            Me.columnVCLIENTE = MyBase.Columns("VCLIENTE")
            Me.columnVNOMBRECLIENTE = MyBase.Columns("VNOMBRECLIENTE")
            Me.columnVDIRECCIONCLIENTE = MyBase.Columns("VDIRECCIONCLIENTE")
            Me.columnVTELEFONOCLIENTE = MyBase.Columns("VTELEFONOCLIENTE")
            Me.columnVCLIENTEFACTURA = MyBase.Columns("VCLIENTEFACTURA")
            Me.columnVNOMBRECLIENTEFACTURA = MyBase.Columns("VNOMBRECLIENTEFACTURA")
            Me.columnVDIRECCIONCLIENTEFACTURA = MyBase.Columns("VDIRECCIONCLIENTEFACTURA")
            Me.columnVAUTORIZADO = MyBase.Columns("VAUTORIZADO")
            Me.columnVNOMBREAUTORIZADO = MyBase.Columns("VNOMBREAUTORIZADO")
            Me.columnVTELEFONOAUTORIZADO = MyBase.Columns("VTELEFONOAUTORIZADO")
            Me.columnNMONTO = MyBase.Columns("NMONTO")
            Me.columnNMONTOIMPUESTO = MyBase.Columns("NMONTOIMPUESTO")
            Me.columnTESTATUS = MyBase.Columns("TESTATUS")
            Me.columnBFACTURADO = MyBase.Columns("BFACTURADO")
            Me.columnIUNIDADES = MyBase.Columns("IUNIDADES")
        End Sub
        
    End Class
    
End Class
