Partial Public Class dsInventario
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class USP_CONCONTEOUBICACIONTFIDETDataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_CONCONTEOUBICACIONTFIDETRow)
        
        Private columnITFI As Global.System.Data.DataColumn
        
        Private columnINUMEROCONTEO As Global.System.Data.DataColumn
        
        Private columnIUBICACION As Global.System.Data.DataColumn
        
        Private columnIUSUARIO As Global.System.Data.DataColumn
        
        Private columnIPRODUCTO As Global.System.Data.DataColumn
        
        Private columnVCODBARRA As Global.System.Data.DataColumn
        
        Private columnVDESCRIPCIONPRODUCTO As Global.System.Data.DataColumn
        
        Private columnILOTE As Global.System.Data.DataColumn
        
        Private columnVLOTE As Global.System.Data.DataColumn
        
        Private columnDFECHAEXP As Global.System.Data.DataColumn
        
        Private columnNCOSTOBRUTO As Global.System.Data.DataColumn
        
        Private columnNCOSTONETO As Global.System.Data.DataColumn
        
        Private columnNPRECIO As Global.System.Data.DataColumn
        
        Private columnICANTIDAD As Global.System.Data.DataColumn
        
        Private columnBREGULADO As Global.System.Data.DataColumn
        
        Private columnTESTATUS As Global.System.Data.DataColumn
        
        Private columnVDESCRIPCIONUBICACION As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "USP_CONCONTEOUBICACIONTFIDET"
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
        Public ReadOnly Property ITFIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnITFI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property INUMEROCONTEOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINUMEROCONTEO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IUBICACIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIUBICACION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IUSUARIOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIUSUARIO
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
        Public ReadOnly Property VCODBARRAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVCODBARRA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VDESCRIPCIONPRODUCTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVDESCRIPCIONPRODUCTO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ILOTEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnILOTE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VLOTEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVLOTE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DFECHAEXPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDFECHAEXP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NCOSTOBRUTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNCOSTOBRUTO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NCOSTONETOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNCOSTONETO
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
        Public ReadOnly Property ICANTIDADColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICANTIDAD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BREGULADOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBREGULADO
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
        Public ReadOnly Property VDESCRIPCIONUBICACIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVDESCRIPCIONUBICACION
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As USP_CONCONTEOUBICACIONTFIDETRow
            Get
                Return CType(Me.Rows(index),USP_CONCONTEOUBICACIONTFIDETRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONCONTEOUBICACIONTFIDETRowChanging As USP_CONCONTEOUBICACIONTFIDETRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONCONTEOUBICACIONTFIDETRowChanged As USP_CONCONTEOUBICACIONTFIDETRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONCONTEOUBICACIONTFIDETRowDeleting As USP_CONCONTEOUBICACIONTFIDETRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONCONTEOUBICACIONTFIDETRowDeleted As USP_CONCONTEOUBICACIONTFIDETRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddUSP_CONCONTEOUBICACIONTFIDETRow(ByVal row As USP_CONCONTEOUBICACIONTFIDETRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddUSP_CONCONTEOUBICACIONTFIDETRow(ByVal ITFI As Integer, ByVal INUMEROCONTEO As Integer, ByVal IUBICACION As Integer, ByVal IUSUARIO As Integer, ByVal IPRODUCTO As Integer, ByVal VCODBARRA As String, ByVal VDESCRIPCIONPRODUCTO As String, ByVal ILOTE As Integer, ByVal VLOTE As String, ByVal DFECHAEXP As String, ByVal NCOSTOBRUTO As Decimal, ByVal NCOSTONETO As Decimal, ByVal NPRECIO As Decimal, ByVal ICANTIDAD As Integer, ByVal BREGULADO As Boolean, ByVal TESTATUS As Byte, ByVal VDESCRIPCIONUBICACION As String) As USP_CONCONTEOUBICACIONTFIDETRow
            Dim rowUSP_CONCONTEOUBICACIONTFIDETRow As USP_CONCONTEOUBICACIONTFIDETRow = CType(Me.NewRow,USP_CONCONTEOUBICACIONTFIDETRow)
            Dim columnValuesArray() As Object = New Object() {ITFI, INUMEROCONTEO, IUBICACION, IUSUARIO, IPRODUCTO, VCODBARRA, VDESCRIPCIONPRODUCTO, ILOTE, VLOTE, DFECHAEXP, NCOSTOBRUTO, NCOSTONETO, NPRECIO, ICANTIDAD, BREGULADO, TESTATUS, VDESCRIPCIONUBICACION}
            rowUSP_CONCONTEOUBICACIONTFIDETRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowUSP_CONCONTEOUBICACIONTFIDETRow)
            Return rowUSP_CONCONTEOUBICACIONTFIDETRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByITFIINUMEROCONTEOIUBICACIONIUSUARIOIPRODUCTOILOTE(ByVal ITFI As Integer, ByVal INUMEROCONTEO As Integer, ByVal IUBICACION As Integer, ByVal IUSUARIO As Integer, ByVal IPRODUCTO As Integer, ByVal ILOTE As Integer) As USP_CONCONTEOUBICACIONTFIDETRow
            Return CType(Me.Rows.Find(New Object() {ITFI, INUMEROCONTEO, IUBICACION, IUSUARIO, IPRODUCTO, ILOTE}),USP_CONCONTEOUBICACIONTFIDETRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As USP_CONCONTEOUBICACIONTFIDETDataTable = CType(MyBase.Clone,USP_CONCONTEOUBICACIONTFIDETDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New USP_CONCONTEOUBICACIONTFIDETDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnITFI = MyBase.Columns("ITFI")
            Me.columnINUMEROCONTEO = MyBase.Columns("INUMEROCONTEO")
            Me.columnIUBICACION = MyBase.Columns("IUBICACION")
            Me.columnIUSUARIO = MyBase.Columns("IUSUARIO")
            Me.columnIPRODUCTO = MyBase.Columns("IPRODUCTO")
            Me.columnVCODBARRA = MyBase.Columns("VCODBARRA")
            Me.columnVDESCRIPCIONPRODUCTO = MyBase.Columns("VDESCRIPCIONPRODUCTO")
            Me.columnILOTE = MyBase.Columns("ILOTE")
            Me.columnVLOTE = MyBase.Columns("VLOTE")
            Me.columnDFECHAEXP = MyBase.Columns("DFECHAEXP")
            Me.columnNCOSTOBRUTO = MyBase.Columns("NCOSTOBRUTO")
            Me.columnNCOSTONETO = MyBase.Columns("NCOSTONETO")
            Me.columnNPRECIO = MyBase.Columns("NPRECIO")
            Me.columnICANTIDAD = MyBase.Columns("ICANTIDAD")
            Me.columnBREGULADO = MyBase.Columns("BREGULADO")
            Me.columnTESTATUS = MyBase.Columns("TESTATUS")
            Me.columnVDESCRIPCIONUBICACION = MyBase.Columns("VDESCRIPCIONUBICACION")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnITFI = New Global.System.Data.DataColumn("ITFI", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnITFI)
            Me.columnINUMEROCONTEO = New Global.System.Data.DataColumn("INUMEROCONTEO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINUMEROCONTEO)
            Me.columnIUBICACION = New Global.System.Data.DataColumn("IUBICACION", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIUBICACION)
            Me.columnIUSUARIO = New Global.System.Data.DataColumn("IUSUARIO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIUSUARIO)
            Me.columnIPRODUCTO = New Global.System.Data.DataColumn("IPRODUCTO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPRODUCTO)
            Me.columnVCODBARRA = New Global.System.Data.DataColumn("VCODBARRA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVCODBARRA)
            Me.columnVDESCRIPCIONPRODUCTO = New Global.System.Data.DataColumn("VDESCRIPCIONPRODUCTO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDESCRIPCIONPRODUCTO)
            Me.columnILOTE = New Global.System.Data.DataColumn("ILOTE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnILOTE)
            Me.columnVLOTE = New Global.System.Data.DataColumn("VLOTE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVLOTE)
            Me.columnDFECHAEXP = New Global.System.Data.DataColumn("DFECHAEXP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDFECHAEXP)
            Me.columnNCOSTOBRUTO = New Global.System.Data.DataColumn("NCOSTOBRUTO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNCOSTOBRUTO)
            Me.columnNCOSTONETO = New Global.System.Data.DataColumn("NCOSTONETO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNCOSTONETO)
            Me.columnNPRECIO = New Global.System.Data.DataColumn("NPRECIO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNPRECIO)
            Me.columnICANTIDAD = New Global.System.Data.DataColumn("ICANTIDAD", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICANTIDAD)
            Me.columnBREGULADO = New Global.System.Data.DataColumn("BREGULADO", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBREGULADO)
            Me.columnTESTATUS = New Global.System.Data.DataColumn("TESTATUS", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTESTATUS)
            Me.columnVDESCRIPCIONUBICACION = New Global.System.Data.DataColumn("VDESCRIPCIONUBICACION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDESCRIPCIONUBICACION)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnITFI, Me.columnINUMEROCONTEO, Me.columnIUBICACION, Me.columnIUSUARIO, Me.columnIPRODUCTO, Me.columnILOTE}, true))
            Me.columnITFI.AllowDBNull = false
            Me.columnINUMEROCONTEO.AllowDBNull = false
            Me.columnIUBICACION.AllowDBNull = false
            Me.columnIUSUARIO.AllowDBNull = false
            Me.columnIPRODUCTO.AllowDBNull = false
            Me.columnVCODBARRA.AllowDBNull = false
            Me.columnVCODBARRA.MaxLength = 20
            Me.columnVDESCRIPCIONPRODUCTO.MaxLength = 200
            Me.columnILOTE.AllowDBNull = false
            Me.columnVLOTE.AllowDBNull = false
            Me.columnVLOTE.MaxLength = 10
            Me.columnDFECHAEXP.AllowDBNull = false
            Me.columnDFECHAEXP.MaxLength = 10
            Me.columnNCOSTOBRUTO.AllowDBNull = false
            Me.columnNCOSTONETO.AllowDBNull = false
            Me.columnNPRECIO.AllowDBNull = false
            Me.columnICANTIDAD.AllowDBNull = false
            Me.columnBREGULADO.AllowDBNull = false
            Me.columnTESTATUS.AllowDBNull = false
            Me.columnVDESCRIPCIONUBICACION.AllowDBNull = false
            Me.columnVDESCRIPCIONUBICACION.MaxLength = 75
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewUSP_CONCONTEOUBICACIONTFIDETRow() As USP_CONCONTEOUBICACIONTFIDETRow
            Return CType(Me.NewRow,USP_CONCONTEOUBICACIONTFIDETRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New USP_CONCONTEOUBICACIONTFIDETRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(USP_CONCONTEOUBICACIONTFIDETRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.USP_CONCONTEOUBICACIONTFIDETRowChangedEvent) Is Nothing) Then
                RaiseEvent USP_CONCONTEOUBICACIONTFIDETRowChanged(Me, New USP_CONCONTEOUBICACIONTFIDETRowChangeEvent(CType(e.Row,USP_CONCONTEOUBICACIONTFIDETRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.USP_CONCONTEOUBICACIONTFIDETRowChangingEvent) Is Nothing) Then
                RaiseEvent USP_CONCONTEOUBICACIONTFIDETRowChanging(Me, New USP_CONCONTEOUBICACIONTFIDETRowChangeEvent(CType(e.Row,USP_CONCONTEOUBICACIONTFIDETRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
