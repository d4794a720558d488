Namespace ConfigurationUtility
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AnalogPivot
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
        Me.Analog = New System.Windows.Forms.ProgressBar()
        Me.AnalogLabel = New System.Windows.Forms.Label()
        Me.PivotLabel = New System.Windows.Forms.Label()
        Me.Pivot = New System.Windows.Forms.ProgressBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Analog
        '
        Me.Analog.Location = New System.Drawing.Point(125, 3)
        Me.Analog.Maximum = 255
        Me.Analog.Name = "Analog"
        Me.Analog.Size = New System.Drawing.Size(321, 23)
        Me.Analog.Step = 0
        Me.Analog.TabIndex = 0
        '
        'AnalogLabel
        '
        Me.AnalogLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnalogLabel.Location = New System.Drawing.Point(3, 6)
        Me.AnalogLabel.Name = "AnalogLabel"
        Me.AnalogLabel.Size = New System.Drawing.Size(116, 20)
        Me.AnalogLabel.TabIndex = 10
        Me.AnalogLabel.Text = "Analog Input 1"
        '
        'PivotLabel
        '
        Me.PivotLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PivotLabel.Location = New System.Drawing.Point(506, 7)
        Me.PivotLabel.Name = "PivotLabel"
        Me.PivotLabel.Size = New System.Drawing.Size(116, 20)
        Me.PivotLabel.TabIndex = 11
        Me.PivotLabel.Text = "Pivot 1 Position"
        '
        'Pivot
        '
        Me.Pivot.Location = New System.Drawing.Point(628, 3)
        Me.Pivot.Maximum = 255
        Me.Pivot.Name = "Pivot"
        Me.Pivot.Size = New System.Drawing.Size(321, 24)
        Me.Pivot.Step = 0
        Me.Pivot.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(449, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 18)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "255/255"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(952, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 17)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "255"
        '
        'AnalogPivot
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.AnalogLabel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Analog)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Pivot)
        Me.Controls.Add(Me.PivotLabel)
        Me.Name = "AnalogPivot"
        Me.Size = New System.Drawing.Size(991, 29)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Analog As System.Windows.Forms.ProgressBar
    Friend WithEvents AnalogLabel As System.Windows.Forms.Label
    Friend WithEvents PivotLabel As System.Windows.Forms.Label
    Friend WithEvents Pivot As System.Windows.Forms.ProgressBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
End Namespace
