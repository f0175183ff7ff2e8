''' <summary>
''' The parameter table shared by every page, its defaults, the file and link settings, and the
''' calls into kernel32 and the port-I/O driver.
''' </summary>
Public Module config

    Public Enum TRANSMIT_MODE
        KEYBOARD = 0
        RS232 = 1
    End Enum

    '目前的參數, 上一次存檔的參數, 預設值
    Public gintCfg(0 To 84) As Byte
    Public gintCfg1(0 To 84) As Byte
    Public Defaults(0 To 84) As Byte

    Public loadflag As Integer
    Public SaveFlag As Boolean
    Public magFlag As Boolean
    Public UploadFlag As Boolean
    Public rnFlag As Boolean

    '表頭參數
    Public DeviceName As String
    Public UserName As String
    Public BuildingDate As String
    Public Description As String
    Public FileName As String

    '傳輸參數
    Public SettingsInfo As String
    Public baud As String
    Public cmdStr As String
    Public port As Integer
    Public TransmitMode As TRANSMIT_MODE

    Public hMod As IntPtr

    Public sCustomFactory As New StringBuilder
    Public ShowText2 As New StringBuilder(256)
    Public sDranovan As New StringBuilder
    Public sTest As New StringBuilder

    Public Declare Function LoadLibrary Lib "kernel32" Alias "LoadLibraryA" (ByVal lpLibFileName As String) As IntPtr
    Public Declare Function GetProcAddress Lib "kernel32" (ByVal hModule As IntPtr, ByVal lpProcName As String) As IntPtr
    Public Declare Function FreeLibrary Lib "kernel32" (ByVal hLibModule As IntPtr) As Boolean
    Public Declare Ansi Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    Public Delegate Function InitializeWinIoType() As Boolean
    Public Delegate Function ShutdownWinIoType() As Boolean
    Public Delegate Function IsInpOutDriverOpenType() As Boolean
    Public Delegate Sub Out32Type(ByVal PortAddress As Short, ByVal Data As Short)

    ''' <summary>
    ''' Writes one byte to an I/O port through the driver's Out32; False when no driver is loaded.
    ''' </summary>
    Public Function SetPortVal(ByVal wPortAddr As Integer, ByVal dwPortVal As Integer, ByVal bSize As Byte) As Boolean
        Dim procAddr As IntPtr
        If hMod = IntPtr.Zero Then Return False
        procAddr = GetProcAddress(hMod, "Out32")
        If procAddr = IntPtr.Zero Then Return False
        Dim Out32 As Out32Type = Marshal.GetDelegateForFunctionPointer(Of Out32Type)(procAddr)
        Out32(CShort(wPortAddr), CShort(dwPortVal))
        Return True
    End Function

    ''' <summary>
    ''' The configuration frame as the line that File > Save As Hex writes; Transmit sends the same.
    ''' </summary>
    Public Function CfgHexLine() As String
        Dim hexLine As String
        Dim checkSum As Byte
        Dim x As Short
        ' Each line starts with this fixed prefix, then 85 two-digit hex values, then "03", then a
        ' two-digit hex checksum.
        hexLine = "020154"
        ' The checksum starts from the last prefix byte and XORs in each value, so the "02", "01"
        ' and trailing "03" are not part of it. For example, a first value of &H10 gives &H54 Xor
        ' &H10 = &H44.
        checkSum = &H54
        For x = 0 To 84
            checkSum = checkSum Xor gintCfg(x)
            ' Hex drops leading zeros, so a value of 10 gives "A" and is padded to "0A"; this
            ' keeps every value exactly two characters wide.
            If Len(Hex(gintCfg(x))) = 1 Then
                hexLine = hexLine & "0"
            End If
            hexLine = hexLine & Hex(gintCfg(x))
        Next

        hexLine = hexLine & "03"
        If Len(Hex(checkSum)) = 1 Then
            hexLine = hexLine & "0"
        End If
        hexLine = hexLine & Hex(checkSum)
        Return hexLine
    End Function

    ''' <summary>
    ''' Opens "COM" &amp; port with the baud rate, data bits and stop bits in config (parity None);
    ''' a port that can't be opened is reported as Read Decoder Memory reports it.
    ''' </summary>
    Public Function OpenPort(ByVal serial As IO.Ports.SerialPort) As Boolean
        serial.PortName = "COM" & port
        serial.BaudRate = CInt(baud)
        serial.DataBits = CInt(Mid(SettingsInfo, 3, 1))
        serial.StopBits = CInt(Mid(SettingsInfo, 5, 1))
        serial.Parity = IO.Ports.Parity.None
        Try
            serial.Open()
        Catch ex As Exception
            MessageBox.Show("COM" & port.ToString() & ": not available.")
            Return False
        End Try
        Return True
    End Function

    ''' <summary>Waits up to 3 s for done, as the decoder's reply time-out.</summary>
    Public Function WaitFor(ByVal done As Func(Of Boolean)) As Boolean
        Dim limit As Date = Now.AddSeconds(3)
        Do Until done()
            If Now > limit Then Return False
            Application.DoEvents()
        Loop
        Return True
    End Function

    Public Function GetBit(ByVal offset As Integer, ByVal mask As Integer) As Byte
        Return gintCfg(offset) And mask
    End Function

    Public Function GetDefaultBit(ByVal offset As Integer, ByVal mask As Integer) As Byte
        Return Defaults(offset) And mask
    End Function

    ''' <summary>
    ''' The value comes already shifted into the mask's bits; the other bits of the byte stay.
    ''' </summary>
    Public Sub SetBit(ByVal offset As Integer, ByVal mask As Integer, ByVal value As Integer)
        gintCfg(offset) = (gintCfg(offset) And Not mask) Or (value And mask)
    End Sub

    '條碼解碼器原廠預設值 (&H00 - &H18)
    Public Sub SetWandDefault()
        Dim i As Integer
        For i = &H0 To &H18
            Defaults(i) = 0
        Next i
        Defaults(&H0) = &H3F    'Code 39, UPC/EAN, Codabar, Interleaved 2 of 5, Code 128, Code 93
        Defaults(&H10) = &H8    '9600 baud, terminal type 0
        Defaults(&H13) = &HFC   'one stop bit, parity None, 8 data bits, upper case
        Defaults(&H14) = &H2    'terminator CR+LF
        Defaults(&H15) = &H3    'beep on good read, middle tone
    End Sub

    '磁卡閱讀機原廠預設值 (&H19 - &H54)
    Public Sub SetMCRDefault()
        Dim i As Integer
        For i = &H19 To &H54
            Defaults(i) = 0
        Next i
        Defaults(&H1B) = &H8    '9600 baud, terminator CR
        Defaults(&H1C) = &H7    'tracks 1, 2 and 3; preamble and postamble (&H20-&H2F) empty
    End Sub

    Public Sub SetAllDefault()
        Dim i As Integer
        For i = &H0 To &H18
            gintCfg(i) = Defaults(i)
        Next i
    End Sub

    Public Sub SetAllDefault1()
        Dim i As Integer
        For i = &H19 To &H54
            gintCfg(i) = Defaults(i)
        Next i
    End Sub

End Module
