' Validates the monthly information entered for a medical visit-nursing record and turns every
' problem found into one display string. check月単位情報 checks the plain fields itself. It hands the
' instruction periods to check指示期間入力有無, which asks whether anything was entered, and to
' check指示期間エラー, which checks date order and overlap with the target month. check指示期間エラー passes the
' third special-instruction row on to createエラーメッセージ指示書期間3. All helpers append to one shared
' List(Of String) whose first element is the header suffix, so messages appear in call order. An
' empty return means no check failed.
Imports fc

Public Class c医療_月単位情報_入力値Checker


    ''' <summary>
    ''' 月単位情報の入力値チェック
    ''' </summary>
    Public Function check月単位情報(ByVal i心身の状態 As String, ByVal i主たる傷病名１ As String _
 , ByVal i指示日_開始 As DateTime, ByVal i指示日_終了 As DateTime, ByVal i指示日_開始２ As DateTime, ByVal i指示日_終了２ As DateTime _
 , ByVal i特指示日_開始１ As DateTime, ByVal i特指示日_終了１ As DateTime, ByVal i特指示日_開始２ As DateTime, ByVal i特指示日_終了２ As DateTime, ByVal i特指示日_開始３ As DateTime, ByVal i特指示日_終了３ As DateTime _
 , ByVal i精神指示日_開始 As DateTime, ByVal i精神指示日_終了 As DateTime, ByVal i精神指示日_開始２ As DateTime, ByVal i精神指示日_終了２ As DateTime _
 , ByVal i精神特指示日_開始１ As DateTime, ByVal i精神特指示日_終了１ As DateTime, ByVal i精神特指示日_開始２ As DateTime, ByVal i精神特指示日_終了２ As DateTime, ByVal i精神特指示日_開始３ As DateTime, ByVal i精神特指示日_終了３ As DateTime _
 , ByVal i主治医の医療機関 As String, ByVal i主治医の氏名 As String _
 , ByVal i訪問開始日 As DateTime, ByVal i特別地域 As Boolean, ByVal i特別地域_住所 As String, ByVal i特別地域_時間 As String _
 , ByVal i対象年月 As Integer _
 , Optional ByVal i訪問終了日 As DateTime = Nothing, Optional ByVal i訪問終了時刻 As String = "", Optional ByVal i訪問終了の状況 As String = "", Optional ByVal i訪問終了の状況_その他 As String = "" _
 , Optional ByVal i一部負担金 As String = "", Optional ByVal i一部負担金_公費 As String = "" _
  ) As String


        ' Stays empty when no check adds a message, so callers can treat an empty result as valid
        ' input.
        Dim rtn As String = ""

        Dim errMsg As New List(Of String)
        ' Element 0 is not an error but the suffix of the header line; the count is prefixed to it
        ' at the end, so every real message sits at index 1 or later.
        errMsg.Add("件のエラーが見つかりました。")

        If "" = i心身の状態 Then errMsg.Add(String.Format("「心身の状態」に入力してください。"))
        If "" = i主たる傷病名１ Then errMsg.Add(String.Format("「主たる傷病名１」に入力してください。"))

        ' Each call returns an empty string when its row-1 periods are complete, otherwise exactly
        ' one message; passing 精神 makes the labels read 精神指示期間 and 精神特別指示期間.
        Dim chk通常 As String = check指示期間入力有無(i指示日_開始, i指示日_終了, i特指示日_開始１, i特指示日_終了１)
        Dim chk精神 As String = check指示期間入力有無(i精神指示日_開始, i精神指示日_終了, i精神特指示日_開始１, i精神特指示日_終了１, "精神")
        ' Messages are added only when both sides fail, so entering either the normal or the
        ' psychiatric periods completely is enough, and a partial entry on one side is not
        ' reported here when the other side passes.
        If "" <> chk通常 And "" <> chk精神 Then
            errMsg.Add(chk通常)
            errMsg.Add(chk精神)
        End If

        ' Runs for both sets whatever the result above and appends straight into errMsg, so order,
        ' pairing and month-coverage messages follow the presence messages.
        check指示期間エラー(errMsg, i対象年月, i指示日_開始, i指示日_終了, i指示日_開始２, i指示日_終了２, i特指示日_開始１, i特指示日_終了１, i特指示日_開始２, i特指示日_終了２, i特指示日_開始３, i特指示日_終了３)
        check指示期間エラー(errMsg, i対象年月, i精神指示日_開始, i精神指示日_終了, i精神指示日_開始２, i精神指示日_終了２, i精神特指示日_開始１, i精神特指示日_終了１, i精神特指示日_開始２, i精神特指示日_終了２, i精神特指示日_開始３, i精神特指示日_終了３, "精神")

        If "" = i主治医の医療機関 Then errMsg.Add(String.Format("「主治医の属する医療機関の名称」に入力してください。"))
        If "" = i主治医の氏名 Then errMsg.Add(String.Format("「主治医の氏名」に入力してください。"))

        ' An unset DateTime compares equal to Nothing, its default value, which is how a missing
        ' date is detected throughout this method.
        If Nothing = i訪問開始日 Then
            errMsg.Add(String.Format("「訪問開始年月日」を設定してください。"))
        Else
            ' The end-of-visit block is optional: it is validated only once any of end date, end
            ' time or end status has been entered, and from then on all three are required.
            If Nothing = i訪問終了日 And "" = i訪問終了時刻 And "" = i訪問終了の状況 Then
                'なにもしない
            Else
                If Nothing = i訪問終了日 Then
                    errMsg.Add(String.Format("「訪問終了年月日」を設定してください。"))
                Else
                    If i訪問開始日 > i訪問終了日 Then errMsg.Add(String.Format("「訪問終了年月日」が「訪問開始年月日」以前となっています。年月を確認してください。"))
                End If

                If "" = i訪問終了時刻 Then errMsg.Add(String.Format("「訪問終了年月日」の「時刻」を設定してください。"))

                If "" = i訪問終了の状況 Then
                    errMsg.Add(String.Format("「訪問終了の状況」を設定してください。"))
                ElseIf "5.その他" = i訪問終了の状況 Then
                    If "" = i訪問終了の状況_その他 Then errMsg.Add(String.Format("「訪問終了の状況」が「その他」の場合、内容を設定してください。"))
                End If
            End If
        End If

        If i特別地域 Then
            If "" = i特別地域_住所 Then errMsg.Add(String.Format("「特別地域訪問看護加算」の「住所」を設定してください。"))
            If "" = i特別地域_時間 Then
                errMsg.Add(String.Format("「特別地域訪問看護加算」の「訪問に要する時間(片道)」を設定してください。"))
            Else
                ' OrElse keeps CInt from running on non-numeric text; for example "45" passes the
                ' numeric test but fails the 60-minute minimum, while "60" passes.
                If Not s文字関係.Is数値(i特別地域_時間, True, True) OrElse 60 > CInt(i特別地域_時間) Then
                    errMsg.Add(String.Format("「特別地域訪問看護加算」の「訪問に要する時間(片道)」は、60(分)以上の数値を設定してください。"))
                End If
            End If
        End If

        ' Both charge amounts are optional and are only checked for being numeric when something
        ' was entered.
        If Not i一部負担金 = "" Then
            If Not s文字関係.Is数値(i一部負担金, True, True) Then
                errMsg.Add(String.Format("「負担金額」の「一部負担金」は、数値を設定してください。"))
            End If
        End If

        If Not i一部負担金_公費 = "" Then
            If Not s文字関係.Is数値(i一部負担金_公費, True, True) Then
                errMsg.Add(String.Format("「負担金額」の「公費負担分」は、数値を設定してください。"))
            End If
        End If


        ' Greater than 1 because element 0 is the header, not an error.
        If errMsg.Count > 1 Then
            rtn = (errMsg.Count - 1) & errMsg(0)

            ' At most eight messages are listed. With 12 errors errMsg holds 13 items: the header
            ' reads 12件…, indexes 1 to 8 are appended, and at i = 9 the footer reports 13 - 9 = 4
            ' more, which are indexes 9 to 12.
            For i As Integer = 1 To errMsg.Count - 1
                If 9 <= i Then
                    rtn &= vbCr & vbCr & "　　... 以下、" & (errMsg.Count - i) & "件のエラーがあります。"
                    Exit For
                Else
                    rtn &= vbCr & errMsg(i)
                End If
            Next
        End If

        Return rtn

    End Function

    ''' <summary>
    ''' 指示期間の入力有無をチェック
    ''' </summary>
    ''' <returns>エラーメッセージが戻ります(入力がない場合、""が戻ります※エラーではない)</returns>
    Private Function check指示期間入力有無(ByVal i指示日_開始 As DateTime, ByVal i指示日_終了 As DateTime _
 , ByVal i特指示日_開始１ As DateTime, ByVal i特指示日_終了１ As DateTime _
                         , Optional ByVal is精神 As String = "") As String
        ' Returns at most one message; the branches are tried in order, so the first missing part
        ' found is the one reported.
        Dim rtn As String = ""

        Dim kikan通常 As String = String.Format("{0}指示期間", is精神)
        Dim kikan特 As String = String.Format("{0}特別指示期間", is精神)

        ' The dates are turned into strings only to test whether anything was entered; the text
        ' itself is never shown.
        Dim tmp通常 As String = ""
        Dim tmp特 As String = ""
        If Not Nothing = i指示日_開始 Then tmp通常 = i指示日_開始
        If Not Nothing = i指示日_終了 Then tmp通常 &= i指示日_終了
        If Not Nothing = i特指示日_開始１ Then tmp特 = i特指示日_開始１
        If Not Nothing = i特指示日_終了１ Then tmp特 &= i特指示日_終了１

        ' When neither row 1 of the normal nor of the special period has any date, one of them is
        ' requested; otherwise a row holding only one of its two dates is reported. Rows 2 and 3
        ' are not looked at here.
        If "" = tmp通常 And "" = tmp特 Then
            rtn = String.Format("「{0}」又は「{1}」を設定してください。", kikan通常, kikan特)

        ElseIf "" <> tmp通常 And (Nothing = i指示日_開始 Or Nothing = i指示日_終了) Then
            rtn = String.Format("「{0}」は開始日と終了日を設定してください。", kikan通常)

        ElseIf "" <> tmp特 And (Nothing = i特指示日_開始１ Or Nothing = i特指示日_終了１) Then
            rtn = String.Format("「{0}」は開始日と終了日を設定してください。", kikan特)


        Else
            '必要な項目はすべて入っている(2度めもあるけれど、ここでは、入力の有無はあまり関係なし) 

        End If

        Return rtn

    End Function


    ''' <summary>
    ''' 指示期間のチェック
    ''' </summary>
    Private Sub check指示期間エラー(ByVal errMsg As List(Of String), ByVal i対象年月 As Integer _
 , ByVal i指示日_開始 As DateTime, ByVal i指示日_終了 As DateTime, ByVal i指示日_開始２ As DateTime, ByVal i指示日_終了２ As DateTime _
 , ByVal i特指示日_開始１ As DateTime, ByVal i特指示日_終了１ As DateTime, ByVal i特指示日_開始２ As DateTime, ByVal i特指示日_終了２ As DateTime, ByVal i特指示日_開始３ As DateTime, ByVal i特指示日_終了３ As DateTime _
                         , Optional ByVal is精神 As String = "")


        Dim kikan通常 As String = String.Format("{0}指示期間", is精神)
        Dim kikan特 As String = String.Format("{0}特別指示期間", is精神)

        ' Row-1 pairing is left to check指示期間入力有無; only order is checked here, and equal dates pass
        ' because the test is strictly greater.
        If Not isNullDate(i指示日_開始) And Not isNullDate(i指示日_終了) Then
            If i指示日_開始 > i指示日_終了 Then errMsg.Add(String.Format("「{0}(１行目)」の[開始日]が[終了日]よりも未来の日付を指定しています。", kikan通常))
        End If

        ' Not binds looser than =, so the second term reads as start unset and end set; together
        ' the condition holds when exactly one row-2 date is set.
        If (Not isNullDate(i指示日_開始２) And isNullDate(i指示日_終了２)) _
 OrElse (Not isNullDate(i指示日_開始２) = False And Not isNullDate(i指示日_終了２)) Then
            errMsg.Add(String.Format("「{0}(２行目)」は開始日と終了日を設定してください。", kikan通常))
        Else
            If Not isNullDate(i指示日_開始２) And Not isNullDate(i指示日_終了２) Then
                If i指示日_開始２ > i指示日_終了２ Then errMsg.Add(String.Format("「{0}(２行目)」の[開始日]が[終了日]よりも未来の日付を指定しています。", kikan通常))
            End If
        End If

        If Not isNullDate(i特指示日_開始１) And Not isNullDate(i特指示日_終了１) Then
            If i特指示日_開始１ > i特指示日_終了１ Then errMsg.Add(String.Format("「{0}(１行目)」の[開始日]が[終了日]よりも未来の日付を指定しています。", kikan特))
        End If

        If (Not isNullDate(i特指示日_開始２) And isNullDate(i特指示日_終了２)) _
 OrElse (Not isNullDate(i特指示日_開始２) = False And Not isNullDate(i特指示日_終了２)) Then
            errMsg.Add(String.Format("「{0}(２行目)」は開始日と終了日を設定してください。", kikan特))
        Else
            If Not isNullDate(i特指示日_開始２) And Not isNullDate(i特指示日_終了２) Then
                If i特指示日_開始２ > i特指示日_終了２ Then errMsg.Add(String.Format("「{0}(２行目)」の[開始日]が[終了日]よりも未来の日付を指定しています。", kikan特))
            End If
        End If

        ' The third special row uses its own rules and labels, and its checks run before the
        ' month-coverage checks below.
        createエラーメッセージ指示書期間3(errMsg, i特指示日_開始３, i特指示日_終了３, i対象年月, is精神)

        '当月を含んでいるかどうか…
        Dim b通常After As Boolean = False
        ' These flags record whether an earlier row already failed the month check: the first
        ' failing row adds the full message naming the month in Japanese-era form, and later rows
        ' only add a short line pointing at themselves.
        Dim b通常Before As Boolean = False
        Dim b特別First As Boolean = False

        If Not isNullDate(i指示日_開始) Then
            ' Each set row is compared with the first and last day of the target month; no overlap
            ' means that row does not cover the month being checked.
            If Not d日付関係.Isお互いの期間が重なっている(i指示日_開始, i指示日_終了, d日付関係.西暦YM_Int2Date月初(i対象年月), d日付関係.西暦YM_Int2Date月末(i対象年月), True) Then
                b通常After = True
                errMsg.Add(String.Format("{0}・{1}に当月(" & d日付関係.和暦YM(d日付関係.西暦YM_Int2Date月初(i対象年月), False) & ")が含まれていません。" & vbCrLf & "　{0}(１行目)を確認してください。", kikan通常, kikan特))
            End If
        End If

        If Not isNullDate(i指示日_開始２) Then
            If Not d日付関係.Isお互いの期間が重なっている(i指示日_開始２, i指示日_終了２, d日付関係.西暦YM_Int2Date月初(i対象年月), d日付関係.西暦YM_Int2Date月末(i対象年月), True) Then
                b通常Before = True
                If b通常After Then
                    errMsg.Add(String.Format("　{0}(２行目)を確認してください。", kikan通常))
                Else
                    errMsg.Add(String.Format("{0}・{1}に当月(" & d日付関係.和暦YM(d日付関係.西暦YM_Int2Date月初(i対象年月), False) & ")が含まれていません。" & vbCrLf & "　{0}(２行目)を確認してください。", kikan通常, kikan特))
                End If
            End If
        End If
        If Not isNullDate(i特指示日_開始１) Then
            If Not d日付関係.Isお互いの期間が重なっている(i特指示日_開始１, i特指示日_終了１, d日付関係.西暦YM_Int2Date月初(i対象年月), d日付関係.西暦YM_Int2Date月末(i対象年月), True) Then
                b特別First = True
                If b通常After OrElse b通常Before Then
                    errMsg.Add(String.Format("　{0}を確認してください。", kikan特))
                Else
                    errMsg.Add(String.Format("{0}・{1}に当月(" & d日付関係.和暦YM(d日付関係.西暦YM_Int2Date月初(i対象年月), False) & ")が含まれていません。" & vbCrLf & "　{1}(１行目)を確認してください。", kikan通常, kikan特))
                End If
            End If
        End If

        If Not isNullDate(i特指示日_開始２) Then
            If Not d日付関係.Isお互いの期間が重なっている(i特指示日_開始２, i特指示日_終了２, d日付関係.西暦YM_Int2Date月初(i対象年月), d日付関係.西暦YM_Int2Date月末(i対象年月), True) Then
                If b通常After OrElse b通常Before OrElse b特別First Then
                    errMsg.Add(String.Format("　{0}(２行目)を確認してください。", kikan特))
                Else
                    errMsg.Add(String.Format("{0}・{1}に当月(" & d日付関係.和暦YM(d日付関係.西暦YM_Int2Date月初(i対象年月), False) & ")が含まれていません。" & vbCrLf & "　{1}(２行目)を確認してください。", kikan通常, kikan特))
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' 前月から跨る指示期間のチェック(createエラーメッセージ指示書期間3)
    ''' </summary>
    Private Sub createエラーメッセージ指示書期間3(ByRef errMsg As List(Of String), ByVal i特指示日_開始 As DateTime, ByVal i特指示日_終了 As DateTime, ByVal i対象年月 As Integer, ByVal is精神 As String)

        ' The row is optional, so nothing is checked when neither date is set.
        Dim chk開始 As Boolean = isNullDate(i特指示日_開始)
        Dim chk終了 As Boolean = isNullDate(i特指示日_終了)

        If chk開始 And chk終了 Then
            Exit Sub

        End If

        Dim kikan特3 As String = String.Format("前月から跨った{0}指示期間", is精神)

        ' All three tests are evaluated eagerly: a date equal to Nothing while the other is set,
        ' start on or after end (equal dates fail here, unlike rows 1 and 2), and neither date's
        ' year-month matching i対象年月. For example, a period from the 20th of the previous month to
        ' the 5th of the target month passes the third test because its end falls in the target
        ' month.
        Dim aryChkにエラーメッセージがある As Boolean() = {(Nothing = i特指示日_開始 And Not chk終了) Or (Nothing = i特指示日_終了 And Not chk開始), _
                        Not chk開始 And Not chk終了 And (i特指示日_開始 >= i特指示日_終了), _
                        d日付関係.西暦YM_Int(i特指示日_開始) <> i対象年月 And d日付関係.西暦YM_Int(i特指示日_終了) <> i対象年月}
        Dim msg As String() = {String.Format("「{0}」は開始日と終了日を設定してください。", kikan特3), _
                                              String.Format("「{0}」の[開始日]が[終了日]よりも未来の日付を指定しています。", kikan特3), _
                                              String.Format("「{0}」期間に当月({1})が含まれていません。" & vbCrLf & "期間を確認してください。", kikan特3, d日付関係.和暦YM(d日付関係.西暦YM_Int2Date月初(i対象年月), False))}

        ' Messages are appended in the fixed order of the tests, so one row can add more than one
        ' message.
        For i As Integer = 0 To 2
            If aryChkにエラーメッセージがある(i) Then errMsg.Add(msg(i))
        Next

    End Sub

End Class
