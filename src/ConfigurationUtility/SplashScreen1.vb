' A splash form that closes itself about one second after it appears by setting DialogResult,
' which ends the ShowDialog call that opened it.
Imports System.Threading

Namespace ConfigurationUtility
Public NotInheritable Class SplashScreen1

    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub SplashScreen1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Thread.Sleep(1000)
        Me.DialogResult = DialogResult.OK

    End Sub
End Class
End Namespace
