Namespace ConfigurationUtility
Public Class _10VOUT

    Private Sub VOUT_Scroll(ByVal sender As System.Object, _
                            ByVal e As System.Windows.Forms.ScrollEventArgs) Handles VOUT.Scroll


        ' Scroll fires before Value moves, so the new position is read from the event. It fires only
        ' on user moves, so setting Value never raises this event.
        Label1.Text = e.NewValue.ToString
        RaiseEvent SliderHScroll(Me, mIndex, e.NewValue)

    End Sub


    Private mIndex As Integer = 0
    Public Property ID() As Integer
        Set(ByVal val As Integer)
            mIndex = val
        End Set
        Get
            Return mIndex
        End Get
    End Property

    Public Property Value() As Integer
        Set(ByVal val As Integer)
            ' Only negatives are clamped; a value above 255 makes the scroll bar throw
            ' ArgumentOutOfRangeException.
            If val < 0 Then val = 0

            VOUT.Value = val

            Label1.Text = VOUT.Value.ToString

        End Set
        Get
            Return VOUT.Value
        End Get


    End Property

    Public Event SliderHScroll(ByVal sender As Object, _
                               ByVal id As Integer, _
                               ByVal v As Integer)

End Class
End Namespace
