' Handles the form's design-parameter controls for frequencies, VCO, reference, output selection
' and sync pins. Most text boxes have an Enter KeyDown handler and a Leave handler. Both call a
' matching update routine. With part > -1 or getSettings True, that routine copies the stored
' settings value into the control. Otherwise it parses the control text, clamps or rejects it,
' writes the formatted value back and stores it in settings. The stuff routines load whole groups
' from settings in a fixed order. The shared SuspendEvents flag makes handlers exit during
' programmatic control changes, and several routines set it around their own changes.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Xml.Serialization
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Windows.Forms.DataVisualization.Charting
Imports Microsoft.VisualBasic.PowerPacks

Partial Public Class Form6950
    Inherits System.Windows.Forms.Form

#Region "Generic Functions"
    ''' <summary>
    ''' Created lazily on the first justifyStr call from the form's own CreateGraphics and then
    ''' reused for every later measurement.
    ''' </summary>
    Private g As Graphics   'Kept by justifyStr for measuring strings

    ''' <summary>
    ''' Pads srcStr with spaces on both sides so its measured width grows toward pixSize in the
    ''' given font. The count is (pixSize - text width) / width of one space. With center it is
    ''' halved. Example: pixSize 100, text 60 px, space 4 px gives 10, halved to 5 spaces each side,
    ''' so about 60 + 40 = 100 px. Without center the full count goes on each side. If the count is
    ''' below 1, including when the text is already wider than pixSize, the string is returned
    ''' unchanged.
    ''' </summary>
    Private Function justifyStr(ByVal srcStr As String, ByVal font As Font, ByVal pixSize As Integer, Optional ByVal center As Boolean = False) As String
        Static mPixelsPerSpace As Single
        Dim excessCount As Single

        If g Is Nothing Then
            g = CreateGraphics()
            g.PageUnit = GraphicsUnit.Pixel
        End If

        'get the avg pixels per white space by measuring both a single space and two.
        mPixelsPerSpace = g.MeasureString("  !", font).Width - g.MeasureString(" !", font).Width

        Dim srcPixels As Single = g.MeasureString(srcStr, font).Width
        excessCount = (pixSize - srcPixels) / mPixelsPerSpace
        If center = True Then excessCount = excessCount / 2
        If excessCount >= 1 Then
            ' CInt rounds to the nearest whole number (ties to even), so a count of 2.5 gives 2
            ' spaces.
            justifyStr = StrDup(CInt(excessCount), " ") & srcStr & StrDup(CInt(excessCount), " ")
        Else
            justifyStr = srcStr
        End If
    End Function
#End Region


#Region "Fout Design Boxes"

    ''' <summary>
    ''' Refreshes the five Fout boxes, indices 0 through 4, passing getSettings through unchanged to
    ''' each one.
    ''' </summary>
    Private Sub updateFoutDsgnBoxes(Optional ByVal getSettings As Boolean = False)
        Dim indx As Short = 0
        For indx = 0 To 4
            updateFoutDsgnBox(indx, getSettings)
        Next indx

    End Sub
#End Region


#Region "F4SEL Dsgn Box"
    ''' <summary>
    ''' Stores the new selection in settings.LVCMS first, so the sync-out-4 group and the plot list
    ''' see the new value. Fout box 4 is refreshed only when OutputDsgnSel is 2.
    ''' </summary>
    Private Sub F4SelDsgnBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles F4SelDsgnBox.SelectedIndexChanged
        If SuspendEvents Then Exit Sub
        updateF4SelDsgnBox()
        updateSyncOut4GroupBox()
        updateOutputPlotListBox(True, Nothing)
        If settings.OutputDsgnSel = 2 Then
            updateFoutDsgnBox(4, False)
        End If
    End Sub

    ''' <summary>
    ''' True copies settings.LVCMS into the combo box, and False copies the combo selection into
    ''' settings.LVCMS.
    ''' </summary>
    Private Sub updateF4SelDsgnBox(Optional ByVal getSetting As Boolean = False)
        If getSetting = True Then
            F4SelDsgnBox.SelectedIndex = settings.LVCMS
        Else
            settings.LVCMS = F4SelDsgnBox.SelectedIndex
        End If
    End Sub
