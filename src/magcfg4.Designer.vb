<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class magcfg4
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
        Me.CommPage = New System.Windows.Forms.TabPage
        Me.cmdDefault41 = New System.Windows.Forms.Button
        Me.fraCfg4_1 = New System.Windows.Forms.GroupBox
        Me.optCfg4_1_0 = New System.Windows.Forms.RadioButton
        Me.optCfg4_1_1 = New System.Windows.Forms.RadioButton
        Me.optCfg4_1_2 = New System.Windows.Forms.RadioButton
        Me.optCfg4_1_3 = New System.Windows.Forms.RadioButton
        Me.fraCfg4_2 = New System.Windows.Forms.GroupBox
        Me.optCfg4_2_0 = New System.Windows.Forms.RadioButton
        Me.optCfg4_2_1 = New System.Windows.Forms.RadioButton
        Me.optCfg4_2_2 = New System.Windows.Forms.RadioButton
        Me.optCfg4_2_3 = New System.Windows.Forms.RadioButton
        Me.TabCFG.SuspendLayout()
        Me.CommPage.SuspendLayout()
        Me.fraCfg4_1.SuspendLayout()
        Me.fraCfg4_2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabCFG
        '
        Me.TabCFG.Controls.Add(Me.CommPage)
        Me.TabCFG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabCFG.Location = New System.Drawing.Point(0, 0)
        Me.TabCFG.Name = "TabCFG"
        Me.TabCFG.SelectedIndex = 0
        Me.TabCFG.Size = New System.Drawing.Size(591, 395)
        Me.TabCFG.TabIndex = 0
        '
        'CommPage
        '
        Me.CommPage.Controls.Add(Me.cmdDefault41)
        Me.CommPage.Controls.Add(Me.fraCfg4_1)
        Me.CommPage.Controls.Add(Me.fraCfg4_2)
        Me.CommPage.Location = New System.Drawing.Point(4, 22)
        Me.CommPage.Name = "CommPage"
        Me.CommPage.Padding = New System.Windows.Forms.Padding(3)
        Me.CommPage.Size = New System.Drawing.Size(583, 369)
        Me.CommPage.TabIndex = 0
        Me.CommPage.Text = "Communication"
        Me.CommPage.ToolTipText = "Baud rate and terminator of the magnetic card reader"
        Me.CommPage.UseVisualStyleBackColor = True
        '
        'cmdDefault41
        '
        Me.cmdDefault41.Location = New System.Drawing.Point(215, 290)
        Me.cmdDefault41.Name = "cmdDefault41"
        Me.cmdDefault41.Size = New System.Drawing.Size(131, 36)
        Me.cmdDefault41.TabIndex = 2
        Me.cmdDefault41.Text = "Set Default"
        Me.cmdDefault41.UseVisualStyleBackColor = True
        '
        'fraCfg4_1
        '
        Me.fraCfg4_1.Controls.Add(Me.optCfg4_1_0)
        Me.fraCfg4_1.Controls.Add(Me.optCfg4_1_1)
        Me.fraCfg4_1.Controls.Add(Me.optCfg4_1_2)
        Me.fraCfg4_1.Controls.Add(Me.optCfg4_1_3)
        Me.fraCfg4_1.Location = New System.Drawing.Point(67, 22)
        Me.fraCfg4_1.Name = "fraCfg4_1"
        Me.fraCfg4_1.Size = New System.Drawing.Size(429, 110)
        Me.fraCfg4_1.TabIndex = 0
        Me.fraCfg4_1.TabStop = False
        Me.fraCfg4_1.Text = "Baud Rate"
        '
        'optCfg4_1_0
        '
        Me.optCfg4_1_0.AutoSize = True
        Me.optCfg4_1_0.Location = New System.Drawing.Point(26, 36)
        Me.optCfg4_1_0.Name = "optCfg4_1_0"
        Me.optCfg4_1_0.TabIndex = 0
        Me.optCfg4_1_0.Text = "2400"
        '
        'optCfg4_1_1
        '
        Me.optCfg4_1_1.AutoSize = True
        Me.optCfg4_1_1.Location = New System.Drawing.Point(230, 36)
        Me.optCfg4_1_1.Name = "optCfg4_1_1"
        Me.optCfg4_1_1.TabIndex = 1
        Me.optCfg4_1_1.Text = "4800"
        '
        'optCfg4_1_2
        '
        Me.optCfg4_1_2.AutoSize = True
        Me.optCfg4_1_2.Location = New System.Drawing.Point(26, 72)
        Me.optCfg4_1_2.Name = "optCfg4_1_2"
        Me.optCfg4_1_2.TabIndex = 2
        Me.optCfg4_1_2.Text = "9600"
        '
        'optCfg4_1_3
        '
        Me.optCfg4_1_3.AutoSize = True
        Me.optCfg4_1_3.Location = New System.Drawing.Point(230, 72)
        Me.optCfg4_1_3.Name = "optCfg4_1_3"
        Me.optCfg4_1_3.TabIndex = 3
        Me.optCfg4_1_3.Text = "19200"
        '
        'fraCfg4_2
        '
        Me.fraCfg4_2.Controls.Add(Me.optCfg4_2_0)
        Me.fraCfg4_2.Controls.Add(Me.optCfg4_2_1)
        Me.fraCfg4_2.Controls.Add(Me.optCfg4_2_2)
        Me.fraCfg4_2.Controls.Add(Me.optCfg4_2_3)
        Me.fraCfg4_2.Location = New System.Drawing.Point(67, 150)
        Me.fraCfg4_2.Name = "fraCfg4_2"
        Me.fraCfg4_2.Size = New System.Drawing.Size(429, 110)
        Me.fraCfg4_2.TabIndex = 1
        Me.fraCfg4_2.TabStop = False
        Me.fraCfg4_2.Text = "Terminator"
        '
        'optCfg4_2_0
        '
        Me.optCfg4_2_0.AutoSize = True
        Me.optCfg4_2_0.Location = New System.Drawing.Point(26, 36)
        Me.optCfg4_2_0.Name = "optCfg4_2_0"
        Me.optCfg4_2_0.TabIndex = 0
        Me.optCfg4_2_0.Text = "CR"
        '
        'optCfg4_2_1
        '
        Me.optCfg4_2_1.AutoSize = True
        Me.optCfg4_2_1.Location = New System.Drawing.Point(230, 36)
        Me.optCfg4_2_1.Name = "optCfg4_2_1"
        Me.optCfg4_2_1.TabIndex = 1
        Me.optCfg4_2_1.Text = "LF"
        '
        'optCfg4_2_2
        '
        Me.optCfg4_2_2.AutoSize = True
        Me.optCfg4_2_2.Location = New System.Drawing.Point(26, 72)
        Me.optCfg4_2_2.Name = "optCfg4_2_2"
        Me.optCfg4_2_2.TabIndex = 2
        Me.optCfg4_2_2.Text = "CR+LF"
        '
        'optCfg4_2_3
        '
        Me.optCfg4_2_3.AutoSize = True
        Me.optCfg4_2_3.Location = New System.Drawing.Point(230, 72)
        Me.optCfg4_2_3.Name = "optCfg4_2_3"
        Me.optCfg4_2_3.TabIndex = 3
        Me.optCfg4_2_3.Text = "None"
        '
        'magcfg4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(591, 395)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabCFG)
        Me.Name = "magcfg4"
        Me.ShowInTaskbar = False
        Me.Text = "Communication"
        Me.TabCFG.ResumeLayout(False)
        Me.CommPage.ResumeLayout(False)
        Me.fraCfg4_1.ResumeLayout(False)
        Me.fraCfg4_1.PerformLayout()
        Me.fraCfg4_2.ResumeLayout(False)
        Me.fraCfg4_2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabCFG As System.Windows.Forms.TabControl
    Friend WithEvents CommPage As System.Windows.Forms.TabPage
    Friend WithEvents cmdDefault41 As System.Windows.Forms.Button
    Friend WithEvents fraCfg4_1 As System.Windows.Forms.GroupBox
    Friend WithEvents optCfg4_1_0 As System.Windows.Forms.RadioButton
    Friend WithEvents optCfg4_1_1 As System.Windows.Forms.RadioButton
    Friend WithEvents optCfg4_1_2 As System.Windows.Forms.RadioButton
    Friend WithEvents optCfg4_1_3 As System.Windows.Forms.RadioButton
    Friend WithEvents fraCfg4_2 As System.Windows.Forms.GroupBox
    Friend WithEvents optCfg4_2_0 As System.Windows.Forms.RadioButton
    Friend WithEvents optCfg4_2_1 As System.Windows.Forms.RadioButton
    Friend WithEvents optCfg4_2_2 As System.Windows.Forms.RadioButton
    Friend WithEvents optCfg4_2_3 As System.Windows.Forms.RadioButton
End Class
