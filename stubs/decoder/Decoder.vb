''' <summary>
''' Stand-in for the decoder on the far end of the serial line: it opens the device end of a
''' pseudo-terminal pair and answers the program's frames. Its memory is a text file named at its
''' start, one record a line; a configuration it receives goes to config.bin and a firmware image
''' to firmware.bin beside that file. Each line typed on its standard input is sent as a scanned
''' bar code followed by CR.
''' Usage: mono Decoder.exe DEVICE MEMORYFILE
''' </summary>
Module Decoder
    Const ACK As Byte = &H7
    Const NAK As Byte = &H15

    Private Port As FileStream
    Private MemoryFile As String
    Private ReadOnly Received As New Concurrent.BlockingCollection(Of Integer)

    Sub Main(ByVal args() As String)
        Port = New FileStream(args(0), FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
        MemoryFile = Path.GetFullPath(args(1))
        If Not File.Exists(MemoryFile) Then File.WriteAllText(MemoryFile, "")
        Start(AddressOf ReadPort)
        Start(AddressOf SendScans)
        Do
            If ReadByte() <> &H2 Then Continue Do
            Dim command = ReadByte()
            If command = &H1 Then
                ReceiveConfiguration()
            ElseIf ReadByte() = &H3 AndAlso ReadByte() = (&H2 Xor command Xor &H3) Then
                Select Case command
                    Case &H82
                        SendMemory()
                    Case &H83
                        File.WriteAllText(MemoryFile, "")
                        Send(ACK)
                    Case &H84
                        ReceiveFirmware()
                End Select
            End If
        Loop
    End Sub

    Private Sub Start(ByVal work As Threading.ThreadStart)
        Dim t As New Threading.Thread(work)
        t.IsBackground = True
        t.Start()
    End Sub

    Private Sub ReadPort()
        Do
            Received.Add(Port.ReadByte())
        Loop
    End Sub

    Private Sub SendScans()
        Dim line = Console.ReadLine()
        Do While line IsNot Nothing
            Send(Text.Encoding.ASCII.GetBytes(line & vbCr))
            line = Console.ReadLine()
        Loop
    End Sub

    ''' <summary>The next byte from the program, or -1 when none comes within timeout ms.</summary>
    Private Function ReadByte(Optional ByVal timeout As Integer = -1) As Integer
        Dim b As Integer
        If Received.TryTake(b, timeout) Then Return b
        Return -1
    End Function

    Private Sub Send(ByVal ParamArray data() As Byte)
        SyncLock Port
            Port.Write(data, 0, data.Length)
            Port.Flush()
        End SyncLock
    End Sub

    ''' <summary>
    ''' Records (length byte counting itself and the check byte, the characters, the check byte
    ''' that makes the XOR of all but the length zero), then a length of 0; sent in blocks of 64
    ''' bytes, each followed by the byte that makes the block's XOR zero. The program answers
    ''' each block with "S" for the next one.
    ''' </summary>
    Private Sub SendMemory()
        Dim data As New List(Of Byte)
        For Each line In File.ReadAllLines(MemoryFile)
            Dim check As Byte = 0
            data.Add(CByte(line.Length + 2))
            For Each c In Text.Encoding.ASCII.GetBytes(line)
                data.Add(c)
                check = check Xor c
            Next
            data.Add(check)
        Next
        Do
            data.Add(0)
        Loop While data.Count Mod 64 <> 0
        For first = 0 To data.Count - 1 Step 64
            Dim block = data.GetRange(first, 64)
            block.Add(0)
            For i = 0 To 63
                block(64) = block(64) Xor block(i)
            Next
            Send(block.ToArray())
            If ReadByte() <> AscW("S"c) Then Exit For
        Next
    End Sub

    ''' <summary>02 01 54, the 85 table bytes, 03, then &amp;H54 XOR the 85 bytes.</summary>
    Private Sub ReceiveConfiguration()
        Dim table(84) As Byte
        Dim ok = ReadByte() = &H54
        Dim check As Integer = &H54
        For i = 0 To 84
            table(i) = CByte(ReadByte())
            check = check Xor table(i)
        Next
        ok = ok And ReadByte() = &H3
        ok = ok And ReadByte() = check
        If ok Then File.WriteAllBytes(Beside("config.bin"), table)
        Send(If(ok, ACK, NAK))
    End Sub

    ''' <summary>What follows the ISP command until the sender pauses for half a second.</summary>
    Private Sub ReceiveFirmware()
        Dim image As New List(Of Byte)
        Dim b = ReadByte()
        Do While b >= 0
            image.Add(CByte(b))
            b = ReadByte(500)
        Loop
        File.WriteAllBytes(Beside("firmware.bin"), image.ToArray())
        Send(ACK)
    End Sub

    Private Function Beside(ByVal name As String) As String
        Return Path.Combine(Path.GetDirectoryName(MemoryFile), name)
    End Function
End Module
