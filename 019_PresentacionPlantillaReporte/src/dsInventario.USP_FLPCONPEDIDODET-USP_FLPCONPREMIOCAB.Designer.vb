Option Strict Off
Option Explicit On

Partial Public Class dsInventario
    Inherits Global.System.Data.DataSet
    
    Partial Public Class USP_FLPCONPEDIDODETDataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_FLPCONPEDIDODETRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_FLPCONPEDIDODETRowDeleted As USP_FLPCONPEDIDODETRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddUSP_FLPCONPEDIDODETRow(ByVal row As USP_FLPCONPEDIDODETRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddUSP_FLPCONPEDIDODETRow(ByVal IPEDIDO As Integer, ByVal IPRODUCTO As Integer, ByVal VCODIGO As String, ByVal VCODIGOBARRAS As String, ByVal VDESCRIPCION As String, ByVal VTIPO As String, ByVal NMARGENFARMACIA As Decimal, ByVal NMARGENDROGUERIA As Decimal, ByVal BIMPUESTO As Boolean, ByVal NIMPUESTO As Decimal, ByVal ILABORATORIO As Integer, ByVal VLABORATORIO As String, ByVal VIMAGENLABORATORIO As String, ByVal ITRANSITO As Integer, ByVal BREGULADO As Boolean, ByVal BTROQUELADO As Boolean, ByVal BNUEVO As Boolean, ByVal BDESCONTINUADO As Boolean, ByVal BCADENAFRIO As Boolean, ByVal VCODIGOFAMILIA As String, ByVal ICANTIDADEMPAQUE As Integer, ByVal NDESCUENTOUFI As Decimal, ByVal DUFIHASTA As Date, ByVal IPUNTOSCOMERCIAL As Integer, ByVal DPUNTOSCOMERCIALDESDE As Date, ByVal DPUNTOSCOMERCIALHASTA As Date, ByVal IORIGINAL As Integer, ByVal IPROMOCION As Integer, ByVal IVOLUMEN As Integer, ByVal NPRECIO As Decimal, ByVal ICANTIDAD As Integer, ByVal NDESCUENTO As Decimal, ByVal NDESCUENTOEMPAQUE As Decimal, ByVal IEXISTENCIA As Integer, ByVal ICLASE As Integer, ByVal VCLASE As String, ByVal DACTREG As Date, ByVal DULTSIN As Date, ByVal IITEM As Integer, ByVal VIMAGEN As String) As USP_FLPCONPEDIDODETRow
            Dim rowUSP_FLPCONPEDIDODETRow As USP_FLPCONPEDIDODETRow = CType(Me.NewRow,USP_FLPCONPEDIDODETRow)
            Dim columnValuesArray() As Object = New Object() {IPEDIDO, IPRODUCTO, VCODIGO, VCODIGOBARRAS, VDESCRIPCION, VTIPO, NMARGENFARMACIA, NMARGENDROGUERIA, BIMPUESTO, NIMPUESTO, ILABORATORIO, VLABORATORIO, VIMAGENLABORATORIO, ITRANSITO, BREGULADO, BTROQUELADO, BNUEVO, BDESCONTINUADO, BCADENAFRIO, VCODIGOFAMILIA, ICANTIDADEMPAQUE, NDESCUENTOUFI, DUFIHASTA, IPUNTOSCOMERCIAL, DPUNTOSCOMERCIALDESDE, DPUNTOSCOMERCIALHASTA, IORIGINAL, IPROMOCION, IVOLUMEN, NPRECIO, ICANTIDAD, NDESCUENTO, NDESCUENTOEMPAQUE, IEXISTENCIA, ICLASE, VCLASE, DACTREG, DULTSIN, IITEM, VIMAGEN}
            rowUSP_FLPCONPEDIDODETRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowUSP_FLPCONPEDIDODETRow)
            Return rowUSP_FLPCONPEDIDODETRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByIPEDIDOIPRODUCTONPRECIO(ByVal IPEDIDO As Integer, ByVal IPRODUCTO As Integer, ByVal NPRECIO As Decimal) As USP_FLPCONPEDIDODETRow
            Return CType(Me.Rows.Find(New Object() {IPEDIDO, IPRODUCTO, NPRECIO}),USP_FLPCONPEDIDODETRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As USP_FLPCONPEDIDODETDataTable = CType(MyBase.Clone,USP_FLPCONPEDIDODETDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New USP_FLPCONPEDIDODETDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIPEDIDO = MyBase.Columns("IPEDIDO")
            Me.columnIPRODUCTO = MyBase.Columns("IPRODUCTO")
            Me.columnVCODIGO = MyBase.Columns("VCODIGO")
            Me.columnVCODIGOBARRAS = MyBase.Columns("VCODIGOBARRAS")
            Me.columnVDESCRIPCION = MyBase.Columns("VDESCRIPCION")
            Me.columnVTIPO = MyBase.Columns("VTIPO")
            Me.columnNMARGENFARMACIA = MyBase.Columns("NMARGENFARMACIA")
            Me.columnNMARGENDROGUERIA = MyBase.Columns("NMARGENDROGUERIA")
            Me.columnBIMPUESTO = MyBase.Columns("BIMPUESTO")
            Me.columnNIMPUESTO = MyBase.Columns("NIMPUESTO")
            Me.columnILABORATORIO = MyBase.Columns("ILABORATORIO")
            Me.columnVLABORATORIO = MyBase.Columns("VLABORATORIO")
            Me.columnVIMAGENLABORATORIO = MyBase.Columns("VIMAGENLABORATORIO")
            Me.columnITRANSITO = MyBase.Columns("ITRANSITO")
            Me.columnBREGULADO = MyBase.Columns("BREGULADO")
            Me.columnBTROQUELADO = MyBase.Columns("BTROQUELADO")
            Me.columnBNUEVO = MyBase.Columns("BNUEVO")
            Me.columnBDESCONTINUADO = MyBase.Columns("BDESCONTINUADO")
            Me.columnBCADENAFRIO = MyBase.Columns("BCADENAFRIO")
            Me.columnVCODIGOFAMILIA = MyBase.Columns("VCODIGOFAMILIA")
            Me.columnICANTIDADEMPAQUE = MyBase.Columns("ICANTIDADEMPAQUE")
            Me.columnNDESCUENTOUFI = MyBase.Columns("NDESCUENTOUFI")
            Me.columnDUFIHASTA = MyBase.Columns("DUFIHASTA")
            Me.columnIPUNTOSCOMERCIAL = MyBase.Columns("IPUNTOSCOMERCIAL")
            Me.columnDPUNTOSCOMERCIALDESDE = MyBase.Columns("DPUNTOSCOMERCIALDESDE")
            Me.columnDPUNTOSCOMERCIALHASTA = MyBase.Columns("DPUNTOSCOMERCIALHASTA")
            Me.columnIORIGINAL = MyBase.Columns("IORIGINAL")
            Me.columnIPROMOCION = MyBase.Columns("IPROMOCION")
            Me.columnIVOLUMEN = MyBase.Columns("IVOLUMEN")
            Me.columnNPRECIO = MyBase.Columns("NPRECIO")
            Me.columnICANTIDAD = MyBase.Columns("ICANTIDAD")
            Me.columnNDESCUENTO = MyBase.Columns("NDESCUENTO")
            Me.columnNDESCUENTOEMPAQUE = MyBase.Columns("NDESCUENTOEMPAQUE")
            Me.columnIEXISTENCIA = MyBase.Columns("IEXISTENCIA")
            Me.columnICLASE = MyBase.Columns("ICLASE")
            Me.columnVCLASE = MyBase.Columns("VCLASE")
            Me.columnDACTREG = MyBase.Columns("DACTREG")
            Me.columnDULTSIN = MyBase.Columns("DULTSIN")
            Me.columnIITEM = MyBase.Columns("IITEM")
            Me.columnVIMAGEN = MyBase.Columns("VIMAGEN")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnIPEDIDO = New Global.System.Data.DataColumn("IPEDIDO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPEDIDO)
            Me.columnIPRODUCTO = New Global.System.Data.DataColumn("IPRODUCTO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPRODUCTO)
            Me.columnVCODIGO = New Global.System.Data.DataColumn("VCODIGO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVCODIGO)
            Me.columnVCODIGOBARRAS = New Global.System.Data.DataColumn("VCODIGOBARRAS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVCODIGOBARRAS)
            Me.columnVDESCRIPCION = New Global.System.Data.DataColumn("VDESCRIPCION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDESCRIPCION)
            Me.columnVTIPO = New Global.System.Data.DataColumn("VTIPO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVTIPO)
            Me.columnNMARGENFARMACIA = New Global.System.Data.DataColumn("NMARGENFARMACIA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNMARGENFARMACIA)
            Me.columnNMARGENDROGUERIA = New Global.System.Data.DataColumn("NMARGENDROGUERIA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNMARGENDROGUERIA)
            Me.columnBIMPUESTO = New Global.System.Data.DataColumn("BIMPUESTO", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBIMPUESTO)
            Me.columnNIMPUESTO = New Global.System.Data.DataColumn("NIMPUESTO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNIMPUESTO)
            Me.columnILABORATORIO = New Global.System.Data.DataColumn("ILABORATORIO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnILABORATORIO)
            Me.columnVLABORATORIO = New Global.System.Data.DataColumn("VLABORATORIO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVLABORATORIO)
            Me.columnVIMAGENLABORATORIO = New Global.System.Data.DataColumn("VIMAGENLABORATORIO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIMAGENLABORATORIO)
            Me.columnITRANSITO = New Global.System.Data.DataColumn("ITRANSITO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnITRANSITO)
            Me.columnBREGULADO = New Global.System.Data.DataColumn("BREGULADO", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBREGULADO)
            Me.columnBTROQUELADO = New Global.System.Data.DataColumn("BTROQUELADO", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBTROQUELADO)
            Me.columnBNUEVO = New Global.System.Data.DataColumn("BNUEVO", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBNUEVO)
            Me.columnBDESCONTINUADO = New Global.System.Data.DataColumn("BDESCONTINUADO", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBDESCONTINUADO)
            Me.columnBCADENAFRIO = New Global.System.Data.DataColumn("BCADENAFRIO", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBCADENAFRIO)
            Me.columnVCODIGOFAMILIA = New Global.System.Data.DataColumn("VCODIGOFAMILIA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVCODIGOFAMILIA)
            Me.columnICANTIDADEMPAQUE = New Global.System.Data.DataColumn("ICANTIDADEMPAQUE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICANTIDADEMPAQUE)
            Me.columnNDESCUENTOUFI = New Global.System.Data.DataColumn("NDESCUENTOUFI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNDESCUENTOUFI)
            Me.columnDUFIHASTA = New Global.System.Data.DataColumn("DUFIHASTA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDUFIHASTA)
            Me.columnIPUNTOSCOMERCIAL = New Global.System.Data.DataColumn("IPUNTOSCOMERCIAL", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPUNTOSCOMERCIAL)
            Me.columnDPUNTOSCOMERCIALDESDE = New Global.System.Data.DataColumn("DPUNTOSCOMERCIALDESDE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPUNTOSCOMERCIALDESDE)
            Me.columnDPUNTOSCOMERCIALHASTA = New Global.System.Data.DataColumn("DPUNTOSCOMERCIALHASTA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDPUNTOSCOMERCIALHASTA)
            Me.columnIORIGINAL = New Global.System.Data.DataColumn("IORIGINAL", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIORIGINAL)
            Me.columnIPROMOCION = New Global.System.Data.DataColumn("IPROMOCION", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPROMOCION)
            Me.columnIVOLUMEN = New Global.System.Data.DataColumn("IVOLUMEN", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIVOLUMEN)
            Me.columnNPRECIO = New Global.System.Data.DataColumn("NPRECIO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNPRECIO)
            Me.columnICANTIDAD = New Global.System.Data.DataColumn("ICANTIDAD", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICANTIDAD)
            Me.columnNDESCUENTO = New Global.System.Data.DataColumn("NDESCUENTO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNDESCUENTO)
            Me.columnNDESCUENTOEMPAQUE = New Global.System.Data.DataColumn("NDESCUENTOEMPAQUE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNDESCUENTOEMPAQUE)
            Me.columnIEXISTENCIA = New Global.System.Data.DataColumn("IEXISTENCIA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIEXISTENCIA)
            Me.columnICLASE = New Global.System.Data.DataColumn("ICLASE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICLASE)
            Me.columnVCLASE = New Global.System.Data.DataColumn("VCLASE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVCLASE)
            Me.columnDACTREG = New Global.System.Data.DataColumn("DACTREG", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDACTREG)
            Me.columnDULTSIN = New Global.System.Data.DataColumn("DULTSIN", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDULTSIN)
            Me.columnIITEM = New Global.System.Data.DataColumn("IITEM", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIITEM)
            Me.columnVIMAGEN = New Global.System.Data.DataColumn("VIMAGEN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIMAGEN)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIPEDIDO, Me.columnIPRODUCTO, Me.columnNPRECIO}, true))
            Me.columnIPEDIDO.AllowDBNull = false
            Me.columnIPRODUCTO.AllowDBNull = false
            Me.columnVCODIGO.AllowDBNull = false
            Me.columnVCODIGO.MaxLength = 20
            Me.columnVCODIGOBARRAS.AllowDBNull = false
            Me.columnVCODIGOBARRAS.MaxLength = 20
            Me.columnVDESCRIPCION.AllowDBNull = false
            Me.columnVDESCRIPCION.MaxLength = 100
            Me.columnVTIPO.AllowDBNull = false
            Me.columnVTIPO.MaxLength = 3
            Me.columnNMARGENFARMACIA.AllowDBNull = false
            Me.columnNMARGENDROGUERIA.AllowDBNull = false
            Me.columnBIMPUESTO.AllowDBNull = false
            Me.columnNIMPUESTO.AllowDBNull = false
            Me.columnVLABORATORIO.AllowDBNull = false
            Me.columnVLABORATORIO.MaxLength = 70
            Me.columnVIMAGENLABORATORIO.AllowDBNull = false
            Me.columnVIMAGENLABORATORIO.MaxLength = 20
            Me.columnITRANSITO.AllowDBNull = false
            Me.columnBREGULADO.AllowDBNull = false
            Me.columnBTROQUELADO.AllowDBNull = false
            Me.columnBNUEVO.AllowDBNull = false
            Me.columnBDESCONTINUADO.AllowDBNull = false
            Me.columnBCADENAFRIO.AllowDBNull = false
            Me.columnVCODIGOFAMILIA.AllowDBNull = false
            Me.columnVCODIGOFAMILIA.MaxLength = 3
            Me.columnICANTIDADEMPAQUE.AllowDBNull = false
            Me.columnNDESCUENTOUFI.AllowDBNull = false
            Me.columnDUFIHASTA.AllowDBNull = false
            Me.columnIPUNTOSCOMERCIAL.AllowDBNull = false
            Me.columnDPUNTOSCOMERCIALDESDE.AllowDBNull = false
            Me.columnDPUNTOSCOMERCIALHASTA.AllowDBNull = false
            Me.columnIORIGINAL.AllowDBNull = false
            Me.columnIPROMOCION.AllowDBNull = false
            Me.columnIVOLUMEN.AllowDBNull = false
            Me.columnNPRECIO.AllowDBNull = false
            Me.columnICANTIDAD.AllowDBNull = false
            Me.columnNDESCUENTO.AllowDBNull = false
            Me.columnNDESCUENTOEMPAQUE.AllowDBNull = false
            Me.columnIEXISTENCIA.AllowDBNull = false
            Me.columnICLASE.AllowDBNull = false
            Me.columnVCLASE.AllowDBNull = false
            Me.columnVCLASE.MaxLength = 50
            Me.columnDACTREG.AllowDBNull = false
            Me.columnDULTSIN.AllowDBNull = false
            Me.columnIITEM.AllowDBNull = false
            Me.columnVIMAGEN.AllowDBNull = false
            Me.columnVIMAGEN.MaxLength = 20
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewUSP_FLPCONPEDIDODETRow() As USP_FLPCONPEDIDODETRow
            Return CType(Me.NewRow,USP_FLPCONPEDIDODETRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New USP_FLPCONPEDIDODETRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(USP_FLPCONPEDIDODETRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.USP_FLPCONPEDIDODETRowChangedEvent) Is Nothing) Then
                RaiseEvent USP_FLPCONPEDIDODETRowChanged(Me, New USP_FLPCONPEDIDODETRowChangeEvent(CType(e.Row,USP_FLPCONPEDIDODETRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.USP_FLPCONPEDIDODETRowChangingEvent) Is Nothing) Then
                RaiseEvent USP_FLPCONPEDIDODETRowChanging(Me, New USP_FLPCONPEDIDODETRowChangeEvent(CType(e.Row,USP_FLPCONPEDIDODETRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.USP_FLPCONPEDIDODETRowDeletedEvent) Is Nothing) Then
                RaiseEvent USP_FLPCONPEDIDODETRowDeleted(Me, New USP_FLPCONPEDIDODETRowChangeEvent(CType(e.Row,USP_FLPCONPEDIDODETRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.USP_FLPCONPEDIDODETRowDeletingEvent) Is Nothing) Then
                RaiseEvent USP_FLPCONPEDIDODETRowDeleting(Me, New USP_FLPCONPEDIDODETRowChangeEvent(CType(e.Row,USP_FLPCONPEDIDODETRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveUSP_FLPCONPEDIDODETRow(ByVal row As USP_FLPCONPEDIDODETRow)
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
            attribute2.FixedValue = "USP_FLPCONPEDIDODETDataTable"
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
    Partial Public Class USP_FLPCONPREMIOCABDataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_FLPCONPREMIOCABRow)
        
        Private columnIPREMIO As Global.System.Data.DataColumn
        
        Private columnDDESDE As Global.System.Data.DataColumn
        
        Private columnDHASTA As Global.System.Data.DataColumn
        
        Private columnITIPOPREMIO As Global.System.Data.DataColumn
        
        Private columnVCODIGOTIPOPREMIO As Global.System.Data.DataColumn
        
        Private columnVNOMBRETIPOPREMIO As Global.System.Data.DataColumn
        
        Private columnVDESCRIPCIONTIPOPREMIO As Global.System.Data.DataColumn
        
        Private columnILABORATORIO As Global.System.Data.DataColumn
        
        Private columnVCODIGOLABORATORIO As Global.System.Data.DataColumn
        
        Private columnVDESCRIPCIONLABORATORIO As Global.System.Data.DataColumn
        
        Private columnVIMAGENLABORATORIO As Global.System.Data.DataColumn
        
        Private columnVCODIGOFUSIONLABORATORIO As Global.System.Data.DataColumn
        
        Private columnVFUSION As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "USP_FLPCONPREMIOCAB"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_FLPCONPREMIOCABRowChanging As USP_FLPCONPREMIOCABRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_FLPCONPREMIOCABRowChanged As USP_FLPCONPREMIOCABRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_FLPCONPREMIOCABRowDeleting As USP_FLPCONPREMIOCABRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_FLPCONPREMIOCABRowDeleted As USP_FLPCONPREMIOCABRowChangeEventHandler
        
    End Class
    
End Class
