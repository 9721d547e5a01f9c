' Binds Form6950's CP, LK, status-pin, PD and reset controls to fields of Regs6950, and handles
' communication, adapter selection and settings files. Each control pairs a handler with an update
' routine. The handler copies the control's state into a Regs6950 field, and writePart sets
' AutoWrite first and decides whether anything is refreshed afterwards. The update routine copies
' the field back into the control after readPart sets AutoRead. The shared SuspendEvents flag is
' raised while controls are set from code, so handlers return at once instead of writing displayed
' values back. updateAllSysBoxes reads once and then refreshes every control, while
' WrAllSysButton_Click stages every field with writePart False and then sends them all in a single
' writeRegs call.
Partial Public Class Form6950
    Inherits System.Windows.Forms.Form
#Region "CP"
    ''' <summary>
    ''' Shows the CP code in CPBox; the last entry of dC.CPList stands for any code without its own
    ''' entry. With a 9-entry list knownCodes is 8, so codes 0 to 7 select their own text, and any
    ''' code from 8 up appends entry 8 if it is absent and selects index 8. A later known code
    ''' removes that appended item again, so the box holds the extra entry only while it is shown.
    ''' </summary>
    Private Sub updateCPBox(ByVal readPart As Boolean)
        Dim cpCode As Byte

        Dim knownCodes As Byte = dC.CPList.Length() - 1

        With Regs6950
            .AutoRead = readPart

            ' The field is read after AutoRead takes readPart, so the caller decides whether this
            ' read goes to the part.
            cpCode = .CP()

            'if it's a known value, select it
            If cpCode < knownCodes Then
                'if extra code in box and this code is known, remove the extra code
                If CPBox.Items.Count = dC.CPList.Length() Then CPBox.Items.RemoveAt(knownCodes)
                'select this known code
                CPBox.Text = dC.CPList(cpCode)
            Else
                'if extra code not in box and this code is unknown, add it
                If CPBox.Items.Count < dC.CPList.Length() Then CPBox.Items.Add(dC.CPList(knownCodes))
                'select extra code
                CPBox.SelectedIndex = knownCodes
            End If

        End With

    End Sub

    ''' <summary>
    ''' CInt(True) is -1 in VB, so Math.Abs turns a check into 1 and a clear into 0. AutoWrite takes
    ''' writePart before the assignment. With writePart True the status registers are then refreshed
    ''' through RefreshStatButton_Click, while the bulk write passes False so only the field is
    ''' staged.
    ''' </summary>
    Private Sub CPCHIBox_CheckedChanged(Optional ByVal sender As Object = Nothing, _
        Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CPCHIBox.CheckedChanged

        ' Update routines raise this while setting controls from code, so the handler returns
        ' instead of copying a displayed value back.
        If SuspendEvents Then Exit Sub
        With Regs6950
            .AutoWrite = writePart
            .CPchi = Math.Abs(CInt(CPCHIBox.Checked))
            'update status, check sync
            If writePart Then RefreshStatButton_Click(Nothing, Nothing)
        End With

    End Sub

    ''' <summary>
    ''' CBool maps 0 to clear and any non-zero value to checked, the reverse of the handler's 0/1
    ''' mapping.
    ''' </summary>
    Private Sub updateCPCHIBox(ByVal readPart As Boolean)
        With Regs6950
            .AutoRead = readPart
            CPCHIBox.Checked = CBool(.CPchi)
        End With
    End Sub


    Private Sub CPCLOBox_CheckedChanged(Optional ByVal sender As Object = Nothing, _
        Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CPCLOBox.CheckedChanged

        If SuspendEvents Then Exit Sub
        With Regs6950
            .AutoWrite = writePart
            .CPclo = Math.Abs(CInt(CPCLOBox.Checked))
            'update status, check sync
            If writePart Then RefreshStatButton_Click(Nothing, Nothing)
        End With

    End Sub
    Private Sub updateCPCLOBox(ByVal readPart As Boolean)

        With Regs6950
            .AutoRead = readPart
            CPCLOBox.Checked = CBool(.CPclo)
        End With

    End Sub

    Private Sub CPMIDBox_CheckedChanged(Optional ByVal sender As Object = Nothing, _
        Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles CPMIDBox.CheckedChanged

        If SuspendEvents Then Exit Sub
        With Regs6950

            ' Clearing the box also blanks its text in ToolTipCPActive, the tooltip that
            ' showCPToolTip uses for its alerts.
            If CPMIDBox.Checked = False Then _
                ToolTipCPActive.SetToolTip(CPMIDBox, "")

            .AutoWrite = writePart
            .CPmid = Math.Abs(CInt(CPMIDBox.Checked))
            'update status, check sync
            If writePart Then RefreshStatButton_Click(Nothing, Nothing)

        End With

    End Sub
    Private Sub updateCPMIDBox(ByVal readPart As Boolean)

        With Regs6950
            .AutoRead = readPart
            CPMIDBox.Checked = CBool(.CPmid)
            ' Same tooltip cleanup as the handler, so an unchecked state read from the part also
            ' drops the alert text.
            If CPMIDBox.Checked = False Then
                ToolTipCPActive.SetToolTip(CPMIDBox, "")
            End If
        End With

    End Sub


#End Region

#Region "LKEN LKCT LKWIN"
    ''' <summary>
    ''' Same pattern as the CP check boxes: stores 0 or 1 in LKEN and, with writePart True, rereads
    ''' status afterwards.
    ''' </summary>
    Private Sub LKENBox_CheckedChanged(Optional ByVal sender As Object = Nothing, _
        Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles LKENBox.CheckedChanged

        If SuspendEvents Then Exit Sub
        With Regs6950
            .AutoWrite = writePart
            .LKEN = Math.Abs(CInt(LKENBox.Checked))
            'update status, check sync
            If writePart Then RefreshStatButton_Click(Nothing, Nothing)
        End With

    End Sub

    Private Sub updateLKENBox(ByVal readPart As Boolean)
        With Regs6950
            .AutoRead = readPart
            LKENBox.Checked = CBool(.LKEN)
        End With
    End Sub


    ''' <summary>
    ''' Stores in LKWIN the index of the selected text in dC.LKWINList, found by linear search over
    ''' entries 0 to 3.
    ''' </summary>
    Private Sub LKWINBox_SelectedIndexChanged(Optional ByVal sender As Object = Nothing, _
        Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles LKWINBox.SelectedIndexChanged

        If SuspendEvents Then Exit Sub
        Dim i As Byte
        Dim str As String

        With Regs6950
            .AutoWrite = writePart

            str = LKWINBox.Text
            For i = 0 To 3
                If dC.LKWINList(i) = str Then Exit For
            Next
            .LKWIN = i
            'update status, check sync
            If writePart Then RefreshStatButton_Click(Nothing, Nothing)
        End With

    End Sub

    ''' <summary>
    ''' The inverse lookup indexes dC.LKWINList directly with LKWIN, so the stored value has to be a
    ''' valid index of that list.
    ''' </summary>
    Private Sub updateLKWINBox(ByVal readPart As Boolean)
        With Regs6950
            .AutoRead = readPart
            LKWINBox.Text = dC.LKWINList(.LKWIN)
        End With
    End Sub

    ''' <summary>
    ''' Same search as LKWINBox, over dC.LKCTList; a text that matches nothing again leaves i at 4.
    ''' </summary>
    Private Sub LKCTBox_SelectedIndexChanged(Optional ByVal sender As Object = Nothing, _
        Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles LKCTBox.SelectedIndexChanged

        If SuspendEvents Then Exit Sub
        Dim i As Byte
        Dim str As String

        With Regs6950
            .AutoWrite = writePart

            str = LKCTBox.Text
            For i = 0 To 3
                If dC.LKCTList(i) = str Then Exit For
            Next
            .LKCT = i
            'update status, check sync
            If writePart Then RefreshStatButton_Click(Nothing, Nothing)
        End With

    End Sub

    Private Sub updateLKCTBox(ByVal readPart As Boolean)
        With Regs6950
            .AutoRead = readPart
            LKCTBox.Text = dC.LKCTList(.LKCT)
        End With
    End Sub
#End Region

#Region "Stat Pin"
    ''' <summary>
    ''' Selects which status pin, 1 or 2, the INV_ST and x controls show. Val reads the leading
    ''' number of the text, so "2" gives 2.
    ''' </summary>
    Private Sub whichStatBox_SelectedIndexChanged(Optional ByVal sender As Object = Nothing, _
        Optional ByVal e As EventArgs = Nothing) Handles whichStatBox.SelectedIndexChanged
        If SuspendEvents Then Exit Sub
        whichStatPin = Val(whichStatBox.Text)
        ' The boxes are refilled with SuspendEvents raised, so their CheckedChanged handlers
        ' return instead of writing each refreshed box back through Regs6950.
        SuspendEvents = True
        updatexBoxes(False)
        updateINV_STBox(False)
        SuspendEvents = False
    End Sub

    ''' <summary>
    ''' Format with no pattern gives the plain number, so pin 1 shows as "1".
    ''' </summary>
    Private Sub updatewhichStatBox()

        whichStatBox.Text = Format(whichStatPin)

    End Sub

    ''' <summary>
    ''' Status display refreshed by RefreshStatButton_Click and updateAllSysBoxes; like the flags
    ''' below it, any non-zero field shows as checked.
    ''' </summary>
    Private Sub updateUNLOCKBox(ByVal readPart As Boolean)

        With Regs6950
            .AutoRead = readPart
            UNLOCKBox.Checked = CBool(.UNLOK)
        End With

    End Sub
    Private Sub updateNO_VCOBox(ByVal readPart As Boolean)

        With Regs6950
            .AutoRead = readPart
            NO_VCOBox.Checked = CBool(.NO_VCO)
        End With

    End Sub
    Private Sub updateNO_REFBox(ByVal readPart As Boolean)

        With Regs6950
            .AutoRead = readPart
            NO_REFBox.Checked = CBool(.NO_REF)
        End With

    End Sub

    Private Sub updateLOCKBox(ByVal readPart As Boolean)

        With Regs6950
            .AutoRead = readPart
            LOCKBox.Checked = CBool(.LOK)
        End With

    End Sub

    Private Sub updateTHIBox(ByVal readPart As Boolean)

        With Regs6950
            .AutoRead = readPart
            THIBox.Checked = CBool(.THI)
        End With

    End Sub

    Private Sub updateTLOBox(ByVal readPart As Boolean)

        With Regs6950
            .AutoRead = readPart
            TLOBox.Checked = CBool(.TLO)
        End With

    End Sub

#End Region

#Region "INV_ST"
    ''' <summary>
    ''' Writes the check into INV_ST1 or INV_ST2 according to whichStatPin; any other pin number
    ''' stores nothing. With writePart True only the matching Stat box and the comm label are
    ''' redrawn from stored values, and no status read is made.
    ''' </summary>
    Private Sub INV_STBox_CheckedChanged(Optional ByVal sender As Object = Nothing, _
        Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles INV_STBox.CheckedChanged
        If SuspendEvents Then Exit Sub
        With Regs6950
            .AutoWrite = writePart
            Select Case whichStatPin
                Case 1
                    .INV_ST1 = Math.Abs(CInt(INV_STBox.Checked))
                    If writePart Then
                        updateStat1Box(False)
                        updateCommBox()
                    End If

                Case 2
                    .INV_ST2 = Math.Abs(CInt(INV_STBox.Checked))
                    If writePart Then
                        updateStat2Box(False)
                        updateCommBox()
                    End If

            End Select
        End With

    End Sub

    ''' <summary>
    ''' Relabels the single INV_ST box for the chosen pin as well as setting its state, so one
    ''' control serves both pins.
    ''' </summary>
    Private Sub updateINV_STBox(ByVal readPart As Boolean)

        With Regs6950
            .AutoRead = readPart
            Select Case whichStatPin
                Case 1
                    INV_STBox.Text = "INV_ST1"
                    INV_STBox.Checked = CBool(.INV_ST1)
                Case 2
                    INV_STBox.Text = "INV_ST2"
                    INV_STBox.Checked = CBool(.INV_ST2)
            End Select
        End With

    End Sub
#End Region

#Region "x"
    ''' <summary>
    ''' One handler serves x0Box to x5Box. Event calls take the index from the sender's name, while
    ''' direct calls pass sender Nothing and supply sendIndex instead, as WrAllSysButton_Click does
    ''' for 0 to 5.
    ''' </summary>
    Private Sub xBox_CheckedChanged(Optional ByVal sender As Object = Nothing, _
            Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True, _
            Optional ByVal sendIndex As Int16 = 0) Handles x0Box.CheckedChanged, x1Box.CheckedChanged, x2Box.CheckedChanged, x3Box.CheckedChanged, x4Box.CheckedChanged, x5Box.CheckedChanged
        If SuspendEvents Then Exit Sub

        Dim myBox As System.Windows.Forms.CheckBox
        Dim myBoxName As String
        Dim index As Int16


        If sender IsNot Nothing Then
            myBox = sender
            myBoxName = myBox.Name
            ' The digit is the name's second character: for "x3Box" Mid gives "3" and Val gives 3.
            index = Val(Mid(myBoxName, 2, 1))
        Else
            index = sendIndex
        End If

        With Regs6950
            .AutoWrite = writePart
            ' The index picks an element of x1 for pin 1 or of x2 for pin 2; any other pin stores
            ' nothing.
            Select Case whichStatPin
                Case 1
                    ' The state is taken from xBoxes(index), not from myBox, so both call paths
                    ' read the same control array.
                    .x1(index) = Math.Abs(CInt(xBoxes(index).Checked))
                    If writePart Then
                        updateStat1Box(False)
                        updateCommBox()
                    End If

                Case 2
                    .x2(index) = Math.Abs(CInt(xBoxes(index).Checked))
                    If writePart Then
                        updateStat2Box(False)
                        updateCommBox()
                    End If

            End Select
        End With

    End Sub

    Private Sub updatexBox(ByVal readPart As Boolean, ByVal index As Int16)
        With Regs6950
            .AutoRead = readPart
            Select Case whichStatPin
                Case 1
                    xBoxes(index).Checked = CBool(.x1(index))
                Case 2
                    xBoxes(index).Checked = CBool(.x2(index))
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Refreshes all six x boxes, indexes 0 to 5, from the fields of the current pin.
    ''' </summary>
    Private Sub updatexBoxes(ByVal readPart As Boolean)
        Dim index As Int16
        For index = 0 To 5 Step 1
            updatexBox(readPart, index)
        Next
    End Sub
#End Region

#Region "Stat"
    ''' <summary>
    ''' Called after an INV_ST or x change so the stored STAT1 value is shown without reading the
    ''' part.
    ''' </summary>
    Private Sub updateStat1Box(ByVal readPart As Boolean)

        With Regs6950
            .AutoRead = readPart
            Stat1Box.Text = Format(.STAT1)
        End With

    End Sub

    Private Sub updateStat2Box(ByVal readPart As Boolean)

        With Regs6950
            .AutoRead = readPart
            Stat2Box.Text = Format(.STAT2)
        End With

    End Sub
#End Region

#Region "Power Down"
    ''' <summary>
    ''' Besides storing PDALL, this handler calls updateFreqsVal whatever writePart is, which the
    ''' other power-down handlers do not do.
    ''' </summary>
    Private Sub PDALLBox_CheckedChanged(Optional ByVal sender As Object = Nothing, _
        Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles PDALLBox.CheckedChanged

        If SuspendEvents Then Exit Sub
        With Regs6950
            ' Unchecking clears the alert text that showCPToolTip placed on PowerGroupBox. PDPLL
            ' and PDVCOAC clear the same group box, while PDREFAC clears its own box.
            If PDALLBox.Checked = False Then _
                ToolTipCPActive.SetToolTip(PowerGroupBox, "")

            .AutoWrite = writePart
            .PDALL = Math.Abs(CInt(PDALLBox.Checked))
            updateFreqsVal()
            'update status, check sync
            If writePart Then RefreshStatButton_Click(Nothing, Nothing)

        End With

    End Sub

    Private Sub updatePDALLBox(ByVal readPart As Boolean)
        With Regs6950
            .AutoRead = readPart
            PDALLBox.Checked = CBool(.PDALL)
        End With

    End Sub

    Private Sub PDPLLBox_CheckedChanged(Optional ByVal sender As Object = Nothing, _
        Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles PDPLLBox.CheckedChanged

        If SuspendEvents Then Exit Sub
        With Regs6950
            If PDPLLBox.Checked = False Then _
                ToolTipCPActive.SetToolTip(PowerGroupBox, "")

            .AutoWrite = writePart
            .PDPLL = Math.Abs(CInt(PDPLLBox.Checked))
            'update status, check sync
            If writePart Then RefreshStatButton_Click(Nothing, Nothing)

        End With

    End Sub

    Private Sub updatePDPLLBox(ByVal readPart As Boolean)

        With Regs6950
            .AutoRead = readPart
            PDPLLBox.Checked = CBool(.PDPLL)
        End With

    End Sub



    Private Sub PDVCOACBox_CheckedChanged(Optional ByVal sender As Object = Nothing, _
        Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles PDVCOACBox.CheckedChanged

        If SuspendEvents Then Exit Sub
        With Regs6950

            If PDVCOACBox.Checked = False Then _
                ToolTipCPActive.SetToolTip(PowerGroupBox, "")

            .AutoWrite = writePart
            .PDVCOAC = Math.Abs(CInt(PDVCOACBox.Checked))
            'update status, check sync
            If writePart Then RefreshStatButton_Click(Nothing, Nothing)

        End With

    End Sub

    Private Sub updatePDVCOACBox(ByVal readPart As Boolean)

        With Regs6950
            .AutoRead = readPart
            PDVCOACBox.Checked = CBool(.PDVCOAC)
        End With

    End Sub


    Private Sub PDREFACBox_CheckedChanged(Optional ByVal sender As Object = Nothing, _
        Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles PDREFACBox.CheckedChanged

        If SuspendEvents Then Exit Sub
        With Regs6950

            If PDREFACBox.Checked = False Then _
                ToolTipCPActive.SetToolTip(PDREFACBox, "")

            .AutoWrite = writePart
            .PDREFAC = Math.Abs(CInt(PDREFACBox.Checked))
            'update status, check sync
            If writePart Then RefreshStatButton_Click(Nothing, Nothing)

        End With

    End Sub

    Private Sub updatePDREFACBox(ByVal readPart As Boolean)

        With Regs6950
            .AutoRead = readPart
            PDREFACBox.Checked = CBool(.PDREFAC)
        End With

    End Sub
#End Region

#Region "RES6950"
    ''' <summary>
    ''' With writePart True, the whole tab is reread through updateAllSysBoxes(True) instead of only
    ''' the status registers, and the status line reports the reset. With writePart False, as in
    ''' WrAllSysButton_Click, only the field is staged.
    ''' </summary>
    Private Sub RES6950Box_CheckedChanged(Optional ByVal sender As Object = Nothing, _
        Optional ByVal e As EventArgs = Nothing, Optional ByVal writePart As Boolean = True) Handles RES6950Box.CheckedChanged

        If SuspendEvents Then Exit Sub

        With Regs6950
            .AutoWrite = writePart
            .RES6950 = Math.Abs(CInt(RES6950Box.Checked))

            'update status, check sync
            If writePart Then
                updateAllSysBoxes(True)
                ToolStripStatusText.Text = "RESET Written... Values Updated..."
            End If
        End With

    End Sub

    Private Sub updateRES6950Box(ByVal readPart As Boolean)

        With Regs6950
            .AutoRead = readPart
            RES6950Box.Checked = CBool(.RES6950)
        End With

    End Sub
#End Region

    ''' <summary>
    ''' When settings.EnAlerts is on, shows an alert balloon for each set CPmid, CPrst, CPup, CPdn,
    ''' RESET_N and RESET_R bit, and one for PDALL or PDPLL. Balloons appear in that fixed order,
    ''' with a 400 ms pause only when another balloon follows. Each flag that is clear has its alert
    ''' text removed, and with none set the tooltip component is deactivated.
    ''' </summary>
    Private Sub showCPToolTip(Optional ByVal readPart As Boolean = False)

        If settings.EnAlerts = False Then Exit Sub

        Dim activateThisBox As Boolean
        Dim cpAny As Boolean
        Dim rst, mid As Boolean
        Dim up, dn As Boolean
        Dim pdAny, pdPll As Boolean
        Dim resetR, resetN As Boolean
        Dim resAny As Boolean
        Dim str As String

        With Regs6950

            ' AutoRead is set once for the whole With block, so all eight fields are read under
            ' the same mode.
            .AutoRead = readPart

            rst = CBool(.CPrst)
            mid = CBool(.CPmid)
            up = CBool(.CPup)
            dn = CBool(.CPdn)
            pdAny = CBool(.PDALL)
            pdPll = CBool(.PDPLL)

            resetN = CBool(.RESET_N)
            resetR = CBool(.RESET_R)

        End With

        cpAny = mid Or rst Or up Or dn
        ' pdAny starts as PDALL alone and from here means that either PDALL or PDPLL is set.
        pdAny = pdAny Or pdPll
        resAny = resetN Or resetR

        ' A single flag in any of the three groups is enough to activate the alert tooltip.
        activateThisBox = cpAny Or pdAny Or resAny

        If activateThisBox Then
            ToolTipCPActive.Active = True

            ' For example, with CPmid and PDALL set, the CPmid balloon shows for 5000 ms and the
            ' pause runs because pdAny is True. The CPrst, CPup, CPdn and reset boxes are then
            ' blanked, and the power group balloon follows for 5000 ms.
            If mid Then
                ' The text comes from ToolTipCP, the ordinary hover tooltip of the same control,
                ' so the alert repeats that text.
                str = ToolTipCP.GetToolTip(CPMIDBox)
                ' Offsets 20 and -100 place this balloon right of and above the box; the later
                ' balloons use -85.
                ToolTipCPActive.Show(str, CPMIDBox, 20, -100, 5000)
                If rst Or up Or dn Or pdAny Or resAny Then
                    Threading.Thread.Sleep(400)
                End If
            Else
                ToolTipCPActive.SetToolTip(CPMIDBox, "")
            End If

            If rst Then
                str = ToolTipCP.GetToolTip(CPRSTBox)
                ToolTipCPActive.Show(str, CPRSTBox, 20, -85, 4000)
                If up Or dn Or pdAny Or resAny Then
                    Threading.Thread.Sleep(400)
                End If
            Else
                ToolTipCPActive.SetToolTip(CPRSTBox, "")
            End If

            If up Then
                str = ToolTipCP.GetToolTip(CPUPBox)
                ToolTipCPActive.Show(str, CPUPBox, 20, -85, 4000)
                If dn Or pdAny Or resAny Then
                    Threading.Thread.Sleep(400)
                End If
            Else
                ToolTipCPActive.SetToolTip(CPUPBox, "")
            End If

            If dn Then
                str = ToolTipCP.GetToolTip(CPDNBox)
                ToolTipCPActive.Show(str, CPDNBox, 20, -85, 4000)
                If pdAny Or resAny Then
                    Threading.Thread.Sleep(400)
                End If
            Else
                ToolTipCPActive.SetToolTip(CPDNBox, "")
            End If

            If resetN Then
                str = ToolTipCP.GetToolTip(RESET_NBox)
                ToolTipCPActive.Show(str, RESET_NBox, 20, -85, 4000)
                ' The test leaves out rst, up and dn because their balloons came earlier in the
                ' order.
                If pdAny Or resetR Then
                    Threading.Thread.Sleep(400)
                End If
            Else
                ToolTipCPActive.SetToolTip(RESET_NBox, "")
            End If

            If resetR Then
                str = ToolTipCP.GetToolTip(RESET_RBox)
                ToolTipCPActive.Show(str, RESET_RBox, 20, -85, 4000)
                If pdAny Then
                    Threading.Thread.Sleep(400)
                End If
            Else
                ToolTipCPActive.SetToolTip(RESET_RBox, "")
            End If

            If pdAny Then
                str = ToolTipCP.GetToolTip(PowerGroupBox)
                ToolTipCPActive.Show(str, PowerGroupBox, 20, -85, 5000)
            Else
                ToolTipCPActive.SetToolTip(PowerGroupBox, "")
            End If
        Else
            ToolTipCPActive.Active = False
        End If

    End Sub

    ''' <summary>
    ''' The part label shows dC.PARTID only when PART equals dC.PARTNUM; any other code shows
    ''' "(unknown)".
    ''' </summary>
    Private Sub updatePartBox(ByVal readPart As Boolean)
        Dim partCode As Int16
        With Regs6950
            .AutoRead = readPart
            partCode = .PART
            If partCode = dC.PARTNUM Then
                ToolStripPartLabel.Text = dC.PARTID
            Else
                ToolStripPartLabel.Text = "(unknown)"
            End If
        End With

    End Sub

    ''' <summary>
    ''' Text and colour follow Regs6950.EnComm; the padding keeps both texts 15 characters wide, so
    ''' the status strip does not shift when the state changes.
    ''' </summary>
    Private Sub updateCommBox()
        With ToolStripCommLabel
            If Regs6950.EnComm Then
                .Text = " Comm Enabled  "
                .ForeColor = Color.Green
            Else
                .Text = " Comm Disabled "
                .ForeColor = Color.Red
            End If
        End With
    End Sub

    ''' <summary>
    ''' Each time the menu opens, adapters are searched again with find590 and the list is rebuilt
    ''' inside SuspendLayout. With badDLL set, nothing is searched and the menu keeps its old items.
    ''' </summary>
    Private Sub ToolStrip590DropDown_DropDownOpening(ByVal sender As Object, _
                                                     ByVal e As System.EventArgs) _
                                                     Handles ToolStrip590DropDown.DropDownOpening
        If badDLL Then Exit Sub

        Me.SuspendLayout()
        Regs6950.find590()
        updateDC590Box()
        Me.ResumeLayout()

    End Sub

    ''' <summary>
    ''' Items 0 to 3 set addr590 to their own index directly; updateDC590Box then moves the check
    ''' mark.
    ''' </summary>
    Private Sub DC590MenuItem0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
           Handles DC590MenuItem0.Click
        Regs6950.addr590 = 0
        updateDC590Box()
    End Sub

    Private Sub DC590MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles DC590MenuItem1.Click
        Regs6950.addr590 = 1
        updateDC590Box()
    End Sub

    Private Sub DC590MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles DC590MenuItem2.Click
        Regs6950.addr590 = 2
        updateDC590Box()
    End Sub

    Private Sub DC590MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles DC590MenuItem3.Click
        Regs6950.addr590 = 3
        updateDC590Box()
    End Sub

    ''' <summary>
    ''' Checks the item whose index equals addr590 and shows items below count590 with the
    ''' default-indexed Regs6950(i) and SN590(i), padded or cut to 8 characters by LSet. Str adds a
    ''' leading space to positive numbers, so index 0 reads " 1) ". Past count590, item 0 stays and
    ''' reads "(none found)", while later items are hidden.
    ''' </summary>
    Private Sub updateDC590Box()
        Dim i As Integer
        Dim mi As ToolStripMenuItem

        For i = 0 To DC590MenuBoxes.Count - 1 Step 1
            mi = DC590MenuBoxes(i)
            mi.Checked = (Regs6950.addr590 = i)
            If Regs6950.count590 > i Then
                mi.Visible = True
                mi.Text = Str(i + 1) & ") " & Regs6950(i) & " (" & _
                            LSet(Regs6950.SN590(i), 8) & ")"

            Else
                If i = 0 Then
                    mi.Text = "(none found)"
                Else
                    mi.Visible = False
                End If
            End If
        Next i
    End Sub


#Region "Tab Update Other"

    Private Sub RdAllSysButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles RdAllSysButton.Click
        updateAllSysBoxes(True)
        ToolStripStatusText.Text = "Values Updated..."
    End Sub

    ''' <summary>
    ''' Reads the part once when readPart is True, then refreshes every control of the tab with
    ''' readPart False, so AutoRead stays False for the rest of the pass. SuspendEvents is held for
    ''' the whole pass, so setting Checked, Text or SelectedIndex triggers no write-back. The flag
    ''' is lowered at the end whatever it was before.
    ''' </summary>
    Private Sub updateAllSysBoxes(ByVal readPart As Boolean)
        Dim i As Int16
        SuspendEvents = True
        Me.SuspendLayout()
        If readPart Then _
            Regs6950.readRegs(0, 22, False, True)

        updatePartBox(False)
        updateRDIVOUTBox(False)
        updateCommBox()
        updateNTextBox(False, False, 0)
        updateRESET_NBox(False)
        updateRefTextBox(False)
        updateRTextBox(False, False, 0)
        updateRESET_RBox(False)
        updateSyncMDBox(False)

        ' These loop bounds, 0 to 4 and 0 to 3, match the staging loops in WrAllSysButton_Click.
        For i = 0 To 4 Step 1
            updateSYNC_ENxBox(False, i)
            updateSLVINxBox(False, i)
            updatePD_DIVxBox(False, i)
            updatePD_OUTxBox(False, i)
            updateMBox(False, False, i, 0)
            updateDELBox(False, False, i, 0)
        Next

        For i = 0 To 3 Step 1
            updateIBIASxBox(False, i)
        Next

        updateCMSINVBox(False)
        updateCPBox(False)
        updateCPCHIBox(False)
        updateCPCLOBox(False)
        updateCPDNBox(False)
        updateCPINVBox(False)
        updateCPMIDBox(False)
        updateCPRSTBox(False)
        updateCPUPBox(False)
        updateCPWIDEBox(False)
        updateFILTRBox(False)
        updateFILTVBox(False)
        updateINV_STBox(False)
        updateLKCTBox(False)
        updateLKENBox(False)
        updateLKWINBox(False)
        updateLOCKBox(False)
        updateLVCMSBox(False)
        updateNO_REFBox(False)
        updateNO_VCOBox(False)
        updateTHIBox(False)
        updateTLOBox(False)
        ' The pin number is shown before the INV_ST and x boxes are filled. With SuspendEvents
        ' raised its change handler does not run, so those boxes are filled by their own calls
        ' here.
        updatewhichStatBox()
        updateStat1Box(False)
        updateStat2Box(False)
        updatePDALLBox(False)
        updatePDPLLBox(False)
        updatePDREFACBox(False)
        updatePDVCOACBox(False)
        updateRES6950Box(False)
        updateUNLOCKBox(False)
        updatexBoxes(False)
        updateFreqsVal()
        Me.ResumeLayout()
        SuspendEvents = False

    End Sub

    ''' <summary>
    ''' Stages every control into Regs6950 by calling each handler with writePart False, so each
    ''' sets AutoWrite False and skips its own refresh. The handlers return early when SuspendEvents
    ''' is set, so this relies on the flag being False on entry. One writeRegs call with 1 and 21
    ''' then sends the staged values, and status is reread, the comm label refreshed and alerts
    ''' shown.
    ''' </summary>
    Private Sub WrAllSysButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles WrAllSysButton.Click
        Dim i As Int16
        Me.SuspendLayout()
        ' Rewriting the pin number first keeps whichStatBox in step with whichStatPin, which
        ' decides whether INV_ST and x stage into pin 1 or pin 2 fields.
        updatewhichStatBox()
        RDIVOUTBox_CheckedChanged(Nothing, Nothing, False)
        updateRTextBox(True, False, 0)
        RESET_RBox_CheckedChanged(Nothing, Nothing, False)
        updateNTextBox(True, False, 0)
        RESET_NBox_CheckedChanged(Nothing, Nothing, False)
        SyncMDBox_SelectedIndexChanged(Nothing, Nothing, False)
        For i = 0 To 4 Step 1
            SYNC_ENxBox_CheckedChanged(Nothing, Nothing, False, i)
            SLVINxBox_CheckedChanged(Nothing, Nothing, False, i)
            PD_DIVxBox_CheckedChanged(Nothing, Nothing, False, i)
            PD_OUTxBox_CheckedChanged(Nothing, Nothing, False, i)
            updateMBox(True, False, i, 0)
            updateDELBox(True, False, i, 0)
        Next
        For i = 0 To 3 Step 1
            IBIASxBox_CheckedChanged(Nothing, Nothing, False, i)
        Next
        CMSINVBox_CheckedChanged(Nothing, Nothing, False)

        CPBox_SelectedIndexChanged(Nothing, Nothing, False)
        CPCHIBox_CheckedChanged(Nothing, Nothing, False)
        CPCLOBox_CheckedChanged(Nothing, Nothing, False)
        CPDNBox_CheckedChanged(Nothing, Nothing, False)
        CPINVBox_CheckedChanged(Nothing, Nothing, False)
        CPMIDBox_CheckedChanged(Nothing, Nothing, False)
        CPRSTBox_CheckedChanged(Nothing, Nothing, False)
        CPUPBox_CheckedChanged(Nothing, Nothing, False)
        CPWIDEBox_CheckedChanged(Nothing, Nothing, False)
        FILTRBox_CheckedChanged(Nothing, Nothing, False)
        FILTVBox_CheckedChanged(Nothing, Nothing, False)
        INV_STBox_CheckedChanged(Nothing, Nothing, False)
        LKCTBox_SelectedIndexChanged(Nothing, Nothing, False)
        LKENBox_CheckedChanged(Nothing, Nothing, False)
        LKWINBox_SelectedIndexChanged(Nothing, Nothing, False)
        LVCMSBox_SelectedIndexChanged(Nothing, Nothing, False)
        PDALLBox_CheckedChanged(Nothing, Nothing, False)
        PDREFACBox_CheckedChanged(Nothing, Nothing, False)
        PDVCOACBox_CheckedChanged(Nothing, Nothing, False)
        PDPLLBox_CheckedChanged(Nothing, Nothing, False)
        ' With writePart False this handler only stages RES6950 and does not trigger the full
        ' reread it performs on a user click.
        RES6950Box_CheckedChanged(Nothing, Nothing, False)
        For i = 0 To 5 Step 1
            xBox_CheckedChanged(Nothing, Nothing, False, i)
        Next
        Regs6950.writeRegs(1, 21, False, True)

        ' With all arguments at their defaults, readPart is True, so the status registers are read
        ' back after the write.
        RefreshStatButton_Click()
        updateCommBox()

        Me.ResumeLayout()
        showCPToolTip()
        SuspendEvents = False
        ToolStripStatusText.Text = "Values Written..."
    End Sub

    ''' <summary>
    ''' isPicRDIVOUT remembers which line shape is showing, so Show and Hide run only when RDIVOUT
    ''' changes; values other than 0 and 1 leave the picture as it is.
    ''' </summary>
    Private Sub updateTabPic(ByVal readPart As Boolean)
        With Regs6950
            .AutoRead = readPart
            Select Case .RDIVOUT
                Case 1
                    If isPicRDIVOUT = False Then
                        RDIVOUTLineShape.Show()
                        NoRDIVOUTLineShape.Hide()
                        isPicRDIVOUT = True
                    End If
                Case 0
                    If isPicRDIVOUT = True Then
                        RDIVOUTLineShape.Hide()
                        NoRDIVOUTLineShape.Show()
                        isPicRDIVOUT = False
                    End If
            End Select
        End With
    End Sub
    ' The tab page last entered. Mono raises a page's Enter at every focus change inside it, so
    ' each handler below does its work only when its page is entered after another.
    Private enteredPage As TabPage

    ''' <summary>
    ''' Each tab rereads its values through its updateAll routine with readPart True on entry. The
    ''' enteredPage guard turns repeated Enter events on the same page into a single refresh.
    ''' </summary>
    Private Sub RegisterTabPage_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
                                                             Handles RegisterTabPage.Enter
        If enteredPage Is RegisterTabPage Then Exit Sub
        enteredPage = RegisterTabPage

        updateAllRegBoxes(True)

    End Sub

    Private Sub SystemTabPage_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
                                                            Handles SystemTabPage.Enter
        If enteredPage Is SystemTabPage Then Exit Sub
        enteredPage = SystemTabPage

        updateAllSysBoxes(True)

        ' Form.ActiveForm is Nothing when no form of the application is active; in that case the
        ' form activates itself after the refresh.
        If ActiveForm Is Nothing Then
            Me.Activate()
        End If
    End Sub

    Private Sub LoopTabPage_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
                                                          Handles LoopTabPage.Enter
        If enteredPage Is LoopTabPage Then Exit Sub
        enteredPage = LoopTabPage
        updateAllLoopBoxes(True)
    End Sub
#End Region

#Region "Status Buttons"

    ''' <summary>
    ''' When readPart is True, reads status with readRegs(0, 2, ...) and refreshes the comm label,
    ''' then redraws both Stat values and the status flags. SuspendEvents is raised meanwhile and
    ''' set False at the end regardless of its value on entry. The CP, LK and PD handlers call this
    ''' after each single write.
    ''' </summary>
    Private Sub RefreshStatButton_Click(Optional ByVal sender As Object = Nothing, _
            Optional ByVal e As EventArgs = Nothing, _
            Optional ByVal readPart As Boolean = True) Handles RefreshStatButton.Click
        SuspendEvents = True

        'get status ...status pins on 6950 are level shifted (active low)...
        'invert boxes are just to show what logical sense the status pin is set to

        If readPart Then
            Regs6950.readRegs(0, 2, False, True)
            updateCommBox()
        End If
        updateStat1Box(False)
        updateStat2Box(False)
        updateNO_VCOBox(False)
        updateNO_REFBox(False)
        updateUNLOCKBox(False)
        updateLOCKBox(False)
        updateTHIBox(False)
        updateTLOBox(False)

        SuspendEvents = False
        ToolStripStatusText.Text = "Status Updated..."

    End Sub

#End Region

    ''' <summary>
    ''' Returns bit number bit (0 is least significant) of srcByte by shifting it to the top of the
    ''' byte, which drops the higher bits, and then down to bit 0. For 36, which is 00100100, bit 2
    ''' gives 36 &lt;&lt; 5 = 10000000 in a Byte and &gt;&gt; 7 = 1, so True. Bit 3 gives 01000000
    ''' and then 0, so False.
    ''' </summary>
    Private Function getBit(ByVal srcByte As Byte, ByVal bit As Byte) As Boolean
        srcByte = srcByte << (7 - bit)
        srcByte = srcByte >> 7
        Return (srcByte = 1)

    End Function

    ''' <summary>
    ''' Toggles EnComm, then updates both the menu checks and the label so they agree with the new
    ''' state.
    ''' </summary>
    Private Sub ToolStripCommLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles ToolStripCommLabel.Click
        With Regs6950

            .EnComm = Not .EnComm
            updateEnCommMenu()
            updateCommBox()

        End With
    End Sub
    Private Sub EnableToolStripMenuItem_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles EnableToolStripMenuItem.Click
        Regs6950.EnComm = True
        updateEnCommMenu()
        updateCommBox()
    End Sub
    Private Sub DisableToolStripMenuItem_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles DisableToolStripMenuItem.Click
        Regs6950.EnComm = False
        updateEnCommMenu()
        updateCommBox()
    End Sub
    ''' <summary>
    ''' Enable and Disable are set as a pair from EnComm, so exactly one of them is checked.
    ''' </summary>
    Private Sub updateEnCommMenu()
        With Regs6950

            EnableToolStripMenuItem.Checked = .EnComm
            DisableToolStripMenuItem.Checked = Not .EnComm

        End With
    End Sub

    ''' <summary>
    ''' Opening the Communication menu refreshes its checks from EnComm before they are seen.
    ''' </summary>
    Private Sub CommunicationToolStripMenuItem_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles CommunicationToolStripMenuItem.Click
        updateEnCommMenu()
    End Sub

    ''' <summary>
    ''' Refreshes only the tab currently selected, using stored values without reading the part; an
    ''' index outside 0 to 2 refreshes nothing.
    ''' </summary>
    Private Sub updatePartChange()
        'this sub resets everything after the part is changed
        Select Case MainTabControl.SelectedIndex
            Case 0  'system tab

                updateAllSysBoxes(False)

            Case 1  'freq tab

                updateAllLoopBoxes(False)

            Case 2  'register tab

                updateAllRegBoxes(False)

        End Select

    End Sub

    ''' <summary>
    ''' Saves settings and the Regs6950 values to the file the dialog confirmed.
    ''' </summary>
    Private Sub SaveFileDialog1_FileOk(ByVal sender As System.Object, _
        ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        With Me
            saveSettingsToFile(SaveFileDialog1, .settings, Regs6950)
        End With
    End Sub

    ''' <summary>
    ''' Public with optional arguments so it can be called directly with fileNameStr to load a file
    ''' without the dialog. An empty name keeps the dialog's own FileName.
    ''' </summary>
    Public Sub OpenFileDialog1_FileOk(Optional ByVal sender As Object = Nothing, _
            Optional ByVal e As System.ComponentModel.CancelEventArgs = Nothing, _
            Optional ByVal fileNameStr As String = "") Handles OpenFileDialog1.FileOk
        If fileNameStr <> "" Then OpenFileDialog1.FileName = fileNameStr
        With Me
            loadSettingsFromFile(OpenFileDialog1, .settings, Regs6950)
        End With
        updateRecBWMenu()
        updateEnAlertsMenu()
        ' Controls are refreshed from the loaded values first. writeRegs with 1 and 21, the same
        ' arguments WrAllSysButton_Click uses, then sends them, and the comm label is updated.
        updatePartChange()
        With Regs6950
            .writeRegs(1, 21, False, True)
            updateCommBox()
        End With

    End Sub


    ''' <summary>
    ''' Only the dialog is shown here; the file is written in SaveFileDialog1_FileOk once the user
    ''' confirms a name.
    ''' </summary>
    Private Sub SaveSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveSettingsToolStripMenuItem.Click
        SaveFileDialog1.ShowDialog()
    End Sub
End Class
