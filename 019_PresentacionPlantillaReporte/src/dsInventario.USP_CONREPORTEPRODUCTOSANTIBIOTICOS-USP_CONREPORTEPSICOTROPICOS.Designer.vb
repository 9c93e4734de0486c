Option Strict Off
Option Explicit On

Partial Public Class dsInventario
    Inherits Global.System.Data.DataSet
    
    Partial Public Class USP_CONREPORTEPRODUCTOSANTIBIOTICOSDataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_CONREPORTEPRODUCTOSANTIBIOTICOSRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SALDOUNIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSALDOUNID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TOTALMOVIMIENTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOTALMOVIMIENTO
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As USP_CONREPORTEPRODUCTOSANTIBIOTICOSRow
            Get
                Return CType(Me.Rows(index),USP_CONREPORTEPRODUCTOSANTIBIOTICOSRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddUSP_CONREPORTEPRODUCTOSANTIBIOTICOSRow(ByVal row As USP_CONREPORTEPRODUCTOSANTIBIOTICOSRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddUSP_CONREPORTEPRODUCTOSANTIBIOTICOSRow(ByVal IPRODUCTO As Integer, ByVal VREFERENCIA As String, ByVal PRESENTACION As String, ByVal FABRICANTE As String, ByVal SALDOINICAJA As Integer, ByVal SALDOINIUNID As Integer, ByVal ENTRADASCAJAS As Integer, ByVal ENTRADASUNID As Integer, ByVal SALIDASCAJAS As Integer, ByVal SALIDASUNID As Integer, ByVal SALDOCAJA As Integer, ByVal SALDOUNID As Integer, ByVal TOTALMOVIMIENTO As Integer) As USP_CONREPORTEPRODUCTOSANTIBIOTICOSRow
            Dim rowUSP_CONREPORTEPRODUCTOSANTIBIOTICOSRow As USP_CONREPORTEPRODUCTOSANTIBIOTICOSRow = CType(Me.NewRow,USP_CONREPORTEPRODUCTOSANTIBIOTICOSRow)
            Dim columnValuesArray() As Object = New Object() {IPRODUCTO, VREFERENCIA, PRESENTACION, FABRICANTE, SALDOINICAJA, SALDOINIUNID, ENTRADASCAJAS, ENTRADASUNID, SALIDASCAJAS, SALIDASUNID, SALDOCAJA, SALDOUNID, TOTALMOVIMIENTO}
            rowUSP_CONREPORTEPRODUCTOSANTIBIOTICOSRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowUSP_CONREPORTEPRODUCTOSANTIBIOTICOSRow)
            Return rowUSP_CONREPORTEPRODUCTOSANTIBIOTICOSRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As USP_CONREPORTEPRODUCTOSANTIBIOTICOSDataTable = CType(MyBase.Clone,USP_CONREPORTEPRODUCTOSANTIBIOTICOSDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New USP_CONREPORTEPRODUCTOSANTIBIOTICOSDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIPRODUCTO = MyBase.Columns("IPRODUCTO")
            Me.columnVREFERENCIA = MyBase.Columns("VREFERENCIA")
            Me.columnPRESENTACION = MyBase.Columns("PRESENTACION")
            Me.columnFABRICANTE = MyBase.Columns("FABRICANTE")
            Me.columnSALDOINICAJA = MyBase.Columns("SALDOINICAJA")
            Me.columnSALDOINIUNID = MyBase.Columns("SALDOINIUNID")
            Me.columnENTRADASCAJAS = MyBase.Columns("ENTRADASCAJAS")
            Me.columnENTRADASUNID = MyBase.Columns("ENTRADASUNID")
            Me.columnSALIDASCAJAS = MyBase.Columns("SALIDASCAJAS")
            Me.columnSALIDASUNID = MyBase.Columns("SALIDASUNID")
            Me.columnSALDOCAJA = MyBase.Columns("SALDOCAJA")
            Me.columnSALDOUNID = MyBase.Columns("SALDOUNID")
            Me.columnTOTALMOVIMIENTO = MyBase.Columns("TOTALMOVIMIENTO")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnIPRODUCTO = New Global.System.Data.DataColumn("IPRODUCTO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPRODUCTO)
            Me.columnVREFERENCIA = New Global.System.Data.DataColumn("VREFERENCIA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVREFERENCIA)
            Me.columnPRESENTACION = New Global.System.Data.DataColumn("PRESENTACION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPRESENTACION)
            Me.columnFABRICANTE = New Global.System.Data.DataColumn("FABRICANTE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFABRICANTE)
            Me.columnSALDOINICAJA = New Global.System.Data.DataColumn("SALDOINICAJA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSALDOINICAJA)
            Me.columnSALDOINIUNID = New Global.System.Data.DataColumn("SALDOINIUNID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSALDOINIUNID)
            Me.columnENTRADASCAJAS = New Global.System.Data.DataColumn("ENTRADASCAJAS", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnENTRADASCAJAS)
            Me.columnENTRADASUNID = New Global.System.Data.DataColumn("ENTRADASUNID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnENTRADASUNID)
            Me.columnSALIDASCAJAS = New Global.System.Data.DataColumn("SALIDASCAJAS", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSALIDASCAJAS)
            Me.columnSALIDASUNID = New Global.System.Data.DataColumn("SALIDASUNID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSALIDASUNID)
            Me.columnSALDOCAJA = New Global.System.Data.DataColumn("SALDOCAJA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSALDOCAJA)
            Me.columnSALDOUNID = New Global.System.Data.DataColumn("SALDOUNID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSALDOUNID)
            Me.columnTOTALMOVIMIENTO = New Global.System.Data.DataColumn("TOTALMOVIMIENTO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTOTALMOVIMIENTO)
            Me.columnIPRODUCTO.AllowDBNull = false
            Me.columnVREFERENCIA.AllowDBNull = false
            Me.columnVREFERENCIA.MaxLength = 40
            Me.columnPRESENTACION.AllowDBNull = false
            Me.columnPRESENTACION.MaxLength = 100
            Me.columnFABRICANTE.AllowDBNull = false
            Me.columnFABRICANTE.MaxLength = 100
            Me.columnSALDOINICAJA.ReadOnly = true
            Me.columnSALDOINIUNID.ReadOnly = true
            Me.columnENTRADASCAJAS.ReadOnly = true
            Me.columnENTRADASUNID.ReadOnly = true
            Me.columnSALIDASCAJAS.ReadOnly = true
            Me.columnSALIDASUNID.ReadOnly = true
            Me.columnSALDOCAJA.ReadOnly = true
            Me.columnSALDOUNID.ReadOnly = true
            Me.columnTOTALMOVIMIENTO.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewUSP_CONREPORTEPRODUCTOSANTIBIOTICOSRow() As USP_CONREPORTEPRODUCTOSANTIBIOTICOSRow
            Return CType(Me.NewRow,USP_CONREPORTEPRODUCTOSANTIBIOTICOSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New USP_CONREPORTEPRODUCTOSANTIBIOTICOSRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(USP_CONREPORTEPRODUCTOSANTIBIOTICOSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.USP_CONREPORTEPRODUCTOSANTIBIOTICOSRowChangedEvent) Is Nothing) Then
                RaiseEvent USP_CONREPORTEPRODUCTOSANTIBIOTICOSRowChanged(Me, New USP_CONREPORTEPRODUCTOSANTIBIOTICOSRowChangeEvent(CType(e.Row,USP_CONREPORTEPRODUCTOSANTIBIOTICOSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.USP_CONREPORTEPRODUCTOSANTIBIOTICOSRowChangingEvent) Is Nothing) Then
                RaiseEvent USP_CONREPORTEPRODUCTOSANTIBIOTICOSRowChanging(Me, New USP_CONREPORTEPRODUCTOSANTIBIOTICOSRowChangeEvent(CType(e.Row,USP_CONREPORTEPRODUCTOSANTIBIOTICOSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.USP_CONREPORTEPRODUCTOSANTIBIOTICOSRowDeletedEvent) Is Nothing) Then
                RaiseEvent USP_CONREPORTEPRODUCTOSANTIBIOTICOSRowDeleted(Me, New USP_CONREPORTEPRODUCTOSANTIBIOTICOSRowChangeEvent(CType(e.Row,USP_CONREPORTEPRODUCTOSANTIBIOTICOSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.USP_CONREPORTEPRODUCTOSANTIBIOTICOSRowDeletingEvent) Is Nothing) Then
                RaiseEvent USP_CONREPORTEPRODUCTOSANTIBIOTICOSRowDeleting(Me, New USP_CONREPORTEPRODUCTOSANTIBIOTICOSRowChangeEvent(CType(e.Row,USP_CONREPORTEPRODUCTOSANTIBIOTICOSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveUSP_CONREPORTEPRODUCTOSANTIBIOTICOSRow(ByVal row As USP_CONREPORTEPRODUCTOSANTIBIOTICOSRow)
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
            attribute2.FixedValue = "USP_CONREPORTEPRODUCTOSANTIBIOTICOSDataTable"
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
    Partial Public Class USP_CONREPORTEPSICOTROPICOSDataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_CONREPORTEPSICOTROPICOSRow)
        
        Private columnIPRODUCTO As Global.System.Data.DataColumn
        
        Private columnVREFERENCIA As Global.System.Data.DataColumn
        
        Private columnPRESENTACION As Global.System.Data.DataColumn
        
        Private columnFABRICANTE As Global.System.Data.DataColumn
        
        Private columnSALDOINICAJA As Global.System.Data.DataColumn
        
        Private columnSALDOINIUNID As Global.System.Data.DataColumn
        
        Private columnENTRADASCAJAS As Global.System.Data.DataColumn
        
        Private columnENTRADASUNID As Global.System.Data.DataColumn
        
        Private columnSALIDASCAJAS As Global.System.Data.DataColumn
        
        Private columnSALIDASUNID As Global.System.Data.DataColumn
        
        Private columnSALDOCAJA As Global.System.Data.DataColumn
        
        Private columnSALDOUNID As Global.System.Data.DataColumn
        
        Private columnTOTALMOVIMIENTO As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "USP_CONREPORTEPSICOTROPICOS"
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
        
        '''<summary>
        '''Occurs when [row changing].
        '''</summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONREPORTEPSICOTROPICOSRowChanging As USP_CONREPORTEPSICOTROPICOSRowChangeEventHandler
        
        '''<summary>
        '''Occurs when [row changed].
        '''</summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONREPORTEPSICOTROPICOSRowChanged As USP_CONREPORTEPSICOTROPICOSRowChangeEventHandler
        
        '''<summary>
        '''Occurs when [row deleting].
        '''</summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONREPORTEPSICOTROPICOSRowDeleting As USP_CONREPORTEPSICOTROPICOSRowChangeEventHandler
        
        '''<summary>
        '''Occurs when [row deleted].
        '''</summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONREPORTEPSICOTROPICOSRowDeleted As USP_CONREPORTEPSICOTROPICOSRowChangeEventHandler
        
    End Class
    
End Class
