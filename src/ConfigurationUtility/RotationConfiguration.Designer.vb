Namespace ConfigurationUtility
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RotationConfiguration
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
        Me.RotationType = New System.Windows.Forms.ComboBox()
        Me.RotationCount = New System.Windows.Forms.ComboBox()
        Me.RotationCycle = New System.Windows.Forms.ComboBox()
        Me.Stepping = New System.Windows.Forms.ComboBox()
        Me.RotationTiming = New System.Windows.Forms.ComboBox()
        Me.RotationPipeEvent = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'RotationType
        '
        Me.RotationType.DropDownWidth = 200
        Me.RotationType.FormattingEnabled = True
        Me.RotationType.Items.AddRange(New Object() {"Binary Rotation", "Sequential Rotation", "Incremental Rotation", "Reverse Incremental Rotation"})
        Me.RotationType.Location = New System.Drawing.Point(0, 16)
        Me.RotationType.Name = "RotationType"
        Me.RotationType.Size = New System.Drawing.Size(121, 21)
        Me.RotationType.TabIndex = 0
        Me.RotationType.Text = "Binary Rotation"
        '
        'RotationCount
        '
        Me.RotationCount.FormattingEnabled = True
        Me.RotationCount.Items.AddRange(New Object() {"0-Count Rotation", "1-Count Rotation", "2-Count Rotation", "3-Count Rotation", "4-Count Rotation", "5-Count Rotation", "6-Count Rotation", "7-Count Rotation", "8-Count Rotation", "9-Count Rotation"})
        Me.RotationCount.Location = New System.Drawing.Point(127, 16)
        Me.RotationCount.Name = "RotationCount"
        Me.RotationCount.Size = New System.Drawing.Size(128, 21)
        Me.RotationCount.TabIndex = 1
        Me.RotationCount.Text = "2-Count Rotation"
        '
        'RotationCycle
        '
        Me.RotationCycle.FormattingEnabled = True
        Me.RotationCycle.Items.AddRange(New Object() {"Rollover Rotation", "Halt on Upper/Lower Limits"})
        Me.RotationCycle.Location = New System.Drawing.Point(261, 16)
        Me.RotationCycle.Name = "RotationCycle"
        Me.RotationCycle.Size = New System.Drawing.Size(149, 21)
        Me.RotationCycle.TabIndex = 2
        Me.RotationCycle.Text = "Rollover Rotation"
        '
        'Stepping
        '
        Me.Stepping.Enabled = False
        Me.Stepping.FormattingEnabled = True
        Me.Stepping.Items.AddRange(New Object() {"Full Cycle on Autorotation", "Full Cycle on Autorotation"})
        Me.Stepping.Location = New System.Drawing.Point(415, 16)
        Me.Stepping.Name = "Stepping"
        Me.Stepping.Size = New System.Drawing.Size(176, 21)
        Me.Stepping.TabIndex = 3
        Me.Stepping.Text = "Full Cycle on Autorotation"
        '
        'RotationTiming
        '
        Me.RotationTiming.FormattingEnabled = True
        Me.RotationTiming.Items.AddRange(New Object() {"1 Second Delay Between Rotations", "2 Second Delay Between Rotations", "3 Second Delay Between Rotations", "4 Second Delay Between Rotations", "5 Second Delay Between Rotations"})
        Me.RotationTiming.Location = New System.Drawing.Point(597, 16)
        Me.RotationTiming.Name = "RotationTiming"
        Me.RotationTiming.Size = New System.Drawing.Size(187, 21)
        Me.RotationTiming.TabIndex = 4
        Me.RotationTiming.Text = "1 Second Delay Between Rotations"
        '
        'RotationPipeEvent
        '
        Me.RotationPipeEvent.DropDownWidth = 200
        Me.RotationPipeEvent.FormattingEnabled = True
        Me.RotationPipeEvent.Items.AddRange(New Object() {"STOP-DO NOTHING", "Activate Timer 1", "Activate Timer 2", "Activate Timer 3", "Activate Timer 4", "Activate Timer 5", "Activate Timer 6", "Activate Timer 7", "Activate Timer 8", "Cancel Timer 1", "Cancel Timer 2", "Cancel Timer 3", "Cancel Timer 4", "Cancel Timer 5", "Cancel Timer 6", "Cancel Timer 7", "Cancel Timer 8", "Increase Rotation A", "Increase Rotation B", "Increase Rotation C", "Increase Rotation D", "Decrease Rotation A", "Decrease Rotation B", "Decrease Rotation C", "Decrease Rotation D", "Trigger Autorotation A", "Trigger Autorotation B", "Trigger Autorotation C", "Trigger Autorotation D", "Cancel Rotation A", "Cancel Rotation B", "Cancel Rotation C", "Cancel Rotation D", "Cancel Rotations A and B", "Cancel Rotations C and D", "Cancel All Rotations"})
        Me.RotationPipeEvent.Location = New System.Drawing.Point(790, 16)
        Me.RotationPipeEvent.Name = "RotationPipeEvent"
        Me.RotationPipeEvent.Size = New System.Drawing.Size(199, 21)
        Me.RotationPipeEvent.TabIndex = 5
        Me.RotationPipeEvent.Text = "STOP-DO NOTHING"
        '
        'Label1
        '
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(147, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Rotation Configuration"
        '
        'Label2
        '
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(793, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(196, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "When Finished, Trigger Function:"
        '
        'RotationConfiguration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.RotationPipeEvent)
        Me.Controls.Add(Me.RotationTiming)
        Me.Controls.Add(Me.Stepping)
        Me.Controls.Add(Me.RotationCycle)
        Me.Controls.Add(Me.RotationCount)
        Me.Controls.Add(Me.RotationType)
        Me.Name = "RotationConfiguration"
        Me.Size = New System.Drawing.Size(993, 40)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RotationType As System.Windows.Forms.ComboBox
    Friend WithEvents RotationCount As System.Windows.Forms.ComboBox
    Friend WithEvents RotationCycle As System.Windows.Forms.ComboBox
    Friend WithEvents Stepping As System.Windows.Forms.ComboBox
    Friend WithEvents RotationTiming As System.Windows.Forms.ComboBox
    Friend WithEvents RotationPipeEvent As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
End Namespace
