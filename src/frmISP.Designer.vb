<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmISP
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
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtFile = New System.Windows.Forms.TextBox
        Me.cmdBrowse = New System.Windows.Forms.Button
        Me.cmdProgram = New System.Windows.Forms.Button
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.CmDlgOpen = New System.Windows.Forms.OpenFileDialog
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Name = "Label1"
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(200, 20)
        Me.Label1.Text = "In-System Programming"
        '
        'Label2
        '
        Me.Label2.Name = "Label2"
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(40, 84)
        Me.Label2.Text = "Firmware file:"
        '
        'txtFile
        '
        Me.txtFile.Name = "txtFile"
        Me.txtFile.Location = New System.Drawing.Point(130, 80)
        Me.txtFile.ReadOnly = True
        Me.txtFile.Size = New System.Drawing.Size(300, 22)
        Me.txtFile.TabIndex = 0
        '
        'cmdBrowse
        '
        Me.cmdBrowse.Name = "cmdBrowse"
        Me.cmdBrowse.Location = New System.Drawing.Point(440, 76)
        Me.cmdBrowse.Size = New System.Drawing.Size(100, 30)
        Me.cmdBrowse.TabIndex = 1
        Me.cmdBrowse.Text = "&Browse..."
        Me.cmdBrowse.UseVisualStyleBackColor = True
        '
        'cmdProgram
        '
        Me.cmdProgram.Name = "cmdProgram"
        Me.cmdProgram.Enabled = False
        Me.cmdProgram.Location = New System.Drawing.Point(240, 140)
        Me.cmdProgram.Size = New System.Drawing.Size(100, 30)
        Me.cmdProgram.TabIndex = 2
        Me.cmdProgram.Text = "&Program"
        Me.cmdProgram.UseVisualStyleBackColor = True
        '
        'CmDlgOpen
        '
        Me.CmDlgOpen.CheckFileExists = True
        Me.CmDlgOpen.Filter = "Firmware Files(*.*)|*.*"
        '
        'frmISP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(591, 395)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtFile)
        Me.Controls.Add(Me.cmdBrowse)
        Me.Controls.Add(Me.cmdProgram)
        Me.ControlBox = False
        Me.Name = "frmISP"
        Me.ShowInTaskbar = False
        Me.Text = "ISP"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtFile As System.Windows.Forms.TextBox
    Friend WithEvents cmdBrowse As System.Windows.Forms.Button
    Friend WithEvents cmdProgram As System.Windows.Forms.Button
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents CmDlgOpen As System.Windows.Forms.OpenFileDialog
End Class
