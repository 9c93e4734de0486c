' Holds one payment type's settings together with a set of amounts, counters and flags, as a
' mutable property bag with no validation or computed values. Most properties read and write their
' own backing field. IdBanco, IdTipoPagoImpresora and TipoPago1 through TipoPago10 instead pass
' straight through to the Banco and TipoPagoImpresora objects in _bancos and _tipoPagoImpresora.
' Field initializers create those two objects and the constructor creates Usuario, so the
' pass-through properties work on a fresh instance. They fail with a NullReferenceException once
' Bancos or TipoPagoImpresora is set to Nothing.
Imports EntidadNegocio.RALBETO
Imports EntidadNegocio.General


Public Class TipoPago


    Private _idTipoPago As Integer
    Private _descripcion As String
    ''' <summary>
    ''' No initializer, so Status starts at the enum's zero value until a caller sets it.
    ''' </summary>
    Private _status As EnumEstatus.Registro
    ''' <summary>
    ''' ActReg and UltsInc start at Date's default value (DateTime.MinValue) until assigned; nothing
    ''' here stamps them.
    ''' </summary>
    Private _actReg As Date
    Private _ultsInc As Date
    ''' <summary>
    ''' Boolean flag exposed as Banco. It is separate from the Banco object in _bancos, and setting
    ''' one never changes the other.
    ''' </summary>
    Private _banco As Boolean
    Private _documento As Boolean
    Private _ptoventa As Boolean
    Private _lote As Boolean
    Private _seleccionado As Boolean
    Private _cantidad As Boolean
    Private _factor As Boolean
    Private _edicion As EnumEstatus.Edicion
    ''' <summary>
    ''' The explicit 0 equals the Decimal default. FactorValor is stored and returned as is, never
    ''' gated by the Factor flag in this class.
    ''' </summary>
    Private _factorValor As Decimal = 0
    Private _PtoVtaPredeterminado As Boolean
    Private _idFormaPagoImpresora As Integer
    Private _FormaPagoImpresora As String
    ''' <summary>
    ''' Created when the instance is built, before the constructor body runs, so IdBanco can read
    ''' and write Id without a prior assignment of Bancos.
    ''' </summary>
    Private _bancos As New Banco
    ''' <summary>
    ''' Created at construction like _bancos. It backs IdTipoPagoImpresora and TipoPago1 through
    ''' TipoPago10, so replacing this object changes what all eleven of those properties return.
    ''' </summary>
    Private _tipoPagoImpresora As New TipoPagoImpresora

    ''' <summary>
    ''' ImpuestoIGTF and MontoIGTF are independent. Nothing here computes MontoIGTF from the flag or
    ''' from any amount, so it stays 0 until assigned.
    ''' </summary>
    Private _impuestoIGTF As Boolean = False
    Private _montoIGTF As Double = 0

    ''' <summary>
    ''' Tasa, FactorValor and TotalCaja are Decimal while the amounts below are Double. Arithmetic
    ''' that mixes them converts to Double, so exact decimal digits can be lost.
    ''' </summary>
    Private _Tasa As Decimal
    Private _BEfectivo As Boolean
    Private _MontoApertura As Double
    ''' <summary>
    ''' Sistema, Fisico, Tesoreria, Pase and Diferencia are stored independently. Diferencia is
    ''' never derived from the others, so it stays 0 unless a caller computes and assigns it.
    ''' </summary>
    Private _Sistema As Double
    Private _CantidadTipoPago As Integer
    Private _Fisico As Double
    Private _Tesoreria As Double
    Private _Pase As Double
    Private _Diferencia As Double
    Private _Observacion As String
    Private _Apertura As Double
    ''' <summary>
    ''' NumeroCaja, NumeroApertura and NumeroAperturaDet are Double even though CantidadTipoPago
    ''' beside them is Integer. Code comparing them with integer keys goes through a numeric
    ''' conversion.
    ''' </summary>
    Private _NumeroCaja As Double
    Private _NumeroApertura As Double
    Private _NumeroAperturaDet As Double
    ''' <summary>
    ''' Filled by the constructor, so it is non-Nothing on a new instance until a caller assigns
    ''' Nothing through the setter.
    ''' </summary>
    Private _Usuario As Usuario
    Private _TotalCaja As Decimal
    ''' <summary>
    ''' Backs the integer TipoPago property. It is unrelated to _tipoPagoImpresora.TipoPago, which
    ''' IdTipoPagoImpresora exposes instead.
    ''' </summary>
    Private _TipoPago As Integer
    Private _Editable As Boolean
    Private _BReferencia As Boolean
    Private _TipopagoConfiguracion As Integer
    ''' <summary>
    ''' Caja1 through Caja10 are ten independent flags that start False. This class links none of
    ''' them to the Det flags or to TipoPago1 through TipoPago10.
    ''' </summary>
    Private _Caja1 As Boolean
    Private _Caja2 As Boolean
    Private _Caja3 As Boolean
    Private _Caja4 As Boolean
    Private _Caja5 As Boolean
    Private _Caja6 As Boolean
    Private _Caja7 As Boolean
    Private _Caja8 As Boolean
    Private _Caja9 As Boolean
    Private _Caja10 As Boolean
    ''' <summary>
    ''' Det1 through Det10 are ten more independent flags that start False, with no link to Caja1
    ''' through Caja10 in this class.
    ''' </summary>
    Private _Det1 As Boolean
    Private _Det2 As Boolean
    Private _Det3 As Boolean
    Private _Det4 As Boolean
    Private _Det5 As Boolean
    Private _Det6 As Boolean
    Private _Det7 As Boolean
    Private _Det8 As Boolean
    Private _Det9 As Boolean
    Private _Det10 As Boolean


    ''' <summary>
    ''' Usuario is the only object not created by a field initializer, so it is built here through
    ''' the property setter.
    ''' </summary>
    Public Sub New()
        Usuario = New Usuario()
    End Sub


    Public Property IdTipoPago As Integer
        Get
            Return _idTipoPago
        End Get
        Set(ByVal value As Integer)
            _idTipoPago = value
        End Set
    End Property

    Public Property Descripcion As String
        Get
            Return _descripcion
        End Get
        Set(ByVal value As String)
            _descripcion = value
        End Set
    End Property

    Public Property Status As EnumEstatus.Registro
        Get
            Return _status
        End Get
        Set(ByVal value As EnumEstatus.Registro)
            _status = value
        End Set
    End Property

    Public Property ActReg As Date
        Get
            Return _actReg
        End Get
        Set(ByVal value As Date)
            _actReg = value
        End Set
    End Property

    Public Property UltsInc As Date
        Get
            Return _ultsInc
        End Get
        Set(ByVal value As Date)
            _ultsInc = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the Boolean flag, not the bank object; the Banco object is reached through Bancos
    ''' and its Id through IdBanco.
    ''' </summary>
    Public Property Banco As Boolean
        Get
            Return _banco
        End Get
        Set(ByVal value As Boolean)
            _banco = value
        End Set
    End Property

    Public Property Documento As Boolean
        Get
            Return _documento
        End Get
        Set(ByVal value As Boolean)
            _documento = value
        End Set
    End Property

    Public Property PtoVenta As Boolean
        Get
            Return _ptoventa
        End Get
        Set(ByVal value As Boolean)
            _ptoventa = value
        End Set
    End Property

    Public Property Lote As Boolean
        Get
            Return _lote
        End Get
        Set(ByVal value As Boolean)
            _lote = value
        End Set
    End Property

    Public Property Seleccionado As Boolean
        Get
            Return _seleccionado
        End Get
        Set(ByVal value As Boolean)
            _seleccionado = value
        End Set
    End Property

    Public Property Edicion As EnumEstatus.Edicion
        Get
            Return _edicion
        End Get
        Set(ByVal value As EnumEstatus.Edicion)
            _edicion = value
        End Set
    End Property

    Public Property Cantidad As Boolean
        Get
            Return _cantidad
        End Get
        Set(ByVal value As Boolean)
            _cantidad = value
        End Set
    End Property

    Public Property Factor As Boolean
        Get
            Return _factor
        End Get
        Set(ByVal value As Boolean)
            _factor = value
        End Set
    End Property

    Public Property Tasa As Decimal
        Get
            Return _Tasa
        End Get
        Set(ByVal value As Decimal)
            _Tasa = value
        End Set
    End Property

    ''' <summary>
    ''' Read back exactly as stored; the class never multiplies it into any amount.
    ''' </summary>
    Public Property FactorValor As Decimal
        Get
            Return _factorValor
        End Get
        Set(ByVal value As Decimal)
            _factorValor = value
        End Set
    End Property

    Public Property BEfectivo As Boolean
        Get
            Return _BEfectivo
        End Get
        Set(ByVal value As Boolean)
            _BEfectivo = value
        End Set
    End Property

    Public Property MontoApertura As Double
        Get
            Return _MontoApertura
        End Get
        Set(ByVal value As Double)
            _MontoApertura = value
        End Set
    End Property

    Public Property Sistema As Double
        Get
            Return _Sistema
        End Get
        Set(ByVal value As Double)
            _Sistema = value
        End Set
    End Property

    Public Property CantidadTipoPago As Integer
        Get
            Return _CantidadTipoPago
        End Get
        Set(ByVal value As Integer)
            _CantidadTipoPago = value
        End Set
    End Property

    Public Property Fisico As Double
        Get
            Return _Fisico
        End Get
        Set(ByVal value As Double)
            _Fisico = value
        End Set
    End Property

    Public Property Tesoreria As Double
        Get
            Return _Tesoreria
        End Get
        Set(ByVal value As Double)
            _Tesoreria = value
        End Set
    End Property

    Public Property Pase As Double
        Get
            Return _Pase
        End Get
        Set(ByVal value As Double)
            _Pase = value
        End Set
    End Property

    ''' <summary>
    ''' Holds whatever value the caller assigns; for example, with Sistema 100 and Fisico 90 it
    ''' still reads 0 until a caller sets it.
    ''' </summary>
    Public Property Diferencia As Double
        Get
            Return _Diferencia
        End Get
        Set(ByVal value As Double)
            _Diferencia = value
        End Set
    End Property

    Public Property Observacion As String
        Get
            Return _Observacion
        End Get
        Set(ByVal value As String)
            _Observacion = value
        End Set
    End Property
    Public Property Apertura As Double
        Get
            Return _Apertura
        End Get
        Set(ByVal value As Double)
            _Apertura = value
        End Set
    End Property
    Public Property NumeroCaja As Double
        Get
            Return _NumeroCaja
        End Get
        Set(ByVal value As Double)
            _NumeroCaja = value
        End Set
    End Property
    Public Property NumeroApertura As Double
        Get
            Return _NumeroApertura
        End Get
        Set(ByVal value As Double)
            _NumeroApertura = value
        End Set
    End Property
    Public Property NumeroAperturaDet As Double
        Get
            Return _NumeroAperturaDet
        End Get
        Set(ByVal value As Double)
            _NumeroAperturaDet = value
        End Set
    End Property
    ''' <summary>
    ''' The setter accepts Nothing, which undoes the constructor's default for this instance.
    ''' </summary>
    Public Property Usuario As Usuario
        Get
            Return _Usuario
        End Get
        Set(ByVal value As Usuario)
            _Usuario = value
        End Set
    End Property

    Public Property TotalCaja As Decimal
        Get
            Return _TotalCaja
        End Get
        Set(ByVal value As Decimal)
            _TotalCaja = value
        End Set
    End Property

    Public Property PtoVtaPredeterminado As Boolean
        Get
            Return _PtoVtaPredeterminado
        End Get
        Set(value As Boolean)
            _PtoVtaPredeterminado = value
        End Set
    End Property

    Public Property IdFormaPagoImpresora As Integer
        Get
            Return _idFormaPagoImpresora
        End Get
        Set(value As Integer)
            _idFormaPagoImpresora = value
        End Set
    End Property

    Public Property FormaPagoImpresora As String
        Get
            Return _FormaPagoImpresora
        End Get
        Set(value As String)
            _FormaPagoImpresora = value
        End Set
    End Property

    ''' <summary>
    ''' Independent integer field. It is not the same value as IdTipoPagoImpresora, which reads
    ''' TipoPagoImpresora.TipoPago.
    ''' </summary>
    Public Property TipoPago As Integer
        Get
            Return _TipoPago
        End Get
        Set(value As Integer)
            _TipoPago = value
        End Set
    End Property

    ''' <summary>
    ''' Replacing this object changes what IdBanco reads and writes; assigning Nothing makes every
    ''' later IdBanco access throw.
    ''' </summary>
    Public Property Bancos As Banco
        Get
            Return _bancos
        End Get
        Set(value As Banco)
            _bancos = value
        End Set
    End Property

    ''' <summary>
    ''' Has no field of its own. For example, after IdBanco = 5, Bancos.Id is 5; if a new Banco with
    ''' Id 8 is then assigned to Bancos, IdBanco returns 8.
    ''' </summary>
    Public Property IdBanco As Integer
        Get
            Return _bancos.Id
        End Get
        Set(value As Integer)
            _bancos.Id = value
        End Set
    End Property

    Public Property TipoPagoImpresora As TipoPagoImpresora
        Get
            Return _tipoPagoImpresora
        End Get
        Set(value As TipoPagoImpresora)
            _tipoPagoImpresora = value
        End Set
    End Property

    ''' <summary>
    ''' Maps to the TipoPago member of the held TipoPagoImpresora, not to an Id member. It therefore
    ''' reads and writes the same storage as TipoPagoImpresora.TipoPago.
    ''' </summary>
    Public Property IdTipoPagoImpresora As Integer
        Get
            Return _tipoPagoImpresora.TipoPago
        End Get
        Set(value As Integer)
            _tipoPagoImpresora.TipoPago = value
        End Set
    End Property

    Public Property Editable As Boolean
        Get
            Return _Editable
        End Get
        Set(value As Boolean)
            _Editable = value
        End Set
    End Property

    Public Property ImpuestoIGTF As Boolean
        Get
            Return _impuestoIGTF
        End Get
        Set(value As Boolean)
            _impuestoIGTF = value
        End Set
    End Property

    ''' <summary>
    ''' Double, unlike the Decimal Tasa and FactorValor it may be combined with.
    ''' </summary>
    Public Property MontoIGTF As Double
        Get
            Return _montoIGTF
        End Get
        Set(value As Double)
            _montoIGTF = value
        End Set
    End Property


    ''' <summary>
    ''' TipoPago1 through TipoPago10 each forward to the member of the same name on the held
    ''' TipoPagoImpresora object. Setting TipoPago3 = 2, for example, changes
    ''' TipoPagoImpresora.TipoPago3 to 2.
    ''' </summary>
    Public Property TipoPago1 As Integer
        Get
            Return _tipoPagoImpresora.TipoPago1
        End Get
        Set(value As Integer)
            _tipoPagoImpresora.TipoPago1 = value
        End Set
    End Property
    Public Property TipoPago2 As Integer
        Get
            Return _tipoPagoImpresora.TipoPago2
        End Get
        Set(value As Integer)
            _tipoPagoImpresora.TipoPago2 = value
        End Set
    End Property
    Public Property TipoPago3 As Integer
        Get
            Return _tipoPagoImpresora.TipoPago3
        End Get
        Set(value As Integer)
            _tipoPagoImpresora.TipoPago3 = value
        End Set
    End Property
    Public Property TipoPago4 As Integer
        Get
            Return _tipoPagoImpresora.TipoPago4
        End Get
        Set(value As Integer)
            _tipoPagoImpresora.TipoPago4 = value
        End Set
    End Property
    Public Property TipoPago5 As Integer
        Get
            Return _tipoPagoImpresora.TipoPago5
        End Get
        Set(value As Integer)
            _tipoPagoImpresora.TipoPago5 = value
        End Set
    End Property
    Public Property TipoPago6 As Integer
        Get
            Return _tipoPagoImpresora.TipoPago6
        End Get
        Set(value As Integer)
            _tipoPagoImpresora.TipoPago6 = value
        End Set
    End Property
    Public Property TipoPago7 As Integer
        Get
            Return _tipoPagoImpresora.TipoPago7
        End Get
        Set(value As Integer)
            _tipoPagoImpresora.TipoPago7 = value
        End Set
    End Property
    Public Property TipoPago8 As Integer
        Get
            Return _tipoPagoImpresora.TipoPago8
        End Get
        Set(value As Integer)
            _tipoPagoImpresora.TipoPago8 = value
        End Set
    End Property
    Public Property TipoPago9 As Integer
        Get
            Return _tipoPagoImpresora.TipoPago9
        End Get
        Set(value As Integer)
            _tipoPagoImpresora.TipoPago9 = value
        End Set
    End Property
    Public Property TipoPago10 As Integer
        Get
            Return _tipoPagoImpresora.TipoPago10
        End Get
        Set(value As Integer)
            _tipoPagoImpresora.TipoPago10 = value
        End Set
    End Property
    Public Property BReferencia As Boolean
        Get
            Return _BReferencia
        End Get
        Set(value As Boolean)
            _BReferencia = value
        End Set
    End Property

    ''' <summary>
    ''' Plain integer with no link in this class to TipoPago, IdTipoPagoImpresora or TipoPago1
    ''' through TipoPago10.
    ''' </summary>
    Public Property TipopagoConfiguracion As Integer
        Get
            Return _TipopagoConfiguracion
        End Get
        Set(value As Integer)
            _TipopagoConfiguracion = value
        End Set
    End Property

    ''' <summary>
    ''' Each Caja property reads and writes only its own field.
    ''' </summary>
    Public Property Caja1 As Boolean
        Get
            Return _Caja1
        End Get
        Set(value As Boolean)
            _Caja1 = value
        End Set
    End Property
    Public Property Caja2 As Boolean
        Get
            Return _Caja2
        End Get
        Set(value As Boolean)
            _Caja2 = value
        End Set
    End Property
    Public Property Caja3 As Boolean
        Get
            Return _Caja3
        End Get
        Set(value As Boolean)
            _Caja3 = value
        End Set
    End Property
    Public Property Caja4 As Boolean
        Get
            Return _Caja4
        End Get
        Set(value As Boolean)
            _Caja4 = value
        End Set
    End Property
    Public Property Caja5 As Boolean
        Get
            Return _Caja5
        End Get
        Set(value As Boolean)
            _Caja5 = value
        End Set
    End Property
    Public Property Caja6 As Boolean
        Get
            Return _Caja6
        End Get
        Set(value As Boolean)
            _Caja6 = value
        End Set
    End Property
    Public Property Caja7 As Boolean
        Get
            Return _Caja7
        End Get
        Set(value As Boolean)
            _Caja7 = value
        End Set
    End Property
    Public Property Caja8 As Boolean
        Get
            Return _Caja8
        End Get
        Set(value As Boolean)
            _Caja8 = value
        End Set
    End Property
    Public Property Caja9 As Boolean
        Get
            Return _Caja9
        End Get
        Set(value As Boolean)
            _Caja9 = value
        End Set
    End Property
    Public Property Caja10 As Boolean
        Get
            Return _Caja10
        End Get
        Set(value As Boolean)
            _Caja10 = value
        End Set
    End Property
    ''' <summary>
    ''' Each Det property reads and writes only its own field, independent of the Caja property with
    ''' the same number.
    ''' </summary>
    Public Property Det1 As Boolean
        Get
            Return _Det1
        End Get
        Set(value As Boolean)
            _Det1 = value
        End Set
    End Property
    Public Property Det2 As Boolean
        Get
            Return _Det2
        End Get
        Set(value As Boolean)
            _Det2 = value
        End Set
    End Property
    Public Property Det3 As Boolean
        Get
            Return _Det3
        End Get
        Set(value As Boolean)
            _Det3 = value
        End Set
    End Property
    Public Property Det4 As Boolean
        Get
            Return _Det4
        End Get
        Set(value As Boolean)
            _Det4 = value
        End Set
    End Property
    Public Property Det5 As Boolean
        Get
            Return _Det5
        End Get
        Set(value As Boolean)
            _Det5 = value
        End Set
    End Property
    Public Property Det6 As Boolean
        Get
            Return _Det6
        End Get
        Set(value As Boolean)
            _Det6 = value
        End Set
    End Property
    Public Property Det7 As Boolean
        Get
            Return _Det7
        End Get
        Set(value As Boolean)
            _Det7 = value
        End Set
    End Property
    Public Property Det8 As Boolean
        Get
            Return _Det8
        End Get
        Set(value As Boolean)
            _Det8 = value
        End Set
    End Property
    Public Property Det9 As Boolean
        Get
            Return _Det9
        End Get
        Set(value As Boolean)
            _Det9 = value
        End Set
    End Property
    ''' <summary>
    ''' Last of the ten Det flags; adding an eleventh means adding both a field and a property,
    ''' since nothing indexes these flags.
    ''' </summary>
    Public Property Det10 As Boolean
        Get
            Return _Det10
        End Get
        Set(value As Boolean)
            _Det10 = value
        End Set
    End Property

End Class
