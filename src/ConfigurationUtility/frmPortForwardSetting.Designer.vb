Namespace ConfigurationUtility
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPortForwardSetting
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
        Me.btnSet = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtExternalPort = New System.Windows.Forms.TextBox
        Me.txtDevicePort = New System.Windows.Forms.TextBox
        Me.txtDeviceIP = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'btnSet
        '
        Me.btnSet.Location = New System.Drawing.Point(40, 124)
        Me.btnSet.Name = "btnSet"
        Me.btnSet.Size = New System.Drawing.Size(193, 23)
        Me.btnSet.TabIndex = 0
        Me.btnSet.Text = "Set Port Forward"
        Me.btnSet.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(265, 124)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(83, 23)
        Me.btnExit.TabIndex = 0
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(37, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Device IP"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(37, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Device Port"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(37, 81)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "External Port"
        '
        'txtExternalPort
        '
        Me.txtExternalPort.Location = New System.Drawing.Point(133, 79)
        Me.txtExternalPort.Name = "txtExternalPort"
        Me.txtExternalPort.Size = New System.Drawing.Size(100, 20)
        Me.txtExternalPort.TabIndex = 2
        '
        'txtDevicePort
        '
        Me.txtDevicePort.Location = New System.Drawing.Point(133, 51)
        Me.txtDevicePort.Name = "txtDevicePort"
        Me.txtDevicePort.Size = New System.Drawing.Size(100, 20)
        Me.txtDevicePort.TabIndex = 2
        '
        'txtDeviceIP
        '
        Me.txtDeviceIP.Location = New System.Drawing.Point(133, 22)
        Me.txtDeviceIP.Name = "txtDeviceIP"
        Me.txtDeviceIP.Size = New System.Drawing.Size(164, 20)
        Me.txtDeviceIP.TabIndex = 2
        '
        'frmPortForwardSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(364, 164)
        Me.Controls.Add(Me.txtDeviceIP)
        Me.Controls.Add(Me.txtDevicePort)
        Me.Controls.Add(Me.txtExternalPort)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSet)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPortForwardSetting"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Port Forward Setting"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnSet As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtExternalPort As System.Windows.Forms.TextBox
    Friend WithEvents txtDevicePort As System.Windows.Forms.TextBox
    Friend WithEvents txtDeviceIP As System.Windows.Forms.TextBox
End Class
End Namespace
