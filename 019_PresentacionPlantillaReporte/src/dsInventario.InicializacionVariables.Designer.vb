Partial Public Class dsInventario
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableCON_ESROLADMINISTRADOR = CType(MyBase.Tables("CON_ESROLADMINISTRADOR"),CON_ESROLADMINISTRADORDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCON_ESROLADMINISTRADOR) Is Nothing) Then
                Me.tableCON_ESROLADMINISTRADOR.InitVars
            End If
        End If
        Me.tableUSP_ACTALMACEN = CType(MyBase.Tables("USP_ACTALMACEN"),USP_ACTALMACENDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_ACTALMACEN) Is Nothing) Then
                Me.tableUSP_ACTALMACEN.InitVars
            End If
        End If
        Me.tableUSP_ACTCOMPRACAB = CType(MyBase.Tables("USP_ACTCOMPRACAB"),USP_ACTCOMPRACABDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_ACTCOMPRACAB) Is Nothing) Then
                Me.tableUSP_ACTCOMPRACAB.InitVars
            End If
        End If
        Me.tableUSP_ACTCOMPRALOTE = CType(MyBase.Tables("USP_ACTCOMPRALOTE"),USP_ACTCOMPRALOTEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_ACTCOMPRALOTE) Is Nothing) Then
                Me.tableUSP_ACTCOMPRALOTE.InitVars
            End If
        End If
        Me.tableUSP_ACTDATOGRUPO = CType(MyBase.Tables("USP_ACTDATOGRUPO"),USP_ACTDATOGRUPODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_ACTDATOGRUPO) Is Nothing) Then
                Me.tableUSP_ACTDATOGRUPO.InitVars
            End If
        End If
        Me.tableUSP_ACTFABRICANTE = CType(MyBase.Tables("USP_ACTFABRICANTE"),USP_ACTFABRICANTEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_ACTFABRICANTE) Is Nothing) Then
                Me.tableUSP_ACTFABRICANTE.InitVars
            End If
        End If
        Me.tableUSP_ACTMONTOORDENCOMPRACAB2 = CType(MyBase.Tables("USP_ACTMONTOORDENCOMPRACAB2"),USP_ACTMONTOORDENCOMPRACAB2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_ACTMONTOORDENCOMPRACAB2) Is Nothing) Then
                Me.tableUSP_ACTMONTOORDENCOMPRACAB2.InitVars
            End If
        End If
        Me.tableUSP_ACTOBJETOSCONTROL = CType(MyBase.Tables("USP_ACTOBJETOSCONTROL"),USP_ACTOBJETOSCONTROLDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_ACTOBJETOSCONTROL) Is Nothing) Then
                Me.tableUSP_ACTOBJETOSCONTROL.InitVars
            End If
        End If
        Me.tableUSP_ACTORDENCOMPRA2 = CType(MyBase.Tables("USP_ACTORDENCOMPRA2"),USP_ACTORDENCOMPRA2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_ACTORDENCOMPRA2) Is Nothing) Then
                Me.tableUSP_ACTORDENCOMPRA2.InitVars
            End If
        End If
        Me.tableUSP_ACTORDENCOMPRACAB2 = CType(MyBase.Tables("USP_ACTORDENCOMPRACAB2"),USP_ACTORDENCOMPRACAB2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_ACTORDENCOMPRACAB2) Is Nothing) Then
                Me.tableUSP_ACTORDENCOMPRACAB2.InitVars
            End If
        End If
        Me.tableUSP_ACTORDENCOMPRADET2 = CType(MyBase.Tables("USP_ACTORDENCOMPRADET2"),USP_ACTORDENCOMPRADET2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_ACTORDENCOMPRADET2) Is Nothing) Then
                Me.tableUSP_ACTORDENCOMPRADET2.InitVars
            End If
        End If
        Me.tableUSP_ACTORDENPRODUCTOPROVEEDOR2 = CType(MyBase.Tables("USP_ACTORDENPRODUCTOPROVEEDOR2"),USP_ACTORDENPRODUCTOPROVEEDOR2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_ACTORDENPRODUCTOPROVEEDOR2) Is Nothing) Then
                Me.tableUSP_ACTORDENPRODUCTOPROVEEDOR2.InitVars
            End If
        End If
        Me.tableUSP_ACTTIPO = CType(MyBase.Tables("USP_ACTTIPO"),USP_ACTTIPODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_ACTTIPO) Is Nothing) Then
                Me.tableUSP_ACTTIPO.InitVars
            End If
        End If
        Me.tableUSP_ACTUBICACION = CType(MyBase.Tables("USP_ACTUBICACION"),USP_ACTUBICACIONDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_ACTUBICACION) Is Nothing) Then
                Me.tableUSP_ACTUBICACION.InitVars
            End If
        End If
        Me.tableUSP_ACTUSUARIO = CType(MyBase.Tables("USP_ACTUSUARIO"),USP_ACTUSUARIODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_ACTUSUARIO) Is Nothing) Then
                Me.tableUSP_ACTUSUARIO.InitVars
            End If
        End If
        Me.tableUSP_CONACCESOSGRUPO = CType(MyBase.Tables("USP_CONACCESOSGRUPO"),USP_CONACCESOSGRUPODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONACCESOSGRUPO) Is Nothing) Then
                Me.tableUSP_CONACCESOSGRUPO.InitVars
            End If
        End If
        Me.tableUSP_CONAJUSTEINVENTARIO = CType(MyBase.Tables("USP_CONAJUSTEINVENTARIO"),USP_CONAJUSTEINVENTARIODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONAJUSTEINVENTARIO) Is Nothing) Then
                Me.tableUSP_CONAJUSTEINVENTARIO.InitVars
            End If
        End If
        Me.tableUSP_CONAJUSTEINVENTARIOCAB = CType(MyBase.Tables("USP_CONAJUSTEINVENTARIOCAB"),USP_CONAJUSTEINVENTARIOCABDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONAJUSTEINVENTARIOCAB) Is Nothing) Then
                Me.tableUSP_CONAJUSTEINVENTARIOCAB.InitVars
            End If
        End If
        Me.tableUSP_CONAJUSTEINVENTARIODET = CType(MyBase.Tables("USP_CONAJUSTEINVENTARIODET"),USP_CONAJUSTEINVENTARIODETDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONAJUSTEINVENTARIODET) Is Nothing) Then
                Me.tableUSP_CONAJUSTEINVENTARIODET.InitVars
            End If
        End If
        Me.tableUSP_CONALICUOTA = CType(MyBase.Tables("USP_CONALICUOTA"),USP_CONALICUOTADataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONALICUOTA) Is Nothing) Then
                Me.tableUSP_CONALICUOTA.InitVars
            End If
        End If
        Me.tableUSP_CONALMACEN = CType(MyBase.Tables("USP_CONALMACEN"),USP_CONALMACENDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONALMACEN) Is Nothing) Then
                Me.tableUSP_CONALMACEN.InitVars
            End If
        End If
        Me.tableUSP_CONBANCO = CType(MyBase.Tables("USP_CONBANCO"),USP_CONBANCODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONBANCO) Is Nothing) Then
                Me.tableUSP_CONBANCO.InitVars
            End If
        End If
        Me.tableUSP_CONBANCOCUENTA = CType(MyBase.Tables("USP_CONBANCOCUENTA"),USP_CONBANCOCUENTADataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONBANCOCUENTA) Is Nothing) Then
                Me.tableUSP_CONBANCOCUENTA.InitVars
            End If
        End If
        Me.tableUSP_CONCAJA = CType(MyBase.Tables("USP_CONCAJA"),USP_CONCAJADataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONCAJA) Is Nothing) Then
                Me.tableUSP_CONCAJA.InitVars
            End If
        End If
        Me.tableUSP_CONCAJABITACORA = CType(MyBase.Tables("USP_CONCAJABITACORA"),USP_CONCAJABITACORADataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONCAJABITACORA) Is Nothing) Then
                Me.tableUSP_CONCAJABITACORA.InitVars
            End If
        End If
        Me.tableUSP_CONCAJADISPLAY = CType(MyBase.Tables("USP_CONCAJADISPLAY"),USP_CONCAJADISPLAYDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONCAJADISPLAY) Is Nothing) Then
                Me.tableUSP_CONCAJADISPLAY.InitVars
            End If
        End If
        Me.tableUSP_CONCAJAFORMAPAGO = CType(MyBase.Tables("USP_CONCAJAFORMAPAGO"),USP_CONCAJAFORMAPAGODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONCAJAFORMAPAGO) Is Nothing) Then
                Me.tableUSP_CONCAJAFORMAPAGO.InitVars
            End If
        End If
        Me.tableUSP_CONCAJAPUNTOVENTA = CType(MyBase.Tables("USP_CONCAJAPUNTOVENTA"),USP_CONCAJAPUNTOVENTADataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONCAJAPUNTOVENTA) Is Nothing) Then
                Me.tableUSP_CONCAJAPUNTOVENTA.InitVars
            End If
        End If
        Me.tableUSP_CONCAJAPUNTOVENTADISPONIBLE = CType(MyBase.Tables("USP_CONCAJAPUNTOVENTADISPONIBLE"),USP_CONCAJAPUNTOVENTADISPONIBLEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONCAJAPUNTOVENTADISPONIBLE) Is Nothing) Then
                Me.tableUSP_CONCAJAPUNTOVENTADISPONIBLE.InitVars
            End If
        End If
        Me.tableUSP_CONCAJAUSUARIO = CType(MyBase.Tables("USP_CONCAJAUSUARIO"),USP_CONCAJAUSUARIODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONCAJAUSUARIO) Is Nothing) Then
                Me.tableUSP_CONCAJAUSUARIO.InitVars
            End If
        End If
        Me.tableUSP_CONCALCULADORA = CType(MyBase.Tables("USP_CONCALCULADORA"),USP_CONCALCULADORADataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONCALCULADORA) Is Nothing) Then
                Me.tableUSP_CONCALCULADORA.InitVars
            End If
        End If
        Me.tableUSP_CONCATALOGOPROVEEDOR = CType(MyBase.Tables("USP_CONCATALOGOPROVEEDOR"),USP_CONCATALOGOPROVEEDORDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONCATALOGOPROVEEDOR) Is Nothing) Then
                Me.tableUSP_CONCATALOGOPROVEEDOR.InitVars
            End If
        End If
        Me.tableUSP_CONCATEGORIA = CType(MyBase.Tables("USP_CONCATEGORIA"),USP_CONCATEGORIADataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONCATEGORIA) Is Nothing) Then
                Me.tableUSP_CONCATEGORIA.InitVars
            End If
        End If
        Me.tableUSP_CONCLASE = CType(MyBase.Tables("USP_CONCLASE"),USP_CONCLASEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONCLASE) Is Nothing) Then
                Me.tableUSP_CONCLASE.InitVars
            End If
        End If
        Me.tableUSP_CONCLASEGRUPOS = CType(MyBase.Tables("USP_CONCLASEGRUPOS"),USP_CONCLASEGRUPOSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONCLASEGRUPOS) Is Nothing) Then
                Me.tableUSP_CONCLASEGRUPOS.InitVars
            End If
        End If
        Me.tableUSP_CONCLASESUBCLASE = CType(MyBase.Tables("USP_CONCLASESUBCLASE"),USP_CONCLASESUBCLASEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONCLASESUBCLASE) Is Nothing) Then
                Me.tableUSP_CONCLASESUBCLASE.InitVars
            End If
        End If
        Me.tableUSP_CONCLASEUSUARIOS = CType(MyBase.Tables("USP_CONCLASEUSUARIOS"),USP_CONCLASEUSUARIOSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONCLASEUSUARIOS) Is Nothing) Then
                Me.tableUSP_CONCLASEUSUARIOS.InitVars
            End If
        End If
        Me.tableUSP_CONCLIENTE = CType(MyBase.Tables("USP_CONCLIENTE"),USP_CONCLIENTEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONCLIENTE) Is Nothing) Then
                Me.tableUSP_CONCLIENTE.InitVars
            End If
        End If
        Me.tableUSP_CONCLIENTECONTACTO = CType(MyBase.Tables("USP_CONCLIENTECONTACTO"),USP_CONCLIENTECONTACTODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONCLIENTECONTACTO) Is Nothing) Then
                Me.tableUSP_CONCLIENTECONTACTO.InitVars
            End If
        End If
        Me.tableUSP_CONCOMPRACAB = CType(MyBase.Tables("USP_CONCOMPRACAB"),USP_CONCOMPRACABDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONCOMPRACAB) Is Nothing) Then
                Me.tableUSP_CONCOMPRACAB.InitVars
            End If
        End If
        Me.tableUSP_CONCOMPRADESC = CType(MyBase.Tables("USP_CONCOMPRADESC"),USP_CONCOMPRADESCDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONCOMPRADESC) Is Nothing) Then
                Me.tableUSP_CONCOMPRADESC.InitVars
            End If
        End If
        Me.tableUSP_CONCOMPRADET = CType(MyBase.Tables("USP_CONCOMPRADET"),USP_CONCOMPRADETDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONCOMPRADET) Is Nothing) Then
                Me.tableUSP_CONCOMPRADET.InitVars
            End If
        End If
        Me.tableUSP_CONCOMPRALOTE = CType(MyBase.Tables("USP_CONCOMPRALOTE"),USP_CONCOMPRALOTEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONCOMPRALOTE) Is Nothing) Then
                Me.tableUSP_CONCOMPRALOTE.InitVars
            End If
        End If
        Me.tableUSP_CONCONFIGURACION = CType(MyBase.Tables("USP_CONCONFIGURACION"),USP_CONCONFIGURACIONDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONCONFIGURACION) Is Nothing) Then
                Me.tableUSP_CONCONFIGURACION.InitVars
            End If
        End If
        Me.tableUSP_CONCONFIGURACIONTFICAB = CType(MyBase.Tables("USP_CONCONFIGURACIONTFICAB"),USP_CONCONFIGURACIONTFICABDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONCONFIGURACIONTFICAB) Is Nothing) Then
                Me.tableUSP_CONCONFIGURACIONTFICAB.InitVars
            End If
        End If
        Me.tableUSP_CONCONFIGURACIONTFIUBICACION = CType(MyBase.Tables("USP_CONCONFIGURACIONTFIUBICACION"),USP_CONCONFIGURACIONTFIUBICACIONDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONCONFIGURACIONTFIUBICACION) Is Nothing) Then
                Me.tableUSP_CONCONFIGURACIONTFIUBICACION.InitVars
            End If
        End If
        Me.tableUSP_CONCONTEOUBICACIONTFIDET = CType(MyBase.Tables("USP_CONCONTEOUBICACIONTFIDET"),USP_CONCONTEOUBICACIONTFIDETDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONCONTEOUBICACIONTFIDET) Is Nothing) Then
                Me.tableUSP_CONCONTEOUBICACIONTFIDET.InitVars
            End If
        End If
        Me.tableUSP_CONDATOUSUARIO = CType(MyBase.Tables("USP_CONDATOUSUARIO"),USP_CONDATOUSUARIODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONDATOUSUARIO) Is Nothing) Then
                Me.tableUSP_CONDATOUSUARIO.InitVars
            End If
        End If
        Me.tableUSP_CONDEPOSITO = CType(MyBase.Tables("USP_CONDEPOSITO"),USP_CONDEPOSITODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONDEPOSITO) Is Nothing) Then
                Me.tableUSP_CONDEPOSITO.InitVars
            End If
        End If
        Me.tableUSP_CONDETCONFIGURACION = CType(MyBase.Tables("USP_CONDETCONFIGURACION"),USP_CONDETCONFIGURACIONDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONDETCONFIGURACION) Is Nothing) Then
                Me.tableUSP_CONDETCONFIGURACION.InitVars
            End If
        End If
        Me.tableUSP_CONDETDEPOSITO = CType(MyBase.Tables("USP_CONDETDEPOSITO"),USP_CONDETDEPOSITODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONDETDEPOSITO) Is Nothing) Then
                Me.tableUSP_CONDETDEPOSITO.InitVars
            End If
        End If
        Me.tableUSP_CONDEVOLUCIONCOMPRACAB = CType(MyBase.Tables("USP_CONDEVOLUCIONCOMPRACAB"),USP_CONDEVOLUCIONCOMPRACABDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONDEVOLUCIONCOMPRACAB) Is Nothing) Then
                Me.tableUSP_CONDEVOLUCIONCOMPRACAB.InitVars
            End If
        End If
        Me.tableUSP_CONDEVOLUCIONCOMPRADET = CType(MyBase.Tables("USP_CONDEVOLUCIONCOMPRADET"),USP_CONDEVOLUCIONCOMPRADETDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONDEVOLUCIONCOMPRADET) Is Nothing) Then
                Me.tableUSP_CONDEVOLUCIONCOMPRADET.InitVars
            End If
        End If
        Me.tableUSP_CONDEVOLVENTACABCAJA = CType(MyBase.Tables("USP_CONDEVOLVENTACABCAJA"),USP_CONDEVOLVENTACABCAJADataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONDEVOLVENTACABCAJA) Is Nothing) Then
                Me.tableUSP_CONDEVOLVENTACABCAJA.InitVars
            End If
        End If
        Me.tableUSP_CONDEVOLVENTADET = CType(MyBase.Tables("USP_CONDEVOLVENTADET"),USP_CONDEVOLVENTADETDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONDEVOLVENTADET) Is Nothing) Then
                Me.tableUSP_CONDEVOLVENTADET.InitVars
            End If
        End If
        Me.tableUSP_CONENSAMBLADOS = CType(MyBase.Tables("USP_CONENSAMBLADOS"),USP_CONENSAMBLADOSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONENSAMBLADOS) Is Nothing) Then
                Me.tableUSP_CONENSAMBLADOS.InitVars
            End If
        End If
        Me.tableUSP_CONENTIDAD = CType(MyBase.Tables("USP_CONENTIDAD"),USP_CONENTIDADDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONENTIDAD) Is Nothing) Then
                Me.tableUSP_CONENTIDAD.InitVars
            End If
        End If
        Me.tableUSP_CONESTACION = CType(MyBase.Tables("USP_CONESTACION"),USP_CONESTACIONDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONESTACION) Is Nothing) Then
                Me.tableUSP_CONESTACION.InitVars
            End If
        End If
        Me.tableUSP_CONESUSUARIOADMIN = CType(MyBase.Tables("USP_CONESUSUARIOADMIN"),USP_CONESUSUARIOADMINDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONESUSUARIOADMIN) Is Nothing) Then
                Me.tableUSP_CONESUSUARIOADMIN.InitVars
            End If
        End If
        Me.tableUSP_CONEXISTEINVENTARIO = CType(MyBase.Tables("USP_CONEXISTEINVENTARIO"),USP_CONEXISTEINVENTARIODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONEXISTEINVENTARIO) Is Nothing) Then
                Me.tableUSP_CONEXISTEINVENTARIO.InitVars
            End If
        End If
        Me.tableUSP_CONEXISTENCIAPRODINV = CType(MyBase.Tables("USP_CONEXISTENCIAPRODINV"),USP_CONEXISTENCIAPRODINVDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONEXISTENCIAPRODINV) Is Nothing) Then
                Me.tableUSP_CONEXISTENCIAPRODINV.InitVars
            End If
        End If
        Me.tableUSP_CONEXISTEPRODUCTODETALLADO = CType(MyBase.Tables("USP_CONEXISTEPRODUCTODETALLADO"),USP_CONEXISTEPRODUCTODETALLADODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONEXISTEPRODUCTODETALLADO) Is Nothing) Then
                Me.tableUSP_CONEXISTEPRODUCTODETALLADO.InitVars
            End If
        End If
        Me.tableUSP_CONFABRICANTE = CType(MyBase.Tables("USP_CONFABRICANTE"),USP_CONFABRICANTEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONFABRICANTE) Is Nothing) Then
                Me.tableUSP_CONFABRICANTE.InitVars
            End If
        End If
        Me.tableUSP_CONFACTURACABCAJA = CType(MyBase.Tables("USP_CONFACTURACABCAJA"),USP_CONFACTURACABCAJADataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONFACTURACABCAJA) Is Nothing) Then
                Me.tableUSP_CONFACTURACABCAJA.InitVars
            End If
        End If
        Me.tableUSP_CONFACTURACABDEVO = CType(MyBase.Tables("USP_CONFACTURACABDEVO"),USP_CONFACTURACABDEVODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONFACTURACABDEVO) Is Nothing) Then
                Me.tableUSP_CONFACTURACABDEVO.InitVars
            End If
        End If
        Me.tableUSP_CONFACTURADETDEVO = CType(MyBase.Tables("USP_CONFACTURADETDEVO"),USP_CONFACTURADETDEVODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONFACTURADETDEVO) Is Nothing) Then
                Me.tableUSP_CONFACTURADETDEVO.InitVars
            End If
        End If
        Me.tableUSP_CONFACTURATRANSMISION = CType(MyBase.Tables("USP_CONFACTURATRANSMISION"),USP_CONFACTURATRANSMISIONDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONFACTURATRANSMISION) Is Nothing) Then
                Me.tableUSP_CONFACTURATRANSMISION.InitVars
            End If
        End If
        Me.tableUSP_CONFECHAACTINVENTARIOPROVEEDOR = CType(MyBase.Tables("USP_CONFECHAACTINVENTARIOPROVEEDOR"),USP_CONFECHAACTINVENTARIOPROVEEDORDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONFECHAACTINVENTARIOPROVEEDOR) Is Nothing) Then
                Me.tableUSP_CONFECHAACTINVENTARIOPROVEEDOR.InitVars
            End If
        End If
        Me.tableUSP_CONFLUJOCAJACAB = CType(MyBase.Tables("USP_CONFLUJOCAJACAB"),USP_CONFLUJOCAJACABDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONFLUJOCAJACAB) Is Nothing) Then
                Me.tableUSP_CONFLUJOCAJACAB.InitVars
            End If
        End If
        Me.tableUSP_CONFLUJOCAJAMONTOS = CType(MyBase.Tables("USP_CONFLUJOCAJAMONTOS"),USP_CONFLUJOCAJAMONTOSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONFLUJOCAJAMONTOS) Is Nothing) Then
                Me.tableUSP_CONFLUJOCAJAMONTOS.InitVars
            End If
        End If
        Me.tableUSP_CONFORMAPAGO = CType(MyBase.Tables("USP_CONFORMAPAGO"),USP_CONFORMAPAGODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONFORMAPAGO) Is Nothing) Then
                Me.tableUSP_CONFORMAPAGO.InitVars
            End If
        End If
        Me.tableUSP_CONGRUPO = CType(MyBase.Tables("USP_CONGRUPO"),USP_CONGRUPODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONGRUPO) Is Nothing) Then
                Me.tableUSP_CONGRUPO.InitVars
            End If
        End If
        Me.tableUSP_CONIDGRUPO = CType(MyBase.Tables("USP_CONIDGRUPO"),USP_CONIDGRUPODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONIDGRUPO) Is Nothing) Then
                Me.tableUSP_CONIDGRUPO.InitVars
            End If
        End If
        Me.tableUSP_CONIDOBJCONTROLADO = CType(MyBase.Tables("USP_CONIDOBJCONTROLADO"),USP_CONIDOBJCONTROLADODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONIDOBJCONTROLADO) Is Nothing) Then
                Me.tableUSP_CONIDOBJCONTROLADO.InitVars
            End If
        End If
        Me.tableUSP_CONIDUSUARIO = CType(MyBase.Tables("USP_CONIDUSUARIO"),USP_CONIDUSUARIODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONIDUSUARIO) Is Nothing) Then
                Me.tableUSP_CONIDUSUARIO.InitVars
            End If
        End If
        Me.tableUSP_CONINDICADORSTOCK = CType(MyBase.Tables("USP_CONINDICADORSTOCK"),USP_CONINDICADORSTOCKDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONINDICADORSTOCK) Is Nothing) Then
                Me.tableUSP_CONINDICADORSTOCK.InitVars
            End If
        End If
        Me.tableUSP_CONINVENTARIO = CType(MyBase.Tables("USP_CONINVENTARIO"),USP_CONINVENTARIODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONINVENTARIO) Is Nothing) Then
                Me.tableUSP_CONINVENTARIO.InitVars
            End If
        End If
        Me.tableUSP_CONINVENTARIOPROVEEDOR_XML = CType(MyBase.Tables("USP_CONINVENTARIOPROVEEDOR_XML"),USP_CONINVENTARIOPROVEEDOR_XMLDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONINVENTARIOPROVEEDOR_XML) Is Nothing) Then
                Me.tableUSP_CONINVENTARIOPROVEEDOR_XML.InitVars
            End If
        End If
        Me.tableUSP_CONINVENTARIOPROVEEDORDESC_XML = CType(MyBase.Tables("USP_CONINVENTARIOPROVEEDORDESC_XML"),USP_CONINVENTARIOPROVEEDORDESC_XMLDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONINVENTARIOPROVEEDORDESC_XML) Is Nothing) Then
                Me.tableUSP_CONINVENTARIOPROVEEDORDESC_XML.InitVars
            End If
        End If
        Me.tableUSP_CONINVENTARIOPROVEEDORFECHAACT = CType(MyBase.Tables("USP_CONINVENTARIOPROVEEDORFECHAACT"),USP_CONINVENTARIOPROVEEDORFECHAACTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONINVENTARIOPROVEEDORFECHAACT) Is Nothing) Then
                Me.tableUSP_CONINVENTARIOPROVEEDORFECHAACT.InitVars
            End If
        End If
        Me.tableUSP_CONLISTAPRECIO = CType(MyBase.Tables("USP_CONLISTAPRECIO"),USP_CONLISTAPRECIODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONLISTAPRECIO) Is Nothing) Then
                Me.tableUSP_CONLISTAPRECIO.InitVars
            End If
        End If
        Me.tableUSP_CONLOCALIDADT = CType(MyBase.Tables("USP_CONLOCALIDADT"),USP_CONLOCALIDADTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONLOCALIDADT) Is Nothing) Then
                Me.tableUSP_CONLOCALIDADT.InitVars
            End If
        End If
        Me.tableUSP_CONLOCALIDADV = CType(MyBase.Tables("USP_CONLOCALIDADV"),USP_CONLOCALIDADVDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONLOCALIDADV) Is Nothing) Then
                Me.tableUSP_CONLOCALIDADV.InitVars
            End If
        End If
        Me.tableUSP_CONMARCADISPLAY = CType(MyBase.Tables("USP_CONMARCADISPLAY"),USP_CONMARCADISPLAYDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONMARCADISPLAY) Is Nothing) Then
                Me.tableUSP_CONMARCADISPLAY.InitVars
            End If
        End If
        Me.tableUSP_CONMODELODISPLAY = CType(MyBase.Tables("USP_CONMODELODISPLAY"),USP_CONMODELODISPLAYDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONMODELODISPLAY) Is Nothing) Then
                Me.tableUSP_CONMODELODISPLAY.InitVars
            End If
        End If
        Me.tableUSP_CONMOTIVOAJUSTE = CType(MyBase.Tables("USP_CONMOTIVOAJUSTE"),USP_CONMOTIVOAJUSTEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONMOTIVOAJUSTE) Is Nothing) Then
                Me.tableUSP_CONMOTIVOAJUSTE.InitVars
            End If
        End If
        Me.tableUSP_CONMOVIMIENTOSAPERTURA = CType(MyBase.Tables("USP_CONMOVIMIENTOSAPERTURA"),USP_CONMOVIMIENTOSAPERTURADataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONMOVIMIENTOSAPERTURA) Is Nothing) Then
                Me.tableUSP_CONMOVIMIENTOSAPERTURA.InitVars
            End If
        End If
        Me.tableUSP_CONOBJETOSCONTROLADOS = CType(MyBase.Tables("USP_CONOBJETOSCONTROLADOS"),USP_CONOBJETOSCONTROLADOSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONOBJETOSCONTROLADOS) Is Nothing) Then
                Me.tableUSP_CONOBJETOSCONTROLADOS.InitVars
            End If
        End If
        Me.tableUSP_CONOBTENERACCESOS = CType(MyBase.Tables("USP_CONOBTENERACCESOS"),USP_CONOBTENERACCESOSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONOBTENERACCESOS) Is Nothing) Then
                Me.tableUSP_CONOBTENERACCESOS.InitVars
            End If
        End If
        Me.tableUSP_CONOBTENERGRUPO = CType(MyBase.Tables("USP_CONOBTENERGRUPO"),USP_CONOBTENERGRUPODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONOBTENERGRUPO) Is Nothing) Then
                Me.tableUSP_CONOBTENERGRUPO.InitVars
            End If
        End If
        Me.tableUSP_CONOBTENERPERMISO = CType(MyBase.Tables("USP_CONOBTENERPERMISO"),USP_CONOBTENERPERMISODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONOBTENERPERMISO) Is Nothing) Then
                Me.tableUSP_CONOBTENERPERMISO.InitVars
            End If
        End If
        Me.tableUSP_CONOBTENERPERMISOS = CType(MyBase.Tables("USP_CONOBTENERPERMISOS"),USP_CONOBTENERPERMISOSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONOBTENERPERMISOS) Is Nothing) Then
                Me.tableUSP_CONOBTENERPERMISOS.InitVars
            End If
        End If
        Me.tableUSP_CONOBTENERUSUARIO = CType(MyBase.Tables("USP_CONOBTENERUSUARIO"),USP_CONOBTENERUSUARIODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONOBTENERUSUARIO) Is Nothing) Then
                Me.tableUSP_CONOBTENERUSUARIO.InitVars
            End If
        End If
        Me.tableUSP_CONORDENCOMPRACAB = CType(MyBase.Tables("USP_CONORDENCOMPRACAB"),USP_CONORDENCOMPRACABDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONORDENCOMPRACAB) Is Nothing) Then
                Me.tableUSP_CONORDENCOMPRACAB.InitVars
            End If
        End If
        Me.tableUSP_CONORDENCOMPRACAB_XML = CType(MyBase.Tables("USP_CONORDENCOMPRACAB_XML"),USP_CONORDENCOMPRACAB_XMLDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONORDENCOMPRACAB_XML) Is Nothing) Then
                Me.tableUSP_CONORDENCOMPRACAB_XML.InitVars
            End If
        End If
        Me.tableUSP_CONORDENCOMPRACABHIJAS = CType(MyBase.Tables("USP_CONORDENCOMPRACABHIJAS"),USP_CONORDENCOMPRACABHIJASDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONORDENCOMPRACABHIJAS) Is Nothing) Then
                Me.tableUSP_CONORDENCOMPRACABHIJAS.InitVars
            End If
        End If
        Me.tableUSP_CONORDENCOMPRACABTRANSITO = CType(MyBase.Tables("USP_CONORDENCOMPRACABTRANSITO"),USP_CONORDENCOMPRACABTRANSITODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONORDENCOMPRACABTRANSITO) Is Nothing) Then
                Me.tableUSP_CONORDENCOMPRACABTRANSITO.InitVars
            End If
        End If
        Me.tableUSP_CONORDENCOMPRADESC = CType(MyBase.Tables("USP_CONORDENCOMPRADESC"),USP_CONORDENCOMPRADESCDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONORDENCOMPRADESC) Is Nothing) Then
                Me.tableUSP_CONORDENCOMPRADESC.InitVars
            End If
        End If
        Me.tableUSP_CONORDENCOMPRADET2 = CType(MyBase.Tables("USP_CONORDENCOMPRADET2"),USP_CONORDENCOMPRADET2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONORDENCOMPRADET2) Is Nothing) Then
                Me.tableUSP_CONORDENCOMPRADET2.InitVars
            End If
        End If
        Me.tableUSP_CONORDENDESPACHO = CType(MyBase.Tables("USP_CONORDENDESPACHO"),USP_CONORDENDESPACHODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONORDENDESPACHO) Is Nothing) Then
                Me.tableUSP_CONORDENDESPACHO.InitVars
            End If
        End If
        Me.tableUSP_CONORDENDESPACHOCAB = CType(MyBase.Tables("USP_CONORDENDESPACHOCAB"),USP_CONORDENDESPACHOCABDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONORDENDESPACHOCAB) Is Nothing) Then
                Me.tableUSP_CONORDENDESPACHOCAB.InitVars
            End If
        End If
        Me.tableUSP_CONORDENDESPACHOCOLA = CType(MyBase.Tables("USP_CONORDENDESPACHOCOLA"),USP_CONORDENDESPACHOCOLADataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONORDENDESPACHOCOLA) Is Nothing) Then
                Me.tableUSP_CONORDENDESPACHOCOLA.InitVars
            End If
        End If
        Me.tableUSP_CONORDENDESPACHODET = CType(MyBase.Tables("USP_CONORDENDESPACHODET"),USP_CONORDENDESPACHODETDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONORDENDESPACHODET) Is Nothing) Then
                Me.tableUSP_CONORDENDESPACHODET.InitVars
            End If
        End If
        Me.tableUSP_CONORDENDESPACHOUBICACION = CType(MyBase.Tables("USP_CONORDENDESPACHOUBICACION"),USP_CONORDENDESPACHOUBICACIONDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONORDENDESPACHOUBICACION) Is Nothing) Then
                Me.tableUSP_CONORDENDESPACHOUBICACION.InitVars
            End If
        End If
        Me.tableUSP_CONPAGO = CType(MyBase.Tables("USP_CONPAGO"),USP_CONPAGODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPAGO) Is Nothing) Then
                Me.tableUSP_CONPAGO.InitVars
            End If
        End If
        Me.tableUSP_CONPARAMETRO = CType(MyBase.Tables("USP_CONPARAMETRO"),USP_CONPARAMETRODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPARAMETRO) Is Nothing) Then
                Me.tableUSP_CONPARAMETRO.InitVars
            End If
        End If
        Me.tableUSP_CONPARAMETROVALOR = CType(MyBase.Tables("USP_CONPARAMETROVALOR"),USP_CONPARAMETROVALORDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPARAMETROVALOR) Is Nothing) Then
                Me.tableUSP_CONPARAMETROVALOR.InitVars
            End If
        End If
        Me.tableUSP_CONPASESTESORERIA = CType(MyBase.Tables("USP_CONPASESTESORERIA"),USP_CONPASESTESORERIADataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPASESTESORERIA) Is Nothing) Then
                Me.tableUSP_CONPASESTESORERIA.InitVars
            End If
        End If
        Me.tableUSP_CONPRECIOLISTA = CType(MyBase.Tables("USP_CONPRECIOLISTA"),USP_CONPRECIOLISTADataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPRECIOLISTA) Is Nothing) Then
                Me.tableUSP_CONPRECIOLISTA.InitVars
            End If
        End If
        Me.tableUSP_CONPRESENTACION = CType(MyBase.Tables("USP_CONPRESENTACION"),USP_CONPRESENTACIONDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPRESENTACION) Is Nothing) Then
                Me.tableUSP_CONPRESENTACION.InitVars
            End If
        End If
        Me.tableUSP_CONPRINCIPIOACTIVO = CType(MyBase.Tables("USP_CONPRINCIPIOACTIVO"),USP_CONPRINCIPIOACTIVODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPRINCIPIOACTIVO) Is Nothing) Then
                Me.tableUSP_CONPRINCIPIOACTIVO.InitVars
            End If
        End If
        Me.tableUSP_CONPRINCIPIOACTIVODETALLE = CType(MyBase.Tables("USP_CONPRINCIPIOACTIVODETALLE"),USP_CONPRINCIPIOACTIVODETALLEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPRINCIPIOACTIVODETALLE) Is Nothing) Then
                Me.tableUSP_CONPRINCIPIOACTIVODETALLE.InitVars
            End If
        End If
        Me.tableUSP_CONPRIORIZACIONPRODUCTO = CType(MyBase.Tables("USP_CONPRIORIZACIONPRODUCTO"),USP_CONPRIORIZACIONPRODUCTODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPRIORIZACIONPRODUCTO) Is Nothing) Then
                Me.tableUSP_CONPRIORIZACIONPRODUCTO.InitVars
            End If
        End If
        Me.tableUSP_CONPRODUCTO = CType(MyBase.Tables("USP_CONPRODUCTO"),USP_CONPRODUCTODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPRODUCTO) Is Nothing) Then
                Me.tableUSP_CONPRODUCTO.InitVars
            End If
        End If
        Me.tableUSP_CONPRODUCTOATRIBUTO = CType(MyBase.Tables("USP_CONPRODUCTOATRIBUTO"),USP_CONPRODUCTOATRIBUTODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPRODUCTOATRIBUTO) Is Nothing) Then
                Me.tableUSP_CONPRODUCTOATRIBUTO.InitVars
            End If
        End If
        Me.tableUSP_CONPRODUCTOATRIBUTO_XML = CType(MyBase.Tables("USP_CONPRODUCTOATRIBUTO_XML"),USP_CONPRODUCTOATRIBUTO_XMLDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPRODUCTOATRIBUTO_XML) Is Nothing) Then
                Me.tableUSP_CONPRODUCTOATRIBUTO_XML.InitVars
            End If
        End If
        Me.tableUSP_CONPRODUCTOATRIBUTOCONIMG = CType(MyBase.Tables("USP_CONPRODUCTOATRIBUTOCONIMG"),USP_CONPRODUCTOATRIBUTOCONIMGDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPRODUCTOATRIBUTOCONIMG) Is Nothing) Then
                Me.tableUSP_CONPRODUCTOATRIBUTOCONIMG.InitVars
            End If
        End If
        Me.tableUSP_CONPRODUCTOATRIBUTOSINIMG = CType(MyBase.Tables("USP_CONPRODUCTOATRIBUTOSINIMG"),USP_CONPRODUCTOATRIBUTOSINIMGDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPRODUCTOATRIBUTOSINIMG) Is Nothing) Then
                Me.tableUSP_CONPRODUCTOATRIBUTOSINIMG.InitVars
            End If
        End If
        Me.tableUSP_CONPRODUCTOCOMPORTAMIENTO = CType(MyBase.Tables("USP_CONPRODUCTOCOMPORTAMIENTO"),USP_CONPRODUCTOCOMPORTAMIENTODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPRODUCTOCOMPORTAMIENTO) Is Nothing) Then
                Me.tableUSP_CONPRODUCTOCOMPORTAMIENTO.InitVars
            End If
        End If
        Me.tableUSP_CONPRODUCTODETALLADO = CType(MyBase.Tables("USP_CONPRODUCTODETALLADO"),USP_CONPRODUCTODETALLADODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPRODUCTODETALLADO) Is Nothing) Then
                Me.tableUSP_CONPRODUCTODETALLADO.InitVars
            End If
        End If
        Me.tableUSP_CONPRODUCTODETALLADOINVENTARIO = CType(MyBase.Tables("USP_CONPRODUCTODETALLADOINVENTARIO"),USP_CONPRODUCTODETALLADOINVENTARIODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPRODUCTODETALLADOINVENTARIO) Is Nothing) Then
                Me.tableUSP_CONPRODUCTODETALLADOINVENTARIO.InitVars
            End If
        End If
        Me.tableUSP_CONPRODUCTOEQUIVALENCIA = CType(MyBase.Tables("USP_CONPRODUCTOEQUIVALENCIA"),USP_CONPRODUCTOEQUIVALENCIADataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPRODUCTOEQUIVALENCIA) Is Nothing) Then
                Me.tableUSP_CONPRODUCTOEQUIVALENCIA.InitVars
            End If
        End If
        Me.tableUSP_CONPRODUCTOGENERICO = CType(MyBase.Tables("USP_CONPRODUCTOGENERICO"),USP_CONPRODUCTOGENERICODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPRODUCTOGENERICO) Is Nothing) Then
                Me.tableUSP_CONPRODUCTOGENERICO.InitVars
            End If
        End If
        Me.tableUSP_CONPRODUCTOLOTE = CType(MyBase.Tables("USP_CONPRODUCTOLOTE"),USP_CONPRODUCTOLOTEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPRODUCTOLOTE) Is Nothing) Then
                Me.tableUSP_CONPRODUCTOLOTE.InitVars
            End If
        End If
        Me.tableUSP_CONPRODUCTOLOTES = CType(MyBase.Tables("USP_CONPRODUCTOLOTES"),USP_CONPRODUCTOLOTESDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPRODUCTOLOTES) Is Nothing) Then
                Me.tableUSP_CONPRODUCTOLOTES.InitVars
            End If
        End If
        Me.tableUSP_CONPRODUCTOPROVEEDOR = CType(MyBase.Tables("USP_CONPRODUCTOPROVEEDOR"),USP_CONPRODUCTOPROVEEDORDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPRODUCTOPROVEEDOR) Is Nothing) Then
                Me.tableUSP_CONPRODUCTOPROVEEDOR.InitVars
            End If
        End If
        Me.tableUSP_CONPRODUCTOPROVEEDOR_XML = CType(MyBase.Tables("USP_CONPRODUCTOPROVEEDOR_XML"),USP_CONPRODUCTOPROVEEDOR_XMLDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPRODUCTOPROVEEDOR_XML) Is Nothing) Then
                Me.tableUSP_CONPRODUCTOPROVEEDOR_XML.InitVars
            End If
        End If
        Me.tableUSP_CONPRODUCTOPROVEEDORCATALOGO = CType(MyBase.Tables("USP_CONPRODUCTOPROVEEDORCATALOGO"),USP_CONPRODUCTOPROVEEDORCATALOGODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPRODUCTOPROVEEDORCATALOGO) Is Nothing) Then
                Me.tableUSP_CONPRODUCTOPROVEEDORCATALOGO.InitVars
            End If
        End If
        Me.tableUSP_CONPRODUCTOPROVEEDORES = CType(MyBase.Tables("USP_CONPRODUCTOPROVEEDORES"),USP_CONPRODUCTOPROVEEDORESDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPRODUCTOPROVEEDORES) Is Nothing) Then
                Me.tableUSP_CONPRODUCTOPROVEEDORES.InitVars
            End If
        End If
        Me.tableUSP_CONPRODUCTOTRANSMISION = CType(MyBase.Tables("USP_CONPRODUCTOTRANSMISION"),USP_CONPRODUCTOTRANSMISIONDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPRODUCTOTRANSMISION) Is Nothing) Then
                Me.tableUSP_CONPRODUCTOTRANSMISION.InitVars
            End If
        End If
        Me.tableUSP_CONPRODUCTOVENTA = CType(MyBase.Tables("USP_CONPRODUCTOVENTA"),USP_CONPRODUCTOVENTADataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPRODUCTOVENTA) Is Nothing) Then
                Me.tableUSP_CONPRODUCTOVENTA.InitVars
            End If
        End If
        Me.tableUSP_CONPRODUCTOVENTA_RENT = CType(MyBase.Tables("USP_CONPRODUCTOVENTA_RENT"),USP_CONPRODUCTOVENTA_RENTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPRODUCTOVENTA_RENT) Is Nothing) Then
                Me.tableUSP_CONPRODUCTOVENTA_RENT.InitVars
            End If
        End If
        Me.tableUSP_CONPRODUCTOVENTAEQUIVALENTE = CType(MyBase.Tables("USP_CONPRODUCTOVENTAEQUIVALENTE"),USP_CONPRODUCTOVENTAEQUIVALENTEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPRODUCTOVENTAEQUIVALENTE) Is Nothing) Then
                Me.tableUSP_CONPRODUCTOVENTAEQUIVALENTE.InitVars
            End If
        End If
        Me.tableUSP_CONPRODUCTOVENTAGENERICO = CType(MyBase.Tables("USP_CONPRODUCTOVENTAGENERICO"),USP_CONPRODUCTOVENTAGENERICODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPRODUCTOVENTAGENERICO) Is Nothing) Then
                Me.tableUSP_CONPRODUCTOVENTAGENERICO.InitVars
            End If
        End If
        Me.tableUSP_CONPRODUCTOVENTAMOSTRAR = CType(MyBase.Tables("USP_CONPRODUCTOVENTAMOSTRAR"),USP_CONPRODUCTOVENTAMOSTRARDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPRODUCTOVENTAMOSTRAR) Is Nothing) Then
                Me.tableUSP_CONPRODUCTOVENTAMOSTRAR.InitVars
            End If
        End If
        Me.tableUSP_CONPROVEEDOR = CType(MyBase.Tables("USP_CONPROVEEDOR"),USP_CONPROVEEDORDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPROVEEDOR) Is Nothing) Then
                Me.tableUSP_CONPROVEEDOR.InitVars
            End If
        End If
        Me.tableUSP_CONPROVEEDORATRIBUTO = CType(MyBase.Tables("USP_CONPROVEEDORATRIBUTO"),USP_CONPROVEEDORATRIBUTODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPROVEEDORATRIBUTO) Is Nothing) Then
                Me.tableUSP_CONPROVEEDORATRIBUTO.InitVars
            End If
        End If
        Me.tableUSP_CONPROVEEDORCOMPORTAMIENTO = CType(MyBase.Tables("USP_CONPROVEEDORCOMPORTAMIENTO"),USP_CONPROVEEDORCOMPORTAMIENTODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPROVEEDORCOMPORTAMIENTO) Is Nothing) Then
                Me.tableUSP_CONPROVEEDORCOMPORTAMIENTO.InitVars
            End If
        End If
        Me.tableUSP_CONPROVEEDORDESCUENTO = CType(MyBase.Tables("USP_CONPROVEEDORDESCUENTO"),USP_CONPROVEEDORDESCUENTODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPROVEEDORDESCUENTO) Is Nothing) Then
                Me.tableUSP_CONPROVEEDORDESCUENTO.InitVars
            End If
        End If
        Me.tableUSP_CONPROVEEDORENTIDAD = CType(MyBase.Tables("USP_CONPROVEEDORENTIDAD"),USP_CONPROVEEDORENTIDADDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPROVEEDORENTIDAD) Is Nothing) Then
                Me.tableUSP_CONPROVEEDORENTIDAD.InitVars
            End If
        End If
        Me.tableUSP_CONPROVEEDORINTERCAMBIO = CType(MyBase.Tables("USP_CONPROVEEDORINTERCAMBIO"),USP_CONPROVEEDORINTERCAMBIODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPROVEEDORINTERCAMBIO) Is Nothing) Then
                Me.tableUSP_CONPROVEEDORINTERCAMBIO.InitVars
            End If
        End If
        Me.tableUSP_CONPROVEEDORPRODUCTO = CType(MyBase.Tables("USP_CONPROVEEDORPRODUCTO"),USP_CONPROVEEDORPRODUCTODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPROVEEDORPRODUCTO) Is Nothing) Then
                Me.tableUSP_CONPROVEEDORPRODUCTO.InitVars
            End If
        End If
        Me.tableUSP_CONPROVEEDORPRODUCTOASOCIADO = CType(MyBase.Tables("USP_CONPROVEEDORPRODUCTOASOCIADO"),USP_CONPROVEEDORPRODUCTOASOCIADODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPROVEEDORPRODUCTOASOCIADO) Is Nothing) Then
                Me.tableUSP_CONPROVEEDORPRODUCTOASOCIADO.InitVars
            End If
        End If
        Me.tableUSP_CONPUERTODISPLAY = CType(MyBase.Tables("USP_CONPUERTODISPLAY"),USP_CONPUERTODISPLAYDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONPUERTODISPLAY) Is Nothing) Then
                Me.tableUSP_CONPUERTODISPLAY.InitVars
            End If
        End If
        Me.tableUSP_CONREFLEXIONES = CType(MyBase.Tables("USP_CONREFLEXIONES"),USP_CONREFLEXIONESDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONREFLEXIONES) Is Nothing) Then
                Me.tableUSP_CONREFLEXIONES.InitVars
            End If
        End If
        Me.tableUSP_CONREPORTEAJUSTE = CType(MyBase.Tables("USP_CONREPORTEAJUSTE"),USP_CONREPORTEAJUSTEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONREPORTEAJUSTE) Is Nothing) Then
                Me.tableUSP_CONREPORTEAJUSTE.InitVars
            End If
        End If
        Me.tableUSP_CONREPORTEAJUSTEINVENTARIOPORFECHA = CType(MyBase.Tables("USP_CONREPORTEAJUSTEINVENTARIOPORFECHA"),USP_CONREPORTEAJUSTEINVENTARIOPORFECHADataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONREPORTEAJUSTEINVENTARIOPORFECHA) Is Nothing) Then
                Me.tableUSP_CONREPORTEAJUSTEINVENTARIOPORFECHA.InitVars
            End If
        End If
        Me.tableUSP_CONREPORTEBALANCEDIARIOCAJA = CType(MyBase.Tables("USP_CONREPORTEBALANCEDIARIOCAJA"),USP_CONREPORTEBALANCEDIARIOCAJADataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONREPORTEBALANCEDIARIOCAJA) Is Nothing) Then
                Me.tableUSP_CONREPORTEBALANCEDIARIOCAJA.InitVars
            End If
        End If
        Me.tableUSP_CONREPORTECIERRECAJA = CType(MyBase.Tables("USP_CONREPORTECIERRECAJA"),USP_CONREPORTECIERRECAJADataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONREPORTECIERRECAJA) Is Nothing) Then
                Me.tableUSP_CONREPORTECIERRECAJA.InitVars
            End If
        End If
        Me.tableUSP_CONREPORTECIERREDIARIO = CType(MyBase.Tables("USP_CONREPORTECIERREDIARIO"),USP_CONREPORTECIERREDIARIODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONREPORTECIERREDIARIO) Is Nothing) Then
                Me.tableUSP_CONREPORTECIERREDIARIO.InitVars
            End If
        End If
        Me.tableUSP_CONREPORTECLIENTE = CType(MyBase.Tables("USP_CONREPORTECLIENTE"),USP_CONREPORTECLIENTEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONREPORTECLIENTE) Is Nothing) Then
                Me.tableUSP_CONREPORTECLIENTE.InitVars
            End If
        End If
        Me.tableUSP_CONREPORTECOMPRA = CType(MyBase.Tables("USP_CONREPORTECOMPRA"),USP_CONREPORTECOMPRADataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONREPORTECOMPRA) Is Nothing) Then
                Me.tableUSP_CONREPORTECOMPRA.InitVars
            End If
        End If
        Me.tableUSP_CONREPORTECOMPRAVENTAMENSUAL = CType(MyBase.Tables("USP_CONREPORTECOMPRAVENTAMENSUAL"),USP_CONREPORTECOMPRAVENTAMENSUALDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONREPORTECOMPRAVENTAMENSUAL) Is Nothing) Then
                Me.tableUSP_CONREPORTECOMPRAVENTAMENSUAL.InitVars
            End If
        End If
        Me.tableUSP_CONREPORTEDEVOLCOMPRAS = CType(MyBase.Tables("USP_CONREPORTEDEVOLCOMPRAS"),USP_CONREPORTEDEVOLCOMPRASDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONREPORTEDEVOLCOMPRAS) Is Nothing) Then
                Me.tableUSP_CONREPORTEDEVOLCOMPRAS.InitVars
            End If
        End If
        Me.tableUSP_CONREPORTEDEVOLVENTAS = CType(MyBase.Tables("USP_CONREPORTEDEVOLVENTAS"),USP_CONREPORTEDEVOLVENTASDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONREPORTEDEVOLVENTAS) Is Nothing) Then
                Me.tableUSP_CONREPORTEDEVOLVENTAS.InitVars
            End If
        End If
        Me.tableUSP_CONREPORTEEDOCUENTACOMPRA = CType(MyBase.Tables("USP_CONREPORTEEDOCUENTACOMPRA"),USP_CONREPORTEEDOCUENTACOMPRADataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONREPORTEEDOCUENTACOMPRA) Is Nothing) Then
                Me.tableUSP_CONREPORTEEDOCUENTACOMPRA.InitVars
            End If
        End If
        Me.tableUSP_CONREPORTEFACTURAVENTA = CType(MyBase.Tables("USP_CONREPORTEFACTURAVENTA"),USP_CONREPORTEFACTURAVENTADataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONREPORTEFACTURAVENTA) Is Nothing) Then
                Me.tableUSP_CONREPORTEFACTURAVENTA.InitVars
            End If
        End If
        Me.tableUSP_CONREPORTEGASTOSDEPOSITOS = CType(MyBase.Tables("USP_CONREPORTEGASTOSDEPOSITOS"),USP_CONREPORTEGASTOSDEPOSITOSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONREPORTEGASTOSDEPOSITOS) Is Nothing) Then
                Me.tableUSP_CONREPORTEGASTOSDEPOSITOS.InitVars
            End If
        End If
        Me.tableUSP_CONREPORTEINVENTARIO = CType(MyBase.Tables("USP_CONREPORTEINVENTARIO"),USP_CONREPORTEINVENTARIODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONREPORTEINVENTARIO) Is Nothing) Then
                Me.tableUSP_CONREPORTEINVENTARIO.InitVars
            End If
        End If
        Me.tableUSP_CONREPORTEINVENTARIO2 = CType(MyBase.Tables("USP_CONREPORTEINVENTARIO2"),USP_CONREPORTEINVENTARIO2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONREPORTEINVENTARIO2) Is Nothing) Then
                Me.tableUSP_CONREPORTEINVENTARIO2.InitVars
            End If
        End If
        Me.tableUSP_CONREPORTELIBROCOMPRAS2 = CType(MyBase.Tables("USP_CONREPORTELIBROCOMPRAS2"),USP_CONREPORTELIBROCOMPRAS2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONREPORTELIBROCOMPRAS2) Is Nothing) Then
                Me.tableUSP_CONREPORTELIBROCOMPRAS2.InitVars
            End If
        End If
        Me.tableUSP_CONREPORTELIBROVENTAS2 = CType(MyBase.Tables("USP_CONREPORTELIBROVENTAS2"),USP_CONREPORTELIBROVENTAS2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONREPORTELIBROVENTAS2) Is Nothing) Then
                Me.tableUSP_CONREPORTELIBROVENTAS2.InitVars
            End If
        End If
        Me.tableUSP_CONREPORTELIBROZ = CType(MyBase.Tables("USP_CONREPORTELIBROZ"),USP_CONREPORTELIBROZDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONREPORTELIBROZ) Is Nothing) Then
                Me.tableUSP_CONREPORTELIBROZ.InitVars
            End If
        End If
        Me.tableUSP_CONREPORTEORDENCOMPRA = CType(MyBase.Tables("USP_CONREPORTEORDENCOMPRA"),USP_CONREPORTEORDENCOMPRADataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONREPORTEORDENCOMPRA) Is Nothing) Then
                Me.tableUSP_CONREPORTEORDENCOMPRA.InitVars
            End If
        End If
        Me.tableUSP_CONREPORTEORDENCOMPRAPORFECHA = CType(MyBase.Tables("USP_CONREPORTEORDENCOMPRAPORFECHA"),USP_CONREPORTEORDENCOMPRAPORFECHADataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONREPORTEORDENCOMPRAPORFECHA) Is Nothing) Then
                Me.tableUSP_CONREPORTEORDENCOMPRAPORFECHA.InitVars
            End If
        End If
        Me.tableUSP_CONREPORTEPRODUCTFACTURADOR = CType(MyBase.Tables("USP_CONREPORTEPRODUCTFACTURADOR"),USP_CONREPORTEPRODUCTFACTURADORDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONREPORTEPRODUCTFACTURADOR) Is Nothing) Then
                Me.tableUSP_CONREPORTEPRODUCTFACTURADOR.InitVars
            End If
        End If
        Me.tableUSP_CONREPORTEPRODUCTOSANTIBIOTICOS = CType(MyBase.Tables("USP_CONREPORTEPRODUCTOSANTIBIOTICOS"),USP_CONREPORTEPRODUCTOSANTIBIOTICOSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONREPORTEPRODUCTOSANTIBIOTICOS) Is Nothing) Then
                Me.tableUSP_CONREPORTEPRODUCTOSANTIBIOTICOS.InitVars
            End If
        End If
        Me.tableUSP_CONREPORTEPSICOTROPICOS = CType(MyBase.Tables("USP_CONREPORTEPSICOTROPICOS"),USP_CONREPORTEPSICOTROPICOSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONREPORTEPSICOTROPICOS) Is Nothing) Then
                Me.tableUSP_CONREPORTEPSICOTROPICOS.InitVars
            End If
        End If
        Me.tableUSP_CONREPORTEVENTAFACTURADOR = CType(MyBase.Tables("USP_CONREPORTEVENTAFACTURADOR"),USP_CONREPORTEVENTAFACTURADORDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONREPORTEVENTAFACTURADOR) Is Nothing) Then
                Me.tableUSP_CONREPORTEVENTAFACTURADOR.InitVars
            End If
        End If
        Me.tableUSP_CONREPORTEVENTASDEPOSITOS = CType(MyBase.Tables("USP_CONREPORTEVENTASDEPOSITOS"),USP_CONREPORTEVENTASDEPOSITOSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONREPORTEVENTASDEPOSITOS) Is Nothing) Then
                Me.tableUSP_CONREPORTEVENTASDEPOSITOS.InitVars
            End If
        End If
        Me.tableUSP_CONREPORTEVENTASHORAS = CType(MyBase.Tables("USP_CONREPORTEVENTASHORAS"),USP_CONREPORTEVENTASHORASDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONREPORTEVENTASHORAS) Is Nothing) Then
                Me.tableUSP_CONREPORTEVENTASHORAS.InitVars
            End If
        End If
        Me.tableUSP_CONREPORTEVENTASLABORATORIO = CType(MyBase.Tables("USP_CONREPORTEVENTASLABORATORIO"),USP_CONREPORTEVENTASLABORATORIODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONREPORTEVENTASLABORATORIO) Is Nothing) Then
                Me.tableUSP_CONREPORTEVENTASLABORATORIO.InitVars
            End If
        End If
        Me.tableUSP_CONROLESXCLASE = CType(MyBase.Tables("USP_CONROLESXCLASE"),USP_CONROLESXCLASEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONROLESXCLASE) Is Nothing) Then
                Me.tableUSP_CONROLESXCLASE.InitVars
            End If
        End If
        Me.tableUSP_CONROLESXUSUARIO = CType(MyBase.Tables("USP_CONROLESXUSUARIO"),USP_CONROLESXUSUARIODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONROLESXUSUARIO) Is Nothing) Then
                Me.tableUSP_CONROLESXUSUARIO.InitVars
            End If
        End If
        Me.tableUSP_CONSEGSISTEMA = CType(MyBase.Tables("USP_CONSEGSISTEMA"),USP_CONSEGSISTEMADataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONSEGSISTEMA) Is Nothing) Then
                Me.tableUSP_CONSEGSISTEMA.InitVars
            End If
        End If
        Me.tableUSP_CONSERVER = CType(MyBase.Tables("USP_CONSERVER"),USP_CONSERVERDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONSERVER) Is Nothing) Then
                Me.tableUSP_CONSERVER.InitVars
            End If
        End If
        Me.tableUSP_CONSERWINFACTURA = CType(MyBase.Tables("USP_CONSERWINFACTURA"),USP_CONSERWINFACTURADataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONSERWINFACTURA) Is Nothing) Then
                Me.tableUSP_CONSERWINFACTURA.InitVars
            End If
        End If
        Me.tableUSP_CONSERWININVENTARIO = CType(MyBase.Tables("USP_CONSERWININVENTARIO"),USP_CONSERWININVENTARIODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONSERWININVENTARIO) Is Nothing) Then
                Me.tableUSP_CONSERWININVENTARIO.InitVars
            End If
        End If
        Me.tableUSP_CONSISTEMAS = CType(MyBase.Tables("USP_CONSISTEMAS"),USP_CONSISTEMASDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONSISTEMAS) Is Nothing) Then
                Me.tableUSP_CONSISTEMAS.InitVars
            End If
        End If
        Me.tableUSP_CONSOCIEDAD = CType(MyBase.Tables("USP_CONSOCIEDAD"),USP_CONSOCIEDADDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONSOCIEDAD) Is Nothing) Then
                Me.tableUSP_CONSOCIEDAD.InitVars
            End If
        End If
        Me.tableUSP_CONSUBCLASE = CType(MyBase.Tables("USP_CONSUBCLASE"),USP_CONSUBCLASEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONSUBCLASE) Is Nothing) Then
                Me.tableUSP_CONSUBCLASE.InitVars
            End If
        End If
        Me.tableUSP_CONTIPO = CType(MyBase.Tables("USP_CONTIPO"),USP_CONTIPODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONTIPO) Is Nothing) Then
                Me.tableUSP_CONTIPO.InitVars
            End If
        End If
        Me.tableUSP_CONTIPOAJUSTE = CType(MyBase.Tables("USP_CONTIPOAJUSTE"),USP_CONTIPOAJUSTEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONTIPOAJUSTE) Is Nothing) Then
                Me.tableUSP_CONTIPOAJUSTE.InitVars
            End If
        End If
        Me.tableUSP_CONTIPOALMACEN = CType(MyBase.Tables("USP_CONTIPOALMACEN"),USP_CONTIPOALMACENDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONTIPOALMACEN) Is Nothing) Then
                Me.tableUSP_CONTIPOALMACEN.InitVars
            End If
        End If
        Me.tableUSP_CONTIPOLISTA = CType(MyBase.Tables("USP_CONTIPOLISTA"),USP_CONTIPOLISTADataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONTIPOLISTA) Is Nothing) Then
                Me.tableUSP_CONTIPOLISTA.InitVars
            End If
        End If
        Me.tableUSP_CONUBICACION = CType(MyBase.Tables("USP_CONUBICACION"),USP_CONUBICACIONDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONUBICACION) Is Nothing) Then
                Me.tableUSP_CONUBICACION.InitVars
            End If
        End If
        Me.tableUSP_CONUBICACIONPRODUCTO = CType(MyBase.Tables("USP_CONUBICACIONPRODUCTO"),USP_CONUBICACIONPRODUCTODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONUBICACIONPRODUCTO) Is Nothing) Then
                Me.tableUSP_CONUBICACIONPRODUCTO.InitVars
            End If
        End If
        Me.tableUSP_CONUBICACIONUSUARIOTFI = CType(MyBase.Tables("USP_CONUBICACIONUSUARIOTFI"),USP_CONUBICACIONUSUARIOTFIDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONUBICACIONUSUARIOTFI) Is Nothing) Then
                Me.tableUSP_CONUBICACIONUSUARIOTFI.InitVars
            End If
        End If
        Me.tableUSP_CONUSUARIO = CType(MyBase.Tables("USP_CONUSUARIO"),USP_CONUSUARIODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONUSUARIO) Is Nothing) Then
                Me.tableUSP_CONUSUARIO.InitVars
            End If
        End If
        Me.tableUSP_CONUSUARIOSGRUPO = CType(MyBase.Tables("USP_CONUSUARIOSGRUPO"),USP_CONUSUARIOSGRUPODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONUSUARIOSGRUPO) Is Nothing) Then
                Me.tableUSP_CONUSUARIOSGRUPO.InitVars
            End If
        End If
        Me.tableUSP_CONUSUARIOSXCLASE = CType(MyBase.Tables("USP_CONUSUARIOSXCLASE"),USP_CONUSUARIOSXCLASEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONUSUARIOSXCLASE) Is Nothing) Then
                Me.tableUSP_CONUSUARIOSXCLASE.InitVars
            End If
        End If
        Me.tableUSP_CONUSUARIOXLOGIN = CType(MyBase.Tables("USP_CONUSUARIOXLOGIN"),USP_CONUSUARIOXLOGINDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONUSUARIOXLOGIN) Is Nothing) Then
                Me.tableUSP_CONUSUARIOXLOGIN.InitVars
            End If
        End If
        Me.tableUSP_CONVALIDARUSUARIO = CType(MyBase.Tables("USP_CONVALIDARUSUARIO"),USP_CONVALIDARUSUARIODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONVALIDARUSUARIO) Is Nothing) Then
                Me.tableUSP_CONVALIDARUSUARIO.InitVars
            End If
        End If
        Me.tableUSP_CONVARIACIONPRESUPUESTO = CType(MyBase.Tables("USP_CONVARIACIONPRESUPUESTO"),USP_CONVARIACIONPRESUPUESTODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_CONVARIACIONPRESUPUESTO) Is Nothing) Then
                Me.tableUSP_CONVARIACIONPRESUPUESTO.InitVars
            End If
        End If
        Me.tableUSP_ENV_SERVICE_ORDENCOMPRA = CType(MyBase.Tables("USP_ENV_SERVICE_ORDENCOMPRA"),USP_ENV_SERVICE_ORDENCOMPRADataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_ENV_SERVICE_ORDENCOMPRA) Is Nothing) Then
                Me.tableUSP_ENV_SERVICE_ORDENCOMPRA.InitVars
            End If
        End If
        Me.tableUSP_FINALIZARCONTEOTFI = CType(MyBase.Tables("USP_FINALIZARCONTEOTFI"),USP_FINALIZARCONTEOTFIDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FINALIZARCONTEOTFI) Is Nothing) Then
                Me.tableUSP_FINALIZARCONTEOTFI.InitVars
            End If
        End If
        Me.tableUSP_FLP_CONPRODUCTOTRANSMISION = CType(MyBase.Tables("USP_FLP_CONPRODUCTOTRANSMISION"),USP_FLP_CONPRODUCTOTRANSMISIONDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FLP_CONPRODUCTOTRANSMISION) Is Nothing) Then
                Me.tableUSP_FLP_CONPRODUCTOTRANSMISION.InitVars
            End If
        End If
        Me.tableUSP_FLPCONCLASEPRODUCTO = CType(MyBase.Tables("USP_FLPCONCLASEPRODUCTO"),USP_FLPCONCLASEPRODUCTODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FLPCONCLASEPRODUCTO) Is Nothing) Then
                Me.tableUSP_FLPCONCLASEPRODUCTO.InitVars
            End If
        End If
        Me.tableUSP_FLPCONCONFIGURACION = CType(MyBase.Tables("USP_FLPCONCONFIGURACION"),USP_FLPCONCONFIGURACIONDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FLPCONCONFIGURACION) Is Nothing) Then
                Me.tableUSP_FLPCONCONFIGURACION.InitVars
            End If
        End If
        Me.tableUSP_FLPCONCORREODESTINO = CType(MyBase.Tables("USP_FLPCONCORREODESTINO"),USP_FLPCONCORREODESTINODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FLPCONCORREODESTINO) Is Nothing) Then
                Me.tableUSP_FLPCONCORREODESTINO.InitVars
            End If
        End If
        Me.tableUSP_FLPCONDATOUSUARIO = CType(MyBase.Tables("USP_FLPCONDATOUSUARIO"),USP_FLPCONDATOUSUARIODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FLPCONDATOUSUARIO) Is Nothing) Then
                Me.tableUSP_FLPCONDATOUSUARIO.InitVars
            End If
        End If
        Me.tableUSP_FLPCONDESCUENTO = CType(MyBase.Tables("USP_FLPCONDESCUENTO"),USP_FLPCONDESCUENTODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FLPCONDESCUENTO) Is Nothing) Then
                Me.tableUSP_FLPCONDESCUENTO.InitVars
            End If
        End If
        Me.tableUSP_FLPCONDETCONFIGURACION = CType(MyBase.Tables("USP_FLPCONDETCONFIGURACION"),USP_FLPCONDETCONFIGURACIONDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FLPCONDETCONFIGURACION) Is Nothing) Then
                Me.tableUSP_FLPCONDETCONFIGURACION.InitVars
            End If
        End If
        Me.tableUSP_FLPCONFECHASOLICITAR = CType(MyBase.Tables("USP_FLPCONFECHASOLICITAR"),USP_FLPCONFECHASOLICITARDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FLPCONFECHASOLICITAR) Is Nothing) Then
                Me.tableUSP_FLPCONFECHASOLICITAR.InitVars
            End If
        End If
        Me.tableUSP_FLPCONGRUPOCORREO = CType(MyBase.Tables("USP_FLPCONGRUPOCORREO"),USP_FLPCONGRUPOCORREODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FLPCONGRUPOCORREO) Is Nothing) Then
                Me.tableUSP_FLPCONGRUPOCORREO.InitVars
            End If
        End If
        Me.tableUSP_FLPCONLABORATORIO = CType(MyBase.Tables("USP_FLPCONLABORATORIO"),USP_FLPCONLABORATORIODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FLPCONLABORATORIO) Is Nothing) Then
                Me.tableUSP_FLPCONLABORATORIO.InitVars
            End If
        End If
        Me.tableUSP_FLPCONLABORATORIOCONIMG = CType(MyBase.Tables("USP_FLPCONLABORATORIOCONIMG"),USP_FLPCONLABORATORIOCONIMGDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FLPCONLABORATORIOCONIMG) Is Nothing) Then
                Me.tableUSP_FLPCONLABORATORIOCONIMG.InitVars
            End If
        End If
        Me.tableUSP_FLPCONOBTENERUSUARIO = CType(MyBase.Tables("USP_FLPCONOBTENERUSUARIO"),USP_FLPCONOBTENERUSUARIODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FLPCONOBTENERUSUARIO) Is Nothing) Then
                Me.tableUSP_FLPCONOBTENERUSUARIO.InitVars
            End If
        End If
        Me.tableUSP_FLPCONPEDIDOCAB = CType(MyBase.Tables("USP_FLPCONPEDIDOCAB"),USP_FLPCONPEDIDOCABDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FLPCONPEDIDOCAB) Is Nothing) Then
                Me.tableUSP_FLPCONPEDIDOCAB.InitVars
            End If
        End If
        Me.tableUSP_FLPCONPEDIDODET = CType(MyBase.Tables("USP_FLPCONPEDIDODET"),USP_FLPCONPEDIDODETDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FLPCONPEDIDODET) Is Nothing) Then
                Me.tableUSP_FLPCONPEDIDODET.InitVars
            End If
        End If
        Me.tableUSP_FLPCONPREMIOCAB = CType(MyBase.Tables("USP_FLPCONPREMIOCAB"),USP_FLPCONPREMIOCABDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FLPCONPREMIOCAB) Is Nothing) Then
                Me.tableUSP_FLPCONPREMIOCAB.InitVars
            End If
        End If
        Me.tableUSP_FLPCONPREMIODET = CType(MyBase.Tables("USP_FLPCONPREMIODET"),USP_FLPCONPREMIODETDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FLPCONPREMIODET) Is Nothing) Then
                Me.tableUSP_FLPCONPREMIODET.InitVars
            End If
        End If
        Me.tableUSP_FLPCONPREMIOPEDIDOACUMULADO = CType(MyBase.Tables("USP_FLPCONPREMIOPEDIDOACUMULADO"),USP_FLPCONPREMIOPEDIDOACUMULADODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FLPCONPREMIOPEDIDOACUMULADO) Is Nothing) Then
                Me.tableUSP_FLPCONPREMIOPEDIDOACUMULADO.InitVars
            End If
        End If
        Me.tableUSP_FLPCONPREMIOPRODUCTO = CType(MyBase.Tables("USP_FLPCONPREMIOPRODUCTO"),USP_FLPCONPREMIOPRODUCTODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FLPCONPREMIOPRODUCTO) Is Nothing) Then
                Me.tableUSP_FLPCONPREMIOPRODUCTO.InitVars
            End If
        End If
        Me.tableUSP_FLPCONPREMIOSELECCIONADO = CType(MyBase.Tables("USP_FLPCONPREMIOSELECCIONADO"),USP_FLPCONPREMIOSELECCIONADODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FLPCONPREMIOSELECCIONADO) Is Nothing) Then
                Me.tableUSP_FLPCONPREMIOSELECCIONADO.InitVars
            End If
        End If
        Me.tableUSP_FLPCONPRODUCTOCONIMG = CType(MyBase.Tables("USP_FLPCONPRODUCTOCONIMG"),USP_FLPCONPRODUCTOCONIMGDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FLPCONPRODUCTOCONIMG) Is Nothing) Then
                Me.tableUSP_FLPCONPRODUCTOCONIMG.InitVars
            End If
        End If
        Me.tableUSP_FLPCONPRODUCTOOPTAPREMIO = CType(MyBase.Tables("USP_FLPCONPRODUCTOOPTAPREMIO"),USP_FLPCONPRODUCTOOPTAPREMIODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FLPCONPRODUCTOOPTAPREMIO) Is Nothing) Then
                Me.tableUSP_FLPCONPRODUCTOOPTAPREMIO.InitVars
            End If
        End If
        Me.tableUSP_FLPCONPRODUCTOSSOLICITAR = CType(MyBase.Tables("USP_FLPCONPRODUCTOSSOLICITAR"),USP_FLPCONPRODUCTOSSOLICITARDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FLPCONPRODUCTOSSOLICITAR) Is Nothing) Then
                Me.tableUSP_FLPCONPRODUCTOSSOLICITAR.InitVars
            End If
        End If
        Me.tableUSP_FLPCONPROMOCIONDET = CType(MyBase.Tables("USP_FLPCONPROMOCIONDET"),USP_FLPCONPROMOCIONDETDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FLPCONPROMOCIONDET) Is Nothing) Then
                Me.tableUSP_FLPCONPROMOCIONDET.InitVars
            End If
        End If
        Me.tableUSP_FLPCONTOKEN = CType(MyBase.Tables("USP_FLPCONTOKEN"),USP_FLPCONTOKENDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FLPCONTOKEN) Is Nothing) Then
                Me.tableUSP_FLPCONTOKEN.InitVars
            End If
        End If
        Me.tableUSP_FLPCONUSUARIO = CType(MyBase.Tables("USP_FLPCONUSUARIO"),USP_FLPCONUSUARIODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FLPCONUSUARIO) Is Nothing) Then
                Me.tableUSP_FLPCONUSUARIO.InitVars
            End If
        End If
        Me.tableUSP_FLPCONVARIACIONPEDIDODET = CType(MyBase.Tables("USP_FLPCONVARIACIONPEDIDODET"),USP_FLPCONVARIACIONPEDIDODETDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FLPCONVARIACIONPEDIDODET) Is Nothing) Then
                Me.tableUSP_FLPCONVARIACIONPEDIDODET.InitVars
            End If
        End If
        Me.tableUSP_FLPINCPEDIDOCAB = CType(MyBase.Tables("USP_FLPINCPEDIDOCAB"),USP_FLPINCPEDIDOCABDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FLPINCPEDIDOCAB) Is Nothing) Then
                Me.tableUSP_FLPINCPEDIDOCAB.InitVars
            End If
        End If
        Me.tableUSP_FLPULTIMAACTUALIZACIONPRODUCTO = CType(MyBase.Tables("USP_FLPULTIMAACTUALIZACIONPRODUCTO"),USP_FLPULTIMAACTUALIZACIONPRODUCTODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FLPULTIMAACTUALIZACIONPRODUCTO) Is Nothing) Then
                Me.tableUSP_FLPULTIMAACTUALIZACIONPRODUCTO.InitVars
            End If
        End If
        Me.tableUSP_FV_CONEXISTENCIAPUBLICAR = CType(MyBase.Tables("USP_FV_CONEXISTENCIAPUBLICAR"),USP_FV_CONEXISTENCIAPUBLICARDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FV_CONEXISTENCIAPUBLICAR) Is Nothing) Then
                Me.tableUSP_FV_CONEXISTENCIAPUBLICAR.InitVars
            End If
        End If
        Me.tableUSP_FV_CONPRODUCTOSCOMPLETOSPUBLICAR = CType(MyBase.Tables("USP_FV_CONPRODUCTOSCOMPLETOSPUBLICAR"),USP_FV_CONPRODUCTOSCOMPLETOSPUBLICARDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FV_CONPRODUCTOSCOMPLETOSPUBLICAR) Is Nothing) Then
                Me.tableUSP_FV_CONPRODUCTOSCOMPLETOSPUBLICAR.InitVars
            End If
        End If
        Me.tableUSP_FV_CONPRODUCTOSPUBLICAR = CType(MyBase.Tables("USP_FV_CONPRODUCTOSPUBLICAR"),USP_FV_CONPRODUCTOSPUBLICARDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FV_CONPRODUCTOSPUBLICAR) Is Nothing) Then
                Me.tableUSP_FV_CONPRODUCTOSPUBLICAR.InitVars
            End If
        End If
        Me.tableUSP_FV_CONREPORTENOCODIFICADOS = CType(MyBase.Tables("USP_FV_CONREPORTENOCODIFICADOS"),USP_FV_CONREPORTENOCODIFICADOSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FV_CONREPORTENOCODIFICADOS) Is Nothing) Then
                Me.tableUSP_FV_CONREPORTENOCODIFICADOS.InitVars
            End If
        End If
        Me.tableUSP_FVCONCARRITOCOMPRA = CType(MyBase.Tables("USP_FVCONCARRITOCOMPRA"),USP_FVCONCARRITOCOMPRADataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FVCONCARRITOCOMPRA) Is Nothing) Then
                Me.tableUSP_FVCONCARRITOCOMPRA.InitVars
            End If
        End If
        Me.tableUSP_FVCONCONFIGURACION = CType(MyBase.Tables("USP_FVCONCONFIGURACION"),USP_FVCONCONFIGURACIONDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FVCONCONFIGURACION) Is Nothing) Then
                Me.tableUSP_FVCONCONFIGURACION.InitVars
            End If
        End If
        Me.tableUSP_FVCONDETCONFIGURACION = CType(MyBase.Tables("USP_FVCONDETCONFIGURACION"),USP_FVCONDETCONFIGURACIONDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FVCONDETCONFIGURACION) Is Nothing) Then
                Me.tableUSP_FVCONDETCONFIGURACION.InitVars
            End If
        End If
        Me.tableUSP_FVCONPEDIDOCAB = CType(MyBase.Tables("USP_FVCONPEDIDOCAB"),USP_FVCONPEDIDOCABDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FVCONPEDIDOCAB) Is Nothing) Then
                Me.tableUSP_FVCONPEDIDOCAB.InitVars
            End If
        End If
        Me.tableUSP_FVCONPEDIDODET = CType(MyBase.Tables("USP_FVCONPEDIDODET"),USP_FVCONPEDIDODETDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FVCONPEDIDODET) Is Nothing) Then
                Me.tableUSP_FVCONPEDIDODET.InitVars
            End If
        End If
        Me.tableUSP_FVCONPUBLICARINVENTARIO = CType(MyBase.Tables("USP_FVCONPUBLICARINVENTARIO"),USP_FVCONPUBLICARINVENTARIODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FVCONPUBLICARINVENTARIO) Is Nothing) Then
                Me.tableUSP_FVCONPUBLICARINVENTARIO.InitVars
            End If
        End If
        Me.tableUSP_FVCONPUBLICARINVENTARIOEXISTENCIA = CType(MyBase.Tables("USP_FVCONPUBLICARINVENTARIOEXISTENCIA"),USP_FVCONPUBLICARINVENTARIOEXISTENCIADataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FVCONPUBLICARINVENTARIOEXISTENCIA) Is Nothing) Then
                Me.tableUSP_FVCONPUBLICARINVENTARIOEXISTENCIA.InitVars
            End If
        End If
        Me.tableUSP_FVCONTOKEN = CType(MyBase.Tables("USP_FVCONTOKEN"),USP_FVCONTOKENDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FVCONTOKEN) Is Nothing) Then
                Me.tableUSP_FVCONTOKEN.InitVars
            End If
        End If
        Me.tableUSP_FVINCPEDIDO = CType(MyBase.Tables("USP_FVINCPEDIDO"),USP_FVINCPEDIDODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_FVINCPEDIDO) Is Nothing) Then
                Me.tableUSP_FVINCPEDIDO.InitVars
            End If
        End If
        Me.tableUSP_INCCAJACIERREZ = CType(MyBase.Tables("USP_INCCAJACIERREZ"),USP_INCCAJACIERREZDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_INCCAJACIERREZ) Is Nothing) Then
                Me.tableUSP_INCCAJACIERREZ.InitVars
            End If
        End If
        Me.tableUSP_INCOMPRACAB = CType(MyBase.Tables("USP_INCOMPRACAB"),USP_INCOMPRACABDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_INCOMPRACAB) Is Nothing) Then
                Me.tableUSP_INCOMPRACAB.InitVars
            End If
        End If
        Me.tableUSP_INI_CLIENTE = CType(MyBase.Tables("USP_INI_CLIENTE"),USP_INI_CLIENTEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_INI_CLIENTE) Is Nothing) Then
                Me.tableUSP_INI_CLIENTE.InitVars
            End If
        End If
        Me.tableUSP_INI_COMPRA = CType(MyBase.Tables("USP_INI_COMPRA"),USP_INI_COMPRADataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_INI_COMPRA) Is Nothing) Then
                Me.tableUSP_INI_COMPRA.InitVars
            End If
        End If
        Me.tableUSP_INI_CONFIGURACION = CType(MyBase.Tables("USP_INI_CONFIGURACION"),USP_INI_CONFIGURACIONDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_INI_CONFIGURACION) Is Nothing) Then
                Me.tableUSP_INI_CONFIGURACION.InitVars
            End If
        End If
        Me.tableUSP_INI_CORRELATIVO = CType(MyBase.Tables("USP_INI_CORRELATIVO"),USP_INI_CORRELATIVODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_INI_CORRELATIVO) Is Nothing) Then
                Me.tableUSP_INI_CORRELATIVO.InitVars
            End If
        End If
        Me.tableUSP_INI_DEVOLUCION = CType(MyBase.Tables("USP_INI_DEVOLUCION"),USP_INI_DEVOLUCIONDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_INI_DEVOLUCION) Is Nothing) Then
                Me.tableUSP_INI_DEVOLUCION.InitVars
            End If
        End If
        Me.tableUSP_INI_FACTURA = CType(MyBase.Tables("USP_INI_FACTURA"),USP_INI_FACTURADataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_INI_FACTURA) Is Nothing) Then
                Me.tableUSP_INI_FACTURA.InitVars
            End If
        End If
        Me.tableUSP_INI_INVENTARIO = CType(MyBase.Tables("USP_INI_INVENTARIO"),USP_INI_INVENTARIODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_INI_INVENTARIO) Is Nothing) Then
                Me.tableUSP_INI_INVENTARIO.InitVars
            End If
        End If
        Me.tableUSP_INI_ORDENCOMPRA = CType(MyBase.Tables("USP_INI_ORDENCOMPRA"),USP_INI_ORDENCOMPRADataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_INI_ORDENCOMPRA) Is Nothing) Then
                Me.tableUSP_INI_ORDENCOMPRA.InitVars
            End If
        End If
        Me.tableUSP_INI_PRODUCTO = CType(MyBase.Tables("USP_INI_PRODUCTO"),USP_INI_PRODUCTODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_INI_PRODUCTO) Is Nothing) Then
                Me.tableUSP_INI_PRODUCTO.InitVars
            End If
        End If
        Me.tableUSP_INI_PROVEEDOR = CType(MyBase.Tables("USP_INI_PROVEEDOR"),USP_INI_PROVEEDORDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_INI_PROVEEDOR) Is Nothing) Then
                Me.tableUSP_INI_PROVEEDOR.InitVars
            End If
        End If
        Me.tableUSP_INI_TIPOLISTA = CType(MyBase.Tables("USP_INI_TIPOLISTA"),USP_INI_TIPOLISTADataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_INI_TIPOLISTA) Is Nothing) Then
                Me.tableUSP_INI_TIPOLISTA.InitVars
            End If
        End If
        Me.tableUSP_OBTENERPROVEEDOR = CType(MyBase.Tables("USP_OBTENERPROVEEDOR"),USP_OBTENERPROVEEDORDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_OBTENERPROVEEDOR) Is Nothing) Then
                Me.tableUSP_OBTENERPROVEEDOR.InitVars
            End If
        End If
        Me.tableUSP_OBTVALORES_DESCARGACATALOGO = CType(MyBase.Tables("USP_OBTVALORES_DESCARGACATALOGO"),USP_OBTVALORES_DESCARGACATALOGODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_OBTVALORES_DESCARGACATALOGO) Is Nothing) Then
                Me.tableUSP_OBTVALORES_DESCARGACATALOGO.InitVars
            End If
        End If
        Me.tableUSP_OBTVALORES_DESCARGAFACTURA = CType(MyBase.Tables("USP_OBTVALORES_DESCARGAFACTURA"),USP_OBTVALORES_DESCARGAFACTURADataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_OBTVALORES_DESCARGAFACTURA) Is Nothing) Then
                Me.tableUSP_OBTVALORES_DESCARGAFACTURA.InitVars
            End If
        End If
        Me.tableUSP_OBTVALORES_DESCARGAINVENTARIO = CType(MyBase.Tables("USP_OBTVALORES_DESCARGAINVENTARIO"),USP_OBTVALORES_DESCARGAINVENTARIODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_OBTVALORES_DESCARGAINVENTARIO) Is Nothing) Then
                Me.tableUSP_OBTVALORES_DESCARGAINVENTARIO.InitVars
            End If
        End If
        Me.tableUSP_ORDENCOMPRACAB = CType(MyBase.Tables("USP_ORDENCOMPRACAB"),USP_ORDENCOMPRACABDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_ORDENCOMPRACAB) Is Nothing) Then
                Me.tableUSP_ORDENCOMPRACAB.InitVars
            End If
        End If
        Me.tableUSP_ORDENCOMPRADET = CType(MyBase.Tables("USP_ORDENCOMPRADET"),USP_ORDENCOMPRADETDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_ORDENCOMPRADET) Is Nothing) Then
                Me.tableUSP_ORDENCOMPRADET.InitVars
            End If
        End If
        Me.tableUSP_USP_CONORDENCOMPRAPROV = CType(MyBase.Tables("USP_USP_CONORDENCOMPRAPROV"),USP_USP_CONORDENCOMPRAPROVDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_USP_CONORDENCOMPRAPROV) Is Nothing) Then
                Me.tableUSP_USP_CONORDENCOMPRAPROV.InitVars
            End If
        End If
        Me.tableUSP_VALCAJABITACORA = CType(MyBase.Tables("USP_VALCAJABITACORA"),USP_VALCAJABITACORADataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_VALCAJABITACORA) Is Nothing) Then
                Me.tableUSP_VALCAJABITACORA.InitVars
            End If
        End If
        Me.tableUSP_VALCAJACIERREZ = CType(MyBase.Tables("USP_VALCAJACIERREZ"),USP_VALCAJACIERREZDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_VALCAJACIERREZ) Is Nothing) Then
                Me.tableUSP_VALCAJACIERREZ.InitVars
            End If
        End If
        Me.tableUSP_VALIDARDATOSCLIENTE = CType(MyBase.Tables("USP_VALIDARDATOSCLIENTE"),USP_VALIDARDATOSCLIENTEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_VALIDARDATOSCLIENTE) Is Nothing) Then
                Me.tableUSP_VALIDARDATOSCLIENTE.InitVars
            End If
        End If
        Me.tableUSP_VALIDARDATOSPRODUCTO = CType(MyBase.Tables("USP_VALIDARDATOSPRODUCTO"),USP_VALIDARDATOSPRODUCTODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_VALIDARDATOSPRODUCTO) Is Nothing) Then
                Me.tableUSP_VALIDARDATOSPRODUCTO.InitVars
            End If
        End If
        Me.tableUSP_VALIDARDATOSPROVEEDOR = CType(MyBase.Tables("USP_VALIDARDATOSPROVEEDOR"),USP_VALIDARDATOSPROVEEDORDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_VALIDARDATOSPROVEEDOR) Is Nothing) Then
                Me.tableUSP_VALIDARDATOSPROVEEDOR.InitVars
            End If
        End If
        Me.tableUSP_VALIDARDATOSUSUARIO = CType(MyBase.Tables("USP_VALIDARDATOSUSUARIO"),USP_VALIDARDATOSUSUARIODataTable)
        If (initTable = true) Then
            If (Not (Me.tableUSP_VALIDARDATOSUSUARIO) Is Nothing) Then
                Me.tableUSP_VALIDARDATOSUSUARIO.InitVars
            End If
        End If
    End Sub
    
End Class
