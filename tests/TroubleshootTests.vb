''' <summary>
''' Help > Troubleshoot opens the dialog, and its Start runs the checks.
''' </summary>
Public Class TroubleshootTests

    ''' <summary>
    ''' Registers the handler before the click, because the click shows the dialog and UI's timer
    ''' runs the handler once the dialog is visible. It then closes the dialog, so the returned
    ''' instance still holds the results of Start.
    ''' </summary>
    Private Function troubleshoot(ByVal form As Form6950) As TroubleshootDialog
        ' Stays Nothing if no TroubleshootDialog opens, so the caller's asserts then fail on a
        ' null reference.
        Dim shown As TroubleshootDialog = Nothing
        UI.OnShown("TroubleshootDialog", Sub(f)
                                              shown = DirectCast(f, TroubleshootDialog)
                                              shown.StartButton.PerformClick()
                                          End Sub)
        form.TroubleshootMenuItem.PerformClick()
        Return shown
    End Function

    <Fact>
    Public Sub StartOnTheDefaultDesignRunsEveryCheck()
        UI.Run(Sub()
                   Dim form As Form6950 = UI.StartProgram()
                   Dim dialog As TroubleshootDialog = troubleshoot(form)
                   Assert.StartsWith("OK.", dialog.freqBox2.Text)
                   Assert.StartsWith("OK.", dialog.pdBox1.Text)
                   Assert.StartsWith("OK.", dialog.pllBox1.Text)
                   Assert.StartsWith("OK. Loop is locked.", dialog.lockBox2.Text)
                   ' Only checks that the VCO box is not empty; its exact text is not pinned down.
                   Assert.NotEqual("", dialog.vcoBox1.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub APoweredDownPartIsReportedAndTheLaterChecksWait()
        UI.Run(Sub()
                   Dim form As Form6950 = UI.StartProgram()
                   ' Setting PDALL makes the power-down check report, and the PLL box left empty
                   ' shows later checks did not run.
                   form.PDALLBox.Checked = True
                   Dim dialog As TroubleshootDialog = troubleshoot(form)
                   Assert.Equal("Chip powered down. Clear PDALL bit.", dialog.pdBox1.Text)
                   Assert.Equal("", dialog.pllBox1.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub DisabledCommunicationStopsTheChecks()
        UI.Run(Sub()
                   Dim form As Form6950 = UI.StartProgram()
                   ' Disabling communication makes the first check report, leaving the frequency
                   ' box empty.
                   form.DisableToolStripMenuItem.PerformClick()
                   Dim dialog As TroubleshootDialog = troubleshoot(form)
                   Assert.Equal("Comm not enabled. Enable Comm and Write All.", dialog.commBox1.Text)
                   Assert.Equal("", dialog.freqBox1.Text)
               End Sub)
    End Sub

End Class
