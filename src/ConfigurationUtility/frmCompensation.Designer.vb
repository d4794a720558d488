Namespace ConfigurationUtility
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCompensation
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
        Me.lbTimeCompensation = New System.Windows.Forms.Label
        Me.HScrollBarTimeCompensation = New System.Windows.Forms.HScrollBar
        Me.CheckBoxSat = New System.Windows.Forms.CheckBox
        Me.CheckBoxFri = New System.Windows.Forms.CheckBox
        Me.CheckBoxThu = New System.Windows.Forms.CheckBox
        Me.CheckBoxWed = New System.Windows.Forms.CheckBox
        Me.CheckBoxTue = New System.Windows.Forms.CheckBox
        Me.CheckBoxMon = New System.Windows.Forms.CheckBox
        Me.CheckBoxSun = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lbTimeCompensation
        '
        Me.lbTimeCompensation.AutoSize = True
        Me.lbTimeCompensation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTimeCompensation.Location = New System.Drawing.Point(265, 128)
        Me.lbTimeCompensation.Name = "lbTimeCompensation"
        Me.lbTimeCompensation.Size = New System.Drawing.Size(16, 16)
        Me.lbTimeCompensation.TabIndex = 12
        Me.lbTimeCompensation.Text = "0"
        '
        'HScrollBarTimeCompensation
        '
        Me.HScrollBarTimeCompensation.LargeChange = 1
        Me.HScrollBarTimeCompensation.Location = New System.Drawing.Point(15, 151)
        Me.HScrollBarTimeCompensation.Maximum = 18
        Me.HScrollBarTimeCompensation.Name = "HScrollBarTimeCompensation"
        Me.HScrollBarTimeCompensation.Size = New System.Drawing.Size(353, 18)
        Me.HScrollBarTimeCompensation.TabIndex = 11
        Me.HScrollBarTimeCompensation.Value = 9
        '
        'CheckBoxSat
        '
        Me.CheckBoxSat.AutoSize = True
        Me.CheckBoxSat.Location = New System.Drawing.Point(335, 92)
        Me.CheckBoxSat.Name = "CheckBoxSat"
        Me.CheckBoxSat.Size = New System.Drawing.Size(42, 17)
        Me.CheckBoxSat.TabIndex = 9
        Me.CheckBoxSat.Text = "Sat"
        Me.CheckBoxSat.UseVisualStyleBackColor = True
        '
        'CheckBoxFri
        '
        Me.CheckBoxFri.AutoSize = True
        Me.CheckBoxFri.Location = New System.Drawing.Point(287, 93)
        Me.CheckBoxFri.Name = "CheckBoxFri"
        Me.CheckBoxFri.Size = New System.Drawing.Size(37, 17)
        Me.CheckBoxFri.TabIndex = 10
        Me.CheckBoxFri.Text = "Fri"
        Me.CheckBoxFri.UseVisualStyleBackColor = True
        '
        'CheckBoxThu
        '
        Me.CheckBoxThu.AutoSize = True
        Me.CheckBoxThu.Location = New System.Drawing.Point(236, 93)
        Me.CheckBoxThu.Name = "CheckBoxThu"
        Me.CheckBoxThu.Size = New System.Drawing.Size(45, 17)
        Me.CheckBoxThu.TabIndex = 8
        Me.CheckBoxThu.Text = "Thu"
        Me.CheckBoxThu.UseVisualStyleBackColor = True
        '
        'CheckBoxWed
        '
        Me.CheckBoxWed.AutoSize = True
        Me.CheckBoxWed.Location = New System.Drawing.Point(181, 93)
        Me.CheckBoxWed.Name = "CheckBoxWed"
        Me.CheckBoxWed.Size = New System.Drawing.Size(49, 17)
        Me.CheckBoxWed.TabIndex = 4
        Me.CheckBoxWed.Text = "Wed"
        Me.CheckBoxWed.UseVisualStyleBackColor = True
        '
        'CheckBoxTue
        '
        Me.CheckBoxTue.AutoSize = True
        Me.CheckBoxTue.Location = New System.Drawing.Point(125, 92)
        Me.CheckBoxTue.Name = "CheckBoxTue"
        Me.CheckBoxTue.Size = New System.Drawing.Size(45, 17)
        Me.CheckBoxTue.TabIndex = 7
        Me.CheckBoxTue.Text = "Tue"
        Me.CheckBoxTue.UseVisualStyleBackColor = True
        '
        'CheckBoxMon
        '
        Me.CheckBoxMon.AutoSize = True
        Me.CheckBoxMon.Location = New System.Drawing.Point(72, 93)
        Me.CheckBoxMon.Name = "CheckBoxMon"
        Me.CheckBoxMon.Size = New System.Drawing.Size(47, 17)
        Me.CheckBoxMon.TabIndex = 6
        Me.CheckBoxMon.Text = "Mon"
        Me.CheckBoxMon.UseVisualStyleBackColor = True
        '
        'CheckBoxSun
        '
        Me.CheckBoxSun.AutoSize = True
        Me.CheckBoxSun.Location = New System.Drawing.Point(21, 93)
        Me.CheckBoxSun.Name = "CheckBoxSun"
        Me.CheckBoxSun.Size = New System.Drawing.Size(45, 17)
        Me.CheckBoxSun.TabIndex = 5
        Me.CheckBoxSun.Text = "Sun"
        Me.CheckBoxSun.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(375, 47)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Add or Subtract Seconds on Selected Days of the Week to Compensate for Time Drift" & _
            ":"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(210, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Choose Days to Compensate for Time Drift:"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(236, 224)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(75, 224)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 14
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(235, 13)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Choose the Number of Seconds to Compensate:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 189)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(361, 13)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Time will Automatically Adjust at 12:00:30 AM  (00:00:30 on Selected Days)"
        '
        'frmCompensation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(410, 263)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbTimeCompensation)
        Me.Controls.Add(Me.HScrollBarTimeCompensation)
        Me.Controls.Add(Me.CheckBoxSat)
        Me.Controls.Add(Me.CheckBoxFri)
        Me.Controls.Add(Me.CheckBoxThu)
        Me.Controls.Add(Me.CheckBoxWed)
        Me.Controls.Add(Me.CheckBoxTue)
        Me.Controls.Add(Me.CheckBoxMon)
        Me.Controls.Add(Me.CheckBoxSun)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCompensation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Time Compensation"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbTimeCompensation As System.Windows.Forms.Label
    Friend WithEvents HScrollBarTimeCompensation As System.Windows.Forms.HScrollBar
    Friend WithEvents CheckBoxSat As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFri As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxThu As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWed As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTue As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMon As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSun As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
End Namespace
