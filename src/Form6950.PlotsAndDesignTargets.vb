' Handles the form's file, import/export, print and help menu commands, draws the selected plot,
' and manages the chart cursors and the loop-filter design inputs, with every value kept in the
' shared settings object. The import and export handlers show a dialog and then pass the chosen
' file, settings and a selector (0 reference, 1 VCO, 2 total noise) to shared load and save
' routines. Each design box has an event handler (Enter key or Leave) that returns while
' SuspendEvents is set, then calls an update routine. That routine either shows the stored setting
' (getSettings True) or parses the box text within limits, writes it back formatted and stores it.
' The oscilloscope chart keeps two time markers, the chart area's X cursor and a two-point
' vertical line in its last series, and updateOscChartCursorBoxes turns them into readouts.
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Runtime.InteropServices


Partial Public Class Form6950
    Inherits Form

#Region " File Menu "

    ''' <summary>
    ''' The dialog's return value is ignored, so nothing in this handler acts on the chosen file.
    ''' </summary>
    Private Sub LoadSettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LoadSettingsToolStripMenuItem.Click
        OpenFileDialog1.ShowDialog()
    End Sub

#End Region

#Region " Import and Export "

    Private Sub ImportRefNoiseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportRefNoiseToolStripMenuItem.Click
        If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
            With settings
                ' The imported flag is set when loadNoiseData returns False, and only then is
                ' reference noise switched on; otherwise UseRefNoise keeps its previous value.
                ' Selector 0 is the same reference-noise index the export handler uses.
                .RefNoiseImported = Not loadNoiseData(OpenFileDialog2, settings, 0)
                If .RefNoiseImported Then .UseRefNoise = True
            End With
            ' The check box and the reference parameter boxes are refreshed whether or not the
            ' import succeeded.
            updateRefNoiseCheckBox(True)
            stuffRefParams()
        End If
    End Sub
    Private Sub ImportVCONoiseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportVCONoiseToolStripMenuItem.Click
        If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
            With settings
                ' Same pattern as the reference import, with selector 1 for VCO noise; a failed
                ' load leaves UseVCONoise unchanged.
                .VCONoiseImported = Not loadNoiseData(OpenFileDialog2, settings, 1)
                If .VCONoiseImported Then .UseVCONoise = True
            End With
            updateVCONoiseCheckBox(True)
            stuffVCOParams()
        End If
    End Sub
    Private Sub ExportRefNoiseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportRefNoiseToolStripMenuItem.Click
        If SaveFileDialog2.ShowDialog() = DialogResult.OK Then
            With settings
                ' Selector 0 writes reference noise; the VCO and total handlers below pass 1 and 2
                ' to the same routine and share the same dialog.
                saveNoiseData(SaveFileDialog2, settings, 0)
            End With
        End If
    End Sub
    Private Sub ExportVCONoiseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportVCONoiseToolStripMenuItem.Click
        If SaveFileDialog2.ShowDialog() = DialogResult.OK Then
            With settings
                saveNoiseData(SaveFileDialog2, settings, 1)
            End With
        End If
    End Sub
    Private Sub ExportTotalNoiseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportTotalNoiseToolStripMenuItem.Click
        If SaveFileDialog2.ShowDialog() = DialogResult.OK Then
            With settings
                saveNoiseData(SaveFileDialog2, settings, 2)
            End With
        End If
    End Sub
    Private Sub ExportRegsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportRegsMenuItem.Click
        If SaveFileDialog3.ShowDialog() = DialogResult.OK Then
            With settings
                ' Register values come from Regs6950 rather than settings and are saved through
                ' their own dialog.
                saveRegVals(SaveFileDialog3, Regs6950)
            End With
        End If
    End Sub

#End Region

#Region " Print Menu "
    Private Sub PrintOptionsMenuItem_Click(sender As Object, e As EventArgs) Handles PrintOptionsMenuItem.Click
        If PageSetupDialog1.ShowDialog() = DialogResult.OK Then
            ' The page setup is read back from PrintDocument1 and copied into PrintForm1, with
            ' margins and orientation set explicitly, so later previews and prints use it.
            PrintForm1.PrinterSettings = PrintDocument1.PrinterSettings
            PrintForm1.PrinterSettings.DefaultPageSettings.Margins = PrintDocument1.DefaultPageSettings.Margins
            PrintForm1.PrinterSettings.DefaultPageSettings.Landscape = PrintDocument1.DefaultPageSettings.Landscape
        End If
    End Sub
    Private Sub PrintPreviewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintPreviewToolStripMenuItem.Click
        ' Repainting first makes the captured client area show the current contents before
        ' PrintForm takes its image.
        Me.Refresh()
        PrintForm1.PrintAction = Printing.PrintAction.PrintToPreview
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub
    Private Sub PrintFormToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintFormToolStripMenuItem.Click
        ' Printing to paper goes through the printer dialog and is cancelled if it is dismissed;
        ' preview above skips the dialog.
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            Me.Refresh()
            PrintForm1.PrintAction = Printing.PrintAction.PrintToPrinter
            PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
        End If
    End Sub


#End Region

#Region " Help Menu "
    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.Show()
    End Sub

#End Region

#Region "Plotting"
    Private Sub PlotButton_Click(sender As Object, e As EventArgs) Handles PlotButton.Click
        Regs6950.AutoRead = False

        ToolStripStatusText.Text = "Plotting..."

        ' The radio buttons are tested in this order and the first checked one wins; if none is
        ' checked nothing is drawn, although the status text still reads Plotting. isBode is True
        ' only for the open-loop plot.
        If RefNoiseButton.Checked Then
            isBode = False
            plotRefNoise(plotChart1, settings, True)

        ElseIf VCONoiseButton.Checked Then
            isBode = False
            plotVCONoise(plotChart1, settings, True)

        ElseIf OpenLoopButton.Checked Then
            isBode = True
            plotOpenLoop(plotChart1, settings)

        ElseIf ClosedLoopButton.Checked Then
            isBode = False
            plotClosedLoop(plotChart1, settings)

        ElseIf TotalNoiseButton.Checked Then
            isBode = False
            plotTotalNoise(plotChart1, settings, True)

        End If
    End Sub
    Private Sub plotTimeButton_Click(sender As Object, e As EventArgs) Handles plotTimeButton.Click
        ' Readout boxes are refreshed after the trace is redrawn so they match the new data.
        plotTime(oscChart, settings, True)
        updateOscChartCursorBoxes()
    End Sub

    ''' <summary>
    ''' Reads the reference noise inputs; offset and 1/f values are multiplied by 1000, so typing 10
    ''' gives 10000, while the level and floor are used as typed. CDbl throws if a box holds text
    ''' that is not a number.
    ''' </summary>
    Private Sub getRefNoiseVals(ByRef Pn As Double, ByRef Foff As Double, ByRef P1f As Double, ByRef Pfloor As Double)
        Pn = CDbl(Trim(RefPnBox.Text))
        Foff = CDbl(Trim(RefFoffsetBox.Text)) * 1000
        P1f = CDbl(Trim(Ref1fBox.Text)) * 1000
        Pfloor = CDbl(Trim(RefNoiseFloorBox.Text))
    End Sub
    ''' <summary>
    ''' Same as getRefNoiseVals but for the VCO boxes, with the same times-1000 scaling on the
    ''' offset and 1/f values.
    ''' </summary>
    Private Sub getVCONoiseVals(ByRef Pn As Double, ByRef Foff As Double, ByRef F1f As Double, ByRef Pfloor As Double)
        Pn = CDbl(Trim(VCOPnBox.Text))
        Foff = CDbl(Trim(VCOFoffsetBox.Text)) * 1000
        F1f = CDbl(Trim(VCO1fBox.Text)) * 1000
        Pfloor = CDbl(Trim(VCONoiseFloorBox.Text))
    End Sub
