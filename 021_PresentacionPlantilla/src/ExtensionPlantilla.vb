Imports System.Runtime.CompilerServices

''' <summary>
''' UtilidadPlantilla members that the screens call on a control, as in tblpTotales.LimpiarControles().
''' </summary>
Public Module ExtensionPlantilla

    <Extension()>
    Public Sub LimpiarControles(ByVal _control As Control)
        UtilidadPlantilla.LimpiarControles(_control)
    End Sub

End Module
