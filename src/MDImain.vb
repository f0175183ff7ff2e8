' Runs the main MDI window of a configuration tool. It hosts configuration pages as child forms,
' tracking one at a time in _ActiveChild, and keeps an 85-entry parameter table in shared arrays
' that it reads from and writes to files. gintCfg holds the current values and gintCfg1 the last
' saved, loaded or default ones; New, Open and closing compare the two to decide whether to
' prompt, and every save path copies gintCfg into gintCfg1. ActivatePage swaps most pages by
' number, and magFlag switches the menus and toolbar between bar-code pages and magnetic-reader
' pages.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text
Public Class MDIMain

#Region "Variables"
    ''' <summary>
    ''' The child page currently shown. It is closed and cleared before another is created, so at
    ''' most one page is tracked here.
    ''' </summary>
    Private _ActiveChild As Form

#End Region
#Region "Functions"
    ''' <summary>
    ''' Clearing the reference after Close lets later checks for Nothing treat the page as gone.
    ''' </summary>
    Private Sub CloseActiveChildForm()
        If Not _ActiveChild Is Nothing Then
            _ActiveChild.Close()
            _ActiveChild = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Loads the WinIo library that matches the process bitness, then tries to initialise it. On
    ''' success the library stays loaded in hMod for ReleaseWinIo to free; on any failure it is
    ''' freed here and False is returned.
    ''' </summary>
    Private Function InitWinIO() As Boolean
        Dim res As Boolean
        Dim procAddr As IntPtr
        ' IntPtr.Size is 4 in a 32-bit process and 8 in a 64-bit one, which selects the matching
        ' DLL.
        If (IntPtr.Size = 4) Then
            hMod = LoadLibrary("WinIo32.dll")
        Else
            If (IntPtr.Size = 8) Then
                hMod = LoadLibrary("WinIo64.dll")
            End If
        End If
        ' LoadLibrary returns a zero handle when the DLL can't be found or loaded.
        If (hMod = IntPtr.Zero) Then
            Return False
        End If
        res = False
        procAddr = GetProcAddress(hMod, "InitializeWinIo")
        If (procAddr <> IntPtr.Zero) Then
            Dim tries As Integer
            tries = 0
            ' Calls InitializeWinIo up to 10 times, calling ShutdownWinIo after each failed
            ' attempt before retrying. For example, if the third call succeeds, tries is 2 when
            ' the loop exits and True is returned.
            Do
                Dim InitializeWinIo As InitializeWinIoType = Marshal.GetDelegateForFunctionPointer(Of InitializeWinIoType)(procAddr)
                res = InitializeWinIo()
                If (res) Then
                    Exit Do
                End If
                Dim ShutdownWinIo As ShutdownWinIoType = Marshal.GetDelegateForFunctionPointer(Of ShutdownWinIoType)(GetProcAddress(hMod, "ShutdownWinIo"))
                ShutdownWinIo()
                tries = tries + 1
            Loop While tries < 10
            ' All 10 attempts failed, so the library is released and no handle is kept.
            If (res = False) Then
                FreeLibrary(hMod)
                Return False
            End If
            Return True
        End If
        ' The DLL loaded but has no InitializeWinIo export.
        FreeLibrary(hMod)
        Return False
    End Function
    ''' <summary>
    ''' Calls ShutdownWinIo if hMod exports it, then frees whatever library hMod refers to in the
    ''' Finally block. This runs even when the export is missing or the call throws.
    ''' </summary>
    Private Sub ReleaseWinIo()

        Try
            Dim procAddr As IntPtr = GetProcAddress(hMod, "ShutdownWinIo")
            If (procAddr <> IntPtr.Zero) Then
                Dim ShutdownWinIo As ShutdownWinIoType = Marshal.GetDelegateForFunctionPointer(Of ShutdownWinIoType)(procAddr)
                ShutdownWinIo()
            End If
        Catch ex As Exception
            MessageBox.Show("WinIo Shutdown fail!")
        Finally
            FreeLibrary(hMod)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the InpOut library that matches the process bitness and checks that its driver is
    ''' open. The loaded handle stays in hMod only when the check succeeds.
    ''' </summary>
    Private Function InitIODriver() As Boolean
        Dim res As Boolean
        Dim procAddr As IntPtr

        If (IntPtr.Size = 4) Then
            hMod = LoadLibrary("InpOut32.dll")
        ElseIf (IntPtr.Size = 8) Then
            hMod = LoadLibrary("InpOutx64.dll")
        End If

        If (hMod = IntPtr.Zero) Then
            Return False
        End If

        res = False
        procAddr = GetProcAddress(hMod, "IsInpOutDriverOpen")

        If (procAddr <> IntPtr.Zero) Then
            Dim tries As Integer
            tries = 0
            ' Polls IsInpOutDriverOpen up to 10 times in a row with no wait between calls,
            ' stopping at the first True.
            Do
                Dim IsInpOutDriverOpen As IsInpOutDriverOpenType = Marshal.GetDelegateForFunctionPointer(Of IsInpOutDriverOpenType)(procAddr)

                res = IsInpOutDriverOpen()
                If (res = True) Then
                    Exit Do
                End If
                tries = tries + 1
            Loop While tries < 10
            If (res = False) Then
                FreeLibrary(hMod)
                Return False
            End If
            Return True
        Else

            ' The DLL loaded but has no IsInpOutDriverOpen export, so it is released.
            FreeLibrary(hMod)
            Return False
        End If
    End Function
