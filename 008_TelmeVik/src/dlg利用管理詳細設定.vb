Public Class dlg利用管理詳細設定
    ''' <summary>
    ''' Shared fields carry values in before the dialog opens and carry 金額, 個数, コメント and Is削除 back
    ''' out after it closes, so every instance reads and writes the same copies.
    ''' </summary>
    Public Shared 見出し As String
    Public Shared 見出し内容 As String
    Public Shared 見出し表示色 As Color
    Public Shared 課金名称 As String
    Public Shared Is金額_入力不可 As Boolean
    Public Shared Is個数_入力不可 As Boolean

    Public Shared Is削除ボタン_無効 As Boolean

    Public Shared Is削除 As Boolean
    Public Shared 個数 As Integer
    Public Shared 金額 As Integer
    Public Shared コメント As String
    Public Shared 制限個数 As Integer = 10

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' When deleting, validation and saving are skipped but the dialog still closes with OK, so
        ' the caller must check Is削除 to tell a deletion from a save.
        If Is削除 = False Then
            Dim str金額 As String = Me.hist金額._Myデータ取得または設定
            ' One leading minus is dropped only for the checks below; ToInt still reads the
            ' unstripped text, so "-500" passes the digit check as "500".
            If "-" = Mid(str金額, 1, 1) Then
                str金額 = Mid(str金額, 2)
            End If

            If "" = str金額 Then
                MsgBox("金額を入力してください")
                Exit Sub
            End If

            '金額に不正な文字が含まれているなら拒否
            If Not fc.s文字関係.Is全部数字(str金額) Then
                MsgBox("金額に数字以外の文字が含まれています")
                Exit Sub
            End If

            If "" = Me.num個数.Text Then
                MsgBox("個数／回数を入力してください")
                Exit Sub
            End If

            金額 = fc.ToInt(hist金額._Myデータ取得または設定, True)
            個数 = fc.ToInt(Me.num個数.Text, False)

            コメント = histコメント._Myデータ取得または設定

            Me.hist金額._Myデータ保存(金額)
            Me.histコメント._Myデータ保存(コメント)
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btn削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn削除.Click
        ' The flag is set first so that the shared OK handler skips validation and closes with OK.
        Is削除 = True
        OK_Button_Click(sender, e)
    End Sub

    Private Sub dlg利用管理詳細設定_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.lbl見出し.Text = 見出し
        Me.lbl見出し_内容.Text = 見出し内容
        Me.lbl見出し_内容.ForeColor = 見出し表示色
        Me.lbl課金名称.Text = 課金名称

        Me.hist金額._Myデータ読込み("有料サービス_" & 課金名称)
        Me.hist金額.Enabled = Not Is金額_入力不可
        ' Format with "#" turns 0 into an empty string, so a zero amount shows blank and must be
        ' typed again before OK is accepted; when amount entry is disabled, "0" is shown instead.
        Me.hist金額._Myデータ取得または設定 = Format(金額, If(Is金額_入力不可, "0", "#"))

        ' A 個数 of 0 means a new entry: the button reads 登録 and the count starts at 1, while any
        ' other value means editing.
        If 0 = 個数 Then
            Me.OK_Button.Text = "登録"
            個数 = 1
        Else
            Me.OK_Button.Text = "変更"
        End If

        If Is個数_入力不可 Then
            個数 = 1
            Me.num個数.Enabled = False
            Me.zBase個数.Visible = False
        End If
        If Is削除ボタン_無効 Then
            Me.btn削除.Enabled = False
            Me.zBase個数.Visible = False
        End If
        Me.num個数.Text = 個数
        ' The flag is reset on each load because it is shared and would otherwise stay True after
        ' an earlier deletion.
        Is削除 = False

        Me.histコメント._Myデータ読込み("有料サービス_コメント_" & 課金名称)
        Me.histコメント._Myデータ取得または設定 = コメント

    End Sub
End Class
