Partial Public Class dsInventario
    Inherits Global.System.Data.DataSet
    
    Partial Public Class USP_ACTORDENPRODUCTOPROVEEDOR2DataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_ACTORDENPRODUCTOPROVEEDOR2Row)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_ACTORDENPRODUCTOPROVEEDOR2RowDeleting As USP_ACTORDENPRODUCTOPROVEEDOR2RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_ACTORDENPRODUCTOPROVEEDOR2RowDeleted As USP_ACTORDENPRODUCTOPROVEEDOR2RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddUSP_ACTORDENPRODUCTOPROVEEDOR2Row(ByVal row As USP_ACTORDENPRODUCTOPROVEEDOR2Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddUSP_ACTORDENPRODUCTOPROVEEDOR2Row( _
                    ByVal IORDENCOMPRA As Integer,  _
                    ByVal IPRODUCTO As Integer,  _
                    ByVal IPROVEEDOR As Integer,  _
                    ByVal ICANTIDADSUGERIDA As Integer,  _
                    ByVal ITRANSITO As Integer,  _
                    ByVal ICANTIDAD As Integer,  _
                    ByVal ICANTIDADRECIBIDA As Integer,  _
                    ByVal NCOSTO As Decimal,  _
                    ByVal NDCTO As Decimal,  _
                    ByVal BMANUAL As Boolean,  _
                    ByVal DACTREG As Date,  _
                    ByVal DULTSIN As Date,  _
                    ByVal TESTATUS As Byte,  _
                    ByVal IORDENMADRE As Integer,  _
                    ByVal NPORCENTAJEDCTO As Decimal,  _
                    ByVal NMONTONETO As Decimal,  _
                    ByVal NPRECIO As Decimal,  _
                    ByVal NPRECIOPROVEEDOR As Decimal,  _
                    ByVal PRODUCTO As String,  _
                    ByVal PROVEEDOR As String,  _
                    ByVal EsNuevo As Boolean,  _
                    ByVal IEXISTENCIA As Integer) As USP_ACTORDENPRODUCTOPROVEEDOR2Row
            Dim rowUSP_ACTORDENPRODUCTOPROVEEDOR2Row As USP_ACTORDENPRODUCTOPROVEEDOR2Row = CType(Me.NewRow,USP_ACTORDENPRODUCTOPROVEEDOR2Row)
            Dim columnValuesArray() As Object = New Object() {Nothing, IORDENCOMPRA, IPRODUCTO, IPROVEEDOR, ICANTIDADSUGERIDA, ITRANSITO, ICANTIDAD, ICANTIDADRECIBIDA, NCOSTO, NDCTO, BMANUAL, DACTREG, DULTSIN, TESTATUS, IORDENMADRE, NPORCENTAJEDCTO, NMONTONETO, NPRECIO, NPRECIOPROVEEDOR, PRODUCTO, PROVEEDOR, EsNuevo, IEXISTENCIA}
            rowUSP_ACTORDENPRODUCTOPROVEEDOR2Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowUSP_ACTORDENPRODUCTOPROVEEDOR2Row)
            Return rowUSP_ACTORDENPRODUCTOPROVEEDOR2Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByIDETALLE(ByVal IDETALLE As Integer) As USP_ACTORDENPRODUCTOPROVEEDOR2Row
            Return CType(Me.Rows.Find(New Object() {IDETALLE}),USP_ACTORDENPRODUCTOPROVEEDOR2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As USP_ACTORDENPRODUCTOPROVEEDOR2DataTable = CType(MyBase.Clone,USP_ACTORDENPRODUCTOPROVEEDOR2DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New USP_ACTORDENPRODUCTOPROVEEDOR2DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIDETALLE = MyBase.Columns("IDETALLE")
            Me.columnIORDENCOMPRA = MyBase.Columns("IORDENCOMPRA")
            Me.columnIPRODUCTO = MyBase.Columns("IPRODUCTO")
            Me.columnIPROVEEDOR = MyBase.Columns("IPROVEEDOR")
            Me.columnICANTIDADSUGERIDA = MyBase.Columns("ICANTIDADSUGERIDA")
            Me.columnITRANSITO = MyBase.Columns("ITRANSITO")
            Me.columnICANTIDAD = MyBase.Columns("ICANTIDAD")
            Me.columnICANTIDADRECIBIDA = MyBase.Columns("ICANTIDADRECIBIDA")
            Me.columnNCOSTO = MyBase.Columns("NCOSTO")
            Me.columnNDCTO = MyBase.Columns("NDCTO")
            Me.columnBMANUAL = MyBase.Columns("BMANUAL")
            Me.columnDACTREG = MyBase.Columns("DACTREG")
            Me.columnDULTSIN = MyBase.Columns("DULTSIN")
            Me.columnTESTATUS = MyBase.Columns("TESTATUS")
            Me.columnIORDENMADRE = MyBase.Columns("IORDENMADRE")
            Me.columnNPORCENTAJEDCTO = MyBase.Columns("NPORCENTAJEDCTO")
            Me.columnNMONTONETO = MyBase.Columns("NMONTONETO")
            Me.columnNPRECIO = MyBase.Columns("NPRECIO")
            Me.columnNPRECIOPROVEEDOR = MyBase.Columns("NPRECIOPROVEEDOR")
            Me.columnPRODUCTO = MyBase.Columns("PRODUCTO")
            Me.columnPROVEEDOR = MyBase.Columns("PROVEEDOR")
            Me.columnEsNuevo = MyBase.Columns("EsNuevo")
            Me.columnIEXISTENCIA = MyBase.Columns("IEXISTENCIA")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnIDETALLE = New Global.System.Data.DataColumn("IDETALLE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDETALLE)
            Me.columnIORDENCOMPRA = New Global.System.Data.DataColumn("IORDENCOMPRA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIORDENCOMPRA)
            Me.columnIPRODUCTO = New Global.System.Data.DataColumn("IPRODUCTO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPRODUCTO)
            Me.columnIPROVEEDOR = New Global.System.Data.DataColumn("IPROVEEDOR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPROVEEDOR)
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
            Me.columnNDCTO = New Global.System.Data.DataColumn("NDCTO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNDCTO)
            Me.columnBMANUAL = New Global.System.Data.DataColumn("BMANUAL", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBMANUAL)
            Me.columnDACTREG = New Global.System.Data.DataColumn("DACTREG", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDACTREG)
            Me.columnDULTSIN = New Global.System.Data.DataColumn("DULTSIN", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDULTSIN)
            Me.columnTESTATUS = New Global.System.Data.DataColumn("TESTATUS", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTESTATUS)
            Me.columnIORDENMADRE = New Global.System.Data.DataColumn("IORDENMADRE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIORDENMADRE)
            Me.columnNPORCENTAJEDCTO = New Global.System.Data.DataColumn("NPORCENTAJEDCTO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNPORCENTAJEDCTO)
            Me.columnNMONTONETO = New Global.System.Data.DataColumn("NMONTONETO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNMONTONETO)
            Me.columnNPRECIO = New Global.System.Data.DataColumn("NPRECIO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNPRECIO)
            Me.columnNPRECIOPROVEEDOR = New Global.System.Data.DataColumn("NPRECIOPROVEEDOR", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNPRECIOPROVEEDOR)
            Me.columnPRODUCTO = New Global.System.Data.DataColumn("PRODUCTO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPRODUCTO)
            Me.columnPROVEEDOR = New Global.System.Data.DataColumn("PROVEEDOR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROVEEDOR)
            Me.columnEsNuevo = New Global.System.Data.DataColumn("EsNuevo", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEsNuevo)
            Me.columnIEXISTENCIA = New Global.System.Data.DataColumn("IEXISTENCIA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIEXISTENCIA)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDETALLE}, true))
            Me.columnIDETALLE.AutoIncrement = true
            Me.columnIDETALLE.AllowDBNull = false
            Me.columnIDETALLE.ReadOnly = true
            Me.columnIDETALLE.Unique = true
            Me.columnIORDENCOMPRA.AllowDBNull = false
            Me.columnIPRODUCTO.AllowDBNull = false
            Me.columnIPROVEEDOR.AllowDBNull = false
            Me.columnICANTIDADSUGERIDA.AllowDBNull = false
            Me.columnITRANSITO.AllowDBNull = false
            Me.columnICANTIDAD.AllowDBNull = false
            Me.columnICANTIDADRECIBIDA.AllowDBNull = false
            Me.columnNCOSTO.AllowDBNull = false
            Me.columnNDCTO.AllowDBNull = false
            Me.columnBMANUAL.AllowDBNull = false
            Me.columnDACTREG.AllowDBNull = false
            Me.columnDULTSIN.AllowDBNull = false
            Me.columnNMONTONETO.ReadOnly = true
            Me.columnPRODUCTO.MaxLength = 200
            Me.columnPROVEEDOR.AllowDBNull = false
            Me.columnPROVEEDOR.MaxLength = 100
            Me.columnEsNuevo.AllowDBNull = false
            Me.columnIEXISTENCIA.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewUSP_ACTORDENPRODUCTOPROVEEDOR2Row() As USP_ACTORDENPRODUCTOPROVEEDOR2Row
            Return CType(Me.NewRow,USP_ACTORDENPRODUCTOPROVEEDOR2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New USP_ACTORDENPRODUCTOPROVEEDOR2Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(USP_ACTORDENPRODUCTOPROVEEDOR2Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.USP_ACTORDENPRODUCTOPROVEEDOR2RowChangedEvent) Is Nothing) Then
                RaiseEvent USP_ACTORDENPRODUCTOPROVEEDOR2RowChanged(Me, New USP_ACTORDENPRODUCTOPROVEEDOR2RowChangeEvent(CType(e.Row,USP_ACTORDENPRODUCTOPROVEEDOR2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.USP_ACTORDENPRODUCTOPROVEEDOR2RowChangingEvent) Is Nothing) Then
                RaiseEvent USP_ACTORDENPRODUCTOPROVEEDOR2RowChanging(Me, New USP_ACTORDENPRODUCTOPROVEEDOR2RowChangeEvent(CType(e.Row,USP_ACTORDENPRODUCTOPROVEEDOR2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.USP_ACTORDENPRODUCTOPROVEEDOR2RowDeletedEvent) Is Nothing) Then
                RaiseEvent USP_ACTORDENPRODUCTOPROVEEDOR2RowDeleted(Me, New USP_ACTORDENPRODUCTOPROVEEDOR2RowChangeEvent(CType(e.Row,USP_ACTORDENPRODUCTOPROVEEDOR2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.USP_ACTORDENPRODUCTOPROVEEDOR2RowDeletingEvent) Is Nothing) Then
                RaiseEvent USP_ACTORDENPRODUCTOPROVEEDOR2RowDeleting(Me, New USP_ACTORDENPRODUCTOPROVEEDOR2RowChangeEvent(CType(e.Row,USP_ACTORDENPRODUCTOPROVEEDOR2Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveUSP_ACTORDENPRODUCTOPROVEEDOR2Row(ByVal row As USP_ACTORDENPRODUCTOPROVEEDOR2Row)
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
            attribute2.FixedValue = "USP_ACTORDENPRODUCTOPROVEEDOR2DataTable"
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
    Partial Public Class USP_ACTTIPODataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_ACTTIPORow)
        
        Private columnColumn1 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "USP_ACTTIPO"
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
        Public ReadOnly Property Column1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn1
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As USP_ACTTIPORow
            Get
                Return CType(Me.Rows(index),USP_ACTTIPORow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_ACTTIPORowChanging As USP_ACTTIPORowChangeEventHandler
        
    End Class
    
End Class
