' Manages the register tab: it mirrors the part's 23 registers (0 to 0x16), held in Regs6950, as
' one text box per register plus eight coloured bit boxes per register, and moves values between
' the boxes, the regs cache and the part. initVars fills the control lists, and the rest of the
' code uses their positions as register and bit indices, so the add order is a contract. Reads go
' through updateRegBox, which can fetch from the part and then redraws text and bits. Writes go
' through writeFromRegBox, which parses, clamps, stores and sends, then redraws from the cache.
' The same parsing and rounding helpers also serve the reference-frequency and R boxes, and the
' Hex/Dec, reference, R and RESET_R handlers return early while SuspendEvents is set so that bulk
' updates do not trigger writes.
Imports System.Math

Partial Public Class Form6950
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Must run before any handler that indexes regBoxes, bitBoxes or the other lists, since they
    ''' stay empty until here. Each list is filled with Add, so running it a second time would
    ''' append a second set of controls after the first.
    ''' </summary>
    Private Sub initVars()

        ' hexView records the base the register boxes are drawn in; the Hex/Dec handlers compare
        ' the buttons against it so they redraw only when the base really changes.
        hexView = True
        hiddenHexView = True
        isBode = False
        ' The box-pressed flags start False, so leaving the R box before any key is typed does not
        ' commit it; see RTextBox_Leave.
        NBoxPress = False
        RBoxPress = False
        whichStatPin = 1  'always reads SYNC1 pin for lock status
        Dim i As Integer

        ' Items are overwritten by index rather than added, so each combo box must already hold at
        ' least as many items as the list, or the assignment throws.
        For i = 0 To dC.LKWINList.Length - 1
            LKWINBox.Items(i) = dC.LKWINList(i)
            LKWINDsgnBox.Items(i) = dC.LKWINList(i)
        Next

        For i = 0 To dC.LKCTList.Length - 1
            LKCTBox.Items(i) = dC.LKCTList(i)
        Next

        For i = 0 To dC.CPList.Length - 2
            CPBox.Items(i) = dC.CPList(i)
            IcpDsgnBox.Items(i) = dC.CPList(i)
        Next

        initConstSettings(settings)
        initVarSettings(settings, dC)

        ' The index in regBoxes equals the register number: TBR0 is register 0 and TBR16 is
        ' register 0x16 (22). updateRegBox and writeFromRegBox index the list with the register
        ' number directly.
        With regBoxes
            .Add(TBR0)
            .Add(TBR1)
            .Add(TBR2)
            .Add(TBR3)
            .Add(TBR4)
            .Add(TBR5)
            .Add(TBR6)
            .Add(TBR7)
            .Add(TBR8)
            .Add(TBR9)
            .Add(TBRA)
            .Add(TBRB)
            .Add(TBRC)
            .Add(TBRD)
            .Add(TBRE)
            .Add(TBRF)
            .Add(TBR10)
            .Add(TBR11)
            .Add(TBR12)
            .Add(TBR13)
            .Add(TBR14)
            .Add(TBR15)
            .Add(TBR16)
        End With

        ' Eight boxes per register, bit 0 first, so a box's index is 8*register+bit; BB0A3 lands
        ' at 8*10+3 = 83, the same index updateBitBox computes.
        With bitBoxes
            .Add(BB000)
            .Add(BB001)
            .Add(BB002)
            .Add(BB003)
            .Add(BB004)
            .Add(BB005)
            .Add(BB006)
            .Add(BB007)
            .Add(BB010)
            .Add(BB011)
            .Add(BB012)
            .Add(BB013)
            .Add(BB014)
            .Add(BB015)
            .Add(BB016)
            .Add(BB017)
            .Add(BB020)
            .Add(BB021)
            .Add(BB022)
            .Add(BB023)
            .Add(BB024)
            .Add(BB025)
            .Add(BB026)
            .Add(BB027)
            .Add(BB030)
            .Add(BB031)
            .Add(BB032)
            .Add(BB033)
            .Add(BB034)
            .Add(BB035)
            .Add(BB036)
            .Add(BB037)
            .Add(BB040)
            .Add(BB041)
            .Add(BB042)
            .Add(BB043)
            .Add(BB044)
            .Add(BB045)
            .Add(BB046)
            .Add(BB047)
            .Add(BB050)
            .Add(BB051)
            .Add(BB052)
            .Add(BB053)
            .Add(BB054)
            .Add(BB055)
            .Add(BB056)
            .Add(BB057)
            .Add(BB060)
            .Add(BB061)
            .Add(BB062)
            .Add(BB063)
            .Add(BB064)
            .Add(BB065)
            .Add(BB066)
            .Add(BB067)
            .Add(BB070)
            .Add(BB071)
            .Add(BB072)
            .Add(BB073)
            .Add(BB074)
            .Add(BB075)
            .Add(BB076)
            .Add(BB077)
            .Add(BB080)
            .Add(BB081)
            .Add(BB082)
            .Add(BB083)
            .Add(BB084)
            .Add(BB085)
            .Add(BB086)
            .Add(BB087)
            .Add(BB090)
            .Add(BB091)
            .Add(BB092)
            .Add(BB093)
            .Add(BB094)
            .Add(BB095)
            .Add(BB096)
            .Add(BB097)
            .Add(BB0A0)
            .Add(BB0A1)
            .Add(BB0A2)
            .Add(BB0A3)
            .Add(BB0A4)
            .Add(BB0A5)
            .Add(BB0A6)
            .Add(BB0A7)
            .Add(BB0B0)
            .Add(BB0B1)
            .Add(BB0B2)
            .Add(BB0B3)
            .Add(BB0B4)
            .Add(BB0B5)
            .Add(BB0B6)
            .Add(BB0B7)
            .Add(BB0C0)
            .Add(BB0C1)
            .Add(BB0C2)
            .Add(BB0C3)
            .Add(BB0C4)
            .Add(BB0C5)
            .Add(BB0C6)
            .Add(BB0C7)
            .Add(BB0D0)
            .Add(BB0D1)
            .Add(BB0D2)
            .Add(BB0D3)
            .Add(BB0D4)
            .Add(BB0D5)
            .Add(BB0D6)
            .Add(BB0D7)
            .Add(BB0E0)
            .Add(BB0E1)
            .Add(BB0E2)
            .Add(BB0E3)
            .Add(BB0E4)
            .Add(BB0E5)
            .Add(BB0E6)
            .Add(BB0E7)
            .Add(BB0F0)
            .Add(BB0F1)
            .Add(BB0F2)
            .Add(BB0F3)
            .Add(BB0F4)
            .Add(BB0F5)
            .Add(BB0F6)
            .Add(BB0F7)
            .Add(BB100)
            .Add(BB101)
            .Add(BB102)
            .Add(BB103)
            .Add(BB104)
            .Add(BB105)
            .Add(BB106)
            .Add(BB107)
            .Add(BB110)
            .Add(BB111)
            .Add(BB112)
            .Add(BB113)
            .Add(BB114)
            .Add(BB115)
            .Add(BB116)
            .Add(BB117)
            .Add(BB120)
            .Add(BB121)
            .Add(BB122)
            .Add(BB123)
            .Add(BB124)
            .Add(BB125)
            .Add(BB126)
            .Add(BB127)
            .Add(BB130)
            .Add(BB131)
            .Add(BB132)
            .Add(BB133)
            .Add(BB134)
            .Add(BB135)
            .Add(BB136)
            .Add(BB137)
            .Add(BB140)
            .Add(BB141)
            .Add(BB142)
            .Add(BB143)
            .Add(BB144)
            .Add(BB145)
            .Add(BB146)
            .Add(BB147)
            .Add(BB150)
            .Add(BB151)
            .Add(BB152)
            .Add(BB153)
            .Add(BB154)
            .Add(BB155)
            .Add(BB156)
            .Add(BB157)
            .Add(BB160)
            .Add(BB161)
            .Add(BB162)
            .Add(BB163)
            .Add(BB164)
            .Add(BB165)
            .Add(BB166)
            .Add(BB167)

        End With
        ' The hidden page is taken out of the tab control at start-up, so it is not offered as a
        ' tab.
        MainTabControl.TabPages.Remove(HiddenTabPage)

        ' Code elsewhere reads these lists by position, so the add order fixes which control
        ' stands for which index; the five-entry lists all run 0 to 4 in the same order.
        With xBoxes
            .Add(x0Box)
            .Add(x1Box)
            .Add(x2Box)
            .Add(x3Box)
            .Add(x4Box)
            .Add(x5Box)
            .Add(INV_STBox)
        End With

        With SyncEnBoxes
            .Add(SYNC_EN0Box)
            .Add(SYNC_EN1Box)
            .Add(SYNC_EN2Box)
            .Add(SYNC_EN3Box)
            .Add(SYNC_EN4Box)
        End With

        With SlvInBoxes
            .Add(SLVIN0Box)
            .Add(SLVIN1Box)
            .Add(SLVIN2Box)
            .Add(SLVIN3Box)
            .Add(SLVIN4Box)
        End With

        With PD_DivBoxes
            .Add(PD_DIV0Box)
            .Add(PD_DIV1Box)
            .Add(PD_DIV2Box)
            .Add(PD_DIV3Box)
            .Add(PD_DIV4Box)
        End With

        With PD_OutBoxes
            .Add(PD_OUT0Box)
            .Add(PD_OUT1Box)
            .Add(PD_OUT2Box)
            .Add(PD_OUT3Box)
            .Add(PD_OUT4Box)
        End With

        With DELBoxes
            .Add(DEL0Box)
            .Add(DEL1Box)
            .Add(DEL2Box)
            .Add(DEL3Box)
            .Add(DEL4Box)
        End With

        With MBoxes
            .Add(M0Box)
            .Add(M1Box)
            .Add(M2Box)
            .Add(M3Box)
            .Add(M4Box)
        End With

        With IbiasBoxes
            .Add(IBIAS0Box)
            .Add(IBIAS1Box)
            .Add(IBIAS2Box)
            .Add(IBIAS3Box)
        End With

        With FrfBoxes
            .Add(PECL0TextBox)
            .Add(PECL1TextBox)
            .Add(PECL2TextBox)
            .Add(PECL3TextBox)
            .Add(LVDSTextBox)
        End With

        With SyncDsgnBoxes
            .Add(Sync0DsgnBox)
            .Add(Sync1DsgnBox)
            .Add(Sync2DsgnBox)
            .Add(Sync3DsgnBox)
            .Add(Sync4DsgnBox)
        End With

        With DELDsgnBoxes
            .Add(DEL0DsgnBox)
            .Add(DEL1DsgnBox)
            .Add(DEL2DsgnBox)
            .Add(DEL3DsgnBox)
            .Add(DEL4DsgnBox)
        End With

        With MDsgnBoxes
            .Add(M0DsgnBox)
            .Add(M1DsgnBox)
            .Add(M2DsgnBox)
            .Add(M3DsgnBox)
            .Add(M4DsgnBox)
        End With

        With MDsgnLockBoxes
            .Add(M0DsgnLockBox)
            .Add(M1DsgnLockBox)
            .Add(M2DsgnLockBox)
            .Add(M3DsgnLockBox)
            .Add(M4DsgnLockBox)
        End With

        With FoutDsgnBoxes
            .Add(F0DsgnBox)
            .Add(F1DsgnBox)
            .Add(F2DsgnBox)
            .Add(F3DsgnBox)
            .Add(F4DsgnBox)
        End With

        With FoutCalcBoxes
            .Add(Fpecl0CalcBox)
            .Add(Fpecl1CalcBox)
            .Add(Fpecl2CalcBox)
            .Add(Fpecl3CalcBox)
            .Add(FlvdscmsCalcBox)
        End With

        With DC590MenuBoxes
            .Add(DC590MenuItem0)
            .Add(DC590MenuItem1)
            .Add(DC590MenuItem2)
            .Add(DC590MenuItem3)
        End With

        With filterTypeButtons
            .Add(FilterType1Button)
            .Add(FilterType2Button)
            .Add(FilterType3Button)
            .Add(FilterType4Button)
        End With

        updateRecBWMenu()
        updateEnAlertsMenu()

        RDIVOUTLineShape.Hide()
        NoRDIVOUTLineShape.Show()

        'setup the custom printing options
        PrintDocument1.DefaultPageSettings.Margins.Left = 50
        ' Margins are in hundredths of an inch, so the left margin is half an inch and the other
        ' three a quarter inch each.
        PrintDocument1.DefaultPageSettings.Margins.Right = 25
        PrintDocument1.DefaultPageSettings.Margins.Top = 25
        PrintDocument1.DefaultPageSettings.Margins.Bottom = 25
        PrintDocument1.DefaultPageSettings.Landscape = True
        ' PrintForm1 shares the printer settings object, then gets the margins and orientation
        ' copied onto its default page settings. Those values live in
        ' PrintDocument1.DefaultPageSettings, not in PrinterSettings.
        PrintForm1.PrinterSettings = PrintDocument1.PrinterSettings
        PrintForm1.PrinterSettings.DefaultPageSettings.Margins = PrintDocument1.DefaultPageSettings.Margins
        PrintForm1.PrinterSettings.DefaultPageSettings.Landscape = PrintDocument1.DefaultPageSettings.Landscape

        'initialize the Open/Save Dialog defaults
        SaveFileDialog1.InitialDirectory = Application.StartupPath & "\Set Files"
        ' Both dialogs open in the Set Files folder beside the executable; nothing here creates
        ' that folder.
        OpenFileDialog1.InitialDirectory = Application.StartupPath & "\Set Files"

    End Sub

    ''' <summary>
    ''' Turns box text into a non-negative Integer. A leading h, x or X, or &amp;h, &amp;x or
    ''' &amp;X, is stripped and forces hex even when isHex is False, so "x1F" and "&amp;h1F" both
    ''' give 31; an upper-case H is not among the prefixes. Because hexval is ByRef, the trimmed,
    ''' stripped text is copied back to the caller's variable or property.
    ''' </summary>
    Private Function toDec(ByRef hexval As String, Optional ByVal isHex As Boolean = True) As Integer

        Dim e As String
        hexval = Trim(hexval)

        Dim StrLen As Short
        StrLen = Len(hexval)

        ' Prefixes are looked for only when the text has at least two characters.
        If StrLen > 1 Then
            e = Strings.Left(hexval, 1)
            If e = "h" Or e = "x" Or e = "X" Then
                StrLen = StrLen - 1
                hexval = Strings.Right(hexval, StrLen)
                isHex = True
            Else
                e = Strings.Left(hexval, 2)
                If e = "&h" Or e = "&x" Or e = "&X" Then
                    StrLen = StrLen - 2
                    hexval = Strings.Right(hexval, StrLen)
                    isHex = True
                End If
            End If
        End If

        If isHex Then
            ' Only the last eight hex digits are kept, so "123456789" is read as hex 23456789.
            If StrLen > 8 Then
                hexval = Strings.Right(hexval, 8)
            End If
            ' Non-hex characters or empty text make Convert.ToInt32 throw; writeFromRegBox catches it.
            toDec = Convert.ToInt32(hexval, 16)
        Else
            ' Val reads up to the first non-numeric character and empty text gives 0; the fraction
            ' is floored, so 12.7 gives 12. Values past the Integer range are held to it first, so
            ' that they reach the clamp below instead of overflowing CInt.
            toDec = CInt(limit(Floor(Val(hexval)), Integer.MinValue, Integer.MaxValue))
        End If

        ' Any negative result, typed or from 8-digit hex with the top bit set, is replaced by
        ' Integer.MaxValue, so callers that clamp see the maximum rather than a negative.
        If (toDec > Integer.MaxValue) Or (toDec < 0) Then
            toDec = Integer.MaxValue
        End If
    End Function

    ''' <summary>
    ''' Redraws registers startReg to stopReg from the regs cache, reading them from the part first
    ''' when readPart is True. The read result goes into status and is shown by updateCommBox before
    ''' the boxes are filled. Register numbers index regBoxes and bitBoxes directly, so they must
    ''' lie between 0 and 22.
    ''' </summary>
    Private Sub updateRegBox(ByVal startReg As Byte,
                             ByVal stopReg As Byte,
                             ByVal readPart As Boolean)

        Dim i As Byte
        Dim regVal As Integer

        With Regs6950
            If readPart Then
                status = .readRegs(startReg, stopReg, False, True)
            End If
            updateCommBox()

            For i = startReg To stopReg
                .AutoRead = False
                regVal = .regs(i)

                ' Hex has no padding, so 5 shows as "5" and 255 as "FF"; in the decimal view 255
                ' shows as "255".
                If HexButton.Checked Then
                    regBoxes.Item(i).Text = Hex(regVal)
                Else
                    regBoxes.Item(i).Text = Format(regVal, "")
                End If
                ' The bit row is repainted from the same value, so the text and the bits stay in
                ' step.
                updateBitBox(i, regVal)
            Next
        End With

    End Sub

    ''' <summary>
    ''' Parses each box in the current base, clamps it to 0..255 and stores it with regs, then
    ''' writes the whole range in one writeRegs call. It then redisplays without reading back, so
    ''' the boxes show the clamped value, e.g. 1FF shows as FF.
    ''' </summary>
    Private Sub writeFromRegBox(ByVal startReg As Byte,
                                ByVal stopReg As Byte)

        Dim i As Byte
        Dim regVal As Integer

        With Regs6950
            For i = startReg To stopReg
                .AutoWrite = False

                ' Text that is not hex, or no text, in the hex view is rejected: the register keeps
                ' its value, which the box shows again below.
                Try
                    ' In the decimal view a leading x, h or &h still makes toDec read hex, so
                    ' "x10" is stored as 16.
                    If HexButton.Checked Then
                        regVal = toDec(regBoxes.Item(i).Text, True)
                    Else
                        regVal = toDec(regBoxes.Item(i).Text, False)
                    End If
                Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is ArgumentException
                    regVal = .regs(i)
                End Try
                ' A negative entry never reaches the lower branch: toDec has already turned it
                ' into Integer.MaxValue, so it is stored as 255.
                If regVal > Byte.MaxValue Then
                    regVal = Byte.MaxValue
                ElseIf regVal < 0 Then
                    regVal = 0
                End If

                ' Every register in the range is updated in regs before any of them is sent.
                .regs(i) = regVal
            Next

            ' status holds the writeRegs result, and updateCommBox shows it before the boxes are
            ' redrawn.
            status = .writeRegs(startReg, stopReg, False, True)
            updateCommBox()

            updateRegBox(startReg, stopReg, False)

        End With

    End Sub

    ''' <summary>
    ''' Paints the eight bit boxes of one register, bit 0 first, at indices 8*reg to 8*reg+7. A set
    ''' bit gets Ivory and a clear bit BurlyWood.
    ''' </summary>
    Private Sub updateBitBox(ByVal reg As Byte,
                             ByVal byteVal As Byte)

        Dim boxNum As Integer
        Dim setBitColor As Color = Color.Ivory
        Dim clearBitColor As Color = Color.BurlyWood
        Dim i As Byte
        For i = 0 To 7
            boxNum = 8 * reg + i
            With bitBoxes.Item(boxNum)

                If (byteVal And 1) = 1 Then
                    .BackColor = setBitColor
                Else
                    .BackColor = clearBitColor
                End If
            End With
            ' byteVal is a ByVal copy, so shifting it right one place per pass brings the next bit
            ' to position 0 without touching the caller's value; 0x05 paints bits 0 and 2 Ivory
            ' and the other six BurlyWood.
            byteVal = byteVal >> 1
        Next

    End Sub

    ''' <summary>
    ''' Reads all 23 registers from the part, refreshes the part-level view, then reports in the
    ''' status bar whether communication was enabled.
    ''' </summary>
    Private Sub RdAllButton_Click(ByVal sender As System.Object,
                                  ByVal e As System.EventArgs) _
                                 Handles RdAllButton.Click

        updateAllRegBoxes(True)
        RdButtonStatusText()

    End Sub

    ''' <summary>
    ''' Refills every register box, reading the part first when readPart is True. SuspendEvents
    ''' stays raised for the whole refill so that the handlers testing it return early while boxes
    ''' change. Layout is suspended so that the redraw happens in one batch.
    ''' </summary>
    Private Sub updateAllRegBoxes(ByVal readPart As Boolean)

        SuspendEvents = True
        SuspendLayout()

        If readPart Then
            Regs6950.readRegs(0, 22, False, True)
            updateCommBox()
        End If

        updatePartBox(False)
        ' readPart is False here because any read was already done above, in one readRegs call
        ' over 0 to 22.
        updateRegBox(0, 22, False)
        ResumeLayout()
        SuspendEvents = False

    End Sub

    ''' <summary>
    ''' Writes registers 1 to 21 only; registers 0 and 22 are left out of the write.
    ''' </summary>
    Private Sub WrAllButton_Click(ByVal sender As System.Object,
                                  ByVal e As System.EventArgs) _
                                 Handles WrAllButton.Click

        writeFromRegBox(1, 21)
        WrButtonStatusText()

    End Sub

    Private Sub HexButton_CheckedChanged(ByVal sender As System.Object,
                                         ByVal e As System.EventArgs) _
                                        Handles HexButton.CheckedChanged

        If SuspendEvents Then Exit Sub
        ' Both radio buttons raise CheckedChanged on a switch, and this test passes only for the
        ' button becoming checked and only when the base differs from hexView. Switching to Dec:
        ' HexButton turns off and is ignored, then DecButton turns on while hexView is True, so
        ' hexView becomes False and all boxes redraw once.
        If (HexButton.Checked And (HexButton.Checked <> hexView)) Then

            hexView = HexButton.Checked
            ' Only the display base changes, so the cached values are redrawn without reading the
            ' part.
            updateRegBox(0, 22, False)

        End If

    End Sub

    Private Sub DecButton_CheckedChanged(ByVal sender As System.Object,
                                         ByVal e As System.EventArgs) _
                                        Handles DecButton.CheckedChanged

        If SuspendEvents Then Exit Sub
        ' Mirror of the Hex test: the redraw happens only when Dec turns on while hexView is still
        ' True.
        If (DecButton.Checked And (DecButton.Checked = hexView)) Then

            hexView = Not DecButton.Checked
            updateRegBox(0, 22, False)

        End If

    End Sub

    ''' <summary>
    ''' Toggles one bit of registers 1 to 21, working from the box name. For example, BB0A3 is
    ''' register 0x0A (10), bit 3, mask 8. The byte comes from regs and the row is redrawn
    ''' without reading the part. Renaming a box breaks this parse.
    ''' </summary>
    Private Sub BBBoxClick(ByVal sender As System.Object,
                           ByVal e As System.EventArgs) _
                          Handles BB010.Click, BB011.Click,
                                  BB012.Click, BB013.Click,
                                  BB014.Click, BB015.Click,
                                  BB016.Click, BB017.Click,
                                  BB020.Click, BB021.Click,
                                  BB022.Click, BB023.Click,
                                  BB024.Click, BB025.Click,
                                  BB026.Click, BB027.Click,
                                  BB030.Click, BB031.Click,
                                  BB032.Click, BB033.Click,
                                  BB034.Click, BB035.Click,
                                  BB036.Click, BB037.Click,
                                  BB040.Click, BB041.Click,
                                  BB042.Click, BB043.Click,
                                  BB044.Click, BB045.Click,
                                  BB046.Click, BB047.Click,
                                  BB050.Click, BB051.Click,
                                  BB052.Click, BB053.Click,
                                  BB054.Click, BB055.Click,
                                  BB056.Click, BB057.Click,
                                  BB060.Click, BB061.Click,
                                  BB062.Click, BB063.Click,
                                  BB064.Click, BB065.Click,
                                  BB066.Click, BB067.Click,
                                  BB070.Click, BB071.Click,
                                  BB072.Click, BB073.Click,
                                  BB074.Click, BB075.Click,
                                  BB076.Click, BB077.Click,
                                  BB080.Click, BB081.Click,
                                  BB082.Click, BB083.Click,
                                  BB084.Click, BB085.Click,
                                  BB086.Click, BB087.Click,
                                  BB090.Click, BB091.Click,
                                  BB092.Click, BB093.Click,
                                  BB094.Click, BB095.Click,
                                  BB096.Click, BB097.Click,
                                  BB0A0.Click, BB0A1.Click,
                                  BB0A2.Click, BB0A3.Click,
                                  BB0A4.Click, BB0A5.Click,
                                  BB0A6.Click, BB0A7.Click,
                                  BB0B0.Click, BB0B1.Click,
                                  BB0B2.Click, BB0B3.Click,
                                  BB0B4.Click, BB0B5.Click,
                                  BB0B6.Click, BB0B7.Click,
                                  BB0C0.Click, BB0C1.Click,
                                  BB0C2.Click, BB0C3.Click,
                                  BB0C4.Click, BB0C5.Click,
                                  BB0C6.Click, BB0C7.Click,
                                  BB0D0.Click, BB0D1.Click,
                                  BB0D2.Click, BB0D3.Click,
                                  BB0D4.Click, BB0D5.Click,
                                  BB0D6.Click, BB0D7.Click,
                                  BB0E0.Click, BB0E1.Click,
                                  BB0E2.Click, BB0E3.Click,
                                  BB0E4.Click, BB0E5.Click,
                                  BB0E6.Click, BB0E7.Click,
                                  BB0F0.Click, BB0F1.Click,
                                  BB0F2.Click, BB0F3.Click,
                                  BB0F4.Click, BB0F5.Click,
                                  BB0F6.Click, BB0F7.Click,
                                  BB100.Click, BB101.Click,
                                  BB102.Click, BB103.Click,
                                  BB104.Click, BB105.Click,
                                  BB106.Click, BB107.Click,
                                  BB110.Click, BB111.Click,
                                  BB112.Click, BB113.Click,
                                  BB114.Click, BB115.Click,
                                  BB116.Click, BB117.Click,
                                  BB120.Click, BB121.Click,
                                  BB122.Click, BB123.Click,
                                  BB124.Click, BB125.Click,
                                  BB126.Click, BB127.Click,
                                  BB130.Click, BB131.Click,
                                  BB132.Click, BB133.Click,
                                  BB134.Click, BB135.Click,
                                  BB136.Click, BB137.Click,
                                  BB140.Click, BB141.Click,
                                  BB142.Click, BB143.Click,
                                  BB144.Click, BB145.Click,
                                  BB146.Click, BB147.Click,
                                  BB150.Click, BB151.Click,
                                  BB152.Click, BB153.Click,
                                  BB154.Click, BB155.Click,
                                  BB156.Click, BB157.Click

        Dim b As TextBox
        b = CType(sender, TextBox)
        Dim BoxName As String = b.Name

        Dim reg As Short
        Dim bitVal As Boolean
        ' toDec reads the two name characters as hex, so "15" is register 21. The Handles list
        ' runs from BB010 to BB157, so registers 0 and 22 have no bit toggle.
        reg = toDec(Mid(BoxName, 3, 2), True)

        Dim bitNum As Short
        ' Val of the single digit gives 0 to 7, so the mask is one bit between 1 and 128; bit 3
        ' gives mask 8.
        bitNum = CInt(Val(Mid(BoxName, 5, 1)))

        Dim bitMask As Byte
        bitMask = CByte(2 ^ bitNum)

        Dim byteVal As Byte
        Dim Bit As Byte
        With Regs6950
            .AutoRead = False
            ' AutoWrite is switched on before the assignment to regs, whereas writeFromRegBox
            ' clears it and sends with writeRegs.
            .AutoWrite = True
            byteVal = .regs(reg)

            ' Bit is the current state, and bitVal is True when that bit is clear and so is to be
            ' set; each click therefore inverts the bit. With byteVal 0x20 and bit 5, Bit is 1, so
            ' the And Not branch clears it.
            Bit = (byteVal >> (bitNum And 7)) And 1
            bitVal = (Bit = 0)

            If bitVal Then
                .regs(reg) = byteVal Or bitMask
            Else
                ' Not on a Byte gives its complement, for example Not 8 is 0xF7, so only the
                ' chosen bit is cleared.
                .regs(reg) = byteVal And Not bitMask
            End If

            updateRegBox(reg, reg, False)
        End With
    End Sub

    Private Sub RdButton_Click(ByVal sender As System.Object,
                               ByVal e As System.EventArgs) _
                              Handles Rd0AButton.Click, Rd09Button.Click,
                                      Rd08Button.Click, Rd07Button.Click,
                                      Rd06Button.Click, Rd05Button.Click,
                                      Rd04Button.Click, Rd03Button.Click,
                                      Rd02Button.Click, Rd01Button.Click,
                                      Rd00Button.Click, Rd0BButton.Click,
                                      Rd0EButton.Click, Rd0DButton.Click,
                                      Rd0CButton.Click,
                                      Rd12Button.Click, Rd11Button.Click,
                                      Rd10Button.Click, Rd0FButton.Click,
                                      Rd15Button.Click, Rd14Button.Click,
                                      Rd13Button.Click

        Dim rdBtn As Button
        rdBtn = CType(sender, Button)

        Dim BoxName As String
        BoxName = rdBtn.Name

        Dim regNum As Byte
        ' Characters 3 and 4 of the button name are the register number in hex: Rd0AButton gives
        ' "0A", register 10. Rd16Button has its own handler.
        regNum = Convert.ToByte(Mid(BoxName, 3, 2), 16)

        ' readPart True reads just this one register from the part before it is drawn.
        updateRegBox(regNum, regNum, True)

        RdButtonStatusText()

    End Sub

    Private Sub WrButton_Click(ByVal sender As System.Object,
                               ByVal e As System.EventArgs) _
                              Handles Wr01Button.Click, Wr02Button.Click,
                                      Wr03Button.Click, Wr04Button.Click,
                                      Wr05Button.Click, Wr06Button.Click,
                                      Wr07Button.Click, Wr08Button.Click,
                                      Wr09Button.Click, Wr0AButton.Click,
                                      Wr0BButton.Click, Wr0CButton.Click,
                                      Wr0DButton.Click, Wr0EButton.Click,
                                      Wr0FButton.Click, Wr10Button.Click,
                                      Wr11Button.Click, Wr12Button.Click,
                                      Wr13Button.Click, Wr14Button.Click,
                                      Wr15Button.Click

        Dim wrBtn As Button
        wrBtn = CType(sender, Button)

        Dim BoxName As String
        BoxName = wrBtn.Name

        Dim regNum As Byte
        ' Same name parse as RdButton_Click: Wr15Button gives 0x15, register 21. The Handles list
        ' has no Wr00 or Wr16 button, matching WrAllButton's 1 to 21 range.
        regNum = Convert.ToByte(Mid(BoxName, 3, 2), 16)

        writeFromRegBox(regNum, regNum)
        WrButtonStatusText()

    End Sub

    ''' <summary>
    ''' Register 22 is read like the others, but it also refreshes the part box afterwards, without
    ''' reading the part again.
    ''' </summary>
    Private Sub Rd16Button_Click(ByVal sender As System.Object,
                                 ByVal e As System.EventArgs) _
                                Handles Rd16Button.Click

        With Regs6950
            .AutoRead = False
            updateRegBox(22, 22, True)
            RdButtonStatusText()
            updatePartBox(False)
        End With

    End Sub

    ''' <summary>
    ''' The message depends only on EnComm; the status returned by the write is not consulted here.
    ''' </summary>
    Private Sub WrButtonStatusText()

        Dim buttonText As String

        If Regs6950.EnComm Then
            buttonText = "Values Written to Part..."
        Else
            buttonText = "Values not written to Part.  Communication Disabled..."
        End If
        ToolStripStatusText.Text = buttonText

    End Sub

    ''' <summary>
    ''' Same pattern for reads: only EnComm decides the message.
    ''' </summary>
    Private Sub RdButtonStatusText()

        Dim buttonText As String

        If Regs6950.EnComm Then
            buttonText = "Part Read.  Values Updated..."
        Else
            buttonText = "Part not Read.  Communication Disabled..."
        End If
        ToolStripStatusText.Text = buttonText

    End Sub

    ''' <summary>
    ''' Empty or non-numeric text gives 0, so a caller cannot tell a bad entry from a typed 0.
    ''' Parsing follows the current culture, as Double.TryParse does by default.
    ''' </summary>
    Public Function parseDbl(ByRef txt As String) As Double

        Dim parsed As Double

        If Not Double.TryParse(Trim(txt), parsed) Then
            parsed = 0
        End If

        Return parsed

    End Function

    ''' <summary>
    ''' CInt on a string follows VB conversion rules and rounds halves to even, so "2.5" gives 2 and
    ''' "3.5" gives 4. Any failure, overflow included, gives 0.
    ''' </summary>
    Public Function parseInt(ByRef instr As String) As Integer

        Try
            parseInt = CInt(instr)
        Catch ex As Exception
            parseInt = 0
        End Try

    End Function

    ''' <summary>
    ''' Same fallback for Decimal: text that CDec cannot convert gives 0.
    ''' </summary>
    Public Function parseDec(ByRef instr As String) As Decimal

        Try
            parseDec = CDec(instr)
        Catch ex As Exception
            parseDec = 0
        End Try

    End Function

    ''' <summary>
    ''' Bad text becomes 0 before clamping, so it comes back as lowVal whenever 0 lies below the
    ''' range. With the reference box's lower bound of 1, unreadable text becomes 1.
    ''' </summary>
    Public Function parseTextLimit(ByRef txt As String, lowVal As Double, highVal As Double) As Double

        Dim parsed As Double

        If Not Double.TryParse(Trim(txt), parsed) Then
            parsed = 0
        End If

        If parsed < lowVal Then
            Return lowVal
        ElseIf parsed > highVal Then
            Return highVal
        Else
            Return parsed
        End If

    End Function

    ''' <summary>
    ''' Both bounds are inclusive, and NaN fails both comparisons, so it comes back unchanged.
    ''' </summary>
    Public Function limit(number As Double, lowVal As Double, highVal As Double) As Double

        If number < lowVal Then
            Return lowVal
        ElseIf number > highVal Then
            Return highVal
        Else
            Return number
        End If

    End Function

    ''' <summary>
    ''' Rounds halves away from zero and returns formatted text. With fracRound True, displayDigits
    ''' is the number of decimals. With fracRound False, it acts as a significant-digit count:
    ''' 123.456 with 4 has three integer digits, so it keeps one decimal, 123.5, while 12345.6 with
    ''' 4 keeps none, 12346. When returnNum is True, the caller's variable is also overwritten with
    ''' the rounded value.
    ''' </summary>
    Public Function stringRound(ByRef number As Decimal,
                                displayDigits As Short,
                                Optional fracRound As Boolean = True,
                                Optional returnNum As Boolean = True,
                                Optional commas As Boolean = False) As String

        Dim intDigits As Short
        Dim magnitude As Double
        Dim numR As Decimal
        Dim trunc As Short
        If fracRound = True Then
            trunc = displayDigits
        Else
            magnitude = Math.Abs(number)
            ' Magnitudes under 10, including 0, skip Log10 and keep displayDigits-1 decimals, so
            ' 3.14159 with 4 gives 3.142. On this path displayDigits must be at least 1, since
            ' Math.Round rejects a negative digit count.
            If magnitude < 10 Then
                intDigits = 0
                trunc = displayDigits - 1
            Else
                intDigits = CShort(Math.Floor(Math.Log10(magnitude) + 1))
                If intDigits >= displayDigits Then
                    trunc = 0
                Else
                    trunc = displayDigits - intDigits
                End If
            End If
        End If

        numR = Math.Round(number, trunc, MidpointRounding.AwayFromZero)
        If returnNum Then
            number = numR
        End If

        Dim strout As String
        If commas Then
            strout = "#,0"
        Else
            strout = "#0"
        End If
        If trunc > 0 Then
            ' The pattern pads to exactly trunc decimals, so four gives "#0.0000"; "#,0" adds
            ' group separators.
            strout = strout & "." & StrDup(trunc, "0")
        End If

        Return Format(numR, strout)

    End Function

    ''' <summary>
    ''' The bounds count as in range, so a value equal to lowVal or highVal gives False, and NaN
    ''' also gives False. lowVal and highVal are ByRef but are not changed.
    ''' </summary>
    Public Function oobTest(number As Double, ByRef lowVal As Double, ByRef highVal As Double) As Boolean

        oobTest = (number < lowVal Or number > highVal)

    End Function

    ''' <summary>
    ''' The optional arguments let code call this handler directly with no sender. It commits the
    ''' reference box and then recalculates the frequencies, in that order, so the new value is
    ''' already in settings.
    ''' </summary>
    Private Sub RefTextBox_Leave(Optional ByVal sender As System.Object = Nothing,
                                 Optional ByVal e As System.EventArgs = Nothing) _
                                Handles RefTextBox.Leave

        If SuspendEvents Then Exit Sub
        updateRefTextBox()
        updateFreqsVal()

    End Sub

    Private Sub RefTextBox_KeyDown(ByVal sender As Object,
                                   ByVal e As System.Windows.Forms.KeyEventArgs) _
                                  Handles RefTextBox.KeyDown

        If SuspendEvents Then Exit Sub
        ' Only Enter commits while typing; other keys just edit the text, and the value is taken
        ' when the box loses focus.
        If e.KeyCode = System.Windows.Forms.Keys.Return Then
            updateRefTextBox()
            updateFreqsVal()
        End If

    End Sub

    ''' <summary>
    ''' readBox False shows settings.FrefSysMHz. readBox True parses the box and clamps it between 1
    ''' and the FrefMax resource.
    ''' </summary>
    Private Sub updateRefTextBox(Optional ByVal readBox As Boolean = True)

        Dim RefText As Double
        Dim b As TextBox
        b = RefTextBox

        If Not readBox Then
            RefText = settings.FrefSysMHz
        Else
            RefText = parseTextLimit(b.Text, 1, Val(My.Resources.FrefMax))
        End If

        ' stringRound takes RefText by reference, so the Double is converted to Decimal, rounded
        ' to four decimals and copied back. The stored frequency is therefore the rounded one:
        ' 10.123456 is kept as 10.1235.
        b.Text = stringRound(RefText, 4)

        settings.FrefSysMHz = RefText
        ' Values from 1 up to just below FrefMin are accepted and stored but shown in red bold;
        ' the clamp above enforces only 1 and FrefMax.
        If RefText < Val(My.Resources.FrefMin) Then
            b.ForeColor = Color.Red
            b.Font = New Font(b.Font, FontStyle.Bold)
        Else
            b.ForeColor = Color.Black
            b.Font = New Font(b.Font, FontStyle.Regular)
        End If

    End Sub

    Private Sub RTextBox_KeyDown(ByVal sender As Object,
                                 ByVal e As System.Windows.Forms.KeyEventArgs) _
                                Handles RTextBox.KeyDown

        If SuspendEvents Then Exit Sub
        ' Enter commits the text as typed, and Up and Down commit it with a step of +1 or -1. Any
        ' other key only marks the box as edited so that Leave will commit it.
        If (e.KeyCode = System.Windows.Forms.Keys.Return) Or
           (e.KeyCode = System.Windows.Forms.Keys.Up) Or
           (e.KeyCode = System.Windows.Forms.Keys.Down) Then

            RBoxPress = False
            Dim KeyUpDn As Short
            Select Case e.KeyCode
                Case System.Windows.Forms.Keys.Up
                    KeyUpDn = 1
                Case System.Windows.Forms.Keys.Down
                    KeyUpDn = -1
                Case Else
                    KeyUpDn = 0
            End Select

            updateRTextBox(True, True, KeyUpDn)
            updateFreqsVal()
            RefreshStatButton_Click(Nothing, Nothing, True)

        Else
            RBoxPress = True
        End If


    End Sub

    Private Sub RTextBox_Leave(Optional ByVal sender As System.Object = Nothing,
                               Optional ByVal e As System.EventArgs = Nothing) _
                              Handles RTextBox.Leave

        If SuspendEvents Then Exit Sub
        ' Leave commits only when a key other than Enter, Up or Down was pressed since the last
        ' commit, so tabbing through an unchanged box sends nothing.
        If RBoxPress Then
            RBoxPress = False
            updateRTextBox(True, True)
            updateFreqsVal()
            RefreshStatButton_Click(Nothing, Nothing, True)
        End If

    End Sub
    ''' <summary>
    ''' readBox False shows R as held by Regs6950 and clears RBoxPress, since the box then matches.
    ''' readBox True parses decimal (a leading x or h still forces hex), steps by KeyUpDn and clamps
    ''' to Rmin..Rmax. A negative entry becomes Integer.MaxValue in toDec and so clamps to Rmax.
    ''' </summary>
    Private Sub updateRTextBox(ByVal readBox As Boolean,
                               ByVal commPart As Boolean,
                               Optional ByVal KeyUpDn As Short = 0)

        Dim valOOB As Boolean = False
        Dim RVal As Long

        With Regs6950
            If Not readBox Then
                .AutoRead = commPart
                RVal = .R
                RBoxPress = False

            Else
                ' A Long holds the sum, so pressing Up on Integer.MaxValue (what toDec gives for a
                ' negative entry) cannot overflow before the clamp. Text "10" with Up gives 11,
                ' and Int(limit(...)) then keeps it inside Rmin to Rmax.
                RVal = CLng(toDec(RTextBox.Text, False)) + KeyUpDn
                RVal = Int(limit(RVal, Val(My.Resources.Rmin), Val(My.Resources.Rmax)))
                .AutoWrite = commPart
                .R = RVal
                If commPart Then
                    showCPToolTip(False)
                End If
            End If

            ' The box is rewritten with the clamped value in plain decimal, with 0 shown as "0",
            ' so an out-of-range entry shows what was actually stored.
            RTextBox.Text = Format(RVal, "###0")
            If commPart Then updateCommBox()

        End With


    End Sub

    ''' <summary>
    ''' Negating a Boolean in VB gives 1 for True and 0 for False, so RESET_R is set to 1 or 0. With
    ''' writePart False, a direct call sets the field with AutoWrite off and skips the status
    ''' refresh.
    ''' </summary>
    Private Sub RESET_RBox_CheckedChanged(Optional ByVal sender As System.Object = Nothing,
                                          Optional ByVal e As System.EventArgs = Nothing,
                                          Optional ByVal writePart As Boolean = True) Handles RESET_RBox.CheckedChanged
        If SuspendEvents Then Exit Sub
        With Regs6950
            If RESET_RBox.Checked = False Then
                ToolTipCPActive.SetToolTip(RESET_RBox, "")
            End If
            .AutoWrite = writePart
            .RESET_R = CType(-RESET_RBox.Checked, Byte)
            If writePart Then RefreshStatButton_Click(Nothing, Nothing, True)

        End With
    End Sub
    ''' <summary>
    ''' Loads the box from RESET_R, with AutoRead set from readPart beforehand; negating 1 gives -1,
    ''' which converts to True, and 0 gives False. Setting Checked raises CheckedChanged when the
    ''' value changes, and that handler writes back with writePart True unless SuspendEvents is set.
    ''' A caller that only wants to show the value should raise SuspendEvents first.
    ''' </summary>
    Private Sub updateRESET_RBox(ByVal readPart As Boolean)

        With Regs6950
            If RESET_RBox.Checked = False Then
                ToolTipCPActive.SetToolTip(RESET_RBox, "")
            End If
            .AutoRead = readPart
            RESET_RBox.Checked = CType(-.RESET_R, Boolean)
        End With

    End Sub


End Class
