Imports EntidadNegocio.EnumEstatus

''' <summary>
''' Clase que contendra informacion de los origenes para un ajuste de inventario.
''' </summary>
Public Class OrigenAjuste

#Region "Properties"
    Public Property Id As Integer
    Public Property Descripcion As String
    ''' <summary>
    ''' The origin's status is kept as an EnumEstatus.Registro value.
    ''' </summary>
    Public Property Estatus As EnumEstatus.Registro
#End Region

End Class
