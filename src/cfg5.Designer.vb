<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cfg5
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
        Me.BarCodePage = New System.Windows.Forms.TabPage
        Me.cmdDefault51 = New System.Windows.Forms.Button
        Me.fraCfg5_1 = New System.Windows.Forms.GroupBox
        Me.chkCode39 = New System.Windows.Forms.CheckBox
        Me.chkUPCEAN = New System.Windows.Forms.CheckBox
        Me.chkCodabar = New System.Windows.Forms.CheckBox
        Me.chkI2of5 = New System.Windows.Forms.CheckBox
        Me.chkCode128 = New System.Windows.Forms.CheckBox
        Me.chkCode93 = New System.Windows.Forms.CheckBox
        Me.TabCFG.SuspendLayout()
        Me.BarCodePage.SuspendLayout()
        Me.fraCfg5_1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabCFG
        '
        Me.TabCFG.Controls.Add(Me.BarCodePage)
        Me.TabCFG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabCFG.Location = New System.Drawing.Point(0, 0)
        Me.TabCFG.Name = "TabCFG"
        Me.TabCFG.SelectedIndex = 0
        Me.TabCFG.Size = New System.Drawing.Size(591, 395)
        Me.TabCFG.TabIndex = 0
        '
        'BarCodePage
        '
        Me.BarCodePage.Controls.Add(Me.cmdDefault51)
        Me.BarCodePage.Controls.Add(Me.fraCfg5_1)
        Me.BarCodePage.Location = New System.Drawing.Point(4, 22)
        Me.BarCodePage.Name = "BarCodePage"
        Me.BarCodePage.Padding = New System.Windows.Forms.Padding(3)
        Me.BarCodePage.Size = New System.Drawing.Size(583, 369)
        Me.BarCodePage.TabIndex = 0
        Me.BarCodePage.Text = "Bar Code"
        Me.BarCodePage.ToolTipText = "Bar code types the decoder reads"
        Me.BarCodePage.UseVisualStyleBackColor = True
        '
        'cmdDefault51
        '
        Me.cmdDefault51.Location = New System.Drawing.Point(215, 268)
        Me.cmdDefault51.Name = "cmdDefault51"
        Me.cmdDefault51.Size = New System.Drawing.Size(131, 36)
        Me.cmdDefault51.TabIndex = 1
        Me.cmdDefault51.Text = "Set Default"
        Me.cmdDefault51.UseVisualStyleBackColor = True
        '
        'fraCfg5_1
        '
        Me.fraCfg5_1.Controls.Add(Me.chkCode39)
        Me.fraCfg5_1.Controls.Add(Me.chkUPCEAN)
        Me.fraCfg5_1.Controls.Add(Me.chkCodabar)
        Me.fraCfg5_1.Controls.Add(Me.chkI2of5)
        Me.fraCfg5_1.Controls.Add(Me.chkCode128)
        Me.fraCfg5_1.Controls.Add(Me.chkCode93)
        Me.fraCfg5_1.Location = New System.Drawing.Point(67, 22)
        Me.fraCfg5_1.Name = "fraCfg5_1"
        Me.fraCfg5_1.Size = New System.Drawing.Size(429, 151)
        Me.fraCfg5_1.TabIndex = 0
        Me.fraCfg5_1.TabStop = False
        Me.fraCfg5_1.Text = "Enabled Bar Codes"
        '
        'chkCode39
        '
        Me.chkCode39.AutoSize = True
        Me.chkCode39.Location = New System.Drawing.Point(26, 36)
        Me.chkCode39.Name = "chkCode39"
        Me.chkCode39.TabIndex = 0
        Me.chkCode39.Text = "Code 39"
        '
        'chkUPCEAN
        '
        Me.chkUPCEAN.AutoSize = True
        Me.chkUPCEAN.Location = New System.Drawing.Point(26, 72)
        Me.chkUPCEAN.Name = "chkUPCEAN"
        Me.chkUPCEAN.TabIndex = 1
        Me.chkUPCEAN.Text = "UPC/EAN"
        '
        'chkCodabar
        '
        Me.chkCodabar.AutoSize = True
        Me.chkCodabar.Location = New System.Drawing.Point(26, 108)
        Me.chkCodabar.Name = "chkCodabar"
        Me.chkCodabar.TabIndex = 2
        Me.chkCodabar.Text = "Codabar"
        '
        'chkI2of5
        '
        Me.chkI2of5.AutoSize = True
        Me.chkI2of5.Location = New System.Drawing.Point(230, 36)
        Me.chkI2of5.Name = "chkI2of5"
        Me.chkI2of5.TabIndex = 3
        Me.chkI2of5.Text = "Interleaved 2 of 5"
        '
        'chkCode128
        '
        Me.chkCode128.AutoSize = True
        Me.chkCode128.Location = New System.Drawing.Point(230, 72)
        Me.chkCode128.Name = "chkCode128"
        Me.chkCode128.TabIndex = 4
        Me.chkCode128.Text = "Code 128"
        '
        'chkCode93
        '
        Me.chkCode93.AutoSize = True
        Me.chkCode93.Location = New System.Drawing.Point(230, 108)
        Me.chkCode93.Name = "chkCode93"
        Me.chkCode93.TabIndex = 5
        Me.chkCode93.Text = "Code 93"
        '
        'cfg5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(591, 395)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabCFG)
        Me.Name = "cfg5"
        Me.ShowInTaskbar = False
        Me.Text = "Bar Code and Others"
        Me.TabCFG.ResumeLayout(False)
        Me.BarCodePage.ResumeLayout(False)
        Me.fraCfg5_1.ResumeLayout(False)
        Me.fraCfg5_1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabCFG As System.Windows.Forms.TabControl
    Friend WithEvents BarCodePage As System.Windows.Forms.TabPage
    Friend WithEvents cmdDefault51 As System.Windows.Forms.Button
    Friend WithEvents fraCfg5_1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkCode39 As System.Windows.Forms.CheckBox
    Friend WithEvents chkUPCEAN As System.Windows.Forms.CheckBox
    Friend WithEvents chkCodabar As System.Windows.Forms.CheckBox
    Friend WithEvents chkI2of5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCode128 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCode93 As System.Windows.Forms.CheckBox
End Class
