Partial Public Class dsInventario
    Inherits Global.System.Data.DataSet
    
    Partial Public Class USP_CONPRODUCTOVENTAGENERICODataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_CONPRODUCTOVENTAGENERICORow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New USP_CONPRODUCTOVENTAGENERICODataTable()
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
        Public Function NewUSP_CONPRODUCTOVENTAGENERICORow() As USP_CONPRODUCTOVENTAGENERICORow
            Return CType(Me.NewRow,USP_CONPRODUCTOVENTAGENERICORow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New USP_CONPRODUCTOVENTAGENERICORow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(USP_CONPRODUCTOVENTAGENERICORow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent USP_CONPRODUCTOVENTAGENERICORowChanged(Me, New USP_CONPRODUCTOVENTAGENERICORowChangeEvent(CType(e.Row,USP_CONPRODUCTOVENTAGENERICORow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent USP_CONPRODUCTOVENTAGENERICORowChanging(Me, New USP_CONPRODUCTOVENTAGENERICORowChangeEvent(CType(e.Row,USP_CONPRODUCTOVENTAGENERICORow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent USP_CONPRODUCTOVENTAGENERICORowDeleted(Me, New USP_CONPRODUCTOVENTAGENERICORowChangeEvent(CType(e.Row,USP_CONPRODUCTOVENTAGENERICORow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent USP_CONPRODUCTOVENTAGENERICORowDeleting(Me, New USP_CONPRODUCTOVENTAGENERICORowChangeEvent(CType(e.Row,USP_CONPRODUCTOVENTAGENERICORow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveUSP_CONPRODUCTOVENTAGENERICORow(ByVal row As USP_CONPRODUCTOVENTAGENERICORow)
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
            attribute2.FixedValue = "USP_CONPRODUCTOVENTAGENERICODataTable"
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
    Partial Public Class USP_CONPRODUCTOVENTAMOSTRARDataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_CONPRODUCTOVENTAMOSTRARRow)
        
        Private columnIPRODUCTO As Global.System.Data.DataColumn
        
        Private columnIFABRICANTE As Global.System.Data.DataColumn
        
        Private columnFABRICANTE As Global.System.Data.DataColumn
        
        Private columnVREFERENCIA As Global.System.Data.DataColumn
        
        Private columnVDESCRIPCION As Global.System.Data.DataColumn
        
        Private columnVCODBARRA As Global.System.Data.DataColumn
        
        Private columnICLASE As Global.System.Data.DataColumn
        
        Private columnCLASE As Global.System.Data.DataColumn
        
        Private columnITIPO As Global.System.Data.DataColumn
        
        Private columnTIPO As Global.System.Data.DataColumn
        
        Private columnIPRESENTACION As Global.System.Data.DataColumn
        
        Private columnPRESENTACION As Global.System.Data.DataColumn
        
        Private columnIPRINCIPIOACTIVO As Global.System.Data.DataColumn
        
        Private columnPRINCIPIOACTIVO As Global.System.Data.DataColumn
        
        Private columnIALICUOTA As Global.System.Data.DataColumn
        
        Private columnNALICUOTA As Global.System.Data.DataColumn
        
        Private columnISTOCKMIN As Global.System.Data.DataColumn
        
        Private columnISTOCKMAX As Global.System.Data.DataColumn
        
        Private columnTFALLA As Global.System.Data.DataColumn
        
        Private columnTREPOSICION As Global.System.Data.DataColumn
        
        Private columnIUNIDADMANEJO As Global.System.Data.DataColumn
        
        Private columnBACTIVO As Global.System.Data.DataColumn
        
        Private columnDACTREG As Global.System.Data.DataColumn
        
        Private columnDULTSIN As Global.System.Data.DataColumn
        
        Private columnICANTIDAD As Global.System.Data.DataColumn
        
        Private columnNPRECIO As Global.System.Data.DataColumn
        
        Private columnNCOSTO As Global.System.Data.DataColumn
        
        Private columnNCOSTOBRUTO As Global.System.Data.DataColumn
        
        Private columnNCOSTONETO As Global.System.Data.DataColumn
        
        Private columnNPRECIO_ANT As Global.System.Data.DataColumn
        
        Private columnNRENTABILIDAD As Global.System.Data.DataColumn
        
        Private columnIPRIORIDAD As Global.System.Data.DataColumn
        
        Private columnDCTO As Global.System.Data.DataColumn
        
        Private columnGANANCIA As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "USP_CONPRODUCTOVENTAMOSTRAR"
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
        Public ReadOnly Property IPRODUCTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIPRODUCTO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IFABRICANTEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIFABRICANTE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FABRICANTEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFABRICANTE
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
        Public ReadOnly Property VCODBARRAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVCODBARRA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ICLASEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnICLASE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CLASEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCLASE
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
        Public ReadOnly Property TIPOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTIPO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IPRESENTACIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIPRESENTACION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PRESENTACIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPRESENTACION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IPRINCIPIOACTIVOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIPRINCIPIOACTIVO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PRINCIPIOACTIVOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPRINCIPIOACTIVO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IALICUOTAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIALICUOTA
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
        Public ReadOnly Property ISTOCKMINColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISTOCKMIN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ISTOCKMAXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnISTOCKMAX
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TFALLAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTFALLA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TREPOSICIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTREPOSICION
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONPRODUCTOVENTAMOSTRARRowChanging As USP_CONPRODUCTOVENTAMOSTRARRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONPRODUCTOVENTAMOSTRARRowChanged As USP_CONPRODUCTOVENTAMOSTRARRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONPRODUCTOVENTAMOSTRARRowDeleting As USP_CONPRODUCTOVENTAMOSTRARRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONPRODUCTOVENTAMOSTRARRowDeleted As USP_CONPRODUCTOVENTAMOSTRARRowChangeEventHandler
        
    End Class
    
End Class
