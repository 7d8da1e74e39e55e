''' <summary>
''' Mode switch among 居宅支援, サービス提供 and 居住. The choice is kept in the Shared Is選択_* flags;
''' Cancel leaves them unchanged.
''' </summary>
Public Class dNew業務切替_支援提供住居
    Inherits Form

    ''' <summary>
    ''' Set by the click handler of whichever mode button is pressed. Cancel does not touch any of
    ''' the three flags.
    ''' </summary>
    Public Shared Is選択_支援モードへ As Boolean
    Public Shared Is選択_提供モードへ As Boolean
    Public Shared Is選択_居住モードへ As Boolean

    Public Sub New()
        Dim p As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .Padding = New Padding(12)}
        For Each t In {"居宅支援モードへ", "サービス提供モードへ", "居住モードへ"}
            ' DialogResult OK lets a click close the modal dialog with OK once the Click handler
            ' below has stored the choice. Tag holds the caption that the handler compares.
            Dim b As New Button With {.Text = t, .Size = New Size(130, 40), .DialogResult = DialogResult.OK, .Tag = t}
            AddHandler b.Click, Sub(s, e)
                                    ' Each flag is compared against its own caption, so all three
                                    ' are reassigned on every click and only the pressed button's
                                    ' flag ends True.
                                    Is選択_支援モードへ = (CStr(CType(s, Button).Tag) = "居宅支援モードへ")
                                    Is選択_提供モードへ = (CStr(CType(s, Button).Tag) = "サービス提供モードへ")
                                    Is選択_居住モードへ = (CStr(CType(s, Button).Tag) = "居住モードへ")
                                End Sub
            p.Controls.Add(b)
        Next
        Dim c As New Button With {.Text = "キャンセル", .Size = New Size(130, 40), .DialogResult = DialogResult.Cancel}
        p.Controls.Add(c)
        ' Esc triggers this button, which gives DialogResult.Cancel and leaves the flags as they
        ' were.
        Me.CancelButton = c
        Me.Text = "業務切替"
        Me.ClientSize = New Size(300, 130)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False : Me.MinimizeBox = False : Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Controls.Add(p)
    End Sub
End Class
