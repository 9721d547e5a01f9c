Imports System.Math

Partial Public Class Form6950
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when the loop bandwidth is acceptable. Both ByRef arguments are overwritten
    ''' with the values used: the bandwidth in kHz, and Fpfd converted from MHz to kHz.
    ''' </summary>
    Private Function checkBWFreq(Optional ByRef BWkHz As Double = 0, Optional ByRef FpfdKHz As Double = 0) As Boolean
        'ACTION: Checks ratio between Loop Bandwidth and Fpfd and puts up a warning message if it's too close for reliable operation

        'Get and convert values
        BWkHz = settings.CalcBWkHz
        ' The warning fires when Fpfd is under 10.05 times the bandwidth. Example: Fpfd 10 MHz is
        ' 10000 kHz, and a 1000 kHz bandwidth gives a ratio of 10, so the warning asks for less
        ' than 1000.00 kHz. With BWkHz 0 the ratio is Infinity, or NaN when Fpfd is also 0, and
        ' neither case warns.
        FpfdKHz = CDbl(settings.CalcFpfdMHz) * 1000

        'Check values
        If FpfdKHz / BWkHz < 10.05 Then
            'Put up warning box
            Dim tempString As String = "    Calculated Loop Bandwidth Too High!!!" & StrDup(2, vbCrLf) & _
                                       "Lower Loop Bandwidth to less than " & Format(FpfdKHz / 10, "####0.00' kHz'")
            MsgBox(tempString)
            Return False
        Else
            Return True
        End If
    End Function

