' Builds the data behind a phase-locked-loop design tool's charts and binds it to a WinForms
' Chart: open- and closed-loop gain, reference, VCO and per-output phase noise with rms jitter,
' and a time-domain plot of divided output clocks. Each plot routine makes a plotFuncs and a
' plotData, builds the N divider, PFD and filter-plus-VCO objects from settings with genAllFuncs,
' and fills x values with genXVals. It then fills the y series, sets titles and series names, and
' passes the plotData to initFreqPlot or initTimePlot. genXVals resizes plotData and clears its
' series arrays, so it must run before any y generator and before names are set. complex and xFunc
' do their arithmetic in place, and xFunc.eval hands back an object it reuses on its next call.
Imports System.Math
Imports System.Windows.Forms.DataVisualization.Charting

Public Module plotting

    ''' <summary>
    ''' Amplitude ratio to decibels. Zero maps to -200 so plots get a finite floor instead of
    ''' negative infinity; a negative input gives NaN from Math.Log10.
    ''' </summary>
    Public Function dB20(ByVal value As Double) As Double
        If value = 0 Then
            Return -200
        End If
        Return 20 * Math.Log10(value)
    End Function

    ''' <summary>
    ''' Power ratio to decibels, with no zero guard, so 0 yields negative infinity. Example:
    ''' dB10(1000) = 30.
    ''' </summary>
    Public Function dB10(ByVal value As Double) As Double
        Return 10 * Math.Log10(value)
    End Function

    ''' <summary>
    ''' Inverse of dB10: -30 gives 0.001.
    ''' </summary>
    Public Function aLog10(ByVal value As Double) As Double
        Return 10 ^ (value / 10)
    End Function

    ''' <summary>
    ''' Inverse of dB20: 6 gives about 1.995.
    ''' </summary>
    Public Function aLog20(ByVal value As Double) As Double
        Return 10 ^ (value / 20)
    End Function

    ''' <summary>
    ''' Both levels go to linear power, are added and come back to dB. Example: -150 and -150 give
    ''' 1e-15 + 1e-15 = 2e-15, about -147 dB.
    ''' </summary>
    Public Function sumPowDB(ByVal dB1 As Double, ByVal dB2 As Double) As Double
        'adds two power levels given in dB
        Return dB10(aLog10(dB1) + aLog10(dB2))
    End Function

    ''' <summary>
    ''' Plots loop gain magnitude in dB as series 0 and phase in degrees as series 1. The plotType
    ''' of 3 gets no special treatment, because initFreqPlot only checks for 2.
    ''' </summary>
    Public Sub plotOpenLoop(ByRef plotChart As Chart, ByRef settings As settingsClass)
        Dim funcs As New plotFuncs
        Dim data As New plotData
        Dim fLF2VCO As New filtFunc
        Dim PFDx As New complex
        Dim Nx As New complex

        ' Must run first: it fills Nx with 1/N, PFDx with Icp/2π and fLF2VCO with the filter and
        ' VCO sections that the point generator evaluates.
        funcs.genAllFuncs(Nx, PFDx, fLF2VCO, settings)
        With settings
            ' GraphStart is scaled by 1000 and GraphStop by 1e6, so the axis is in Hz; start 1 and
            ' stop 10 span 1 kHz to 10 MHz. Two series hold magnitude and phase.
            funcs.genXVals(data, .GraphStart * 1000, .GraphStop * 1000000.0, .GraphPoints, .GraphLogX, 2, True)
            funcs.genOloopLF2VCOPoints(data, PFDx, fLF2VCO, Nx, .FiltType)
        End With
        With data
            ' Titles and names are set only after genXVals, because resizing plotData clears
            ' seriesNames.
            .titles(0) = "    Open Loop Transfer Function    "
            .titles(1) = "( dB , degrees )"
            .seriesNames(0) = "Mag"
            .seriesNames(1) = "Phase"
        End With
        initFreqPlot(plotChart, settings, data, 3)
    End Sub

    ''' <summary>
    ''' Plots only the closed-loop magnitude, so one series is allocated. The plotted value is
    ''' T/(1+T) with T the loop gain through the 1/N divider (see genCloopLF2VCOPoints), which sits
    ''' near 0 dB inside the loop bandwidth.
    ''' </summary>
    Public Sub plotClosedLoop(ByRef plotChart As Chart, ByRef settings As settingsClass)
        Dim funcs As New plotFuncs
        Dim data As New plotData
        Dim fLF2VCO As New filtFunc
        Dim PFDx As New complex
        Dim Nx As New complex

        funcs.genAllFuncs(Nx, PFDx, fLF2VCO, settings)
        With settings
            funcs.genXVals(data, .GraphStart * 1000, .GraphStop * 1000000.0, .GraphPoints, .GraphLogX, 1, True)
            funcs.genCloopLF2VCOPoints(data, PFDx, fLF2VCO, Nx, .FiltType)
        End With
        With data
            .titles(0) = "    Closed Loop Transfer Function    "
            .titles(1) = "( dB )"
            .seriesNames(0) = "Mag"
            initFreqPlot(plotChart, settings, data, 4)
        End With
    End Sub

    ''' <summary>
    ''' Fills one series with reference noise in dBc/Hz. It returns Nothing after painting and
    ''' returns the data only when paintChart is False, so callers that want the numbers must ask
    ''' not to paint.
    ''' </summary>
    Public Function plotRefNoise(ByRef plotChart As Chart, ByRef settings As settingsClass, Optional ByVal paintChart As Boolean = True) As plotData
        Dim funcs As New plotFuncs
        Dim data As New plotData

        With settings
            funcs.genXVals(data, .GraphStart * 1000, .GraphStop * 1000000.0, .GraphPoints, .GraphLogX, 1, True)
            With .REFparams
                ' A stored RefNoise table, when enabled, is interpolated onto this x grid;
                ' otherwise the 1/f-plus-floor model is built from the REFparams figures, with kHz
                ' offsets scaled to Hz.
                If settings.UseRefNoise Then
                    ' Offset 0 leaves levels as read, and addPNdBc 0 adds no extra noise, since
                    ' interpYNoise adds noise only for a negative addPNdBc.
                    funcs.interpYNoise(data, settings.RefNoise, 0, 0, 0)
                Else
                    funcs.genYNoise(data, .LmDBc, .LmOffsetKHz * 1000, .Freq1fKHz * 1000, .LmFloorDBc, 0)
                End If
            End With
        End With
        With data
            .titles(0) = "    Reference Source Noise    "
            .titles(1) = "( dBc )"
            .seriesNames(0) = "Lm"
        End With
        If paintChart Then
            initFreqPlot(plotChart, settings, data, 0)
            Return Nothing
        End If
        Return data
    End Function

    ''' <summary>
    ''' Same flow as plotRefNoise, but the modelled level comes from CalcVCOLm instead of a stored
    ''' value, and the table used is VCONoise.
    ''' </summary>
    Public Function plotVCONoise(ByRef plotChart As Chart, ByRef settings As settingsClass, Optional ByVal paintChart As Boolean = True) As plotData
        Dim vcoLm As Double
        Dim funcs As New plotFuncs
        Dim data As New plotData

        With settings
            vcoLm = .CalcVCOLm()
            funcs.genXVals(data, .GraphStart * 1000, .GraphStop * 1000000.0, .GraphPoints, .GraphLogX, 1, True)
            With .VCOparams
                If settings.UseVCONoise Then
                    funcs.interpYNoise(data, settings.VCONoise, 0, 0, 0)
                Else
                    funcs.genYNoise(data, vcoLm, .LmOffsetKHz * 1000, .Freq1fKHz * 1000, .LmFloorDBc, 0)
                End If
            End With
        End With
        With data
            .titles(0) = "    VCO Output Noise    "
            .titles(1) = "( dBc )"
            .seriesNames(0) = "Lm"
        End With
        If paintChart Then
            initFreqPlot(plotChart, settings, data, 1)
            Return Nothing
        End If
        Return data
    End Function

    ''' <summary>
    ''' Fills seven series: 0 to 4 for the outputs, 5 for VCO noise and 6 for reference noise. It
    ''' integrates each output's noise into rms jitter shown as a text block in the chart. Reference
    ''' and VCO noise are written into series 6 and 5 before genNoiseCloopPoints runs, because that
    ''' routine reads both as inputs and then overwrites series 6 with the reference noise seen at
    ''' the output.
    ''' </summary>
    Public Function plotTotalNoise(ByRef plotChart As Chart, ByRef settings As settingsClass, Optional ByVal paintChart As Boolean = True) As plotData
        Dim fLF2VCO As New filtFunc
        Dim Fpfd, Fvco As Double
        Dim i As Short
        Dim Vn2sum(4) As Double
        Dim vcoLm As Double
        Dim Mvals(4) As Integer
        Dim Nx As New complex
        Dim PFDx As New complex
        Dim funcs As New plotFuncs
        Dim data As New plotData
        Dim jitter As Double
        Dim statText As String

        funcs.genAllFuncs(Nx, PFDx, fLF2VCO, settings)
        With settings
            ' MHz to Hz for the PFD and VCO frequencies used in the noise model.
            Fpfd = CDbl(.CalcFpfdMHz * 1000000)
            Fvco = CDbl(.CalcFvcoMHz * 1000000)
            vcoLm = .CalcVCOLm()
            ' Seven series must exist before the reference and VCO noise are written into indices
            ' 6 and 5.
            funcs.genXVals(data, .GraphStart * 1000, .GraphStop * 1000000.0, .GraphPoints, .GraphLogX, 7, True)
            With .REFparams
                If settings.UseRefNoise Then
                    funcs.interpYNoise(data, settings.RefNoise, 6, 0, 0)
                Else
                    funcs.genYNoise(data, .LmDBc, .LmOffsetKHz * 1000, .Freq1fKHz * 1000, .LmFloorDBc, 6)
                End If
            End With
            With .VCOparams
                If settings.UseVCONoise Then
                    funcs.interpYNoise(data, settings.VCONoise, 5, 0, 0)
                Else
                    funcs.genYNoise(data, vcoLm, .LmOffsetKHz * 1000, .Freq1fKHz * 1000, .LmFloorDBc, 5)
                End If
            End With
            ' The settings default indexer supplies one divide value for each of outputs 0 to 4,
            ' and these scale both noise and the divider floor.
            For i = 0 To 4
                Mvals(i) = CInt(settings(i))
            Next
            ' LVCMS = 1 selects the LVDS divider-floor figures for output 4. Vn2sum comes back
            ' holding each output's integrated phase-noise power, summed trapezoidally across the
            ' plotted frequency range.
            funcs.genNoiseCloopPoints(data, PFDx, fLF2VCO, Nx, Mvals, .LVCMS = 1, CInt(.R), Fpfd, Fvco, Vn2sum, .LmNorm, .LmNorm1f)
            statText = ""
            For i = 0 To 4
                ' A jitter line is written only for outputs with positive integrated power,
                ' plotting enabled and power on, so disabled outputs add no text.
                If Vn2sum(i) > 0 And .OutputPlotEn(i) And Not .MpoweredDown(i) Then
                    ' The integrated power is doubled before the square root, giving rms phase in
                    ' radians.
                    Vn2sum(i) = Math.Sqrt(2 * Vn2sum(i))
                    ' Radians divided by 2π times Fout in MHz times 1e-6 gives picoseconds.
                    ' Example: 0.001 rad at 100 MHz gives 0.001 / 0.000628 ≈ 1.59 ps.
                    jitter = Vn2sum(i) / CDbl(6.28318530717959D * settings.CalcFoutMHz(i) * 0.000001D)
                    ' Output 4 is labelled LVDS or CMOS from LVCMS; the others are labelled Pecl
                    ' plus their index.
                    If i = 4 Then
                        If .LVCMS = 1 Then
                            statText &= "LVDS: "
                        Else
                            statText &= "CMOS: "
                        End If
                    Else
                        statText = statText & "Pecl" & Format(i, "") & ": "
                    End If
                    ' One line per output, with three decimals. initFreqPlot shows this text in
                    ' the chart's statGroup annotation through titles(2).
                    statText = statText & Format(jitter, "###0.000") & " ps" & vbCrLf
                End If
            Next
        End With
        With data
            .titles(0) = "   Output Phase Noise Summary   "
            .titles(1) = "( dBc )"
            .titles(2) = statText
            .seriesNames(0) = "Pecl0"
            .seriesNames(1) = "Pecl1"
            .seriesNames(2) = "Pecl2"
            .seriesNames(3) = "Pecl3"
            .seriesNames(4) = "lvds/cmos"
            .seriesNames(5) = "VCO @ Fvco"
            .seriesNames(6) = "Ref @ Fvco"
        End With
        If paintChart Then
            initFreqPlot(plotChart, settings, data, 2)
            Return Nothing
        End If
        Return data
    End Function

    ''' <summary>
    ''' Draws each powered output as a square wave against VCO half-cycles, stacked in horizontal
    ''' bands, with sync delays applied. It adds a VCO trace and, when RDIVOUT is set, an extra
    ''' trace for output 4 on its own reference-clock time base in rdivData. Each x point is one
    ''' tick of half a VCO period, so a divide of M holds each level for M ticks and repeats every M
    ''' VCO periods.
    ''' </summary>
    Public Sub plotTime(ByRef plotChart As Chart, ByRef settings As settingsClass, Optional ByVal paintChart As Boolean = True)
        Dim state0, state1 As Integer
        Dim rdivData As plotData = Nothing
        Dim vcoDiv0, vcoDiv1 As Integer
        Dim delays(4) As Integer
        Dim divides(4) As Integer     ' The divides plotted: settings' M, with FlDrv outputs capped at 8
        Dim flDelay As Integer
        Dim i As Short
        Dim lastX As Double
        Dim maxDelay, maxDivide As Integer
        Dim unsyncColor As Color
        Dim unsyncDash As ChartDashStyle
        Dim unsyncFont As Font
        Dim numFlDrv, numSeries As Short
        Dim funcs As New plotFuncs
        Dim data As New plotData
        maxDivide = 0
        maxDelay = 0
        numSeries = 0
        numFlDrv = 0
        flDelay = 0
        Dim rdivSynced As Boolean
        Dim seriesIdx As Short
        Dim rdivOn, showVCO As Boolean
        Dim div0, div1 As Integer
        Dim syncColor As Color
        Dim syncDash As ChartDashStyle
        Dim syncFont As Font
        Dim tmp As Integer

        ' Both fonts take the axis label font's name; synced traces use 9 pt and unsynced 8 pt,
        ' both bold.
        With plotChart.ChartAreas(0).AxisY.LabelStyle.Font
            syncFont = New Font(.Name, 9, FontStyle.Bold, GraphicsUnit.Point)
            unsyncFont = New Font(.Name, 8, FontStyle.Bold, GraphicsUnit.Point)
        End With
        ' Synced and unsynced traces share a colour, so only the dash style, the font and the NOT
        ' SYNCd text tell them apart.
        syncColor = Color.Maroon
        unsyncColor = syncColor
        syncDash = ChartDashStyle.Solid
        unsyncDash = ChartDashStyle.Dash

        With settings
            ' The tick is half a VCO period in ns. Example: Fvco 1000 MHz gives 0.5 / 1000 * 1000
            ' = 0.5 ns.
            data.dTickScale = 0.5 / CDbl(.CalcFvcoMHz) * 1000
            With data
                ' d0Tick 2 makes the time base start two ticks before zero. Each band is 1 unit
                ' tall with 0.5 between bands. These must be set before genXVals and genYsquiggle,
                ' which read them.
                .d0Tick = 2
                .dYoffset = 0
                .dYScale = 1
                .dYseparation = 0.5
            End With
            ' The separate trace is drawn only when RDIVOUT is set, output 4 is powered and its
            ' divide is positive.
            rdivOn = .RDIVOUT > 0 And Not .MpoweredDown(4) And settings(4) > 0
            rdivSynced = False
            If rdivOn Then
                rdivData = New plotData
                ' The rdiv tick is half a reference period in ns, so its x points are spaced
                ' differently from the VCO timeline.
                rdivData.dTickScale = 0.5 / CDbl(.FrefMHz) * 1000
                ' The rdiv output counts as synced only when SyncMD is not 2 and output 4's divide
                ' is exactly 1.
                rdivSynced = Not (settings.SyncMD = 2 Or Not (settings(4) = 1))
                With rdivData
                    ' Enough reference ticks precede zero to cover the two VCO ticks before it.
                    ' Example: Fvco 1000 and Fref 100 give ticks of 0.5 and 5 ns, and ceil(2 * 0.5
                    ' / 5) = 1.
                    .d0Tick = CInt(Math.Ceiling(2 * data.dTickScale / rdivData.dTickScale))
                    .dYoffset = 0
                    .dYScale = 1
                    .dYseparation = 0.5
                End With
                ' The high and low times in reference ticks are divide times R. For an odd divide
                ' with R above 2 they are skewed by 4 - R but keep the same total. Example: divide
                ' 3 and R 5 give 15 and 15, which become 16 and 14.
                state0 = CInt(settings(4) * .R)
                state1 = state0
                If settings(4) Mod 2 <> 0 And .R > 2 Then
                    state0 = CInt(state0 - (4 - .R))
                    state1 = CInt(state1 + (4 - .R))
                End If
            End If

            ' This pass finds the largest divide in VCO ticks for sizing the x range, counts the
            ' VCO-timeline traces, and finds the FlDrv delay when rdiv is not synced.
            For i = 0 To 4
                divides(i) = CInt(settings(i))
                If Not .MpoweredDown(i) Then
                    If .RDIVOUT > 0 And i = 4 Then
                        ' The rdiv output's mean half-period is converted from reference ticks to
                        ' VCO ticks. Example: ticks of 5 and 0.5 ns with 16 + 14 give 10 * 15 =
                        ' 150.
                        tmp = CInt(Math.Ceiling(rdivData.dTickScale / data.dTickScale * (state0 + state1) / 2))
                        If tmp > maxDivide Then
                            maxDivide = tmp
                        End If
                    Else
                        If settings(i) > maxDivide Then
                            maxDivide = CInt(settings(i))
                        End If
                        If Not rdivSynced AndAlso .FlDrv(i) > 0 Then
                            numFlDrv = numFlDrv + 1S
                            ' Caps the plotted divide at 8, so 7 * divide is at most 56. The
                            ' design's own M in settings is left as it is.
                            If divides(i) > 8 Then
                                divides(i) = 8
                            End If
                            ' Each FlDrv output asks for 7 ticks per unit of plotted divide, and
                            ' flDelay keeps the largest.
                            tmp = CInt(7 * divides(i))
                            If tmp > flDelay Then
                                flDelay = tmp
                            End If
                        End If
                        ' Only outputs drawn on the VCO timeline are counted; the rdiv-driven
                        ' output 4 lives in rdivData.
                        numSeries = numSeries + 1S
                    End If
                End If
            Next

            ' Returns without touching the chart, so the previous plot stays on screen.
            If numSeries = 0 And Not rdivOn Then
                MsgBox("All outputs powered down." & vbCrLf & vbCrLf & "Nothing to plot.", MsgBoxStyle.OkOnly)
                Return
            End If

            ' Mode 0 with rdiv synced fixes the base delay at 62. Mode 1 with rdiv synced adds 6
            ' to the FlDrv maximum. Any other mode fixes it at 7. Modes 0 and 1 without rdiv sync
            ' keep the FlDrv maximum found above.
            Select Case .SyncMD
                Case 0
                    If rdivSynced Then
                        flDelay = 62
                    End If
                Case 1
                    If rdivSynced Then
                        flDelay = flDelay + 6
                    End If
                Case Else
                    flDelay = 7
            End Select

            For i = 0 To 4
                If Not (.MpoweredDown(i) Or .RDIVOUT > 0 And i = 4) Then
                    If .SyncEn(i) > 0 Then
                        If .FlDrv(i) > 0 Then
                            ' A FlDrv output's delay shrinks by its own 7 * divide, so outputs
                            ' with different divides line up. Example: flDelay 56 and divide 4
                            ' give 56 - 28 = 28.
                            delays(i) = CInt(flDelay - 7 * divides(i))
                        Else
                            ' Other synced outputs add their programmed DEL to the base delay.
                            ' Unsynced outputs get zero, and maxDelay is taken over synced outputs
                            ' only.
                            delays(i) = .DEL(i) + flDelay
                        End If
                        If delays(i) > maxDelay Then
                            maxDelay = delays(i)
                        End If
                    Else
                        delays(i) = 0
                    End If
                End If
            Next

            ' The VCO trace is always added with divide 1, so it changes level on each tick.
            showVCO = True
            If showVCO Then
                numSeries = numSeries + 1S
                vcoDiv0 = 1
                vcoDiv1 = 1
            End If

            ' The point count covers 2.5 periods of the slowest output after the largest delay.
            ' genYsquiggle spends two ticks per delay unit, hence the doubling. Example: maxDivide
            ' 8 and maxDelay 28 give 2 * (20 + 28) = 96 points.
            funcs.genXVals(data, 0, 1, CInt(Math.Ceiling(2 * (2.5 * maxDivide + maxDelay))), .GraphLogX, numSeries, False)
            If rdivOn Then
                ' The rdiv timeline must reach the last VCO-timeline x value so both end together.
                lastX = data.xVals(data.numPoints - 1)
                tmp = CInt(Math.Ceiling(lastX / rdivData.dTickScale))
                ' If the whole ticks still fall short of lastX, one more point is added and the
                ' final point is pinned to lastX. The extra d0Tick + 1 points cover the ticks
                ' before zero and the point at zero.
                If tmp * rdivData.dTickScale < lastX Then
                    tmp = tmp + 1
                    funcs.genXVals(rdivData, 0, 1, tmp + 1 + rdivData.d0Tick, .GraphLogX, 1, False)
                    rdivData.xVals(rdivData.numPoints - 1) = lastX
                Else
                    funcs.genXVals(rdivData, 0, 1, tmp + 1 + rdivData.d0Tick, .GraphLogX, 1, False)
                End If
            End If
        End With

        With rdivData
            If rdivOn Then
                ' The rdiv trace fills band 0 of rdivData. The VCO-timeline bands are then lifted
                ' above it through dYoffset, which must be set before those traces are generated
                ' because genYsquiggle reads their band limits.
                funcs.genYsquiggle(rdivData, False, CShort(state0), CShort(state1), 0, 0)
                data.dYoffset = .dYMax(0) + .dYseparation
                Select Case settings.LVCMS
                    Case 0
                        .seriesNames(0) = "CMOS"
                    Case Else
                        .seriesNames(0) = "LVDS"
                End Select
                If rdivSynced Then
                    .seriesFonts(0) = syncFont
                    .seriesColors(0) = syncColor
                    .seriesDashStyle(0) = syncDash
                Else
                    .seriesNames(0) &= vbCrLf & "NOT SYNCd"
                    .seriesFonts(0) = unsyncFont
                    .seriesColors(0) = unsyncColor
                    .seriesDashStyle(0) = unsyncDash
                End If
            End If
        End With

        seriesIdx = 0
        ' Outputs are stacked from 4 down to 0, so output 4 sits lowest, just above any rdiv band.
        ' The VCO trace comes last, at the top.
        For i = 4 To 0 Step -1
            If Not (settings.MpoweredDown(i) Or settings.RDIVOUT > 0 And i = 4) Then
                div0 = divides(i)
                div1 = div0
                ' Unsynced outputs start with no delay; synced ones start at their computed
                ' delays.
                If settings.SyncEn(i) = 0 Then
                    funcs.genYsquiggle(data, False, CShort(div0), CShort(div1), 0, seriesIdx)
                Else
                    funcs.genYsquiggle(data, False, CShort(div0), CShort(div1), CShort(delays(i)), seriesIdx)
                End If
                With data
                    If i = 4 Then
                        Select Case settings.LVCMS
                            Case 0
                                .seriesNames(seriesIdx) = "CMOS"
                            Case Else
                                .seriesNames(seriesIdx) = "LVDS"
                        End Select
                    Else
                        .seriesNames(seriesIdx) = "Pecl" & Format(i, "")
                    End If
                    If settings.SyncEn(i) > 0 Then
                        .seriesFonts(seriesIdx) = syncFont
                        .seriesColors(seriesIdx) = syncColor
                        .seriesDashStyle(seriesIdx) = syncDash
                    Else
                        .seriesNames(seriesIdx) &= vbCrLf & "NOT SYNCd"
                        .seriesFonts(seriesIdx) = unsyncFont
                        .seriesColors(seriesIdx) = unsyncColor
                        .seriesDashStyle(seriesIdx) = unsyncDash
                    End If
                    seriesIdx = seriesIdx + 1S
                End With
            End If
        Next

        With data
            ' In SyncMD 2 the VCO trace starts with zero delay. Otherwise it uses -1, which starts
            ' genYsquiggle's counter two ticks further on, so the first change of level comes
            ' sooner.
            If showVCO Then
                If settings.SyncMD = 2 Then
                    funcs.genYsquiggle(data, False, CShort(vcoDiv0), CShort(vcoDiv1), 0, seriesIdx)
                Else
                    funcs.genYsquiggle(data, False, CShort(vcoDiv0), CShort(vcoDiv1), -1, seriesIdx)
                End If
                .seriesNames(seriesIdx) = "VCO"
                .seriesFonts(seriesIdx) = syncFont
                .seriesColors(seriesIdx) = syncColor
                .seriesDashStyle(seriesIdx) = syncDash
                seriesIdx = seriesIdx + 1S
            End If
        End With

        If paintChart Then
            initTimePlot(plotChart, settings, data, 2, rdivData)
        End If
    End Sub

    ''' <summary>
    ''' Returns, in kHz, the first offset on a 10 Hz to 100 MHz sweep where the reference path,
    ''' raised by nGain, exceeds the VCO noise. The reference is first divided by R in power and
    ''' combined with the PFD noise floor LmNorm + 10·log10(Fpfd).
    ''' </summary>
    Public Function findOptNoiseBWkHz(ByRef settings As settingsClass, ByVal part As Byte) As Double
        'finds the offset frequency where the reference noise at the output crosses the VCO noise
        Dim pfdNoise, optBW, Fpfd As Double
        Dim i As Integer
        Dim vcoLm, nGain, floorDBc As Double
        Dim funcs As New plotFuncs
        Dim data As New plotData
        Dim points As Integer = 701
        Dim rGain As Double

        With settings
            vcoLm = .CalcVCOLm()
            Fpfd = CDbl(.CalcFpfdMHz * 1000000)
            pfdNoise = .LmNorm + dB10(Fpfd)
            ' 10·log10(R) in dB; subtracting it scales reference noise down by R in power.
            rGain = dB10(.R)
            ' The N divider adds 20·log10(N) to in-band noise, less a fixed 2.2 dB.
            nGain = dB20(.N) - 2.2
            ' The reference floor, reduced by R, is power-summed with the PFD noise to form the
            ' floor used by the model.
            floorDBc = sumPowDB(.REFparams.LmFloorDBc - rGain, pfdNoise)
            ' 701 log points across seven decades give exactly 100 points per decade: x(i) = 10 ·
            ' 10^(i/100).
            funcs.genXVals(data, 10, 100000000.0, points, True, 2, True)
            With .REFparams
                If settings.UseRefNoise Then
                    ' The table is shifted down by rGain, and pfdNoise is power-summed in only
                    ' when it is negative (see interpYNoise).
                    funcs.interpYNoise(data, settings.RefNoise, 0, -rGain, pfdNoise)
                Else
                    funcs.genYNoise(data, .LmDBc - rGain, .LmOffsetKHz * 1000, .Freq1fKHz * 1000, floorDBc, 0)
                End If
            End With
            With .VCOparams
                If settings.UseVCONoise Then
                    funcs.interpYNoise(data, settings.VCONoise, 1, 0, 0)
                Else
                    funcs.genYNoise(data, vcoLm, .LmOffsetKHz * 1000, .Freq1fKHz * 1000, .LmFloorDBc, 1)
                End If
            End With
        End With
        With data
            ' The loop stops at the first point where the scaled reference exceeds the VCO noise,
            ' and that x, converted to kHz, is returned.
            For i = 0 To .numPoints - 1
                If .yVals(0)(i) + nGain > .yVals(1)(i) Then
                    Exit For
                End If
            Next
            optBW = .xVals(i) / 1000
            My.Forms.Form6950.stringRound(optBW, 3, False, True, False)
        End With
        Return optBW
    End Function

    ''' <summary>
    ''' Binds the VCO-timeline traces to the first chart series and any rdiv traces to the series
    ''' after them, and clears every chart series left over. It then sets y bands with labels, the x
    ''' range in ns and the grid spacing. Any exception shows a single message box and leaves the
    ''' chart as far as it got.
    ''' </summary>
    Public Sub initTimePlot(ByRef plotChart As Chart, ByRef settings As settingsClass, ByRef plotData As plotData, ByVal plotType As Short, Optional ByRef plotDataRDIV As plotData = Nothing)
        Dim i, j As Short
        Try
            With plotChart
                For i = 0 To .Series.Count - 1
                    With .Series(i)
                        ' Each series carries its tick size as a custom property, because
                        ' sizeXgrid later reads it back from series 0. The rdiv series overwrite
                        ' it with their own tick below.
                        .SetCustomProperty("dTickScale", Format(plotData.dTickScale, ""))
                        If i < plotData.numSeries Then
                            .Points.DataBindXY(plotData.xVals, plotData.yVals(i))
                            .Color = plotData.seriesColors(i)
                            .BorderDashStyle = plotData.seriesDashStyle(i)
                            If plotData.seriesNames(i) <> "" Then
                                .LegendText = plotData.seriesNames(i)
                            Else
                                .LegendText = ""
                            End If
                            .IsVisibleInLegend = True
                        Else
                            .Points.Clear()
                            .IsVisibleInLegend = False
                        End If
                    End With
                Next
                If plotDataRDIV IsNot Nothing Then
                    j = 0
                    ' The rdiv data fills the series that follow the plotData series; j counts its
                    ' own series index.
                    For i = plotData.numSeries To .Series.Count - 1
                        With .Series(i)
                            .SetCustomProperty("dTickScale", Format(plotDataRDIV.dTickScale, ""))
                            If i < plotData.numSeries + plotDataRDIV.numSeries Then
                                .Points.DataBindXY(plotDataRDIV.xVals, plotDataRDIV.yVals(j))
                                .Color = plotDataRDIV.seriesColors(j)
                                .BorderDashStyle = plotDataRDIV.seriesDashStyle(j)
                                If plotDataRDIV.seriesNames(j) <> "" Then
                                    .LegendText = plotDataRDIV.seriesNames(j)
                                Else
                                    .LegendText = ""
                                End If
                                .IsVisibleInLegend = True
                            Else
                                .Points.Clear()
                                .IsVisibleInLegend = False
                            End If
                        End With
                        j = j + 1S
                    Next
                End If
                With .ChartAreas(0)
                    With .AxisY
                        ' The y range runs from the bottom of the lowest band, which is the rdiv
                        ' band when present, to the top of the last VCO-timeline band.
                        .Maximum = plotData.dYMax(plotData.numSeries - 1)
                        If plotDataRDIV Is Nothing Then
                            .Minimum = plotData.dYMin(0)
                        Else
                            .Minimum = plotDataRDIV.dYMin(0)
                        End If
                        ' One grid step per band plus gap, offset to the first band's midpoint.
                        ' Example: offset 0, scale 1, separation 0.5 give bands 0–1 and 1.5–2.5,
                        ' an interval of 1.5 and an offset of 0.5.
                        .Interval = plotData.dYScale + plotData.dYseparation
                        .IntervalOffset = 0.5 * (plotData.dYMin(0) + plotData.dYMax(0))
                        .CustomLabels.Clear()
                        For i = 0 To plotData.numSeries - 1
                            .CustomLabels.Add(plotData.dYMin(i), plotData.dYMax(i), plotData.seriesNames(i))
                        Next
                        If plotDataRDIV IsNot Nothing Then
                            For i = 0 To plotDataRDIV.numSeries - 1
                                .CustomLabels.Add(plotDataRDIV.dYMin(i), plotDataRDIV.dYMax(i), plotDataRDIV.seriesNames(i))
                            Next
                        End If
                    End With
                    ' The cursor snaps to one VCO tick.
                    .CursorX.Interval = 1 * plotData.dTickScale
                    With .AxisX
                        .Minimum = plotData.xVals(0)
                        .Maximum = plotData.xVals(plotData.numPoints - 1)
                        .Title = " Time (ns) "
                        .TitleFont = New Font(FontFamily.GenericSansSerif, 9, FontStyle.Bold, GraphicsUnit.Point)
                    End With
                    ' newChart True resets any zoom and starts the grid at four ticks.
                    sizeXgrid(plotChart, True)
                End With
                .PerformLayout()
            End With
        Catch ex As Exception
            MsgBox("Unable to plot.  Data out of range.", MsgBoxStyle.OkOnly)
        End Try
    End Sub

    ''' <summary>
    ''' Chooses a vertical grid spacing that is a power-of-two multiple of the tick, so 6 to 12
    ''' lines fit the visible span. Doubling stops at 2048 ticks and halving at 2 ticks. Example:
    ''' tick 0.5 ns over 100 ns starts at 2 ns (50 lines), then 4 (25), then 8 (12) and stops.
    ''' </summary>
    Public Sub sizeXgrid(ByRef plotChart As Chart, Optional ByVal newChart As Boolean = False)
        Dim tickScale As Double = Val(plotChart.Series(0).GetCustomProperty("dTickScale"))
        Dim numGrids As Integer
        Dim gridInterval, viewMin, viewSize As Double

        With plotChart.ChartAreas(0).AxisX
            ' Only a new chart drops an existing zoom; otherwise the zoomed span drives the
            ' spacing.
            If newChart And .ScaleView.IsZoomed Then
                .ScaleView.ZoomReset(0)
            End If
            If .ScaleView.IsZoomed Then
                With .ScaleView
                    viewSize = .Size
                    viewMin = .ViewMinimum
                End With
            Else
                viewSize = .Maximum - .Minimum
                viewMin = .Minimum
            End If
            If newChart Then
                gridInterval = 4 * tickScale
            Else
                ' When not a new chart, the search starts from the current interval, keeping the
                ' spacing stable across zoom changes.
                gridInterval = .Interval
            End If
            numGrids = CInt(Math.Floor(viewSize / gridInterval))
            If numGrids > 12 Then
                While numGrids > 12 And gridInterval < 2048 * tickScale
                    gridInterval *= 2
                    numGrids = CInt(Math.Floor(viewSize / gridInterval))
                End While
            ElseIf numGrids < 6 Then
                While numGrids < 6 And gridInterval > 2 * tickScale
                    gridInterval /= 2
                    numGrids = CInt(Math.Floor(viewSize / gridInterval))
                End While
            End If
            .Interval = gridInterval
            ' With a negative view start, the offset lines the grid up on x = 0 rather than on the
            ' left edge.
            If viewMin < 0 Then
                .IntervalOffset = -viewMin
            Else
                .IntervalOffset = 0
            End If
        End With
    End Sub

    ''' <summary>
    ''' Binds up to seven series, hides those not present or disabled, and sets y scaling either
    ''' automatically from the visible data or from the manual settings. It sets a linear or log x
    ''' axis in decades and shows or hides the jitter text. Only plotType 2 applies the per-output
    ''' OutputPlotEn and MpoweredDown filters. The chart must already have seven series, an axisX
    ''' series and the statGroup annotation.
    ''' </summary>
    Public Sub initFreqPlot(ByRef plotChart As Chart, ByRef settings As settingsClass, ByRef plotData As plotData, ByVal plotType As Short)
        Dim yRange As Double
        Dim i As Short
        Dim yMax, xMaxLog, yMin, xMinLog As Double
        Dim hideSeries As Boolean
        Dim statText As TextAnnotation
        Dim statGroup As AnnotationGroup
        Dim point As DataPoint
        Try
            With plotChart
                ' The bounds start inverted, so the first visible series sets both.
                yMax = -1000000.0
                yMin = 1000000.0
                For i = 0 To 6
                    With .Series(i)
                        hideSeries = False
                        If i >= plotData.numSeries Then
                            hideSeries = True
                        ElseIf plotType = 2 And i <= 6 Then
                            If Not settings.OutputPlotEn(i) Then
                                hideSeries = True
                            ElseIf i <= 4 AndAlso settings.MpoweredDown(i) Then
                                hideSeries = True
                            End If
                        End If
                        If hideSeries Then
                            .Points.Clear()
                            .IsVisibleInLegend = False
                        Else
                            .Points.DataBindXY(plotData.xVals, plotData.yVals(i))
                            ' The extremes of visible series only feed the automatic y range.
                            point = .Points.FindMaxByValue()
                            If point.YValues(0) > yMax Then
                                yMax = point.YValues(0)
                            End If
                            point = .Points.FindMinByValue()
                            If point.YValues(0) < yMin Then
                                yMin = point.YValues(0)
                            End If
                            If plotData.seriesNames(i) <> "" Then
                                .LegendText = plotData.seriesNames(i)
                            Else
                                .LegendText = ""
                            End If
                            .IsVisibleInLegend = True
                        End If
                    End With
                Next
                ' The title and legend are created once, on the first plot into this chart.
                If .Titles.Count = 0 Then
                    .Titles.Add("title0")
                    With .Titles(0)
                        .Font = New Font(FontFamily.GenericSansSerif, 10, FontStyle.Bold, GraphicsUnit.Point)
                    End With
                    .Legends(0).Enabled = True
                End If
                .Titles(0).Text = plotData.titles(0)
                With .ChartAreas(0)
                    With .AxisY
                        .IsLogarithmic = False
                        If settings.GraphYAuto Then
                            yRange = yMax - yMin
                            ' The step widens with the range: 140 dB or more uses 20, above 80
                            ' uses 10, and otherwise 5.
                            If yRange >= 140 Then
                                .Interval = 20
                            ElseIf yRange > 80 Then
                                .Interval = 10
                            Else
                                .Interval = 5
                            End If
                            ' The minimum snaps to the step grid counted from -200, with at least
                            ' half a step below the data, and is clamped at -200. Example: yMin
                            ' -165 and yMax -80 give a range of 85, a step of 10 and a minimum of
                            ' -200 + 10 · floor(3.0) = -170.
                            .Minimum = -200 + .Interval * Math.Floor((yMin + 200) / .Interval - 0.5)
                            If .Minimum < -200 Then
                                .Minimum = -200
                            End If
                            ' The maximum rounds up with at least 0.2 step of headroom. Continuing
                            ' the example: -170 + 10 · ceil(9.2) = -70. A single step is always
                            ' kept.
                            .Maximum = .Minimum + .Interval * Math.Ceiling((yMax - .Minimum) / .Interval + 0.2)
                            If .Maximum < .Minimum + .Interval Then
                                .Maximum = .Minimum + .Interval
                            End If
                        Else
                            .Minimum = settings.GraphYMin
                            .Maximum = settings.GraphYMax
                            ' Manual mode divides the given span into GraphYDivisions equal steps.
                            .Interval = (.Maximum - .Minimum) / settings.GraphYDivisions
                        End If
                        .Title = plotData.titles(1)
                        .TitleFont = New Font(FontFamily.GenericSansSerif, 9, FontStyle.Bold, GraphicsUnit.Point)
                    End With
                    With .AxisX
                        .IsLogarithmic = settings.GraphLogX
                        If settings.GraphLogX Then
                            ' On a log axis both ends round outward to whole decades. Example: 1
                            ' kHz to 3 MHz becomes 1e3 to 1e7.
                            xMinLog = Math.Log10(plotData.xVals(0))
                            xMaxLog = Math.Log10(plotData.xVals(plotData.numPoints - 1))
                            .Minimum = 10 ^ Math.Floor(xMinLog)
                            .Maximum = 10 ^ Math.Ceiling(xMaxLog)
                            ' Decade labels come from points in the axisX helper series rather
                            ' than from axis labels.
                            genLogXLabels(plotChart.Series("axisX"), .Minimum, .Maximum)
                            plotChart.Series("axisX").Enabled = True
                            .MinorGrid.Enabled = True
                            .MinorGrid.Interval = 1
                        Else
                            plotChart.Series("axisX").Enabled = False
                            .Minimum = plotData.xVals(0)
                            .Maximum = plotData.xVals(plotData.numPoints - 1)
                            .MinorGrid.Enabled = False
                        End If
                        .Title = " Offset Frequency (Hz) "
                        .TitleFont = New Font(FontFamily.GenericSansSerif, 9, FontStyle.Bold, GraphicsUnit.Point)
                    End With
                End With
                ' A missing statGroup or statData element raises an exception, which the catch
                ' below reports.
                statGroup = CType(.Annotations("statGroup"), AnnotationGroup)
                If plotData.titles(2) = "" Then
                    statGroup.Visible = False
                Else
                    statGroup.Visible = True
                    statText = CType(statGroup.Annotations("statData"), TextAnnotation)
                    statText.Text = plotData.titles(2)
                End If
                .PerformLayout()
            End With
        Catch ex As Exception
            MsgBox("Unable to plot.  Data out of range.", MsgBoxStyle.OkOnly)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one point per decade from minX at y = -300, which is below the -200 floor that
    ''' automatic scaling keeps, so only its axis labels show. numDecades = round(log10(maxX/minX))
    ''' + 1. Example: 1e3 to 1e7 gives five labels: 1k, 10k, 100k, 1M and 10M.
    ''' </summary>
    Public Sub genLogXLabels(ByRef series As Series, ByVal minX As Double, ByVal maxX As Double)
        'places a label at each decade of the logarithmic x axis
        Dim numDecades As Integer = CInt(Math.Log10(maxX / minX)) + 1
        Dim i As Integer
        Dim label As String
        Dim decade, xVal As Double
        With series
            .Points.Clear()
            For i = 0 To numDecades - 1
                decade = 10 ^ i
                xVal = decade * minX
                .Points.AddXY(xVal, -300)
                If xVal >= 1000000000.0 Then
                    ' The backslash makes G, M or k a literal suffix after the whole-number part.
                    label = Format(xVal / 1000000000.0, "#\G")
                ElseIf xVal >= 1000000.0 Then
                    label = Format(xVal / 1000000.0, "#\M")
                ElseIf xVal >= 1000 Then
                    label = Format(xVal / 1000, "#\k")
                Else
                    label = Format(xVal, "#")
                End If
                .Points(i).AxisLabel = label
            Next
        End With
    End Sub


    ''' <summary>
    ''' Each arithmetic method changes this object in place and returns nothing. A caller that needs
    ''' the old value must copy it first. The angle properties use a plain arctangent of Im/Re, so
    ''' they fall within ±90 degrees.
    ''' </summary>
    Public Class complex
        'Stores and performs simple math operations on complex values, rectangular storage
        'Frequency dependent function:  value = Re + j*Im
        '
        Private pReal As Double
        Private pImag As Double

        Sub New()
            pReal = 0
            pImag = 0
        End Sub

        Sub put(ByVal Re As Double, ByVal Im As Double)
            pReal = Re
            pImag = Im
        End Sub

        ''' <summary>
        ''' Copies values, so later changes to the source do not affect this object.
        ''' </summary>
        Sub copy(ByVal value As complex)
            pReal = value.Re
            pImag = value.Im
        End Sub

        Property Re() As Double
            Get
                Return pReal
            End Get
            Set(ByVal Value As Double)
                pReal = Value
            End Set
        End Property

        Property Im() As Double
            'imaginary part, jw component
            Get
                Return pImag
            End Get
            Set(ByVal Value As Double)
                pImag = Value
            End Set
        End Property

        ReadOnly Property Mag() As Double
            Get
                Return Sqrt(pImag * pImag + pReal * pReal)
            End Get

        End Property

        ReadOnly Property MagSquared() As Double
            Get
                Return (pImag * pImag + pReal * pReal)
            End Get

        End Property

        ReadOnly Property Rads() As Double
            'angle in radians
            Get
                ' When the real part is zero, dividing by 1e-20 instead sends the angle to about
                ' ±π/2, following the sign of the imaginary part.
                If pReal = 0.0 Then 'pure imaginary value
                    If pImag = 0 Then
                        Return Atan(1)
                    Else
                        Return Atan(pImag / 1.0E-20)
                    End If
                Else
                    Return Atan(pImag / pReal)
                End If
            End Get
        End Property

        ReadOnly Property Degrees() As Double
            'angle in degrees
            Get
                If pReal = 0.0 Then 'pure imaginary value
                    If pImag = 0 Then
                        Return 57.29577951308232 * Atan(0)
                    Else
                        Return 57.29577951308232 * Atan(pImag / 1.0E-20)
                    End If
                Else
                    Return 57.29577951308232 * Atan(pImag / pReal)
                End If
            End Get
        End Property

        Sub add(ByVal value As complex)
            pReal = pReal + value.Re
            pImag = pImag + value.Im
        End Sub

        Sub subtract(ByVal value As complex)
            pReal = pReal - value.Re
            pImag = pImag - value.Im
        End Sub

        Sub negate()
            pReal = -pReal
            pImag = -pImag
        End Sub

        ''' <summary>
        ''' The new real part is held in tmpVal, because the imaginary update still needs the old
        ''' real part.
        ''' </summary>
        Sub multiply(ByVal value As complex)
            Dim tmpVal As Double
            tmpVal = pReal * value.Re - pImag * value.Im
            pImag = pReal * value.Im + pImag * value.Re
            pReal = tmpVal
        End Sub

        ''' <summary>
        ''' Multiplies by the conjugate and divides by |value|². Example: (1 + j) / (1 - j) gives
        ''' real 0 and imaginary (1 + 1) / 2 = 1, so the result is j. A zero divisor instead scales
        ''' this value up by 1e30.
        ''' </summary>
        Sub divide(ByVal value As complex)
            Dim tmpVal As Double
            tmpVal = value.MagSquared
            If (tmpVal = 0) Then 'cant divide by 0....try 1.0E+30
                tmpVal = 1.0E+30
                pImag = pImag * tmpVal
                pReal = pReal * tmpVal
            Else
                Dim tmpReal As Double
                tmpReal = (pReal * value.Re + pImag * value.Im) / tmpVal
                pImag = (pImag * value.Re - pReal * value.Im) / tmpVal
                pReal = tmpReal
            End If
        End Sub

        ''' <summary>
        ''' Forms 1 / (1/a + 1/b), the parallel combination of two impedances. The argument is
        ''' inverted in place as well, so the caller's object comes back as its own reciprocal.
        ''' </summary>
        Sub parallel(ByVal value As complex)
            value.invert()
            invert()
            add(value)
            invert()
        End Sub

        ''' <summary>
        ''' The reciprocal is the conjugate divided by |z|². For zero the divisor becomes 1e-24, so
        ''' zero stays zero instead of raising an error.
        ''' </summary>
        Sub invert()
            Dim tmpVal As Double = MagSquared
            If tmpVal = 0 Then
                tmpVal = 1.0E-24
            End If
            pReal = pReal / tmpVal
            pImag = -pImag / tmpVal
        End Sub

        Sub scale(ByVal value As Double)
            pReal = pReal * value
            pImag = pImag * value
        End Sub

    End Class


    ''' <summary>
    ''' Coefficient arrays go up to index 4, but eval uses terms only up to the cubic. eval and
    ''' evalZ write into the shared pNum and pDenom objects and return one of them, so each call
    ''' overwrites the result of the last call on the same instance.
    ''' </summary>
    Public Class xFunc
        'Stores a function where transfer function is composed of frequency dependent numerators and polynomials
        'eg.  TF = (N4 * (j*w)^4 + N3 * (j*w)^3 + N2 * (j*w)^2 + N1 * (j*w) + N0) / (D4 * (j*w)^4 + D3 * (j*w)^3 + D2 * (j*w)^2 + D1 * (j*w) + D0)
        'and TF(z) = (N4 * z^-4 + N3 * z^-3 + N2 * z^-2 + N1 * z^-1 + N0) / (D4 * z^-4 + D3 * z^-3 + D2 * z^-2 + D1 * z^-1 + D0)
        '
        Private pNumOrder As Short
        Private pDenomOrder As Short
        Private pNumC(4) As Double
        Private pDenomC(4) As Double
        Private pFs As Double
        Private pNum As New complex
        Private pDenom As New complex

        ''' <summary>
        ''' The default function is 0/1, with Fs set to 2π.
        ''' </summary>
        Sub New()
            pDenomC(0) = 1
            pNumC(0) = 0
            pDenomOrder = 0
            pNumOrder = 0
            pFs = 6.28318530717959

        End Sub

        ''' <summary>
        ''' The order is the highest index with a nonzero coefficient. All-zero coefficients leave i
        ''' at -1, so scaleNum then does nothing.
        ''' </summary>
        Private Function getNumOrder() As Short
            'determines order of numerator and updates PNumOrder value
            Dim i As Short
            For i = 4 To 0 Step -1
                If pNumC(i) <> 0 Then Exit For
            Next i
            pNumOrder = i
            Return i
        End Function

        Private Function getDenomOrder() As Short
            'determines order of denominator and updates PDenomOrder value
            Dim i As Short
            For i = 4 To 0 Step -1
                If pDenomC(i) <> 0 Then Exit For
            Next i
            pDenomOrder = i
            Return i
        End Function

        Property Fs() As Double  'this is only needed for non-analytic functions (converting z to s)
            Get
                Return pFs
            End Get

            Set(ByVal Value As Double)
                ' Non-positive sample rates are ignored, so Fs stays positive for evalZ.
                If Value > 0.0 Then
                    pFs = Value
                End If
            End Set
        End Property

        ''' <summary>
        ''' Get hands out the live array. Set replaces it without recomputing the order, so
        ''' pNumOrder stays as it was until setNumCoeffs runs.
        ''' </summary>
        Property NumCoeffs() As Double()
            Get
                Return pNumC
            End Get

            Set(ByVal Value As Double())
                pNumC = Value
            End Set
        End Property

        Sub setNumCoeffs(ByVal N4 As Double, ByVal N3 As Double, ByVal N2 As Double, ByVal N1 As Double, ByVal N0 As Double)
            'sets the numerator coefficients
            pNumC(4) = N4
            pNumC(3) = N3
            pNumC(2) = N2
            pNumC(1) = N1
            pNumC(0) = N0
            getNumOrder() 'updates order
        End Sub

        Sub getNumCoeffs(ByRef N4 As Double, ByRef N3 As Double, ByRef N2 As Double, ByRef N1 As Double, ByRef N0 As Double)
            'gets the numerator coefficients
            N4 = pNumC(4)
            N3 = pNumC(3)
            N2 = pNumC(2)
            N1 = pNumC(1)
            N0 = pNumC(0)
        End Sub

        Property DenomCoeffs() As Double()
            Get
                Return pDenomC
            End Get

            Set(ByVal Value As Double())
                pDenomC = Value
            End Set
        End Property

        Sub setDenomCoeffs(ByVal D4 As Double, ByVal D3 As Double, ByVal D2 As Double, ByVal D1 As Double, ByVal D0 As Double)
            'sets the denominator coefficients
            pDenomC(4) = D4
            pDenomC(3) = D3
            pDenomC(2) = D2
            pDenomC(1) = D1
            pDenomC(0) = D0
            getDenomOrder() 'updates order
        End Sub

        Sub getDenomCoeffs(ByRef D4 As Double, ByRef D3 As Double, ByRef D2 As Double, ByRef D1 As Double, ByRef D0 As Double)
            'gets the denominator coefficients
            D4 = pDenomC(4)
            D3 = pDenomC(3)
            D2 = pDenomC(2)
            D1 = pDenomC(1)
            D0 = pDenomC(0)
        End Sub

        ''' <summary>
        ''' Swapping arrays and orders together keeps each order matched to its coefficients, so the
        ''' function becomes its reciprocal.
        ''' </summary>
        Sub invertFunc()
            'swaps the numerator and denomiator
            Dim i As Short
            Dim tmpVal As Double
            For i = 0 To 4
                tmpVal = pDenomC(i)
                pDenomC(i) = pNumC(i)
                pNumC(i) = tmpVal
            Next i
            i = pNumOrder
            pNumOrder = pDenomOrder
            pDenomOrder = i
        End Sub

        ''' <summary>
        ''' Only coefficients up to the current order are scaled; higher ones are already zero.
        ''' </summary>
        Sub scaleNum(ByVal value As Double)
            'scales numerator by value
            Dim i As Short
            For i = 0 To pNumOrder
                pNumC(i) = value * pNumC(i)
            Next i
        End Sub

        Sub scaleDenom(ByVal value As Double)
            Dim i As Short
            For i = 0 To pDenomOrder
                pDenomC(i) = value * pDenomC(i)
            Next i
        End Sub

        Function eval(ByVal frequency As Double, Optional ByVal Admittance As Boolean = False) As complex
            'evaluates the transfer function at the frequency point
            Dim Wx, W2, W3 As Double
            ' With s = jω, even powers are real and odd powers imaginary, and s² and s³ carry a
            ' minus sign; that is why the c2 and c3 terms are subtracted. Example: 1/(sC) with C =
            ' 1 nF at ω = 1e6 gives a denominator of j0.001 and a result of -j1000.
            Wx = 6.28318530717959 * frequency
            W2 = Wx * Wx
            W3 = Wx * W2
            pNum.Re = pNumC(0)
            If pNumOrder > 1 Then pNum.Re = pNum.Re - (pNumC(2) * W2)
            pNum.Im = pNumC(1) * Wx
            If pNumOrder > 2 Then pNum.Im = pNum.Im - (pNumC(3) * W3)
            pDenom.Re = pDenomC(0)
            If pDenomOrder > 1 Then pDenom.Re = pDenom.Re - (pDenomC(2) * W2)
            pDenom.Im = pDenomC(1) * Wx
            If pDenomOrder > 2 Then pDenom.Im = pDenom.Im - (pDenomC(3) * W3)
            ' Admittance mode returns denominator over numerator, the reciprocal of the normal
            ' result.
            If Admittance Then
                pDenom.divide(pNum)
                Return pDenom
            Else
                pNum.divide(pDenom)
                Return pNum
            End If
        End Function

        Function evalZ(ByVal frequency As Double) As complex
            'evaluates a non-analytic transfer function in terms of z
            'frequency must be below Fs/2, otherwise no meaning
            Dim cos(4) As Double, sin(4) As Double
            Dim i As Double 'i is used for indexing derived from z^-i
            Dim tmpkx As Double

            ' z^-i is taken as cos(-iθ) + j·sin(-iθ) with θ = 2πf/Fs. Index 0 is set but the loops
            ' below never read it.
            tmpkx = 6.28318530717959 * frequency / pFs
            cos(0) = 1
            sin(0) = 1
            For i = 1 To 4
                cos(i) = Math.Cos(-i * tmpkx)
                sin(i) = Math.Sin(-i * tmpkx)
            Next i

            pNum.Re = pNumC(0)
            pNum.Im = 0
            If pNumOrder > 0 Then
                For i = 1 To pNumOrder
                    pNum.Re = pNum.Re + pNumC(i) * cos(i)
                    pNum.Im = pNum.Im + pNumC(i) * sin(i)
                Next i
            End If
            pDenom.Re = pDenomC(0)
            pDenom.Im = 0
            If pDenomOrder > 0 Then
                For i = 1 To pDenomOrder
                    pDenom.Re = pDenom.Re + pDenomC(i) * cos(i)
                    pDenom.Im = pDenom.Im + pDenomC(i) * sin(i)
                Next i
            End If
            pNum.divide(pDenom)
            Return pNum

        End Function

        Function Mag(ByVal frequency As Double) As Double
            'returns the value of the function magnitude at the specified frequency
            Dim CmplxFunc As complex
            ' Mag, MagSquared, Degrees and Rads each evaluate in impedance form at the given
            ' frequency.
            CmplxFunc = eval(frequency)
            Return CmplxFunc.Mag
        End Function

        Function MagSquared(ByVal frequency As Double) As Double
            'returns the value of the function magnitude squared at the specified frequency
            Dim CmplxFunc As complex
            CmplxFunc = eval(frequency)
            Return CmplxFunc.MagSquared
        End Function

        Function Degrees(ByVal frequency As Double) As Double
            'returns the value of the function phase in degrees at the specified frequency
            Dim CmplxFunc As complex
            CmplxFunc = eval(frequency)
            Return CmplxFunc.Degrees
        End Function

        Function Rads(ByVal frequency As Double) As Double
            'returns the value of the function phase in radians at the specified frequency
            Dim CmplxFunc As complex
            CmplxFunc = eval(frequency)
            Return CmplxFunc.Rads
        End Function

    End Class

    ''' <summary>
    ''' With one section, the result is sec1 times gain. With two or three sections, their
    ''' admittances are summed as parallel branches and gain is divided by that sum. Setting a
    ''' section or gain resistance also stores that resistor's noise voltage density, which evalVn2
    ''' uses.
    ''' </summary>
    Public Class filtFunc
        'loop filter made of up to three parallel sections followed by a gain section

        Public sec1 As New xFunc
        Public sec2 As New xFunc
        Public sec3 As New xFunc
        Public gain As New xFunc
        Private pRsec1 As Double
        Private pRsec2 As Double
        Private pRsec3 As Double
        Private pRgain As Double
        Private pVnRsec1 As Double
        Private pVnRsec2 As Double
        Private pVnRsec3 As Double
        Private pVnRgain As Double
        Private pFiltType As Short
        Private pNumSecs As Short

        Sub New()

            ' The default gain is 1/1, and with one section eval returns sec1 unchanged until a
            ' builder replaces them.
            gain.setNumCoeffs(0, 0, 0, 0, 1)
            gain.setDenomCoeffs(0, 0, 0, 0, 1)
            pFiltType = 1
            pNumSecs = 1
            pRsec1 = 0
            pRsec2 = 0
            pRsec3 = 0
            pRgain = 0
            pVnRsec1 = 0
            pVnRsec2 = 0
            pVnRsec3 = 0
            pVnRgain = 0

        End Sub

        Public Property filtType() As Short
            Get
                Return pFiltType
            End Get
            Set(ByVal Value As Short)
                pFiltType = Value
            End Set
        End Property

        Public Property numSecs() As Short
            Get
                Return pNumSecs
            End Get
            Set(ByVal Value As Short)
                pNumSecs = Value
            End Set
        End Property

        Public Property Rsec1() As Double
            Get
                Return pRsec1
            End Get
            Set(ByVal Value As Double)
                pRsec1 = Value
                pVnRsec1 = calcVnfromR(Value)
            End Set
        End Property

        Public Property Rsec2() As Double
            Get
                Return pRsec2
            End Get
            Set(ByVal Value As Double)
                pRsec2 = Value
                pVnRsec2 = calcVnfromR(Value)
            End Set
        End Property

        Public Property Rsec3() As Double
            Get
                Return pRsec3
            End Get
            Set(ByVal Value As Double)
                pRsec3 = Value
                pVnRsec3 = calcVnfromR(Value)
            End Set
        End Property

        Public Property Rgain() As Double
            Get
                Return pRgain
            End Get
            Set(ByVal Value As Double)
                pRgain = Value
                pVnRgain = calcVnfromR(Value)
            End Set
        End Property

        ''' <summary>
        ''' Noise voltage density grows with the square root of resistance. Example: 1000 Ω gives
        ''' sqrt(1.65678e-17), about 4.07e-9. A zero or negative resistance adds no noise.
        ''' </summary>
        Public Function calcVnfromR(ByVal Rs As Double) As Double
            If Rs > 0 Then
                Return Math.Sqrt(1.65678E-20 * Rs)
            Else
                Return 0
            End If
        End Function

        Public Function eval(ByVal freq As Double, Optional ByVal Admittance As Boolean = False) As complex
            Dim tmpC As New complex
            Dim C1 As complex
            If pNumSecs = 1 Then
                C1 = sec1.eval(freq, Admittance)
                C1.multiply(gain.eval(freq, Admittance))
            Else
                ' Sections are evaluated as admittances so that parallel branches simply add.
                tmpC = sec1.eval(freq, True)
                tmpC.add(sec2.eval(freq, True))
                If pNumSecs = 3 Then
                    tmpC.add(sec3.eval(freq, True))
                End If
                C1 = gain.eval(freq, Admittance)
                ' In admittance form the overall value is gain admittance times the summed branch
                ' admittance, the reciprocal of the impedance form in the Else branch.
                If Admittance Then
                    C1.multiply(tmpC)
                Else
                    C1.divide(tmpC)
                End If
            End If

            Return C1
        End Function

        ''' <summary>
        ''' Adds each resistor's squared noise voltage as independent sources and scales the total
        ''' by |gain|². With one section, sec1's resistor noise is used directly. With more, each
        ''' branch's noise is scaled by the divider Z_other / (Z_own + Z_other), and the gain
        ''' resistor's noise is added without a divider.
        ''' </summary>
        Public Function evalVn2(ByVal freq As Double) As Double
            'returns the squared noise voltage of the filter resistors at the filter output
            Dim G1, G2, G3, RisoV2 As New complex
            Dim sumVn2, gainMag2 As Double
            Dim VnRgain, VnRsec1, VnRsec2, VnRsec3 As New complex
            Dim num As New complex
            Dim denom As New complex
            Dim sec3eval As New complex
            Dim sumG As New complex

            If pNumSecs = 1 Then
                If pVnRsec1 > 0 Then VnRsec1.Re = pVnRsec1
                sumVn2 = VnRsec1.MagSquared
            Else
                sumVn2 = 0
                ' num, denom and sec3eval point at each section's own reusable result objects; the
                ' G copies are inverted to get branch admittances.
                num = sec1.eval(freq)
                denom = sec2.eval(freq)
                G1.copy(num)
                G1.invert()
                G2.copy(denom)
                G2.invert()
                If pNumSecs = 3 Then
                    sec3eval = sec3.eval(freq)
                    G3.copy(sec3eval)
                    G3.invert()
                End If
                'each section resistor noise is divided down by the parallel admittance of the other sections
                If pVnRsec1 > 0 Then
                    ' Dividing by 1 + Z_own · Y_other is the same as multiplying by Z_other /
                    ' (Z_own + Z_other).
                    VnRsec1.Re = pVnRsec1
                    RisoV2.copy(num)
                    If pNumSecs = 2 Then
                        RisoV2.multiply(G2)
                    Else
                        sumG.copy(G2)
                        sumG.add(G3)
                        RisoV2.multiply(sumG)
                    End If
                    RisoV2.Re = RisoV2.Re + 1
                    VnRsec1.divide(RisoV2)
                    sumVn2 = VnRsec1.MagSquared
                End If
                If pVnRsec2 > 0 Then
                    VnRsec2.Re = pVnRsec2
                    RisoV2.copy(denom)
                    If pNumSecs = 2 Then
                        RisoV2.multiply(G1)
                    Else
                        sumG.copy(G1)
                        sumG.add(G3)
                        RisoV2.multiply(sumG)
                    End If
                    RisoV2.Re = RisoV2.Re + 1
                    VnRsec2.divide(RisoV2)
                    sumVn2 = sumVn2 + VnRsec2.MagSquared
                End If
                If pVnRsec3 > 0.0 And pNumSecs = 3 Then
                    VnRsec3.Re = pVnRsec3
                    RisoV2.copy(sec3eval)
                    sumG.copy(G1)
                    sumG.add(G2)
                    RisoV2.multiply(sumG)
                    RisoV2.Re = RisoV2.Re + 1
                    VnRsec3.divide(RisoV2)
                    sumVn2 = sumVn2 + VnRsec3.MagSquared
                End If
            End If
            If pVnRgain > 0 Then
                VnRgain.Re = pVnRgain
                sumVn2 = sumVn2 + VnRgain.MagSquared
            End If
            ' The summed noise is carried to the output through the gain section's squared
            ' magnitude.
            gainMag2 = gain.eval(freq).MagSquared
            sumVn2 = sumVn2 * gainMag2
            Return sumVn2
        End Function

    End Class


    ''' <summary>
    ''' Holds x values shared by all series, one y array per series, and per-series names, fonts,
    ''' colours and dash styles. It also holds the band geometry used by the time plot. Setting
    ''' numSeries or numPoints re-creates the arrays without keeping their contents. Titles and the
    ''' tick and band fields are never cleared by a resize.
    ''' </summary>
    <Serializable()> _
    Public Class plotData
        '-----------------------------------------------------------------------------
        'Data Structure for the plot data
        'sequence of operations for setting number of data points (numPoints):
        ' 1)  set number of series (numSeries)
        ' 2)  set number of data points (numPoints)
        '-----------------------------------------------------------------------------
        Dim pNumPoints As Integer
        Dim pNumSeries As Integer
        Public xVals() As Double
        ''' <summary>
        ''' A jagged array: yVals(series)(point), all sharing xVals.
        ''' </summary>
        Public yVals(-1)() As Double
        Public titles(3) As String
        Public seriesNames() As String
        Public seriesFonts() As System.Drawing.Font
        Public seriesColors() As System.Drawing.Color
        Public seriesDashStyle() As System.Windows.Forms.DataVisualization.Charting.ChartDashStyle
        Public dTickScale As Double  'spacing of ticks base (not grid spacing)
        Public d0Tick As Integer 'position of tick 0
        Public dYScale As Double
        Public dYoffset As Double
        Public dYseparation As Double

        ''' <summary>
        ''' One series of one point, so every array exists before any resize.
        ''' </summary>
        Public Sub New()

            pNumPoints = 1 'one point
            pNumSeries = 1
            setSeries()
            setPoints()
        End Sub

        Public Sub setPoints()

            ReDim xVals(pNumPoints - 1)
            dimSeries()

        End Sub

        Public Sub setSeries()

            ' Resizing the series also clears names, fonts, colours and dash styles, so these must
            ' be set after any resize.
            ReDim yVals(pNumSeries - 1)
            dimSeries()
            ReDim seriesNames(pNumSeries - 1)
            ReDim seriesFonts(pNumSeries - 1)
            ReDim seriesColors(pNumSeries - 1)
            ReDim seriesDashStyle(pNumSeries - 1)

        End Sub

        Private Sub dimSeries()

            For i As Short = 0 To pNumSeries - 1

                ReDim yVals(i)(pNumPoints - 1)

            Next

        End Sub

        Public Property numPoints() As Integer
            Get
                Return pNumPoints
            End Get

            Set(ByVal Value As Integer)
                pNumPoints = Value
                setPoints()

            End Set
        End Property

        Public Property numSeries() As Integer
            Get
                Return pNumSeries
            End Get

            Set(ByVal Value As Integer)
                pNumSeries = Value
                setSeries()
            End Set
        End Property


        ''' <summary>
        ''' The bottom of a series band is dYoffset + index · (separation + height). Example: offset
        ''' 0, separation 0.5 and height 1 put band 2 between 3 and 4.
        ''' </summary>
        Default ReadOnly Property dYMin(ByVal index As Short) As Double
            Get
                Return dYoffset + index * (dYseparation + dYScale)
            End Get
        End Property

        ReadOnly Property dYMax(ByVal index As Short) As Double
            Get
                Return dYMin(index) + dYScale
            End Get
        End Property

        ''' <summary>
        ''' Resizes this object, then copies the first numPoints and numSeries entries from the
        ''' source. Fonts are copied as references to the same Font objects.
        ''' </summary>
        Public Sub copyData(ByRef srcData As plotData, Optional ByVal numPoints As Short = 0, Optional ByVal numSeries As Short = 0)
            'copy contents from source to target
            'if numPoints or numSeries > 0 they set the size of the target
            'and truncate the copy
            With srcData
                If numSeries > 0 Then
                    Me.numSeries = numSeries
                Else
                    Me.numSeries = .numSeries
                End If

                If numPoints > 0 Then
                    Me.numPoints = numPoints
                Else
                    Me.numPoints = .numPoints
                End If

                Me.dTickScale = .dTickScale
                Me.d0Tick = .d0Tick
                Me.dYScale = .dYScale
                Me.dYoffset = .dYoffset
                Me.dYseparation = .dYseparation
                Array.Copy(.xVals, Me.xVals, Me.numPoints)

                For i As Short = 0 To Me.numSeries - 1
                    Array.Copy(.yVals(i), Me.yVals(i), Me.numPoints)
                    Me.seriesNames(i) = .seriesNames(i)
                    Me.seriesFonts(i) = .seriesFonts(i)
                    Me.seriesColors(i) = .seriesColors(i)
                    Me.seriesDashStyle(i) = .seriesDashStyle(i)
                Next

                For i As Short = 0 To Me.titles.Length - 1

                    Me.titles(i) = .titles(i)

                Next

            End With

        End Sub

    End Class

    ''' <summary>
    ''' indexHint, numPoints and startIndex carry the interpolation search position from one
    ''' interpPoints call to the next. One instance should therefore finish a single interpYNoise
    ''' pass before starting another.
    ''' </summary>
    Public Class plotFuncs
        'generates the x and y data of the plots
        '
        Private indexHint As Short
        Private numPoints As Short
        Private startIndex As Short

        Public Sub genXVals(ByRef plotData As plotData, ByVal startX As Double, ByVal stopX As Double, ByVal points As Integer, ByVal logX As Boolean, Optional ByVal numSeries As Short = 1, Optional ByVal freqPoints As Boolean = True)
            'generates the X Vals vector, given a specific
            'starting and ending XVal, number of points
            'and whether or not the plot is log or linear
            plotData.numSeries = numSeries
            ' Sizing here clears any y data, series names and styles already in plotData.
            plotData.numPoints = points
            Dim spacing As Double
            If freqPoints Then
                If logX Then
                    ' Log spacing makes x rise by equal ratios. Example: 10 Hz to 100 MHz over 701
                    ' points gives 700/7 = 100 points per decade.
                    spacing = Math.Log10(stopX / startX)   'this is the log range (i.e. log100(100) = 1)
                    spacing = (points - 1) / spacing       'this is the inverse of the spacing vs. logrange interval
                Else
                    spacing = (stopX - startX) / (points - 1)
                End If
            End If
            With plotData
                For i As Integer = 0 To points - 1
                    If freqPoints Then
                        If logX Then
                            .xVals(i) = startX * (10 ^ (i / spacing))
                        Else
                            .xVals(i) = startX + spacing * i
                        End If
                    Else 'time base
                        ' The time base ignores stopX and steps by dTickScale from d0Tick ticks
                        ' before startX, so dTickScale and d0Tick must be set beforehand.
                        .xVals(i) = startX + .dTickScale * (i - .d0Tick)
                    End If
                Next
            End With
        End Sub


        ''' <summary>
        ''' Writes a square wave into one series. A counter advances one step per point, and when it
        ''' reaches the current level's length the level flips and the length switches to the other
        ''' state's divide. Low and high levels are the bottom and top of the series band, and
        ''' invert only sets the starting level.
        ''' </summary>
        Public Sub genYsquiggle(ByRef plotData As plotData, ByVal invert As Boolean, ByVal state0Divide As Short, ByVal state1Divide As Short, ByVal delay As Short, ByVal series As Short)
            'generates the y limits in the squiggle plot
            Dim state As Boolean = True
            Dim n As Short
            Dim divide As Short
            Dim ylow, yhigh As Double
            If invert Then
                state = True
                divide = state1Divide
            Else
                state = False
                divide = state0Divide
            End If
            ' The counter's start puts the first flip at point d0Tick (x = 0) for zero delay, and
            ' each delay unit moves it two ticks later. Example: divide 4, delay 3 and d0Tick 2
            ' start n at -5, so the first flip comes at point 8.
            With plotData
                'set up for first transition storing into series
                n = -2 * delay - .d0Tick + divide - 1
                ylow = .dYMin(series)
                yhigh = .dYMax(series)
                For i As Integer = 0 To .numPoints - 1
                    n = n + 1S
                    If n >= divide Then 'invert state
                        state = Not state
                        n = 0
                        If state Then
                            divide = state1Divide
                        Else
                            divide = state0Divide
                        End If
                    End If
                    If state = False Then
                        .yVals(series)(i) = ylow
                    Else
                        If state = True Then
                            .yVals(series)(i) = yhigh
                        End If
                    End If
                Next

            End With
        End Sub

        ''' <summary>
        ''' Writes 0, 1, 0, 1 and so on into series 0.
        ''' </summary>
        Public Sub genYtoggle(ByRef plotData As plotData)
            'generates the y values for a value toggling between true and false
            Dim state As Boolean = False
            With plotData
                For i As Integer = 0 To (.numPoints - 1)
                    If state Then
                        .yVals(0)(i) = 1
                        state = False
                    Else
                        .yVals(0)(i) = 0
                        state = True
                    End If
                Next
            End With
        End Sub

        ''' <summary>
        ''' The linear noise model is K·Foffset²/f² · (1 + F1f/f) plus the floor. K is solved so
        ''' that the curve passes through Pn at Foffset.
        ''' </summary>
        Public Sub genYNoise(ByRef plotData As plotData, ByVal Pn As Double, ByVal Foffset As Double, ByVal F1f As Double, ByVal Pfloor As Double, Optional ByVal series As Short = 0)
            'Generates the Phase Noise Plot Spectrum for a 1/f power spectrum
            'Pn is the phase noise in dBc/Hz at the offset frequency Foffset, F1f is the 1/f corner frequency
            'Pfloor is the flooring phase noise in dBc/Hz

            Dim i As Integer
            Dim F3 As Double
            Dim tmpPn As Double
            Dim tmpPfloorW_Hz As Double
            Dim Kval As Double

            tmpPfloorW_Hz = aLog10(Pfloor)
            tmpPn = aLog10(Pn)
            Kval = (tmpPn - tmpPfloorW_Hz) / (1 + F1f / Foffset)
            ' K is kept at least half of Pn in linear terms, so a floor at or above Pn still
            ' leaves a falling slope.
            If Kval < (0.5 * tmpPn) Then
                Kval = 0.5 * tmpPn
            End If
            F3 = Foffset * Foffset * Kval
            With plotData
                For i = 0 To .numPoints - 1
                    ' Example: Pn -100 at 10 kHz, no 1/f corner and a -150 floor give K ≈ 1e-10,
                    ' so 100 kHz gives 1e-12 + 1e-15, about -120 dBc.
                    .yVals(series)(i) = dB10(F3 / (.xVals(i) ^ 2) * (1 + F1f / .xVals(i)) + tmpPfloorW_Hz)
                Next
            End With
        End Sub

        ''' <summary>
        ''' Always reads series 0 of srcData. The first lookup starts a fresh search and later ones
        ''' resume from the previous segment, so plotData's x values must increase. Extra noise is
        ''' power-summed in only when addPNdBc is negative, so 0 means none.
        ''' </summary>
        Public Sub interpYNoise(ByRef plotData As plotData, ByRef srcData As plotData, Optional ByVal series As Short = 0, Optional ByVal offset As Double = 0, Optional ByVal addPNdBc As Double = 0)
            'interpolates between points in srcData and places interpolated points into plotData
            'with option to add phase noise and/or offset to interp values.
            Dim newSrch As Boolean = True
            Dim addNoise As Boolean = addPNdBc < 0
            With plotData

                For i As Integer = 0 To .numPoints - 1

                    .yVals(series)(i) = interpPoints(srcData, .xVals(i), newSrch) + offset
                    If addNoise Then
                        .yVals(series)(i) = sumPowDB(.yVals(series)(i), addPNdBc)
                    End If

                Next

            End With

        End Sub

        Public Function interpPoints(ByRef srcData As plotData, ByRef xLookup As Double, ByRef newSrch As Boolean) As Double
            'interpolates log function between known adjacent points
            Dim z As Double
            Dim xa, xb, ya, yb As Double
            With srcData
                'setup search if completely new search
                If newSrch Then
                    numPoints = .numPoints - 1
                    startIndex = 1
                    newSrch = False
                Else
                    startIndex = indexHint
                End If
                'see if beyond edges
                If xLookup <= .xVals(0) Then
                    indexHint = 0
                    startIndex = 1
                Else
                    If xLookup >= .xVals(numPoints) Then
                        indexHint = numPoints
                        startIndex = numPoints
                    End If
                End If
                'search
                For indexHint = startIndex To numPoints
                    If .xVals(indexHint) > xLookup Then
                        Exit For
                    End If
                Next indexHint
                ' If no point lies above xLookup, the search runs past the end and is pulled back
                ' to the last segment.
                If indexHint > numPoints Then
                    indexHint = numPoints
                End If

                'interpolate
                xa = .xVals(indexHint - 1)
                ya = .yVals(0)(indexHint - 1)
                If xa = xLookup Then
                    Return ya
                End If

                ' dB values are interpolated linearly against log frequency. Example: -100 at 1
                ' kHz and -120 at 10 kHz give a slope of -1 per dB of ratio; 3.162 kHz is 10 dB
                ' along, so -110.
                xb = .xVals(indexHint)
                yb = .yVals(0)(indexHint)

                'find slope
                z = (yb - ya) / dB20(xb / xa)
                Return (ya + dB20(xLookup / xa) * z)

            End With

        End Function

        Public Sub gen1stOrder(ByRef func As xFunc, ByVal Fs As Double)
            'generates a standard 1st order z-transform
            func.Fs = Fs
            ' Numerator -1 + z^-1 over 1.
            func.setNumCoeffs(0.0, 0.0, 0.0, 1.0, -1.0)
            func.setDenomCoeffs(0.0, 0.0, 0.0, 0.0, 1.0)

        End Sub

        ''' <summary>
        ''' Converts entry units to SI before building: mA to A, nF to F, µH to H and MHz/V to Hz/V.
        ''' Filter parameters come from the FiltParams entry indexed by FiltType.
        ''' </summary>
        Public Sub genAllFuncs(ByRef Nx As complex, ByRef PFDx As complex, ByRef fLF2VCO As filtFunc, ByRef settings As settingsClass)

            With settings
                genNdivComplex(Nx, CInt(.N))
                genPFDComplex(PFDx, .ICPmA * 0.001)
                With .FiltParams(.FiltType)
                    genLF2VCO_Func(fLF2VCO, .RzOhms, .CiNF * 0.000000001, .CpNF * 0.000000001, .R1Ohms, .C2NF * 0.000000001, .L1UH * 0.000001, settings.CalcKvcoMHzV * 1000000.0, settings.FiltType)
                End With
            End With

        End Sub

        Public Sub genVCOFunc(ByRef func As xFunc, ByVal Kvco As Double)
            'generates VCO transfer function
            'VCO transfer function = Kvco/s
            '
            func.setNumCoeffs(0, 0, 0, 0, Kvco * 6.28318530717959)
            func.setDenomCoeffs(0, 0, 0, 1, 0)
        End Sub

        Public Sub genLF1_Func(ByRef func As xFunc, ByVal Rz As Double, ByVal Ci As Double, ByVal Cp As Double)
            'generates LF1 transfer function
            '( LF1 = (1 + sRzCi) / (sCi + sCp + s*s*Rz*Ci*Cp ) )
            '
            'num = 1 + sRzCi
            'denom = s*(Ci+Cp) + s*s*Rz*Ci*Cp

            func = New xFunc

            ' A new xFunc replaces the caller's reference, because func is passed ByRef.
            func.setNumCoeffs(0, 0, 0, Rz * Ci, 1)
            func.setDenomCoeffs(0, 0, Rz * Ci * Cp, Ci + Cp, 0)
        End Sub

        ''' <summary>
        ''' Every type sets sec1 to Rz + 1/(sCi) and sec2 to 1/(sCp). Type 1 uses a plain 2π·Kvco/s
        ''' gain over two sections. Type 2 adds an R1-C2 branch, type 3 adds L1 to that branch, and
        ''' both put the matching factor into the gain denominator. Type 4 keeps two sections and
        ''' counts R1's noise as a gain resistor.
        ''' </summary>
        Public Sub genLF2VCO_Func(ByRef func As filtFunc, ByVal Rz As Double, ByVal Ci As Double, ByVal Cp As Double, ByVal R1 As Double, ByVal C2 As Double, ByVal L1 As Double, ByVal Kvco As Double, ByVal filtType As Short)
            'generates a loop filter and VCO transfer function based upon filter parameters
            'in ohms, farads, henries and Kvco in Hz/V
            'sec1 = (1 + s*Rz*Ci)/(s*Ci)
            'sec2 = 1/(s*Cp)
            'sec3 = (1 + s*R1*C2 + s^2*L1*C2)/(s*C2)

            With func
                .filtType = filtType
                .sec1.setNumCoeffs(0, 0, 0, Rz * Ci, 1)
                .sec1.setDenomCoeffs(0, 0, 0, Ci, 0)
                .sec2.setNumCoeffs(0, 0, 0, 0, 1)
                .sec2.setDenomCoeffs(0, 0, 0, Cp, 0)
                .Rsec1 = Rz
                ' Rsec2 is zero because the Cp branch has no resistor and adds no noise.
                .Rsec2 = 0
                Select Case filtType
                    Case 1
                        .gain.setNumCoeffs(0, 0, 0, 0, Kvco * 6.28318530717959)
                        .gain.setDenomCoeffs(0, 0, 0, 1, 0)
                        .numSecs = 2
                    Case 2
                        .sec3.setNumCoeffs(0, 0, 0, R1 * C2, 1)
                        .sec3.setDenomCoeffs(0, 0, 0, C2, 0)
                        .gain.setNumCoeffs(0, 0, 0, 0, Kvco * 6.28318530717959)
                        .gain.setDenomCoeffs(0, 0, R1 * C2, 1, 0)
                        .numSecs = 3
                        .Rsec3 = R1
                    Case 3
                        .sec3.setNumCoeffs(0, 0, L1 * C2, R1 * C2, 1)
                        .sec3.setDenomCoeffs(0, 0, 0, C2, 0)
                        .gain.setNumCoeffs(0, 0, 0, 0, Kvco * 6.28318530717959)
                        .gain.setDenomCoeffs(0, L1 * C2, R1 * C2, 1, 0)
                        .numSecs = 3
                        .Rsec3 = R1
                    Case 4
                        .numSecs = 2
                        .sec1.setNumCoeffs(0, 0, 0, Rz * Ci, 1)
                        .sec1.setDenomCoeffs(0, 0, 0, Ci, 0)
                        .Rsec1 = Rz
                        .sec2.setNumCoeffs(0, 0, 0, 0, 1)
                        .sec2.setDenomCoeffs(0, 0, 0, Cp, 0)
                        .Rsec2 = 0
                        .gain.setNumCoeffs(0, 0, 0, 0, Kvco * 2 * Math.PI)
                        .gain.setDenomCoeffs(0, 0, R1 * C2, 1, 0)
                        .Rgain = R1
                End Select
            End With

        End Sub

        Public Sub genNdivComplex(ByRef Nx As complex, ByVal Nval As Integer)
            'generates the Ndivider complex value
            Nx.put(1 / Nval, 0)
        End Sub

        Public Sub genPFDComplex(ByRef PFDx As complex, ByVal Icp As Double)
            'generates the analog PFD complex value
            PFDx.put(Icp / 6.28318530717959, 0)
        End Sub

        Public Sub genOloopLF2Points(ByRef plotData As plotData, ByRef Ax As complex, ByRef A1 As filtFunc, ByRef A2 As xFunc, ByRef Bx As complex, ByVal filtType As Short)

            Dim A1x As New complex
            Dim A2func As New xFunc
            Dim A2x As New complex

            Bx.multiply(Ax)
            A2func = A2
            A2func.scaleNum(Bx.Re)
            Dim w1 As Double
            With plotData
                For i As Integer = 0 To (.numPoints - 1)
                    w1 = .xVals(i)
                    A1x = A1.eval(w1)
                    A2x = A2func.eval(w1)
                    A1x.multiply(A2x)
                    .yVals(0)(i) = dB20(A1x.Mag)
                    .yVals(1)(i) = A1x.Degrees

                Next
            End With

        End Sub

        ''' <summary>
        ''' At each frequency the loop gain is filter-plus-VCO times Icp/2π times 1/N. BxAx is
        ''' combined once from copies, so Nx and PFDx are left unchanged.
        ''' </summary>
        Public Sub genOloopLF2VCOPoints(ByRef plotData As plotData, ByRef Ax As complex, ByRef A1 As filtFunc, ByRef Bx As complex, ByVal filtType As Short)
            'generates the open loop magnitude and phase information based upon the filter and
            'VCO transfer functions and the complex values for the Ndivider and PFD
            Dim A1x, BxAx As New complex
            BxAx.copy(Bx)
            BxAx.multiply(Ax)
            Dim w1 As Double
            With plotData
                For i As Integer = 0 To .numPoints - 1

                    w1 = .xVals(i)
                    A1x = A1.eval(w1)
                    ' A1 returns one of its own objects, which is reused on the next eval, so it
                    ' is read before the loop moves on.
                    A1x.multiply(BxAx)
                    .yVals(0)(i) = dB20(A1x.Mag)
                    .yVals(1)(i) = A1x.Degrees
                Next
            End With

        End Sub

        Public Sub genCloopLF2Points(ByRef plotData As plotData, ByRef Ax As complex, ByRef A1 As filtFunc, ByRef A2 As xFunc, ByRef Bx As complex, ByVal filtType As Short)

            Dim A1x As New complex
            Dim A2func As New xFunc
            Dim A2x As New complex
            Dim w1 As Double
            Dim tmpMag As Double

            tmpMag = dB20(Bx.Re)
            A2func = A2
            A2func.scaleNum(Ax.Re)
            With plotData
                For i As Integer = 0 To (.numPoints - 1)
                    w1 = .xVals(i)
                    A1x = A1.eval(w1, True)
                    A2x = A2func.eval(w1, True)
                    A1x.multiply(A2x)
                    A1x.add(Bx)
                    A1x.invert()
                    .yVals(0)(i) = dB20(A1x.Mag) + tmpMag

                Next
            End With
        End Sub

        ''' <summary>
        ''' Admittance evaluation gives 1/F. Times 1/PFD that becomes 1/(F·PFD); adding 1/N and
        ''' inverting gives F·PFD / (1 + F·PFD/N). Adding 20·log10(1/N) then plots T/(1+T) with T =
        ''' F·PFD/N.
        ''' </summary>
        Public Sub genCloopLF2VCOPoints(ByRef plotData As plotData, ByRef Ax As complex, ByRef A1 As filtFunc, ByRef Bx As complex, ByVal filtType As Short)
            'generates the closed loop magnitude based upon the filter and VCO
            'transfer functions and the complex values for the Ndivider and PFD
            Dim A1x, tmpx As New complex
            Dim w1 As Double
            Dim tmpMag As Double
            tmpMag = dB20(Bx.Re)
            tmpx.copy(Ax)
            tmpx.invert()

            With plotData
                For i As Integer = 0 To (.numPoints - 1)
                    w1 = .xVals(i)
                    A1x = A1.eval(w1, True)
                    A1x.multiply(tmpx)
                    A1x.add(Bx)
                    A1x.invert()
                    .yVals(0)(i) = dB20(A1x.Mag) + tmpMag
                Next
            End With

        End Sub

        ''' <summary>
        ''' Returns the divider output noise floor in dBc/Hz for output index, divide M and VCO
        ''' frequency fin. Indices 0 to 3 share one set of figures, and index 4 uses the LVDS or the
        ''' other set.
        ''' </summary>
        Public Function getLmOut(ByVal index As Short, ByVal M As Short, ByVal LVDS As Boolean, ByVal fin As Double) As Double
            'returns the output divider noise floor for the specified criteria
            Dim ffloor As Double = 25000000.0
            Dim fslew, PNout As Double
            If index < 4 Then
                PNout = getDivFloor(fin, M, ffloor, fslew, 1400000000.0, -171, -161, -152.5)
            ElseIf LVDS Then
                PNout = getDivFloor(fin, M, ffloor, fslew, 1400000000.0, -167, -158, -148)
            Else
                PNout = getDivFloor(fin, M, ffloor, fslew, 1400000000.0, -167, -158, -149)
            End If
            Return PNout

        End Function

        ''' <summary>
        ''' Outputs below ffloor get the flat PNfloor. Otherwise the level scales with 10·log10(fin
        ''' / (M·fhigh)), less 1 dB when M is above 1. Example: fin 2.8 GHz with M 2 and fhigh 1.4
        ''' GHz gives -152.5 + 0 - 1 = -153.5.
        ''' </summary>
        Private Function getDivFloor(ByVal fin As Double, ByVal M As Integer, ByVal ffloor As Double, ByVal fslew As Double, ByVal fhigh As Double, ByVal PNfloor As Double, ByVal PNlowf As Double, ByVal PNhighf As Double) As Double
            If (fin / M) < ffloor Then
                Return PNfloor
            Else
                If M > 1 Then
                    Return PNhighf + dB10(fin / (M * fhigh)) - 1
                Else
                    Return PNhighf + dB10(fin / fhigh)
                End If
            End If
        End Function

        ''' <summary>
        ''' Refers the reference, PFD, filter-resistor and VCO noise to each output through the loop
        ''' responses and adds each output's divider floor. It writes dBc/Hz into series 0 to 4 and
        ''' integrates each output's power. Series 6 must hold reference noise and series 5 VCO
        ''' noise on entry; series 6 is replaced by the reference contribution.
        ''' </summary>
        Public Sub genNoiseCloopPoints(ByRef plotData As plotData, ByRef PFDx As complex, ByRef fLF2VCO As filtFunc, ByRef Nx As complex, ByRef Mvals() As Integer, ByVal LVDS As Boolean, ByVal Rval As Integer, ByVal Fpfd As Double, ByVal Fvco As Double, ByRef Vn2sum() As Double, ByVal LmNorm As Double, ByVal LmNorm1f As Double)
            'computes the closed loop phase noise of each output and the integrated noise power
            Dim loopMag2 As Double
            Dim tmpx1 As New complex
            Dim tmpx As New complex
            Dim G As Double
            Dim B1x As New complex
            Dim PNnorm, Pfloor, prevFreq, w1 As Double
            Dim i As Integer
            Dim Vn2(4) As Double
            Dim PNoffset(4) As Double
            Dim Nmsq(4) As Double
            Dim Rdb As Double
            Dim k As Short
            Dim PNprev(4) As Double
            Dim PNVN2off, VnOpen, VnTerm, invNsq, PNnormX As Double
            Dim PNfloor(4) As Double
            Dim refLin As Double
            Dim PNout(4) As Double
            Dim totalLin, pfdLin, refTerm As Double

            Rdb = dB10(Rval)
            For i = 0 To 4
                Vn2(i) = 0
                Nmsq(i) = Mvals(i) * Mvals(i)
                PNoffset(i) = dB20(Mvals(i))
                ' The divider floor is raised by M² here and divided by M² later along with
                ' everything else, so the floor itself reaches the output unchanged.
                PNfloor(i) = aLog10(getLmOut(CShort(i), CShort(Mvals(i)), LVDS, Fvco) + PNoffset(i))
            Next

            PNnorm = LmNorm + dB10(Fpfd)
            PNnormX = aLog10(PNnorm)
            Pfloor = 10 ^ (-21)
            ' The 1/f PFD noise is referred to Fvco and then brought back through (1/N)²; dividing
            ' by the offset frequency below gives its 1/f slope.
            PNVN2off = 10 ^ ((LmNorm1f + dB20(Fvco)) / 10) * Nx.Re * Nx.Re

            With plotData
                For i = 0 To .numPoints - 1
                    ' w1 holds the offset frequency in Hz, not an angular frequency.
                    w1 = .xVals(i)
                    tmpx = fLF2VCO.eval(w1)
                    tmpx.multiply(PFDx)
                    tmpx1.copy(tmpx)
                    B1x.copy(tmpx)
                    tmpx1.multiply(Nx)
                    ' tmpx1 becomes 1 + T/N. B1x = T / (1 + T/N) is the low-pass response for
                    ' reference and PFD noise, and 1/|1 + T/N|² is the high-pass response for VCO
                    ' and filter noise.
                    tmpx1.Re = tmpx1.Re + 1 '1 + loop gain
                    B1x.divide(tmpx1)
                    G = B1x.MagSquared
                    ' The reference is first reduced by 10·log10(R) before the low-pass gain
                    ' applies; the 1e-21 floor keeps dB10 finite.
                    loopMag2 = tmpx1.MagSquared
                    'reference noise referred to the output
                    refLin = aLog10(.yVals(6)(i) - Rdb)
                    refTerm = refLin * G
                    .yVals(6)(i) = dB10(refTerm + Pfloor)
                    'filter resistor and VCO noise, suppressed inside the loop bandwidth
                    VnOpen = fLF2VCO.evalVn2(w1)
                    ' VCO noise and filter-resistor noise are added linearly and suppressed by the
                    ' squared loop magnitude inside the loop bandwidth.
                    VnTerm = (VnOpen + aLog10(.yVals(5)(i))) / loopMag2
                    'PFD noise including 1/f part
                    invNsq = PNVN2off / w1
                    ' The flat PFD level and its 1/f part both pass through the same low-pass gain
                    ' as the reference.
                    pfdLin = (PNnormX + invNsq) * G
                    totalLin = refTerm + VnTerm + pfdLin
                    For k = 0 To 4
                        ' Dividing by M² scales each output's total noise by its divide.
                        PNout(k) = (totalLin + Pfloor + PNfloor(k)) / Nmsq(k)
                        .yVals(k)(i) = dB10(PNout(k))
                        If i > 0 Then
                            'trapezoidal integration of the noise power
                            Vn2(k) = Vn2(k) + 0.5 * (PNout(k) + PNprev(k)) * (w1 - prevFreq)
                        End If
                        PNprev(k) = PNout(k)
                    Next
                    prevFreq = w1
                Next
            End With

            ' Each output's integrated power is handed back through the caller's array.
            For i = 0 To 4
                Vn2sum(i) = Vn2(i)
            Next

        End Sub

    End Class

End Module
