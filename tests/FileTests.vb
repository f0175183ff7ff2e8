''' <summary>The File menu and the two Set All Default items, through MDIMain's handlers.</summary>
Public Class FileTests

    ''' <summary>
    ''' Sets every byte of the 85-entry table, indices 0 to 84, to one value, so a test starts from
    ''' a known table.
    ''' </summary>
    Private Shared Sub Fill(ByVal value As Byte)
        For i = 0 To 84
            gintCfg(i) = value
        Next
    End Sub

    <Fact>
    Public Sub SaveThenOpenRestoresHeaderSettingsAndTable()
        Ui.Run(Sub()
                   Dim cfgFile = TempFile("roundtrip.cfg")
                   FileName = "New File"
                   DeviceName = "Gate 4"
                   UserName = "Ann"
                   BuildingDate = "2026-12-01"
                   Description = "dock reader"
                   port = 3
                   TransmitMode = TRANSMIT_MODE.RS232
                   ' Each byte gets its own value (0, 3, 6 and so on), so a byte that is saved or
                   ' loaded at the wrong index shows up as a mismatch.
                   For i = 0 To 84
                       gintCfg(i) = CByte(i * 3)
                   Next
                   ' The name is still "New File", so Save opens a file dialog, and this queued
                   ' path answers it.
                   Ui.Answer(cfgFile)
                   Main.mnuFileSave_Click(Main.mnuFileSave, EventArgs.Empty)
                   Dim lines = File.ReadAllLines(cfgFile)
                   Assert.Equal({"adan", "Gate 4", "Ann", "2026-12-01", "dock reader", "3", "1", "0", "3"}, lines.Take(9).ToArray())
                   Assert.Equal(92, lines.Length)

                   DeviceName = "changed"
                   port = 1
                   TransmitMode = TRANSMIT_MODE.KEYBOARD
                   ' Byte 5 now differs from the copy in gintCfg1 made by the save, so Open treats
                   ' the configuration as changed and asks whether to save it first.
                   gintCfg(5) = 0
                   ' "No" declines that question, and the path then answers the open dialog.
                   Ui.Answer("No", cfgFile)
                   Main.mnuFileOpen_Click(Nothing, EventArgs.Empty)
                   Assert.Equal("Configuration had been changed,do you want to save your file?", Ui.Messages.Single())
                   Assert.Equal("Gate 4", DeviceName)
                   Assert.Equal(3, port)
                   Assert.Equal(TRANSMIT_MODE.RS232, TransmitMode)
                   ' Open fills gintCfg and gintCfg1 with the same values from the file, so the
                   ' table no longer counts as changed.
                   For i = 0 To 84
                       Assert.Equal(CByte(i * 3), gintCfg(i))
                       Assert.Equal(gintCfg(i), gintCfg1(i))
                   Next
                   Assert.Equal("Configuration Setup: " & cfgFile, Main.Text)

                   ' Open closed the page, so Save writes with none open and asks nothing: the OK
                   ' queued here answers the next Save, which can't write over a directory.
                   gintCfg(5) = 1
                   Ui.Answer("OK")
                   Main.mnuFileSave_Click(Main.mnuFileSave, EventArgs.Empty)
                   Assert.Single(Ui.Messages)
                   ' Line index 12 is byte 5, because the seven header lines come first (7 + 5).
                   Assert.Equal("1", File.ReadAllLines(cfgFile)(12))
                   Assert.Equal(92, File.ReadAllLines(cfgFile).Length)
                   ' A successful save refreshes gintCfg1, the copy that later saves and opens
                   ' compare against.
                   Assert.Equal(1, gintCfg1(5))

                   File.Delete(cfgFile)
                   ' A folder with the file's name makes the next write fail.
                   Directory.CreateDirectory(cfgFile)
                   gintCfg(5) = 0
                   ' The write fails, and its error box takes the "OK" queued earlier, which
                   ' brings the message count to two.
                   Main.mnuFileSave_Click(Main.mnuFileSave, EventArgs.Empty)
                   Assert.Equal(2, Ui.Messages.Count)
                   ' After the failed save gintCfg1 still holds the last saved value.
                   Assert.Equal(1, gintCfg1(5))
                   ' "Yes" answers New's save question, and that save fails on the folder, so "OK"
                   ' closes the second error box.
                   Ui.Answer("Yes", "OK")
                   Main.mnuFileNew_Click(Nothing, EventArgs.Empty)
                   Directory.Delete(cfgFile)
                   Assert.Equal(4, Ui.Messages.Count)
                   ' Both arrays would equal Defaults if New had finished. They still differ, and
                   ' FileName is unchanged, which shows a failed save stops New.
                   Assert.NotEqual(gintCfg1(5), gintCfg(5))
                   Assert.Equal(cfgFile, FileName)
               End Sub)
    End Sub

    <Fact>
    Public Sub OpenRefusesAFileThatIsNotAConfiguration()
        Ui.Run(Sub()
                   Dim other = TempFile("other.cfg")
                   ' The file has the right 92 lines but lacks the "adan" first line, so only the
                   ' marker check can reject it.
                   File.WriteAllLines(other, Enumerable.Repeat("7", 92))
                   Fill(9)
                   ' Matching copies mean Open asks no save question, and the rejection is the
                   ' single message.
                   Array.Copy(gintCfg, gintCfg1, 85)
                   FileName = "New File"
                   Dim title = Main.Text
                   Ui.Answer(other, "OK")
                   Main.mnuFileOpen_Click(Nothing, EventArgs.Empty)
                   Assert.Equal("This File Is Not A Configuration Setup File", Ui.Messages.Single())
                   ' A rejected file leaves the table, the file name and the title as they were.
                   Assert.All(gintCfg, Sub(b) Assert.Equal(9, b))
                   Assert.Equal("New File", FileName)
                   Assert.Equal(title, Main.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveAsHexWritesTheConfigurationFrame()
        Ui.Run(Sub()
                   Dim hexFile = TempFile("frame.hex")
                   Fill(0)
                   gintCfg(0) = &H10
                   gintCfg(1) = &HA
                   Ui.Answer(hexFile)
                   Main.mnuFileHex_Click(Nothing, EventArgs.Empty)
                   ' The frame is "02", "01" and "54", then the 85 table bytes as two hex digits
                   ' each (10, 0A and 83 zeros), then "03" and "4E". For this table, 4E equals 02
                   ' Xor 01 Xor 54 Xor 10 Xor 0A Xor 03.
                   Dim expected = "020154" & "100A" & String.Concat(Enumerable.Repeat("00", 83)) & "03" & "4E"
                   Assert.Equal(expected, File.ReadAllLines(hexFile).Single())

                   Dim cfgFile = TempFile("after-hex.cfg")
                   ' The path is given without ".cfg", and the resulting FileName shows that Save
                   ' As adds the extension.
                   Ui.Answer(Path.ChangeExtension(cfgFile, Nothing))
                   Main.mnuFileSaveAs_Click(Nothing, EventArgs.Empty)
                   Assert.Equal(cfgFile, FileName)
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveAsDefaultWritesTheDefaultsFileThatLoadReads()
        Ui.Run(Sub()
                   ' The defaults file is written to the application's folder, so the Finally
                   ' block must delete it or later tests would load it.
                   Dim folder = KS64Util.My.MyProject.Application.Info.DirectoryPath
                   Dim defaultsFile = Path.Combine(folder, "defaults")
                   Try
                       For i = 0 To 84
                           gintCfg(i) = CByte(200 - i)
                       Next
                       Main.mnuFileDefault_Click(Nothing, EventArgs.Empty)
                       Dim lines = File.ReadAllLines(defaultsFile)
                       Assert.Equal("S64_Defaults", lines(0))
                       Assert.Equal("200", lines(1).Trim())
                       Assert.Equal("116", lines(85).Trim())

                       ' Putting back the built-in defaults and zeroing the table means only the
                       ' file can bring back the values 200 down to 116.
                       SetWandDefault()
                       SetMCRDefault()
                       Fill(0)
                       Environment.CurrentDirectory = folder
                       ' Showing a second main window runs its start-up load from the current
                       ' folder, which fills Defaults from the file and copies them into gintCfg.
                       Using second As New MDIMain
                           second.Show()
                       End Using
                       For i = 0 To 84
                           Assert.Equal(CByte(200 - i), Defaults(i))
                           Assert.Equal(Defaults(i), gintCfg(i))
                       Next
                   Finally
                       File.Delete(defaultsFile)
                       ' These restore the built-in Defaults so the values written here do not
                       ' leak into other tests.
                       SetWandDefault()
                       SetMCRDefault()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub NewPutsTheDefaultsBack()
        Ui.Run(Sub()
                   Fill(&HAA)
                   ' Matching copies keep New from asking to save, so no answer needs to be
                   ' queued.
                   Array.Copy(gintCfg, gintCfg1, 85)
                   Main.mnuFileNew_Click(Nothing, EventArgs.Empty)
                   Assert.Equal(Defaults, gintCfg)
                   Assert.Equal(Defaults, gintCfg1)
                   Assert.Equal("New File", FileName)
                   Assert.Equal("Configuration Setup: New File", Main.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub NewClosesTheOpenPageSoItsOldPreambleIsNotSaved()
        Ui.Run(Sub()
                   Dim cfgFile = TempFile("new.cfg")
                   SetAllDefault1()
                   ' The snapshot matches the table, so neither New nor Save As asks about unsaved
                   ' changes.
                   Array.Copy(gintCfg, gintCfg1, 85)
                   Main.mnuMagMisc_Click(Nothing, EventArgs.Empty)
                   ' "OLD" exists only in the page's text box. Had New left the page open, a later
                   ' save could have written it into the table.
                   PageTests.Page(Of magcfg6)().txtPreamble.Text = "OLD"
                   Main.mnuFileNew_Click(Nothing, EventArgs.Empty)
                   Assert.Empty(Main.MdiChildren)
                   Ui.Answer(cfgFile)
                   Main.mnuFileSaveAs_Click(Nothing, EventArgs.Empty)
                   Dim saved = File.ReadAllLines(cfgFile).Skip(7 + &H20).Take(16)
                   Assert.Equal(Defaults.Skip(&H20).Take(16).Select(Function(b) b.ToString()), saved)
               End Sub)
    End Sub

    <Fact>
    Public Sub InterfacePagesShowTheOpenedHeaderWithoutReplacingIt()
        Ui.Run(Sub()
                   Dim cfgFile = TempFile("header.cfg")
                   Dim header = {"Scanner A", "Alice", "2026-12-01", "Front desk unit"}
                   ' After the marker and the four header fields, 87 zeros follow: the port and
                   ' mode lines and 85 table bytes, so the file has 92 lines.
                   File.WriteAllLines(cfgFile, {"adan"}.Concat(header).Concat(Enumerable.Repeat("0", 87)))
                   Array.Copy(gintCfg, gintCfg1, 85)
                   Ui.Answer(cfgFile)
                   Main.mnuFileOpen_Click(Nothing, EventArgs.Empty)
                   Main.mnuConfigInterface_Click(Nothing, EventArgs.Empty)
                   Assert.Equal(header(0), PageTests.Page(Of cfg3)().txtDeviceName.Text)
                   Main.mnuMagInterface_Click(Nothing, EventArgs.Empty)
                   ' Closing the magnetic page must not write its own fields back over the header
                   ' that Open loaded.
                   PageTests.Page(Of magcfg3)().Close()
                   Assert.Equal(header, {DeviceName, UserName, BuildingDate, Description})
               End Sub)
    End Sub

    <Fact>
    Public Sub EachSetAllDefaultTouchesOnlyItsReader()
        Ui.Run(Sub()
                   Fill(&HAA)
                   ' "No" at the confirm prompt leaves every byte alone.
                   Ui.Answer("No")
                   Main.mnuConfigDefault_Click(Nothing, EventArgs.Empty)
                   Assert.All(gintCfg, Sub(b) Assert.Equal(&HAA, b))

                   Ui.Answer("Yes")
                   Main.mnuConfigDefault_Click(Nothing, EventArgs.Empty)
                   ' The bar code reset covers bytes 0 to 24 (hex 0 to 18). The magnetic one below
                   ' covers bytes 25 to 84, so the two never overlap.
                   Assert.Equal(Defaults.Take(&H19), gintCfg.Take(&H19))
                   Assert.All(gintCfg.Skip(&H19), Sub(b) Assert.Equal(&HAA, b))

                   Fill(&HAA)
                   Ui.Answer("Yes")
                   Main.mnuMagDefault_Click(Nothing, EventArgs.Empty)
                   Assert.All(gintCfg.Take(&H19), Sub(b) Assert.Equal(&HAA, b))
                   Assert.Equal(Defaults.Skip(&H19), gintCfg.Skip(&H19))
               End Sub)
    End Sub
End Class
