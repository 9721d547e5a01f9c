Imports System.IO

''' <summary>
''' The start looks for the driver, the controller and the board, says what it found,
''' and loads a settings file named on the command line.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartFindsTheControllerAndThePart()
        UI.Run(Sub()
                   Dim form As Form6950 = UI.StartProgram()
                   ' At start the program reads the part, so the status names the controller and
                   ' the part as found, and the N box shows the part's 100.
                   Assert.Equal("Initialized.  DC590 found.  CALTEZA found.", form.ToolStripStatusText.Text)
                   Assert.Equal("CALTEZA", form.ToolStripPartLabel.Text)
                   Assert.Contains("A DC590 and CALTEZA were found!", UI.Messages)
                   Assert.Equal("100", form.NTextBox.Text)
               End Sub)
    End Sub

    <Theory>
    <InlineData("nodriver", "Initialized.  DC590 drivers not found.", " Comm Disabled ")>
    <InlineData("none", "Initialized.  DC590 not found.", " Comm Enabled  ")>
    <InlineData("noboard", "Initialized.  DC590 found.  CALTEZA NOT found.", " Comm Enabled  ")>
    Public Sub AFailureIsReportedAndNothingIsRead(ByVal failure As String, ByVal status As String, ByVal comm As String)
        ' The environment variable picks which check at start fails: no driver, no controller or
        ' no board. Only the missing driver leaves communication disabled.
        Environment.SetEnvironmentVariable("DC590_STANDIN", failure)
        Try
            UI.Run(Sub()
                       Dim form As Form6950 = UI.StartProgram()
                       Assert.Equal(status, form.ToolStripStatusText.Text)
                       Assert.Equal(comm, form.ToolStripCommLabel.Text)
                       Assert.Equal("(unknown)", form.ToolStripPartLabel.Text)
                       ' With no part read, register &H16 and the N box stay at zero.
                       Assert.Equal(0, form.Regs6950.regs(&H16))
                       Assert.Equal("0", form.NTextBox.Text)
                       Assert.NotEmpty(UI.Messages)
                   End Sub)
        Finally
            ' It is cleared in Finally so the tests that follow start normally, even when an
            ' assertion fails.
            Environment.SetEnvironmentVariable("DC590_STANDIN", Nothing)
        End Try
    End Sub

    <Fact>
    Public Sub ASettingsFileOnTheCommandLineIsLoaded()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "caltezaStart.set")
        ' Removing any old file first means the load below can see only what this test saved.
        File.Delete(path)
        UI.Run(Sub()
                   Dim form As Form6950 = UI.StartProgram()
                   UI.Enter(form.NDsgnBox, "123")
                   form.Regs6950.AutoWrite = True
                   form.Regs6950.M(1) = 17
                   form.SaveFileDialog1.FileName = path
                   ' Raising FileOk on the save dialog with its file name set saves the settings
                   ' without showing the dialog.
                   UI.Raise(form.SaveFileDialog1, "OnFileOk", New ComponentModel.CancelEventArgs)
               End Sub)
        UI.Run(Sub()
                   ' The path is passed as on the command line. N comes back as 123, and M1 = 17
                   ' reaches the part in register 15 (13 + 2 × 1).
                   Dim form As Form6950 = UI.StartProgram(path)
                   Assert.Equal(CUInt(123), form.settings.N)
                   Assert.Equal(17, UI.PartRegister(form, 15) And &H3F)
               End Sub)
    End Sub

End Class