#End Region


#Region "Update Freq and Params"
    ''' <summary>
    ''' Loads every frequency and parameter control from settings. The Static locals keep their
    ''' values across calls. BW suggestions are rebuilt on the first call, whenever Regs6950.PART
    ''' differs from the part seen last time, or when the caller asks. Example: last part 0, PART
    ''' now 1, so resetBWSuggestions becomes True and mlastPart becomes 1.
    ''' </summary>
    Private Sub stuffFreqsParams(Optional ByVal resetBWSuggestions As Boolean = False)
        Static mInitialized As Boolean = False
        Static mlastPart As Integer = 0

        updateFrefDsgnBox(True)
        updateReff0Box()
        updateFstepDsgnBox(True)
        updateFvcoDsgnBox(True)
        updateBWDsgnBox(True)
        updateF4SelDsgnBox(True)
        updateOutputsDsgnBox(True)
        updateFoutDsgnBoxes(True)
        Regs6950.AutoRead = False
        ' mlastPart starts at 0, so a first part of 0 is not seen as a change here. The first call
        ' still rebuilds the suggestions through mInitialized being False.
        If mlastPart <> Regs6950.PART Then
            resetBWSuggestions = True
            mlastPart = Regs6950.PART
        End If
        If mInitialized = False Or resetBWSuggestions = True Then
            updateBWSuggestionDsgnBoxes(False)
            mInitialized = True
        End If

    End Sub

#End Region

