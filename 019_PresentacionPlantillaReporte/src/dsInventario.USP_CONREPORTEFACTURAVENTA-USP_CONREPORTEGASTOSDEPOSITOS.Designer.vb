Option Strict Off
Option Explicit On

Partial Public Class dsInventario
    Inherits Global.System.Data.DataSet
    
    Partial Public Class USP_CONREPORTEFACTURAVENTADataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_CONREPORTEFACTURAVENTARow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONREPORTEFACTURAVENTARowChanging As USP_CONREPORTEFACTURAVENTARowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONREPORTEFACTURAVENTARowChanged As USP_CONREPORTEFACTURAVENTARowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONREPORTEFACTURAVENTARowDeleting As USP_CONREPORTEFACTURAVENTARowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONREPORTEFACTURAVENTARowDeleted As USP_CONREPORTEFACTURAVENTARowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IMPUESTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIMPUESTO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MONTOIMPUESTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMONTOIMPUESTO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DSCTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDSCTO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MONTODSCTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMONTODSCTO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PVFARColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPVFAR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TOTALNETOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOTALNETO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TOTALFACTURAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOTALFACTURA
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As USP_CONREPORTEFACTURAVENTARow
            Get
                Return CType(Me.Rows(index),USP_CONREPORTEFACTURAVENTARow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddUSP_CONREPORTEFACTURAVENTARow(ByVal row As USP_CONREPORTEFACTURAVENTARow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddUSP_CONREPORTEFACTURAVENTARow( _
                    ByVal CODCLI As Integer,  _
                    ByVal NOMBRECLI As String,  _
                    ByVal RAZONSOCIAL As String,  _
                    ByVal NROFACT As Integer,  _
                    ByVal FECHA As Date,  _
                    ByVal CODPROD As Integer,  _
                    ByVal PRODUCTO As String,  _
                    ByVal CANT As Integer,  _
                    ByVal PVP As Decimal,  _
                    ByVal IMPUESTO As Decimal,  _
                    ByVal MONTOIMPUESTO As Decimal,  _
                    ByVal DSCTO As Decimal,  _
                    ByVal MONTODSCTO As Decimal,  _
                    ByVal PVFAR As Decimal,  _
                    ByVal TOTALNETO As Decimal,  _
                    ByVal TOTALFACTURA As Decimal) As USP_CONREPORTEFACTURAVENTARow
            Dim rowUSP_CONREPORTEFACTURAVENTARow As USP_CONREPORTEFACTURAVENTARow = CType(Me.NewRow,USP_CONREPORTEFACTURAVENTARow)
            Dim columnValuesArray() As Object = New Object() {CODCLI, NOMBRECLI, RAZONSOCIAL, NROFACT, FECHA, CODPROD, PRODUCTO, CANT, PVP, IMPUESTO, MONTOIMPUESTO, DSCTO, MONTODSCTO, PVFAR, TOTALNETO, TOTALFACTURA}
            rowUSP_CONREPORTEFACTURAVENTARow.ItemArray = columnValuesArray
            Me.Rows.Add(rowUSP_CONREPORTEFACTURAVENTARow)
            Return rowUSP_CONREPORTEFACTURAVENTARow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As USP_CONREPORTEFACTURAVENTADataTable = CType(MyBase.Clone,USP_CONREPORTEFACTURAVENTADataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New USP_CONREPORTEFACTURAVENTADataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCODCLI = MyBase.Columns("CODCLI")
            Me.columnNOMBRECLI = MyBase.Columns("NOMBRECLI")
            Me.columnRAZONSOCIAL = MyBase.Columns("RAZONSOCIAL")
            Me.columnNROFACT = MyBase.Columns("NROFACT")
            Me.columnFECHA = MyBase.Columns("FECHA")
            Me.columnCODPROD = MyBase.Columns("CODPROD")
            Me.columnPRODUCTO = MyBase.Columns("PRODUCTO")
            Me.columnCANT = MyBase.Columns("CANT")
            Me.columnPVP = MyBase.Columns("PVP")
            Me.columnIMPUESTO = MyBase.Columns("IMPUESTO")
            Me.columnMONTOIMPUESTO = MyBase.Columns("MONTOIMPUESTO")
            Me.columnDSCTO = MyBase.Columns("DSCTO")
            Me.columnMONTODSCTO = MyBase.Columns("MONTODSCTO")
            Me.columnPVFAR = MyBase.Columns("PVFAR")
            Me.columnTOTALNETO = MyBase.Columns("TOTALNETO")
            Me.columnTOTALFACTURA = MyBase.Columns("TOTALFACTURA")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCODCLI = New Global.System.Data.DataColumn("CODCLI", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCODCLI)
            Me.columnNOMBRECLI = New Global.System.Data.DataColumn("NOMBRECLI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNOMBRECLI)
            Me.columnRAZONSOCIAL = New Global.System.Data.DataColumn("RAZONSOCIAL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRAZONSOCIAL)
            Me.columnNROFACT = New Global.System.Data.DataColumn("NROFACT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNROFACT)
            Me.columnFECHA = New Global.System.Data.DataColumn("FECHA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFECHA)
            Me.columnCODPROD = New Global.System.Data.DataColumn("CODPROD", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCODPROD)
            Me.columnPRODUCTO = New Global.System.Data.DataColumn("PRODUCTO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPRODUCTO)
            Me.columnCANT = New Global.System.Data.DataColumn("CANT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCANT)
            Me.columnPVP = New Global.System.Data.DataColumn("PVP", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPVP)
            Me.columnIMPUESTO = New Global.System.Data.DataColumn("IMPUESTO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIMPUESTO)
            Me.columnMONTOIMPUESTO = New Global.System.Data.DataColumn("MONTOIMPUESTO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMONTOIMPUESTO)
            Me.columnDSCTO = New Global.System.Data.DataColumn("DSCTO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDSCTO)
            Me.columnMONTODSCTO = New Global.System.Data.DataColumn("MONTODSCTO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMONTODSCTO)
            Me.columnPVFAR = New Global.System.Data.DataColumn("PVFAR", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPVFAR)
            Me.columnTOTALNETO = New Global.System.Data.DataColumn("TOTALNETO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOTALNETO)
            Me.columnTOTALFACTURA = New Global.System.Data.DataColumn("TOTALFACTURA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOTALFACTURA)
            Me.columnCODCLI.AllowDBNull = false
            Me.columnNOMBRECLI.AllowDBNull = false
            Me.columnNOMBRECLI.MaxLength = 100
            Me.columnRAZONSOCIAL.AllowDBNull = false
            Me.columnRAZONSOCIAL.MaxLength = 20
            Me.columnNROFACT.AllowDBNull = false
            Me.columnFECHA.AllowDBNull = false
            Me.columnCODPROD.AllowDBNull = false
            Me.columnPRODUCTO.MaxLength = 200
            Me.columnCANT.AllowDBNull = false
            Me.columnPVP.AllowDBNull = false
            Me.columnIMPUESTO.AllowDBNull = false
            Me.columnMONTOIMPUESTO.AllowDBNull = false
            Me.columnDSCTO.AllowDBNull = false
            Me.columnMONTODSCTO.ReadOnly = true
            Me.columnPVFAR.ReadOnly = true
            Me.columnTOTALNETO.ReadOnly = true
            Me.columnTOTALFACTURA.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewUSP_CONREPORTEFACTURAVENTARow() As USP_CONREPORTEFACTURAVENTARow
            Return CType(Me.NewRow,USP_CONREPORTEFACTURAVENTARow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New USP_CONREPORTEFACTURAVENTARow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(USP_CONREPORTEFACTURAVENTARow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.USP_CONREPORTEFACTURAVENTARowChangedEvent) Is Nothing) Then
                RaiseEvent USP_CONREPORTEFACTURAVENTARowChanged(Me, New USP_CONREPORTEFACTURAVENTARowChangeEvent(CType(e.Row,USP_CONREPORTEFACTURAVENTARow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.USP_CONREPORTEFACTURAVENTARowChangingEvent) Is Nothing) Then
                RaiseEvent USP_CONREPORTEFACTURAVENTARowChanging(Me, New USP_CONREPORTEFACTURAVENTARowChangeEvent(CType(e.Row,USP_CONREPORTEFACTURAVENTARow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.USP_CONREPORTEFACTURAVENTARowDeletedEvent) Is Nothing) Then
                RaiseEvent USP_CONREPORTEFACTURAVENTARowDeleted(Me, New USP_CONREPORTEFACTURAVENTARowChangeEvent(CType(e.Row,USP_CONREPORTEFACTURAVENTARow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.USP_CONREPORTEFACTURAVENTARowDeletingEvent) Is Nothing) Then
                RaiseEvent USP_CONREPORTEFACTURAVENTARowDeleting(Me, New USP_CONREPORTEFACTURAVENTARowChangeEvent(CType(e.Row,USP_CONREPORTEFACTURAVENTARow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveUSP_CONREPORTEFACTURAVENTARow(ByVal row As USP_CONREPORTEFACTURAVENTARow)
            Me.Rows.Remove(row)
        End Sub
        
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
            attribute2.FixedValue = "USP_CONREPORTEFACTURAVENTADataTable"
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
    Partial Public Class USP_CONREPORTEGASTOSDEPOSITOSDataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_CONREPORTEGASTOSDEPOSITOSRow)
        
        Private columnTIPOGASTO As Global.System.Data.DataColumn
        
        Private columnFECHAGASTO As Global.System.Data.DataColumn
        
        Private columnOBSGASTO As Global.System.Data.DataColumn
        
        Private columnMONTOGASTO As Global.System.Data.DataColumn
        
        Private columnBANCO As Global.System.Data.DataColumn
        
        Private columnNRODEPOSITO As Global.System.Data.DataColumn
        
        Private columnFECHADEPOSITO As Global.System.Data.DataColumn
        
        Private columnOBSDEPOSITO As Global.System.Data.DataColumn
        
        Private columnREFDEPOSITO As Global.System.Data.DataColumn
        
        Private columnNROCHEQUE As Global.System.Data.DataColumn
        
        Private columnMONTODEPOSITO As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "USP_CONREPORTEGASTOSDEPOSITOS"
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
        Public ReadOnly Property TIPOGASTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTIPOGASTO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FECHAGASTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFECHAGASTO
            End Get
        End Property
        
    End Class
    
End Class
