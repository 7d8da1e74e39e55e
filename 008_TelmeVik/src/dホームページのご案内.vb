''' <summary>
''' Closes the dialog from either button and sets DialogResult to OK or Cancel, so the code that
''' called ShowDialog can tell which one was pressed.
''' </summary>
Public Class dホームページのご案内

    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