#End Region
    ''' <summary>
    ''' Prompts to save when the table differs from the last saved or loaded copy. Closing is
    ''' cancelled on Cancel, or when a Yes-save leaves the arrays unequal. Otherwise the I/O library
    ''' is released.
    ''' </summary>
    Private Sub MDImain_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim slt As Short
        Dim i As Short

        '檢查組態參數是否有變更
        For i = 0 To 84
            ' If entry i differs, the loop stops early with i below 85. If all 85 entries match,
            ' the loop finishes with i = 85 and no prompt is shown.
            If gintCfg(i) <> gintCfg1(i) Then Exit For
        Next i
        If i < 85 Then
            slt = MessageBox.Show("Configuration had been changed,do you want to save your file?", "Configuration Setup", MessageBoxButtons.YesNoCancel)
        End If

        ' slt stays 0 when no prompt was shown, so neither branch matches and the form closes.
        ' DialogResult values match the VB constants used here: Cancel is 2 and Yes is 6.
        If slt = vbCancel Then
            e.Cancel = True
            Exit Sub
        End If
        If slt = vbYes Then Call mnuFileSave_Click(mnuFileSave, New System.EventArgs())
        ' A save that was cancelled or failed keeps the window open.
        If slt = vbYes AndAlso Not gintCfg.SequenceEqual(gintCfg1) Then
            e.Cancel = True
            Exit Sub
        End If
        ReleaseWinIo()


    End Sub


    ''' <summary>
    ''' Sets up a fresh, unnamed configuration. It loads the I/O driver, resets both default sets
    ''' and the header fields, loads saved defaults from the defaults file, and reads the display
    ''' mode and test settings from user.ini in the program folder.
    ''' </summary>
    Private Sub MDImain_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim firstLine As String
        Dim i As Integer

        firstLine = ""
        ' A failed driver load only produces a warning; the window still opens.
        If Not InitIODriver() Then
            MessageBox.Show("There is an error for keyboard, you can download and upload CFG data only thru RS232!", "Configuration Setup", MessageBoxButtons.OK)
        End If
        loadflag = 0
        SaveFlag = True

        magFlag = False

        Call SetAllDefault()
        Call SetAllDefault1()
        DeviceName = "Device Name"
        UserName = "User's Name"
        BuildingDate = Today.ToShortDateString
        Description = "Your description about this configuration file"
        FileName = "New File"

        '設定表頭的參數
        Me.Text = "KS64 Configuration: " & FileName

        '設定輸出埠的初值為 com 1, 資料傳輸模式的初值為keyboard mode, 通信參數的初值為N,8,1
        port = 1
        TransmitMode = TRANSMIT_MODE.KEYBOARD
        SettingsInfo = "N,8,1"
        baud = "9600"

        '讀取 defaults 檔案, 設定 defaults.
        Try
            ' A missing or unreadable defaults file falls back to the wand and MCR defaults and
            ' jumps past the reading code.
            FileSystem.FileOpen(1, My.Application.Info.DirectoryPath & "\defaults", OpenMode.Input)
        Catch ex As Exception
            SetWandDefault()
            SetMCRDefault()
            GoTo No_Default_File
        End Try

        FileSystem.Input(1, firstLine)
        ' Only a file that starts with the same header mnuFileDefault writes is trusted; any other
        ' first line falls back to built-in defaults.
        If firstLine <> "S64_Defaults" Then
            SetWandDefault()
            SetMCRDefault()

        Else
            For i = 0 To 84
                Try
                    ' Reads the 85 values in order. A read error part way through applies the
                    ' fallback defaults and stops reading.
                    FileSystem.Input(1, Defaults(i))
                Catch ex As Exception
                    If Err.Number Then
                        SetWandDefault()
                        SetMCRDefault()
                        Exit For
                    End If
                End Try
            Next i
        End If

