Namespace ConfigurationUtility
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TimerConfiguration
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Hours = New System.Windows.Forms.NumericUpDown()
        Me.Minutes = New System.Windows.Forms.NumericUpDown()
        Me.Seconds = New System.Windows.Forms.NumericUpDown()
        Me.TimerPipeEvent = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Title = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        CType(Me.Hours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Minutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Seconds, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(80, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Hours:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(137, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Minutes:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(188, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Seconds:"
        '
        'Hours
        '
        Me.Hours.Location = New System.Drawing.Point(78, 23)
        Me.Hours.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.Hours.Name = "Hours"
        Me.Hours.Size = New System.Drawing.Size(48, 20)
        Me.Hours.TabIndex = 3
        '
        'Minutes
        '
        Me.Minutes.Location = New System.Drawing.Point(134, 23)
        Me.Minutes.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.Minutes.Name = "Minutes"
        Me.Minutes.Size = New System.Drawing.Size(48, 20)
        Me.Minutes.TabIndex = 4
        '
        'Seconds
        '
        Me.Seconds.Location = New System.Drawing.Point(190, 23)
        Me.Seconds.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.Seconds.Name = "Seconds"
        Me.Seconds.Size = New System.Drawing.Size(48, 20)
        Me.Seconds.TabIndex = 5
        '
        'TimerPipeEvent
        '
        Me.TimerPipeEvent.FormattingEnabled = True
        Me.TimerPipeEvent.Items.AddRange(New Object() {"STOP-DO NOTHING", "Activate Timer 1", "Activate Timer 2", "Activate Timer 3", "Activate Timer 4", "Activate Timer 5", "Activate Timer 6", "Activate Timer 7", "Activate Timer 8", "Cancel Timer 1", "Cancel Timer 2", "Cancel Timer 3", "Cancel Timer 4", "Cancel Timer 5", "Cancel Timer 6", "Cancel Timer 7", "Cancel Timer 8", "Increase Rotation A", "Increase Rotation B", "Increase Rotation C", "Increase Rotation D", "Decrease Rotation A", "Decrease Rotation B", "Decrease Rotation C", "Decrease Rotation D", "Trigger Autorotation A", "Trigger Autorotation B", "Trigger Autorotation C", "Trigger Autorotation D", "Cancel Rotation A", "Cancel Rotation B", "Cancel Rotation C", "Cancel Rotation D", "Cancel Rotations A and B", "Cancel Rotations C and D", "Cancel All Rotations"})
        Me.TimerPipeEvent.Location = New System.Drawing.Point(242, 22)
        Me.TimerPipeEvent.Name = "TimerPipeEvent"
        Me.TimerPipeEvent.Size = New System.Drawing.Size(165, 21)
        Me.TimerPipeEvent.TabIndex = 6
        Me.TimerPipeEvent.Text = "STOP-DO NOTHING"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(243, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(164, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "When Finished, Trigger Function:"
        '
        'Title
        '
        Me.Title.AutoSize = True
        Me.Title.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Title.Location = New System.Drawing.Point(5, 17)
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(64, 16)
        Me.Title.TabIndex = 8
        Me.Title.Text = "Timer 1:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Hours)
        Me.GroupBox1.Controls.Add(Me.Title)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TimerPipeEvent)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Seconds)
        Me.GroupBox1.Controls.Add(Me.Minutes)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(412, 47)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        '
        'TimerConfiguration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "TimerConfiguration"
        Me.Size = New System.Drawing.Size(419, 53)
        CType(Me.Hours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Minutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Seconds, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Hours As System.Windows.Forms.NumericUpDown
    Friend WithEvents Minutes As System.Windows.Forms.NumericUpDown
    Friend WithEvents Seconds As System.Windows.Forms.NumericUpDown
    Friend WithEvents TimerPipeEvent As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Title As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
End Namespace
