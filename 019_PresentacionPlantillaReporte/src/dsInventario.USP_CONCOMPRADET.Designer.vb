Option Strict Off
Option Explicit On

Partial Public Class dsInventario
    Inherits Global.System.Data.DataSet
    
    Partial Public Class USP_CONCOMPRADETDataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_CONCOMPRADETRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "USP_CONCOMPRADET"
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
        Public ReadOnly Property ICOMPRADETColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICOMPRADET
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
        Public ReadOnly Property IPRODUCTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIPRODUCTO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ICANTIDADFACColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICANTIDADFAC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ICANTIDADRECColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICANTIDADREC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ICANTIDADDEVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICANTIDADDEV
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ICANTIDADOCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICANTIDADOC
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
        Public ReadOnly Property NMONTODCTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNMONTODCTO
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
        Public ReadOnly Property NALICUOTAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNALICUOTA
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
        Public ReadOnly Property NPRECIOCOMPRAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNPRECIOCOMPRA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NPRECIOLISTAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNPRECIOLISTA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NSUBTOTALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNSUBTOTAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BTROQUELADOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBTROQUELADO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NCOSTOLOTEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNCOSTOLOTE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NPRECIOLOTEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNPRECIOLOTE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BREPLICARCOSTOLOTEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBREPLICARCOSTOLOTE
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
        Public ReadOnly Property PRODUCTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPRODUCTO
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As USP_CONCOMPRADETRow
            Get
                Return CType(Me.Rows(index),USP_CONCOMPRADETRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddUSP_CONCOMPRADETRow(ByVal row As USP_CONCOMPRADETRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddUSP_CONCOMPRADETRow( _
                    ByVal ICOMPRA As Integer,  _
                    ByVal IPRODUCTO As Integer,  _
                    ByVal ICANTIDADFAC As Integer,  _
                    ByVal ICANTIDADREC As Integer,  _
                    ByVal ICANTIDADDEV As Integer,  _
                    ByVal ICANTIDADOC As Integer,  _
                    ByVal NCOSTOBRUTO As Decimal,  _
                    ByVal NMONTODCTO As Decimal,  _
                    ByVal NCOSTONETO As Decimal,  _
                    ByVal NALICUOTA As Decimal,  _
                    ByVal NMONTOALICUOTA As Decimal,  _
                    ByVal NPRECIOCOMPRA As Decimal,  _
                    ByVal NPRECIOLISTA As Decimal,  _
                    ByVal NSUBTOTAL As Decimal,  _
                    ByVal BTROQUELADO As Boolean,  _
                    ByVal NCOSTOLOTE As Decimal,  _
                    ByVal NPRECIOLOTE As Decimal,  _
                    ByVal BREPLICARCOSTOLOTE As Boolean,  _
                    ByVal BACTIVO As Boolean,  _
                    ByVal DACTREG As Date,  _
                    ByVal DULTSIN As Date,  _
                    ByVal PRODUCTO As String,  _
                    ByVal NPRECIO As Decimal) As USP_CONCOMPRADETRow
            Dim rowUSP_CONCOMPRADETRow As USP_CONCOMPRADETRow = CType(Me.NewRow,USP_CONCOMPRADETRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ICOMPRA, IPRODUCTO, ICANTIDADFAC, ICANTIDADREC, ICANTIDADDEV, ICANTIDADOC, NCOSTOBRUTO, NMONTODCTO, NCOSTONETO, NALICUOTA, NMONTOALICUOTA, NPRECIOCOMPRA, NPRECIOLISTA, NSUBTOTAL, BTROQUELADO, NCOSTOLOTE, NPRECIOLOTE, BREPLICARCOSTOLOTE, BACTIVO, DACTREG, DULTSIN, PRODUCTO, NPRECIO}
            rowUSP_CONCOMPRADETRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowUSP_CONCOMPRADETRow)
            Return rowUSP_CONCOMPRADETRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByICOMPRADET(ByVal ICOMPRADET As Integer) As USP_CONCOMPRADETRow
            Return CType(Me.Rows.Find(New Object() {ICOMPRADET}),USP_CONCOMPRADETRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As USP_CONCOMPRADETDataTable = CType(MyBase.Clone,USP_CONCOMPRADETDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New USP_CONCOMPRADETDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnICOMPRADET = MyBase.Columns("ICOMPRADET")
            Me.columnICOMPRA = MyBase.Columns("ICOMPRA")
            Me.columnIPRODUCTO = MyBase.Columns("IPRODUCTO")
            Me.columnICANTIDADFAC = MyBase.Columns("ICANTIDADFAC")
            Me.columnICANTIDADREC = MyBase.Columns("ICANTIDADREC")
            Me.columnICANTIDADDEV = MyBase.Columns("ICANTIDADDEV")
            Me.columnICANTIDADOC = MyBase.Columns("ICANTIDADOC")
            Me.columnNCOSTOBRUTO = MyBase.Columns("NCOSTOBRUTO")
            Me.columnNMONTODCTO = MyBase.Columns("NMONTODCTO")
            Me.columnNCOSTONETO = MyBase.Columns("NCOSTONETO")
            Me.columnNALICUOTA = MyBase.Columns("NALICUOTA")
            Me.columnNMONTOALICUOTA = MyBase.Columns("NMONTOALICUOTA")
            Me.columnNPRECIOCOMPRA = MyBase.Columns("NPRECIOCOMPRA")
            Me.columnNPRECIOLISTA = MyBase.Columns("NPRECIOLISTA")
            Me.columnNSUBTOTAL = MyBase.Columns("NSUBTOTAL")
            Me.columnBTROQUELADO = MyBase.Columns("BTROQUELADO")
            Me.columnNCOSTOLOTE = MyBase.Columns("NCOSTOLOTE")
            Me.columnNPRECIOLOTE = MyBase.Columns("NPRECIOLOTE")
            Me.columnBREPLICARCOSTOLOTE = MyBase.Columns("BREPLICARCOSTOLOTE")
            Me.columnBACTIVO = MyBase.Columns("BACTIVO")
            Me.columnDACTREG = MyBase.Columns("DACTREG")
            Me.columnDULTSIN = MyBase.Columns("DULTSIN")
            Me.columnPRODUCTO = MyBase.Columns("PRODUCTO")
            Me.columnNPRECIO = MyBase.Columns("NPRECIO")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnICOMPRADET = New Global.System.Data.DataColumn("ICOMPRADET", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICOMPRADET)
            Me.columnICOMPRA = New Global.System.Data.DataColumn("ICOMPRA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICOMPRA)
            Me.columnIPRODUCTO = New Global.System.Data.DataColumn("IPRODUCTO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPRODUCTO)
            Me.columnICANTIDADFAC = New Global.System.Data.DataColumn("ICANTIDADFAC", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICANTIDADFAC)
            Me.columnICANTIDADREC = New Global.System.Data.DataColumn("ICANTIDADREC", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICANTIDADREC)
            Me.columnICANTIDADDEV = New Global.System.Data.DataColumn("ICANTIDADDEV", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICANTIDADDEV)
            Me.columnICANTIDADOC = New Global.System.Data.DataColumn("ICANTIDADOC", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICANTIDADOC)
            Me.columnNCOSTOBRUTO = New Global.System.Data.DataColumn("NCOSTOBRUTO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNCOSTOBRUTO)
            Me.columnNMONTODCTO = New Global.System.Data.DataColumn("NMONTODCTO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNMONTODCTO)
            Me.columnNCOSTONETO = New Global.System.Data.DataColumn("NCOSTONETO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNCOSTONETO)
            Me.columnNALICUOTA = New Global.System.Data.DataColumn("NALICUOTA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNALICUOTA)
            Me.columnNMONTOALICUOTA = New Global.System.Data.DataColumn("NMONTOALICUOTA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNMONTOALICUOTA)
            Me.columnNPRECIOCOMPRA = New Global.System.Data.DataColumn("NPRECIOCOMPRA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNPRECIOCOMPRA)
            Me.columnNPRECIOLISTA = New Global.System.Data.DataColumn("NPRECIOLISTA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNPRECIOLISTA)
            Me.columnNSUBTOTAL = New Global.System.Data.DataColumn("NSUBTOTAL", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNSUBTOTAL)
            Me.columnBTROQUELADO = New Global.System.Data.DataColumn("BTROQUELADO", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBTROQUELADO)
            Me.columnNCOSTOLOTE = New Global.System.Data.DataColumn("NCOSTOLOTE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNCOSTOLOTE)
            Me.columnNPRECIOLOTE = New Global.System.Data.DataColumn("NPRECIOLOTE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNPRECIOLOTE)
            Me.columnBREPLICARCOSTOLOTE = New Global.System.Data.DataColumn("BREPLICARCOSTOLOTE", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBREPLICARCOSTOLOTE)
            Me.columnBACTIVO = New Global.System.Data.DataColumn("BACTIVO", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBACTIVO)
            Me.columnDACTREG = New Global.System.Data.DataColumn("DACTREG", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDACTREG)
            Me.columnDULTSIN = New Global.System.Data.DataColumn("DULTSIN", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDULTSIN)
            Me.columnPRODUCTO = New Global.System.Data.DataColumn("PRODUCTO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPRODUCTO)
            Me.columnNPRECIO = New Global.System.Data.DataColumn("NPRECIO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNPRECIO)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnICOMPRADET}, true))
            Me.columnICOMPRADET.AutoIncrement = true
            Me.columnICOMPRADET.AllowDBNull = false
            Me.columnICOMPRADET.ReadOnly = true
            Me.columnICOMPRADET.Unique = true
            Me.columnICOMPRA.AllowDBNull = false
            Me.columnIPRODUCTO.AllowDBNull = false
            Me.columnICANTIDADFAC.AllowDBNull = false
            Me.columnICANTIDADREC.AllowDBNull = false
            Me.columnICANTIDADDEV.AllowDBNull = false
            Me.columnICANTIDADOC.AllowDBNull = false
            Me.columnNCOSTOBRUTO.AllowDBNull = false
            Me.columnNMONTODCTO.AllowDBNull = false
            Me.columnNCOSTONETO.ReadOnly = true
            Me.columnNALICUOTA.AllowDBNull = false
            Me.columnNMONTOALICUOTA.ReadOnly = true
            Me.columnNPRECIOCOMPRA.AllowDBNull = false
            Me.columnNPRECIOLISTA.AllowDBNull = false
            Me.columnNSUBTOTAL.ReadOnly = true
            Me.columnBTROQUELADO.AllowDBNull = false
            Me.columnNCOSTOLOTE.AllowDBNull = false
            Me.columnNPRECIOLOTE.AllowDBNull = false
            Me.columnBREPLICARCOSTOLOTE.AllowDBNull = false
            Me.columnBACTIVO.AllowDBNull = false
            Me.columnDACTREG.AllowDBNull = false
            Me.columnDULTSIN.AllowDBNull = false
            Me.columnPRODUCTO.MaxLength = 200
            Me.columnNPRECIO.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewUSP_CONCOMPRADETRow() As USP_CONCOMPRADETRow
            Return CType(Me.NewRow,USP_CONCOMPRADETRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New USP_CONCOMPRADETRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(USP_CONCOMPRADETRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.USP_CONCOMPRADETRowChangedEvent) Is Nothing) Then
                RaiseEvent USP_CONCOMPRADETRowChanged(Me, New USP_CONCOMPRADETRowChangeEvent(CType(e.Row,USP_CONCOMPRADETRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
