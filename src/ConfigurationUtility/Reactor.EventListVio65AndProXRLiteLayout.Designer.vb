Namespace ConfigurationUtility
Partial Class Reactor
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'btnMoveDown
        '
        Me.btnMoveDown.Location = New System.Drawing.Point(785, 446)
        Me.btnMoveDown.Name = "btnMoveDown"
        Me.btnMoveDown.Size = New System.Drawing.Size(80, 23)
        Me.btnMoveDown.TabIndex = 5
        Me.btnMoveDown.Text = "Move Down"
        Me.btnMoveDown.UseVisualStyleBackColor = True
        Me.btnMoveDown.Visible = False
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.labelEventCount)
        Me.GroupBox11.Controls.Add(Me.DSTClear)
        Me.GroupBox11.Controls.Add(Me.lstTimerEvent)
        Me.GroupBox11.Controls.Add(Me.AddDST)
        Me.GroupBox11.Controls.Add(Me.btnTimerSave)
        Me.GroupBox11.Controls.Add(Me.btnTimerLoad)
        Me.GroupBox11.Controls.Add(Me.btnCopyEvent)
        Me.GroupBox11.Controls.Add(Me.btnClearEvents)
        Me.GroupBox11.Controls.Add(Me.btnDeleteEvent)
        Me.GroupBox11.Controls.Add(Me.btnAddEvent)
        Me.GroupBox11.Controls.Add(Me.btnSortEvent)
        Me.GroupBox11.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(264, 551)
        Me.GroupBox11.TabIndex = 0
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Time Event Builder"
        '
        'labelEventCount
        '
        Me.labelEventCount.AutoSize = True
        Me.labelEventCount.Location = New System.Drawing.Point(6, 427)
        Me.labelEventCount.Name = "labelEventCount"
        Me.labelEventCount.Size = New System.Drawing.Size(82, 13)
        Me.labelEventCount.TabIndex = 11
        Me.labelEventCount.Text = "0 Events in List."
        '
        'DSTClear
        '
        Me.DSTClear.Location = New System.Drawing.Point(91, 515)
        Me.DSTClear.Name = "DSTClear"
        Me.DSTClear.Size = New System.Drawing.Size(81, 23)
        Me.DSTClear.TabIndex = 10
        Me.DSTClear.Text = "DST Clear"
        Me.DSTClear.UseVisualStyleBackColor = True
        '
        'lstTimerEvent
        '
        Me.lstTimerEvent.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lstTimerEvent.FullRowSelect = True
        Me.lstTimerEvent.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstTimerEvent.HideSelection = False
        Me.lstTimerEvent.Location = New System.Drawing.Point(3, 19)
        Me.lstTimerEvent.MultiSelect = False
        Me.lstTimerEvent.Name = "lstTimerEvent"
        Me.lstTimerEvent.Size = New System.Drawing.Size(254, 402)
        Me.lstTimerEvent.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.lstTimerEvent, """This window allows you to create a list of events.  The RTC-Relay controller proc" & _
        "esses the events from the begging of the list to the end.  Events at the bottom " & _
        "can override events toward the top.  """)
        Me.lstTimerEvent.UseCompatibleStateImageBehavior = False
        Me.lstTimerEvent.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Event"
        Me.ColumnHeader1.Width = 250
        '
        'AddDST
        '
        Me.AddDST.Location = New System.Drawing.Point(92, 481)
        Me.AddDST.Name = "AddDST"
        Me.AddDST.Size = New System.Drawing.Size(80, 23)
        Me.AddDST.TabIndex = 6
        Me.AddDST.Text = "DST Events"
        Me.AddDST.UseVisualStyleBackColor = True
        '
        'btnTimerSave
        '
        Me.btnTimerSave.Location = New System.Drawing.Point(177, 515)
        Me.btnTimerSave.Name = "btnTimerSave"
        Me.btnTimerSave.Size = New System.Drawing.Size(78, 23)
        Me.btnTimerSave.TabIndex = 3
        Me.btnTimerSave.Text = "Save"
        Me.btnTimerSave.UseVisualStyleBackColor = True
        '
        'btnTimerLoad
        '
        Me.btnTimerLoad.Location = New System.Drawing.Point(177, 481)
        Me.btnTimerLoad.Name = "btnTimerLoad"
        Me.btnTimerLoad.Size = New System.Drawing.Size(79, 23)
        Me.btnTimerLoad.TabIndex = 3
        Me.btnTimerLoad.Text = "Load"
        Me.btnTimerLoad.UseVisualStyleBackColor = True
        '
        'btnCopyEvent
        '
        Me.btnCopyEvent.Location = New System.Drawing.Point(92, 446)
        Me.btnCopyEvent.Name = "btnCopyEvent"
        Me.btnCopyEvent.Size = New System.Drawing.Size(80, 23)
        Me.btnCopyEvent.TabIndex = 3
        Me.btnCopyEvent.Text = "Copy Event"
        Me.btnCopyEvent.UseVisualStyleBackColor = True
        '
        'btnClearEvents
        '
        Me.btnClearEvents.Location = New System.Drawing.Point(7, 513)
        Me.btnClearEvents.Name = "btnClearEvents"
        Me.btnClearEvents.Size = New System.Drawing.Size(79, 23)
        Me.btnClearEvents.TabIndex = 2
        Me.btnClearEvents.Text = "Clear Events"
        Me.btnClearEvents.UseVisualStyleBackColor = True
        '
        'btnDeleteEvent
        '
        Me.btnDeleteEvent.Location = New System.Drawing.Point(8, 481)
        Me.btnDeleteEvent.Name = "btnDeleteEvent"
        Me.btnDeleteEvent.Size = New System.Drawing.Size(79, 23)
        Me.btnDeleteEvent.TabIndex = 2
        Me.btnDeleteEvent.Text = "Delete Event"
        Me.btnDeleteEvent.UseVisualStyleBackColor = True
        '
        'btnAddEvent
        '
        Me.btnAddEvent.Location = New System.Drawing.Point(7, 446)
        Me.btnAddEvent.Name = "btnAddEvent"
        Me.btnAddEvent.Size = New System.Drawing.Size(79, 23)
        Me.btnAddEvent.TabIndex = 1
        Me.btnAddEvent.Text = "Add Event"
        Me.btnAddEvent.UseVisualStyleBackColor = True
        '
        'btnSortEvent
        '
        Me.btnSortEvent.Location = New System.Drawing.Point(178, 446)
        Me.btnSortEvent.Name = "btnSortEvent"
        Me.btnSortEvent.Size = New System.Drawing.Size(80, 23)
        Me.btnSortEvent.TabIndex = 1
        Me.btnSortEvent.Text = "Sort Events"
        Me.btnSortEvent.UseVisualStyleBackColor = True
        '
        'btnMoveUp
        '
        Me.btnMoveUp.Location = New System.Drawing.Point(869, 446)
        Me.btnMoveUp.Name = "btnMoveUp"
        Me.btnMoveUp.Size = New System.Drawing.Size(80, 23)
        Me.btnMoveUp.TabIndex = 4
        Me.btnMoveUp.Text = "Move Up"
        Me.btnMoveUp.UseVisualStyleBackColor = True
        Me.btnMoveUp.Visible = False
        '
        'btnTimeCompensation
        '
        Me.btnTimeCompensation.Location = New System.Drawing.Point(279, 481)
        Me.btnTimeCompensation.Name = "btnTimeCompensation"
        Me.btnTimeCompensation.Size = New System.Drawing.Size(185, 23)
        Me.btnTimeCompensation.TabIndex = 1
        Me.btnTimeCompensation.Text = "Time Compensation"
        Me.btnTimeCompensation.UseVisualStyleBackColor = True
        '
        'btnMidnightBackupBuffer
        '
        Me.btnMidnightBackupBuffer.Location = New System.Drawing.Point(279, 446)
        Me.btnMidnightBackupBuffer.Name = "btnMidnightBackupBuffer"
        Me.btnMidnightBackupBuffer.Size = New System.Drawing.Size(185, 23)
        Me.btnMidnightBackupBuffer.TabIndex = 1
        Me.btnMidnightBackupBuffer.Text = "Midnight Backup Buffer"
        Me.btnMidnightBackupBuffer.UseVisualStyleBackColor = True
        '
        'VIO65
        '
        Me.VIO65.Controls.Add(Me.btnVio65ReadCurrentSettings)
        Me.VIO65.Controls.Add(Me.btnVio65ReadSettingFromMemory)
        Me.VIO65.Controls.Add(Me.btnVIO65StoreSettingAll)
        Me.VIO65.Controls.Add(Me.GroupBox25)
        Me.VIO65.Controls.Add(Me.GroupBox24)
        Me.VIO65.Controls.Add(Me.GroupBox23)
        Me.VIO65.Controls.Add(Me.GroupBox22)
        Me.VIO65.Controls.Add(Me.GroupBox21)
        Me.VIO65.Location = New System.Drawing.Point(4, 22)
        Me.VIO65.Name = "VIO65"
        Me.VIO65.Size = New System.Drawing.Size(1007, 553)
        Me.VIO65.TabIndex = 8
        Me.VIO65.Text = "VIO65"
        Me.VIO65.UseVisualStyleBackColor = True
        '
        'btnVio65ReadCurrentSettings
        '
        Me.btnVio65ReadCurrentSettings.Location = New System.Drawing.Point(3, 370)
        Me.btnVio65ReadCurrentSettings.Name = "btnVio65ReadCurrentSettings"
        Me.btnVio65ReadCurrentSettings.Size = New System.Drawing.Size(420, 23)
        Me.btnVio65ReadCurrentSettings.TabIndex = 12
        Me.btnVio65ReadCurrentSettings.Text = "Read Current Settings from Controller and Update Sliders"
        Me.btnVio65ReadCurrentSettings.UseVisualStyleBackColor = True
        '
        'btnVio65ReadSettingFromMemory
        '
        Me.btnVio65ReadSettingFromMemory.Location = New System.Drawing.Point(190, 341)
        Me.btnVio65ReadSettingFromMemory.Name = "btnVio65ReadSettingFromMemory"
        Me.btnVio65ReadSettingFromMemory.Size = New System.Drawing.Size(233, 23)
        Me.btnVio65ReadSettingFromMemory.TabIndex = 11
        Me.btnVio65ReadSettingFromMemory.Text = "Read Slider Settings from NV Memory"
        Me.btnVio65ReadSettingFromMemory.UseVisualStyleBackColor = True
        '
        'btnVIO65StoreSettingAll
        '
        Me.btnVIO65StoreSettingAll.Location = New System.Drawing.Point(3, 341)
        Me.btnVIO65StoreSettingAll.Name = "btnVIO65StoreSettingAll"
        Me.btnVIO65StoreSettingAll.Size = New System.Drawing.Size(181, 23)
        Me.btnVIO65StoreSettingAll.TabIndex = 11
        Me.btnVIO65StoreSettingAll.Text = "Store Slider Settings in NV Memory"
        Me.btnVIO65StoreSettingAll.UseVisualStyleBackColor = True
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me._10VOUT0)
        Me.GroupBox25.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(420, 52)
        Me.GroupBox25.TabIndex = 10
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "Set All Channels at One Time"
        '
        '_10VOUT0
        '
        Me._10VOUT0.ID = CType(0, UInt32)
        Me._10VOUT0.Location = New System.Drawing.Point(16, 19)
        Me._10VOUT0.Margin = New System.Windows.Forms.Padding(4)
        Me._10VOUT0.Name = "_10VOUT0"
        Me._10VOUT0.Size = New System.Drawing.Size(398, 19)
        Me._10VOUT0.TabIndex = 5
        Me._10VOUT0.Value = 0
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.ReadAllLoop)
        Me.GroupBox24.Controls.Add(Me.btnReadAll)
        Me.GroupBox24.Controls.Add(Me.GroupBox27)
        Me.GroupBox24.Controls.Add(Me.GroupBox26)
        Me.GroupBox24.Controls.Add(Me.meterVIO65Input6)
        Me.GroupBox24.Controls.Add(Me.meterVIO65Input5)
        Me.GroupBox24.Controls.Add(Me.meterVIO65Input4)
        Me.GroupBox24.Controls.Add(Me.meterVIO65Input3)
        Me.GroupBox24.Controls.Add(Me.meterVIO65Input2)
        Me.GroupBox24.Controls.Add(Me.meterVIO65Input1)
        Me.GroupBox24.Location = New System.Drawing.Point(466, 3)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(538, 299)
        Me.GroupBox24.TabIndex = 9
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "Read 0-10V Analog Inputs (Note: All Inputs and Outputs Share a Common Ground)"
        '
        'ReadAllLoop
        '
        Me.ReadAllLoop.AutoSize = True
        Me.ReadAllLoop.Location = New System.Drawing.Point(102, 203)
        Me.ReadAllLoop.Name = "ReadAllLoop"
        Me.ReadAllLoop.Size = New System.Drawing.Size(50, 17)
        Me.ReadAllLoop.TabIndex = 16
        Me.ReadAllLoop.Text = "Loop"
        Me.ReadAllLoop.UseVisualStyleBackColor = True
        '
        'btnReadAll
        '
        Me.btnReadAll.Location = New System.Drawing.Point(15, 199)
        Me.btnReadAll.Name = "btnReadAll"
        Me.btnReadAll.Size = New System.Drawing.Size(81, 23)
        Me.btnReadAll.TabIndex = 15
        Me.btnReadAll.Text = "Read All"
        Me.btnReadAll.UseVisualStyleBackColor = True
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.RadioButtonADVoltage)
        Me.GroupBox27.Controls.Add(Me.RadioButtonADValue)
        Me.GroupBox27.Location = New System.Drawing.Point(273, 232)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(252, 52)
        Me.GroupBox27.TabIndex = 14
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "Display"
        '
        'RadioButtonADVoltage
        '
        Me.RadioButtonADVoltage.AutoSize = True
        Me.RadioButtonADVoltage.Location = New System.Drawing.Point(114, 19)
        Me.RadioButtonADVoltage.Name = "RadioButtonADVoltage"
        Me.RadioButtonADVoltage.Size = New System.Drawing.Size(84, 17)
        Me.RadioButtonADVoltage.TabIndex = 12
        Me.RadioButtonADVoltage.Text = "A/D Voltage"
        Me.RadioButtonADVoltage.UseVisualStyleBackColor = True
        '
        'RadioButtonADValue
        '
        Me.RadioButtonADValue.AutoSize = True
        Me.RadioButtonADValue.Checked = True
        Me.RadioButtonADValue.Location = New System.Drawing.Point(6, 19)
        Me.RadioButtonADValue.Name = "RadioButtonADValue"
        Me.RadioButtonADValue.Size = New System.Drawing.Size(75, 17)
        Me.RadioButtonADValue.TabIndex = 11
        Me.RadioButtonADValue.TabStop = True
        Me.RadioButtonADValue.Text = "A/D Value"
        Me.RadioButtonADValue.UseVisualStyleBackColor = True
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.RadioButton10Bits)
        Me.GroupBox26.Controls.Add(Me.RadioButton8Bits)
        Me.GroupBox26.Location = New System.Drawing.Point(15, 232)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(252, 52)
        Me.GroupBox26.TabIndex = 11
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "Choose a Analog Read Resolution"
        '
        'RadioButton10Bits
        '
        Me.RadioButton10Bits.AutoSize = True
        Me.RadioButton10Bits.Location = New System.Drawing.Point(128, 19)
        Me.RadioButton10Bits.Name = "RadioButton10Bits"
        Me.RadioButton10Bits.Size = New System.Drawing.Size(105, 17)
        Me.RadioButton10Bits.TabIndex = 12
        Me.RadioButton10Bits.TabStop = True
        Me.RadioButton10Bits.Text = "10-Bit Resolution"
        Me.RadioButton10Bits.UseVisualStyleBackColor = True
        '
        'RadioButton8Bits
        '
        Me.RadioButton8Bits.AutoSize = True
        Me.RadioButton8Bits.Checked = True
        Me.RadioButton8Bits.Location = New System.Drawing.Point(6, 19)
        Me.RadioButton8Bits.Name = "RadioButton8Bits"
        Me.RadioButton8Bits.Size = New System.Drawing.Size(99, 17)
        Me.RadioButton8Bits.TabIndex = 11
        Me.RadioButton8Bits.TabStop = True
        Me.RadioButton8Bits.Text = "8-Bit Resolution"
        Me.RadioButton8Bits.UseVisualStyleBackColor = True
        '
        'meterVIO65Input6
        '
        Me.meterVIO65Input6.ButtonName = "Read Input 6"
        Me.meterVIO65Input6.ID = CType(5, UInt32)
        Me.meterVIO65Input6.LabelValue = "0"
        Me.meterVIO65Input6.Location = New System.Drawing.Point(15, 169)
        Me.meterVIO65Input6.Margin = New System.Windows.Forms.Padding(4)
        Me.meterVIO65Input6.LevelValue = 0
        Me.meterVIO65Input6.Name = "meterVIO65Input6"
        Me.meterVIO65Input6.Size = New System.Drawing.Size(456, 24)
        Me.meterVIO65Input6.TabIndex = 13
        '
        'meterVIO65Input5
        '
        Me.meterVIO65Input5.ButtonName = "Read Input 5"
        Me.meterVIO65Input5.ID = CType(4, UInt32)
        Me.meterVIO65Input5.LabelValue = "0"
        Me.meterVIO65Input5.Location = New System.Drawing.Point(15, 139)
        Me.meterVIO65Input5.Margin = New System.Windows.Forms.Padding(4)
        Me.meterVIO65Input5.LevelValue = 0
        Me.meterVIO65Input5.Name = "meterVIO65Input5"
        Me.meterVIO65Input5.Size = New System.Drawing.Size(456, 24)
        Me.meterVIO65Input5.TabIndex = 12
        '
        'meterVIO65Input4
        '
        Me.meterVIO65Input4.ButtonName = "Read Input 4"
        Me.meterVIO65Input4.ID = CType(3, UInt32)
        Me.meterVIO65Input4.LabelValue = "0"
        Me.meterVIO65Input4.Location = New System.Drawing.Point(15, 109)
        Me.meterVIO65Input4.Margin = New System.Windows.Forms.Padding(4)
        Me.meterVIO65Input4.LevelValue = 0
        Me.meterVIO65Input4.Name = "meterVIO65Input4"
        Me.meterVIO65Input4.Size = New System.Drawing.Size(456, 24)
        Me.meterVIO65Input4.TabIndex = 11
        '
        'meterVIO65Input3
        '
        Me.meterVIO65Input3.ButtonName = "Read Input 3"
        Me.meterVIO65Input3.ID = CType(2, UInt32)
        Me.meterVIO65Input3.LabelValue = "0"
        Me.meterVIO65Input3.Location = New System.Drawing.Point(15, 79)
        Me.meterVIO65Input3.Margin = New System.Windows.Forms.Padding(4)
        Me.meterVIO65Input3.LevelValue = 0
        Me.meterVIO65Input3.Name = "meterVIO65Input3"
        Me.meterVIO65Input3.Size = New System.Drawing.Size(456, 24)
        Me.meterVIO65Input3.TabIndex = 10
        '
        'meterVIO65Input2
        '
        Me.meterVIO65Input2.ButtonName = "Read Input 2"
        Me.meterVIO65Input2.ID = CType(1, UInt32)
        Me.meterVIO65Input2.LabelValue = "0"
        Me.meterVIO65Input2.Location = New System.Drawing.Point(15, 49)
        Me.meterVIO65Input2.Margin = New System.Windows.Forms.Padding(4)
        Me.meterVIO65Input2.LevelValue = 0
        Me.meterVIO65Input2.Name = "meterVIO65Input2"
        Me.meterVIO65Input2.Size = New System.Drawing.Size(456, 24)
        Me.meterVIO65Input2.TabIndex = 9
        '
        'meterVIO65Input1
        '
        Me.meterVIO65Input1.ButtonName = "Read Input 1"
        Me.meterVIO65Input1.ID = CType(0, UInt32)
        Me.meterVIO65Input1.LabelValue = "0"
        Me.meterVIO65Input1.Location = New System.Drawing.Point(15, 19)
        Me.meterVIO65Input1.Margin = New System.Windows.Forms.Padding(4)
        Me.meterVIO65Input1.LevelValue = 0
        Me.meterVIO65Input1.Name = "meterVIO65Input1"
        Me.meterVIO65Input1.Size = New System.Drawing.Size(456, 24)
        Me.meterVIO65Input1.TabIndex = 8
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me._10VOUT5)
        Me.GroupBox23.Controls.Add(Me._10VOUT1)
        Me.GroupBox23.Controls.Add(Me._10VOUT2)
        Me.GroupBox23.Controls.Add(Me._10VOUT4)
        Me.GroupBox23.Controls.Add(Me._10VOUT3)
        Me.GroupBox23.Location = New System.Drawing.Point(3, 61)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(420, 149)
        Me.GroupBox23.TabIndex = 7
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "Set Voltage Output Value of Channels 1-5"
        '
        '_10VOUT5
        '
        Me._10VOUT5.ID = CType(5, UInt32)
        Me._10VOUT5.Location = New System.Drawing.Point(16, 121)
        Me._10VOUT5.Margin = New System.Windows.Forms.Padding(4)
        Me._10VOUT5.Name = "_10VOUT5"
        Me._10VOUT5.Size = New System.Drawing.Size(280, 19)
        Me._10VOUT5.TabIndex = 4
        Me._10VOUT5.Value = 0
        '
        '_10VOUT1
        '
        Me._10VOUT1.ID = CType(1, UInt32)
        Me._10VOUT1.Location = New System.Drawing.Point(16, 21)
        Me._10VOUT1.Margin = New System.Windows.Forms.Padding(4)
        Me._10VOUT1.Name = "_10VOUT1"
        Me._10VOUT1.Size = New System.Drawing.Size(280, 19)
        Me._10VOUT1.TabIndex = 0
        Me._10VOUT1.Value = 0
        '
        '_10VOUT2
        '
        Me._10VOUT2.ID = CType(2, UInt32)
        Me._10VOUT2.Location = New System.Drawing.Point(16, 46)
        Me._10VOUT2.Margin = New System.Windows.Forms.Padding(4)
        Me._10VOUT2.Name = "_10VOUT2"
        Me._10VOUT2.Size = New System.Drawing.Size(280, 19)
        Me._10VOUT2.TabIndex = 1
        Me._10VOUT2.Value = 0
        '
        '_10VOUT4
        '
        Me._10VOUT4.ID = CType(4, UInt32)
        Me._10VOUT4.Location = New System.Drawing.Point(16, 96)
        Me._10VOUT4.Margin = New System.Windows.Forms.Padding(4)
        Me._10VOUT4.Name = "_10VOUT4"
        Me._10VOUT4.Size = New System.Drawing.Size(280, 19)
        Me._10VOUT4.TabIndex = 3
        Me._10VOUT4.Value = 0
        '
        '_10VOUT3
        '
        Me._10VOUT3.ID = CType(3, UInt32)
        Me._10VOUT3.Location = New System.Drawing.Point(16, 71)
        Me._10VOUT3.Margin = New System.Windows.Forms.Padding(4)
        Me._10VOUT3.Name = "_10VOUT3"
        Me._10VOUT3.Size = New System.Drawing.Size(280, 19)
        Me._10VOUT3.TabIndex = 2
        Me._10VOUT3.Value = 0
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.ScrollDwellTime)
        Me.GroupBox22.Location = New System.Drawing.Point(3, 274)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(420, 52)
        Me.GroupBox22.TabIndex = 6
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "Set Dwell-Time: Increase to Raise Overall Voltage Range"
        '
        'ScrollDwellTime
        '
        Me.ScrollDwellTime.ID = CType(0, UInt32)
        Me.ScrollDwellTime.Location = New System.Drawing.Point(16, 19)
        Me.ScrollDwellTime.Margin = New System.Windows.Forms.Padding(4)
        Me.ScrollDwellTime.Name = "ScrollDwellTime"
        Me.ScrollDwellTime.Size = New System.Drawing.Size(280, 19)
        Me.ScrollDwellTime.TabIndex = 5
        Me.ScrollDwellTime.Value = 0
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.ScrollSetOffTime)
        Me.GroupBox21.Location = New System.Drawing.Point(3, 216)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(420, 52)
        Me.GroupBox21.TabIndex = 5
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "Set Off-Time: Increase to Lower Overall Voltage Range"
        '
        'ScrollSetOffTime
        '
        Me.ScrollSetOffTime.ID = CType(0, UInt32)
        Me.ScrollSetOffTime.Location = New System.Drawing.Point(16, 19)
        Me.ScrollSetOffTime.Margin = New System.Windows.Forms.Padding(4)
        Me.ScrollSetOffTime.Name = "ScrollSetOffTime"
        Me.ScrollSetOffTime.Size = New System.Drawing.Size(280, 19)
        Me.ScrollSetOffTime.TabIndex = 5
        Me.ScrollSetOffTime.Value = 0
        '
        'ProXRCommandSet
        '
        Me.ProXRCommandSet.Controls.Add(Me.GroupBox19)
        Me.ProXRCommandSet.Controls.Add(Me.GroupBox18)
        Me.ProXRCommandSet.Controls.Add(Me.GroupBox14)
        Me.ProXRCommandSet.Controls.Add(Me.GroupBox13)
        Me.ProXRCommandSet.Controls.Add(Me.GroupBox12)
        Me.ProXRCommandSet.Location = New System.Drawing.Point(4, 22)
        Me.ProXRCommandSet.Name = "ProXRCommandSet"
        Me.ProXRCommandSet.Size = New System.Drawing.Size(1007, 553)
        Me.ProXRCommandSet.TabIndex = 9
        Me.ProXRCommandSet.Text = "ProXR Lite Command Set"
        Me.ProXRCommandSet.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.btnProXRLiteDeviceControlAll)
        Me.GroupBox19.Controls.Add(Me.btnProXRLiteComputerControlAll)
        Me.GroupBox19.Controls.Add(Me.btnProXRLiteDeviceControlR8)
        Me.GroupBox19.Controls.Add(Me.btnProXRLiteComputerControlR8)
        Me.GroupBox19.Controls.Add(Me.btnProXRLiteDeviceControlR7)
        Me.GroupBox19.Controls.Add(Me.btnProXRLiteComputerControlR7)
        Me.GroupBox19.Controls.Add(Me.btnProXRLiteDeviceControlR6)
        Me.GroupBox19.Controls.Add(Me.btnProXRLiteComputerControlR6)
        Me.GroupBox19.Controls.Add(Me.btnProXRLiteDeviceControlR5)
        Me.GroupBox19.Controls.Add(Me.btnProXRLiteComputerControlR5)
        Me.GroupBox19.Controls.Add(Me.btnProXRLiteDeviceControlR4)
        Me.GroupBox19.Controls.Add(Me.btnProXRLiteComputerControlR4)
        Me.GroupBox19.Controls.Add(Me.btnProXRLiteDeviceControlR3)
        Me.GroupBox19.Controls.Add(Me.btnProXRLiteComputerControlR3)
        Me.GroupBox19.Controls.Add(Me.btnProXRLiteDeviceControlR2)
        Me.GroupBox19.Controls.Add(Me.btnProXRLiteComputerControlR2)
        Me.GroupBox19.Controls.Add(Me.btnProXRLiteDeviceControlR1)
        Me.GroupBox19.Controls.Add(Me.btnProXRLiteComputerControlR1)
        Me.GroupBox19.Location = New System.Drawing.Point(333, 67)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(348, 314)
        Me.GroupBox19.TabIndex = 4
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Set Control of Relays"
        '
        'btnProXRLiteDeviceControlAll
        '
        Me.btnProXRLiteDeviceControlAll.Location = New System.Drawing.Point(177, 250)
        Me.btnProXRLiteDeviceControlAll.Name = "btnProXRLiteDeviceControlAll"
        Me.btnProXRLiteDeviceControlAll.Size = New System.Drawing.Size(161, 23)
        Me.btnProXRLiteDeviceControlAll.TabIndex = 22
        Me.btnProXRLiteDeviceControlAll.Text = "Device Controls All Relays"
        Me.btnProXRLiteDeviceControlAll.UseVisualStyleBackColor = True
        '
        'btnProXRLiteComputerControlAll
        '
        Me.btnProXRLiteComputerControlAll.Location = New System.Drawing.Point(10, 250)
        Me.btnProXRLiteComputerControlAll.Name = "btnProXRLiteComputerControlAll"
        Me.btnProXRLiteComputerControlAll.Size = New System.Drawing.Size(161, 23)
        Me.btnProXRLiteComputerControlAll.TabIndex = 21
        Me.btnProXRLiteComputerControlAll.Text = "Computer Controls All Relays"
        Me.btnProXRLiteComputerControlAll.UseVisualStyleBackColor = True
        '
        'btnProXRLiteDeviceControlR8
        '
        Me.btnProXRLiteDeviceControlR8.Location = New System.Drawing.Point(177, 221)
        Me.btnProXRLiteDeviceControlR8.Name = "btnProXRLiteDeviceControlR8"
        Me.btnProXRLiteDeviceControlR8.Size = New System.Drawing.Size(161, 23)
        Me.btnProXRLiteDeviceControlR8.TabIndex = 20
        Me.btnProXRLiteDeviceControlR8.Tag = "7"
        Me.btnProXRLiteDeviceControlR8.Text = "Device Controls Relay 8"
        Me.btnProXRLiteDeviceControlR8.UseVisualStyleBackColor = True
        '
        'btnProXRLiteComputerControlR8
        '
        Me.btnProXRLiteComputerControlR8.Location = New System.Drawing.Point(10, 221)
        Me.btnProXRLiteComputerControlR8.Name = "btnProXRLiteComputerControlR8"
        Me.btnProXRLiteComputerControlR8.Size = New System.Drawing.Size(161, 23)
        Me.btnProXRLiteComputerControlR8.TabIndex = 19
        Me.btnProXRLiteComputerControlR8.Tag = "7"
        Me.btnProXRLiteComputerControlR8.Text = "Computer Controls Relay 8"
        Me.btnProXRLiteComputerControlR8.UseVisualStyleBackColor = True
        '
        'btnProXRLiteDeviceControlR7
        '
        Me.btnProXRLiteDeviceControlR7.Location = New System.Drawing.Point(177, 192)
        Me.btnProXRLiteDeviceControlR7.Name = "btnProXRLiteDeviceControlR7"
        Me.btnProXRLiteDeviceControlR7.Size = New System.Drawing.Size(161, 23)
        Me.btnProXRLiteDeviceControlR7.TabIndex = 18
        Me.btnProXRLiteDeviceControlR7.Tag = "6"
        Me.btnProXRLiteDeviceControlR7.Text = "Device Controls Relay 7"
        Me.btnProXRLiteDeviceControlR7.UseVisualStyleBackColor = True
        '
        'btnProXRLiteComputerControlR7
        '
        Me.btnProXRLiteComputerControlR7.Location = New System.Drawing.Point(10, 192)
        Me.btnProXRLiteComputerControlR7.Name = "btnProXRLiteComputerControlR7"
        Me.btnProXRLiteComputerControlR7.Size = New System.Drawing.Size(161, 23)
        Me.btnProXRLiteComputerControlR7.TabIndex = 17
        Me.btnProXRLiteComputerControlR7.Tag = "6"
        Me.btnProXRLiteComputerControlR7.Text = "Computer Controls Relay 7"
        Me.btnProXRLiteComputerControlR7.UseVisualStyleBackColor = True
        '
        'btnProXRLiteDeviceControlR6
        '
        Me.btnProXRLiteDeviceControlR6.Location = New System.Drawing.Point(177, 163)
        Me.btnProXRLiteDeviceControlR6.Name = "btnProXRLiteDeviceControlR6"
        Me.btnProXRLiteDeviceControlR6.Size = New System.Drawing.Size(161, 23)
        Me.btnProXRLiteDeviceControlR6.TabIndex = 16
        Me.btnProXRLiteDeviceControlR6.Tag = "5"
        Me.btnProXRLiteDeviceControlR6.Text = "Device Controls Relay 6"
        Me.btnProXRLiteDeviceControlR6.UseVisualStyleBackColor = True
        '
        'btnProXRLiteComputerControlR6
        '
        Me.btnProXRLiteComputerControlR6.Location = New System.Drawing.Point(10, 163)
        Me.btnProXRLiteComputerControlR6.Name = "btnProXRLiteComputerControlR6"
        Me.btnProXRLiteComputerControlR6.Size = New System.Drawing.Size(161, 23)
        Me.btnProXRLiteComputerControlR6.TabIndex = 15
        Me.btnProXRLiteComputerControlR6.Tag = "5"
        Me.btnProXRLiteComputerControlR6.Text = "Computer Controls Relay 6"
        Me.btnProXRLiteComputerControlR6.UseVisualStyleBackColor = True
        '
        'btnProXRLiteDeviceControlR5
        '
        Me.btnProXRLiteDeviceControlR5.Location = New System.Drawing.Point(177, 135)
        Me.btnProXRLiteDeviceControlR5.Name = "btnProXRLiteDeviceControlR5"
        Me.btnProXRLiteDeviceControlR5.Size = New System.Drawing.Size(161, 23)
        Me.btnProXRLiteDeviceControlR5.TabIndex = 14
        Me.btnProXRLiteDeviceControlR5.Tag = "4"
        Me.btnProXRLiteDeviceControlR5.Text = "Device Controls Relay 5"
        Me.btnProXRLiteDeviceControlR5.UseVisualStyleBackColor = True
        '
        'btnProXRLiteComputerControlR5
        '
        Me.btnProXRLiteComputerControlR5.Location = New System.Drawing.Point(10, 135)
        Me.btnProXRLiteComputerControlR5.Name = "btnProXRLiteComputerControlR5"
        Me.btnProXRLiteComputerControlR5.Size = New System.Drawing.Size(161, 23)
        Me.btnProXRLiteComputerControlR5.TabIndex = 13
        Me.btnProXRLiteComputerControlR5.Tag = "4"
        Me.btnProXRLiteComputerControlR5.Text = "Computer Controls Relay 5"
        Me.btnProXRLiteComputerControlR5.UseVisualStyleBackColor = True
        '
        'btnProXRLiteDeviceControlR4
        '
        Me.btnProXRLiteDeviceControlR4.Location = New System.Drawing.Point(177, 106)
        Me.btnProXRLiteDeviceControlR4.Name = "btnProXRLiteDeviceControlR4"
        Me.btnProXRLiteDeviceControlR4.Size = New System.Drawing.Size(161, 23)
        Me.btnProXRLiteDeviceControlR4.TabIndex = 12
        Me.btnProXRLiteDeviceControlR4.Tag = "3"
        Me.btnProXRLiteDeviceControlR4.Text = "Device Controls Relay 4"
        Me.btnProXRLiteDeviceControlR4.UseVisualStyleBackColor = True
        '
        'btnProXRLiteComputerControlR4
        '
        Me.btnProXRLiteComputerControlR4.Location = New System.Drawing.Point(10, 106)
        Me.btnProXRLiteComputerControlR4.Name = "btnProXRLiteComputerControlR4"
        Me.btnProXRLiteComputerControlR4.Size = New System.Drawing.Size(161, 23)
        Me.btnProXRLiteComputerControlR4.TabIndex = 11
        Me.btnProXRLiteComputerControlR4.Tag = "3"
        Me.btnProXRLiteComputerControlR4.Text = "Computer Controls Relay 4"
        Me.btnProXRLiteComputerControlR4.UseVisualStyleBackColor = True
        '
        'btnProXRLiteDeviceControlR3
        '
        Me.btnProXRLiteDeviceControlR3.Location = New System.Drawing.Point(177, 77)
        Me.btnProXRLiteDeviceControlR3.Name = "btnProXRLiteDeviceControlR3"
        Me.btnProXRLiteDeviceControlR3.Size = New System.Drawing.Size(161, 23)
        Me.btnProXRLiteDeviceControlR3.TabIndex = 10
        Me.btnProXRLiteDeviceControlR3.Tag = "2"
        Me.btnProXRLiteDeviceControlR3.Text = "Device Controls Relay 3"
        Me.btnProXRLiteDeviceControlR3.UseVisualStyleBackColor = True
        '
        'btnProXRLiteComputerControlR3
        '
        Me.btnProXRLiteComputerControlR3.Location = New System.Drawing.Point(10, 77)
        Me.btnProXRLiteComputerControlR3.Name = "btnProXRLiteComputerControlR3"
        Me.btnProXRLiteComputerControlR3.Size = New System.Drawing.Size(161, 23)
        Me.btnProXRLiteComputerControlR3.TabIndex = 9
        Me.btnProXRLiteComputerControlR3.Tag = "2"
        Me.btnProXRLiteComputerControlR3.Text = "Computer Controls Relay 3"
        Me.btnProXRLiteComputerControlR3.UseVisualStyleBackColor = True
        '
        'btnProXRLiteDeviceControlR2
        '
        Me.btnProXRLiteDeviceControlR2.Location = New System.Drawing.Point(177, 48)
        Me.btnProXRLiteDeviceControlR2.Name = "btnProXRLiteDeviceControlR2"
        Me.btnProXRLiteDeviceControlR2.Size = New System.Drawing.Size(161, 23)
        Me.btnProXRLiteDeviceControlR2.TabIndex = 8
        Me.btnProXRLiteDeviceControlR2.Tag = "1"
        Me.btnProXRLiteDeviceControlR2.Text = "Device Controls Relay 2"
        Me.btnProXRLiteDeviceControlR2.UseVisualStyleBackColor = True
        '
        'btnProXRLiteComputerControlR2
        '
        Me.btnProXRLiteComputerControlR2.Location = New System.Drawing.Point(10, 48)
        Me.btnProXRLiteComputerControlR2.Name = "btnProXRLiteComputerControlR2"
        Me.btnProXRLiteComputerControlR2.Size = New System.Drawing.Size(161, 23)
        Me.btnProXRLiteComputerControlR2.TabIndex = 7
        Me.btnProXRLiteComputerControlR2.Tag = "1"
        Me.btnProXRLiteComputerControlR2.Text = "Computer Controls Relay 2"
        Me.btnProXRLiteComputerControlR2.UseVisualStyleBackColor = True
        '
        'btnProXRLiteDeviceControlR1
        '
        Me.btnProXRLiteDeviceControlR1.Location = New System.Drawing.Point(177, 19)
        Me.btnProXRLiteDeviceControlR1.Name = "btnProXRLiteDeviceControlR1"
        Me.btnProXRLiteDeviceControlR1.Size = New System.Drawing.Size(161, 23)
        Me.btnProXRLiteDeviceControlR1.TabIndex = 6
        Me.btnProXRLiteDeviceControlR1.Tag = "0"
        Me.btnProXRLiteDeviceControlR1.Text = "Device Controls Relay 1"
        Me.btnProXRLiteDeviceControlR1.UseVisualStyleBackColor = True
        '
        'btnProXRLiteComputerControlR1
        '
        Me.btnProXRLiteComputerControlR1.Location = New System.Drawing.Point(10, 19)
        Me.btnProXRLiteComputerControlR1.Name = "btnProXRLiteComputerControlR1"
        Me.btnProXRLiteComputerControlR1.Size = New System.Drawing.Size(161, 23)
        Me.btnProXRLiteComputerControlR1.TabIndex = 5
        Me.btnProXRLiteComputerControlR1.Tag = "0"
        Me.btnProXRLiteComputerControlR1.Text = "Computer Controls Relay 1"
        Me.btnProXRLiteComputerControlR1.UseVisualStyleBackColor = True
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.btnProXRLiteQueryAll)
        Me.GroupBox18.Controls.Add(Me.btnProXRLiteQueryR8)
        Me.GroupBox18.Controls.Add(Me.btnProXRLiteQueryR7)
        Me.GroupBox18.Controls.Add(Me.btnProXRLiteQueryR6)
        Me.GroupBox18.Controls.Add(Me.btnProXRLiteQueryR5)
        Me.GroupBox18.Controls.Add(Me.btnProXRLiteQueryR4)
        Me.GroupBox18.Controls.Add(Me.btnProXRLiteQueryR3)
        Me.GroupBox18.Controls.Add(Me.btnProXRLiteQueryR2)
        Me.GroupBox18.Controls.Add(Me.lbProXRLiteControlR8)
        Me.GroupBox18.Controls.Add(Me.lbProXRLiteControlR7)
        Me.GroupBox18.Controls.Add(Me.lbProXRLiteControlR6)
        Me.GroupBox18.Controls.Add(Me.lbProXRLiteControlR5)
        Me.GroupBox18.Controls.Add(Me.lbProXRLiteControlR4)
        Me.GroupBox18.Controls.Add(Me.lbProXRLiteControlR3)
        Me.GroupBox18.Controls.Add(Me.lbProXRLiteControlR2)
        Me.GroupBox18.Controls.Add(Me.lbProXRLiteControlR1)
        Me.GroupBox18.Controls.Add(Me.btnProXRLiteQueryR1)
        Me.GroupBox18.Location = New System.Drawing.Point(687, 67)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(257, 314)
        Me.GroupBox18.TabIndex = 3
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Who Has Control of Relays?"
        '
        'btnProXRLiteQueryAll
        '
        Me.btnProXRLiteQueryAll.Location = New System.Drawing.Point(9, 250)
        Me.btnProXRLiteQueryAll.Name = "btnProXRLiteQueryAll"
        Me.btnProXRLiteQueryAll.Size = New System.Drawing.Size(231, 23)
        Me.btnProXRLiteQueryAll.TabIndex = 23
        Me.btnProXRLiteQueryAll.Text = "Who Controls All Relays?"
        Me.btnProXRLiteQueryAll.UseVisualStyleBackColor = True
        '
        'btnProXRLiteQueryR8
        '
        Me.btnProXRLiteQueryR8.Location = New System.Drawing.Point(9, 221)
        Me.btnProXRLiteQueryR8.Name = "btnProXRLiteQueryR8"
        Me.btnProXRLiteQueryR8.Size = New System.Drawing.Size(146, 23)
        Me.btnProXRLiteQueryR8.TabIndex = 22
        Me.btnProXRLiteQueryR8.Tag = "7"
        Me.btnProXRLiteQueryR8.Text = "Who Controls Relay 8"
        Me.btnProXRLiteQueryR8.UseVisualStyleBackColor = True
        '
        'btnProXRLiteQueryR7
        '
        Me.btnProXRLiteQueryR7.Location = New System.Drawing.Point(9, 192)
        Me.btnProXRLiteQueryR7.Name = "btnProXRLiteQueryR7"
        Me.btnProXRLiteQueryR7.Size = New System.Drawing.Size(146, 23)
        Me.btnProXRLiteQueryR7.TabIndex = 21
        Me.btnProXRLiteQueryR7.Tag = "6"
        Me.btnProXRLiteQueryR7.Text = "Who Controls Relay 7"
        Me.btnProXRLiteQueryR7.UseVisualStyleBackColor = True
        '
        'btnProXRLiteQueryR6
        '
        Me.btnProXRLiteQueryR6.Location = New System.Drawing.Point(9, 164)
        Me.btnProXRLiteQueryR6.Name = "btnProXRLiteQueryR6"
        Me.btnProXRLiteQueryR6.Size = New System.Drawing.Size(146, 23)
        Me.btnProXRLiteQueryR6.TabIndex = 20
        Me.btnProXRLiteQueryR6.Tag = "5"
        Me.btnProXRLiteQueryR6.Text = "Who Controls Relay 6"
        Me.btnProXRLiteQueryR6.UseVisualStyleBackColor = True
        '
        'btnProXRLiteQueryR5
        '
        Me.btnProXRLiteQueryR5.Location = New System.Drawing.Point(9, 135)
        Me.btnProXRLiteQueryR5.Name = "btnProXRLiteQueryR5"
        Me.btnProXRLiteQueryR5.Size = New System.Drawing.Size(146, 23)
        Me.btnProXRLiteQueryR5.TabIndex = 19
        Me.btnProXRLiteQueryR5.Tag = "4"
        Me.btnProXRLiteQueryR5.Text = "Who Controls Relay 5"
        Me.btnProXRLiteQueryR5.UseVisualStyleBackColor = True
        '
        'btnProXRLiteQueryR4
        '
        Me.btnProXRLiteQueryR4.Location = New System.Drawing.Point(9, 106)
        Me.btnProXRLiteQueryR4.Name = "btnProXRLiteQueryR4"
        Me.btnProXRLiteQueryR4.Size = New System.Drawing.Size(146, 23)
        Me.btnProXRLiteQueryR4.TabIndex = 18
        Me.btnProXRLiteQueryR4.Tag = "3"
        Me.btnProXRLiteQueryR4.Text = "Who Controls Relay 4"
        Me.btnProXRLiteQueryR4.UseVisualStyleBackColor = True
        '
        'btnProXRLiteQueryR3
        '
        Me.btnProXRLiteQueryR3.Location = New System.Drawing.Point(9, 77)
        Me.btnProXRLiteQueryR3.Name = "btnProXRLiteQueryR3"
        Me.btnProXRLiteQueryR3.Size = New System.Drawing.Size(146, 23)
        Me.btnProXRLiteQueryR3.TabIndex = 17
        Me.btnProXRLiteQueryR3.Tag = "2"
        Me.btnProXRLiteQueryR3.Text = "Who Controls Relay 3"
        Me.btnProXRLiteQueryR3.UseVisualStyleBackColor = True
        '
        'btnProXRLiteQueryR2
        '
        Me.btnProXRLiteQueryR2.Location = New System.Drawing.Point(9, 48)
        Me.btnProXRLiteQueryR2.Name = "btnProXRLiteQueryR2"
        Me.btnProXRLiteQueryR2.Size = New System.Drawing.Size(146, 23)
        Me.btnProXRLiteQueryR2.TabIndex = 16
        Me.btnProXRLiteQueryR2.Tag = "1"
        Me.btnProXRLiteQueryR2.Text = "Who Controls Relay 2"
        Me.btnProXRLiteQueryR2.UseVisualStyleBackColor = True
        '
        'lbProXRLiteControlR8
        '
        Me.lbProXRLiteControlR8.AutoSize = True
        Me.lbProXRLiteControlR8.Location = New System.Drawing.Point(159, 226)
        Me.lbProXRLiteControlR8.Name = "lbProXRLiteControlR8"
        Me.lbProXRLiteControlR8.Size = New System.Drawing.Size(68, 13)
        Me.lbProXRLiteControlR8.TabIndex = 15
        Me.lbProXRLiteControlR8.Tag = "7"
        Me.lbProXRLiteControlR8.Text = "COMPUTER"
        '
        'lbProXRLiteControlR7
        '
        Me.lbProXRLiteControlR7.AutoSize = True
        Me.lbProXRLiteControlR7.Location = New System.Drawing.Point(159, 197)
        Me.lbProXRLiteControlR7.Name = "lbProXRLiteControlR7"
        Me.lbProXRLiteControlR7.Size = New System.Drawing.Size(46, 13)
        Me.lbProXRLiteControlR7.TabIndex = 14
        Me.lbProXRLiteControlR7.Tag = "6"
        Me.lbProXRLiteControlR7.Text = "DEVICE"
        '
        'lbProXRLiteControlR6
        '
        Me.lbProXRLiteControlR6.AutoSize = True
        Me.lbProXRLiteControlR6.Location = New System.Drawing.Point(159, 168)
        Me.lbProXRLiteControlR6.Name = "lbProXRLiteControlR6"
        Me.lbProXRLiteControlR6.Size = New System.Drawing.Size(68, 13)
        Me.lbProXRLiteControlR6.TabIndex = 13
        Me.lbProXRLiteControlR6.Tag = "5"
        Me.lbProXRLiteControlR6.Text = "COMPUTER"
        '
        'lbProXRLiteControlR5
        '
        Me.lbProXRLiteControlR5.AutoSize = True
        Me.lbProXRLiteControlR5.Location = New System.Drawing.Point(159, 140)
        Me.lbProXRLiteControlR5.Name = "lbProXRLiteControlR5"
        Me.lbProXRLiteControlR5.Size = New System.Drawing.Size(46, 13)
        Me.lbProXRLiteControlR5.TabIndex = 12
        Me.lbProXRLiteControlR5.Tag = "4"
        Me.lbProXRLiteControlR5.Text = "DEVICE"
        '
        'lbProXRLiteControlR4
        '
        Me.lbProXRLiteControlR4.AutoSize = True
        Me.lbProXRLiteControlR4.Location = New System.Drawing.Point(159, 111)
        Me.lbProXRLiteControlR4.Name = "lbProXRLiteControlR4"
        Me.lbProXRLiteControlR4.Size = New System.Drawing.Size(46, 13)
        Me.lbProXRLiteControlR4.TabIndex = 11
        Me.lbProXRLiteControlR4.Tag = "3"
        Me.lbProXRLiteControlR4.Text = "DEVICE"
        '
        'lbProXRLiteControlR3
        '
        Me.lbProXRLiteControlR3.AutoSize = True
        Me.lbProXRLiteControlR3.Location = New System.Drawing.Point(159, 82)
        Me.lbProXRLiteControlR3.Name = "lbProXRLiteControlR3"
        Me.lbProXRLiteControlR3.Size = New System.Drawing.Size(68, 13)
        Me.lbProXRLiteControlR3.TabIndex = 10
        Me.lbProXRLiteControlR3.Tag = "2"
        Me.lbProXRLiteControlR3.Text = "COMPUTER"
        '
        'lbProXRLiteControlR2
        '
        Me.lbProXRLiteControlR2.AutoSize = True
        Me.lbProXRLiteControlR2.Location = New System.Drawing.Point(159, 53)
        Me.lbProXRLiteControlR2.Name = "lbProXRLiteControlR2"
        Me.lbProXRLiteControlR2.Size = New System.Drawing.Size(46, 13)
        Me.lbProXRLiteControlR2.TabIndex = 9
        Me.lbProXRLiteControlR2.Tag = "1"
        Me.lbProXRLiteControlR2.Text = "DEVICE"
        '
        'lbProXRLiteControlR1
        '
        Me.lbProXRLiteControlR1.AutoSize = True
        Me.lbProXRLiteControlR1.Location = New System.Drawing.Point(159, 24)
        Me.lbProXRLiteControlR1.Name = "lbProXRLiteControlR1"
        Me.lbProXRLiteControlR1.Size = New System.Drawing.Size(68, 13)
        Me.lbProXRLiteControlR1.TabIndex = 3
        Me.lbProXRLiteControlR1.Tag = "0"
        Me.lbProXRLiteControlR1.Text = "COMPUTER"
        '
        'btnProXRLiteQueryR1
        '
        Me.btnProXRLiteQueryR1.Location = New System.Drawing.Point(9, 19)
        Me.btnProXRLiteQueryR1.Name = "btnProXRLiteQueryR1"
        Me.btnProXRLiteQueryR1.Size = New System.Drawing.Size(146, 23)
        Me.btnProXRLiteQueryR1.TabIndex = 0
        Me.btnProXRLiteQueryR1.Tag = "0"
        Me.btnProXRLiteQueryR1.Text = "Who Controls Relay 1"
        Me.btnProXRLiteQueryR1.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.lbProXRLiteStatusR8)
        Me.GroupBox14.Controls.Add(Me.lbProXRLiteStatusR7)
        Me.GroupBox14.Controls.Add(Me.lbProXRLiteStatusR6)
        Me.GroupBox14.Controls.Add(Me.lbProXRLiteStatusR5)
        Me.GroupBox14.Controls.Add(Me.lbProXRLiteStatusR4)
        Me.GroupBox14.Controls.Add(Me.lbProXRLiteStatusR3)
        Me.GroupBox14.Controls.Add(Me.lbProXRLiteStatusR2)
        Me.GroupBox14.Controls.Add(Me.btnProXRLiteReadAllRelays)
        Me.GroupBox14.Controls.Add(Me.lbProXRLiteStatusR1)
        Me.GroupBox14.Controls.Add(Me.btnProXRLiteReadRelay8)
        Me.GroupBox14.Controls.Add(Me.btnProXRLiteReadRelay7)
        Me.GroupBox14.Controls.Add(Me.btnProXRLiteReadRelay6)
        Me.GroupBox14.Controls.Add(Me.btnProXRLiteReadRelay5)
        Me.GroupBox14.Controls.Add(Me.btnProXRLiteReadRelay4)
        Me.GroupBox14.Controls.Add(Me.btnProXRLiteReadRelay3)
        Me.GroupBox14.Controls.Add(Me.btnProXRLiteReadRelay2)
        Me.GroupBox14.Controls.Add(Me.btnProXRLiteReadRelay1)
        Me.GroupBox14.Location = New System.Drawing.Point(154, 67)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(173, 314)
        Me.GroupBox14.TabIndex = 2
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Read Status of Relays 1-8"
        '
        'lbProXRLiteStatusR8
        '
        Me.lbProXRLiteStatusR8.AutoSize = True
        Me.lbProXRLiteStatusR8.Location = New System.Drawing.Point(129, 226)
        Me.lbProXRLiteStatusR8.Name = "lbProXRLiteStatusR8"
        Me.lbProXRLiteStatusR8.Size = New System.Drawing.Size(27, 13)
        Me.lbProXRLiteStatusR8.TabIndex = 15
        Me.lbProXRLiteStatusR8.Tag = "7"
        Me.lbProXRLiteStatusR8.Text = "OFF"
        '
        'lbProXRLiteStatusR7
        '
        Me.lbProXRLiteStatusR7.AutoSize = True
        Me.lbProXRLiteStatusR7.Location = New System.Drawing.Point(129, 197)
        Me.lbProXRLiteStatusR7.Name = "lbProXRLiteStatusR7"
        Me.lbProXRLiteStatusR7.Size = New System.Drawing.Size(27, 13)
        Me.lbProXRLiteStatusR7.TabIndex = 14
        Me.lbProXRLiteStatusR7.Tag = "6"
        Me.lbProXRLiteStatusR7.Text = "OFF"
        '
        'lbProXRLiteStatusR6
        '
        Me.lbProXRLiteStatusR6.AutoSize = True
        Me.lbProXRLiteStatusR6.Location = New System.Drawing.Point(129, 168)
        Me.lbProXRLiteStatusR6.Name = "lbProXRLiteStatusR6"
        Me.lbProXRLiteStatusR6.Size = New System.Drawing.Size(27, 13)
        Me.lbProXRLiteStatusR6.TabIndex = 13
        Me.lbProXRLiteStatusR6.Tag = "5"
        Me.lbProXRLiteStatusR6.Text = "OFF"
        '
        'lbProXRLiteStatusR5
        '
        Me.lbProXRLiteStatusR5.AutoSize = True
        Me.lbProXRLiteStatusR5.Location = New System.Drawing.Point(129, 140)
        Me.lbProXRLiteStatusR5.Name = "lbProXRLiteStatusR5"
        Me.lbProXRLiteStatusR5.Size = New System.Drawing.Size(27, 13)
        Me.lbProXRLiteStatusR5.TabIndex = 12
        Me.lbProXRLiteStatusR5.Tag = "4"
        Me.lbProXRLiteStatusR5.Text = "OFF"
        '
        'lbProXRLiteStatusR4
        '
        Me.lbProXRLiteStatusR4.AutoSize = True
        Me.lbProXRLiteStatusR4.Location = New System.Drawing.Point(129, 111)
        Me.lbProXRLiteStatusR4.Name = "lbProXRLiteStatusR4"
        Me.lbProXRLiteStatusR4.Size = New System.Drawing.Size(27, 13)
        Me.lbProXRLiteStatusR4.TabIndex = 11
        Me.lbProXRLiteStatusR4.Tag = "3"
        Me.lbProXRLiteStatusR4.Text = "OFF"
        '
        'lbProXRLiteStatusR3
        '
        Me.lbProXRLiteStatusR3.AutoSize = True
        Me.lbProXRLiteStatusR3.Location = New System.Drawing.Point(129, 82)
        Me.lbProXRLiteStatusR3.Name = "lbProXRLiteStatusR3"
        Me.lbProXRLiteStatusR3.Size = New System.Drawing.Size(27, 13)
        Me.lbProXRLiteStatusR3.TabIndex = 10
        Me.lbProXRLiteStatusR3.Tag = "2"
        Me.lbProXRLiteStatusR3.Text = "OFF"
        '
        'lbProXRLiteStatusR2
        '
        Me.lbProXRLiteStatusR2.AutoSize = True
        Me.lbProXRLiteStatusR2.Location = New System.Drawing.Point(129, 53)
        Me.lbProXRLiteStatusR2.Name = "lbProXRLiteStatusR2"
        Me.lbProXRLiteStatusR2.Size = New System.Drawing.Size(27, 13)
        Me.lbProXRLiteStatusR2.TabIndex = 9
        Me.lbProXRLiteStatusR2.Tag = "1"
        Me.lbProXRLiteStatusR2.Text = "OFF"
        '
        'btnProXRLiteReadAllRelays
        '
        Me.btnProXRLiteReadAllRelays.Location = New System.Drawing.Point(9, 250)
        Me.btnProXRLiteReadAllRelays.Name = "btnProXRLiteReadAllRelays"
        Me.btnProXRLiteReadAllRelays.Size = New System.Drawing.Size(114, 23)
        Me.btnProXRLiteReadAllRelays.TabIndex = 8
        Me.btnProXRLiteReadAllRelays.Text = "Read Status of All Relays"
        Me.btnProXRLiteReadAllRelays.UseVisualStyleBackColor = True
        '
        'lbProXRLiteStatusR1
        '
        Me.lbProXRLiteStatusR1.AutoSize = True
        Me.lbProXRLiteStatusR1.Location = New System.Drawing.Point(129, 24)
        Me.lbProXRLiteStatusR1.Name = "lbProXRLiteStatusR1"
        Me.lbProXRLiteStatusR1.Size = New System.Drawing.Size(27, 13)
        Me.lbProXRLiteStatusR1.TabIndex = 3
        Me.lbProXRLiteStatusR1.Tag = "0"
        Me.lbProXRLiteStatusR1.Text = "OFF"
        '
        'btnProXRLiteReadRelay8
        '
        Me.btnProXRLiteReadRelay8.Location = New System.Drawing.Point(9, 221)
        Me.btnProXRLiteReadRelay8.Name = "btnProXRLiteReadRelay8"
        Me.btnProXRLiteReadRelay8.Size = New System.Drawing.Size(114, 23)
        Me.btnProXRLiteReadRelay8.TabIndex = 7
        Me.btnProXRLiteReadRelay8.Tag = "7"
        Me.btnProXRLiteReadRelay8.Text = "Read Relay 8 Status"
        Me.btnProXRLiteReadRelay8.UseVisualStyleBackColor = True
        '
        'btnProXRLiteReadRelay7
        '
        Me.btnProXRLiteReadRelay7.Location = New System.Drawing.Point(9, 192)
        Me.btnProXRLiteReadRelay7.Name = "btnProXRLiteReadRelay7"
        Me.btnProXRLiteReadRelay7.Size = New System.Drawing.Size(114, 23)
        Me.btnProXRLiteReadRelay7.TabIndex = 6
        Me.btnProXRLiteReadRelay7.Tag = "6"
        Me.btnProXRLiteReadRelay7.Text = "Read Relay 7 Status"
        Me.btnProXRLiteReadRelay7.UseVisualStyleBackColor = True
        '
        'btnProXRLiteReadRelay6
        '
        Me.btnProXRLiteReadRelay6.Location = New System.Drawing.Point(9, 164)
        Me.btnProXRLiteReadRelay6.Name = "btnProXRLiteReadRelay6"
        Me.btnProXRLiteReadRelay6.Size = New System.Drawing.Size(114, 23)
        Me.btnProXRLiteReadRelay6.TabIndex = 5
        Me.btnProXRLiteReadRelay6.Tag = "5"
        Me.btnProXRLiteReadRelay6.Text = "Read Relay 6 Status"
        Me.btnProXRLiteReadRelay6.UseVisualStyleBackColor = True
        '
        'btnProXRLiteReadRelay5
        '
        Me.btnProXRLiteReadRelay5.Location = New System.Drawing.Point(9, 135)
        Me.btnProXRLiteReadRelay5.Name = "btnProXRLiteReadRelay5"
        Me.btnProXRLiteReadRelay5.Size = New System.Drawing.Size(114, 23)
        Me.btnProXRLiteReadRelay5.TabIndex = 4
        Me.btnProXRLiteReadRelay5.Tag = "4"
        Me.btnProXRLiteReadRelay5.Text = "Read Relay 5 Status"
        Me.btnProXRLiteReadRelay5.UseVisualStyleBackColor = True
        '
        'btnProXRLiteReadRelay4
        '
        Me.btnProXRLiteReadRelay4.Location = New System.Drawing.Point(9, 106)
        Me.btnProXRLiteReadRelay4.Name = "btnProXRLiteReadRelay4"
    End Sub

End Class
End Namespace