#Region "Plot Chart cursors and annotations"
    ''' <summary>
    ''' Clicking a data point moves both cursors onto it and shows its coordinates in the chart's
    ''' first annotation, which must exist and be a TextAnnotation; clicking anywhere else hides
    ''' that label and clears both cursors by setting them to NaN.
    ''' </summary>
    Private Sub plotChart1_MouseClick(sender As Object, e As MouseEventArgs) Handles plotChart1.MouseClick
        Dim result As HitTestResult = New HitTestResult
        With plotChart1
            result = .HitTest(e.X, e.Y)
            With .ChartAreas(0)
                Dim XC As Double
                Dim YC As Double
                Dim datapoint As DataPoint
                Dim pointText As String
                Dim pointLabel As TextAnnotation = New TextAnnotation
                If result.ChartElementType = ChartElementType.DataPoint Then
                    datapoint = result.Object
                    XC = datapoint.XValue
                    YC = datapoint.YValues(0)
                    pointText = "(" & stringRound(XC, 4)
                    pointText &= ", " & stringRound(YC, 4) & ")"
                    ' On a logarithmic X axis the cursor is positioned in log10 units, so an X of
                    ' 1000 is set as 3; the label text was built before this conversion and still
                    ' shows 1000.
                    If .AxisX.IsLogarithmic Then XC = Log10(XC)
                    .CursorX.SetCursorPosition(XC)
                    .CursorY.SetCursorPosition(YC)
                    pointLabel = plotChart1.Annotations(0)
                    pointLabel.Text = pointText
                    pointLabel.Visible = True
                Else
                    pointLabel = plotChart1.Annotations(0)
                    pointLabel.Visible = False
                    .CursorY.SetCursorPosition(Double.NaN)
                    .CursorX.SetCursorPosition(Double.NaN)
                End If
            End With
            ' The cursor update, invalidate and immediate Update force the chart to redraw now
            ' rather than on the next paint.
            .UpdateCursor()
            .Invalidate()
            .Update()
        End With
    End Sub
#End Region
#End Region

#Region "OSC chart"
    Private Sub oscChart_AxisViewChanged(sender As Object, e As DataVisualization.Charting.ViewEventArgs) Handles oscChart.AxisViewChanged
        ' The X grid is recomputed for every new zoom or scroll view of the axis.
        sizeXgrid(oscChart, False)
    End Sub
    Private Sub oscChart_CursorPositionChanged(sender As Object, e As EventArgs) Handles oscChart.CursorPositionChanged
        updateOscChartCursorBoxes()
    End Sub
    ''' <summary>
    ''' Only the middle button places the second cursor, and the last series is its vertical marker
    ''' line.
    ''' </summary>
    Private Sub oscChart_MouseDown(sender As Object, e As MouseEventArgs) Handles oscChart.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Middle Then
            ' The marker is taken to be the last series; with no series at all the click does
            ' nothing.
            Dim serIndex As Integer = oscChart.Series.Count - 1

            If serIndex >= 0 Then
                With oscChart.ChartAreas(0)
                    Dim XC As Double
                    Dim viewMin As Double
                    Dim viewMax As Double
                    ' The click pixel is converted to an axis value and compared with the visible
                    ' view range.
                    XC = .AxisX.PixelPositionToValue(e.X)
                    viewMin = .AxisX.ScaleView.ViewMinimum
                    viewMax = .AxisX.ScaleView.ViewMaximum

                    ' The old marker is cleared first, so a click outside the visible range just
                    ' removes the marker.
                    oscChart.Series(serIndex).Points.Clear()
                    If XC >= viewMin And XC <= viewMax Then
                        ' The position snaps to the nearest X of series 0, and the marker is drawn
                        ' as a vertical segment from Y 0 to Y 20 at that X.
                        XC = findXvalDataPoint(XC, oscChart.Series(0))
                        oscChart.Series(serIndex).Points.AddXY(XC, 0)
                        oscChart.Series(serIndex).Points.AddXY(XC, 20)
                    End If
                    updateOscChartCursorBoxes()
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Double-click undoes all zoom levels (ZoomReset(0) resets every saved view), resizes the
    ''' grid, clears both markers and empties the readouts.
    ''' </summary>
    Private Sub oscChart_DoubleClick(sender As Object, e As MouseEventArgs) Handles oscChart.DoubleClick
        Dim serIndex As Integer
        With oscChart.ChartAreas(0)
            With .AxisX.ScaleView
                If .IsZoomed Then .ZoomReset(0)
            End With
            sizeXgrid(oscChart, False)
            .CursorX.SetCursorPosition(Double.NaN)
            serIndex = oscChart.Series.Count - 1
            If serIndex >= 0 Then
                oscChart.Series(serIndex).Points.Clear()
            End If
            updateOscChartCursorBoxes()
        End With
    End Sub

    ''' <summary>
    ''' Returns the X of the point nearest xVal by scanning forward from the first point and
    ''' stopping once the distance stops shrinking, so it finds the nearest point only when X values
    ''' increase along the series. Example: points 0,1,2,3 and xVal 1.6 give distances 1.6, 0.6,
    ''' 0.4, 1.4, so the scan stops at 3 and returns 2. On a tie the earlier point wins: xVal 0.5
    ''' with points 0 and 1 returns 0.
    ''' </summary>
    Private Function findXvalDataPoint(ByVal xVal As Double, ByRef series As DataVisualization.Charting.Series) As Double
        Dim cnt As Integer
        Dim diff As Double
        Dim minDiff As Double = Double.MaxValue
        Dim minXval As Double
        Dim index As Integer
        Dim dataPoints As DataVisualization.Charting.DataPointCollection
        With series
            dataPoints = .Points
            cnt = .Points.Count
            ' A series with fewer than two points, even one, gives NaN.
            If cnt > 1 Then
                minDiff = Math.Abs(xVal - dataPoints(0).XValue)
                minXval = dataPoints(0).XValue
                For index = 1 To cnt - 1
                    diff = Math.Abs(xVal - dataPoints(index).XValue)
                    If Not (diff < minDiff) Then Exit For
                    minXval = dataPoints(index).XValue
                    minDiff = diff
                Next
                Return minXval
            End If
        End With
        Return Double.NaN
    End Function

    ''' <summary>
    ''' X1 is the chart area's X cursor and X2 is the first point of the marker series; the boxes
    ''' show each value, their difference and 1000 divided by the absolute difference. Example: X1 =
    ''' 2 and X2 = 7 give a difference of 5 and a frequency of 200.
    ''' </summary>
    Private Sub updateOscChartCursorBoxes()
        Dim index As Integer
        Dim X1present As Boolean = False
        Dim X2present As Boolean = False
        Dim X1val As Double
        Dim X2val As Double
        With oscChart
            index = .Series.Count - 1
            If index >= 0 Then
                If .Series(index).Points.Count > 0 Then
                    X2val = .Series(index).Points(0).XValue
                    ' X2val stays 0 when the marker series is empty, and then X2present is still
                    ' False.
                    X2present = Not Double.IsNaN(X2val)
                End If
            End If
            X1val = .ChartAreas(0).CursorX.Position
            X1present = Not Double.IsNaN(X1val)
            If X1present Then
                oscChartX1Box.Text = stringRound(X1val, 5, False, True, False)
            Else
                oscChartX1Box.Text = ""
            End If
            If X2present Then
                oscChartX2Box.Text = stringRound(X2val, 5, False, True, False)
            ElseIf Not Double.IsPositiveInfinity(X2val) Then
                oscChartX2Box.Text = ""
            End If
            If X1present And X2present Then
                oscChartX2X1Box.Text = stringRound(X2val - X1val, 5, False, True, False)
                ' A zero difference would divide by zero, so the frequency box is left blank
                ' instead.
                If X2val - X1val <> 0 Then
                    ' Abs makes the result the same whichever marker is to the left.
                    Dim freq As Double = 1000 / Math.Abs(X2val - X1val)
                    oscChartFreqBox.Text = stringRound(freq, 5, False, True, False)
                Else
                    oscChartFreqBox.Text = ""
                End If
            Else
                oscChartX2X1Box.Text = ""
                oscChartFreqBox.Text = ""
            End If
        End With
    End Sub
#End Region

#Region "Design Tab"
#Region "Loop filter design"
#Region "Upper Section"
    Private Sub FrefDsgnBox_KeyDown(sender As Object, e As KeyEventArgs) Handles FrefDsgnBox.KeyDown
        ' SuspendEvents is raised while code itself rewrites boxes, as the F0 handlers below do,
        ' so handlers ignore those changes.
        If Me.SuspendEvents Then Return
        If e.KeyCode = Keys.Enter Then
            ' Fref is stored first because the step box is then re-clamped against the new
            ' FrefMHz; checkBWFreq runs only on Enter, not on Leave.
            updateFrefDsgnBox(False)
            updateReff0Box()
            updateFstepDsgnBox(False)
            updateCalcFreqs()
            checkBWFreq(0, 0)
        End If
    End Sub
    Private Sub FrefDsgnBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles FrefDsgnBox.Leave
        If Me.SuspendEvents Then Return
        updateFrefDsgnBox(False)
        updateReff0Box()
        updateFstepDsgnBox(False)
        updateCalcFreqs()
    End Sub
    ''' <summary>
    ''' With getSettings the stored FrefMHz is shown; otherwise the text is parsed with a lower
    ''' limit of 1 and an upper limit from the FrefMax resource and stored.
    ''' </summary>
    Private Sub updateFrefDsgnBox(Optional ByVal getSettings As Boolean = False)
        Dim doubleVal As Double
        With settings
            If getSettings Then
                doubleVal = .FrefMHz
            Else
                With FrefDsgnBox
                    doubleVal = parseTextLimit(.Text, 1, Val(My.Resources.FrefMax))
                End With
                .FrefMHz = doubleVal
            End If
        End With
        With FrefDsgnBox
            .Text = stringRound(doubleVal, 4, True, True)
            If settings.FrefMHz <> doubleVal Then
                settings.FrefMHz = doubleVal
                If Not SuspendEvents Then updateBWSuggestionDsgnBoxes(False)
            End If
            ' Values below the FrefMin resource are kept but shown in red bold as a warning.
            If doubleVal < My.Resources.FrefMin Then
                .ForeColor = Color.Red
                .Font = New Font(.Font, FontStyle.Bold)
            Else
                .ForeColor = Color.Black
                .Font = New Font(.Font, FontStyle.Regular)
            End If
        End With
    End Sub
    Private Sub FstepDsgnBox_KeyDown(sender As Object, e As KeyEventArgs) Handles FstepDsgnBox.KeyDown
        If Me.SuspendEvents Then Return
        If e.KeyCode = Keys.Enter Then updateFstepDsgnBox(False)
    End Sub
    Private Sub FstepDsgnBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles FstepDsgnBox.Leave
        If Me.SuspendEvents Then Return
        updateFstepDsgnBox(False)
    End Sub
    ''' <summary>
    ''' Parses the step with limits 0.001 and the FpfdMax resource, then caps it at FrefMHz: with
    ''' Fref 10 a typed 25 becomes 10. The cap applies only when parsing, not when showing the
    ''' stored value.
    ''' </summary>
    Private Sub updateFstepDsgnBox(Optional ByVal getSettings As Boolean = False)
        Dim doubleVal As Double
        With FstepDsgnBox
            If getSettings Then
                doubleVal = settings.FstepMHz
            Else
                doubleVal = parseTextLimit(.Text, 0.001, Val(My.Resources.FpfdMax))
                If doubleVal > settings.FrefMHz Then doubleVal = settings.FrefMHz
            End If
            .Text = stringRound(doubleVal, 3, True, True)
            settings.FstepMHz = doubleVal
        End With
    End Sub
    Private Sub FvcoDsgnBox_KeyDown(sender As Object, e As KeyEventArgs) Handles FvcoDsgnBox.KeyDown
        If Me.SuspendEvents Then Return
        If e.KeyCode = Keys.Enter Then
            updateFvcoDsgnBox(False)
            ' Outputs are rebuilt from settings because in output mode 0 every output takes
            ' FvcoMHz.
            updateFoutDsgnBoxes(True)
        End If
    End Sub
    Private Sub FvcoDsgnBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles FvcoDsgnBox.Leave
        If Me.SuspendEvents Then Return
        updateFvcoDsgnBox(False)
        updateFoutDsgnBoxes(True)
    End Sub
    Private Sub updateFvcoDsgnBox(Optional ByVal getSettings As Boolean = False)
        Dim doubleVal As Double
        With FvcoDsgnBox
            If getSettings Then
                doubleVal = settings.FvcoMHz
            Else
                ' Limits come from the FvcoinMin and FvcoinMax resources through Val.
                doubleVal = parseTextLimit(.Text, Val(My.Resources.FvcoinMin), Val(My.Resources.FvcoinMax))
            End If
            .Text = stringRound(doubleVal, 2, True, True)
            settings.FvcoMHz = doubleVal
        End With
    End Sub
    Private Sub BWDsgnBox_KeyDown(sender As Object, e As KeyEventArgs) Handles BWDsgnBox.KeyDown
        If Me.SuspendEvents Then Return
        If e.KeyCode = Keys.Enter Then updateBWDsgnBox(False)
    End Sub
    Private Sub BWDsgnBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles BWDsgnBox.Leave
        If Me.SuspendEvents Then Return
        updateBWDsgnBox(False)
    End Sub
    Private Sub updateBWDsgnBox(Optional ByVal getSettings As Boolean = False)
        Dim doubleVal As Double
        With BWDsgnBox
            If getSettings Then
                doubleVal = settings.BWgoalKHz
            Else
                ' The goal is limited to 0.01 at the low end and 100 times the FpfdMax resource at
                ' the high end.
                doubleVal = parseTextLimit(.Text, 0.01, Val(My.Resources.FpfdMax) * 100)
            End If
            .Text = stringRound(doubleVal, 3, False, True)
            settings.BWgoalKHz = doubleVal
        End With
    End Sub
    ''' <summary>
    ''' Shows the suggested bandwidth when recBW is True; otherwise it shows NA and zeroes
    ''' optLBWkHz, which blocks the double-click copy below.
    ''' </summary>
    Private Sub updateBWSuggestionDsgnBoxes(ByVal recBW As Boolean)
        With BWNoiseDsgnBox
            If recBW Then
                .Text = stringRound(optLBWkHz, 3)
            Else
                .Text = "NA"
                optLBWkHz = 0
            End If
        End With
    End Sub
    Private Sub BWNoiseDsgnBox_DoubleClick(sender As Object, e As EventArgs) Handles BWNoiseDsgnBox.DoubleClick
        ' Copying needs settings.RecBW and a non-zero suggestion; Or evaluates both tests.
        If Not settings.RecBW Or optLBWkHz = 0 Then Return

        With BWNoiseDsgnBox
            ' The suggestion is copied as text and then parsed, so it goes through the same limits
            ' as a typed value.
            BWDsgnBox.Text = Trim(.Text)
            updateBWDsgnBox(False)
        End With
    End Sub
