<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MDIMain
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIMain))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFileSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileHex = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileDefault = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFileExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuConfig = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuConfigInterface = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuConfigComm = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuConfigBar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuConfigMisc = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuConfigDefault = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuConfigTransmit = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuMag = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMagInterface = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMagComm = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMagMisc = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuMagDefault = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuMagTransmit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTools = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuToolsISP = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuToolsKRtest = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuToolsRDM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelpContents = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelpAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.IRMToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.COMToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.BarcodeToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.MISCToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.TransmitToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MRToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.KeyboardToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmDlgOpen = New System.Windows.Forms.OpenFileDialog()
        Me.CmDlgSave = New System.Windows.Forms.SaveFileDialog()
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuConfig, Me.MnuMag, Me.mnuTools, Me.mnuHelp})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(632, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileNew, Me.mnuFileOpen, Me.ToolStripSeparator3, Me.mnuFileSave, Me.mnuFileSaveAs, Me.mnuFileHex, Me.mnuFileDefault, Me.ToolStripSeparator4, Me.ToolStripSeparator5, Me.mnuFileExit})
        Me.mnuFile.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(39, 20)
        Me.mnuFile.Text = "&File"
        '
        'mnuFileNew
        '
        Me.mnuFileNew.Image = CType(resources.GetObject("mnuFileNew.Image"), System.Drawing.Image)
        Me.mnuFileNew.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuFileNew.Name = "mnuFileNew"
        Me.mnuFileNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mnuFileNew.Size = New System.Drawing.Size(172, 22)
        Me.mnuFileNew.Text = "&New"
        '
        'mnuFileOpen
        '
        Me.mnuFileOpen.Image = CType(resources.GetObject("mnuFileOpen.Image"), System.Drawing.Image)
        Me.mnuFileOpen.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuFileOpen.Name = "mnuFileOpen"
        Me.mnuFileOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuFileOpen.Size = New System.Drawing.Size(172, 22)
        Me.mnuFileOpen.Text = "&Open"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(169, 6)
        '
        'mnuFileSave
        '
        Me.mnuFileSave.Image = CType(resources.GetObject("mnuFileSave.Image"), System.Drawing.Image)
        Me.mnuFileSave.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuFileSave.Name = "mnuFileSave"
        Me.mnuFileSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuFileSave.Size = New System.Drawing.Size(172, 22)
        Me.mnuFileSave.Text = "&Save"
        '
        'mnuFileSaveAs
        '
        Me.mnuFileSaveAs.Name = "mnuFileSaveAs"
        Me.mnuFileSaveAs.Size = New System.Drawing.Size(172, 22)
        Me.mnuFileSaveAs.Text = "Save &As..."
        '
        'mnuFileHex
        '
        Me.mnuFileHex.Name = "mnuFileHex"
        Me.mnuFileHex.Size = New System.Drawing.Size(172, 22)
        Me.mnuFileHex.Text = "Save As &Hex..."
        '
        'mnuFileDefault
        '
        Me.mnuFileDefault.Name = "mnuFileDefault"
        Me.mnuFileDefault.Size = New System.Drawing.Size(172, 22)
        Me.mnuFileDefault.Text = "Save As &Default..."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(169, 6)
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(169, 6)
        '
        'mnuFileExit
        '
        Me.mnuFileExit.Name = "mnuFileExit"
        Me.mnuFileExit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.mnuFileExit.Size = New System.Drawing.Size(172, 22)
        Me.mnuFileExit.Text = "E&xit"
        '
        'mnuConfig
        '
        Me.mnuConfig.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuConfigInterface, Me.mnuConfigComm, Me.mnuConfigBar, Me.mnuConfigMisc, Me.ToolStripSeparator6, Me.mnuConfigDefault, Me.ToolStripSeparator7, Me.mnuConfigTransmit})
        Me.mnuConfig.Name = "mnuConfig"
        Me.mnuConfig.Size = New System.Drawing.Size(72, 20)
        Me.mnuConfig.Text = "&Bar Code"
        '
        'mnuConfigInterface
        '
        Me.mnuConfigInterface.Name = "mnuConfigInterface"
        Me.mnuConfigInterface.Size = New System.Drawing.Size(193, 22)
        Me.mnuConfigInterface.Text = "Inter&face"
        '
        'mnuConfigComm
        '
        Me.mnuConfigComm.Name = "mnuConfigComm"
        Me.mnuConfigComm.Size = New System.Drawing.Size(193, 22)
        Me.mnuConfigComm.Text = "&Communication"
        '
        'mnuConfigBar
        '
        Me.mnuConfigBar.Name = "mnuConfigBar"
        Me.mnuConfigBar.Size = New System.Drawing.Size(193, 22)
        Me.mnuConfigBar.Text = "&Bar Code and Others"
        '
        'mnuConfigMisc
        '
        Me.mnuConfigMisc.Name = "mnuConfigMisc"
        Me.mnuConfigMisc.Size = New System.Drawing.Size(193, 22)
        Me.mnuConfigMisc.Text = "&Miscellaneous"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(190, 6)
        '
        'mnuConfigDefault
        '
        Me.mnuConfigDefault.Name = "mnuConfigDefault"
        Me.mnuConfigDefault.Size = New System.Drawing.Size(193, 22)
        Me.mnuConfigDefault.Text = "&Set All Default"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(190, 6)
        '
        'mnuConfigTransmit
        '
        Me.mnuConfigTransmit.Name = "mnuConfigTransmit"
        Me.mnuConfigTransmit.Size = New System.Drawing.Size(193, 22)
        Me.mnuConfigTransmit.Text = "&Transmit"
        '
        'MnuMag
        '
        Me.MnuMag.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMagInterface, Me.mnuMagComm, Me.mnuMagMisc, Me.ToolStripSeparator9, Me.mnuMagDefault, Me.ToolStripSeparator10, Me.mnuMagTransmit})
        Me.MnuMag.Name = "MnuMag"
        Me.MnuMag.Size = New System.Drawing.Size(123, 20)
        Me.MnuMag.Text = " &Magnetic_Reader"
        '
        'mnuMagInterface
        '
        Me.mnuMagInterface.Name = "mnuMagInterface"
        Me.mnuMagInterface.Size = New System.Drawing.Size(166, 22)
        Me.mnuMagInterface.Text = "&Interface"
        '
        'mnuMagComm
        '
        Me.mnuMagComm.Name = "mnuMagComm"
        Me.mnuMagComm.Size = New System.Drawing.Size(166, 22)
        Me.mnuMagComm.Text = "&Communication"
        '
        'mnuMagMisc
        '
        Me.mnuMagMisc.Name = "mnuMagMisc"
        Me.mnuMagMisc.Size = New System.Drawing.Size(166, 22)
        Me.mnuMagMisc.Text = "&Miscellaneous"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(163, 6)
        '
        'mnuMagDefault
        '
        Me.mnuMagDefault.Name = "mnuMagDefault"
        Me.mnuMagDefault.Size = New System.Drawing.Size(166, 22)
        Me.mnuMagDefault.Text = "&Set All Default"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(163, 6)
        '
        'mnuMagTransmit
        '
        Me.mnuMagTransmit.Name = "mnuMagTransmit"
        Me.mnuMagTransmit.Size = New System.Drawing.Size(166, 22)
        Me.mnuMagTransmit.Text = "Transmit"
        '
        'mnuTools
        '
        Me.mnuTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuToolsISP, Me.mnuToolsKRtest, Me.mnuToolsRDM})
        Me.mnuTools.Name = "mnuTools"
        Me.mnuTools.Size = New System.Drawing.Size(51, 20)
        Me.mnuTools.Text = "&Tools"
        '
        'mnuToolsISP
        '
        Me.mnuToolsISP.Name = "mnuToolsISP"
        Me.mnuToolsISP.Size = New System.Drawing.Size(209, 22)
        Me.mnuToolsISP.Text = "&ISP"
        '
        'mnuToolsKRtest
        '
        Me.mnuToolsKRtest.Name = "mnuToolsKRtest"
        Me.mnuToolsKRtest.Size = New System.Drawing.Size(209, 22)
        Me.mnuToolsKRtest.Text = "&KR Test"
        '
        'mnuToolsRDM
        '
        Me.mnuToolsRDM.Enabled = False
        Me.mnuToolsRDM.Name = "mnuToolsRDM"
        Me.mnuToolsRDM.Size = New System.Drawing.Size(209, 22)
        Me.mnuToolsRDM.Text = "&Read Decoder Memory"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelpContents, Me.mnuHelpAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(47, 20)
        Me.mnuHelp.Text = "&Help"
        '
        'mnuHelpContents
        '
        Me.mnuHelpContents.Name = "mnuHelpContents"
        Me.mnuHelpContents.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.mnuHelpContents.ShowShortcutKeys = False
        Me.mnuHelpContents.Size = New System.Drawing.Size(118, 22)
        Me.mnuHelpContents.Text = "&Contents"
        '
        'mnuHelpAbout
        '
        Me.mnuHelpAbout.Name = "mnuHelpAbout"
        Me.mnuHelpAbout.Size = New System.Drawing.Size(118, 22)
        Me.mnuHelpAbout.Text = "&About"
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripButton, Me.OpenToolStripButton, Me.SaveToolStripButton, Me.ToolStripSeparator1, Me.IRMToolStripButton, Me.COMToolStripButton, Me.BarcodeToolStripButton, Me.MISCToolStripButton, Me.TransmitToolStripButton, Me.ToolStripSeparator2, Me.MRToolStripButton, Me.ToolStripSeparator8, Me.KeyboardToolStripButton})
        Me.ToolStrip.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(632, 39)
        Me.ToolStrip.TabIndex = 6
        Me.ToolStrip.Text = "ToolStrip"
        '
        'NewToolStripButton
        '
        Me.NewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewToolStripButton.Image = CType(resources.GetObject("NewToolStripButton.Image"), System.Drawing.Image)
        Me.NewToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.NewToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.NewToolStripButton.Name = "NewToolStripButton"
        Me.NewToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.NewToolStripButton.Text = "新增"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenToolStripButton.Image = CType(resources.GetObject("OpenToolStripButton.Image"), System.Drawing.Image)
        Me.OpenToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OpenToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.OpenToolStripButton.Text = "開啟"
        Me.OpenToolStripButton.ToolTipText = "Open File"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.SaveToolStripButton.Text = "儲存"
        Me.SaveToolStripButton.ToolTipText = "Save File"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.AutoSize = False
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 36)
        '
        'IRMToolStripButton
        '
        Me.IRMToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.IRMToolStripButton.Image = CType(resources.GetObject("IRMToolStripButton.Image"), System.Drawing.Image)
        Me.IRMToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.IRMToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.IRMToolStripButton.Name = "IRMToolStripButton"
        Me.IRMToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.IRMToolStripButton.Text = "列印"
        Me.IRMToolStripButton.ToolTipText = "Interface and Reading Mode"
        '
        'COMToolStripButton
        '
        Me.COMToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.COMToolStripButton.Image = CType(resources.GetObject("COMToolStripButton.Image"), System.Drawing.Image)
        Me.COMToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.COMToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.COMToolStripButton.Name = "COMToolStripButton"
        Me.COMToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.COMToolStripButton.Text = "預覽列印"
        Me.COMToolStripButton.ToolTipText = "Communication Parameters"
        '
        'BarcodeToolStripButton
        '
        Me.BarcodeToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BarcodeToolStripButton.Image = CType(resources.GetObject("BarcodeToolStripButton.Image"), System.Drawing.Image)
        Me.BarcodeToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BarcodeToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.BarcodeToolStripButton.Name = "BarcodeToolStripButton"
        Me.BarcodeToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.BarcodeToolStripButton.Text = "說明"
        Me.BarcodeToolStripButton.ToolTipText = "Bar Codes and Others"
        '
        'MISCToolStripButton
        '
        Me.MISCToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MISCToolStripButton.Image = CType(resources.GetObject("MISCToolStripButton.Image"), System.Drawing.Image)
        Me.MISCToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MISCToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MISCToolStripButton.Name = "MISCToolStripButton"
        Me.MISCToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.MISCToolStripButton.Text = "ToolStripButton1"
        Me.MISCToolStripButton.ToolTipText = "Miscellaneous Parameters"
        '
        'TransmitToolStripButton
        '
        Me.TransmitToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TransmitToolStripButton.Image = CType(resources.GetObject("TransmitToolStripButton.Image"), System.Drawing.Image)
        Me.TransmitToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TransmitToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TransmitToolStripButton.Name = "TransmitToolStripButton"
        Me.TransmitToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.TransmitToolStripButton.Text = "ToolStripButton2"
        Me.TransmitToolStripButton.ToolTipText = "Transmit"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.AutoSize = False
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 36)
        '
        'MRToolStripButton
        '
        Me.MRToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MRToolStripButton.Image = CType(resources.GetObject("MRToolStripButton.Image"), System.Drawing.Image)
        Me.MRToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MRToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MRToolStripButton.Name = "MRToolStripButton"
        Me.MRToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.MRToolStripButton.Text = "ToolStripButton3"
        Me.MRToolStripButton.ToolTipText = "Magnet Reader"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.AutoSize = False
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 36)
        '
        'KeyboardToolStripButton
        '
        Me.KeyboardToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.KeyboardToolStripButton.Image = CType(resources.GetObject("KeyboardToolStripButton.Image"), System.Drawing.Image)
        Me.KeyboardToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.KeyboardToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.KeyboardToolStripButton.Name = "KeyboardToolStripButton"
        Me.KeyboardToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.KeyboardToolStripButton.Text = "ToolStripButton4"
        Me.KeyboardToolStripButton.ToolTipText = "Keyboard & RS232 Test"
        '
        'CmDlgOpen
        '
        Me.CmDlgOpen.DefaultExt = "cfg"
        Me.CmDlgOpen.FileName = "OpenFileDialog1"
        Me.CmDlgOpen.Filter = "Config Setup Files(*.cfg)|*.cfg"
        '
        'CmDlgSave
        '
        Me.CmDlgSave.DefaultExt = "cfg"
        Me.CmDlgSave.Filter = "Config Setup Files(*.cfg)|*.cfg"
        '
        'MDIMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(632, 503)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "MDIMain"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnuHelpContents As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuToolsISP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BarcodeToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents COMToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents IRMToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents NewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFileExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFileSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFileSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents MnuMag As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMagInterface As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMagComm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTools As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileHex As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileDefault As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuConfig As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuConfigInterface As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuConfigComm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuConfigBar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuConfigMisc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuConfigDefault As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuConfigTransmit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMagMisc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuMagDefault As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuMagTransmit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuToolsKRtest As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuToolsRDM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MISCToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents TransmitToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MRToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents KeyboardToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents CmDlgOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents CmDlgSave As System.Windows.Forms.SaveFileDialog

End Class
