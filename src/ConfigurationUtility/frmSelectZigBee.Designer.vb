Namespace ConfigurationUtility
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectZigBee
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
        Me.components = New System.ComponentModel.Container()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.btnSelect = New System.Windows.Forms.Button()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.txtSL = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnSetDestManually = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.BackgroundWorkerRefresh = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorkerSetDest = New System.ComponentModel.BackgroundWorker()
        Me.AldavoComponent1 = New ALDAVO.ALDAVOComponent(Me.components)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnATNR0 = New System.Windows.Forms.Button()
        Me.btnATNR1 = New System.Windows.Forms.Button()
        Me.BackgroundWorkerATNR = New System.ComponentModel.BackgroundWorker()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(16, 20)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(433, 251)
        Me.ListBox1.TabIndex = 0
        '
        'btnSelect
        '
        Me.btnSelect.Location = New System.Drawing.Point(301, 286)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(148, 28)
        Me.btnSelect.TabIndex = 1
        Me.btnSelect.Text = "Select Device"
        Me.btnSelect.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(16, 286)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(124, 28)
        Me.btnRefresh.TabIndex = 2
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'txtSL
        '
        Me.txtSL.Location = New System.Drawing.Point(125, 16)
        Me.txtSL.Name = "txtSL"
        Me.txtSL.Size = New System.Drawing.Size(138, 20)
        Me.txtSL.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Address : 0013A200 "
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnSetDestManually)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtSL)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 348)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(464, 55)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Select Manually"
        '
        'btnSetDestManually
        '
        Me.btnSetDestManually.Location = New System.Drawing.Point(301, 12)
        Me.btnSetDestManually.Name = "btnSetDestManually"
        Me.btnSetDestManually.Size = New System.Drawing.Size(148, 27)
        Me.btnSetDestManually.TabIndex = 5
        Me.btnSetDestManually.Text = "Set Destination Manually"
        Me.btnSetDestManually.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnRefresh)
        Me.GroupBox2.Controls.Add(Me.btnSelect)
        Me.GroupBox2.Controls.Add(Me.ListBox1)
        Me.GroupBox2.Location = New System.Drawing.Point(15, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(464, 330)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Search"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(15, 502)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(464, 27)
        Me.ProgressBar1.TabIndex = 7
        '
        'BackgroundWorkerRefresh
        '
        Me.BackgroundWorkerRefresh.WorkerReportsProgress = True
        '
        'BackgroundWorkerSetDest
        '
        Me.BackgroundWorkerSetDest.WorkerReportsProgress = True
        '
        'AldavoComponent1
        '
        Me.AldavoComponent1.BaudRate = 115200
        Me.AldavoComponent1.IPAddress = "192.168.0.104"
        Me.AldavoComponent1.IsTwoWay = True
        Me.AldavoComponent1.Port = 2101
        Me.AldavoComponent1.PortName = "COM4"
        Me.AldavoComponent1.ReadTimeOut = 100
        Me.AldavoComponent1.UsingComPort = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnATNR1)
        Me.GroupBox3.Controls.Add(Me.btnATNR0)
        Me.GroupBox3.Location = New System.Drawing.Point(15, 416)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(463, 62)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Reset Network"
        '
        'btnATNR0
        '
        Me.btnATNR0.Location = New System.Drawing.Point(16, 20)
        Me.btnATNR0.Name = "btnATNR0"
        Me.btnATNR0.Size = New System.Drawing.Size(123, 25)
        Me.btnATNR0.TabIndex = 0
        Me.btnATNR0.Text = "ATNR0"
        Me.btnATNR0.UseVisualStyleBackColor = True
        '
        'btnATNR1
        '
        Me.btnATNR1.Location = New System.Drawing.Point(158, 20)
        Me.btnATNR1.Name = "btnATNR1"
        Me.btnATNR1.Size = New System.Drawing.Size(123, 25)
        Me.btnATNR1.TabIndex = 0
        Me.btnATNR1.Text = "ATNR1"
        Me.btnATNR1.UseVisualStyleBackColor = True
        '
        'BackgroundWorkerATNR
        '
        Me.BackgroundWorkerATNR.WorkerReportsProgress = True
        '
        'frmSelectZigBee
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(494, 541)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSelectZigBee"
        Me.Text = "Select ZigBee"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents txtSL As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSetDestManually As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents BackgroundWorkerRefresh As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorkerSetDest As System.ComponentModel.BackgroundWorker
    Friend WithEvents AldavoComponent1 As ALDAVO.ALDAVOComponent
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnATNR1 As System.Windows.Forms.Button
    Friend WithEvents btnATNR0 As System.Windows.Forms.Button
    Friend WithEvents BackgroundWorkerATNR As System.ComponentModel.BackgroundWorker
End Class
End Namespace
