' Supplies brand data without any database call: the list method builds four fixed Marca entries
' in memory, and the save method only returns True.
Imports System.Data.SqlTypes
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Imports Dato.Conexion
Imports Utilidad.Excepcion

Public Class AdMarca

    Public Function ObtenerItems() As List(Of Marca)
        ' Each call builds a new list of MARCA_1 to MARCA_4, all Activo except MARCA_2; only
        ' Descripcion and Estatus are set on any entry.
        Dim ListaItems As New List(Of EntidadNegocio.MMS.Marca)
        Dim _item As New EntidadNegocio.MMS.Marca
        _item.Descripcion = "MARCA_1"
        _item.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo
        ListaItems.Add(_item)

        Dim _item2 As New EntidadNegocio.MMS.Marca
        _item2.Descripcion = "MARCA_2"
        _item2.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Inactivo
        ListaItems.Add(_item2)

        Dim _item3 As New EntidadNegocio.MMS.Marca
        _item3.Descripcion = "MARCA_3"
        _item3.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo
        ListaItems.Add(_item3)

        Dim _item4 As New EntidadNegocio.MMS.Marca
        _item4.Descripcion = "MARCA_4"
        _item4.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo
        ListaItems.Add(_item4)

        Return ListaItems

    End Function

    ''' <summary>
    ''' Guarda una marca
    ''' </summary>
    Public Function GuardarMarca(_marca As Marca) As Boolean
        ' Returns True on every call; _marca is neither read nor stored.
        Return True
    End Function

End Class
