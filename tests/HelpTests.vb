''' <summary>
''' The About box, and the guide, help file and updater, which are not shipped.
''' </summary>
Public Class HelpTests

    <Fact>
    Public Sub AboutShowsTheProgramsTitleAndVersion()
        UI.Run(Sub()
                   Dim form As Form6950 = UI.StartProgram()
                   form.AboutToolStripMenuItem.PerformClick()
                   Dim about As AboutBox1 = Global.CALTEZA.My.MyProject.Forms.AboutBox1
                   Assert.True(about.Visible)
                   Assert.Equal("About CALTEZA", about.Text)
                   Assert.Equal("Version 1.0.0.0", about.LabelVersion.Text)
                   about.OKButton.PerformClick()
                   Assert.False(about.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub MissingGuideAndUpdaterAreReported()
        UI.Run(Sub()
                   Dim form As Form6950 = UI.StartProgram()
                   form.CALTEZAQSGMenuItem.PerformClick()
                   form.UpdateToolStripMenuItem.PerformClick()
                   form.HelpMenuItem.PerformClick()
                   Assert.Contains(UI.Messages, Function(m) m.StartsWith("dc1795.pdf not found in"))
                   Assert.Contains(UI.Messages, Function(m) m.StartsWith("ClockWizardUpdater.exe not found in"))
                   ' Mono's help viewer says so when the help file cannot be shown.
                   Assert.Contains(UI.Messages, Function(m) m.Contains("ClockWizard.chm"))
               End Sub)
    End Sub

End Class
