''' <summary>
''' Builds a period string in 期間Str from two date controls, formatted as full or dotted short
''' Japanese-era dates according to the radio buttons, for the caller to read once the dialog
''' closes. Two dates give a start and end pair split over two lines, while a single date gives just
''' that date; cancelling leaves 期間Str unset.
''' </summary>
Public Class Dlg期間挿入
    '戻り
    Public 期間Str As String

#Region " ボタン処理 "
    Private Sub btn挿入_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn挿入.Click
        '未記入チェック
        If Not isNullDate(Me.MyDate1._My日付) And Not isNullDate(Me.MyDate2._My日付) Then
            ' Example: with both dates filled and RadioButton1 checked, the result is the first
            ' full date, "～", a newline, then the second full date.
            If Me.RadioButton1.Checked = True Then
                期間Str = fc.d日付関係.和暦YMD(Me.MyDate1._My日付, False) + "～" + vbNewLine + fc.d日付関係.和暦YMD(Me.MyDate2._My日付, False)
            Else
                If Me.RadioButton2.Checked = True Then
                    期間Str = fc.d日付関係.和暦簡略Dot表示YMD(Me.MyDate1._My日付) + "～" + vbNewLine + fc.d日付関係.和暦簡略Dot表示YMD(Me.MyDate2._My日付)
                End If
            End If
        Else
            ' Only both dates empty blocks insertion, and the dialog stays open for correction.
            If isNullDate(Me.MyDate1._My日付) And isNullDate(Me.MyDate2._My日付) Then
                MsgBox("年月日が入力されていません。")
                Exit Sub
            End If


            If isNullDate(Me.MyDate2._My日付) Then
                If Me.RadioButton1.Checked = True Then
                    期間Str = fc.d日付関係.和暦YMD(Me.MyDate1._My日付, False)
                Else
                    If Me.RadioButton2.Checked = True Then
                        期間Str = fc.d日付関係.和暦簡略Dot表示YMD(Me.MyDate1._My日付)
                    End If
                End If
            Else
                ' MyDate2 is filled here and the both-filled and both-empty cases were handled
                ' earlier, so MyDate1 must be empty and this test always passes.
                If isNullDate(Me.MyDate1._My日付) Then
                    If Me.RadioButton1.Checked = True Then
                        期間Str = fc.d日付関係.和暦YMD(Me.MyDate2._My日付, False)
                    Else
                        If Me.RadioButton2.Checked = True Then
                            期間Str = fc.d日付関係.和暦簡略Dot表示YMD(Me.MyDate2._My日付)
                        End If
                    End If
                End If
            End If
        End If


        Me.Close()
    End Sub

    Private Sub btnキャンセル_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnキャンセル.Click
        Me.Close()
    End Sub
#End Region

End Class
