Namespace ConfigurationUtility
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MultiEvent
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.EventList = New System.Windows.Forms.CheckedListBox
        Me.ListTitle = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'EventList
        '
        Me.EventList.CheckOnClick = True
        Me.EventList.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EventList.FormattingEnabled = True
        Me.EventList.Items.AddRange(New Object() {"Activate Timer 1", "Activate Timer 2", "Activate Timer 3", "Activate Timer 4", "Activate Timer 5", "Activate Timer 6", "Activate Timer 7", "Activate Timer 8", "Cancel Timer 1", "Cancel Timer 2", "Cancel Timer 3", "Cancel Timer 4", "Cancel Timer 5", "Cancel Timer 6", "Cancel Timer 7", "Cancel Timer 8", "Increase Rotation A", "Increase Rotation B", "Increase Rotation C", "Increase Rotation D", "Decrease Rotation A", "Decrease Rotation B", "Decrease Rotation C", "Decrease Rotation D", "Trigger Autorotation A", "Trigger Autorotation B", "Trigger Autorotation C", "Trigger Autorotation D", "Clear Rotation A", "Clear Rotation B", "Clear Rotation C", "Clear Rotation D", "Clear Rotations A & B", "Clear Rotations C & D", "Clear All Rotations"})
        Me.EventList.Location = New System.Drawing.Point(0, 23)
        Me.EventList.Name = "EventList"
        Me.EventList.Size = New System.Drawing.Size(129, 529)
        Me.EventList.TabIndex = 0
        '
        'ListTitle
        '
        Me.ListTitle.AllowDrop = True
        Me.ListTitle.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ListTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListTitle.Location = New System.Drawing.Point(4, 3)
        Me.ListTitle.Name = "ListTitle"
        Me.ListTitle.Size = New System.Drawing.Size(126, 17)
        Me.ListTitle.TabIndex = 1
        Me.ListTitle.Text = "Input 1 Event List"
        '
        'MultiEvent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ListTitle)
        Me.Controls.Add(Me.EventList)
        Me.Name = "MultiEvent"
        Me.Size = New System.Drawing.Size(132, 555)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents EventList As System.Windows.Forms.CheckedListBox
    Friend WithEvents ListTitle As System.Windows.Forms.Label

End Class
End Namespace
