Partial Public Class dsInventario
    Inherits Global.System.Data.DataSet
    
    Partial Public Class USP_CONREPORTECLIENTERow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_CONREPORTECLIENTE As USP_CONREPORTECLIENTEDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ILOCALIDAD_CIUDAD() As Integer
            Get
                Return CType(Me(Me.tableUSP_CONREPORTECLIENTE.ILOCALIDAD_CIUDADColumn),Integer)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTECLIENTE.ILOCALIDAD_CIUDADColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CIUDAD() As String
            Get
                Return CType(Me(Me.tableUSP_CONREPORTECLIENTE.CIUDADColumn),String)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTECLIENTE.CIUDADColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VDIRECCION() As String
            Get
                Return CType(Me(Me.tableUSP_CONREPORTECLIENTE.VDIRECCIONColumn),String)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTECLIENTE.VDIRECCIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BACTIVO() As Boolean
            Get
                Return CType(Me(Me.tableUSP_CONREPORTECLIENTE.BACTIVOColumn),Boolean)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTECLIENTE.BACTIVOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DACTREG() As Date
            Get
                Return CType(Me(Me.tableUSP_CONREPORTECLIENTE.DACTREGColumn),Date)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTECLIENTE.DACTREGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TCONTRIBUYENTE() As Byte
            Get
                Return CType(Me(Me.tableUSP_CONREPORTECLIENTE.TCONTRIBUYENTEColumn),Byte)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTECLIENTE.TCONTRIBUYENTEColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class USP_CONREPORTECOMPRARow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_CONREPORTECOMPRA As USP_CONREPORTECOMPRADataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSP_CONREPORTECOMPRA = CType(Me.Table,USP_CONREPORTECOMPRADataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DFECHAING() As Date
            Get
                Return CType(Me(Me.tableUSP_CONREPORTECOMPRA.DFECHAINGColumn),Date)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTECOMPRA.DFECHAINGColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DFECHAFAC() As Date
            Get
                Return CType(Me(Me.tableUSP_CONREPORTECOMPRA.DFECHAFACColumn),Date)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTECOMPRA.DFECHAFACColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ICOMPRA() As Integer
            Get
                Return CType(Me(Me.tableUSP_CONREPORTECOMPRA.ICOMPRAColumn),Integer)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTECOMPRA.ICOMPRAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IORDENCOMPRA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTECOMPRA.IORDENCOMPRAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IORDENCOMPRA' de la tabla 'USP_CONREPORTECOMPRA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTECOMPRA.IORDENCOMPRAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IFACTURA() As Integer
            Get
                Return CType(Me(Me.tableUSP_CONREPORTECOMPRA.IFACTURAColumn),Integer)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTECOMPRA.IFACTURAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ICONTROL() As Integer
            Get
                Return CType(Me(Me.tableUSP_CONREPORTECOMPRA.ICONTROLColumn),Integer)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTECOMPRA.ICONTROLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IPROVEEDOR() As Integer
            Get
                Return CType(Me(Me.tableUSP_CONREPORTECOMPRA.IPROVEEDORColumn),Integer)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTECOMPRA.IPROVEEDORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROVEEDOR() As String
            Get
                Return CType(Me(Me.tableUSP_CONREPORTECOMPRA.PROVEEDORColumn),String)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTECOMPRA.PROVEEDORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IPRODUCTO() As Integer
            Get
                Return CType(Me(Me.tableUSP_CONREPORTECOMPRA.IPRODUCTOColumn),Integer)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTECOMPRA.IPRODUCTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PRODUCTO() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTECOMPRA.PRODUCTOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PRODUCTO' de la tabla 'USP_CONREPORTECOMPRA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTECOMPRA.PRODUCTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ICANTIDADOC() As Integer
            Get
                Return CType(Me(Me.tableUSP_CONREPORTECOMPRA.ICANTIDADOCColumn),Integer)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTECOMPRA.ICANTIDADOCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ICANTIDADFAC() As Integer
            Get
                Return CType(Me(Me.tableUSP_CONREPORTECOMPRA.ICANTIDADFACColumn),Integer)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTECOMPRA.ICANTIDADFACColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ICANTIDADREC() As Integer
            Get
                Return CType(Me(Me.tableUSP_CONREPORTECOMPRA.ICANTIDADRECColumn),Integer)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTECOMPRA.ICANTIDADRECColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NCOSTOBRUTO() As Decimal
            Get
                Return CType(Me(Me.tableUSP_CONREPORTECOMPRA.NCOSTOBRUTOColumn),Decimal)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTECOMPRA.NCOSTOBRUTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NCOSTONETO() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTECOMPRA.NCOSTONETOColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NCOSTONETO' de la tabla 'USP_CONREPORTECOMPRA' es DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTECOMPRA.NCOSTONETOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NMONTODCTO() As Decimal
            Get
                Return CType(Me(Me.tableUSP_CONREPORTECOMPRA.NMONTODCTOColumn),Decimal)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTECOMPRA.NMONTODCTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NALICUOTA() As Decimal
            Get
                Return CType(Me(Me.tableUSP_CONREPORTECOMPRA.NALICUOTAColumn),Decimal)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTECOMPRA.NALICUOTAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NMONTOALICUOTA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTECOMPRA.NMONTOALICUOTAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NMONTOALICUOTA' de la tabla 'USP_CONREPORTECOMPRA' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTECOMPRA.NMONTOALICUOTAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NSUBTOTAL() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTECOMPRA.NSUBTOTALColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NSUBTOTAL' de la tabla 'USP_CONREPORTECOMPRA' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTECOMPRA.NSUBTOTALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIORDENCOMPRANull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTECOMPRA.IORDENCOMPRAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIORDENCOMPRANull()
            Me(Me.tableUSP_CONREPORTECOMPRA.IORDENCOMPRAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPRODUCTONull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTECOMPRA.PRODUCTOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPRODUCTONull()
            Me(Me.tableUSP_CONREPORTECOMPRA.PRODUCTOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNCOSTONETONull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTECOMPRA.NCOSTONETOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNCOSTONETONull()
            Me(Me.tableUSP_CONREPORTECOMPRA.NCOSTONETOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNMONTOALICUOTANull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTECOMPRA.NMONTOALICUOTAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNMONTOALICUOTANull()
            Me(Me.tableUSP_CONREPORTECOMPRA.NMONTOALICUOTAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNSUBTOTALNull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTECOMPRA.NSUBTOTALColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNSUBTOTALNull()
            Me(Me.tableUSP_CONREPORTECOMPRA.NSUBTOTALColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class USP_CONREPORTECOMPRAVENTAMENSUALRow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_CONREPORTECOMPRAVENTAMENSUAL As USP_CONREPORTECOMPRAVENTAMENSUALDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSP_CONREPORTECOMPRAVENTAMENSUAL = CType(Me.Table,USP_CONREPORTECOMPRAVENTAMENSUALDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MESANO() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTECOMPRAVENTAMENSUAL.MESANOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'MESANO' de la tabla 'USP_CONREPORTECOMPRAVENTAMENSUAL' es D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTECOMPRAVENTAMENSUAL.MESANOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FECHA() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTECOMPRAVENTAMENSUAL.FECHAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'FECHA' de la tabla 'USP_CONREPORTECOMPRAVENTAMENSUAL' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTECOMPRAVENTAMENSUAL.FECHAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DIA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTECOMPRAVENTAMENSUAL.DIAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DIA' de la tabla 'USP_CONREPORTECOMPRAVENTAMENSUAL' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTECOMPRAVENTAMENSUAL.DIAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VENTAS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTECOMPRAVENTAMENSUAL.VENTASColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'VENTAS' de la tabla 'USP_CONREPORTECOMPRAVENTAMENSUAL' es D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTECOMPRAVENTAMENSUAL.VENTASColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ART() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTECOMPRAVENTAMENSUAL.ARTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ART' de la tabla 'USP_CONREPORTECOMPRAVENTAMENSUAL' es DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTECOMPRAVENTAMENSUAL.ARTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property COMPRA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTECOMPRAVENTAMENSUAL.COMPRAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'COMPRA' de la tabla 'USP_CONREPORTECOMPRAVENTAMENSUAL' es D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTECOMPRAVENTAMENSUAL.COMPRAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CANTCOMP() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTECOMPRAVENTAMENSUAL.CANTCOMPColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CANTCOMP' de la tabla 'USP_CONREPORTECOMPRAVENTAMENSUAL' e"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTECOMPRAVENTAMENSUAL.CANTCOMPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOTALDEV() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTECOMPRAVENTAMENSUAL.TOTALDEVColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TOTALDEV' de la tabla 'USP_CONREPORTECOMPRAVENTAMENSUAL' e"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTECOMPRAVENTAMENSUAL.TOTALDEVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOTALCANTDEV() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTECOMPRAVENTAMENSUAL.TOTALCANTDEVColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TOTALCANTDEV' de la tabla 'USP_CONREPORTECOMPRAVENTAMENSUA"& _ 
                            "L' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTECOMPRAVENTAMENSUAL.TOTALCANTDEVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RENTABILIDAD() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTECOMPRAVENTAMENSUAL.RENTABILIDADColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'RENTABILIDAD' de la tabla 'USP_CONREPORTECOMPRAVENTAMENSUA"& _ 
                            "L' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTECOMPRAVENTAMENSUAL.RENTABILIDADColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UTILIDAD() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTECOMPRAVENTAMENSUAL.UTILIDADColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'UTILIDAD' de la tabla 'USP_CONREPORTECOMPRAVENTAMENSUAL' e"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTECOMPRAVENTAMENSUAL.UTILIDADColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
