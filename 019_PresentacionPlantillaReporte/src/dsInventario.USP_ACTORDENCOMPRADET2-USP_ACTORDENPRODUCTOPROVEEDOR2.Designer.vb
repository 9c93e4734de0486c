Option Strict Off
Option Explicit On

Partial Public Class dsInventario
    Inherits Global.System.Data.DataSet
    
    Partial Public Class USP_ACTORDENCOMPRADET2DataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_ACTORDENCOMPRADET2Row)
        
        Private columnIDETALLE As Global.System.Data.DataColumn
        
        Private columnIORDENCOMPRA As Global.System.Data.DataColumn
        
        Private columnIPRODUCTO As Global.System.Data.DataColumn
        
        Private columnPRODUCTO As Global.System.Data.DataColumn
        
        Private columnIPROVEEDOR As Global.System.Data.DataColumn
        
        Private columnPROVEEDOR As Global.System.Data.DataColumn
        
        Private columnICANTIDADSUGERIDA As Global.System.Data.DataColumn
        
        Private columnITRANSITO As Global.System.Data.DataColumn
        
        Private columnICANTIDAD As Global.System.Data.DataColumn
        
        Private columnICANTIDADRECIBIDA As Global.System.Data.DataColumn
        
        Private columnNCOSTO As Global.System.Data.DataColumn
        
        Private columnNPRECIO As Global.System.Data.DataColumn
        
        Private columnNDCTO As Global.System.Data.DataColumn
        
        Private columnNMONTONETO As Global.System.Data.DataColumn
        
        Private columnBMANUAL As Global.System.Data.DataColumn
        
        Private columnDACTREG As Global.System.Data.DataColumn
        
        Private columnDULTSIN As Global.System.Data.DataColumn
        
        Private columnTESTATUS As Global.System.Data.DataColumn
        
        Private columnESNUEVO As Global.System.Data.DataColumn
        
        Private columnIEXISTENCIA As Global.System.Data.DataColumn
        
        Private columnNPRECIOPROVEEDOR As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnIDETALLE = New Global.System.Data.DataColumn("IDETALLE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDETALLE)
            Me.columnIORDENCOMPRA = New Global.System.Data.DataColumn("IORDENCOMPRA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIORDENCOMPRA)
            Me.columnIPRODUCTO = New Global.System.Data.DataColumn("IPRODUCTO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPRODUCTO)
            Me.columnPRODUCTO = New Global.System.Data.DataColumn("PRODUCTO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPRODUCTO)
            Me.columnIPROVEEDOR = New Global.System.Data.DataColumn("IPROVEEDOR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPROVEEDOR)
            Me.columnPROVEEDOR = New Global.System.Data.DataColumn("PROVEEDOR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROVEEDOR)
            Me.columnICANTIDADSUGERIDA = New Global.System.Data.DataColumn("ICANTIDADSUGERIDA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICANTIDADSUGERIDA)
            Me.columnITRANSITO = New Global.System.Data.DataColumn("ITRANSITO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnITRANSITO)
            Me.columnICANTIDAD = New Global.System.Data.DataColumn("ICANTIDAD", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICANTIDAD)
            Me.columnICANTIDADRECIBIDA = New Global.System.Data.DataColumn("ICANTIDADRECIBIDA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICANTIDADRECIBIDA)
            Me.columnNCOSTO = New Global.System.Data.DataColumn("NCOSTO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNCOSTO)
            Me.columnNPRECIO = New Global.System.Data.DataColumn("NPRECIO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNPRECIO)
            Me.columnNDCTO = New Global.System.Data.DataColumn("NDCTO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNDCTO)
            Me.columnNMONTONETO = New Global.System.Data.DataColumn("NMONTONETO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNMONTONETO)
            Me.columnBMANUAL = New Global.System.Data.DataColumn("BMANUAL", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBMANUAL)
            Me.columnDACTREG = New Global.System.Data.DataColumn("DACTREG", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDACTREG)
            Me.columnDULTSIN = New Global.System.Data.DataColumn("DULTSIN", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDULTSIN)
            Me.columnTESTATUS = New Global.System.Data.DataColumn("TESTATUS", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTESTATUS)
            Me.columnESNUEVO = New Global.System.Data.DataColumn("ESNUEVO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnESNUEVO)
            Me.columnIEXISTENCIA = New Global.System.Data.DataColumn("IEXISTENCIA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIEXISTENCIA)
            Me.columnNPRECIOPROVEEDOR = New Global.System.Data.DataColumn("NPRECIOPROVEEDOR", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNPRECIOPROVEEDOR)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDETALLE}, true))
            Me.columnIDETALLE.AutoIncrement = true
            Me.columnIDETALLE.AllowDBNull = false
            Me.columnIDETALLE.ReadOnly = true
            Me.columnIDETALLE.Unique = true
            Me.columnIORDENCOMPRA.AllowDBNull = false
            Me.columnIPRODUCTO.AllowDBNull = false
            Me.columnPRODUCTO.MaxLength = 200
            Me.columnIPROVEEDOR.AllowDBNull = false
            Me.columnPROVEEDOR.AllowDBNull = false
            Me.columnPROVEEDOR.MaxLength = 100
            Me.columnICANTIDADSUGERIDA.AllowDBNull = false
            Me.columnITRANSITO.AllowDBNull = false
            Me.columnICANTIDAD.AllowDBNull = false
            Me.columnICANTIDADRECIBIDA.AllowDBNull = false
            Me.columnNCOSTO.AllowDBNull = false
            Me.columnNDCTO.AllowDBNull = false
            Me.columnNMONTONETO.ReadOnly = true
            Me.columnBMANUAL.AllowDBNull = false
            Me.columnDACTREG.AllowDBNull = false
            Me.columnDULTSIN.AllowDBNull = false
            Me.columnESNUEVO.ReadOnly = true
            Me.columnIEXISTENCIA.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewUSP_ACTORDENCOMPRADET2Row() As USP_ACTORDENCOMPRADET2Row
            Return CType(Me.NewRow,USP_ACTORDENCOMPRADET2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New USP_ACTORDENCOMPRADET2Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(USP_ACTORDENCOMPRADET2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent USP_ACTORDENCOMPRADET2RowChanged(Me, New USP_ACTORDENCOMPRADET2RowChangeEvent(CType(e.Row,USP_ACTORDENCOMPRADET2Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent USP_ACTORDENCOMPRADET2RowChanging(Me, New USP_ACTORDENCOMPRADET2RowChangeEvent(CType(e.Row,USP_ACTORDENCOMPRADET2Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent USP_ACTORDENCOMPRADET2RowDeleted(Me, New USP_ACTORDENCOMPRADET2RowChangeEvent(CType(e.Row,USP_ACTORDENCOMPRADET2Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent USP_ACTORDENCOMPRADET2RowDeleting(Me, New USP_ACTORDENCOMPRADET2RowChangeEvent(CType(e.Row,USP_ACTORDENCOMPRADET2Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveUSP_ACTORDENCOMPRADET2Row(ByVal row As USP_ACTORDENCOMPRADET2Row)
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
            attribute2.FixedValue = "USP_ACTORDENCOMPRADET2DataTable"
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
    Partial Public Class USP_ACTORDENPRODUCTOPROVEEDOR2DataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_ACTORDENPRODUCTOPROVEEDOR2Row)
        
        Private columnIDETALLE As Global.System.Data.DataColumn
        
        Private columnIORDENCOMPRA As Global.System.Data.DataColumn
        
        Private columnIPRODUCTO As Global.System.Data.DataColumn
        
        Private columnIPROVEEDOR As Global.System.Data.DataColumn
        
        Private columnICANTIDADSUGERIDA As Global.System.Data.DataColumn
        
        Private columnITRANSITO As Global.System.Data.DataColumn
        
        Private columnICANTIDAD As Global.System.Data.DataColumn
        
        Private columnICANTIDADRECIBIDA As Global.System.Data.DataColumn
        
        Private columnNCOSTO As Global.System.Data.DataColumn
        
        Private columnNDCTO As Global.System.Data.DataColumn
        
        Private columnBMANUAL As Global.System.Data.DataColumn
        
        Private columnDACTREG As Global.System.Data.DataColumn
        
        Private columnDULTSIN As Global.System.Data.DataColumn
        
        Private columnTESTATUS As Global.System.Data.DataColumn
        
        Private columnIORDENMADRE As Global.System.Data.DataColumn
        
        Private columnNPORCENTAJEDCTO As Global.System.Data.DataColumn
        
        Private columnNMONTONETO As Global.System.Data.DataColumn
        
        Private columnNPRECIO As Global.System.Data.DataColumn
        
        Private columnNPRECIOPROVEEDOR As Global.System.Data.DataColumn
        
        Private columnPRODUCTO As Global.System.Data.DataColumn
        
        Private columnPROVEEDOR As Global.System.Data.DataColumn
        
        Private columnEsNuevo As Global.System.Data.DataColumn
        
        Private columnIEXISTENCIA As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "USP_ACTORDENPRODUCTOPROVEEDOR2"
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
        Public ReadOnly Property IDETALLEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDETALLE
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
        Public ReadOnly Property IPRODUCTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIPRODUCTO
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
        Public ReadOnly Property ICANTIDADSUGERIDAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICANTIDADSUGERIDA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ITRANSITOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnITRANSITO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ICANTIDADColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICANTIDAD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ICANTIDADRECIBIDAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICANTIDADRECIBIDA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NCOSTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNCOSTO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NDCTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNDCTO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BMANUALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBMANUAL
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
        Public ReadOnly Property TESTATUSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTESTATUS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IORDENMADREColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIORDENMADRE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NPORCENTAJEDCTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNPORCENTAJEDCTO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NMONTONETOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNMONTONETO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NPRECIOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNPRECIO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NPRECIOPROVEEDORColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNPRECIOPROVEEDOR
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
        Public ReadOnly Property PROVEEDORColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROVEEDOR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EsNuevoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEsNuevo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IEXISTENCIAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIEXISTENCIA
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As USP_ACTORDENPRODUCTOPROVEEDOR2Row
            Get
                Return CType(Me.Rows(index),USP_ACTORDENPRODUCTOPROVEEDOR2Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_ACTORDENPRODUCTOPROVEEDOR2RowChanging As USP_ACTORDENPRODUCTOPROVEEDOR2RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_ACTORDENPRODUCTOPROVEEDOR2RowChanged As USP_ACTORDENPRODUCTOPROVEEDOR2RowChangeEventHandler
        
    End Class
    
End Class
