<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class magcfg6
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
        Me.MiscPage = New System.Windows.Forms.TabPage
        Me.cmdDefault61 = New System.Windows.Forms.Button
        Me.fraCfg6_1 = New System.Windows.Forms.GroupBox
        Me.chkTrack1 = New System.Windows.Forms.CheckBox
        Me.chkTrack2 = New System.Windows.Forms.CheckBox
        Me.chkTrack3 = New System.Windows.Forms.CheckBox
        Me.fraCfg6_2 = New System.Windows.Forms.GroupBox
        Me.lblPreamble = New System.Windows.Forms.Label
        Me.txtPreamble = New System.Windows.Forms.TextBox
        Me.lblPostamble = New System.Windows.Forms.Label
        Me.txtPostamble = New System.Windows.Forms.TextBox
        Me.TabCFG.SuspendLayout()
        Me.MiscPage.SuspendLayout()
        Me.fraCfg6_1.SuspendLayout()
        Me.fraCfg6_2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabCFG
        '
        Me.TabCFG.Controls.Add(Me.MiscPage)
        Me.TabCFG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabCFG.Location = New System.Drawing.Point(0, 0)
        Me.TabCFG.Name = "TabCFG"
        Me.TabCFG.SelectedIndex = 0
        Me.TabCFG.Size = New System.Drawing.Size(591, 395)
        Me.TabCFG.TabIndex = 0
        '
        'MiscPage
        '
        Me.MiscPage.Controls.Add(Me.cmdDefault61)
        Me.MiscPage.Controls.Add(Me.fraCfg6_1)
        Me.MiscPage.Controls.Add(Me.fraCfg6_2)
        Me.MiscPage.Location = New System.Drawing.Point(4, 22)
        Me.MiscPage.Name = "MiscPage"
        Me.MiscPage.Padding = New System.Windows.Forms.Padding(3)
        Me.MiscPage.Size = New System.Drawing.Size(583, 369)
        Me.MiscPage.TabIndex = 0
        Me.MiscPage.Text = "Miscellaneous"
        Me.MiscPage.ToolTipText = "Tracks sent, preamble and postamble"
        Me.MiscPage.UseVisualStyleBackColor = True
        '
        'cmdDefault61
        '
        Me.cmdDefault61.Location = New System.Drawing.Point(215, 290)
        Me.cmdDefault61.Name = "cmdDefault61"
        Me.cmdDefault61.Size = New System.Drawing.Size(131, 36)
        Me.cmdDefault61.TabIndex = 2
        Me.cmdDefault61.Text = "Set Default"
        Me.cmdDefault61.UseVisualStyleBackColor = True
        '
        'fraCfg6_1
        '
        Me.fraCfg6_1.Controls.Add(Me.chkTrack1)
        Me.fraCfg6_1.Controls.Add(Me.chkTrack2)
        Me.fraCfg6_1.Controls.Add(Me.chkTrack3)
        Me.fraCfg6_1.Location = New System.Drawing.Point(67, 22)
        Me.fraCfg6_1.Name = "fraCfg6_1"
        Me.fraCfg6_1.Size = New System.Drawing.Size(429, 80)
        Me.fraCfg6_1.TabIndex = 0
        Me.fraCfg6_1.TabStop = False
        Me.fraCfg6_1.Text = "Tracks Sent"
        '
        'chkTrack1
        '
        Me.chkTrack1.AutoSize = True
        Me.chkTrack1.Location = New System.Drawing.Point(26, 36)
        Me.chkTrack1.Name = "chkTrack1"
        Me.chkTrack1.TabIndex = 0
        Me.chkTrack1.Text = "Track 1"
        '
        'chkTrack2
        '
        Me.chkTrack2.AutoSize = True
        Me.chkTrack2.Location = New System.Drawing.Point(160, 36)
        Me.chkTrack2.Name = "chkTrack2"
        Me.chkTrack2.TabIndex = 1
        Me.chkTrack2.Text = "Track 2"
        '
        'chkTrack3
        '
        Me.chkTrack3.AutoSize = True
        Me.chkTrack3.Location = New System.Drawing.Point(300, 36)
        Me.chkTrack3.Name = "chkTrack3"
        Me.chkTrack3.TabIndex = 2
        Me.chkTrack3.Text = "Track 3"
        '
        'fraCfg6_2
        '
        Me.fraCfg6_2.Controls.Add(Me.lblPreamble)
        Me.fraCfg6_2.Controls.Add(Me.txtPreamble)
        Me.fraCfg6_2.Controls.Add(Me.lblPostamble)
        Me.fraCfg6_2.Controls.Add(Me.txtPostamble)
        Me.fraCfg6_2.Location = New System.Drawing.Point(67, 120)
        Me.fraCfg6_2.Name = "fraCfg6_2"
        Me.fraCfg6_2.Size = New System.Drawing.Size(429, 140)
        Me.fraCfg6_2.TabIndex = 1
        Me.fraCfg6_2.TabStop = False
        Me.fraCfg6_2.Text = "Preamble and Postamble (up to 8 characters)"
        '
        'lblPreamble
        '
        Me.lblPreamble.AutoSize = True
        Me.lblPreamble.Location = New System.Drawing.Point(26, 40)
        Me.lblPreamble.Name = "lblPreamble"
        Me.lblPreamble.TabIndex = 0
        Me.lblPreamble.Text = "Preamble:"
        '
        'txtPreamble
        '
        Me.txtPreamble.Location = New System.Drawing.Point(160, 36)
        Me.txtPreamble.MaxLength = 8
        Me.txtPreamble.Size = New System.Drawing.Size(150, 22)
        Me.txtPreamble.Name = "txtPreamble"
        Me.txtPreamble.TabIndex = 1
        '
        'lblPostamble
        '
        Me.lblPostamble.AutoSize = True
        Me.lblPostamble.Location = New System.Drawing.Point(26, 90)
        Me.lblPostamble.Name = "lblPostamble"
        Me.lblPostamble.TabIndex = 2
        Me.lblPostamble.Text = "Postamble:"
        '
        'txtPostamble
        '
        Me.txtPostamble.Location = New System.Drawing.Point(160, 86)
        Me.txtPostamble.MaxLength = 8
        Me.txtPostamble.Size = New System.Drawing.Size(150, 22)
        Me.txtPostamble.Name = "txtPostamble"
        Me.txtPostamble.TabIndex = 3
        '
        'magcfg6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(591, 395)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabCFG)
        Me.Name = "magcfg6"
        Me.ShowInTaskbar = False
        Me.Text = "Miscellaneous"
        Me.TabCFG.ResumeLayout(False)
        Me.MiscPage.ResumeLayout(False)
        Me.fraCfg6_1.ResumeLayout(False)
        Me.fraCfg6_1.PerformLayout()
        Me.fraCfg6_2.ResumeLayout(False)
        Me.fraCfg6_2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabCFG As System.Windows.Forms.TabControl
    Friend WithEvents MiscPage As System.Windows.Forms.TabPage
    Friend WithEvents cmdDefault61 As System.Windows.Forms.Button
    Friend WithEvents fraCfg6_1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkTrack1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTrack2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTrack3 As System.Windows.Forms.CheckBox
    Friend WithEvents fraCfg6_2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblPreamble As System.Windows.Forms.Label
    Friend WithEvents txtPreamble As System.Windows.Forms.TextBox
    Friend WithEvents lblPostamble As System.Windows.Forms.Label
    Friend WithEvents txtPostamble As System.Windows.Forms.TextBox
End Class
