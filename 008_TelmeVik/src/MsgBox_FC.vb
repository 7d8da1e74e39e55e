''' <summary>
''' Message box with an optional help link (リンク文字列 opens リンクURL) and a caption for the OK button.
''' YesNo gives Yes/No buttons; OkOnly one button captioned OK文字列.
''' </summary>
Public Class MsgBox_FC
    Inherits Form

    Private ReadOnly mURL As String

    Public Sub New(ByVal msg As String, ByVal style As MsgBoxStyle, Optional ByVal title As String = "", Optional ByVal リンク文字列 As String = "", _
                   Optional ByVal リンクURL As String = "", Optional ByVal OK文字列 As String = "OK", Optional ByVal isBeep As Boolean = False)
        ' Kept for the link handler, which passes it to Process.Start when the link is clicked.
        mURL = リンクURL
        Me.Text = title
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False : Me.MinimizeBox = False : Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterScreen
        ' The form sizes itself to the panel; the label's MaximumSize (480, 0) wraps long messages
        ' at 480 pixels with no height limit.
        Me.AutoSize = True : Me.AutoSizeMode = AutoSizeMode.GrowAndShrink
        Me.Padding = New Padding(16)
        Dim p As New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .AutoSize = True}
        p.Controls.Add(New Label With {.Text = msg, .AutoSize = True, .MaximumSize = New Size(480, 0)})
        ' The link is added only when リンク文字列 is not empty; otherwise リンクURL is not used.
        If "" <> リンク文字列 Then
            Dim lnk As New LinkLabel With {.Text = リンク文字列, .AutoSize = True}
            AddHandler lnk.LinkClicked, Sub() Process.Start(mURL)
            p.Controls.Add(lnk)
        End If
        Dim bp As New FlowLayoutPanel With {.AutoSize = True}
        ' The style is tested as a bit mask, so icon flags do not matter: YesNo with Critical (4
        ' Or 16 = 20) still gives Yes/No, and OkOnly (0) gives one button.
        If (style And MsgBoxStyle.YesNo) = MsgBoxStyle.YesNo Then
            bp.Controls.Add(New Button With {.Text = "はい", .DialogResult = DialogResult.Yes})
            bp.Controls.Add(New Button With {.Text = "いいえ", .DialogResult = DialogResult.No})
        Else
            bp.Controls.Add(New Button With {.Text = OK文字列, .DialogResult = DialogResult.OK})
        End If
        ' Enter picks the first button added, which is はい or the single OK button.
        Me.AcceptButton = CType(bp.Controls(0), Button)
        p.Controls.Add(bp)
        Me.Controls.Add(p)
        ' The beep is tied to Shown, so it sounds when the box appears rather than when it is
        ' built.
        If isBeep Then AddHandler Me.Shown, Sub() Beep()
    End Sub
End Class
