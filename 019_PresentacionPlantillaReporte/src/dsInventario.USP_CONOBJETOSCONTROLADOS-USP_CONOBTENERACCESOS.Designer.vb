Option Strict Off
Option Explicit On

Partial Public Class dsInventario
    Inherits Global.System.Data.DataSet
    
    Partial Public Class USP_CONOBJETOSCONTROLADOSDataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_CONOBJETOSCONTROLADOSRow)
        
        Private columnIDFORMULARIO As Global.System.Data.DataColumn
        
        Private columnIDSIST As Global.System.Data.DataColumn
        
        Private columnCODSIST As Global.System.Data.DataColumn
        
        Private columnNOMFORMULARIO As Global.System.Data.DataColumn
        
        Private columnENSAMBLADO As Global.System.Data.DataColumn
        
        Private columnNOMREFLEXION As Global.System.Data.DataColumn
        
        Private columnESTATUS As Global.System.Data.DataColumn
        
        Private columnEJECUTAR As Global.System.Data.DataColumn
        
        Private columnINCLUIR As Global.System.Data.DataColumn
        
        Private columnEDITAR As Global.System.Data.DataColumn
        
        Private columnELIMINAR As Global.System.Data.DataColumn
        
        Private columnCONSULTAR As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CODSISTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCODSIST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NOMFORMULARIOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNOMFORMULARIO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ENSAMBLADOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnENSAMBLADO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NOMREFLEXIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNOMREFLEXION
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
        Public ReadOnly Property EJECUTARColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEJECUTAR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property INCLUIRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINCLUIR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EDITARColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEDITAR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ELIMINARColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnELIMINAR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CONSULTARColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCONSULTAR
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As USP_CONOBJETOSCONTROLADOSRow
            Get
                Return CType(Me.Rows(index),USP_CONOBJETOSCONTROLADOSRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONOBJETOSCONTROLADOSRowChanging As USP_CONOBJETOSCONTROLADOSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONOBJETOSCONTROLADOSRowChanged As USP_CONOBJETOSCONTROLADOSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONOBJETOSCONTROLADOSRowDeleting As USP_CONOBJETOSCONTROLADOSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONOBJETOSCONTROLADOSRowDeleted As USP_CONOBJETOSCONTROLADOSRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddUSP_CONOBJETOSCONTROLADOSRow(ByVal row As USP_CONOBJETOSCONTROLADOSRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddUSP_CONOBJETOSCONTROLADOSRow(ByVal IDFORMULARIO As Integer, ByVal IDSIST As Short, ByVal CODSIST As String, ByVal NOMFORMULARIO As String, ByVal ENSAMBLADO As String, ByVal NOMREFLEXION As String, ByVal ESTATUS As String, ByVal EJECUTAR As Boolean, ByVal INCLUIR As Boolean, ByVal EDITAR As Boolean, ByVal ELIMINAR As Boolean, ByVal CONSULTAR As Boolean) As USP_CONOBJETOSCONTROLADOSRow
            Dim rowUSP_CONOBJETOSCONTROLADOSRow As USP_CONOBJETOSCONTROLADOSRow = CType(Me.NewRow,USP_CONOBJETOSCONTROLADOSRow)
            Dim columnValuesArray() As Object = New Object() {IDFORMULARIO, IDSIST, CODSIST, NOMFORMULARIO, ENSAMBLADO, NOMREFLEXION, ESTATUS, EJECUTAR, INCLUIR, EDITAR, ELIMINAR, CONSULTAR}
            rowUSP_CONOBJETOSCONTROLADOSRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowUSP_CONOBJETOSCONTROLADOSRow)
            Return rowUSP_CONOBJETOSCONTROLADOSRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByIDFORMULARIO(ByVal IDFORMULARIO As Integer) As USP_CONOBJETOSCONTROLADOSRow
            Return CType(Me.Rows.Find(New Object() {IDFORMULARIO}),USP_CONOBJETOSCONTROLADOSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As USP_CONOBJETOSCONTROLADOSDataTable = CType(MyBase.Clone,USP_CONOBJETOSCONTROLADOSDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New USP_CONOBJETOSCONTROLADOSDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIDFORMULARIO = MyBase.Columns("IDFORMULARIO")
            Me.columnIDSIST = MyBase.Columns("IDSIST")
            Me.columnCODSIST = MyBase.Columns("CODSIST")
            Me.columnNOMFORMULARIO = MyBase.Columns("NOMFORMULARIO")
            Me.columnENSAMBLADO = MyBase.Columns("ENSAMBLADO")
            Me.columnNOMREFLEXION = MyBase.Columns("NOMREFLEXION")
            Me.columnESTATUS = MyBase.Columns("ESTATUS")
            Me.columnEJECUTAR = MyBase.Columns("EJECUTAR")
            Me.columnINCLUIR = MyBase.Columns("INCLUIR")
            Me.columnEDITAR = MyBase.Columns("EDITAR")
            Me.columnELIMINAR = MyBase.Columns("ELIMINAR")
            Me.columnCONSULTAR = MyBase.Columns("CONSULTAR")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnIDFORMULARIO = New Global.System.Data.DataColumn("IDFORMULARIO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDFORMULARIO)
            Me.columnIDSIST = New Global.System.Data.DataColumn("IDSIST", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDSIST)
            Me.columnCODSIST = New Global.System.Data.DataColumn("CODSIST", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCODSIST)
            Me.columnNOMFORMULARIO = New Global.System.Data.DataColumn("NOMFORMULARIO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNOMFORMULARIO)
            Me.columnENSAMBLADO = New Global.System.Data.DataColumn("ENSAMBLADO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnENSAMBLADO)
            Me.columnNOMREFLEXION = New Global.System.Data.DataColumn("NOMREFLEXION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNOMREFLEXION)
            Me.columnESTATUS = New Global.System.Data.DataColumn("ESTATUS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnESTATUS)
            Me.columnEJECUTAR = New Global.System.Data.DataColumn("EJECUTAR", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEJECUTAR)
            Me.columnINCLUIR = New Global.System.Data.DataColumn("INCLUIR", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINCLUIR)
            Me.columnEDITAR = New Global.System.Data.DataColumn("EDITAR", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEDITAR)
            Me.columnELIMINAR = New Global.System.Data.DataColumn("ELIMINAR", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnELIMINAR)
            Me.columnCONSULTAR = New Global.System.Data.DataColumn("CONSULTAR", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCONSULTAR)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDFORMULARIO}, true))
            Me.columnIDFORMULARIO.AllowDBNull = false
            Me.columnIDFORMULARIO.Unique = true
            Me.columnIDSIST.AllowDBNull = false
            Me.columnCODSIST.AllowDBNull = false
            Me.columnCODSIST.MaxLength = 3
            Me.columnNOMFORMULARIO.AllowDBNull = false
            Me.columnNOMFORMULARIO.MaxLength = 125
            Me.columnENSAMBLADO.AllowDBNull = false
            Me.columnENSAMBLADO.MaxLength = 125
            Me.columnNOMREFLEXION.AllowDBNull = false
            Me.columnNOMREFLEXION.MaxLength = 125
            Me.columnESTATUS.AllowDBNull = false
            Me.columnESTATUS.MaxLength = 3
            Me.columnEJECUTAR.AllowDBNull = false
            Me.columnINCLUIR.AllowDBNull = false
            Me.columnEDITAR.AllowDBNull = false
            Me.columnELIMINAR.AllowDBNull = false
            Me.columnCONSULTAR.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewUSP_CONOBJETOSCONTROLADOSRow() As USP_CONOBJETOSCONTROLADOSRow
            Return CType(Me.NewRow,USP_CONOBJETOSCONTROLADOSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New USP_CONOBJETOSCONTROLADOSRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(USP_CONOBJETOSCONTROLADOSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.USP_CONOBJETOSCONTROLADOSRowChangedEvent) Is Nothing) Then
                RaiseEvent USP_CONOBJETOSCONTROLADOSRowChanged(Me, New USP_CONOBJETOSCONTROLADOSRowChangeEvent(CType(e.Row,USP_CONOBJETOSCONTROLADOSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.USP_CONOBJETOSCONTROLADOSRowChangingEvent) Is Nothing) Then
                RaiseEvent USP_CONOBJETOSCONTROLADOSRowChanging(Me, New USP_CONOBJETOSCONTROLADOSRowChangeEvent(CType(e.Row,USP_CONOBJETOSCONTROLADOSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.USP_CONOBJETOSCONTROLADOSRowDeletedEvent) Is Nothing) Then
                RaiseEvent USP_CONOBJETOSCONTROLADOSRowDeleted(Me, New USP_CONOBJETOSCONTROLADOSRowChangeEvent(CType(e.Row,USP_CONOBJETOSCONTROLADOSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.USP_CONOBJETOSCONTROLADOSRowDeletingEvent) Is Nothing) Then
                RaiseEvent USP_CONOBJETOSCONTROLADOSRowDeleting(Me, New USP_CONOBJETOSCONTROLADOSRowChangeEvent(CType(e.Row,USP_CONOBJETOSCONTROLADOSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveUSP_CONOBJETOSCONTROLADOSRow(ByVal row As USP_CONOBJETOSCONTROLADOSRow)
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
            attribute2.FixedValue = "USP_CONOBJETOSCONTROLADOSDataTable"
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
                                return type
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
            return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class USP_CONOBTENERACCESOSDataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_CONOBTENERACCESOSRow)
        
        Private columnIDACCESO As Global.System.Data.DataColumn
        
        Private columnIDFORMULARIO As Global.System.Data.DataColumn
        
        Private columnEJECUTAR As Global.System.Data.DataColumn
        
        Private columnINCLUIR As Global.System.Data.DataColumn
        
        Private columnEDITAR As Global.System.Data.DataColumn
        
        Private columnELIMINAR As Global.System.Data.DataColumn
        
        Private columnCONSULTAR As Global.System.Data.DataColumn
        
        Private columnESTATUS As Global.System.Data.DataColumn
        
        Private columnFECEST As Global.System.Data.DataColumn
        
        Private columnTRANSFERIDO As Global.System.Data.DataColumn
        
        Private columnNOMFORMULARIO As Global.System.Data.DataColumn
        
        Private columnCODSIST As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "USP_CONOBTENERACCESOS"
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
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONOBTENERACCESOSRowChanging As USP_CONOBTENERACCESOSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONOBTENERACCESOSRowChanged As USP_CONOBTENERACCESOSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONOBTENERACCESOSRowDeleting As USP_CONOBTENERACCESOSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONOBTENERACCESOSRowDeleted As USP_CONOBTENERACCESOSRowChangeEventHandler
        
    End Class
    
End Class
