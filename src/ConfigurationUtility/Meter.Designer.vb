Namespace ConfigurationUtility
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Meter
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
        Me.Button = New System.Windows.Forms.Button()
        Me.Level = New System.Windows.Forms.ProgressBar()
        Me.Label = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Button
        '
        Me.Button.Location = New System.Drawing.Point(0, 0)
        Me.Button.Name = "Button"
        Me.Button.Size = New System.Drawing.Size(82, 23)
        Me.Button.TabIndex = 0
        Me.Button.Text = "Read Pivot 1"
        Me.Button.UseVisualStyleBackColor = True
        '
        'Level
        '
        Me.Level.Location = New System.Drawing.Point(86, 1)
        Me.Level.Maximum = 255
        Me.Level.Name = "Level"
        Me.Level.Size = New System.Drawing.Size(296, 23)
        Me.Level.TabIndex = 1
        '
        'Label
        '
        Me.Label.BackColor = System.Drawing.Color.White
        Me.Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Label.Location = New System.Drawing.Point(388, 2)
        Me.Label.Name = "Label"
        Me.Label.Size = New System.Drawing.Size(65, 21)
        Me.Label.TabIndex = 2
        Me.Label.Text = "---"
        Me.Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Meter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Label)
        Me.Controls.Add(Me.Level)
        Me.Controls.Add(Me.Button)
        Me.Name = "Meter"
        Me.Size = New System.Drawing.Size(456, 24)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button As System.Windows.Forms.Button
    Friend WithEvents Level As System.Windows.Forms.ProgressBar
    Friend WithEvents Label As System.Windows.Forms.Label
End Class
End Namespace
