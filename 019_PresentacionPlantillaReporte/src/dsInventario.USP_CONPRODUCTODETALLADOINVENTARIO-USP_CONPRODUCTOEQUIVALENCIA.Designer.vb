Option Strict Off
Option Explicit On

Partial Public Class dsInventario
    Inherits Global.System.Data.DataSet
    
    Partial Public Class USP_CONPRODUCTODETALLADOINVENTARIODataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_CONPRODUCTODETALLADOINVENTARIORow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByIINVENTARIO(ByVal IINVENTARIO As Integer) As USP_CONPRODUCTODETALLADOINVENTARIORow
            Return CType(Me.Rows.Find(New Object() {IINVENTARIO}),USP_CONPRODUCTODETALLADOINVENTARIORow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As USP_CONPRODUCTODETALLADOINVENTARIODataTable = CType(MyBase.Clone,USP_CONPRODUCTODETALLADOINVENTARIODataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New USP_CONPRODUCTODETALLADOINVENTARIODataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIALMACEN = MyBase.Columns("IALMACEN")
            Me.columnALMACEN = MyBase.Columns("ALMACEN")
            Me.columnIUBICACION = MyBase.Columns("IUBICACION")
            Me.columnUBICACION = MyBase.Columns("UBICACION")
            Me.columnIPRODUCTO = MyBase.Columns("IPRODUCTO")
            Me.columnVREFERENCIA = MyBase.Columns("VREFERENCIA")
            Me.columnPRODUCTO = MyBase.Columns("PRODUCTO")
            Me.columnILOTE = MyBase.Columns("ILOTE")
            Me.columnLOTE = MyBase.Columns("LOTE")
            Me.columnDFECHAEXP = MyBase.Columns("DFECHAEXP")
            Me.columnBVENTA = MyBase.Columns("BVENTA")
            Me.columnVVENTA = MyBase.Columns("VVENTA")
            Me.columnBCONSIGNADO = MyBase.Columns("BCONSIGNADO")
            Me.columnVCONSIGNADO = MyBase.Columns("VCONSIGNADO")
            Me.columnIINVENTARIO = MyBase.Columns("IINVENTARIO")
            Me.columnICANTIDAD = MyBase.Columns("ICANTIDAD")
            Me.columnIRESERVADO = MyBase.Columns("IRESERVADO")
            Me.columnBACTIVO = MyBase.Columns("BACTIVO")
            Me.columnIPRINCIPIOACTIVO = MyBase.Columns("IPRINCIPIOACTIVO")
            Me.columnTFALLA = MyBase.Columns("TFALLA")
            Me.columnISTOCKMIN = MyBase.Columns("ISTOCKMIN")
            Me.columnNPRECIO = MyBase.Columns("NPRECIO")
            Me.columnNCOSTO = MyBase.Columns("NCOSTO")
            Me.columnCANTIDADPROD = MyBase.Columns("CANTIDADPROD")
            Me.columnIPRODUCTODETAL = MyBase.Columns("IPRODUCTODETAL")
            Me.columnILOTEDETAL = MyBase.Columns("ILOTEDETAL")
            Me.columnBTROQUELADO = MyBase.Columns("BTROQUELADO")
            Me.columnVREFERENCIA1 = MyBase.Columns("VREFERENCIA1")
            Me.columnVDESCRIPCION = MyBase.Columns("VDESCRIPCION")
            Me.columnISTOCKMIN1 = MyBase.Columns("ISTOCKMIN1")
            Me.columnISTOCKMAX = MyBase.Columns("ISTOCKMAX")
            Me.columnIUNIDADMANEJO = MyBase.Columns("IUNIDADMANEJO")
            Me.columnUBICACIONDETAL = MyBase.Columns("UBICACIONDETAL")
            Me.columnBTROQUELADODETAL = MyBase.Columns("BTROQUELADODETAL")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnIALMACEN = New Global.System.Data.DataColumn("IALMACEN", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIALMACEN)
            Me.columnALMACEN = New Global.System.Data.DataColumn("ALMACEN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnALMACEN)
            Me.columnIUBICACION = New Global.System.Data.DataColumn("IUBICACION", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIUBICACION)
            Me.columnUBICACION = New Global.System.Data.DataColumn("UBICACION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUBICACION)
            Me.columnIPRODUCTO = New Global.System.Data.DataColumn("IPRODUCTO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPRODUCTO)
            Me.columnVREFERENCIA = New Global.System.Data.DataColumn("VREFERENCIA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVREFERENCIA)
            Me.columnPRODUCTO = New Global.System.Data.DataColumn("PRODUCTO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPRODUCTO)
            Me.columnILOTE = New Global.System.Data.DataColumn("ILOTE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnILOTE)
            Me.columnLOTE = New Global.System.Data.DataColumn("LOTE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLOTE)
            Me.columnDFECHAEXP = New Global.System.Data.DataColumn("DFECHAEXP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDFECHAEXP)
            Me.columnBVENTA = New Global.System.Data.DataColumn("BVENTA", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBVENTA)
            Me.columnVVENTA = New Global.System.Data.DataColumn("VVENTA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVVENTA)
            Me.columnBCONSIGNADO = New Global.System.Data.DataColumn("BCONSIGNADO", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBCONSIGNADO)
            Me.columnVCONSIGNADO = New Global.System.Data.DataColumn("VCONSIGNADO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVCONSIGNADO)
            Me.columnIINVENTARIO = New Global.System.Data.DataColumn("IINVENTARIO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIINVENTARIO)
            Me.columnICANTIDAD = New Global.System.Data.DataColumn("ICANTIDAD", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnICANTIDAD)
            Me.columnIRESERVADO = New Global.System.Data.DataColumn("IRESERVADO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIRESERVADO)
            Me.columnBACTIVO = New Global.System.Data.DataColumn("BACTIVO", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBACTIVO)
            Me.columnIPRINCIPIOACTIVO = New Global.System.Data.DataColumn("IPRINCIPIOACTIVO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPRINCIPIOACTIVO)
            Me.columnTFALLA = New Global.System.Data.DataColumn("TFALLA", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTFALLA)
            Me.columnISTOCKMIN = New Global.System.Data.DataColumn("ISTOCKMIN", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISTOCKMIN)
            Me.columnNPRECIO = New Global.System.Data.DataColumn("NPRECIO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNPRECIO)
            Me.columnNCOSTO = New Global.System.Data.DataColumn("NCOSTO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNCOSTO)
            Me.columnCANTIDADPROD = New Global.System.Data.DataColumn("CANTIDADPROD", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCANTIDADPROD)
            Me.columnIPRODUCTODETAL = New Global.System.Data.DataColumn("IPRODUCTODETAL", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIPRODUCTODETAL)
            Me.columnILOTEDETAL = New Global.System.Data.DataColumn("ILOTEDETAL", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnILOTEDETAL)
            Me.columnBTROQUELADO = New Global.System.Data.DataColumn("BTROQUELADO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBTROQUELADO)
            Me.columnVREFERENCIA1 = New Global.System.Data.DataColumn("VREFERENCIA1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVREFERENCIA1)
            Me.columnVDESCRIPCION = New Global.System.Data.DataColumn("VDESCRIPCION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDESCRIPCION)
            Me.columnISTOCKMIN1 = New Global.System.Data.DataColumn("ISTOCKMIN1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISTOCKMIN1)
            Me.columnISTOCKMAX = New Global.System.Data.DataColumn("ISTOCKMAX", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnISTOCKMAX)
            Me.columnIUNIDADMANEJO = New Global.System.Data.DataColumn("IUNIDADMANEJO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIUNIDADMANEJO)
            Me.columnUBICACIONDETAL = New Global.System.Data.DataColumn("UBICACIONDETAL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUBICACIONDETAL)
            Me.columnBTROQUELADODETAL = New Global.System.Data.DataColumn("BTROQUELADODETAL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBTROQUELADODETAL)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIINVENTARIO}, true))
            Me.columnIALMACEN.AllowDBNull = false
            Me.columnALMACEN.AllowDBNull = false
            Me.columnALMACEN.MaxLength = 75
            Me.columnIUBICACION.AllowDBNull = false
            Me.columnUBICACION.AllowDBNull = false
            Me.columnUBICACION.MaxLength = 75
            Me.columnIPRODUCTO.AllowDBNull = false
            Me.columnVREFERENCIA.AllowDBNull = false
            Me.columnVREFERENCIA.MaxLength = 40
            Me.columnPRODUCTO.MaxLength = 200
            Me.columnILOTE.AllowDBNull = false
            Me.columnLOTE.AllowDBNull = false
            Me.columnLOTE.MaxLength = 10
            Me.columnDFECHAEXP.AllowDBNull = false
            Me.columnDFECHAEXP.MaxLength = 10
            Me.columnBVENTA.AllowDBNull = false
            Me.columnVVENTA.ReadOnly = true
            Me.columnVVENTA.MaxLength = 2
            Me.columnBCONSIGNADO.AllowDBNull = false
            Me.columnVCONSIGNADO.ReadOnly = true
            Me.columnVCONSIGNADO.MaxLength = 2
            Me.columnIINVENTARIO.AllowDBNull = false
            Me.columnIINVENTARIO.Unique = true
            Me.columnICANTIDAD.AllowDBNull = false
            Me.columnIRESERVADO.AllowDBNull = false
            Me.columnBACTIVO.AllowDBNull = false
            Me.columnIPRINCIPIOACTIVO.AllowDBNull = false
            Me.columnTFALLA.AllowDBNull = false
            Me.columnISTOCKMIN.AllowDBNull = false
            Me.columnNPRECIO.AllowDBNull = false
            Me.columnNCOSTO.AllowDBNull = false
            Me.columnCANTIDADPROD.AllowDBNull = false
            Me.columnIPRODUCTODETAL.AllowDBNull = false
            Me.columnILOTEDETAL.ReadOnly = true
            Me.columnBTROQUELADO.ReadOnly = true
            Me.columnBTROQUELADO.MaxLength = 20
            Me.columnVREFERENCIA1.AllowDBNull = false
            Me.columnVREFERENCIA1.MaxLength = 40
            Me.columnVDESCRIPCION.MaxLength = 200
            Me.columnISTOCKMIN1.AllowDBNull = false
            Me.columnISTOCKMAX.AllowDBNull = false
            Me.columnIUNIDADMANEJO.AllowDBNull = false
            Me.columnUBICACIONDETAL.ReadOnly = true
            Me.columnUBICACIONDETAL.MaxLength = 20
            Me.columnBTROQUELADODETAL.ReadOnly = true
            Me.columnBTROQUELADODETAL.MaxLength = 20
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewUSP_CONPRODUCTODETALLADOINVENTARIORow() As USP_CONPRODUCTODETALLADOINVENTARIORow
            Return CType(Me.NewRow,USP_CONPRODUCTODETALLADOINVENTARIORow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New USP_CONPRODUCTODETALLADOINVENTARIORow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(USP_CONPRODUCTODETALLADOINVENTARIORow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.USP_CONPRODUCTODETALLADOINVENTARIORowChangedEvent) Is Nothing) Then
                RaiseEvent USP_CONPRODUCTODETALLADOINVENTARIORowChanged(Me, New USP_CONPRODUCTODETALLADOINVENTARIORowChangeEvent(CType(e.Row,USP_CONPRODUCTODETALLADOINVENTARIORow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.USP_CONPRODUCTODETALLADOINVENTARIORowChangingEvent) Is Nothing) Then
                RaiseEvent USP_CONPRODUCTODETALLADOINVENTARIORowChanging(Me, New USP_CONPRODUCTODETALLADOINVENTARIORowChangeEvent(CType(e.Row,USP_CONPRODUCTODETALLADOINVENTARIORow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.USP_CONPRODUCTODETALLADOINVENTARIORowDeletedEvent) Is Nothing) Then
                RaiseEvent USP_CONPRODUCTODETALLADOINVENTARIORowDeleted(Me, New USP_CONPRODUCTODETALLADOINVENTARIORowChangeEvent(CType(e.Row,USP_CONPRODUCTODETALLADOINVENTARIORow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.USP_CONPRODUCTODETALLADOINVENTARIORowDeletingEvent) Is Nothing) Then
                RaiseEvent USP_CONPRODUCTODETALLADOINVENTARIORowDeleting(Me, New USP_CONPRODUCTODETALLADOINVENTARIORowChangeEvent(CType(e.Row,USP_CONPRODUCTODETALLADOINVENTARIORow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveUSP_CONPRODUCTODETALLADOINVENTARIORow( _
                    ByVal row As USP_CONPRODUCTODETALLADOINVENTARIORow)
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
            attribute2.FixedValue = "USP_CONPRODUCTODETALLADOINVENTARIODataTable"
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
    Partial Public Class USP_CONPRODUCTOEQUIVALENCIADataTable
        Inherits Global.System.Data.TypedTableBase(Of USP_CONPRODUCTOEQUIVALENCIARow)
        
        Private columnIPRODUCTOEQUIVALENCIA As Global.System.Data.DataColumn
        
        Private columnVDESCRIPCION As Global.System.Data.DataColumn
        
        Private columnVREFERENCIA As Global.System.Data.DataColumn
        
        Private columnGENERICO As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "USP_CONPRODUCTOEQUIVALENCIA"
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
        Public ReadOnly Property IPRODUCTOEQUIVALENCIAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIPRODUCTOEQUIVALENCIA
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
        Public ReadOnly Property VREFERENCIAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVREFERENCIA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GENERICOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGENERICO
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As USP_CONPRODUCTOEQUIVALENCIARow
            Get
                Return CType(Me.Rows(index),USP_CONPRODUCTOEQUIVALENCIARow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONPRODUCTOEQUIVALENCIARowChanging As USP_CONPRODUCTOEQUIVALENCIARowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event USP_CONPRODUCTOEQUIVALENCIARowChanged As USP_CONPRODUCTOEQUIVALENCIARowChangeEventHandler
        
    End Class
    
End Class