#Region "VCO"
    ''' <summary>
    ''' Enter runs the same chain as Leave and then also calls checkBWFreq; leaving the box only
    ''' updates.
    ''' </summary>
    Private Sub KvcoMinDsgnBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles KvcoMinDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            updateKvcoMinDsgnBox()
            updateKvcoCalcBox()
            updateBWFreq(0, 0)
            checkBWFreq(0, 0)
        End If
    End Sub

    Private Sub KvcoMinDsgnBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles KvcoMinDsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateKvcoMinDsgnBox()
        updateKvcoCalcBox()
        updateBWFreq(0, 0)
    End Sub

    ''' <summary>
    ''' part &gt; -1, as passed by stuffVCOParams, loads the stored KvcoMin without checks.
    ''' Otherwise the text is clamped to 0.0001..9999.9. A value above KvcoMax is rejected and the
    ''' previous stored minimum is restored; a value equal to KvcoMax is accepted. Example: KvcoMax
    ''' 50, user types 80, a message box is shown and the box reverts.
    ''' </summary>
    Private Sub updateKvcoMinDsgnBox(Optional ByVal part As Short = -1)
        Dim dVal As Double
        With KvcoMinDsgnBox
            If part > -1 Then
                dVal = settings.VCOparams.KvcoMin
            Else
                dVal = parseTextLimit(.Text, 0.0001, 9999.9)
                If dVal > settings.VCOparams.KvcoMax Then
                    MsgBox("Factor must be less than Kvco Max")
                    dVal = settings.VCOparams.KvcoMin
                End If
            End If
            ' The text is rewritten in both branches, so the box always shows the clamped or
            ' restored value in stringRound's format.
            .Text = stringRound(dVal, 5, False, True, False)
            settings.VCOparams.KvcoMin = dVal
        End With
    End Sub

    Private Sub KvcoMaxDsgnBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles KvcoMaxDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            updateKvcoMaxDsgnBox()
            updateKvcoCalcBox()
            updateBWFreq(0, 0)
            checkBWFreq(0, 0)
        End If
    End Sub

    Private Sub KvcoMaxDsgnBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles KvcoMaxDsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateKvcoMaxDsgnBox()
        updateKvcoCalcBox()
        updateBWFreq(0, 0)
    End Sub

    ''' <summary>
    ''' Mirror of updateKvcoMinDsgnBox. It clamps to 0.0001..9999.9 and rejects only values below
    ''' KvcoMin by restoring the stored maximum.
    ''' </summary>
    Private Sub updateKvcoMaxDsgnBox(Optional ByVal part As Short = -1)
        Dim dVal As Double
        With KvcoMaxDsgnBox
            If part > -1 Then
                dVal = settings.VCOparams.KvcoMax
            Else
                dVal = parseTextLimit(.Text, 0.0001, 9999.9)
                If dVal < settings.VCOparams.KvcoMin Then
                    MsgBox("Factor must be greater than Kvco Min")
                    dVal = settings.VCOparams.KvcoMax
                End If
            End If
            .Text = stringRound(dVal, 5, False, True, False)
            settings.VCOparams.KvcoMax = dVal
        End With
    End Sub
    ''' <summary>
    ''' After Fvco max changes, updateVCOf0Box clamps f0 again into the new range.
    ''' </summary>
    Private Sub FvcoMaxDsgnBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FvcoMaxDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            updateFvcoMaxDsgnBox()
            updateVCOf0Box()
        End If
    End Sub

    Private Sub FvcoMaxDsgnBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles FvcoMaxDsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateFvcoMaxDsgnBox()
        updateVCOf0Box()
    End Sub

    ''' <summary>
    ''' The limits come from the FvcoinMin and FvcoinMax resource strings through Val. A parsed
    ''' value below FreqMinMHz is rejected and the stored maximum is kept.
    ''' </summary>
    Private Sub updateFvcoMaxDsgnBox(Optional ByVal part As Short = -1)
        Dim dVal As Double
        With FvcoMaxDsgnBox
            If part > -1 Then
                dVal = settings.VCOparams.FreqMaxMHz
            Else
                dVal = parseTextLimit(.Text, Val(My.Resources.FvcoinMin), Val(My.Resources.FvcoinMax))
                If dVal < settings.VCOparams.FreqMinMHz Then
                    MsgBox("Frequency must be greater than Fvco Min")
                    dVal = settings.VCOparams.FreqMaxMHz
                End If
            End If
            .Text = stringRound(dVal, 5, False, True, False)
            settings.VCOparams.FreqMaxMHz = dVal
        End With
    End Sub
    Private Sub FvcoMinDsgnBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FvcoMinDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            updateFvcoMinDsgnBox()
            updateVCOf0Box()
        End If
    End Sub

    Private Sub FvcoMinDsgnBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles FvcoMinDsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateFvcoMinDsgnBox()
        updateVCOf0Box()
    End Sub

    ''' <summary>
    ''' Same limits as the max box. A value above FreqMaxMHz is rejected and the stored minimum is
    ''' kept.
    ''' </summary>
    Private Sub updateFvcoMinDsgnBox(Optional ByVal part As Short = -1)
        Dim dVal As Double
        With FvcoMinDsgnBox
            If part > -1 Then
                dVal = settings.VCOparams.FreqMinMHz
            Else
                dVal = parseTextLimit(.Text, Val(My.Resources.FvcoinMin), Val(My.Resources.FvcoinMax))
                If dVal > settings.VCOparams.FreqMaxMHz Then
                    MsgBox("Frequency must be less than Fvco Max")
                    dVal = settings.VCOparams.FreqMinMHz
                End If
            End If
            .Text = stringRound(dVal, 5, False, True, False)
            settings.VCOparams.FreqMinMHz = dVal
        End With
    End Sub

    Private Sub VCOf0Box_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles VCOf0Box.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            updateVCOf0Box()
        End If

    End Sub

    Private Sub VCOf0Box_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles VCOf0Box.Leave
        If SuspendEvents Then Exit Sub
        updateVCOf0Box()
    End Sub

    ''' <summary>
    ''' The box is disabled while imported VCO noise data is in use. parseDbl does no range check,
    ''' so clamping happens here twice: first to the user's Fvco min/max, then to the
    ''' FvcoMin/FvcoMax resources. The second clamp wins if the two ranges disagree. Example: range
    ''' 3000..6000, typed 7000, stored as 6000.
    ''' </summary>
    Private Sub updateVCOf0Box(Optional ByVal part As Short = -1)
        Dim dVal As Double
        With VCOf0Box
            .Enabled = Not settings.UseVCONoise
            If part > -1 Then
                dVal = settings.VCOparams.Freq0Lm
            Else
                dVal = parseDbl(Trim(.Text))
            End If
            dVal = limit(dVal, settings.VCOparams.FreqMinMHz, settings.VCOparams.FreqMaxMHz)
            dVal = limit(dVal, Val(My.Resources.FvcoMin), Val(My.Resources.FvcoMax))
            .Text = stringRound(dVal, 4, False, True, False)
            settings.VCOparams.Freq0Lm = dVal
        End With
    End Sub

    Private Sub VCO1fBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles VCO1fBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            updateVCO1fBox()
        End If
    End Sub

    Private Sub VCO1fBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles VCO1fBox.Leave
        If SuspendEvents Then Exit Sub
        updateVCO1fBox()
    End Sub

    ''' <summary>
    ''' Clamps the 1/f corner to 0..1000 kHz. When the corner is at or above the Lm offset, the
    ''' tooltip text that ToolTipCP holds for VCO1fBox is shown beside the box for 4000 ms.
    ''' Otherwise the warning tooltip is switched off and cleared.
    ''' </summary>
    Private Sub updateVCO1fBox(Optional ByVal part As Short = -1)
        Dim dVal As Double
        Dim tipStr As String

        With VCO1fBox
            .Enabled = Not settings.UseVCONoise
            If part > -1 Then
                dVal = settings.VCOparams.Freq1fKHz
            Else
                dVal = parseTextLimit(.Text, 0, 1000)
            End If
            .Text = stringRound(dVal, 4, False, True, False)
            Regs6950.AutoRead = False
            settings.VCOparams.Freq1fKHz = dVal
            ' The comparison includes equality, so a corner of 100 kHz with an offset of 100 kHz
            ' still shows the warning.
            If dVal >= settings.VCOparams.LmOffsetKHz Then
                ToolTipCPActive.Active = True
                tipStr = ToolTipCP.GetToolTip(VCO1fBox)
                ToolTipCPActive.Show(tipStr, VCO1fBox, 20, -85, 4000)
            Else
                ToolTipCPActive.Active = False
                ToolTipCPActive.SetToolTip(VCO1fBox, "")
            End If
        End With
    End Sub

    Private Sub VCOPnBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles VCOPnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            updateVCOPnBox()
        End If
    End Sub

    Private Sub VCOPnBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles VCOPnBox.Leave
        If SuspendEvents Then Exit Sub
        updateVCOPnBox()
    End Sub

    ''' <summary>
    ''' Phase noise is clamped to -200..-10 dBc and displayed with one decimal.
    ''' </summary>
    Private Sub updateVCOPnBox(Optional ByVal part As Short = -1)
        Dim dVal As Double
        With VCOPnBox
            .Enabled = Not settings.UseVCONoise
            If part > -1 Then
                dVal = settings.VCOparams.LmDBc
            Else
                dVal = parseTextLimit(.Text, -200, -10)
            End If
            .Text = stringRound(dVal, 1, True, True, False)
            Regs6950.AutoRead = False
            settings.VCOparams.LmDBc = dVal
        End With
    End Sub
    Private Sub VCOFoffsetBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles VCOFoffsetBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            updateVCOFoffsetBox()
        End If
    End Sub

    Private Sub VCOFoffsetBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles VCOFoffsetBox.Leave
        If SuspendEvents Then Exit Sub
        updateVCOFoffsetBox()
    End Sub

    ''' <summary>
    ''' Clamps the offset to 1..9999 kHz and repeats the 1/f comparison from the other side. The
    ''' warning is always anchored on VCO1fBox, whichever of the two boxes changed.
    ''' </summary>
    Private Sub updateVCOFoffsetBox(Optional ByVal part As Short = -1)
        Dim dVal As Double
        Dim tipStr As String

        With VCOFoffsetBox
            .Enabled = Not settings.UseVCONoise
            If part > -1 Then
                dVal = settings.VCOparams.LmOffsetKHz
            Else
                dVal = parseTextLimit(.Text, 1, 9999)
            End If
            .Text = stringRound(dVal, 4, False, True, False)
            Regs6950.AutoRead = False
            settings.VCOparams.LmOffsetKHz = dVal
            If dVal <= settings.VCOparams.Freq1fKHz Then
                ToolTipCPActive.Active = True
                tipStr = ToolTipCP.GetToolTip(VCO1fBox)
                ToolTipCPActive.Show(tipStr, VCO1fBox, 20, -85, 4000)
            Else
                ToolTipCPActive.Active = False
                ToolTipCPActive.SetToolTip(VCO1fBox, "")
            End If

        End With
    End Sub

    Private Sub VCONoiseFloorBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles VCONoiseFloorBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            updateVCONoiseFloorBox()
        End If
    End Sub

    Private Sub VCONoiseFloorBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles VCONoiseFloorBox.Leave
        If SuspendEvents Then Exit Sub
        updateVCONoiseFloorBox()
    End Sub

    ''' <summary>
    ''' The noise floor is clamped to -200..-100 dBc.
    ''' </summary>
    Private Sub updateVCONoiseFloorBox(Optional ByVal part As Short = -1)
        Dim dVal As Double
        With VCONoiseFloorBox
            .Enabled = Not settings.UseVCONoise
            If part > -1 Then
                dVal = settings.VCOparams.LmFloorDBc
            Else
                dVal = parseTextLimit(.Text, -200, -100)
            End If
            .Text = stringRound(dVal, 1, True, True, False)
            Regs6950.AutoRead = False
            settings.VCOparams.LmFloorDBc = dVal
        End With
    End Sub

    ''' <summary>
    ''' Stores the new check state, then reloads every VCO box so each Enabled state follows the
    ''' possibly changed UseVCONoise.
    ''' </summary>
    Private Sub VCONoiseCheckBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VCONoiseCheckBox.Click
        updateVCONoiseCheckBox()
        stuffVCOParams()
    End Sub

    ''' <summary>
    ''' UseVCONoise can end up True only when VCONoiseImported is True. The check box is disabled
    ''' otherwise. Both branches write Checked back, so a click on a box without imported data is
    ''' undone.
    ''' </summary>
    Private Sub updateVCONoiseCheckBox(Optional ByVal getSetting As Boolean = False)
        With settings
            VCONoiseCheckBox.Enabled = .VCONoiseImported
            If getSetting = True Then
                .UseVCONoise = .UseVCONoise And .VCONoiseImported
                VCONoiseCheckBox.Checked = .UseVCONoise
            Else
                .UseVCONoise = (VCONoiseCheckBox.Checked And .VCONoiseImported)
                VCONoiseCheckBox.Checked = .UseVCONoise
            End If
        End With
    End Sub


    ''' <summary>
    ''' The check box goes first because every later box reads UseVCONoise for its Enabled state.
    ''' Fvco max and min come before f0 so f0 is clamped to the freshly loaded range. Passing 0
    ''' selects the load-from-settings branch, which skips the min/max ordering checks.
    ''' </summary>
    Private Sub stuffVCOParams()
        updateVCONoiseCheckBox(True)
        updateFvcoMaxDsgnBox(0)
        updateFvcoMinDsgnBox(0)
        updateKvcoMaxDsgnBox(0)
        updateKvcoMinDsgnBox(0)
        updateVCOf0Box(0)
        updateVCO1fBox(0)
        updateVCOPnBox(0)
        updateVCOFoffsetBox(0)
        updateVCONoiseFloorBox(0)

    End Sub

