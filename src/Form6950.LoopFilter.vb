' Keeps the PLL design tab's divider, sync-delay, charge-pump and loop-filter controls in step
' with the shared settings object, and refreshes the frequency and bandwidth displays derived from
' them. Most controls have an event handler that returns at once while SuspendEvents is set and
' otherwise calls a matching update routine. With getSetting True, that routine copies the stored
' setting into the control. Otherwise it reads the control, limits the value, writes it to
' settings and reformats the text. The stuff routines call the update routines with True to fill
' the tab from settings, while divider and charge-pump edits go on to updateCalcFreqs and
' updateBWFreq, and loop-filter edits rebuild the component summary in FiltValsTextBox.
Imports System.Math
Imports System.Convert

Partial Public Class Form6950
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves the Leave event of all five delay boxes and works out from the control
    ''' name which output was left.
    ''' </summary>
    Private Sub DELDsgnBox_Leave(Optional sender As System.Object = Nothing, Optional e As System.EventArgs = Nothing) Handles DEL0DsgnBox.Leave, DEL1DsgnBox.Leave, DEL2DsgnBox.Leave, DEL3DsgnBox.Leave, DEL4DsgnBox.Leave
        If SuspendEvents Then Exit Sub
        Dim sndr As TextBox = DirectCast(sender, TextBox) ' sender name has delay index letter
        Dim senderName As String = sndr.Name
        ' Mid takes the fourth character of the name, the digit in names like DEL3DsgnBox, so this
        ' gives index 3.
        Dim index As Short = CShort(Val(Mid(senderName, 4, 1))) 'index
        updateDELDsgnBox(index)
    End Sub
    ''' <summary>
    ''' The enable state comes from dC.DEL_Enabled using settings.SyncMD, that output's SyncEn and
    ''' FlDrv, and RDIVOUT, so those settings must be current before this runs. With getSetting
    ''' True, the stored DEL is shown unchanged. Otherwise the typed value is converted and limited
    ''' to the DELmin..DELmax resources, but only when the output is enabled, so a disabled output
    ''' keeps its old DEL and the unused newVal of 0 is never displayed.
    ''' </summary>
    Private Sub updateDELDsgnBox(index As Short, Optional getSetting As Boolean = False)
        Dim DELenabled As Boolean = dC.DEL_Enabled(index, settings.SyncMD, settings.SyncEn(index), _
                                                   settings.FlDrv(index), settings.RDIVOUT)
        Dim newVal As Integer
        'get setting or read box and make new setting
        If getSetting Then
            newVal = settings.DEL(index)
        Else
            If DELenabled Then
                newVal = toDec(DELDsgnBoxes(index).Text, False)
                ' The resource bounds are parsed with Val, and Int truncates the limited result
                ' before it is stored as an unsigned 16-bit value.
                newVal = CInt(Int(limit(newVal, Val(My.Resources.DELmin), Val(My.Resources.DELmax))))
                settings.DEL(index) = CUShort(newVal)
            End If
        End If

        With DELDsgnBoxes(index)
            .Enabled = DELenabled         'enable 
            If DELenabled Then
                ' The format shows at least one digit with no separators, e.g. 0 shows "0" and
                ' 1234 shows "1234".
                .Text = Format(newVal, "####0")
            Else
                .Text = "NA"
            End If
        End With
    End Sub

    ''' <summary>
    ''' The title of the last sync output's group box follows LVCMS: 0 gives CMOS and any other
    ''' value gives LVDS. updateCalcFreqs makes the same test to choose that output's frequency
    ''' limit.
    ''' </summary>
    Private Sub updateSyncOut4GroupBox()
        With SyncOut4GroupBox

            If settings.LVCMS = 0 Then
                .Text = "CMOS"
            Else
                .Text = "LVDS"
            End If

        End With
    End Sub

    ''' <summary>
    ''' Fills the sync section from settings. In this path updateDELDsgnBox only displays
    ''' settings.DEL and does not rewrite it.
    ''' </summary>
    Private Sub stuffSyncParams()
        updateSyncMDDsgnBox(True)
        stuffSyncOutputParams(True)
        updateSyncOut4GroupBox()
    End Sub

    Private Sub stuffSyncOutputParams(getSetting As Boolean)
        Dim ii As Short
        ' Indexes 0 through 4 cover the five outputs, the same range used for the M boxes and the
        ' output frequencies.
        For ii = 0 To 4S
            updateSyncDsgnBox(ii, getSetting)   'first the sync disable byte. the individual
            updateDELDsgnBox(ii, getSetting)    'syncenables and DEL settins need the setting to be correct
        Next
    End Sub

    ''' <summary>
    ''' Enter commits the R divider: the value is limited and stored, the derived frequencies and
    ''' bandwidth are recomputed, and checkBWFreq runs. Leaving the box does the same steps except
    ''' checkBWFreq.
    ''' </summary>
    Private Sub RDsgnBox_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles RDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            updateRDsgnBox()
            updateCalcFreqs()
            updateBWFreq()            'BW recalc
            checkBWFreq()
        End If
    End Sub

    Private Sub RDsgnBox_Leave(Optional sender As System.Object = Nothing, Optional e As System.EventArgs = Nothing) Handles RDsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateRDsgnBox()
        updateCalcFreqs()
        updateBWFreq()            'BW recalc
    End Sub
    ''' <summary>
    ''' With getSetting True, the stored R is shown. Otherwise the text is converted with toDec,
    ''' limited between the Rmin and Rmax resources, truncated and stored. Either way the box is
    ''' rewritten, so the user sees the value actually held in settings.
    ''' </summary>
    Private Sub updateRDsgnBox(Optional getSetting As Boolean = False)
        Dim newVal As Integer
        If getSetting Then
            newVal = CInt(settings.R)
        Else
            newVal = toDec(RDsgnBox.Text, False)
            newVal = CInt(Int(limit(newVal, Val(My.Resources.Rmin), Val(My.Resources.Rmax))))
            settings.R = CUInt(newVal)
        End If
        RDsgnBox.Text = Format(newVal, "#0")
    End Sub

    ''' <summary>
    ''' Enter for N follows the same pattern as Enter for R, and only this path calls checkBWFreq.
    ''' </summary>
    Private Sub NDsgnBox_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles NDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            updateNDsgnBox()
            updateCalcFreqs()
            updateBWFreq()     'BW recalc
            checkBWFreq()
        End If
    End Sub

    Private Sub NDsgnBox_Leave(Optional sender As System.Object = Nothing, Optional e As System.EventArgs = Nothing) Handles NDsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateNDsgnBox()
        updateCalcFreqs()
        updateBWFreq()     'BW recalc
    End Sub
    ''' <summary>
    ''' Same steps as updateRDsgnBox, with the Nmin and Nmax resources. The format ###0 shows at
    ''' least one digit.
    ''' </summary>
    Private Sub updateNDsgnBox(Optional getSetting As Boolean = False)
        Dim newVal As Integer
        If getSetting Then
            newVal = CInt(settings.N)
        Else
            newVal = toDec(NDsgnBox.Text, False)
            newVal = CInt(Int(limit(newVal, Val(My.Resources.Nmin), Val(My.Resources.Nmax))))
            settings.N = CUInt(newVal)
        End If
        NDsgnBox.Text = Format(newVal, "###0")
    End Sub

    ''' <summary>
    ''' A list pick, Enter or leaving any of the five M boxes each store that channel's M and
    ''' recompute frequencies and bandwidth. None of the three calls checkBWFreq.
    ''' </summary>
    Private Sub MDsgnBox_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles M1DsgnBox.SelectedIndexChanged, M2DsgnBox.SelectedIndexChanged, _
        M3DsgnBox.SelectedIndexChanged, M4DsgnBox.SelectedIndexChanged, M0DsgnBox.SelectedIndexChanged
        If SuspendEvents Then Exit Sub
        Dim sndr As ComboBox = DirectCast(sender, ComboBox) ' sender name has M channel letter
        Dim senderName As String = sndr.Name
        ' The second character of the name is the channel, e.g. M2DsgnBox gives index 2.
        Dim index As Short = CShort(Val(Mid(senderName, 2, 1))) 'index
        updateMDsgnBox(index)
        updateCalcFreqs()
        updateBWFreq()  'BW recalc
    End Sub

    Private Sub MDsgnBox_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles M1DsgnBox.KeyDown, M2DsgnBox.KeyDown, _
        M3DsgnBox.KeyDown, M4DsgnBox.KeyDown, M0DsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            Dim sndr As ComboBox = DirectCast(sender, ComboBox) ' sender name has M channel letter
            Dim senderName As String = sndr.Name
            Dim index As Short = CShort(Val(Mid(senderName, 2, 1))) 'index
            updateMDsgnBox(index)
            updateCalcFreqs()
            updateBWFreq()          'BW recalc
        End If
    End Sub

    Private Sub MDsgnBox_Leave(Optional sender As System.Object = Nothing, Optional e As System.EventArgs = Nothing) Handles M1DsgnBox.Leave, M2DsgnBox.Leave, _
        M3DsgnBox.Leave, M4DsgnBox.Leave, M0DsgnBox.Leave
        If SuspendEvents Then Exit Sub
        Dim sndr As ComboBox = DirectCast(sender, ComboBox) ' sender name has M channel letter
        Dim senderName As String = sndr.Name
        Dim index As Short = CShort(Val(Mid(senderName, 2, 1))) 'index
        updateMDsgnBox(index)
        updateCalcFreqs()
        updateBWFreq()          'BW recalc
    End Sub

    ''' <summary>
    ''' Any pick from the list (SelectedIndex 0 or more) stores 0. Only when no item is selected,
    ''' SelectedIndex -1, is the typed text parsed and limited to the Mmin..Mmax resources. A value
    ''' of 0 is displayed as list item 0 with that item selected, and any other value as a plain
    ''' number.
    ''' </summary>
    Private Sub updateMDsgnBox(index As Short, Optional getSetting As Boolean = False)
        Dim newVal As Integer
        If getSetting Then
            newVal = CInt(settings.M(index))
        Else
            If MDsgnBoxes(index).SelectedIndex >= 0 Then
                newVal = 0
            Else
                newVal = toDec(MDsgnBoxes(index).Text, False)
                newVal = CInt(Int(limit(newVal, Val(My.Resources.Mmin), Val(My.Resources.Mmax))))
            End If
            settings.M(index) = CUInt(newVal)
        End If
        With MDsgnBoxes(index)
            Dim newStr As String
            If newVal = 0 Then
                ' When the index actually changes, this raises SelectedIndexChanged. Unless
                ' SuspendEvents is set, that handler re-enters here, sees a list selection, keeps
                ' 0 and sets the same index again, so the nesting stops after one pass.
                .SelectedIndex = 0
                newStr = CStr(.Items(0))   ' use the"set by pin" in the list
            Else
                newStr = Format(newVal, "###0")
            End If
            ' Text that does not already begin with a space is passed through justifyStr with the
            ' box font and drop-down width before display.
            If Strings.Left(newStr, 1) <> " " Then newStr = justifyStr(newStr, .Font, .DropDownWidth, False)
            .Text = newStr                      'set combobox text
            settings.M(index) = CUInt(newVal)   ' reset setting (in case it as 0 and no valid index
        End With
    End Sub

    ''' <summary>
    ''' Handles each channel's value box before its lock box, for all five channels.
    ''' </summary>
    Private Sub updateMDsgnBoxes(Optional getSetting As Boolean = False)
        Dim index As Short
        For index = 0 To 4S
            updateMDsgnBox(index, getSetting)
            updateMDsgnLockBox(index, getSetting)
        Next
    End Sub

    Private Sub FILTRDsgnBox_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles FILTRDsgnBox.SelectedIndexChanged
        If SuspendEvents Then Exit Sub
        updateFILTRDsgnBox()
    End Sub
    ''' <summary>
    ''' The list index and the stored FILTR code are the same number in both directions, so a list
    ''' entry's position is its stored code. FILTV and LKWIN below use the same mapping.
    ''' </summary>
    Private Sub updateFILTRDsgnBox(Optional getSetting As Boolean = False)
        If getSetting Then
            FILTRDsgnBox.SelectedIndex = CInt(settings.FILTR)
        Else
            settings.FILTR = CByte(FILTRDsgnBox.SelectedIndex)
        End If
    End Sub

    Private Sub FILTVDsgnBox_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles FILTVDsgnBox.SelectedIndexChanged
        If SuspendEvents Then Exit Sub
        updateFILTVDsgnBox()
    End Sub
    Private Sub updateFILTVDsgnBox(Optional getSetting As Boolean = False)
        If getSetting Then
            FILTVDsgnBox.SelectedIndex = CInt(settings.FILTV)
        Else
            settings.FILTV = CByte(FILTVDsgnBox.SelectedIndex)
        End If
    End Sub

    Private Sub LKWINDsgnBox_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles LKWINDsgnBox.SelectedIndexChanged
        If SuspendEvents Then Exit Sub
        updateLKWINDsgnBox()
    End Sub
    Private Sub updateLKWINDsgnBox(Optional getSetting As Boolean = False)
        If getSetting Then
            LKWINDsgnBox.SelectedIndex = CInt(settings.LKWIN)
        Else
            settings.LKWIN = CByte(LKWINDsgnBox.SelectedIndex)
        End If
    End Sub

    Private Sub RDsgnLockBox_Click(sender As Object, e As System.EventArgs) Handles RDsgnLockBox.Click
        If SuspendEvents Then Exit Sub
        updateRDsgnLockBox()
    End Sub
    ''' <summary>
    ''' CheckBox toggles Checked before raising Click, so the Click handler stores the new state in
    ''' R_Lock. The other lock boxes work the same way.
    ''' </summary>
    Private Sub updateRDsgnLockBox(Optional getSetting As Boolean = False)
        If getSetting Then
            RDsgnLockBox.Checked = settings.R_Lock
        Else
            settings.R_Lock = RDsgnLockBox.Checked
        End If
    End Sub

    Private Sub NDsgnLockBox_Click(sender As Object, e As System.EventArgs) Handles NDsgnLockBox.Click
        If SuspendEvents Then Exit Sub
        updateNDsgnLockBox()
    End Sub

    Private Sub updateNDsgnLockBox(Optional getSetting As Boolean = False)
        If getSetting Then
            NDsgnLockBox.Checked = settings.N_Lock
        Else
            settings.N_Lock = NDsgnLockBox.Checked
        End If
    End Sub

    Private Sub MDsgnLockBox_Click(sender As Object, e As System.EventArgs) Handles M1DsgnLockBox.Click, M2DsgnLockBox.Click, _
        M3DsgnLockBox.Click, M4DsgnLockBox.Click, M0DsgnLockBox.Click
        If SuspendEvents Then Exit Sub
        Dim sndr As CheckBox = DirectCast(sender, CheckBox)
        Dim senderName As String = sndr.Name
        ' M3DsgnLockBox gives index 3 here, the same name rule as the M value boxes.
        Dim index As Short = CShort(Val(Mid(senderName, 2, 1))) 'index
        updateMDsgnLockBox(index)
    End Sub

    Private Sub updateMDsgnLockBox(index As Short, Optional getSetting As Boolean = False)
        If getSetting Then
            MDsgnLockBoxes(index).Checked = settings.M_Lock(index)
        Else
            settings.M_Lock(index) = MDsgnLockBoxes(index).Checked
        End If
    End Sub


    Private Sub LKWINDsgnLockBox_Click(sender As Object, e As System.EventArgs) Handles LKWINDsgnLockBox.Click
        If SuspendEvents Then Exit Sub
        updateLKWINDsgnLockBox()
    End Sub

    Private Sub updateLKWINDsgnLockBox(Optional getSetting As Boolean = False)
        If getSetting Then
            LKWINDsgnLockBox.Checked = settings.LKWIN_Lock
        Else
            settings.LKWIN_Lock = LKWINDsgnLockBox.Checked
        End If
    End Sub


    ''' <summary>
    ''' Setting each list's SelectedIndex raises its SelectedIndexChanged handler. Unless
    ''' SuspendEvents is set, that handler writes the same index back, so the stored codes stay
    ''' unchanged.
    ''' </summary>
    Private Sub stuffPartParams()
        updateRDsgnBox(True)          'update R
        updateNDsgnBox(True)          'update N
        updateMDsgnBoxes(True)        'update M
        updateFILTRDsgnBox(True)
        updateFILTVDsgnBox(True)
        updateLKWINDsgnBox(True)

        updateRDsgnLockBox(True)
        updateNDsgnLockBox(True)
        updateLKWINDsgnLockBox(True)
    End Sub

    ''' <summary>
    ''' Shows CalcKvcoMHzV to six digits. Regs6950.AutoRead is cleared first, as updateBWFreq also
    ''' does.
    ''' </summary>
    Private Sub updateKvcoCalcBox()
        With Regs6950
            .AutoRead = False
            KvcoCalcBox.Text = stringRound(CDec(settings.CalcKvcoMHzV), 6, False, False, False)
        End With
    End Sub

    ''' <summary>
    ''' This handler has no SuspendEvents check. Setting the index in updateIcpDsgnBox(True)
    ''' therefore also rewrites CP and ICPmA and recomputes bandwidth whenever the index changes.
    ''' </summary>
    Private Sub IcpDsgnBox_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles IcpDsgnBox.SelectedIndexChanged
        updateIcpDsgnBox()
        updateBWFreq()            'BW recalc
        checkBWFreq()
    End Sub
    ''' <summary>
    ''' The list index is stored as CP, and ICPmA takes the number at the start of the dC.CPList
    ''' entry at that same position via Val. A list position and a CPList position therefore refer
    ''' to the same current.
    ''' </summary>
    Private Sub updateIcpDsgnBox(Optional getSetting As Boolean = False)
        If getSetting Then
            IcpDsgnBox.SelectedIndex = settings.CP
        Else
            settings.CP = CByte(IcpDsgnBox.SelectedIndex)
            settings.ICPmA = Val(dC.CPList(settings.CP))
        End If
    End Sub


    ''' <summary>
    ''' Enter stores Rz, recomputes the bandwidth, checks it and refreshes the summary. Leave
    ''' refreshes the summary before the bandwidth and skips checkBWFreq.
    ''' </summary>
    Private Sub RzDsgnBox_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles RzDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            updateRzDsgnBox()
            updateBWFreq()            'BW recalc
            checkBWFreq()
            updateLFTextBox()
        End If
    End Sub

    Private Sub RzDsgnBox_Leave(Optional sender As System.Object = Nothing, Optional e As System.EventArgs = Nothing) Handles RzDsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateRzDsgnBox()
        updateLFTextBox()
        updateBWFreq()            'BW recalc
    End Sub

    ''' <summary>
    ''' Component values live in settings.FiltParams, indexed by the current FiltType, so each
    ''' filter type keeps its own set and these boxes show the set of whichever type is current.
    ''' Typed text goes through parseTextLimit with bounds 1 to 100000. Both paths rewrite the text
    ''' with stringRound and write the value back, so getSetting True stores the same value again.
    ''' </summary>
    Private Sub updateRzDsgnBox(Optional getSetting As Boolean = False)
        Dim newVal As Double
        With settings
            With .FiltParams(.FiltType)
                If getSetting Then
                    newVal = .RzOhms
                Else
                    newVal = parseTextLimit(RzDsgnBox.Text, 1.0!, 100000.0!)
                End If
                RzDsgnBox.Text = stringRound(newVal, 3, False, True, False)
                .RzOhms = newVal
            End With
        End With
    End Sub
    '
    Private Sub R1DsgnBox_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles R1DsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            updateR1DsgnBox()
            updateLFTextBox()
        End If
    End Sub

    Private Sub R1DsgnBox_Leave(Optional sender As System.Object = Nothing, Optional e As System.EventArgs = Nothing) Handles R1DsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateR1DsgnBox()
        updateLFTextBox()
    End Sub

    ''' <summary>
    ''' R1 is read-only for filter type 1, whose summary lists only Rz, Ci and Cp. ReadOnly blocks
    ''' only typing, so leaving the box still parses its text and stores it for that type. Typed
    ''' values are limited to 0..10000.
    ''' </summary>
    Private Sub updateR1DsgnBox(Optional getSetting As Boolean = False)
        Dim newVal As Double
        With settings
            If .FiltType = 1 Then
                R1DsgnBox.ReadOnly = True
            Else
                R1DsgnBox.ReadOnly = False
            End If
            With .FiltParams(.FiltType)
                If getSetting Then
                    newVal = .R1Ohms
                Else
                    newVal = parseTextLimit(R1DsgnBox.Text, 0.0!, 10000.0!)
                End If
                R1DsgnBox.Text = stringRound(newVal, 3, False, True, False)
                .R1Ohms = newVal
            End With
        End With
    End Sub
    '
    Private Sub CiDsgnBox_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles CiDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            updateCiDsgnBox()
            updateLFTextBox()
        End If
    End Sub

    Private Sub CiDsgnBox_Leave(Optional sender As System.Object = Nothing, Optional e As System.EventArgs = Nothing) Handles CiDsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateCiDsgnBox()
        updateLFTextBox()
    End Sub

    ''' <summary>
    ''' Ci is held in nF and limited to 0.5..100000 for the current filter type.
    ''' </summary>
    Private Sub updateCiDsgnBox(Optional getSetting As Boolean = False)
        Dim newVal As Double
        With settings
            With .FiltParams(.FiltType)
                If getSetting Then
                    newVal = .CiNF
                Else
                    newVal = parseTextLimit(CiDsgnBox.Text, 0.5!, 100000.0!)
                End If
                CiDsgnBox.Text = stringRound(newVal, 3, False, True, False)
                .CiNF = newVal
            End With
        End With
    End Sub

    Private Sub CpDsgnBox_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles CpDsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            updateCpDsgnBox()
            updateLFTextBox()
        End If
    End Sub

    Private Sub CpDsgnBox_Leave(Optional sender As System.Object = Nothing, Optional e As System.EventArgs = Nothing) Handles CpDsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateCpDsgnBox()
        updateLFTextBox()
    End Sub

    ''' <summary>
    ''' Cp is held in nF and limited to 0.03..10000.
    ''' </summary>
    Private Sub updateCpDsgnBox(Optional getSetting As Boolean = False)
        Dim newVal As Double
        With settings
            With .FiltParams(.FiltType)
                If getSetting Then
                    newVal = .CpNF
                Else
                    newVal = parseTextLimit(CpDsgnBox.Text, 0.03, 10000.0!)
                End If
                CpDsgnBox.Text = stringRound(newVal, 3, False, True, False)
                .CpNF = newVal
            End With
        End With
    End Sub
    '
    Private Sub C2DsgnBox_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles C2DsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            updateC2DsgnBox()
            updateLFTextBox()
        End If
    End Sub

    Private Sub C2DsgnBox_Leave(Optional sender As System.Object = Nothing, Optional e As System.EventArgs = Nothing) Handles C2DsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateC2DsgnBox()
        updateLFTextBox()
    End Sub

    ''' <summary>
    ''' C2 follows the same rule as R1: read-only for filter type 1, with values limited to 0..10000
    ''' nF.
    ''' </summary>
    Private Sub updateC2DsgnBox(Optional getSetting As Boolean = False)
        Dim newVal As Double
        With settings
            If .FiltType = 1 Then
                C2DsgnBox.ReadOnly = True
            Else
                C2DsgnBox.ReadOnly = False
            End If
            With .FiltParams(.FiltType)
                If getSetting Then
                    newVal = .C2NF
                Else
                    newVal = parseTextLimit(C2DsgnBox.Text, 0.0!, 10000.0!)
                End If
                C2DsgnBox.Text = stringRound(newVal, 3, False, True, False)
                .C2NF = newVal
            End With
        End With
    End Sub
    '
    Private Sub L1DsgnBox_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles L1DsgnBox.KeyDown
        If SuspendEvents Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            updateL1DsgnBox()
            updateLFTextBox()
        End If
    End Sub

    Private Sub L1DsgnBox_Leave(Optional sender As System.Object = Nothing, Optional e As System.EventArgs = Nothing) Handles L1DsgnBox.Leave
        If SuspendEvents Then Exit Sub
        updateL1DsgnBox()
        updateLFTextBox()
    End Sub

    ''' <summary>
    ''' L1 is editable only for filter type 3, the only type whose summary lists it. Values are
    ''' limited to 0..1000 uH.
    ''' </summary>
    Private Sub updateL1DsgnBox(Optional getSetting As Boolean = False)
        Dim newVal As Double
        With settings
            If .FiltType = 3 Then
                L1DsgnBox.ReadOnly = False
            Else
                L1DsgnBox.ReadOnly = True
            End If
            With .FiltParams(.FiltType)
                If getSetting Then
                    newVal = .L1UH
                Else
                    newVal = parseTextLimit(L1DsgnBox.Text, 0.0!, 1000.0!)
                End If
                L1DsgnBox.Text = stringRound(newVal, 3, False, True, False)
                .L1UH = newVal
            End With
        End With
    End Sub

    Private Sub L1DsgnLockBox_Click(sender As Object, e As System.EventArgs) Handles L1DsgnLockBox.Click
        updateL1DsgnLockBox()
    End Sub

    Private Sub updateL1DsgnLockBox(Optional getSetting As Boolean = False)
        If getSetting Then
            L1DsgnLockBox.Checked = settings.L1_Lock
        Else
            settings.L1_Lock = L1DsgnLockBox.Checked
        End If
    End Sub

    ''' <summary>
    ''' Builds the summary from the boxes' current texts, not from settings, so the component update
    ''' routines must run first. Rz, Ci and Cp always appear, R1 and C2 are added for FiltType above
    ''' 1, and L1 only for type 3. For example, type 2 gives the header plus five lines. Capacitors
    ''' get an n suffix and L1 a u.
    ''' </summary>
    Private Sub updateLFTextBox()
        Dim s As String = "Components" + vbCrLf
        s += " Rz: " & RzDsgnBox.Text & vbCrLf
        s += " Ci: " & CiDsgnBox.Text & "n" & vbCrLf
        s += " Cp: " & CpDsgnBox.Text & "n" & vbCrLf
        With settings
            If .FiltType > 1 Then
                s += " R1: " & R1DsgnBox.Text & vbCrLf
                s += " C2: " & C2DsgnBox.Text & "n" & vbCrLf
            End If
            If .FiltType = 3 Then
                s += " L1: " & L1DsgnBox.Text & "u" & vbCrLf
            End If
        End With
        With FiltValsTextBox
            .ResetText()
            .Text = s
            ' Selecting only the header word makes the bold underline font apply to it alone. The
            ' centered alignment applies to the paragraph holding the selection, which is the
            ' header line.
            .Select(0, Len("Components"))
            .SelectionFont = New System.Drawing.Font(FiltValsTextBox.Font, System.Drawing.FontStyle.Underline Or System.Drawing.FontStyle.Bold)
            .SelectionAlignment = HorizontalAlignment.Center
        End With
    End Sub


    ''' <summary>
    ''' The component boxes are filled before updateLFTextBox because the summary is built from
    ''' their texts.
    ''' </summary>
    Private Sub stuffLFParams()

        updateIcpDsgnBox(True)                  'stuff Icp
        updateRzDsgnBox(True)              'stuff Rz
        updateCiDsgnBox(True)
        updateCpDsgnBox(True)
        updateC2DsgnBox(True)
        updateR1DsgnBox(True)
        updateL1DsgnBox(True)                 'stuff L1

        updateL1DsgnLockBox(True)           'stuff L1 lock
        updateLFTextBox()           ' ;update loop filter box on the Design tab
    End Sub

    ''' <summary>
    ''' Runs the suggestion, loop design and plot steps in that order and shows the simulation tab.
    ''' RecBW is held False while they run and is set True again only if it was True before.
    ''' </summary>
    Private Sub CalcFreqUpdateButton_Click(sender As System.Object, e As System.EventArgs) Handles CalcFreqUpdateButton.Click
        Dim recUpdated As Boolean
        With settings
            If .RecBW Then
                recUpdated = True
                .RecBW = False
            End If
            SuggestButton_Click(Nothing, Nothing, False)
            LoopDesignButton.PerformClick()
            LoopDesignSimTab.SelectTab(SimTabPage)
            PlotButton.PerformClick()
            If recUpdated Then .RecBW = True
        End With
    End Sub

    ''' <summary>
    ''' Shows Fpfd, step, step error, VCO frequency, VCO period, the five output frequencies and
    ''' Kvco. Values out of range turn red. Layout is suspended for the whole batch, so the many
    ''' text and font changes are laid out once at the end.
    ''' </summary>
    Private Sub updateCalcFreqs()
        Dim fpfdMHz, fvcoMHz, FoutMHz, fStepMHz, fStepErrMHz As Decimal
        Dim fpfdMaxMHz As Decimal
        Dim FoutMaxMHz As Decimal
        Dim fStepErrppm As Decimal
        Dim ii As Short
        Dim unitLabel As String
        Dim highlightFont As New Drawing.Font(FpfdCalcBox.Font, FontStyle.Regular)
        Dim regularFont As New Drawing.Font(FpfdCalcBox.Font, FontStyle.Regular)

        SuspendLayout()

        ' unitLabel is reused for each frequency and is overwritten by every selectUnits call.
        unitLabel = ""
        ' CalcAll is called once, before any of the Calc values below is read.
        settings.CalcAll()
        fpfdMHz = settings.CalcFpfdMHz
        fpfdMaxMHz = CDec(Val(My.Resources.FpfdMax))
        ' selectUnits sets unitLabel by reference, so each unit label must be assigned straight
        ' after its own call, before the next call overwrites it.
        FpfdCalcBox.Text = selectUnits(fpfdMHz, 6, unitLabel)
        With FpfdCalcBox
            ' Fpfd turns red when oobTest returns True for the range 0 to the FpfdMax resource,
            ' and black otherwise.
            If oobTest(fpfdMHz, 0.0!, fpfdMaxMHz) Then
                .Font = highlightFont
                .ForeColor = Color.Red
            Else
                .Font = regularFont
                .ForeColor = Color.Black
            End If
        End With
        FpfdDsgnLabel.Text = unitLabel

        fStepMHz = settings.CalcFstepMHz
        FstepCalcBox.Text = selectUnits(fStepMHz, 6, unitLabel)
        FstepDsgnLabel.Text = unitLabel

        fStepErrMHz = CDec(settings.CalcFstepErrMHz)
        FstepErrCalcBox.Text = selectUnits(fStepErrMHz, 6, unitLabel)
        FstepErrDsgnLabel.Text = unitLabel

        fvcoMHz = settings.CalcFvcoMHz
        ' Gives the step error in ppm of the VCO frequency, e.g. 0.0001 MHz at 2500 MHz gives
        ' 1000000 * 0.0001 / 2500 = 0.04 ppm. A VCO frequency of 0 shows 0 instead of dividing by
        ' zero.
        If fvcoMHz > 0 Then
            fStepErrppm = 1000000 * fStepErrMHz / fvcoMHz
        Else
            fStepErrppm = 0
        End If
        FstepErrppmCalcBox.Text = stringRound(fStepErrppm, 6, False, True, False)

        With FvcoCalcBox
            .Text = stringRound(fvcoMHz, 7, False, False, False)
            ' The VCO range comes from settings.VCOparams rather than from resources.
            If oobTest(fvcoMHz, settings.VCOparams.FreqMinMHz, settings.VCOparams.FreqMaxMHz) Then
                .Font = highlightFont
                .ForeColor = Color.Red
            Else
                .Font = regularFont
                .ForeColor = Color.Black
            End If
        End With

        With TdstepCalcBox
            ' Period of one VCO cycle in ns, e.g. 2500 MHz gives 1000 / 2500 = 0.4 ns. A VCO
            ' frequency of 0 shows 0, as the step error above does.
            If fvcoMHz > 0 Then
                .Text = stringRound(CDec(1000 / CDbl(fvcoMHz)), 5, False, False, False)
            Else
                .Text = stringRound(0, 5, False, False, False)
            End If
        End With

        For ii = 0S To 4S
            With FoutCalcBoxes(ii)
                FoutMHz = settings.CalcFoutMHz(ii)
                .Text = stringRound(FoutMHz, 7, False, False, False)
                ' Outputs 0 to 3 share the FpeclMax limit. Output 4 uses FcmosMax when LVCMS is 0
                ' and FlvdsMax otherwise, matching its group box title.
                If ii = 4S Then
                    If settings.LVCMS = 0 Then
                        FoutMaxMHz = CDec(Val(My.Resources.FcmosMax))
                    Else
                        FoutMaxMHz = CDec(Val(My.Resources.FlvdsMax))
                    End If
                Else
                    FoutMaxMHz = CDec(Val(My.Resources.FpeclMax))
                End If

                ' Only the upper limit is checked for outputs, so a zero output frequency stays
                ' black.
                If FoutMHz > FoutMaxMHz Then
                    .Font = highlightFont
                    .ForeColor = Color.Red
                Else
                    .Font = regularFont
                    .ForeColor = Color.Black
                End If
            End With
        Next

        updateKvcoCalcBox()

        ResumeLayout()
    End Sub

    ''' <summary>
    ''' Values below 1 MHz are shown in kHz, e.g. 0.25 MHz becomes 250 kHz, and 1 MHz or more stays
    ''' in MHz. Zero and negative values also fall under kHz. The unit name is returned through
    ''' labelStr.
    ''' </summary>
    Private Function selectUnits(freqMHz As Decimal, displayDigits As Short, ByRef labelStr As String) As String
        Dim unitConv As Decimal
        If freqMHz < 1.0 Then
            labelStr = "kHz"
            unitConv = 1000
        Else
            labelStr = "MHz"
            unitConv = 1
        End If
        Return stringRound(freqMHz * unitConv, displayDigits, False, False, False)
    End Function

    ''' <summary>
    ''' Shows the bandwidth from settings to three digits and also passes it back through BWkHz when
    ''' a caller supplies a variable.
    ''' </summary>
    Private Function updateBWFreq(Optional ByRef BWkHz As Double = 0.0, Optional ByRef FpfdKHz As Double = 0.0) As Boolean
        ' updates just the recommended BW frequency field
        Regs6950.AutoRead = False
        BWkHz = settings.CalcBWkHz
        BWCalcBox.Text = stringRound(BWkHz, 3, False, True, False)
    End Function

End Class
