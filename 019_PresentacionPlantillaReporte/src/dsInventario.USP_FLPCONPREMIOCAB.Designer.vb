Option Strict Off
Option Explicit On

Partial Public Class dsInventario
    Inherits Global.System.Data.DataSet
    
    Partial Public Class USP_FLPCONPREMIOCABDataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_FLPCONPREMIOCABRow)
        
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
        Public ReadOnly Property IPREMIOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIPREMIO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DDESDEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDDESDE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DHASTAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDHASTA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ITIPOPREMIOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnITIPOPREMIO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VCODIGOTIPOPREMIOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVCODIGOTIPOPREMIO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VNOMBRETIPOPREMIOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVNOMBRETIPOPREMIO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VDESCRIPCIONTIPOPREMIOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVDESCRIPCIONTIPOPREMIO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ILABORATORIOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnILABORATORIO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VCODIGOLABORATORIOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVCODIGOLABORATORIO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VDESCRIPCIONLABORATORIOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVDESCRIPCIONLABORATORIO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VIMAGENLABORATORIOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVIMAGENLABORATORIO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VCODIGOFUSIONLABORATORIOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVCODIGOFUSIONLABORATORIO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VFUSIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVFUSION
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As USP_FLPCONPREMIOCABRow
            Get
                Return CType(Me.Rows(index),USP_FLPCONPREMIOCABRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddUSP_FLPCONPREMIOCABRow(ByVal row As USP_FLPCONPREMIOCABRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddUSP_FLPCONPREMIOCABRow(ByVal IPREMIO As Integer, ByVal DDESDE As Date, ByVal DHASTA As Date, ByVal ITIPOPREMIO As Integer, ByVal VCODIGOTIPOPREMIO As String, ByVal VNOMBRETIPOPREMIO As String, ByVal VDESCRIPCIONTIPOPREMIO As String, ByVal ILABORATORIO As Integer, ByVal VCODIGOLABORATORIO As String, ByVal VDESCRIPCIONLABORATORIO As String, ByVal VIMAGENLABORATORIO As String, ByVal VCODIGOFUSIONLABORATORIO As String, ByVal VFUSION As String) As USP_FLPCONPREMIOCABRow
            Dim rowUSP_FLPCONPREMIOCABRow As USP_FLPCONPREMIOCABRow = CType(Me.NewRow,USP_FLPCONPREMIOCABRow)
            Dim columnValuesArray() As Object = New Object() {IPREMIO, DDESDE, DHASTA, ITIPOPREMIO, VCODIGOTIPOPREMIO, VNOMBRETIPOPREMIO, VDESCRIPCIONTIPOPREMIO, ILABORATORIO, VCODIGOLABORATORIO, VDESCRIPCIONLABORATORIO, VIMAGENLABORATORIO, VCODIGOFUSIONLABORATORIO, VFUSION}
            rowUSP_FLPCONPREMIOCABRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowUSP_FLPCONPREMIOCABRow)
            Return rowUSP_FLPCONPREMIOCABRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As USP_FLPCONPREMIOCABDataTable = CType(MyBase.Clone,USP_FLPCONPREMIOCABDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New USP_FLPCONPREMIOCABDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIPREMIO = MyBase.Columns("IPREMIO")
            Me.columnDDESDE = MyBase.Columns("DDESDE")
            Me.columnDHASTA = MyBase.Columns("DHASTA")
            Me.columnITIPOPREMIO = MyBase.Columns("ITIPOPREMIO")
            Me.columnVCODIGOTIPOPREMIO = MyBase.Columns("VCODIGOTIPOPREMIO")
            Me.columnVNOMBRETIPOPREMIO = MyBase.Columns("VNOMBRETIPOPREMIO")
            Me.columnVDESCRIPCIONTIPOPREMIO = MyBase.Columns("VDESCRIPCIONTIPOPREMIO")
            Me.columnILABORATORIO = MyBase.Columns("ILABORATORIO")
            Me.columnVCODIGOLABORATORIO = MyBase.Columns("VCODIGOLABORATORIO")
            Me.columnVDESCRIPCIONLABORATORIO = MyBase.Columns("VDESCRIPCIONLABORATORIO")
            Me.columnVIMAGENLABORATORIO = MyBase.Columns("VIMAGENLABORATORIO")
            Me.columnVCODIGOFUSIONLABORATORIO = MyBase.Columns("VCODIGOFUSIONLABORATORIO")
            Me.columnVFUSION = MyBase.Columns("VFUSION")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnIPREMIO = New Global.System.Data.DataColumn("IPREMIO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPREMIO)
            Me.columnDDESDE = New Global.System.Data.DataColumn("DDESDE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDDESDE)
            Me.columnDHASTA = New Global.System.Data.DataColumn("DHASTA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDHASTA)
            Me.columnITIPOPREMIO = New Global.System.Data.DataColumn("ITIPOPREMIO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnITIPOPREMIO)
            Me.columnVCODIGOTIPOPREMIO = New Global.System.Data.DataColumn("VCODIGOTIPOPREMIO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVCODIGOTIPOPREMIO)
            Me.columnVNOMBRETIPOPREMIO = New Global.System.Data.DataColumn("VNOMBRETIPOPREMIO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVNOMBRETIPOPREMIO)
            Me.columnVDESCRIPCIONTIPOPREMIO = New Global.System.Data.DataColumn("VDESCRIPCIONTIPOPREMIO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDESCRIPCIONTIPOPREMIO)
            Me.columnILABORATORIO = New Global.System.Data.DataColumn("ILABORATORIO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnILABORATORIO)
            Me.columnVCODIGOLABORATORIO = New Global.System.Data.DataColumn("VCODIGOLABORATORIO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVCODIGOLABORATORIO)
            Me.columnVDESCRIPCIONLABORATORIO = New Global.System.Data.DataColumn("VDESCRIPCIONLABORATORIO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDESCRIPCIONLABORATORIO)
            Me.columnVIMAGENLABORATORIO = New Global.System.Data.DataColumn("VIMAGENLABORATORIO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIMAGENLABORATORIO)
            Me.columnVCODIGOFUSIONLABORATORIO = New Global.System.Data.DataColumn("VCODIGOFUSIONLABORATORIO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVCODIGOFUSIONLABORATORIO)
            Me.columnVFUSION = New Global.System.Data.DataColumn("VFUSION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVFUSION)
            Me.columnIPREMIO.AllowDBNull = false
            Me.columnDDESDE.AllowDBNull = false
            Me.columnDHASTA.AllowDBNull = false
            Me.columnITIPOPREMIO.AllowDBNull = false
            Me.columnVCODIGOTIPOPREMIO.AllowDBNull = false
            Me.columnVCODIGOTIPOPREMIO.MaxLength = 10
            Me.columnVNOMBRETIPOPREMIO.AllowDBNull = false
            Me.columnVNOMBRETIPOPREMIO.MaxLength = 100
            Me.columnVDESCRIPCIONTIPOPREMIO.AllowDBNull = false
            Me.columnVDESCRIPCIONTIPOPREMIO.MaxLength = 250
            Me.columnILABORATORIO.AllowDBNull = false
            Me.columnVCODIGOLABORATORIO.ReadOnly = true
            Me.columnVCODIGOLABORATORIO.MaxLength = 20
            Me.columnVDESCRIPCIONLABORATORIO.ReadOnly = true
            Me.columnVDESCRIPCIONLABORATORIO.MaxLength = 70
            Me.columnVIMAGENLABORATORIO.ReadOnly = true
            Me.columnVIMAGENLABORATORIO.MaxLength = 20
            Me.columnVCODIGOFUSIONLABORATORIO.ReadOnly = true
            Me.columnVCODIGOFUSIONLABORATORIO.MaxLength = 10
            Me.columnVFUSION.AllowDBNull = false
            Me.columnVFUSION.MaxLength = 10
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewUSP_FLPCONPREMIOCABRow() As USP_FLPCONPREMIOCABRow
            Return CType(Me.NewRow,USP_FLPCONPREMIOCABRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New USP_FLPCONPREMIOCABRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(USP_FLPCONPREMIOCABRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.USP_FLPCONPREMIOCABRowChangedEvent) Is Nothing) Then
                RaiseEvent USP_FLPCONPREMIOCABRowChanged(Me, New USP_FLPCONPREMIOCABRowChangeEvent(CType(e.Row,USP_FLPCONPREMIOCABRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.USP_FLPCONPREMIOCABRowChangingEvent) Is Nothing) Then
                RaiseEvent USP_FLPCONPREMIOCABRowChanging(Me, New USP_FLPCONPREMIOCABRowChangeEvent(CType(e.Row,USP_FLPCONPREMIOCABRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.USP_FLPCONPREMIOCABRowDeletedEvent) Is Nothing) Then
                RaiseEvent USP_FLPCONPREMIOCABRowDeleted(Me, New USP_FLPCONPREMIOCABRowChangeEvent(CType(e.Row,USP_FLPCONPREMIOCABRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.USP_FLPCONPREMIOCABRowDeletingEvent) Is Nothing) Then
                RaiseEvent USP_FLPCONPREMIOCABRowDeleting(Me, New USP_FLPCONPREMIOCABRowChangeEvent(CType(e.Row,USP_FLPCONPREMIOCABRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveUSP_FLPCONPREMIOCABRow(ByVal row As USP_FLPCONPREMIOCABRow)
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
            attribute2.FixedValue = "USP_FLPCONPREMIOCABDataTable"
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
