' Dialog for choosing a relay count; its load, selection-change and button handlers are empty, so
' nothing here moves RelayNumbers from its default of 8.
Namespace ConfigurationUtility
Public Class frmSelectRelayNumer

    Public RelayNumbers As Integer = 8

    Private Sub frmSelectRelayNumer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub TotalRelays_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TotalRelays.SelectedIndexChanged

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

    End Sub
End Class
End Namespace
