''' <summary>
''' Dialog that asks for the death date used in terminal-care billing for one month. The caller must
''' set _月単位情報 and _対象年月_月初 before showing it: Load copies the stored date into the picker, and OK
''' validates the entry and writes it back. OK and cancellation both return DialogResult.OK, so the
''' caller tells them apart by _Is取り消し.
''' </summary>
Public Class dlgターミナルケア算定
    Public _対象年月_月初 As Date
    Public _月単位情報 As c請求_月単位情報
    Public _Is取り消し As Boolean

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If isNullDate(date死亡日._My日付) Then
            MsgBox("死亡日を入力してください。")
            date死亡日.Focus()
            Exit Sub
        End If

        ' 算定対象年月日と死亡日の年月が一致しているか
        If fc.d日付関係.西暦YM_Int(_対象年月_月初) <> fc.d日付関係.西暦YM_Int(date死亡日._My日付) Then
            MsgBox("死亡日が当月(" & fc.d日付関係.和暦YM(_対象年月_月初, False) & ")ではありません。")
            date死亡日.Focus()
            Exit Sub
        End If

        Me._月単位情報.ターミナルケア_摘要_死亡日 = date死亡日._My日付
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub 取り消し_Button_Click(sender As System.Object, e As System.EventArgs) Handles btn取り消し.Click
        If MsgBox("ターミナルケアの算定を取り消しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        ' Leaves _月単位情報 untouched; the caller reads this flag after the dialog closes.
        _Is取り消し = True
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub dlgターミナルケア算定_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Me.date死亡日._My日付 = Me._月単位情報.ターミナルケア_摘要_死亡日
    End Sub
End Class
