''' <summary>Read Decoder Memory as MDIMain opens it, over RS232 to the decoder stand-in.</summary>
Public Class DeviceTests

    ''' <summary>
    ''' Sets the config globals that Transmit and OpenPort read: port n opens "COM" &amp; n at 9600
    ''' baud, 8 data bits and 1 stop bit.
    ''' </summary>
    Friend Shared Sub UseRs232(ByVal number As Integer)
        TransmitMode = TRANSMIT_MODE.RS232
        port = number
        baud = "9600"
        SettingsInfo = "N,8,1"
    End Sub

    ''' <summary>
    ''' Opens the page through the same menu handler the main window uses.
    ''' </summary>
    Private Shared Function OpenReadMemory(ByVal number As Integer) As frmReadMemory
        UseRs232(number)
        Main.mnuToolsRDM_Click(Nothing, EventArgs.Empty)
        Return PageTests.Page(Of frmReadMemory)()
    End Function

    <Fact>
    Public Sub ReadShowsEachRecordAcrossBlocks()
        Using line As New SerialLine(1)
            Dim records = {"FIRST RECORD", New String("x"c, 50), "LAST"}
            File.WriteAllLines(line.Memory, records)
            Ui.Run(Sub()
                       Dim p = OpenReadMemory(1)
                       Ui.Answer("OK", "OK")
                       Ui.Click(p.CmdRead)
                       Assert.Equal("Read Decoder Memory OK!", Ui.Messages(1))
                       ' Only the first three lines are compared, so anything the box shows after
                       ' the records doesn't matter.
                       Assert.Equal(records, p.TxtMemory.Lines.Take(3).ToArray())

                       ' With these answers, Close must leave the page open, as the assertion
                       ' checks.
                       Ui.Answer("Yes", "Cancel")
                       p.Close()
                       Assert.False(p.IsDisposed)
                       Dim saved = TempFile("read.txt")
                       Ui.Answer(saved)
                       Ui.Click(p.cmdSaveAs)
                       Assert.Equal(records, File.ReadAllLines(saved).Take(3).ToArray())
                       File.Delete(saved)
                       ' A folder at the saved path makes the next save fail, and with it the
                       ' close must again leave the page open.
                       Directory.CreateDirectory(saved)
                       p.TxtMemory.AppendText("MORE")
                       Ui.Answer("Yes", "OK")
                       p.Close()
                       Directory.Delete(saved)
                       Assert.False(p.IsDisposed)
                       Ui.Answer("No")
                       p.Close()
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheDecoderMemory()
        Using line As New SerialLine(1)
            File.WriteAllLines(line.Memory, {"ONE", "TWO"})
            Ui.Run(Sub()
                       Dim p = OpenReadMemory(1)
                       Ui.Answer("OK", "OK")
                       Ui.Click(p.cmdClear)
                       Assert.Equal("Clear Decoder Memory OK!", Ui.Messages(1))
                       p.Close()
                   End Sub)
            Assert.Equal("", File.ReadAllText(line.Memory))
        End Using
    End Sub

    <Fact>
    Public Sub ABlockWithAWrongCheckByteFails()
        Using line As New SerialLine(3, withDecoder:=False)
            Dim device As New FileStream(line.Device, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
            Dim reply As Integer
            Dim decoder = Threading.Tasks.Task.Run(Sub()
                                                       ' Skips the program's four-byte command frame.
                                                       For i = 1 To 4
                                                           device.ReadByte()
                                                       Next
                                                       ' 64 data bytes and a check byte; the XOR over all
                                                       ' 65 is 5 Xor 1 = 4, not 0, so the check fails.
                                                       Dim block(64) As Byte
                                                       block(0) = 5
                                                       block(64) = 1
                                                       ' Sent as 30 bytes, a 300 ms pause, then 35, so the
                                                       ' program must gather one block across a gap.
                                                       device.Write(block, 0, 30)
                                                       device.Flush()
                                                       Threading.Thread.Sleep(300)
                                                       device.Write(block, 30, 35)
                                                       device.Flush()
                                                       reply = device.ReadByte()
                                                   End Sub)
            Ui.Run(Sub()
                       Dim p = OpenReadMemory(3)
                       Ui.Answer("OK", "OK")
                       Ui.Click(p.CmdRead)
                       Assert.Equal("Read Decoder Memory Failed!", Ui.Messages(1))
                       p.Close()
                   End Sub)
            decoder.Wait(5000)
            Assert.Equal(AscW("E"c), reply)
            device.Dispose()
        End Using
    End Sub

    <Fact>
    Public Sub APortWithNothingBehindItIsReported()
        Ui.Run(Sub()
                   Environment.CurrentDirectory = Path.GetDirectoryName(TempFile("COM2"))
                   Dim p = OpenReadMemory(2)
                   Ui.Answer("OK", "OK")
                   Ui.Click(p.CmdRead)
                   ' Read and Clear each report OpenPort's message when COM2 cannot be opened.
                   Assert.Equal("COM2: not available.", Ui.Messages(1))
                   Ui.Answer("OK", "OK")
                   Ui.Click(p.cmdClear)
                   Assert.Equal("COM2: not available.", Ui.Messages(3))
                   p.Close()
               End Sub)
    End Sub

    Private Shared Function OpenTransmit(ByVal number As Integer) As frmTransmit
        UseRs232(number)
        Main.mnuConfigTransmit_Click(Nothing, EventArgs.Empty)
        Return PageTests.Page(Of frmTransmit)()
    End Function

    <Fact>
    Public Sub TransmitDeliversTheEditedTableToTheDecoder()
        Using line As New SerialLine(1)
            Dim received = Path.Combine(SerialLine.Folder, "config.bin")
            File.Delete(received)
            Ui.Run(Sub()
                       ' &H3F sets all six code bits; clicking Code 128 clears bit 4, leaving &H3F
                       ' And Not &H10 = &H2F, as checked after the run.
                       gintCfg(&H0) = &H3F
                       Main.mnuConfigBar_Click(Nothing, EventArgs.Empty)
                       Ui.Click(PageTests.Page(Of cfg5)().chkCode128)
                       Dim p = OpenTransmit(1)
                       Ui.Answer("OK")
                       Ui.Click(p.cmdTransmit)
                       Assert.Equal("Transmit OK!", Ui.Messages.Single())
                       p.Close()
                   End Sub)
            Assert.Equal(&H2F, gintCfg(&H0))
            Assert.Equal(gintCfg, File.ReadAllBytes(received))
        End Using
    End Sub

    <Fact>
    Public Sub TransmitWithNoDecoderBehindThePortTimesOut()
        ' With nothing answering, WaitFor gives up after 3 s and reply stays -1, giving the
        ' time-out message.
        Using line As New SerialLine(4, withDecoder:=False)
            Ui.Run(Sub()
                       Dim p = OpenTransmit(4)
                       Ui.Answer("OK")
                       Ui.Click(p.cmdTransmit)
                       Assert.Equal("Time Out Error!", Ui.Messages.Single())
                       p.Close()
                   End Sub)
        End Using
    End Sub
End Class
