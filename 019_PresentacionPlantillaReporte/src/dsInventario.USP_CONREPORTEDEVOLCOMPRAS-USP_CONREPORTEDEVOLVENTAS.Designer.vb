Partial Public Class dsInventario
    Inherits Global.System.Data.DataSet
    
    Partial Public Class USP_CONREPORTEDEVOLCOMPRASDataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_CONREPORTEDEVOLCOMPRASRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONREPORTEDEVOLCOMPRASRowChanged As USP_CONREPORTEDEVOLCOMPRASRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONREPORTEDEVOLCOMPRASRowDeleting As USP_CONREPORTEDEVOLCOMPRASRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONREPORTEDEVOLCOMPRASRowDeleted As USP_CONREPORTEDEVOLCOMPRASRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddUSP_CONREPORTEDEVOLCOMPRASRow(ByVal row As USP_CONREPORTEDEVOLCOMPRASRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddUSP_CONREPORTEDEVOLCOMPRASRow(ByVal NOTA As Integer, ByVal FECHANOTA As String, ByVal FACTCOMP As Integer, ByVal ICANTIDADREC As Integer, ByVal FECHAFACT As String, ByVal TESTATUS As String, ByVal PROV As String, ByVal OBSERV As String, ByVal CODPROD As Integer, ByVal PROD As String, ByVal CANT As Integer, ByVal PRECIO As Decimal, ByVal DSCTO As Decimal, ByVal DSCTOCAB As Decimal, ByVal IMPUESTO As Decimal, ByVal TOTAL As Decimal, ByVal TOTALNOTA As Decimal) As USP_CONREPORTEDEVOLCOMPRASRow
            Dim rowUSP_CONREPORTEDEVOLCOMPRASRow As USP_CONREPORTEDEVOLCOMPRASRow = CType(Me.NewRow, USP_CONREPORTEDEVOLCOMPRASRow)
            Dim columnValuesArray() As Object = New Object() {NOTA, FECHANOTA, FACTCOMP, ICANTIDADREC, FECHAFACT, TESTATUS, Nothing, PROV, OBSERV, CODPROD, PROD, CANT, PRECIO, DSCTO, DSCTOCAB, IMPUESTO, TOTAL, TOTALNOTA}
            rowUSP_CONREPORTEDEVOLCOMPRASRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowUSP_CONREPORTEDEVOLCOMPRASRow)
            Return rowUSP_CONREPORTEDEVOLCOMPRASRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As USP_CONREPORTEDEVOLCOMPRASDataTable = CType(MyBase.Clone, USP_CONREPORTEDEVOLCOMPRASDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New USP_CONREPORTEDEVOLCOMPRASDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnNOTA = MyBase.Columns("NOTA")
            Me.columnFECHANOTA = MyBase.Columns("FECHANOTA")
            Me.columnFACTCOMP = MyBase.Columns("FACTCOMP")
            Me.columnICANTIDADREC = MyBase.Columns("ICANTIDADREC")
            Me.columnFECHAFACT = MyBase.Columns("FECHAFACT")
            Me.columnTESTATUS = MyBase.Columns("TESTATUS")
            Me.columnCODPROV = MyBase.Columns("CODPROV")
            Me.columnPROV = MyBase.Columns("PROV")
            Me.columnOBSERV = MyBase.Columns("OBSERV")
            Me.columnCODPROD = MyBase.Columns("CODPROD")
            Me.columnPROD = MyBase.Columns("PROD")
            Me.columnCANT = MyBase.Columns("CANT")
            Me.columnPRECIO = MyBase.Columns("PRECIO")
            Me.columnDSCTO = MyBase.Columns("DSCTO")
            Me.columnDSCTOCAB = MyBase.Columns("DSCTOCAB")
            Me.columnIMPUESTO = MyBase.Columns("IMPUESTO")
            Me.columnTOTAL = MyBase.Columns("TOTAL")
            Me.columnTOTALNOTA = MyBase.Columns("TOTALNOTA")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnNOTA = New Global.System.Data.DataColumn("NOTA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNOTA)
            Me.columnFECHANOTA = New Global.System.Data.DataColumn("FECHANOTA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFECHANOTA)
            Me.columnFACTCOMP = New Global.System.Data.DataColumn("FACTCOMP", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFACTCOMP)
            Me.columnICANTIDADREC = New Global.System.Data.DataColumn("ICANTIDADREC", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICANTIDADREC)
            Me.columnFECHAFACT = New Global.System.Data.DataColumn("FECHAFACT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFECHAFACT)
            Me.columnTESTATUS = New Global.System.Data.DataColumn("TESTATUS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTESTATUS)
            Me.columnCODPROV = New Global.System.Data.DataColumn("CODPROV", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCODPROV)
            Me.columnPROV = New Global.System.Data.DataColumn("PROV", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROV)
            Me.columnOBSERV = New Global.System.Data.DataColumn("OBSERV", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBSERV)
            Me.columnCODPROD = New Global.System.Data.DataColumn("CODPROD", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCODPROD)
            Me.columnPROD = New Global.System.Data.DataColumn("PROD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROD)
            Me.columnCANT = New Global.System.Data.DataColumn("CANT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCANT)
            Me.columnPRECIO = New Global.System.Data.DataColumn("PRECIO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPRECIO)
            Me.columnDSCTO = New Global.System.Data.DataColumn("DSCTO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDSCTO)
            Me.columnDSCTOCAB = New Global.System.Data.DataColumn("DSCTOCAB", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDSCTOCAB)
            Me.columnIMPUESTO = New Global.System.Data.DataColumn("IMPUESTO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIMPUESTO)
            Me.columnTOTAL = New Global.System.Data.DataColumn("TOTAL", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOTAL)
            Me.columnTOTALNOTA = New Global.System.Data.DataColumn("TOTALNOTA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOTALNOTA)
            Me.columnNOTA.AllowDBNull = false
            Me.columnFECHANOTA.ReadOnly = true
            Me.columnFECHANOTA.MaxLength = 10
            Me.columnFACTCOMP.AllowDBNull = false
            Me.columnICANTIDADREC.AllowDBNull = false
            Me.columnFECHAFACT.ReadOnly = true
            Me.columnFECHAFACT.MaxLength = 10
            Me.columnTESTATUS.ReadOnly = true
            Me.columnTESTATUS.MaxLength = 11
            Me.columnCODPROV.AutoIncrement = true
            Me.columnCODPROV.AllowDBNull = false
            Me.columnCODPROV.ReadOnly = true
            Me.columnPROV.AllowDBNull = false
            Me.columnPROV.MaxLength = 100
            Me.columnOBSERV.AllowDBNull = false
            Me.columnOBSERV.MaxLength = 40
            Me.columnCODPROD.AllowDBNull = false
            Me.columnPROD.AllowDBNull = false
            Me.columnPROD.MaxLength = 40
            Me.columnCANT.AllowDBNull = false
            Me.columnPRECIO.AllowDBNull = false
            Me.columnDSCTO.ReadOnly = true
            Me.columnDSCTOCAB.ReadOnly = true
            Me.columnIMPUESTO.AllowDBNull = false
            Me.columnTOTAL.AllowDBNull = false
            Me.columnTOTALNOTA.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewUSP_CONREPORTEDEVOLCOMPRASRow() As USP_CONREPORTEDEVOLCOMPRASRow
            Return CType(Me.NewRow, USP_CONREPORTEDEVOLCOMPRASRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New USP_CONREPORTEDEVOLCOMPRASRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(USP_CONREPORTEDEVOLCOMPRASRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.USP_CONREPORTEDEVOLCOMPRASRowChangedEvent) Is Nothing) Then
                RaiseEvent USP_CONREPORTEDEVOLCOMPRASRowChanged(Me, New USP_CONREPORTEDEVOLCOMPRASRowChangeEvent(CType(e.Row,USP_CONREPORTEDEVOLCOMPRASRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.USP_CONREPORTEDEVOLCOMPRASRowChangingEvent) Is Nothing) Then
                RaiseEvent USP_CONREPORTEDEVOLCOMPRASRowChanging(Me, New USP_CONREPORTEDEVOLCOMPRASRowChangeEvent(CType(e.Row,USP_CONREPORTEDEVOLCOMPRASRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.USP_CONREPORTEDEVOLCOMPRASRowDeletedEvent) Is Nothing) Then
                RaiseEvent USP_CONREPORTEDEVOLCOMPRASRowDeleted(Me, New USP_CONREPORTEDEVOLCOMPRASRowChangeEvent(CType(e.Row,USP_CONREPORTEDEVOLCOMPRASRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.USP_CONREPORTEDEVOLCOMPRASRowDeletingEvent) Is Nothing) Then
                RaiseEvent USP_CONREPORTEDEVOLCOMPRASRowDeleting(Me, New USP_CONREPORTEDEVOLCOMPRASRowChangeEvent(CType(e.Row,USP_CONREPORTEDEVOLCOMPRASRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveUSP_CONREPORTEDEVOLCOMPRASRow(ByVal row As USP_CONREPORTEDEVOLCOMPRASRow)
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
            attribute2.FixedValue = "USP_CONREPORTEDEVOLCOMPRASDataTable"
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
    Partial Public Class USP_CONREPORTEDEVOLVENTASDataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_CONREPORTEDEVOLVENTASRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "USP_CONREPORTEDEVOLVENTAS"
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
        Public ReadOnly Property IDEVOLUCIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDEVOLUCION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IDEVOLUCIONCLIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDEVOLUCIONCLI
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
        Public ReadOnly Property NMONTOALICUOTAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNMONTOALICUOTA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NMONTOTOTALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNMONTOTOTAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FACTURAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFACTURA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NMONTOEXENTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNMONTOEXENTO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FECHAFACTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFECHAFACT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CODCLIENTEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCODCLIENTE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CLIENTEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCLIENTE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CODPRODUCTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCODPRODUCTO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PRODUCTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPRODUCTO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBSERVACIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBSERVACION
            End Get
        End Property
        
    End Class
    
End Class
