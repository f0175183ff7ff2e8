<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReadMemory
    Inherits System.Windows.Forms.Form

    'Form覆寫 Dispose 以清除元件清單。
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

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New System.Windows.Forms.Label
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.CmdRead = New System.Windows.Forms.Button
        Me.cmdClear = New System.Windows.Forms.Button
        Me.CmdDisplay = New System.Windows.Forms.Button
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdSaveAs = New System.Windows.Forms.Button
        Me.CmdClose = New System.Windows.Forms.Button
        Me.CmDlg1Save = New System.Windows.Forms.SaveFileDialog
        Me.Text1 = New System.Windows.Forms.TextBox
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.optStopbits_1 = New System.Windows.Forms.RadioButton
        Me.optStopbits_0 = New System.Windows.Forms.RadioButton
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.optDatabits_1 = New System.Windows.Forms.RadioButton
        Me.optDatabits_0 = New System.Windows.Forms.RadioButton
        Me.FraPort = New System.Windows.Forms.GroupBox
        Me.OptPort_3 = New System.Windows.Forms.RadioButton
        Me.OptPort_2 = New System.Windows.Forms.RadioButton
        Me.OptPort_1 = New System.Windows.Forms.RadioButton
        Me.OptPort_0 = New System.Windows.Forms.RadioButton
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.optBaud_4 = New System.Windows.Forms.RadioButton
        Me.optBaud_3 = New System.Windows.Forms.RadioButton
        Me.optBaud_2 = New System.Windows.Forms.RadioButton
        Me.optBaud_1 = New System.Windows.Forms.RadioButton
        Me.optBaud_0 = New System.Windows.Forms.RadioButton
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.OptMode_0 = New System.Windows.Forms.RadioButton
        Me.OptMode_1 = New System.Windows.Forms.RadioButton
        Me.TxtMemory = New System.Windows.Forms.TextBox
        Me.Frame3.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.FraPort.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("新細明體", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label1.Location = New System.Drawing.Point(198, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(198, 19)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Read Decoder Memory"
        '
        'CmdRead
        '
        Me.CmdRead.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.CmdRead.Location = New System.Drawing.Point(13, 335)
        Me.CmdRead.Name = "CmdRead"
        Me.CmdRead.Size = New System.Drawing.Size(101, 33)
        Me.CmdRead.TabIndex = 3
        Me.CmdRead.Text = "&Read Memory"
        Me.CmdRead.UseVisualStyleBackColor = True
        '
        'cmdClear
        '
        Me.cmdClear.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.cmdClear.Location = New System.Drawing.Point(120, 335)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(101, 33)
        Me.cmdClear.TabIndex = 4
        Me.cmdClear.Text = "&Clear Memory"
        Me.cmdClear.UseVisualStyleBackColor = True
        '
        'CmdDisplay
        '
        Me.CmdDisplay.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.CmdDisplay.Location = New System.Drawing.Point(227, 335)
        Me.CmdDisplay.Name = "CmdDisplay"
        Me.CmdDisplay.Size = New System.Drawing.Size(101, 33)
        Me.CmdDisplay.TabIndex = 5
        Me.CmdDisplay.Text = "&Option"
        Me.CmdDisplay.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(349, 335)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(74, 33)
        Me.cmdSave.TabIndex = 6
        Me.cmdSave.Text = "&Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdSaveAs
        '
        Me.cmdSaveAs.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.cmdSaveAs.Location = New System.Drawing.Point(429, 335)
        Me.cmdSaveAs.Name = "cmdSaveAs"
        Me.cmdSaveAs.Size = New System.Drawing.Size(74, 33)
        Me.cmdSaveAs.TabIndex = 7
        Me.cmdSaveAs.Text = "Save &As"
        Me.cmdSaveAs.UseVisualStyleBackColor = True
        '
        'CmdClose
        '
        Me.CmdClose.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.CmdClose.Location = New System.Drawing.Point(509, 335)
        Me.CmdClose.Name = "CmdClose"
        Me.CmdClose.Size = New System.Drawing.Size(74, 33)
        Me.CmdClose.TabIndex = 8
        Me.CmdClose.Text = "&Exit"
        Me.CmdClose.UseVisualStyleBackColor = True
        '
        'Text1
        '
        Me.Text1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Text1.Location = New System.Drawing.Point(523, 344)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(42, 15)
        Me.Text1.TabIndex = 9
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me.optStopbits_1)
        Me.Frame3.Controls.Add(Me.optStopbits_0)
        Me.Frame3.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Frame3.Location = New System.Drawing.Point(82, 198)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(216, 58)
        Me.Frame3.TabIndex = 14
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Stop Bits"
        '
        'optStopbits_1
        '
        Me.optStopbits_1.AutoSize = True
        Me.optStopbits_1.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.optStopbits_1.Location = New System.Drawing.Point(123, 27)
        Me.optStopbits_1.Name = "optStopbits_1"
        Me.optStopbits_1.Size = New System.Drawing.Size(70, 16)
        Me.optStopbits_1.TabIndex = 1
        Me.optStopbits_1.Text = "2 Stop Bit"
        Me.optStopbits_1.UseVisualStyleBackColor = True
        '
        'optStopbits_0
        '
        Me.optStopbits_0.AutoSize = True
        Me.optStopbits_0.Checked = True
        Me.optStopbits_0.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.optStopbits_0.Location = New System.Drawing.Point(25, 27)
        Me.optStopbits_0.Name = "optStopbits_0"
        Me.optStopbits_0.Size = New System.Drawing.Size(70, 16)
        Me.optStopbits_0.TabIndex = 0
        Me.optStopbits_0.TabStop = True
        Me.optStopbits_0.Text = "1 Stop Bit"
        Me.optStopbits_0.UseVisualStyleBackColor = True
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.optDatabits_1)
        Me.Frame2.Controls.Add(Me.optDatabits_0)
        Me.Frame2.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Frame2.Location = New System.Drawing.Point(75, 135)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(216, 56)
        Me.Frame2.TabIndex = 13
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Data Bits"
        '
        'optDatabits_1
        '
        Me.optDatabits_1.AutoSize = True
        Me.optDatabits_1.Checked = True
        Me.optDatabits_1.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.optDatabits_1.Location = New System.Drawing.Point(123, 21)
        Me.optDatabits_1.Name = "optDatabits_1"
        Me.optDatabits_1.Size = New System.Drawing.Size(70, 16)
        Me.optDatabits_1.TabIndex = 1
        Me.optDatabits_1.TabStop = True
        Me.optDatabits_1.Text = "8 Data Bit"
        Me.optDatabits_1.UseVisualStyleBackColor = True
        '
        'optDatabits_0
        '
        Me.optDatabits_0.AutoSize = True
        Me.optDatabits_0.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.optDatabits_0.Location = New System.Drawing.Point(25, 21)
        Me.optDatabits_0.Name = "optDatabits_0"
        Me.optDatabits_0.Size = New System.Drawing.Size(70, 16)
        Me.optDatabits_0.TabIndex = 0
        Me.optDatabits_0.Text = "7 Data Bit"
        Me.optDatabits_0.UseVisualStyleBackColor = True
        '
        'FraPort
        '
        Me.FraPort.Controls.Add(Me.OptPort_3)
        Me.FraPort.Controls.Add(Me.OptPort_2)
        Me.FraPort.Controls.Add(Me.OptPort_1)
        Me.FraPort.Controls.Add(Me.OptPort_0)
        Me.FraPort.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.FraPort.Location = New System.Drawing.Point(304, 65)
        Me.FraPort.Name = "FraPort"
        Me.FraPort.Size = New System.Drawing.Size(216, 83)
        Me.FraPort.TabIndex = 12
        Me.FraPort.TabStop = False
        Me.FraPort.Text = "Port"
        '
        'OptPort_3
        '
        Me.OptPort_3.AutoSize = True
        Me.OptPort_3.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.OptPort_3.Location = New System.Drawing.Point(123, 54)
        Me.OptPort_3.Name = "OptPort_3"
        Me.OptPort_3.Size = New System.Drawing.Size(55, 16)
        Me.OptPort_3.TabIndex = 3
        Me.OptPort_3.Text = "COM4"
        Me.OptPort_3.UseVisualStyleBackColor = True
        '
        'OptPort_2
        '
        Me.OptPort_2.AutoSize = True
        Me.OptPort_2.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.OptPort_2.Location = New System.Drawing.Point(25, 54)
        Me.OptPort_2.Name = "OptPort_2"
        Me.OptPort_2.Size = New System.Drawing.Size(55, 16)
        Me.OptPort_2.TabIndex = 2
        Me.OptPort_2.Text = "COM3"
        Me.OptPort_2.UseVisualStyleBackColor = True
        '
        'OptPort_1
        '
        Me.OptPort_1.AutoSize = True
        Me.OptPort_1.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.OptPort_1.Location = New System.Drawing.Point(123, 27)
        Me.OptPort_1.Name = "OptPort_1"
        Me.OptPort_1.Size = New System.Drawing.Size(55, 16)
        Me.OptPort_1.TabIndex = 1
        Me.OptPort_1.Text = "COM2"
        Me.OptPort_1.UseVisualStyleBackColor = True
        '
        'OptPort_0
        '
        Me.OptPort_0.AutoSize = True
        Me.OptPort_0.Checked = True
        Me.OptPort_0.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.OptPort_0.Location = New System.Drawing.Point(25, 27)
        Me.OptPort_0.Name = "OptPort_0"
        Me.OptPort_0.Size = New System.Drawing.Size(55, 16)
        Me.OptPort_0.TabIndex = 0
        Me.OptPort_0.TabStop = True
        Me.OptPort_0.Text = "COM1"
        Me.OptPort_0.UseVisualStyleBackColor = True
        '
        'Frame4
        '
        Me.Frame4.Controls.Add(Me.optBaud_4)
        Me.Frame4.Controls.Add(Me.optBaud_3)
        Me.Frame4.Controls.Add(Me.optBaud_2)
        Me.Frame4.Controls.Add(Me.optBaud_1)
        Me.Frame4.Controls.Add(Me.optBaud_0)
        Me.Frame4.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Frame4.Location = New System.Drawing.Point(304, 156)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(216, 83)
        Me.Frame4.TabIndex = 11
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Baud Rate"
        '
        'optBaud_4
        '
        Me.optBaud_4.AutoSize = True
        Me.optBaud_4.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.optBaud_4.Location = New System.Drawing.Point(25, 64)
        Me.optBaud_4.Name = "optBaud_4"
        Me.optBaud_4.Size = New System.Drawing.Size(53, 16)
        Me.optBaud_4.TabIndex = 4
        Me.optBaud_4.Text = "19200"
        Me.optBaud_4.UseVisualStyleBackColor = True
        '
        'optBaud_3
        '
        Me.optBaud_3.AutoSize = True
        Me.optBaud_3.Checked = True
        Me.optBaud_3.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.optBaud_3.Location = New System.Drawing.Point(121, 42)
        Me.optBaud_3.Name = "optBaud_3"
        Me.optBaud_3.Size = New System.Drawing.Size(47, 16)
        Me.optBaud_3.TabIndex = 3
        Me.optBaud_3.TabStop = True
        Me.optBaud_3.Text = "9600"
        Me.optBaud_3.UseVisualStyleBackColor = True
        '
        'optBaud_2
        '
        Me.optBaud_2.AutoSize = True
        Me.optBaud_2.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.optBaud_2.Location = New System.Drawing.Point(25, 42)
        Me.optBaud_2.Name = "optBaud_2"
        Me.optBaud_2.Size = New System.Drawing.Size(47, 16)
        Me.optBaud_2.TabIndex = 2
        Me.optBaud_2.Text = "4800"
        Me.optBaud_2.UseVisualStyleBackColor = True
        '
        'optBaud_1
        '
        Me.optBaud_1.AutoSize = True
        Me.optBaud_1.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.optBaud_1.Location = New System.Drawing.Point(123, 20)
        Me.optBaud_1.Name = "optBaud_1"
        Me.optBaud_1.Size = New System.Drawing.Size(47, 16)
        Me.optBaud_1.TabIndex = 1
        Me.optBaud_1.Text = "2400"
        Me.optBaud_1.UseVisualStyleBackColor = True
        '
        'optBaud_0
        '
        Me.optBaud_0.AutoSize = True
        Me.optBaud_0.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.optBaud_0.Location = New System.Drawing.Point(25, 21)
        Me.optBaud_0.Name = "optBaud_0"
        Me.optBaud_0.Size = New System.Drawing.Size(47, 16)
        Me.optBaud_0.TabIndex = 0
        Me.optBaud_0.Text = "1200"
        Me.optBaud_0.UseVisualStyleBackColor = True
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.OptMode_0)
        Me.Frame1.Controls.Add(Me.OptMode_1)
        Me.Frame1.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Frame1.Location = New System.Drawing.Point(75, 65)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(216, 55)
        Me.Frame1.TabIndex = 10
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Interface"
        '
        'OptMode_0
        '
        Me.OptMode_0.AutoSize = True
        Me.OptMode_0.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.OptMode_0.Location = New System.Drawing.Point(123, 27)
        Me.OptMode_0.Name = "OptMode_0"
        Me.OptMode_0.Size = New System.Drawing.Size(69, 16)
        Me.OptMode_0.TabIndex = 1
        Me.OptMode_0.Text = "Keyboard"
        Me.OptMode_0.UseVisualStyleBackColor = True
        '
        'OptMode_1
        '
        Me.OptMode_1.AutoSize = True
        Me.OptMode_1.Checked = True
        Me.OptMode_1.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.OptMode_1.Location = New System.Drawing.Point(25, 27)
        Me.OptMode_1.Name = "OptMode_1"
        Me.OptMode_1.Size = New System.Drawing.Size(55, 16)
        Me.OptMode_1.TabIndex = 0
        Me.OptMode_1.TabStop = True
        Me.OptMode_1.Text = "RS232"
        Me.OptMode_1.UseVisualStyleBackColor = True
        '
        'TxtMemory
        '
        Me.TxtMemory.Location = New System.Drawing.Point(15, 49)
        Me.TxtMemory.Multiline = True
        Me.TxtMemory.Name = "TxtMemory"
        Me.TxtMemory.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtMemory.Size = New System.Drawing.Size(570, 265)
        Me.TxtMemory.TabIndex = 18
        '
        'frmReadMemory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(595, 380)
        Me.Controls.Add(Me.TxtMemory)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.FraPort)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.CmdClose)
        Me.Controls.Add(Me.cmdSaveAs)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.CmdDisplay)
        Me.Controls.Add(Me.cmdClear)
        Me.Controls.Add(Me.CmdRead)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Text1)
        Me.Name = "frmReadMemory"
        Me.Text = "frmReadMemory"
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.FraPort.ResumeLayout(False)
        Me.FraPort.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents CmdRead As System.Windows.Forms.Button
    Friend WithEvents cmdClear As System.Windows.Forms.Button
    Friend WithEvents CmdDisplay As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdSaveAs As System.Windows.Forms.Button
    Friend WithEvents CmdClose As System.Windows.Forms.Button
    Friend WithEvents CmDlg1Save As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Text1 As System.Windows.Forms.TextBox
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents optStopbits_1 As System.Windows.Forms.RadioButton
    Friend WithEvents optStopbits_0 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents optDatabits_1 As System.Windows.Forms.RadioButton
    Friend WithEvents optDatabits_0 As System.Windows.Forms.RadioButton
    Friend WithEvents FraPort As System.Windows.Forms.GroupBox
    Friend WithEvents OptPort_3 As System.Windows.Forms.RadioButton
    Friend WithEvents OptPort_2 As System.Windows.Forms.RadioButton
    Friend WithEvents OptPort_1 As System.Windows.Forms.RadioButton
    Friend WithEvents OptPort_0 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame4 As System.Windows.Forms.GroupBox
    Friend WithEvents optBaud_4 As System.Windows.Forms.RadioButton
    Friend WithEvents optBaud_3 As System.Windows.Forms.RadioButton
    Friend WithEvents optBaud_2 As System.Windows.Forms.RadioButton
    Friend WithEvents optBaud_1 As System.Windows.Forms.RadioButton
    Friend WithEvents optBaud_0 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents OptMode_0 As System.Windows.Forms.RadioButton
    Friend WithEvents OptMode_1 As System.Windows.Forms.RadioButton
    Friend WithEvents TxtMemory As System.Windows.Forms.TextBox
End Class
