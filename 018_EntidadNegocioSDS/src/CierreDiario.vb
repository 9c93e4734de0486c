' Records one daily closing: the Usuario and Caja involved, the series, the closing timestamp and
' the Z report number, with plain get/set access and no checks. Caja is a class, so this object
' refers to the same Caja instance it was given, and changes made through either are visible in
' both. Its Serie, FechaCierre and NumeroReporteZ stay apart from the Caja properties of the same
' names.
Imports EntidadNegocio.RALBETO

Public Class CierreDiario
    Private _usuario As Usuario
    Private _caja As Caja
    Private _serie As String
    Private _fechacierre As DateTime
    Private _fecharegistro As DateTime
    Private _numeroresportez As Integer

    Public Property Usuario As Usuario
        Get
            Return _usuario
        End Get
        Set(value As Usuario)
            _usuario = value
        End Set
    End Property
    Public Property Caja As Caja
        Get
            Return _caja
        End Get
        Set(value As Caja)
            _caja = value
        End Set
    End Property

    Public Property Serie As String
        Get
            Return _serie
        End Get
        Set(value As String)
            _serie = value
        End Set
    End Property
    Public Property FechaCierre As DateTime
        Get
            Return _fechacierre
        End Get
        Set(value As DateTime)
            _fechacierre = value
        End Set
    End Property
    Public ReadOnly Property FechaRegistro As DateTime
        Get
            Return _fecharegistro
        End Get
    End Property
    Public Property NumeroReporteZ As Integer
        Get
            Return _numeroresportez
        End Get
        Set(value As Integer)
            _numeroresportez = value
        End Set
    End Property
 
End Class
