Imports System.IO
Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>
''' The noise and loop plots with their settings, the time plot with its cursors,
''' copying the plots, and importing and exporting noise.
''' </summary>
Public Class SimulationTests

    ''' <summary>
    ''' Starts the program on the Loop tab's Sim page, where the plot buttons and graph settings
    ''' are.
    ''' </summary>
    Private Function startOnSimulationTab() As Form6950
        Dim form As Form6950 = UI.StartProgram()
        form.MainTabControl.SelectedTab = form.LoopTabPage
        form.LoopDesignSimTab.SelectedTab = form.SimTabPage
        Return form
    End Function

    ''' <summary>
    ''' The pixel at which an axis shows a position, found through the chart's own inverse.
    ''' </summary>
    Private Function pixelOf(ByVal axis As Axis, ByVal position As Double, ByVal low As Integer, ByVal high As Integer) As Integer
        ' Finds whether values grow with the pixel number, since a Y axis runs opposite to its
        ' pixel rows.
        Dim rising As Boolean = axis.PixelPositionToValue(high) > axis.PixelPositionToValue(low)
        ' A binary search keeps the position between the values at low and high, halving the range
        ' until the two pixels are adjacent. It expects the position to lie inside the range at
        ' the start.
        Do While Math.Abs(high - low) > 1
            Dim middle As Integer = (low + high) \ 2
            If (axis.PixelPositionToValue(middle) < position) = rising Then low = middle Else high = middle
        Loop
        ' Returns the pixel on the low side, at most one pixel from the position.
        Return low
    End Function

    <Fact>
    Public Sub EveryPlotDrawsItsCurves()
        UI.Run(Sub()
                   Dim form As Form6950 = startOnSimulationTab()
                   ' Each plot type, ending with total noise, draws 200 points in its first
                   ' series.
                   For Each plot As RadioButton In {form.RefNoiseButton, form.VCONoiseButton, form.OpenLoopButton, form.ClosedLoopButton, form.TotalNoiseButton}
                       plot.Checked = True
                       form.PlotButton.PerformClick()
                       Assert.Equal(200, form.plotChart1.Series(0).Points.Count)
                   Next
                   ' Total noise: the five outputs, the VCO and the reference, and each output's jitter.
                   For i As Integer = 0 To 6
                       Assert.Equal(200, form.plotChart1.Series(i).Points.Count)
                   Next
                   ' The total noise plot also titles the chart and shows a statistics annotation
                   ' whose text starts with output 0.
                   Assert.Equal("   Output Phase Noise Summary   ", form.plotChart1.Titles(0).Text)
                   Dim stats As AnnotationGroup = form.plotChart1.Annotations("statGroup")
                   Assert.True(stats.Visible)
                   Assert.StartsWith("Pecl0: ", CType(stats.Annotations("statData"), TextAnnotation).Text)
                   ' The reference noise passes through its phase noise at its offset: -140 dBc/Hz at 1 kHz.
                   form.RefNoiseButton.Checked = True
                   form.PlotButton.PerformClick()
                   ' Points are spaced on a log scale, so the point nearest 1 kHz by log distance
                   ' is taken. The range allows for that point not falling exactly on 1 kHz.
                   Dim near1k As DataPoint = form.plotChart1.Series(0).Points.OrderBy(Function(p) Math.Abs(Math.Log10(p.XValue / 1000))).First()
                   Assert.InRange(near1k.YValues(0), -141.5, -138.5)
                   ' The reference plot leaves the second series empty, so the series drawn by the
                   ' total noise plot are cleared.
                   Assert.Empty(form.plotChart1.Series(1).Points)
               End Sub)
    End Sub

    <Fact>
    Public Sub ThePlotFollowsTheGraphSettings()
        UI.Run(Sub()
                   Dim form As Form6950 = startOnSimulationTab()
                   ' With 50 points, the start box read in kHz and the stop box in MHz, the curve
                   ' runs from 1000 Hz to 1000000 Hz.
                   UI.Enter(form.PointsGraphBox, "50")
                   UI.Enter(form.StartGraphBox, "1")
                   UI.Enter(form.StopGraphBox, "1")
                   ' Scale choice 0 gives a linear X axis. Y choice 1 gives a fixed range, and
                   ' five divisions of (-60 - -160) give an interval of 20.
                   form.XscaleGraphBox.SelectedIndex = 0
                   form.YScaleGraphBox.SelectedIndex = 1
                   UI.Enter(form.YMaxGraphBox, "-60")
                   UI.Enter(form.YMinGraphBox, "-160")
                   UI.Enter(form.DivisionsGraphBox, "5")
                   ' Unchecking output 1 leaves its series empty.
                   form.OutputPlotListBox.SetItemChecked(1, False)
                   form.TotalNoiseButton.Checked = True
                   form.PlotButton.PerformClick()
                   With form.plotChart1
                       Assert.Equal(50, .Series(0).Points.Count)
                       Assert.Equal(1000.0, .Series(0).Points(0).XValue)
                       Assert.Equal(1000000.0, .Series(0).Points(49).XValue)
                       Assert.False(.ChartAreas(0).AxisX.IsLogarithmic)
                       Assert.Equal(-160.0, .ChartAreas(0).AxisY.Minimum)
                       Assert.Equal(-60.0, .ChartAreas(0).AxisY.Maximum)
                       Assert.Equal(20.0, .ChartAreas(0).AxisY.Interval)
                       Assert.Empty(.Series(1).Points)
                   End With
                   ' A stop below the start is refused.
                   UI.Enter(form.StopGraphBox, "0.0005")
                   ' 0.0005 MHz is 500 Hz, below the 1 kHz start, so the box goes back to 1.0000.
                   Assert.Equal("1.0000", form.StopGraphBox.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub AClickOnAPointShowsItsValues()
        UI.Run(Sub()
                   Dim form As Form6950 = startOnSimulationTab()
                   form.VCONoiseButton.Checked = True
                   form.PlotButton.PerformClick()
                   ' The middle point of the 200 is the one clicked.
                   Dim point As DataPoint = form.plotChart1.Series(0).Points(100)
                   With form.plotChart1.ChartAreas(0)
                       ' The X axis is logarithmic here, so the search works in log10 of the
                       ' frequency. Y is searched from the bottom pixel row upward.
                       Dim x As Integer = pixelOf(.AxisX, Math.Log10(point.XValue), 0, form.plotChart1.Width)
                       Dim y As Integer = pixelOf(.AxisY, point.YValues(0), form.plotChart1.Height, 0)
                       UI.Raise(form.plotChart1, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
                   End With
                   Dim label As TextAnnotation = form.plotChart1.Annotations(0)
                   Assert.True(label.Visible)
                   ' The label starts with the point's frequency as stringRound gives it with
                   ' argument 4, which shows the click found that point.
                   Assert.StartsWith("(" & form.stringRound(point.XValue, 4) & ", ", label.Text)
                   ' A click near the corner, away from any point, hides the label.
                   UI.Raise(form.plotChart1, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0))
                   Assert.False(label.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheTimePlotShowsTheOutputsAndItsCursors()
        UI.Run(Sub()
                   Dim form As Form6950 = startOnSimulationTab()
                   form.LoopDesignSimTab.SelectedTab = form.ScopeTabPage
                   form.plotTimeButton.PerformClick()
                   ' The five outputs and the VCO; output 0 divides the 1000 MHz VCO by 4.
                   For i As Integer = 0 To 5
                       Assert.NotEmpty(form.oscChart.Series(i).Points)
                   Next
                   ' The sixth custom label on the Y axis names the VCO trace.
                   Assert.Equal("VCO", form.oscChart.ChartAreas(0).AxisY.CustomLabels(5).Text)
                   With form.oscChart.ChartAreas(0).AxisX
                       ' Cursor positions 10 and 30 are turned into pixels. A left click sets the
                       ' first cursor and a middle-button press sets the second.
                       Dim x1 As Integer = pixelOf(form.oscChart.ChartAreas(0).AxisX, 10, 0, form.oscChart.Width)
                       Dim x2 As Integer = pixelOf(form.oscChart.ChartAreas(0).AxisX, 30, 0, form.oscChart.Width)
                       UI.Raise(form.oscChart, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, x1, 200, 0))
                       UI.Raise(form.oscChart, "OnMouseDown", New MouseEventArgs(MouseButtons.Middle, 1, x2, 200, 0))
                   End With
                   ' The ranges allow for the cursors landing on whole pixels. The boxes show the
                   ' spacing 30 - 10 = 20 and a frequency of about 50 derived from it.
                   Assert.InRange(Val(form.oscChartX1Box.Text), 9.5, 10.5)
                   Assert.InRange(Val(form.oscChartX2Box.Text), 29.5, 30.5)
                   Assert.InRange(Val(form.oscChartX2X1Box.Text), 19, 21)
                   Assert.InRange(Val(form.oscChartFreqBox.Text), 47, 53)
                   ' A double click clears both cursors.
                   UI.Raise(form.oscChart, "OnDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, x:=10, y:=10, delta:=0))
                   Assert.Equal("", form.oscChartX1Box.Text)
                   Assert.Equal("", form.oscChartX2Box.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheTimePlotKeepsTheDividerOfAnFldrvOutput()
        UI.Run(Sub()
                   Dim form As Form6950 = UI.StartProgram()
                   form.MainTabControl.SelectedTab = form.LoopTabPage
                   form.LoopDesignSimTab.SelectedTab = form.DesignTabPage
                   ' Sync choice 2 puts output 2 in FLDRV, and 10 is committed to M2 with Enter
                   ' before the time plot is drawn.
                   form.Sync2DsgnBox.SelectedIndex = 2
                   form.M2DsgnBox.Text = "10"
                   UI.Raise(form.M2DsgnBox, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                   form.LoopDesignSimTab.SelectedTab = form.ScopeTabPage
                   form.plotTimeButton.PerformClick()
                   ' Drawing the time plot leaves M2 at the typed 10.
                   Assert.Equal(CUInt(10), form.settings.M(2))
               End Sub)
    End Sub

    <Fact>
    Public Sub ThePlotsAreCopiedToTheClipboard()
        UI.Run(Sub()
                   Dim form As Form6950 = startOnSimulationTab()
                   form.PlotButton.PerformClick()
                   ' Mono's clipboard does not hand an image back to the same program, so only its
                   ' presence is seen.
                   Clipboard.SetText("text")
                   ' Text is put on the clipboard just before each copy, so any image found there
                   ' came from that copy.
                   form.CopyPlotMenuItem.PerformClick()
                   Assert.True(Clipboard.ContainsImage())
                   Clipboard.SetText("text")
                   form.CopyTimePlotMenuItem.PerformClick()
                   Assert.True(Clipboard.ContainsImage())
               End Sub)
    End Sub

    <Fact>
    Public Sub ImportedReferenceNoiseIsUsedAndNoiseIsExported()
        Dim noiseFile As String = Path.Combine(Path.GetTempPath(), "caltezaRefNoise.txt")
        ' A fresh name for each run means the export read later cannot be a file left from an
        ' earlier run.
        Dim exportFile As String = Path.Combine(Path.GetTempPath(), "caltezaTotal" & Guid.NewGuid().ToString("N") & ".txt")
        ' The reference noise file holds a comment line and five comma-separated frequency and dBc
        ' pairs, the 1 kHz pair at -130.
        File.WriteAllLines(noiseFile, {"# reference noise", "100, -120", "1000, -130", "10000, -140", "100000, -150", "10000000, -150"})
        UI.Run(Sub()
                   Dim form As Form6950 = startOnSimulationTab()
                   UI.ChooseFile(form.OpenFileDialog2, noiseFile)
                   form.ImportRefNoiseToolStripMenuItem.PerformClick()
                   ' Importing switches the reference to the file's noise, ticks its check box and
                   ' disables the single phase-noise box.
                   Assert.True(form.settings.UseRefNoise)
                   Assert.True(form.RefNoiseCheckBox.Checked)
                   Assert.False(form.RefPnBox.Enabled)
                   form.RefNoiseButton.Checked = True
                   form.PlotButton.PerformClick()
                   Dim near1k As DataPoint = form.plotChart1.Series(0).Points.OrderBy(Function(p) Math.Abs(Math.Log10(p.XValue / 1000))).First()
                   ' The plotted noise near 1 kHz follows the imported -130, not the -140 that
                   ' EveryPlotDrawsItsCurves finds without a file.
                   Assert.InRange(near1k.YValues(0), -131.0, -129.0)
                   UI.ChooseFile(form.SaveFileDialog2, exportFile)
                   form.ExportTotalNoiseToolStripMenuItem.PerformClick()
               End Sub)
        ' The export is read after UI.Run returns. It has a header naming output 0 after a tab,
        ' and one line per plotted point, 200 in all.
        Dim lines() As String = File.ReadAllLines(exportFile)
        Assert.Contains(lines, Function(l) l.StartsWith("#freq(Hz) " & vbTab & "Pecl0(dBc)"))
        Assert.Equal(200, lines.Count(Function(l) Not l.StartsWith("#")))
    End Sub

    <Fact>
    Public Sub NoiseWhoseFrequenciesDoNotRiseIsRefused()
        Dim noiseFile As String = Path.Combine(Path.GetTempPath(), "caltezaBadNoise.txt")
        ' The second entry, 100 Hz, falls below the first, 1000 Hz, so the file is refused and the
        ' message names point 1.
        File.WriteAllLines(noiseFile, {"1000 -130", "100 -120"})
        UI.Run(Sub()
                   Dim form As Form6950 = startOnSimulationTab()
                   UI.ChooseFile(form.OpenFileDialog2, noiseFile)
                   form.ImportVCONoiseToolStripMenuItem.PerformClick()
                   ' A refused import leaves VCONoiseImported false and the VCO noise check box
                   ' disabled.
                   Assert.False(form.settings.VCONoiseImported)
                   Assert.False(form.VCONoiseCheckBox.Enabled)
                   Assert.Contains(UI.Messages, Function(m) m.StartsWith("X-value not in increasing order at point 1"))
               End Sub)
    End Sub

End Class