#End Region
#Region "Lower section"
    ''' <summary>
    ''' The mode is stored before the rebuild because updateFoutDsgnBox decides from it which boxes
    ''' are enabled and what they show.
    ''' </summary>
    Private Sub OutputsDsgnBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles OutputsDsgnBox.SelectedIndexChanged
        If Me.SuspendEvents Then Return
        updateOutputsDsgnBox()
        updateFoutDsgnBoxes(True)
    End Sub
    ''' <summary>
    ''' getSetting True pushes the stored mode into the combo; False stores the combo's index.
    ''' </summary>
    Private Sub updateOutputsDsgnBox(Optional getSetting As Boolean = False)
        With OutputsDsgnBox
            If getSetting Then
                .SelectedIndex = settings.OutputDsgnSel
            Else
                settings.OutputDsgnSel = .SelectedIndex
            End If
        End With
    End Sub
    Private Sub FoutDsgnBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles F4DsgnBox.SelectedIndexChanged,
                                                                                                        F3DsgnBox.SelectedIndexChanged,
                                                                                                        F2DsgnBox.SelectedIndexChanged,
                                                                                                        F1DsgnBox.SelectedIndexChanged,
                                                                                                        F0DsgnBox.SelectedIndexChanged,
                                                                                                        M4DsgnBox.SelectedIndexChanged,
                                                                                                        M3DsgnBox.SelectedIndexChanged,
                                                                                                        M2DsgnBox.SelectedIndexChanged,
                                                                                                        M1DsgnBox.SelectedIndexChanged

        Dim com As ComboBox
        Dim comName As String
        Dim comIndex As Short
        If Me.SuspendEvents Then Return
        com = sender
        comName = com.Name
        ' The output index is the single digit after the first letter of the control name, so
        ' F3DsgnBox gives 3 and M2DsgnBox gives 2, the same index as F2.
        comIndex = Val(Mid(comName, 2, 1))
        updateFoutDsgnBox(comIndex)
        ' A change to box 0 rebuilds all boxes from settings, with SuspendEvents raised so the
        ' resulting selection and text changes do not re-enter these handlers.
        If comIndex = 0 Then
            SuspendEvents = True
            updateFoutDsgnBoxes(True)
            SuspendEvents = False
        End If
    End Sub
    Private Sub FoutDsgnBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles F4DsgnBox.KeyDown,
                                                                                             F3DsgnBox.KeyDown,
                                                                                             F2DsgnBox.KeyDown,
                                                                                             F1DsgnBox.KeyDown,
                                                                                             F0DsgnBox.KeyDown
        Dim com As ComboBox
        Dim comName As String
        Dim comIndex As Short

        If Me.SuspendEvents Then Return
        If e.KeyCode = Keys.Enter Then
            com = sender
            comName = com.Name
            comIndex = Val(Mid(comName, 2, 1))
            With settings
                ' Mode 0 ignores the key because the boxes follow Fvco; mode 1 acts only on box 0,
                ' which the others copy; mode 2 treats each box on its own.
                Select Case .OutputDsgnSel
                    Case 0
                    Case 1
                        If comIndex = 0 Then
                            SuspendEvents = True
                            updateFoutDsgnBox(comIndex)
                            updateFoutDsgnBoxes(True)
                            SuspendEvents = False
                        End If
                    Case 2
                        updateFoutDsgnBox(comIndex)

                End Select
            End With
        End If
    End Sub
    Private Sub FoutDsgnBox_Leave(Optional ByVal sender As Object = Nothing, Optional ByVal e As System.EventArgs = Nothing) Handles F4DsgnBox.Leave,
                                                                                                                                      F3DsgnBox.Leave,
                                                                                                                                      F2DsgnBox.Leave,
                                                                                                                                      F1DsgnBox.Leave,
                                                                                                                                      F0DsgnBox.Leave,
                                                                                                                                      M4DsgnBox.Leave,
                                                                                                                                      M3DsgnBox.Leave,
                                                                                                                                      M2DsgnBox.Leave,
                                                                                                                                      M1DsgnBox.Leave
        Dim com As ComboBox
        Dim comName As String
        Dim comIndex As Short
        If Me.SuspendEvents Then Return
        com = sender
        comName = com.Name
        comIndex = Val(Mid(comName, 2, 1))
        With settings
            ' Same mode rules as the Enter handler; in mode 1 the rebuild here runs without
            ' raising SuspendEvents.
            Select Case .OutputDsgnSel
                Case 0
                Case 1
                    If comIndex = 0 Then
                        updateFoutDsgnBox(comIndex)
                        updateFoutDsgnBoxes(True)
                    End If
                Case 2
                    updateFoutDsgnBox(comIndex)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' With getSettings the value depends on the mode: 0 uses FvcoMHz for every box and disables
    ''' it, 1 keeps box 0 editable and disables the others, which copy FoutMHz(0) when it is
    ''' non-zero, and 2 shows each box's own value. Otherwise the box text is parsed.
    ''' </summary>
    Private Sub updateFoutDsgnBox(ByVal index As Short, Optional getSettings As Boolean = False)
        Dim freqMHz As Double
        Dim stringVal As String

        With settings
            If getSettings Then
                Select Case .OutputDsgnSel
                    Case 0
                        freqMHz = .FvcoMHz
                        .FoutMHz(index) = freqMHz
                        FoutDsgnBoxes(index).Enabled = False
                    Case 1
                        If index = 0 Then
                            freqMHz = .FoutMHz(0)
                            FoutDsgnBoxes(index).Enabled = True
                        Else
                            freqMHz = .FoutMHz(0)
                            If freqMHz <> 0 Then .FoutMHz(index) = freqMHz
                            FoutDsgnBoxes(index).Enabled = False
                        End If
                    Case 2
                        freqMHz = .FoutMHz(index)
                        FoutDsgnBoxes(index).Enabled = True
                End Select
            Else
                Dim fMax As Double
                ' Indices below 4 are limited by the FpeclMax resource; index 4 uses FcmosMax when
                ' LVCMS is 0 and FlvdsMax otherwise.
                If index < 4 Then
                    fMax = Val(My.Resources.FpeclMax)
                Else
                    If .LVCMS = 0 Then
                        fMax = My.Resources.FcmosMax
                    Else
                        fMax = My.Resources.FlvdsMax
                    End If
                End If
                With FoutDsgnBoxes(index)
                    ' Choosing any list entry stores 0, and the box is then reset to item 0 below;
                    ' only typed text is parsed, between 0.1 and fMax.
                    If .SelectedIndex >= 0 Then
                        freqMHz = 0
                    Else
                        freqMHz = parseTextLimit(.Text, 0.1, fMax)
                    End If
                End With
                .FoutMHz(index) = freqMHz
            End If
        End With
        With FoutDsgnBoxes(index)
            If freqMHz <> 0 Then
                stringVal = stringRound(freqMHz, 5, False, True)
            Else
                ' Setting SelectedIndex raises SelectedIndexChanged when the index changes, which
                ' re-enters the shared handler unless SuspendEvents is set.
                .SelectedIndex = 0
                stringVal = .Items(0)
            End If
            ' Text that already starts with a space is left as it is; anything else is passed to
            ' justifyStr with the box's font and drop-down width.
            If Strings.Left(stringVal, 1) <> " " Then stringVal = justifyStr(stringVal, .Font, .DropDownWidth)
            .Text = stringVal
        End With

        With settings
            ' Stored again at the end, so every path leaves FoutMHz(index) equal to the shown
            ' value, with 0 standing for the list's first item.
            .FoutMHz(index) = freqMHz
        End With
    End Sub
#End Region
#End Region
#End Region


End Class
