''' <summary>
''' The System tab: its boxes write their fields to the part, and which of them apply.
''' </summary>
Public Class SystemTabTests

    <Fact>
    Public Sub EveryCheckBoxWritesItsBitToThePart()
        UI.Run(Sub()
                   Dim form As Form6950 = UI.StartProgram()
                   ' Each entry pairs a check box with its register and its bit mask.
                   Dim bits As New List(Of Tuple(Of CheckBox, Integer, Integer)) From {
                       Tuple.Create(form.CPDNBox, 6, &H1), Tuple.Create(form.CPUPBox, 6, &H2), Tuple.Create(form.CPRSTBox, 6, &H4),
                       Tuple.Create(form.CPWIDEBox, 6, &H8), Tuple.Create(form.CPINVBox, 6, &H10), Tuple.Create(form.CPMIDBox, 6, &H20),
                       Tuple.Create(form.CPCLOBox, 6, &H40), Tuple.Create(form.CPCHIBox, 6, &H80), Tuple.Create(form.PD_DIV0Box, 3, &H1),
                       Tuple.Create(form.PD_OUT0Box, 3, &H2), Tuple.Create(form.RES6950Box, 3, &H4), Tuple.Create(form.LKENBox, 3, &H8),
                       Tuple.Create(form.PDREFACBox, 3, &H10), Tuple.Create(form.PDVCOACBox, 3, &H20), Tuple.Create(form.PDPLLBox, 3, &H40),
                       Tuple.Create(form.PDALLBox, 3, &H80), Tuple.Create(form.RESET_RBox, 7, &H8), Tuple.Create(form.RESET_NBox, 9, &H10),
                       Tuple.Create(form.CMSINVBox, 11, &H8), Tuple.Create(form.FILTRBox, 11, &H10), Tuple.Create(form.FILTVBox, 11, &H20),
                       Tuple.Create(form.RDIVOUTBox, 21, &H80), Tuple.Create(form.INV_STBox, 1, &H80)}
                   ' Register 4 holds two bits for each of outputs 1 to 4: the PD_Div bit at 2i -
                   ' 2 and the PD_Out bit at 2i - 1. Output 3, for example, uses &H10 and &H20.
                   For i As Integer = 1 To 4
                       bits.Add(Tuple.Create(form.PD_DivBoxes(i), 4, 1 << (2 * i - 2)))
                       bits.Add(Tuple.Create(form.PD_OutBoxes(i), 4, 1 << (2 * i - 1)))
                   Next
                   ' Outputs 0 to 4 keep their sync-enable bit (&H80) and slave-input bit (&H40)
                   ' in register 12 + 2i. The Ibias bit is bit 7 of register 13 + 2i, for outputs
                   ' 0 to 3 only.
                   For i As Integer = 0 To 4
                       bits.Add(Tuple.Create(form.SyncEnBoxes(i), 12 + 2 * i, &H80))
                       bits.Add(Tuple.Create(form.SlvInBoxes(i), 12 + 2 * i, &H40))
                       If i < 4 Then bits.Add(Tuple.Create(form.IbiasBoxes(i), 13 + 2 * i, &H80))
                   Next
                   ' The xBoxes map to bits 0 to 5 of register 1.
                   For i As Integer = 0 To 5
                       bits.Add(Tuple.Create(form.xBoxes(i), 1, 1 << i))
                   Next
                   For Each bit As Tuple(Of CheckBox, Integer, Integer) In bits
                       ' Not inverts the program's copy of the register before the mask, so each
                       ' box is set opposite to its current bit and must change and write. For
                       ' example, a clear &H20 bit gives &H20, which converts to True.
                       Dim wanted As Boolean = Not form.Regs6950.regs(bit.Item2) And bit.Item3
                       bit.Item1.Checked = wanted
                       ' The box's name is the assertion message, naming the box that failed to
                       ' reach the part.
                       Assert.True(wanted = ((UI.PartRegister(form, bit.Item2) And bit.Item3) <> 0), bit.Item1.Name)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub EveryComboBoxAndTextBoxWritesItsFieldToThePart()
        UI.Run(Sub()
                   Dim form As Form6950 = UI.StartProgram()
                   ' CP choice 9, LKWIN choice 1 and LKCT choice 2 together make register 5 read
                   ' &H69.
                   form.CPBox.SelectedIndex = 9
                   form.LKWINBox.SelectedIndex = 1
                   form.LKCTBox.SelectedIndex = 2
                   Assert.Equal(&H69, UI.PartRegister(form, 5))
                   ' LVCMS choice 0 and sync mode 1 leave &H40 in the bits of register 11 masked
                   ' by &HC4.
                   form.LVCMSBox.SelectedIndex = 0
                   form.SyncMDBox.SelectedIndex = 1
                   Assert.Equal(&H40, UI.PartRegister(form, 11) And &HC4)
                   ' R = 300 is split into 300 \ 256 = 1 in register 7's low two bits and 44 in
                   ' register 8.
                   UI.Enter(form.RTextBox, "300")
                   Assert.Equal(CUShort(300), (CUShort(UI.PartRegister(form, 7) And 3) << 8) + UI.PartRegister(form, 8))
                   ' N = 1500 is split into 5 in register 9's low three bits and 220 in register
                   ' 10, as 5 × 256 + 220 = 1500.
                   UI.Enter(form.NTextBox, "1500")
                   Assert.Equal(CUShort(1500), (CUShort(UI.PartRegister(form, 9) And 7) << 8) + UI.PartRegister(form, 10))
                   ' Each output i keeps its divider in the low six bits of register 13 + 2i and
                   ' its delay in register 12 + 2i. For example, M2 = 12 goes in register 17 and
                   ' DEL2 = 22 in register 16.
                   For i As Integer = 0 To 4
                       UI.Enter(form.MBoxes(i), CStr(10 + i))
                       UI.Enter(form.DELBoxes(i), CStr(20 + i))
                       Assert.Equal(10 + i, UI.PartRegister(form, 13 + 2 * i) And &H3F)
                       Assert.Equal(20 + i, UI.PartRegister(form, 12 + 2 * i) And &H3F)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub DividerBoxesAreHeldToTheirLimits()
        UI.Run(Sub()
                   Dim form As Form6950 = UI.StartProgram()
                   ' R is held to 1023, the top of its ten bits; N is held to at least 1 and M2 to
                   ' 63.
                   UI.Enter(form.RTextBox, "5000")
                   Assert.Equal("1023", form.RTextBox.Text)
                   Assert.Equal(CUShort(1023), (CUShort(UI.PartRegister(form, 7) And 3) << 8) + UI.PartRegister(form, 8))
                   UI.Enter(form.NTextBox, "0")
                   Assert.Equal("1", form.NTextBox.Text)
                   UI.Enter(form.M2Box, "99")
                   Assert.Equal(63, UI.PartRegister(form, 17) And &H3F)
                   ' Up steps from the typed value and stops at the limit.
                   form.NTextBox.Text = "2047"
                   UI.Raise(form.NTextBox, "OnKeyDown", New KeyEventArgs(Keys.Up))
                   Assert.Equal("2047", form.NTextBox.Text)
                   form.DEL1Box.Text = "5"
                   ' Down steps the typed 5 to 4, which reaches output 1's delay field in register
                   ' 14.
                   UI.Raise(form.DEL1Box, "OnKeyDown", New KeyEventArgs(Keys.Down))
                   Assert.Equal(4, UI.PartRegister(form, 14) And &H3F)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheReferenceBoxRecomputesTheFrequencies()
        UI.Run(Sub()
                   Dim form As Form6950 = UI.StartProgram()
                   ' With R = 1 and N = 100, a 5 MHz reference gives Fpfd 5, a VCO of 5 × 100 =
                   ' 500 and output 0 at 500 / 4 = 125.
                   UI.Enter(form.RefTextBox, "5")
                   Assert.Equal("5.000", form.FpfdTextBox.Text)
                   Assert.Equal("500.000", form.VCOTextBox.Text)
                   Assert.Equal("125.000", form.PECL0TextBox.Text)
                   ' 500 MHz lies outside the VCO range of the design.
                   Assert.Equal(Color.Red, form.VCOTextBox.ForeColor)
                   ' At 10 MHz the VCO is 1000 MHz, inside the range, and its text turns black.
                   UI.Enter(form.RefTextBox, "10")
                   Assert.Equal(Color.Black, form.VCOTextBox.ForeColor)
                   ' A powered-down output shows PD before its frequency, here 1000 / 4 = 250.00.
                   ' Powering down everything shows PwrDwn instead.
                   form.PD_OUT2Box.Checked = True
                   Assert.Equal("PD250.00", form.PECL2TextBox.Text)
                   form.PDALLBox.Checked = True
                   Assert.Equal("PwrDwn", form.PECL1TextBox.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ReadAllShowsThePartsFields()
        UI.Run(Sub()
                   Dim form As Form6950 = UI.StartProgram()
                   ' The part holds N = 200 and M0 = 8, the program's copy something else.
                   form.Regs6950.AutoWrite = True
                   form.Regs6950.N = 200
                   form.Regs6950.M(0) = 8
                   form.Regs6950.AutoWrite = False
                   form.Regs6950.N = 50
                   ' Read All replaces the boxes with the part's values: VCO = 10 × 200 = 2000 and
                   ' output 0 = 2000 / 8 = 250.
                   form.RdAllSysButton.PerformClick()
                   Assert.Equal("200", form.NTextBox.Text)
                   Assert.Equal("8", form.M0Box.Text)
                   Assert.Equal("2000.000", form.VCOTextBox.Text)
                   Assert.Equal("250.000", form.PECL0TextBox.Text)
                   Assert.Equal("Values Updated...", form.ToolStripStatusText.Text)
                   ' Entering the tab reads the part too.
                   form.Regs6950.N = 50
                   ' Leaving the tab, coming back, focusing the page and raising Enter on it is
                   ' what triggers the read.
                   form.MainTabControl.SelectedTab = form.RegisterTabPage
                   form.MainTabControl.SelectedTab = form.SystemTabPage
                   form.SystemTabPage.Focus()
                   UI.Raise(form.SystemTabPage, "OnEnter", EventArgs.Empty)
                   Assert.Equal("200", form.NTextBox.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub WriteAllWritesTheBoxesToThePart()
        UI.Run(Sub()
                   Dim form As Form6950 = UI.StartProgram()
                   ' The focus moves as clicks move it: into a box, then onto the button.
                   form.ActiveControl = form.RTextBox
                   form.RTextBox.Text = "2"
                   form.NTextBox.Text = "80"
                   form.M3Box.Text = "12"
                   form.DEL2Box.Text = "7"
                   form.ActiveControl = form.WrAllSysButton
                   form.WrAllSysButton.PerformClick()
                   ' R = 2 and N = 80 are below 256, so each fills its low register whole. M3
                   ' lands in register 19 and DEL2 in register 16.
                   Assert.Equal(2, UI.PartRegister(form, 8))
                   Assert.Equal(80, UI.PartRegister(form, 10))
                   Assert.Equal(12, UI.PartRegister(form, 19) And &H3F)
                   Assert.Equal(7, UI.PartRegister(form, 16) And &H3F)
                   Assert.Equal("Values Written...", form.ToolStripStatusText.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub RefreshStatusShowsTheStatusThePartReports()
        UI.Run(Sub()
                   Dim form As Form6950 = UI.StartProgram()
                   form.Regs6950.regs(0) = &H8      'unlocked, in the program's copy only
                   ' The boxes are set opposite to what the part reports, so only a fresh read of
                   ' the part can check LOCK and clear UNLOCK.
                   form.LOCKBox.Checked = False
                   form.UNLOCKBox.Checked = True
                   form.RefreshStatButton.PerformClick()
                   Assert.True(form.LOCKBox.Checked)
                   Assert.False(form.UNLOCKBox.Checked)
                   Assert.Equal("Status Updated...", form.ToolStripStatusText.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub DelayAndSlaveInputApplyOnlyInTheirModes()
        UI.Run(Sub()
                   Dim form As Form6950 = UI.StartProgram()
                   ' Power-up: sync mode 2, so no slave input; the delays of synced outputs apply,
                   ' but not output 4's while it carries the R divider.
                   Assert.False(form.SLVIN1Box.Enabled)
                   Assert.True(form.DEL1Box.Enabled)
                   Assert.False(form.DEL4Box.Enabled)
                   Assert.False(form.SYNC_EN4Box.Enabled)
                   ' Sync mode 0 enables slave input for output 1 but not for output 4, which
                   ' still carries the R divider.
                   form.SyncMDBox.SelectedIndex = 0
                   Assert.True(form.SLVIN1Box.Enabled)
                   Assert.False(form.SLVIN4Box.Enabled)
                   ' Taking slave input disables output 1's delay and sets bit 6 of register 14.
                   form.SLVIN1Box.Checked = True
                   Assert.False(form.DEL1Box.Enabled)
                   Assert.Equal(&H40, UI.PartRegister(form, 14) And &H40)
                   ' An output that is not synced has neither slave input nor delay.
                   form.SYNC_EN2Box.Checked = False
                   Assert.False(form.SLVIN2Box.Enabled)
                   Assert.False(form.DEL2Box.Enabled)
                   ' Once output 4 no longer carries the R divider, its sync enable and slave
                   ' input become available.
                   form.RDIVOUTBox.Checked = False
                   Assert.True(form.SYNC_EN4Box.Enabled)
                   Assert.True(form.SLVIN4Box.Enabled)
               End Sub)
    End Sub

End Class
