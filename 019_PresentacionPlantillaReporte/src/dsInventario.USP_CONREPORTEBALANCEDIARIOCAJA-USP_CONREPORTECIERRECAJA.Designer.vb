Partial Public Class dsInventario
    Inherits Global.System.Data.DataSet
    
    Partial Public Class USP_CONREPORTEBALANCEDIARIOCAJADataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_CONREPORTEBALANCEDIARIOCAJARow)
        
        Private columnICAJA As Global.System.Data.DataColumn
        
        Private columnDFECHAFIN As Global.System.Data.DataColumn
        
        Private columnFECHACORTA As Global.System.Data.DataColumn
        
        Private columnCANTFACT As Global.System.Data.DataColumn
        
        Private columnTOTALFACT As Global.System.Data.DataColumn
        
        Private columnPROMEDIOVENTA As Global.System.Data.DataColumn
        
        Private columnCANTDEV As Global.System.Data.DataColumn
        
        Private columnTOTALDEV As Global.System.Data.DataColumn
        
        Private columnPROMEDIODEV As Global.System.Data.DataColumn
        
        Private columnMONTOPASES As Global.System.Data.DataColumn
        
        Private columnPASES As Global.System.Data.DataColumn
        
        Private columnPROMEDIOPASES As Global.System.Data.DataColumn
        
        Private columnEFECTIVO As Global.System.Data.DataColumn
        
        Private columnCHEQUE As Global.System.Data.DataColumn
        
        Private columnDEBITO As Global.System.Data.DataColumn
        
        Private columnCREDITO As Global.System.Data.DataColumn
        
        Private columnTICKETS As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONREPORTEBALANCEDIARIOCAJARowChanging As USP_CONREPORTEBALANCEDIARIOCAJARowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONREPORTEBALANCEDIARIOCAJARowChanged As USP_CONREPORTEBALANCEDIARIOCAJARowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONREPORTEBALANCEDIARIOCAJARowDeleting As USP_CONREPORTEBALANCEDIARIOCAJARowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONREPORTEBALANCEDIARIOCAJARowDeleted As USP_CONREPORTEBALANCEDIARIOCAJARowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnICAJA = New Global.System.Data.DataColumn("ICAJA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICAJA)
            Me.columnDFECHAFIN = New Global.System.Data.DataColumn("DFECHAFIN", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDFECHAFIN)
            Me.columnFECHACORTA = New Global.System.Data.DataColumn("FECHACORTA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFECHACORTA)
            Me.columnCANTFACT = New Global.System.Data.DataColumn("CANTFACT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCANTFACT)
            Me.columnTOTALFACT = New Global.System.Data.DataColumn("TOTALFACT", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOTALFACT)
            Me.columnPROMEDIOVENTA = New Global.System.Data.DataColumn("PROMEDIOVENTA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROMEDIOVENTA)
            Me.columnCANTDEV = New Global.System.Data.DataColumn("CANTDEV", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCANTDEV)
            Me.columnTOTALDEV = New Global.System.Data.DataColumn("TOTALDEV", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOTALDEV)
            Me.columnPROMEDIODEV = New Global.System.Data.DataColumn("PROMEDIODEV", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROMEDIODEV)
            Me.columnMONTOPASES = New Global.System.Data.DataColumn("MONTOPASES", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMONTOPASES)
            Me.columnPASES = New Global.System.Data.DataColumn("PASES", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPASES)
            Me.columnPROMEDIOPASES = New Global.System.Data.DataColumn("PROMEDIOPASES", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROMEDIOPASES)
            Me.columnEFECTIVO = New Global.System.Data.DataColumn("EFECTIVO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEFECTIVO)
            Me.columnCHEQUE = New Global.System.Data.DataColumn("CHEQUE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCHEQUE)
            Me.columnDEBITO = New Global.System.Data.DataColumn("DEBITO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEBITO)
            Me.columnCREDITO = New Global.System.Data.DataColumn("CREDITO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCREDITO)
            Me.columnTICKETS = New Global.System.Data.DataColumn("TICKETS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTICKETS)
            Me.columnICAJA.AllowDBNull = false
            Me.columnDFECHAFIN.AllowDBNull = false
            Me.columnFECHACORTA.ReadOnly = true
            Me.columnFECHACORTA.MaxLength = 10
            Me.columnCANTFACT.ReadOnly = true
            Me.columnTOTALFACT.ReadOnly = true
            Me.columnPROMEDIOVENTA.ReadOnly = true
            Me.columnCANTDEV.ReadOnly = true
            Me.columnTOTALDEV.ReadOnly = true
            Me.columnPROMEDIODEV.ReadOnly = true
            Me.columnMONTOPASES.ReadOnly = true
            Me.columnPASES.ReadOnly = true
            Me.columnPROMEDIOPASES.ReadOnly = true
            Me.columnEFECTIVO.ReadOnly = true
            Me.columnCHEQUE.ReadOnly = true
            Me.columnDEBITO.ReadOnly = true
            Me.columnCREDITO.ReadOnly = true
            Me.columnTICKETS.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewUSP_CONREPORTEBALANCEDIARIOCAJARow() As USP_CONREPORTEBALANCEDIARIOCAJARow
            Return CType(Me.NewRow,USP_CONREPORTEBALANCEDIARIOCAJARow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New USP_CONREPORTEBALANCEDIARIOCAJARow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(USP_CONREPORTEBALANCEDIARIOCAJARow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.USP_CONREPORTEBALANCEDIARIOCAJARowChangedEvent) Is Nothing) Then
                RaiseEvent USP_CONREPORTEBALANCEDIARIOCAJARowChanged(Me, New USP_CONREPORTEBALANCEDIARIOCAJARowChangeEvent(CType(e.Row,USP_CONREPORTEBALANCEDIARIOCAJARow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.USP_CONREPORTEBALANCEDIARIOCAJARowChangingEvent) Is Nothing) Then
                RaiseEvent USP_CONREPORTEBALANCEDIARIOCAJARowChanging(Me, New USP_CONREPORTEBALANCEDIARIOCAJARowChangeEvent(CType(e.Row,USP_CONREPORTEBALANCEDIARIOCAJARow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.USP_CONREPORTEBALANCEDIARIOCAJARowDeletedEvent) Is Nothing) Then
                RaiseEvent USP_CONREPORTEBALANCEDIARIOCAJARowDeleted(Me, New USP_CONREPORTEBALANCEDIARIOCAJARowChangeEvent(CType(e.Row,USP_CONREPORTEBALANCEDIARIOCAJARow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.USP_CONREPORTEBALANCEDIARIOCAJARowDeletingEvent) Is Nothing) Then
                RaiseEvent USP_CONREPORTEBALANCEDIARIOCAJARowDeleting(Me, New USP_CONREPORTEBALANCEDIARIOCAJARowChangeEvent(CType(e.Row,USP_CONREPORTEBALANCEDIARIOCAJARow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveUSP_CONREPORTEBALANCEDIARIOCAJARow(ByVal row As USP_CONREPORTEBALANCEDIARIOCAJARow)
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
            attribute2.FixedValue = "USP_CONREPORTEBALANCEDIARIOCAJADataTable"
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
    Partial Public Class USP_CONREPORTECIERRECAJADataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_CONREPORTECIERRECAJARow)
        
        Private columnICAJA As Global.System.Data.DataColumn
        
        Private columnFECHACIERRE As Global.System.Data.DataColumn
        
        Private columnTOTALNETO As Global.System.Data.DataColumn
        
        Private columnCANTCLIENTES As Global.System.Data.DataColumn
        
        Private columnTOTALGRAVADO As Global.System.Data.DataColumn
        
        Private columnTOTALEXENTO As Global.System.Data.DataColumn
        
        Private columnMONTODEVOLUCIONES As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "USP_CONREPORTECIERRECAJA"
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
        Public ReadOnly Property ICAJAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICAJA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FECHACIERREColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFECHACIERRE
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
        Public ReadOnly Property CANTCLIENTESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCANTCLIENTES
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TOTALGRAVADOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOTALGRAVADO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TOTALEXENTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOTALEXENTO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MONTODEVOLUCIONESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMONTODEVOLUCIONES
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As USP_CONREPORTECIERRECAJARow
            Get
                Return CType(Me.Rows(index),USP_CONREPORTECIERRECAJARow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONREPORTECIERRECAJARowChanging As USP_CONREPORTECIERRECAJARowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONREPORTECIERRECAJARowChanged As USP_CONREPORTECIERRECAJARowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONREPORTECIERRECAJARowDeleting As USP_CONREPORTECIERRECAJARowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONREPORTECIERRECAJARowDeleted As USP_CONREPORTECIERRECAJARowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddUSP_CONREPORTECIERRECAJARow(ByVal row As USP_CONREPORTECIERRECAJARow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddUSP_CONREPORTECIERRECAJARow(ByVal ICAJA As Integer, ByVal FECHACIERRE As Date, ByVal TOTALNETO As Decimal, ByVal CANTCLIENTES As Integer, ByVal TOTALGRAVADO As Decimal, ByVal TOTALEXENTO As Decimal, ByVal MONTODEVOLUCIONES As Decimal) As USP_CONREPORTECIERRECAJARow
            Dim rowUSP_CONREPORTECIERRECAJARow As USP_CONREPORTECIERRECAJARow = CType(Me.NewRow,USP_CONREPORTECIERRECAJARow)
            Dim columnValuesArray() As Object = New Object() {ICAJA, FECHACIERRE, TOTALNETO, CANTCLIENTES, TOTALGRAVADO, TOTALEXENTO, MONTODEVOLUCIONES}
            rowUSP_CONREPORTECIERRECAJARow.ItemArray = columnValuesArray
            Me.Rows.Add(rowUSP_CONREPORTECIERRECAJARow)
            Return rowUSP_CONREPORTECIERRECAJARow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByICAJA(ByVal ICAJA As Integer) As USP_CONREPORTECIERRECAJARow
            Return CType(Me.Rows.Find(New Object() {ICAJA}),USP_CONREPORTECIERRECAJARow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As USP_CONREPORTECIERRECAJADataTable = CType(MyBase.Clone,USP_CONREPORTECIERRECAJADataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New USP_CONREPORTECIERRECAJADataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnICAJA = MyBase.Columns("ICAJA")
            Me.columnFECHACIERRE = MyBase.Columns("FECHACIERRE")
            Me.columnTOTALNETO = MyBase.Columns("TOTALNETO")
            Me.columnCANTCLIENTES = MyBase.Columns("CANTCLIENTES")
            Me.columnTOTALGRAVADO = MyBase.Columns("TOTALGRAVADO")
            Me.columnTOTALEXENTO = MyBase.Columns("TOTALEXENTO")
            Me.columnMONTODEVOLUCIONES = MyBase.Columns("MONTODEVOLUCIONES")
        End Sub
        
    End Class
    
End Class
