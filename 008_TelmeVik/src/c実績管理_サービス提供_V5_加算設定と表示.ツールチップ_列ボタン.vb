' Builds the text and per-column state for the add-on selection buttons of one list row. The
' button routine takes the add-on items for the selected service kind in order. It reads each
' item's value from the row's monthly schedule by property name and passes it to the combo button.
' Items whose property name contains 短期集中 but not 認知症 also get a tooltip built from the discharge
' date in the row's monthly info.
Imports fc.d日付関係

Partial Public Class c実績管理_サービス提供_V5_加算設定と表示
    Inherits c一覧表示_基本クラス

    Private Function f_makeツールチップ文字列(ByVal i一覧データ As c一覧表示_データクラス) As String
        Dim lxc月間データ As c月間DB_データ
        Dim l_tooltip文字列 As String
        Dim lx月単位情報 As c請求_月単位情報
        Dim ld制度適用日 As DateTime
        Dim lng月数 As Long

        l_tooltip文字列 = ""

        lxc月間データ = i一覧データ.月間スケジュール

        With lxc月間データ
            ' Only service kinds 14, 64 and 16 carry a discharge date, so any other kind gets an
            ' empty tooltip.
            If 14 <> .Intサービス種類 AndAlso 64 <> .Intサービス種類 AndAlso 16 <> .Intサービス種類 Then
                Return l_tooltip文字列
            End If
        End With

        lx月単位情報 = i一覧データ.月単位情報
        ld制度適用日 = Nothing

        If 14 = lxc月間データ.Intサービス種類 Then
            If Not mAdo.isNullDate(lx月単位情報.対象_14_退院日) Then ld制度適用日 = lx月単位情報.対象_14_退院日

        ElseIf 64 = lxc月間データ.Intサービス種類 Then
            If Not mAdo.isNullDate(lx月単位情報.対象_64_退院日) Then ld制度適用日 = lx月単位情報.対象_64_退院日

        ElseIf 16 = lxc月間データ.Intサービス種類 Then
            If Not mAdo.isNullDate(lx月単位情報.対象_16_退院日) Then ld制度適用日 = lx月単位情報.対象_16_退院日

        End If

        ' The date is still null when the row's kind-specific discharge date was itself a null
        ' date, because it was never assigned.
        If mAdo.isNullDate(ld制度適用日) Then
            l_tooltip文字列 = "現在の" + mConstリハビリ起算日_名 + "：（設定されていません）"
        Else
            l_tooltip文字列 = "現在の" + mConstリハビリ起算日_名 + "：" + fc.d日付関係.和暦YMD(ld制度適用日, False)

            ' This counts whole months from the discharge date to the first day of the target
            ' month. A discharge 14 months earlier gives 14, shown as 1年2ヶ月前. A discharge after
            ' the target month gives a negative count and adds no bracket.
            lng月数 = DateDiff(DateInterval.Month, ld制度適用日, fc.d日付関係.西暦YM_Int2Date月初(Me._p対象年月), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
            If 0 = lng月数 Then
                l_tooltip文字列 += " 【当月】"
            ElseIf 0 < lng月数 Then
                If 0 < CInt(Fix(lng月数 / 12)) Then
                    l_tooltip文字列 += String.Format(" 【{0}年{1}ヶ月前】", CInt(Fix(lng月数 / 12)), lng月数 Mod 12)
                Else
                    l_tooltip文字列 += " 【" & lng月数 & "ヶ月前】"
                End If

            End If
            ' Widens the whole text, digits included, to full-width characters.
            l_tooltip文字列 = StrConv(l_tooltip文字列, VbStrConv.Wide, 0)
        End If

        f_makeツールチップ文字列 = Me.mConst起算日_メッセージ + vbCr + "※ " + l_tooltip文字列

    End Function

    Private Sub クライアントForm_show加減算_列ボタン(sender As MyButton, i絶対行_位置Index As Integer)
        Dim lxc月間データ As c月間DB_データ

        Dim l_columnInfoList As cFor(Of c実績管理_サービス提供_V5_加算設定と表示.c加減算_項目)
        Dim l_i相対行_表示位置 As Integer
        Dim l_prp As System.Reflection.PropertyInfo
        Dim l_str行_項目_加算irワード As String
        Dim l_str行_表示位置 As String
        Dim l_int処理順Index As Integer
        Dim l_item加算項目 As c実績管理_サービス提供_V5_加算設定と表示.c加減算_項目

        If 2 = Run.PageNo OrElse 3 = Run.PageNo Then
            Exit Sub
        End If
        If i絶対行_位置Index >= Me.表示データリスト.Count Then
            Exit Sub
        End If

        ' The combo button works with positions relative to its first visible row, so the absolute
        ' index is shifted by that offset.
        l_i相対行_表示位置 = i絶対行_位置Index - クライアントForm.My一覧SelectList_加減算設定_MyComboButton1.My一覧SelectList1._My行頭Index

        クライアントForm.My一覧SelectList_加減算設定_MyComboButton1._ShowLineButton(True, l_i相対行_表示位置)
        lxc月間データ = Me.表示データリスト(i絶対行_位置Index).月間スケジュール

        l_columnInfoList = New cFor(Of c実績管理_サービス提供_V5_加算設定と表示.c加減算_項目)(f_get加減算_項目List(f_get選択中_サービス種類), cFor(Of c実績管理_サービス提供_V5_加算設定と表示.c加減算_項目).en処理順.先頭から)
        For Each l_item加算項目 In l_columnInfoList
            ' The processing index selects the button column, so the item list order decides which
            ' button each value lands on.
            l_int処理順Index = l_columnInfoList._pInt処理中Index

            l_prp = lxc月間データ.GetType().GetProperty(l_item加算項目.スケジュール_プロパティ名)
            l_str行_項目_加算irワード = l_prp.GetValue(lxc月間データ, Nothing)

            l_str行_表示位置 = ""
            If 0 < InStr(l_item加算項目.スケジュール_プロパティ名, "短期集中") AndAlso 0 = InStr(l_item加算項目.スケジュール_プロパティ名, "認知症") Then
                l_str行_表示位置 = f_makeツールチップ文字列(表示データリスト(i絶対行_位置Index))
            End If

            '-- 加算列選択ボタンの1ボタンに選択中の状態を表示する --
            クライアントForm.My一覧SelectList_加減算設定_MyComboButton1._SelectComboButton(l_i相対行_表示位置, l_int処理順Index, l_str行_項目_加算irワード, l_str行_表示位置, False)
        Next
    End Sub
End Class
