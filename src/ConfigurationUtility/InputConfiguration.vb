' Configures one input row: the input type picks which trigger conditions are offered, the chosen
' condition decides whether one limit box or two are shown, and the trigger setting decides
' whether the event selector appears and where it sits. Changing InputType refills WhenCondition
' and then calls Refresh_Location, which sets the labels, visibility and selector position. The
' two limit boxes keep MAX at least 2 above MIN, using a pair of flags to stop their change
' handlers from firing each other in a loop. A pick in the event selector is passed on to the
' owner through ItemSelectedIndex.
Namespace ConfigurationUtility
Public Class InputConfiguration
    Public Event ItemSelectedIndex(ByVal sender As Object, ByVal id As Integer)

    Public Property InputName() As String
        Get
            Return Me.Label1.Text

        End Get
        Set(ByVal value As String)
            Me.Label1.Text = value
        End Set
    End Property

    Private Sub InputType_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InputType.SelectedIndexChanged
        ' Index 0 offers the analog conditions; MAX visibility is left to Refresh_Location, since
        ' only the two-limit conditions need it.
        If Me.InputType.SelectedIndex = 0 Then
            With WhenCondition
                .Items.Clear()
                .Items.Add("when Analog Input is Below Set Limit")
                .Items.Add("when Analog Input is Above Set Limit")
                .Items.Add("when Analog Input is Inside Set Limits")
                .Items.Add("when Analog Input is Outside Set Limits")
                MIN_Label.Visible = True
                MIN.Visible = True
            End With
        End If
        If Me.InputType.SelectedIndex = 1 Then
            With WhenCondition
                .Items.Clear()
                .Items.Add("when Input is High")
                .Items.Add("when Input is Low")
                .Items.Add("when Input Changes State")
                MIN_Label.Visible = False
                MAX_Label.Visible = False
                MAX.Visible = False
                MIN.Visible = False
                ' With the limit boxes hidden, the selector moves left to x=489 beside the
                ' condition list.
                If Me.Triggers.SelectedIndex <> 0 Then
                    Me.SelectEvent.Location = New Point(489, 2)
                End If
            End With
        End If
        ' Resets to the first condition after each refill; Refresh_Location runs afterwards either
        ' way.
        WhenCondition.SelectedIndex = 0
        Refresh_Location()
    End Sub


    Private Sub WhenCondition_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WhenCondition.SelectedIndexChanged
        Refresh_Location()

    End Sub

    ''' <summary>
    ''' Re-entry guards: each is set while its handler writes the other box, so the other handler
    ''' returns at once.
    ''' </summary>
    Private minFire As Boolean = False
    Private maxFire As Boolean = False
    Private Sub MIN_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MIN.ValueChanged
        If maxFire Then
            maxFire = False
            Exit Sub
        End If
        minFire = True

        Dim minValue As Integer = Convert.ToInt32(MIN.Value)
        Dim maxValue As Integer = Convert.ToInt32(MAX.Value)
        ' Example: MIN raised to 5 while MAX is 6 gives a gap of 1, so MAX becomes 7.
        If (maxValue - minValue) < 2 Then
            MAX.Value = MIN.Value + 2
        End If
        minFire = False
    End Sub

    Private Sub MAX_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MAX.ValueChanged
        If minFire Then
            minFire = False
            Exit Sub
        End If
        maxFire = True
        Dim maxValue As Integer = Convert.ToInt32(MAX.Value)
        Dim minValue As Integer = Convert.ToInt32(MIN.Value)
        If (maxValue - minValue) < 2 Then
            ' Mirror of the MIN rule: MAX lowered to 4 while MIN is 3 sets MIN to 2.
            MIN.Value = MAX.Value - 2
        End If
        maxFire = False
    End Sub

    Private Sub Triggers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Triggers.SelectedIndexChanged
        ' Trigger index 0 hides the event selector, and every other index shows it.
        If Me.Triggers.SelectedIndex = 0 Then
            SelectEvent.Visible = False
        Else
            SelectEvent.Visible = True
        End If
        Refresh_Location()
    End Sub
    Private Sub Refresh_Location()
        If Me.InputType.SelectedIndex = 1 AndAlso Me.Triggers.SelectedIndex <> 0 Then
            Me.SelectEvent.Location = New Point(489, 2)
        End If


        ' Matches on the exact item text, so these strings must stay identical to the ones added
        ' in InputType_SelectedIndexChanged_1.
        If WhenCondition.Text = "when Analog Input is Below Set Limit" Then
            MIN_Label.Text = "LIMIT"
            MAX_Label.Visible = False
            MAX.Visible = False
            If Me.Triggers.SelectedIndex <> 0 Then
                ' With one limit box, the selector sits at x=603, just past MIN.
                Me.SelectEvent.Location = New Point(603, 2)
            End If
        End If

        If WhenCondition.Text = "when Analog Input is Above Set Limit" Then
            MIN_Label.Text = "LIMIT"
            MAX_Label.Visible = False
            MAX.Visible = False
            If Me.Triggers.SelectedIndex <> 0 Then
                Me.SelectEvent.Location = New Point(603, 2)
            End If

        End If

        If WhenCondition.Text = "when Analog Input is Inside Set Limits" Then
            MIN_Label.Text = "MIN"
            MAX_Label.Visible = True
            MAX.Visible = True
            If Me.Triggers.SelectedIndex <> 0 Then
                ' With both limit boxes shown, the selector moves further right to x=714.
                Me.SelectEvent.Location = New Point(714, 2)
            End If
        End If
        If WhenCondition.Text = "when Analog Input is Outside Set Limits" Then
            MIN_Label.Text = "MIN"
            MAX_Label.Visible = True
            MAX.Visible = True
            If Me.Triggers.SelectedIndex <> 0 Then
                Me.SelectEvent.Location = New Point(714, 2)
            End If

        End If
        ' The second selector is hidden after every refresh, whatever the condition.
        SelectEvent2.Visible = False
    End Sub


    Private Sub InputConfiguration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub SelectEvent_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectEvent.SelectedIndexChanged
        ' Passes the new index to the owner, with this control as the sender.
        RaiseEvent ItemSelectedIndex(Me, SelectEvent.SelectedIndex)
    End Sub
End Class
End Namespace
