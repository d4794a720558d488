Namespace ConfigurationUtility
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLCDScreen
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLCDScreen))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnSendText = New System.Windows.Forms.Button()
        Me.btnCursorLine4 = New System.Windows.Forms.Button()
        Me.btnCursorLine3 = New System.Windows.Forms.Button()
        Me.btnCursorLine2 = New System.Windows.Forms.Button()
        Me.btnCursorLine1 = New System.Windows.Forms.Button()
        Me.btnInitializeLcdDisplay = New System.Windows.Forms.Button()
        Me.btnSendLine4 = New System.Windows.Forms.Button()
        Me.btnSendLine3 = New System.Windows.Forms.Button()
        Me.btnSendLine2 = New System.Windows.Forms.Button()
        Me.btnSendLine1 = New System.Windows.Forms.Button()
        Me.TextBoxLine4 = New System.Windows.Forms.TextBox()
        Me.TextBoxLine3 = New System.Windows.Forms.TextBox()
        Me.TextBoxLine2 = New System.Windows.Forms.TextBox()
        Me.TextBoxLine1 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ApplyTo3 = New System.Windows.Forms.RadioButton()
        Me.ApplyTo2 = New System.Windows.Forms.RadioButton()
        Me.ApplyTo1 = New System.Windows.Forms.RadioButton()
        Me.btnScrollDisplayRight = New System.Windows.Forms.Button()
        Me.btnSetCursorToUnderscore = New System.Windows.Forms.Button()
        Me.btnScrollDisplayLeft = New System.Windows.Forms.Button()
        Me.btnUnblankDisplay = New System.Windows.Forms.Button()
        Me.btnMoveCursorToRight = New System.Windows.Forms.Button()
        Me.btnBlankDisplay = New System.Windows.Forms.Button()
        Me.btnMoveCursorToLeft = New System.Windows.Forms.Button()
        Me.btnSetCursorToBlinkingBlock = New System.Windows.Forms.Button()
        Me.btnHomeCursor = New System.Windows.Forms.Button()
        Me.btnClearScreen = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.HScrollBar3 = New System.Windows.Forms.HScrollBar()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.HScrollBar2 = New System.Windows.Forms.HScrollBar()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.btnSendText)
        Me.GroupBox1.Controls.Add(Me.btnCursorLine4)
        Me.GroupBox1.Controls.Add(Me.btnCursorLine3)
        Me.GroupBox1.Controls.Add(Me.btnCursorLine2)
        Me.GroupBox1.Controls.Add(Me.btnCursorLine1)
        Me.GroupBox1.Controls.Add(Me.btnInitializeLcdDisplay)
        Me.GroupBox1.Controls.Add(Me.btnSendLine4)
        Me.GroupBox1.Controls.Add(Me.btnSendLine3)
        Me.GroupBox1.Controls.Add(Me.btnSendLine2)
        Me.GroupBox1.Controls.Add(Me.btnSendLine1)
        Me.GroupBox1.Controls.Add(Me.TextBoxLine4)
        Me.GroupBox1.Controls.Add(Me.TextBoxLine3)
        Me.GroupBox1.Controls.Add(Me.TextBoxLine2)
        Me.GroupBox1.Controls.Add(Me.TextBoxLine1)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 11)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(752, 227)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Send Text To Display"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(29, 198)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(355, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "It is not possible to send more than 160 characters at a time to the display."
        '
        'btnSendText
        '
        Me.btnSendText.Location = New System.Drawing.Point(567, 153)
        Me.btnSendText.Name = "btnSendText"
        Me.btnSendText.Size = New System.Drawing.Size(75, 23)
        Me.btnSendText.TabIndex = 2
        Me.btnSendText.Text = "Send Text"
        Me.btnSendText.UseVisualStyleBackColor = True
        '
        'btnCursorLine4
        '
        Me.btnCursorLine4.Location = New System.Drawing.Point(454, 153)
        Me.btnCursorLine4.Name = "btnCursorLine4"
        Me.btnCursorLine4.Size = New System.Drawing.Size(84, 23)
        Me.btnCursorLine4.TabIndex = 2
        Me.btnCursorLine4.Text = "Cursor Line 4"
        Me.btnCursorLine4.UseVisualStyleBackColor = True
        '
        'btnCursorLine3
        '
        Me.btnCursorLine3.Location = New System.Drawing.Point(361, 153)
        Me.btnCursorLine3.Name = "btnCursorLine3"
        Me.btnCursorLine3.Size = New System.Drawing.Size(87, 23)
        Me.btnCursorLine3.TabIndex = 2
        Me.btnCursorLine3.Text = "Cursor Line 3"
        Me.btnCursorLine3.UseVisualStyleBackColor = True
        '
        'btnCursorLine2
        '
        Me.btnCursorLine2.Location = New System.Drawing.Point(272, 153)
        Me.btnCursorLine2.Name = "btnCursorLine2"
        Me.btnCursorLine2.Size = New System.Drawing.Size(83, 23)
        Me.btnCursorLine2.TabIndex = 2
        Me.btnCursorLine2.Text = "Cursor Line 2"
        Me.btnCursorLine2.UseVisualStyleBackColor = True
        '
        'btnCursorLine1
        '
        Me.btnCursorLine1.Location = New System.Drawing.Point(182, 153)
        Me.btnCursorLine1.Name = "btnCursorLine1"
        Me.btnCursorLine1.Size = New System.Drawing.Size(82, 23)
        Me.btnCursorLine1.TabIndex = 2
        Me.btnCursorLine1.Text = "Cursor Line 1"
        Me.btnCursorLine1.UseVisualStyleBackColor = True
        '
        'btnInitializeLcdDisplay
        '
        Me.btnInitializeLcdDisplay.Location = New System.Drawing.Point(29, 153)
        Me.btnInitializeLcdDisplay.Name = "btnInitializeLcdDisplay"
        Me.btnInitializeLcdDisplay.Size = New System.Drawing.Size(147, 23)
        Me.btnInitializeLcdDisplay.TabIndex = 2
        Me.btnInitializeLcdDisplay.Text = "Initialize LCD Display"
        Me.btnInitializeLcdDisplay.UseVisualStyleBackColor = True
        '
        'btnSendLine4
        '
        Me.btnSendLine4.Location = New System.Drawing.Point(659, 124)
        Me.btnSendLine4.Name = "btnSendLine4"
        Me.btnSendLine4.Size = New System.Drawing.Size(75, 23)
        Me.btnSendLine4.TabIndex = 1
        Me.btnSendLine4.Text = "Send Line 4"
        Me.btnSendLine4.UseVisualStyleBackColor = True
        '
        'btnSendLine3
        '
        Me.btnSendLine3.Location = New System.Drawing.Point(659, 92)
        Me.btnSendLine3.Name = "btnSendLine3"
        Me.btnSendLine3.Size = New System.Drawing.Size(75, 23)
        Me.btnSendLine3.TabIndex = 1
        Me.btnSendLine3.Text = "Send Line 3"
        Me.btnSendLine3.UseVisualStyleBackColor = True
        '
        'btnSendLine2
        '
        Me.btnSendLine2.Location = New System.Drawing.Point(659, 60)
        Me.btnSendLine2.Name = "btnSendLine2"
        Me.btnSendLine2.Size = New System.Drawing.Size(75, 23)
        Me.btnSendLine2.TabIndex = 1
        Me.btnSendLine2.Text = "Send Line 2"
        Me.btnSendLine2.UseVisualStyleBackColor = True
        '
        'btnSendLine1
        '
        Me.btnSendLine1.Location = New System.Drawing.Point(659, 28)
        Me.btnSendLine1.Name = "btnSendLine1"
        Me.btnSendLine1.Size = New System.Drawing.Size(75, 23)
        Me.btnSendLine1.TabIndex = 1
        Me.btnSendLine1.Text = "Send Line 1"
        Me.btnSendLine1.UseVisualStyleBackColor = True
        '
        'TextBoxLine4
        '
        Me.TextBoxLine4.Font = New System.Drawing.Font("Courier New", 15.75!)
        Me.TextBoxLine4.Location = New System.Drawing.Point(29, 121)
        Me.TextBoxLine4.Name = "TextBoxLine4"
        Me.TextBoxLine4.Size = New System.Drawing.Size(613, 31)
        Me.TextBoxLine4.TabIndex = 0
        Me.TextBoxLine4.Text = "          www.vendor-shop.example"
        '
        'TextBoxLine3
        '
        Me.TextBoxLine3.Font = New System.Drawing.Font("Courier New", 15.75!)
        Me.TextBoxLine3.Location = New System.Drawing.Point(29, 89)
        Me.TextBoxLine3.Name = "TextBoxLine3"
        Me.TextBoxLine3.Size = New System.Drawing.Size(613, 31)
        Me.TextBoxLine3.TabIndex = 0
        Me.TextBoxLine3.Text = "            www.vendor-site.example"
        '
        'TextBoxLine2
        '
        Me.TextBoxLine2.Font = New System.Drawing.Font("Courier New", 15.75!)
        Me.TextBoxLine2.Location = New System.Drawing.Point(29, 57)
        Me.TextBoxLine2.Name = "TextBoxLine2"
        Me.TextBoxLine2.Size = New System.Drawing.Size(613, 31)
        Me.TextBoxLine2.TabIndex = 0
        '
        'TextBoxLine1
        '
        Me.TextBoxLine1.Font = New System.Drawing.Font("Courier New", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxLine1.Location = New System.Drawing.Point(29, 25)
        Me.TextBoxLine1.Name = "TextBoxLine1"
        Me.TextBoxLine1.Size = New System.Drawing.Size(613, 31)
        Me.TextBoxLine1.TabIndex = 0
        Me.TextBoxLine1.Text = "        Example Hardware Maker   "
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ApplyTo3)
        Me.GroupBox2.Controls.Add(Me.ApplyTo2)
        Me.GroupBox2.Controls.Add(Me.ApplyTo1)
        Me.GroupBox2.Controls.Add(Me.btnScrollDisplayRight)
        Me.GroupBox2.Controls.Add(Me.btnSetCursorToUnderscore)
        Me.GroupBox2.Controls.Add(Me.btnScrollDisplayLeft)
        Me.GroupBox2.Controls.Add(Me.btnUnblankDisplay)
        Me.GroupBox2.Controls.Add(Me.btnMoveCursorToRight)
        Me.GroupBox2.Controls.Add(Me.btnBlankDisplay)
        Me.GroupBox2.Controls.Add(Me.btnMoveCursorToLeft)
        Me.GroupBox2.Controls.Add(Me.btnSetCursorToBlinkingBlock)
        Me.GroupBox2.Controls.Add(Me.btnHomeCursor)
        Me.GroupBox2.Controls.Add(Me.btnClearScreen)
        Me.GroupBox2.Location = New System.Drawing.Point(11, 244)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(752, 110)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Hardware LCD Commands: Commands Built Into the Character Display"
        '
        'ApplyTo3
        '
        Me.ApplyTo3.AutoSize = True
        Me.ApplyTo3.Checked = True
        Me.ApplyTo3.Location = New System.Drawing.Point(615, 65)
        Me.ApplyTo3.Name = "ApplyTo3"
        Me.ApplyTo3.Size = New System.Drawing.Size(130, 17)
        Me.ApplyTo3.TabIndex = 5
        Me.ApplyTo3.TabStop = True
        Me.ApplyTo3.Text = "Apply to Both Displays"
        Me.ApplyTo3.UseVisualStyleBackColor = True
        '
        'ApplyTo2
        '
        Me.ApplyTo2.AutoSize = True
        Me.ApplyTo2.Location = New System.Drawing.Point(615, 42)
        Me.ApplyTo2.Name = "ApplyTo2"
        Me.ApplyTo2.Size = New System.Drawing.Size(109, 17)
        Me.ApplyTo2.TabIndex = 4
        Me.ApplyTo2.Text = "Apply to Display 2"
        Me.ApplyTo2.UseVisualStyleBackColor = True
        '
        'ApplyTo1
        '
        Me.ApplyTo1.AutoSize = True
        Me.ApplyTo1.Location = New System.Drawing.Point(615, 19)
        Me.ApplyTo1.Name = "ApplyTo1"
        Me.ApplyTo1.Size = New System.Drawing.Size(109, 17)
        Me.ApplyTo1.TabIndex = 3
        Me.ApplyTo1.Text = "Apply to Display 1"
        Me.ApplyTo1.UseVisualStyleBackColor = True
        '
        'btnScrollDisplayRight
        '
        Me.btnScrollDisplayRight.Location = New System.Drawing.Point(496, 60)
        Me.btnScrollDisplayRight.Name = "btnScrollDisplayRight"
        Me.btnScrollDisplayRight.Size = New System.Drawing.Size(110, 34)
        Me.btnScrollDisplayRight.TabIndex = 0
        Me.btnScrollDisplayRight.Text = "Scroll Display Right (All Lines)"
        Me.btnScrollDisplayRight.UseVisualStyleBackColor = True
        '
        'btnSetCursorToUnderscore
        '
        Me.btnSetCursorToUnderscore.Location = New System.Drawing.Point(496, 20)
        Me.btnSetCursorToUnderscore.Name = "btnSetCursorToUnderscore"
        Me.btnSetCursorToUnderscore.Size = New System.Drawing.Size(110, 34)
        Me.btnSetCursorToUnderscore.TabIndex = 0
        Me.btnSetCursorToUnderscore.Text = "Set Cursor to Underscore"
        Me.btnSetCursorToUnderscore.UseVisualStyleBackColor = True
        '
        'btnScrollDisplayLeft
        '
        Me.btnScrollDisplayLeft.Location = New System.Drawing.Point(380, 60)
        Me.btnScrollDisplayLeft.Name = "btnScrollDisplayLeft"
        Me.btnScrollDisplayLeft.Size = New System.Drawing.Size(110, 34)
        Me.btnScrollDisplayLeft.TabIndex = 0
        Me.btnScrollDisplayLeft.Text = "Scroll Display Left (All Lines)"
        Me.btnScrollDisplayLeft.UseVisualStyleBackColor = True
        '
        'btnUnblankDisplay
        '
        Me.btnUnblankDisplay.Location = New System.Drawing.Point(380, 20)
        Me.btnUnblankDisplay.Name = "btnUnblankDisplay"
        Me.btnUnblankDisplay.Size = New System.Drawing.Size(110, 34)
        Me.btnUnblankDisplay.TabIndex = 0
        Me.btnUnblankDisplay.Text = "Unblank Display Turn Off Cursor"
        Me.btnUnblankDisplay.UseVisualStyleBackColor = True
        '
        'btnMoveCursorToRight
        '
        Me.btnMoveCursorToRight.Location = New System.Drawing.Point(264, 60)
        Me.btnMoveCursorToRight.Name = "btnMoveCursorToRight"
        Me.btnMoveCursorToRight.Size = New System.Drawing.Size(110, 34)
        Me.btnMoveCursorToRight.TabIndex = 0
        Me.btnMoveCursorToRight.Text = "Move Cursor to the Right"
        Me.btnMoveCursorToRight.UseVisualStyleBackColor = True
        '
        'btnBlankDisplay
        '
        Me.btnBlankDisplay.Location = New System.Drawing.Point(264, 20)
        Me.btnBlankDisplay.Name = "btnBlankDisplay"
        Me.btnBlankDisplay.Size = New System.Drawing.Size(110, 34)
        Me.btnBlankDisplay.TabIndex = 0
        Me.btnBlankDisplay.Text = "Blank Display"
        Me.btnBlankDisplay.UseVisualStyleBackColor = True
        '
        'btnMoveCursorToLeft
        '
        Me.btnMoveCursorToLeft.Location = New System.Drawing.Point(148, 60)
        Me.btnMoveCursorToLeft.Name = "btnMoveCursorToLeft"
        Me.btnMoveCursorToLeft.Size = New System.Drawing.Size(110, 34)
        Me.btnMoveCursorToLeft.TabIndex = 0
        Me.btnMoveCursorToLeft.Text = "Move Cursor to the Left"
        Me.btnMoveCursorToLeft.UseVisualStyleBackColor = True
        '
        'btnSetCursorToBlinkingBlock
        '
        Me.btnSetCursorToBlinkingBlock.Location = New System.Drawing.Point(32, 60)
        Me.btnSetCursorToBlinkingBlock.Name = "btnSetCursorToBlinkingBlock"
        Me.btnSetCursorToBlinkingBlock.Size = New System.Drawing.Size(110, 34)
        Me.btnSetCursorToBlinkingBlock.TabIndex = 0
        Me.btnSetCursorToBlinkingBlock.Text = "Set Cursor to Blinking Block"
        Me.btnSetCursorToBlinkingBlock.UseVisualStyleBackColor = True
        '
        'btnHomeCursor
        '
        Me.btnHomeCursor.Location = New System.Drawing.Point(148, 20)
        Me.btnHomeCursor.Name = "btnHomeCursor"
        Me.btnHomeCursor.Size = New System.Drawing.Size(110, 34)
        Me.btnHomeCursor.TabIndex = 0
        Me.btnHomeCursor.Text = "Home Cursor"
        Me.btnHomeCursor.UseVisualStyleBackColor = True
        '
        'btnClearScreen
        '
        Me.btnClearScreen.Location = New System.Drawing.Point(32, 20)
        Me.btnClearScreen.Name = "btnClearScreen"
        Me.btnClearScreen.Size = New System.Drawing.Size(110, 34)
        Me.btnClearScreen.TabIndex = 0
        Me.btnClearScreen.Text = "Clear Screen"
        Me.btnClearScreen.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.GroupBox5)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 360)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(752, 140)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "LCD Parameters"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(413, 41)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 16)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "0"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(508, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(197, 85)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.HScrollBar3)
        Me.GroupBox5.Location = New System.Drawing.Point(29, 76)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(461, 51)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Contrast"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(384, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 16)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "0"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HScrollBar3
        '
        Me.HScrollBar3.LargeChange = 1
        Me.HScrollBar3.Location = New System.Drawing.Point(9, 16)
        Me.HScrollBar3.Maximum = 255
        Me.HScrollBar3.Name = "HScrollBar3"
        Me.HScrollBar3.Size = New System.Drawing.Size(372, 22)
        Me.HScrollBar3.TabIndex = 1
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.HScrollBar2)
        Me.GroupBox4.Location = New System.Drawing.Point(29, 19)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(461, 51)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Brightness"
        '
        'HScrollBar2
        '
        Me.HScrollBar2.LargeChange = 1
        Me.HScrollBar2.Location = New System.Drawing.Point(9, 16)
        Me.HScrollBar2.Maximum = 255
        Me.HScrollBar2.Name = "HScrollBar2"
        Me.HScrollBar2.Size = New System.Drawing.Size(372, 22)
        Me.HScrollBar2.TabIndex = 1
        '
        'frmLCDScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(774, 511)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLCDScreen"
        Me.Text = "LCD Screen"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSendText As System.Windows.Forms.Button
    Friend WithEvents btnCursorLine4 As System.Windows.Forms.Button
    Friend WithEvents btnCursorLine3 As System.Windows.Forms.Button
    Friend WithEvents btnCursorLine2 As System.Windows.Forms.Button
    Friend WithEvents btnCursorLine1 As System.Windows.Forms.Button
    Friend WithEvents btnInitializeLcdDisplay As System.Windows.Forms.Button
    Friend WithEvents btnSendLine4 As System.Windows.Forms.Button
    Friend WithEvents btnSendLine3 As System.Windows.Forms.Button
    Friend WithEvents btnSendLine2 As System.Windows.Forms.Button
    Friend WithEvents btnSendLine1 As System.Windows.Forms.Button
    Friend WithEvents TextBoxLine4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLine3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLine2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLine1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnScrollDisplayRight As System.Windows.Forms.Button
    Friend WithEvents btnSetCursorToUnderscore As System.Windows.Forms.Button
    Friend WithEvents btnScrollDisplayLeft As System.Windows.Forms.Button
    Friend WithEvents btnUnblankDisplay As System.Windows.Forms.Button
    Friend WithEvents btnMoveCursorToRight As System.Windows.Forms.Button
    Friend WithEvents btnBlankDisplay As System.Windows.Forms.Button
    Friend WithEvents btnMoveCursorToLeft As System.Windows.Forms.Button
    Friend WithEvents btnSetCursorToBlinkingBlock As System.Windows.Forms.Button
    Friend WithEvents btnHomeCursor As System.Windows.Forms.Button
    Friend WithEvents btnClearScreen As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents HScrollBar3 As System.Windows.Forms.HScrollBar
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents HScrollBar2 As System.Windows.Forms.HScrollBar
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ApplyTo3 As System.Windows.Forms.RadioButton
    Friend WithEvents ApplyTo2 As System.Windows.Forms.RadioButton
    Friend WithEvents ApplyTo1 As System.Windows.Forms.RadioButton
End Class
End Namespace
