Option Strict Off
Option Explicit On

Partial Public Class dsInventario
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class USP_CONCOMPRADESCDataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_CONCOMPRADESCRow)
        
        Private columnICOMPRADET As Global.System.Data.DataColumn
        
        Private columnICOMPRA As Global.System.Data.DataColumn
        
        Private columnIPRODUCTO As Global.System.Data.DataColumn
        
        Private columnIDESCUENTO As Global.System.Data.DataColumn
        
        Private columnNDESCUENTO As Global.System.Data.DataColumn
        
        Private columnIPROVEEDOR As Global.System.Data.DataColumn
        
        Private columnPROVEEDOR As Global.System.Data.DataColumn
        
        Private columnVDESCUENTO As Global.System.Data.DataColumn
        
        Private columnBLINEAL As Global.System.Data.DataColumn
        
        Private columnBGLOBAL As Global.System.Data.DataColumn
        
        Private columnIEMPAQUE As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "USP_CONCOMPRADESC"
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
        Public ReadOnly Property ICOMPRADETColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICOMPRADET
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ICOMPRAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICOMPRA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IPRODUCTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIPRODUCTO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IDESCUENTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDESCUENTO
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
        Public ReadOnly Property VDESCUENTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVDESCUENTO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BLINEALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBLINEAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BGLOBALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBGLOBAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IEMPAQUEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIEMPAQUE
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As USP_CONCOMPRADESCRow
            Get
                Return CType(Me.Rows(index),USP_CONCOMPRADESCRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONCOMPRADESCRowChanging As USP_CONCOMPRADESCRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONCOMPRADESCRowChanged As USP_CONCOMPRADESCRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONCOMPRADESCRowDeleting As USP_CONCOMPRADESCRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONCOMPRADESCRowDeleted As USP_CONCOMPRADESCRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddUSP_CONCOMPRADESCRow(ByVal row As USP_CONCOMPRADESCRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddUSP_CONCOMPRADESCRow( _
                    ByVal IPRODUCTO As Integer,  _
                    ByVal IDESCUENTO As Integer,  _
                    ByVal NDESCUENTO As Decimal,  _
                    ByVal IPROVEEDOR As Integer,  _
                    ByVal PROVEEDOR As String,  _
                    ByVal VDESCUENTO As String,  _
                    ByVal BLINEAL As Boolean,  _
                    ByVal BGLOBAL As Boolean,  _
                    ByVal IEMPAQUE As Integer) As USP_CONCOMPRADESCRow
            Dim rowUSP_CONCOMPRADESCRow As USP_CONCOMPRADESCRow = CType(Me.NewRow,USP_CONCOMPRADESCRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, IPRODUCTO, IDESCUENTO, NDESCUENTO, IPROVEEDOR, PROVEEDOR, VDESCUENTO, BLINEAL, BGLOBAL, IEMPAQUE}
            rowUSP_CONCOMPRADESCRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowUSP_CONCOMPRADESCRow)
            Return rowUSP_CONCOMPRADESCRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As USP_CONCOMPRADESCDataTable = CType(MyBase.Clone,USP_CONCOMPRADESCDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New USP_CONCOMPRADESCDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnICOMPRADET = MyBase.Columns("ICOMPRADET")
            Me.columnICOMPRA = MyBase.Columns("ICOMPRA")
            Me.columnIPRODUCTO = MyBase.Columns("IPRODUCTO")
            Me.columnIDESCUENTO = MyBase.Columns("IDESCUENTO")
            Me.columnNDESCUENTO = MyBase.Columns("NDESCUENTO")
            Me.columnIPROVEEDOR = MyBase.Columns("IPROVEEDOR")
            Me.columnPROVEEDOR = MyBase.Columns("PROVEEDOR")
            Me.columnVDESCUENTO = MyBase.Columns("VDESCUENTO")
            Me.columnBLINEAL = MyBase.Columns("BLINEAL")
            Me.columnBGLOBAL = MyBase.Columns("BGLOBAL")
            Me.columnIEMPAQUE = MyBase.Columns("IEMPAQUE")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnICOMPRADET = New Global.System.Data.DataColumn("ICOMPRADET", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICOMPRADET)
            Me.columnICOMPRA = New Global.System.Data.DataColumn("ICOMPRA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICOMPRA)
            Me.columnIPRODUCTO = New Global.System.Data.DataColumn("IPRODUCTO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPRODUCTO)
            Me.columnIDESCUENTO = New Global.System.Data.DataColumn("IDESCUENTO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDESCUENTO)
            Me.columnNDESCUENTO = New Global.System.Data.DataColumn("NDESCUENTO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNDESCUENTO)
            Me.columnIPROVEEDOR = New Global.System.Data.DataColumn("IPROVEEDOR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPROVEEDOR)
            Me.columnPROVEEDOR = New Global.System.Data.DataColumn("PROVEEDOR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROVEEDOR)
            Me.columnVDESCUENTO = New Global.System.Data.DataColumn("VDESCUENTO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDESCUENTO)
            Me.columnBLINEAL = New Global.System.Data.DataColumn("BLINEAL", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBLINEAL)
            Me.columnBGLOBAL = New Global.System.Data.DataColumn("BGLOBAL", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBGLOBAL)
            Me.columnIEMPAQUE = New Global.System.Data.DataColumn("IEMPAQUE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIEMPAQUE)
            Me.columnICOMPRADET.AutoIncrement = true
            Me.columnICOMPRADET.AllowDBNull = false
            Me.columnICOMPRADET.ReadOnly = true
            Me.columnICOMPRA.AutoIncrement = true
            Me.columnICOMPRA.AllowDBNull = false
            Me.columnICOMPRA.ReadOnly = true
            Me.columnIPRODUCTO.AllowDBNull = false
            Me.columnIDESCUENTO.AllowDBNull = false
            Me.columnNDESCUENTO.AllowDBNull = false
            Me.columnIPROVEEDOR.AllowDBNull = false
            Me.columnPROVEEDOR.AllowDBNull = false
            Me.columnPROVEEDOR.MaxLength = 100
            Me.columnVDESCUENTO.AllowDBNull = false
            Me.columnVDESCUENTO.MaxLength = 40
            Me.columnBLINEAL.AllowDBNull = false
            Me.columnBGLOBAL.AllowDBNull = false
            Me.columnIEMPAQUE.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewUSP_CONCOMPRADESCRow() As USP_CONCOMPRADESCRow
            Return CType(Me.NewRow,USP_CONCOMPRADESCRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New USP_CONCOMPRADESCRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(USP_CONCOMPRADESCRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent USP_CONCOMPRADESCRowChanged(Me, New USP_CONCOMPRADESCRowChangeEvent(CType(e.Row,USP_CONCOMPRADESCRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent USP_CONCOMPRADESCRowChanging(Me, New USP_CONCOMPRADESCRowChangeEvent(CType(e.Row,USP_CONCOMPRADESCRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent USP_CONCOMPRADESCRowDeleted(Me, New USP_CONCOMPRADESCRowChangeEvent(CType(e.Row,USP_CONCOMPRADESCRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent USP_CONCOMPRADESCRowDeleting(Me, New USP_CONCOMPRADESCRowChangeEvent(CType(e.Row,USP_CONCOMPRADESCRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveUSP_CONCOMPRADESCRow(ByVal row As USP_CONCOMPRADESCRow)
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
            attribute2.FixedValue = "USP_CONCOMPRADESCDataTable"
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
    Partial Public Class USP_CONCOMPRADETDataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_CONCOMPRADETRow)
        
        Private columnICOMPRADET As Global.System.Data.DataColumn
        
        Private columnICOMPRA As Global.System.Data.DataColumn
        
        Private columnIPRODUCTO As Global.System.Data.DataColumn
        
        Private columnICANTIDADFAC As Global.System.Data.DataColumn
        
        Private columnICANTIDADREC As Global.System.Data.DataColumn
        
        Private columnICANTIDADDEV As Global.System.Data.DataColumn
        
        Private columnICANTIDADOC As Global.System.Data.DataColumn
        
        Private columnNCOSTOBRUTO As Global.System.Data.DataColumn
        
        Private columnNMONTODCTO As Global.System.Data.DataColumn
        
        Private columnNCOSTONETO As Global.System.Data.DataColumn
        
        Private columnNALICUOTA As Global.System.Data.DataColumn
        
        Private columnNMONTOALICUOTA As Global.System.Data.DataColumn
        
        Private columnNPRECIOCOMPRA As Global.System.Data.DataColumn
        
        Private columnNPRECIOLISTA As Global.System.Data.DataColumn
        
        Private columnNSUBTOTAL As Global.System.Data.DataColumn
        
        Private columnBTROQUELADO As Global.System.Data.DataColumn
        
        Private columnNCOSTOLOTE As Global.System.Data.DataColumn
        
        Private columnNPRECIOLOTE As Global.System.Data.DataColumn
        
        Private columnBREPLICARCOSTOLOTE As Global.System.Data.DataColumn
        
        Private columnBACTIVO As Global.System.Data.DataColumn
        
        Private columnDACTREG As Global.System.Data.DataColumn
        
        Private columnDULTSIN As Global.System.Data.DataColumn
        
        Private columnPRODUCTO As Global.System.Data.DataColumn
        
        Private columnNPRECIO As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONCOMPRADETRowChanging As USP_CONCOMPRADETRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONCOMPRADETRowChanged As USP_CONCOMPRADETRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONCOMPRADETRowDeleting As USP_CONCOMPRADETRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONCOMPRADETRowDeleted As USP_CONCOMPRADETRowChangeEventHandler
        
    End Class
    
End Class
