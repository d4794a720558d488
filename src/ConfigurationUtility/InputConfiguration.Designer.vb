Namespace ConfigurationUtility
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InputConfiguration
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
        Me.MAX_Label = New System.Windows.Forms.Label()
        Me.MAX = New System.Windows.Forms.NumericUpDown()
        Me.MIN_Label = New System.Windows.Forms.Label()
        Me.MIN = New System.Windows.Forms.NumericUpDown()
        Me.WhenCondition = New System.Windows.Forms.ComboBox()
        Me.InputType = New System.Windows.Forms.ComboBox()
        Me.Triggers = New System.Windows.Forms.ComboBox()
        Me.SelectEvent = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SelectEvent2 = New System.Windows.Forms.ComboBox()
        CType(Me.MAX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MAX_Label
        '
        Me.MAX_Label.AutoSize = True
        Me.MAX_Label.Location = New System.Drawing.Point(605, 7)
        Me.MAX_Label.Name = "MAX_Label"
        Me.MAX_Label.Size = New System.Drawing.Size(30, 13)
        Me.MAX_Label.TabIndex = 7
        Me.MAX_Label.Text = "MAX"
        '
        'MAX
        '
        Me.MAX.Location = New System.Drawing.Point(638, 3)
        Me.MAX.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.MAX.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.MAX.Name = "MAX"
        Me.MAX.Size = New System.Drawing.Size(70, 20)
        Me.MAX.TabIndex = 6
        Me.MAX.Value = New Decimal(New Integer() {200, 0, 0, 0})
        Me.MAX.Visible = False
        '
        'MIN_Label
        '
        Me.MIN_Label.AutoSize = True
        Me.MIN_Label.Location = New System.Drawing.Point(488, 7)
        Me.MIN_Label.Name = "MIN_Label"
        Me.MIN_Label.Size = New System.Drawing.Size(35, 13)
        Me.MIN_Label.TabIndex = 5
        Me.MIN_Label.Text = "LIMIT"
        '
        'MIN
        '
        Me.MIN.Location = New System.Drawing.Point(526, 3)
        Me.MIN.Maximum = New Decimal(New Integer() {253, 0, 0, 0})
        Me.MIN.Name = "MIN"
        Me.MIN.Size = New System.Drawing.Size(70, 20)
        Me.MIN.TabIndex = 4
        Me.MIN.Value = New Decimal(New Integer() {128, 0, 0, 0})
        '
        'WhenCondition
        '
        Me.WhenCondition.FormattingEnabled = True
        Me.WhenCondition.Items.AddRange(New Object() {"when Analog Input is Below a Limit", "when Analog Input is Above a Limit", "when Analog Input is Between two Limits", "when Analog Input is Outside two Limits"})
        Me.WhenCondition.Location = New System.Drawing.Point(259, 3)
        Me.WhenCondition.Name = "WhenCondition"
        Me.WhenCondition.Size = New System.Drawing.Size(224, 21)
        Me.WhenCondition.TabIndex = 3
        Me.WhenCondition.Text = "when Analog Input is Between two Limits"
        '
        'InputType
        '
        Me.InputType.DropDownWidth = 275
        Me.InputType.FormattingEnabled = True
        Me.InputType.Items.AddRange(New Object() {"Analog Input with 0-5V Input Voltage Range", "Digital TTL Input (Contact Closure Compatible)"})
        Me.InputType.Location = New System.Drawing.Point(62, 3)
        Me.InputType.Name = "InputType"
        Me.InputType.Size = New System.Drawing.Size(78, 21)
        Me.InputType.TabIndex = 3
        Me.InputType.Text = "Analog Input with 0-5V Input Voltage Range"
        Me.InputType.Visible = False
        '
        'Triggers
        '
        Me.Triggers.DropDownWidth = 160
        Me.Triggers.FormattingEnabled = True
        Me.Triggers.Items.AddRange(New Object() {"Trigger Relay", "Trigger Event if Input Exceeds Limits", "Trigger Event if Input Cross Boundary"})
        Me.Triggers.Location = New System.Drawing.Point(62, 3)
        Me.Triggers.Name = "Triggers"
        Me.Triggers.Size = New System.Drawing.Size(194, 21)
        Me.Triggers.TabIndex = 4
        Me.Triggers.Text = "Triggers a Relay"
        '
        'SelectEvent
        '
        Me.SelectEvent.DropDownWidth = 200
        Me.SelectEvent.FormattingEnabled = True
        Me.SelectEvent.Items.AddRange(New Object() {"Activate Timer 1", "Activate Timer 2", "Activate Timer 3", "Activate Timer 4", "Activate Timer 5", "Activate Timer 6", "Activate Timer 7", "Activate Timer 8", "Cancel Timer 1", "Cancel Timer 2", "Cancel Timer 3", "Cancel Timer 4", "Cancel Timer 5", "Cancel Timer 6", "Cancel Timer 7", "Cancel Timer 8", "Increase Rotation A", "Increase Rotation B", "Increase Rotation C", "Increase Rotation D", "Decrease Rotation A", "Decrease Rotation B", "Decrease Rotation C", "Decrease Rotation D", "Trigger Autorotation A", "Trigger Autorotation B", "Trigger Autorotation C", "Trigger Autorotation D", "Cancel Rotation A", "Cancel Rotation B", "Cancel Rotation C", "Cancel Rotation D", "Cancel Rotations A and B", "Cancel Rotations C and D", "Cancel All Rotations", "<SELECT MULTIPLE EVENTS>"})
        Me.SelectEvent.Location = New System.Drawing.Point(807, 3)
        Me.SelectEvent.Name = "SelectEvent"
        Me.SelectEvent.Size = New System.Drawing.Size(128, 21)
        Me.SelectEvent.TabIndex = 8
        Me.SelectEvent.Text = "Increase Rotation A"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 20)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Input 1"
        '
        'SelectEvent2
        '
        Me.SelectEvent2.DropDownWidth = 200
        Me.SelectEvent2.FormattingEnabled = True
        Me.SelectEvent2.Items.AddRange(New Object() {"Activate Timer 1", "Activate Timer 2", "Activate Timer 3", "Activate Timer 4", "Activate Timer 5", "Activate Timer 6", "Activate Timer 7", "Activate Timer 8", "Cancel Timer 1", "Cancel Timer 2", "Cancel Timer 3", "Cancel Timer 4", "Cancel Timer 5", "Cancel Timer 6", "Cancel Timer 7", "Cancel Timer 8", "Increase Rotation A", "Increase Rotation B", "Increase Rotation C", "Increase Rotation D", "Decrease Rotation A", "Decrease Rotation B", "Decrease Rotation C", "Decrease Rotation D", "Trigger Autorotation A", "Trigger Autorotation B", "Trigger Autorotation C", "Trigger Autorotation D", "Cancel Rotation A", "Cancel Rotation B", "Cancel Rotation C", "Cancel Rotation D", "Cancel Rotations A and B", "Cancel Rotations C and D", "Cancel All Rotations", "<SELECT MULTIPLE EVENTS>"})
        Me.SelectEvent2.Location = New System.Drawing.Point(941, 3)
        Me.SelectEvent2.Name = "SelectEvent2"
        Me.SelectEvent2.Size = New System.Drawing.Size(128, 21)
        Me.SelectEvent2.TabIndex = 10
        Me.SelectEvent2.Text = "Increase Rotation A"
        '
        'InputConfiguration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SelectEvent2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.SelectEvent)
        Me.Controls.Add(Me.MAX_Label)
        Me.Controls.Add(Me.Triggers)
        Me.Controls.Add(Me.MAX)
        Me.Controls.Add(Me.InputType)
        Me.Controls.Add(Me.MIN_Label)
        Me.Controls.Add(Me.MIN)
        Me.Controls.Add(Me.WhenCondition)
        Me.MinimumSize = New System.Drawing.Size(786, 28)
        Me.Name = "InputConfiguration"
        Me.Size = New System.Drawing.Size(1072, 28)
        CType(Me.MAX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents WhenCondition As System.Windows.Forms.ComboBox
    Friend WithEvents MAX_Label As System.Windows.Forms.Label
    Friend WithEvents MAX As System.Windows.Forms.NumericUpDown
    Friend WithEvents MIN_Label As System.Windows.Forms.Label
    Friend WithEvents MIN As System.Windows.Forms.NumericUpDown
    Friend WithEvents InputType As System.Windows.Forms.ComboBox
    Friend WithEvents Triggers As System.Windows.Forms.ComboBox
    Friend WithEvents SelectEvent As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SelectEvent2 As System.Windows.Forms.ComboBox

End Class
End Namespace
