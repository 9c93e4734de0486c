' Wraps the form's GrillaReetiquetas grid in a VirtualDataGrid that is described by its first two
' columns' index, name and header text.
Imports LogicaNegocio.RALBETO
Imports EntidadNegocio.RALBETO
Imports LogicaNegocio.SDS
Imports EntidadNegocio.SDS
Imports EntidadNegocio.General
Imports LogicaNegocio.FMS
Imports LogicaNegocio.MMS
Public Class FrmReetiqueta
    Private grdReetiquetas As EntidadNegocio.General.VirtualDataGrid
    Private dcReetiquetas(0) As EntidadNegocio.General.VirtualDataColumn
    Private Sub FrmReetiqueta_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub InicializarDataGrid()
        ' ReDim sizes the array to the grid's column count but only slots 0 and 1 get filled, so
        ' fewer than two columns throws an index error.
        ReDim dcReetiquetas(GrillaReetiquetas.Columns.Count - 1)
        dcReetiquetas(0) = New EntidadNegocio.General.VirtualDataColumn(GrillaReetiquetas.Columns(0).Index, GrillaReetiquetas.Columns(0).Name, GrillaReetiquetas.Columns(0).HeaderText)
        dcReetiquetas(1) = New EntidadNegocio.General.VirtualDataColumn(GrillaReetiquetas.Columns(1).Index, GrillaReetiquetas.Columns(1).Name, GrillaReetiquetas.Columns(1).HeaderText)
        grdReetiquetas = New EntidadNegocio.General.VirtualDataGrid(Me.GrillaReetiquetas, dcReetiquetas)
    End Sub
End Class
