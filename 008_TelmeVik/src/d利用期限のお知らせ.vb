''' <summary>
''' Licence-period notice: a message, the period's end date (lblご利用期限日) and OK.
''' </summary>
Public Class d利用期限のお知らせ
    Inherits Form

    ''' <summary>
    ''' The field is public so that the caller sets the end date's text. It sits right of the
    ''' "ご利用期限：" label, on the same row.
    ''' </summary>
    Public lblご利用期限日 As New Label With {.AutoSize = True, .Location = New Point(125, 54)}

    ''' <summary>
    ''' msg1 goes above the date row, msg2 below it, and title becomes the caption. The subclasses
    ''' pass fixed texts.
    ''' </summary>
    Public Sub New(ByVal title As String, ByVal msg1 As String, ByVal msg2 As String)
        Dim ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(252, 120), .Size = New Size(67, 21)}
        Me.Controls.AddRange(New Control() {
            New Label With {.AutoSize = True, .Location = New Point(23, 24), .Text = msg1},
            New Label With {.AutoSize = True, .Location = New Point(51, 54), .Text = "ご利用期限："},
            lblご利用期限日,
            New Label With {.AutoSize = True, .Location = New Point(23, 84), .Text = msg2}, ok})
        ' OK carries DialogResult.OK and closes the dialog. There is no close box, so OK or Enter
        ' is the way out.
        Me.AcceptButton = ok
        Me.Text = title
        Me.ClientSize = New Size(371, 155)
        Me.ControlBox = False
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
    End Sub
End Class
