Namespace ConfigurationUtility
Partial Public Class Reactor
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        '
        'InputConfiguration4
        '
        Me.InputConfiguration4.InputName = "Input 4"
        Me.InputConfiguration4.Location = New System.Drawing.Point(5, 88)
        Me.InputConfiguration4.Margin = New System.Windows.Forms.Padding(4)
        Me.InputConfiguration4.MinimumSize = New System.Drawing.Size(786, 28)
        Me.InputConfiguration4.Name = "InputConfiguration4"
        Me.InputConfiguration4.Size = New System.Drawing.Size(988, 28)
        Me.InputConfiguration4.TabIndex = 3
        Me.InputConfiguration4.Tag = "3"
        '
        'InputConfiguration3
        '
        Me.InputConfiguration3.InputName = "Input 3"
        Me.InputConfiguration3.Location = New System.Drawing.Point(5, 63)
        Me.InputConfiguration3.Margin = New System.Windows.Forms.Padding(4)
        Me.InputConfiguration3.MinimumSize = New System.Drawing.Size(786, 28)
        Me.InputConfiguration3.Name = "InputConfiguration3"
        Me.InputConfiguration3.Size = New System.Drawing.Size(988, 28)
        Me.InputConfiguration3.TabIndex = 2
        Me.InputConfiguration3.Tag = "2"
        '
        'InputConfiguration2
        '
        Me.InputConfiguration2.InputName = "Input 2"
        Me.InputConfiguration2.Location = New System.Drawing.Point(5, 38)
        Me.InputConfiguration2.Margin = New System.Windows.Forms.Padding(4)
        Me.InputConfiguration2.MinimumSize = New System.Drawing.Size(786, 28)
        Me.InputConfiguration2.Name = "InputConfiguration2"
        Me.InputConfiguration2.Size = New System.Drawing.Size(988, 28)
        Me.InputConfiguration2.TabIndex = 1
        Me.InputConfiguration2.Tag = "1"
        '
        'InputConfiguration1
        '
        Me.InputConfiguration1.InputName = "Input 1"
        Me.InputConfiguration1.Location = New System.Drawing.Point(5, 13)
        Me.InputConfiguration1.Margin = New System.Windows.Forms.Padding(4)
        Me.InputConfiguration1.MinimumSize = New System.Drawing.Size(786, 28)
        Me.InputConfiguration1.Name = "InputConfiguration1"
        Me.InputConfiguration1.Size = New System.Drawing.Size(988, 28)
        Me.InputConfiguration1.TabIndex = 0
        Me.InputConfiguration1.Tag = "0"
        '
        'Outputs
        '
        Me.Outputs.Controls.Add(Me.OutputConfiguration16)
        Me.Outputs.Controls.Add(Me.OutputConfiguration15)
        Me.Outputs.Controls.Add(Me.OutputConfiguration14)
        Me.Outputs.Controls.Add(Me.OutputConfiguration13)
        Me.Outputs.Controls.Add(Me.OutputConfiguration12)
        Me.Outputs.Controls.Add(Me.OutputConfiguration11)
        Me.Outputs.Controls.Add(Me.OutputConfiguration10)
        Me.Outputs.Controls.Add(Me.OutputConfiguration9)
        Me.Outputs.Controls.Add(Me.OutputConfiguration8)
        Me.Outputs.Controls.Add(Me.OutputConfiguration7)
        Me.Outputs.Controls.Add(Me.OutputConfiguration6)
        Me.Outputs.Controls.Add(Me.OutputConfiguration5)
        Me.Outputs.Controls.Add(Me.OutputConfiguration4)
        Me.Outputs.Controls.Add(Me.OutputConfiguration3)
        Me.Outputs.Controls.Add(Me.OutputConfiguration2)
        Me.Outputs.Controls.Add(Me.OutputConfiguration1)
        Me.Outputs.Location = New System.Drawing.Point(4, 22)
        Me.Outputs.Name = "Outputs"
        Me.Outputs.Size = New System.Drawing.Size(1007, 553)
        Me.Outputs.TabIndex = 2
        Me.Outputs.Text = "Output Configuration"
        Me.Outputs.UseVisualStyleBackColor = True
        '
        'OutputConfiguration16
        '
        Me.OutputConfiguration16.Location = New System.Drawing.Point(18, 351)
        Me.OutputConfiguration16.Margin = New System.Windows.Forms.Padding(4)
        Me.OutputConfiguration16.Name = "OutputConfiguration16"
        Me.OutputConfiguration16.RelayName = "Relay 16"
        Me.OutputConfiguration16.Size = New System.Drawing.Size(958, 27)
        Me.OutputConfiguration16.TabIndex = 15
        '
        'OutputConfiguration15
        '
        Me.OutputConfiguration15.Location = New System.Drawing.Point(18, 328)
        Me.OutputConfiguration15.Margin = New System.Windows.Forms.Padding(4)
        Me.OutputConfiguration15.Name = "OutputConfiguration15"
        Me.OutputConfiguration15.RelayName = "Relay 15"
        Me.OutputConfiguration15.Size = New System.Drawing.Size(958, 27)
        Me.OutputConfiguration15.TabIndex = 14
        '
        'OutputConfiguration14
        '
        Me.OutputConfiguration14.Location = New System.Drawing.Point(18, 305)
        Me.OutputConfiguration14.Margin = New System.Windows.Forms.Padding(4)
        Me.OutputConfiguration14.Name = "OutputConfiguration14"
        Me.OutputConfiguration14.RelayName = "Relay 14"
        Me.OutputConfiguration14.Size = New System.Drawing.Size(958, 27)
        Me.OutputConfiguration14.TabIndex = 13
        '
        'OutputConfiguration13
        '
        Me.OutputConfiguration13.Location = New System.Drawing.Point(18, 282)
        Me.OutputConfiguration13.Margin = New System.Windows.Forms.Padding(4)
        Me.OutputConfiguration13.Name = "OutputConfiguration13"
        Me.OutputConfiguration13.RelayName = "Relay 13"
        Me.OutputConfiguration13.Size = New System.Drawing.Size(958, 27)
        Me.OutputConfiguration13.TabIndex = 12
        '
        'OutputConfiguration12
        '
        Me.OutputConfiguration12.Location = New System.Drawing.Point(18, 259)
        Me.OutputConfiguration12.Margin = New System.Windows.Forms.Padding(4)
        Me.OutputConfiguration12.Name = "OutputConfiguration12"
        Me.OutputConfiguration12.RelayName = "Relay 12"
        Me.OutputConfiguration12.Size = New System.Drawing.Size(958, 27)
        Me.OutputConfiguration12.TabIndex = 11
        '
        'OutputConfiguration11
        '
        Me.OutputConfiguration11.Location = New System.Drawing.Point(18, 236)
        Me.OutputConfiguration11.Margin = New System.Windows.Forms.Padding(4)
        Me.OutputConfiguration11.Name = "OutputConfiguration11"
        Me.OutputConfiguration11.RelayName = "Relay 11"
        Me.OutputConfiguration11.Size = New System.Drawing.Size(958, 27)
        Me.OutputConfiguration11.TabIndex = 10
        '
        'OutputConfiguration10
        '
        Me.OutputConfiguration10.Location = New System.Drawing.Point(18, 213)
        Me.OutputConfiguration10.Margin = New System.Windows.Forms.Padding(4)
        Me.OutputConfiguration10.Name = "OutputConfiguration10"
        Me.OutputConfiguration10.RelayName = "Relay 10"
        Me.OutputConfiguration10.Size = New System.Drawing.Size(958, 27)
        Me.OutputConfiguration10.TabIndex = 9
        '
        'OutputConfiguration9
        '
        Me.OutputConfiguration9.Location = New System.Drawing.Point(18, 190)
        Me.OutputConfiguration9.Margin = New System.Windows.Forms.Padding(4)
        Me.OutputConfiguration9.Name = "OutputConfiguration9"
        Me.OutputConfiguration9.RelayName = "Relay 9"
        Me.OutputConfiguration9.Size = New System.Drawing.Size(958, 27)
        Me.OutputConfiguration9.TabIndex = 8
        '
        'OutputConfiguration8
        '
        Me.OutputConfiguration8.Location = New System.Drawing.Point(18, 167)
        Me.OutputConfiguration8.Margin = New System.Windows.Forms.Padding(4)
        Me.OutputConfiguration8.Name = "OutputConfiguration8"
        Me.OutputConfiguration8.RelayName = "Relay 8"
        Me.OutputConfiguration8.Size = New System.Drawing.Size(958, 27)
        Me.OutputConfiguration8.TabIndex = 7
        '
        'OutputConfiguration7
        '
        Me.OutputConfiguration7.Location = New System.Drawing.Point(18, 144)
        Me.OutputConfiguration7.Margin = New System.Windows.Forms.Padding(4)
        Me.OutputConfiguration7.Name = "OutputConfiguration7"
        Me.OutputConfiguration7.RelayName = "Relay 7"
        Me.OutputConfiguration7.Size = New System.Drawing.Size(958, 27)
        Me.OutputConfiguration7.TabIndex = 6
        '
        'OutputConfiguration6
        '
        Me.OutputConfiguration6.Location = New System.Drawing.Point(18, 121)
        Me.OutputConfiguration6.Margin = New System.Windows.Forms.Padding(4)
        Me.OutputConfiguration6.Name = "OutputConfiguration6"
        Me.OutputConfiguration6.RelayName = "Relay 6"
        Me.OutputConfiguration6.Size = New System.Drawing.Size(958, 27)
        Me.OutputConfiguration6.TabIndex = 5
        '
        'OutputConfiguration5
        '
        Me.OutputConfiguration5.Location = New System.Drawing.Point(18, 98)
        Me.OutputConfiguration5.Margin = New System.Windows.Forms.Padding(4)
        Me.OutputConfiguration5.Name = "OutputConfiguration5"
        Me.OutputConfiguration5.RelayName = "Relay 5"
        Me.OutputConfiguration5.Size = New System.Drawing.Size(958, 27)
        Me.OutputConfiguration5.TabIndex = 4
        '
        'OutputConfiguration4
        '
        Me.OutputConfiguration4.Location = New System.Drawing.Point(18, 75)
        Me.OutputConfiguration4.Margin = New System.Windows.Forms.Padding(4)
        Me.OutputConfiguration4.Name = "OutputConfiguration4"
        Me.OutputConfiguration4.RelayName = "Relay 4"
        Me.OutputConfiguration4.Size = New System.Drawing.Size(958, 27)
        Me.OutputConfiguration4.TabIndex = 3
        '
        'OutputConfiguration3
        '
        Me.OutputConfiguration3.Location = New System.Drawing.Point(18, 52)
        Me.OutputConfiguration3.Margin = New System.Windows.Forms.Padding(4)
        Me.OutputConfiguration3.Name = "OutputConfiguration3"
        Me.OutputConfiguration3.RelayName = "Relay 3"
        Me.OutputConfiguration3.Size = New System.Drawing.Size(958, 27)
        Me.OutputConfiguration3.TabIndex = 2
        '
        'OutputConfiguration2
        '
        Me.OutputConfiguration2.Location = New System.Drawing.Point(18, 29)
        Me.OutputConfiguration2.Margin = New System.Windows.Forms.Padding(4)
        Me.OutputConfiguration2.Name = "OutputConfiguration2"
        Me.OutputConfiguration2.RelayName = "Relay 2"
        Me.OutputConfiguration2.Size = New System.Drawing.Size(958, 27)
        Me.OutputConfiguration2.TabIndex = 1
        '
        'OutputConfiguration1
        '
        Me.OutputConfiguration1.Location = New System.Drawing.Point(18, 6)
        Me.OutputConfiguration1.Margin = New System.Windows.Forms.Padding(4)
        Me.OutputConfiguration1.Name = "OutputConfiguration1"
        Me.OutputConfiguration1.RelayName = "Relay 1"
        Me.OutputConfiguration1.Size = New System.Drawing.Size(958, 27)
        Me.OutputConfiguration1.TabIndex = 0
        '
        'EventDetails
        '
        Me.EventDetails.Controls.Add(Me.Label6)
        Me.EventDetails.Controls.Add(Me.GroupBox9)
        Me.EventDetails.Controls.Add(Me.GroupBox4)
        Me.EventDetails.Controls.Add(Me.TimerConfiguration5)
        Me.EventDetails.Controls.Add(Me.TimerConfiguration6)
        Me.EventDetails.Controls.Add(Me.TimerConfiguration7)
        Me.EventDetails.Controls.Add(Me.TimerConfiguration8)
        Me.EventDetails.Controls.Add(Me.TimerConfiguration1)
        Me.EventDetails.Controls.Add(Me.TimerConfiguration2)
        Me.EventDetails.Controls.Add(Me.RotationConfiguration3)
        Me.EventDetails.Controls.Add(Me.RotationConfiguration2)
        Me.EventDetails.Controls.Add(Me.RotationConfiguration4)
        Me.EventDetails.Controls.Add(Me.RotationConfiguration1)
        Me.EventDetails.Controls.Add(Me.TimerConfiguration3)
        Me.EventDetails.Controls.Add(Me.TimerConfiguration4)
        Me.EventDetails.Location = New System.Drawing.Point(4, 22)
        Me.EventDetails.Name = "EventDetails"
        Me.EventDetails.Size = New System.Drawing.Size(1007, 553)
        Me.EventDetails.TabIndex = 4
        Me.EventDetails.Text = "Reactor Event Configuration"
        Me.EventDetails.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(3, 187)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(919, 18)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Notice:  Do not use a timer to trigger itself.  Ex: Do not Set Timer 1 to Trigger " & _
    "1 when Finished.  Timers should always trigger different timers or other events." & _
    ""

        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label16)
        Me.GroupBox9.Controls.Add(Me.DefSecond)
        Me.GroupBox9.Controls.Add(Me.Button11)
        Me.GroupBox9.Location = New System.Drawing.Point(6, 214)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(262, 86)
        Me.GroupBox9.TabIndex = 28
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Define Length of a Second"
        '
        'Label16
        '
        Me.Label16.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label16.Location = New System.Drawing.Point(84, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(172, 34)
        Me.Label16.TabIndex = 23
        Me.Label16.Text = "Smaller Values = Shorter Seconds  Value Affects All Timing Operations"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DefSecond
        '
        Me.DefSecond.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DefSecond.Location = New System.Drawing.Point(12, 27)
        Me.DefSecond.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.DefSecond.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.DefSecond.Name = "DefSecond"
        Me.DefSecond.Size = New System.Drawing.Size(66, 20)
        Me.DefSecond.TabIndex = 22
        Me.DefSecond.Value = New Decimal(New Integer() {363, 0, 0, 0})
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(7, 53)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(249, 23)
        Me.Button11.TabIndex = 13
        Me.Button11.Text = "Restore Default"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CheckBox1)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 497)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(405, 48)
        Me.GroupBox4.TabIndex = 26
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "How Should Cancelled Rotations be Handled?"
        Me.GroupBox4.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(6, 19)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(387, 20)
        Me.CheckBox1.TabIndex = 26
        Me.CheckBox1.Text = "Turn Off Relays Associated with Rotation when Clear Function is Triggerd."
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'TimerConfiguration5
        '
        Me.TimerConfiguration5.Location = New System.Drawing.Point(513, -1)
        Me.TimerConfiguration5.Margin = New System.Windows.Forms.Padding(4)
        Me.TimerConfiguration5.Name = "TimerConfiguration5"
        Me.TimerConfiguration5.Size = New System.Drawing.Size(423, 50)
        Me.TimerConfiguration5.TabIndex = 4
        Me.TimerConfiguration5.TimerName = "Timer 5:"
        '
        'TimerConfiguration6
        '
        Me.TimerConfiguration6.Location = New System.Drawing.Point(513, 44)
        Me.TimerConfiguration6.Margin = New System.Windows.Forms.Padding(4)
        Me.TimerConfiguration6.Name = "TimerConfiguration6"
        Me.TimerConfiguration6.Size = New System.Drawing.Size(423, 50)
        Me.TimerConfiguration6.TabIndex = 5
        Me.TimerConfiguration6.TimerName = "Timer 6:"
        '
        'TimerConfiguration7
        '
        Me.TimerConfiguration7.Location = New System.Drawing.Point(513, 89)
        Me.TimerConfiguration7.Margin = New System.Windows.Forms.Padding(4)
        Me.TimerConfiguration7.Name = "TimerConfiguration7"
        Me.TimerConfiguration7.Size = New System.Drawing.Size(423, 50)
        Me.TimerConfiguration7.TabIndex = 6
        Me.TimerConfiguration7.TimerName = "Timer 7:"
        '
        'TimerConfiguration8
        '
        Me.TimerConfiguration8.Location = New System.Drawing.Point(512, 134)
        Me.TimerConfiguration8.Margin = New System.Windows.Forms.Padding(4)
        Me.TimerConfiguration8.Name = "TimerConfiguration8"
        Me.TimerConfiguration8.Size = New System.Drawing.Size(423, 50)
        Me.TimerConfiguration8.TabIndex = 7
        Me.TimerConfiguration8.TimerName = "Timer 8:"
        '
        'TimerConfiguration1
        '
        Me.TimerConfiguration1.Location = New System.Drawing.Point(5, -1)
        Me.TimerConfiguration1.Margin = New System.Windows.Forms.Padding(4)
        Me.TimerConfiguration1.Name = "TimerConfiguration1"
        Me.TimerConfiguration1.Size = New System.Drawing.Size(423, 50)
        Me.TimerConfiguration1.TabIndex = 0
        Me.TimerConfiguration1.TimerName = "Timer 1:"
        '
        'TimerConfiguration2
        '
        Me.TimerConfiguration2.Location = New System.Drawing.Point(5, 44)
        Me.TimerConfiguration2.Margin = New System.Windows.Forms.Padding(4)
        Me.TimerConfiguration2.Name = "TimerConfiguration2"
        Me.TimerConfiguration2.Size = New System.Drawing.Size(423, 50)
        Me.TimerConfiguration2.TabIndex = 1
        Me.TimerConfiguration2.TimerName = "Timer 2:"
        '
        'RotationConfiguration3
        '
        Me.RotationConfiguration3.AutoSize = True
        Me.RotationConfiguration3.Location = New System.Drawing.Point(3, 405)
        Me.RotationConfiguration3.Margin = New System.Windows.Forms.Padding(4)
        Me.RotationConfiguration3.Name = "RotationConfiguration3"
        Me.RotationConfiguration3.RelayName = "Rotation C Configuration"
        Me.RotationConfiguration3.Size = New System.Drawing.Size(1322, 48)
        Me.RotationConfiguration3.TabIndex = 1
        '
        'RotationConfiguration2
        '
        Me.RotationConfiguration2.AutoSize = True
        Me.RotationConfiguration2.Location = New System.Drawing.Point(3, 359)
        Me.RotationConfiguration2.Margin = New System.Windows.Forms.Padding(4)
        Me.RotationConfiguration2.Name = "RotationConfiguration2"
        Me.RotationConfiguration2.RelayName = "Rotation B Configuration"
        Me.RotationConfiguration2.Size = New System.Drawing.Size(1322, 48)
        Me.RotationConfiguration2.TabIndex = 1
        '
        'RotationConfiguration4
        '
        Me.RotationConfiguration4.AutoSize = True
        Me.RotationConfiguration4.Location = New System.Drawing.Point(3, 451)
        Me.RotationConfiguration4.Margin = New System.Windows.Forms.Padding(4)
        Me.RotationConfiguration4.Name = "RotationConfiguration4"
        Me.RotationConfiguration4.RelayName = "Rotation D Configuration"
        Me.RotationConfiguration4.Size = New System.Drawing.Size(1322, 48)
        Me.RotationConfiguration4.TabIndex = 1
        '
        'RotationConfiguration1
        '
        Me.RotationConfiguration1.AutoSize = True
        Me.RotationConfiguration1.Location = New System.Drawing.Point(3, 313)
        Me.RotationConfiguration1.Margin = New System.Windows.Forms.Padding(4)
        Me.RotationConfiguration1.Name = "RotationConfiguration1"
        Me.RotationConfiguration1.RelayName = "Rotation A Configuration"
        Me.RotationConfiguration1.Size = New System.Drawing.Size(1322, 48)
        Me.RotationConfiguration1.TabIndex = 1
        '
        'TimerConfiguration3
        '
        Me.TimerConfiguration3.Location = New System.Drawing.Point(5, 89)
        Me.TimerConfiguration3.Margin = New System.Windows.Forms.Padding(4)
        Me.TimerConfiguration3.Name = "TimerConfiguration3"
        Me.TimerConfiguration3.Size = New System.Drawing.Size(423, 50)
        Me.TimerConfiguration3.TabIndex = 2
        Me.TimerConfiguration3.TimerName = "Timer 3:"
        '
        'TimerConfiguration4
        '
        Me.TimerConfiguration4.Location = New System.Drawing.Point(5, 134)
        Me.TimerConfiguration4.Margin = New System.Windows.Forms.Padding(4)
        Me.TimerConfiguration4.Name = "TimerConfiguration4"
        Me.TimerConfiguration4.Size = New System.Drawing.Size(423, 50)
        Me.TimerConfiguration4.TabIndex = 3
        Me.TimerConfiguration4.TimerName = "Timer 4:"
        '
        'Override
        '
        Me.Override.Controls.Add(Me.GroupBox10)
        Me.Override.Controls.Add(Me.GroupBox8)
        Me.Override.Controls.Add(Me.GroupBox3)
        Me.Override.Controls.Add(Me.GroupBox1)
        Me.Override.Controls.Add(Me.GroupBox2)
        Me.Override.Controls.Add(Me.GroupBox7)
        Me.Override.Controls.Add(Me.GroupBox6)
        Me.Override.Location = New System.Drawing.Point(4, 22)
        Me.Override.Name = "Override"
        Me.Override.Size = New System.Drawing.Size(1007, 553)
        Me.Override.TabIndex = 3
        Me.Override.Text = "Override Reactor Logic"
        Me.Override.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.IPivot)
        Me.GroupBox10.Controls.Add(Me.Label18)
        Me.GroupBox10.Location = New System.Drawing.Point(3, 304)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(231, 63)
        Me.GroupBox10.TabIndex = 17
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Define Initial Value of All Pivots"
        '
        'IPivot
        '
        Me.IPivot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IPivot.Location = New System.Drawing.Point(10, 23)
        Me.IPivot.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.IPivot.Name = "IPivot"
        Me.IPivot.Size = New System.Drawing.Size(66, 20)
        Me.IPivot.TabIndex = 23
        Me.IPivot.Value = New Decimal(New Integer() {255, 0, 0, 0})
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(84, 19)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(141, 33)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Values other than 255 May Trigger Events on Powerup"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Meter16)
        Me.GroupBox8.Controls.Add(Me.Meter15)
        Me.GroupBox8.Controls.Add(Me.Meter14)
        Me.GroupBox8.Controls.Add(Me.Meter13)
        Me.GroupBox8.Controls.Add(Me.Meter12)
        Me.GroupBox8.Controls.Add(Me.Meter11)
        Me.GroupBox8.Controls.Add(Me.Meter10)
        Me.GroupBox8.Controls.Add(Me.Meter9)
        Me.GroupBox8.Location = New System.Drawing.Point(526, 298)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(478, 256)
        Me.GroupBox8.TabIndex = 27
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Reactor Commands:  Events are Triggered by Pivots"
        '
        'Meter16
        '
        Me.Meter16.ButtonName = "Read Pivot 8"
        Me.Meter16.ID = 7
        Me.Meter16.LabelValue = "0"
        Me.Meter16.Location = New System.Drawing.Point(9, 223)
        Me.Meter16.Margin = New System.Windows.Forms.Padding(4)
        Me.Meter16.LevelValue = 0
        Me.Meter16.Name = "Meter16"
        Me.Meter16.Size = New System.Drawing.Size(463, 24)
        Me.Meter16.TabIndex = 37
        Me.Meter16.Tag = "7"
        '
        'Meter15
        '
        Me.Meter15.ButtonName = "Read Pivot 7"
        Me.Meter15.ID = 6
        Me.Meter15.LabelValue = "0"
        Me.Meter15.Location = New System.Drawing.Point(9, 193)
        Me.Meter15.Margin = New System.Windows.Forms.Padding(4)
        Me.Meter15.LevelValue = 0
        Me.Meter15.Name = "Meter15"
        Me.Meter15.Size = New System.Drawing.Size(463, 24)
        Me.Meter15.TabIndex = 36
        Me.Meter15.Tag = "6"
        '
        'Meter14
        '
        Me.Meter14.ButtonName = "Read Pivot 6"
        Me.Meter14.ID = 5
        Me.Meter14.LabelValue = "0"
        Me.Meter14.Location = New System.Drawing.Point(9, 163)
        Me.Meter14.Margin = New System.Windows.Forms.Padding(4)
        Me.Meter14.LevelValue = 0
        Me.Meter14.Name = "Meter14"
        Me.Meter14.Size = New System.Drawing.Size(463, 24)
        Me.Meter14.TabIndex = 35
        Me.Meter14.Tag = "5"
        '
        'Meter13
        '
        Me.Meter13.ButtonName = "Read Pivot 5"
        Me.Meter13.ID = 4
        Me.Meter13.LabelValue = "0"
        Me.Meter13.Location = New System.Drawing.Point(9, 133)
        Me.Meter13.Margin = New System.Windows.Forms.Padding(4)
        Me.Meter13.LevelValue = 0
        Me.Meter13.Name = "Meter13"
        Me.Meter13.Size = New System.Drawing.Size(463, 24)
        Me.Meter13.TabIndex = 34
        Me.Meter13.Tag = "4"
        '
        'Meter12
        '
        Me.Meter12.ButtonName = "Read Pivot 4"
        Me.Meter12.ID = 3
        Me.Meter12.LabelValue = "0"
        Me.Meter12.Location = New System.Drawing.Point(9, 103)
        Me.Meter12.Margin = New System.Windows.Forms.Padding(4)
        Me.Meter12.LevelValue = 0
        Me.Meter12.Name = "Meter12"
        Me.Meter12.Size = New System.Drawing.Size(463, 24)
        Me.Meter12.TabIndex = 33
        Me.Meter12.Tag = "3"
        '
        'Meter11
        '
        Me.Meter11.ButtonName = "Read Pivot 3"
        Me.Meter11.ID = 2
        Me.Meter11.LabelValue = "0"
        Me.Meter11.Location = New System.Drawing.Point(9, 75)
        Me.Meter11.Margin = New System.Windows.Forms.Padding(4)
        Me.Meter11.LevelValue = 0
        Me.Meter11.Name = "Meter11"
        Me.Meter11.Size = New System.Drawing.Size(463, 24)
        Me.Meter11.TabIndex = 32
        Me.Meter11.Tag = "2"
        '
        'Meter10
        '
        Me.Meter10.ButtonName = "Read Pivot 2"
        Me.Meter10.ID = 1
        Me.Meter10.LabelValue = "0"
        Me.Meter10.Location = New System.Drawing.Point(9, 45)
        Me.Meter10.Margin = New System.Windows.Forms.Padding(4)
        Me.Meter10.LevelValue = 0
        Me.Meter10.Name = "Meter10"
        Me.Meter10.Size = New System.Drawing.Size(463, 24)
        Me.Meter10.TabIndex = 31
        Me.Meter10.Tag = "1"
        '
        'Meter9
        '
        Me.Meter9.ButtonName = "Read Pivot 1"
        Me.Meter9.ID = 0
        Me.Meter9.LabelValue = "0"
        Me.Meter9.Location = New System.Drawing.Point(9, 16)
        Me.Meter9.Margin = New System.Windows.Forms.Padding(4)
        Me.Meter9.LevelValue = 0
        Me.Meter9.Name = "Meter9"
        Me.Meter9.Size = New System.Drawing.Size(463, 24)
        Me.Meter9.TabIndex = 30
        Me.Meter9.Tag = "0"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button30)
        Me.GroupBox3.Controls.Add(Me.ComboBox1)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 507)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(517, 43)
        Me.GroupBox3.TabIndex = 24
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Select a Reactor Event to Trigger Manually"
        '
        'Button30
        '
        Me.Button30.Location = New System.Drawing.Point(260, 15)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(250, 23)
        Me.Button30.TabIndex = 30
        Me.Button30.Text = "Trigger Reactor Event"
        Me.Button30.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Activate Timer 1", "Activate Timer 2", "Activate Timer 3", "Activate Timer 4", "Activate Timer 5", "Activate Timer 6", "Activate Timer 7", "Activate Timer 8", "Cancel Timer 1", "Cancel Timer 2", "Cancel Timer 3", "Cancel Timer 4", "Cancel Timer 5", "Cancel Timer 6", "Cancel Timer 7", "Cancel Timer 8", "Increase Rotation A", "Increase Rotation B", "Increase Rotation C", "Increase Rotation D", "Decrease Rotation A", "Decrease Rotation B", "Decrease Rotation C", "Decrease Rotation D", "Trigger Autorotation A", "Trigger Autorotation B", "Trigger Autorotation C", "Trigger Autorotation D", "Clear Rotation A", "Clear Rotation B", "Clear Rotation C", "Clear Rotation D", "Clear Rotations A & B", "Clear Rotations C & D", "Clear All Rotations"})
        Me.ComboBox1.Location = New System.Drawing.Point(6, 15)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(250, 21)
        Me.ComboBox1.TabIndex = 23
        Me.ComboBox1.Text = "Select Event to Trigger"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Meter8)
        Me.GroupBox1.Controls.Add(Me.Meter7)
        Me.GroupBox1.Controls.Add(Me.Meter6)
        Me.GroupBox1.Controls.Add(Me.Meter5)
        Me.GroupBox1.Controls.Add(Me.Meter4)
        Me.GroupBox1.Controls.Add(Me.Meter3)
        Me.GroupBox1.Controls.Add(Me.Meter2)
        Me.GroupBox1.Controls.Add(Me.Meter1)
        Me.GroupBox1.Location = New System.Drawing.Point(526, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(478, 270)
        Me.GroupBox1.TabIndex = 22
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Other Supported ProXR Commands"
        '
        'Meter8
        '
        Me.Meter8.ButtonName = "Read AD 8"
        Me.Meter8.ID = 7
        Me.Meter8.LabelValue = "0"
        Me.Meter8.Location = New System.Drawing.Point(9, 235)
        Me.Meter8.Margin = New System.Windows.Forms.Padding(4)
        Me.Meter8.LevelValue = 0
        Me.Meter8.Name = "Meter8"
        Me.Meter8.Size = New System.Drawing.Size(463, 24)
        Me.Meter8.TabIndex = 29
        Me.Meter8.Tag = "7"
        '
        'Meter7
        '
        Me.Meter7.ButtonName = "Read AD 7"
        Me.Meter7.ID = 6
        Me.Meter7.LabelValue = "0"
        Me.Meter7.Location = New System.Drawing.Point(9, 206)
        Me.Meter7.Margin = New System.Windows.Forms.Padding(4)
        Me.Meter7.LevelValue = 0
        Me.Meter7.Name = "Meter7"
        Me.Meter7.Size = New System.Drawing.Size(463, 24)
        Me.Meter7.TabIndex = 28
        Me.Meter7.Tag = "6"
        '
        'Meter6
        '
        Me.Meter6.ButtonName = "Read AD 6"
        Me.Meter6.ID = 5
        Me.Meter6.LabelValue = "0"
        Me.Meter6.Location = New System.Drawing.Point(9, 177)
        Me.Meter6.Margin = New System.Windows.Forms.Padding(4)
        Me.Meter6.LevelValue = 0
        Me.Meter6.Name = "Meter6"
        Me.Meter6.Size = New System.Drawing.Size(463, 24)
        Me.Meter6.TabIndex = 27
        Me.Meter6.Tag = "5"
        '
        'Meter5
        '
        Me.Meter5.ButtonName = "Read AD 5"
        Me.Meter5.ID = 4
        Me.Meter5.LabelValue = "0"
        Me.Meter5.Location = New System.Drawing.Point(9, 148)
        Me.Meter5.Margin = New System.Windows.Forms.Padding(4)
        Me.Meter5.LevelValue = 0
        Me.Meter5.Name = "Meter5"
        Me.Meter5.Size = New System.Drawing.Size(463, 24)
        Me.Meter5.TabIndex = 26
        Me.Meter5.Tag = "4"
        '
        'Meter4
        '
        Me.Meter4.ButtonName = "Read AD 4"
        Me.Meter4.ID = 3
        Me.Meter4.LabelValue = "0"
        Me.Meter4.Location = New System.Drawing.Point(9, 119)
        Me.Meter4.Margin = New System.Windows.Forms.Padding(4)
        Me.Meter4.LevelValue = 0
        Me.Meter4.Name = "Meter4"
        Me.Meter4.Size = New System.Drawing.Size(463, 24)
        Me.Meter4.TabIndex = 25
        Me.Meter4.Tag = "3"
        '
        'Meter3
        '
        Me.Meter3.ButtonName = "Read AD 3"
        Me.Meter3.ID = 2
        Me.Meter3.LabelValue = "0"
        Me.Meter3.Location = New System.Drawing.Point(9, 90)
        Me.Meter3.Margin = New System.Windows.Forms.Padding(4)
        Me.Meter3.LevelValue = 0
        Me.Meter3.Name = "Meter3"
        Me.Meter3.Size = New System.Drawing.Size(463, 24)
        Me.Meter3.TabIndex = 24
        Me.Meter3.Tag = "2"
        '
        'Meter2
        '
        Me.Meter2.ButtonName = "Read AD 2"
        Me.Meter2.ID = 1
        Me.Meter2.LabelValue = "0"
        Me.Meter2.Location = New System.Drawing.Point(9, 61)
        Me.Meter2.Margin = New System.Windows.Forms.Padding(4)
        Me.Meter2.LevelValue = 0
        Me.Meter2.Name = "Meter2"
        Me.Meter2.Size = New System.Drawing.Size(463, 24)
        Me.Meter2.TabIndex = 23
        Me.Meter2.Tag = "1"
        '
        'Meter1
        '
        Me.Meter1.ButtonName = "Read AD 1"
        Me.Meter1.ID = 0
        Me.Meter1.LabelValue = "0"
        Me.Meter1.Location = New System.Drawing.Point(9, 33)
        Me.Meter1.Margin = New System.Windows.Forms.Padding(4)
        Me.Meter1.LevelValue = 0
        Me.Meter1.Name = "Meter1"
        Me.Meter1.Size = New System.Drawing.Size(463, 24)
        Me.Meter1.TabIndex = 22
        Me.Meter1.Tag = "0"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnGetStatusOfAllRelays)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Button19)
        Me.GroupBox2.Controls.Add(Me.Button18)
        Me.GroupBox2.Controls.Add(Me.Button17)
        Me.GroupBox2.Controls.Add(Me.Button16)
        Me.GroupBox2.Controls.Add(Me.Button15)
        Me.GroupBox2.Controls.Add(Me.Button14)
        Me.GroupBox2.Controls.Add(Me.Button13)
        Me.GroupBox2.Controls.Add(Me.GetStatus1)
        Me.GroupBox2.Location = New System.Drawing.Point(316, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(204, 295)
        Me.GroupBox2.TabIndex = 20
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Read the Status of Each Relay"
        '
        'btnGetStatusOfAllRelays
        '
        Me.btnGetStatusOfAllRelays.Location = New System.Drawing.Point(7, 264)
        Me.btnGetStatusOfAllRelays.Name = "btnGetStatusOfAllRelays"
        Me.btnGetStatusOfAllRelays.Size = New System.Drawing.Size(190, 23)
        Me.btnGetStatusOfAllRelays.TabIndex = 29
        Me.btnGetStatusOfAllRelays.Text = "Get Status of All Relays"
        Me.btnGetStatusOfAllRelays.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(140, 235)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(57, 23)
        Me.Label14.TabIndex = 28
        Me.Label14.Text = "???"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(140, 206)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(57, 23)
        Me.Label13.TabIndex = 27
        Me.Label13.Text = "???"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(140, 177)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(57, 23)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "???"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(140, 148)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(57, 23)
        Me.Label11.TabIndex = 25
        Me.Label11.Text = "???"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(140, 119)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(57, 23)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "???"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(140, 90)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(57, 23)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "???"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(141, 61)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(57, 23)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "???"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(141, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(57, 23)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "???"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(7, 235)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(128, 21)
        Me.Button19.TabIndex = 7
        Me.Button19.Text = "Get Status of Relay 8"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(7, 206)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(128, 21)
        Me.Button18.TabIndex = 6
        Me.Button18.Text = "Get Status of Relay 7"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(7, 177)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(128, 21)
        Me.Button17.TabIndex = 5
        Me.Button17.Text = "Get Status of Relay 6"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(7, 148)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(128, 21)
        Me.Button16.TabIndex = 4
        Me.Button16.Text = "Get Status of Relay 5"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(7, 119)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(128, 21)
        Me.Button15.TabIndex = 3
        Me.Button15.Text = "Get Status of Relay 4"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(7, 90)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(128, 21)
        Me.Button14.TabIndex = 2
        Me.Button14.Text = "Get Status of Relay 3"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(7, 61)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(128, 21)
        Me.Button13.TabIndex = 1
        Me.Button13.Text = "Get Status of Relay 2"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'GetStatus1
        '
        Me.GetStatus1.Location = New System.Drawing.Point(7, 32)
        Me.GetStatus1.Name = "GetStatus1"
        Me.GetStatus1.Size = New System.Drawing.Size(128, 21)
        Me.GetStatus1.TabIndex = 0
        Me.GetStatus1.Text = "Get Status of Relay 1"
        Me.GetStatus1.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.btnReturnAllRelays)
        Me.GroupBox7.Controls.Add(Me.AUTO8)
        Me.GroupBox7.Controls.Add(Me.AUTO7)
        Me.GroupBox7.Controls.Add(Me.AUTO6)
        Me.GroupBox7.Controls.Add(Me.AUTO5)
        Me.GroupBox7.Controls.Add(Me.AUTO4)
        Me.GroupBox7.Controls.Add(Me.AUTO3)
        Me.GroupBox7.Controls.Add(Me.AUTO2)
        Me.GroupBox7.Controls.Add(Me.AUTO1)
        Me.GroupBox7.Location = New System.Drawing.Point(177, 3)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(133, 295)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Return Control of Relay to Reactor Logic"
        '
        'btnReturnAllRelays
        '
        Me.btnReturnAllRelays.Location = New System.Drawing.Point(6, 264)
        Me.btnReturnAllRelays.Name = "btnReturnAllRelays"
        Me.btnReturnAllRelays.Size = New System.Drawing.Size(121, 21)
        Me.btnReturnAllRelays.TabIndex = 24
        Me.btnReturnAllRelays.Tag = "7"
        Me.btnReturnAllRelays.Text = "Return All Relays"
        Me.btnReturnAllRelays.UseVisualStyleBackColor = True
        '
        'AUTO8
        '
        Me.AUTO8.Location = New System.Drawing.Point(6, 235)
        Me.AUTO8.Name = "AUTO8"
        Me.AUTO8.Size = New System.Drawing.Size(121, 21)
        Me.AUTO8.TabIndex = 23
        Me.AUTO8.Tag = "7"
        Me.AUTO8.Text = "Return Relay 8"
        Me.AUTO8.UseVisualStyleBackColor = True
        '
        'AUTO7
        '
        Me.AUTO7.Location = New System.Drawing.Point(6, 206)
        Me.AUTO7.Name = "AUTO7"
        Me.AUTO7.Size = New System.Drawing.Size(121, 21)
        Me.AUTO7.TabIndex = 22
        Me.AUTO7.Tag = "6"
        Me.AUTO7.Text = "Return Relay 7"
        Me.AUTO7.UseVisualStyleBackColor = True
        '
        'AUTO6
        '
        Me.AUTO6.Location = New System.Drawing.Point(6, 177)
        Me.AUTO6.Name = "AUTO6"
        Me.AUTO6.Size = New System.Drawing.Size(121, 21)
        Me.AUTO6.TabIndex = 21
        Me.AUTO6.Tag = "5"
        Me.AUTO6.Text = "Return Relay 6"
        Me.AUTO6.UseVisualStyleBackColor = True
        '
        'AUTO5
        '
        Me.AUTO5.Location = New System.Drawing.Point(6, 148)
        Me.AUTO5.Name = "AUTO5"
        Me.AUTO5.Size = New System.Drawing.Size(121, 21)
        Me.AUTO5.TabIndex = 20
        Me.AUTO5.Tag = "4"
        Me.AUTO5.Text = "Return Relay 5"
        Me.AUTO5.UseVisualStyleBackColor = True
        '
        'AUTO4
        '
        Me.AUTO4.Location = New System.Drawing.Point(6, 119)
        Me.AUTO4.Name = "AUTO4"
        Me.AUTO4.Size = New System.Drawing.Size(121, 21)
        Me.AUTO4.TabIndex = 19
        Me.AUTO4.Tag = "3"
        Me.AUTO4.Text = "Return Relay 4"
        Me.AUTO4.UseVisualStyleBackColor = True
        '
        'AUTO3
        '
        Me.AUTO3.Location = New System.Drawing.Point(6, 90)
        Me.AUTO3.Name = "AUTO3"
        Me.AUTO3.Size = New System.Drawing.Size(121, 21)
        Me.AUTO3.TabIndex = 18
        Me.AUTO3.Tag = "2"
        Me.AUTO3.Text = "Return Relay 3"
        Me.AUTO3.UseVisualStyleBackColor = True
        '
        'AUTO2
        '
        Me.AUTO2.Location = New System.Drawing.Point(6, 61)
        Me.AUTO2.Name = "AUTO2"
        Me.AUTO2.Size = New System.Drawing.Size(121, 21)
        Me.AUTO2.TabIndex = 17
        Me.AUTO2.Tag = "1"
        Me.AUTO2.Text = "Return Relay 2"
        Me.AUTO2.UseVisualStyleBackColor = True
        '
        'AUTO1
        '
        Me.AUTO1.Location = New System.Drawing.Point(6, 32)
        Me.AUTO1.Name = "AUTO1"
        Me.AUTO1.Size = New System.Drawing.Size(121, 21)
        Me.AUTO1.TabIndex = 16
        Me.AUTO1.Tag = "0"
        Me.AUTO1.Text = "Return Relay 1"
        Me.AUTO1.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.RON1)
        Me.GroupBox6.Controls.Add(Me.RON2)
        Me.GroupBox6.Controls.Add(Me.ROFF8)
        Me.GroupBox6.Controls.Add(Me.RON3)
        Me.GroupBox6.Controls.Add(Me.ROFF7)
        Me.GroupBox6.Controls.Add(Me.RON4)
        Me.GroupBox6.Controls.Add(Me.ROFF6)
        Me.GroupBox6.Controls.Add(Me.RON5)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Controls.Add(Me.NumericUpDown1)
        Me.GroupBox6.Controls.Add(Me.ROFF5)
        Me.GroupBox6.Controls.Add(Me.RON6)
        Me.GroupBox6.Controls.Add(Me.ROFF4)
        Me.GroupBox6.Controls.Add(Me.RON7)
        Me.GroupBox6.Controls.Add(Me.ROFF3)
        Me.GroupBox6.Controls.Add(Me.RON8)
        Me.GroupBox6.Controls.Add(Me.ROFF2)
        Me.GroupBox6.Controls.Add(Me.ROFF1)
        Me.GroupBox6.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(168, 295)
        Me.GroupBox6.TabIndex = 17
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Manually Override Control of Relays"
        '
        'RON1
        '
        Me.RON1.Location = New System.Drawing.Point(6, 32)
        Me.RON1.Name = "RON1"
        Me.RON1.Size = New System.Drawing.Size(75, 21)
        Me.RON1.TabIndex = 0
        Me.RON1.Tag = "0"
        Me.RON1.Text = "Relay 1 On"
        Me.RON1.UseVisualStyleBackColor = True
        '
        'RON2
        '
        Me.RON2.Location = New System.Drawing.Point(6, 61)
        Me.RON2.Name = "RON2"
        Me.RON2.Size = New System.Drawing.Size(75, 21)
        Me.RON2.TabIndex = 1
        Me.RON2.Tag = "1"
        Me.RON2.Text = "Relay 2 On"
        Me.RON2.UseVisualStyleBackColor = True
        '
        'ROFF8
        '
        Me.ROFF8.Location = New System.Drawing.Point(87, 235)
        Me.ROFF8.Name = "ROFF8"
        Me.ROFF8.Size = New System.Drawing.Size(75, 21)
        Me.ROFF8.TabIndex = 15
        Me.ROFF8.Tag = "7"
        Me.ROFF8.Text = "Relay 8 Off"
        Me.ROFF8.UseVisualStyleBackColor = True
        '
        'RON3
        '
        Me.RON3.Location = New System.Drawing.Point(6, 90)
    End Sub

End Class
End Namespace
