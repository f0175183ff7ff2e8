' Reads a decoder's memory into a text box, clears that memory, and saves the text to a file, over
' either an RS232 serial port or a keyboard mode chosen with the mode buttons. In RS232 mode a
' button handler opens SerialPort1 with the settings gathered by the option-button handlers and
' writes a four-byte command. It then spins in a DoEvents loop that feeds waiting bytes to
' SerialPort1_DataReceived until Timer2 sets ACK. DataReceived checks blocks, decodes them into
' TxtMemory and leaves the outcome in ReplyStatus, which the handler turns into a reply character
' and a message. In keyboard mode Timer1 sends cmdStr repeatedly through SetPortVal until Text1
' ends with "S" or the ticks run out, and Save, Save As and FormClosing share oldStr to tell
' whether the text changed since it was last written.
Option Strict Off
Option Explicit On

Imports System.IO.Ports

Public Class frmReadMemory
    ''' <summary>
    ''' Receive buffer for RS232 reads: Memory(0) to Memory(MemoryEnd - 1) hold bytes not yet
    ''' decoded, starting with a record length. It holds a whole record of up to 255 bytes and one
    ''' more block.
    ''' </summary>
    Dim Memory(318) As Byte
    ''' <summary>
    ''' Outcome of the last wait, set by SerialPort1_DataReceived: 0 means nothing arrived, 1 means
    ''' a block was taken and more is wanted (or a clear was acknowledged), 2 means a bad checksum
    ''' or wrong reply, and 3 means the end of data was reached.
    ''' </summary>
    Dim ReplyStatus As Byte
    ''' <summary>
    ''' Count of valid bytes in Memory; blocks are appended at this index and decoded records are
    ''' shifted off the front, and it is reset to 0 when a read starts.
    ''' </summary>
    Dim MemoryEnd As Integer
    ''' <summary>
    ''' Timer1 ticks since a keyboard-mode command began; the handlers read a value above 15 as a
    ''' timeout.
    ''' </summary>
    Dim tickCount As Integer
    ''' <summary>
    ''' Ends each busy-wait loop; Timer1, Timer2 and the text box handlers set it, and each handler
    ''' clears it before waiting.
    ''' </summary>
    Dim ACK As Boolean
    ''' <summary>
    ''' Target of Save; it stays empty until Save As picks a file, so Save falls through to Save As.
    ''' </summary>
    Dim memFileName As String
    Dim oldStr As String
    ''' <summary>
    ''' Stays False while InitializeComponent runs, so CheckedChanged and TextChanged events raised
    ''' by the designer's initial values return early.
    ''' </summary>
    Dim _is_init As Boolean = False
    ''' <summary>
    ''' Port settings copied into SerialPort1 before every open; the option-button handlers keep
    ''' them current.
    ''' </summary>
    Private _baud_rate As Integer
    Private _port_name As String
    Private _data_bit As Integer
    Private _stop_bit As System.IO.Ports.StopBits
    Private _parity As System.IO.Ports.Parity

    ''' <summary>
    ''' Control arrays indexed like the numbered designer buttons, filled in New so Load and the
    ''' handlers can reach a button by index.
    ''' </summary>
    Private OptMode(1) As System.Windows.Forms.RadioButton
    Private optBaud(4) As System.Windows.Forms.RadioButton
    Private OptPort(3) As System.Windows.Forms.RadioButton
    Private optDatabits(1) As System.Windows.Forms.RadioButton
    Private optStopbits(1) As System.Windows.Forms.RadioButton

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        OptMode(0) = OptMode_0
        OptMode(1) = OptMode_1
        optBaud(0) = optBaud_0
        optBaud(1) = optBaud_1
        optBaud(2) = optBaud_2
        optBaud(3) = optBaud_3
        optBaud(4) = optBaud_4
        OptPort(0) = OptPort_0
        OptPort(1) = OptPort_1
        OptPort(2) = OptPort_2
        OptPort(3) = OptPort_3
        optDatabits(0) = optDatabits_0
        optDatabits(1) = optDatabits_1
        optStopbits(0) = optStopbits_0
        optStopbits(1) = optStopbits_1
        ' Set last, after the arrays are filled, so no handler runs against an unfilled array
        ' slot.
        _is_init = True
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then tells the decoder to erase its memory and reports success,
    ''' failure or timeout; the buttons stay disabled during the wait so it cannot be started twice.
    ''' </summary>
    Private Sub cmdClear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClear.Click

        Dim Response As DialogResult = MessageBox.Show("This will Clear decoder memory data!", "Clear Memory Message", MessageBoxButtons.OKCancel)
        If Response = DialogResult.Cancel Then
            Exit Sub
        End If

        Dim TempByte() As Byte
        ReDim TempByte(3)
        If (config.TransmitMode = config.TRANSMIT_MODE.RS232) Then
            If SerialPort1.IsOpen Then
                ' Closing first makes each click start from a fresh open with the settings the
                ' option buttons hold now.
                SerialPort1.Close()
            End If

            SerialPort1.BaudRate = _baud_rate
            SerialPort1.PortName = _port_name
            SerialPort1.DataBits = _data_bit
            SerialPort1.StopBits = _stop_bit
            SerialPort1.Parity = _parity

            Try
                SerialPort1.Open()
            Catch ex As Exception
                MessageBox.Show("COM" & port.ToString() & ": not available.")
                SerialPort1.Close()
                Exit Sub
            End Try

            ' UploadFlag False makes DataReceived treat any reply as a one-byte acknowledgement
            ' instead of a 65-byte block.
            UploadFlag = False
            ' Command frame 02 83 03 82: the last byte is the XOR of the first three (02 xor 83 =
            ' 81, then xor 03 = 82).
            TempByte(0) = &H2
            TempByte(1) = &H83
            TempByte(2) = &H3
            TempByte(3) = &H82
            CmdDisplay.Enabled = False
            CmdClose.Enabled = False
            CmdRead.Enabled = False
            cmdSave.Enabled = False
            cmdSaveAs.Enabled = False
            cmdClear.Enabled = False
            SerialPort1.Write(TempByte, 0, TempByte.Length)
            tickCount = 0
            Timer2.Interval = 3000
            Timer2.Enabled = True
            ReplyStatus = 0
            ACK = False
            ' DataReceived never sets ACK, so this wait lasts until Timer2 fires after 3000 ms.
            ' The outcome is then read from ReplyStatus, where 0 means nothing arrived. Mono's
            ' SerialPort raises no DataReceived, so the wait hands what arrives to it.
            Do While ACK = False
                If SerialPort1.BytesToRead > 0 Then SerialPort1_DataReceived(SerialPort1, Nothing)
                Application.DoEvents()
            Loop
            Timer2.Enabled = False
            ' Status 3 is set only in read mode, so here a reply byte of 07 gives status 1 and any
            ' other byte shows as failed.
            If ReplyStatus <> 0 Then
                If ReplyStatus = 1 Or ReplyStatus = 3 Then
                    MessageBox.Show("Clear Decoder Memory OK!", "Clear Memory Message", MessageBoxButtons.OK)
                Else
                    MessageBox.Show("Clear Decoder Memory Failed!", "Clear Memory Message", MessageBoxButtons.OK)
                End If
            Else
                MessageBox.Show("Time Out Error!", "Clear Memory Message", MessageBoxButtons.OK)
            End If
            If SerialPort1.IsOpen Then
                SerialPort1.Close()
            End If
            CmdRead.Enabled = True
            CmdClose.Enabled = True
            CmdDisplay.Enabled = True
            cmdSave.Enabled = True
            cmdSaveAs.Enabled = True
            cmdClear.Enabled = True

        Else
            Text1.Focus()
            Text1.Text = ""
            ' Keyboard mode: Timer1 sends these five characters every 150 ms while the loop below
            ' waits for Text1 to end with "S".
            cmdStr = "NNNNN"
            tickCount = 0
            Timer1.Interval = 150
            Timer1.Enabled = True
            CmdDisplay.Enabled = False
            CmdClose.Enabled = False
            CmdRead.Enabled = False
            cmdSave.Enabled = False
            cmdSaveAs.Enabled = False
            cmdClear.Enabled = False
            ACK = False
            ' Text1_TextChanged also sets ACK; this loop checks the text itself too, and Timer1
            ' ends the wait after 16 ticks, about 2.4 s.
            Do While ACK = False
                If Text1.TextLength > 0 AndAlso Text1.Text.ToUpper.Substring(Text1.TextLength - 1) = "S" Then
                    ACK = True
                End If
                Application.DoEvents()
            Loop
            rnFlag = SetPortVal(&H21, &H0, 1)
            Timer1.Enabled = False
            ' tickCount above 15 means Timer1 ran out before an "S" arrived.
            If tickCount > 15 Then
                MsgBox("Time Out Error", MsgBoxStyle.OkOnly, "Clear Decoder Memory Message")
                CmdRead.Enabled = True
                CmdDisplay.Enabled = True
                CmdClose.Enabled = True
                cmdSave.Enabled = True
                cmdSaveAs.Enabled = True
                cmdClear.Enabled = True
                Exit Sub
            End If

            rnFlag = SetPortVal(&H21, &H0, 1)
            MessageBox.Show("Clear Decoder Memory OK!", "Clear Memory Message", MessageBoxButtons.OK)
            CmdRead.Enabled = True
            CmdClose.Enabled = True
            CmdDisplay.Enabled = True
            cmdSave.Enabled = True
            cmdSaveAs.Enabled = True
            cmdClear.Enabled = True
        End If


    End Sub

    Private Sub CmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdClose.Click
        If SerialPort1.IsOpen Then
            SerialPort1.Close()
        End If
        Me.Close()
    End Sub

    Private Sub CmdDisplay_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdDisplay.Click
        TxtMemory.Visible = False
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then pulls the decoder's memory in blocks and appends each decoded
    ''' record to TxtMemory as one line.
    ''' </summary>
    Private Sub CmdRead_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdRead.Click

        Dim Response As DialogResult = MessageBox.Show("This will read decoder memory data!", "Read Memory Message", MessageBoxButtons.OKCancel)
        If Response = DialogResult.Cancel Then
            Exit Sub
        End If

        Dim TempStr As String
        Dim TempByte() As Byte
        ' Starting MemoryEnd at 0 discards any partial record left from an earlier read.
        MemoryEnd = 0
        ReDim TempByte(3)
        If (config.TransmitMode = config.TRANSMIT_MODE.RS232) Then
            If SerialPort1.IsOpen Then
                SerialPort1.Close()
            End If

            SerialPort1.BaudRate = _baud_rate
            SerialPort1.PortName = _port_name
            SerialPort1.DataBits = _data_bit
            SerialPort1.StopBits = _stop_bit
            SerialPort1.Parity = _parity
            Try

                SerialPort1.Open()
            Catch ex As Exception
                MessageBox.Show("COM" & port.ToString() & ": not available.")
                SerialPort1.Close()
                Exit Sub
            End Try

            ' UploadFlag True makes DataReceived wait for full 65-byte blocks and decode them.
            UploadFlag = True

            ' Read command 02 82 03 83; as with the clear command, the last byte is the XOR of the
            ' first three (02 xor 82 = 80, then xor 03 = 83).
            TempByte(0) = &H2
            TempByte(1) = &H82
            TempByte(2) = &H3
            TempByte(3) = &H83
            CmdDisplay.Enabled = False
            CmdClose.Enabled = False
            CmdRead.Enabled = False
            cmdSave.Enabled = False
            cmdSaveAs.Enabled = False
            cmdClear.Enabled = False
            SerialPort1.Write(TempByte, 0, TempByte.Length)
            TxtMemory.Text = ""
            TxtMemory.Visible = True

            Dim II As Integer
            ' At most 31 blocks of 64 bytes, 1984 bytes in all; since each wait runs the full 3000
            ' ms, a complete read takes about 93 s.
            For II = 0 To 30
                tickCount = 0
                Timer2.Interval = 3000
                Timer2.Enabled = True
                ReplyStatus = 0
                ACK = False
                Do While ACK = False
                    If SerialPort1.BytesToRead > 0 Then SerialPort1_DataReceived(SerialPort1, Nothing)
                    Application.DoEvents()
                Loop
                Timer2.Enabled = False
                ' The decoder is answered after each block: S for a good block that needs a
                ' successor, P when the end-of-data length byte was seen, E for a bad checksum or
                ' no data.
                If ReplyStatus = 1 Then
                    TempStr = "S"
                ElseIf ReplyStatus = 3 Then
                    TempStr = "P"
                Else
                    TempStr = "E"
                End If
                ' Pending output is dropped so the reply character goes out alone.
                SerialPort1.DiscardOutBuffer()
                SerialPort1.Write(TempStr)
                ' Only status 1 continues, so a P or E reply ends the loop; after 31 good blocks
                ' the loop ends with status 1 and still reports OK.
                If ReplyStatus <> 1 Then
                    Exit For
                End If
            Next II
            If ReplyStatus <> 0 Then
                If ReplyStatus = 1 Or ReplyStatus = 3 Then
                    MessageBox.Show("   Read Decoder Memory OK!", "Read Memory Message", MessageBoxButtons.OK)
                Else
                    MessageBox.Show("Read Decoder Memory Failed!", "Read Memory Message", MessageBoxButtons.OK)
                End If
            Else
                MessageBox.Show("Time Out Error!", "Read Memory Message", MessageBoxButtons.OK)
            End If
            If SerialPort1.IsOpen Then
                SerialPort1.Close()
            End If
            CmdRead.Enabled = True
            CmdClose.Enabled = True
            CmdDisplay.Enabled = True
            cmdSave.Enabled = True
            cmdSaveAs.Enabled = True
            cmdClear.Enabled = True
        Else
            Text1.Focus()
            Text1.Text = ""
            ' Same handshake as the keyboard-mode clear, with a different command string.
            cmdStr = "MMMMM"
            tickCount = 0
            Timer1.Interval = 150
            Timer1.Enabled = True
            CmdDisplay.Enabled = False
            CmdClose.Enabled = False
            CmdRead.Enabled = False
            cmdSave.Enabled = False
            cmdSaveAs.Enabled = False
            cmdClear.Enabled = False
            ACK = False
            Do While ACK = False
                If Text1.TextLength > 0 AndAlso Text1.Text.ToUpper.Substring(Text1.TextLength - 1) = "S" Then
                    ACK = True
                End If
                Application.DoEvents()
            Loop
            rnFlag = SetPortVal(&H21, &H0, 1)
            Timer1.Enabled = False

            If tickCount > 15 Then
                MessageBox.Show("Time Out Error", "Read Decoder Memory Message", MessageBoxButtons.OK)
                CmdRead.Enabled = True
                CmdDisplay.Enabled = True
                CmdClose.Enabled = True
                cmdSave.Enabled = True
                cmdSaveAs.Enabled = True
                cmdClear.Enabled = True
                Exit Sub
            End If

            ' After the handshake the data is typed into TxtMemory; the wait ends once it holds
            ' more than 3000 characters, when Timer2 fires after 5000 ms, or when a TxtMemory
            ' handler sees Chr(3).
            ACK = False
            Timer2.Interval = 5000
            Timer2.Enabled = True
            TxtMemory.Text = ""
            TxtMemory.Visible = True
            TxtMemory.Focus()
            Do While ACK = False
                If (TxtMemory.TextLength > 3000) Then ACK = True
                Application.DoEvents()
            Loop
            Timer2.Enabled = False
            rnFlag = SetPortVal(&H21, &H0, 1)
            CmdRead.Enabled = True
            CmdClose.Enabled = True
            CmdDisplay.Enabled = True
            cmdSave.Enabled = True
            cmdSaveAs.Enabled = True
            cmdClear.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Writes TxtMemory to memFileName, going to Save As when no file has been chosen yet; under On
    ''' Error Resume Next only the FileOpen error is reported.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSave.Click
        On Error Resume Next
        TxtMemory.Visible = True
        If memFileName = String.Empty Then
            cmdSaveAs_Click(Nothing, Nothing)
            Exit Sub
        End If
        ' File number 2 is used by both save handlers; OpenMode.Output replaces any existing
        ' content.
        FileOpen(2, memFileName, OpenMode.Output)
        If Err.Number <> 0 Then
            MessageBox.Show(Err.Description, "Memory Data Read", MessageBoxButtons.OK)
            Exit Sub
        End If
        ' oldStr records what was saved so FormClosing can tell whether the text changed since.
        oldStr = TxtMemory.Text
        ' PrintLine adds a line break after the text, so the file ends with one more newline than
        ' TxtMemory holds.
        PrintLine(2, TxtMemory.Text)
        FileClose(2)
    End Sub

    ''' <summary>
    ''' Lets the user pick a file, remembers it in memFileName for later Saves, and writes the text;
    ''' Cancel leaves both memFileName and oldStr unchanged.
    ''' </summary>
    Private Sub cmdSaveAs_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSaveAs.Click
        On Error Resume Next
        TxtMemory.Visible = True
        CmDlg1Save.FileName = memFileName
        CmDlg1Save.CheckPathExists = True
        ' OverwritePrompt makes the dialog ask before an existing file is replaced.
        CmDlg1Save.OverwritePrompt = True

        If CmDlg1Save.ShowDialog() = DialogResult.Cancel Then Exit Sub
        memFileName = CmDlg1Save.FileName
        FileOpen(2, memFileName, OpenMode.Output)
        If Err.Number <> 0 Then
            MessageBox.Show(Err.Description, "Memory Data Read", MessageBoxButtons.OK)
            Exit Sub
        End If
        oldStr = TxtMemory.Text
        PrintLine(2, oldStr)
        FileClose(2)
    End Sub

    ''' <summary>
    ''' Offers to save changed text; Cancel, or a save that does not go through, keeps the form
    ''' open.
    ''' </summary>
    Private Sub frmReadMemory_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Response As DialogResult
        ' oldStr holds the text last written by Save or Save As. When the text is unchanged,
        ' Response stays None and the form closes without asking.
        If (oldStr <> TxtMemory.Text) Then
            Response = MessageBox.Show("Memory Data had been changed,do you want to save your file?", "Memory Data Read", MessageBoxButtons.YesNoCancel)
        End If
        If Response = DialogResult.Cancel Then
            e.Cancel = True
            Exit Sub
        End If
        If Response = DialogResult.Yes Then
            cmdSave_Click(Nothing, Nothing)
            ' A save that was cancelled or failed keeps the form open.
            If oldStr <> TxtMemory.Text Then
                e.Cancel = True
                Exit Sub
            End If
        End If
        ' Resets the loadflag value 9 that Load set, once the form is allowed to close.
        config.loadflag = 0


    End Sub

    ''' <summary>
    ''' Checks the option buttons from the shared config values, then applies them to the port
    ''' fields.
    ''' </summary>
    Private Sub frmReadMemory_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        loadflag = 9
        Me.WindowState = FormWindowState.Maximized

        ' config.port is 1-based: port 1 checks OptPort(0), port 4 checks OptPort(3).
        OptPort(port - 1).Checked = True

        If (TransmitMode = TRANSMIT_MODE.RS232) Then
            FraPort.Enabled = True
            OptMode(1).Checked = True
        Else
            FraPort.Enabled = False
            OptMode(0).Checked = True
        End If

        ' A baud string not in the list leaves Ind at 0, so 1200 is checked and the call to
        ' optBaud_CheckedChanged below writes "1200" back to config.baud.
        Dim Ind As Short
        Select Case config.baud
            Case "1200"
                Ind = 0
            Case "2400"
                Ind = 1
            Case "4800"
                Ind = 2
            Case "9600"
                Ind = 3
            Case "19200"
                Ind = 4
        End Select
        optBaud(Ind).Checked = True

        ' SettingsInfo is read as parity, data bits and stop bits separated by commas, as in
        ' "N,8,1": character 3 is the data bits and character 5 the stop bits.
        If Mid(SettingsInfo, 3, 1) = "7" Then
            optDatabits(0).Checked = True
        Else
            optDatabits(1).Checked = True
        End If

        If Mid(SettingsInfo, 5, 1) = "1" Then
            optStopbits(0).Checked = True
        Else
            optStopbits(1).Checked = True
        End If
        ' The handlers run only for a button whose state changes; these calls take the port
        ' settings of the buttons already checked.
        OptPort_CheckedChanged(Nothing, Nothing)
        optBaud_CheckedChanged(Nothing, Nothing)
        optDatabits_CheckedChanged(Nothing, Nothing)
        optStopbits_CheckedChanged(Nothing, Nothing)
        ' An empty name makes the first Save open the Save As dialog.
        memFileName = ""
    End Sub
    ''' <summary>
    ''' Maps the checked baud button to config.baud; optBaud_3, or no checked button, gives 9600.
    ''' </summary>
    Private Sub optBaud_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optBaud_0.CheckedChanged, optBaud_1.CheckedChanged, optBaud_2.CheckedChanged, optBaud_3.CheckedChanged, optBaud_4.CheckedChanged
        If Not _is_init Then
            Exit Sub
        End If

        If optBaud_0.Checked Then
            config.baud = "1200"
        ElseIf optBaud_1.Checked Then
            config.baud = "2400"
        ElseIf optBaud_2.Checked Then
            config.baud = "4800"
        ElseIf optBaud_4.Checked Then
            config.baud = "19200"
        Else
            config.baud = "9600"
        End If
        ' The rate string becomes the integer SerialPort1.BaudRate takes at the next open.
        _baud_rate = CInt(baud)
    End Sub

    ''' <summary>
    ''' Rewrites SettingsInfo with the chosen data bits, keeping its last character, the stop bits,
    ''' and always writing N as the parity letter; "N,8,1" with optDatabits(0) checked becomes
    ''' "N,7,1".
    ''' </summary>
    Private Sub optDatabits_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optDatabits_0.CheckedChanged, optDatabits_1.CheckedChanged
        If Not _is_init Then
            Exit Sub
        End If
        If optDatabits(0).Checked Then
            config.SettingsInfo = "N,7," + SettingsInfo.Substring(SettingsInfo.Length - 1)
            _data_bit = 7
        Else
            config.SettingsInfo = "N,8," + SettingsInfo.Substring(SettingsInfo.Length - 1)
            _data_bit = 8
        End If
    End Sub

    ''' <summary>
    ''' Switches between keyboard and RS232 mode, enabling the serial setting frames only for RS232.
    ''' </summary>
    Private Sub OptMode_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptMode_0.CheckedChanged, OptMode_1.CheckedChanged
        If Not _is_init Then
            Exit Sub
        End If
        If OptMode_0.Checked Then
            config.TransmitMode = TRANSMIT_MODE.KEYBOARD
            FraPort.Enabled = False
            Frame2.Enabled = False
            Frame3.Enabled = False
            Frame4.Enabled = False
        Else
            config.TransmitMode = TRANSMIT_MODE.RS232
            FraPort.Enabled = True
            Frame2.Enabled = True
            Frame3.Enabled = True
            Frame4.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Takes the first checked port button; with none checked, config.port keeps its value and
    ''' _port_name is rebuilt from it.
    ''' </summary>
    Private Sub OptPort_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptPort_0.CheckedChanged, OptPort_1.CheckedChanged, OptPort_2.CheckedChanged, OptPort_3.CheckedChanged
        If Not _is_init Then
            Exit Sub
        End If
        Dim Index As Integer
        For Index = 0 To OptPort.Count - 1
            If OptPort(Index).Checked Then
                config.port = Index + 1
                Exit For
            End If
        Next Index
        _port_name = "COM" & config.port
    End Sub

    ''' <summary>
    ''' Replaces the fifth character of SettingsInfo with the stop bits, keeping the first four,
    ''' such as "N,8,".
    ''' </summary>
    Private Sub optStopbits_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optStopbits_0.CheckedChanged, optStopbits_1.CheckedChanged
        If Not _is_init Then
            Exit Sub
        End If
        If optStopbits_0.Checked Then
            SettingsInfo = SettingsInfo.Substring(0, 4) + "1"
        Else
            SettingsInfo = SettingsInfo.Substring(0, 4) + "2"
        End If
        ' With Option Strict Off the digit converts straight to the enum: "1" gives StopBits.One
        ' and "2" gives StopBits.Two.
        _stop_bit = CInt(Mid(SettingsInfo, 5, 1))
    End Sub

    ''' <summary>
    ''' Ends the keyboard-mode wait when the decoder's reply in Text1 ends with S, in either case.
    ''' </summary>
    Private Sub Text1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text1.TextChanged
        If Not _is_init Then
            Exit Sub
        End If
        If Text1.TextLength > 0 AndAlso (Text1.Text.ToUpper.Substring(Text1.TextLength - 1) = "S") Then
            ACK = True
        End If
    End Sub

    ''' <summary>
    ''' Ticks 1 to 15 each send the five characters of cmdStr through SetPortVal, 2 ms apart; tick
    ''' 16, or any tick after ACK is set, stops the timer and sets ACK so the waiting loop also
    ''' ends.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        Dim Index As Integer
        Dim TempByte As Byte
        tickCount = tickCount + 1
        If tickCount > 15 Or ACK Then
            Timer1.Enabled = False
            ACK = True
            Exit Sub
        End If
        For Index = 1 To 5
            TempByte = Asc(Mid(cmdStr, Index, 1))
            rnFlag = SetPortVal(&H60, TempByte, 1)
            Sleep(2)
        Next Index
    End Sub

    ''' <summary>
    ''' Ends whichever wait is running; in RS232 mode this is the only thing that ends it.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer2.Tick
        ACK = True
    End Sub

    ''' <summary>
    ''' Ends the keyboard-mode read wait when the last character in TxtMemory is Chr(3).
    ''' </summary>
    Private Sub TxtMemory_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If TxtMemory.Text.Substring(TxtMemory.TextLength - 1) = Chr(3) Then
            ACK = True
        End If
    End Sub

    ''' <summary>
    ''' Sets ACK when Chr(3) is typed into TxtMemory, and swallows a key whose code is 0.
    ''' </summary>
    Private Sub TxtMemory_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs)
        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
        If KeyAscii = 3 Then
            ACK = True
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Takes what the port holds and sets ReplyStatus: a one-byte acknowledgement when clearing, or
    ''' a checked 65-byte block decoded into TxtMemory lines when reading. It is called both by the
    ''' port event and by the handlers' polling loops.
    ''' </summary>
    Private Sub SerialPort1_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        Dim TempStr As String, CheckSum As Byte, I As Integer, TempByte() As Byte, ByteLen As Integer
        ' The port raises this event off the UI thread; the text box and the status fields belong
        ' to that thread.
        If InvokeRequired Then
            ' A call queued this way runs on the UI thread when the waiting loop calls DoEvents;
            ' if the polling loop has already read the bytes, it finds too few waiting and
            ' returns.
            BeginInvoke(New SerialDataReceivedEventHandler(AddressOf SerialPort1_DataReceived), sender, e)
            Exit Sub
        End If
        ' A block may arrive in several pieces; it is taken once all 65 bytes are there.
        If SerialPort1.BytesToRead = 0 OrElse (UploadFlag AndAlso SerialPort1.BytesToRead < 65) Then Exit Sub
        ByteLen = SerialPort1.BytesToRead - 1
        ReDim TempByte(ByteLen)
        SerialPort1.Read(TempByte, 0, TempByte.Length)
        ' In read mode each block is 64 data bytes followed by one byte chosen so that the XOR of
        ' all 65 is zero. A nonzero result marks the block bad with ReplyStatus 2.
        If UploadFlag Then
            CheckSum = 0
            For I = 0 To 64
                CheckSum = CheckSum Xor TempByte(I)
            Next I
            If CheckSum <> 0 Then
                ReplyStatus = 2
                Exit Sub
            End If
            ' Blocks are appended after any partial record left from the previous block.
            For I = 0 To 63
                Memory(MemoryEnd + I) = TempByte(I)
            Next I
            MemoryEnd = MemoryEnd + 64
            ' Memory(0) is the length of the first buffered record, counting the length byte
            ' itself. If it equals exactly what is buffered, ReplyStatus 1 asks for the next block
            ' and the record is decoded once more data arrives.
            I = Memory(0)
            If CheckSum <> 0 Then
                ReplyStatus = 2
                Exit Sub
            End If
            If I = MemoryEnd Then
                ReplyStatus = 1
                Exit Sub
            End If
            ' Each pass decodes the complete record at the front, whose length is I. With a length
            ' byte of 10, Memory(1) to Memory(8) are data and Memory(9) is a check byte chosen so
            ' that Memory(1) through Memory(9) XOR to zero; the 8 data bytes become one line, and
            ' a failing record adds an empty line.
            Do While I < MemoryEnd
                ' A length below 4, including the end marker 0, counts as a bad record; a first
                ' length of 0 adds one empty line, shifts by nothing, and the check below then
                ' ends the read with status 3.
                If I < 4 Then
                    CheckSum = &H1
                Else
                    CheckSum = 0
                    For ByteLen = 1 To I - 1
                        CheckSum = CheckSum Xor Memory(ByteLen)
                    Next ByteLen
                End If
                If CheckSum <> 0 Then
                    TxtMemory.Text = TxtMemory.Text & vbCrLf
                Else
                    TempStr = ""
                    For ByteLen = 1 To I - 2
                        TempStr = TempStr & Chr(Memory(ByteLen))
                    Next ByteLen
                    TxtMemory.Text = TxtMemory.Text & TempStr & vbCrLf
                End If
                For ByteLen = 0 To MemoryEnd - I - 1
                    Memory(ByteLen) = Memory(I + ByteLen)
                Next ByteLen
                MemoryEnd = MemoryEnd - I
                I = Memory(0)
                ' A length byte of 0 ends the data, and ReplyStatus 3 makes the reader send "P" and
                ' stop.
                If (I = 0) Then
                    ReplyStatus = 3
                    Exit Sub
                End If
            Loop
            ' A partial record remains, so ReplyStatus 1 requests the next block.
            ReplyStatus = 1
            Exit Sub
        End If
        ' In clear mode a first reply byte of 07 means success; any other byte gives status 2.
        If TempByte(0) = &H7 Then
            ReplyStatus = 1
        Else
            ReplyStatus = 2
        End If
    End Sub

End Class
