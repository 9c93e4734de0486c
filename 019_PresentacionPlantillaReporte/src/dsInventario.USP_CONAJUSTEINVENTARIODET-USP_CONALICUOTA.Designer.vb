Option Strict Off
Option Explicit On

Partial Public Class dsInventario
    Inherits Global.System.Data.DataSet
    
    Partial Public Class USP_CONAJUSTEINVENTARIODETDataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_CONAJUSTEINVENTARIODETRow)
        
        Private columnIAJUSTE As Global.System.Data.DataColumn
        
        Private columnDFECHA As Global.System.Data.DataColumn
        
        Private columnIPRODUCTO As Global.System.Data.DataColumn
        
        Private columnPRODUCTO As Global.System.Data.DataColumn
        
        Private columnILOTE As Global.System.Data.DataColumn
        
        Private columnVLOTE As Global.System.Data.DataColumn
        
        Private columnNPRECIO As Global.System.Data.DataColumn
        
        Private columnDFECHAEXP As Global.System.Data.DataColumn
        
        Private columnBTROQUELADO As Global.System.Data.DataColumn
        
        Private columnIUBICACION As Global.System.Data.DataColumn
        
        Private columnUBICACION As Global.System.Data.DataColumn
        
        Private columnAJUSTE As Global.System.Data.DataColumn
        
        Private columnICANTIDADANT As Global.System.Data.DataColumn
        
        Private columnIMOTIVO As Global.System.Data.DataColumn
        
        Private columnMOTIVO As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONAJUSTEINVENTARIODETRowChanging As USP_CONAJUSTEINVENTARIODETRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONAJUSTEINVENTARIODETRowChanged As USP_CONAJUSTEINVENTARIODETRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONAJUSTEINVENTARIODETRowDeleting As USP_CONAJUSTEINVENTARIODETRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONAJUSTEINVENTARIODETRowDeleted As USP_CONAJUSTEINVENTARIODETRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddUSP_CONAJUSTEINVENTARIODETRow(ByVal row As USP_CONAJUSTEINVENTARIODETRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddUSP_CONAJUSTEINVENTARIODETRow(ByVal DFECHA As Date, ByVal IPRODUCTO As Integer, ByVal PRODUCTO As String, ByVal VLOTE As String, ByVal NPRECIO As Decimal, ByVal DFECHAEXP As String, ByVal BTROQUELADO As Boolean, ByVal IUBICACION As Integer, ByVal UBICACION As String, ByVal AJUSTE As Integer, ByVal ICANTIDADANT As Integer, ByVal IMOTIVO As Integer, ByVal MOTIVO As String) As USP_CONAJUSTEINVENTARIODETRow
            Dim row_USP_CONAJUSTEINVENTARIODETRow As USP_CONAJUSTEINVENTARIODETRow = CType(Me.NewRow,USP_CONAJUSTEINVENTARIODETRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, DFECHA, IPRODUCTO, PRODUCTO, Nothing, VLOTE, NPRECIO, DFECHAEXP, BTROQUELADO, IUBICACION, UBICACION, AJUSTE, ICANTIDADANT, IMOTIVO, MOTIVO}
            row_USP_CONAJUSTEINVENTARIODETRow.ItemArray = columnValuesArray
            Me.Rows.Add(row_USP_CONAJUSTEINVENTARIODETRow)
            Return row_USP_CONAJUSTEINVENTARIODETRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As USP_CONAJUSTEINVENTARIODETDataTable = CType(MyBase.Clone,USP_CONAJUSTEINVENTARIODETDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New USP_CONAJUSTEINVENTARIODETDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIAJUSTE = MyBase.Columns("IAJUSTE")
            Me.columnDFECHA = MyBase.Columns("DFECHA")
            Me.columnIPRODUCTO = MyBase.Columns("IPRODUCTO")
            Me.columnPRODUCTO = MyBase.Columns("PRODUCTO")
            Me.columnILOTE = MyBase.Columns("ILOTE")
            Me.columnVLOTE = MyBase.Columns("VLOTE")
            Me.columnNPRECIO = MyBase.Columns("NPRECIO")
            Me.columnDFECHAEXP = MyBase.Columns("DFECHAEXP")
            Me.columnBTROQUELADO = MyBase.Columns("BTROQUELADO")
            Me.columnIUBICACION = MyBase.Columns("IUBICACION")
            Me.columnUBICACION = MyBase.Columns("UBICACION")
            Me.columnAJUSTE = MyBase.Columns("AJUSTE")
            Me.columnICANTIDADANT = MyBase.Columns("ICANTIDADANT")
            Me.columnIMOTIVO = MyBase.Columns("IMOTIVO")
            Me.columnMOTIVO = MyBase.Columns("MOTIVO")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnIAJUSTE = New Global.System.Data.DataColumn("IAJUSTE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIAJUSTE)
            Me.columnDFECHA = New Global.System.Data.DataColumn("DFECHA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDFECHA)
            Me.columnIPRODUCTO = New Global.System.Data.DataColumn("IPRODUCTO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPRODUCTO)
            Me.columnPRODUCTO = New Global.System.Data.DataColumn("PRODUCTO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPRODUCTO)
            Me.columnILOTE = New Global.System.Data.DataColumn("ILOTE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnILOTE)
            Me.columnVLOTE = New Global.System.Data.DataColumn("VLOTE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVLOTE)
            Me.columnNPRECIO = New Global.System.Data.DataColumn("NPRECIO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNPRECIO)
            Me.columnDFECHAEXP = New Global.System.Data.DataColumn("DFECHAEXP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDFECHAEXP)
            Me.columnBTROQUELADO = New Global.System.Data.DataColumn("BTROQUELADO", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBTROQUELADO)
            Me.columnIUBICACION = New Global.System.Data.DataColumn("IUBICACION", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIUBICACION)
            Me.columnUBICACION = New Global.System.Data.DataColumn("UBICACION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUBICACION)
            Me.columnAJUSTE = New Global.System.Data.DataColumn("AJUSTE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAJUSTE)
            Me.columnICANTIDADANT = New Global.System.Data.DataColumn("ICANTIDADANT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICANTIDADANT)
            Me.columnIMOTIVO = New Global.System.Data.DataColumn("IMOTIVO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIMOTIVO)
            Me.columnMOTIVO = New Global.System.Data.DataColumn("MOTIVO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMOTIVO)
            Me.columnIAJUSTE.AutoIncrement = true
            Me.columnIAJUSTE.AllowDBNull = false
            Me.columnIAJUSTE.ReadOnly = true
            Me.columnDFECHA.AllowDBNull = false
            Me.columnIPRODUCTO.AllowDBNull = false
            Me.columnPRODUCTO.MaxLength = 200
            Me.columnILOTE.AutoIncrement = true
            Me.columnILOTE.AllowDBNull = false
            Me.columnILOTE.ReadOnly = true
            Me.columnVLOTE.AllowDBNull = false
            Me.columnVLOTE.MaxLength = 10
            Me.columnNPRECIO.AllowDBNull = false
            Me.columnDFECHAEXP.ReadOnly = true
            Me.columnDFECHAEXP.MaxLength = 7
            Me.columnBTROQUELADO.AllowDBNull = false
            Me.columnIUBICACION.ReadOnly = true
            Me.columnUBICACION.ReadOnly = true
            Me.columnUBICACION.MaxLength = 75
            Me.columnAJUSTE.ReadOnly = true
            Me.columnICANTIDADANT.AllowDBNull = false
            Me.columnIMOTIVO.AllowDBNull = false
            Me.columnMOTIVO.AllowDBNull = false
            Me.columnMOTIVO.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewUSP_CONAJUSTEINVENTARIODETRow() As USP_CONAJUSTEINVENTARIODETRow
            Return CType(Me.NewRow,USP_CONAJUSTEINVENTARIODETRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New USP_CONAJUSTEINVENTARIODETRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(USP_CONAJUSTEINVENTARIODETRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.USP_CONAJUSTEINVENTARIODETRowChangedEvent) Is Nothing) Then
                RaiseEvent USP_CONAJUSTEINVENTARIODETRowChanged(Me, New USP_CONAJUSTEINVENTARIODETRowChangeEvent(CType(e.Row,USP_CONAJUSTEINVENTARIODETRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.USP_CONAJUSTEINVENTARIODETRowChangingEvent) Is Nothing) Then
                RaiseEvent USP_CONAJUSTEINVENTARIODETRowChanging(Me, New USP_CONAJUSTEINVENTARIODETRowChangeEvent(CType(e.Row,USP_CONAJUSTEINVENTARIODETRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.USP_CONAJUSTEINVENTARIODETRowDeletedEvent) Is Nothing) Then
                RaiseEvent USP_CONAJUSTEINVENTARIODETRowDeleted(Me, New USP_CONAJUSTEINVENTARIODETRowChangeEvent(CType(e.Row,USP_CONAJUSTEINVENTARIODETRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.USP_CONAJUSTEINVENTARIODETRowDeletingEvent) Is Nothing) Then
                RaiseEvent USP_CONAJUSTEINVENTARIODETRowDeleting(Me, New USP_CONAJUSTEINVENTARIODETRowChangeEvent(CType(e.Row,USP_CONAJUSTEINVENTARIODETRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveUSP_CONAJUSTEINVENTARIODETRow(ByVal row As USP_CONAJUSTEINVENTARIODETRow)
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
            attribute2.FixedValue = "USP_CONAJUSTEINVENTARIODETDataTable"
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
    Partial Public Class USP_CONALICUOTADataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_CONALICUOTARow)
        
        Private columnIALICUOTA As Global.System.Data.DataColumn
        
        Private columnVREFERENCIA As Global.System.Data.DataColumn
        
        Private columnVDESCRIPCION As Global.System.Data.DataColumn
        
        Private columnNALICUOTA As Global.System.Data.DataColumn
        
        Private columnDFECHADESDE As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "USP_CONALICUOTA"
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
        Public ReadOnly Property IALICUOTAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIALICUOTA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VREFERENCIAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVREFERENCIA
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
        Public ReadOnly Property NALICUOTAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNALICUOTA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DFECHADESDEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDFECHADESDE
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As USP_CONALICUOTARow
            Get
                Return CType(Me.Rows(index),USP_CONALICUOTARow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONALICUOTARowChanging As USP_CONALICUOTARowChangeEventHandler
        
    End Class
    
End Class
