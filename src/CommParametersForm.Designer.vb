<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CommParametersForm
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()

        optCfg41A(0) = optCfg41A_0
        optCfg41A(1) = optCfg41A_1
        optCfg41A(2) = optCfg41A_2
        optCfg41A(3) = optCfg41A_3

        optCfg41B(0) = optCfg41B_0
        optCfg41B(1) = optCfg41B_1

        optCfg41C(0) = optCfg41C_0
        optCfg41C(1) = optCfg41C_1

        optCfg41D(0) = optCfg41D_0
        optCfg41D(1) = optCfg41D_1
        optCfg41D(2) = optCfg41D_2
        optCfg41D(3) = optCfg41D_3
        optCfg41D(4) = optCfg41D_4

        optRTSCTS(0) = optRTSCTS_0
        optRTSCTS(1) = optRTSCTS_1

        optACKNCK(0) = optACKNCK_0
        optACKNCK(1) = optACKNCK_1

        optXONXOFF(0) = optXONXOFF_0
        optXONXOFF(1) = optXONXOFF_1

        optCfg42A(0) = optCfg42A_0
        optCfg42A(1) = optCfg42A_1
        optCfg42A(2) = optCfg42A_2
        optCfg42A(3) = optCfg42A_3

        optCfg42B(0) = TabCaseLowerOption
        optCfg42B(1) = TabCaseUpperOption

        optCfg42C(0) = optCfg42C_0
        optCfg42C(1) = optCfg42C_1

        optCfg42D(0) = optCfg42D_0
        optCfg42D(1) = optCfg42D_1

        optCfg43A(0) = optCfg43A_0
        optCfg43A(1) = optCfg43A_1
        optCfg43A(2) = optCfg43A_2
        optCfg43A(3) = optCfg43A_3
        optCfg43A(4) = optCfg43A_4
        optCfg43A(5) = optCfg43A_5
        optCfg43A(6) = optCfg43A_6

        optCfg43B(0) = optCfg43B_0
        optCfg43B(1) = optCfg43B_1

        IsInitializing = False


	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.TabControl1 = New System.Windows.Forms.TabControl
		Me.TabPage1 = New System.Windows.Forms.TabPage
		Me.cmdDefault41 = New System.Windows.Forms.Button
		Me.fraCfg4_1G = New System.Windows.Forms.GroupBox
		Me.optXONXOFF_1 = New System.Windows.Forms.RadioButton
		Me.optXONXOFF_0 = New System.Windows.Forms.RadioButton
		Me.fraCfg4_1F = New System.Windows.Forms.GroupBox
		Me.optACKNCK_1 = New System.Windows.Forms.RadioButton
		Me.optACKNCK_0 = New System.Windows.Forms.RadioButton
		Me.fraCfg4_1E = New System.Windows.Forms.GroupBox
		Me.optRTSCTS_1 = New System.Windows.Forms.RadioButton
		Me.optRTSCTS_0 = New System.Windows.Forms.RadioButton
		Me.fraCfg4_1C = New System.Windows.Forms.GroupBox
		Me.optCfg41C_0 = New System.Windows.Forms.RadioButton
		Me.optCfg41C_1 = New System.Windows.Forms.RadioButton
		Me.fraCfg4_1B = New System.Windows.Forms.GroupBox
		Me.optCfg41B_1 = New System.Windows.Forms.RadioButton
		Me.optCfg41B_0 = New System.Windows.Forms.RadioButton
		Me.fraCfg4_1D = New System.Windows.Forms.GroupBox
		Me.optCfg41D_2 = New System.Windows.Forms.RadioButton
		Me.optCfg41D_4 = New System.Windows.Forms.RadioButton
		Me.optCfg41D_1 = New System.Windows.Forms.RadioButton
		Me.optCfg41D_3 = New System.Windows.Forms.RadioButton
		Me.optCfg41D_0 = New System.Windows.Forms.RadioButton
		Me.fraCfg4_1A = New System.Windows.Forms.GroupBox
		Me.optCfg41A_3 = New System.Windows.Forms.RadioButton
		Me.optCfg41A_2 = New System.Windows.Forms.RadioButton
		Me.optCfg41A_1 = New System.Windows.Forms.RadioButton
		Me.optCfg41A_0 = New System.Windows.Forms.RadioButton
		Me.TabPage2 = New System.Windows.Forms.TabPage
		Me.cmdDefault42 = New System.Windows.Forms.Button
		Me.fraCfg42D = New System.Windows.Forms.GroupBox
		Me.optCfg42D_1 = New System.Windows.Forms.RadioButton
		Me.optCfg42D_0 = New System.Windows.Forms.RadioButton
		Me.fraCfg42C = New System.Windows.Forms.GroupBox
		Me.optCfg42C_1 = New System.Windows.Forms.RadioButton
		Me.optCfg42C_0 = New System.Windows.Forms.RadioButton
		Me.fraCfg42B = New System.Windows.Forms.GroupBox
		Me.TabCaseLowerOption = New System.Windows.Forms.RadioButton
		Me.TabCaseUpperOption = New System.Windows.Forms.RadioButton
		Me.fraCfg4_2A = New System.Windows.Forms.GroupBox
		Me.optCfg42A_3 = New System.Windows.Forms.RadioButton
		Me.optCfg42A_2 = New System.Windows.Forms.RadioButton
		Me.optCfg42A_1 = New System.Windows.Forms.RadioButton
		Me.optCfg42A_0 = New System.Windows.Forms.RadioButton
		Me.TabPage3 = New System.Windows.Forms.TabPage
		Me.cmdDefault43 = New System.Windows.Forms.Button
		Me.fraCfg43B = New System.Windows.Forms.GroupBox
		Me.optCfg43B_1 = New System.Windows.Forms.RadioButton
		Me.optCfg43B_0 = New System.Windows.Forms.RadioButton
		Me.fraCfg43A = New System.Windows.Forms.GroupBox
		Me.optCfg43A_6 = New System.Windows.Forms.RadioButton
		Me.optCfg43A_5 = New System.Windows.Forms.RadioButton
		Me.optCfg43A_4 = New System.Windows.Forms.RadioButton
		Me.optCfg43A_3 = New System.Windows.Forms.RadioButton
		Me.optCfg43A_2 = New System.Windows.Forms.RadioButton
		Me.optCfg43A_1 = New System.Windows.Forms.RadioButton
		Me.optCfg43A_0 = New System.Windows.Forms.RadioButton
		Me.TabControl1.SuspendLayout()
		Me.TabPage1.SuspendLayout()
		Me.fraCfg4_1G.SuspendLayout()
		Me.fraCfg4_1F.SuspendLayout()
		Me.fraCfg4_1E.SuspendLayout()
		Me.fraCfg4_1C.SuspendLayout()
		Me.fraCfg4_1B.SuspendLayout()
		Me.fraCfg4_1D.SuspendLayout()
		Me.fraCfg4_1A.SuspendLayout()
		Me.TabPage2.SuspendLayout()
		Me.fraCfg42D.SuspendLayout()
		Me.fraCfg42C.SuspendLayout()
		Me.fraCfg42B.SuspendLayout()
		Me.fraCfg4_2A.SuspendLayout()
		Me.TabPage3.SuspendLayout()
		Me.fraCfg43B.SuspendLayout()
		Me.fraCfg43A.SuspendLayout()
		Me.SuspendLayout()
		'
		'TabControl1
		'
		Me.TabControl1.Controls.Add(Me.TabPage1)
		Me.TabControl1.Controls.Add(Me.TabPage2)
		Me.TabControl1.Controls.Add(Me.TabPage3)
		Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TabControl1.Location = New System.Drawing.Point(0, 0)
		Me.TabControl1.Name = "TabControl1"
		Me.TabControl1.SelectedIndex = 0
		Me.TabControl1.Size = New System.Drawing.Size(633, 395)
		Me.TabControl1.TabIndex = 0
		'
		'TabPage1
		'
		Me.TabPage1.Controls.Add(Me.cmdDefault41)
		Me.TabPage1.Controls.Add(Me.fraCfg4_1G)
		Me.TabPage1.Controls.Add(Me.fraCfg4_1F)
		Me.TabPage1.Controls.Add(Me.fraCfg4_1E)
		Me.TabPage1.Controls.Add(Me.fraCfg4_1C)
		Me.TabPage1.Controls.Add(Me.fraCfg4_1B)
		Me.TabPage1.Controls.Add(Me.fraCfg4_1D)
		Me.TabPage1.Controls.Add(Me.fraCfg4_1A)
		Me.TabPage1.Location = New System.Drawing.Point(4, 22)
		Me.TabPage1.Name = "TabPage1"
		Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
		Me.TabPage1.Size = New System.Drawing.Size(625, 369)
		Me.TabPage1.TabIndex = 0
		Me.TabPage1.Text = "RS232"
		Me.TabPage1.ToolTipText = "RS232 Mode Parameters"
		Me.TabPage1.UseVisualStyleBackColor = True
		'
		'cmdDefault41
		'
		Me.cmdDefault41.Location = New System.Drawing.Point(243, 325)
		Me.cmdDefault41.Name = "cmdDefault41"
		Me.cmdDefault41.Size = New System.Drawing.Size(131, 36)
		Me.cmdDefault41.TabIndex = 8
		Me.cmdDefault41.Text = "Set Default"
		Me.cmdDefault41.UseVisualStyleBackColor = True
		'
		'fraCfg4_1G
		'
		Me.fraCfg4_1G.Controls.Add(Me.optXONXOFF_1)
		Me.fraCfg4_1G.Controls.Add(Me.optXONXOFF_0)
		Me.fraCfg4_1G.Location = New System.Drawing.Point(324, 260)
		Me.fraCfg4_1G.Name = "fraCfg4_1G"
		Me.fraCfg4_1G.Size = New System.Drawing.Size(278, 50)
		Me.fraCfg4_1G.TabIndex = 7
		Me.fraCfg4_1G.TabStop = False
		Me.fraCfg4_1G.Text = "XON/XOFF"
		'
		'optXONXOFF_1
		'
		Me.optXONXOFF_1.AutoSize = True
		Me.optXONXOFF_1.Location = New System.Drawing.Point(139, 24)
		Me.optXONXOFF_1.Name = "optXONXOFF_1"
		Me.optXONXOFF_1.Size = New System.Drawing.Size(55, 16)
		Me.optXONXOFF_1.TabIndex = 1
		Me.optXONXOFF_1.Text = "Enable"
		Me.optXONXOFF_1.UseVisualStyleBackColor = True
		'
		'optXONXOFF_0
		'
		Me.optXONXOFF_0.AutoSize = True
		Me.optXONXOFF_0.Checked = True
		Me.optXONXOFF_0.Location = New System.Drawing.Point(38, 24)
		Me.optXONXOFF_0.Name = "optXONXOFF_0"
		Me.optXONXOFF_0.Size = New System.Drawing.Size(57, 16)
		Me.optXONXOFF_0.TabIndex = 0
		Me.optXONXOFF_0.TabStop = True
		Me.optXONXOFF_0.Text = "Disable"
		Me.optXONXOFF_0.UseVisualStyleBackColor = True
		'
		'fraCfg4_1F
		'
		Me.fraCfg4_1F.Controls.Add(Me.optACKNCK_1)
		Me.fraCfg4_1F.Controls.Add(Me.optACKNCK_0)
		Me.fraCfg4_1F.Location = New System.Drawing.Point(324, 204)
		Me.fraCfg4_1F.Name = "fraCfg4_1F"
		Me.fraCfg4_1F.Size = New System.Drawing.Size(278, 50)
		Me.fraCfg4_1F.TabIndex = 6
		Me.fraCfg4_1F.TabStop = False
		Me.fraCfg4_1F.Text = "ACK/NAK"
		'
		'optACKNCK_1
		'
		Me.optACKNCK_1.AutoSize = True
		Me.optACKNCK_1.Location = New System.Drawing.Point(139, 24)
		Me.optACKNCK_1.Name = "optACKNCK_1"
		Me.optACKNCK_1.Size = New System.Drawing.Size(55, 16)
		Me.optACKNCK_1.TabIndex = 1
		Me.optACKNCK_1.Text = "Enable"
		Me.optACKNCK_1.UseVisualStyleBackColor = True
		'
		'optACKNCK_0
		'
		Me.optACKNCK_0.AutoSize = True
		Me.optACKNCK_0.Checked = True
		Me.optACKNCK_0.Location = New System.Drawing.Point(38, 24)
		Me.optACKNCK_0.Name = "optACKNCK_0"
		Me.optACKNCK_0.Size = New System.Drawing.Size(57, 16)
		Me.optACKNCK_0.TabIndex = 0
		Me.optACKNCK_0.TabStop = True
		Me.optACKNCK_0.Text = "Disable"
		Me.optACKNCK_0.UseVisualStyleBackColor = True
		'
		'fraCfg4_1E
		'
		Me.fraCfg4_1E.Controls.Add(Me.optRTSCTS_1)
		Me.fraCfg4_1E.Controls.Add(Me.optRTSCTS_0)
		Me.fraCfg4_1E.Location = New System.Drawing.Point(324, 148)
		Me.fraCfg4_1E.Name = "fraCfg4_1E"
		Me.fraCfg4_1E.Size = New System.Drawing.Size(278, 50)
		Me.fraCfg4_1E.TabIndex = 5
		Me.fraCfg4_1E.TabStop = False
		Me.fraCfg4_1E.Text = "RTS/CTS"
		'
		'optRTSCTS_1
		'
		Me.optRTSCTS_1.AutoSize = True
		Me.optRTSCTS_1.Location = New System.Drawing.Point(139, 24)
		Me.optRTSCTS_1.Name = "optRTSCTS_1"
		Me.optRTSCTS_1.Size = New System.Drawing.Size(55, 16)
		Me.optRTSCTS_1.TabIndex = 1
		Me.optRTSCTS_1.Text = "Enable"
		Me.optRTSCTS_1.UseVisualStyleBackColor = True
		'
		'optRTSCTS_0
		'
		Me.optRTSCTS_0.AutoSize = True
		Me.optRTSCTS_0.Checked = True
		Me.optRTSCTS_0.Location = New System.Drawing.Point(38, 24)
		Me.optRTSCTS_0.Name = "optRTSCTS_0"
		Me.optRTSCTS_0.Size = New System.Drawing.Size(57, 16)
		Me.optRTSCTS_0.TabIndex = 0
		Me.optRTSCTS_0.TabStop = True
		Me.optRTSCTS_0.Text = "Disable"
		Me.optRTSCTS_0.UseVisualStyleBackColor = True
		'
		'fraCfg4_1C
		'
		Me.fraCfg4_1C.Controls.Add(Me.optCfg41C_0)
		Me.fraCfg4_1C.Controls.Add(Me.optCfg41C_1)
		Me.fraCfg4_1C.Location = New System.Drawing.Point(24, 229)
		Me.fraCfg4_1C.Name = "fraCfg4_1C"
		Me.fraCfg4_1C.Size = New System.Drawing.Size(278, 81)
		Me.fraCfg4_1C.TabIndex = 4
		Me.fraCfg4_1C.TabStop = False
		Me.fraCfg4_1C.Text = "Stop Bits"
		'
		'optCfg41C_0
		'
		Me.optCfg41C_0.AutoSize = True
		Me.optCfg41C_0.Location = New System.Drawing.Point(138, 34)
		Me.optCfg41C_0.Name = "optCfg41C_0"
		Me.optCfg41C_0.Size = New System.Drawing.Size(50, 16)
		Me.optCfg41C_0.TabIndex = 1
		Me.optCfg41C_0.Text = "2 Bits"
		Me.optCfg41C_0.UseVisualStyleBackColor = True
		'
		'optCfg41C_1
		'
		Me.optCfg41C_1.AutoSize = True
		Me.optCfg41C_1.Checked = True
		Me.optCfg41C_1.Location = New System.Drawing.Point(38, 34)
		Me.optCfg41C_1.Name = "optCfg41C_1"
		Me.optCfg41C_1.Size = New System.Drawing.Size(46, 16)
		Me.optCfg41C_1.TabIndex = 0
		Me.optCfg41C_1.TabStop = True
		Me.optCfg41C_1.Text = "1 Bit"
		Me.optCfg41C_1.UseVisualStyleBackColor = True
		'
		'fraCfg4_1B
		'
		Me.fraCfg4_1B.Controls.Add(Me.optCfg41B_1)
		Me.fraCfg4_1B.Controls.Add(Me.optCfg41B_0)
		Me.fraCfg4_1B.Location = New System.Drawing.Point(24, 148)
		Me.fraCfg4_1B.Name = "fraCfg4_1B"
		Me.fraCfg4_1B.Size = New System.Drawing.Size(278, 75)
		Me.fraCfg4_1B.TabIndex = 3
		Me.fraCfg4_1B.TabStop = False
		Me.fraCfg4_1B.Text = "Data Bits"
		'
		'optCfg41B_1
		'
		Me.optCfg41B_1.AutoSize = True
		Me.optCfg41B_1.Checked = True
		Me.optCfg41B_1.Location = New System.Drawing.Point(138, 34)
		Me.optCfg41B_1.Name = "optCfg41B_1"
		Me.optCfg41B_1.Size = New System.Drawing.Size(74, 16)
		Me.optCfg41B_1.TabIndex = 1
		Me.optCfg41B_1.TabStop = True
		Me.optCfg41B_1.Text = "8 Data Bits"
		Me.optCfg41B_1.UseVisualStyleBackColor = True
		'
		'optCfg41B_0
		'
		Me.optCfg41B_0.AutoSize = True
		Me.optCfg41B_0.Location = New System.Drawing.Point(38, 34)
		Me.optCfg41B_0.Name = "optCfg41B_0"
		Me.optCfg41B_0.Size = New System.Drawing.Size(74, 16)
		Me.optCfg41B_0.TabIndex = 0
		Me.optCfg41B_0.Text = "7 Data Bits"
		Me.optCfg41B_0.UseVisualStyleBackColor = True
		'
		'fraCfg4_1D
		'
		Me.fraCfg4_1D.Controls.Add(Me.optCfg41D_2)
		Me.fraCfg4_1D.Controls.Add(Me.optCfg41D_4)
		Me.fraCfg4_1D.Controls.Add(Me.optCfg41D_1)
		Me.fraCfg4_1D.Controls.Add(Me.optCfg41D_3)
		Me.fraCfg4_1D.Controls.Add(Me.optCfg41D_0)
		Me.fraCfg4_1D.Location = New System.Drawing.Point(324, 13)
		Me.fraCfg4_1D.Name = "fraCfg4_1D"
		Me.fraCfg4_1D.Size = New System.Drawing.Size(278, 129)
		Me.fraCfg4_1D.TabIndex = 2
		Me.fraCfg4_1D.TabStop = False
		Me.fraCfg4_1D.Text = "Parity"
		'
		'optCfg41D_2
		'
		Me.optCfg41D_2.AutoSize = True
		Me.optCfg41D_2.Location = New System.Drawing.Point(19, 98)
		Me.optCfg41D_2.Name = "optCfg41D_2"
		Me.optCfg41D_2.Size = New System.Drawing.Size(47, 16)
		Me.optCfg41D_2.TabIndex = 4
		Me.optCfg41D_2.Text = "Even"
		Me.optCfg41D_2.UseVisualStyleBackColor = True
		'
		'optCfg41D_4
		'
		Me.optCfg41D_4.AutoSize = True
		Me.optCfg41D_4.Checked = True
		Me.optCfg41D_4.Location = New System.Drawing.Point(170, 71)
		Me.optCfg41D_4.Name = "optCfg41D_4"
		Me.optCfg41D_4.Size = New System.Drawing.Size(48, 16)
		Me.optCfg41D_4.TabIndex = 3
		Me.optCfg41D_4.TabStop = True
		Me.optCfg41D_4.Text = "None"
		Me.optCfg41D_4.UseVisualStyleBackColor = True
		'
		'optCfg41D_1
		'
		Me.optCfg41D_1.AutoSize = True
		Me.optCfg41D_1.Location = New System.Drawing.Point(19, 71)
		Me.optCfg41D_1.Name = "optCfg41D_1"
		Me.optCfg41D_1.Size = New System.Drawing.Size(48, 16)
		Me.optCfg41D_1.TabIndex = 2
		Me.optCfg41D_1.Text = "Mark"
		Me.optCfg41D_1.UseVisualStyleBackColor = True
		'
		'optCfg41D_3
		'
		Me.optCfg41D_3.AutoSize = True
		Me.optCfg41D_3.Location = New System.Drawing.Point(170, 41)
		Me.optCfg41D_3.Name = "optCfg41D_3"
		Me.optCfg41D_3.Size = New System.Drawing.Size(43, 16)
		Me.optCfg41D_3.TabIndex = 1
		Me.optCfg41D_3.Text = "Odd"
		Me.optCfg41D_3.UseVisualStyleBackColor = True
		'
		'optCfg41D_0
		'
		Me.optCfg41D_0.AutoSize = True
		Me.optCfg41D_0.Location = New System.Drawing.Point(19, 41)
		Me.optCfg41D_0.Name = "optCfg41D_0"
		Me.optCfg41D_0.Size = New System.Drawing.Size(50, 16)
		Me.optCfg41D_0.TabIndex = 0
		Me.optCfg41D_0.Text = "Space"
		Me.optCfg41D_0.UseVisualStyleBackColor = True
		'
		'fraCfg4_1A
		'
		Me.fraCfg4_1A.Controls.Add(Me.optCfg41A_3)
		Me.fraCfg4_1A.Controls.Add(Me.optCfg41A_2)
		Me.fraCfg4_1A.Controls.Add(Me.optCfg41A_1)
		Me.fraCfg4_1A.Controls.Add(Me.optCfg41A_0)
		Me.fraCfg4_1A.Location = New System.Drawing.Point(24, 13)
		Me.fraCfg4_1A.Name = "fraCfg4_1A"
		Me.fraCfg4_1A.Size = New System.Drawing.Size(278, 129)
		Me.fraCfg4_1A.TabIndex = 1
		Me.fraCfg4_1A.TabStop = False
		Me.fraCfg4_1A.Text = "Baud Rate"
		'
		'optCfg41A_3
		'
		Me.optCfg41A_3.AutoSize = True
		Me.optCfg41A_3.Location = New System.Drawing.Point(138, 91)
		Me.optCfg41A_3.Name = "optCfg41A_3"
		Me.optCfg41A_3.Size = New System.Drawing.Size(53, 16)
		Me.optCfg41A_3.TabIndex = 3
		Me.optCfg41A_3.Text = "19200"
		Me.optCfg41A_3.UseVisualStyleBackColor = True
		'
		'optCfg41A_2
		'
		Me.optCfg41A_2.AutoSize = True
		Me.optCfg41A_2.Checked = True
		Me.optCfg41A_2.Location = New System.Drawing.Point(38, 91)
		Me.optCfg41A_2.Name = "optCfg41A_2"
		Me.optCfg41A_2.Size = New System.Drawing.Size(47, 16)
		Me.optCfg41A_2.TabIndex = 2
		Me.optCfg41A_2.TabStop = True
		Me.optCfg41A_2.Text = "9600"
		Me.optCfg41A_2.UseVisualStyleBackColor = True
		'
		'optCfg41A_1
		'
		Me.optCfg41A_1.AutoSize = True
		Me.optCfg41A_1.Location = New System.Drawing.Point(138, 41)
		Me.optCfg41A_1.Name = "optCfg41A_1"
		Me.optCfg41A_1.Size = New System.Drawing.Size(47, 16)
		Me.optCfg41A_1.TabIndex = 1
		Me.optCfg41A_1.Text = "4800"
		Me.optCfg41A_1.UseVisualStyleBackColor = True
		'
		'optCfg41A_0
		'
		Me.optCfg41A_0.AutoSize = True
		Me.optCfg41A_0.Location = New System.Drawing.Point(38, 41)
		Me.optCfg41A_0.Name = "optCfg41A_0"
		Me.optCfg41A_0.Size = New System.Drawing.Size(47, 16)
		Me.optCfg41A_0.TabIndex = 0
		Me.optCfg41A_0.Text = "2400"
		Me.optCfg41A_0.UseVisualStyleBackColor = True
		'
		'TabPage2
		'
		Me.TabPage2.Controls.Add(Me.cmdDefault42)
		Me.TabPage2.Controls.Add(Me.fraCfg42D)
		Me.TabPage2.Controls.Add(Me.fraCfg42C)
		Me.TabPage2.Controls.Add(Me.fraCfg42B)
		Me.TabPage2.Controls.Add(Me.fraCfg4_2A)
		Me.TabPage2.Location = New System.Drawing.Point(4, 22)
		Me.TabPage2.Name = "TabPage2"
		Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
		Me.TabPage2.Size = New System.Drawing.Size(625, 369)
		Me.TabPage2.TabIndex = 1
		Me.TabPage2.Text = "Keyboard"
		Me.TabPage2.ToolTipText = "Keyboard Wedge Mode Parameters"
		Me.TabPage2.UseVisualStyleBackColor = True
		'
		'cmdDefault42
		'
		Me.cmdDefault42.Location = New System.Drawing.Point(243, 325)
		Me.cmdDefault42.Name = "cmdDefault42"
		Me.cmdDefault42.Size = New System.Drawing.Size(131, 36)
		Me.cmdDefault42.TabIndex = 5
		Me.cmdDefault42.Text = "Set Default"
		Me.cmdDefault42.UseVisualStyleBackColor = True
		'
		'fraCfg42D
		'
		Me.fraCfg42D.Controls.Add(Me.optCfg42D_1)
		Me.fraCfg42D.Controls.Add(Me.optCfg42D_0)
		Me.fraCfg42D.Location = New System.Drawing.Point(434, 193)
		Me.fraCfg42D.Name = "fraCfg42D"
		Me.fraCfg42D.Size = New System.Drawing.Size(150, 98)
		Me.fraCfg42D.TabIndex = 3
		Me.fraCfg42D.TabStop = False
		Me.fraCfg42D.Text = "Select Numerical Pad"
		'
		'optCfg42D_1
		'
		Me.optCfg42D_1.AutoSize = True
		Me.optCfg42D_1.Location = New System.Drawing.Point(36, 57)
		Me.optCfg42D_1.Name = "optCfg42D_1"
		Me.optCfg42D_1.Size = New System.Drawing.Size(39, 16)
		Me.optCfg42D_1.TabIndex = 3
		Me.optCfg42D_1.Text = "ON"
		Me.optCfg42D_1.UseVisualStyleBackColor = True
		'
		'optCfg42D_0
		'
		Me.optCfg42D_0.AutoSize = True
		Me.optCfg42D_0.Checked = True
		Me.optCfg42D_0.Location = New System.Drawing.Point(36, 26)
		Me.optCfg42D_0.Name = "optCfg42D_0"
		Me.optCfg42D_0.Size = New System.Drawing.Size(43, 16)
		Me.optCfg42D_0.TabIndex = 2
		Me.optCfg42D_0.TabStop = True
		Me.optCfg42D_0.Text = "OFF"
		Me.optCfg42D_0.UseVisualStyleBackColor = True
		'
		'fraCfg42C
		'
		Me.fraCfg42C.Controls.Add(Me.optCfg42C_1)
		Me.fraCfg42C.Controls.Add(Me.optCfg42C_0)
		Me.fraCfg42C.Location = New System.Drawing.Point(212, 193)
		Me.fraCfg42C.Name = "fraCfg42C"
		Me.fraCfg42C.Size = New System.Drawing.Size(207, 98)
		Me.fraCfg42C.TabIndex = 2
		Me.fraCfg42C.TabStop = False
		Me.fraCfg42C.Text = "Send Characters by ALT Method"
		'
		'optCfg42C_1
		'
		Me.optCfg42C_1.AutoSize = True
		Me.optCfg42C_1.Location = New System.Drawing.Point(64, 57)
		Me.optCfg42C_1.Name = "optCfg42C_1"
		Me.optCfg42C_1.Size = New System.Drawing.Size(55, 16)
		Me.optCfg42C_1.TabIndex = 3
		Me.optCfg42C_1.Text = "Enable"
		Me.optCfg42C_1.UseVisualStyleBackColor = True
		'
		'optCfg42C_0
		'
		Me.optCfg42C_0.AutoSize = True
		Me.optCfg42C_0.Checked = True
		Me.optCfg42C_0.Location = New System.Drawing.Point(64, 26)
		Me.optCfg42C_0.Name = "optCfg42C_0"
		Me.optCfg42C_0.Size = New System.Drawing.Size(57, 16)
		Me.optCfg42C_0.TabIndex = 2
		Me.optCfg42C_0.TabStop = True
		Me.optCfg42C_0.Text = "Disable"
		Me.optCfg42C_0.UseVisualStyleBackColor = True
		'
		'fraCfg42B
		'
		Me.fraCfg42B.Controls.Add(Me.TabCaseLowerOption)
		Me.fraCfg42B.Controls.Add(Me.TabCaseUpperOption)
		Me.fraCfg42B.Location = New System.Drawing.Point(21, 193)
		Me.fraCfg42B.Name = "fraCfg42B"
		Me.fraCfg42B.Size = New System.Drawing.Size(150, 98)
		Me.fraCfg42B.TabIndex = 1
		Me.fraCfg42B.TabStop = False
		Me.fraCfg42B.Text = "Upper/Lower Case"
		'
		'TabCaseLowerOption
		'
		Me.TabCaseLowerOption.AutoSize = True
		Me.TabCaseLowerOption.Location = New System.Drawing.Point(26, 65)
		Me.TabCaseLowerOption.Name = "TabCaseLowerOption"
		Me.TabCaseLowerOption.Size = New System.Drawing.Size(78, 16)
		Me.TabCaseLowerOption.TabIndex = 1
		Me.TabCaseLowerOption.Text = "Lower Case"
		Me.TabCaseLowerOption.UseVisualStyleBackColor = True
		'
		'TabCaseUpperOption
		'
		Me.TabCaseUpperOption.AutoSize = True
		Me.TabCaseUpperOption.Checked = True
		Me.TabCaseUpperOption.Location = New System.Drawing.Point(26, 34)
		Me.TabCaseUpperOption.Name = "TabCaseUpperOption"
		Me.TabCaseUpperOption.Size = New System.Drawing.Size(77, 16)
		Me.TabCaseUpperOption.TabIndex = 0
		Me.TabCaseUpperOption.TabStop = True
		Me.TabCaseUpperOption.Text = "Upper Case"
		Me.TabCaseUpperOption.UseVisualStyleBackColor = True
		'
		'fraCfg4_2A
		'
		Me.fraCfg4_2A.Controls.Add(Me.optCfg42A_3)
		Me.fraCfg4_2A.Controls.Add(Me.optCfg42A_2)
		Me.fraCfg4_2A.Controls.Add(Me.optCfg42A_1)
		Me.fraCfg4_2A.Controls.Add(Me.optCfg42A_0)
		Me.fraCfg4_2A.Location = New System.Drawing.Point(21, 15)
		Me.fraCfg4_2A.Name = "fraCfg4_2A"
		Me.fraCfg4_2A.Size = New System.Drawing.Size(563, 159)
		Me.fraCfg4_2A.TabIndex = 0
		Me.fraCfg4_2A.TabStop = False
		Me.fraCfg4_2A.Text = "Terminal Type"
		'
		'optCfg42A_3
		'
		Me.optCfg42A_3.AutoSize = True
		Me.optCfg42A_3.Location = New System.Drawing.Point(321, 87)
		Me.optCfg42A_3.Name = "optCfg42A_3"
		Me.optCfg42A_3.Size = New System.Drawing.Size(73, 16)
		Me.optCfg42A_3.TabIndex = 3
		Me.optCfg42A_3.TabStop = True
		Me.optCfg42A_3.Text = "NEC 9800"
		Me.optCfg42A_3.UseVisualStyleBackColor = True
		'
		'optCfg42A_2
		'
		Me.optCfg42A_2.AutoSize = True
		Me.optCfg42A_2.Location = New System.Drawing.Point(75, 87)
		Me.optCfg42A_2.Name = "optCfg42A_2"
		Me.optCfg42A_2.Size = New System.Drawing.Size(145, 16)
		Me.optCfg42A_2.TabIndex = 2
		Me.optCfg42A_2.TabStop = True
		Me.optCfg42A_2.Text = "Apple Desktop Bus(ADB)"
		Me.optCfg42A_2.UseVisualStyleBackColor = True
		'
		'optCfg42A_1
		'
		Me.optCfg42A_1.AutoSize = True
		Me.optCfg42A_1.Location = New System.Drawing.Point(321, 37)
		Me.optCfg42A_1.Name = "optCfg42A_1"
		Me.optCfg42A_1.Size = New System.Drawing.Size(80, 16)
		Me.optCfg42A_1.TabIndex = 1
		Me.optCfg42A_1.TabStop = True
		Me.optCfg42A_1.Text = "IBM PC/XT"
		Me.optCfg42A_1.UseVisualStyleBackColor = True
		'
		'optCfg42A_0
		'
		Me.optCfg42A_0.AutoSize = True
		Me.optCfg42A_0.Checked = True
		Me.optCfg42A_0.Location = New System.Drawing.Point(75, 37)
		Me.optCfg42A_0.Name = "optCfg42A_0"
		Me.optCfg42A_0.Size = New System.Drawing.Size(80, 16)
		Me.optCfg42A_0.TabIndex = 0
		Me.optCfg42A_0.TabStop = True
		Me.optCfg42A_0.Text = "IBM PC/AT"
		Me.optCfg42A_0.UseVisualStyleBackColor = True
		'
		'TabPage3
		'
		Me.TabPage3.Controls.Add(Me.cmdDefault43)
		Me.TabPage3.Controls.Add(Me.fraCfg43B)
		Me.TabPage3.Controls.Add(Me.fraCfg43A)
		Me.TabPage3.Location = New System.Drawing.Point(4, 22)
		Me.TabPage3.Name = "TabPage3"
		Me.TabPage3.Size = New System.Drawing.Size(625, 369)
		Me.TabPage3.TabIndex = 2
		Me.TabPage3.Text = "Output Character"
		Me.TabPage3.ToolTipText = "Output Characters Parameters"
		Me.TabPage3.UseVisualStyleBackColor = True
		'
		'cmdDefault43
		'
		Me.cmdDefault43.Location = New System.Drawing.Point(243, 325)
		Me.cmdDefault43.Name = "cmdDefault43"
		Me.cmdDefault43.Size = New System.Drawing.Size(131, 36)
		Me.cmdDefault43.TabIndex = 4
		Me.cmdDefault43.Text = "Set Default"
		Me.cmdDefault43.UseVisualStyleBackColor = True
		'
		'fraCfg43B
		'
		Me.fraCfg43B.Controls.Add(Me.optCfg43B_1)
		Me.fraCfg43B.Controls.Add(Me.optCfg43B_0)
		Me.fraCfg43B.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
		Me.fraCfg43B.Location = New System.Drawing.Point(327, 22)
		Me.fraCfg43B.Name = "fraCfg43B"
		Me.fraCfg43B.Size = New System.Drawing.Size(263, 280)
		Me.fraCfg43B.TabIndex = 1
		Me.fraCfg43B.TabStop = False
		Me.fraCfg43B.Text = "Time-out Between Characters"
		'
		'optCfg43B_1
		'
		Me.optCfg43B_1.AutoSize = True
		Me.optCfg43B_1.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
		Me.optCfg43B_1.Location = New System.Drawing.Point(17, 53)
		Me.optCfg43B_1.Name = "optCfg43B_1"
		Me.optCfg43B_1.Size = New System.Drawing.Size(51, 16)
		Me.optCfg43B_1.TabIndex = 1
		Me.optCfg43B_1.Text = "15 ms"
		Me.optCfg43B_1.UseVisualStyleBackColor = True
		'
		'optCfg43B_0
		'
		Me.optCfg43B_0.AutoSize = True
		Me.optCfg43B_0.Checked = True
		Me.optCfg43B_0.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
		Me.optCfg43B_0.Location = New System.Drawing.Point(17, 22)
		Me.optCfg43B_0.Name = "optCfg43B_0"
		Me.optCfg43B_0.Size = New System.Drawing.Size(45, 16)
		Me.optCfg43B_0.TabIndex = 0
		Me.optCfg43B_0.TabStop = True
		Me.optCfg43B_0.Text = "0 ms"
		Me.optCfg43B_0.UseVisualStyleBackColor = True
		'
		'fraCfg43A
		'
		Me.fraCfg43A.Controls.Add(Me.optCfg43A_6)
		Me.fraCfg43A.Controls.Add(Me.optCfg43A_5)
		Me.fraCfg43A.Controls.Add(Me.optCfg43A_4)
		Me.fraCfg43A.Controls.Add(Me.optCfg43A_3)
		Me.fraCfg43A.Controls.Add(Me.optCfg43A_2)
		Me.fraCfg43A.Controls.Add(Me.optCfg43A_1)
		Me.fraCfg43A.Controls.Add(Me.optCfg43A_0)
		Me.fraCfg43A.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
		Me.fraCfg43A.Location = New System.Drawing.Point(31, 22)
		Me.fraCfg43A.Name = "fraCfg43A"
		Me.fraCfg43A.Size = New System.Drawing.Size(263, 280)
		Me.fraCfg43A.TabIndex = 0
		Me.fraCfg43A.TabStop = False
		Me.fraCfg43A.Text = "Select Terminator"
		'
		'optCfg43A_6
		'
		Me.optCfg43A_6.AutoSize = True
		Me.optCfg43A_6.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
		Me.optCfg43A_6.Location = New System.Drawing.Point(17, 225)
		Me.optCfg43A_6.Name = "optCfg43A_6"
		Me.optCfg43A_6.Size = New System.Drawing.Size(48, 16)
		Me.optCfg43A_6.TabIndex = 6
		Me.optCfg43A_6.Text = "None"
		Me.optCfg43A_6.UseVisualStyleBackColor = True
		'
		'optCfg43A_5
		'
		Me.optCfg43A_5.AutoSize = True
		Me.optCfg43A_5.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
		Me.optCfg43A_5.Location = New System.Drawing.Point(17, 190)
		Me.optCfg43A_5.Name = "optCfg43A_5"
		Me.optCfg43A_5.Size = New System.Drawing.Size(169, 16)
		Me.optCfg43A_5.TabIndex = 5
		Me.optCfg43A_5.Text = "STX-ETX (RS232 Mode Only)"
		Me.optCfg43A_5.UseVisualStyleBackColor = True
		'
		'optCfg43A_4
		'
		Me.optCfg43A_4.AutoSize = True
		Me.optCfg43A_4.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
		Me.optCfg43A_4.Location = New System.Drawing.Point(17, 154)
		Me.optCfg43A_4.Name = "optCfg43A_4"
		Me.optCfg43A_4.Size = New System.Drawing.Size(50, 16)
		Me.optCfg43A_4.TabIndex = 4
		Me.optCfg43A_4.Text = "Space"
		Me.optCfg43A_4.UseVisualStyleBackColor = True
		'
		'optCfg43A_3
		'
		Me.optCfg43A_3.AutoSize = True
		Me.optCfg43A_3.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
		Me.optCfg43A_3.Location = New System.Drawing.Point(17, 120)
		Me.optCfg43A_3.Name = "optCfg43A_3"
		Me.optCfg43A_3.Size = New System.Drawing.Size(69, 16)
		Me.optCfg43A_3.TabIndex = 3
		Me.optCfg43A_3.Text = "HT(TAB)"
		Me.optCfg43A_3.UseVisualStyleBackColor = True
		'
		'optCfg43A_2
		'
		Me.optCfg43A_2.AutoSize = True
		Me.optCfg43A_2.Checked = True
		Me.optCfg43A_2.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
		Me.optCfg43A_2.Location = New System.Drawing.Point(17, 85)
		Me.optCfg43A_2.Name = "optCfg43A_2"
		Me.optCfg43A_2.Size = New System.Drawing.Size(58, 16)
		Me.optCfg43A_2.TabIndex = 2
		Me.optCfg43A_2.TabStop = True
		Me.optCfg43A_2.Text = "CR+LF"
		Me.optCfg43A_2.UseVisualStyleBackColor = True
		'
		'optCfg43A_1
		'
		Me.optCfg43A_1.AutoSize = True
		Me.optCfg43A_1.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
		Me.optCfg43A_1.Location = New System.Drawing.Point(17, 53)
		Me.optCfg43A_1.Name = "optCfg43A_1"
		Me.optCfg43A_1.Size = New System.Drawing.Size(36, 16)
		Me.optCfg43A_1.TabIndex = 1
		Me.optCfg43A_1.Text = "LF"
		Me.optCfg43A_1.UseVisualStyleBackColor = True
		'
		'optCfg43A_0
		'
		Me.optCfg43A_0.AutoSize = True
		Me.optCfg43A_0.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
		Me.optCfg43A_0.Location = New System.Drawing.Point(17, 22)
		Me.optCfg43A_0.Name = "optCfg43A_0"
		Me.optCfg43A_0.Size = New System.Drawing.Size(39, 16)
		Me.optCfg43A_0.TabIndex = 0
		Me.optCfg43A_0.Text = "CR"
		Me.optCfg43A_0.UseVisualStyleBackColor = True
		'
		'CommParametersForm
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(633, 395)
		Me.ControlBox = False
		Me.Controls.Add(Me.TabControl1)
		Me.Name = "CommParametersForm"
		Me.Text = "Communication Parameters"
		Me.TabControl1.ResumeLayout(False)
		Me.TabPage1.ResumeLayout(False)
		Me.fraCfg4_1G.ResumeLayout(False)
		Me.fraCfg4_1G.PerformLayout()
		Me.fraCfg4_1F.ResumeLayout(False)
		Me.fraCfg4_1F.PerformLayout()
		Me.fraCfg4_1E.ResumeLayout(False)
		Me.fraCfg4_1E.PerformLayout()
		Me.fraCfg4_1C.ResumeLayout(False)
		Me.fraCfg4_1C.PerformLayout()
		Me.fraCfg4_1B.ResumeLayout(False)
		Me.fraCfg4_1B.PerformLayout()
		Me.fraCfg4_1D.ResumeLayout(False)
		Me.fraCfg4_1D.PerformLayout()
		Me.fraCfg4_1A.ResumeLayout(False)
		Me.fraCfg4_1A.PerformLayout()
		Me.TabPage2.ResumeLayout(False)
		Me.fraCfg42D.ResumeLayout(False)
		Me.fraCfg42D.PerformLayout()
		Me.fraCfg42C.ResumeLayout(False)
		Me.fraCfg42C.PerformLayout()
		Me.fraCfg42B.ResumeLayout(False)
		Me.fraCfg42B.PerformLayout()
		Me.fraCfg4_2A.ResumeLayout(False)
		Me.fraCfg4_2A.PerformLayout()
		Me.TabPage3.ResumeLayout(False)
		Me.fraCfg43B.ResumeLayout(False)
		Me.fraCfg43B.PerformLayout()
		Me.fraCfg43A.ResumeLayout(False)
		Me.fraCfg43A.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
	Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
	Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
	Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
	Friend WithEvents fraCfg43A As System.Windows.Forms.GroupBox
    Friend WithEvents optCfg43A_6 As System.Windows.Forms.RadioButton
    Friend WithEvents optCfg43A_5 As System.Windows.Forms.RadioButton
    Friend WithEvents optCfg43A_4 As System.Windows.Forms.RadioButton
    Friend WithEvents optCfg43A_3 As System.Windows.Forms.RadioButton
    Friend WithEvents optCfg43A_2 As System.Windows.Forms.RadioButton
    Friend WithEvents optCfg43A_1 As System.Windows.Forms.RadioButton
    Friend WithEvents optCfg43A_0 As System.Windows.Forms.RadioButton
	Friend WithEvents fraCfg43B As System.Windows.Forms.GroupBox
    Friend WithEvents optCfg43B_1 As System.Windows.Forms.RadioButton
    Friend WithEvents optCfg43B_0 As System.Windows.Forms.RadioButton
    Friend WithEvents cmdDefault43 As System.Windows.Forms.Button
	Friend WithEvents fraCfg4_2A As System.Windows.Forms.GroupBox
	Friend WithEvents fraCfg42D As System.Windows.Forms.GroupBox
	Friend WithEvents fraCfg42C As System.Windows.Forms.GroupBox
	Friend WithEvents fraCfg42B As System.Windows.Forms.GroupBox
    Friend WithEvents optCfg42A_3 As System.Windows.Forms.RadioButton
    Friend WithEvents optCfg42A_2 As System.Windows.Forms.RadioButton
    Friend WithEvents optCfg42A_1 As System.Windows.Forms.RadioButton
    Friend WithEvents optCfg42A_0 As System.Windows.Forms.RadioButton
	Friend WithEvents fraCfg4_1D As System.Windows.Forms.GroupBox
    Friend WithEvents optCfg41D_4 As System.Windows.Forms.RadioButton
    Friend WithEvents optCfg41D_1 As System.Windows.Forms.RadioButton
    Friend WithEvents optCfg41D_3 As System.Windows.Forms.RadioButton
    Friend WithEvents optCfg41D_0 As System.Windows.Forms.RadioButton
	Friend WithEvents fraCfg4_1A As System.Windows.Forms.GroupBox
    Friend WithEvents optCfg41A_3 As System.Windows.Forms.RadioButton
    Friend WithEvents optCfg41A_2 As System.Windows.Forms.RadioButton
    Friend WithEvents optCfg41A_1 As System.Windows.Forms.RadioButton
    Friend WithEvents optCfg41A_0 As System.Windows.Forms.RadioButton
	Friend WithEvents cmdDefault42 As System.Windows.Forms.Button
    Friend WithEvents optCfg42D_1 As System.Windows.Forms.RadioButton
    Friend WithEvents optCfg42D_0 As System.Windows.Forms.RadioButton
    Friend WithEvents optCfg42C_1 As System.Windows.Forms.RadioButton
    Friend WithEvents optCfg42C_0 As System.Windows.Forms.RadioButton
    Friend WithEvents TabCaseLowerOption As System.Windows.Forms.RadioButton
    Friend WithEvents TabCaseUpperOption As System.Windows.Forms.RadioButton
	Friend WithEvents fraCfg4_1E As System.Windows.Forms.GroupBox
    Friend WithEvents optRTSCTS_1 As System.Windows.Forms.RadioButton
    Friend WithEvents optRTSCTS_0 As System.Windows.Forms.RadioButton
	Friend WithEvents fraCfg4_1C As System.Windows.Forms.GroupBox
	Friend WithEvents optCfg41C_0 As System.Windows.Forms.RadioButton
    Friend WithEvents optCfg41C_1 As System.Windows.Forms.RadioButton
	Friend WithEvents fraCfg4_1B As System.Windows.Forms.GroupBox
    Friend WithEvents optCfg41B_1 As System.Windows.Forms.RadioButton
    Friend WithEvents optCfg41B_0 As System.Windows.Forms.RadioButton
	Friend WithEvents optCfg41D_2 As System.Windows.Forms.RadioButton
	Friend WithEvents cmdDefault41 As System.Windows.Forms.Button
	Friend WithEvents fraCfg4_1G As System.Windows.Forms.GroupBox
    Friend WithEvents optXONXOFF_1 As System.Windows.Forms.RadioButton
    Friend WithEvents optXONXOFF_0 As System.Windows.Forms.RadioButton
	Friend WithEvents fraCfg4_1F As System.Windows.Forms.GroupBox
    Friend WithEvents optACKNCK_1 As System.Windows.Forms.RadioButton
    Friend WithEvents optACKNCK_0 As System.Windows.Forms.RadioButton

    Dim optCfg41A(4) As System.Windows.Forms.RadioButton
    Dim optCfg41B(2) As System.Windows.Forms.RadioButton
    Dim optCfg41C(2) As System.Windows.Forms.RadioButton
    Dim optCfg41D(5) As System.Windows.Forms.RadioButton
    Dim optRTSCTS(2) As System.Windows.Forms.RadioButton
    Dim optACKNCK(2) As System.Windows.Forms.RadioButton
    Dim optXONXOFF(2) As System.Windows.Forms.RadioButton

    Dim optCfg42A(4) As System.Windows.Forms.RadioButton
    Dim optCfg42B(2) As System.Windows.Forms.RadioButton
    Dim optCfg42C(2) As System.Windows.Forms.RadioButton
    Dim optCfg42D(2) As System.Windows.Forms.RadioButton

    Dim optCfg43A(7) As System.Windows.Forms.RadioButton
    Dim optCfg43B(2) As System.Windows.Forms.RadioButton

    Dim IsInitializing As Boolean = True
#End Region
End Class
