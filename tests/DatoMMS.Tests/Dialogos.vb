Imports System.Windows.Forms

''' <summary>
''' The controllers ask for confirmation with message boxes. This answers every message box the
''' action opens, on the test's own thread, and keeps each box's caption.
''' </summary>
Friend Module Dialogos

    Function Responder(respuesta As DialogResult, accion As Action) As List(Of String)
        Dim titulos As New List(Of String)
        Using reloj As New Timer With {.Interval = 50}
            AddHandler reloj.Tick, Sub()
                                       For Each ventana As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                           If ventana.Modal Then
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
