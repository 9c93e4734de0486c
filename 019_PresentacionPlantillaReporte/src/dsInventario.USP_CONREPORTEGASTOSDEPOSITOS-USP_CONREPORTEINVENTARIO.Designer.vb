Option Strict Off
Option Explicit On

Partial Public Class dsInventario
    Inherits Global.System.Data.DataSet
    
    Partial Public Class USP_CONREPORTEGASTOSDEPOSITOSDataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_CONREPORTEGASTOSDEPOSITOSRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBSGASTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBSGASTO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MONTOGASTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMONTOGASTO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BANCOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBANCO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NRODEPOSITOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNRODEPOSITO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FECHADEPOSITOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFECHADEPOSITO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OBSDEPOSITOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBSDEPOSITO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property REFDEPOSITOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnREFDEPOSITO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NROCHEQUEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNROCHEQUE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MONTODEPOSITOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMONTODEPOSITO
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As USP_CONREPORTEGASTOSDEPOSITOSRow
            Get
                Return CType(Me.Rows(index),USP_CONREPORTEGASTOSDEPOSITOSRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONREPORTEGASTOSDEPOSITOSRowChanging As USP_CONREPORTEGASTOSDEPOSITOSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONREPORTEGASTOSDEPOSITOSRowChanged As USP_CONREPORTEGASTOSDEPOSITOSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONREPORTEGASTOSDEPOSITOSRowDeleting As USP_CONREPORTEGASTOSDEPOSITOSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONREPORTEGASTOSDEPOSITOSRowDeleted As USP_CONREPORTEGASTOSDEPOSITOSRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddUSP_CONREPORTEGASTOSDEPOSITOSRow(ByVal row As USP_CONREPORTEGASTOSDEPOSITOSRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddUSP_CONREPORTEGASTOSDEPOSITOSRow(ByVal TIPOGASTO As String, ByVal FECHAGASTO As Date, ByVal OBSGASTO As String, ByVal MONTOGASTO As Decimal, ByVal BANCO As Integer, ByVal NRODEPOSITO As Integer, ByVal FECHADEPOSITO As Integer, ByVal OBSDEPOSITO As Integer, ByVal REFDEPOSITO As Integer, ByVal NROCHEQUE As Integer, ByVal MONTODEPOSITO As Integer) As USP_CONREPORTEGASTOSDEPOSITOSRow
            Dim rowUSP_CONREPORTEGASTOSDEPOSITOSRow As USP_CONREPORTEGASTOSDEPOSITOSRow = CType(Me.NewRow,USP_CONREPORTEGASTOSDEPOSITOSRow)
            Dim columnValuesArray() As Object = New Object() {TIPOGASTO, FECHAGASTO, OBSGASTO, MONTOGASTO, BANCO, NRODEPOSITO, FECHADEPOSITO, OBSDEPOSITO, REFDEPOSITO, NROCHEQUE, MONTODEPOSITO}
            rowUSP_CONREPORTEGASTOSDEPOSITOSRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowUSP_CONREPORTEGASTOSDEPOSITOSRow)
            Return rowUSP_CONREPORTEGASTOSDEPOSITOSRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As USP_CONREPORTEGASTOSDEPOSITOSDataTable = CType(MyBase.Clone,USP_CONREPORTEGASTOSDEPOSITOSDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New USP_CONREPORTEGASTOSDEPOSITOSDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnTIPOGASTO = MyBase.Columns("TIPOGASTO")
            Me.columnFECHAGASTO = MyBase.Columns("FECHAGASTO")
            Me.columnOBSGASTO = MyBase.Columns("OBSGASTO")
            Me.columnMONTOGASTO = MyBase.Columns("MONTOGASTO")
            Me.columnBANCO = MyBase.Columns("BANCO")
            Me.columnNRODEPOSITO = MyBase.Columns("NRODEPOSITO")
            Me.columnFECHADEPOSITO = MyBase.Columns("FECHADEPOSITO")
            Me.columnOBSDEPOSITO = MyBase.Columns("OBSDEPOSITO")
            Me.columnREFDEPOSITO = MyBase.Columns("REFDEPOSITO")
            Me.columnNROCHEQUE = MyBase.Columns("NROCHEQUE")
            Me.columnMONTODEPOSITO = MyBase.Columns("MONTODEPOSITO")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnTIPOGASTO = New Global.System.Data.DataColumn("TIPOGASTO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTIPOGASTO)
            Me.columnFECHAGASTO = New Global.System.Data.DataColumn("FECHAGASTO", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFECHAGASTO)
            Me.columnOBSGASTO = New Global.System.Data.DataColumn("OBSGASTO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBSGASTO)
            Me.columnMONTOGASTO = New Global.System.Data.DataColumn("MONTOGASTO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMONTOGASTO)
            Me.columnBANCO = New Global.System.Data.DataColumn("BANCO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBANCO)
            Me.columnNRODEPOSITO = New Global.System.Data.DataColumn("NRODEPOSITO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNRODEPOSITO)
            Me.columnFECHADEPOSITO = New Global.System.Data.DataColumn("FECHADEPOSITO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFECHADEPOSITO)
            Me.columnOBSDEPOSITO = New Global.System.Data.DataColumn("OBSDEPOSITO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBSDEPOSITO)
            Me.columnREFDEPOSITO = New Global.System.Data.DataColumn("REFDEPOSITO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREFDEPOSITO)
            Me.columnNROCHEQUE = New Global.System.Data.DataColumn("NROCHEQUE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNROCHEQUE)
            Me.columnMONTODEPOSITO = New Global.System.Data.DataColumn("MONTODEPOSITO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMONTODEPOSITO)
            Me.columnTIPOGASTO.AllowDBNull = false
            Me.columnTIPOGASTO.MaxLength = 40
            Me.columnFECHAGASTO.AllowDBNull = false
            Me.columnOBSGASTO.AllowDBNull = false
            Me.columnOBSGASTO.MaxLength = 100
            Me.columnMONTOGASTO.AllowDBNull = false
            Me.columnBANCO.ReadOnly = true
            Me.columnNRODEPOSITO.ReadOnly = true
            Me.columnFECHADEPOSITO.ReadOnly = true
            Me.columnOBSDEPOSITO.ReadOnly = true
            Me.columnREFDEPOSITO.ReadOnly = true
            Me.columnNROCHEQUE.ReadOnly = true
            Me.columnMONTODEPOSITO.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewUSP_CONREPORTEGASTOSDEPOSITOSRow() As USP_CONREPORTEGASTOSDEPOSITOSRow
            Return CType(Me.NewRow,USP_CONREPORTEGASTOSDEPOSITOSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New USP_CONREPORTEGASTOSDEPOSITOSRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(USP_CONREPORTEGASTOSDEPOSITOSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.USP_CONREPORTEGASTOSDEPOSITOSRowChangedEvent) Is Nothing) Then
                RaiseEvent USP_CONREPORTEGASTOSDEPOSITOSRowChanged(Me, New USP_CONREPORTEGASTOSDEPOSITOSRowChangeEvent(CType(e.Row,USP_CONREPORTEGASTOSDEPOSITOSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.USP_CONREPORTEGASTOSDEPOSITOSRowChangingEvent) Is Nothing) Then
                RaiseEvent USP_CONREPORTEGASTOSDEPOSITOSRowChanging(Me, New USP_CONREPORTEGASTOSDEPOSITOSRowChangeEvent(CType(e.Row,USP_CONREPORTEGASTOSDEPOSITOSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.USP_CONREPORTEGASTOSDEPOSITOSRowDeletedEvent) Is Nothing) Then
                RaiseEvent USP_CONREPORTEGASTOSDEPOSITOSRowDeleted(Me, New USP_CONREPORTEGASTOSDEPOSITOSRowChangeEvent(CType(e.Row,USP_CONREPORTEGASTOSDEPOSITOSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.USP_CONREPORTEGASTOSDEPOSITOSRowDeletingEvent) Is Nothing) Then
                RaiseEvent USP_CONREPORTEGASTOSDEPOSITOSRowDeleting(Me, New USP_CONREPORTEGASTOSDEPOSITOSRowChangeEvent(CType(e.Row,USP_CONREPORTEGASTOSDEPOSITOSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveUSP_CONREPORTEGASTOSDEPOSITOSRow(ByVal row As USP_CONREPORTEGASTOSDEPOSITOSRow)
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
            attribute2.FixedValue = "USP_CONREPORTEGASTOSDEPOSITOSDataTable"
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
    Partial Public Class USP_CONREPORTEINVENTARIODataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_CONREPORTEINVENTARIORow)
        
        Private columnIPRODUCTO As Global.System.Data.DataColumn
        
        Private columnVREFERENCIA As Global.System.Data.DataColumn
        
        Private columnproducto As Global.System.Data.DataColumn
        
        Private columnISTOCKMIN As Global.System.Data.DataColumn
        
        Private columnSUBCATEGORIA As Global.System.Data.DataColumn
        
        Private columnCATEGORIA As Global.System.Data.DataColumn
        
        Private columnALMACEN As Global.System.Data.DataColumn
        
        Private columnTIPOALMACEN As Global.System.Data.DataColumn
        
        Private columnbventa As Global.System.Data.DataColumn
        
        Private columnBCONSIGNADO As Global.System.Data.DataColumn
        
        Private columnFABRICANTE As Global.System.Data.DataColumn
        
        Private columnEXISTENCIA As Global.System.Data.DataColumn
        
        Private columnORDENCOMPRA As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "USP_CONREPORTEINVENTARIO"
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
        
    End Class
    
End Class
