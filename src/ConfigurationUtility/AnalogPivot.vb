Namespace ConfigurationUtility
''' <summary>
''' Exposes the Analog and Pivot controls and their two name labels as properties, so callers set
''' text and byte values without touching the controls directly.
''' </summary>
Public Class AnalogPivot
    Public Property AnalogLabelName() As String
        Get
            Return AnalogLabel.Text
        End Get
        Set(ByVal value As String)
            AnalogLabel.Text = value
        End Set
    End Property
    Public Property PivotLabelName As String
        Get
            Return PivotLabel.Text
        End Get
        Set(ByVal value As String)
            PivotLabel.Text = value
        End Set
    End Property
    Public Property AnalogValue() As Byte
        Get
            Return Analog.Value
        End Get
        Set(ByVal value As Byte)
            ' Label1 shows the value as a fraction of the full byte range, so 128 displays as
            ' "128/255", and Refresh repaints it at once.
            Label1.Text = value.ToString + "/255"
            Analog.Value = value
            Label1.Refresh()
        End Set
    End Property
    Public Property PivotValue As Byte
        Get
            Return Pivot.Value
        End Get
        Set(ByVal value As Byte)
            ' Label2 shows only the bare number and is repainted before Pivot.Value is assigned,
            ' the reverse of the analog setter's order.
            Label2.Text = value.ToString
            Label2.Refresh()
            Pivot.Value = value
        End Set
    End Property
    Private Sub Analog_Click(sender As Object, e As EventArgs) Handles Analog.Click

    End Sub

    Private Sub AnalogPivot_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
End Namespace
