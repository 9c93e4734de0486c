Option Strict Off
Option Explicit On

Partial Public Class dsInventario
    Inherits Global.System.Data.DataSet
    
    Partial Public Class USP_CONBANCOCUENTADataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_CONBANCOCUENTARow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.USP_CONBANCOCUENTARowDeletingEvent) Is Nothing) Then
                RaiseEvent USP_CONBANCOCUENTARowDeleting(Me, New USP_CONBANCOCUENTARowChangeEvent(CType(e.Row,USP_CONBANCOCUENTARow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveUSP_CONBANCOCUENTARow(ByVal row As USP_CONBANCOCUENTARow)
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
            attribute2.FixedValue = "USP_CONBANCOCUENTADataTable"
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
    Partial Public Class USP_CONCAJADataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_CONCAJARow)
        
        Private columnICAJA As Global.System.Data.DataColumn
        
        Private columnVSERIEFISCAL As Global.System.Data.DataColumn
        
        Private columnVESTACION As Global.System.Data.DataColumn
        
        Private columnNMONTO As Global.System.Data.DataColumn
        
        Private columnTTIPOIMPRESORAFISCAL As Global.System.Data.DataColumn
        
        Private columnBACTIVO As Global.System.Data.DataColumn
        
        Private columnDACTREG As Global.System.Data.DataColumn
        
        Private columnDULTSIN As Global.System.Data.DataColumn
        
        Private columnBFARMACIAVIRTUAL As Global.System.Data.DataColumn
        
        Private columnBUSADISPLAY As Global.System.Data.DataColumn
        
        Private columnVPUERTODISPLAY As Global.System.Data.DataColumn
        
        Private columnTTIPODISPLAY As Global.System.Data.DataColumn
        
        Private columnVMODELODISPLAY As Global.System.Data.DataColumn
        
        Private columnVMENSAJEINICIALDISPLAY1 As Global.System.Data.DataColumn
        
        Private columnVMENSAJEINICIALDISPLAY2 As Global.System.Data.DataColumn
        
        Private columnVIMPRESORA As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "USP_CONCAJA"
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
        Public ReadOnly Property VSERIEFISCALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVSERIEFISCAL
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
        Public ReadOnly Property NMONTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNMONTO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TTIPOIMPRESORAFISCALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTTIPOIMPRESORAFISCAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BACTIVOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBACTIVO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DACTREGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDACTREG
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DULTSINColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDULTSIN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BFARMACIAVIRTUALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBFARMACIAVIRTUAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BUSADISPLAYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBUSADISPLAY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VPUERTODISPLAYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVPUERTODISPLAY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TTIPODISPLAYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTTIPODISPLAY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VMODELODISPLAYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVMODELODISPLAY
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VIMPRESORAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVIMPRESORA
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As USP_CONCAJARow
            Get
                Return CType(Me.Rows(index),USP_CONCAJARow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONCAJARowChanging As USP_CONCAJARowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONCAJARowChanged As USP_CONCAJARowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONCAJARowDeleting As USP_CONCAJARowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONCAJARowDeleted As USP_CONCAJARowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddUSP_CONCAJARow(ByVal row As USP_CONCAJARow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddUSP_CONCAJARow( _
                    ByVal ICAJA As Integer,  _
                    ByVal VSERIEFISCAL As String,  _
                    ByVal VESTACION As String,  _
                    ByVal NMONTO As Decimal,  _
                    ByVal TTIPOIMPRESORAFISCAL As Byte,  _
                    ByVal BACTIVO As Boolean,  _
                    ByVal DACTREG As Date,  _
                    ByVal DULTSIN As Date,  _
                    ByVal BFARMACIAVIRTUAL As Boolean,  _
                    ByVal BUSADISPLAY As Boolean,  _
                    ByVal VPUERTODISPLAY As String,  _
                    ByVal TTIPODISPLAY As Byte,  _
                    ByVal VMODELODISPLAY As String,  _
                    ByVal VMENSAJEINICIALDISPLAY1 As String,  _
                    ByVal VMENSAJEINICIALDISPLAY2 As String,  _
                    ByVal VIMPRESORA As String) As USP_CONCAJARow
            Dim rowUSP_CONCAJARow As USP_CONCAJARow = CType(Me.NewRow,USP_CONCAJARow)
            Dim columnValuesArray() As Object = New Object() {ICAJA, VSERIEFISCAL, VESTACION, NMONTO, TTIPOIMPRESORAFISCAL, BACTIVO, DACTREG, DULTSIN, BFARMACIAVIRTUAL, BUSADISPLAY, VPUERTODISPLAY, TTIPODISPLAY, VMODELODISPLAY, VMENSAJEINICIALDISPLAY1, VMENSAJEINICIALDISPLAY2, VIMPRESORA}
            rowUSP_CONCAJARow.ItemArray = columnValuesArray
            Me.Rows.Add(rowUSP_CONCAJARow)
            Return rowUSP_CONCAJARow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByICAJA(ByVal ICAJA As Integer) As USP_CONCAJARow
            Return CType(Me.Rows.Find(New Object() {ICAJA}),USP_CONCAJARow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As USP_CONCAJADataTable = CType(MyBase.Clone,USP_CONCAJADataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New USP_CONCAJADataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnICAJA = MyBase.Columns("ICAJA")
            Me.columnVSERIEFISCAL = MyBase.Columns("VSERIEFISCAL")
            Me.columnVESTACION = MyBase.Columns("VESTACION")
            Me.columnNMONTO = MyBase.Columns("NMONTO")
            Me.columnTTIPOIMPRESORAFISCAL = MyBase.Columns("TTIPOIMPRESORAFISCAL")
            Me.columnBACTIVO = MyBase.Columns("BACTIVO")
            Me.columnDACTREG = MyBase.Columns("DACTREG")
            Me.columnDULTSIN = MyBase.Columns("DULTSIN")
            Me.columnBFARMACIAVIRTUAL = MyBase.Columns("BFARMACIAVIRTUAL")
            Me.columnBUSADISPLAY = MyBase.Columns("BUSADISPLAY")
            Me.columnVPUERTODISPLAY = MyBase.Columns("VPUERTODISPLAY")
            Me.columnTTIPODISPLAY = MyBase.Columns("TTIPODISPLAY")
            Me.columnVMODELODISPLAY = MyBase.Columns("VMODELODISPLAY")
            Me.columnVMENSAJEINICIALDISPLAY1 = MyBase.Columns("VMENSAJEINICIALDISPLAY1")
            Me.columnVMENSAJEINICIALDISPLAY2 = MyBase.Columns("VMENSAJEINICIALDISPLAY2")
            Me.columnVIMPRESORA = MyBase.Columns("VIMPRESORA")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnICAJA = New Global.System.Data.DataColumn("ICAJA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICAJA)
            Me.columnVSERIEFISCAL = New Global.System.Data.DataColumn("VSERIEFISCAL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVSERIEFISCAL)
            Me.columnVESTACION = New Global.System.Data.DataColumn("VESTACION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVESTACION)
            Me.columnNMONTO = New Global.System.Data.DataColumn("NMONTO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNMONTO)
            Me.columnTTIPOIMPRESORAFISCAL = New Global.System.Data.DataColumn("TTIPOIMPRESORAFISCAL", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTTIPOIMPRESORAFISCAL)
            Me.columnBACTIVO = New Global.System.Data.DataColumn("BACTIVO", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBACTIVO)
            Me.columnDACTREG = New Global.System.Data.DataColumn("DACTREG", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDACTREG)
            Me.columnDULTSIN = New Global.System.Data.DataColumn("DULTSIN", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDULTSIN)
            Me.columnBFARMACIAVIRTUAL = New Global.System.Data.DataColumn("BFARMACIAVIRTUAL", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBFARMACIAVIRTUAL)
            Me.columnBUSADISPLAY = New Global.System.Data.DataColumn("BUSADISPLAY", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBUSADISPLAY)
            Me.columnVPUERTODISPLAY = New Global.System.Data.DataColumn("VPUERTODISPLAY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVPUERTODISPLAY)
            Me.columnTTIPODISPLAY = New Global.System.Data.DataColumn("TTIPODISPLAY", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTTIPODISPLAY)
            Me.columnVMODELODISPLAY = New Global.System.Data.DataColumn("VMODELODISPLAY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVMODELODISPLAY)
            Me.columnVMENSAJEINICIALDISPLAY1 = New Global.System.Data.DataColumn("VMENSAJEINICIALDISPLAY1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVMENSAJEINICIALDISPLAY1)
            Me.columnVMENSAJEINICIALDISPLAY2 = New Global.System.Data.DataColumn("VMENSAJEINICIALDISPLAY2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVMENSAJEINICIALDISPLAY2)
            Me.columnVIMPRESORA = New Global.System.Data.DataColumn("VIMPRESORA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIMPRESORA)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnICAJA}, true))
            Me.columnICAJA.AllowDBNull = false
            Me.columnICAJA.Unique = true
            Me.columnVSERIEFISCAL.AllowDBNull = false
            Me.columnVSERIEFISCAL.MaxLength = 50
            Me.columnVESTACION.AllowDBNull = false
            Me.columnVESTACION.MaxLength = 50
            Me.columnNMONTO.AllowDBNull = false
            Me.columnTTIPOIMPRESORAFISCAL.AllowDBNull = false
            Me.columnBACTIVO.AllowDBNull = false
            Me.columnDACTREG.AllowDBNull = false
            Me.columnDULTSIN.AllowDBNull = false
            Me.columnBFARMACIAVIRTUAL.AllowDBNull = false
            Me.columnBUSADISPLAY.AllowDBNull = false
            Me.columnVPUERTODISPLAY.AllowDBNull = false
            Me.columnVPUERTODISPLAY.MaxLength = 10
            Me.columnTTIPODISPLAY.AllowDBNull = false
            Me.columnVMODELODISPLAY.AllowDBNull = false
            Me.columnVMODELODISPLAY.MaxLength = 10
            Me.columnVMENSAJEINICIALDISPLAY1.AllowDBNull = false
            Me.columnVMENSAJEINICIALDISPLAY1.MaxLength = 20
            Me.columnVMENSAJEINICIALDISPLAY2.AllowDBNull = false
            Me.columnVMENSAJEINICIALDISPLAY2.MaxLength = 20
            Me.columnVIMPRESORA.AllowDBNull = false
            Me.columnVIMPRESORA.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewUSP_CONCAJARow() As USP_CONCAJARow
            Return CType(Me.NewRow,USP_CONCAJARow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New USP_CONCAJARow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(USP_CONCAJARow)
        End Function
        
    End Class
    
End Class
