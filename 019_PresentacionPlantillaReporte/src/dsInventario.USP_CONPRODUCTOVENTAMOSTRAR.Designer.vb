Option Strict Off
Option Explicit On

Partial Public Class dsInventario
    Inherits Global.System.Data.DataSet
    
    Partial Public Class USP_CONPRODUCTOVENTAMOSTRARDataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_CONPRODUCTOVENTAMOSTRARRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IUNIDADMANEJOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIUNIDADMANEJO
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
        Public ReadOnly Property ICANTIDADColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICANTIDAD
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
        Public ReadOnly Property NCOSTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNCOSTO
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
        Public ReadOnly Property NPRECIO_ANTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNPRECIO_ANT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NRENTABILIDADColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNRENTABILIDAD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IPRIORIDADColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIPRIORIDAD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DCTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDCTO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GANANCIAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGANANCIA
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As USP_CONPRODUCTOVENTAMOSTRARRow
            Get
                Return CType(Me.Rows(index),USP_CONPRODUCTOVENTAMOSTRARRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddUSP_CONPRODUCTOVENTAMOSTRARRow(ByVal row As USP_CONPRODUCTOVENTAMOSTRARRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddUSP_CONPRODUCTOVENTAMOSTRARRow( _
                    ByVal IPRODUCTO As Integer,  _
                    ByVal IFABRICANTE As Integer,  _
                    ByVal FABRICANTE As String,  _
                    ByVal VREFERENCIA As String,  _
                    ByVal VDESCRIPCION As String,  _
                    ByVal VCODBARRA As String,  _
                    ByVal ICLASE As Integer,  _
                    ByVal CLASE As String,  _
                    ByVal ITIPO As Integer,  _
                    ByVal TIPO As String,  _
                    ByVal IPRESENTACION As Integer,  _
                    ByVal PRESENTACION As String,  _
                    ByVal IPRINCIPIOACTIVO As Integer,  _
                    ByVal PRINCIPIOACTIVO As String,  _
                    ByVal IALICUOTA As Integer,  _
                    ByVal NALICUOTA As Decimal,  _
                    ByVal ISTOCKMIN As Integer,  _
                    ByVal ISTOCKMAX As Integer,  _
                    ByVal TFALLA As Byte,  _
                    ByVal TREPOSICION As Byte,  _
                    ByVal IUNIDADMANEJO As Integer,  _
                    ByVal BACTIVO As Boolean,  _
                    ByVal DACTREG As Date,  _
                    ByVal DULTSIN As Date,  _
                    ByVal ICANTIDAD As Integer,  _
                    ByVal NPRECIO As Decimal,  _
                    ByVal NCOSTO As Decimal,  _
                    ByVal NCOSTOBRUTO As Decimal,  _
                    ByVal NCOSTONETO As Decimal,  _
                    ByVal NPRECIO_ANT As Decimal,  _
                    ByVal NRENTABILIDAD As Decimal,  _
                    ByVal IPRIORIDAD As Integer,  _
                    ByVal DCTO As Decimal,  _
                    ByVal GANANCIA As Decimal) As USP_CONPRODUCTOVENTAMOSTRARRow
            Dim rowUSP_CONPRODUCTOVENTAMOSTRARRow As USP_CONPRODUCTOVENTAMOSTRARRow = CType(Me.NewRow,USP_CONPRODUCTOVENTAMOSTRARRow)
            Dim columnValuesArray() As Object = New Object() {IPRODUCTO, IFABRICANTE, FABRICANTE, VREFERENCIA, VDESCRIPCION, VCODBARRA, ICLASE, CLASE, ITIPO, TIPO, IPRESENTACION, PRESENTACION, IPRINCIPIOACTIVO, PRINCIPIOACTIVO, IALICUOTA, NALICUOTA, ISTOCKMIN, ISTOCKMAX, TFALLA, TREPOSICION, IUNIDADMANEJO, BACTIVO, DACTREG, DULTSIN, ICANTIDAD, NPRECIO, NCOSTO, NCOSTOBRUTO, NCOSTONETO, NPRECIO_ANT, NRENTABILIDAD, IPRIORIDAD, DCTO, GANANCIA}
            rowUSP_CONPRODUCTOVENTAMOSTRARRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowUSP_CONPRODUCTOVENTAMOSTRARRow)
            Return rowUSP_CONPRODUCTOVENTAMOSTRARRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As USP_CONPRODUCTOVENTAMOSTRARDataTable = CType(MyBase.Clone,USP_CONPRODUCTOVENTAMOSTRARDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New USP_CONPRODUCTOVENTAMOSTRARDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIPRODUCTO = MyBase.Columns("IPRODUCTO")
            Me.columnIFABRICANTE = MyBase.Columns("IFABRICANTE")
            Me.columnFABRICANTE = MyBase.Columns("FABRICANTE")
            Me.columnVREFERENCIA = MyBase.Columns("VREFERENCIA")
            Me.columnVDESCRIPCION = MyBase.Columns("VDESCRIPCION")
            Me.columnVCODBARRA = MyBase.Columns("VCODBARRA")
            Me.columnICLASE = MyBase.Columns("ICLASE")
            Me.columnCLASE = MyBase.Columns("CLASE")
            Me.columnITIPO = MyBase.Columns("ITIPO")
            Me.columnTIPO = MyBase.Columns("TIPO")
            Me.columnIPRESENTACION = MyBase.Columns("IPRESENTACION")
            Me.columnPRESENTACION = MyBase.Columns("PRESENTACION")
            Me.columnIPRINCIPIOACTIVO = MyBase.Columns("IPRINCIPIOACTIVO")
            Me.columnPRINCIPIOACTIVO = MyBase.Columns("PRINCIPIOACTIVO")
            Me.columnIALICUOTA = MyBase.Columns("IALICUOTA")
            Me.columnNALICUOTA = MyBase.Columns("NALICUOTA")
            Me.columnISTOCKMIN = MyBase.Columns("ISTOCKMIN")
            Me.columnISTOCKMAX = MyBase.Columns("ISTOCKMAX")
            Me.columnTFALLA = MyBase.Columns("TFALLA")
            Me.columnTREPOSICION = MyBase.Columns("TREPOSICION")
            Me.columnIUNIDADMANEJO = MyBase.Columns("IUNIDADMANEJO")
            Me.columnBACTIVO = MyBase.Columns("BACTIVO")
            Me.columnDACTREG = MyBase.Columns("DACTREG")
            Me.columnDULTSIN = MyBase.Columns("DULTSIN")
            Me.columnICANTIDAD = MyBase.Columns("ICANTIDAD")
            Me.columnNPRECIO = MyBase.Columns("NPRECIO")
            Me.columnNCOSTO = MyBase.Columns("NCOSTO")
            Me.columnNCOSTOBRUTO = MyBase.Columns("NCOSTOBRUTO")
            Me.columnNCOSTONETO = MyBase.Columns("NCOSTONETO")
            Me.columnNPRECIO_ANT = MyBase.Columns("NPRECIO_ANT")
            Me.columnNRENTABILIDAD = MyBase.Columns("NRENTABILIDAD")
            Me.columnIPRIORIDAD = MyBase.Columns("IPRIORIDAD")
            Me.columnDCTO = MyBase.Columns("DCTO")
            Me.columnGANANCIA = MyBase.Columns("GANANCIA")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnIPRODUCTO = New Global.System.Data.DataColumn("IPRODUCTO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPRODUCTO)
            Me.columnIFABRICANTE = New Global.System.Data.DataColumn("IFABRICANTE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIFABRICANTE)
            Me.columnFABRICANTE = New Global.System.Data.DataColumn("FABRICANTE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFABRICANTE)
            Me.columnVREFERENCIA = New Global.System.Data.DataColumn("VREFERENCIA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVREFERENCIA)
            Me.columnVDESCRIPCION = New Global.System.Data.DataColumn("VDESCRIPCION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDESCRIPCION)
            Me.columnVCODBARRA = New Global.System.Data.DataColumn("VCODBARRA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVCODBARRA)
            Me.columnICLASE = New Global.System.Data.DataColumn("ICLASE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICLASE)
            Me.columnCLASE = New Global.System.Data.DataColumn("CLASE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCLASE)
            Me.columnITIPO = New Global.System.Data.DataColumn("ITIPO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnITIPO)
            Me.columnTIPO = New Global.System.Data.DataColumn("TIPO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTIPO)
            Me.columnIPRESENTACION = New Global.System.Data.DataColumn("IPRESENTACION", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPRESENTACION)
            Me.columnPRESENTACION = New Global.System.Data.DataColumn("PRESENTACION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPRESENTACION)
            Me.columnIPRINCIPIOACTIVO = New Global.System.Data.DataColumn("IPRINCIPIOACTIVO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPRINCIPIOACTIVO)
            Me.columnPRINCIPIOACTIVO = New Global.System.Data.DataColumn("PRINCIPIOACTIVO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPRINCIPIOACTIVO)
            Me.columnIALICUOTA = New Global.System.Data.DataColumn("IALICUOTA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIALICUOTA)
            Me.columnNALICUOTA = New Global.System.Data.DataColumn("NALICUOTA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNALICUOTA)
            Me.columnISTOCKMIN = New Global.System.Data.DataColumn("ISTOCKMIN", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISTOCKMIN)
            Me.columnISTOCKMAX = New Global.System.Data.DataColumn("ISTOCKMAX", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISTOCKMAX)
            Me.columnTFALLA = New Global.System.Data.DataColumn("TFALLA", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTFALLA)
            Me.columnTREPOSICION = New Global.System.Data.DataColumn("TREPOSICION", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTREPOSICION)
            Me.columnIUNIDADMANEJO = New Global.System.Data.DataColumn("IUNIDADMANEJO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIUNIDADMANEJO)
            Me.columnBACTIVO = New Global.System.Data.DataColumn("BACTIVO", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBACTIVO)
            Me.columnDACTREG = New Global.System.Data.DataColumn("DACTREG", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDACTREG)
            Me.columnDULTSIN = New Global.System.Data.DataColumn("DULTSIN", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDULTSIN)
            Me.columnICANTIDAD = New Global.System.Data.DataColumn("ICANTIDAD", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICANTIDAD)
            Me.columnNPRECIO = New Global.System.Data.DataColumn("NPRECIO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNPRECIO)
            Me.columnNCOSTO = New Global.System.Data.DataColumn("NCOSTO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNCOSTO)
            Me.columnNCOSTOBRUTO = New Global.System.Data.DataColumn("NCOSTOBRUTO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNCOSTOBRUTO)
            Me.columnNCOSTONETO = New Global.System.Data.DataColumn("NCOSTONETO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNCOSTONETO)
            Me.columnNPRECIO_ANT = New Global.System.Data.DataColumn("NPRECIO_ANT", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNPRECIO_ANT)
            Me.columnNRENTABILIDAD = New Global.System.Data.DataColumn("NRENTABILIDAD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNRENTABILIDAD)
            Me.columnIPRIORIDAD = New Global.System.Data.DataColumn("IPRIORIDAD", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPRIORIDAD)
            Me.columnDCTO = New Global.System.Data.DataColumn("DCTO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDCTO)
            Me.columnGANANCIA = New Global.System.Data.DataColumn("GANANCIA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGANANCIA)
            Me.columnIPRODUCTO.AllowDBNull = false
            Me.columnIFABRICANTE.AllowDBNull = false
            Me.columnFABRICANTE.AllowDBNull = false
            Me.columnFABRICANTE.MaxLength = 100
            Me.columnVREFERENCIA.AllowDBNull = false
            Me.columnVREFERENCIA.MaxLength = 40
            Me.columnVDESCRIPCION.ReadOnly = true
            Me.columnVDESCRIPCION.MaxLength = 2147483647
            Me.columnVCODBARRA.AllowDBNull = false
            Me.columnVCODBARRA.MaxLength = 20
            Me.columnICLASE.AllowDBNull = false
            Me.columnCLASE.AllowDBNull = false
            Me.columnCLASE.MaxLength = 100
            Me.columnITIPO.AllowDBNull = false
            Me.columnTIPO.AllowDBNull = false
            Me.columnTIPO.MaxLength = 100
            Me.columnIPRESENTACION.AllowDBNull = false
            Me.columnPRESENTACION.AllowDBNull = false
            Me.columnPRESENTACION.MaxLength = 100
            Me.columnIPRINCIPIOACTIVO.AllowDBNull = false
            Me.columnPRINCIPIOACTIVO.AllowDBNull = false
            Me.columnPRINCIPIOACTIVO.MaxLength = 100
            Me.columnIALICUOTA.ReadOnly = true
            Me.columnNALICUOTA.ReadOnly = true
            Me.columnISTOCKMIN.AllowDBNull = false
            Me.columnISTOCKMAX.AllowDBNull = false
            Me.columnTFALLA.AllowDBNull = false
            Me.columnTREPOSICION.AllowDBNull = false
            Me.columnIUNIDADMANEJO.AllowDBNull = false
            Me.columnBACTIVO.AllowDBNull = false
            Me.columnDACTREG.AllowDBNull = false
            Me.columnDULTSIN.AllowDBNull = false
            Me.columnICANTIDAD.ReadOnly = true
            Me.columnNPRECIO.ReadOnly = true
            Me.columnNCOSTO.ReadOnly = true
            Me.columnNCOSTOBRUTO.ReadOnly = true
            Me.columnNCOSTONETO.ReadOnly = true
            Me.columnNPRECIO_ANT.ReadOnly = true
            Me.columnNRENTABILIDAD.ReadOnly = true
            Me.columnIPRIORIDAD.AllowDBNull = false
            Me.columnDCTO.ReadOnly = true
            Me.columnGANANCIA.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewUSP_CONPRODUCTOVENTAMOSTRARRow() As USP_CONPRODUCTOVENTAMOSTRARRow
            Return CType(Me.NewRow,USP_CONPRODUCTOVENTAMOSTRARRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New USP_CONPRODUCTOVENTAMOSTRARRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(USP_CONPRODUCTOVENTAMOSTRARRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.USP_CONPRODUCTOVENTAMOSTRARRowChangedEvent) Is Nothing) Then
                RaiseEvent USP_CONPRODUCTOVENTAMOSTRARRowChanged(Me, New USP_CONPRODUCTOVENTAMOSTRARRowChangeEvent(CType(e.Row,USP_CONPRODUCTOVENTAMOSTRARRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
