Option Strict Off
Option Explicit On

Partial Public Class dsInventario
    Inherits Global.System.Data.DataSet
    
    Partial Public Class USP_CONCOMPRACABDataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_CONCOMPRACABRow)
        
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
        Public ReadOnly Property ICOMPRAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICOMPRA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IFACTURAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIFACTURA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ICONTROLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICONTROL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DFECHAFACColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDFECHAFAC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IPROVEEDORColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIPROVEEDOR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PROVEEDORColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROVEEDOR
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
        Public ReadOnly Property VESTATUSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVESTATUS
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
        Public ReadOnly Property NDESCUENTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNDESCUENTO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NMONTOGRAVADOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNMONTOGRAVADO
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
        Public ReadOnly Property NMONTOALICUOTAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNMONTOALICUOTA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DFECHAINGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDFECHAING
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IORDENCOMPRAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIORDENCOMPRA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AUTOMATICOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUTOMATICO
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As USP_CONCOMPRACABRow
            Get
                Return CType(Me.Rows(index),USP_CONCOMPRACABRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONCOMPRACABRowChanging As USP_CONCOMPRACABRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONCOMPRACABRowChanged As USP_CONCOMPRACABRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONCOMPRACABRowDeleting As USP_CONCOMPRACABRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONCOMPRACABRowDeleted As USP_CONCOMPRACABRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddUSP_CONCOMPRACABRow(ByVal row As USP_CONCOMPRACABRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddUSP_CONCOMPRACABRow(ByVal IFACTURA As Integer, ByVal ICONTROL As Integer, ByVal DFECHAFAC As String, ByVal IPROVEEDOR As Integer, ByVal PROVEEDOR As String, ByVal TESTATUS As Byte, ByVal VESTATUS As String, ByVal NMONTOTOTAL As Decimal, ByVal NDESCUENTO As Decimal, ByVal NMONTOGRAVADO As Decimal, ByVal NMONTOEXENTO As Decimal, ByVal NMONTOALICUOTA As Decimal, ByVal DFECHAING As String, ByVal IORDENCOMPRA As Integer, ByVal AUTOMATICO As Boolean) As USP_CONCOMPRACABRow
            Dim rowUSP_CONCOMPRACABRow As USP_CONCOMPRACABRow = CType(Me.NewRow,USP_CONCOMPRACABRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, IFACTURA, ICONTROL, DFECHAFAC, IPROVEEDOR, PROVEEDOR, TESTATUS, VESTATUS, NMONTOTOTAL, NDESCUENTO, NMONTOGRAVADO, NMONTOEXENTO, NMONTOALICUOTA, DFECHAING, IORDENCOMPRA, AUTOMATICO}
            rowUSP_CONCOMPRACABRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowUSP_CONCOMPRACABRow)
            Return rowUSP_CONCOMPRACABRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByICOMPRA(ByVal ICOMPRA As Integer) As USP_CONCOMPRACABRow
            Return CType(Me.Rows.Find(New Object() {ICOMPRA}),USP_CONCOMPRACABRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As USP_CONCOMPRACABDataTable = CType(MyBase.Clone,USP_CONCOMPRACABDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New USP_CONCOMPRACABDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnICOMPRA = MyBase.Columns("ICOMPRA")
            Me.columnIFACTURA = MyBase.Columns("IFACTURA")
            Me.columnICONTROL = MyBase.Columns("ICONTROL")
            Me.columnDFECHAFAC = MyBase.Columns("DFECHAFAC")
            Me.columnIPROVEEDOR = MyBase.Columns("IPROVEEDOR")
            Me.columnPROVEEDOR = MyBase.Columns("PROVEEDOR")
            Me.columnTESTATUS = MyBase.Columns("TESTATUS")
            Me.columnVESTATUS = MyBase.Columns("VESTATUS")
            Me.columnNMONTOTOTAL = MyBase.Columns("NMONTOTOTAL")
            Me.columnNDESCUENTO = MyBase.Columns("NDESCUENTO")
            Me.columnNMONTOGRAVADO = MyBase.Columns("NMONTOGRAVADO")
            Me.columnNMONTOEXENTO = MyBase.Columns("NMONTOEXENTO")
            Me.columnNMONTOALICUOTA = MyBase.Columns("NMONTOALICUOTA")
            Me.columnDFECHAING = MyBase.Columns("DFECHAING")
            Me.columnIORDENCOMPRA = MyBase.Columns("IORDENCOMPRA")
            Me.columnAUTOMATICO = MyBase.Columns("AUTOMATICO")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnICOMPRA = New Global.System.Data.DataColumn("ICOMPRA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICOMPRA)
            Me.columnIFACTURA = New Global.System.Data.DataColumn("IFACTURA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIFACTURA)
            Me.columnICONTROL = New Global.System.Data.DataColumn("ICONTROL", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICONTROL)
            Me.columnDFECHAFAC = New Global.System.Data.DataColumn("DFECHAFAC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDFECHAFAC)
            Me.columnIPROVEEDOR = New Global.System.Data.DataColumn("IPROVEEDOR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPROVEEDOR)
            Me.columnPROVEEDOR = New Global.System.Data.DataColumn("PROVEEDOR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROVEEDOR)
            Me.columnTESTATUS = New Global.System.Data.DataColumn("TESTATUS", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTESTATUS)
            Me.columnVESTATUS = New Global.System.Data.DataColumn("VESTATUS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVESTATUS)
            Me.columnNMONTOTOTAL = New Global.System.Data.DataColumn("NMONTOTOTAL", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNMONTOTOTAL)
            Me.columnNDESCUENTO = New Global.System.Data.DataColumn("NDESCUENTO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNDESCUENTO)
            Me.columnNMONTOGRAVADO = New Global.System.Data.DataColumn("NMONTOGRAVADO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNMONTOGRAVADO)
            Me.columnNMONTOEXENTO = New Global.System.Data.DataColumn("NMONTOEXENTO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNMONTOEXENTO)
            Me.columnNMONTOALICUOTA = New Global.System.Data.DataColumn("NMONTOALICUOTA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNMONTOALICUOTA)
            Me.columnDFECHAING = New Global.System.Data.DataColumn("DFECHAING", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDFECHAING)
            Me.columnIORDENCOMPRA = New Global.System.Data.DataColumn("IORDENCOMPRA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIORDENCOMPRA)
            Me.columnAUTOMATICO = New Global.System.Data.DataColumn("AUTOMATICO", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAUTOMATICO)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnICOMPRA}, true))
            Me.columnICOMPRA.AutoIncrement = true
            Me.columnICOMPRA.AllowDBNull = false
            Me.columnICOMPRA.ReadOnly = true
            Me.columnICOMPRA.Unique = true
            Me.columnIFACTURA.AllowDBNull = false
            Me.columnICONTROL.AllowDBNull = false
            Me.columnDFECHAFAC.ReadOnly = true
            Me.columnDFECHAFAC.MaxLength = 10
            Me.columnIPROVEEDOR.AllowDBNull = false
            Me.columnPROVEEDOR.AllowDBNull = false
            Me.columnPROVEEDOR.MaxLength = 100
            Me.columnTESTATUS.AllowDBNull = false
            Me.columnVESTATUS.ReadOnly = true
            Me.columnVESTATUS.MaxLength = 9
            Me.columnNMONTOTOTAL.AllowDBNull = false
            Me.columnNDESCUENTO.AllowDBNull = false
            Me.columnNMONTOGRAVADO.AllowDBNull = false
            Me.columnNMONTOEXENTO.AllowDBNull = false
            Me.columnNMONTOALICUOTA.AllowDBNull = false
            Me.columnDFECHAING.ReadOnly = true
            Me.columnDFECHAING.MaxLength = 10
            Me.columnIORDENCOMPRA.ReadOnly = true
            Me.columnAUTOMATICO.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewUSP_CONCOMPRACABRow() As USP_CONCOMPRACABRow
            Return CType(Me.NewRow,USP_CONCOMPRACABRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New USP_CONCOMPRACABRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(USP_CONCOMPRACABRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.USP_CONCOMPRACABRowChangedEvent) Is Nothing) Then
                RaiseEvent USP_CONCOMPRACABRowChanged(Me, New USP_CONCOMPRACABRowChangeEvent(CType(e.Row,USP_CONCOMPRACABRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.USP_CONCOMPRACABRowChangingEvent) Is Nothing) Then
                RaiseEvent USP_CONCOMPRACABRowChanging(Me, New USP_CONCOMPRACABRowChangeEvent(CType(e.Row,USP_CONCOMPRACABRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.USP_CONCOMPRACABRowDeletedEvent) Is Nothing) Then
                RaiseEvent USP_CONCOMPRACABRowDeleted(Me, New USP_CONCOMPRACABRowChangeEvent(CType(e.Row,USP_CONCOMPRACABRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.USP_CONCOMPRACABRowDeletingEvent) Is Nothing) Then
                RaiseEvent USP_CONCOMPRACABRowDeleting(Me, New USP_CONCOMPRACABRowChangeEvent(CType(e.Row,USP_CONCOMPRACABRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveUSP_CONCOMPRACABRow(ByVal row As USP_CONCOMPRACABRow)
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
            attribute2.FixedValue = "USP_CONCOMPRACABDataTable"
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
    
End Class
