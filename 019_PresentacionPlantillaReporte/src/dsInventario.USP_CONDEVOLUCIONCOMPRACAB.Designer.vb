Partial Public Class dsInventario
    Inherits Global.System.Data.DataSet
    
    Partial Public Class USP_CONDEVOLUCIONCOMPRACABDataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_CONDEVOLUCIONCOMPRACABRow)
        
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
        Public ReadOnly Property IDEVOLUCIONCOMPRAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDEVOLUCIONCOMPRA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ICOMPRAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICOMPRA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VNOTAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVNOTA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DFECHANOTAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDFECHANOTA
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
        Public ReadOnly Property NMONTOTOTALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNMONTOTOTAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NMONTOGRAVADOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNMONTOGRAVADO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NMONTOEXENTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNMONTOEXENTO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NMONTOALICUOTAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNMONTOALICUOTA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DFECHAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDFECHA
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
        Public ReadOnly Property ICOMPRA1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnICOMPRA1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IFACTURAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIFACTURA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DFECHAFACColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDFECHAFAC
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
        Public ReadOnly Property PROVEEDORColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROVEEDOR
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As USP_CONDEVOLUCIONCOMPRACABRow
            Get
                Return CType(Me.Rows(index),USP_CONDEVOLUCIONCOMPRACABRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddUSP_CONDEVOLUCIONCOMPRACABRow(ByVal row As USP_CONDEVOLUCIONCOMPRACABRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddUSP_CONDEVOLUCIONCOMPRACABRow( _
                    ByVal IDEVOLUCIONCOMPRA As Integer,  _
                    ByVal ICOMPRA As Integer,  _
                    ByVal VNOTA As String,  _
                    ByVal DFECHANOTA As Date,  _
                    ByVal TESTATUS As Byte,  _
                    ByVal NMONTOTOTAL As Decimal,  _
                    ByVal NMONTOGRAVADO As Decimal,  _
                    ByVal NMONTOEXENTO As Decimal,  _
                    ByVal NMONTOALICUOTA As Decimal,  _
                    ByVal DFECHA As Date,  _
                    ByVal BACTIVO As Boolean,  _
                    ByVal DACTREG As Date,  _
                    ByVal DULTSIN As Date,  _
                    ByVal IFACTURA As Integer,  _
                    ByVal DFECHAFAC As Date,  _
                    ByVal PROVEEDOR As String) As USP_CONDEVOLUCIONCOMPRACABRow
            Dim rowUSP_CONDEVOLUCIONCOMPRACABRow As USP_CONDEVOLUCIONCOMPRACABRow = CType(Me.NewRow,USP_CONDEVOLUCIONCOMPRACABRow)
            Dim columnValuesArray() As Object = New Object() {IDEVOLUCIONCOMPRA, ICOMPRA, VNOTA, DFECHANOTA, TESTATUS, NMONTOTOTAL, NMONTOGRAVADO, NMONTOEXENTO, NMONTOALICUOTA, DFECHA, BACTIVO, DACTREG, DULTSIN, Nothing, IFACTURA, DFECHAFAC, Nothing, PROVEEDOR}
            rowUSP_CONDEVOLUCIONCOMPRACABRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowUSP_CONDEVOLUCIONCOMPRACABRow)
            Return rowUSP_CONDEVOLUCIONCOMPRACABRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByIDEVOLUCIONCOMPRAICOMPRA1IPROVEEDOR(ByVal IDEVOLUCIONCOMPRA As Integer, ByVal ICOMPRA1 As Integer, ByVal IPROVEEDOR As Integer) As USP_CONDEVOLUCIONCOMPRACABRow
            Return CType(Me.Rows.Find(New Object() {IDEVOLUCIONCOMPRA, ICOMPRA1, IPROVEEDOR}),USP_CONDEVOLUCIONCOMPRACABRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As USP_CONDEVOLUCIONCOMPRACABDataTable = CType(MyBase.Clone,USP_CONDEVOLUCIONCOMPRACABDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New USP_CONDEVOLUCIONCOMPRACABDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIDEVOLUCIONCOMPRA = MyBase.Columns("IDEVOLUCIONCOMPRA")
            Me.columnICOMPRA = MyBase.Columns("ICOMPRA")
            Me.columnVNOTA = MyBase.Columns("VNOTA")
            Me.columnDFECHANOTA = MyBase.Columns("DFECHANOTA")
            Me.columnTESTATUS = MyBase.Columns("TESTATUS")
            Me.columnNMONTOTOTAL = MyBase.Columns("NMONTOTOTAL")
            Me.columnNMONTOGRAVADO = MyBase.Columns("NMONTOGRAVADO")
            Me.columnNMONTOEXENTO = MyBase.Columns("NMONTOEXENTO")
            Me.columnNMONTOALICUOTA = MyBase.Columns("NMONTOALICUOTA")
            Me.columnDFECHA = MyBase.Columns("DFECHA")
            Me.columnBACTIVO = MyBase.Columns("BACTIVO")
            Me.columnDACTREG = MyBase.Columns("DACTREG")
            Me.columnDULTSIN = MyBase.Columns("DULTSIN")
            Me.columnICOMPRA1 = MyBase.Columns("ICOMPRA1")
            Me.columnIFACTURA = MyBase.Columns("IFACTURA")
            Me.columnDFECHAFAC = MyBase.Columns("DFECHAFAC")
            Me.columnIPROVEEDOR = MyBase.Columns("IPROVEEDOR")
            Me.columnPROVEEDOR = MyBase.Columns("PROVEEDOR")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnIDEVOLUCIONCOMPRA = New Global.System.Data.DataColumn("IDEVOLUCIONCOMPRA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDEVOLUCIONCOMPRA)
            Me.columnICOMPRA = New Global.System.Data.DataColumn("ICOMPRA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICOMPRA)
            Me.columnVNOTA = New Global.System.Data.DataColumn("VNOTA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVNOTA)
            Me.columnDFECHANOTA = New Global.System.Data.DataColumn("DFECHANOTA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDFECHANOTA)
            Me.columnTESTATUS = New Global.System.Data.DataColumn("TESTATUS", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTESTATUS)
            Me.columnNMONTOTOTAL = New Global.System.Data.DataColumn("NMONTOTOTAL", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNMONTOTOTAL)
            Me.columnNMONTOGRAVADO = New Global.System.Data.DataColumn("NMONTOGRAVADO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNMONTOGRAVADO)
            Me.columnNMONTOEXENTO = New Global.System.Data.DataColumn("NMONTOEXENTO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNMONTOEXENTO)
            Me.columnNMONTOALICUOTA = New Global.System.Data.DataColumn("NMONTOALICUOTA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNMONTOALICUOTA)
            Me.columnDFECHA = New Global.System.Data.DataColumn("DFECHA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDFECHA)
            Me.columnBACTIVO = New Global.System.Data.DataColumn("BACTIVO", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBACTIVO)
            Me.columnDACTREG = New Global.System.Data.DataColumn("DACTREG", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDACTREG)
            Me.columnDULTSIN = New Global.System.Data.DataColumn("DULTSIN", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDULTSIN)
            Me.columnICOMPRA1 = New Global.System.Data.DataColumn("ICOMPRA1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICOMPRA1)
            Me.columnIFACTURA = New Global.System.Data.DataColumn("IFACTURA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIFACTURA)
            Me.columnDFECHAFAC = New Global.System.Data.DataColumn("DFECHAFAC", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDFECHAFAC)
            Me.columnIPROVEEDOR = New Global.System.Data.DataColumn("IPROVEEDOR", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPROVEEDOR)
            Me.columnPROVEEDOR = New Global.System.Data.DataColumn("PROVEEDOR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROVEEDOR)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDEVOLUCIONCOMPRA, Me.columnICOMPRA1, Me.columnIPROVEEDOR}, true))
            Me.columnIDEVOLUCIONCOMPRA.AllowDBNull = false
            Me.columnICOMPRA.AllowDBNull = false
            Me.columnVNOTA.AllowDBNull = false
            Me.columnVNOTA.MaxLength = 20
            Me.columnDFECHANOTA.AllowDBNull = false
            Me.columnTESTATUS.AllowDBNull = false
            Me.columnNMONTOTOTAL.AllowDBNull = false
            Me.columnNMONTOGRAVADO.AllowDBNull = false
            Me.columnNMONTOEXENTO.AllowDBNull = false
            Me.columnNMONTOALICUOTA.AllowDBNull = false
            Me.columnDFECHA.AllowDBNull = false
            Me.columnBACTIVO.AllowDBNull = false
            Me.columnDACTREG.AllowDBNull = false
            Me.columnDULTSIN.AllowDBNull = false
            Me.columnICOMPRA1.AutoIncrement = true
            Me.columnICOMPRA1.AllowDBNull = false
            Me.columnICOMPRA1.ReadOnly = true
            Me.columnIFACTURA.AllowDBNull = false
            Me.columnDFECHAFAC.AllowDBNull = false
            Me.columnIPROVEEDOR.AutoIncrement = true
            Me.columnIPROVEEDOR.AllowDBNull = false
            Me.columnIPROVEEDOR.ReadOnly = true
            Me.columnPROVEEDOR.AllowDBNull = false
            Me.columnPROVEEDOR.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewUSP_CONDEVOLUCIONCOMPRACABRow() As USP_CONDEVOLUCIONCOMPRACABRow
            Return CType(Me.NewRow,USP_CONDEVOLUCIONCOMPRACABRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New USP_CONDEVOLUCIONCOMPRACABRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(USP_CONDEVOLUCIONCOMPRACABRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.USP_CONDEVOLUCIONCOMPRACABRowChangedEvent) Is Nothing) Then
                RaiseEvent USP_CONDEVOLUCIONCOMPRACABRowChanged(Me, New USP_CONDEVOLUCIONCOMPRACABRowChangeEvent(CType(e.Row,USP_CONDEVOLUCIONCOMPRACABRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.USP_CONDEVOLUCIONCOMPRACABRowChangingEvent) Is Nothing) Then
                RaiseEvent USP_CONDEVOLUCIONCOMPRACABRowChanging(Me, New USP_CONDEVOLUCIONCOMPRACABRowChangeEvent(CType(e.Row,USP_CONDEVOLUCIONCOMPRACABRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.USP_CONDEVOLUCIONCOMPRACABRowDeletedEvent) Is Nothing) Then
                RaiseEvent USP_CONDEVOLUCIONCOMPRACABRowDeleted(Me, New USP_CONDEVOLUCIONCOMPRACABRowChangeEvent(CType(e.Row,USP_CONDEVOLUCIONCOMPRACABRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.USP_CONDEVOLUCIONCOMPRACABRowDeletingEvent) Is Nothing) Then
                RaiseEvent USP_CONDEVOLUCIONCOMPRACABRowDeleting(Me, New USP_CONDEVOLUCIONCOMPRACABRowChangeEvent(CType(e.Row,USP_CONDEVOLUCIONCOMPRACABRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
