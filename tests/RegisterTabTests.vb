''' <summary>
''' The Registers tab reads and writes whole registers and single bits.
''' </summary>
Public Class RegisterTabTests

    <Fact>
    Public Sub ReadAllOrOneRegisterInHexOrDecimal()
        UI.Run(Sub()
                   Dim form As Form6950 = UI.StartProgram()
                   form.MainTabControl.SelectedTab = form.RegisterTabPage
                   ' AutoWrite on sends N = 200 to the part. With it off, zeroing registers 8 and
                   ' 10 changes only the program's copy, so the reads that follow must fetch them
                   ' from the part.
                   form.Regs6950.AutoWrite = True
                   form.Regs6950.N = 200
                   form.Regs6950.AutoWrite = False
                   form.Regs6950.regs(10) = 0
                   form.Regs6950.regs(8) = 0
                   form.RdAllButton.PerformClick()
                   ' 200 = &HC8, whose bit 7 is set; the bit box for that bit shows Ivory.
                   Assert.Equal("C8", form.TBRA.Text)
                   Assert.Equal("23", form.TBR16.Text)
                   Assert.Equal(Color.Ivory, form.BB0A7.BackColor)
                   Assert.Equal("Part Read.  Values Updated...", form.ToolStripStatusText.Text)
                   ' The radio buttons change only how the text is shown: &HC8 reads 200 in
                   ' decimal and C8 again in hex.
                   form.DecButton.Checked = True
                   Assert.Equal("200", form.TBRA.Text)
                   form.Regs6950.regs(8) = 0
                   ' Reading register 8 alone restores the part's low byte of R, which is 1.
                   form.Rd08Button.PerformClick()
                   Assert.Equal("1", form.TBR8.Text)
                   form.HexButton.Checked = True
                   Assert.Equal("C8", form.TBRA.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub WriteAllOrOneRegisterAndToggleABit()
        UI.Run(Sub()
                   Dim form As Form6950 = UI.StartProgram()
                   form.MainTabControl.SelectedTab = form.RegisterTabPage
                   form.RdAllButton.PerformClick()
                   ' The focus is set as a user's clicks would set it, before the text is typed
                   ' and the button pressed.
                   form.ActiveControl = form.TBR9
                   form.TBR9.Text = "3"
                   form.TBRA.Text = "E8"
                   form.ActiveControl = form.WrAllButton
                   form.WrAllButton.PerformClick()
                   ' 3 in register 9's low three bits and &HE8 = 232 in register 10 give N = 3 ×
                   ' 256 + 232 = 1000.
                   Assert.Equal(CUShort(1000), (CUShort(UI.PartRegister(form, 9) And 7) << 8) + UI.PartRegister(form, 10))
                   Assert.Equal("Values Written to Part...", form.ToolStripStatusText.Text)
                   ' A leading x is accepted before the hex digits.
                   form.TBR6.Text = "x5A"
                   form.Wr06Button.PerformClick()
                   Assert.Equal(&H5A, UI.PartRegister(form, 6))
                   ' A value past a byte is held to FF.
                   form.TBR2.Text = "1FF"
                   form.Wr02Button.PerformClick()
                   Assert.Equal("FF", form.TBR2.Text)
                   Assert.Equal(&HFF, UI.PartRegister(form, 2))
                   ' BB063 flips bit 3 of register 6. &H5A = 0101 1010 loses &H08 and becomes
                   ' &H52, and a second click sets the bit again.
                   UI.Raise(form.BB063, "OnClick", EventArgs.Empty)
                   Assert.Equal(&H52, UI.PartRegister(form, 6))
                   Assert.Equal("52", form.TBR6.Text)
                   UI.Raise(form.BB063, "OnClick", EventArgs.Empty)
                   Assert.Equal(&H5A, UI.PartRegister(form, 6))
               End Sub)
    End Sub

    <Fact>
    Public Sub TextThatIsNotHexIsNotWritten()
        UI.Run(Sub()
                   Dim form As Form6950 = UI.StartProgram()
                   form.MainTabControl.SelectedTab = form.RegisterTabPage
                   form.RdAllButton.PerformClick()
                   ' A known value is written first, so each refused text can be seen to leave it
                   ' in place.
                   form.TBR6.Text = "5A"
                   form.Wr06Button.PerformClick()
                   ' Text that is not hex, or none, is refused and the box shows the register again.
                   For Each text As String In {"XYZ", ""}
                       form.TBR6.Text = text
                       form.Wr06Button.PerformClick()
                       Assert.Equal("5A", form.TBR6.Text)
                       Assert.Equal(&H5A, UI.PartRegister(form, 6))
                   Next
               End Sub)
    End Sub

End Class
