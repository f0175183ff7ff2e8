<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTransmit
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
        Me.cmdTransmit = New System.Windows.Forms.Button
        Me.Text1 = New System.Windows.Forms.TextBox
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.OptMode_0 = New System.Windows.Forms.RadioButton
        Me.OptMode_1 = New System.Windows.Forms.RadioButton
        Me.FraPort = New System.Windows.Forms.GroupBox
        Me.OptPort_0 = New System.Windows.Forms.RadioButton
        Me.OptPort_1 = New System.Windows.Forms.RadioButton
        Me.OptPort_2 = New System.Windows.Forms.RadioButton
        Me.OptPort_3 = New System.Windows.Forms.RadioButton
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.optDatabits_0 = New System.Windows.Forms.RadioButton
        Me.optDatabits_1 = New System.Windows.Forms.RadioButton
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.optStopbits_0 = New System.Windows.Forms.RadioButton
        Me.optStopbits_1 = New System.Windows.Forms.RadioButton
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.optBaud_0 = New System.Windows.Forms.RadioButton
        Me.optBaud_1 = New System.Windows.Forms.RadioButton
        Me.optBaud_2 = New System.Windows.Forms.RadioButton
        Me.optBaud_3 = New System.Windows.Forms.RadioButton
        Me.optBaud_4 = New System.Windows.Forms.RadioButton
        Me.Frame1.SuspendLayout()
        Me.FraPort.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(230, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Transmit Configuration"
        '
        'cmdTransmit
        '
        Me.cmdTransmit.Location = New System.Drawing.Point(230, 300)
        Me.cmdTransmit.Name = "cmdTransmit"
        Me.cmdTransmit.Size = New System.Drawing.Size(131, 36)
        Me.cmdTransmit.TabIndex = 5
        Me.cmdTransmit.Text = "&Transmit"
        Me.cmdTransmit.UseVisualStyleBackColor = True
        '
        'Text1
        '
        Me.Text1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Text1.Location = New System.Drawing.Point(380, 310)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(20, 15)
        Me.Text1.TabIndex = 6
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.OptMode_0)
        Me.Frame1.Controls.Add(Me.OptMode_1)
        Me.Frame1.Location = New System.Drawing.Point(40, 60)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(240, 60)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Interface"
        '
        'OptMode_0
        '
        Me.OptMode_0.AutoSize = True
        Me.OptMode_0.Location = New System.Drawing.Point(20, 25)
        Me.OptMode_0.Name = "OptMode_0"
        Me.OptMode_0.TabIndex = 0
        Me.OptMode_0.Text = "Keyboard"
        '
        'OptMode_1
        '
        Me.OptMode_1.AutoSize = True
        Me.OptMode_1.Location = New System.Drawing.Point(130, 25)
        Me.OptMode_1.Name = "OptMode_1"
        Me.OptMode_1.TabIndex = 1
        Me.OptMode_1.Text = "RS232"
        '
        'FraPort
        '
        Me.FraPort.Controls.Add(Me.OptPort_0)
        Me.FraPort.Controls.Add(Me.OptPort_1)
        Me.FraPort.Controls.Add(Me.OptPort_2)
        Me.FraPort.Controls.Add(Me.OptPort_3)
        Me.FraPort.Location = New System.Drawing.Point(300, 60)
        Me.FraPort.Name = "FraPort"
        Me.FraPort.Size = New System.Drawing.Size(250, 90)
        Me.FraPort.TabIndex = 1
        Me.FraPort.TabStop = False
        Me.FraPort.Text = "Port"
        '
        'OptPort_0
        '
        Me.OptPort_0.AutoSize = True
        Me.OptPort_0.Location = New System.Drawing.Point(20, 25)
        Me.OptPort_0.Name = "OptPort_0"
        Me.OptPort_0.TabIndex = 0
        Me.OptPort_0.Text = "COM1"
        '
        'OptPort_1
        '
        Me.OptPort_1.AutoSize = True
        Me.OptPort_1.Location = New System.Drawing.Point(130, 25)
        Me.OptPort_1.Name = "OptPort_1"
        Me.OptPort_1.TabIndex = 1
        Me.OptPort_1.Text = "COM2"
        '
        'OptPort_2
        '
        Me.OptPort_2.AutoSize = True
        Me.OptPort_2.Location = New System.Drawing.Point(20, 55)
        Me.OptPort_2.Name = "OptPort_2"
        Me.OptPort_2.TabIndex = 2
        Me.OptPort_2.Text = "COM3"
        '
        'OptPort_3
        '
        Me.OptPort_3.AutoSize = True
        Me.OptPort_3.Location = New System.Drawing.Point(130, 55)
        Me.OptPort_3.Name = "OptPort_3"
        Me.OptPort_3.TabIndex = 3
        Me.OptPort_3.Text = "COM4"
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.optDatabits_0)
        Me.Frame2.Controls.Add(Me.optDatabits_1)
        Me.Frame2.Location = New System.Drawing.Point(40, 135)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(240, 60)
        Me.Frame2.TabIndex = 2
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Data Bits"
        '
        'optDatabits_0
        '
        Me.optDatabits_0.AutoSize = True
        Me.optDatabits_0.Location = New System.Drawing.Point(20, 25)
        Me.optDatabits_0.Name = "optDatabits_0"
        Me.optDatabits_0.TabIndex = 0
        Me.optDatabits_0.Text = "7 Data Bit"
        '
        'optDatabits_1
        '
        Me.optDatabits_1.AutoSize = True
        Me.optDatabits_1.Location = New System.Drawing.Point(130, 25)
        Me.optDatabits_1.Name = "optDatabits_1"
        Me.optDatabits_1.TabIndex = 1
        Me.optDatabits_1.Text = "8 Data Bit"
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me.optStopbits_0)
        Me.Frame3.Controls.Add(Me.optStopbits_1)
        Me.Frame3.Location = New System.Drawing.Point(40, 210)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(240, 60)
        Me.Frame3.TabIndex = 3
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Stop Bits"
        '
        'optStopbits_0
        '
        Me.optStopbits_0.AutoSize = True
        Me.optStopbits_0.Location = New System.Drawing.Point(20, 25)
        Me.optStopbits_0.Name = "optStopbits_0"
        Me.optStopbits_0.TabIndex = 0
        Me.optStopbits_0.Text = "1 Stop Bit"
        '
        'optStopbits_1
        '
        Me.optStopbits_1.AutoSize = True
        Me.optStopbits_1.Location = New System.Drawing.Point(130, 25)
        Me.optStopbits_1.Name = "optStopbits_1"
        Me.optStopbits_1.TabIndex = 1
        Me.optStopbits_1.Text = "2 Stop Bit"
        '
        'Frame4
        '
        Me.Frame4.Controls.Add(Me.optBaud_0)
        Me.Frame4.Controls.Add(Me.optBaud_1)
        Me.Frame4.Controls.Add(Me.optBaud_2)
        Me.Frame4.Controls.Add(Me.optBaud_3)
        Me.Frame4.Controls.Add(Me.optBaud_4)
        Me.Frame4.Location = New System.Drawing.Point(300, 165)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(250, 105)
        Me.Frame4.TabIndex = 4
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Baud Rate"
        '
        'optBaud_0
        '
        Me.optBaud_0.AutoSize = True
        Me.optBaud_0.Location = New System.Drawing.Point(20, 25)
        Me.optBaud_0.Name = "optBaud_0"
        Me.optBaud_0.TabIndex = 0
        Me.optBaud_0.Text = "1200"
        '
        'optBaud_1
        '
        Me.optBaud_1.AutoSize = True
        Me.optBaud_1.Location = New System.Drawing.Point(130, 25)
        Me.optBaud_1.Name = "optBaud_1"
        Me.optBaud_1.TabIndex = 1
        Me.optBaud_1.Text = "2400"
        '
        'optBaud_2
        '
        Me.optBaud_2.AutoSize = True
        Me.optBaud_2.Location = New System.Drawing.Point(20, 50)
        Me.optBaud_2.Name = "optBaud_2"
        Me.optBaud_2.TabIndex = 2
        Me.optBaud_2.Text = "4800"
        '
        'optBaud_3
        '
        Me.optBaud_3.AutoSize = True
        Me.optBaud_3.Location = New System.Drawing.Point(130, 50)
        Me.optBaud_3.Name = "optBaud_3"
        Me.optBaud_3.TabIndex = 3
        Me.optBaud_3.Text = "9600"
        '
        'optBaud_4
        '
        Me.optBaud_4.AutoSize = True
        Me.optBaud_4.Location = New System.Drawing.Point(20, 75)
        Me.optBaud_4.Name = "optBaud_4"
        Me.optBaud_4.TabIndex = 4
        Me.optBaud_4.Text = "19200"
        '
        'frmTransmit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(591, 395)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.FraPort)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.cmdTransmit)
        Me.Controls.Add(Me.Text1)
        Me.Name = "frmTransmit"
        Me.ShowInTaskbar = False
        Me.Text = "Transmit"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.FraPort.ResumeLayout(False)
        Me.FraPort.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdTransmit As System.Windows.Forms.Button
    Friend WithEvents Text1 As System.Windows.Forms.TextBox
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents OptMode_0 As System.Windows.Forms.RadioButton
    Friend WithEvents OptMode_1 As System.Windows.Forms.RadioButton
    Friend WithEvents FraPort As System.Windows.Forms.GroupBox
    Friend WithEvents OptPort_0 As System.Windows.Forms.RadioButton
    Friend WithEvents OptPort_1 As System.Windows.Forms.RadioButton
    Friend WithEvents OptPort_2 As System.Windows.Forms.RadioButton
    Friend WithEvents OptPort_3 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents optDatabits_0 As System.Windows.Forms.RadioButton
    Friend WithEvents optDatabits_1 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents optStopbits_0 As System.Windows.Forms.RadioButton
    Friend WithEvents optStopbits_1 As System.Windows.Forms.RadioButton
    Friend WithEvents Frame4 As System.Windows.Forms.GroupBox
    Friend WithEvents optBaud_0 As System.Windows.Forms.RadioButton
    Friend WithEvents optBaud_1 As System.Windows.Forms.RadioButton
    Friend WithEvents optBaud_2 As System.Windows.Forms.RadioButton
    Friend WithEvents optBaud_3 As System.Windows.Forms.RadioButton
    Friend WithEvents optBaud_4 As System.Windows.Forms.RadioButton
End Class