#Region "Design Box Event Handlers"

    Private Sub StopGraphBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles StopGraphBox.KeyDown
        'ACTION: upon Return, update and check Stop Graph setting

        If SuspendEvents Then Exit Sub

        ' Enter validates the same way as leaving the box, so the value is checked again on leave
        ' without changing.
        If e.KeyCode = Keys.Enter Then
            updateStopGraphBox(False)
        End If
    End Sub
    Private Sub StopGraphBox_Leave(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles StopGraphBox.Leave
        'ACTION: update and check Stop Graph setting

        If SuspendEvents Then Exit Sub

        updateStopGraphBox(False)
    End Sub
    Private Sub updateStopGraphBox(Optional ByVal getSettings As Boolean = False)
        'ACTION: Update and check GraphStop (value in GHz) based on value entered by user in GraphStopbox

        Dim result As Double

        With StopGraphBox
            If getSettings Then
                result = settings.GraphStop
            Else
                'Parse the value
                result = parseDbl(.Text)

                'Then store and check it
                If result * 1000.0# <= settings.GraphStart Then
                    ' GraphStop is held in units 1000 times those of GraphStart. So Stop 0.05
                    ' against Start 100 compares 50 with 100 and is rejected. A rejected entry
                    ' restores the stored value, and range limits apply only to accepted entries.
                    MsgBox("Stop value must be greater than Start value")
                    result = settings.GraphStop
                Else 'it's OK
                    result = limit(result, 0.001, 999999.0#)
                End If
            End If

            ' The box is always rewritten from the final value, so it shows the normalized or
            ' restored number. On the getSettings path this only echoes the stored value back.
            .Text = stringRound(result, 5, False, True, False)
            settings.GraphStop = result
        End With
    End Sub
    Private Sub StartGraphBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles StartGraphBox.KeyDown
        'ACTION: upon Return, update and check Start Graph setting

        If SuspendEvents Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            updateStartGraphBox(False)
        End If
    End Sub
    Private Sub StartGraphBox_Leave(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles StartGraphBox.Leave
        'ACTION: update and check Start Graph setting

        If SuspendEvents Then Exit Sub

        updateStartGraphBox(False)
    End Sub
    Private Sub updateStartGraphBox(Optional ByVal getSettings As Boolean = False)
        'ACTION: Update and check GraphStart (value in MHz) based on value entered by user in GraphStartBox

        Dim result As Double

        With StartGraphBox
            If getSettings Then
                result = settings.GraphStart
            Else
                'Parse the value
                result = parseDbl(.Text)

                'Then store and check it
                If result >= settings.GraphStop * 1000.0# Then
                    MsgBox("Start value must be less than Stop value")
                    result = settings.GraphStart
                Else 'it's OK
                    result = limit(result, 0.001, 99999.9)
                End If

            End If

            .Text = stringRound(result, 5, False, True, False)
            settings.GraphStart = result
        End With
    End Sub
    Private Sub PointsGraphBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PointsGraphBox.KeyDown
        'ACTION: upon Return, update and check Start Graph setting

        If SuspendEvents Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            updatePointsGraphBox(False)
        End If
    End Sub
    Private Sub PointsGraphBox_Leave(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles PointsGraphBox.Leave
        'ACTION: update and check Start Graph setting

        If SuspendEvents Then Exit Sub

        updatePointsGraphBox(False)
    End Sub
    Private Sub updatePointsGraphBox(Optional ByVal getSettings As Boolean = False)
        'ACTION: Update and check Points setting (number of points in plot) based on value entered by user in PointsGraphBox

        Dim points As Integer

        If getSettings Then
            points = settings.GraphPoints
        Else
            'Parse the value
            points = CInt(Val(Trim(PointsGraphBox.Text)))

            'Then store and check it
            points = Int(limit(points, 10, 999))

            ' Val yields 0 for text that does not start with a number, and the clamp turns that
            ' into 10. Only user entries are written to settings; the getSettings path only
            ' displays.
            settings.GraphPoints = points
        End If

        PointsGraphBox.Text = Format(points, "##0")
    End Sub
    ''' <summary>
    ''' Neither scale combo handler checks SuspendEvents, so setting SelectedIndex from settings
    ''' re-enters and writes the same value back.
    ''' </summary>
    Private Sub XscaleGraphBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles XscaleGraphBox.SelectedIndexChanged
        'ACTION: Check Log X-axis box when material has changed in it

        updateXscaleGraphBox(False)
    End Sub
    Private Sub updateXscaleGraphBox(Optional ByVal getSetting As Boolean = False)
        'ACTION: Check Log X-axis box Transfer to or from settings

        If getSetting Then 'copy from settings to design box
            Select Case settings.GraphLogX
                Case False
                    XscaleGraphBox.SelectedIndex = 0
                Case True
                    XscaleGraphBox.SelectedIndex = 1
                Case Else

            End Select
        Else 'copy from design box to settings
            ' Index 1 means log. Any other index, including -1 for no selection, stores linear.
            settings.GraphLogX = (XscaleGraphBox.SelectedIndex = 1)
        End If
    End Sub
    Private Sub YScaleGraphBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles YScaleGraphBox.SelectedIndexChanged
        'ACTION: Updates y-axis to new scale when material has changed in it

        updateYscaleGraphBox(False)
    End Sub
    Private Sub updateYscaleGraphBox(Optional ByVal getSetting As Boolean = False)
        'ACTION: Check Y-axis scale box Transfer to or from settings

        If getSetting Then 'copy from settings to design box
            Select Case settings.GraphYAuto
                Case False
                    YScaleGraphBox.SelectedIndex = 1
                Case True
                    YScaleGraphBox.SelectedIndex = 0
                Case Else

            End Select
        Else 'copy from design box to settings
            ' The index order is reversed relative to the X box: 0 is auto and 1 is manual.
            settings.GraphYAuto = (YScaleGraphBox.SelectedIndex = 0)
        End If

        If settings.GraphYAuto Then
            ' YMaxGraphBox.ReadOnly stands for the mode of all three boxes, so they must always be
            ' toggled together.
            If Not YMaxGraphBox.ReadOnly Then
                'entering auto mode; disable controls
                YMaxGraphBox.ReadOnly = True
                YMinGraphBox.ReadOnly = True
                DivisionsGraphBox.ReadOnly = True
            End If
        Else
            If YMaxGraphBox.ReadOnly Then
                'if we were in auto mode before, enable controls
                YMaxGraphBox.ReadOnly = False
                YMinGraphBox.ReadOnly = False
                DivisionsGraphBox.ReadOnly = False
            End If
        End If
    End Sub
    Private Sub YMaxGraphBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles YMaxGraphBox.KeyDown
        'ACTION: upon Return, update and check max y-axis setting

        If SuspendEvents Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            updateYMaxGraphBox(False)
        End If
    End Sub
    Private Sub YMaxGraphBox_Leave(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles YMaxGraphBox.Leave
        'ACTION: update and check Y-Max setting

        If SuspendEvents Then Exit Sub

        updateYMaxGraphBox(False)
    End Sub
    Private Sub updateYMaxGraphBox(Optional ByVal getSettings As Boolean = False)
        'ACTION: Update and check GraphYMax based on value entered by user in YMaxBox

        Dim result As Double

        With YMaxGraphBox
            If getSettings Then
                result = settings.GraphYMax
            Else
                'Parse the value
                result = parseDbl(.Text)

                'Then store and check it
                If result <= settings.GraphYMin Then
                    ' Max must exceed the stored min. Accepted values are clamped to -200..200 and
                    ' shown with one decimal.
                    MsgBox("Max value must be greater than Min value")
                    result = settings.GraphYMax
                Else 'it's OK
                    result = limit(result, -200.0#, 200.0#)
                End If
            End If

            .Text = stringRound(result, 1, True, True, False)
            settings.GraphYMax = result
        End With
    End Sub
    Private Sub YMinGraphBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles YMinGraphBox.KeyDown
        'ACTION: upon Return, update and check min y-axis setting

        If SuspendEvents Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            updateYMinGraphBox(False)
        End If
    End Sub
    Private Sub YMinGraphBox_Leave(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles YMinGraphBox.Leave
        'ACTION: update and check Y-Min setting

        If SuspendEvents Then Exit Sub

        updateYMinGraphBox(False)
    End Sub
    Private Sub updateYMinGraphBox(Optional ByVal getSettings As Boolean = False)
        'ACTION: Update and check GraphYMin based on value entered by user in YMinBox

        Dim result As Double

        With YMinGraphBox
            If getSettings Then
                result = settings.GraphYMin
            Else
                'Parse the value
                result = parseDbl(.Text)

                'Then store and check it
                If result >= settings.GraphYMax Then
                    MsgBox("Min value must be less than Max value")
                    result = settings.GraphYMin
                Else 'it's OK
                    result = limit(result, -200.0#, 200.0#)
                End If
            End If

            .Text = stringRound(result, 1, True, True, False)
            settings.GraphYMin = result
        End With
    End Sub
    Private Sub DivisionsGraphBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DivisionsGraphBox.KeyDown
        'ACTION: upon Return, update and check Divisions graph setting

        If SuspendEvents Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            updateDivisionsGraphBox(False)
        End If
    End Sub
    Private Sub DivisionsGraphBox_Leave(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles DivisionsGraphBox.Leave
        'ACTION: update and check Divisions setting

        If SuspendEvents Then Exit Sub

        updateDivisionsGraphBox(False)
    End Sub
    Private Sub updateDivisionsGraphBox(Optional ByVal getSettings As Boolean = False)
        'ACTION:  Update and check GraphYDivisions based on value entered by user in DivisionsGraphBox

        Dim result As Double

        If getSettings Then
            result = settings.GraphYDivisions
        Else
            With DivisionsGraphBox
                'Parse the value
                result = parseDbl(.Text)

                'Then store and check it
                result = Int(limit(result, 1, 16))
                ' Divisions are truncated to a whole number in 1..16 before being stored as Short,
                ' so 7.9 gives 7.
                settings.GraphYDivisions = CShort(result)
            End With
        End If

        DivisionsGraphBox.Text = Format(result, "#0")
    End Sub
    Private Sub OutputPlotListBox_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles OutputPlotListBox.ItemCheck
        'Action:  Checking/Unchecking Output item in list

        If SuspendEvents Then Exit Sub

        updateOutputPlotListBox(False, e)
    End Sub
    Private Sub updateOutputPlotListBox(Optional ByVal getSettings As Boolean = False, Optional ByVal e As System.Windows.Forms.ItemCheckEventArgs = Nothing)
        'ACTION: Checking/Unchecking Output item in list

        Dim output As Short

        With OutputPlotListBox
            If e IsNot Nothing Then 'clicked on something: update to match it
                ' ItemCheck fires before the state changes, so setting e.NewValue to Unchecked
                ' cancels a click on item 4 whenever RDIVOUT is nonzero.
                If (e.Index = 4) And settings.RDIVOUT > 0 Then  'there is no rdiv out, so can't check it
                    e.NewValue = CheckState.Unchecked
                    .SetItemChecked(e.Index, False)
                End If
                ' e.NewValue is the pending state. Settings therefore follow the click even though
                ' GetItemChecked would still return the old state.
                settings.OutputPlotEn(e.Index) = (e.NewValue = CheckState.Checked)
            Else 'update from settings
                If settings.RDIVOUT > 0 Then 'there is no rdiv out, so can't check it
                    settings.OutputPlotEn(4) = False
                    .SetItemChecked(4, False)
                End If

                If getSettings Then
                    Select Case settings.LVCMS
                        Case 0
                            ' Item 4 is relabelled from LVCMS before the loop. OutputPlotEn needs
                            ' at least as many entries as the list has items.
                            .Items.Item(4) = "CMOS"
                        Case Else
                            .Items.Item(4) = "LVDS"
                    End Select
                End If

                For output = 0 To OutputPlotListBox.Items.Count - 1
                    If getSettings Then
                        .SetItemChecked(output, settings.OutputPlotEn(output))
                    Else
                        settings.OutputPlotEn(output) = .GetItemChecked(output)
                    End If
                Next output
            End If
        End With
    End Sub

#End Region

#Region "Global Register Updates"

    Private Sub stuffGraphParams()
        'ACTION: Updates the Graph Parameters to Settings

        updateStartGraphBox(True)
        updateStopGraphBox(True)
        updatePointsGraphBox(True)
        updateXscaleGraphBox(True)
        updateYscaleGraphBox(True)
        updateYMaxGraphBox(True)
        updateYMinGraphBox(True)
        updateDivisionsGraphBox(True)
        updateOutputPlotListBox(True)
    End Sub
    Private Sub updateAllLoopBoxes(ByVal readPart As Boolean)
        'ACTION:  Updates all radio buttons as given by register array

        'UPDATE: Turn off live update while modifying in code
        SuspendEvents = True
        'UPDATE: Turn off all screen updates during mass change
        Me.SuspendLayout()

        'Lock freq boxes that are used in automatic calculations to avoid feedback
        stuffFreqsParams(False)             'put in frequencies
        stuffSyncParams()                   'Sync parameters
        stuffVCOParams()                    'put in VCO Count parameters
        stuffRefParams()                    'Put in Ref Input and R counter values    
        stuffPartParams()                   'put in charge pump, Fastlock, and LD mode parameters
        updateFilterTypeButton(True)
        stuffLFParams()                     'put in loop filter params       
        ' These calls run while SuspendEvents is True, so the Leave, KeyDown and ItemCheck
        ' handlers do not re-validate values loaded from settings.
        stuffGraphParams()                  'Put in outputs to plot 

        updateCalcFreqs()                   'Display derived frequency parameters (fpfd, etc.)

        Dim bwkHz As Double = 0.0#
        Dim fpfd As Double = 0.0#
        updateBWFreq(bwkHz, fpfd)            'Put in Bandwidth box

        'UPDATE: Let screen updates go again
        Me.ResumeLayout()   'These methods put all the controls back
        ' Events are re-enabled only after every box is filled, so no handler sees half-loaded
        ' values.
        SuspendEvents = False
    End Sub
    Private Sub SuggestButton_Click(Optional ByVal sender As System.Object = Nothing, Optional ByVal e As System.EventArgs = Nothing, _
                           Optional ByVal doBW As Boolean = True) Handles SuggestButton.Click
        'ACTION: Try to find values to put in design parameters from existing program settings

        Regs6950.AutoRead = False

        Dim foundWindow As Boolean = False
        Dim fpfd As Double

        With settings
            fpfd = 0.0#
            ToolStripStatusText.Text = "Suggesting Part Parameters..."

            'Find integer R, N and M values
            findIntSettings()

            'Fix up the LBFreqs
            fpfd = .CalcFpfdMHz

            'Fix up the PD delay (LKWIN)
            If Not .LKWIN_Lock Then 'only set if it's not locked out
                ' FpfdList needs at least three thresholds in descending order. LKWIN is the index
                ' of the first threshold fpfd exceeds, or 3 if none. A value equal to a threshold
                ' falls to the next level.
                If fpfd > FpfdList(0) Then .LKWIN = 0 _
                Else If fpfd > FpfdList(1) Then .LKWIN = 1 _
                Else If fpfd > FpfdList(2) Then .LKWIN = 2 _
                Else .LKWIN = 3
            End If

            'Update Part Parameters and Display
            SuspendEvents = True        'disable box update code

            ' SuspendEvents is held True around these updates so the box handlers do not
            ' re-validate values written by code.
            stuffPartParams()           'Use R, N, and M values in settings to generate PDELAYs
            updateCalcFreqs()           'Recalculate calculated frequencies

            ' With doBW False the bandwidth box is neither refreshed nor checked.
            If doBW Then
                updateBWFreq(0.0#, 0.0#)    'Update the Bandwidth box
                checkBWFreq()               'Check BW to see if it's OK
            End If

            SuspendEvents = False

            If Not foundWindow And .RecBW Then 'asl for a readjust and did not find something suitable
                displayBWBox()                  'put up recommended Filter Settings Box
                updateBWSuggestionDsgnBoxes(True)   'put info into recommended Filter Settingso
            End If
        End With
    End Sub
    Private Sub findIntSettings()
        'ACTION: Finds integer values for N and then M based on R divider value and settings.  
        'It uses the present value of R and F unless told to use new R
        Regs6950.AutoRead = False

        Dim Fvco As Double
        Dim tempString As String
        Dim OOBerrString As String
        Dim oobErr As Boolean = False
        Dim Fpfd As Double
        Dim FstepErr As Double
        Dim FvcoCalc As Double
        Dim mDivider As Integer
        Dim mDivMax As Integer
        Dim N2useint As Integer
        Dim R2useint As Integer

        With settings
            Fpfd = 0.0#
            ' Three cases follow. If N is locked and R is free, Fpfd comes from the VCO. If R is
            ' locked, R is kept. If neither is locked, R comes from Fstep and N from Fpfd. Each
            ' case falls back to the current R or N and sets oobErr when a value is out of range.
            If .N_Lock And (Not .R_Lock) Then 'Vco is fixed with N_LOCK active and R is to be varied
                'Generate VCO to divide to get R
                Fpfd = CDbl(.FvcoMHz) / .N
                Fvco = Fpfd

                'JUMP: find largest R to find an integer R in computed range
                R2useint = findR(.FrefMHz, Fpfd, .FstepMHz, FstepErr)

                'Now display the R error and correct if something's wrong
                displayRError(.FrefMHz, Fpfd, .FstepMHz, FstepErr, R2useint)
                If R2useint <= 0 Then oobErr = True : R2useint = CInt(.R)

                'Next find the N that gives the desired VCO value for given N
                N2useint = CInt(.N)

                ' Fpfd is recomputed from the rounded R, so N*Fpfd can differ from FvcoMHz.
                ' Example: Fvco 2400 MHz with N 100 gives 24 MHz. Fref 100 MHz then rounds to R 4,
                ' so Fpfd becomes 25 MHz and FvcoCalc 2500 MHz.
                Fpfd = CDbl(.FrefMHz) / R2useint    'Put in the new Fpfd value, with roundoff error
            Else
                'Find R and then N if either is not fixed
                If settings.R_Lock Then
                    Fpfd = CDbl(.FrefMHz) / .R

                    'JUMP:  Find the smallest R to get divided value within range
                    R2useint = findR(.FrefMHz, Fpfd, .FstepMHz, FstepErr)

                    'Now display the R error and correct if something's wrong
                    displayRError(.FrefMHz, Fpfd, .FstepMHz, FstepErr, R2useint)
                    ' With R locked, findR only feeds the error message; the locked R is always
                    ' kept.
                    R2useint = CInt(.R)
                Else
                    'Use same approach as in Stream button; find suggestR based on 
                    ' Passing 0 for Fpfd makes findR derive R from Fstep instead.
                    R2useint = findR(.FrefMHz, 0.0#, .FstepMHz, FstepErr)
                    displayRError(.FrefMHz, Fpfd, .FstepMHz, FstepErr, R2useint)
                    If R2useint <= 0 Then oobErr = True : R2useint = CInt(.R)
                End If

                Fpfd = CDbl(.FrefMHz) / R2useint '

                'Find N
                If Not .N_Lock Then
                    N2useint = findN(.FvcoMHz, Fpfd, True)
                    If N2useint = -1 Then oobErr = True : N2useint = CInt(.N)
                Else
                    N2useint = CInt(.N)
                End If
            End If

            ' Any R or N failure skips the M stage entirely, so the M values stay as they were. R
            ' and N are still written below, holding their previous values.
            If Not oobErr Then 'N and R values both in range; find M dividers.
                'calculate M dividers; formula M = round(Fvco / Fout)
                OOBerrString = ""
                FvcoCalc = N2useint * Fpfd
                For output As Short = outputs.out0 To outputs.rdiv
                    ' A zero output frequency only marks the output powered down and leaves its M
                    ' untouched. MpoweredDown is never cleared here for nonzero outputs.
                    If CDbl(.FoutMHz(output)) = 0 Then
                        .MpoweredDown(output) = True
                    Else 'frequency nonzero; generate M value
                        If (.M_Lock(output)) Then 'do nothing
                        Else 'find M to use; depends on whether RDIV out is in use 
                            'Use R to set M if using rdivout
                            If (output = 4) And (.RDIVOUT = 1) Then
                                ' For output 4 with RDIVOUT = 1, M divides Fpfd rather than the
                                ' VCO. Int(x + 0.5) rounds halves up, unlike CInt, which rounds
                                ' halves to even.
                                mDivider = Int(Fpfd / CDbl(.FoutMHz(output)) + 0.5)
                            Else 'use N for M even if no M_Lock (for proper BW coefficients)
                                ' Example: FvcoCalc 2500 MHz and Fout 125 MHz give M = 20. Fout
                                ' 120 MHz gives 20.83, which rounds to 21.
                                mDivider = Int(FvcoCalc / CDbl(.FoutMHz(output)) + 0.5)
                            End If
                            ' LVDS drive caps M at 8. For FlDrv values other than 0 or 1, mDivMax
                            ' keeps the value set for the previous output (0 on the first).
                            Select Case .FlDrv(output)
                                Case 1  'LVDS
                                    mDivMax = 8
                                Case 0
                                    mDivMax = CInt(Val(My.Resources.Mmax))
                            End Select

                            If oobTest(mDivider, Val(My.Resources.Mmin), mDivMax) Then
                                oobErr = True
                                If OOBerrString = "" Then OOBerrString = OOBerrString & Format(output, "") _
                                Else OOBerrString = OOBerrString & ", " & Format(output, "")

                                ' An out-of-range M is clamped and still stored, so the nearest
                                ' legal divider is kept while the message reports the failure.
                                mDivider = limit(mDivider, Val(My.Resources.Mmin), mDivMax)
                            End If

                            'store M
                            .M(output) = CUInt(mDivider)
                        End If
                    End If
                Next output

                If oobErr Then
                    tempString = "Failed to find M solution for output"
                    ' The list holds single-digit output indices, so more than one character means
                    ' more than one output, e.g. "0, 3".
                    If OOBerrString.Length > 1 Then
                        tempString = tempString & "s "
                    Else
                        tempString = tempString & " "
                    End If
                    MsgBox(tempString & OOBerrString & "." & vbCrLf & "M out of range.")
                End If
            End If

            'Store the two values in registers
            .R = CUInt(R2useint)
            ' On the fallback paths R and N hold their previous values, so these writes leave them
            ' unchanged.
            .N = CUInt(N2useint)
        End With
    End Sub
    Private Sub displayRFvsO(ByRef title As String, ByVal part As Short)
        ' display list of  values of Frf versus O divider that maximixe loop BW

        Dim actualVCOMAX As Double = settings.VCOparams.FreqMaxMHz
        Dim actualVCOMIN As Double = settings.VCOparams.FreqMinMHz
        Dim outP As String = title & StrDup(2, vbCrLf) & "Valid Frf values are" & StrDup(2, vbCrLf)
        outP = outP & dC.PARTID & ":" & vbCrLf
        ' Example: a 2000 to 4000 MHz VCO gives 1000.0 MHz to 2000.0 MHz for O = 2.
        For O As Short = 1 To 6
            outP = outP & vbCrLf & "O = " & Format(O, "#") & ":  " & _
            Format(actualVCOMIN / O, "###0.0' MHz to '") & _
            Format(actualVCOMAX / O, "###0.0' MHz'")
        Next O
        outP = outP & StrDup(2, vbCrLf)

        MsgBox(outP)
    End Sub
    ''' <summary>
    ''' Returns R rounded half up from Fref/Fpfd, or from Fref/Fstep when Fpfd is 0. FstepErr is set
    ''' by reference, in MHz.
    ''' </summary>
    Private Function findR(ByRef Fref As Double, ByRef Fpfd As Double, ByRef Fstep As Double, ByRef FstepErr As Double) As Integer
        'ACTION: Find the R value to assign to get Fstep when Fresf is given or at a multiple of one of them

        'You can find either from the other; if Fpfd is set to 0, we'll try to find it from Fstep; otherwise,
        ' we'll set Fstep based on Fpfd & Fres
        Dim R As Integer
        Dim divBase As Double

        If Fpfd = 0 Then
            ' Example: Fref 100 MHz and Fstep 0.3 MHz give R 333. The actual step is then 0.3003
            ' MHz, so FstepErr is 0.0003 MHz (0.3 kHz).
            R = CInt(Int(Fref / Fstep + 0.5)) 'add 0.5 so the + round-off error will be less positive.
            divBase = Fref / R
            FstepErr = System.Math.Abs(Fstep - divBase)
        Else
            ' get ref divider as the amount of division to get from Fref to pfd
            R = CInt(Int(Fref / Fpfd + 0.5)) 'add 0.5 so error will be less positive; round gives exact value
            divBase = Fref / R 'use to compute FpfdErr
            ' A step whose remainder against Fref/R is within 1e-6 MHz of 0 or of Fref/R counts as
            ' exact, as the floating remainder of an exact multiple can land just below Fref/R.
            If ((Fstep Mod divBase) < 0.000001) Or (divBase - (Fstep Mod divBase) < 0.000001) Then 'accept multiples as zero error
                FstepErr = 0.0#
            Else
                FstepErr = System.Math.Abs(Fstep - divBase)
            End If
        End If

        ' check that the value falls in range of allowed Rs

        If oobTest(R, Val(My.Resources.Rmin), Val(My.Resources.Rmax)) Then R = -R

        ' An out-of-range R is returned negated, so callers test for <= 0 and displayRError shows
        ' -R as the rejected value.
        Return R

    End Function
    Private Function minimizeStepError(ByRef Fref As Double, ByRef Fpfd As Double, ByRef Fstep As Double, ByRef O As Integer) As Double

    End Function
    ''' <summary>
    ''' Returns every divisor of num, including 1 and num, in the chosen order; for example, 12
    ''' ascending gives 1, 2, 3, 4, 6, 12. Any num of 1 or less, including 0 and negatives, gives
    ''' just 1.
    ''' </summary>
    Private Function factors(ByVal num As Integer, Optional ByVal ascending As Boolean = True) As Generic.List(Of Integer)
        'ACTION: compute invertible factors of supplied number for use in finding R to solve divider equation

        Dim divisors As New Generic.List(Of Integer)
        Dim tempInt As Integer

        If num > 1 Then
            If ascending Then
                divisors.Add(1)
                For tempInt = 2 To num
                    If (num Mod tempInt = 0) Then divisors.Add(tempInt)
                Next tempInt
            Else
                For tempInt = num To 2 Step -1
                    If (num Mod tempInt = 0) Then divisors.Add(tempInt)
                Next tempInt
                divisors.Add(1)
            End If
        Else
            divisors.Add(1)
        End If

        Return divisors
    End Function
    Private Sub displayRError(ByRef Fref As Double, ByRef Fpfd As Double, ByRef Fstep As Double, ByRef FstepErr As Double, ByRef R As Integer)
        'ACTION: generate warning message describing problem with computing R

        Dim warnBoxString As String
        ' R <= 0 comes from findR's negated result. The valid Fstep range runs from Fref/Rmax
        ' (shown in kHz) to Fref/Rmin (shown in MHz). At most one box shows, and a valid R with
        ' zero error shows nothing.
        If R <= 0 Then
            warnBoxString = "Solution for R not found (R = " & Format(-R, "") & " not allowed)." & StrDup(2, vbCrLf) & _
            "Try manually setting N." & StrDup(2, vbCrLf) & _
            "Valid Fstep values with current N are from " & vbCrLf & _
            Format(1000.0# * Fref / Val(My.Resources.Rmax), "####0.0' kHz to '") & _
            Format((Fref / Val(My.Resources.Rmin)), "##0.000' MHz'")
            MsgBox(warnBoxString)
        ElseIf FstepErr > 0 Then
            warnBoxString = "Exact solution for Fstep not found." & StrDup(2, vbCrLf) & _
                            "Solution with smallest error used (Fstep Error = " & Format(1000.0# * FstepErr, "0.000 'kHz'") & ")."
            MsgBox(warnBoxString)
        End If
    End Sub
    Private Function findN(ByRef Ftarg As Double, ByRef Fpfd As Double, Optional ByRef IntN As Boolean = True) As Integer
        'ACTION: Find the N value to assign to get Fn when Fpfd is given or at a multiple of Vpfd...gives maximal phase noise cancellation 
        '  expects Ftarg and Fpfd in MHz

        Dim N As Integer
        If IntN Then ' Nint (phase noise may not be minimized)
            ' Example: Ftarg 2415 MHz and Fpfd 25 MHz give 96.6, so N is 97 here and 96 on the
            ' truncating path.
            N = CInt(Int(Ftarg / Fpfd + 0.5)) ' add 0.5 so the + round-off error will be less positive.
        Else 'NFrac
            N = CInt(Int(Ftarg / Fpfd)) 'obey round-off
        End If

        If oobTest(N, Val(My.Resources.Nmin), Val(My.Resources.Nmax)) Then
            Dim warnBoxString As String
            warnBoxString = "Solution for N not found (N = " & Format(N, "") & " not allowed)." & StrDup(2, vbCrLf) & _
            "Try manually setting R."
            MsgBox(warnBoxString)
            ' -1 is the failure value callers check for. The message box has already been shown,
            ' so callers only pick a fallback.
            N = -1
        End If

        Return N
    End Function
    Private Sub displayBWBox()
        'Put out info about how to fix loop BW when it's not right at a given Fpfd
        Regs6950.AutoRead = False

        optLBWkHz = plotting.findOptNoiseBWkHz(settings, Regs6950.PART)

        'Create and paste in msgbox message;display to screen as a message box (positioned at panel1Location)
        Dim warnBoxString As String

        ' The absolute maximum is Fpfd/10, since MHz times 100 gives kHz. For example, 25 MHz
        ' shows 2500.00 kHz, which matches the 10:1 limit in checkBWFreq.
        warnBoxString = StrDup(22, " ") & "Loop Bandwidth Report:" & vbCrLf & vbCrLf & _
                            "Specified Loop Bandwidth Goal = " & Format(settings.BWgoalKHz, "#####0.00 kHz") & vbCrLf & vbCrLf & _
                            "Absolute Maximum Loop Bandwidth = " & Format(CDbl(settings.CalcFpfdMHz) * 100, "#####0.00 kHz") & vbCrLf & vbCrLf

        ' A result of 0 or less from findOptNoiseBWkHz means no noise-optimized bandwidth was
        ' found.
        If optLBWkHz > 0 Then
            warnBoxString = warnBoxString & "Approx. Noise Optimized Loop Bandwidth = " & Format(optLBWkHz, "#####0.00 kHz")
        Else
            warnBoxString = warnBoxString & "Noise Optimized Loop Bandwidth Not Found!!!"
        End If

        MsgBox(warnBoxString)
    End Sub

#End Region

End Class
