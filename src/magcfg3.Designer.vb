<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class magcfg3
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.TabCFG = New System.Windows.Forms.TabControl()
        Me.UserInfoPage = New System.Windows.Forms.TabPage()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.txtDate = New System.Windows.Forms.TextBox()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDeviceName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.InterfacePage = New System.Windows.Forms.TabPage()
        Me.ChkNotebook = New System.Windows.Forms.CheckBox()
        Me.cmdDefault31_2 = New System.Windows.Forms.Button()
        Me.ChkMSRMem = New System.Windows.Forms.CheckBox()
        Me.fraCfg3_1 = New System.Windows.Forms.GroupBox()
        Me.optCFG3_1_1 = New System.Windows.Forms.RadioButton()
        Me.optCFG3_1_2 = New System.Windows.Forms.RadioButton()
        Me.optCFG3_1_0 = New System.Windows.Forms.RadioButton()
        Me.TabCFG.SuspendLayout()
        Me.UserInfoPage.SuspendLayout()
        Me.InterfacePage.SuspendLayout()
        Me.fraCfg3_1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabCFG
        '
        Me.TabCFG.Controls.Add(Me.UserInfoPage)
        Me.TabCFG.Controls.Add(Me.InterfacePage)
        Me.TabCFG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabCFG.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TabCFG.Location = New System.Drawing.Point(0, 0)
        Me.TabCFG.Name = "TabCFG"
        Me.TabCFG.SelectedIndex = 0
        Me.TabCFG.Size = New System.Drawing.Size(591, 395)
        Me.TabCFG.TabIndex = 1
        '
        'UserInfoPage
        '
        Me.UserInfoPage.Controls.Add(Me.txtDescription)
        Me.UserInfoPage.Controls.Add(Me.txtDate)
        Me.UserInfoPage.Controls.Add(Me.txtUserName)
        Me.UserInfoPage.Controls.Add(Me.Label4)
        Me.UserInfoPage.Controls.Add(Me.Label3)
        Me.UserInfoPage.Controls.Add(Me.Label2)
        Me.UserInfoPage.Controls.Add(Me.txtDeviceName)
        Me.UserInfoPage.Controls.Add(Me.Label1)
        Me.UserInfoPage.Location = New System.Drawing.Point(4, 22)
        Me.UserInfoPage.Name = "UserInfoPage"
        Me.UserInfoPage.Padding = New System.Windows.Forms.Padding(3)
        Me.UserInfoPage.Size = New System.Drawing.Size(583, 369)
        Me.UserInfoPage.TabIndex = 0
        Me.UserInfoPage.Text = "User Information"
        Me.UserInfoPage.ToolTipText = "User's Name,building date and other informations"
        Me.UserInfoPage.UseVisualStyleBackColor = True
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(205, 209)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(290, 106)
        Me.txtDescription.TabIndex = 7
        Me.txtDescription.Text = "Your description about thins configuration file"
        '
        'txtDate
        '
        Me.txtDate.Location = New System.Drawing.Point(205, 152)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Size = New System.Drawing.Size(290, 22)
        Me.txtDate.TabIndex = 6
        Me.txtDate.Text = "Building Date"
        '
        'txtUserName
        '
        Me.txtUserName.Location = New System.Drawing.Point(205, 93)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(290, 22)
        Me.txtUserName.TabIndex = 5
        Me.txtUserName.Text = "User Name"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label4.Location = New System.Drawing.Point(64, 209)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 15)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Description:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label3.Location = New System.Drawing.Point(64, 153)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(109, 15)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Building Date: "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label2.Location = New System.Drawing.Point(64, 94)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "User's Name: "
        '
        'txtDeviceName
        '
        Me.txtDeviceName.Location = New System.Drawing.Point(205, 40)
        Me.txtDeviceName.Name = "txtDeviceName"
        Me.txtDeviceName.Size = New System.Drawing.Size(290, 22)
        Me.txtDeviceName.TabIndex = 1
        Me.txtDeviceName.Text = "Device Name"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("新細明體", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label1.Location = New System.Drawing.Point(64, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Device Name: "
        '
        'InterfacePage
        '
        Me.InterfacePage.Controls.Add(Me.ChkNotebook)
        Me.InterfacePage.Controls.Add(Me.cmdDefault31_2)
        Me.InterfacePage.Controls.Add(Me.ChkMSRMem)
        Me.InterfacePage.Controls.Add(Me.fraCfg3_1)
        Me.InterfacePage.Location = New System.Drawing.Point(4, 22)
        Me.InterfacePage.Name = "InterfacePage"
        Me.InterfacePage.Padding = New System.Windows.Forms.Padding(3)
        Me.InterfacePage.Size = New System.Drawing.Size(583, 369)
        Me.InterfacePage.TabIndex = 1
        Me.InterfacePage.Text = "Interface"
        Me.InterfacePage.ToolTipText = "Interface Selection and 2nd Port Input Device Selection"
        Me.InterfacePage.UseVisualStyleBackColor = True
        '
        'ChkNotebook
        '
        Me.ChkNotebook.AutoSize = True
        Me.ChkNotebook.Location = New System.Drawing.Point(305, 206)
        Me.ChkNotebook.Name = "ChkNotebook"
        Me.ChkNotebook.Size = New System.Drawing.Size(152, 16)
        Me.ChkNotebook.TabIndex = 4
        Me.ChkNotebook.Text = "Disable  External Keyboard"
        Me.ChkNotebook.UseVisualStyleBackColor = True
        '
        'cmdDefault31_2
        '
        Me.cmdDefault31_2.Location = New System.Drawing.Point(215, 268)
        Me.cmdDefault31_2.Name = "cmdDefault31_2"
        Me.cmdDefault31_2.Size = New System.Drawing.Size(131, 36)
        Me.cmdDefault31_2.TabIndex = 3
        Me.cmdDefault31_2.Text = "Set Default"
        Me.cmdDefault31_2.UseVisualStyleBackColor = True
        '
        'ChkMSRMem
        '
        Me.ChkMSRMem.AutoSize = True
        Me.ChkMSRMem.Location = New System.Drawing.Point(93, 206)
        Me.ChkMSRMem.Name = "ChkMSRMem"
        Me.ChkMSRMem.Size = New System.Drawing.Size(126, 16)
        Me.ChkMSRMem.TabIndex = 2
        Me.ChkMSRMem.Text = "Read Memory Enable"
        Me.ChkMSRMem.UseVisualStyleBackColor = True
        '
        'fraCfg3_1
        '
        Me.fraCfg3_1.Controls.Add(Me.optCFG3_1_1)
        Me.fraCfg3_1.Controls.Add(Me.optCFG3_1_2)
        Me.fraCfg3_1.Controls.Add(Me.optCFG3_1_0)
        Me.fraCfg3_1.Font = New System.Drawing.Font("Cambria", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraCfg3_1.Location = New System.Drawing.Point(67, 22)
        Me.fraCfg3_1.Name = "fraCfg3_1"
        Me.fraCfg3_1.Size = New System.Drawing.Size(429, 151)
        Me.fraCfg3_1.TabIndex = 1
        Me.fraCfg3_1.TabStop = False
        Me.fraCfg3_1.Text = "Interface"
        '
        'optCFG3_1_1
        '
        Me.optCFG3_1_1.AutoSize = True
        Me.optCFG3_1_1.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCFG3_1_1.Location = New System.Drawing.Point(26, 97)
        Me.optCFG3_1_1.Name = "optCFG3_1_1"
        Me.optCFG3_1_1.Size = New System.Drawing.Size(75, 16)
        Me.optCFG3_1_1.TabIndex = 1
        Me.optCFG3_1_1.Text = "USB Mode"
        Me.optCFG3_1_1.UseVisualStyleBackColor = True
        '
        'optCFG3_1_2
        '
        Me.optCFG3_1_2.AutoSize = True
        Me.optCFG3_1_2.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCFG3_1_2.Location = New System.Drawing.Point(270, 42)
        Me.optCFG3_1_2.Name = "optCFG3_1_2"
        Me.optCFG3_1_2.Size = New System.Drawing.Size(85, 16)
        Me.optCFG3_1_2.TabIndex = 2
        Me.optCFG3_1_2.Text = "RS232 Mode"
        Me.optCFG3_1_2.UseVisualStyleBackColor = True
        '
        'optCFG3_1_0
        '
        Me.optCFG3_1_0.AutoSize = True
        Me.optCFG3_1_0.Checked = True
        Me.optCFG3_1_0.Font = New System.Drawing.Font("新細明體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optCFG3_1_0.Location = New System.Drawing.Point(26, 42)
        Me.optCFG3_1_0.Name = "optCFG3_1_0"
        Me.optCFG3_1_0.Size = New System.Drawing.Size(99, 16)
        Me.optCFG3_1_0.TabIndex = 0
        Me.optCFG3_1_0.TabStop = True
        Me.optCFG3_1_0.Text = "Keyboard Mode"
        Me.optCFG3_1_0.UseVisualStyleBackColor = True
        '
        'magcfg3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(591, 395)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabCFG)
        Me.Name = "magcfg3"
        Me.Text = "Interface"
        Me.TabCFG.ResumeLayout(False)
        Me.UserInfoPage.ResumeLayout(False)
        Me.UserInfoPage.PerformLayout()
        Me.InterfacePage.ResumeLayout(False)
        Me.InterfacePage.PerformLayout()
        Me.fraCfg3_1.ResumeLayout(False)
        Me.fraCfg3_1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabCFG As System.Windows.Forms.TabControl
    Friend WithEvents UserInfoPage As System.Windows.Forms.TabPage
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents txtDate As System.Windows.Forms.TextBox
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDeviceName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents InterfacePage As System.Windows.Forms.TabPage
    Friend WithEvents cmdDefault31_2 As System.Windows.Forms.Button
    Friend WithEvents ChkMSRMem As System.Windows.Forms.CheckBox
    Friend WithEvents fraCfg3_1 As System.Windows.Forms.GroupBox
    Friend WithEvents optCFG3_1_1 As System.Windows.Forms.RadioButton
    Friend WithEvents optCFG3_1_2 As System.Windows.Forms.RadioButton
    Friend WithEvents optCFG3_1_0 As System.Windows.Forms.RadioButton
    Friend WithEvents ChkNotebook As System.Windows.Forms.CheckBox
End Class
