Namespace ConfigurationUtility
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutputConfiguration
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
        Me.RelayAssociation = New System.Windows.Forms.ComboBox
        Me.RelayAssociationB = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.RelayAssociation2 = New System.Windows.Forms.ComboBox
        Me.RelayAssociationB2 = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'RelayAssociation
        '
        Me.RelayAssociation.DropDownWidth = 350
        Me.RelayAssociation.FormattingEnabled = True
        Me.RelayAssociation.Items.AddRange(New Object() {"is Controlled by Input 1 Directly", "is Controlled by Input 2 Directly", "is Controlled by Input 3 Directly", "is Controlled by Input 4 Directly", "is Controlled by Input 5 Directly", "is Controlled by Input 6 Directly", "is Controlled by Input 7 Directly", "is Controlled by Input 8 Directly", "is On while Timer 1 is Active", "is On while Timer 2 is Active", "is On while Timer 3 is Active", "is On while Timer 4 is Active", "is On while Timer 5 is Active", "is On while Timer 6 is Active", "is On while Timer 7 is Active", "is On while Timer 8 is Active", "is Controlled by Rotation A", "is Controlled by Rotation B", "is Controlled by Rotation C", "is Controlled by Rotation D", "is Controlled by Rotation A while Timer 1 is Active", "is Controlled by Rotation A while Timer 2 is Active", "is Controlled by Rotation A while Timer 3 is Active", "is Controlled by Rotation A while Timer 4 is Active", "is Controlled by Rotation A while Timer 5 is Active", "is Controlled by Rotation A while Timer 6 is Active", "is Controlled by Rotation A while Timer 7 is Active", "is Controlled by Rotation A while Timer 8 is Active", "is Controlled by Rotation B while Timer 1 is Active", "is Controlled by Rotation B while Timer 2 is Active", "is Controlled by Rotation B while Timer 3 is Active", "is Controlled by Rotation B while Timer 4 is Active", "is Controlled by Rotation B while Timer 5 is Active", "is Controlled by Rotation B while Timer 6 is Active", "is Controlled by Rotation B while Timer 7 is Active", "is Controlled by Rotation B while Timer 8 is Active", "is Controlled by Rotation C while Timer 1 is Active", "is Controlled by Rotation C while Timer 2 is Active", "is Controlled by Rotation C while Timer 3 is Active", "is Controlled by Rotation C while Timer 4 is Active", "is Controlled by Rotation C while Timer 5 is Active", "is Controlled by Rotation C while Timer 6 is Active", "is Controlled by Rotation C while Timer 7 is Active", "is Controlled by Rotation C while Timer 8 is Active", "is Controlled by Rotation D while Timer 1 is Active", "is Controlled by Rotation D while Timer 2 is Active", "is Controlled by Rotation D while Timer 3 is Active", "is Controlled by Rotation D while Timer 4 is Active", "is Controlled by Rotation D while Timer 5 is Active", "is Controlled by Rotation D while Timer 6 is Active", "is Controlled by Rotation D while Timer 7 is Active", "is Controlled by Rotation D while Timer 8 is Active"})
        Me.RelayAssociation.Location = New System.Drawing.Point(72, 0)
        Me.RelayAssociation.Name = "RelayAssociation"
        Me.RelayAssociation.Size = New System.Drawing.Size(211, 21)
        Me.RelayAssociation.TabIndex = 0
        Me.RelayAssociation.Text = "is Associated with Input 1 Directly"
        '
        'RelayAssociationB
        '
        Me.RelayAssociationB.DropDownWidth = 250
        Me.RelayAssociationB.FormattingEnabled = True
        Me.RelayAssociationB.Location = New System.Drawing.Point(287, 0)
        Me.RelayAssociationB.Name = "RelayAssociationB"
        Me.RelayAssociationB.Size = New System.Drawing.Size(200, 21)
        Me.RelayAssociationB.TabIndex = 1
        Me.RelayAssociationB.Text = "Relay Matches Input"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(2, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 20)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Relay 1"
        '
        'RelayAssociation2
        '
        Me.RelayAssociation2.FormattingEnabled = True
        Me.RelayAssociation2.Items.AddRange(New Object() {"is Associated with Input 1 Directly", "is Associated with Input 2 Directly", "is Associated with Input 3 Directly", "is Associated with Input 4 Directly", "is Associated with Input 5 Directly", "is Associated with Input 6 Directly", "is Associated with Input 7 Directly", "is Associated with Input 8 Directly", "is Associated with Event Timer 1", "is Associated with Event Timer 2", "is Associated with Event Timer 3", "is Associated with Event Timer 4", "is Associated with Event Timer 5", "is Associated with Event Timer 6", "is Associated with Event Timer 7", "is Associated with Event Timer 8", "is Associated with Rotation A", "is Associated with Rotation B", "is Associated with Rotation C", "is Associated with Rotation D"})
        Me.RelayAssociation2.Location = New System.Drawing.Point(514, 0)
        Me.RelayAssociation2.Name = "RelayAssociation2"
        Me.RelayAssociation2.Size = New System.Drawing.Size(211, 21)
        Me.RelayAssociation2.TabIndex = 11
        Me.RelayAssociation2.Text = "is Associated with Input 1 Directly"
        Me.RelayAssociation2.Visible = False
        '
        'RelayAssociationB2
        '
        Me.RelayAssociationB2.DropDownWidth = 250
        Me.RelayAssociationB2.FormattingEnabled = True
        Me.RelayAssociationB2.Location = New System.Drawing.Point(731, 0)
        Me.RelayAssociationB2.Name = "RelayAssociationB2"
        Me.RelayAssociationB2.Size = New System.Drawing.Size(207, 21)
        Me.RelayAssociationB2.TabIndex = 12
        Me.RelayAssociationB2.Text = "Relay Matches Input"
        Me.RelayAssociationB2.Visible = False
        '
        'OutputConfiguration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.RelayAssociationB2)
        Me.Controls.Add(Me.RelayAssociation2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.RelayAssociationB)
        Me.Controls.Add(Me.RelayAssociation)
        Me.Name = "OutputConfiguration"
        Me.Size = New System.Drawing.Size(1004, 23)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RelayAssociation As System.Windows.Forms.ComboBox
    Friend WithEvents RelayAssociationB As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RelayAssociation2 As System.Windows.Forms.ComboBox
    Friend WithEvents RelayAssociationB2 As System.Windows.Forms.ComboBox

End Class
End Namespace
