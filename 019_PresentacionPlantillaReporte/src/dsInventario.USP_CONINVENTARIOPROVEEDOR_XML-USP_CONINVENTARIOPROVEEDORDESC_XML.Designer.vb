Option Strict Off
Option Explicit On

Partial Public Class dsInventario
    Inherits Global.System.Data.DataSet
    
    Partial Public Class USP_CONINVENTARIOPROVEEDOR_XMLDataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_CONINVENTARIOPROVEEDOR_XMLRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONINVENTARIOPROVEEDOR_XMLRowChanged As USP_CONINVENTARIOPROVEEDOR_XMLRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONINVENTARIOPROVEEDOR_XMLRowDeleting As USP_CONINVENTARIOPROVEEDOR_XMLRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONINVENTARIOPROVEEDOR_XMLRowDeleted As USP_CONINVENTARIOPROVEEDOR_XMLRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddUSP_CONINVENTARIOPROVEEDOR_XMLRow(ByVal row As USP_CONINVENTARIOPROVEEDOR_XMLRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddUSP_CONINVENTARIOPROVEEDOR_XMLRow(ByVal IPRODUCTO As Integer, ByVal PRODUCTO As String, ByVal IPROVEEDOR As Integer, ByVal PROVEEDOR As String, ByVal CONEXIONPRODUCTO As String, ByVal CONEXIONPRODUCTO_INV As String, ByVal ISEDE As Integer, ByVal SEDE As String, ByVal CONEXIONSEDE As String, ByVal IEMPAQUE As Integer, ByVal NDECUENTOEMPAQUE As Integer, ByVal ICANTIDAD As Integer, ByVal NPRECIOBRUTO As Decimal, ByVal NPRECIONETO As Decimal) As USP_CONINVENTARIOPROVEEDOR_XMLRow
            Dim rowUSP_CONINVENTARIOPROVEEDOR_XMLRow As USP_CONINVENTARIOPROVEEDOR_XMLRow = CType(Me.NewRow,USP_CONINVENTARIOPROVEEDOR_XMLRow)
            Dim columnValuesArray() As Object = New Object() {IPRODUCTO, PRODUCTO, IPROVEEDOR, PROVEEDOR, CONEXIONPRODUCTO, CONEXIONPRODUCTO_INV, ISEDE, SEDE, CONEXIONSEDE, IEMPAQUE, NDECUENTOEMPAQUE, ICANTIDAD, NPRECIOBRUTO, NPRECIONETO}
            rowUSP_CONINVENTARIOPROVEEDOR_XMLRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowUSP_CONINVENTARIOPROVEEDOR_XMLRow)
            Return rowUSP_CONINVENTARIOPROVEEDOR_XMLRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As USP_CONINVENTARIOPROVEEDOR_XMLDataTable = CType(MyBase.Clone,USP_CONINVENTARIOPROVEEDOR_XMLDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New USP_CONINVENTARIOPROVEEDOR_XMLDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIPRODUCTO = MyBase.Columns("IPRODUCTO")
            Me.columnPRODUCTO = MyBase.Columns("PRODUCTO")
            Me.columnIPROVEEDOR = MyBase.Columns("IPROVEEDOR")
            Me.columnPROVEEDOR = MyBase.Columns("PROVEEDOR")
            Me.columnCONEXIONPRODUCTO = MyBase.Columns("CONEXIONPRODUCTO")
            Me.columnCONEXIONPRODUCTO_INV = MyBase.Columns("CONEXIONPRODUCTO_INV")
            Me.columnISEDE = MyBase.Columns("ISEDE")
            Me.columnSEDE = MyBase.Columns("SEDE")
            Me.columnCONEXIONSEDE = MyBase.Columns("CONEXIONSEDE")
            Me.columnIEMPAQUE = MyBase.Columns("IEMPAQUE")
            Me.columnNDECUENTOEMPAQUE = MyBase.Columns("NDECUENTOEMPAQUE")
            Me.columnICANTIDAD = MyBase.Columns("ICANTIDAD")
            Me.columnNPRECIOBRUTO = MyBase.Columns("NPRECIOBRUTO")
            Me.columnNPRECIONETO = MyBase.Columns("NPRECIONETO")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnIPRODUCTO = New Global.System.Data.DataColumn("IPRODUCTO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPRODUCTO)
            Me.columnPRODUCTO = New Global.System.Data.DataColumn("PRODUCTO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPRODUCTO)
            Me.columnIPROVEEDOR = New Global.System.Data.DataColumn("IPROVEEDOR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPROVEEDOR)
            Me.columnPROVEEDOR = New Global.System.Data.DataColumn("PROVEEDOR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROVEEDOR)
            Me.columnCONEXIONPRODUCTO = New Global.System.Data.DataColumn("CONEXIONPRODUCTO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCONEXIONPRODUCTO)
            Me.columnCONEXIONPRODUCTO_INV = New Global.System.Data.DataColumn("CONEXIONPRODUCTO_INV", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCONEXIONPRODUCTO_INV)
            Me.columnISEDE = New Global.System.Data.DataColumn("ISEDE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISEDE)
            Me.columnSEDE = New Global.System.Data.DataColumn("SEDE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSEDE)
            Me.columnCONEXIONSEDE = New Global.System.Data.DataColumn("CONEXIONSEDE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCONEXIONSEDE)
            Me.columnIEMPAQUE = New Global.System.Data.DataColumn("IEMPAQUE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIEMPAQUE)
            Me.columnNDECUENTOEMPAQUE = New Global.System.Data.DataColumn("NDECUENTOEMPAQUE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNDECUENTOEMPAQUE)
            Me.columnICANTIDAD = New Global.System.Data.DataColumn("ICANTIDAD", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICANTIDAD)
            Me.columnNPRECIOBRUTO = New Global.System.Data.DataColumn("NPRECIOBRUTO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNPRECIOBRUTO)
            Me.columnNPRECIONETO = New Global.System.Data.DataColumn("NPRECIONETO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNPRECIONETO)
            Me.columnIPRODUCTO.AllowDBNull = false
            Me.columnPRODUCTO.MaxLength = 200
            Me.columnIPROVEEDOR.AllowDBNull = false
            Me.columnPROVEEDOR.AllowDBNull = false
            Me.columnPROVEEDOR.MaxLength = 100
            Me.columnCONEXIONPRODUCTO.ReadOnly = true
            Me.columnCONEXIONPRODUCTO.MaxLength = 20
            Me.columnCONEXIONPRODUCTO_INV.ReadOnly = true
            Me.columnCONEXIONPRODUCTO_INV.MaxLength = 20
            Me.columnISEDE.AllowDBNull = false
            Me.columnSEDE.AllowDBNull = false
            Me.columnSEDE.MaxLength = 100
            Me.columnCONEXIONSEDE.ReadOnly = true
            Me.columnCONEXIONSEDE.MaxLength = 20
            Me.columnIEMPAQUE.ReadOnly = true
            Me.columnNDECUENTOEMPAQUE.ReadOnly = true
            Me.columnICANTIDAD.ReadOnly = true
            Me.columnNPRECIOBRUTO.ReadOnly = true
            Me.columnNPRECIONETO.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewUSP_CONINVENTARIOPROVEEDOR_XMLRow() As USP_CONINVENTARIOPROVEEDOR_XMLRow
            Return CType(Me.NewRow,USP_CONINVENTARIOPROVEEDOR_XMLRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New USP_CONINVENTARIOPROVEEDOR_XMLRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(USP_CONINVENTARIOPROVEEDOR_XMLRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.USP_CONINVENTARIOPROVEEDOR_XMLRowChangedEvent) Is Nothing) Then
                RaiseEvent USP_CONINVENTARIOPROVEEDOR_XMLRowChanged(Me, New USP_CONINVENTARIOPROVEEDOR_XMLRowChangeEvent(CType(e.Row,USP_CONINVENTARIOPROVEEDOR_XMLRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.USP_CONINVENTARIOPROVEEDOR_XMLRowChangingEvent) Is Nothing) Then
                RaiseEvent USP_CONINVENTARIOPROVEEDOR_XMLRowChanging(Me, New USP_CONINVENTARIOPROVEEDOR_XMLRowChangeEvent(CType(e.Row,USP_CONINVENTARIOPROVEEDOR_XMLRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.USP_CONINVENTARIOPROVEEDOR_XMLRowDeletedEvent) Is Nothing) Then
                RaiseEvent USP_CONINVENTARIOPROVEEDOR_XMLRowDeleted(Me, New USP_CONINVENTARIOPROVEEDOR_XMLRowChangeEvent(CType(e.Row,USP_CONINVENTARIOPROVEEDOR_XMLRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.USP_CONINVENTARIOPROVEEDOR_XMLRowDeletingEvent) Is Nothing) Then
                RaiseEvent USP_CONINVENTARIOPROVEEDOR_XMLRowDeleting(Me, New USP_CONINVENTARIOPROVEEDOR_XMLRowChangeEvent(CType(e.Row,USP_CONINVENTARIOPROVEEDOR_XMLRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveUSP_CONINVENTARIOPROVEEDOR_XMLRow(ByVal row As USP_CONINVENTARIOPROVEEDOR_XMLRow)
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
            attribute2.FixedValue = "USP_CONINVENTARIOPROVEEDOR_XMLDataTable"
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
    Partial Public Class USP_CONINVENTARIOPROVEEDORDESC_XMLDataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_CONINVENTARIOPROVEEDORDESC_XMLRow)
        
        Private columnIPROVEEDOR As Global.System.Data.DataColumn
        
        Private columnPROVEEDOR As Global.System.Data.DataColumn
        
        Private columnIPRODUCTO As Global.System.Data.DataColumn
        
        Private columnPRODUCTO As Global.System.Data.DataColumn
        
        Private columnCONEXIONPRODUCTO As Global.System.Data.DataColumn
        
        Private columnIDESCUENTO As Global.System.Data.DataColumn
        
        Private columnVDESCUENTO As Global.System.Data.DataColumn
        
        Private columnNDESCUENTO As Global.System.Data.DataColumn
        
        Private columnBLINEAL As Global.System.Data.DataColumn
        
        Private columnIEMPAQUE As Global.System.Data.DataColumn
        
        Private columnBGLOBAL As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "USP_CONINVENTARIOPROVEEDORDESC_XML"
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
        Public ReadOnly Property IPRODUCTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIPRODUCTO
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
        Public ReadOnly Property CONEXIONPRODUCTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCONEXIONPRODUCTO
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
        Public ReadOnly Property VDESCUENTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVDESCUENTO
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
        Public ReadOnly Property BLINEALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBLINEAL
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BGLOBALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBGLOBAL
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
        
    End Class
    
End Class
