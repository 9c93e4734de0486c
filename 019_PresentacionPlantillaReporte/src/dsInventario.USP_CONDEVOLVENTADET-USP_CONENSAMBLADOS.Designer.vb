Option Strict Off
Option Explicit On

Partial Public Class dsInventario
    Inherits Global.System.Data.DataSet
    
    Partial Public Class USP_CONDEVOLVENTADETDataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_CONDEVOLVENTADETRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONDEVOLVENTADETRowDeleting As USP_CONDEVOLVENTADETRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONDEVOLVENTADETRowDeleted As USP_CONDEVOLVENTADETRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddUSP_CONDEVOLVENTADETRow(ByVal row As USP_CONDEVOLVENTADETRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddUSP_CONDEVOLVENTADETRow( _
                    ByVal IDEVOLUCION As Integer,  _
                    ByVal IPRODUCTO As Integer,  _
                    ByVal VREFERENCIA As String,  _
                    ByVal ICANTIDAD As Integer,  _
                    ByVal NPRECIOBRUTO As Decimal,  _
                    ByVal NDCTOFICHA As Decimal,  _
                    ByVal NPRECIONETO As Decimal,  _
                    ByVal NCOSTO As Decimal,  _
                    ByVal BGRAVADO As Boolean,  _
                    ByVal NALICUOTA As Decimal,  _
                    ByVal NMONTOALICUOTA As Decimal,  _
                    ByVal CONCEPTO As String,  _
                    ByVal FACT As Integer,  _
                    ByVal CANTFACT As Integer) As USP_CONDEVOLVENTADETRow
            Dim rowUSP_CONDEVOLVENTADETRow As USP_CONDEVOLVENTADETRow = CType(Me.NewRow,USP_CONDEVOLVENTADETRow)
            Dim columnValuesArray() As Object = New Object() {IDEVOLUCION, IPRODUCTO, VREFERENCIA, ICANTIDAD, NPRECIOBRUTO, NDCTOFICHA, NPRECIONETO, NCOSTO, BGRAVADO, NALICUOTA, NMONTOALICUOTA, CONCEPTO, FACT, CANTFACT}
            rowUSP_CONDEVOLVENTADETRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowUSP_CONDEVOLVENTADETRow)
            Return rowUSP_CONDEVOLVENTADETRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByIDEVOLUCIONIPRODUCTO(ByVal IDEVOLUCION As Integer, ByVal IPRODUCTO As Integer) As USP_CONDEVOLVENTADETRow
            Return CType(Me.Rows.Find(New Object() {IDEVOLUCION, IPRODUCTO}),USP_CONDEVOLVENTADETRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As USP_CONDEVOLVENTADETDataTable = CType(MyBase.Clone,USP_CONDEVOLVENTADETDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New USP_CONDEVOLVENTADETDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIDEVOLUCION = MyBase.Columns("IDEVOLUCION")
            Me.columnIPRODUCTO = MyBase.Columns("IPRODUCTO")
            Me.columnVREFERENCIA = MyBase.Columns("VREFERENCIA")
            Me.columnICANTIDAD = MyBase.Columns("ICANTIDAD")
            Me.columnNPRECIOBRUTO = MyBase.Columns("NPRECIOBRUTO")
            Me.columnNDCTOFICHA = MyBase.Columns("NDCTOFICHA")
            Me.columnNPRECIONETO = MyBase.Columns("NPRECIONETO")
            Me.columnNCOSTO = MyBase.Columns("NCOSTO")
            Me.columnBGRAVADO = MyBase.Columns("BGRAVADO")
            Me.columnNALICUOTA = MyBase.Columns("NALICUOTA")
            Me.columnNMONTOALICUOTA = MyBase.Columns("NMONTOALICUOTA")
            Me.columnCONCEPTO = MyBase.Columns("CONCEPTO")
            Me.columnFACT = MyBase.Columns("FACT")
            Me.columnCANTFACT = MyBase.Columns("CANTFACT")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnIDEVOLUCION = New Global.System.Data.DataColumn("IDEVOLUCION", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDEVOLUCION)
            Me.columnIPRODUCTO = New Global.System.Data.DataColumn("IPRODUCTO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPRODUCTO)
            Me.columnVREFERENCIA = New Global.System.Data.DataColumn("VREFERENCIA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVREFERENCIA)
            Me.columnICANTIDAD = New Global.System.Data.DataColumn("ICANTIDAD", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICANTIDAD)
            Me.columnNPRECIOBRUTO = New Global.System.Data.DataColumn("NPRECIOBRUTO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNPRECIOBRUTO)
            Me.columnNDCTOFICHA = New Global.System.Data.DataColumn("NDCTOFICHA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNDCTOFICHA)
            Me.columnNPRECIONETO = New Global.System.Data.DataColumn("NPRECIONETO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNPRECIONETO)
            Me.columnNCOSTO = New Global.System.Data.DataColumn("NCOSTO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNCOSTO)
            Me.columnBGRAVADO = New Global.System.Data.DataColumn("BGRAVADO", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBGRAVADO)
            Me.columnNALICUOTA = New Global.System.Data.DataColumn("NALICUOTA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNALICUOTA)
            Me.columnNMONTOALICUOTA = New Global.System.Data.DataColumn("NMONTOALICUOTA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNMONTOALICUOTA)
            Me.columnCONCEPTO = New Global.System.Data.DataColumn("CONCEPTO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCONCEPTO)
            Me.columnFACT = New Global.System.Data.DataColumn("FACT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFACT)
            Me.columnCANTFACT = New Global.System.Data.DataColumn("CANTFACT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCANTFACT)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDEVOLUCION, Me.columnIPRODUCTO}, true))
            Me.columnIDEVOLUCION.AllowDBNull = false
            Me.columnIPRODUCTO.AllowDBNull = false
            Me.columnVREFERENCIA.AllowDBNull = false
            Me.columnVREFERENCIA.MaxLength = 40
            Me.columnICANTIDAD.AllowDBNull = false
            Me.columnNPRECIOBRUTO.AllowDBNull = false
            Me.columnNDCTOFICHA.AllowDBNull = false
            Me.columnNPRECIONETO.ReadOnly = true
            Me.columnNCOSTO.AllowDBNull = false
            Me.columnBGRAVADO.AllowDBNull = false
            Me.columnNALICUOTA.AllowDBNull = false
            Me.columnNMONTOALICUOTA.ReadOnly = true
            Me.columnCONCEPTO.AllowDBNull = false
            Me.columnCONCEPTO.MaxLength = 40
            Me.columnFACT.AllowDBNull = false
            Me.columnCANTFACT.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewUSP_CONDEVOLVENTADETRow() As USP_CONDEVOLVENTADETRow
            Return CType(Me.NewRow,USP_CONDEVOLVENTADETRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New USP_CONDEVOLVENTADETRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(USP_CONDEVOLVENTADETRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.USP_CONDEVOLVENTADETRowChangedEvent) Is Nothing) Then
                RaiseEvent USP_CONDEVOLVENTADETRowChanged(Me, New USP_CONDEVOLVENTADETRowChangeEvent(CType(e.Row,USP_CONDEVOLVENTADETRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.USP_CONDEVOLVENTADETRowChangingEvent) Is Nothing) Then
                RaiseEvent USP_CONDEVOLVENTADETRowChanging(Me, New USP_CONDEVOLVENTADETRowChangeEvent(CType(e.Row,USP_CONDEVOLVENTADETRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.USP_CONDEVOLVENTADETRowDeletedEvent) Is Nothing) Then
                RaiseEvent USP_CONDEVOLVENTADETRowDeleted(Me, New USP_CONDEVOLVENTADETRowChangeEvent(CType(e.Row,USP_CONDEVOLVENTADETRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.USP_CONDEVOLVENTADETRowDeletingEvent) Is Nothing) Then
                RaiseEvent USP_CONDEVOLVENTADETRowDeleting(Me, New USP_CONDEVOLVENTADETRowChangeEvent(CType(e.Row,USP_CONDEVOLVENTADETRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveUSP_CONDEVOLVENTADETRow(ByVal row As USP_CONDEVOLVENTADETRow)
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
            attribute2.FixedValue = "USP_CONDEVOLVENTADETDataTable"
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
    Partial Public Class USP_CONENSAMBLADOSDataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_CONENSAMBLADOSRow)
        
        Private columnENSAMBLADO As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "USP_CONENSAMBLADOS"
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
        Public ReadOnly Property ENSAMBLADOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnENSAMBLADO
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As USP_CONENSAMBLADOSRow
            Get
                Return CType(Me.Rows(index),USP_CONENSAMBLADOSRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONENSAMBLADOSRowChanging As USP_CONENSAMBLADOSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONENSAMBLADOSRowChanged As USP_CONENSAMBLADOSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONENSAMBLADOSRowDeleting As USP_CONENSAMBLADOSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONENSAMBLADOSRowDeleted As USP_CONENSAMBLADOSRowChangeEventHandler
        
    End Class
    
End Class
