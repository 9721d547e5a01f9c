' Designs the PLL loop filter, moves the synthesizer setup between the settings object and the
' Regs6950 register image, and handles the option and help menus. The design button derives the
' filter's resistors, capacitors and inductor from the design bandwidth, N, charge-pump current
' and VCO gain. It stores them in the parameter set of the selected filter type, then refreshes
' the controls while SuspendEvents is set. The two copy handlers move divider, sync, delay,
' charge-pump and lock fields in opposite directions; only the loop-to-system copy writes
' registers. The filter-type buttons change settings.FiltType and rebuild the display through
' updateFilterTypeButton.
Partial Public Class Form6950
    Inherits System.Windows.Forms.Form

    Private Sub LoopDesignButton_Click(sender As System.Object, e As System.EventArgs) Handles LoopDesignButton.Click
        Dim FpfdVal As Double
        Dim BWDsgnKHz As Double

        ToolStripStatusText.Text = "Designing Loop Filter..."

        With settings
            Regs6950.AutoRead = False
            ' The box value is scaled by 1000 and used directly as the bandwidth in every 2π·BW
            ' term below. CDbl throws on text that is not numeric, which aborts the design before
            ' anything is stored.
            BWDsgnKHz = CDbl(BWDsgnBox.Text) * 1000.0
            Dim Kvco As Double = .CalcKvcoMHzV * 1000000.0

            With .FiltParams(.FiltType)
                ' Sets the zero resistor from BW = Rz·Icp·Kvco/(2π·N), with ICP converted from mA
                ' to A. Example: an entry of 100 (1e5), N = 100, ICP = 1 mA and Kvco = 10 MHz/V
                ' (1e7) give Rz = 2π·1e5·100/(1e-3·1e7) ≈ 6283 Ω.
                .RzOhms = 2.0 * Math.PI * BWDsgnKHz * settings.N / (settings.ICPmA * 0.001 * Kvco)
                ' A zero or negative Rz, such as from a zero bandwidth, zeroes both capacitors
                ' instead of dividing by it.
                If .RzOhms > 0 Then
                    ' Places the zero at BW/LoopFactZero, since 1/(2π·Rz·Ci) then equals that
                    ' frequency. The 1e-9 factor yields nF.
                    .CiNF = .LoopFactZero / (2.0 * Math.PI * BWDsgnKHz * .RzOhms * 0.000000001)
                    ' Places the first pole at LoopFactP1·BW.
                    .CpNF = 1.0 / (.LoopFactP1 * 2.0 * Math.PI * BWDsgnKHz * .RzOhms * 0.000000001)

                    ' Types above 1 add a second RC stage: R1 is scaled from Rz and C2 puts the
                    ' second pole at LoopFactP2·BW.
                    If settings.FiltType > 1 Then
                        .R1Ohms = .R1Fact * .RzOhms
                        .C2NF = 1.0 / (.LoopFactP2 * 2.0 * Math.PI * BWDsgnKHz * .R1Ohms * 0.000000001)
                    End If

                    Select Case settings.FiltType
                        Case 2
                            .C2NF = 1.0 / (.LoopFactP2 * 2.0 * Math.PI * BWDsgnKHz * .R1Ohms * 0.000000001)
                        Case 3
                            ' Type 3 also divides C2 by QP2, so the inductor below is sized
                            ' against this adjusted C2.
                            .C2NF = 1.0 / (.QP2 * .LoopFactP2 * 2.0 * Math.PI * BWDsgnKHz * .R1Ohms * 0.000000001)
                            If Not (settings.L1_Lock) Then
                                ' Makes L1 resonate with C2 at LoopFactP2·BW using L = 1/(ω²C), in
                                ' µH. A locked L1 keeps its value.
                                .L1UH = 1.0 / ((.LoopFactP2 * 2.0 * Math.PI * BWDsgnKHz) ^ 2 * .C2NF * 0.000000001 * 0.000001)
                            End If
                        Case 4
                            ' FpfdVal is set only for type 4. Every other type passes 0 to
                            ' updateBWFreq.
                            FpfdVal = CDbl(settings.CalcFpfdMHz)
                            .C2NF = 1.0 / (.LoopFactP2 * 2.0 * Math.PI * BWDsgnKHz * .R1Ohms * 0.000000001)
                    End Select
                Else
                    .CiNF = 0.0
                    .CpNF = 0.0
                End If
            End With
        End With
        ' While SuspendEvents is set, the filter-type handlers ignore the control changes made by
        ' stuffLFParams.
        SuspendEvents = True
        stuffLFParams()
        updateBWFreq(BWDsgnKHz, FpfdVal)
        checkBWFreq(0.0, 0.0)
        SuspendEvents = False
    End Sub

    Private Sub CopyLoopToSysMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyLoopToSysMenuItem.Click
        Dim j As Int16
        With Regs6950
            ' Reads the registers first, so fields not assigned below keep the part's current
            ' values when written back.
            .readRegs(0, 22)
            ' With auto read and write off, the field assignments stay in the image until
            ' writeRegs.
            .AutoWrite = False
            .AutoRead = False
            ' Clears the four charge-pump override fields before the copy.
            .CPmid = 0
            .CPrst = 0
            .CPup = 0
            .CPdn = 0
            .N = settings.N
            .R = settings.R
            .SyncMD = settings.SyncMD
            For j = 0 To 4
                .M(j) = settings.M(j)
                .SYNC_EN(j) = settings.SyncEn(j)
                .SLVIN(j) = settings.FlDrv(j)

                If Not (settings.MpoweredDown(j)) Then
                    .PD_DIV(j) = 0
                Else
                    ' A powered-down output gets PD_DIV 1, and its M is forced to 1 regardless of
                    ' the setting.
                    .PD_DIV(j) = 1
                    .M(j) = 1
                End If

                ' Selects on a Boolean: the delay is zeroed when sync is off or FlDrv is 1, and
                ' copied otherwise.
                Select Case settings.SyncEn(j) = 0 Or settings.FlDrv(j) = 1
                    Case True : .DEL(j) = 0
                    Case False : .DEL(j) = settings.DEL(j)
                End Select
            Next

            .RDIVOUT = settings.RDIVOUT
            .CP = settings.CP
            .FILTR = settings.FILTR
            .FILTV = settings.FILTV
            .LVCMS = settings.LVCMS
            .LKEN = 1
            .LKCT = 1
            .LKWIN = settings.LKWIN
            ' Makes the system reference equal the loop reference, the reverse of the last step of
            ' the system-to-loop copy.
            settings.FrefSysMHz = settings.FrefMHz
            .writeRegs(1, 21)
            updateCommBox()
            updatePartChange()
        End With
    End Sub

    Private Sub CopySysToLoopMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopySysToLoopMenuItem.Click
        Dim j As Int16
        With Regs6950
            .AutoRead = False
            settings.N = .N
            settings.R = .R
            settings.SyncMD = .SyncMD
            For j = 0 To 4
                settings.M(j) = .M(j)
                ' Only a set power-down bit changes the flag; a zero bit leaves the current flag
                ' unchanged.
                If .PD_DIV(j) > 0 Then settings.MpoweredDown(j) = True
                settings.SyncEn(j) = .SYNC_EN(j)
                ' FlDrv is copied only where dC reports the feature available for this output and
                ' mode.
                If dC.FLDRV_Enabled(j, .SyncMD, .SYNC_EN(j), .RDIVOUT) Then settings.FlDrv(j) = .SLVIN(j)
                ' An unavailable delay is stored as 0, not as the register value.
                Select Case dC.DEL_Enabled(j, .SyncMD, .SYNC_EN(j), .SLVIN(j), .RDIVOUT)
                    Case False : settings.DEL(j) = 0
                    Case True : settings.DEL(j) = .DEL(j)
                End Select
            Next
            settings.RDIVOUT = .RDIVOUT
            settings.CP = .CP
            settings.FILTR = .FILTR
            settings.FILTV = .FILTV
            settings.LVCMS = .LVCMS
            settings.LKWIN = .LKWIN
            settings.FrefMHz = settings.FrefSysMHz
        End With
        updatePartChange()
    End Sub

    Private Sub CopyPlotMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyPlotMenuItem.Click
        Dim m As New System.IO.MemoryStream
        ' Renders the chart as BMP into memory and rebuilds a Bitmap from that stream to put on
        ' the clipboard.
        plotChart1.SaveImage(m, System.Drawing.Imaging.ImageFormat.Bmp)
        Dim b As New Bitmap(m)
        Clipboard.Clear()
        Clipboard.SetImage(b)
    End Sub

    Private Sub CopyTimePlotMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyTimePlotMenuItem.Click
        Dim m As New System.IO.MemoryStream
        oscChart.SaveImage(m, System.Drawing.Imaging.ImageFormat.Bmp)
        Dim b As New Bitmap(m)
        Clipboard.Clear()
        Clipboard.SetImage(b)
    End Sub

    Private Sub RecommendBWToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RecommendBWToolStripMenuItem.Click
        ' Stores the item's checked state, then resets the suggestion boxes when recommendations
        ' are turned off.
        settings.RecBW = RecommendBWToolStripMenuItem.Checked
        If Not (settings.RecBW) Then
            updateBWSuggestionDsgnBoxes(False)
        End If
    End Sub

    Private Sub updateRecBWMenu()
        RecommendBWToolStripMenuItem.Checked = settings.RecBW
    End Sub

    Private Sub EnableAlertsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EnableAlertsToolStripMenuItem.Click
        settings.EnAlerts = EnableAlertsToolStripMenuItem.Checked
        If Not (settings.EnAlerts) Then
            ' Turning alerts off also deactivates the charge-pump tooltip.
            ToolTipCPActive.Active = False
        End If
    End Sub

    Private Sub updateEnAlertsMenu()
        EnableAlertsToolStripMenuItem.Checked = settings.EnAlerts
    End Sub

    Private Sub CALTEZAQSGMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CALTEZAQSGMenuItem.Click
        Dim dataSheetFileName As String = "dc1795.pdf"
        Dim dataSheetFullPath As String = My.Computer.FileSystem.CombinePath(Application.StartupPath, dataSheetFileName)
        ' Opens the file with its associated program, or reports the full path it searched.
        If My.Computer.FileSystem.FileExists(dataSheetFullPath) Then Process.Start(dataSheetFullPath) Else MsgBox(dataSheetFileName & " not found in" & vbNewLine & dataSheetFullPath, MsgBoxStyle.Exclamation)
    End Sub

    Private Sub HelpMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles HelpMenuItem.Click
        Help.ShowHelp(Me, "ClockWizard.chm")
    End Sub

    Private Sub TroubleshootMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TroubleshootMenuItem.Click
        TroubleshootDialog.ShowDialog()
    End Sub

    Private Sub UpdateToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles UpdateToolStripMenuItem.Click
        Dim updaterFilename As String = "ClockWizardUpdater.exe"
        Dim updaterFullPath As String = My.Computer.FileSystem.CombinePath(Application.StartupPath, updaterFilename)
        If My.Computer.FileSystem.FileExists(updaterFullPath) Then Process.Start(updaterFullPath) Else MsgBox(updaterFilename & " not found in" & vbNewLine & updaterFullPath, MsgBoxStyle.Exclamation)
    End Sub

    Private Sub FilterType4Button_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles FilterType4Button.CheckedChanged
        ' Ignores check changes made by code while SuspendEvents is set.
        If SuspendEvents Then Exit Sub
        If FilterType4Button.Checked Then
            settings.FiltType = 4
            updateFilterTypeButton(False)
        End If
    End Sub

    Private Sub FilterType3Button_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles FilterType3Button.CheckedChanged
        If SuspendEvents Then Exit Sub
        If FilterType3Button.Checked Then
            settings.FiltType = 3
            updateFilterTypeButton(False)
        End If
    End Sub

    Private Sub FilterType2Button_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles FilterType2Button.CheckedChanged
        If SuspendEvents Then Exit Sub
        If FilterType2Button.Checked Then
            settings.FiltType = 2
            updateFilterTypeButton(False)
        End If
    End Sub

    Private Sub FilterType1Button_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles FilterType1Button.CheckedChanged
        If SuspendEvents Then Exit Sub
        If FilterType1Button.Checked Then
            settings.FiltType = 1
            updateFilterTypeButton(False)
        End If
    End Sub

    Private Sub updateFilterTypeButton(Optional getSettings = False)
        If getSettings Then
            ' A type equal to MaxFilt is stepped down by one before its button is checked. The
            ' buttons are indexed from 0, so with MaxFilt 4, type 4 becomes 3 and checks
            ' filterTypeButtons(2).
            If settings.FiltType = CInt(My.Resources.MaxFilt) Then settings.FiltType -= 1
            filterTypeButtons(settings.FiltType - 1).Checked = True
        End If
        ' The filter parameters and bandwidth display are refreshed only when events are not
        ' suspended.
        If Not (SuspendEvents) Then
            stuffLFParams()
            updateBWFreq(0.0, 0.0)
        End If
    End Sub

End Class
