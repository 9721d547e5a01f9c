Public Module settings
    Private tmp As Double
    Private tmpDec As Decimal
    Private tmpI As Integer

    '*******************************************************************************************************************
    '*******************************************************************************************************************
    Public Sub initConstSettings(ByRef settings As settingsClass)

        With settings
            .LmNormIcpBase = Val(My.Resources.LmNormIcpBase)
            .LmNormIcpSlope = Val(My.Resources.LmNormIcpSlope)
            .LmNormIntBase = Val(My.Resources.LmNormIntBase)
            .LmNorm1fBase = Val(My.Resources.LmNorm1f)
            With .FiltParams(1)
                .LoopFactZero = Val(My.Resources.LoopFactZeroFilt1)
                .LoopFactP1 = Val(My.Resources.LoopFactP1Filt1)
                .LoopFactP2 = Val(My.Resources.LoopFactP1Filt1)
            End With
            With .FiltParams(2)
                .R1Fact = Val(My.Resources.R1FactFilt2)
                .LoopFactZero = Val(My.Resources.LoopFactZeroFilt2)
                .LoopFactP1 = Val(My.Resources.LoopFactP1Filt2)
                .LoopFactP2 = Val(My.Resources.LoopFactP2Filt2)
            End With
            With .FiltParams(3)
                .R1Fact = Val(My.Resources.R1FactFilt3)
                .LoopFactZero = Val(My.Resources.LoopFactZeroFilt3)
                .LoopFactP1 = Val(My.Resources.LoopFactP1Filt3)
                .LoopFactP2 = Val(My.Resources.LoopFactP2Filt3)
                .QP2 = Val(My.Resources.QP2Filt3)
            End With
            With .FiltParams(4)
                .R1Fact = Val(My.Resources.R1FactFilt4)
                .LoopFactZero = Val(My.Resources.LoopFactZeroFilt4)
                .LoopFactP1 = Val(My.Resources.LoopFactP1Filt4)
                .LoopFactP2 = Val(My.Resources.LoopFactP2Filt4)
                .QP2 = Val(My.Resources.QP2Filt4)
            End With
        End With
    End Sub

    Public Sub initVarSettings(ByRef settings As settingsClass, ByRef dC As devConst)
        Dim i As Short

        With settings
            With .VCOparams
                .FreqMinMHz = Val(My.Resources.FvcoMin)
                .FreqMaxMHz = Val(My.Resources.FvcoMax)
                .KvcoMin = Val(My.Resources.KvcoMin)
                .KvcoMax = Val(My.Resources.KvcoMax)
                .LmDBc = Val(My.Resources.Lm)
                .Freq0Lm = Val(My.Resources.F0Lm)
                .LmFloorDBc = Val(My.Resources.LmFloor)
                .LmOffsetKHz = Val(My.Resources.FvcoOffset)
                .Freq1fKHz = Val(My.Resources.Fvco1f)
            End With ' With .VCOparams

            With .REFparams
                .LmDBc = Val(My.Resources.RefLM)
                .LmFloorDBc = Val(My.Resources.RefLMFloor)
                .LmOffsetKHz = Val(My.Resources.RefFOff)
                .Freq1fKHz = Val(My.Resources.Ref1F)
            End With
            .FrefSysMHz = Val(My.Resources.FrefSys)

            .R = Int(Val(My.Resources.R))
            .N = Int(Val(My.Resources.N))

            .M(0) = Val(My.Resources.M0)
            .M(1) = Val(My.Resources.M1)
            .M(2) = Val(My.Resources.M2)
            .M(3) = Val(My.Resources.M3)
            .M(4) = Val(My.Resources.M4)

            .LVCMS = Int(Val(My.Resources.LVCMS))
            .CP = My.Resources.CP
            .ICPmA = Val(dC.CPList(.CP))
            .FILTV = Int(Val(My.Resources.FILTV))
            .FILTR = Int(Val(My.Resources.FILTR))
            .LKWIN = Int(Val(My.Resources.LKWIN))
            .R_Lock = (My.Resources.R_Lock = "True")
            .N_Lock = (My.Resources.N_Lock = "True")
            .LKWIN_Lock = (My.Resources.LKWIN_Lock = "True")
            .RecBW = (My.Resources.RecBW = "True")
            .EnAlerts = (My.Resources.EnAlerts = "True")
            For i = 1 To My.Resources.MaxFilt
                With .FiltParams(i)
                    .CpNF = Val(My.Resources.CpNF)
                    .CiNF = Val(My.Resources.CiNF)
                    .RzOhms = Val(My.Resources.RzOhms)
                    .C2NF = Val(My.Resources.C2NF)
                    .L1UH = Val(My.Resources.L1UH)
                    .R1Ohms = Val(My.Resources.R1Ohms)
                    .R1Fact = Val(My.Resources.R1FactFilt2)
                End With
            Next i
            .L1_Lock = (My.Resources.L1_Lock = "True")
            .FiltType = Int(Val(My.Resources.FilterType))

            .FrefMHz = CDec(Val(My.Resources.Fref))
            .FstepMHz = CDec(Val(My.Resources.Fstep))
            .FvcoMHz = CDec(Val(My.Resources.Fvco))
            .OutputDsgnSel = Val(My.Resources.OutputSel)
            .FoutMHz(0) = CDec(Val(My.Resources.Fout0))
            .FoutMHz(1) = CDec(Val(My.Resources.Fout1))
            .FoutMHz(2) = CDec(Val(My.Resources.Fout2))
            .FoutMHz(3) = CDec(Val(My.Resources.Fout3))
            .FoutMHz(4) = CDec(Val(My.Resources.Fout4))
            .BWgoalKHz = Val(My.Resources.BWgoal)

            .GraphStart = Val(My.Resources.GraphStart)
            .GraphStop = Val(My.Resources.GraphStop)
            .GraphPoints = Val(My.Resources.GraphPoints)
            .GraphLogX = (My.Resources.GraphLogX = "True")
            .GraphYAuto = (My.Resources.GraphYAuto = "True")
            .GraphYMax = Val(My.Resources.GraphYMax)
            .GraphYMin = Val(My.Resources.GraphYMin)
            .GraphYDivisions = Val(My.Resources.GraphYDivisions)

            .SyncMD = 0
            For i = 0 To 4
                .Sync(i) = 1
                .DEL(i) = 0
            Next i

            For i = 0 To 6
                .OutputPlotEn(i) = True
            Next i
        End With
    End Sub

    '**********************************************************************************************************************
    'General purpose subs to read and write settings data
    '**********************************************************************************************************************

    Public Function loadNoiseData(ByRef form As OpenFileDialog, ByRef settings As settingsClass, ByRef IOType As Short) As Boolean
        Dim plot1 As New plotting.plotData
        Dim pointCount As Short

        loadNoiseData = False
        If (form.FileName <> "") Then
            plot1.numPoints = 2000
            plot1.numSeries = 1
            Try
                Dim MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(form.FileName)
                With MyReader
                    .CommentTokens = {"#", "'", "/"}
                    .SetDelimiters(",", " ", vbTab)
                    .TrimWhiteSpace = True
                    Dim currentRow As String()
                    pointCount = 0

                    ' Loop through all fields in the file. 
                    While Not .EndOfData
                        If pointCount > 1999 Then
                            MsgBox("Number of points exceeds 2000." & vbCrLf _
                                & "Import terminated.")
                            MyReader.Close()
                            Exit While
                        Else
                            currentRow = .ReadFields()
                            loadNoiseData = parseNoiseLine(currentRow, plot1, pointCount)
                            If loadNoiseData = True Then Exit While
                            pointCount = pointCount + 1
                        End If
                    End While
                    If loadNoiseData = False Then
                        Select Case IOType
                            Case 0
                                settings.RefNoise.copyData(plot1, pointCount, 0)
                            Case 1
                                settings.VCONoise.copyData(plot1, pointCount, 0)
                        End Select
                    End If
                End With

            Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                MsgBox("Unable to read line " & ex.Message & vbCrLf & "Exiting ...")
            Finally
            End Try
        Else ' No file name exists
            loadNoiseData = True ' To avoid retry logic
        End If
    End Function

    Private Function parseNoiseLine(ByRef lineFields As String(), ByRef pData As plotting.plotData, ByRef point As Integer) As Boolean
        Dim i As Short
        Dim currentField As Double
        Dim entryCnt As Short


        parseNoiseLine = False
        entryCnt = 0
        For i = 0 To lineFields.Length - 1 ' Acquire up to two fields that contain data
            If lineFields(i) <> "" Then
                currentField = Form6950.parseDbl(lineFields(i))
                Select Case entryCnt
                    Case 0
                        If currentField <= 0 Or currentField >= 1E+9 Then
                            MsgBox("X-value out of range at data point " & Format(point) _
                                    & vbCrLf & "Exiting ...")
                            Return True
                        End If
                        pData.xVals(point) = currentField
                    Case 1
                        If currentField > 0 Or currentField < -300 Then
                            MsgBox("Y-value out of range at data point " & Format(point) _
                                    & vbCrLf & "Exiting ...")
                            Return True
                        End If
                        pData.yVals(0)(point) = currentField
                End Select
                entryCnt = entryCnt + 1
            End If
            If entryCnt >= 2 Then Exit For
        Next i

        ' Check to see if current X-value is less than the previous. If so, reject the file.
        If point > 0 Then
            If pData.xVals(point) < pData.xVals(point - 1) Then
                MsgBox("X-value not in increasing order at point " & Format(point) _
                        & vbCrLf & "Exiting ...")
                Return True
            End If
        End If
    End Function

    Public Function saveNoiseData(ByRef form As SaveFileDialog, ByRef settings As settingsClass, ByRef IOType As Short) As Boolean
        Dim plot1 As New plotting.plotData
        Dim outFile As System.IO.StreamWriter = Nothing
        Dim tempStr As String
        Dim i, j As Integer
        Dim series As Short

        saveNoiseData = False
        Form6950.Regs6950.AutoRead = False  ' Prevent AutoRead from messing up upcoming register writes

        If (form.FileName <> "") Then
            Select Case IOType
                Case 0
                    plot1 = plotting.plotRefNoise(Nothing, settings, False)
                    series = 0
                Case 1
                    plot1 = plotting.plotVCONoise(Nothing, settings, False)
                    series = 0
                Case 2
                    plot1 = plotting.plotTotalNoise(Nothing, settings, False)
            End Select
            Try
                outFile = My.Computer.FileSystem.OpenTextFileWriter(form.FileName, False)

                For i = 0 To plot1.titles.Length - 1 ' Write the titles to the file
                    tempStr = "# " & plot1.titles(i)
                    ' Add a comment marker to all subsequent lines of multi-line titles
                    tempStr = Replace(tempStr, vbCrLf, vbCrLf & "# ")
                    outFile.WriteLine(tempStr)
                Next i

                tempStr = "#freq(Hz) "
                If IOType = 2 Then
                    For series = 0 To 4
                        If settings.OutputPlotEn(series) = True Then
                            tempStr = tempStr & vbTab & plot1.seriesNames(series) & "(dBc)"
                        End If
                    Next series
                Else
                    tempStr = tempStr & vbTab & plot1.seriesNames(series) & "(dBc)"

                End If
                outFile.WriteLine(tempStr)

                For j = 0 To plot1.numPoints - 1 ' Write the X and Y values for each data point to the file
                    tempStr = Format(plot1.xVals(j), "#.000")
                    If IOType = 2 Then
                        For series = 0 To 4
                            If settings.OutputPlotEn(series) = True Then
                                tempStr = tempStr & vbTab & Format(plot1.yVals(series)(j), "#.000")
                            End If
                        Next series
                    Else
                        tempStr = tempStr & vbTab & Format(plot1.yVals(series)(j), "#.000")
                    End If
                    outFile.WriteLine(tempStr)
                Next j

            Catch ex As ArgumentException
                MsgBox("Unable to write, " & ex.Message & vbCrLf & "Exiting ...")
            Finally
                If Not outFile Is Nothing Then
                    outFile.Close()
                End If
            End Try
        Else ' No file name exists
            saveNoiseData = True ' To avoid retry logic
        End If
    End Function

    Public Function saveRegVals(ByRef form As SaveFileDialog, ByRef Regs6950 As CALTEZA) As Boolean
        Dim tempStr As String
        Dim outFile As System.IO.StreamWriter = Nothing
        Dim comStr As String = "#" & vbCrLf
        Dim i As Short

        saveRegVals = False
        Form6950.Regs6950.AutoRead = False ' Prevent AutoRead from messing up upcoming register writes

        If (form.FileName <> "") Then
            Try
                outFile = My.Computer.FileSystem.OpenTextFileWriter(form.FileName, False)

                ' Display register value array to code
                tempStr = "# All values in Hexadecimal" & vbCrLf & comStr
                tempStr = tempStr & "# Register values from 0x00 to " & String.Format("0x{0:x2}:", CByte(22)) & _
                    vbCrLf & "#"
                outFile.WriteLine(tempStr)
                With Regs6950
                    .AutoRead = False
                    tempStr = String.Format("0x{0:x2}", .regs(0))
                    For i = 1 To 22
                        tempStr = tempStr & String.Format(", 0x{0:x2}", .regs(i))
                    Next i

                    outFile.WriteLine(tempStr)

                    ' Display individual registers with their address
                    tempStr = vbCrLf & comStr & "# Addr " & vbTab & "Value" & vbCrLf & "#"
                    outFile.WriteLine(tempStr)
                    For i = 0 To 22
                        tempStr = String.Format("0x{0:x2}", i) & " " & vbTab
                        tempStr = tempStr & String.Format("0x{0:x2}", .regs(i))
                        outFile.WriteLine(tempStr)
                    Next i
                End With

            Catch ex As ArgumentException
                MsgBox("Unable to write, " & ex.Message & vbCrLf & "Exiting ...")
            Finally
                If Not outFile Is Nothing Then
                    outFile.Close()
                End If
            End Try
        Else ' No file name exists
            saveRegVals = True
        End If
    End Function

    Public Sub loadSettingsFromFile(ByRef form As OpenFileDialog, ByRef settings As settingsClass, ByRef regs6950 As CALTEZA)

        Dim FileStream As System.IO.FileStream = Nothing
        Dim formatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        Dim tmpSettings As New settingsClass
        Dim i As Short
        Dim length As Integer

        tmpSettings = settings
        If (form.FileName <> "") Then
            Try

                FileStream = DirectCast(form.OpenFile(), System.IO.FileStream)
                formatter.Binder = New settingsBinder
                settings = DirectCast(formatter.Deserialize(FileStream), settingsClass)

                ' Handle entries with legacy deserialization structures
                With settings
                    initConstSettings(settings)

                    If .OutputPlotEn Is Nothing Then .OutputPlotEn = tmpSettings.OutputPlotEn
                    If .OutputPlotEn.GetLength(0) <= 5 Then .OutputPlotEn = tmpSettings.OutputPlotEn

                    With .VCOparams
                        If .Freq0Lm <= 0 Then
                            .Freq0Lm = Math.Sqrt(.FreqMinMHz * .FreqMaxMHz)
                        End If
                    End With

                    If .RefNoise Is Nothing Then .RefNoise = tmpSettings.RefNoise
                    If .VCONoise Is Nothing Then .VCONoise = tmpSettings.VCONoise

                    If .Sync Is Nothing Then
                        .SyncMD = tmpSettings.SyncMD
                        .Sync = tmpSettings.Sync
                        .DEL = tmpSettings.DEL

                        .SyncMD = 0
                        For i = 0 To 4
                            .Sync(i) = 0
                            .DEL(i) = 0
                        Next i
                    End If
                    For i = 0 To 22
                        With regs6950
                            .AutoWrite = False
                            .regs(i) = CByte(settings.Regs(i))
                        End With
                    Next i

                    .CalcAll()

                    If .msgStrings Is Nothing Then
                        .msgStrings = tmpSettings.msgStrings
                        ReDim .msgStrings(0)
                        .msgStrings(0) = ""
                    End If
                    length = .msgStrings.Length
                    If length > 0 Then
                        If length = 1 And .msgStrings(0) = "" Then
                            Exit Sub
                        Else
                            msgForm.setFileMsgTextBox.Lines = .msgStrings
                            msgForm.Show()
                        End If
                    End If
                End With ' With settings

            Catch ex As Exception
                MsgBox("Unable to open file for reading...")
            Finally
                If FileStream IsNot Nothing Then
                    FileStream.Close()
                End If
            End Try
        End If
    End Sub

    Public Sub saveSettingsToFile(ByRef form As SaveFileDialog, ByRef settings As settingsClass, ByRef regs6950 As CALTEZA)
        Dim FileStream As System.IO.FileStream = Nothing
        Dim formatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        Dim i As Integer

        For i = 0 To 22
            With regs6950
                .AutoRead = False
                settings.Regs(i) = .regs(i)
            End With
        Next i

        With settings
            ReDim .msgStrings(0)
            .msgStrings(0) = ""
        End With

        If (form.FileName <> "") Then
            Try
                FileStream = DirectCast(form.OpenFile(), System.IO.FileStream)
                If FileStream IsNot Nothing Then
                    formatter.Serialize(FileStream, settings)
                End If
            Catch ex As Exception
                MsgBox("Unable to open file for writing...")
            Finally
                If FileStream IsNot Nothing Then
                    FileStream.Close()
                End If
            End Try
        End If
    End Sub

    ''' <summary>
    ''' A settings file may hold only what saveSettingsToFile writes: the settings classes and the
    ''' fonts, colours and dash styles they are made of. Any other type is refused, so a file from
    ''' elsewhere cannot make the formatter build objects of its choosing.
    ''' </summary>
    Private Class settingsBinder
        Inherits System.Runtime.Serialization.SerializationBinder

        Private Shared ReadOnly allowed() As Type = {GetType(settingsClass), GetType(oscSettings), GetType(filtSettings),
            GetType(plotting.plotData), GetType(Font), GetType(FontStyle), GetType(GraphicsUnit), GetType(Color),
            GetType(System.Windows.Forms.DataVisualization.Charting.ChartDashStyle)}

        Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
            For Each t As Type In allowed
                If t.FullName = typeName And t.Assembly.GetName().Name = New System.Reflection.AssemblyName(assemblyName).Name Then Return t
            Next
            Throw New System.Runtime.Serialization.SerializationException("Not a settings file type: " & typeName)
        End Function
    End Class

    '******************************************* settingsClass *************************************************
    '***********************************************************************************************************
    <Serializable()> Public Class settingsClass
        ' Properties
        Public VCOparams As oscSettings
        Public REFparams As oscSettings

        Private pFrefMHz As Decimal             ' System reference frequency, MHz
        Private pFstepMHz As Decimal            ' Freq step changes may be limited to only change in integer multiples of FstepMHz
        Private pFstepCalcMHz As Decimal        ' Actual freq step changes may be limited to only change in integer multiples of FstepMHz
        Private pFoutMHz(4) As Decimal          ' Array of prescribed output frequencies, MHz. 
        Private pFoutCalcMHz(4) As Decimal        ' Array of calculated output frequencies, MHz. 
        Private pFpfdMHz As Decimal             ' Phase/Freq Detector frequency, MHz
        Private pFvcoMHz As Decimal           ' Prescribed VCO output frequency, MHz                                       
        Private pFvcoCalcMHz As Decimal           ' Calculated VCO output frequency, MHz                                       
        Private pFstepErrMHz As Decimal         ' Error in forcing FstepMHz on FvcoMHz and FoutMHz                                       
        Private pInputsChanged As Boolean           ' FLAG to indicate when the properties pN, pR, pM, pFrefMHz, and pFstepMHz have changed.
        Private pDoCalc As Boolean  ' Flag indicating calculations are in progress.

        Public OutputDsgnSel As Byte    ' Indicates whether the synthesizer is set up to build the system reference 
        ' from A or from F.
        Public FrefSysMHz As Double     ' System reference frequency, MHz
        Public BWgoalKHz As Double      ' Target synthesizer bandwidth, kHz
        Public GraphStart As Double     ' First value for the Graph
        Public GraphStop As Double      ' Last value for Graph
        Public GraphPoints As Integer   ' Number of points for the graph
        Public GraphLogX As Boolean     ' Flag to indicate a LogX graph should be used if true
        Public GraphYAuto As Boolean    ' Flag to indicate the Y-Auto scaling feature for graphs.
        Public GraphYMax As Double      ' Maximum value of the Y axes if not automatically set
        Public GraphYMin As Double      ' Minimum value of the Y axes if not automatically set                                      
        Public GraphYDivisions As Short ' Number of Y-axis divisions.
        Public OutputPlotEn() As Boolean = New Boolean(6) {} ' Array enables for displaying outputs 1-6 and Total

        Private pN As UInteger          ' This is the integer "N" in the feedback divider of the PLL
        Private pR As UInteger          ' This is the integer "R" in the reference divider.
        Private pM(4) As UInteger       ' Array of the integers "M" in the output dividers.
        Public DEL() As UShort = New UShort(4) {}       ' Array of 16-bit delay values corresponding to the Sync output dividers
        Public SyncMD As Byte           ' Synchronization mode. Boolean. Refer to CALTEZA datasheet regarding logic
        ' table for Sync pin.
        Public Sync() As Byte = New Byte(4) {}      ' Array of settings defining the state when the Sync pins go low.
        Public FILTV As Byte            ' Filter voltage setting
        Public FILTR As Byte            ' Filter resistance
        Public LVCMS As Byte            ' VCMS output driver voltage setting in terms on CALTEZA register settings.
        Public LKWIN As Byte            ' Lock window time.
        Public CP As Byte               ' Charge pump current setting in terms on CALTEZA register settings.
        Public ICPmA As Double          ' Charge pump current setting in mA.
        Public FiltParams() As filtSettings = New filtSettings(CInt(My.Resources.MaxFilt)) {}        ' Structure array consisting of all the parameters for each filter circuit.
        Private pLmNorm As Double       ' Excess phase noise at the charge pump output.
        Public LmNormIntBase As Double  ' Excess Charge Pump integrated phase noise. Dimensionless.
        Public LmNormIcpBase As Double  ' 20*log10 of Charge Pump integrated excess phase noise.
        Public LmNormIcpSlope As Double ' Dimensionless.
        Public LmNorm1fBase As Double   ' Dimensionless
        Public L1_Lock As Boolean
        Public FiltType As Byte
        Public R_Lock As Boolean
        Public N_Lock As Boolean
        Public M_Lock(4) As Boolean
        Public LKWIN_Lock As Boolean
        Public RecBW As Boolean         ' If true, results in changes to SetBandwidth() method to recover bandwidth after the choice of 
        ' of N for a given Fvco might not be optimal from a loop filter design point of view.
        Public EnAlerts As Boolean          ' If true, allows alerts to be shown based on file settings.
        Public Regs(22) As UShort   ' Storage for the CALTEZA internal register values, as it would appear
        ' at initial startup.
        Private pUseVCONoise As Boolean
        Private pUseRefNoise As Boolean
        Public RefNoiseImported As Boolean
        Public VCONoiseImported As Boolean
        Public VCONoise As New plotting.plotData
        Public RefNoise As New plotting.plotData
        Public msgStrings(0) As String ' String array to hold alert messages for warning screen on startup.

        Public Sub New()
            pInputsChanged = True
            pDoCalc = False
            pUseRefNoise = False
            pUseVCONoise = False
            RefNoiseImported = False
            VCONoiseImported = False
            msgStrings(0) = ""
        End Sub

        '------------------------------------------------------------------------------------------------------------
        Public Sub CalcAll()
            pInputsChanged = False  ' Clear flag so that all calculations are carried out.
            pDoCalc = True          ' Set flag indicating calculations are in progress.
            tmp = CalcFpfdMHz()
            tmp = CalcFvcoMHz()
            For tmpI = 0 To 4
                tmp = CalcFoutMHz(tmpI)
            Next tmpI
            tmp = CalcFstepMHz()
            tmp = CalcFstepErrMHz()
            pDoCalc = False         ' Clear flag signifying calculations are done.
        End Sub

        Public Property N() As UInteger
            Get
                Return pN
            End Get
            Set(ByVal value As UInteger)
                If value <> pN Then
                    pN = value
                    pInputsChanged = True ' Set flag indicating input value changed.
                End If
            End Set
        End Property

        Public Property R() As UInteger
            Get
                Return pR
            End Get
            Set(ByVal value As UInteger)
                If value <> pR Then
                    pR = value
                    pInputsChanged = True ' Set flag indicating input value changed.
                End If
            End Set
        End Property

        Default Public Property M(ByVal index As Short) As UInteger
            Get
                Return pM(index)
            End Get
            Set(ByVal value As UInteger)
                If value <> pM(index) Then
                    pM(index) = value
                    pInputsChanged = True ' Set flag indicating input value changed.
                End If
            End Set
        End Property

        Public Property UseVCONoise() As Boolean
            Get
                Return pUseVCONoise
            End Get
            Set(ByVal value As Boolean)
                pUseVCONoise = value
            End Set
        End Property

        Public Property UseRefNoise() As Boolean
            Get
                Return pUseRefNoise
            End Get
            Set(ByVal value As Boolean)
                pUseRefNoise = value
            End Set
        End Property

        Public Property FrefMHz() As Decimal
            Get
                Return pFrefMHz
            End Get
            Set(ByVal value As Decimal)
                If value <> pFrefMHz Then
                    pFrefMHz = value
                    pInputsChanged = True
                End If
            End Set
        End Property
        Public Property FstepMHz() As Decimal
            Get
                Return pFstepMHz
            End Get
            Set(ByVal value As Decimal)
                If value <> pFstepMHz Then
                    pFstepMHz = value
                    pInputsChanged = True
                End If
            End Set
        End Property
        Public Property FvcoMHz() As Decimal
            Get
                Return pFvcoMHz
            End Get
            Set(ByVal value As Decimal)
                If value <> pFvcoMHz Then
                    pFvcoMHz = value
                End If
            End Set
        End Property
        Public Property FoutMHz(ByVal index As Short) As Decimal
            Get
                Return pFoutMHz(index)
            End Get
            Set(ByVal value As Decimal)
                If value <> pFoutMHz(index) Then
                    pFoutMHz(index) = value
                End If
            End Set
        End Property

        Public ReadOnly Property CalcFpfdMHz() As Decimal
            Get
                If pInputsChanged = True Then  ' Check to see if an input value changed and update all output values if so.
                    CalcAll()
                ElseIf pDoCalc = True Then
                    If pR > 0 Then
                        pFpfdMHz = pFrefMHz / pR
                    Else
                        pFpfdMHz = pFrefMHz
                    End If
                End If
                Return pFpfdMHz
            End Get
        End Property

        Public ReadOnly Property CalcFvcoMHz() As Decimal
            Get
                If pInputsChanged = True Then  ' Check to see if an input value changed and update all output values if so.
                    CalcAll()
                ElseIf pDoCalc = True Then
                    If pN > 0 Then
                        pFvcoCalcMHz = pN * pFpfdMHz
                    Else
                        pFvcoCalcMHz = pFpfdMHz
                    End If
                End If
                Return pFvcoCalcMHz
            End Get
        End Property

        Public ReadOnly Property CalcFoutMHz(ByVal index As Short) As Decimal
            Get
                Dim divider As Decimal
                If pInputsChanged = True Then  ' Check to see if an input value changed and update all output values if so.
                    CalcAll()
                ElseIf pDoCalc = True Then
                    divider = pM(index)
                    If divider = 0 Then divider = 1
                    If RDIVOUT = 1 And index = outputs.rdiv Then
                        pFoutCalcMHz(index) = pFpfdMHz / divider
                    Else
                        pFoutCalcMHz(index) = pFvcoCalcMHz / divider
                    End If
                End If
                Return pFoutCalcMHz(index)
            End Get
        End Property

        Public ReadOnly Property CalcFstepMHz() As Decimal
            Get
                If pInputsChanged = True Then  ' Check to see if an input value changed and update all output values if so.
                    CalcAll()
                ElseIf pDoCalc = True Then
                    pFstepCalcMHz = pFpfdMHz
                End If
                Return pFstepCalcMHz
            End Get
        End Property

        Public ReadOnly Property CalcFstepErrMHz() As Double
            Get
                If pInputsChanged = True Then  ' Check to see if an input value changed and update all output values if so.
                    CalcAll()
                ElseIf pDoCalc = True Then
                    If pFstepCalcMHz > 0.0 Then
                        tmpDec = pFstepMHz / pFstepCalcMHz
                        If Math.Floor(tmpDec) = tmpDec Then
                            pFstepErrMHz = 0
                        Else
                            pFstepErrMHz = 0.5 * pFstepCalcMHz
                        End If
                    Else
                        pFstepErrMHz = 0
                    End If

                End If
                Return pFstepErrMHz
            End Get
        End Property

        Public ReadOnly Property CalcKvcoMHzV() As Double
            Get
                Dim tempCalcKvcoMHzV As Double
                tempCalcKvcoMHzV = VCOparams.KvcoMin * VCOparams.KvcoMax
                If tempCalcKvcoMHzV > 0 Then
                    tempCalcKvcoMHzV = Math.Sqrt(tempCalcKvcoMHzV)
                    Return tempCalcKvcoMHzV
                End If
                Return 0
            End Get
        End Property

        Public ReadOnly Property CalcBWkHz() As Double
            Get
                Dim tmpN As UInteger ' Used for dealing with fact that pN could be zero
                If pN > 0 Then
                    tmpN = pN
                Else
                    tmpN = 1
                End If
                Return (ICPmA * FiltParams(FiltType).RzOhms * CalcKvcoMHzV) / (2 * Math.PI * tmpN)
            End Get
        End Property

        Public Function CalcVCOLm() As Double
            Dim vcoScaleDB As Double
            vcoScaleDB = 20 * Math.Log10(CalcFvcoMHz / VCOparams.Freq0Lm)
            Return VCOparams.LmDBc + vcoScaleDB
        End Function

        Public ReadOnly Property LmNorm() As Double
            Get
                pLmNorm = plotting.sumPowDB(LmNormIcpBase - LmNormIcpSlope * Math.Log10(ICPmA), LmNormIntBase) 'Normalized total power in the baseband noise from Icp
                Return pLmNorm
            End Get
        End Property

        Public ReadOnly Property LmNorm1f() As Double
            Get
                Return LmNorm1fBase + LmNorm - LmNormIntBase
            End Get
        End Property

        Public Property SyncEn(ByVal index As Short) As Byte
            Get
                If ((RDIVOUT = 0) Or (index < outputs.rdiv)) And (Sync(index) > 0) Then
                    Return 1
                End If
                Return 0
            End Get
            Set(ByVal value As Byte)
                If value > 0 Then
                    Sync(index) = 1
                Else
                    Sync(index) = 0
                End If
            End Set
        End Property

        Public Property FlDrv(ByVal index As Short) As Byte
            Get
                Select Case SyncMD = 0 And Sync(index) = 2
                    Case True
                        Return 1
                    Case False
                        Return 0
                End Select
            End Get

            Set(ByVal value As Byte)
                Select Case SyncMD = 0 And value > 0
                    Case True
                        Sync(index) = 2
                    Case False
                        If (Sync(index) = 2) Then Sync(index) = 1
                End Select
            End Set
        End Property

        Public Property RDIVOUT() As Byte
            Get
                ' RDIVOUT mode is enabled if Sync(4) = 3
                If Sync(4) = 3 Then
                    Return 1
                Else
                    Return 0
                End If
            End Get
            Set(ByVal value As Byte)
                If value > 0 Then
                    Sync(4) = 3
                    pInputsChanged = True
                Else
                    If Sync(4) = 3 Then
                        Sync(4) = 0
                        pInputsChanged = True
                    End If
                End If
            End Set
        End Property

        Public Property MpoweredDown(ByVal index As Short) As Boolean
            Get
                Return (pM(index) > Val(My.Resources.Mmax)) Or (pM(index) = 0)
            End Get
            Set(ByVal value As Boolean)
                If value = True Then
                    pM(index) = 0
                Else
                    If pM(index) = 0 Then pM(index) = 1
                End If
            End Set
        End Property

    End Class

    <Serializable()> Public Structure oscSettings
        Public Freq0Lm As Double
        Public LmDBc As Double
        Public LmOffsetKHz As Double
        Public Freq1fKHz As Double
        Public LmFloorDBc As Double
        Public FreqMinMHz As Double
        Public FreqMaxMHz As Double
        Public KvcoMin As Double
        Public KvcoMax As Double
    End Structure

    <Serializable()> Public Structure filtSettings
        Dim CiNF As Double
        Dim CpNF As Double
        Dim RzOhms As Double
        Dim C2NF As Double
        Dim R1Ohms As Double
        Dim L1UH As Double
        Dim LoopFactZero As Double
        Dim LoopFactP1 As Double
        Dim LoopFactP2 As Double
        Dim R1Fact As Double
        Dim QP2 As Double
    End Structure

End Module
