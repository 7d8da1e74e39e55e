' Builds care-service names for service types 63, 14, 64, 15 and 16 from the office's 施設区分, the
' visit or stay times, the care level and the reduction flags. Each name is then looked up in the
' list returned by Get介護保険マスタList: the first line whose text from character 12 on equals the name
' gives its first 4 characters as the code. Each Get_xx_ServiceCode clears its three ByRef outputs
' first and returns problems through oMsg, so an empty oCode means no code was set. The
' InitServiceCodeTable subs fill Code fields of the c月間スケジュール classes by position: they find the
' first master line containing 加算 and read the following lines in a fixed order, so the master's
' line order must match. The s_Get_xx_プロパティ subs work the other way, reading the care level, 人欠/定超
' and an hour range back out of an existing name.
Partial Module Ver4対応_サービスコード

    ''' <summary>
    ''' サービスコード一覧(log.txt参照)から、
    ''' 13 訪問看護 のサービスコードをセットする
    ''' </summary>
    '********************************************************************************
    Public Sub InitServiceCodeTable_13()

        'マスタ取得
        Dim mList() As String = Get介護保険マスタList(CType(Nothing, Date), 13)

        ' i is shared across the whole sub: it stops the first search on the first 加算 line and
        ' then serves as a running index, so each later assignment reads the line after the one
        ' before.
        Dim i As Integer = 0


        ' The first master line containing 加算 supplies the 緊急時訪問看護加算１ code from its first 4
        ' characters.
        For i = 0 To (mList.Length - 1)
            If 0 < InStr(mList(i), "加算") Then
                Exit For
            End If
        Next
        '緊急時訪問看護加算Ⅰ
        c月間スケジュール13_訪問看護.Code緊急時訪問看護加算１ = Mid(mList(i), 1, 4)
        ' Steps past the line just used so the second search cannot stop on it again; any lines
        ' between the two 加算 matches are skipped.
        i = i + 1
        For i = i To (mList.Length - 1)
            If 0 < InStr(mList(i), "加算") Then
                Exit For
            End If
        Next
        '緊急時訪問看護加算Ⅱ
        c月間スケジュール13_訪問看護.Code緊急時訪問看護加算２ = Mid(mList(i), 1, 4)

        ' From here each code is read from the very next line with no check of its text, so every
        ' assignment below relies on the master listing these items consecutively in exactly this
        ' order; one inserted or removed master line shifts every later code.
        i = i + 1
        '特別管理加算（Ⅰ）
        c月間スケジュール13_訪問看護.Code特別管理加算Ⅰ = Mid(mList(i), 1, 4)

        i = i + 1
        '特別管理加算（Ⅱ）
        c月間スケジュール13_訪問看護.Code特別管理加算Ⅱ = Mid(mList(i), 1, 4)

        i = i + 1
        '初回加算
        c月間スケジュール13_訪問看護.Code初回加算 = Mid(mList(i), 1, 4)

        i = i + 1
        '退院時共同指導加算
        c月間スケジュール13_訪問看護.Code退院時共同指導加算 = Mid(mList(i), 1, 4)

        i = i + 1
        '介護連携強化加算
        c月間スケジュール13_訪問看護.Code介護連携強化加算 = Mid(mList(i), 1, 4)

        i = i + 1
        '特別指示減算
        c月間スケジュール13_訪問看護.Code特別指示減算 = Mid(mList(i), 1, 4)

        i = i + 1
        'サービス提供体制強化加算１
        c月間スケジュール13_訪問看護.Codeサービス提供体制強化加算１ = Mid(mList(i), 1, 4)

        i = i + 1
        'サービス提供体制強化加算２コード
        c月間スケジュール13_訪問看護.Codeサービス提供体制強化加算２ = Mid(mList(i), 1, 4)

        i = i + 1
        'ターミナルケア加算
        c月間スケジュール13_訪問看護.Codeターミナルケア加算 = Mid(mList(i), 1, 4)

        i = i + 1
        '特別地域加算１
        c月間スケジュール13_訪問看護.Code特別地域加算１ = Mid(mList(i), 1, 4)

        i = i + 1
        '特別地域加算２
        c月間スケジュール13_訪問看護.Code特別地域加算２ = Mid(mList(i), 1, 4)

        i = i + 1
        '特別地域加算２日割
        c月間スケジュール13_訪問看護.Code特別地域加算２日割 = Mid(mList(i), 1, 4)

        i = i + 1
        '中山間地域事業所加算１
        c月間スケジュール13_訪問看護.Code中山間地域事業所加算１ = Mid(mList(i), 1, 4)

        i = i + 1
        '中山間地域事業所加算２
        c月間スケジュール13_訪問看護.Code中山間地域事業所加算２ = Mid(mList(i), 1, 4)

        i = i + 1
        '中山間地域事業所加算２日割
        c月間スケジュール13_訪問看護.Code中山間地域事業所加算２日割 = Mid(mList(i), 1, 4)

        i = i + 1
        '中山間地域利用者加算１
        c月間スケジュール13_訪問看護.Code中山間地域利用者加算１ = Mid(mList(i), 1, 4)

        i = i + 1
        '中山間地域利用者加算２
        c月間スケジュール13_訪問看護.Code中山間地域利用者加算２ = Mid(mList(i), 1, 4)

        i = i + 1
        '中山間地域利用者加算２日割
        c月間スケジュール13_訪問看護.Code中山間地域利用者加算２日割 = Mid(mList(i), 1, 4)


        i = i + 1

    End Sub

    '********************************************************************************
    ''' <summary>
    ''' 訪看(63)のサービスコードを取得します
    ''' </summary>
    Public Sub Get_63_ServiceCode( _
                            ByVal iSikakusya As String, _
                            ByVal iStartTime As Date, _
                        ByVal iEndTime As Date, _
                        ByVal iIsKinkyuKasan As Boolean, _
                        ByVal iIs2staffs As Boolean, _
                    ByVal iIs2staff_30min As Boolean, _
                        ByVal iIs90分以上のサービス As Boolean, _
                        ByVal iIs同一建物居住減算 As Boolean, _
                        ByVal iIs一日で２回超 As Boolean, _
                        ByRef oMeisyo As String, _
                        ByRef oCode As String, _
                        ByRef oMsg As String, _
                    ByVal jjV2_詳細_訪問看護_施設区分 As String _
        )


        ' Clearing the outputs first means any early Exit Sub leaves oCode and oMeisyo empty, with
        ' at most oMsg set.
        oMeisyo = ""
        oCode = ""
        oMsg = ""

        Dim サービスコード名 As String
        Dim 施設区分 As String

        施設区分 = jjV2_詳細_訪問看護_施設区分
        ' Only 施設区分 values that compare equal to 1 or 2 pass; anything else stops before a name is
        ' built.
        If fc.ToInt(施設区分, False) <> 1 AndAlso fc.ToInt(施設区分, False) <> 2 Then
            oMsg = "事業所情報の施設区分が未設定です"
            Exit Sub
        End If

        ' Only the first two characters of iSikakusya are checked here, so a value such as
        ' 02.理学／作業療法士 passes; the prefix must be 00, 01 or 02.
        If "00" <> Mid(iSikakusya, 1, 2) _
        AndAlso "01" <> Mid(iSikakusya, 1, 2) _
        AndAlso "02" <> Mid(iSikakusya, 1, 2) Then
            oMsg = "資格者区分を選択してください"
            Exit Sub
        End If
        ' Prefix 02 is allowed only together with 施設区分 1.
        If fc.ToInt(施設区分, False) <> 1 AndAlso "02" = Mid(iSikakusya, 1, 2) Then
            oMsg = "指定訪問看護ステーションのみ、資格者区分の「02.理学／作業療法士」を選択できます"
            Exit Sub
        End If
        サービスコード名 = "予訪看"
        ' The name starts as 予訪看 plus Ⅰ or Ⅱ, and every later step only appends, so the order of
        ' the blocks below fixes the order of suffixes, which must match the master's spelling
        ' exactly.
        If fc.ToInt(施設区分, False) = 1 Then
            サービスコード名 = サービスコード名 + "Ⅰ"
        ElseIf fc.ToInt(施設区分, False) = 2 Then
            サービスコード名 = サービスコード名 + "Ⅱ"
        End If

        Dim i As Integer
        Dim s深夜時間帯 As String = ""
        ' The time bands below compare hour-minute text lexically, so they rely on 時間HM giving
        ' text in the same HH:MM form as the literals.
        Dim s開始時間 = fc.d日付関係.時間HM(iStartTime, False)

        ' Only the start time picks the band: 18:00–22:00 and 06:00–08:00 give ・夜, 22:00–24:00 and
        ' 00:00–06:00 give ・深, 08:00–18:00 gives nothing. With iIsKinkyuKasan True no band suffix
        ' is added. Example: a 23:15 start without the flag gives ・深.
        If "18:00" <= s開始時間 AndAlso fc.d日付関係.時間HM(iStartTime, False) < "22:00" Then
            '夜
            If iIsKinkyuKasan = False Then s深夜時間帯 = "・夜"
        ElseIf "06:00" <= s開始時間 AndAlso fc.d日付関係.時間HM(iStartTime, False) < "08:00" Then
            '夜
            If iIsKinkyuKasan = False Then s深夜時間帯 = "・夜"
        ElseIf "22:00" <= s開始時間 AndAlso fc.d日付関係.時間HM(iStartTime, False) < "24:00" Then
            '深夜
            If iIsKinkyuKasan = False Then s深夜時間帯 = "・深"
        ElseIf "00:00" <= s開始時間 AndAlso fc.d日付関係.時間HM(iStartTime, False) < "06:00" Then
            '深夜
            If iIsKinkyuKasan = False Then s深夜時間帯 = "・深"
        End If

        Dim s90分以上の時間 As String = ""
        ' i is treated as the visit length in minutes by every comparison below, until the master
        ' search loop reuses it.
        i = Get時間分数_未満か以上(63, iStartTime, iEndTime)

        ' Facility 1 with a qualification comparing as 2 uses the fixed ５ form: the duration
        ' buckets, ・准 and ・長 are all skipped, and only ・２超 may be added before jumping to the
        ' shared suffix steps.
        If fc.ToInt(施設区分, False) = 1 AndAlso fc.ToInt(iSikakusya, False) = 2 Then
            サービスコード名 = サービスコード名 + "５"
            If iIs一日で２回超 = True Then
                サービスコード名 = サービスコード名 + "・２超"
            End If
            GoTo Skip1
        End If

        ' Buckets: under 20 minutes gives １, under 30 gives ２, under 60 gives ３, under 90 gives ４;
        ' with iIs90分以上のサービス set, 90 minutes or more also maps to ４ instead of failing. Example:
        ' 45 minutes gives ３.
        Dim sKbn() As String = {"１", "２", "３", "４"}
        If i < 20 Then
            サービスコード名 = サービスコード名 + sKbn(0)   'サービス時間(20分未満)
        ElseIf i < 30 Then
            サービスコード名 = サービスコード名 + sKbn(1)   'サービス時間(30分未満)
        ElseIf i < 60 Then
            サービスコード名 = サービスコード名 + sKbn(2)   'サービス時間(60分未満)
        ElseIf i < 90 OrElse iIs90分以上のサービス = True Then
            サービスコード名 = サービスコード名 + sKbn(3)   'サービス時間(90分未満)
        Else
            ' Reached only for 90 minutes or more without the 90-minute flag.
            oMsg = "指定可能な時間数は９０分未満です"
            Exit Sub
        End If

        ' This compares the whole iSikakusya value, unlike the two-character prefix checks above;
        ' qualification 1 appends ・准.
        If fc.ToInt(iSikakusya, False) = 1 Then
            サービスコード名 = サービスコード名 + "・准"  '資格者区分(准看護師)
        End If
        ' ・長 is held back in s90分以上の時間 and appended last, after the two-staff suffix.
        If iIs90分以上のサービス = True AndAlso 90 <= i Then
            s90分以上の時間 = "・長"
        End If

' Shared tail: suffixes follow in the order ・同, time band, two-staff, ・長. Example: 施設区分 1,
' qualification comparing as 1, a 19:00 start lasting 45 minutes and no other flags give
' 予訪看Ⅰ３・准・夜.
Skip1:
        ' ・同 also applies on the ５ path, since Skip1 lands just before it.
        If iIs同一建物居住減算 = True Then
            サービスコード名 = サービスコード名 + "・同"
        End If

        サービスコード名 = サービスコード名 + s深夜時間帯

        '1Staff割 treat1staffの場合、30分を超えた場合1Staff(1-2を残して)
        If iIs2staffs = True Then
            ' Under 30 minutes, two staff give 複１. From 30 minutes on, visits give 複２ unless the
            ' 30-minute flag marks that the second staff stayed only 30 minutes.
            If i < 30 Then
                サービスコード名 = サービスコード名 + "・複１"
            Else
                ' Example: 40 minutes with two staff gives ・複２, or ・複１ when iIs2staff_30min is
                ' True.
                If iIs2staff_30min = True Then
                    サービスコード名 = サービスコード名 + "・複１"
                Else
                    サービスコード名 = サービスコード名 + "・複２"
                End If
            End If
        End If
        サービスコード名 = サービスコード名 + s90分以上の時間


        Dim sline As String
        Dim sMaster() As String


        ' Unlike the Init subs, which pass a default Date, the master is fetched here with
        ' iStartTime.
        sMaster = Get介護保険マスタList(iStartTime, 63)

        ' Reusing i as the loop index discards the duration, so nothing after this point may rely
        ' on it. The first exact name match wins and ends the sub.
        For i = 0 To sMaster.GetUpperBound(0)

            sline = sMaster(i)
            '名称で検索
            If サービスコード名 = CStr(Mid(sline, 12)) Then

                'サービスコードのセット
                oCode = Mid(sline, 1, 4)

                'サービス名称のセット
                oMeisyo = サービスコード名

                Exit Sub

            End If

        Next

        ' Reached when no master name equals the built name, e.g. a suffix combination the master
        ' has no entry for.
        oMsg = "サービスコード取得不可"

    End Sub

    '插入4.訪看(63),施設区分２
    '********************************************************************************
    '予訪看Ⅰ５ - 月スケジュールの履歴（資格者 == 准看護師で新規追加) (仕様変更)
    '予訪看Ⅰ５・２超 - 2つ回目の訪問看護は売上になる (仕様変更)
    '予訪看Ⅱ - 施設区分
    Public Sub InitServiceCodeTable_63()

    End Sub
    '********************************************************************************
    '追加
    Private Sub s_Get_14_64_プロパティ(ByVal iサービス種類 As Integer, ByVal iサービス名称 As String, _
                                    ByRef o同一建物居住減算 As String)
        ' The default is set before the type check, so service types other than 14 and 64 return
        ' with 1.なし.
        o同一建物居住減算 = "1.なし"

        Select Case iサービス種類
            Case 14, 64
                ' Any name containing ・同 counts, which includes the ・同一 suffix that
                ' Get_14_ServiceCode and Get_64_ServiceCode append.
                If 0 < InStr(iサービス名称, "・同") Then
                    o同一建物居住減算 = "2.あり"
                End If
            Case Else
                Exit Sub
        End Select
    End Sub

    '********************************************************************************
    ''' <summary>
    ''' 訪問リハのサービスコードを取得します
    ''' </summary>
    Public Sub Get_14_ServiceCode(ByVal iStartTime As Date, _
                                ByVal iEndTime As Date, _
                        ByVal is同一建物居住減算 As Boolean, _
                        ByRef oMeisyo As String, _
                        ByRef oCode As String, _
                        ByRef oMsg As String, _
                    ByVal jjV2_詳細_訪問リハ_施設区分 As String _
             )


        oMeisyo = ""
        oCode = ""
        oMsg = ""

        Dim サービスコード名 As String
        Dim 施設区分 As String

        施設区分 = jjV2_詳細_訪問リハ_施設区分
        ' Only 施設区分 1 or 2 pass; the message includes the rejected value.
        If fc.ToInt(施設区分, False) <> 1 AndAlso fc.ToInt(施設区分, False) <> 2 Then
            oMsg = "事業所情報の施設区分が未設定か不正(" & 施設区分 & ")"
            Exit Sub
        End If

        サービスコード名 = "訪問リハビリ"
        ' The name is 訪問リハビリ plus １ or ２, then optionally ・同一, e.g. facility 2 with the flag gives
        ' 訪問リハビリ２・同一.
        If fc.ToInt(施設区分, False) = 1 Then
            サービスコード名 = サービスコード名 + "１"
        ElseIf fc.ToInt(施設区分, False) = 2 Then
            サービスコード名 = サービスコード名 + "２"
        End If

        If is同一建物居住減算 = True Then
            サービスコード名 = サービスコード名 + "・同一"
        End If


        Dim sline As String
        Dim sMaster() As String
        Dim i As Integer

        'マスタ取得
        sMaster = Get介護保険マスタList(iStartTime, 14)

        ' Same lookup as for type 63: the code is the first 4 characters of the first line whose
        ' text from character 12 equals the name.
        For i = 0 To sMaster.GetUpperBound(0)

            sline = sMaster(i)
            '名称で検索
            If サービスコード名 = CStr(Mid(sline, 12)) Then

                'サービスコードのセット
                oCode = Mid(sline, 1, 4)

                'サービス名称のセット
                oMeisyo = サービスコード名

                Exit Sub

            End If

        Next

        ' Reached when no master line carries the built name.
        oMsg = "サービスコード取得不可"

        Exit Sub

    End Sub

    '插入5.訪問リハ (14), 施設区分 ２つ
    Public Sub InitServiceCodeTable_14()

        'マスタ取得
        Dim mList() As String = Get介護保険マスタList(CType(Nothing, Date), 14)

        Dim i As Integer = 0


        ' Same positional scheme as InitServiceCodeTable_13 but with a single 加算 search: the first
        ' such line gives 訪問介護連携加算, and the next four lines, in order, give the remaining codes.
        For i = 0 To (mList.Length - 1)
            If 0 < InStr(mList(i), "加算") Then
                Exit For
            End If
        Next
        '訪問介護連携加算
        c月間スケジュール14_訪問リハ.Code訪問介護連携加算 = Mid(mList(i), 1, 4)

        '短期集中リハ加算１
        i = i + 1
        ' Read with no check of the line's text, so this and the following codes depend on the
        ' master's order.
        c月間スケジュール14_訪問リハ.Code短期集中リハ加算１ = Mid(mList(i), 1, 4)

        '短期集中リハ加算２
        i = i + 1
        c月間スケジュール14_訪問リハ.Code短期集中リハ加算２ = Mid(mList(i), 1, 4)

        i = i + 1
        'サービス提供体制強化加算
        c月間スケジュール14_訪問リハ.Codeサービス提供体制強化加算 = Mid(mList(i), 1, 4)

        i = i + 1
        '中山間地域利用者加算
        c月間スケジュール14_訪問リハ.Code中山間地域利用者加算 = Mid(mList(i), 1, 4)

        i = i + 1

    End Sub

    '********************************************************************************
    ''' <summary>
    ''' 介護予防 訪問リハのサービスコードを取得します
    ''' </summary>
    Public Sub Get_64_ServiceCode(ByVal iStartTime As Date, _
                                 ByVal iEndTime As Date, _
                         ByVal is同一建物居住減算 As Boolean, _
                         ByRef oMeisyo As String, _
                         ByRef oCode As String, _
                         ByRef oMsg As String, _
                        ByVal jjV2_詳細_介護予防訪問リハ_施設区分 As String _
             )


        oMeisyo = ""
        oCode = ""
        oMsg = ""

        Dim サービスコード名 As String
        Dim 施設区分 As String

        施設区分 = jjV2_詳細_介護予防訪問リハ_施設区分
        ' Mirrors Get_14_ServiceCode with the prefix 予防訪問リハ and master type 64.
        If fc.ToInt(施設区分, False) <> 1 AndAlso fc.ToInt(施設区分, False) <> 2 Then
            oMsg = "事業所情報の施設区分が未設定か不正(" & 施設区分 & ")"
            Exit Sub
        End If

        サービスコード名 = "予防訪問リハ"
        ' Example: facility 1 with the 同一建物 flag gives 予防訪問リハ１・同一.
        If fc.ToInt(施設区分, False) = 1 Then
            サービスコード名 = サービスコード名 + "１"
        ElseIf fc.ToInt(施設区分, False) = 2 Then
            サービスコード名 = サービスコード名 + "２"
        End If

        If is同一建物居住減算 = True Then
            サービスコード名 = サービスコード名 + "・同一"
        End If


        Dim sline As String
        Dim sMaster() As String
        Dim i As Integer

        'マスタ取得
        sMaster = Get介護保険マスタList(iStartTime, 64)

        For i = 0 To sMaster.GetUpperBound(0)

            sline = sMaster(i)
            '名称で検索
            If サービスコード名 = CStr(Mid(sline, 12)) Then

                'サービスコードのセット
                oCode = Mid(sline, 1, 4)


                'サービス名称のセット
                oMeisyo = サービスコード名

                Exit Sub

            End If

        Next

        oMsg = "サービスコード取得不可"

        Exit Sub


    End Sub

    '插入6.予防訪問リハ 64, 施設区分 ２つ
    '****************************************************************************************************
    Public Sub InitServiceCodeTable_64()

    End Sub

    '****************************************************************************************************
    ''' <summary>
    ''' 通所介護(15)のプロパティ値を求める
    ''' </summary>
    Public Sub s_Get_15_プロパティ(ByVal iサービス種類 As Integer, ByVal iサービス名称 As String, _
                                   ByRef o要介護度 As String, ByRef o人欠_定超 As String, _
                                   ByRef o以上 As Integer, ByRef o未満 As Integer)

        ' Outputs are reset first so callers get empty values and zero bounds for any service type
        ' other than 15.
        o要介護度 = ""
        o人欠_定超 = ""
        o以上 = 0
        o未満 = 0

        Select Case iサービス種類
            Case 15
                'やらない
            Case Else
                Exit Sub
        End Select

        ' The care-level digit is the character just before the first ・, or the last character
        ' when there is none; the character before that is the duration digit. Example: 通所介護Ⅰ１１・時減
        ' has ・ at position 8, giving 要介護１ and duration digit １.
        Dim i要介護度 As Integer = InStr(iサービス名称, "・")
        Dim s1桁 As String = ""
        If 0 < i要介護度 Then
            o要介護度 = "要介護" & Mid(iサービス名称, i要介護度 - 1, 1)
            s1桁 = Mid(iサービス名称, i要介護度 - 1 - 1, 1)
        Else
            o要介護度 = "要介護" & Mid(iサービス名称, Len(iサービス名称), 1)
            s1桁 = Mid(iサービス名称, Len(iサービス名称) - 1, 1)
        End If

        ' 超 is tested before 欠, so a name containing both yields 定超.
        If 0 < InStr(iサービス名称, "超") Then
            o人欠_定超 = "定超"
        ElseIf 0 < InStr(iサービス名称, "欠") Then
            o人欠_定超 = "人欠"
        End If

        '所要額の上下限値つかみは面倒なので、以上/未満指定で選択できるようにする。
        If 0 < InStr(iサービス名称, "療養") Then
            s1桁 = Mid(o要介護度, Len(o要介護度), 1)
            o要介護度 = ""
            If "１" = s1桁 Then
                o以上 = 3
                o未満 = 6 'これは上記所要額表にはないもの。28/6/1特例
            ElseIf "２" = s1桁 Then
                o以上 = 6
                o未満 = 8
            End If
        Else
            ' The digit and suffix map back to the hour buckets of Get_15_ServiceCode: １ with ・時減
            ' 2–3, １ 3–5, ２ 5–7, ３ with ・延１/・延２/・延３ 9–10, 10–11, 11–12, plain ３ 7–9. The suffix
            ' tests must stay ahead of the plain digit tests or they would never be reached.
            ' Example: 通所介護Ⅰ２３ gives 要介護３ and 5 to 7.
            If "１" = s1桁 AndAlso 0 < InStr(iサービス名称, "・時減") Then
                o以上 = 2
                o未満 = 3
            ElseIf "１" = s1桁 Then
                o以上 = 3
                o未満 = 5
            ElseIf "２" = s1桁 Then
                o以上 = 5
                o未満 = 7
            ElseIf "３" = s1桁 AndAlso 0 < InStr(iサービス名称, "・延１") Then
                o以上 = 9
                o未満 = 10
            ElseIf "３" = s1桁 AndAlso 0 < InStr(iサービス名称, "・延２") Then
                o以上 = 10
                o未満 = 11
            ElseIf "３" = s1桁 AndAlso 0 < InStr(iサービス名称, "・延３") Then
                o以上 = 11
                o未満 = 12
            ElseIf "３" = s1桁 Then
                o以上 = 7
                o未満 = 9
            End If
        End If

    End Sub

    '********************************************************************************
    ''' <summary>
    ''' 通所介護のサービスコードを取得します
    ''' </summary>
    ''' <param name="iGenzanKubun">サービス加算種類</param>
    Public Sub Get_15_ServiceCode(ByVal iGenzanKubun As String, ByVal iIsNitijo As Boolean, ByVal iYokaigodo As String, _
                                  ByVal iStartTime As Date, _
                        ByVal iEndTime As Date, ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String, _
                         ByVal jjV2_詳細_通所介護_施設区分 As String, ByVal jjV2_詳細_通所介護_大規模事業所 As String _
        )


        oMeisyo = ""
        oCode = ""
        oMsg = ""

        Dim サービスコード名 As String
        Dim s時減名 As String
        Dim 施設区分 As String
        施設区分 = jjV2_詳細_通所介護_施設区分
        ' Accepted 施設区分 values are 3 to 7: 5 selects 療養通所介護, while 3, 4, 6 and 7 select Ⅰ, Ⅱ, Ⅲ
        ' and Ⅳ.
        If fc.ToInt(施設区分, False) <> 3 AndAlso fc.ToInt(施設区分, False) <> 4 AndAlso fc.ToInt(施設区分, False) <> 5 AndAlso fc.ToInt(施設区分, False) <> 6 AndAlso _
           fc.ToInt(施設区分, False) <> 7 Then
            oMsg = "事業所情報の施設区分が未設定か不正(" & 施設区分 & ")"
            Exit Sub
        End If

        Dim i As Integer

        i = Get時間分数_未満か以上(15, iStartTime, iEndTime)
        ' Equal start and end times are rejected.
        If 0 = DateTime.Compare(iStartTime, iEndTime) Then
            oMsg = "開始時間と終了時間が矛盾しています"
            Exit Sub
        End If
        ' Without iIsNitijo, 540 minutes or more is cut to 539 and lands in the seven-hour bucket,
        ' so the ・延 suffixes are reachable only with iIsNitijo True.
        If 540 <= i AndAlso False = iIsNitijo Then
            i = 539
        End If

        サービスコード名 = "通所介護"
        s時減名 = ""

        If fc.ToInt(施設区分, False) = 5 Then
            '療養
            サービスコード名 = "療養通所介護"
            ' 療養 accepts 180–359 minutes as １ and 360–480 inclusive as ２, and appends no
            ' care-level digit because the 要介護度 Select sits in the other branch.
            If 180 <= i AndAlso i < 360 Then
                サービスコード名 = サービスコード名 + "１"
            ElseIf 360 <= i AndAlso i <= 480 Then
                サービスコード名 = サービスコード名 + "２"
            Else
                oMsg = "指定可能な時間数は３時間以上、８時間未満です"
                Exit Sub
            End If

        Else

            If fc.ToInt(施設区分, False) = 3 Then
                サービスコード名 = サービスコード名 + "Ⅰ"
            ElseIf fc.ToInt(施設区分, False) = 4 Then
                サービスコード名 = サービスコード名 + "Ⅱ"
            ElseIf fc.ToInt(施設区分, False) = 6 Then
                サービスコード名 = サービスコード名 + "Ⅲ"
            ElseIf fc.ToInt(施設区分, False) = 7 Then
                サービスコード名 = サービスコード名 + "Ⅳ"
            End If

            ' Minute buckets: 120–179 gives １ plus ・時減, 180–299 １, 300–419 ２, 420–539 ３, and
            ' 540–719 ３ with ・延１, ・延２ or ・延３ per hour. s時減名 is appended only at the very end,
            ' after the 人欠/定超 suffix.
            If 120 <= i AndAlso i < 180 Then
                '２時間
                サービスコード名 = サービスコード名 + "１"
                s時減名 = "・時減"
            ElseIf 180 <= i AndAlso i < 300 Then
                '３時間
                サービスコード名 = サービスコード名 + "１"
            ElseIf 300 <= i AndAlso i < 420 Then
                '５時間
                サービスコード名 = サービスコード名 + "２"
            ElseIf 420 <= i AndAlso i < 540 Then
                '７時間
                サービスコード名 = サービスコード名 + "３"
            ElseIf 540 <= i AndAlso i < 600 Then
                '９時間
                サービスコード名 = サービスコード名 + "３"
                s時減名 = "・延１"
            ElseIf 600 <= i AndAlso i < 660 Then
                '１０時間
                サービスコード名 = サービスコード名 + "３"
                s時減名 = "・延２"

            ElseIf 660 <= i AndAlso i < 720 Then
                '１１時間
                サービスコード名 = サービスコード名 + "３"
                s時減名 = "・延３"
            Else
                oMsg = "指定可能な時間数は２時間以上、１２時間未満です"
                Exit Sub

            End If

            ' Only the exact strings 要介護１ to 要介護５ pass; the digit becomes the character just
            ' before any ・ suffix, which is where s_Get_15_プロパティ reads it back.
            Select Case iYokaigodo
                Case "要介護１"
                    サービスコード名 = サービスコード名 + "１"
                Case "要介護２"
                    サービスコード名 = サービスコード名 + "２"
                Case "要介護３"
                    サービスコード名 = サービスコード名 + "３"
                Case "要介護４"
                    サービスコード名 = サービスコード名 + "４"
                Case "要介護５"
                    サービスコード名 = サービスコード名 + "５"
                Case Else
                    oMsg = "要介護度が不正(" & iYokaigodo & ")"
                    Exit Sub
            End Select
        End If

        ' 欠 is tested before 超 here, the reverse of s_Get_15_プロパティ. Example: facility 3, 310
        ' minutes, 要介護２ and a 減算 text containing 欠 give 通所介護Ⅰ２２・人欠.
        If 0 < InStr(iGenzanKubun, "欠") Then
            サービスコード名 = サービスコード名 + "・人欠"
        ElseIf 0 < InStr(iGenzanKubun, "超") Then
            サービスコード名 = サービスコード名 + "・定超"
        End If
        サービスコード名 = サービスコード名 + s時減名

        Dim sline As String
        Dim sMaster() As String

        'マスタ取得
        sMaster = Get介護保険マスタList(iStartTime, 15)

        ' Reuses i as the loop index; the duration is not needed after the name is built.
        For i = 0 To sMaster.GetUpperBound(0)

            sline = sMaster(i)
            '名称で検索
            If サービスコード名 = CStr(Mid(sline, 12)) Then

                'サービスコードのセット
                oCode = Mid(sline, 1, 4)


                'サービス名称のセット
                oMeisyo = サービスコード名

                Exit Sub

            End If

        Next

        ' Reached when the built name has no exact master entry.
        oMsg = "サービスコード取得不可"

    End Sub

    '插入7. 通所介護 15, 新規に要介護度の種類を多く追加するので、必須 
    '********************************************************************************
    ''' <summary>
    ''' サービスコード一覧(log.txt参照)から、
    ''' 15 通所介護 のサービスコードをセットする
    ''' </summary>
    Public Sub InitServiceCodeTable_15()

        'マスタ取得
        Dim mList() As String = Get介護保険マスタList(CType(Nothing, Date), 15)

        Dim i As Integer = 0


        ' Same positional scheme: the first 加算 line gives 個別機能訓練加算Ⅰ, and each following line gives
        ' the next code in this order through 中山間地域利用者加算, with no check of the line text.
        For i = 0 To (mList.Length - 1)
            If 0 < InStr(mList(i), "加算") Then
                Exit For
            End If
        Next
        '個別機能訓練加算Ⅰ
        c月間スケジュール15_通所介護.Code個別機能訓練加算Ⅰ = Mid(mList(i), 1, 4)

        i = i + 1
        '個別機能訓練加算Ⅱ
        c月間スケジュール15_通所介護.Code個別機能訓練加算Ⅱ = Mid(mList(i), 1, 4)

        i = i + 1
        '入浴介助加算
        c月間スケジュール15_通所介護.Code入浴介助加算 = Mid(mList(i), 1, 4)

        i = i + 1
        '栄養改善加算
        c月間スケジュール15_通所介護.Code栄養改善加算 = Mid(mList(i), 1, 4)

        i = i + 1
        '口腔機能向上加算
        c月間スケジュール15_通所介護.Code口腔機能向上加算 = Mid(mList(i), 1, 4)

        i = i + 1
        '送迎減算
        c月間スケジュール15_通所介護.Code送迎減算 = Mid(mList(i), 1, 4)

        i = i + 1
        'サービス提供体制加算（Ⅰ）
        c月間スケジュール15_通所介護.Codeサービス提供体制加算Ⅰ = Mid(mList(i), 1, 4)

        i = i + 1
        'サービス提供体制加算（Ⅱ）
        c月間スケジュール15_通所介護.Codeサービス提供体制加算Ⅱ = Mid(mList(i), 1, 4)

        i = i + 1
        'サービス提供体制加算（Ⅲ）
        c月間スケジュール15_通所介護.Codeサービス提供体制加算Ⅲ = Mid(mList(i), 1, 4)

        i = i + 1
        '処遇改善加算（Ⅰ）
        c月間スケジュール15_通所介護.Code処遇改善加算Ⅰ = Mid(mList(i), 1, 4)

        i = i + 1
        '処遇改善加算（Ⅱ）
        c月間スケジュール15_通所介護.Code処遇改善加算Ⅱ = Mid(mList(i), 1, 4)

        i = i + 1
        '処遇改善加算（Ⅲ）
        c月間スケジュール15_通所介護.Code処遇改善加算Ⅲ = Mid(mList(i), 1, 4)

        i = i + 1
        '若年性認知症利用者受入加算
        c月間スケジュール15_通所介護.Code若年性認知症利用者受入加算 = Mid(mList(i), 1, 4)

        i = i + 1
        '中山間地域利用者加算
        c月間スケジュール15_通所介護.Code中山間地域利用者加算 = Mid(mList(i), 1, 4)


        i = i + 1

    End Sub

    '插入8.通所リハ 16  (16-3. 「利用料」　は、要介護度が選択された時に自動セットします。) 入力不可　＊自動で入れる
    '****************************************************************************************************
    Public Sub s_Get_16_プロパティ(ByVal iサービス種類 As Integer, ByVal iサービス名称 As String, _
                                   ByRef o要介護度 As String, ByRef o人欠_定超 As String, _
                                   ByRef o以上 As Integer, ByRef o未満 As Integer)

        ' Outputs are reset first; types other than 16 return with them empty and zero.
        o要介護度 = ""
        o人欠_定超 = ""
        o以上 = 0
        o未満 = 0

        Select Case iサービス種類
            Case 16
                'やらない
            Case Else
                Exit Sub
        End Select

        ' Same parsing as s_Get_15_プロパティ. Example: 通所リハⅠ１５３・延１ has ・ at position 9, giving 要介護３
        ' and duration digit ５.
        Dim i要介護度 As Integer = InStr(iサービス名称, "・")
        Dim s1桁 As String = ""
        If 0 < i要介護度 Then
            o要介護度 = "要介護" & Mid(iサービス名称, i要介護度 - 1, 1)
            s1桁 = Mid(iサービス名称, i要介護度 - 1 - 1, 1)
        Else
            o要介護度 = "要介護" & Mid(iサービス名称, Len(iサービス名称), 1)
            s1桁 = Mid(iサービス名称, Len(iサービス名称) - 1, 1)
        End If

        If 0 < InStr(iサービス名称, "超") Then
            o人欠_定超 = "定超"
        ElseIf 0 < InStr(iサービス名称, "欠") Then
            o人欠_定超 = "人欠"
        End If

        '所要額の上下限値つかみは面倒なので、以上/未満指定で選択できるようにする。
        If "１" = s1桁 Then
            o以上 = 1
            o未満 = 2
        ElseIf "２" = s1桁 Then
            o以上 = 2
            o未満 = 3
        ElseIf "３" = s1桁 Then
            o以上 = 3
            o未満 = 4
        ElseIf "４" = s1桁 Then
            o以上 = 4
            o未満 = 6
        ElseIf "５" = s1桁 AndAlso 0 < InStr(iサービス名称, "・延１") Then
            o以上 = 8
            o未満 = 9
        ElseIf "５" = s1桁 AndAlso 0 < InStr(iサービス名称, "・延２") Then
            o以上 = 9
            o未満 = 10
        ElseIf "５" = s1桁 Then
            o以上 = 6
            o未満 = 8
        End If

    End Sub
    '********************************************************************************
    ''' <summary>
    ''' 通所リハのサービスコードを取得します
    ''' </summary>
    Public Sub Get_16_ServiceCode(ByVal iGenzanKubun As String, ByVal iIsNitijo As Boolean, ByVal iYokaigodo As String, _
                                  ByVal iStartTime As Date, _
                        ByVal iEndTime As Date, ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String, _
         ByVal jjV2_詳細_通所リハ_施設区分 As String, ByVal jjV2_詳細_通所リハ_施設区分_病院または老健 As String _
        )

        oMeisyo = ""
        oCode = ""
        oMsg = ""

        Dim サービスコード名 As String
        Dim s延名 As String
        Dim s病院老健名 As String
        Dim 施設区分 As String
        施設区分 = jjV2_詳細_通所リハ_施設区分
        ' 施設区分 must be 4, 5 or 6, mapping to Ⅰ, Ⅱ and Ⅲ.
        If fc.ToInt(施設区分, False) <> 4 AndAlso fc.ToInt(施設区分, False) <> 5 AndAlso fc.ToInt(施設区分, False) <> 6 Then
            oMsg = "事業所情報の施設区分が未設定か不正(" & 施設区分 & ")"
            Exit Sub
        End If

        Dim i As Integer

        i = Get時間分数_未満か以上(16, iStartTime, iEndTime)
        ' When isNullDate holds for either time the sub returns with oMsg still empty, so the
        ' caller gets neither a code nor a message.
        If mAdo.isNullDate(iStartTime) = True Or mAdo.isNullDate(iEndTime) = True Then
            Exit Sub
        End If
        If 0 = DateTime.Compare(iStartTime, iEndTime) Then
            oMsg = "開始時間と終了時間が矛盾しています"
            Exit Sub
        End If
        ' Without iIsNitijo, 480 minutes or more is cut to 479 so the stay falls in bucket ５
        ' without ・延.
        If 480 <= i AndAlso False = iIsNitijo Then
            i = 479
        End If


        サービスコード名 = "通所リハ"
        s延名 = ""
        s病院老健名 = ""


        If fc.ToInt(施設区分, False) = 4 Then
            サービスコード名 = サービスコード名 + "Ⅰ"
        ElseIf fc.ToInt(施設区分, False) = 5 Then
            サービスコード名 = サービスコード名 + "Ⅱ"
        ElseIf fc.ToInt(施設区分, False) = 6 Then
            サービスコード名 = サービスコード名 + "Ⅲ"
        End If

        ' The 病院または老健 value appends １ or ２ after the roman numeral; any other value appends
        ' nothing.
        If fc.ToInt(jjV2_詳細_通所リハ_施設区分_病院または老健, False) = 1 Then
            サービスコード名 = サービスコード名 + "１"
        ElseIf fc.ToInt(jjV2_詳細_通所リハ_施設区分_病院または老健, False) = 2 Then
            サービスコード名 = サービスコード名 + "２"
        End If

        ' Buckets: 60–119 １, 120–179 ２, 180–239 ３, 240–359 ４, 360–479 ５, 480–539 ５ with ・延１,
        ' 540–599 ５ with ・延２; anything outside 60–599 fails. Example: facility 4, 病院または老健 1, 200
        ' minutes and 要介護３ give 通所リハⅠ１３３.
        If 60 <= i AndAlso i < 120 Then
            '１時間
            サービスコード名 = サービスコード名 + "１"
        ElseIf 120 <= i AndAlso i < 180 Then
            '２時間
            サービスコード名 = サービスコード名 + "２"
        ElseIf 180 <= i AndAlso i < 240 Then
            '３時間
            サービスコード名 = サービスコード名 + "３"
        ElseIf 240 <= i AndAlso i < 360 Then
            '４時間
            サービスコード名 = サービスコード名 + "４"
        ElseIf 360 <= i AndAlso i < 480 Then
            '６時間
            サービスコード名 = サービスコード名 + "５"

        ElseIf 480 <= i AndAlso i < 540 Then
            '８時間
            サービスコード名 = サービスコード名 + "５"
            s延名 = "・延１"
        ElseIf 540 <= i AndAlso i < 600 Then
            '９時間
            サービスコード名 = サービスコード名 + "５"
            s延名 = "・延２"
        Else
            oMsg = "指定可能な時間数は１時間以上、１０時間未満です"
            Exit Sub

        End If

        Select Case iYokaigodo
            Case "要介護１"
                サービスコード名 = サービスコード名 + "１"
            Case "要介護２"
                サービスコード名 = サービスコード名 + "２"
            Case "要介護３"
                サービスコード名 = サービスコード名 + "３"
            Case "要介護４"
                サービスコード名 = サービスコード名 + "４"
            Case "要介護５"
                サービスコード名 = サービスコード名 + "５"
            Case Else
                oMsg = "要介護度が不正(" & iYokaigodo & ")"
                Exit Sub
        End Select

        ' 欠 is tested before 超, and ・延 comes after the reduction suffix, e.g. 通所リハⅠ１５３・人欠・延１.
        If 0 < InStr(iGenzanKubun, "欠") Then
            サービスコード名 = サービスコード名 + "・人欠"
        ElseIf 0 < InStr(iGenzanKubun, "超") Then
            サービスコード名 = サービスコード名 + "・定超"
        End If

        サービスコード名 = サービスコード名 + s延名

        Dim sline As String
        Dim sMaster() As String

        'マスタ取得
        sMaster = Get介護保険マスタList(iStartTime, 16)

        ' Same name lookup as the other services, reusing i as the index.
        For i = 0 To sMaster.GetUpperBound(0)

            sline = sMaster(i)
            '名称で検索
            If サービスコード名 = CStr(Mid(sline, 12)) Then

                'サービスコードのセット
                oCode = Mid(sline, 1, 4)


                'サービス名称のセット
                oMeisyo = サービスコード名

                Exit Sub

            End If

        Next

        ' Reached when no master line carries the built name.
        oMsg = "サービスコード取得不可"

        Exit Sub

    End Sub


End Module
