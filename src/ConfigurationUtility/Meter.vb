' Holds one meter: a level display with a value label and a button that tells its owner which
' meter was clicked. ID has no effect on the display; it only tags ButtonClick.
Namespace ConfigurationUtility
Public Class Meter
    Public Event ButtonClick(ByVal sender As Object, ByVal id As Integer)
    Private mIndex As Integer = 0

    Public Property ID() As Integer
        Get
            Return Me.mIndex
        End Get
        Set(ByVal val As Integer)
            mIndex = val
        End Set
    End Property
    Public Property ButtonName() As String
        Get
            Return Me.Button.Text
        End Get
        Set(ByVal val As String)
            Me.Button.Text = val
        End Set
    End Property
    Public Property LabelValue() As String
        Get
            Return Me.Label.Text
        End Get
        Set(ByVal val As String)
            Me.Label.Text = val
        End Set
    End Property

    ''' <summary>
    ''' The setter also writes the number into Label, so it replaces any text set through
    ''' LabelValue; for example, 42 sets Level to 42 and Label to "42".
    ''' </summary>
    Public Property LevelValue() As Byte
        Get
            Return CByte(Me.Level.Value)

        End Get
        Set(ByVal value As Byte)
            Me.Level.Value = value
            Me.Label.Text = value.ToString

        End Set
    End Property
    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button.Click
        RaiseEvent ButtonClick(Me, mIndex)
    End Sub
End Class
End Namespace
