' Builds a rotation settings section: RelayName maps the header label's text, SetRotationItems
' fills the RotationCount list from a count, and choosing the second Stepping entry reveals the
' timing and pipe-event controls.
Option Explicit On

Namespace ConfigurationUtility
Public Class RotationConfiguration
    ''' <summary>
    ''' Change the name or title on the header section
    ''' </summary>
    Public Property RelayName As String
        Get
            Return Label1.Text
        End Get
        Set(ByVal value As String)
            Label1.Text = value
        End Set
    End Property

    ''' <summary>
    ''' With count 3 the list becomes "0-Count Rotation", "0 to 1-Count Rotation", "0 to 2-Count
    ''' Rotation"; a count of 1 or less leaves only the first entry, since the loop then does not
    ''' run.
    ''' </summary>
    Public Sub SetRotationItems(ByVal count)
        ' Clearing first keeps repeated calls from stacking entries.
        RotationCount.Items.Clear()
        RotationCount.Items.Add("0-Count Rotation")
        For i As Integer = 1 To (count - 1)
            RotationCount.Items.Add("0 to " + i.ToString + "-Count Rotation")
        Next


    End Sub
    Private Sub RotationType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RotationType.SelectedIndexChanged

    End Sub

    Private Sub RotationCount_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RotationCount.SelectedIndexChanged
    End Sub

    Private Sub RotationTiming_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RotationTiming.SelectedIndexChanged
    End Sub

    Private Sub Stepping_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Stepping.SelectedIndexChanged
        Dim cmbBox As ComboBox = CType(sender, ComboBox)
        ' Only the second entry reveals the controls; other selections leave them as they are, so
        ' nothing here hides them again.
        If cmbBox.SelectedIndex = 1 Then
            RotationTiming.Visible = True
            RotationTiming.SelectedIndex = 1
            RotationPipeEvent.Visible = True
            Label2.Visible = True
        End If
    End Sub

    Private Sub RotationConfiguration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub RotationPipeEvent_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles RotationPipeEvent.SelectedIndexChanged

    End Sub

End Class
End Namespace
