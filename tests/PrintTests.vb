''' <summary>
''' Print options, print preview and printing the form, on CUPS' PDF printer.
''' </summary>
Public Class PrintTests

    Private Function printJobs() As Integer
        Using lpstat As Process = Process.Start(New ProcessStartInfo("lpstat", "-W all -o") With {.RedirectStandardOutput = True, .UseShellExecute = False})
            Dim jobs As String = lpstat.StandardOutput.ReadToEnd()
            lpstat.WaitForExit()
            Return jobs.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Length
        End Using
    End Function

    <Fact>
    Public Sub PageSetupPreviewAndPrint()
        UI.Run(Sub()
                   Dim form As Form6950 = UI.StartProgram()
                   ' Page setup: the choice is handed to the form printer.
                   UI.OnShown("DialogForm", Sub(f)
                                                form.PrintDocument1.PrinterSettings.Copies = 2
                                                f.DialogResult = DialogResult.OK
                                            End Sub)
                   form.PrintOptionsMenuItem.PerformClick()
                   Assert.Equal(2, form.PrintForm1.PrinterSettings.Copies)
                   form.PrintDocument1.PrinterSettings.Copies = 1
                   ' Print preview shows the form's image as a page.
                   Dim previewed As PrintPreviewDialog = Nothing
                   UI.OnShown("PrintPreviewDialog", Sub(f) previewed = f)
                   form.PrintPreviewToolStripMenuItem.PerformClick()
                   Assert.NotNull(previewed)
                   Assert.Equal("ClockWizardImage", previewed.Document.DocumentName)
                   ' Print sends a job to the printer.
                   Dim before As Integer = printJobs()
                   UI.OnShown("DialogForm", Sub(f) f.DialogResult = DialogResult.OK)
                   form.PrintFormToolStripMenuItem.PerformClick()
                   Assert.Equal(before + 1, printJobs())
               End Sub)
    End Sub

End Class
