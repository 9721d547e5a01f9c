''' <summary>
''' The Loop Design tab's targets, Suggest, the loop filter design, the calculated
''' frequencies and the Options menu.
''' </summary>
Public Class LoopDesignTests

    ''' <summary>
    ''' Starts the program and selects the Loop tab before its Design page, the page whose boxes and
    ''' buttons these tests use.
    ''' </summary>
    Private Function startOnLoopTab() As Form6950
        Dim form As Form6950 = UI.StartProgram()
        form.MainTabControl.SelectedTab = form.LoopTabPage
        form.LoopDesignSimTab.SelectedTab = form.DesignTabPage
        Return form
    End Function

    <Fact>
    Public Sub SuggestFindsTheDividersForTheTargets()
        UI.Run(Sub()
                   Dim form As Form6950 = startOnLoopTab()
                   ' The asserts imply a 1000 MHz VCO and a 10 MHz reference, so a 0.5 MHz step
                   ' gives R = 10 / 0.5 = 20 and N = 1000 / 0.5 = 2000. The two output targets
                   ' give M2 = 1000 / 200 = 5 and M4 = 1000 / 20 = 50.
                   UI.Enter(form.FstepDsgnBox, "0.5")
                   UI.Enter(form.F2DsgnBox, "200")
                   UI.Enter(form.F4DsgnBox, "20")
                   form.SuggestButton.PerformClick()
                   Assert.Equal("20", form.RDsgnBox.Text)
                   Assert.Equal("2000", form.NDsgnBox.Text)
                   Assert.Equal(CUInt(5), form.settings.M(2))
                   Assert.Equal(CUInt(50), form.settings.M(4))
                   ' Trim lets the check ignore any spaces around the shown divider.
                   Assert.Equal("5", Trim(form.M2DsgnBox.Text))
                   ' The first message is the start-up report that StartTests checks, so an empty
                   ' remainder means Suggest raised no message of its own.
                   Assert.Empty(UI.Messages.Skip(1))
               End Sub)
    End Sub

    <Fact>
    Public Sub DividersOutsideTheirLimitsAreRefused()
        UI.Run(Sub()
                   Dim form As Form6950 = startOnLoopTab()
                   ' N is held to 2047, the largest value of its 11 bits (three in register 9 and
                   ' eight in register 10), and R is held to at least 1.
                   UI.Enter(form.NDsgnBox, "5000")
                   Assert.Equal("2047", form.NDsgnBox.Text)
                   UI.Enter(form.RDsgnBox, "0")
                   Assert.Equal("1", form.RDsgnBox.Text)
                   ' A step of 0.1 MHz would need N = 10000.
                   UI.Enter(form.FstepDsgnBox, "0.1")
                   ' 10000 = 1000 / 0.1 is past 2047, so Suggest reports the N it would need and
                   ' leaves the box at its last value.
                   form.SuggestButton.PerformClick()
                   Assert.Contains(UI.Messages, Function(m) m.StartsWith("Solution for N not found (N = 10000 not allowed)."))
                   Assert.Equal("2047", form.NDsgnBox.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub SyncChoicesFollowTheSyncMode()
        UI.Run(Sub()
                   Dim form As Form6950 = startOnLoopTab()
                   ' Sync choice 0 leaves output 1 without a delay, so its delay box shows NA and
                   ' is disabled.
                   form.Sync1DsgnBox.SelectedIndex = 0
                   Assert.Equal("NA", form.DEL1DsgnBox.Text)
                   Assert.False(form.DEL1DsgnBox.Enabled)
                   ' Choice 2 sets output 2's FlDrv flag and also disables its delay box.
                   form.Sync2DsgnBox.SelectedIndex = 2
                   Assert.Equal(CByte(1), form.settings.FlDrv(2))
                   Assert.False(form.DEL2DsgnBox.Enabled)
                   ' Sync mode 1 marks choice 2 as not available and moves output 2 back to choice
                   ' 0.
                   form.SyncMDDsgnBox.SelectedIndex = 1
                   Assert.Equal("FLDRV NA", form.Sync2DsgnBox.Items(2))
                   Assert.Equal(0, form.Sync2DsgnBox.SelectedIndex)
                   ' Delays are held to 63, the top of their six-bit field, so 70 becomes 63.
                   UI.Enter(form.DEL3DsgnBox, "70")
                   Assert.Equal(CUShort(63), form.settings.DEL(3))
               End Sub)
    End Sub

    <Fact>
    Public Sub LoopDesignGivesTheComponentsOfEachFilterType()
        UI.Run(Sub()
                   Dim form As Form6950 = startOnLoopTab()
                   ' With a bandwidth of 50, the default filter type yields Rz = 785 and Ci =
                   ' 16.2, and the recalculated bandwidth comes back as 50.0. The filter listing
                   ' names Rz as R1.
                   UI.Enter(form.BWDsgnBox, "50")
                   form.LoopDesignButton.PerformClick()
                   Assert.Equal("785", form.RzDsgnBox.Text)
                   Assert.Equal("16.2", form.CiDsgnBox.Text)
                   Assert.Equal("50.0", form.BWCalcBox.Text)
                   Assert.Contains(" R1: 785", form.FiltValsTextBox.Text)
                   ' Filter type 3 is stored as FiltType 3 and adds an inductor, which the listing
                   ' shows with a u suffix.
                   form.FilterType3Button.Checked = True
                   form.LoopDesignButton.PerformClick()
                   Assert.Equal(CByte(3), form.settings.FiltType)
                   Assert.Equal("177", form.L1DsgnBox.Text)
                   Assert.Contains(" L1: 177u", form.FiltValsTextBox.Text)
                   ' Filter type 1's listing has no R1 entry.
                   form.FilterType1Button.Checked = True
                   form.LoopDesignButton.PerformClick()
                   Assert.DoesNotContain("R1", form.FiltValsTextBox.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub CalcUpdateRecalculatesAndPlots()
        UI.Run(Sub()
                   Dim form As Form6950 = startOnLoopTab()
                   ' Fpfd = 20 gives N = 1000 / 20 = 50 for the 1000 MHz VCO, and output 0's
                   ' divider of 4 gives 1000 / 4 = 250.
                   UI.Enter(form.FrefDsgnBox, "20")
                   UI.Enter(form.FstepDsgnBox, "20")
                   form.CalcFreqUpdateButton.PerformClick()
                   Assert.Equal("20.0000", form.FpfdCalcBox.Text)
                   Assert.Equal("1000.000", form.FvcoCalcBox.Text)
                   Assert.Equal("250.0000", form.Fpecl0CalcBox.Text)
                   Assert.Equal(CUInt(50), form.settings.N)
                   ' The lock window follows Fpfd: 20 MHz takes the third widest.
                   Assert.Equal("Wider", form.LKWINDsgnBox.Text)
                   ' The update also moves to the Sim page and plots its default 200 points.
                   Assert.Same(form.SimTabPage, form.LoopDesignSimTab.SelectedTab)
                   Assert.Equal(200, form.plotChart1.Series(0).Points.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub OptionsCopyBetweenTheDesignAndThePart()
        UI.Run(Sub()
                   Dim form As Form6950 = startOnLoopTab()
                   ' M3 is set by typing its text and pressing Enter on the box, rather than
                   ' through UI.Enter.
                   UI.Enter(form.NDsgnBox, "120")
                   form.M3DsgnBox.Text = "16"
                   UI.Raise(form.M3DsgnBox, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                   ' Copying to the part puts N = 120 whole in register 10, since it is below 256.
                   ' It puts M3 in the low six bits of register 19 and &H10 in the field of
                   ' register 5 masked by &H30.
                   form.CopyLoopToSysMenuItem.PerformClick()
                   Assert.Equal(120, UI.PartRegister(form, 10))
                   Assert.Equal(16, UI.PartRegister(form, 19) And &H3F)
                   Assert.Equal(&H10, UI.PartRegister(form, 5) And &H30)
                   ' With AutoWrite on, N = 150 reaches the part, and copying back brings it into
                   ' both the settings and the design box.
                   form.Regs6950.AutoWrite = True
                   form.Regs6950.N = 150
                   form.CopySysToLoopMenuItem.PerformClick()
                   Assert.Equal(CUInt(150), form.settings.N)
                   Assert.Equal("150", form.NDsgnBox.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub RecommendBandwidthAndAlertsFollowTheirMenuItems()
        UI.Run(Sub()
                   Dim form As Form6950 = startOnLoopTab()
                   ' The menu item toggles RecBW, so the second click turns it off and the noise
                   ' bandwidth box returns to NA.
                   form.RecommendBWToolStripMenuItem.PerformClick()
                   Assert.True(form.settings.RecBW)
                   form.SuggestButton.PerformClick()
                   Assert.Contains(UI.Messages, Function(m) m.Contains("Loop Bandwidth Report:"))
                   Assert.NotEqual("NA", form.BWNoiseDsgnBox.Text)
                   form.RecommendBWToolStripMenuItem.PerformClick()
                   Assert.Equal("NA", form.BWNoiseDsgnBox.Text)
                   ' An alert shows while the charge pump is held at mid supply, until alerts are off.
                   form.MainTabControl.SelectedTab = form.SystemTabPage
                   form.CPMIDBox.Checked = True
                   ' The alert follows the write of all System boxes, and turning alerts off
                   ' through the menu deactivates the tooltip straight away.
                   form.WrAllSysButton.PerformClick()
                   Assert.True(form.ToolTipCPActive.Active)
                   form.EnableAlertsToolStripMenuItem.PerformClick()
                   Assert.False(form.settings.EnAlerts)
                   Assert.False(form.ToolTipCPActive.Active)
               End Sub)
    End Sub

End Class
