Imports System.Windows.Forms

''' <summary>
''' The controllers ask for confirmation and report errors with message boxes. This answers every
''' message box the action opens, on the test's own thread, and keeps each box's caption. A box
''' without the given answer (an error box has only OK) is answered OK.
''' </summary>
Friend Module Dialogos

    Function Responder(respuesta As DialogResult, accion As Action) As List(Of String)
        Dim titulos As New List(Of String)
        Dim vistas As New List(Of Form)
        Using reloj As New Timer With {.Interval = 50}
            AddHandler reloj.Tick, Sub()
                                       For Each ventana As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                           If Not ventana.Modal Then Continue For
                                           If vistas.Contains(ventana) Then
                                               ventana.DialogResult = DialogResult.OK
                                           Else
                                               vistas.Add(ventana)
                                               titulos.Add(ventana.Text)
                                               ventana.DialogResult = respuesta
                                           End If
                                       Next
                                   End Sub
            reloj.Start()
            accion()
        End Using
        Return titulos
    End Function

End Module
