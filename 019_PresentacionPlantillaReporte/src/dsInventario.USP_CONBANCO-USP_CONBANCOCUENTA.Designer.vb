Option Strict Off
Option Explicit On

Partial Public Class dsInventario
    Inherits Global.System.Data.DataSet
    
    Partial Public Class USP_CONBANCODataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_CONBANCORow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.USP_CONBANCORowChangingEvent) Is Nothing) Then
                RaiseEvent USP_CONBANCORowChanging(Me, New USP_CONBANCORowChangeEvent(CType(e.Row,USP_CONBANCORow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.USP_CONBANCORowDeletedEvent) Is Nothing) Then
                RaiseEvent USP_CONBANCORowDeleted(Me, New USP_CONBANCORowChangeEvent(CType(e.Row,USP_CONBANCORow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.USP_CONBANCORowDeletingEvent) Is Nothing) Then
                RaiseEvent USP_CONBANCORowDeleting(Me, New USP_CONBANCORowChangeEvent(CType(e.Row,USP_CONBANCORow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveUSP_CONBANCORow(ByVal row As USP_CONBANCORow)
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
            attribute2.FixedValue = "USP_CONBANCODataTable"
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
    Partial Public Class USP_CONBANCOCUENTADataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_CONBANCOCUENTARow)
        
        Private columnIBANCO As Global.System.Data.DataColumn
        
        Private columnVREFERENCIA_BANCO As Global.System.Data.DataColumn
        
        Private columnIBANCOCUENTA As Global.System.Data.DataColumn
        
        Private columnVREFERENCIA_CUENTA As Global.System.Data.DataColumn
        
        Private columnCCUENTA As Global.System.Data.DataColumn
        
        Private columnITIPO As Global.System.Data.DataColumn
        
        Private columnVDESCRIPCION As Global.System.Data.DataColumn
        
        Private columnBACTIVO As Global.System.Data.DataColumn
        
        Private columnDACTREG As Global.System.Data.DataColumn
        
        Private columnDULTSIN As Global.System.Data.DataColumn
        
        Private columnBPUNTOVENTA As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "USP_CONBANCOCUENTA"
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
        Public ReadOnly Property IBANCOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIBANCO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VREFERENCIA_BANCOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVREFERENCIA_BANCO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IBANCOCUENTAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIBANCOCUENTA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VREFERENCIA_CUENTAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVREFERENCIA_CUENTA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CCUENTAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCCUENTA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ITIPOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnITIPO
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
        Public ReadOnly Property BPUNTOVENTAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBPUNTOVENTA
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As USP_CONBANCOCUENTARow
            Get
                Return CType(Me.Rows(index),USP_CONBANCOCUENTARow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONBANCOCUENTARowChanging As USP_CONBANCOCUENTARowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONBANCOCUENTARowChanged As USP_CONBANCOCUENTARowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONBANCOCUENTARowDeleting As USP_CONBANCOCUENTARowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONBANCOCUENTARowDeleted As USP_CONBANCOCUENTARowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddUSP_CONBANCOCUENTARow(ByVal row As USP_CONBANCOCUENTARow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddUSP_CONBANCOCUENTARow( _
                    ByVal IBANCO As Integer,  _
                    ByVal VREFERENCIA_BANCO As String,  _
                    ByVal IBANCOCUENTA As Integer,  _
                    ByVal VREFERENCIA_CUENTA As String,  _
                    ByVal CCUENTA As String,  _
                    ByVal ITIPO As Integer,  _
                    ByVal VDESCRIPCION As String,  _
                    ByVal BACTIVO As Boolean,  _
                    ByVal DACTREG As Date,  _
                    ByVal DULTSIN As Date,  _
                    ByVal BPUNTOVENTA As Boolean) As USP_CONBANCOCUENTARow
            Dim rowUSP_CONBANCOCUENTARow As USP_CONBANCOCUENTARow = CType(Me.NewRow,USP_CONBANCOCUENTARow)
            Dim columnValuesArray() As Object = New Object() {IBANCO, VREFERENCIA_BANCO, IBANCOCUENTA, VREFERENCIA_CUENTA, CCUENTA, ITIPO, VDESCRIPCION, BACTIVO, DACTREG, DULTSIN, BPUNTOVENTA}
            rowUSP_CONBANCOCUENTARow.ItemArray = columnValuesArray
            Me.Rows.Add(rowUSP_CONBANCOCUENTARow)
            Return rowUSP_CONBANCOCUENTARow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByIBANCOCUENTA(ByVal IBANCOCUENTA As Integer) As USP_CONBANCOCUENTARow
            Return CType(Me.Rows.Find(New Object() {IBANCOCUENTA}),USP_CONBANCOCUENTARow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As USP_CONBANCOCUENTADataTable = CType(MyBase.Clone,USP_CONBANCOCUENTADataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New USP_CONBANCOCUENTADataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIBANCO = MyBase.Columns("IBANCO")
            Me.columnVREFERENCIA_BANCO = MyBase.Columns("VREFERENCIA_BANCO")
            Me.columnIBANCOCUENTA = MyBase.Columns("IBANCOCUENTA")
            Me.columnVREFERENCIA_CUENTA = MyBase.Columns("VREFERENCIA_CUENTA")
            Me.columnCCUENTA = MyBase.Columns("CCUENTA")
            Me.columnITIPO = MyBase.Columns("ITIPO")
            Me.columnVDESCRIPCION = MyBase.Columns("VDESCRIPCION")
            Me.columnBACTIVO = MyBase.Columns("BACTIVO")
            Me.columnDACTREG = MyBase.Columns("DACTREG")
            Me.columnDULTSIN = MyBase.Columns("DULTSIN")
            Me.columnBPUNTOVENTA = MyBase.Columns("BPUNTOVENTA")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnIBANCO = New Global.System.Data.DataColumn("IBANCO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIBANCO)
            Me.columnVREFERENCIA_BANCO = New Global.System.Data.DataColumn("VREFERENCIA_BANCO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVREFERENCIA_BANCO)
            Me.columnIBANCOCUENTA = New Global.System.Data.DataColumn("IBANCOCUENTA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIBANCOCUENTA)
            Me.columnVREFERENCIA_CUENTA = New Global.System.Data.DataColumn("VREFERENCIA_CUENTA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVREFERENCIA_CUENTA)
            Me.columnCCUENTA = New Global.System.Data.DataColumn("CCUENTA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCCUENTA)
            Me.columnITIPO = New Global.System.Data.DataColumn("ITIPO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnITIPO)
            Me.columnVDESCRIPCION = New Global.System.Data.DataColumn("VDESCRIPCION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDESCRIPCION)
            Me.columnBACTIVO = New Global.System.Data.DataColumn("BACTIVO", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBACTIVO)
            Me.columnDACTREG = New Global.System.Data.DataColumn("DACTREG", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDACTREG)
            Me.columnDULTSIN = New Global.System.Data.DataColumn("DULTSIN", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDULTSIN)
            Me.columnBPUNTOVENTA = New Global.System.Data.DataColumn("BPUNTOVENTA", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBPUNTOVENTA)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIBANCOCUENTA}, true))
            Me.columnIBANCO.AllowDBNull = false
            Me.columnVREFERENCIA_BANCO.AllowDBNull = false
            Me.columnVREFERENCIA_BANCO.MaxLength = 10
            Me.columnIBANCOCUENTA.AllowDBNull = false
            Me.columnIBANCOCUENTA.Unique = true
            Me.columnVREFERENCIA_CUENTA.AllowDBNull = false
            Me.columnVREFERENCIA_CUENTA.MaxLength = 50
            Me.columnCCUENTA.AllowDBNull = false
            Me.columnCCUENTA.MaxLength = 20
            Me.columnITIPO.AllowDBNull = false
            Me.columnVDESCRIPCION.AllowDBNull = false
            Me.columnVDESCRIPCION.MaxLength = 40
            Me.columnBACTIVO.AllowDBNull = false
            Me.columnDACTREG.AllowDBNull = false
            Me.columnDULTSIN.AllowDBNull = false
            Me.columnBPUNTOVENTA.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewUSP_CONBANCOCUENTARow() As USP_CONBANCOCUENTARow
            Return CType(Me.NewRow,USP_CONBANCOCUENTARow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New USP_CONBANCOCUENTARow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(USP_CONBANCOCUENTARow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.USP_CONBANCOCUENTARowChangedEvent) Is Nothing) Then
                RaiseEvent USP_CONBANCOCUENTARowChanged(Me, New USP_CONBANCOCUENTARowChangeEvent(CType(e.Row,USP_CONBANCOCUENTARow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.USP_CONBANCOCUENTARowChangingEvent) Is Nothing) Then
                RaiseEvent USP_CONBANCOCUENTARowChanging(Me, New USP_CONBANCOCUENTARowChangeEvent(CType(e.Row,USP_CONBANCOCUENTARow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.USP_CONBANCOCUENTARowDeletedEvent) Is Nothing) Then
                RaiseEvent USP_CONBANCOCUENTARowDeleted(Me, New USP_CONBANCOCUENTARowChangeEvent(CType(e.Row,USP_CONBANCOCUENTARow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
