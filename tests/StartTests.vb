''' <summary>
''' Job 1: the start looks for the driver, the controller and the board, and says what it found.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartFindsTheControllerAndThePart()
        UI.Run(Sub()
                   Dim form As Form6950 = UI.StartProgram()
                   Assert.Equal("Initialized.  DC590 found.  CALTEZA found.", form.ToolStripStatusText.Text)
                   Assert.Equal("CALTEZA", form.ToolStripPartLabel.Text)
                   Assert.Contains("A DC590 and CALTEZA were found!", UI.Messages)
               End Sub)
    End Sub

End Class
