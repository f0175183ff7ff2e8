''' <summary>The configuration pages as MDIMain opens them: each control writes its bit field.</summary>
Public Class PageTests

    ''' <summary>
    ''' Single throws when no page or more than one page of type T is open, so each test closes its
    ''' page before the next test looks one up.
    ''' </summary>
    Friend Shared Function Page(Of T As Form)() As T
        Return Main.MdiChildren.OfType(Of T)().Single()
    End Function

    <Fact>
    Public Sub BarCodeInterfaceWritesItsFieldsAndReadsDefaults()
        Ui.Run(Sub()
                   ' The high nibble is set so the test can show that the controls change only
                   ' their own bits.
                   gintCfg(&H16) = &HF0
                   gintCfg(&H18) = &HF0
                   Main.mnuConfigInterface_Click(Nothing, EventArgs.Empty)
                   Dim p = Page(Of cfg3)()
                   ' While a bar code page is open its menu item is checked and Set All Default is
                   ' disabled. Closing the page enables it again.
                   Assert.True(Main.mnuConfigInterface.Checked)
                   Assert.False(Main.mnuConfigDefault.Enabled)
                   p.TabCFG.SelectedTab = p.InterfacePage
                   Ui.Click(p.optCFG3_1_2)
                   Ui.Click(p.ChkRead)
                   ' The option writes 2 into the low bits and keeps F0, giving F2. The check box
                   ' sets bit 0 of byte hex 18, giving F1.
                   Assert.Equal(&HF2, gintCfg(&H16))
                   Assert.Equal(&HF1, gintCfg(&H18))

                   ' Setting this default to 1 shows that the default button reads Defaults: it
                   ' selects option 1.
                   Defaults(&H16) = 1
                   Ui.Click(p.cmdDefault31_2)
                   Assert.True(p.optCFG3_1_1.Checked)
                   Assert.False(p.ChkRead.Checked)
                   p.Close()
                   Assert.True(Main.mnuConfigDefault.Enabled)
                   ' SetWandDefault puts back the Defaults entry this test changed.
                   SetWandDefault()
               End Sub)
    End Sub

    <Fact>
    Public Sub CommunicationWritesItsFieldsAndReadsDefaults()
        Ui.Run(Sub()
                   gintCfg(&H10) = &H3
                   gintCfg(&H14) = 0
                   Main.mnuConfigComm_Click(Nothing, EventArgs.Empty)
                   Dim p = Page(Of CommParametersForm)()
                   ' Byte hex 10 starts at 3. Option 3 writes 3 into bits 2 to 3 (3 shifted left
                   ' by 2 is C), and 3 Or C gives F.
                   p.optCfg41A_3.Checked = True
                   Assert.Equal(&HF, gintCfg(&H10))
                   p.TabControl1.SelectedIndex = 2
                   p.optCfg43A_6.Checked = True
                   Assert.Equal(6, gintCfg(&H14))

                   Ui.Click(p.cmdDefault41)
                   Assert.True(p.optCfg41A_2.Checked)
                   ' The default selects option 2, and 3 Or (2 shifted left by 2) = 3 Or 8 = B.
                   ' The low bits keep their 3.
                   Assert.Equal(&HB, gintCfg(&H10))
                   Ui.Click(p.cmdDefault43)
                   Assert.True(p.optCfg43A_2.Checked)
                   Dim terminals = {p.optCfg42A_0, p.optCfg42A_1, p.optCfg42A_2, p.optCfg42A_3}
                   ' The four terminal options must have distinct captions.
                   Assert.Equal(4, terminals.Select(Function(o) o.Text).Distinct().Count())
                   p.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub MagneticInterfaceWritesItsFieldsAndReadsDefaults()
        Ui.Run(Sub()
                   gintCfg(&H19) = 0
                   gintCfg(&H1A) = &H5
                   Main.mnuMagInterface_Click(Nothing, EventArgs.Empty)
                   Dim p = Page(Of magcfg3)()
                   Assert.True(Main.mnuMagInterface.Checked)
                   Assert.False(Main.mnuMagDefault.Enabled)
                   p.TabCFG.SelectedTab = p.InterfacePage
                   p.optCFG3_1_2.Checked = True
                   p.ChkNotebook.Checked = True
                   ' Between them the two controls set bit 7 of byte hex 1A and bit 3 of byte hex
                   ' 19, and the existing 5 in hex 1A stays, giving 85 and 8.
                   Assert.Equal(&H85, gintCfg(&H1A))
                   Assert.Equal(&H8, gintCfg(&H19))

                   ' The default button brings both bytes back to 5 and 0 and selects option 0.
                   Ui.Click(p.cmdDefault31_2)
                   Assert.True(p.optCFG3_1_0.Checked)
                   Assert.Equal(&H5, gintCfg(&H1A))
                   Assert.Equal(0, gintCfg(&H19))
                   p.Close()
                   Assert.True(Main.mnuMagDefault.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub BarCodeTypesEachOwnOneBitAndSetDefaultRestoresThem()
        Ui.Run(Sub()
                   gintCfg(&H0) = &H3F
                   Main.mnuConfigBar_Click(Nothing, EventArgs.Empty)
                   Dim p = Page(Of cfg5)()
                   Assert.True(Main.mnuConfigBar.Checked)
                   Assert.False(Main.mnuConfigDefault.Enabled)
                   ' Every bit in 3F is set, so the Code 93 box starts checked.
                   Assert.True(p.chkCode93.Checked)
                   Ui.Click(p.chkUPCEAN)
                   ' Clearing UPC/EAN clears bit 1 only: 3F becomes 3D.
                   Assert.Equal(&H3D, gintCfg(&H0))
                   Ui.Click(p.cmdDefault51)
                   Assert.True(p.chkUPCEAN.Checked)
                   Assert.Equal(&H3F, gintCfg(&H0))
                   p.Close()
                   Assert.True(Main.mnuConfigDefault.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub BeeperToneWritesBitsOneToTwo()
        Ui.Run(Sub()
                   gintCfg(&H15) = &H1
                   Main.mnuConfigMisc_Click(Nothing, EventArgs.Empty)
                   Dim p = Page(Of cfg6)()
                   ' With byte hex 15 at 1, bits 1 to 2 hold 0, so option 0 shows.
                   Assert.True(p.optCfg62_0.Checked)
                   Ui.Click(p.optCfg62_2)
                   ' Option 2 writes 2 into bits 1 to 2 (2 shifted left by 1 is 4), and 1 Or 4
                   ' gives 5.
                   Assert.Equal(&H5, gintCfg(&H15))
                   p.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub MagneticBaudRateWritesBitsTwoToThreeAndKeepsTheTerminator()
        Ui.Run(Sub()
                   gintCfg(&H1B) = &H2
                   Main.mnuMagComm_Click(Nothing, EventArgs.Empty)
                   Dim p = Page(Of magcfg4)()
                   Assert.True(Main.mnuMagComm.Checked)
                   ' The 2 in bits 0 to 1 selects option 2 of the second group.
                   Assert.True(p.optCfg4_2_2.Checked)
                   Ui.Click(p.optCfg4_1_3)
                   ' Baud option 3 writes 3 into bits 2 to 3 (C), and C Or 2 gives E, keeping bits
                   ' 0 to 1.
                   Assert.Equal(&HE, gintCfg(&H1B))
                   Ui.Click(p.cmdDefault41)
                   Assert.Equal(Defaults(&H1B), gintCfg(&H1B))
                   p.Close()
                   Assert.True(Main.mnuMagDefault.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub PreambleTypedOnThePageIsSavedAndSetstrDefaultRestoresIt()
        Ui.Run(Sub()
                   Dim cfgFile = TempFile("preamble.cfg")
                   FileName = cfgFile
                   SetAllDefault1()
                   Main.mnuMagMisc_Click(Nothing, EventArgs.Empty)
                   Dim p = Page(Of magcfg6)()
                   p.txtPreamble.Text = "AB1"
                   ' FileName already names a real file, so Save asks no question. It also closes
                   ' the open page, and the checks below rely on that.
                   Main.mnuFileSave_Click(Nothing, EventArgs.Empty)
                   Assert.Empty(Main.MdiChildren)
                   Dim lines = File.ReadAllLines(cfgFile)
                   ' The preamble is saved one character code per byte from hex 20: "A" is 65, "B"
                   ' is 66, "1" is 49, and a 0 follows.
                   Assert.Equal({"65", "66", "49", "0"}, lines.Skip(7 + &H20).Take(4).ToArray())

                   Main.mnuMagMisc_Click(Nothing, EventArgs.Empty)
                   p = Page(Of magcfg6)()
                   ' Reopening the page rebuilds its text from the saved bytes.
                   Assert.Equal("AB1", p.txtPreamble.Text)
                   p.SetstrDefault(0)
                   Assert.Equal("", p.txtPreamble.Text)
                   Assert.Equal(0, gintCfg(&H20))
                   p.Close()
               End Sub)
    End Sub
End Class
