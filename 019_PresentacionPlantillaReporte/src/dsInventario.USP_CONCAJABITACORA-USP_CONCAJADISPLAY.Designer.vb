Partial Public Class dsInventario
    Inherits Global.System.Data.DataSet
    
    Partial Public Class USP_CONCAJABITACORADataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_CONCAJABITACORARow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(USP_CONCAJABITACORARow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.USP_CONCAJABITACORARowChangedEvent) Is Nothing) Then
                RaiseEvent USP_CONCAJABITACORARowChanged(Me, New USP_CONCAJABITACORARowChangeEvent(CType(e.Row,USP_CONCAJABITACORARow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.USP_CONCAJABITACORARowChangingEvent) Is Nothing) Then
                RaiseEvent USP_CONCAJABITACORARowChanging(Me, New USP_CONCAJABITACORARowChangeEvent(CType(e.Row,USP_CONCAJABITACORARow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.USP_CONCAJABITACORARowDeletedEvent) Is Nothing) Then
                RaiseEvent USP_CONCAJABITACORARowDeleted(Me, New USP_CONCAJABITACORARowChangeEvent(CType(e.Row,USP_CONCAJABITACORARow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.USP_CONCAJABITACORARowDeletingEvent) Is Nothing) Then
                RaiseEvent USP_CONCAJABITACORARowDeleting(Me, New USP_CONCAJABITACORARowChangeEvent(CType(e.Row,USP_CONCAJABITACORARow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveUSP_CONCAJABITACORARow(ByVal row As USP_CONCAJABITACORARow)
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
            attribute2.FixedValue = "USP_CONCAJABITACORADataTable"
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
    Partial Public Class USP_CONCAJADISPLAYDataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_CONCAJADISPLAYRow)
        
        Private columnICAJA As Global.System.Data.DataColumn
        
        Private columnVESTACION As Global.System.Data.DataColumn
        
        Private columnIDISPLAY As Global.System.Data.DataColumn
        
        Private columnVMODELO As Global.System.Data.DataColumn
        
        Private columnVDESCRIPCION As Global.System.Data.DataColumn
        
        Private columnIMARCA As Global.System.Data.DataColumn
        
        Private columnMARCA As Global.System.Data.DataColumn
        
        Private columnIPUERTO As Global.System.Data.DataColumn
        
        Private columnPUERTO As Global.System.Data.DataColumn
        
        Private columnVMENSAJEINICIALDISPLAY1 As Global.System.Data.DataColumn
        
        Private columnVMENSAJEINICIALDISPLAY2 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "USP_CONCAJADISPLAY"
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
        Public ReadOnly Property VESTACIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVESTACION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IDISPLAYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDISPLAY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VMODELOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVMODELO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VDESCRIPCIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVDESCRIPCION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IMARCAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIMARCA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MARCAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMARCA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IPUERTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIPUERTO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PUERTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPUERTO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VMENSAJEINICIALDISPLAY1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVMENSAJEINICIALDISPLAY1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VMENSAJEINICIALDISPLAY2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnVMENSAJEINICIALDISPLAY2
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As USP_CONCAJADISPLAYRow
            Get
                Return CType(Me.Rows(index),USP_CONCAJADISPLAYRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONCAJADISPLAYRowChanging As USP_CONCAJADISPLAYRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONCAJADISPLAYRowChanged As USP_CONCAJADISPLAYRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONCAJADISPLAYRowDeleting As USP_CONCAJADISPLAYRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONCAJADISPLAYRowDeleted As USP_CONCAJADISPLAYRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddUSP_CONCAJADISPLAYRow(ByVal row As USP_CONCAJADISPLAYRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddUSP_CONCAJADISPLAYRow(ByVal ICAJA As Integer, ByVal VESTACION As String, ByVal IDISPLAY As Integer, ByVal VMODELO As String, ByVal VDESCRIPCION As String, ByVal IMARCA As Integer, ByVal MARCA As String, ByVal IPUERTO As Integer, ByVal PUERTO As String, ByVal VMENSAJEINICIALDISPLAY1 As String, ByVal VMENSAJEINICIALDISPLAY2 As String) As USP_CONCAJADISPLAYRow
            Dim rowUSP_CONCAJADISPLAYRow As USP_CONCAJADISPLAYRow = CType(Me.NewRow,USP_CONCAJADISPLAYRow)
            Dim columnValuesArray() As Object = New Object() {ICAJA, VESTACION, IDISPLAY, VMODELO, VDESCRIPCION, IMARCA, MARCA, IPUERTO, PUERTO, VMENSAJEINICIALDISPLAY1, VMENSAJEINICIALDISPLAY2}
            rowUSP_CONCAJADISPLAYRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowUSP_CONCAJADISPLAYRow)
            Return rowUSP_CONCAJADISPLAYRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByICAJA(ByVal ICAJA As Integer) As USP_CONCAJADISPLAYRow
            Return CType(Me.Rows.Find(New Object() {ICAJA}),USP_CONCAJADISPLAYRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As USP_CONCAJADISPLAYDataTable = CType(MyBase.Clone,USP_CONCAJADISPLAYDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New USP_CONCAJADISPLAYDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnICAJA = MyBase.Columns("ICAJA")
            Me.columnVESTACION = MyBase.Columns("VESTACION")
            Me.columnIDISPLAY = MyBase.Columns("IDISPLAY")
            Me.columnVMODELO = MyBase.Columns("VMODELO")
            Me.columnVDESCRIPCION = MyBase.Columns("VDESCRIPCION")
            Me.columnIMARCA = MyBase.Columns("IMARCA")
            Me.columnMARCA = MyBase.Columns("MARCA")
            Me.columnIPUERTO = MyBase.Columns("IPUERTO")
            Me.columnPUERTO = MyBase.Columns("PUERTO")
            Me.columnVMENSAJEINICIALDISPLAY1 = MyBase.Columns("VMENSAJEINICIALDISPLAY1")
            Me.columnVMENSAJEINICIALDISPLAY2 = MyBase.Columns("VMENSAJEINICIALDISPLAY2")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnICAJA = New Global.System.Data.DataColumn("ICAJA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICAJA)
            Me.columnVESTACION = New Global.System.Data.DataColumn("VESTACION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVESTACION)
            Me.columnIDISPLAY = New Global.System.Data.DataColumn("IDISPLAY", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDISPLAY)
            Me.columnVMODELO = New Global.System.Data.DataColumn("VMODELO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVMODELO)
            Me.columnVDESCRIPCION = New Global.System.Data.DataColumn("VDESCRIPCION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDESCRIPCION)
            Me.columnIMARCA = New Global.System.Data.DataColumn("IMARCA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIMARCA)
            Me.columnMARCA = New Global.System.Data.DataColumn("MARCA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMARCA)
            Me.columnIPUERTO = New Global.System.Data.DataColumn("IPUERTO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPUERTO)
            Me.columnPUERTO = New Global.System.Data.DataColumn("PUERTO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPUERTO)
            Me.columnVMENSAJEINICIALDISPLAY1 = New Global.System.Data.DataColumn("VMENSAJEINICIALDISPLAY1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVMENSAJEINICIALDISPLAY1)
            Me.columnVMENSAJEINICIALDISPLAY2 = New Global.System.Data.DataColumn("VMENSAJEINICIALDISPLAY2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVMENSAJEINICIALDISPLAY2)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnICAJA}, true))
            Me.columnICAJA.AllowDBNull = false
            Me.columnICAJA.Unique = true
            Me.columnVESTACION.AllowDBNull = false
            Me.columnVESTACION.MaxLength = 50
            Me.columnVMODELO.AllowDBNull = false
            Me.columnVMODELO.MaxLength = 20
            Me.columnVDESCRIPCION.AllowDBNull = false
            Me.columnVDESCRIPCION.MaxLength = 50
            Me.columnMARCA.AllowDBNull = false
            Me.columnMARCA.MaxLength = 50
            Me.columnPUERTO.AllowDBNull = false
            Me.columnPUERTO.MaxLength = 50
            Me.columnVMENSAJEINICIALDISPLAY1.AllowDBNull = false
            Me.columnVMENSAJEINICIALDISPLAY1.MaxLength = 20
            Me.columnVMENSAJEINICIALDISPLAY2.AllowDBNull = false
            Me.columnVMENSAJEINICIALDISPLAY2.MaxLength = 20
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewUSP_CONCAJADISPLAYRow() As USP_CONCAJADISPLAYRow
            Return CType(Me.NewRow,USP_CONCAJADISPLAYRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New USP_CONCAJADISPLAYRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(USP_CONCAJADISPLAYRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.USP_CONCAJADISPLAYRowChangedEvent) Is Nothing) Then
                RaiseEvent USP_CONCAJADISPLAYRowChanged(Me, New USP_CONCAJADISPLAYRowChangeEvent(CType(e.Row,USP_CONCAJADISPLAYRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
