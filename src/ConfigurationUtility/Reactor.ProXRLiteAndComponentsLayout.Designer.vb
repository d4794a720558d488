Namespace ConfigurationUtility
Partial Class Reactor
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Reactor))
        '
        'btnProXRLiteReadRelay4
        '
        Me.btnProXRLiteReadRelay4.Size = New System.Drawing.Size(114, 23)
        Me.btnProXRLiteReadRelay4.TabIndex = 3
        Me.btnProXRLiteReadRelay4.Tag = "3"
        Me.btnProXRLiteReadRelay4.Text = "Read Relay 4 Status"
        Me.btnProXRLiteReadRelay4.UseVisualStyleBackColor = True
        '
        'btnProXRLiteReadRelay3
        '
        Me.btnProXRLiteReadRelay3.Location = New System.Drawing.Point(9, 77)
        Me.btnProXRLiteReadRelay3.Name = "btnProXRLiteReadRelay3"
        Me.btnProXRLiteReadRelay3.Size = New System.Drawing.Size(114, 23)
        Me.btnProXRLiteReadRelay3.TabIndex = 2
        Me.btnProXRLiteReadRelay3.Tag = "2"
        Me.btnProXRLiteReadRelay3.Text = "Read Relay 3 Status"
        Me.btnProXRLiteReadRelay3.UseVisualStyleBackColor = True
        '
        'btnProXRLiteReadRelay2
        '
        Me.btnProXRLiteReadRelay2.Location = New System.Drawing.Point(9, 48)
        Me.btnProXRLiteReadRelay2.Name = "btnProXRLiteReadRelay2"
        Me.btnProXRLiteReadRelay2.Size = New System.Drawing.Size(114, 23)
        Me.btnProXRLiteReadRelay2.TabIndex = 1
        Me.btnProXRLiteReadRelay2.Tag = "1"
        Me.btnProXRLiteReadRelay2.Text = "Read Relay 2 Status"
        Me.btnProXRLiteReadRelay2.UseVisualStyleBackColor = True
        '
        'btnProXRLiteReadRelay1
        '
        Me.btnProXRLiteReadRelay1.Location = New System.Drawing.Point(9, 19)
        Me.btnProXRLiteReadRelay1.Name = "btnProXRLiteReadRelay1"
        Me.btnProXRLiteReadRelay1.Size = New System.Drawing.Size(114, 23)
        Me.btnProXRLiteReadRelay1.TabIndex = 0
        Me.btnProXRLiteReadRelay1.Tag = "0"
        Me.btnProXRLiteReadRelay1.Text = "Read Relay 1 Status"
        Me.btnProXRLiteReadRelay1.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.btnProXRLiteTurnOffAllRelays)
        Me.GroupBox13.Controls.Add(Me.btnProXRLiteTurnOnAllRelays)
        Me.GroupBox13.Controls.Add(Me.btnProXRLiteTurnRelay8)
        Me.GroupBox13.Controls.Add(Me.btnProXRLiteTurnRelay7)
        Me.GroupBox13.Controls.Add(Me.btnProXRLiteTurnRelay6)
        Me.GroupBox13.Controls.Add(Me.btnProXRLiteTurnRelay5)
        Me.GroupBox13.Controls.Add(Me.btnProXRLiteTurnRelay4)
        Me.GroupBox13.Controls.Add(Me.btnProXRLiteTurnRelay3)
        Me.GroupBox13.Controls.Add(Me.btnProXRLiteTurnRelay2)
        Me.GroupBox13.Controls.Add(Me.btnProXRLiteTurnRelay1)
        Me.GroupBox13.Location = New System.Drawing.Point(16, 67)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(132, 314)
        Me.GroupBox13.TabIndex = 1
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Control Relays 1-8"
        '
        'btnProXRLiteTurnOffAllRelays
        '
        Me.btnProXRLiteTurnOffAllRelays.Location = New System.Drawing.Point(9, 279)
        Me.btnProXRLiteTurnOffAllRelays.Name = "btnProXRLiteTurnOffAllRelays"
        Me.btnProXRLiteTurnOffAllRelays.Size = New System.Drawing.Size(114, 23)
        Me.btnProXRLiteTurnOffAllRelays.TabIndex = 9
        Me.btnProXRLiteTurnOffAllRelays.Text = "Turn Off All Relays"
        Me.btnProXRLiteTurnOffAllRelays.UseVisualStyleBackColor = True
        '
        'btnProXRLiteTurnOnAllRelays
        '
        Me.btnProXRLiteTurnOnAllRelays.Location = New System.Drawing.Point(9, 250)
        Me.btnProXRLiteTurnOnAllRelays.Name = "btnProXRLiteTurnOnAllRelays"
        Me.btnProXRLiteTurnOnAllRelays.Size = New System.Drawing.Size(114, 23)
        Me.btnProXRLiteTurnOnAllRelays.TabIndex = 8
        Me.btnProXRLiteTurnOnAllRelays.Text = "Turn On All Relays"
        Me.btnProXRLiteTurnOnAllRelays.UseVisualStyleBackColor = True
        '
        'btnProXRLiteTurnRelay8
        '
        Me.btnProXRLiteTurnRelay8.Location = New System.Drawing.Point(9, 221)
        Me.btnProXRLiteTurnRelay8.Name = "btnProXRLiteTurnRelay8"
        Me.btnProXRLiteTurnRelay8.Size = New System.Drawing.Size(114, 23)
        Me.btnProXRLiteTurnRelay8.TabIndex = 7
        Me.btnProXRLiteTurnRelay8.Tag = "7"
        Me.btnProXRLiteTurnRelay8.Text = "Turn Relay 8 On"
        Me.btnProXRLiteTurnRelay8.UseVisualStyleBackColor = True
        '
        'btnProXRLiteTurnRelay7
        '
        Me.btnProXRLiteTurnRelay7.Location = New System.Drawing.Point(9, 192)
        Me.btnProXRLiteTurnRelay7.Name = "btnProXRLiteTurnRelay7"
        Me.btnProXRLiteTurnRelay7.Size = New System.Drawing.Size(114, 23)
        Me.btnProXRLiteTurnRelay7.TabIndex = 6
        Me.btnProXRLiteTurnRelay7.Tag = "6"
        Me.btnProXRLiteTurnRelay7.Text = "Turn Relay 7 On"
        Me.btnProXRLiteTurnRelay7.UseVisualStyleBackColor = True
        '
        'btnProXRLiteTurnRelay6
        '
        Me.btnProXRLiteTurnRelay6.Location = New System.Drawing.Point(9, 163)
        Me.btnProXRLiteTurnRelay6.Name = "btnProXRLiteTurnRelay6"
        Me.btnProXRLiteTurnRelay6.Size = New System.Drawing.Size(114, 23)
        Me.btnProXRLiteTurnRelay6.TabIndex = 5
        Me.btnProXRLiteTurnRelay6.Tag = "5"
        Me.btnProXRLiteTurnRelay6.Text = "Turn Relay 6 On"
        Me.btnProXRLiteTurnRelay6.UseVisualStyleBackColor = True
        '
        'btnProXRLiteTurnRelay5
        '
        Me.btnProXRLiteTurnRelay5.Location = New System.Drawing.Point(9, 135)
        Me.btnProXRLiteTurnRelay5.Name = "btnProXRLiteTurnRelay5"
        Me.btnProXRLiteTurnRelay5.Size = New System.Drawing.Size(114, 23)
        Me.btnProXRLiteTurnRelay5.TabIndex = 4
        Me.btnProXRLiteTurnRelay5.Tag = "4"
        Me.btnProXRLiteTurnRelay5.Text = "Turn Relay 5 On"
        Me.btnProXRLiteTurnRelay5.UseVisualStyleBackColor = True
        '
        'btnProXRLiteTurnRelay4
        '
        Me.btnProXRLiteTurnRelay4.Location = New System.Drawing.Point(9, 106)
        Me.btnProXRLiteTurnRelay4.Name = "btnProXRLiteTurnRelay4"
        Me.btnProXRLiteTurnRelay4.Size = New System.Drawing.Size(114, 23)
        Me.btnProXRLiteTurnRelay4.TabIndex = 3
        Me.btnProXRLiteTurnRelay4.Tag = "3"
        Me.btnProXRLiteTurnRelay4.Text = "Turn Relay 4 On"
        Me.btnProXRLiteTurnRelay4.UseVisualStyleBackColor = True
        '
        'btnProXRLiteTurnRelay3
        '
        Me.btnProXRLiteTurnRelay3.Location = New System.Drawing.Point(9, 77)
        Me.btnProXRLiteTurnRelay3.Name = "btnProXRLiteTurnRelay3"
        Me.btnProXRLiteTurnRelay3.Size = New System.Drawing.Size(114, 23)
        Me.btnProXRLiteTurnRelay3.TabIndex = 2
        Me.btnProXRLiteTurnRelay3.Tag = "2"
        Me.btnProXRLiteTurnRelay3.Text = "Turn Relay 3 On"
        Me.btnProXRLiteTurnRelay3.UseVisualStyleBackColor = True
        '
        'btnProXRLiteTurnRelay2
        '
        Me.btnProXRLiteTurnRelay2.Location = New System.Drawing.Point(9, 48)
        Me.btnProXRLiteTurnRelay2.Name = "btnProXRLiteTurnRelay2"
        Me.btnProXRLiteTurnRelay2.Size = New System.Drawing.Size(114, 23)
        Me.btnProXRLiteTurnRelay2.TabIndex = 1
        Me.btnProXRLiteTurnRelay2.Tag = "1"
        Me.btnProXRLiteTurnRelay2.Text = "Turn Relay 2 On"
        Me.btnProXRLiteTurnRelay2.UseVisualStyleBackColor = True
        '
        'btnProXRLiteTurnRelay1
        '
        Me.btnProXRLiteTurnRelay1.Location = New System.Drawing.Point(9, 19)
        Me.btnProXRLiteTurnRelay1.Name = "btnProXRLiteTurnRelay1"
        Me.btnProXRLiteTurnRelay1.Size = New System.Drawing.Size(114, 23)
        Me.btnProXRLiteTurnRelay1.TabIndex = 0
        Me.btnProXRLiteTurnRelay1.Tag = "0"
        Me.btnProXRLiteTurnRelay1.Text = "Turn Relay 1 On"
        Me.btnProXRLiteTurnRelay1.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.scrollSetBank)
        Me.GroupBox12.Location = New System.Drawing.Point(16, 14)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(311, 47)
        Me.GroupBox12.TabIndex = 0
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Send Commands to Relay Bank: 1"
        '
        'scrollSetBank
        '
        Me.scrollSetBank.LargeChange = 1
        Me.scrollSetBank.Location = New System.Drawing.Point(9, 18)
        Me.scrollSetBank.Maximum = 32
        Me.scrollSetBank.Name = "scrollSetBank"
        Me.scrollSetBank.Size = New System.Drawing.Size(295, 19)
        Me.scrollSetBank.TabIndex = 1
        Me.scrollSetBank.Value = 1
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Interval = 2000
        '
        'timerUpdateTimer
        '
        Me.timerUpdateTimer.Interval = 500
        '
        'timerVIO65
        '
        Me.timerVIO65.Interval = 1000
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "event"
        Me.OpenFileDialog1.Filter = "Relay Timer Events(*.rte)|*.rte"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.FileName = "event"
        Me.SaveFileDialog1.Filter = "Relay Timer Events(*.rte)|*.rte"
        '
        'ALDAVO1
        '
        Me.ALDAVO1.BaudRate = 115200
        Me.ALDAVO1.IPAddress = "192.168.0.104"
        Me.ALDAVO1.IsTwoWay = True
        Me.ALDAVO1.Port = 2000
        Me.ALDAVO1.PortName = "COM4"
        Me.ALDAVO1.ReadTimeOut = 100
        Me.ALDAVO1.UsingComPort = True
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(225, 588)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(160, 13)
        Me.LinkLabel2.TabIndex = 465
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Taralist Series Quick Start Guide"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(5, 588)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(164, 13)
        Me.LinkLabel1.TabIndex = 464
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Reactor Series Quick Start Guide"
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Location = New System.Drawing.Point(451, 588)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(193, 13)
        Me.LinkLabel3.TabIndex = 466
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Hardware Reference Quick Start Guide"
        '
        'Reactor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1030, 610)
        Me.Controls.Add(Me.LinkLabel3)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.Config)
        Me.Controls.Add(Me.LinkLabel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Reactor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ALDAVO Configuration Utility"
        Me.Config.ResumeLayout(False)
        Me.DeviceInfo.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.Status.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Inputs.ResumeLayout(False)
        Me.Outputs.ResumeLayout(False)
        Me.EventDetails.ResumeLayout(False)
        Me.EventDetails.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        CType(Me.DefSecond, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.Override.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        CType(Me.IPivot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ADVANCED.ResumeLayout(False)
        Me.RelayTimerConfig.ResumeLayout(False)
        Me.RelayTimerConfig.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.groupEventToTrigger.ResumeLayout(False)
        Me.groupEventToTrigger.PerformLayout()
        Me.groupSelectTimerEvent.ResumeLayout(False)
        Me.groupSelectTimerEvent.PerformLayout()
        Me.groupCurrentEvent.ResumeLayout(False)
        Me.groupCurrentEvent.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.VIO65.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox21.ResumeLayout(False)
        Me.ProXRCommandSet.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
