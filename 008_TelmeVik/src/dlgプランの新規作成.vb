''' <summary>
''' Lets the user choose which categories of last month's care and medical nursing plan to copy into
''' a new plan. The caller sets the Is前月 flags and CopyMsg before showing the dialog. On load, each
''' flag both enables and pre-checks its checkbox, so a category that has no data last month cannot
''' be chosen. OK writes the checkbox states back into the same flags, while Cancel resets them to
''' False, so the caller reads the flags after the dialog closes.
''' </summary>
Public Class dlgプランの新規作成

    Public CopyMsg As String = ""
    Public Is前月週間あり As Boolean = False
    Public Is前月福祉用具あり As Boolean = False
    Public Is前月夜間基本あり As Boolean = False

    Public Is前月週間あり_医療 As Boolean = False
    Public Is前月月単位あり_医療 As Boolean = False
    ''' <summary>
    ''' Only read, to pick the label text; OK and Cancel leave it unchanged.
    ''' </summary>
    Public Is前月月単位情報は予定のみ_医療 As Boolean = False
    Public Is前月情報提供療養費あり_医療 As Boolean = False
    Public 当月 As DateTime

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Is前月週間あり = Me.chk週間.Checked
        Me.Is前月福祉用具あり = Me.chk福祉用具.Checked
        Me.Is前月夜間基本あり = Me.chk夜間基本.Checked

        Me.Is前月週間あり_医療 = Me.chk週間_医療.Checked
        Me.Is前月月単位あり_医療 = Me.chk月単位_医療.Checked
        Me.Is前月情報提供療養費あり_医療 = Me.chk情報提供療養費.Checked

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnキャンセル.Click
        ' Cleared so a caller reading the flags after Cancel sees no category selected.
        Me.Is前月週間あり = False
        Me.Is前月福祉用具あり = False
        Me.Is前月夜間基本あり = False

        Me.Is前月週間あり_医療 = False
        Me.Is前月月単位あり_医療 = False
        Me.Is前月情報提供療養費あり_医療 = False

        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlgプランの新規作成_Load(sender As Object, e As EventArgs) Handles Me.Load
        プログラム_開始()
    End Sub

    Private Sub プログラム_開始()
        Call initControls()
    End Sub

    Private Sub initControls()
        If IsDebug_訪問看護_医療保険 Then
            If Me.Is前月月単位情報は予定のみ_医療 Then
                Me.Label4.Text = "※ 予定から複写"
            Else
                Me.Label4.Text = "※ 実績から複写"
            End If
        Else
            Me.grp医療訪問看護.Visible = False
            ' Removes the hidden group's height from its container and the form so no blank gap
            ' remains, e.g. a 120-pixel group shrinks a 400-pixel form to 280.
            Me.grp医療訪問看護.Parent.Height = Me.grp医療訪問看護.Parent.Height - (Me.grp医療訪問看護.Height - 0)
            Me.Height = Me.Height - (Me.grp医療訪問看護.Height - 0)
        End If

        Me.chk週間.Enabled = Me.Is前月週間あり
        Me.chk週間.Checked = Me.Is前月週間あり

        Me.chk福祉用具.Enabled = Me.Is前月福祉用具あり
        Me.chk福祉用具.Checked = Me.Is前月福祉用具あり

        Me.chk夜間基本.Enabled = Me.Is前月夜間基本あり
        Me.chk夜間基本.Checked = Me.Is前月夜間基本あり

        Me.chk週間_医療.Enabled = Me.Is前月週間あり_医療
        Me.chk週間_医療.Checked = Me.Is前月週間あり_医療

        Me.chk月単位_医療.Enabled = Me.Is前月月単位あり_医療
        Me.chk月単位_医療.Checked = Me.Is前月月単位あり_医療

        Me.chk情報提供療養費.Enabled = Me.Is前月情報提供療養費あり_医療
        Me.chk情報提供療養費.Checked = Me.Is前月情報提供療養費あり_医療

        ' An empty CopyMsg falls back to the default hint.
        If Me.CopyMsg <> "" Then
            Me.lblCopyMsg.Text = "※ " & Me.CopyMsg
        Else
            Me.lblCopyMsg.Text = "※ 前月から複写できます"
        End If
    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter

    End Sub
End Class
