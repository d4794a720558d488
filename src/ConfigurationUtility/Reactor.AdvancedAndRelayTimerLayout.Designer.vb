Namespace ConfigurationUtility
Partial Class Reactor
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'RON3
        '
        Me.RON3.Name = "RON3"
        Me.RON3.Size = New System.Drawing.Size(75, 21)
        Me.RON3.TabIndex = 2
        Me.RON3.Tag = "2"
        Me.RON3.Text = "Relay 3 On"
        Me.RON3.UseVisualStyleBackColor = True
        '
        'ROFF7
        '
        Me.ROFF7.Location = New System.Drawing.Point(87, 206)
        Me.ROFF7.Name = "ROFF7"
        Me.ROFF7.Size = New System.Drawing.Size(75, 21)
        Me.ROFF7.TabIndex = 14
        Me.ROFF7.Tag = "6"
        Me.ROFF7.Text = "Relay 7 Off"
        Me.ROFF7.UseVisualStyleBackColor = True
        '
        'RON4
        '
        Me.RON4.Location = New System.Drawing.Point(6, 119)
        Me.RON4.Name = "RON4"
        Me.RON4.Size = New System.Drawing.Size(75, 21)
        Me.RON4.TabIndex = 3
        Me.RON4.Tag = "3"
        Me.RON4.Text = "Relay 4 On"
        Me.RON4.UseVisualStyleBackColor = True
        '
        'ROFF6
        '
        Me.ROFF6.Location = New System.Drawing.Point(87, 177)
        Me.ROFF6.Name = "ROFF6"
        Me.ROFF6.Size = New System.Drawing.Size(75, 21)
        Me.ROFF6.TabIndex = 13
        Me.ROFF6.Tag = "5"
        Me.ROFF6.Text = "Relay 6 Off"
        Me.ROFF6.UseVisualStyleBackColor = True
        '
        'RON5
        '
        Me.RON5.Location = New System.Drawing.Point(6, 148)
        Me.RON5.Name = "RON5"
        Me.RON5.Size = New System.Drawing.Size(75, 21)
        Me.RON5.TabIndex = 4
        Me.RON5.Tag = "4"
        Me.RON5.Text = "Relay 5 On"
        Me.RON5.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label15.Location = New System.Drawing.Point(87, 260)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(75, 32)
        Me.Label15.TabIndex = 21
        Me.Label15.Text = "Set All at Once"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(7, 265)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(75, 20)
        Me.NumericUpDown1.TabIndex = 21
        '
        'ROFF5
        '
        Me.ROFF5.Location = New System.Drawing.Point(87, 148)
        Me.ROFF5.Name = "ROFF5"
        Me.ROFF5.Size = New System.Drawing.Size(75, 21)
        Me.ROFF5.TabIndex = 12
        Me.ROFF5.Tag = "4"
        Me.ROFF5.Text = "Relay 5 Off"
        Me.ROFF5.UseVisualStyleBackColor = True
        '
        'RON6
        '
        Me.RON6.Location = New System.Drawing.Point(6, 177)
        Me.RON6.Name = "RON6"
        Me.RON6.Size = New System.Drawing.Size(75, 21)
        Me.RON6.TabIndex = 5
        Me.RON6.Tag = "5"
        Me.RON6.Text = "Relay 6 On"
        Me.RON6.UseVisualStyleBackColor = True
        '
        'ROFF4
        '
        Me.ROFF4.Location = New System.Drawing.Point(87, 119)
        Me.ROFF4.Name = "ROFF4"
        Me.ROFF4.Size = New System.Drawing.Size(75, 21)
        Me.ROFF4.TabIndex = 11
        Me.ROFF4.Tag = "3"
        Me.ROFF4.Text = "Relay 4 Off"
        Me.ROFF4.UseVisualStyleBackColor = True
        '
        'RON7
        '
        Me.RON7.Location = New System.Drawing.Point(6, 206)
        Me.RON7.Name = "RON7"
        Me.RON7.Size = New System.Drawing.Size(75, 21)
        Me.RON7.TabIndex = 6
        Me.RON7.Tag = "6"
        Me.RON7.Text = "Relay 7 On"
        Me.RON7.UseVisualStyleBackColor = True
        '
        'ROFF3
        '
        Me.ROFF3.Location = New System.Drawing.Point(87, 90)
        Me.ROFF3.Name = "ROFF3"
        Me.ROFF3.Size = New System.Drawing.Size(75, 21)
        Me.ROFF3.TabIndex = 10
        Me.ROFF3.Tag = "2"
        Me.ROFF3.Text = "Relay 3 Off"
        Me.ROFF3.UseVisualStyleBackColor = True
        '
        'RON8
        '
        Me.RON8.Location = New System.Drawing.Point(6, 235)
        Me.RON8.Name = "RON8"
        Me.RON8.Size = New System.Drawing.Size(75, 21)
        Me.RON8.TabIndex = 7
        Me.RON8.Tag = "7"
        Me.RON8.Text = "Relay 8 On"
        Me.RON8.UseVisualStyleBackColor = True
        '
        'ROFF2
        '
        Me.ROFF2.Location = New System.Drawing.Point(87, 61)
        Me.ROFF2.Name = "ROFF2"
        Me.ROFF2.Size = New System.Drawing.Size(75, 21)
        Me.ROFF2.TabIndex = 9
        Me.ROFF2.Tag = "1"
        Me.ROFF2.Text = "Relay 2 Off"
        Me.ROFF2.UseVisualStyleBackColor = True
        '
        'ROFF1
        '
        Me.ROFF1.Location = New System.Drawing.Point(87, 32)
        Me.ROFF1.Name = "ROFF1"
        Me.ROFF1.Size = New System.Drawing.Size(75, 21)
        Me.ROFF1.TabIndex = 8
        Me.ROFF1.Tag = "0"
        Me.ROFF1.Text = "Relay 1 Off"
        Me.ROFF1.UseVisualStyleBackColor = True
        '
        'ADVANCED
        '
        Me.ADVANCED.Controls.Add(Me.MultiEvent8)
        Me.ADVANCED.Controls.Add(Me.MultiEvent7)
        Me.ADVANCED.Controls.Add(Me.MultiEvent6)
        Me.ADVANCED.Controls.Add(Me.MultiEvent5)
        Me.ADVANCED.Controls.Add(Me.MultiEvent4)
        Me.ADVANCED.Controls.Add(Me.MultiEvent3)
        Me.ADVANCED.Controls.Add(Me.MultiEvent2)
        Me.ADVANCED.Controls.Add(Me.MultiEvent1)
        Me.ADVANCED.Location = New System.Drawing.Point(4, 22)
        Me.ADVANCED.Name = "ADVANCED"
        Me.ADVANCED.Padding = New System.Windows.Forms.Padding(3)
        Me.ADVANCED.Size = New System.Drawing.Size(1007, 553)
        Me.ADVANCED.TabIndex = 6
        Me.ADVANCED.Text = "Multi-Event Configuration"
        Me.ADVANCED.UseVisualStyleBackColor = True
        '
        'MultiEvent8
        '
        Me.MultiEvent8.GroupA = 0
        Me.MultiEvent8.GroupB = 0
        Me.MultiEvent8.GroupC = 0
        Me.MultiEvent8.GroupD = 0
        Me.MultiEvent8.GroupE = 0
        Me.MultiEvent8.InputName = "Input 8 Event List"
        Me.MultiEvent8.Location = New System.Drawing.Point(882, 2)
        Me.MultiEvent8.Margin = New System.Windows.Forms.Padding(4)
        Me.MultiEvent8.Name = "MultiEvent8"
        Me.MultiEvent8.Size = New System.Drawing.Size(129, 555)
        Me.MultiEvent8.TabIndex = 7
        Me.MultiEvent8.Visible = False
        '
        'MultiEvent7
        '
        Me.MultiEvent7.GroupA = 0
        Me.MultiEvent7.GroupB = 0
        Me.MultiEvent7.GroupC = 0
        Me.MultiEvent7.GroupD = 0
        Me.MultiEvent7.GroupE = 0
        Me.MultiEvent7.InputName = "Input 7 Event List"
        Me.MultiEvent7.Location = New System.Drawing.Point(755, 2)
        Me.MultiEvent7.Margin = New System.Windows.Forms.Padding(4)
        Me.MultiEvent7.Name = "MultiEvent7"
        Me.MultiEvent7.Size = New System.Drawing.Size(129, 555)
        Me.MultiEvent7.TabIndex = 6
        Me.MultiEvent7.Visible = False
        '
        'MultiEvent6
        '
        Me.MultiEvent6.GroupA = 0
        Me.MultiEvent6.GroupB = 0
        Me.MultiEvent6.GroupC = 0
        Me.MultiEvent6.GroupD = 0
        Me.MultiEvent6.GroupE = 0
        Me.MultiEvent6.InputName = "Input 6 Event List"
        Me.MultiEvent6.Location = New System.Drawing.Point(629, 2)
        Me.MultiEvent6.Margin = New System.Windows.Forms.Padding(4)
        Me.MultiEvent6.Name = "MultiEvent6"
        Me.MultiEvent6.Size = New System.Drawing.Size(129, 555)
        Me.MultiEvent6.TabIndex = 5
        Me.MultiEvent6.Visible = False
        '
        'MultiEvent5
        '
        Me.MultiEvent5.GroupA = 0
        Me.MultiEvent5.GroupB = 0
        Me.MultiEvent5.GroupC = 0
        Me.MultiEvent5.GroupD = 0
        Me.MultiEvent5.GroupE = 0
        Me.MultiEvent5.InputName = "Input 5 Event List"
        Me.MultiEvent5.Location = New System.Drawing.Point(503, 2)
        Me.MultiEvent5.Margin = New System.Windows.Forms.Padding(4)
        Me.MultiEvent5.Name = "MultiEvent5"
        Me.MultiEvent5.Size = New System.Drawing.Size(129, 555)
        Me.MultiEvent5.TabIndex = 4
        Me.MultiEvent5.Visible = False
        '
        'MultiEvent4
        '
        Me.MultiEvent4.GroupA = 0
        Me.MultiEvent4.GroupB = 0
        Me.MultiEvent4.GroupC = 0
        Me.MultiEvent4.GroupD = 0
        Me.MultiEvent4.GroupE = 0
        Me.MultiEvent4.InputName = "Input 4 Event List"
        Me.MultiEvent4.Location = New System.Drawing.Point(377, 2)
        Me.MultiEvent4.Margin = New System.Windows.Forms.Padding(4)
        Me.MultiEvent4.Name = "MultiEvent4"
        Me.MultiEvent4.Size = New System.Drawing.Size(129, 555)
        Me.MultiEvent4.TabIndex = 3
        Me.MultiEvent4.Visible = False
        '
        'MultiEvent3
        '
        Me.MultiEvent3.GroupA = 0
        Me.MultiEvent3.GroupB = 0
        Me.MultiEvent3.GroupC = 0
        Me.MultiEvent3.GroupD = 0
        Me.MultiEvent3.GroupE = 0
        Me.MultiEvent3.InputName = "Input 3 Event List"
        Me.MultiEvent3.Location = New System.Drawing.Point(251, 2)
        Me.MultiEvent3.Margin = New System.Windows.Forms.Padding(4)
        Me.MultiEvent3.Name = "MultiEvent3"
        Me.MultiEvent3.Size = New System.Drawing.Size(129, 555)
        Me.MultiEvent3.TabIndex = 2
        Me.MultiEvent3.Visible = False
        '
        'MultiEvent2
        '
        Me.MultiEvent2.GroupA = 0
        Me.MultiEvent2.GroupB = 0
        Me.MultiEvent2.GroupC = 0
        Me.MultiEvent2.GroupD = 0
        Me.MultiEvent2.GroupE = 0
        Me.MultiEvent2.InputName = "Input 2 Event List"
        Me.MultiEvent2.Location = New System.Drawing.Point(126, 3)
        Me.MultiEvent2.Margin = New System.Windows.Forms.Padding(4)
        Me.MultiEvent2.Name = "MultiEvent2"
        Me.MultiEvent2.Size = New System.Drawing.Size(129, 554)
        Me.MultiEvent2.TabIndex = 1
        Me.MultiEvent2.Visible = False
        '
        'MultiEvent1
        '
        Me.MultiEvent1.GroupA = 0
        Me.MultiEvent1.GroupB = 0
        Me.MultiEvent1.GroupC = 0
        Me.MultiEvent1.GroupD = 0
        Me.MultiEvent1.GroupE = 0
        Me.MultiEvent1.InputName = "Input 1 Event List"
        Me.MultiEvent1.Location = New System.Drawing.Point(0, 3)
        Me.MultiEvent1.Margin = New System.Windows.Forms.Padding(4)
        Me.MultiEvent1.Name = "MultiEvent1"
        Me.MultiEvent1.Size = New System.Drawing.Size(129, 554)
        Me.MultiEvent1.TabIndex = 0
        Me.MultiEvent1.Visible = False
        '
        'RelayTimerConfig
        '
        Me.RelayTimerConfig.Controls.Add(Me.CheckBoxReboot)
        Me.RelayTimerConfig.Controls.Add(Me.SaveBar)
        Me.RelayTimerConfig.Controls.Add(Me.GroupBox15)
        Me.RelayTimerConfig.Controls.Add(Me.MoveToTop)
        Me.RelayTimerConfig.Controls.Add(Me.groupEventToTrigger)
        Me.RelayTimerConfig.Controls.Add(Me.MoveToBottom)
        Me.RelayTimerConfig.Controls.Add(Me.groupSelectTimerEvent)
        Me.RelayTimerConfig.Controls.Add(Me.groupCurrentEvent)
        Me.RelayTimerConfig.Controls.Add(Me.btnMoveDown)
        Me.RelayTimerConfig.Controls.Add(Me.GroupBox11)
        Me.RelayTimerConfig.Controls.Add(Me.btnMoveUp)
        Me.RelayTimerConfig.Controls.Add(Me.btnTimeCompensation)
        Me.RelayTimerConfig.Controls.Add(Me.btnMidnightBackupBuffer)
        Me.RelayTimerConfig.Location = New System.Drawing.Point(4, 22)
        Me.RelayTimerConfig.Name = "RelayTimerConfig"
        Me.RelayTimerConfig.Padding = New System.Windows.Forms.Padding(3)
        Me.RelayTimerConfig.Size = New System.Drawing.Size(1007, 553)
        Me.RelayTimerConfig.TabIndex = 7
        Me.RelayTimerConfig.Text = "TARALIST Time Activated Relay Configuration"
        Me.RelayTimerConfig.UseVisualStyleBackColor = True
        '
        'CheckBoxReboot
        '
        Me.CheckBoxReboot.AutoSize = True
        Me.CheckBoxReboot.Checked = True
        Me.CheckBoxReboot.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxReboot.Location = New System.Drawing.Point(481, 485)
        Me.CheckBoxReboot.Name = "CheckBoxReboot"
        Me.CheckBoxReboot.Size = New System.Drawing.Size(205, 17)
        Me.CheckBoxReboot.TabIndex = 5
        Me.CheckBoxReboot.Text = "Reboot Device after Making Changes"
        Me.CheckBoxReboot.UseVisualStyleBackColor = True
        '
        'SaveBar
        '
        Me.SaveBar.Location = New System.Drawing.Point(279, 522)
        Me.SaveBar.Maximum = 999
        Me.SaveBar.Minimum = 1
        Me.SaveBar.Name = "SaveBar"
        Me.SaveBar.Size = New System.Drawing.Size(710, 16)
        Me.SaveBar.TabIndex = 3
        Me.SaveBar.Value = 1
        Me.SaveBar.Visible = False
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.lbCurrentTime)
        Me.GroupBox15.Controls.Add(Me.lbSetTimeSecond)
        Me.GroupBox15.Controls.Add(Me.lbSetTimeMinute)
        Me.GroupBox15.Controls.Add(Me.lbSetTimeHour)
        Me.GroupBox15.Controls.Add(Me.cmbSetTimeWeekDay)
        Me.GroupBox15.Controls.Add(Me.Label30)
        Me.GroupBox15.Controls.Add(Me.cmbSetTimeMonth)
        Me.GroupBox15.Controls.Add(Me.txtSecond)
        Me.GroupBox15.Controls.Add(Me.txtMinute)
        Me.GroupBox15.Controls.Add(Me.Label31)
        Me.GroupBox15.Controls.Add(Me.Label32)
        Me.GroupBox15.Controls.Add(Me.txtHour)
        Me.GroupBox15.Controls.Add(Me.lbSetTimeDayOfWeek)
        Me.GroupBox15.Controls.Add(Me.Label25)
        Me.GroupBox15.Controls.Add(Me.lbSetTimeYear)
        Me.GroupBox15.Controls.Add(Me.lbSetTimeDayOfMonth)
        Me.GroupBox15.Controls.Add(Me.lbSetTimeMonth)
        Me.GroupBox15.Controls.Add(Me.Label21)
        Me.GroupBox15.Controls.Add(Me.txtYear)
        Me.GroupBox15.Controls.Add(Me.txtDay)
        Me.GroupBox15.Controls.Add(Me.Label20)
        Me.GroupBox15.Controls.Add(Me.Label19)
        Me.GroupBox15.Controls.Add(Me.btnSyncWithPC)
        Me.GroupBox15.Controls.Add(Me.btnSetTime)
        Me.GroupBox15.Location = New System.Drawing.Point(730, 50)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(265, 202)
        Me.GroupBox15.TabIndex = 4
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Current Time:                               New Time:"
        '
        'lbCurrentTime
        '
        Me.lbCurrentTime.Location = New System.Drawing.Point(89, 0)
        Me.lbCurrentTime.Name = "lbCurrentTime"
        Me.lbCurrentTime.Size = New System.Drawing.Size(71, 11)
        Me.lbCurrentTime.TabIndex = 26
        Me.lbCurrentTime.Text = "00:00:00"
        Me.lbCurrentTime.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbSetTimeSecond
        '
        Me.lbSetTimeSecond.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbSetTimeSecond.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSetTimeSecond.Location = New System.Drawing.Point(136, 155)
        Me.lbSetTimeSecond.Name = "lbSetTimeSecond"
        Me.lbSetTimeSecond.Size = New System.Drawing.Size(24, 16)
        Me.lbSetTimeSecond.TabIndex = 25
        Me.lbSetTimeSecond.Text = "00"
        Me.lbSetTimeSecond.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbSetTimeMinute
        '
        Me.lbSetTimeMinute.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbSetTimeMinute.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSetTimeMinute.Location = New System.Drawing.Point(136, 132)
        Me.lbSetTimeMinute.Name = "lbSetTimeMinute"
        Me.lbSetTimeMinute.Size = New System.Drawing.Size(24, 16)
        Me.lbSetTimeMinute.TabIndex = 24
        Me.lbSetTimeMinute.Text = "00"
        Me.lbSetTimeMinute.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbSetTimeHour
        '
        Me.lbSetTimeHour.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbSetTimeHour.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSetTimeHour.Location = New System.Drawing.Point(136, 109)
        Me.lbSetTimeHour.Name = "lbSetTimeHour"
        Me.lbSetTimeHour.Size = New System.Drawing.Size(24, 16)
        Me.lbSetTimeHour.TabIndex = 23
        Me.lbSetTimeHour.Text = "01"
        Me.lbSetTimeHour.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbSetTimeWeekDay
        '
        Me.cmbSetTimeWeekDay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSetTimeWeekDay.FormattingEnabled = True
        Me.cmbSetTimeWeekDay.Items.AddRange(New Object() {"SUN", "MON", "TUE", "WED", "THU", "FRI", "SAT"})
        Me.cmbSetTimeWeekDay.Location = New System.Drawing.Point(166, 84)
        Me.cmbSetTimeWeekDay.Name = "cmbSetTimeWeekDay"
        Me.cmbSetTimeWeekDay.Size = New System.Drawing.Size(93, 21)
        Me.cmbSetTimeWeekDay.TabIndex = 10
        Me.cmbSetTimeWeekDay.Text = "SUN"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(6, 155)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(61, 16)
        Me.Label30.TabIndex = 22
        Me.Label30.Text = "Second"
        '
        'cmbSetTimeMonth
        '
        Me.cmbSetTimeMonth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSetTimeMonth.FormattingEnabled = True
        Me.cmbSetTimeMonth.Items.AddRange(New Object() {"JAN", "FEB", "MAR", "APR", "MAY", "JUN", "JUL", "AUG", "SEP", "OCT", "NOV", "DEC"})
        Me.cmbSetTimeMonth.Location = New System.Drawing.Point(166, 36)
        Me.cmbSetTimeMonth.Name = "cmbSetTimeMonth"
        Me.cmbSetTimeMonth.Size = New System.Drawing.Size(93, 21)
        Me.cmbSetTimeMonth.TabIndex = 8
        Me.cmbSetTimeMonth.Text = "JAN"
        '
        'txtSecond
        '
        Me.txtSecond.Location = New System.Drawing.Point(166, 154)
        Me.txtSecond.Name = "txtSecond"
        Me.txtSecond.Size = New System.Drawing.Size(93, 20)
        Me.txtSecond.TabIndex = 21
        '
        'txtMinute
        '
        Me.txtMinute.Location = New System.Drawing.Point(166, 131)
        Me.txtMinute.Name = "txtMinute"
        Me.txtMinute.Size = New System.Drawing.Size(93, 20)
        Me.txtMinute.TabIndex = 20
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(6, 132)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(53, 16)
        Me.Label31.TabIndex = 19
        Me.Label31.Text = "Minute"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(6, 109)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(41, 16)
        Me.Label32.TabIndex = 18
        Me.Label32.Text = "Hour"
        '
        'txtHour
        '
        Me.txtHour.Location = New System.Drawing.Point(166, 108)
        Me.txtHour.Name = "txtHour"
        Me.txtHour.Size = New System.Drawing.Size(93, 20)
        Me.txtHour.TabIndex = 17
        '
        'lbSetTimeDayOfWeek
        '
        Me.lbSetTimeDayOfWeek.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbSetTimeDayOfWeek.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSetTimeDayOfWeek.Location = New System.Drawing.Point(103, 85)
        Me.lbSetTimeDayOfWeek.Name = "lbSetTimeDayOfWeek"
        Me.lbSetTimeDayOfWeek.Size = New System.Drawing.Size(57, 16)
        Me.lbSetTimeDayOfWeek.TabIndex = 16
        Me.lbSetTimeDayOfWeek.Text = "Sun"
        Me.lbSetTimeDayOfWeek.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(6, 85)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(80, 16)
        Me.Label25.TabIndex = 15
        Me.Label25.Text = "Week Day"
        '
        'lbSetTimeYear
        '
        Me.lbSetTimeYear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbSetTimeYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSetTimeYear.Location = New System.Drawing.Point(120, 15)
        Me.lbSetTimeYear.Name = "lbSetTimeYear"
        Me.lbSetTimeYear.Size = New System.Drawing.Size(40, 16)
        Me.lbSetTimeYear.TabIndex = 13
        Me.lbSetTimeYear.Text = "2009"
        Me.lbSetTimeYear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbSetTimeDayOfMonth
        '
        Me.lbSetTimeDayOfMonth.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbSetTimeDayOfMonth.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSetTimeDayOfMonth.Location = New System.Drawing.Point(136, 62)
        Me.lbSetTimeDayOfMonth.Name = "lbSetTimeDayOfMonth"
        Me.lbSetTimeDayOfMonth.Size = New System.Drawing.Size(24, 16)
        Me.lbSetTimeDayOfMonth.TabIndex = 12
        Me.lbSetTimeDayOfMonth.Text = "01"
        Me.lbSetTimeDayOfMonth.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbSetTimeMonth
        '
        Me.lbSetTimeMonth.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbSetTimeMonth.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSetTimeMonth.Location = New System.Drawing.Point(107, 37)
        Me.lbSetTimeMonth.Name = "lbSetTimeMonth"
        Me.lbSetTimeMonth.Size = New System.Drawing.Size(53, 16)
        Me.lbSetTimeMonth.TabIndex = 11
        Me.lbSetTimeMonth.Text = "12"
        Me.lbSetTimeMonth.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(6, 14)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(41, 16)
        Me.Label21.TabIndex = 10
        Me.Label21.Text = "Year"
        '
        'txtYear
        '
        Me.txtYear.Location = New System.Drawing.Point(166, 13)
        Me.txtYear.Name = "txtYear"
        Me.txtYear.Size = New System.Drawing.Size(93, 20)
        Me.txtYear.TabIndex = 9
        '
        'txtDay
        '
        Me.txtDay.Location = New System.Drawing.Point(166, 61)
        Me.txtDay.Name = "txtDay"
        Me.txtDay.Size = New System.Drawing.Size(93, 20)
        Me.txtDay.TabIndex = 8
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(6, 62)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(36, 16)
        Me.Label20.TabIndex = 7
        Me.Label20.Text = "Day"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(6, 37)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(49, 16)
        Me.Label19.TabIndex = 6
        Me.Label19.Text = "Month"
        '
        'btnSyncWithPC
        '
        Me.btnSyncWithPC.Location = New System.Drawing.Point(6, 176)
        Me.btnSyncWithPC.Name = "btnSyncWithPC"
        Me.btnSyncWithPC.Size = New System.Drawing.Size(141, 23)
        Me.btnSyncWithPC.TabIndex = 5
        Me.btnSyncWithPC.Text = "Sync Time with PC Time"
        Me.btnSyncWithPC.UseVisualStyleBackColor = True
        '
        'btnSetTime
        '
        Me.btnSetTime.Location = New System.Drawing.Point(153, 176)
        Me.btnSetTime.Name = "btnSetTime"
        Me.btnSetTime.Size = New System.Drawing.Size(106, 23)
        Me.btnSetTime.TabIndex = 5
        Me.btnSetTime.Text = "Set Time Manually"
        Me.btnSetTime.UseVisualStyleBackColor = True
        '
        'MoveToTop
        '
        Me.MoveToTop.Location = New System.Drawing.Point(869, 481)
        Me.MoveToTop.Name = "MoveToTop"
        Me.MoveToTop.Size = New System.Drawing.Size(80, 23)
        Me.MoveToTop.TabIndex = 8
        Me.MoveToTop.Text = "Move to Top"
        Me.MoveToTop.UseVisualStyleBackColor = True
        Me.MoveToTop.Visible = False
        '
        'groupEventToTrigger
        '
        Me.groupEventToTrigger.Controls.Add(Me.lbMatching)
        Me.groupEventToTrigger.Controls.Add(Me.cmbMatching)
        Me.groupEventToTrigger.Controls.Add(Me.lbSelectRelay)
        Me.groupEventToTrigger.Controls.Add(Me.lbSelectBank)
        Me.groupEventToTrigger.Controls.Add(Me.Label22)
        Me.groupEventToTrigger.Controls.Add(Me.cmbRelay)
        Me.groupEventToTrigger.Controls.Add(Me.cmbBank)
        Me.groupEventToTrigger.Controls.Add(Me.cmbEvent)
        Me.groupEventToTrigger.Location = New System.Drawing.Point(270, 255)
        Me.groupEventToTrigger.Name = "groupEventToTrigger"
        Me.groupEventToTrigger.Size = New System.Drawing.Size(725, 166)
        Me.groupEventToTrigger.TabIndex = 3
        Me.groupEventToTrigger.TabStop = False
        Me.groupEventToTrigger.Text = "Select Event to Trigger"
        '
        'lbMatching
        '
        Me.lbMatching.AutoSize = True
        Me.lbMatching.Location = New System.Drawing.Point(200, 114)
        Me.lbMatching.Name = "lbMatching"
        Me.lbMatching.Size = New System.Drawing.Size(170, 13)
        Me.lbMatching.TabIndex = 12
        Me.lbMatching.Text = "HELP FOR OPTION GOES HERE"
        Me.lbMatching.Visible = False
        '
        'cmbMatching
        '
        Me.cmbMatching.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMatching.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMatching.FormattingEnabled = True
        Me.cmbMatching.Items.AddRange(New Object() {"Exact Matching", "Linear Matching"})
        Me.cmbMatching.Location = New System.Drawing.Point(9, 109)
        Me.cmbMatching.Name = "cmbMatching"
        Me.cmbMatching.Size = New System.Drawing.Size(185, 24)
        Me.cmbMatching.TabIndex = 11
        Me.cmbMatching.Visible = False
        '
        'lbSelectRelay
        '
        Me.lbSelectRelay.AutoSize = True
        Me.lbSelectRelay.Location = New System.Drawing.Point(200, 84)
        Me.lbSelectRelay.Name = "lbSelectRelay"
        Me.lbSelectRelay.Size = New System.Drawing.Size(124, 13)
        Me.lbSelectRelay.TabIndex = 10
        Me.lbSelectRelay.Text = "Select a Relay to Control"
        '
        'lbSelectBank
        '
        Me.lbSelectBank.AutoSize = True
        Me.lbSelectBank.Location = New System.Drawing.Point(200, 54)
        Me.lbSelectBank.Name = "lbSelectBank"
        Me.lbSelectBank.Size = New System.Drawing.Size(152, 13)
        Me.lbSelectBank.TabIndex = 9
        Me.lbSelectBank.Text = "Select a Relay Bank to Control"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(200, 23)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(264, 13)
        Me.Label22.TabIndex = 8
        Me.Label22.Text = "Select an Event to Trigger when Time Matches Above"
        '
        'cmbRelay
        '
        Me.cmbRelay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRelay.FormattingEnabled = True
        Me.cmbRelay.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.cmbRelay.Location = New System.Drawing.Point(9, 79)
        Me.cmbRelay.Name = "cmbRelay"
        Me.cmbRelay.Size = New System.Drawing.Size(185, 24)
        Me.cmbRelay.TabIndex = 7
        '
        'cmbBank
        '
        Me.cmbBank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBank.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBank.FormattingEnabled = True
        Me.cmbBank.Items.AddRange(New Object() {"0 (All Banks)", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32"})
        Me.cmbBank.Location = New System.Drawing.Point(9, 49)
        Me.cmbBank.Name = "cmbBank"
        Me.cmbBank.Size = New System.Drawing.Size(185, 24)
        Me.cmbBank.TabIndex = 6
        '
        'cmbEvent
        '
        Me.cmbEvent.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEvent.DropDownWidth = 350
        Me.cmbEvent.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbEvent.FormattingEnabled = True
        Me.cmbEvent.Items.AddRange(New Object() {"Turn Off a Relay", "Turn On a Relay", "Turn Off All Relays", "Turn On All Relays", "Set Relay Under Control of Computer", "Set All Relays Under Control of Computer", "Set Relay Under Control of Timer", "Set All Relays Under Control of Timer", "DST Hour Forward", "DST Hour Backward"})
        Me.cmbEvent.Location = New System.Drawing.Point(9, 19)
        Me.cmbEvent.Name = "cmbEvent"
        Me.cmbEvent.Size = New System.Drawing.Size(185, 24)
        Me.cmbEvent.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.cmbEvent, """Help about selecting an event""")
        '
        'MoveToBottom
        '
        Me.MoveToBottom.Location = New System.Drawing.Point(785, 481)
        Me.MoveToBottom.Name = "MoveToBottom"
        Me.MoveToBottom.Size = New System.Drawing.Size(80, 23)
        Me.MoveToBottom.TabIndex = 7
        Me.MoveToBottom.Text = "Move Bottom"
        Me.MoveToBottom.UseVisualStyleBackColor = True
        Me.MoveToBottom.Visible = False
        '
        'groupSelectTimerEvent
        '
        Me.groupSelectTimerEvent.Controls.Add(Me.cmbSecond)
        Me.groupSelectTimerEvent.Controls.Add(Me.cmbMinute)
        Me.groupSelectTimerEvent.Controls.Add(Me.cmbHour)
        Me.groupSelectTimerEvent.Controls.Add(Me.cmbWeekday)
        Me.groupSelectTimerEvent.Controls.Add(Me.cmbDay)
        Me.groupSelectTimerEvent.Controls.Add(Me.cmbMonth)
        Me.groupSelectTimerEvent.Controls.Add(Me.cmbYear)
        Me.groupSelectTimerEvent.Controls.Add(Me.chkYear)
        Me.groupSelectTimerEvent.Controls.Add(Me.chkWeekday)
        Me.groupSelectTimerEvent.Controls.Add(Me.chkDay)
        Me.groupSelectTimerEvent.Controls.Add(Me.chkMonth)
        Me.groupSelectTimerEvent.Controls.Add(Me.chkSecond)
        Me.groupSelectTimerEvent.Controls.Add(Me.chkMinute)
        Me.groupSelectTimerEvent.Controls.Add(Me.chkHour)
        Me.groupSelectTimerEvent.Location = New System.Drawing.Point(270, 50)
        Me.groupSelectTimerEvent.Name = "groupSelectTimerEvent"
        Me.groupSelectTimerEvent.Size = New System.Drawing.Size(454, 202)
        Me.groupSelectTimerEvent.TabIndex = 2
        Me.groupSelectTimerEvent.TabStop = False
        Me.groupSelectTimerEvent.Text = "Select a Time to Trigger an Event"
        '
        'cmbSecond
        '
        Me.cmbSecond.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSecond.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSecond.FormattingEnabled = True
        Me.cmbSecond.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59"})
        Me.cmbSecond.Location = New System.Drawing.Point(9, 172)
        Me.cmbSecond.Name = "cmbSecond"
        Me.cmbSecond.Size = New System.Drawing.Size(185, 24)
        Me.cmbSecond.TabIndex = 13
        '
        'cmbMinute
        '
        Me.cmbMinute.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMinute.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMinute.FormattingEnabled = True
        Me.cmbMinute.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59"})
        Me.cmbMinute.Location = New System.Drawing.Point(9, 146)
        Me.cmbMinute.Name = "cmbMinute"
        Me.cmbMinute.Size = New System.Drawing.Size(185, 24)
        Me.cmbMinute.TabIndex = 12
        '
        'cmbHour
        '
        Me.cmbHour.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHour.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbHour.FormattingEnabled = True
        Me.cmbHour.Items.AddRange(New Object() {"00   12:00 AM", "01   1:00 AM", "02   2:00 AM", "03   3:00 AM", "04   4:00 AM", "05   5:00 AM", "06   6:00 AM", "07   7:00 AM", "08   8:00 AM", "09   9:00 AM", "10   10:00 AM", "11   11:00 AM", "12   12:00 PM", "13   1:00 PM", "14   2:00 PM", "15   3:00 PM", "16   4:00 PM", "17   5:00 PM", "18   6:00 PM", "19   7:00 PM", "20   8:00 PM", "21   9:00 PM", "22   10:00 PM", "23   11:00 PM"})
        Me.cmbHour.Location = New System.Drawing.Point(9, 120)
        Me.cmbHour.Name = "cmbHour"
        Me.cmbHour.Size = New System.Drawing.Size(185, 24)
        Me.cmbHour.TabIndex = 11
        '
        'cmbWeekday
        '
        Me.cmbWeekday.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbWeekday.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbWeekday.FormattingEnabled = True
        Me.cmbWeekday.Items.AddRange(New Object() {"SUNDAY", "MONDAY", "TUESDAY", "WEDNESDAY", "THURSDAY", "FRIDAY", "SATURDAY"})
        Me.cmbWeekday.Location = New System.Drawing.Point(9, 94)
        Me.cmbWeekday.Name = "cmbWeekday"
        Me.cmbWeekday.Size = New System.Drawing.Size(185, 24)
        Me.cmbWeekday.TabIndex = 10
        '
        'cmbDay
        '
        Me.cmbDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDay.FormattingEnabled = True
        Me.cmbDay.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.cmbDay.Location = New System.Drawing.Point(9, 68)
        Me.cmbDay.Name = "cmbDay"
        Me.cmbDay.Size = New System.Drawing.Size(185, 24)
        Me.cmbDay.TabIndex = 9
        '
        'cmbMonth
        '
        Me.cmbMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMonth.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMonth.FormattingEnabled = True
        Me.cmbMonth.Items.AddRange(New Object() {"JANUARY", "FEBRUARY", "MARCH", "APRIL", "MAY", "JUNE", "JULY", "AUGUST", "SEPTEMBER", "OCTOBER", "NOVEMBER", "DECEMBER"})
        Me.cmbMonth.Location = New System.Drawing.Point(9, 42)
        Me.cmbMonth.Name = "cmbMonth"
        Me.cmbMonth.Size = New System.Drawing.Size(185, 24)
        Me.cmbMonth.TabIndex = 8
        '
        'cmbYear
        '
        Me.cmbYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbYear.FormattingEnabled = True
        Me.cmbYear.Items.AddRange(New Object() {"2009", "2010", "2011", "2012", "2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029", "2030", "2031", "2032", "2033", "2034", "2035", "2036", "2037", "2038", "2039", "2040", "2041", "2042", "2043", "2044", "2045", "2046", "2047", "2048", "2049", "2050", "2051", "2052", "2053", "2054", "2055", "2056", "2057", "2058", "2059", "2060", "2061", "2062", "2063", "2064", "2065", "2066", "2067", "2068", "2069", "2070", "2071", "2072", "2073", "2074", "2075", "2076", "2077", "2078", "2079", "2080", "2081", "2082", "2083", "2084", "2085", "2086", "2087", "2088", "2089", "2090", "2091", "2092", "2093", "2094", "2095", "2096", "2097", "2098", "2099"})
        Me.cmbYear.Location = New System.Drawing.Point(9, 16)
        Me.cmbYear.Name = "cmbYear"
        Me.cmbYear.Size = New System.Drawing.Size(185, 24)
        Me.cmbYear.TabIndex = 4
        '
        'chkYear
        '
        Me.chkYear.AutoSize = True
        Me.chkYear.Checked = True
        Me.chkYear.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkYear.Location = New System.Drawing.Point(200, 20)
        Me.chkYear.Name = "chkYear"
        Me.chkYear.Size = New System.Drawing.Size(205, 17)
        Me.chkYear.TabIndex = 7
        Me.chkYear.Text = "Year Must Match to Trigger this Event"
        Me.chkYear.UseVisualStyleBackColor = True
        '
        'chkWeekday
        '
        Me.chkWeekday.AutoSize = True
        Me.chkWeekday.Checked = True
        Me.chkWeekday.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWeekday.Location = New System.Drawing.Point(201, 98)
        Me.chkWeekday.Name = "chkWeekday"
        Me.chkWeekday.Size = New System.Drawing.Size(246, 17)
        Me.chkWeekday.TabIndex = 6
        Me.chkWeekday.Text = "Day of Week Must Match to Trigger this Event"
        Me.chkWeekday.UseVisualStyleBackColor = True
        '
        'chkDay
        '
        Me.chkDay.AutoSize = True
        Me.chkDay.Checked = True
        Me.chkDay.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDay.Location = New System.Drawing.Point(200, 72)
        Me.chkDay.Name = "chkDay"
        Me.chkDay.Size = New System.Drawing.Size(247, 17)
        Me.chkDay.TabIndex = 5
        Me.chkDay.Text = "Day of Month Must Match to Trigger this Event"
        Me.chkDay.UseVisualStyleBackColor = True
        '
        'chkMonth
        '
        Me.chkMonth.AutoSize = True
        Me.chkMonth.Checked = True
        Me.chkMonth.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMonth.Location = New System.Drawing.Point(200, 46)
        Me.chkMonth.Name = "chkMonth"
        Me.chkMonth.Size = New System.Drawing.Size(213, 17)
        Me.chkMonth.TabIndex = 4
        Me.chkMonth.Text = "Month Must Match to Trigger this Event"
        Me.chkMonth.UseVisualStyleBackColor = True
        '
        'chkSecond
        '
        Me.chkSecond.AutoSize = True
        Me.chkSecond.Checked = True
        Me.chkSecond.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSecond.Location = New System.Drawing.Point(201, 176)
        Me.chkSecond.Name = "chkSecond"
        Me.chkSecond.Size = New System.Drawing.Size(220, 17)
        Me.chkSecond.TabIndex = 3
        Me.chkSecond.Text = "Second Must Match to Trigger this Event"
        Me.chkSecond.UseVisualStyleBackColor = True
        '
        'chkMinute
        '
        Me.chkMinute.AutoSize = True
        Me.chkMinute.Checked = True
        Me.chkMinute.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMinute.Location = New System.Drawing.Point(201, 150)
        Me.chkMinute.Name = "chkMinute"
        Me.chkMinute.Size = New System.Drawing.Size(215, 17)
        Me.chkMinute.TabIndex = 2
        Me.chkMinute.Text = "Minute Must Match to Trigger this Event"
        Me.chkMinute.UseVisualStyleBackColor = True
        '
        'chkHour
        '
        Me.chkHour.AutoSize = True
        Me.chkHour.Checked = True
        Me.chkHour.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHour.Location = New System.Drawing.Point(201, 124)
        Me.chkHour.Name = "chkHour"
        Me.chkHour.Size = New System.Drawing.Size(206, 17)
        Me.chkHour.TabIndex = 1
        Me.chkHour.Text = "Hour Must Match to Trigger this Event"
        Me.chkHour.UseVisualStyleBackColor = True
        '
        'groupCurrentEvent
        '
        Me.groupCurrentEvent.Controls.Add(Me.txtEventDescription)
        Me.groupCurrentEvent.Controls.Add(Me.lbEventNumber)
        Me.groupCurrentEvent.Controls.Add(Me.chkEventActive)
        Me.groupCurrentEvent.Location = New System.Drawing.Point(270, 3)
        Me.groupCurrentEvent.Name = "groupCurrentEvent"
        Me.groupCurrentEvent.Size = New System.Drawing.Size(725, 41)
        Me.groupCurrentEvent.TabIndex = 1
        Me.groupCurrentEvent.TabStop = False
        Me.groupCurrentEvent.Text = "You are Currently Editing Event:"
        '
        'txtEventDescription
        '
        Me.txtEventDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEventDescription.Location = New System.Drawing.Point(155, 13)
        Me.txtEventDescription.Name = "txtEventDescription"
        Me.txtEventDescription.Size = New System.Drawing.Size(564, 22)
        Me.txtEventDescription.TabIndex = 2
        Me.txtEventDescription.Text = "Activate Relay at 9:00AM"
        '
        'lbEventNumber
        '
        Me.lbEventNumber.AutoSize = True
        Me.lbEventNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEventNumber.Location = New System.Drawing.Point(6, 16)
        Me.lbEventNumber.Name = "lbEventNumber"
        Me.lbEventNumber.Size = New System.Drawing.Size(40, 16)
        Me.lbEventNumber.TabIndex = 4
        Me.lbEventNumber.Text = "0001"
        '
        'chkEventActive
        '
        Me.chkEventActive.AutoSize = True
        Me.chkEventActive.Checked = True
        Me.chkEventActive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEventActive.Location = New System.Drawing.Point(52, 16)
        Me.chkEventActive.Name = "chkEventActive"
        Me.chkEventActive.Size = New System.Drawing.Size(97, 17)
        Me.chkEventActive.TabIndex = 0
        Me.chkEventActive.Text = "Event is Active"
        Me.chkEventActive.UseVisualStyleBackColor = True
    End Sub
End Class
End Namespace
