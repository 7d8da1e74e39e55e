''' <summary>
''' Lets the user pick one date and turns it into a Japanese-era string in 日付Str, which the caller
''' reads after the dialog closes; cancelling leaves it unset.
''' </summary>
Public Class Dlg日付挿入
    '戻り
    Public 日付Str As String

#Region " ボタン処理 "
    Private Sub btn挿入_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn挿入.Click
        '未記入チェック
        If isNullDate(Me.MyDate1._My日付) Then
            MsgBox("年月日が入力されていません。")
            Exit Sub
        End If

        ' With neither radio button checked, 日付Str stays unset but the dialog still closes.
        If Me.RadioButton1.Checked = True Then
            日付Str = fc.d日付関係.和暦YMD(Me.MyDate1._My日付, False)
        Else
            If Me.RadioButton2.Checked = True Then
                日付Str = fc.d日付関係.和暦簡略Dot表示YMD(Me.MyDate1._My日付)
            End If
        End If


        Me.Close()
    End Sub

    Private Sub btnキャンセル_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnキャンセル.Click
        Me.Close()
    End Sub
#End Region


End Class