#End Region


#Region "Ref"
    ''' <summary>
    ''' Shows settings.FrefMHz read-only from this code's side; nothing here parses the box text
    ''' back into settings.
    ''' </summary>
    Private Sub updateReff0Box()
        With Reff0Box
            .Text = stringRound(settings.FrefMHz, 4, False, False, False)
        End With
    End Sub

    Private Sub Ref1fBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Ref1fBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            updateRef1fBox()
        End If
    End Sub

    Private Sub Ref1fBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles Ref1fBox.Leave
        If SuspendEvents Then Exit Sub
        updateRef1fBox()
    End Sub

    ''' <summary>
    ''' Uses a Boolean getSettings flag instead of the part number. The corner is clamped to
    ''' 0.01..1000 kHz. The warning tooltip shows when the corner is at or above
    ''' REFparams.LmOffsetKHz.
    ''' </summary>
    Private Sub updateRef1fBox(Optional ByVal getSettings As Boolean = False)
        Dim dVal As Double
        Dim tipStr As String

        With Ref1fBox
            .Enabled = Not settings.UseRefNoise
            If getSettings = True Then
                dVal = settings.REFparams.Freq1fKHz
            Else
                dVal = parseTextLimit(.Text, 0.01, 1000)
            End If
            .Text = stringRound(dVal, 4, False, True, False)
            settings.REFparams.Freq1fKHz = dVal
            If dVal >= settings.REFparams.LmOffsetKHz Then
                ToolTipCPActive.Active = True
                tipStr = ToolTipCP.GetToolTip(Ref1fBox)
                ToolTipCPActive.Show(tipStr, Ref1fBox, 20, -85, 4000)
            Else
                ToolTipCPActive.Active = False
                ToolTipCPActive.SetToolTip(Ref1fBox, "")
            End If

        End With
    End Sub
    Private Sub RefPnBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RefPnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            updateRefPnBox()
        End If
    End Sub

    Private Sub RefPnBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles RefPnBox.Leave
        If SuspendEvents Then Exit Sub
        updateRefPnBox()
    End Sub

    ''' <summary>
    ''' Reference phase noise is clamped to -200..-10 dBc. The box is disabled while imported
    ''' reference noise is used.
    ''' </summary>
    Private Sub updateRefPnBox(Optional ByVal getSettings As Boolean = False)
        Dim dVal As Double
        With RefPnBox
            .Enabled = Not settings.UseRefNoise
            If getSettings = True Then
                dVal = settings.REFparams.LmDBc
            Else
                dVal = parseTextLimit(.Text, -200, -10)
            End If
            .Text = stringRound(dVal, 1, True, True, False)
            settings.REFparams.LmDBc = dVal
        End With
    End Sub

    Private Sub RefFoffsetBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RefFoffsetBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            updateRefFoffsetBox()
        End If
    End Sub

    Private Sub RefFoffsetBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles RefFoffsetBox.Leave
        If SuspendEvents Then Exit Sub
        updateRefFoffsetBox()
    End Sub

    ''' <summary>
    ''' Clamps the offset to 0.01..999 kHz. The warning tooltip is shown on Ref1fBox whenever the
    ''' offset is at or below the 1/f corner.
    ''' </summary>
    Private Sub updateRefFoffsetBox(Optional ByVal getSettings As Boolean = False)
        Dim dVal As Double
        Dim tipStr As String
        With RefFoffsetBox
            .Enabled = Not settings.UseRefNoise
            If getSettings = True Then
                dVal = settings.REFparams.LmOffsetKHz
            Else
                dVal = parseTextLimit(.Text, 0.01, 999)
            End If
            .Text = stringRound(dVal, 4, False, True, False)
            settings.REFparams.LmOffsetKHz = dVal
            If dVal <= settings.REFparams.Freq1fKHz Then
                ToolTipCPActive.Active = True
                tipStr = ToolTipCP.GetToolTip(Ref1fBox)
                ToolTipCPActive.Show(tipStr, Ref1fBox, 20, -85, 4000)
            Else
                ToolTipCPActive.Active = False
                ToolTipCPActive.SetToolTip(Ref1fBox, "")
            End If

        End With
    End Sub

    Private Sub RefNoiseFloorBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RefNoiseFloorBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            updateRefNoiseFloorBox()
        End If
    End Sub

    Private Sub RefNoiseFloorBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles RefNoiseFloorBox.Leave
        If SuspendEvents Then Exit Sub
        updateRefNoiseFloorBox()
    End Sub

    ''' <summary>
    ''' The reference noise floor is clamped to -200..-100 dBc.
    ''' </summary>
    Private Sub updateRefNoiseFloorBox(Optional ByVal getSettings As Boolean = False)
        Dim dVal As Double

        With RefNoiseFloorBox
            .Enabled = Not settings.UseRefNoise
            If getSettings = True Then
                dVal = settings.REFparams.LmFloorDBc
            Else
                dVal = parseTextLimit(.Text, -200, -100)
            End If
            .Text = stringRound(dVal, 1, True, True, False)
            settings.REFparams.LmFloorDBc = dVal
        End With
    End Sub
    ''' <summary>
    ''' Stores the new check state, then reloads all reference boxes so their Enabled states follow
    ''' UseRefNoise.
    ''' </summary>
    Private Sub RefNoiseCheckBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RefNoiseCheckBox.Click
        updateRefNoiseCheckBox()
        stuffRefParams()
    End Sub

    ''' <summary>
    ''' UseRefNoise can stay True only while RefNoiseImported is True, and the check box is disabled
    ''' otherwise.
    ''' </summary>
    Private Sub updateRefNoiseCheckBox(Optional ByVal getSetting As Boolean = False)
        With settings
            RefNoiseCheckBox.Enabled = .RefNoiseImported
            If getSetting = True Then
                .UseRefNoise = .UseRefNoise And .RefNoiseImported
                RefNoiseCheckBox.Checked = .UseRefNoise
            Else
                .UseRefNoise = (RefNoiseCheckBox.Checked And .RefNoiseImported)
                RefNoiseCheckBox.Checked = .UseRefNoise

            End If
        End With
    End Sub

    ''' <summary>
    ''' The check box goes first so UseRefNoise is settled before the boxes read it for their
    ''' Enabled state.
    ''' </summary>
    Private Sub stuffRefParams()
        updateRefNoiseCheckBox(True)
        updateReff0Box()
        updateRef1fBox(True)
        updateRefPnBox(True)
        updateRefFoffsetBox(True)
        updateRefNoiseFloorBox(True)

    End Sub

