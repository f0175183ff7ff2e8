''' <summary>The Tools and Help menus: KR Test, ISP and Help > Contents.</summary>
Public Class ToolsTests

    <Fact>
    Public Sub KeyboardAndRs232TestShowsWhatTheReaderSends()
        ' SerialLine(1) creates COM1 in the working folder, with the decoder on the far end.
        Using line As New SerialLine(1)
            Ui.Run(Sub()
                       DeviceTests.UseRs232(1)
                       Dim dialog = KS64Util.My.MyProject.Forms.DDT
                       Dim shown As String = Nothing
                       Dim ticks = 0
                       ' The KR test dialog is modal and blocks the menu handler, so this timer
                       ' acts from inside the dialog's message loop, one tick every 100 ms.
                       Dim watch As New Timer With {.Interval = 100}
                       AddHandler watch.Tick, Sub()
                                                  ticks += 1
                                                  ' After about half a second the decoder is told to
                                                  ' send a code.
                                                  If ticks = 5 Then line.Decoder.StandardInput.WriteLine("4710012345678")
                                                  ' The timer stops once a line feed appears or after
                                                  ' 50 ticks (about five seconds). Closing the dialog
                                                  ' lets the handler return.
                                                  If dialog.TxtTest.Text.Contains(vbLf) OrElse ticks > 50 Then
                                                      watch.Stop()
                                                      shown = dialog.TxtTest.Text
                                                      Ui.Click(dialog.cmdClose)
                                                  End If
                                              End Sub
                       watch.Start()
                       Main.mnuToolsKRtest_Click(Nothing, EventArgs.Empty)
                       ' The code arrives with a carriage return and line feed, and the dialog's
                       ' port is closed after Close.
                       Assert.Equal("4710012345678" & vbCrLf, shown)
                       Assert.False(dialog.SerialPort1.IsOpen)
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub IspSendsTheFirmwareFileToTheDecoder()
        Using line As New SerialLine(1)
            ' A 3000-byte image of (i * 7) Mod 256 repeats only every 256 bytes, so a dropped,
            ' doubled or shifted block shows up in the comparison.
            Dim image = Enumerable.Range(0, 3000).Select(Function(i) CByte((i * 7) Mod 256)).ToArray()
            Dim firmware = TempFile("firmware.img")
            File.WriteAllBytes(firmware, image)
            Dim received = Path.Combine(SerialLine.Folder, "firmware.bin")
            ' Removing any earlier copy means a stale file cannot make the test pass.
            File.Delete(received)
            Ui.Run(Sub()
                       DeviceTests.UseRs232(1)
                       Main.mnuToolsISP_Click(Nothing, EventArgs.Empty)
                       Dim p = PageTests.Page(Of frmISP)()
                       ' The path answers the Browse file dialog, and "OK" then answers the result
                       ' message.
                       Ui.Answer(firmware)
                       Ui.Click(p.cmdBrowse)
                       Ui.Answer("OK")
                       Ui.Click(p.cmdProgram)
                       Assert.Equal("ISP OK!", Ui.Messages.Single())
                       p.Close()
                   End Sub)
            ' The decoder is expected to write what it received into firmware.bin, which is
            ' compared byte for byte after the UI work ends.
            Assert.Equal(image, File.ReadAllBytes(received))
        End Using
    End Sub

    <Fact>
    Public Sub HelpContentsOpensTheHelpFileOfTheUserMode()
        Dim folder = KS64Util.My.MyProject.Application.Info.DirectoryPath
        Dim viewer = Path.Combine(SerialLine.Folder, "viewer")
        Dim asked = Path.Combine(viewer, "asked")
        Directory.CreateDirectory(viewer)
        ' A fake "hh" script on PATH records its arguments in "asked", so the test can see which
        ' help file the program requested.
        File.WriteAllText(Path.Combine(viewer, "hh"), "#!/bin/sh" & vbLf & "echo ""$@"" > " & asked & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(viewer, "hh")).WaitForExit()
        Environment.SetEnvironmentVariable("PATH", viewer & ":" & Environment.GetEnvironmentVariable("PATH"))
        ' help deletes the old record, clicks Help > Contents, then polls up to 50 times at 100 ms
        ' for a .chm name before returning it.
        Dim help = Function() As String
                       File.Delete(asked)
                       Ui.Run(Sub() Main.mnuHelpContents_Click(Nothing, EventArgs.Empty))
                       For i = 1 To 50
                           If File.Exists(asked) AndAlso File.ReadAllText(asked).Contains(".chm") Then Exit For
                           Threading.Thread.Sleep(100)
                       Next
                       Return File.ReadAllText(asked).Trim()
                   End Function
        Ui.Run(Sub() Main.Activate())
        Try
            ' Mode 1 in user.ini selects KS64F.chm. Mode 12 and a missing user.ini both give
            ' KS64N.chm.
            File.WriteAllText(Path.Combine(folder, "user.ini"), "[usermode]" & vbLf & "mode=1" & vbLf)
            Assert.EndsWith("KS64F.chm", help())
            File.WriteAllText(Path.Combine(folder, "user.ini"), "[usermode]" & vbLf & "mode=12" & vbLf)
            Assert.EndsWith("KS64N.chm", help())
            File.Delete(Path.Combine(folder, "user.ini"))
            Assert.EndsWith("KS64N.chm", help())
        Finally
            ' Deleting user.ini here as well ensures a failed assertion never leaves it behind for
            ' other tests.
            File.Delete(Path.Combine(folder, "user.ini"))
        End Try
    End Sub
End Class
