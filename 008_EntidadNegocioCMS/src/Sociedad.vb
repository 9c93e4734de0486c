' Holds one company record as plain settable properties, with its edit and record states taken
' from the EnumEstatus enums; the empty constructor leaves strings at Nothing, Seleccionado at
' False and both enums at zero.
Imports EntidadNegocio.General

Public Class Sociedad

    Public Property IdSociedad As String
    Public Property Rif As String
    Public Property Nombre As String
    Public Property Logo As String
    Public Property CodRegSaniad As String
    Public Property Direccion As String
    Public Property Correo As String
    Public Property Telefono As String
    Public Property TelefMovil As String
    Public Property PerContacto As String
    Public Property NroSerial As String
    Public Property Edicion As EnumEstatus.Edicion
    Public Property Estatus As EnumEstatus.Registro
    Public Property Seleccionado As Boolean

    Public Sub New()

    End Sub

End Class
