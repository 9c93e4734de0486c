''' <summary>
''' A typed attribute of a product, supplier or customer (type list entries, flags such as
''' "Regulado" or "Sugerir Compra"). Valor holds the stored text; ValorConvertido reads it as the
''' value its TipoDato names.
''' </summary>
<Serializable()>
Public Class Atributo

    Public Property Id As Integer
    Public Property IdPadre As Integer
    Public Property Atributo As String
    Public Property Descripcion As String
    Public Property TipoDato As EnumTipos.TipoDato
    Public Property Estatus As EnumEstatus.Registro
    Public Property Edicion As EnumEstatus.Edicion
    Public Property Valor As String
    Public Property Referencia As Referencia
    Public Property Asociado As Boolean
    Public Property Nota As String

    ''' <summary>
    ''' Valor read as a number for I, E and N, a date for T, and a flag for B; "1" and "True" are
    ''' True. Any other type returns a flag when the text is one, else the text itself.
    ''' </summary>
    Public ReadOnly Property ValorConvertido As Object
        Get
            Dim texto As String = If(Valor, String.Empty).Trim()
            Select Case TipoDato
                Case EnumTipos.TipoDato.B
                    Return EsVerdadero(texto)
                Case EnumTipos.TipoDato.I, EnumTipos.TipoDato.E
                    Return If(IsNumeric(texto), CInt(texto), 0)
                Case EnumTipos.TipoDato.N
                    Return If(IsNumeric(texto), CDec(texto), 0D)
                Case EnumTipos.TipoDato.T
                    Return If(IsDate(texto), CDate(texto), Date.MinValue)
            End Select
            Dim bandera As Boolean
            If Boolean.TryParse(texto, bandera) Then Return bandera
            If texto = "1" OrElse texto = "0" Then Return texto = "1"
            Return texto
        End Get
    End Property

    Private Shared Function EsVerdadero(ByVal texto As String) As Boolean
        Return texto = "1" OrElse String.Equals(texto, "True", StringComparison.OrdinalIgnoreCase)
    End Function

End Class
