Option Strict Off
Option Explicit On

Partial Public Class dsInventario
    Inherits Global.System.Data.DataSet
    
    Partial Public Class USP_CONREPORTEORDENCOMPRAPORFECHARow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_CONREPORTEORDENCOMPRAPORFECHA As USP_CONREPORTEORDENCOMPRAPORFECHADataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NROORDEN() As Integer
            Get
                Return CType(Me(Me.tableUSP_CONREPORTEORDENCOMPRAPORFECHA.NROORDENColumn),Integer)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEORDENCOMPRAPORFECHA.NROORDENColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PROVEEDOR() As String
            Get
                Return CType(Me(Me.tableUSP_CONREPORTEORDENCOMPRAPORFECHA.PROVEEDORColumn),String)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEORDENCOMPRAPORFECHA.PROVEEDORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NMONTO() As Decimal
            Get
                Return CType(Me(Me.tableUSP_CONREPORTEORDENCOMPRAPORFECHA.NMONTOColumn),Decimal)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEORDENCOMPRAPORFECHA.NMONTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDFECHANull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTEORDENCOMPRAPORFECHA.DFECHAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDFECHANull()
            Me(Me.tableUSP_CONREPORTEORDENCOMPRAPORFECHA.DFECHAColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class USP_CONREPORTEPRODUCTFACTURADORRow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_CONREPORTEPRODUCTFACTURADOR As USP_CONREPORTEPRODUCTFACTURADORDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSP_CONREPORTEPRODUCTFACTURADOR = CType(Me.Table,USP_CONREPORTEPRODUCTFACTURADORDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Column1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEPRODUCTFACTURADOR.Column1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Column1' de la tabla 'USP_CONREPORTEPRODUCTFACTURADOR' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEPRODUCTFACTURADOR.Column1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Column2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEPRODUCTFACTURADOR.Column2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Column2' de la tabla 'USP_CONREPORTEPRODUCTFACTURADOR' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEPRODUCTFACTURADOR.Column2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FECHA() As String
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEPRODUCTFACTURADOR.FECHAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'FECHA' de la tabla 'USP_CONREPORTEPRODUCTFACTURADOR' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEPRODUCTFACTURADOR.FECHAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HORA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEPRODUCTFACTURADOR.HORAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'HORA' de la tabla 'USP_CONREPORTEPRODUCTFACTURADOR' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEPRODUCTFACTURADOR.HORAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DOCUMENTOS() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEPRODUCTFACTURADOR.DOCUMENTOSColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DOCUMENTOS' de la tabla 'USP_CONREPORTEPRODUCTFACTURADOR' e"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEPRODUCTFACTURADOR.DOCUMENTOSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VENTAS() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEPRODUCTFACTURADOR.VENTASColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'VENTAS' de la tabla 'USP_CONREPORTEPRODUCTFACTURADOR' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEPRODUCTFACTURADOR.VENTASColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CANTART() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEPRODUCTFACTURADOR.CANTARTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CANTART' de la tabla 'USP_CONREPORTEPRODUCTFACTURADOR' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEPRODUCTFACTURADOR.CANTARTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CODUSUARIO() As Integer
            Get
                Return CType(Me(Me.tableUSP_CONREPORTEPRODUCTFACTURADOR.CODUSUARIOColumn),Integer)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEPRODUCTFACTURADOR.CODUSUARIOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property USUARIO() As String
            Get
                Return CType(Me(Me.tableUSP_CONREPORTEPRODUCTFACTURADOR.USUARIOColumn),String)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEPRODUCTFACTURADOR.USUARIOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsColumn1Null() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTEPRODUCTFACTURADOR.Column1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetColumn1Null()
            Me(Me.tableUSP_CONREPORTEPRODUCTFACTURADOR.Column1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsColumn2Null() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTEPRODUCTFACTURADOR.Column2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetColumn2Null()
            Me(Me.tableUSP_CONREPORTEPRODUCTFACTURADOR.Column2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFECHANull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTEPRODUCTFACTURADOR.FECHAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFECHANull()
            Me(Me.tableUSP_CONREPORTEPRODUCTFACTURADOR.FECHAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHORANull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTEPRODUCTFACTURADOR.HORAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHORANull()
            Me(Me.tableUSP_CONREPORTEPRODUCTFACTURADOR.HORAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDOCUMENTOSNull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTEPRODUCTFACTURADOR.DOCUMENTOSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDOCUMENTOSNull()
            Me(Me.tableUSP_CONREPORTEPRODUCTFACTURADOR.DOCUMENTOSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVENTASNull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTEPRODUCTFACTURADOR.VENTASColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVENTASNull()
            Me(Me.tableUSP_CONREPORTEPRODUCTFACTURADOR.VENTASColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCANTARTNull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTEPRODUCTFACTURADOR.CANTARTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCANTARTNull()
            Me(Me.tableUSP_CONREPORTEPRODUCTFACTURADOR.CANTARTColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class USP_CONREPORTEPRODUCTOSANTIBIOTICOSRow
        Inherits Global.System.Data.DataRow
        
        Private tableUSP_CONREPORTEPRODUCTOSANTIBIOTICOS As USP_CONREPORTEPRODUCTOSANTIBIOTICOSDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUSP_CONREPORTEPRODUCTOSANTIBIOTICOS = CType(Me.Table,USP_CONREPORTEPRODUCTOSANTIBIOTICOSDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IPRODUCTO() As Integer
            Get
                Return CType(Me(Me.tableUSP_CONREPORTEPRODUCTOSANTIBIOTICOS.IPRODUCTOColumn),Integer)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEPRODUCTOSANTIBIOTICOS.IPRODUCTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VREFERENCIA() As String
            Get
                Return CType(Me(Me.tableUSP_CONREPORTEPRODUCTOSANTIBIOTICOS.VREFERENCIAColumn),String)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEPRODUCTOSANTIBIOTICOS.VREFERENCIAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PRESENTACION() As String
            Get
                Return CType(Me(Me.tableUSP_CONREPORTEPRODUCTOSANTIBIOTICOS.PRESENTACIONColumn),String)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEPRODUCTOSANTIBIOTICOS.PRESENTACIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FABRICANTE() As String
            Get
                Return CType(Me(Me.tableUSP_CONREPORTEPRODUCTOSANTIBIOTICOS.FABRICANTEColumn),String)
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEPRODUCTOSANTIBIOTICOS.FABRICANTEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SALDOINICAJA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEPRODUCTOSANTIBIOTICOS.SALDOINICAJAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'SALDOINICAJA' de la tabla 'USP_CONREPORTEPRODUCTOSANTIBIOTI"& _ 
                            "COS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEPRODUCTOSANTIBIOTICOS.SALDOINICAJAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SALDOINIUNID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEPRODUCTOSANTIBIOTICOS.SALDOINIUNIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'SALDOINIUNID' de la tabla 'USP_CONREPORTEPRODUCTOSANTIBIOTI"& _ 
                            "COS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEPRODUCTOSANTIBIOTICOS.SALDOINIUNIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ENTRADASCAJAS() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEPRODUCTOSANTIBIOTICOS.ENTRADASCAJASColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ENTRADASCAJAS' de la tabla 'USP_CONREPORTEPRODUCTOSANTIBIO"& _ 
                            "TICOS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEPRODUCTOSANTIBIOTICOS.ENTRADASCAJASColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ENTRADASUNID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEPRODUCTOSANTIBIOTICOS.ENTRADASUNIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ENTRADASUNID' de la tabla 'USP_CONREPORTEPRODUCTOSANTIBIOT"& _ 
                            "ICOS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEPRODUCTOSANTIBIOTICOS.ENTRADASUNIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SALIDASCAJAS() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEPRODUCTOSANTIBIOTICOS.SALIDASCAJASColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'SALIDASCAJAS' de la tabla 'USP_CONREPORTEPRODUCTOSANTIBIOT"& _ 
                            "ICOS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEPRODUCTOSANTIBIOTICOS.SALIDASCAJASColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SALIDASUNID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEPRODUCTOSANTIBIOTICOS.SALIDASUNIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'SALIDASUNID' de la tabla 'USP_CONREPORTEPRODUCTOSANTIBIOT"& _ 
                            "ICOS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEPRODUCTOSANTIBIOTICOS.SALIDASUNIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SALDOCAJA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEPRODUCTOSANTIBIOTICOS.SALDOCAJAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'SALDOCAJA' de la tabla 'USP_CONREPORTEPRODUCTOSANTIBIOTICO"& _ 
                            "S' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEPRODUCTOSANTIBIOTICOS.SALDOCAJAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SALDOUNID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEPRODUCTOSANTIBIOTICOS.SALDOUNIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'SALDOUNID' de la tabla 'USP_CONREPORTEPRODUCTOSANTIBIOTICO"& _ 
                            "S' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEPRODUCTOSANTIBIOTICOS.SALDOUNIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TOTALMOVIMIENTO() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableUSP_CONREPORTEPRODUCTOSANTIBIOTICOS.TOTALMOVIMIENTOColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TOTALMOVIMIENTO' de la tabla 'USP_CONREPORTEPRODUCTOSANTIB"& _ 
                            "IOTICOS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUSP_CONREPORTEPRODUCTOSANTIBIOTICOS.TOTALMOVIMIENTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSALDOINICAJANull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTEPRODUCTOSANTIBIOTICOS.SALDOINICAJAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSALDOINICAJANull()
            Me(Me.tableUSP_CONREPORTEPRODUCTOSANTIBIOTICOS.SALDOINICAJAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSALDOINIUNIDNull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTEPRODUCTOSANTIBIOTICOS.SALDOINIUNIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSALDOINIUNIDNull()
            Me(Me.tableUSP_CONREPORTEPRODUCTOSANTIBIOTICOS.SALDOINIUNIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsENTRADASCAJASNull() As Boolean
            Return Me.IsNull(Me.tableUSP_CONREPORTEPRODUCTOSANTIBIOTICOS.ENTRADASCAJASColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetENTRADASCAJASNull()
            Me(Me.tableUSP_CONREPORTEPRODUCTOSANTIBIOTICOS.ENTRADASCAJASColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
