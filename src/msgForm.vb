''' <summary>
''' Dialog whose OK button reports an OK result to the caller, then closes.
''' </summary>
Public Class msgForm

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