#End Region

#Region "Sync Pin Out Design Boxes"

    ''' <summary>
    ''' Stores the new SyncMD and then reapplies the sync output settings. Item 2 of each sync box
    ''' depends on SyncMD.
    ''' </summary>
    Private Sub SyncMDDsgnBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SyncMDDsgnBox.SelectedIndexChanged
        If SuspendEvents Then Exit Sub
        updateSyncMDDsgnBox()
        stuffSyncOutputParams(False)
    End Sub

    Private Sub updateSyncMDDsgnBox(Optional ByVal getSetting As Boolean = False)
        If getSetting = True Then
            SyncMDDsgnBox.SelectedIndex = settings.SyncMD
        Else
            settings.SyncMD = SyncMDDsgnBox.SelectedIndex
        End If
    End Sub

    ''' <summary>
    ''' Shared by the five sync combo boxes. The index is the fifth character of the control name,
    ''' so "Sync3DsgnBox" gives 3; renaming the controls changes the index. For box 4, the plot list
    ''' is refreshed with SuspendEvents forced True and then restored to its earlier value. The DEL
    ''' box with the same index and the calculated frequencies are updated afterwards.
    ''' </summary>
    Private Sub SyncDsgnBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sync0DsgnBox.SelectedIndexChanged, Sync1DsgnBox.SelectedIndexChanged, Sync2DsgnBox.SelectedIndexChanged, Sync3DsgnBox.SelectedIndexChanged, Sync4DsgnBox.SelectedIndexChanged
        If SuspendEvents Then Exit Sub

        Dim indx As Short

        With CType(sender, System.Windows.Forms.ComboBox)
            indx = Val(Mid(.Name, 5, 1))
            updateSyncDsgnBox(indx)
            If indx = 4 Then
                Dim suspendState As Boolean = SuspendEvents
                SuspendEvents = True
                updateOutputPlotListBox(True, Nothing)
                SuspendEvents = suspendState
            End If
            updateDELDsgnBox(indx, False)
            updateCalcFreqs()
        End With
    End Sub


    ''' <summary>
    ''' Item 2 is usable only when SyncMD is 0 (fldrvAvailable). Otherwise its text carries an added
    ''' " NA". SuspendEvents is forced True because replacing Items(2) or setting SelectedIndex
    ''' raises SelectedIndexChanged, which would re-enter SyncDsgnBox_SelectedIndexChanged. The
    ''' saved value is restored at the end.
    ''' </summary>
    Private Sub updateSyncDsgnBox(ByVal index As Short, Optional ByVal getSetting As Boolean = False)
        Dim wasNA As Boolean
        Dim suspendState As Boolean = SuspendEvents

        SuspendEvents = True
        Dim fldrvAvailable As Boolean = settings.SyncMD = 0
        With SyncDsgnBoxes(index)
            wasNA = False
            ' wasNA records whether item 2 was selected at the moment its text was switched.
            ' Without getSetting, that forces the selection back to 0.
            If fldrvAvailable And .Items(2) <> DSGNSYNCLIST(2) Then
                wasNA = (.SelectedIndex = 2)
                .Items(2) = DSGNSYNCLIST(2)
            ElseIf Not fldrvAvailable And .Items(2) = DSGNSYNCLIST(2) Then
                wasNA = (.SelectedIndex = 2)
                .Items(2) += " NA"
            End If
            ' The load branch applies settings.Sync(index) as stored, without the fallback to 0.
            If getSetting = True Then
                .SelectedIndex = settings.Sync(index)
            Else
                ' Example: SyncMD 1 and box selected at 2. Item 2 becomes "... NA", the selection
                ' becomes 0, and settings.Sync(index) is stored as 0.
                If wasNA Or (Not fldrvAvailable And .SelectedIndex = 2) Then
                    .SelectedIndex = 0
                End If
                settings.Sync(index) = .SelectedIndex
            End If
        End With
        SuspendEvents = suspendState
    End Sub


    ''' <summary>
    ''' Only Enter is handled here. The index is the fourth character of the control name, so
    ''' "DEL2DsgnBox" gives 2.
    ''' </summary>
    Private Sub DELDsgnBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DEL4DsgnBox.KeyDown, DEL3DsgnBox.KeyDown, DEL2DsgnBox.KeyDown, DEL1DsgnBox.KeyDown, DEL0DsgnBox.KeyDown
        If SuspendEvents Then Exit Sub

        Dim indx As Short
        If e.KeyCode = Keys.Enter Then
            With CType(sender, System.Windows.Forms.TextBox)
                indx = Val(Mid(.Name, 4, 1))
                updateDELDsgnBox(indx, False)
            End With
        End If
    End Sub

#End Region


End Class
