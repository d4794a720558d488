' TimerName reads and writes the Title label's text, so a hosting form can set this timer
' section's header; the handlers wired to the title, group box and pipe-event list have empty
' bodies.
Namespace ConfigurationUtility
Public Class TimerConfiguration
    ''' <summary>
    ''' Change the name or title on the header section.
    ''' </summary>
    Public Property TimerName As String
        Get
            Return Title.Text
        End Get
        Set(ByVal value As String)
            Title.Text = value
        End Set
    End Property

    Private Sub Title_Click(sender As System.Object, e As System.EventArgs) Handles Title.Click

    End Sub

    Private Sub GroupBox1_Enter(sender As System.Object, e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub TimerPipeEvent_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles TimerPipeEvent.SelectedIndexChanged

    End Sub
End Class
End Namespace
