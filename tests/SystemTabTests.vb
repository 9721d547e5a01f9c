''' <summary>
''' The System tab: its boxes write their fields to the part, and which of them apply.
''' </summary>
Public Class SystemTabTests

    ''' <summary>
    ''' The part's register as the DC590 stand-in holds it, read through the program's own link.
    ''' </summary>
    Private Function partRegister(ByVal form As Form6950, ByVal reg As Byte) As Byte
        Dim part As CALTEZA = form.Regs6950
        part.AutoRead = True
        partRegister = part.regs(reg)
        part.AutoRead = False
    End Function

    <Fact>
    Public Sub ACheckBoxAndAComboBoxWriteTheirFieldsToThePart()
        UI.Run(Sub()
                   Dim form As Form6950 = UI.StartProgram()
                   form.CPDNBox.Checked = True
                   Assert.Equal(1, partRegister(form, 6) And &H1)
                   form.LKWINBox.SelectedIndex = 1
                   Assert.Equal(&H40, partRegister(form, 5) And &HC0)
                   form.CPDNBox.Checked = False
                   Assert.Equal(0, partRegister(form, 6) And &H1)
               End Sub)
    End Sub

    <Fact>
    Public Sub RefreshStatusShowsTheStatusThePartReports()
        UI.Run(Sub()
                   Dim form As Form6950 = UI.StartProgram()
                   form.Regs6950.regs(0) = &H8      'unlocked, in the program's copy only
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
                   form.SyncMDBox.SelectedIndex = 0
                   Assert.True(form.SLVIN1Box.Enabled)
                   Assert.False(form.SLVIN4Box.Enabled)
                   form.SLVIN1Box.Checked = True
                   Assert.False(form.DEL1Box.Enabled)
                   Assert.Equal(&H40, partRegister(form, 14) And &H40)
                   form.SYNC_EN2Box.Checked = False
                   Assert.False(form.SLVIN2Box.Enabled)
                   Assert.False(form.DEL2Box.Enabled)
                   form.RDIVOUTBox.Checked = False
                   Assert.True(form.SYNC_EN4Box.Enabled)
                   Assert.True(form.SLVIN4Box.Enabled)
               End Sub)
    End Sub

End Class