No_Default_File:
        FileSystem.FileClose(1)

        '起始時,目前的參數和上一筆參數存入gintCfg及gintCfg1
        For i = 0 To 84
            gintCfg(i) = Defaults(i)
            gintCfg1(i) = Defaults(i)
        Next i

        '讀取user.ini determine the customer version or Factory version or Nologo version
        Dim userMode As New StringBuilder(255)

        ' Mode "0", "1" and "2" each pick a different background bitmap from the program folder.
        ' Any other value, including a missing key, leaves no background image.
        GetPrivateProfileString("usermode", "mode", "", userMode, 256, My.Application.Info.DirectoryPath & "\user.ini")

        sCustomFactory.Append(userMode)
        If userMode.ToString() = "0" Then
            Me.BackgroundImageLayout = ImageLayout.None
            Me.BackgroundImage = Image.FromFile(IO.Path.Combine(My.Application.Info.DirectoryPath, "customer.bmp"))
        Else
            If userMode.ToString() = "1" Then
                Me.BackgroundImageLayout = ImageLayout.None
                Me.BackgroundImage = Image.FromFile(IO.Path.Combine(My.Application.Info.DirectoryPath, "factory.bmp"))
            End If
            If userMode.ToString() = "2" Then
                Me.BackgroundImageLayout = ImageLayout.None
                Me.BackgroundImage = Image.FromFile(IO.Path.Combine(My.Application.Info.DirectoryPath, "nologo.bmp"))
            End If
        End If
        ShowText2.Append("0")
        sDranovan.Append("0")
        '讀取 user.ini HID Time Test
        GetPrivateProfileString("HIDTimeTest", "vTest", "", sTest, 4, My.Application.Info.DirectoryPath & "\user.ini")
        GetPrivateProfileString("HIDTimeTest", "ShowText2", "", ShowText2, 256, My.Application.Info.DirectoryPath & "\user.ini")
        GetPrivateProfileString("HIDTimeTest", "Dranovan", "", sDranovan, 4, My.Application.Info.DirectoryPath & "\user.ini")

        Me.MaximizeBox = False

    End Sub

    ''' <summary>
    ''' Undoes any maximize, so together with MaximizeBox being False the main window stays at
    ''' normal size.
    ''' </summary>
    Private Sub MDImain_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Normal
        End If
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub

    End Sub

    ''' <summary>
    ''' The page-menu handlers all follow one pattern: each sets loadflag to its page number, opens
    ''' that page through ActivatePage, then sets magFlag for the bar-code or magnetic-reader side
    ''' and calls setMag to sync the toolbar.
    ''' </summary>
    Public Sub mnuConfigBar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuConfigBar.Click
        '組態-->條碼--> 條碼組態參數
        loadflag = 3
        ActivatePage(loadflag)
        magFlag = False
        Call setMag()
    End Sub

    Public Sub mnuConfigComm_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuConfigComm.Click
        '組態-->組態參數-->通信模式
        loadflag = 2
        ActivatePage(loadflag)
        magFlag = False
        Call setMag()
    End Sub

    Public Sub mnuConfigDefault_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuConfigDefault.Click
        Dim slt As Short
        '組態-->設定全部為原廠預設值
        slt = MessageBox.Show("Are you sure to set all to default values for Bar Decoder?", "Configuration Setup", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
        ' The box offers only Yes and No. No has the value 7 in both MsgBoxResult and
        ' DialogResult, so the Short comparison works.
        If slt = MsgBoxResult.No Then Exit Sub
        Call SetAllDefault()

    End Sub

    Public Sub mnuConfigInterface_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuConfigInterface.Click
        '組態-->組態參數-->介面設定
        loadflag = 1
        ActivatePage(loadflag)
        magFlag = False
        Call setMag()

    End Sub

    Public Sub mnuConfigMisc_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuConfigMisc.Click
        '組態-->組態參數-->雜項設定
        loadflag = 4
        ActivatePage(loadflag)
        magFlag = False
        Call setMag()

    End Sub

    ''' <summary>
    ''' The transmit page is shared by both sides and leaves magFlag and the toolbar as they are.
    ''' </summary>
    Public Sub mnuConfigTransmit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuConfigTransmit.Click
        '組態-->組態參數-->傳輸
        loadflag = 5
        ActivatePage(loadflag)

    End Sub

    ''' <summary>
    ''' Saves the current table as the startup defaults, using the same header and 85-line layout
    ''' that MDImain_Load expects. If the file can't be opened for writing, it exits silently and
    ''' Defaults is left unchanged.
    ''' </summary>
    Public Sub mnuFileDefault_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileDefault.Click
        Dim defaultsPath, defaultsHeader As String
        Dim i As Short

        defaultsHeader = "S64_Defaults"
        Try
            defaultsPath = My.Application.Info.DirectoryPath & "\defaults"
            FileSystem.FileOpen(1, defaultsPath, OpenMode.Output)
        Catch ex As Exception
            Exit Sub
        End Try

        'to put the string in input file
        FileSystem.PrintLine(1, defaultsHeader)
        For i = 0 To 84
            FileSystem.PrintLine(1, gintCfg(i))
        Next i

        FileSystem.FileClose(1)

        '將目前的參數存入defaults
        For i = 0 To 84
            ' Updating the in-memory Defaults too means later default resets use the new values
            ' without a restart.
            Defaults(i) = gintCfg(i)
        Next i
    End Sub

    ''' <summary>
    ''' Always asks before exiting. Me.Close then raises FormClosing, which prompts again only when
    ''' the table still differs from gintCfg1.
    ''' </summary>
    Public Sub mnuFileExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileExit.Click
        Dim slt As Short

        slt = MessageBox.Show("Do you want to save your file?", "Configuration Setup", MessageBoxButtons.YesNoCancel)
        If slt = vbCancel Then Exit Sub
        If slt = vbYes Then Call mnuFileSave_Click(mnuFileSave, New System.EventArgs())
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes the single line returned by CfgHexLine to a user-chosen .hex file. On Error Resume
    ''' Next lets the Err check after FileOpen report an open failure.
    ''' </summary>
    Public Sub mnuFileHex_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileHex.Click
        On Error Resume Next

        Dim hexFileName As String
        Dim ans As DialogResult

        hexFileName = FileName
        CmDlgSave.Filter = "Config Setup Files(*.hex)|*.hex"
        CmDlgSave.FileName = ""

        '判斷檔案是否存在
        CmDlgSave.CheckPathExists = True
        CmDlgSave.OverwritePrompt = True
        ans = CmDlgSave.ShowDialog()
        If ans = System.Windows.Forms.DialogResult.Cancel Then Exit Sub
        hexFileName = CmDlgSave.FileName
        'to put the string in HEX file

        FileSystem.FileOpen(1, hexFileName, OpenMode.Output)
        If Err.Number <> 0 Then
            MessageBox.Show(Err.Description, "Configuration Setup", MessageBoxButtons.OK)
            Exit Sub
        End If

        '產生hex檔



        FileSystem.PrintLine(1, CfgHexLine())

        FileSystem.FileClose(1)


    End Sub

    ''' <summary>
    ''' Starts a new unnamed configuration. It follows the same change check and save prompt as
    ''' closing, resets both default sets, and closes the page forms so they show the new values
    ''' when they are next opened.
    ''' </summary>
    Public Sub mnuFileNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileNew.Click
        Dim ans As DialogResult
        Dim x As Short
        '檢查組態參數是否有變更
        For x = 0 To 84
            If gintCfg(x) <> gintCfg1(x) Then Exit For
        Next x
        ' ans stays DialogResult.None when all 85 entries match, so neither the Cancel nor the Yes
        ' branch is taken.
        If x < 85 Then
            ans = MessageBox.Show("Configuration had been changed,do you want to save your file?", "Configuration Setup", MessageBoxButtons.YesNoCancel)
        End If

        If ans = System.Windows.Forms.DialogResult.Cancel Then Exit Sub
        If ans = System.Windows.Forms.DialogResult.Yes Then Call mnuFileSave_Click(mnuFileSave, New System.EventArgs())
        ' A save that was cancelled or failed leaves the arrays unequal, so the current work is
        ' kept.
        If ans = System.Windows.Forms.DialogResult.Yes AndAlso Not gintCfg.SequenceEqual(gintCfg1) Then Exit Sub

        '將目前的子視窗關閉
        CloseActiveChildForm()

        '設定組態參數為預設值
        SetAllDefault()
        Call SetAllDefault1()

        '將預設值存入gintCfg1
        For x = 0 To 84
            ' The reset values become the new baseline, so they don't count as unsaved changes.
            gintCfg1(x) = gintCfg(x)
        Next x

        '設定表頭的參數
        DeviceName = "Device Name"
        UserName = "User's Name"
        BuildingDate = Today.ToString
        Description = "Your Description about this Setup"
        FileName = "New File"

        '設定檔案名字:FORM標題
        Me.Text = "Configuration Setup: " & FileName

        '將組態表單分頁視窗隱藏, 並重新讀取最新的組態參數
        cfg3.Close() '介面設定
        CommParametersForm.Close()
        cfg5.Close()
        cfg6.Close()

        magcfg3.Close()
        magcfg4.Close()
        magcfg6.SetstrDefault(0)
        magcfg6.Close()
        frmTransmit.Close()

    End Sub

    ''' <summary>
    ''' Loads a .cfg file in the layout the save paths write, after the same unsaved-change check as
    ''' New. The file is refused unless its structure and table values are valid.
    ''' </summary>
    Public Sub mnuFileOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileOpen.Click
        Dim ans As DialogResult
        Dim fileLines() As String
        Dim x As Integer

        '檢查組態參數是否有變更
        For x = 0 To 84
            If gintCfg(x) <> gintCfg1(x) Then Exit For
        Next x
        If x < 85 Then
            ans = MessageBox.Show("Configuration had been changed,do you want to save your file?", "Configuration Setup", MessageBoxButtons.YesNoCancel)
        End If

        If ans = System.Windows.Forms.DialogResult.Cancel Then Exit Sub
        If ans = System.Windows.Forms.DialogResult.Yes Then Call mnuFileSave_Click(mnuFileSave, New System.EventArgs())
        If ans = System.Windows.Forms.DialogResult.Yes AndAlso Not gintCfg.SequenceEqual(gintCfg1) Then Exit Sub

        '將目前的子視窗關閉
        CloseActiveChildForm()

        CmDlgOpen.FileName = ""

        '判斷檔案是否存在

        CmDlgOpen.CheckFileExists = True
        CmDlgOpen.CheckPathExists = True

        If CmDlgOpen.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then Exit Sub

        '讀取檔案
        fileLines = File.ReadAllLines(CmDlgOpen.FileName, System.Text.Encoding.UTF8)


        '判斷所讀取的檔案是否為組態設定檔
        ' A file that is shorter than 92 lines or holds a table value outside 0-255 is refused too.
        If fileLines.Length < 92 OrElse fileLines(0) <> "adan" OrElse Not fileLines.Skip(7).Take(85).All(Function(v) Byte.TryParse(v, 0)) Then
            MessageBox.Show("This File Is Not A Configuration Setup File", "Configuration Setup", MessageBoxButtons.OK)
            Exit Sub
        End If
        FileName = CmDlgOpen.FileName()

        '讀取檔案中的表頭參數
        DeviceName = fileLines(1)
        UserName = fileLines(2)
        BuildingDate = fileLines(3)
        Description = fileLines(4)

        port = CInt(fileLines(5))
        TransmitMode = CInt(fileLines(6))


        '設定組態參數
        For x = 0 To 84
            ' The byte check above guarantees CByte succeeds for each of these lines. Copying each
            ' value into gintCfg1 marks the loaded file as unchanged.
            gintCfg(x) = CByte(fileLines(x + 7))
            gintCfg1(x) = gintCfg(x)
        Next x

        '設定檔案名字:FORM標題
        Me.Text = "Configuration Setup: " & FileName

    End Sub

    ''' <summary>
    ''' Writes the configuration to FileName. An unnamed file goes through Save As instead. After
    ''' writing, gintCfg1 is synced so change checks see the file as saved.
    ''' </summary>
    Public Sub mnuFileSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileSave.Click
        On Error Resume Next
        Dim i As Short
        Dim titlestr As String

        If FileName = "New File" Then
            mnuFileSaveAs_Click(Nothing, Nothing)
            Exit Sub
        End If

        titlestr = "adan"

        ' The magcfg6 page is closed before anything is written, so any changes its closing makes
        ' to the shared values end up in the file.
        If _ActiveChild IsNot Nothing AndAlso _ActiveChild.Name = "magcfg6" Then

            Call CloseActiveChildForm()

        End If


        '將組態參數存入指定的檔案中
        My.Computer.FileSystem.WriteAllText(FileName, titlestr & vbCrLf, False)
        ' A file that can't be written is reported and not marked as saved.
        If Err.Number <> 0 Then
            MessageBox.Show(Err.Description, "Configuration Setup", MessageBoxButtons.OK)
            Exit Sub
        End If

        '將表頭參數存入指定的檔案中
        My.Computer.FileSystem.WriteAllText(FileName, DeviceName & vbCrLf, True)
        My.Computer.FileSystem.WriteAllText(FileName, UserName & vbCrLf, True)
        My.Computer.FileSystem.WriteAllText(FileName, BuildingDate & vbCrLf, True)
        My.Computer.FileSystem.WriteAllText(FileName, Description & vbCrLf, True)
        My.Computer.FileSystem.WriteAllText(FileName, port.ToString & vbCrLf, True)
        My.Computer.FileSystem.WriteAllText(FileName, CInt(TransmitMode).ToString & vbCrLf, True)

        '將目前的參數寫入檔案中
        For i = 0 To 84
            My.Computer.FileSystem.WriteAllText(FileName, gintCfg(i).ToString & vbCrLf, True)
            ' Syncing happens only after a write that ran, so FormClosing, New and Open can
            ' compare the arrays to tell whether a save succeeded.
            gintCfg1(i) = gintCfg(i)
        Next i

    End Sub

    ''' <summary>
    ''' Asks for a .cfg path, with the dialog preset to the current name, and adopts it as FileName.
    ''' It then writes the same 92-line layout as mnuFileSave, syncs gintCfg1, and updates the title
    ''' bar.
    ''' </summary>
    Public Sub mnuFileSaveAs_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileSaveAs.Click
        Dim i As Short
        Dim ans As DialogResult
        Dim titlestr As String

        titlestr = "adan"

        CmDlgSave.FileName = FileName
        CmDlgSave.Filter = "Config Setup Files(*.cfg)|*.cfg"
        CmDlgSave.CheckPathExists = True
        CmDlgSave.OverwritePrompt = True
        ans = CmDlgSave.ShowDialog()
        ' Cancelling the dialog leaves FileName and gintCfg1 unchanged, so callers that compare
        ' the arrays treat it as an unsaved result.
        If ans = System.Windows.Forms.DialogResult.Cancel Then Exit Sub

        FileName = CmDlgSave.FileName

        If _ActiveChild IsNot Nothing AndAlso _ActiveChild.Name = "magcfg6" Then

            Call CloseActiveChildForm()

        End If

        '將組態參數存入指定的檔案中
        My.Computer.FileSystem.WriteAllText(FileName, titlestr & vbCrLf, False)

        '將表頭參數存入指定的檔案中
        My.Computer.FileSystem.WriteAllText(FileName, DeviceName & vbCrLf, True)
        My.Computer.FileSystem.WriteAllText(FileName, UserName & vbCrLf, True)
        My.Computer.FileSystem.WriteAllText(FileName, BuildingDate & vbCrLf, True)
        My.Computer.FileSystem.WriteAllText(FileName, Description & vbCrLf, True)
        My.Computer.FileSystem.WriteAllText(FileName, port.ToString & vbCrLf, True)
        My.Computer.FileSystem.WriteAllText(FileName, CInt(TransmitMode).ToString & vbCrLf, True)

        '將目前的參數寫入檔案中
        For i = 0 To 84
            My.Computer.FileSystem.WriteAllText(FileName, gintCfg(i).ToString & vbCrLf, True)
            gintCfg1(i) = gintCfg(i)
        Next i

        '設定檔案名字:FORM標題
        Me.Text = "Configuration Setup: " & FileName

    End Sub

    Public Sub mnuHelpAbout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelpAbout.Click
        frmAbout.Show()

    End Sub

    ''' <summary>
    ''' Reads the user mode again and opens the matching help file with the hh command: mode "0" and
    ''' "1" each have their own file, and any other value gets the third.
    ''' </summary>
    Public Sub mnuHelpContents_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelpContents.Click
        Dim userMode As New StringBuilder(256)
        GetPrivateProfileString("usermode", "mode", "", userMode, 256, My.Application.Info.DirectoryPath & "\user.ini")
        Dim command As String
        If userMode.ToString = "0" Then
            command = "hh """ & My.Application.Info.DirectoryPath & "\KS64C.chm"""
        ElseIf userMode.ToString = "1" Then
            command = "hh """ & My.Application.Info.DirectoryPath & "\KS64F.chm"""
        Else
            command = "hh """ & My.Application.Info.DirectoryPath & "\KS64N.chm"""
        End If

        Shell(command, AppWinStyle.MaximizedFocus)

    End Sub

    ''' <summary>
    ''' Magnetic-reader pages set magFlag to True, so setMag checks the MR button and disables the
    ''' bar-code button.
    ''' </summary>
    Public Sub mnuMagComm_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMagComm.Click
        loadflag = 6
        ActivatePage(loadflag)
        magFlag = True
        setMag()
    End Sub

    Public Sub mnuMagDefault_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMagDefault.Click
        Dim slt As DialogResult

        slt = MessageBox.Show("Are you sure to set all to default values for Magnet Reader?", "Configuration Setup", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
        If slt = DialogResult.No Then Exit Sub
        ' Resets only the magnetic-reader defaults and leaves the bar-decoder values alone.
        SetAllDefault1()

    End Sub

    Public Sub mnuMagInterface_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMagInterface.Click
        loadflag = 8
        ActivatePage(loadflag)
        magFlag = True
        setMag()
    End Sub

    Public Sub mnuMagMisc_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMagMisc.Click
        loadflag = 7
        ActivatePage(loadflag)
        magFlag = True
        setMag()

    End Sub

    Public Sub mnuMagTransmit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMagTransmit.Click
        '組態-->組態參數-->傳輸
        loadflag = 5
        ActivatePage(loadflag)

    End Sub

    ''' <summary>
    ''' Opens frmISP as the child page without going through ActivatePage. loadflag is set to 0, the
    ''' value used when no page-menu page is active.
    ''' </summary>
    Public Sub mnuToolsISP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuToolsISP.Click
        'Close active form

        CloseActiveChildForm()
        loadflag = 0

        If _ActiveChild IsNot Nothing Then
            _ActiveChild.Close()
            _ActiveChild = Nothing
        End If

        _ActiveChild = New frmISP

        'Make this form the parent
        _ActiveChild.MdiParent = Me
        _ActiveChild.Show()
        ' The window state is set after Show and MdiParent, so the page is maximized inside the
        ' MDI client area.
        _ActiveChild.WindowState = FormWindowState.Maximized

    End Sub

    ''' <summary>
    ''' Opens DDT modally, so the main window waits until it closes. On Error Resume Next discards
    ''' any error from showing it.
    ''' </summary>
    Public Sub mnuToolsKRtest_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuToolsKRtest.Click
        On Error Resume Next


        DDT.ShowDialog()
    End Sub

    Public Sub mnuToolsRDM_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuToolsRDM.Click

        loadflag = 9

        ActivatePage(loadflag)

    End Sub

    Private Sub NewToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripButton.Click
        Call mnuFileNew_Click(Nothing, Nothing)
    End Sub

    Private Sub OpenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripButton.Click
        Call mnuFileOpen_Click(Nothing, Nothing)
    End Sub

    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        Call mnuFileSave_Click(Nothing, Nothing)
    End Sub


    ''' <summary>
    ''' The toolbar page buttons send the same request to the bar-code or magnetic-reader page of
    ''' the same kind, depending on magFlag.
    ''' </summary>
    Private Sub IRMToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IRMToolStripButton.Click
        '組態-->介面設定
        If magFlag Then Call mnuMagInterface_Click(Nothing, Nothing) Else Call mnuConfigInterface_Click(Nothing, Nothing)
    End Sub

    Private Sub COMToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles COMToolStripButton.Click
        '組態-->通信模式
        If magFlag Then Call mnuMagComm_Click(Nothing, Nothing) Else Call mnuConfigComm_Click(Nothing, Nothing)
    End Sub

    Private Sub BarcodeToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BarcodeToolStripButton.Click
        '組態-->條碼組態參數
        If magFlag Then Exit Sub
        Call mnuConfigBar_Click(Nothing, Nothing)

    End Sub

    Private Sub MISCToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MISCToolStripButton.Click
        '組態
        If magFlag Then Call mnuMagMisc_Click(Nothing, Nothing) Else Call mnuConfigMisc_Click(Nothing, Nothing)
    End Sub

    Private Sub TransmitToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TransmitToolStripButton.Click
        '組態傳輸
        Call mnuConfigTransmit_Click(Nothing, Nothing)
    End Sub

    Private Sub KeyboardToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyboardToolStripButton.Click
        '工具-->KR傳輸測試
        Call mnuToolsKRtest_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Switches between the bar-code and magnetic-reader sides and updates the toolbar. The open
    ''' page is closed, since it belongs to the side being left.
    ''' </summary>
    Private Sub MRToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MRToolStripButton.Click
        If magFlag Then
            magFlag = False
            MRToolStripButton.Checked = False
            BarcodeToolStripButton.Enabled = True
        Else
            magFlag = True
            MRToolStripButton.Checked = True
            BarcodeToolStripButton.Enabled = False
        End If
        CloseActiveChildForm()
    End Sub

    ''' <summary>
    ''' Makes the MR and bar-code toolbar buttons match magFlag. The mag side also closes the cfg5
    ''' form.
    ''' </summary>
    Private Sub setMag()


        If magFlag Then
            MRToolStripButton.Checked = True
            BarcodeToolStripButton.Enabled = False
            cfg5.Close()
        Else
            MRToolStripButton.Checked = False
            BarcodeToolStripButton.Enabled = True
        End If


    End Sub

    ''' <summary>
    ''' Closes the current page and opens the page for FormFlag, 1 to 9, as a maximized MDI child.
    ''' Every caller in this class passes a value in that range. Pages 1 to 4 are bar-code pages, 6
    ''' to 8 are magnetic-reader pages, 5 is transmit and 9 is memory reading.
    ''' </summary>
    Private Sub ActivatePage(ByVal FormFlag As Integer)

        CloseActiveChildForm()

        Select Case FormFlag
            Case 1
                ' A new instance is made each time, so a page always starts from the current
                ' shared values.
                _ActiveChild = New cfg3
            Case 2
                _ActiveChild = New CommParametersForm
            Case 3
                _ActiveChild = New cfg5
            Case 4
                _ActiveChild = New cfg6
            Case 5
                _ActiveChild = New frmTransmit

            Case 6
                _ActiveChild = New magcfg4

            Case 7
                _ActiveChild = New magcfg6
            Case 8
                _ActiveChild = New magcfg3
            Case 9
                _ActiveChild = New frmReadMemory

        End Select

        'Make this form the parent
        _ActiveChild.MdiParent = Me
        _ActiveChild.Show()
        _ActiveChild.WindowState = FormWindowState.Maximized

    End Sub

    ''' <summary>
    ''' Reports whether SetPortVal returned True for the given port, value and size arguments.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If SetPortVal(&H21, 0, 1) Then
            MessageBox.Show("set port value success")

        Else
            MessageBox.Show("Set port value fail")
        End If

    End Sub


End Class
