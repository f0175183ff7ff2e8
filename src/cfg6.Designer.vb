<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cfg6
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabCFG = New System.Windows.Forms.TabControl
        Me.BeeperPage = New System.Windows.Forms.TabPage
        Me.cmdDefault61 = New System.Windows.Forms.Button
        Me.fraCfg6_1 = New System.Windows.Forms.GroupBox
        Me.optCfg61_0 = New System.Windows.Forms.RadioButton
        Me.optCfg61_1 = New System.Windows.Forms.RadioButton
        Me.fraCfg6_2 = New System.Windows.Forms.GroupBox
        Me.optCfg62_0 = New System.Windows.Forms.RadioButton
        Me.optCfg62_1 = New System.Windows.Forms.RadioButton
        Me.optCfg62_2 = New System.Windows.Forms.RadioButton
        Me.TabCFG.SuspendLayout()
        Me.BeeperPage.SuspendLayout()
        Me.fraCfg6_1.SuspendLayout()
        Me.fraCfg6_2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabCFG
        '
        Me.TabCFG.Controls.Add(Me.BeeperPage)
        Me.TabCFG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabCFG.Location = New System.Drawing.Point(0, 0)
        Me.TabCFG.Name = "TabCFG"
        Me.TabCFG.SelectedIndex = 0
        Me.TabCFG.Size = New System.Drawing.Size(591, 395)
        Me.TabCFG.TabIndex = 0
        '
        'BeeperPage
        '
        Me.BeeperPage.Controls.Add(Me.cmdDefault61)
        Me.BeeperPage.Controls.Add(Me.fraCfg6_1)
        Me.BeeperPage.Controls.Add(Me.fraCfg6_2)
        Me.BeeperPage.Location = New System.Drawing.Point(4, 22)
        Me.BeeperPage.Name = "BeeperPage"
        Me.BeeperPage.Padding = New System.Windows.Forms.Padding(3)
        Me.BeeperPage.Size = New System.Drawing.Size(583, 369)
        Me.BeeperPage.TabIndex = 0
        Me.BeeperPage.Text = "Beeper"
        Me.BeeperPage.ToolTipText = "Beep on good read and beeper tone"
        Me.BeeperPage.UseVisualStyleBackColor = True
        '
        'cmdDefault61
        '
        Me.cmdDefault61.Location = New System.Drawing.Point(215, 268)
        Me.cmdDefault61.Name = "cmdDefault61"
        Me.cmdDefault61.Size = New System.Drawing.Size(131, 36)
        Me.cmdDefault61.TabIndex = 2
        Me.cmdDefault61.Text = "Set Default"
        Me.cmdDefault61.UseVisualStyleBackColor = True
        '
        'fraCfg6_1
        '
        Me.fraCfg6_1.Controls.Add(Me.optCfg61_0)
        Me.fraCfg6_1.Controls.Add(Me.optCfg61_1)
        Me.fraCfg6_1.Location = New System.Drawing.Point(67, 22)
        Me.fraCfg6_1.Name = "fraCfg6_1"
        Me.fraCfg6_1.Size = New System.Drawing.Size(429, 90)
        Me.fraCfg6_1.TabIndex = 0
        Me.fraCfg6_1.TabStop = False
        Me.fraCfg6_1.Text = "Beep on Good Read"
        '
        'optCfg61_0
        '
        Me.optCfg61_0.AutoSize = True
        Me.optCfg61_0.Location = New System.Drawing.Point(26, 40)
        Me.optCfg61_0.Name = "optCfg61_0"
        Me.optCfg61_0.TabIndex = 0
        Me.optCfg61_0.Text = "Disable"
        '
        'optCfg61_1
        '
        Me.optCfg61_1.AutoSize = True
        Me.optCfg61_1.Location = New System.Drawing.Point(230, 40)
        Me.optCfg61_1.Name = "optCfg61_1"
        Me.optCfg61_1.TabIndex = 1
        Me.optCfg61_1.Text = "Enable"
        '
        'fraCfg6_2
        '
        Me.fraCfg6_2.Controls.Add(Me.optCfg62_0)
        Me.fraCfg6_2.Controls.Add(Me.optCfg62_1)
        Me.fraCfg6_2.Controls.Add(Me.optCfg62_2)
        Me.fraCfg6_2.Location = New System.Drawing.Point(67, 130)
        Me.fraCfg6_2.Name = "fraCfg6_2"
        Me.fraCfg6_2.Size = New System.Drawing.Size(429, 90)
        Me.fraCfg6_2.TabIndex = 1
        Me.fraCfg6_2.TabStop = False
        Me.fraCfg6_2.Text = "Beeper Tone"
        '
        'optCfg62_0
        '
        Me.optCfg62_0.AutoSize = True
        Me.optCfg62_0.Location = New System.Drawing.Point(26, 40)
        Me.optCfg62_0.Name = "optCfg62_0"
        Me.optCfg62_0.TabIndex = 0
        Me.optCfg62_0.Text = "Low"
        '
        'optCfg62_1
        '
        Me.optCfg62_1.AutoSize = True
        Me.optCfg62_1.Location = New System.Drawing.Point(160, 40)
        Me.optCfg62_1.Name = "optCfg62_1"
        Me.optCfg62_1.TabIndex = 1
        Me.optCfg62_1.Text = "Middle"
        '
        'optCfg62_2
        '
        Me.optCfg62_2.AutoSize = True
        Me.optCfg62_2.Location = New System.Drawing.Point(300, 40)
        Me.optCfg62_2.Name = "optCfg62_2"
        Me.optCfg62_2.TabIndex = 2
        Me.optCfg62_2.Text = "High"
        '
        'cfg6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(591, 395)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabCFG)
        Me.Name = "cfg6"
        Me.ShowInTaskbar = False
        Me.Text = "Miscellaneous"
        Me.TabCFG.ResumeLayout(False)
        Me.BeeperPage.ResumeLayout(False)
        Me.fraCfg6_1.ResumeLayout(False)
        Me.fraCfg6_1.PerformLayout()
        Me.fraCfg6_2.ResumeLayout(False)
        Me.fraCfg6_2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabCFG As System.Windows.Forms.TabControl
    Friend WithEvents BeeperPage As System.Windows.Forms.TabPage
    Friend WithEvents cmdDefault61 As System.Windows.Forms.Button
    Friend WithEvents fraCfg6_1 As System.Windows.Forms.GroupBox
    Friend WithEvents optCfg61_0 As System.Windows.Forms.RadioButton
    Friend WithEvents optCfg61_1 As System.Windows.Forms.RadioButton
    Friend WithEvents fraCfg6_2 As System.Windows.Forms.GroupBox
    Friend WithEvents optCfg62_0 As System.Windows.Forms.RadioButton
    Friend WithEvents optCfg62_1 As System.Windows.Forms.RadioButton
    Friend WithEvents optCfg62_2 As System.Windows.Forms.RadioButton
End Class
