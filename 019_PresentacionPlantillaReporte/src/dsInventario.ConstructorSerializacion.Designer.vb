Partial Public Class dsInventario
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        Me._schemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("CON_ESROLADMINISTRADOR")) Is Nothing) Then
                MyBase.Tables.Add(New CON_ESROLADMINISTRADORDataTable(ds.Tables("CON_ESROLADMINISTRADOR")))
            End If
            If (Not (ds.Tables("USP_ACTALMACEN")) Is Nothing) Then
                MyBase.Tables.Add(New USP_ACTALMACENDataTable(ds.Tables("USP_ACTALMACEN")))
            End If
            If (Not (ds.Tables("USP_ACTCOMPRACAB")) Is Nothing) Then
                MyBase.Tables.Add(New USP_ACTCOMPRACABDataTable(ds.Tables("USP_ACTCOMPRACAB")))
            End If
            If (Not (ds.Tables("USP_ACTCOMPRALOTE")) Is Nothing) Then
                MyBase.Tables.Add(New USP_ACTCOMPRALOTEDataTable(ds.Tables("USP_ACTCOMPRALOTE")))
            End If
            If (Not (ds.Tables("USP_ACTDATOGRUPO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_ACTDATOGRUPODataTable(ds.Tables("USP_ACTDATOGRUPO")))
            End If
            If (Not (ds.Tables("USP_ACTFABRICANTE")) Is Nothing) Then
                MyBase.Tables.Add(New USP_ACTFABRICANTEDataTable(ds.Tables("USP_ACTFABRICANTE")))
            End If
            If (Not (ds.Tables("USP_ACTMONTOORDENCOMPRACAB2")) Is Nothing) Then
                MyBase.Tables.Add(New USP_ACTMONTOORDENCOMPRACAB2DataTable(ds.Tables("USP_ACTMONTOORDENCOMPRACAB2")))
            End If
            If (Not (ds.Tables("USP_ACTOBJETOSCONTROL")) Is Nothing) Then
                MyBase.Tables.Add(New USP_ACTOBJETOSCONTROLDataTable(ds.Tables("USP_ACTOBJETOSCONTROL")))
            End If
            If (Not (ds.Tables("USP_ACTORDENCOMPRA2")) Is Nothing) Then
                MyBase.Tables.Add(New USP_ACTORDENCOMPRA2DataTable(ds.Tables("USP_ACTORDENCOMPRA2")))
            End If
            If (Not (ds.Tables("USP_ACTORDENCOMPRACAB2")) Is Nothing) Then
                MyBase.Tables.Add(New USP_ACTORDENCOMPRACAB2DataTable(ds.Tables("USP_ACTORDENCOMPRACAB2")))
            End If
            If (Not (ds.Tables("USP_ACTORDENCOMPRADET2")) Is Nothing) Then
                MyBase.Tables.Add(New USP_ACTORDENCOMPRADET2DataTable(ds.Tables("USP_ACTORDENCOMPRADET2")))
            End If
            If (Not (ds.Tables("USP_ACTORDENPRODUCTOPROVEEDOR2")) Is Nothing) Then
                MyBase.Tables.Add(New USP_ACTORDENPRODUCTOPROVEEDOR2DataTable(ds.Tables("USP_ACTORDENPRODUCTOPROVEEDOR2")))
            End If
            If (Not (ds.Tables("USP_ACTTIPO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_ACTTIPODataTable(ds.Tables("USP_ACTTIPO")))
            End If
            If (Not (ds.Tables("USP_ACTUBICACION")) Is Nothing) Then
                MyBase.Tables.Add(New USP_ACTUBICACIONDataTable(ds.Tables("USP_ACTUBICACION")))
            End If
            If (Not (ds.Tables("USP_ACTUSUARIO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_ACTUSUARIODataTable(ds.Tables("USP_ACTUSUARIO")))
            End If
            If (Not (ds.Tables("USP_CONACCESOSGRUPO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONACCESOSGRUPODataTable(ds.Tables("USP_CONACCESOSGRUPO")))
            End If
            If (Not (ds.Tables("USP_CONAJUSTEINVENTARIO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONAJUSTEINVENTARIODataTable(ds.Tables("USP_CONAJUSTEINVENTARIO")))
            End If
            If (Not (ds.Tables("USP_CONAJUSTEINVENTARIOCAB")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONAJUSTEINVENTARIOCABDataTable(ds.Tables("USP_CONAJUSTEINVENTARIOCAB")))
            End If
            If (Not (ds.Tables("USP_CONAJUSTEINVENTARIODET")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONAJUSTEINVENTARIODETDataTable(ds.Tables("USP_CONAJUSTEINVENTARIODET")))
            End If
            If (Not (ds.Tables("USP_CONALICUOTA")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONALICUOTADataTable(ds.Tables("USP_CONALICUOTA")))
            End If
            If (Not (ds.Tables("USP_CONALMACEN")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONALMACENDataTable(ds.Tables("USP_CONALMACEN")))
            End If
            If (Not (ds.Tables("USP_CONBANCO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONBANCODataTable(ds.Tables("USP_CONBANCO")))
            End If
            If (Not (ds.Tables("USP_CONBANCOCUENTA")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONBANCOCUENTADataTable(ds.Tables("USP_CONBANCOCUENTA")))
            End If
            If (Not (ds.Tables("USP_CONCAJA")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONCAJADataTable(ds.Tables("USP_CONCAJA")))
            End If
            If (Not (ds.Tables("USP_CONCAJABITACORA")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONCAJABITACORADataTable(ds.Tables("USP_CONCAJABITACORA")))
            End If
            If (Not (ds.Tables("USP_CONCAJADISPLAY")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONCAJADISPLAYDataTable(ds.Tables("USP_CONCAJADISPLAY")))
            End If
            If (Not (ds.Tables("USP_CONCAJAFORMAPAGO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONCAJAFORMAPAGODataTable(ds.Tables("USP_CONCAJAFORMAPAGO")))
            End If
            If (Not (ds.Tables("USP_CONCAJAPUNTOVENTA")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONCAJAPUNTOVENTADataTable(ds.Tables("USP_CONCAJAPUNTOVENTA")))
            End If
            If (Not (ds.Tables("USP_CONCAJAPUNTOVENTADISPONIBLE")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONCAJAPUNTOVENTADISPONIBLEDataTable(ds.Tables("USP_CONCAJAPUNTOVENTADISPONIBLE")))
            End If
            If (Not (ds.Tables("USP_CONCAJAUSUARIO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONCAJAUSUARIODataTable(ds.Tables("USP_CONCAJAUSUARIO")))
            End If
            If (Not (ds.Tables("USP_CONCALCULADORA")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONCALCULADORADataTable(ds.Tables("USP_CONCALCULADORA")))
            End If
            If (Not (ds.Tables("USP_CONCATALOGOPROVEEDOR")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONCATALOGOPROVEEDORDataTable(ds.Tables("USP_CONCATALOGOPROVEEDOR")))
            End If
            If (Not (ds.Tables("USP_CONCATEGORIA")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONCATEGORIADataTable(ds.Tables("USP_CONCATEGORIA")))
            End If
            If (Not (ds.Tables("USP_CONCLASE")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONCLASEDataTable(ds.Tables("USP_CONCLASE")))
            End If
            If (Not (ds.Tables("USP_CONCLASEGRUPOS")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONCLASEGRUPOSDataTable(ds.Tables("USP_CONCLASEGRUPOS")))
            End If
            If (Not (ds.Tables("USP_CONCLASESUBCLASE")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONCLASESUBCLASEDataTable(ds.Tables("USP_CONCLASESUBCLASE")))
            End If
            If (Not (ds.Tables("USP_CONCLASEUSUARIOS")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONCLASEUSUARIOSDataTable(ds.Tables("USP_CONCLASEUSUARIOS")))
            End If
            If (Not (ds.Tables("USP_CONCLIENTE")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONCLIENTEDataTable(ds.Tables("USP_CONCLIENTE")))
            End If
            If (Not (ds.Tables("USP_CONCLIENTECONTACTO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONCLIENTECONTACTODataTable(ds.Tables("USP_CONCLIENTECONTACTO")))
            End If
            If (Not (ds.Tables("USP_CONCOMPRACAB")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONCOMPRACABDataTable(ds.Tables("USP_CONCOMPRACAB")))
            End If
            If (Not (ds.Tables("USP_CONCOMPRADESC")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONCOMPRADESCDataTable(ds.Tables("USP_CONCOMPRADESC")))
            End If
            If (Not (ds.Tables("USP_CONCOMPRADET")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONCOMPRADETDataTable(ds.Tables("USP_CONCOMPRADET")))
            End If
            If (Not (ds.Tables("USP_CONCOMPRALOTE")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONCOMPRALOTEDataTable(ds.Tables("USP_CONCOMPRALOTE")))
            End If
            If (Not (ds.Tables("USP_CONCONFIGURACION")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONCONFIGURACIONDataTable(ds.Tables("USP_CONCONFIGURACION")))
            End If
            If (Not (ds.Tables("USP_CONCONFIGURACIONTFICAB")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONCONFIGURACIONTFICABDataTable(ds.Tables("USP_CONCONFIGURACIONTFICAB")))
            End If
            If (Not (ds.Tables("USP_CONCONFIGURACIONTFIUBICACION")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONCONFIGURACIONTFIUBICACIONDataTable(ds.Tables("USP_CONCONFIGURACIONTFIUBICACION")))
            End If
            If (Not (ds.Tables("USP_CONCONTEOUBICACIONTFIDET")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONCONTEOUBICACIONTFIDETDataTable(ds.Tables("USP_CONCONTEOUBICACIONTFIDET")))
            End If
            If (Not (ds.Tables("USP_CONDATOUSUARIO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONDATOUSUARIODataTable(ds.Tables("USP_CONDATOUSUARIO")))
            End If
            If (Not (ds.Tables("USP_CONDEPOSITO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONDEPOSITODataTable(ds.Tables("USP_CONDEPOSITO")))
            End If
            If (Not (ds.Tables("USP_CONDETCONFIGURACION")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONDETCONFIGURACIONDataTable(ds.Tables("USP_CONDETCONFIGURACION")))
            End If
            If (Not (ds.Tables("USP_CONDETDEPOSITO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONDETDEPOSITODataTable(ds.Tables("USP_CONDETDEPOSITO")))
            End If
            If (Not (ds.Tables("USP_CONDEVOLUCIONCOMPRACAB")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONDEVOLUCIONCOMPRACABDataTable(ds.Tables("USP_CONDEVOLUCIONCOMPRACAB")))
            End If
            If (Not (ds.Tables("USP_CONDEVOLUCIONCOMPRADET")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONDEVOLUCIONCOMPRADETDataTable(ds.Tables("USP_CONDEVOLUCIONCOMPRADET")))
            End If
            If (Not (ds.Tables("USP_CONDEVOLVENTACABCAJA")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONDEVOLVENTACABCAJADataTable(ds.Tables("USP_CONDEVOLVENTACABCAJA")))
            End If
            If (Not (ds.Tables("USP_CONDEVOLVENTADET")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONDEVOLVENTADETDataTable(ds.Tables("USP_CONDEVOLVENTADET")))
            End If
            If (Not (ds.Tables("USP_CONENSAMBLADOS")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONENSAMBLADOSDataTable(ds.Tables("USP_CONENSAMBLADOS")))
            End If
            If (Not (ds.Tables("USP_CONENTIDAD")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONENTIDADDataTable(ds.Tables("USP_CONENTIDAD")))
            End If
            If (Not (ds.Tables("USP_CONESTACION")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONESTACIONDataTable(ds.Tables("USP_CONESTACION")))
            End If
            If (Not (ds.Tables("USP_CONESUSUARIOADMIN")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONESUSUARIOADMINDataTable(ds.Tables("USP_CONESUSUARIOADMIN")))
            End If
            If (Not (ds.Tables("USP_CONEXISTEINVENTARIO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONEXISTEINVENTARIODataTable(ds.Tables("USP_CONEXISTEINVENTARIO")))
            End If
            If (Not (ds.Tables("USP_CONEXISTENCIAPRODINV")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONEXISTENCIAPRODINVDataTable(ds.Tables("USP_CONEXISTENCIAPRODINV")))
            End If
            If (Not (ds.Tables("USP_CONEXISTEPRODUCTODETALLADO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONEXISTEPRODUCTODETALLADODataTable(ds.Tables("USP_CONEXISTEPRODUCTODETALLADO")))
            End If
            If (Not (ds.Tables("USP_CONFABRICANTE")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONFABRICANTEDataTable(ds.Tables("USP_CONFABRICANTE")))
            End If
            If (Not (ds.Tables("USP_CONFACTURACABCAJA")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONFACTURACABCAJADataTable(ds.Tables("USP_CONFACTURACABCAJA")))
            End If
            If (Not (ds.Tables("USP_CONFACTURACABDEVO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONFACTURACABDEVODataTable(ds.Tables("USP_CONFACTURACABDEVO")))
            End If
            If (Not (ds.Tables("USP_CONFACTURADETDEVO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONFACTURADETDEVODataTable(ds.Tables("USP_CONFACTURADETDEVO")))
            End If
            If (Not (ds.Tables("USP_CONFACTURATRANSMISION")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONFACTURATRANSMISIONDataTable(ds.Tables("USP_CONFACTURATRANSMISION")))
            End If
            If (Not (ds.Tables("USP_CONFECHAACTINVENTARIOPROVEEDOR")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONFECHAACTINVENTARIOPROVEEDORDataTable(ds.Tables("USP_CONFECHAACTINVENTARIOPROVEEDOR")))
            End If
            If (Not (ds.Tables("USP_CONFLUJOCAJACAB")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONFLUJOCAJACABDataTable(ds.Tables("USP_CONFLUJOCAJACAB")))
            End If
            If (Not (ds.Tables("USP_CONFLUJOCAJAMONTOS")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONFLUJOCAJAMONTOSDataTable(ds.Tables("USP_CONFLUJOCAJAMONTOS")))
            End If
            If (Not (ds.Tables("USP_CONFORMAPAGO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONFORMAPAGODataTable(ds.Tables("USP_CONFORMAPAGO")))
            End If
            If (Not (ds.Tables("USP_CONGRUPO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONGRUPODataTable(ds.Tables("USP_CONGRUPO")))
            End If
            If (Not (ds.Tables("USP_CONIDGRUPO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONIDGRUPODataTable(ds.Tables("USP_CONIDGRUPO")))
            End If
            If (Not (ds.Tables("USP_CONIDOBJCONTROLADO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONIDOBJCONTROLADODataTable(ds.Tables("USP_CONIDOBJCONTROLADO")))
            End If
            If (Not (ds.Tables("USP_CONIDUSUARIO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONIDUSUARIODataTable(ds.Tables("USP_CONIDUSUARIO")))
            End If
            If (Not (ds.Tables("USP_CONINDICADORSTOCK")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONINDICADORSTOCKDataTable(ds.Tables("USP_CONINDICADORSTOCK")))
            End If
            If (Not (ds.Tables("USP_CONINVENTARIO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONINVENTARIODataTable(ds.Tables("USP_CONINVENTARIO")))
            End If
            If (Not (ds.Tables("USP_CONINVENTARIOPROVEEDOR_XML")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONINVENTARIOPROVEEDOR_XMLDataTable(ds.Tables("USP_CONINVENTARIOPROVEEDOR_XML")))
            End If
            If (Not (ds.Tables("USP_CONINVENTARIOPROVEEDORDESC_XML")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONINVENTARIOPROVEEDORDESC_XMLDataTable(ds.Tables("USP_CONINVENTARIOPROVEEDORDESC_XML")))
            End If
            If (Not (ds.Tables("USP_CONINVENTARIOPROVEEDORFECHAACT")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONINVENTARIOPROVEEDORFECHAACTDataTable(ds.Tables("USP_CONINVENTARIOPROVEEDORFECHAACT")))
            End If
            If (Not (ds.Tables("USP_CONLISTAPRECIO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONLISTAPRECIODataTable(ds.Tables("USP_CONLISTAPRECIO")))
            End If
            If (Not (ds.Tables("USP_CONLOCALIDADT")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONLOCALIDADTDataTable(ds.Tables("USP_CONLOCALIDADT")))
            End If
            If (Not (ds.Tables("USP_CONLOCALIDADV")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONLOCALIDADVDataTable(ds.Tables("USP_CONLOCALIDADV")))
            End If
            If (Not (ds.Tables("USP_CONMARCADISPLAY")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONMARCADISPLAYDataTable(ds.Tables("USP_CONMARCADISPLAY")))
            End If
            If (Not (ds.Tables("USP_CONMODELODISPLAY")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONMODELODISPLAYDataTable(ds.Tables("USP_CONMODELODISPLAY")))
            End If
            If (Not (ds.Tables("USP_CONMOTIVOAJUSTE")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONMOTIVOAJUSTEDataTable(ds.Tables("USP_CONMOTIVOAJUSTE")))
            End If
            If (Not (ds.Tables("USP_CONMOVIMIENTOSAPERTURA")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONMOVIMIENTOSAPERTURADataTable(ds.Tables("USP_CONMOVIMIENTOSAPERTURA")))
            End If
            If (Not (ds.Tables("USP_CONOBJETOSCONTROLADOS")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONOBJETOSCONTROLADOSDataTable(ds.Tables("USP_CONOBJETOSCONTROLADOS")))
            End If
            If (Not (ds.Tables("USP_CONOBTENERACCESOS")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONOBTENERACCESOSDataTable(ds.Tables("USP_CONOBTENERACCESOS")))
            End If
            If (Not (ds.Tables("USP_CONOBTENERGRUPO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONOBTENERGRUPODataTable(ds.Tables("USP_CONOBTENERGRUPO")))
            End If
            If (Not (ds.Tables("USP_CONOBTENERPERMISO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONOBTENERPERMISODataTable(ds.Tables("USP_CONOBTENERPERMISO")))
            End If
            If (Not (ds.Tables("USP_CONOBTENERPERMISOS")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONOBTENERPERMISOSDataTable(ds.Tables("USP_CONOBTENERPERMISOS")))
            End If
            If (Not (ds.Tables("USP_CONOBTENERUSUARIO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONOBTENERUSUARIODataTable(ds.Tables("USP_CONOBTENERUSUARIO")))
            End If
            If (Not (ds.Tables("USP_CONORDENCOMPRACAB")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONORDENCOMPRACABDataTable(ds.Tables("USP_CONORDENCOMPRACAB")))
            End If
            If (Not (ds.Tables("USP_CONORDENCOMPRACAB_XML")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONORDENCOMPRACAB_XMLDataTable(ds.Tables("USP_CONORDENCOMPRACAB_XML")))
            End If
            If (Not (ds.Tables("USP_CONORDENCOMPRACABHIJAS")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONORDENCOMPRACABHIJASDataTable(ds.Tables("USP_CONORDENCOMPRACABHIJAS")))
            End If
            If (Not (ds.Tables("USP_CONORDENCOMPRACABTRANSITO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONORDENCOMPRACABTRANSITODataTable(ds.Tables("USP_CONORDENCOMPRACABTRANSITO")))
            End If
            If (Not (ds.Tables("USP_CONORDENCOMPRADESC")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONORDENCOMPRADESCDataTable(ds.Tables("USP_CONORDENCOMPRADESC")))
            End If
            If (Not (ds.Tables("USP_CONORDENCOMPRADET2")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONORDENCOMPRADET2DataTable(ds.Tables("USP_CONORDENCOMPRADET2")))
            End If
            If (Not (ds.Tables("USP_CONORDENDESPACHO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONORDENDESPACHODataTable(ds.Tables("USP_CONORDENDESPACHO")))
            End If
            If (Not (ds.Tables("USP_CONORDENDESPACHOCAB")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONORDENDESPACHOCABDataTable(ds.Tables("USP_CONORDENDESPACHOCAB")))
            End If
            If (Not (ds.Tables("USP_CONORDENDESPACHOCOLA")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONORDENDESPACHOCOLADataTable(ds.Tables("USP_CONORDENDESPACHOCOLA")))
            End If
            If (Not (ds.Tables("USP_CONORDENDESPACHODET")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONORDENDESPACHODETDataTable(ds.Tables("USP_CONORDENDESPACHODET")))
            End If
            If (Not (ds.Tables("USP_CONORDENDESPACHOUBICACION")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONORDENDESPACHOUBICACIONDataTable(ds.Tables("USP_CONORDENDESPACHOUBICACION")))
            End If
            If (Not (ds.Tables("USP_CONPAGO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPAGODataTable(ds.Tables("USP_CONPAGO")))
            End If
            If (Not (ds.Tables("USP_CONPARAMETRO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPARAMETRODataTable(ds.Tables("USP_CONPARAMETRO")))
            End If
            If (Not (ds.Tables("USP_CONPARAMETROVALOR")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPARAMETROVALORDataTable(ds.Tables("USP_CONPARAMETROVALOR")))
            End If
            If (Not (ds.Tables("USP_CONPASESTESORERIA")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPASESTESORERIADataTable(ds.Tables("USP_CONPASESTESORERIA")))
            End If
            If (Not (ds.Tables("USP_CONPRECIOLISTA")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPRECIOLISTADataTable(ds.Tables("USP_CONPRECIOLISTA")))
            End If
            If (Not (ds.Tables("USP_CONPRESENTACION")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPRESENTACIONDataTable(ds.Tables("USP_CONPRESENTACION")))
            End If
            If (Not (ds.Tables("USP_CONPRINCIPIOACTIVO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPRINCIPIOACTIVODataTable(ds.Tables("USP_CONPRINCIPIOACTIVO")))
            End If
            If (Not (ds.Tables("USP_CONPRINCIPIOACTIVODETALLE")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPRINCIPIOACTIVODETALLEDataTable(ds.Tables("USP_CONPRINCIPIOACTIVODETALLE")))
            End If
            If (Not (ds.Tables("USP_CONPRIORIZACIONPRODUCTO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPRIORIZACIONPRODUCTODataTable(ds.Tables("USP_CONPRIORIZACIONPRODUCTO")))
            End If
            If (Not (ds.Tables("USP_CONPRODUCTO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPRODUCTODataTable(ds.Tables("USP_CONPRODUCTO")))
            End If
            If (Not (ds.Tables("USP_CONPRODUCTOATRIBUTO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPRODUCTOATRIBUTODataTable(ds.Tables("USP_CONPRODUCTOATRIBUTO")))
            End If
            If (Not (ds.Tables("USP_CONPRODUCTOATRIBUTO_XML")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPRODUCTOATRIBUTO_XMLDataTable(ds.Tables("USP_CONPRODUCTOATRIBUTO_XML")))
            End If
            If (Not (ds.Tables("USP_CONPRODUCTOATRIBUTOCONIMG")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPRODUCTOATRIBUTOCONIMGDataTable(ds.Tables("USP_CONPRODUCTOATRIBUTOCONIMG")))
            End If
            If (Not (ds.Tables("USP_CONPRODUCTOATRIBUTOSINIMG")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPRODUCTOATRIBUTOSINIMGDataTable(ds.Tables("USP_CONPRODUCTOATRIBUTOSINIMG")))
            End If
            If (Not (ds.Tables("USP_CONPRODUCTOCOMPORTAMIENTO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPRODUCTOCOMPORTAMIENTODataTable(ds.Tables("USP_CONPRODUCTOCOMPORTAMIENTO")))
            End If
            If (Not (ds.Tables("USP_CONPRODUCTODETALLADO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPRODUCTODETALLADODataTable(ds.Tables("USP_CONPRODUCTODETALLADO")))
            End If
            If (Not (ds.Tables("USP_CONPRODUCTODETALLADOINVENTARIO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPRODUCTODETALLADOINVENTARIODataTable(ds.Tables("USP_CONPRODUCTODETALLADOINVENTARIO")))
            End If
            If (Not (ds.Tables("USP_CONPRODUCTOEQUIVALENCIA")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPRODUCTOEQUIVALENCIADataTable(ds.Tables("USP_CONPRODUCTOEQUIVALENCIA")))
            End If
            If (Not (ds.Tables("USP_CONPRODUCTOGENERICO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPRODUCTOGENERICODataTable(ds.Tables("USP_CONPRODUCTOGENERICO")))
            End If
            If (Not (ds.Tables("USP_CONPRODUCTOLOTE")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPRODUCTOLOTEDataTable(ds.Tables("USP_CONPRODUCTOLOTE")))
            End If
            If (Not (ds.Tables("USP_CONPRODUCTOLOTES")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPRODUCTOLOTESDataTable(ds.Tables("USP_CONPRODUCTOLOTES")))
            End If
            If (Not (ds.Tables("USP_CONPRODUCTOPROVEEDOR")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPRODUCTOPROVEEDORDataTable(ds.Tables("USP_CONPRODUCTOPROVEEDOR")))
            End If
            If (Not (ds.Tables("USP_CONPRODUCTOPROVEEDOR_XML")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPRODUCTOPROVEEDOR_XMLDataTable(ds.Tables("USP_CONPRODUCTOPROVEEDOR_XML")))
            End If
            If (Not (ds.Tables("USP_CONPRODUCTOPROVEEDORCATALOGO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPRODUCTOPROVEEDORCATALOGODataTable(ds.Tables("USP_CONPRODUCTOPROVEEDORCATALOGO")))
            End If
            If (Not (ds.Tables("USP_CONPRODUCTOPROVEEDORES")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPRODUCTOPROVEEDORESDataTable(ds.Tables("USP_CONPRODUCTOPROVEEDORES")))
            End If
            If (Not (ds.Tables("USP_CONPRODUCTOTRANSMISION")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPRODUCTOTRANSMISIONDataTable(ds.Tables("USP_CONPRODUCTOTRANSMISION")))
            End If
            If (Not (ds.Tables("USP_CONPRODUCTOVENTA")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPRODUCTOVENTADataTable(ds.Tables("USP_CONPRODUCTOVENTA")))
            End If
            If (Not (ds.Tables("USP_CONPRODUCTOVENTA_RENT")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPRODUCTOVENTA_RENTDataTable(ds.Tables("USP_CONPRODUCTOVENTA_RENT")))
            End If
            If (Not (ds.Tables("USP_CONPRODUCTOVENTAEQUIVALENTE")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPRODUCTOVENTAEQUIVALENTEDataTable(ds.Tables("USP_CONPRODUCTOVENTAEQUIVALENTE")))
            End If
            If (Not (ds.Tables("USP_CONPRODUCTOVENTAGENERICO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPRODUCTOVENTAGENERICODataTable(ds.Tables("USP_CONPRODUCTOVENTAGENERICO")))
            End If
            If (Not (ds.Tables("USP_CONPRODUCTOVENTAMOSTRAR")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPRODUCTOVENTAMOSTRARDataTable(ds.Tables("USP_CONPRODUCTOVENTAMOSTRAR")))
            End If
            If (Not (ds.Tables("USP_CONPROVEEDOR")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPROVEEDORDataTable(ds.Tables("USP_CONPROVEEDOR")))
            End If
            If (Not (ds.Tables("USP_CONPROVEEDORATRIBUTO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPROVEEDORATRIBUTODataTable(ds.Tables("USP_CONPROVEEDORATRIBUTO")))
            End If
            If (Not (ds.Tables("USP_CONPROVEEDORCOMPORTAMIENTO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPROVEEDORCOMPORTAMIENTODataTable(ds.Tables("USP_CONPROVEEDORCOMPORTAMIENTO")))
            End If
            If (Not (ds.Tables("USP_CONPROVEEDORDESCUENTO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPROVEEDORDESCUENTODataTable(ds.Tables("USP_CONPROVEEDORDESCUENTO")))
            End If
            If (Not (ds.Tables("USP_CONPROVEEDORENTIDAD")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPROVEEDORENTIDADDataTable(ds.Tables("USP_CONPROVEEDORENTIDAD")))
            End If
            If (Not (ds.Tables("USP_CONPROVEEDORINTERCAMBIO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPROVEEDORINTERCAMBIODataTable(ds.Tables("USP_CONPROVEEDORINTERCAMBIO")))
            End If
            If (Not (ds.Tables("USP_CONPROVEEDORPRODUCTO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPROVEEDORPRODUCTODataTable(ds.Tables("USP_CONPROVEEDORPRODUCTO")))
            End If
            If (Not (ds.Tables("USP_CONPROVEEDORPRODUCTOASOCIADO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPROVEEDORPRODUCTOASOCIADODataTable(ds.Tables("USP_CONPROVEEDORPRODUCTOASOCIADO")))
            End If
            If (Not (ds.Tables("USP_CONPUERTODISPLAY")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONPUERTODISPLAYDataTable(ds.Tables("USP_CONPUERTODISPLAY")))
            End If
            If (Not (ds.Tables("USP_CONREFLEXIONES")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONREFLEXIONESDataTable(ds.Tables("USP_CONREFLEXIONES")))
            End If
            If (Not (ds.Tables("USP_CONREPORTEAJUSTE")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONREPORTEAJUSTEDataTable(ds.Tables("USP_CONREPORTEAJUSTE")))
            End If
            If (Not (ds.Tables("USP_CONREPORTEAJUSTEINVENTARIOPORFECHA")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONREPORTEAJUSTEINVENTARIOPORFECHADataTable(ds.Tables("USP_CONREPORTEAJUSTEINVENTARIOPORFECHA")))
            End If
            If (Not (ds.Tables("USP_CONREPORTEBALANCEDIARIOCAJA")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONREPORTEBALANCEDIARIOCAJADataTable(ds.Tables("USP_CONREPORTEBALANCEDIARIOCAJA")))
            End If
            If (Not (ds.Tables("USP_CONREPORTECIERRECAJA")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONREPORTECIERRECAJADataTable(ds.Tables("USP_CONREPORTECIERRECAJA")))
            End If
            If (Not (ds.Tables("USP_CONREPORTECIERREDIARIO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONREPORTECIERREDIARIODataTable(ds.Tables("USP_CONREPORTECIERREDIARIO")))
            End If
            If (Not (ds.Tables("USP_CONREPORTECLIENTE")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONREPORTECLIENTEDataTable(ds.Tables("USP_CONREPORTECLIENTE")))
            End If
            If (Not (ds.Tables("USP_CONREPORTECOMPRA")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONREPORTECOMPRADataTable(ds.Tables("USP_CONREPORTECOMPRA")))
            End If
            If (Not (ds.Tables("USP_CONREPORTECOMPRAVENTAMENSUAL")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONREPORTECOMPRAVENTAMENSUALDataTable(ds.Tables("USP_CONREPORTECOMPRAVENTAMENSUAL")))
            End If
            If (Not (ds.Tables("USP_CONREPORTEDEVOLCOMPRAS")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONREPORTEDEVOLCOMPRASDataTable(ds.Tables("USP_CONREPORTEDEVOLCOMPRAS")))
            End If
            If (Not (ds.Tables("USP_CONREPORTEDEVOLVENTAS")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONREPORTEDEVOLVENTASDataTable(ds.Tables("USP_CONREPORTEDEVOLVENTAS")))
            End If
            If (Not (ds.Tables("USP_CONREPORTEEDOCUENTACOMPRA")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONREPORTEEDOCUENTACOMPRADataTable(ds.Tables("USP_CONREPORTEEDOCUENTACOMPRA")))
            End If
            If (Not (ds.Tables("USP_CONREPORTEFACTURAVENTA")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONREPORTEFACTURAVENTADataTable(ds.Tables("USP_CONREPORTEFACTURAVENTA")))
            End If
            If (Not (ds.Tables("USP_CONREPORTEGASTOSDEPOSITOS")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONREPORTEGASTOSDEPOSITOSDataTable(ds.Tables("USP_CONREPORTEGASTOSDEPOSITOS")))
            End If
            If (Not (ds.Tables("USP_CONREPORTEINVENTARIO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONREPORTEINVENTARIODataTable(ds.Tables("USP_CONREPORTEINVENTARIO")))
            End If
            If (Not (ds.Tables("USP_CONREPORTEINVENTARIO2")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONREPORTEINVENTARIO2DataTable(ds.Tables("USP_CONREPORTEINVENTARIO2")))
            End If
            If (Not (ds.Tables("USP_CONREPORTELIBROCOMPRAS2")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONREPORTELIBROCOMPRAS2DataTable(ds.Tables("USP_CONREPORTELIBROCOMPRAS2")))
            End If
            If (Not (ds.Tables("USP_CONREPORTELIBROVENTAS2")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONREPORTELIBROVENTAS2DataTable(ds.Tables("USP_CONREPORTELIBROVENTAS2")))
            End If
            If (Not (ds.Tables("USP_CONREPORTELIBROZ")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONREPORTELIBROZDataTable(ds.Tables("USP_CONREPORTELIBROZ")))
            End If
            If (Not (ds.Tables("USP_CONREPORTEORDENCOMPRA")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONREPORTEORDENCOMPRADataTable(ds.Tables("USP_CONREPORTEORDENCOMPRA")))
            End If
            If (Not (ds.Tables("USP_CONREPORTEORDENCOMPRAPORFECHA")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONREPORTEORDENCOMPRAPORFECHADataTable(ds.Tables("USP_CONREPORTEORDENCOMPRAPORFECHA")))
            End If
            If (Not (ds.Tables("USP_CONREPORTEPRODUCTFACTURADOR")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONREPORTEPRODUCTFACTURADORDataTable(ds.Tables("USP_CONREPORTEPRODUCTFACTURADOR")))
            End If
            If (Not (ds.Tables("USP_CONREPORTEPRODUCTOSANTIBIOTICOS")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONREPORTEPRODUCTOSANTIBIOTICOSDataTable(ds.Tables("USP_CONREPORTEPRODUCTOSANTIBIOTICOS")))
            End If
            If (Not (ds.Tables("USP_CONREPORTEPSICOTROPICOS")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONREPORTEPSICOTROPICOSDataTable(ds.Tables("USP_CONREPORTEPSICOTROPICOS")))
            End If
            If (Not (ds.Tables("USP_CONREPORTEVENTAFACTURADOR")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONREPORTEVENTAFACTURADORDataTable(ds.Tables("USP_CONREPORTEVENTAFACTURADOR")))
            End If
            If (Not (ds.Tables("USP_CONREPORTEVENTASDEPOSITOS")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONREPORTEVENTASDEPOSITOSDataTable(ds.Tables("USP_CONREPORTEVENTASDEPOSITOS")))
            End If
            If (Not (ds.Tables("USP_CONREPORTEVENTASHORAS")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONREPORTEVENTASHORASDataTable(ds.Tables("USP_CONREPORTEVENTASHORAS")))
            End If
            If (Not (ds.Tables("USP_CONREPORTEVENTASLABORATORIO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONREPORTEVENTASLABORATORIODataTable(ds.Tables("USP_CONREPORTEVENTASLABORATORIO")))
            End If
            If (Not (ds.Tables("USP_CONROLESXCLASE")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONROLESXCLASEDataTable(ds.Tables("USP_CONROLESXCLASE")))
            End If
            If (Not (ds.Tables("USP_CONROLESXUSUARIO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONROLESXUSUARIODataTable(ds.Tables("USP_CONROLESXUSUARIO")))
            End If
            If (Not (ds.Tables("USP_CONSEGSISTEMA")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONSEGSISTEMADataTable(ds.Tables("USP_CONSEGSISTEMA")))
            End If
            If (Not (ds.Tables("USP_CONSERVER")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONSERVERDataTable(ds.Tables("USP_CONSERVER")))
            End If
            If (Not (ds.Tables("USP_CONSERWINFACTURA")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONSERWINFACTURADataTable(ds.Tables("USP_CONSERWINFACTURA")))
            End If
            If (Not (ds.Tables("USP_CONSERWININVENTARIO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONSERWININVENTARIODataTable(ds.Tables("USP_CONSERWININVENTARIO")))
            End If
            If (Not (ds.Tables("USP_CONSISTEMAS")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONSISTEMASDataTable(ds.Tables("USP_CONSISTEMAS")))
            End If
            If (Not (ds.Tables("USP_CONSOCIEDAD")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONSOCIEDADDataTable(ds.Tables("USP_CONSOCIEDAD")))
            End If
            If (Not (ds.Tables("USP_CONSUBCLASE")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONSUBCLASEDataTable(ds.Tables("USP_CONSUBCLASE")))
            End If
            If (Not (ds.Tables("USP_CONTIPO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONTIPODataTable(ds.Tables("USP_CONTIPO")))
            End If
            If (Not (ds.Tables("USP_CONTIPOAJUSTE")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONTIPOAJUSTEDataTable(ds.Tables("USP_CONTIPOAJUSTE")))
            End If
            If (Not (ds.Tables("USP_CONTIPOALMACEN")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONTIPOALMACENDataTable(ds.Tables("USP_CONTIPOALMACEN")))
            End If
            If (Not (ds.Tables("USP_CONTIPOLISTA")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONTIPOLISTADataTable(ds.Tables("USP_CONTIPOLISTA")))
            End If
            If (Not (ds.Tables("USP_CONUBICACION")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONUBICACIONDataTable(ds.Tables("USP_CONUBICACION")))
            End If
            If (Not (ds.Tables("USP_CONUBICACIONPRODUCTO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONUBICACIONPRODUCTODataTable(ds.Tables("USP_CONUBICACIONPRODUCTO")))
            End If
            If (Not (ds.Tables("USP_CONUBICACIONUSUARIOTFI")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONUBICACIONUSUARIOTFIDataTable(ds.Tables("USP_CONUBICACIONUSUARIOTFI")))
            End If
            If (Not (ds.Tables("USP_CONUSUARIO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONUSUARIODataTable(ds.Tables("USP_CONUSUARIO")))
            End If
            If (Not (ds.Tables("USP_CONUSUARIOSGRUPO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONUSUARIOSGRUPODataTable(ds.Tables("USP_CONUSUARIOSGRUPO")))
            End If
            If (Not (ds.Tables("USP_CONUSUARIOSXCLASE")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONUSUARIOSXCLASEDataTable(ds.Tables("USP_CONUSUARIOSXCLASE")))
            End If
            If (Not (ds.Tables("USP_CONUSUARIOXLOGIN")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONUSUARIOXLOGINDataTable(ds.Tables("USP_CONUSUARIOXLOGIN")))
            End If
            If (Not (ds.Tables("USP_CONVALIDARUSUARIO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONVALIDARUSUARIODataTable(ds.Tables("USP_CONVALIDARUSUARIO")))
            End If
            If (Not (ds.Tables("USP_CONVARIACIONPRESUPUESTO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_CONVARIACIONPRESUPUESTODataTable(ds.Tables("USP_CONVARIACIONPRESUPUESTO")))
            End If
            If (Not (ds.Tables("USP_ENV_SERVICE_ORDENCOMPRA")) Is Nothing) Then
                MyBase.Tables.Add(New USP_ENV_SERVICE_ORDENCOMPRADataTable(ds.Tables("USP_ENV_SERVICE_ORDENCOMPRA")))
            End If
            If (Not (ds.Tables("USP_FINALIZARCONTEOTFI")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FINALIZARCONTEOTFIDataTable(ds.Tables("USP_FINALIZARCONTEOTFI")))
            End If
            If (Not (ds.Tables("USP_FLP_CONPRODUCTOTRANSMISION")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FLP_CONPRODUCTOTRANSMISIONDataTable(ds.Tables("USP_FLP_CONPRODUCTOTRANSMISION")))
            End If
            If (Not (ds.Tables("USP_FLPCONCLASEPRODUCTO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FLPCONCLASEPRODUCTODataTable(ds.Tables("USP_FLPCONCLASEPRODUCTO")))
            End If
            If (Not (ds.Tables("USP_FLPCONCONFIGURACION")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FLPCONCONFIGURACIONDataTable(ds.Tables("USP_FLPCONCONFIGURACION")))
            End If
            If (Not (ds.Tables("USP_FLPCONCORREODESTINO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FLPCONCORREODESTINODataTable(ds.Tables("USP_FLPCONCORREODESTINO")))
            End If
            If (Not (ds.Tables("USP_FLPCONDATOUSUARIO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FLPCONDATOUSUARIODataTable(ds.Tables("USP_FLPCONDATOUSUARIO")))
            End If
            If (Not (ds.Tables("USP_FLPCONDESCUENTO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FLPCONDESCUENTODataTable(ds.Tables("USP_FLPCONDESCUENTO")))
            End If
            If (Not (ds.Tables("USP_FLPCONDETCONFIGURACION")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FLPCONDETCONFIGURACIONDataTable(ds.Tables("USP_FLPCONDETCONFIGURACION")))
            End If
            If (Not (ds.Tables("USP_FLPCONFECHASOLICITAR")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FLPCONFECHASOLICITARDataTable(ds.Tables("USP_FLPCONFECHASOLICITAR")))
            End If
            If (Not (ds.Tables("USP_FLPCONGRUPOCORREO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FLPCONGRUPOCORREODataTable(ds.Tables("USP_FLPCONGRUPOCORREO")))
            End If
            If (Not (ds.Tables("USP_FLPCONLABORATORIO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FLPCONLABORATORIODataTable(ds.Tables("USP_FLPCONLABORATORIO")))
            End If
            If (Not (ds.Tables("USP_FLPCONLABORATORIOCONIMG")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FLPCONLABORATORIOCONIMGDataTable(ds.Tables("USP_FLPCONLABORATORIOCONIMG")))
            End If
            If (Not (ds.Tables("USP_FLPCONOBTENERUSUARIO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FLPCONOBTENERUSUARIODataTable(ds.Tables("USP_FLPCONOBTENERUSUARIO")))
            End If
            If (Not (ds.Tables("USP_FLPCONPEDIDOCAB")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FLPCONPEDIDOCABDataTable(ds.Tables("USP_FLPCONPEDIDOCAB")))
            End If
            If (Not (ds.Tables("USP_FLPCONPEDIDODET")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FLPCONPEDIDODETDataTable(ds.Tables("USP_FLPCONPEDIDODET")))
            End If
            If (Not (ds.Tables("USP_FLPCONPREMIOCAB")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FLPCONPREMIOCABDataTable(ds.Tables("USP_FLPCONPREMIOCAB")))
            End If
            If (Not (ds.Tables("USP_FLPCONPREMIODET")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FLPCONPREMIODETDataTable(ds.Tables("USP_FLPCONPREMIODET")))
            End If
            If (Not (ds.Tables("USP_FLPCONPREMIOPEDIDOACUMULADO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FLPCONPREMIOPEDIDOACUMULADODataTable(ds.Tables("USP_FLPCONPREMIOPEDIDOACUMULADO")))
            End If
            If (Not (ds.Tables("USP_FLPCONPREMIOPRODUCTO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FLPCONPREMIOPRODUCTODataTable(ds.Tables("USP_FLPCONPREMIOPRODUCTO")))
            End If
            If (Not (ds.Tables("USP_FLPCONPREMIOSELECCIONADO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FLPCONPREMIOSELECCIONADODataTable(ds.Tables("USP_FLPCONPREMIOSELECCIONADO")))
            End If
            If (Not (ds.Tables("USP_FLPCONPRODUCTOCONIMG")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FLPCONPRODUCTOCONIMGDataTable(ds.Tables("USP_FLPCONPRODUCTOCONIMG")))
            End If
            If (Not (ds.Tables("USP_FLPCONPRODUCTOOPTAPREMIO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FLPCONPRODUCTOOPTAPREMIODataTable(ds.Tables("USP_FLPCONPRODUCTOOPTAPREMIO")))
            End If
            If (Not (ds.Tables("USP_FLPCONPRODUCTOSSOLICITAR")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FLPCONPRODUCTOSSOLICITARDataTable(ds.Tables("USP_FLPCONPRODUCTOSSOLICITAR")))
            End If
            If (Not (ds.Tables("USP_FLPCONPROMOCIONDET")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FLPCONPROMOCIONDETDataTable(ds.Tables("USP_FLPCONPROMOCIONDET")))
            End If
            If (Not (ds.Tables("USP_FLPCONTOKEN")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FLPCONTOKENDataTable(ds.Tables("USP_FLPCONTOKEN")))
            End If
            If (Not (ds.Tables("USP_FLPCONUSUARIO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FLPCONUSUARIODataTable(ds.Tables("USP_FLPCONUSUARIO")))
            End If
            If (Not (ds.Tables("USP_FLPCONVARIACIONPEDIDODET")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FLPCONVARIACIONPEDIDODETDataTable(ds.Tables("USP_FLPCONVARIACIONPEDIDODET")))
            End If
            If (Not (ds.Tables("USP_FLPINCPEDIDOCAB")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FLPINCPEDIDOCABDataTable(ds.Tables("USP_FLPINCPEDIDOCAB")))
            End If
            If (Not (ds.Tables("USP_FLPULTIMAACTUALIZACIONPRODUCTO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FLPULTIMAACTUALIZACIONPRODUCTODataTable(ds.Tables("USP_FLPULTIMAACTUALIZACIONPRODUCTO")))
            End If
            If (Not (ds.Tables("USP_FV_CONEXISTENCIAPUBLICAR")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FV_CONEXISTENCIAPUBLICARDataTable(ds.Tables("USP_FV_CONEXISTENCIAPUBLICAR")))
            End If
            If (Not (ds.Tables("USP_FV_CONPRODUCTOSCOMPLETOSPUBLICAR")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FV_CONPRODUCTOSCOMPLETOSPUBLICARDataTable(ds.Tables("USP_FV_CONPRODUCTOSCOMPLETOSPUBLICAR")))
            End If
            If (Not (ds.Tables("USP_FV_CONPRODUCTOSPUBLICAR")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FV_CONPRODUCTOSPUBLICARDataTable(ds.Tables("USP_FV_CONPRODUCTOSPUBLICAR")))
            End If
            If (Not (ds.Tables("USP_FV_CONREPORTENOCODIFICADOS")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FV_CONREPORTENOCODIFICADOSDataTable(ds.Tables("USP_FV_CONREPORTENOCODIFICADOS")))
            End If
            If (Not (ds.Tables("USP_FVCONCARRITOCOMPRA")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FVCONCARRITOCOMPRADataTable(ds.Tables("USP_FVCONCARRITOCOMPRA")))
            End If
            If (Not (ds.Tables("USP_FVCONCONFIGURACION")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FVCONCONFIGURACIONDataTable(ds.Tables("USP_FVCONCONFIGURACION")))
            End If
            If (Not (ds.Tables("USP_FVCONDETCONFIGURACION")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FVCONDETCONFIGURACIONDataTable(ds.Tables("USP_FVCONDETCONFIGURACION")))
            End If
            If (Not (ds.Tables("USP_FVCONPEDIDOCAB")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FVCONPEDIDOCABDataTable(ds.Tables("USP_FVCONPEDIDOCAB")))
            End If
            If (Not (ds.Tables("USP_FVCONPEDIDODET")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FVCONPEDIDODETDataTable(ds.Tables("USP_FVCONPEDIDODET")))
            End If
            If (Not (ds.Tables("USP_FVCONPUBLICARINVENTARIO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FVCONPUBLICARINVENTARIODataTable(ds.Tables("USP_FVCONPUBLICARINVENTARIO")))
            End If
            If (Not (ds.Tables("USP_FVCONPUBLICARINVENTARIOEXISTENCIA")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FVCONPUBLICARINVENTARIOEXISTENCIADataTable(ds.Tables("USP_FVCONPUBLICARINVENTARIOEXISTENCIA")))
            End If
            If (Not (ds.Tables("USP_FVCONTOKEN")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FVCONTOKENDataTable(ds.Tables("USP_FVCONTOKEN")))
            End If
            If (Not (ds.Tables("USP_FVINCPEDIDO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_FVINCPEDIDODataTable(ds.Tables("USP_FVINCPEDIDO")))
            End If
            If (Not (ds.Tables("USP_INCCAJACIERREZ")) Is Nothing) Then
                MyBase.Tables.Add(New USP_INCCAJACIERREZDataTable(ds.Tables("USP_INCCAJACIERREZ")))
            End If
            If (Not (ds.Tables("USP_INCOMPRACAB")) Is Nothing) Then
                MyBase.Tables.Add(New USP_INCOMPRACABDataTable(ds.Tables("USP_INCOMPRACAB")))
            End If
            If (Not (ds.Tables("USP_INI_CLIENTE")) Is Nothing) Then
                MyBase.Tables.Add(New USP_INI_CLIENTEDataTable(ds.Tables("USP_INI_CLIENTE")))
            End If
            If (Not (ds.Tables("USP_INI_COMPRA")) Is Nothing) Then
                MyBase.Tables.Add(New USP_INI_COMPRADataTable(ds.Tables("USP_INI_COMPRA")))
            End If
            If (Not (ds.Tables("USP_INI_CONFIGURACION")) Is Nothing) Then
                MyBase.Tables.Add(New USP_INI_CONFIGURACIONDataTable(ds.Tables("USP_INI_CONFIGURACION")))
            End If
            If (Not (ds.Tables("USP_INI_CORRELATIVO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_INI_CORRELATIVODataTable(ds.Tables("USP_INI_CORRELATIVO")))
            End If
            If (Not (ds.Tables("USP_INI_DEVOLUCION")) Is Nothing) Then
                MyBase.Tables.Add(New USP_INI_DEVOLUCIONDataTable(ds.Tables("USP_INI_DEVOLUCION")))
            End If
            If (Not (ds.Tables("USP_INI_FACTURA")) Is Nothing) Then
                MyBase.Tables.Add(New USP_INI_FACTURADataTable(ds.Tables("USP_INI_FACTURA")))
            End If
            If (Not (ds.Tables("USP_INI_INVENTARIO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_INI_INVENTARIODataTable(ds.Tables("USP_INI_INVENTARIO")))
            End If
            If (Not (ds.Tables("USP_INI_ORDENCOMPRA")) Is Nothing) Then
                MyBase.Tables.Add(New USP_INI_ORDENCOMPRADataTable(ds.Tables("USP_INI_ORDENCOMPRA")))
            End If
            If (Not (ds.Tables("USP_INI_PRODUCTO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_INI_PRODUCTODataTable(ds.Tables("USP_INI_PRODUCTO")))
            End If
            If (Not (ds.Tables("USP_INI_PROVEEDOR")) Is Nothing) Then
                MyBase.Tables.Add(New USP_INI_PROVEEDORDataTable(ds.Tables("USP_INI_PROVEEDOR")))
            End If
            If (Not (ds.Tables("USP_INI_TIPOLISTA")) Is Nothing) Then
                MyBase.Tables.Add(New USP_INI_TIPOLISTADataTable(ds.Tables("USP_INI_TIPOLISTA")))
            End If
            If (Not (ds.Tables("USP_OBTENERPROVEEDOR")) Is Nothing) Then
                MyBase.Tables.Add(New USP_OBTENERPROVEEDORDataTable(ds.Tables("USP_OBTENERPROVEEDOR")))
            End If
            If (Not (ds.Tables("USP_OBTVALORES_DESCARGACATALOGO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_OBTVALORES_DESCARGACATALOGODataTable(ds.Tables("USP_OBTVALORES_DESCARGACATALOGO")))
            End If
            If (Not (ds.Tables("USP_OBTVALORES_DESCARGAFACTURA")) Is Nothing) Then
                MyBase.Tables.Add(New USP_OBTVALORES_DESCARGAFACTURADataTable(ds.Tables("USP_OBTVALORES_DESCARGAFACTURA")))
            End If
            If (Not (ds.Tables("USP_OBTVALORES_DESCARGAINVENTARIO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_OBTVALORES_DESCARGAINVENTARIODataTable(ds.Tables("USP_OBTVALORES_DESCARGAINVENTARIO")))
            End If
            If (Not (ds.Tables("USP_ORDENCOMPRACAB")) Is Nothing) Then
                MyBase.Tables.Add(New USP_ORDENCOMPRACABDataTable(ds.Tables("USP_ORDENCOMPRACAB")))
            End If
            If (Not (ds.Tables("USP_ORDENCOMPRADET")) Is Nothing) Then
                MyBase.Tables.Add(New USP_ORDENCOMPRADETDataTable(ds.Tables("USP_ORDENCOMPRADET")))
            End If
            If (Not (ds.Tables("USP_USP_CONORDENCOMPRAPROV")) Is Nothing) Then
                MyBase.Tables.Add(New USP_USP_CONORDENCOMPRAPROVDataTable(ds.Tables("USP_USP_CONORDENCOMPRAPROV")))
            End If
            If (Not (ds.Tables("USP_VALCAJABITACORA")) Is Nothing) Then
                MyBase.Tables.Add(New USP_VALCAJABITACORADataTable(ds.Tables("USP_VALCAJABITACORA")))
            End If
            If (Not (ds.Tables("USP_VALCAJACIERREZ")) Is Nothing) Then
                MyBase.Tables.Add(New USP_VALCAJACIERREZDataTable(ds.Tables("USP_VALCAJACIERREZ")))
            End If
            If (Not (ds.Tables("USP_VALIDARDATOSCLIENTE")) Is Nothing) Then
                MyBase.Tables.Add(New USP_VALIDARDATOSCLIENTEDataTable(ds.Tables("USP_VALIDARDATOSCLIENTE")))
            End If
            If (Not (ds.Tables("USP_VALIDARDATOSPRODUCTO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_VALIDARDATOSPRODUCTODataTable(ds.Tables("USP_VALIDARDATOSPRODUCTO")))
            End If
            If (Not (ds.Tables("USP_VALIDARDATOSPROVEEDOR")) Is Nothing) Then
                MyBase.Tables.Add(New USP_VALIDARDATOSPROVEEDORDataTable(ds.Tables("USP_VALIDARDATOSPROVEEDOR")))
            End If
            If (Not (ds.Tables("USP_VALIDARDATOSUSUARIO")) Is Nothing) Then
                MyBase.Tables.Add(New USP_VALIDARDATOSUSUARIODataTable(ds.Tables("USP_VALIDARDATOSUSUARIO")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler1
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
    End Sub
    
End Class
