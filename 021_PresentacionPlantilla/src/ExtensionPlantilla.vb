''' <summary>
''' UtilidadPlantilla.LimpiarControles called on a control, as in tblpTotales.LimpiarControles().
''' </summary>
Public Module ExtensionPlantilla

    ''' <summary>
    ''' Clears the control it is called on. Inside a screen, an unqualified LimpiarControles(panel)
    ''' binds here too (as Me.LimpiarControles(panel)), so a second control, when given, is the one
    ''' cleared.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()>
    Public Sub LimpiarControles(ByVal _control As Control, Optional ByVal _contenedor As Control = Nothing)
        UtilidadPlantilla.LimpiarControles(If(_contenedor, _control))
    End Sub

End Module
