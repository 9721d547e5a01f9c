Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

''' <summary>
''' Settings saved to a file and loaded from it, and the registers exported.
''' </summary>
Public Class FileTests

    Private Function tempFile(ByVal name As String) As String
        ' A GUID in "N" format, which is 32 hex digits, makes each file name unique, so tests
        ' never share a file.
        Return Path.Combine(Path.GetTempPath(), name & Guid.NewGuid().ToString("N") & ".txt")
    End Function

    ''' <summary>
    ''' Writes an object to a file as saveSettingsToFile writes the settings.
    ''' </summary>
    Private Sub writeFile(ByVal fileName As String, ByVal content As Object)
        Using stream As New FileStream(fileName, FileMode.Create)
            ' BinaryFormatter records the object's type along with its fields, so the file says
            ' what kind of object it holds.
            Call New BinaryFormatter().Serialize(stream, content)
        End Using
    End Sub

    <Fact>
    Public Sub SavedSettingsLoadTheSameDesignAndWriteTheSameRegisters()
        Dim settingsFile As String = tempFile("caltezaSettings")
        UI.Run(Sub()
                   Dim form As Form6950 = UI.StartProgram()
                   form.MainTabControl.SelectedTab = form.LoopTabPage
                   UI.Enter(form.NDsgnBox, "130")
                   UI.Enter(form.BWDsgnBox, "75")
                   form.Regs6950.AutoWrite = True
                   ' With AutoWrite on, M(1) reaches the part at once; the later 3 is sent as
                   ' well, so only the load can put 9 back.
                   form.Regs6950.M(1) = 9
                   UI.ChooseFile(form.SaveFileDialog1, settingsFile)
                   form.SaveSettingsToolStripMenuItem.PerformClick()
                   UI.Enter(form.NDsgnBox, "90")
                   UI.Enter(form.BWDsgnBox, "20")
                   form.Regs6950.M(1) = 3
                   UI.ChooseFile(form.OpenFileDialog1, settingsFile)
                   form.LoadSettingsToolStripMenuItem.PerformClick()
                   Assert.Equal(CUInt(130), form.settings.N)
                   Assert.Equal("130", form.NDsgnBox.Text)
                   Assert.Equal(75.0, form.settings.BWgoalKHz)
                   ' M(1) is read from the low six bits of register 15 on the part, showing that
                   ' the load wrote the registers and did not only fill the boxes.
                   Assert.Equal(9, UI.PartRegister(form, 15) And &H3F)
               End Sub)
    End Sub

    <Fact>
    Public Sub AlertMessagesInAFileShowInTheMessageWindow()
        Dim settingsFile As String = tempFile("caltezaAlerts")
        UI.Run(Sub()
                   Dim form As Form6950 = UI.StartProgram()
                   ' Two lines, so the message window's Lines must keep both of them, in order.
                   form.settings.msgStrings = {"Use a 10 MHz reference.", "Check the VCO supply."}
                   writeFile(settingsFile, form.settings)
                   ' The handler is called directly with the file's name, so OpenFileDialog1 is
                   ' never shown.
                   form.OpenFileDialog1_FileOk(Nothing, Nothing, settingsFile)
                   Dim messages As msgForm = Global.CALTEZA.My.MyProject.Forms.msgForm
                   Assert.True(messages.Visible)
                   Assert.Equal({"Use a 10 MHz reference.", "Check the VCO supply."}, messages.setFileMsgTextBox.Lines)
                   messages.OK_Button.PerformClick()
                   Assert.False(messages.Visible)
               End Sub)
    End Sub

    ''' <summary>
    ''' An object of another kind, which notes when a formatter builds it.
    ''' </summary>
    <Serializable>
    Public Class OtherObject
        ''' <summary>
        ''' Shared, because any object the formatter builds is never handed back to the test.
        ''' </summary>
        Public Shared Built As Boolean

        <System.Runtime.Serialization.OnDeserialized>
        Private Sub deserialized(ByVal context As System.Runtime.Serialization.StreamingContext)
            Built = True
        End Sub
    End Class

    <Fact>
    Public Sub AFileHoldingAnotherKindOfObjectIsRefusedUnbuilt()
        Dim otherFile As String = tempFile("caltezaOther")
        writeFile(otherFile, New OtherObject)
        ' Reset after the write, so only a load that builds the object could set it.
        OtherObject.Built = False
        UI.Run(Sub()
                   Dim form As Form6950 = UI.StartProgram()
                   Dim before As settings.settingsClass = form.settings
                   form.OpenFileDialog1_FileOk(Nothing, Nothing, otherFile)
                   Assert.False(OtherObject.Built)
                   Assert.Contains("Unable to open file for reading...", UI.Messages)
                   ' The form still holds the same settings object, so a refused file leaves the
                   ' current design in place.
                   Assert.Same(before, form.settings)
               End Sub)
    End Sub

    <Fact>
    Public Sub AFileWhoseReferenceIsZeroLoads()
        Dim settingsFile As String = tempFile("caltezaNoReference")
        UI.Run(Sub()
                   Dim form As Form6950 = UI.StartProgram()
                   form.MainTabControl.SelectedTab = form.LoopTabPage
                   ' With a zero reference, the derived VCO frequency must come out as 0 and the
                   ' step box as 0.0000, rather than the load failing.
                   form.settings.FrefMHz = 0
                   writeFile(settingsFile, form.settings)
                   form.OpenFileDialog1_FileOk(Nothing, Nothing, settingsFile)
                   Assert.Equal(0D, form.settings.CalcFvcoMHz)
                   Assert.Equal("0.0000", form.TdstepCalcBox.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheRegistersAreExportedToATextFile()
        Dim exportFile As String = tempFile("caltezaRegisters")
        UI.Run(Sub()
                   Dim form As Form6950 = UI.StartProgram()
                   UI.ChooseFile(form.SaveFileDialog3, exportFile)
                   form.ExportRegsMenuItem.PerformClick()
               End Sub)
        Dim lines() As String = File.ReadAllLines(exportFile)
        ' This is the DC590 class's power-up register file. 0x64 is N = 100 in register 10, 0x84
        ' in register 21 is 4 with bit 7 set, and 0x23 in register 22 is revision 1 shifted up
        ' five bits plus part code 3.
        Assert.Contains("0x04, 0x00, 0x00, 0x08, 0x00, 0xf0, 0x00, 0x00, 0x01, 0x00, 0x64, 0x84, 0x80, 0x04, 0x80, 0x04, 0x80, 0x04, 0x80, 0x04, 0x80, 0x84, 0x23", lines)
        ' Each register also gets a line of its own, address then value: here register 10 holds
        ' 0x64.
        Assert.Contains("0x0a " & vbTab & "0x64", lines)
    End Sub

End Class
