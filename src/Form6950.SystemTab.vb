Imports CALTEZA.deviceConstants
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Form6950
    Inherits Form

#Region "Functions"

    'Ntext box
    Private Sub NTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NTextBox.KeyDown
        'If events suspended usually because writing to this form's controls programatically then exit.

        If SuspendEvents Then Exit Sub

        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            ' The pending flag is cleared before committing, so the later Leave event does not
            ' write the same value again.
            NBoxPress = False
            Select Case e.KeyCode
                Case Keys.Up : updateNTextBox(True, True, 1) 'KeyUpDn=1
                Case Keys.Down : updateNTextBox(True, True, -1) 'KeyUpDn=-1
                ' This case is Enter, which commits the typed value unchanged.
                Case Else : updateNTextBox(True, True)
            End Select
            updateFreqsVal()
            RefreshStatButton_Click(, , True)
            updateCommBox()
        Else : NBoxPress = True
        End If

    End Sub

    Private Sub NTextBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing) Handles NTextBox.Leave

        If SuspendEvents Then Exit Sub

        ' Only an edit typed since the last commit is written on leaving, so tabbing through the
        ' box does not touch the register.
        If NBoxPress Then
            NBoxPress = False
            updateNTextBox(True, True)
            updateFreqsVal()
            RefreshStatButton_Click(, , True)
            updateCommBox()
        End If
    End Sub

    Private Sub updateNTextBox(ByVal readBox As Boolean, ByVal commPart As Boolean, Optional ByVal KeyUpDn As Short = 0)
        Dim RegVal As Long
        With Regs6950
            If Not readBox Then
                .AutoRead = commPart
                RegVal = .N
                NBoxPress = False
            Else
                ' Up/Down step from the typed value and the result is clamped to Nmin..Nmax, so
                ' stepping past a limit leaves the value at that limit.
                RegVal = CLng(toDec(NTextBox.Text, False)) + KeyUpDn
                RegVal = Int(limit(RegVal, Val(My.Resources.Nmin), Val(My.Resources.Nmax)))

                .AutoWrite = commPart
                ' CUShort throws outside 0..65535, so the Nmin/Nmax resources must lie in that
                ' range.
                .N = CUShort(RegVal)
                If commPart Then showCPToolTip(False)
            End If
            NTextBox.Text = Format(RegVal, "####0")
            If commPart Then updateCommBox()
        End With
    End Sub


    'RESET_N control
    Private Sub RESET_NBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles RESET_NBox.CheckedChanged

        If SuspendEvents Then Exit Sub

        With Regs6950
            If Not RESET_NBox.Checked Then ToolTipCPActive.SetToolTip(RESET_NBox, "")
            .AutoWrite = writePart
            ' A checked box (True, -1) becomes 1 and an unchecked one becomes 0. The update subs
            ' negate back, so any nonzero register value shows as checked.
            .RESET_N = -RESET_NBox.Checked
            If writePart Then RefreshStatButton_Click(, , True)
        End With
    End Sub

    Private Sub updateRESET_NBox(ByVal readPart As Boolean)
        With Regs6950
            If Not RESET_NBox.Checked Then ToolTipCPActive.SetToolTip(RESET_NBox, "")
            .AutoRead = readPart
            RESET_NBox.Checked = -.RESET_N
        End With
    End Sub


    'M boxes

    Private Sub MBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles M0Box.KeyDown, M1Box.KeyDown, M2Box.KeyDown, M3Box.KeyDown, M4Box.KeyDown
        'If events suspended usually because writing to this form's controls programatically then exit.

        If SuspendEvents Then Exit Sub

        Dim M_TextBox As TextBox = DirectCast(sender, TextBox)
        Dim M_TextBoxName As String = M_TextBox.Name
        ' The index is the digit at character 2 of the control name, so "M3Box" gives 3. Val
        ' returns 0 for a non-digit, so a renamed box would silently drive M(0).
        Dim index As Short = Val(Mid(M_TextBoxName, 2, 1))

        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            MBoxPress(index) = False
            Select Case e.KeyCode
                Case Keys.Up : updateMBox(True, True, index, 1) 'KeyUpDn=1
                Case Keys.Down : updateMBox(True, True, index, -1) 'KeyUpDn=-1
                Case Else : updateMBox(True, True, index)
            End Select
            updateFreqsVal()
            updateCommBox()
        Else : MBoxPress(index) = True
        End If

    End Sub

    Private Sub MBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing) Handles M0Box.Leave, M1Box.Leave, M2Box.Leave, M3Box.Leave, M4Box.Leave

        If SuspendEvents Then Exit Sub

        Dim M_TextBox As TextBox = DirectCast(sender, TextBox)
        Dim M_TextBoxName As String = M_TextBox.Name
        Dim index As Short = Val(Mid(M_TextBoxName, 2, 1))

        ' Only a pending typed edit is committed when the box loses focus.
        If MBoxPress(index) Then
            MBoxPress(index) = False
            updateMBox(True, True, index)
            updateFreqsVal()
            updateCommBox()
        End If

    End Sub

    Private Sub updateMBox(ByVal readBox As Boolean, ByVal commPart As Boolean, ByVal index As Short, Optional ByVal KeyUpDn As Short = 0)

        Dim FLDRV_enabled As Boolean 'True if FLDRV control mode
        Dim RegVal As Long
        With Regs6950
            .AutoRead = False
            ' FLDRV_enabled is read with AutoRead off, from the mode bits SyncMD, SYNC_EN, RDIVOUT
            ' and SLVIN. When true, M is capped at 8 instead of Mmax.
            FLDRV_enabled = (dC.FLDRV_Enabled(index, .SyncMD, .SYNC_EN(index), .RDIVOUT) And .SLVIN(index) = 1) 'FLDRV controls M1-M4 if true

            If Not readBox Then
                .AutoRead = commPart
                RegVal = .M(index)
                .AutoRead = False
                If FLDRV_enabled Then 'convert to FLDRV mode if necessary
                    ' An M value above 8 left from another mode is clamped and stored back, so the
                    ' register always agrees with FLDRV mode.
                    RegVal = Int(limit(RegVal, Val(My.Resources.Mmin), 8))
                    .M(index) = CByte(RegVal)
                End If
                MBoxPress(index) = False

            Else
                ' The typed value plus any arrow step is clamped before CByte, which would throw
                ' outside 0..255.
                RegVal = CLng(toDec(MBoxes(index).Text, False)) + KeyUpDn
                .AutoRead = False
                If FLDRV_enabled Then RegVal = Int(limit(RegVal, Val(My.Resources.Mmin), 8)) Else RegVal = Int(limit(RegVal, Val(My.Resources.Mmin), Val(My.Resources.Mmax)))
                .AutoWrite = commPart
                .M(index) = CByte(RegVal)
            End If

            MBoxes(index).Text = Format(RegVal, "####0")
            If commPart Then updateCommBox()

        End With
    End Sub


    'DELx boxes

    Private Sub DELBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DEL0Box.KeyDown, DEL1Box.KeyDown, DEL2Box.KeyDown, DEL3Box.KeyDown, DEL4Box.KeyDown
        'If events suspended usually because writing to this form's controls programatically then exit.
        If SuspendEvents Then Exit Sub

        Dim DEL_TextBox As TextBox = DirectCast(sender, TextBox)
        Dim DEL_TextBoxName As String = DEL_TextBox.Name
        ' The index is the digit at character 4 of the control name, so "DEL2Box" gives 2. The
        ' digit has to stay in that position if the box is renamed.
        Dim index As Short = Val(Mid(DEL_TextBoxName, 4, 1))

        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            DELBoxPress(index) = False
            Select Case e.KeyCode
                Case Keys.Up : updateDELBox(True, True, index, 1) 'KeyUpDn=1
                Case Keys.Down : updateDELBox(True, True, index, -1) 'KeyUpDn=-1
                Case Else : updateDELBox(True, True, index)
            End Select
            updateCommBox()
        Else : DELBoxPress(index) = True
        End If

    End Sub

    Private Sub DELBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing) Handles DEL0Box.Leave, DEL1Box.Leave, DEL2Box.Leave, DEL3Box.Leave, DEL4Box.Leave

        If SuspendEvents Then Exit Sub

        Dim DEL_TextBox As TextBox = DirectCast(sender, TextBox)
        Dim DEL_TextBoxName As String = DEL_TextBox.Name
        Dim index As Short = Val(Mid(DEL_TextBoxName, 4, 1))

        ' Only a pending typed edit is committed when the box loses focus.
        If DELBoxPress(index) Then
            DELBoxPress(index) = False
            updateDELBox(True, True, index)
            updateCommBox()
        End If

    End Sub

    Private Sub updateDELBox(ByVal readBox As Boolean, ByVal commPart As Boolean, ByVal index As Short, Optional ByVal KeyUpDn As Short = 0)

        Dim RegVal As Long
        With Regs6950
            If Not readBox Then
                .AutoRead = commPart
                RegVal = .DEL(index)
                DELBoxPress(index) = False
            Else
                ' The value is clamped to DELmin..DELmax before CByte, which would throw outside
                ' 0..255.
                RegVal = CLng(toDec(DELBoxes(index).Text, False)) + KeyUpDn
                RegVal = Int(limit(RegVal, Val(My.Resources.DELmin), Val(My.Resources.DELmax)))
                .AutoWrite = commPart
                .DEL(index) = CByte(RegVal)

            End If
            DELBoxes(index).Text = Format(RegVal, "####0")
            ' Enabled is only recalculated on the internal refresh path (commPart False), which is
            ' used after mode bits change.
            If commPart Then updateCommBox() Else DELBoxes(index).Enabled = dC.DEL_Enabled(index, .SyncMD, .SYNC_EN(index), .SLVIN(index), .RDIVOUT)
        End With
    End Sub


    'update control frequencies

    Private Sub updateFreqsVal()
        'sub updates frequencies of this form that depend on the register values but don't themselves correspond directly to any register
        'ie Fpfd, Fvco and Frfi

        Dim FpeclMax As Long 'max pecl oscillation freq
        Dim FcmosMax As Long 'max cmos or lvds oscillation freq

        Dim Frfi(4) As Decimal 'Individual RFi frequencies in MHz
        Dim Fref As Decimal 'reference frequency
        Dim Fpfd As Decimal 'Fref / R
        Dim Fvco As Decimal 'VCO frequency i.e. Fpfd x N
        Dim RegVal As Decimal
        Dim index As Short
        Dim fText As String = vbNullString

        Dim highlightFont As Font
        Dim normalFont As Font

        highlightFont = New System.Drawing.Font(RefTextBox.Font, FontStyle.Regular)
        normalFont = New System.Drawing.Font(RefTextBox.Font, FontStyle.Regular)

        Fref = parseDec(Trim(RefTextBox.Text))

        With Regs6950
            .AutoRead = False
            If .LVCMS = 0 Then FcmosMax = Val(My.Resources.FcmosMax) Else FcmosMax = Val(My.Resources.FlvdsMax)

            'Fpfd = Freference / R
            If .R = 0 Then Fpfd = Fref Else Fpfd = Fref / .R

            'Fvco = Fpfd x N
            If .N = 0 Then Fvco = Fpfd Else Fvco = Fpfd * .N

            ' A register value of 0 for R, N or M is treated as 1. Example: Fref 100 MHz, R 4, N
            ' 40 and M 8 give Fpfd 25, Fvco 1000 and an output of 125 MHz.
            For index = 0 To 4
                'FVCO/M
                RegVal = .M(index)
                If RegVal = 0 Then RegVal = 1
                ' When RDIVOUT is 1, output 4 divides Fpfd instead of Fvco. With Fpfd 25 MHz and
                ' M4 = 5 it shows 5 MHz, not Fvco/5.
                If index = outputs.rdiv And .RDIVOUT = 1 Then
                    Frfi(index) = Fpfd / RegVal 'FPFD/M
                Else
                    Frfi(index) = Fvco / RegVal
                End If
            Next
        End With

        'VCO frequency

        With VCOTextBox
            .Text = stringRound(Fvco, 3, True, True, False)
            If oobTest(Fvco, settings.VCOparams.FreqMinMHz, settings.VCOparams.FreqMaxMHz) Then .ForeColor = Color.Red : .Font = highlightFont Else .ForeColor = Color.Black : .Font = normalFont
        End With

        FpeclMax = Val(My.Resources.FpeclMax)
        For index = 0 To 4

            'RFOUTx+/- frequency

            With FrfBoxes(index)
                .Text = stringRound(Frfi(index), 6, False, True, False)
                ' Output 4 is checked against the CMOS/LVDS limit instead of the LVPECL one. This
                ' only works because index 4 is the last pass of the loop; reordering the loop
                ' would apply that limit to other outputs.
                If index = 4 Then FpeclMax = FcmosMax 'RFOUT4 frequency is subject to FcmosMax
                ' Power-down takes priority over the range check. PDALL or PD_DIV shows "PwrDwn"
                ' only, PD_OUT shows the frequency prefixed "PD", and only running outputs are
                ' coloured by range.
                If Regs6950.PDALL > 0 Or Regs6950.PD_DIV(index) > 0 Then
                    .ForeColor = Color.Blue : .Font = highlightFont : .Text = "PwrDwn"
                ElseIf Regs6950.PD_OUT(index) > 0 Then
                    .ForeColor = Color.MediumOrchid : .Font = highlightFont : .Text = "PD" & stringRound(Frfi(index), 5, False, True, False)
                Else
                    If oobTest(Frfi(index), 0.01, FpeclMax) Then .ForeColor = Color.Red : .Font = highlightFont Else .ForeColor = Color.Black : .Font = normalFont
                End If
            End With
        Next

        'Fclk/R is Fref internally called Fpfd but shown as FclkR box
        FpfdTextBox.Text = selectUnits(Fpfd, 4, fText)
        FpfdLabel.Text = fText

        ' The range test uses Fpfd in MHz, so it has to run before the kHz scaling below. For
        ' example, 0.5 MHz is tested as 0.5 and then shown as 500.000 kHz.
        If oobTest(Fpfd, Val(My.Resources.FpfdMin), Val(My.Resources.FpfdMax)) Then FpfdTextBox.ForeColor = Color.Red : FpfdTextBox.Font = highlightFont Else FpfdTextBox.ForeColor = Color.Black : FpfdTextBox.Font = normalFont

        If Fpfd < 1 Then
            Fpfd = Fpfd * 1000
            FpfdLabel.Text = "kHz"
        Else
            FpfdLabel.Text = "MHz"
        End If
        FpfdTextBox.Text = Format(Math.Round(Fpfd, 3), "##0.000")

    End Sub


    'FILTER
    Private Sub FILTRBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles FILTRBox.CheckedChanged
        'check box to select filter resistor R3

        If SuspendEvents Then Exit Sub

        With Regs6950
            .AutoWrite = writePart
            .FILTR = -FILTRBox.Checked
            If writePart Then
                updateCommBox()
            End If
        End With
    End Sub

    Private Sub updateFILTRBox(ByVal readPart As Boolean)
        'check box to select filter resistor R3

        With Regs6950
            .AutoRead = readPart
            FILTRBox.Checked = -.FILTR
        End With
    End Sub

    Private Sub FILTVBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles FILTVBox.CheckedChanged
        'check box to select filter capacitor C3.

        If SuspendEvents Then Exit Sub

        With Regs6950
            .AutoWrite = writePart
            .FILTV = -FILTVBox.Checked
            If writePart Then
                updateCommBox()
            End If
        End With
    End Sub

    Private Sub updateFILTVBox(ByVal readPart As Boolean)
        'check box to select filter capacitor C3.

        With Regs6950
            .AutoRead = readPart
            FILTVBox.Checked = -.FILTV
        End With
    End Sub

    'SYNC_ENx

    Private Sub SYNC_ENxBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True, Optional ByVal sendIndex As Short = 0) Handles SYNC_EN0Box.CheckedChanged, SYNC_EN1Box.CheckedChanged, SYNC_EN2Box.CheckedChanged, SYNC_EN3Box.CheckedChanged, SYNC_EN4Box.CheckedChanged
        'bit to enable each of the 5 synchronisation pulses SYNCx generated by Resync block
        If SuspendEvents Then Exit Sub

        ' sender is Nothing when this is called from code, and the sendIndex argument then selects
        ' the channel.
        If Not (sender Is Nothing) Then
            Dim senderCheckBox As CheckBox = DirectCast(sender, CheckBox)
            Dim CheckBoxName As String = senderCheckBox.Name
            ' The index is taken from character 8 of the check box name, so the 7-character prefix
            ' must stay that length. When sender is Nothing the caller's sendIndex is used.
            sendIndex = Val(Mid(CheckBoxName, 8, 1))
        End If

        With Regs6950
            .AutoWrite = writePart
            .SYNC_EN(sendIndex) = -SyncEnBoxes(sendIndex).Checked
            If writePart Then
                ' SYNC_EN decides whether FLDRV applies to this channel. SLVIN enablement, the M
                ' limit and DEL enablement are re-derived in that order from the stored registers.
                updateSLVINxBox(False, sendIndex)
                updateMBox(False, False, sendIndex)
                updateDELBox(False, False, sendIndex)
                updateFreqsVal()
                updateCommBox()
            End If
        End With
    End Sub

    Private Sub updateSYNC_ENxBox(ByVal readPart As Boolean, ByVal index As Short)
        'bit to enable each of the 5 synchronisation pulses SYNCx generated by Resync block
        With Regs6950
            .AutoRead = readPart
            ' SYNC_EN4 can only be changed while RDIVOUT is 0.
            If index = outputs.rdiv Then SyncEnBoxes(index).Enabled = (.RDIVOUT = 0)
            SyncEnBoxes(index).Checked = -.SYNC_EN(index)
        End With
    End Sub
    'SLVINx

    Private Sub SLVINxBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True, Optional ByVal sendIndex As Short = 0) Handles SLVIN0Box.CheckedChanged, SLVIN1Box.CheckedChanged, SLVIN2Box.CheckedChanged, SLVIN3Box.CheckedChanged, SLVIN4Box.CheckedChanged
        'bit to select internal and external synchronisation pulse for each of SYNCx (for control modes where both internal SYNCx (M1-M4) and externla pulses (FLDRVx)  available)
        'bit default value mode dependent
        If SuspendEvents Then Exit Sub

        If Not (sender Is Nothing) Then
            Dim senderCheckBox As CheckBox = DirectCast(sender, CheckBox)
            Dim CheckBoxName As String = senderCheckBox.Name
            ' The index is the character after the 5-character prefix (position 6) of the check
            ' box name.
            sendIndex = Val(Mid(CheckBoxName, 6, 1))
        End If

        With Regs6950
            .AutoWrite = writePart
            .SLVIN(sendIndex) = -SlvInBoxes(sendIndex).Checked
            If writePart Then
                updateMBox(False, False, sendIndex)
                updateDELBox(False, False, sendIndex)
                updateFreqsVal()
                updateCommBox()
            End If
        End With
    End Sub

    Private Sub updateSLVINxBox(ByVal readPart As Boolean, ByVal index As Short)
        'bit to select internal and external synchronisation pulse for each of SYNCx (for control modes where both internal SYNCx (M1-M4) and externla pulses (FLDRVx)  available)
        'bit default value mode dependent
        With Regs6950
            .AutoRead = readPart
            ' SLVIN can only be set where FLDRV is available for this channel under the current
            ' mode bits.
            SlvInBoxes(index).Enabled = dC.FLDRV_Enabled(index, .SyncMD, .SYNC_EN(index), .RDIVOUT)
            SlvInBoxes(index).Checked = -.SLVIN(index)
        End With
    End Sub


    'RDIVOUT
    Private Sub RDIVOUTBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles RDIVOUTBox.CheckedChanged
        'Selects whether RFOUT4 is software uModeController with M4 or hardware LVCMS FLDRV4 synchronisation unit and prescaler

        If SuspendEvents Then Exit Sub

        With Regs6950
            .AutoWrite = writePart
            .RDIVOUT = -RDIVOUTBox.Checked

            If writePart Then
                ' RDIVOUT changes how output 4 is driven, so every index-4 control is re-derived.
                updateSYNC_ENxBox(False, 4)
                updateSLVINxBox(False, 4)
                updateMBox(False, False, 4)
                updateDELBox(False, False, 4)
                updateCommBox()
            End If
            ' This runs even without writePart, because the output-4 frequency formula depends on
            ' RDIVOUT.
            updateFreqsVal()
            updateTabPic(False)
        End With
    End Sub

    Private Sub updateRDIVOUTBox(ByVal readPart As Boolean)
        'Selects whether RFOUT4 is software uModeController with M4 or hardware LVCMS FLDRV4 synchronisation unit and prescaler

        With Regs6950
            .AutoRead = readPart
            RDIVOUTBox.Checked = -.RDIVOUT
            updateTabPic(False)
        End With
    End Sub

    'PD_DIVx
    Private Sub PD_DIVxBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True, Optional ByVal sendIndex As Short = 0) Handles PD_DIV0Box.CheckedChanged, PD_DIV1Box.CheckedChanged, PD_DIV2Box.CheckedChanged, PD_DIV3Box.CheckedChanged, PD_DIV4Box.CheckedChanged
        'Bit to power down individual VCO/i outputs and associated DIV/i
        If SuspendEvents Then Exit Sub

        If Not (sender Is Nothing) Then
            Dim senderCheckBox As CheckBox = DirectCast(sender, CheckBox)
            Dim CheckBoxName As String = senderCheckBox.Name
            ' The index is at character 7 of the check box name, after the 6-character prefix.
            sendIndex = Val(Mid(CheckBoxName, 7, 1))
        End If

        With Regs6950
            .AutoWrite = writePart
            .PD_DIV(sendIndex) = -PD_DivBoxes(sendIndex).Checked
            ' The frequency display is refreshed even without writePart, so the power-down marking
            ' follows the box.
            updateFreqsVal()
            If writePart Then
                updateCommBox()
            End If
        End With
    End Sub

    Private Sub updatePD_DIVxBox(ByVal readPart As Boolean, ByVal index As Short)
        'Bit to power down individual VCO/i outputs and associated DIV/i
        With Regs6950
            .AutoRead = readPart
            PD_DivBoxes(index).Checked = -.PD_DIV(index)
        End With
    End Sub

    'PD_OUTx
    Private Sub PD_OUTxBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True, Optional ByVal sendIndex As Short = 0) Handles PD_OUT0Box.CheckedChanged, PD_OUT1Box.CheckedChanged, PD_OUT2Box.CheckedChanged, PD_OUT3Box.CheckedChanged, PD_OUT4Box.CheckedChanged
        'Bit to power down individual RF/i outputs leaving DIV/i running.
        If SuspendEvents Then Exit Sub

        If Not (sender Is Nothing) Then
            Dim senderCheckBox As CheckBox = DirectCast(sender, CheckBox)
            Dim CheckBoxName As String = senderCheckBox.Name
            ' The index is at character 7 of the check box name, after the 6-character prefix.
            sendIndex = Val(Mid(CheckBoxName, 7, 1))
        End If

        With Regs6950
            .AutoWrite = writePart
            .PD_OUT(sendIndex) = -PD_OutBoxes(sendIndex).Checked
            ' The frequency display is refreshed even without writePart, so the "PD" marking
            ' follows the box.
            updateFreqsVal()
            If writePart Then
                updateCommBox()
            End If
        End With
    End Sub

    Private Sub updatePD_OUTxBox(ByVal readPart As Boolean, ByVal index As Short)
        'Bit to power down individual RF/i outputs leaving DIV/i running.
        With Regs6950
            .AutoRead = readPart
            PD_OutBoxes(index).Checked = -.PD_OUT(index)
        End With
    End Sub

    'IBIAS
    Private Sub IBIASxBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True, Optional ByVal sendIndex As Short = 0) Handles IBIAS0Box.CheckedChanged, IBIAS1Box.CheckedChanged, IBIAS2Box.CheckedChanged, IBIAS3Box.CheckedChanged
        'bit to set reference current of LVDS/LVPECL buffers
        If SuspendEvents Then Exit Sub

        If Not (sender Is Nothing) Then
            Dim senderCheckBox As CheckBox = DirectCast(sender, CheckBox)
            Dim CheckBoxName As String = senderCheckBox.Name
            ' The index is at character 6 of the check box name, after the 5-character prefix.
            sendIndex = Val(Mid(CheckBoxName, 6, 1))
        End If
        With Regs6950
            .AutoWrite = writePart
            .IBIAS(sendIndex) = -IbiasBoxes(sendIndex).Checked
        End With
    End Sub

    Private Sub updateIBIASxBox(ByVal readPart As Boolean, ByVal index As Short)
        'bit to set reference current of LVDS/LVPECL buffers
        With Regs6950
            .AutoRead = readPart
            IbiasBoxes(index).Checked = -.IBIAS(index)
        End With
    End Sub

    'CMSINV
    Private Sub CMSINVBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CMSINVBox.CheckedChanged
        'Determines which output of RF4+/- CMOSout+/- is High at the transisition of the state machine that steers the SYNCx flip flops
        If SuspendEvents Then Exit Sub

        With Regs6950
            .AutoWrite = writePart
            .CMSINV = -CMSINVBox.Checked
        End With
    End Sub

    Private Sub updateCMSINVBox(ByVal readPart As Boolean)
        'Determines which output of RF4+/- CMOSout+/- is High at the transisition of the state machine that steers the SYNCx flip flops
        With Regs6950
            .AutoRead = readPart
            CMSINVBox.Checked = -.CMSINV
        End With
    End Sub

    'SyncMDBox 
    Private Sub SyncMDBox_SelectedIndexChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles SyncMDBox.SelectedIndexChanged
        'sets Control mode 

        If SuspendEvents Then Exit Sub

        Dim index As Byte
        With Regs6950
            .AutoWrite = writePart
            ' SelectedIndex is -1 when nothing is selected, and assigning that to a Byte throws an
            ' OverflowException.
            index = SyncMDBox.SelectedIndex
            .SyncMD = index
            If writePart Then
                ' Changing the control mode changes which FLDRV and DEL options apply on every
                ' channel, so all five channels are refreshed from the stored values without
                ' communication.
                For index = 0 To 4
                    updateSYNC_ENxBox(False, index)
                    updateSLVINxBox(False, index)
                    updateMBox(False, False, index)
                    updateDELBox(False, False, index)
                Next
                updateFreqsVal()
            End If
        End With

    End Sub

    Private Sub updateSyncMDBox(ByVal readPart As Boolean)
        'sets Control mode 
        With Regs6950
            .AutoRead = readPart
            ' SyncMD must be a valid item index of SyncMDBox, otherwise setting SelectedIndex
            ' throws.
            SyncMDBox.SelectedIndex = .SyncMD
        End With
    End Sub


    ' LVCMSBox 
    Private Sub LVCMSBox_SelectedIndexChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles LVCMSBox.SelectedIndexChanged
        'selects osc mode LVPECL/LVDS or CMOS
        If SuspendEvents Then Exit Sub

        Dim index As Byte
        With Regs6950
            .AutoWrite = writePart
            index = LVCMSBox.SelectedIndex
            .LVCMS = index
        End With
        ' LVCMS selects the frequency limit for output 4, so the display is re-tested.
        updateFreqsVal()
    End Sub

    Private Sub updateLVCMSBox(ByVal readPart As Boolean)
        'selects osc mode LVPECL/LVDS or CMOS
        With Regs6950
            .AutoRead = readPart
            ' LVCMS must be a valid item index of LVCMSBox, otherwise setting SelectedIndex
            ' throws.
            LVCMSBox.SelectedIndex = .LVCMS
        End With
    End Sub

    ' CPINV
    Private Sub CPINVBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CPINVBox.CheckedChanged
        'determines whether CFOUTX+/V- drives the dn input of the VCO control chip.
        If SuspendEvents Then Exit Sub

        With Regs6950
            .AutoWrite = writePart
            .CPinv = -CPINVBox.Checked
            If writePart Then RefreshStatButton_Click(, , True)
        End With

    End Sub

    Private Sub updateCPINVBox(ByVal readPart As Boolean)
        'determines whether CFOUTX+/V- drives the dn input of the VCO control chip.
        With Regs6950
            .AutoRead = readPart
            CPINVBox.Checked = -.CPinv
        End With
    End Sub

    ' CPWIDE
    Private Sub CPWIDEBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CPWIDEBox.CheckedChanged
        'Determines pulse width of CFOUTX+/V-
        If SuspendEvents Then Exit Sub

        With Regs6950
            .AutoWrite = writePart
            .CPwide = -CPWIDEBox.Checked
            If writePart Then RefreshStatButton_Click(, , True)
        End With


    End Sub

    Private Sub updateCPWIDEBox(ByVal readPart As Boolean)
        'Determines pulse width of CFOUTX+/V-
        With Regs6950
            .AutoRead = readPart
            CPWIDEBox.Checked = -.CPwide
        End With
    End Sub

    ' CPRST
    Private Sub CPRSTBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CPRSTBox.CheckedChanged
        'puts outputs of charge pump into high impedance state
        If SuspendEvents Then Exit Sub

        With Regs6950
            ' Clearing the box also clears its tooltip.
            If Not CPRSTBox.Checked Then ToolTipCPActive.SetToolTip(CPRSTBox, "")
            .AutoWrite = writePart
            .CPrst = -CPRSTBox.Checked
            If writePart Then RefreshStatButton_Click(, , True)
        End With
    End Sub

    Private Sub updateCPRSTBox(ByVal readPart As Boolean)
        'puts outputs of charge pump into high impedance state
        With Regs6950
            .AutoRead = readPart
            CPRSTBox.Checked = -.CPrst
            If Not CPRSTBox.Checked Then ToolTipCPActive.SetToolTip(CPRSTBox, "")
        End With
    End Sub

    ' CPUP
    Private Sub CPUPBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CPUPBox.CheckedChanged
        'Forces CFOUTX+/V+ indicating VCO needs to increase frequency.
        If SuspendEvents Then Exit Sub

        With Regs6950
            If Not CPUPBox.Checked Then ToolTipCPActive.SetToolTip(CPUPBox, "")
            .AutoWrite = writePart
            .CPup = -CPUPBox.Checked
            If writePart Then RefreshStatButton_Click(, , True)
        End With
    End Sub

    Private Sub updateCPUPBox(ByVal readPart As Boolean)
        'Forces CFOUTX+/V+ indicating VCO needs to increase frequency.
        With Regs6950
            .AutoRead = readPart
            CPUPBox.Checked = -.CPup
        End With
    End Sub

    ' CPDN
    Private Sub CPDNBox_CheckedChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CPDNBox.CheckedChanged
        'Forces CFOUTX+/V- indicating VCO needs to decrease frequency.
        If SuspendEvents Then Exit Sub

        With Regs6950
            If Not CPDNBox.Checked Then ToolTipCPActive.SetToolTip(CPDNBox, "")
            .AutoWrite = writePart
            .CPdn = -CPDNBox.Checked
            If writePart Then RefreshStatButton_Click(, , True)
        End With
    End Sub

    Private Sub updateCPDNBox(ByVal readPart As Boolean)
        'Forces CFOUTV- indicating VCO needs to decrease frequency.

        With Regs6950
            .AutoRead = readPart
            CPDNBox.Checked = -.CPdn
        End With
    End Sub

    Private Sub CPBox_SelectedIndexChanged(Optional ByVal sender As Object = Nothing, Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CPBox.SelectedIndexChanged

        'select current output values of charge pump CPOUTx+/- pulse output


        If SuspendEvents Then Exit Sub

        ' The last entry of CPList is the tri-state choice, and selecting it writes CP = 0.
        Dim MaxIndex As Byte = dC.CPList.Length - 1
        With Regs6950
            .AutoWrite = writePart
            If CPBox.SelectedIndex >= MaxIndex Then 'Tri-state input selected MaxIndex = CP length-1
                .CP = 0
            Else
                .CP = CPBox.SelectedIndex
                ' The count check makes the removal happen once only. After the first real current
                ' selection, the tri-state choice can no longer be picked.
                If CPBox.Items.Count = dC.CPList.Length Then CPBox.Items.RemoveAt(MaxIndex) 'remove 'current source input' selection option after first real selection
            End If
            If writePart Then RefreshStatButton_Click(, , True)
        End With

    End Sub

#End Region


End Class
