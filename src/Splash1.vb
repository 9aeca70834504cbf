Public Class Splash1

    Private Sub Splash1_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Timer1.Start()
    End Sub

    ' The splash closes itself after a moment, or when clicked.
    Private Sub Cerrar(sender As Object, e As EventArgs) Handles Timer1.Tick, LblTitulo.Click
        Timer1.Stop()
        Me.Close()
    End Sub
End Class
