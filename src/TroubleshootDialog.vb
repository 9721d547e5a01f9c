''' <summary>
''' Runs a fixed series of diagnostic checks on the register settings and frequency plan held by
''' Form6950, and reports each result in a row of text boxes. The Start button clears every box and
''' runs the communication, frequency-plan and power-down checks in order, stopping at the first
''' that fails; only when all three pass does it go on to the charge-pump, RF, lock and VCO checks.
''' Each check builds a message table whose first index is the box's position in its group and whose
''' second index picks the text: column 0 for a pass, higher columns for particular failures.
''' fillText writes the chosen message and colours the box, green and regular for a pass, red and
''' bold for a failure. The constructor fills the box groups once through initBoxes, and clearBoxes
''' depends on their fixed sizes.
''' </summary>
Public Class TroubleshootDialog

    ''' <summary>
    ''' Each list holds one check's result boxes, and a box's position in its list is the row index
    ''' used in that check's message table.
    ''' </summary>
    Dim commBoxes As New List(Of TextBox)
    Dim freqBoxes As New List(Of TextBox)
    Dim pdBoxes As New List(Of TextBox)
    Dim pllBoxes As New List(Of TextBox)
    Dim rfBoxes As New List(Of TextBox)
    Dim lockBoxes As New List(Of TextBox)
    Dim vcoBoxes As New List(Of TextBox)

    'Constructor
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        initBoxes()

    End Sub

    ''' <summary>
    ''' The order of the Add calls sets each box's row index, so it must match the first index of
    ''' the matching msgStr table.
    ''' </summary>
    Private Sub initBoxes()
        With commBoxes
            .Add(commBox1)
            .Add(commBox2)
            .Add(commBox3)
        End With

        With freqBoxes
            .Add(freqBox1)
            .Add(freqBox2)
        End With

        pdBoxes.Add(pdBox1)

        With pllBoxes
            .Add(pllBox1)
            .Add(pllBox2)
        End With

        With rfBoxes
            .Add(rfBox1)
            .Add(rfBox2)
        End With

        With lockBoxes
            .Add(lockBox1)
            .Add(lockBox2)
        End With

        With vcoBoxes
            .Add(vcoBox1)
            .Add(vcoBox2)
            .Add(vcoBox3)
            .Add(vcoBox4)
        End With

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub StartButton_Click(sender As System.Object, e As System.EventArgs) Handles StartButton.Click
        ' Results from an earlier run are wiped first, so a check that stops the sequence early
        ' leaves the later rows empty instead of stale.
        clearBoxes()
        Me.Refresh()
        System.Threading.Thread.Sleep(100) 'make sure that the clear is actually refreshed before continuing

        ' Each of these three checks gates the next; for example, a failed comm check means no
        ' frequency or power-down row is filled in.
        If commCheck() = False Then
            Exit Sub
        End If

        If freqPlanCheck(Form6950.settings) = False Then
            Exit Sub
        End If

        If pdCheck() = False Then
            Exit Sub
        End If

        pllCheck()
        rfCheck()
        lockCheck()
        vcoCheck()

    End Sub

    ''' <summary>
    ''' The loop bounds are the list sizes built in initBoxes (3, 2, 1, 2, 2, 2, 4); adding a box to
    ''' a group means widening its loop here too.
    ''' </summary>
    Private Sub clearBoxes()
        For x As Int16 = 0 To 2
            commBoxes(x).Text = ""
        Next
        For x As Int16 = 0 To 1
            freqBoxes(x).Text = ""
        Next
        pdBoxes(0).Text = ""
        For x As Int16 = 0 To 1
            pllBoxes(x).Text = ""
        Next
        For x As Int16 = 0 To 1
            rfBoxes(x).Text = ""
        Next
        For x As Int16 = 0 To 1
            lockBoxes(x).Text = ""
        Next
        For x As Int16 = 0 To 3
            vcoBoxes(x).Text = ""
        Next
    End Sub

    ''' <summary>
    ''' Returns TF unchanged, so callers can test a result and display it in one call. For example,
    ''' index 1, TF False and falseIndex 2 shows msgStr(1, 2) in red bold in the second box of the
    ''' group.
    ''' </summary>
    Private Function fillText(ByRef msgStr(,) As String, ByRef txtBoxes As List(Of TextBox), index As Int16, TF As Boolean, Optional falseIndex As Int16 = 1) As Boolean
        If TF = True Then
            txtBoxes(index).ForeColor = Color.Green
            txtBoxes(index).Font = New Font(txtBoxes(index).Font, FontStyle.Regular)
            txtBoxes(index).Text = msgStr(index, 0)
        Else
            txtBoxes(index).ForeColor = Color.Red
            txtBoxes(index).Font = New Font(txtBoxes(index).Font, FontStyle.Bold)
            txtBoxes(index).Text = msgStr(index, falseIndex)
        End If
        Return (TF)
    End Function

    Private Function commCheck() As Boolean
        Dim msgStr(2, 1) As String
        'messages and check for communications setup
        msgStr(0, 0) = "OK. Comm enabled."
        msgStr(0, 1) = "Comm not enabled. Enable Comm and Write All."
        msgStr(1, 0) = "OK. DC590 found."
        msgStr(1, 1) = "Not found. Make sure USB cable is conneced."
        msgStr(2, 0) = "OK. OBDEREN694x found."
        msgStr(2, 1) = "Not found. Check ribbon cable and power."

        With Form6950.Regs6950
            ' When comm is disabled the method returns before readRegs, so the DC590 and device
            ' rows stay empty.
            If fillText(msgStr, commBoxes, 0, .EnComm) = False Then
                Return (False)
            End If
            'Test if comm works
            Dim err As Integer = .readRegs(0, 11, False, False) 'read all of the registers, no tracking (don't change register validity status)
            ' An error of -1 or -2 marks the DC590 row as failed and stops here, leaving the
            ' device row empty.
            If fillText(msgStr, commBoxes, 1, Not ((err = -1) Or (err = -2))) = False Then
                Return (False)
                'if comm isn't working, DC590 probably has a problem (USB cable disconnected likely)
            End If
            ' Only -3 fails the device row; any other value, including other negative codes,
            ' passes both rows.
            If fillText(msgStr, commBoxes, 2, Not (err = -3)) = False Then
                Return (False)
                'check ribbon cable and power to OBDEREN694X for proper connection
            End If
        End With
        Return (True)
    End Function

    ''' <summary>
    ''' Only the first row can fail on Fref or Fpfd; the second row is filled only once the first
    ''' passes, and the result is True only when both rows pass.
    ''' </summary>
    Private Function freqPlanCheck(ByVal dS As settings.settingsClass) As Boolean
        Dim Fvco As Double
        Dim freqPlanOK As Boolean = False
        Dim msgStr(1, 2) As String

        msgStr(0, 0) = "OK. Fref and Fpfd in range (Fref given in System Tab)."
        msgStr(0, 1) = "Fref out of range."
        msgStr(0, 2) = "Fpfd out of range. Change Fref or R divider."
        msgStr(1, 0) = "OK. Fvco and Frf in range (Fref given in System Tab)."
        msgStr(1, 1) = "Fvco out of range. Change N divider."
        msgStr(1, 2) = "Frf out of range. Change N or O divider."

        Dim O As Double
        Dim R As Double

        With Form6950.Regs6950
            .AutoRead = False
            ' R is read once here and is only compared with zero below.
            R = .R
        End With

        With Form6950
            'Test if Fref has been set and is in range or not
            If .oobTest(dS.FrefMHz, Val(My.Resources.FrefMin), Val(My.Resources.FrefMax)) Then
                fillText(msgStr, freqBoxes, 0, False, 1)
            ElseIf R = 0 Then
                fillText(msgStr, freqBoxes, 0, False, 2)
            Else
                'Test if Fpfd is in range
                If .oobTest(dS.CalcFpfdMHz, Val(My.Resources.FpfdMin), Val(My.Resources.FpfdMax)) Then
                    fillText(msgStr, freqBoxes, 0, False, 2)
                Else
                    fillText(msgStr, freqBoxes, 0, True, 1)
                    ' M(0) serves as the output divider O; a zero value is caught before the
                    ' division below.
                    O = .Regs6950.M(0)
                    Fvco = dS.CalcFvcoMHz
                    'Test if Fvco is in range
                    If .oobTest(Fvco, dS.VCOparams.FreqMinMHz, dS.VCOparams.FreqMaxMHz) Then
                        fillText(msgStr, freqBoxes, 1, False, 1)
                    ElseIf O = 0 Then
                        fillText(msgStr, freqBoxes, 1, False, 2)
                    Else
                        'Test if Frf is in range
                        If .oobTest((Fvco / O), 0, Val(My.Resources.FpeclMax)) Then
                            fillText(msgStr, freqBoxes, 1, False, 2)
                        Else
                            fillText(msgStr, freqBoxes, 1, True, 1)
                            freqPlanOK = True
                        End If
                    End If
                End If
            End If
        End With
        Return (freqPlanOK)
    End Function

    Private Function pdCheck() As Boolean
        Dim msgStr(1, 5) As String
        ' -1 means no power-down bit was found; otherwise it holds the message column to show.
        Dim sPD As Int16 = -1
        Dim pdOK As Boolean = False
        msgStr(0, 0) = "OK. All chip sections powered up (REFO optional)."
        msgStr(0, 1) = "Chip powered down. Clear PDALL bit."
        msgStr(0, 2) = "PLL powered down. Clear PDPLL bit."
        msgStr(0, 3) = "Output powered down. Clear PDOUT bit."
        msgStr(0, 4) = "VCO powered down. Clear PDVCO bit."

        With Form6950.Regs6950
            .AutoRead = False
            ' check all valid PD conditions
            If .PDALL = 1 Then
                sPD = 1
            ElseIf .PDPLL = 1 Then
                sPD = 2
            End If
        End With
        If sPD = -1 Then
            fillText(msgStr, pdBoxes, 0, True)
            pdOK = True
        Else
            fillText(msgStr, pdBoxes, 0, False, sPD)
        End If
        Return (pdOK)
    End Function

    Private Function pllCheck() As Boolean
        Dim msgStr(1, 5) As String
        Dim sCP As Int16 = -1
        Dim pllOK As Boolean = True

        msgStr(0, 0) = "OK. Charge pump currents are enabled."
        msgStr(0, 1) = "Charge pump reset. Clear CPRST bit."
        msgStr(0, 2) = "Charge pump Vmid forced. Clear CPMID bit."
        msgStr(1, 0) = "OK. Charge pump currents controlled."
        msgStr(1, 1) = "Charge pump UP current forced. Clear CPUP bit."
        msgStr(1, 2) = "Charge pump DOWN current forced. Clear CPDN bit."

        With Form6950.Regs6950
            .AutoRead = False
            ' The two rows are judged separately: in each pair the first set bit decides the
            ' message, and both rows are always written.
            If .CPrst = 1 Then
                fillText(msgStr, pllBoxes, 0, False, 1)
                pllOK = False
            ElseIf .CPmid = 1 Then
                fillText(msgStr, pllBoxes, 0, False, 2)
                pllOK = False
            Else
                fillText(msgStr, pllBoxes, 0, True)
            End If

            If .CPup = 1 Then
                fillText(msgStr, pllBoxes, 1, False, 1)
                pllOK = False
            ElseIf .CPdn = 1 Then
                fillText(msgStr, pllBoxes, 1, False, 2)
                pllOK = False
            Else
                fillText(msgStr, pllBoxes, 1, True)
            End If
        End With
        Return (pllOK)
    End Function

    Private Function rfCheck() As Boolean
        Dim msgStr(1, 1) As String
        Dim rfOK As Boolean = True

        msgStr(0, 0) = "OK. OBDEREN694x not muted (Check MUTE\ input)."
        msgStr(0, 1) = "OBDEREN694x muted. Clear OMUTE bit."
        msgStr(1, 0) = "OK. RF output at maximum power."
        msgStr(1, 1) = "Set RFO to 3 for maximum output power."

        With Form6950.Regs6950
            .AutoRead = False
        End With

        Return (rfOK)

    End Function

    Private Function lockCheck() As Boolean
        Dim msgStr(1, 2) As String
        Dim lockOK As Boolean = True

        msgStr(0, 0) = "OK. Lock detector enabled."
        msgStr(0, 1) = "Lock detector disabled. Set LKEN bit"
        msgStr(1, 0) = "OK. Loop is locked."
        msgStr(1, 1) = "Loop not locked. Check Fref power and TUNE voltage."
        msgStr(1, 2) = "Unknown. Set LKEN bit."

        With Form6950.Regs6950
            ' If LKEN is clear, the lock row shows the Unknown text in column 2, and LOK is not
            ' read.
            If fillText(msgStr, lockBoxes, 0, .LKEN = 1) = False Then
                lockOK = False
                fillText(msgStr, lockBoxes, 1, False, 2)
            ElseIf fillText(msgStr, lockBoxes, 1, .LOK = 1) = False Then
                lockOK = False
            End If

        End With
        Return (lockOK)

    End Function

    Private Function vcoCheck() As Boolean
        Dim msgStr(3, 2) As String
        Dim vcoTest As Boolean = True

        ' All four VCO rows show the same column-0 text in green, and the method always returns
        ' True.
        For x As Int16 = 0 To 3
            msgStr(x, 0) = "NA. OBDEREN6945 has no internal VCO."
            fillText(msgStr, vcoBoxes, x, True)
        Next

        Return (vcoTest)
    End Function

End Class
