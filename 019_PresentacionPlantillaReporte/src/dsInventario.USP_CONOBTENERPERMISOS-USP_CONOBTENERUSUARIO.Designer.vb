Partial Public Class dsInventario
    Inherits Global.System.Data.DataSet
    
    Partial Public Class USP_CONOBTENERPERMISOSDataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_CONOBTENERPERMISOSRow)
        
        Private columnIUSUARIO As Global.System.Data.DataColumn
        
        Private columnIDFORMULARIO As Global.System.Data.DataColumn
        
        Private columnENSAMBLADO As Global.System.Data.DataColumn
        
        Private columnNOMREFLEXION As Global.System.Data.DataColumn
        
        Private columnNOMFORMULARIO As Global.System.Data.DataColumn
        
        Private columnAPLIEJECUTAR As Global.System.Data.DataColumn
        
        Private columnAPLIINCLUIR As Global.System.Data.DataColumn
        
        Private columnAPLIEDITAR As Global.System.Data.DataColumn
        
        Private columnAPLIELIMINAR As Global.System.Data.DataColumn
        
        Private columnAPLICONSULTAR As Global.System.Data.DataColumn
        
        Private columnACCEJECUTAR As Global.System.Data.DataColumn
        
        Private columnACCINCLUIR As Global.System.Data.DataColumn
        
        Private columnACCEDITAR As Global.System.Data.DataColumn
        
        Private columnACCELIMINAR As Global.System.Data.DataColumn
        
        Private columnACCCONSULTAR As Global.System.Data.DataColumn
        
        Private columnMAXEJECUCIONES As Global.System.Data.DataColumn
        
        Private columnINACTIVODESDE As Global.System.Data.DataColumn
        
        Private columnINACTIVOHASTA As Global.System.Data.DataColumn
        
        Private columnNOMGRUPO As Global.System.Data.DataColumn
        
        Private columnBACCESO As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONOBTENERPERMISOSRowDeleted As USP_CONOBTENERPERMISOSRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddUSP_CONOBTENERPERMISOSRow(ByVal row As USP_CONOBTENERPERMISOSRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddUSP_CONOBTENERPERMISOSRow(ByVal IDFORMULARIO As Integer, ByVal ENSAMBLADO As String, ByVal NOMREFLEXION As String, ByVal NOMFORMULARIO As String, ByVal APLIEJECUTAR As Boolean, ByVal APLIINCLUIR As Boolean, ByVal APLIEDITAR As Boolean, ByVal APLIELIMINAR As Boolean, ByVal APLICONSULTAR As Boolean, ByVal ACCEJECUTAR As Boolean, ByVal ACCINCLUIR As Boolean, ByVal ACCEDITAR As Boolean, ByVal ACCELIMINAR As Boolean, ByVal ACCCONSULTAR As Boolean, ByVal MAXEJECUCIONES As Short, ByVal INACTIVODESDE As Date, ByVal INACTIVOHASTA As Date, ByVal NOMGRUPO As String, ByVal BACCESO As Boolean) As USP_CONOBTENERPERMISOSRow
            Dim rowUSP_CONOBTENERPERMISOSRow As USP_CONOBTENERPERMISOSRow = CType(Me.NewRow,USP_CONOBTENERPERMISOSRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, IDFORMULARIO, ENSAMBLADO, NOMREFLEXION, NOMFORMULARIO, APLIEJECUTAR, APLIINCLUIR, APLIEDITAR, APLIELIMINAR, APLICONSULTAR, ACCEJECUTAR, ACCINCLUIR, ACCEDITAR, ACCELIMINAR, ACCCONSULTAR, MAXEJECUCIONES, INACTIVODESDE, INACTIVOHASTA, NOMGRUPO, BACCESO}
            rowUSP_CONOBTENERPERMISOSRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowUSP_CONOBTENERPERMISOSRow)
            Return rowUSP_CONOBTENERPERMISOSRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByIUSUARIOIDFORMULARIO(ByVal IUSUARIO As Integer, ByVal IDFORMULARIO As Integer) As USP_CONOBTENERPERMISOSRow
            Return CType(Me.Rows.Find(New Object() {IUSUARIO, IDFORMULARIO}),USP_CONOBTENERPERMISOSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As USP_CONOBTENERPERMISOSDataTable = CType(MyBase.Clone,USP_CONOBTENERPERMISOSDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New USP_CONOBTENERPERMISOSDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIUSUARIO = MyBase.Columns("IUSUARIO")
            Me.columnIDFORMULARIO = MyBase.Columns("IDFORMULARIO")
            Me.columnENSAMBLADO = MyBase.Columns("ENSAMBLADO")
            Me.columnNOMREFLEXION = MyBase.Columns("NOMREFLEXION")
            Me.columnNOMFORMULARIO = MyBase.Columns("NOMFORMULARIO")
            Me.columnAPLIEJECUTAR = MyBase.Columns("APLIEJECUTAR")
            Me.columnAPLIINCLUIR = MyBase.Columns("APLIINCLUIR")
            Me.columnAPLIEDITAR = MyBase.Columns("APLIEDITAR")
            Me.columnAPLIELIMINAR = MyBase.Columns("APLIELIMINAR")
            Me.columnAPLICONSULTAR = MyBase.Columns("APLICONSULTAR")
            Me.columnACCEJECUTAR = MyBase.Columns("ACCEJECUTAR")
            Me.columnACCINCLUIR = MyBase.Columns("ACCINCLUIR")
            Me.columnACCEDITAR = MyBase.Columns("ACCEDITAR")
            Me.columnACCELIMINAR = MyBase.Columns("ACCELIMINAR")
            Me.columnACCCONSULTAR = MyBase.Columns("ACCCONSULTAR")
            Me.columnMAXEJECUCIONES = MyBase.Columns("MAXEJECUCIONES")
            Me.columnINACTIVODESDE = MyBase.Columns("INACTIVODESDE")
            Me.columnINACTIVOHASTA = MyBase.Columns("INACTIVOHASTA")
            Me.columnNOMGRUPO = MyBase.Columns("NOMGRUPO")
            Me.columnBACCESO = MyBase.Columns("BACCESO")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnIUSUARIO = New Global.System.Data.DataColumn("IUSUARIO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIUSUARIO)
            Me.columnIDFORMULARIO = New Global.System.Data.DataColumn("IDFORMULARIO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDFORMULARIO)
            Me.columnENSAMBLADO = New Global.System.Data.DataColumn("ENSAMBLADO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnENSAMBLADO)
            Me.columnNOMREFLEXION = New Global.System.Data.DataColumn("NOMREFLEXION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNOMREFLEXION)
            Me.columnNOMFORMULARIO = New Global.System.Data.DataColumn("NOMFORMULARIO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNOMFORMULARIO)
            Me.columnAPLIEJECUTAR = New Global.System.Data.DataColumn("APLIEJECUTAR", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAPLIEJECUTAR)
            Me.columnAPLIINCLUIR = New Global.System.Data.DataColumn("APLIINCLUIR", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAPLIINCLUIR)
            Me.columnAPLIEDITAR = New Global.System.Data.DataColumn("APLIEDITAR", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAPLIEDITAR)
            Me.columnAPLIELIMINAR = New Global.System.Data.DataColumn("APLIELIMINAR", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAPLIELIMINAR)
            Me.columnAPLICONSULTAR = New Global.System.Data.DataColumn("APLICONSULTAR", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAPLICONSULTAR)
            Me.columnACCEJECUTAR = New Global.System.Data.DataColumn("ACCEJECUTAR", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnACCEJECUTAR)
            Me.columnACCINCLUIR = New Global.System.Data.DataColumn("ACCINCLUIR", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnACCINCLUIR)
            Me.columnACCEDITAR = New Global.System.Data.DataColumn("ACCEDITAR", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnACCEDITAR)
            Me.columnACCELIMINAR = New Global.System.Data.DataColumn("ACCELIMINAR", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnACCELIMINAR)
            Me.columnACCCONSULTAR = New Global.System.Data.DataColumn("ACCCONSULTAR", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnACCCONSULTAR)
            Me.columnMAXEJECUCIONES = New Global.System.Data.DataColumn("MAXEJECUCIONES", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMAXEJECUCIONES)
            Me.columnINACTIVODESDE = New Global.System.Data.DataColumn("INACTIVODESDE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINACTIVODESDE)
            Me.columnINACTIVOHASTA = New Global.System.Data.DataColumn("INACTIVOHASTA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINACTIVOHASTA)
            Me.columnNOMGRUPO = New Global.System.Data.DataColumn("NOMGRUPO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNOMGRUPO)
            Me.columnBACCESO = New Global.System.Data.DataColumn("BACCESO", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBACCESO)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIUSUARIO, Me.columnIDFORMULARIO}, true))
            Me.columnIUSUARIO.AutoIncrement = true
            Me.columnIUSUARIO.AllowDBNull = false
            Me.columnIUSUARIO.ReadOnly = true
            Me.columnIDFORMULARIO.AllowDBNull = false
            Me.columnENSAMBLADO.AllowDBNull = false
            Me.columnENSAMBLADO.MaxLength = 125
            Me.columnNOMREFLEXION.AllowDBNull = false
            Me.columnNOMREFLEXION.MaxLength = 125
            Me.columnNOMFORMULARIO.AllowDBNull = false
            Me.columnNOMFORMULARIO.MaxLength = 125
            Me.columnAPLIEJECUTAR.AllowDBNull = false
            Me.columnAPLIINCLUIR.AllowDBNull = false
            Me.columnAPLIEDITAR.AllowDBNull = false
            Me.columnAPLIELIMINAR.AllowDBNull = false
            Me.columnAPLICONSULTAR.AllowDBNull = false
            Me.columnACCEJECUTAR.ReadOnly = true
            Me.columnACCINCLUIR.ReadOnly = true
            Me.columnACCEDITAR.ReadOnly = true
            Me.columnACCELIMINAR.ReadOnly = true
            Me.columnACCCONSULTAR.ReadOnly = true
            Me.columnMAXEJECUCIONES.ReadOnly = true
            Me.columnINACTIVODESDE.ReadOnly = true
            Me.columnINACTIVOHASTA.ReadOnly = true
            Me.columnNOMGRUPO.AllowDBNull = false
            Me.columnNOMGRUPO.MaxLength = 50
            Me.columnBACCESO.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewUSP_CONOBTENERPERMISOSRow() As USP_CONOBTENERPERMISOSRow
            Return CType(Me.NewRow,USP_CONOBTENERPERMISOSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New USP_CONOBTENERPERMISOSRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(USP_CONOBTENERPERMISOSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.USP_CONOBTENERPERMISOSRowChangedEvent) Is Nothing) Then
                RaiseEvent USP_CONOBTENERPERMISOSRowChanged(Me, New USP_CONOBTENERPERMISOSRowChangeEvent(CType(e.Row,USP_CONOBTENERPERMISOSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.USP_CONOBTENERPERMISOSRowChangingEvent) Is Nothing) Then
                RaiseEvent USP_CONOBTENERPERMISOSRowChanging(Me, New USP_CONOBTENERPERMISOSRowChangeEvent(CType(e.Row,USP_CONOBTENERPERMISOSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.USP_CONOBTENERPERMISOSRowDeletedEvent) Is Nothing) Then
                RaiseEvent USP_CONOBTENERPERMISOSRowDeleted(Me, New USP_CONOBTENERPERMISOSRowChangeEvent(CType(e.Row,USP_CONOBTENERPERMISOSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.USP_CONOBTENERPERMISOSRowDeletingEvent) Is Nothing) Then
                RaiseEvent USP_CONOBTENERPERMISOSRowDeleting(Me, New USP_CONOBTENERPERMISOSRowChangeEvent(CType(e.Row,USP_CONOBTENERPERMISOSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveUSP_CONOBTENERPERMISOSRow(ByVal row As USP_CONOBTENERPERMISOSRow)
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
            attribute2.FixedValue = "USP_CONOBTENERPERMISOSDataTable"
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
    Partial Public Class USP_CONOBTENERUSUARIODataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_CONOBTENERUSUARIORow)
        
        Private columnIDUSUARIO As Global.System.Data.DataColumn
        
        Private columnNOMUSUARIO As Global.System.Data.DataColumn
        
        Private columnNOMBRE As Global.System.Data.DataColumn
        
        Private columnCLAVE As Global.System.Data.DataColumn
        
        Private columnPREGUNTA As Global.System.Data.DataColumn
        
        Private columnRESPUESTA As Global.System.Data.DataColumn
        
        Private columnCLASEUSUARIO As Global.System.Data.DataColumn
        
        Private columnESTATUS As Global.System.Data.DataColumn
        
        Private columnEMAIL As Global.System.Data.DataColumn
        
        Private columnCEDULA As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "USP_CONOBTENERUSUARIO"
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
        Public ReadOnly Property IDUSUARIOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDUSUARIO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NOMUSUARIOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNOMUSUARIO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NOMBREColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNOMBRE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CLAVEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCLAVE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PREGUNTAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPREGUNTA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RESPUESTAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRESPUESTA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CLASEUSUARIOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCLASEUSUARIO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ESTATUSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnESTATUS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EMAILColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEMAIL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CEDULAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCEDULA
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As USP_CONOBTENERUSUARIORow
            Get
                Return CType(Me.Rows(index),USP_CONOBTENERUSUARIORow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONOBTENERUSUARIORowChanging As USP_CONOBTENERUSUARIORowChangeEventHandler
        
    End Class
    
End Class
