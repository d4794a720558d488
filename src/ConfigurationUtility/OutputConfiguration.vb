Namespace ConfigurationUtility
Public Class OutputConfiguration

    'change the text of the label for the usercontrol
    Public Property RelayName() As String
        Get
            Return Label1.Text
        End Get
        Set(ByVal value As String)
            Label1.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Refills the second combo box to match the kind of source picked in the first: indices 0 to 7
    ''' are inputs, 8 to 15 timers, 16 to 19 rotations and 20 to 51 rotations gated by a timer.
    ''' </summary>
    Private Sub RelayAssociation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelayAssociation.SelectedIndexChanged
        Dim sndr As ComboBox = sender
        'Change the options for the second combobox based on the selection of the first
        'if the first is associating with an input then offer the next with options
        If (sndr.SelectedIndex < 8) Then
            RelayAssociationB.Visible = True
            ' Clearing drops the old selection, so index 0 is reselected after refilling to keep a
            ' valid choice.
            RelayAssociationB.Items.Clear()
            RelayAssociationB.Items.Add("Input Turns Relay On")
            RelayAssociationB.Items.Add("Input Turns Relay Off")
            RelayAssociationB.Items.Add("Input Toggles Relay State")
            RelayAssociationB.Items.Add("Relay Equals Input State")
            RelayAssociationB.Items.Add("Relay Not Equal to Input State")
            RelayAssociationB.SelectedIndex = 0
        End If
        'if the first box is getting associated with an event timer or a rotation that goes to sustained mode then dont add the second box
        If ((sndr.SelectedIndex > 7) And (sndr.SelectedIndex < 16)) Then
            RelayAssociationB.Visible = False
        End If
        'if the first box is getting associated with a rotation that does not necissarily go to sustained mode then set up the second combo box with options
        If (sndr.SelectedIndex > 15) Then
            RelayAssociationB.Visible = True
            RelayAssociationB.Items.Clear()
            RelayAssociationB.Items.Add("Relay Activates on Rotation Count 1")
            RelayAssociationB.Items.Add("Relay Activates on Rotation Count 2")
            RelayAssociationB.Items.Add("Relay Activates on Rotation Count 3")
            RelayAssociationB.Items.Add("Relay Activates on Rotation Count 4")
            RelayAssociationB.Items.Add("Relay Activates on Rotation Count 5")
            RelayAssociationB.Items.Add("Relay Activates on Rotation Count 6")
            RelayAssociationB.Items.Add("Relay Activates on Rotation Count 7")
            RelayAssociationB.Items.Add("Relay Activates on Rotation Count 8")
            RelayAssociationB.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Same scheme as RelayAssociation_SelectedIndexChanged, but this list has only 20 items, so
    ''' above 15 means a plain rotation, and inputs get three options instead of five.
    ''' </summary>
    Private Sub RelayAssociation2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelayAssociation2.SelectedIndexChanged
        Dim sndr As ComboBox = sender
        'Change the options for the second combobox based on the selection of the first
        'if the first is associating with an input then offer the next with options
        If (sndr.SelectedIndex < 8) Then
            RelayAssociationB2.Visible = True
            RelayAssociationB2.Items.Clear()
            RelayAssociationB2.Items.Add("Input Turns Relay On")
            RelayAssociationB2.Items.Add("Input Turns Relay Off")
            RelayAssociationB2.Items.Add("Input Toggles Relay State")
            RelayAssociationB2.SelectedIndex = 0
        End If
        'if the first box is getting associated with an event timer or a rotation that goes to sustained mode then dont add the second box
        If ((sndr.SelectedIndex > 7) And (sndr.SelectedIndex < 16)) Then
            RelayAssociationB2.Visible = False
        End If
        'if the first box is getting associated with a rotation that does not necissarily go to sustained mode then set up the second combo box with options
        If (sndr.SelectedIndex > 15) Then
            RelayAssociationB2.Visible = True
            RelayAssociationB2.Items.Clear()
            RelayAssociationB2.Items.Add("Relay Activates on Rotation Count 1")
            RelayAssociationB2.Items.Add("Relay Activates on Rotation Count 2")
            RelayAssociationB2.Items.Add("Relay Activates on Rotation Count 3")
            RelayAssociationB2.Items.Add("Relay Activates on Rotation Count 4")
            RelayAssociationB2.Items.Add("Relay Activates on Rotation Count 5")
            RelayAssociationB2.Items.Add("Relay Activates on Rotation Count 6")
            RelayAssociationB2.Items.Add("Relay Activates on Rotation Count 7")
            RelayAssociationB2.Items.Add("Relay Activates on Rotation Count 8")
            RelayAssociationB2.SelectedIndex = 0
        End If
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub
End Class
End Namespace
