''' <summary>
''' Sends the configuration frame (the line File > Save As Hex writes) to the decoder over RS232
''' or through the keyboard port. The link options are the ones Read Decoder Memory shows, kept
''' in config.
''' </summary>
Public Class frmTransmit
    ''' <summary>
    ''' Stays False until Load has set every button from config; until then the shared handler
    ''' returns, so values only partly copied in are not written back.
    ''' </summary>
    Dim _is_init As Boolean = False
    Private OptPort() As RadioButton
    Private optBaud() As RadioButton

    Public Sub New()
        InitializeComponent()
        ' Order matters: an OptPort index plus one is the COM number, and optBaud buttons are
        ' matched by their text against baud.
        OptPort = New RadioButton() {OptPort_0, OptPort_1, OptPort_2, OptPort_3}
        optBaud = New RadioButton() {optBaud_0, optBaud_1, optBaud_2, optBaud_3, optBaud_4}
    End Sub

    Private Sub frmTransmit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadflag = 5
        MDIMain.mnuConfigTransmit.Checked = True
        MDIMain.mnuMagTransmit.Checked = True
        MDIMain.mnuConfigDefault.Enabled = False
        MDIMain.mnuMagDefault.Enabled = False
        OptMode_1.Checked = (TransmitMode = TRANSMIT_MODE.RS232)
        OptMode_0.Checked = Not OptMode_1.Checked
        ' port must be 1 to 4 here; port 3 checks OptPort_2.
        OptPort(port - 1).Checked = True
        ' baud must equal one button's text, such as "9600"; otherwise FindIndex gives -1 and the
        ' index is out of range.
        optBaud(Array.FindIndex(optBaud, Function(o) o.Text = baud)).Checked = True
        ' SettingsInfo has the form "N,8,1": character 3 is the data bits and character 5 the stop
        ' bits, so "N,7,2" checks 7 and 2.
        optDatabits_0.Checked = Mid(SettingsInfo, 3, 1) = "7"
        optDatabits_1.Checked = Not optDatabits_0.Checked
        optStopbits_0.Checked = Mid(SettingsInfo, 5, 1) = "1"
        optStopbits_1.Checked = Not optStopbits_0.Checked
        _is_init = True
        ' One direct call enables or greys the link frames for the current mode and writes the
        ' buttons' values back to config.
        Options_CheckedChanged(Nothing, Nothing)
    End Sub

    Private Sub frmTransmit_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        loadflag = 0
        MDIMain.mnuConfigDefault.Enabled = True
        MDIMain.mnuMagDefault.Enabled = True
        MDIMain.mnuConfigTransmit.Checked = False
        MDIMain.mnuMagTransmit.Checked = False
    End Sub

    ''' <summary>Keeps the chosen link in config, as frmReadMemory does (parity is always N).</summary>
    Private Sub Options_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptMode_0.CheckedChanged, OptMode_1.CheckedChanged, OptPort_0.CheckedChanged, OptPort_1.CheckedChanged, OptPort_2.CheckedChanged, OptPort_3.CheckedChanged, optBaud_0.CheckedChanged, optBaud_1.CheckedChanged, optBaud_2.CheckedChanged, optBaud_3.CheckedChanged, optBaud_4.CheckedChanged, optDatabits_0.CheckedChanged, optDatabits_1.CheckedChanged, optStopbits_0.CheckedChanged, optStopbits_1.CheckedChanged
        If Not _is_init Then Exit Sub
        If OptMode_1.Checked Then
            TransmitMode = TRANSMIT_MODE.RS232
        Else
            TransmitMode = TRANSMIT_MODE.KEYBOARD
        End If
        FraPort.Enabled = OptMode_1.Checked
        Frame2.Enabled = OptMode_1.Checked
        Frame3.Enabled = OptMode_1.Checked
        Frame4.Enabled = OptMode_1.Checked
        ' Button index plus one gives the COM number OpenPort uses, so OptPort_0 gives COM1.
        port = Array.FindIndex(OptPort, Function(o) o.Checked) + 1
        baud = Array.Find(optBaud, Function(o) o.Checked).Text
        SettingsInfo = "N," & If(optDatabits_0.Checked, "7", "8") & "," & If(optStopbits_0.Checked, "1", "2")
    End Sub

    ''' <summary>
    ''' RS232: the frame as bytes, and the decoder's reply byte (&amp;H7 done). Keyboard: the hex
    ''' line written character by character to port &amp;H60, and the decoder's typed "S".
    ''' </summary>
    Private Sub cmdTransmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTransmit.Click
        ' 180 characters: 6 of prefix, 170 for the 85 values, 2 for "03" and 2 for the checksum.
        Dim line As String = CfgHexLine()
        Dim reply As Integer = -1
        Dim i As Integer
        ' Disabled while sending, as WaitFor pumps messages and a second click could start another
        ' send.
        cmdTransmit.Enabled = False
        If TransmitMode = TRANSMIT_MODE.RS232 Then
            Dim frame(line.Length \ 2 - 1) As Byte
            For i = 0 To frame.Length - 1
                ' Each pair of hex digits becomes one byte, so "020154" gives 02 01 54 and the
                ' frame has 90 bytes.
                frame(i) = Convert.ToByte(line.Substring(i * 2, 2), 16)
            Next i
            If Not OpenPort(SerialPort1) Then
                cmdTransmit.Enabled = True
                Exit Sub
            End If
            SerialPort1.Write(frame, 0, frame.Length)
            ' Only the first byte of a reply is taken; after 3 s with none, reply stays -1.
            If WaitFor(Function() SerialPort1.BytesToRead > 0) Then reply = SerialPort1.ReadByte()
            SerialPort1.Close()
        Else
            ' The decoder's typed reply lands in this focused box, which WaitFor below checks.
            Text1.Text = ""
            Text1.Focus()
            For i = 1 To Len(line)
                ' Each character's code goes to port &H60 with a 2 ms pause; rnFlag keeps only the
                ' last result.
                rnFlag = SetPortVal(&H60, Asc(Mid(line, i, 1)), 1)
                Sleep(2)
            Next i
            rnFlag = SetPortVal(&H21, &H0, 1)
            ' An "s" or "S" at the end of the box counts as &H7, so both modes share the messages
            ' below.
            If WaitFor(Function() Text1.Text.ToUpper.EndsWith("S")) Then reply = &H7
        End If
        If reply = &H7 Then
            MessageBox.Show("Transmit OK!", "Transmit Message", MessageBoxButtons.OK)
        ElseIf reply = -1 Then
            MessageBox.Show("Time Out Error!", "Transmit Message", MessageBoxButtons.OK)
        Else
            MessageBox.Show("Transmit Failed!", "Transmit Message", MessageBoxButtons.OK)
        End If
        cmdTransmit.Enabled = True
    End Sub
End Class
