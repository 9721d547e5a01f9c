''' <summary>
''' Communication on and off, and the choice of the controller.
''' </summary>
Public Class CommTests

    <Fact>
    Public Sub DisabledCommunicationSendsNothingUntilEnabledAgain()
        UI.Run(Sub()
                   Dim form As Form6950 = UI.StartProgram()
                   form.DisableToolStripMenuItem.PerformClick()
                   Assert.Equal(" Comm Disabled ", form.ToolStripCommLabel.Text)
                   ' This box is checked while communication is off, so the change must not reach
                   ' the part: bit 1 of register 6 is still clear after communication is turned
                   ' back on.
                   form.CPUPBox.Checked = True
                   form.EnableToolStripMenuItem.PerformClick()
                   Assert.Equal(" Comm Enabled  ", form.ToolStripCommLabel.Text)
                   Assert.Equal(0, UI.PartRegister(form, 6) And &H2)
                   ' A click on the status bar's label switches it too.
                   UI.Raise(form.ToolStripCommLabel, "OnClick", EventArgs.Empty)
                   Assert.False(form.Regs6950.EnComm)
                   Assert.True(form.DisableToolStripMenuItem.Checked)
                   UI.Raise(form.ToolStripCommLabel, "OnClick", EventArgs.Empty)
                   Assert.True(form.Regs6950.EnComm)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheControllerListIsScannedWhenItOpens()
        UI.Run(Sub()
                   Dim form As Form6950 = UI.StartProgram()
                   ' Opening the drop-down is what scans the controllers; the DC590 class reports
                   ' one, whose board name and serial number 590001 + 0 make up the first item's
                   ' text.
                   form.ToolStrip590DropDown.ShowDropDown()
                   form.ToolStrip590DropDown.HideDropDown()
                   Assert.Equal(" 1) CALTEZA,EVAL-BOARD (DC590001)", form.DC590MenuItem0.Text)
                   Assert.True(form.DC590MenuItem0.Checked)
                   Assert.False(form.DC590MenuItem1.Available)
                   ' "none" keeps the driver present but finds no controller; the Finally clears
                   ' it so that later calls see no failure selected.
                   Environment.SetEnvironmentVariable("DC590_STANDIN", "none")
                   Try
                       form.ToolStrip590DropDown.ShowDropDown()
                       form.ToolStrip590DropDown.HideDropDown()
                   Finally
                       Environment.SetEnvironmentVariable("DC590_STANDIN", Nothing)
                   End Try
                   Assert.Equal("(none found)", form.DC590MenuItem0.Text)
               End Sub)
    End Sub

End Class
