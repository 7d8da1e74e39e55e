''' <summary>
''' Licence-number entry. OK accepts only a number that m認証.Check認証番号の妥当性 passes; the trial
''' button (体験版) closes the dialog with Is体験版Click set.
''' </summary>
Public Class d認証

    ''' <summary>
    ''' Set only by the trial button; OK and Cancel leave it as it was, so after DialogResult.OK the
    ''' caller can tell trial use from a checked licence.
    ''' </summary>
    Public Is体験版Click As Boolean

    ''' <summary>
    ''' Trimmed on every read, so spaces typed around the number do not affect the check.
    ''' </summary>
    Public ReadOnly Property 認証Str() As String
        Get
            Return Trim(Me.txt認証番号.Text)
        End Get
    End Property

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Both inputs are trimmed first; on failure the dialog stays open and DialogResult is left
        ' unchanged.
        If Not m認証.Check認証番号の妥当性(Trim(Me.txtNum事業所番号.TextBox1.Text), Me.認証Str) Then
            MsgBox("事業所番号または認証番号が正しくありません。", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btn体験版試用_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn体験版試用.Click
        Me.Is体験版Click = True
        ' Returns OK like a valid licence, but skips the number check entirely.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
