' Converts between care-insurance service names and their four-character service codes for service
' kinds 11, 12, 62 and 13/63. The s_Get_* readers take an existing name apart into flag strings
' such as "2.あり" by searching for "・"-prefixed markers. The Get_*_ServiceCode builders go the
' other way: they assemble a name from such flags and options, then scan the list from
' Get介護保険マスタList for an entry whose text from character 12 equals that name, and take characters 1
' to 4 as the code. The InitServiceCodeTable_* routines read add-on codes by position from the
' same lists into the c月間スケジュール* holders, so they depend on the list order. Builders report
' failure only through oMsg and leave oCode and oMeisyo empty.
Partial Module Ver4対応_サービスコード

    ''' <summary>
    ''' Reads flag values out of a kind-11 name by substring search. When the kind is not 11, every
    ''' output keeps its default, so callers can invoke it for any kind.
    ''' </summary>
    Private Sub s_Get_11_プロパティ(ByVal iサービス種類 As Integer, ByVal iサービス名称 As String _
        , ByRef o訪問介護費区分 As String _
        , ByRef oサービス提供責任者２級減算 As String _
        , ByRef o同一建物居住減算 As String _
        , ByRef o2人訪問 As String _
        , ByRef o夜朝_深夜 As String _
        , ByRef o事業所加算 As String _
        )
        '------------------------
        '   初期化
        '   「なし」は、「名称に該当文字列が無い場合」ではなく、「名称が生成されていない場合」
        '------------------------
        o訪問介護費区分 = ""
        o2人訪問 = "1.なし"
        ' The time band uses an empty string for none, not a numbered value; Get_11_ServiceCode
        ' treats empty as no band.
        o夜朝_深夜 = ""
        o事業所加算 = "1.なし"
        oサービス提供責任者２級減算 = "1.なし"
        o同一建物居住減算 = "1.なし"
        ' The defaults are set before this check so that every ByRef output is defined even for
        ' other kinds.
        If 11 <> iサービス種類 Then Return
        '------------------------
        '   訪問介護費区分 と その他をセット
        '------------------------
        If InStr(iサービス名称, "乗降") > 0 Then
            o訪問介護費区分 = "2.通院乗降"
        Else
            o訪問介護費区分 = "1.身体・生活"
        End If
        '------------------------
        '   「２人訪問」があるかどうかは、名称に「・２人」で始まる文字列があるだけ（「・２人」だけ）かどうかをチェック
        '------------------------
        If InStr(iサービス名称, "・２人") > 0 Then
            o2人訪問 = "2.あり"
        End If
        '------------------------
        '   「夜朝・深夜」
        '------------------------
        If InStr(iサービス名称, "・夜") > 0 Then
            o夜朝_深夜 = "夜朝"
        ElseIf InStr(iサービス名称, "・深") > 0 Then
            o夜朝_深夜 = "深夜"
        End If
        '------------------------
        '   事業所加算
        '------------------------
        If InStr(iサービス名称, "・Ⅰ") > 0 Then
            o事業所加算 = "2.加算Ⅰ"
        ElseIf InStr(iサービス名称, "・Ⅱ") > 0 Then
            o事業所加算 = "3.加算Ⅱ"
        ElseIf InStr(iサービス名称, "・Ⅲ") > 0 Then
            o事業所加算 = "4.加算Ⅲ"
        End If

        ' Either marker sets the reduction flag, so both wordings read back as the same value.
        If InStr(iサービス名称, "・２級") > 0 OrElse InStr(iサービス名称, "・初任") > 0 Then
            oサービス提供責任者２級減算 = "2.あり"
        End If
        '------------------------
        '   同一建物居住減算
        '------------------------
        If InStr(iサービス名称, "・同") > 0 Then
            o同一建物居住減算 = "2.あり"
        End If

    End Sub
    '========================================================================================
    ' BrironorV4対応追加2015/03/30
    '----------------------------------------------------------------------------------------
    '   機能：訪問介護11のサービスコードを求める
    '   戻値：
    '   備考：
    '========================================================================================
    Public Sub Get_11_ServiceCode(ByVal iサービス開始日時 As Date _
                                    , ByVal i介護内容区分 As String _
                                    , ByVal i既存のサービス名称 As String _
                                    , ByVal i２人訪問区分 As String _
                                    , ByVal i夜朝_深夜 As String _
                                    , ByVal i事業所加算 As String _
                                    , ByVal iサービス提供責任者２級減算 As String _
                                    , ByVal i同一建物居住減算 As String _
                                      , ByRef oMeisyo As String _
                                      , ByRef oCode As String _
                                      , ByRef oMsg As String _
                                      )
        ' All outputs are cleared first, so each early exit leaves oCode and oMeisyo empty with
        ' only oMsg set.
        oCode = ""
        oMeisyo = ""
        oMsg = ""
        If "" = i既存のサービス名称 Then
            oMsg = "既存のサービス名称が未設定"
            Exit Sub
        End If
        '--------------------
        '   「・Ⅰ」or「・Ⅱ」があるか
        '--------------------
        Dim is_Isiki As Boolean
        ' Records whether the existing name already carried an add-on marker. The base wording
        ' differs between names with and without one, and this flag is compared with the requested
        ' add-on to decide whether the base must be converted.
        is_Isiki = (InStr(i既存のサービス名称, "・Ⅰ") > 0 OrElse InStr(i既存のサービス名称, "・Ⅱ") > 0 OrElse InStr(i既存のサービス名称, "・Ⅲ") > 0)

        Dim sample As String = ""
        '--------------------
        '   名称を作る
        '--------------------
        If 2 = fc.ToInt(i介護内容区分, False) Then         '2.通院乗降
            sample = "通院等乗降介助"
        ElseIf 1 = fc.ToInt(i介護内容区分, False) Then     '1.身体・生活
            ' For 身体・生活, the base comes from the existing name through Mid_指定文字直前まで with the ・
            ' delimiter. The old suffix markers are therefore dropped and rebuilt below.
            Dim 追加部分 As String = fc.s文字関係.Mid_指定文字直前まで(i既存のサービス名称, "・")
            ' A value of 2 or more means add-on Ⅰ to Ⅲ is requested. When the request and the
            ' existing name agree (both with or both without an add-on), the base is reused
            ' unchanged.
            If 2 <= fc.ToInt(i事業所加算, False) AndAlso is_Isiki Then                 '事業所加算がある or サービス提供責任者２級減算がある
                sample = 追加部分
            ElseIf 1 >= fc.ToInt(i事業所加算, False) AndAlso Not is_Isiki Then         '事業所加算がない and サービス提供責任者２級減算がない
                sample = 追加部分
            Else                                                                '事業所加算 or サービス提供責任者２級減算　のどちらかがある
                ' Here the existing name had an add-on but none is requested, so short forms are
                ' expanded. Example: base 身生 becomes 身生活 and then 身体生活; base 身体 becomes 身体介護.
                If 1 >= fc.ToInt(i事業所加算, False) Then
                    ' 生 is expanded before 身. Neither replacement text contains the other's
                    ' character, so a combined base expands without double replacement.
                    If InStr(追加部分, "身") > 0 AndAlso InStr(追加部分, "生") > 0 Then '事業所加算がない
                        sample = Replace(Replace(追加部分, "生", "生活"), "身", "身体")
                    Else
                        ' 身体 is tested before 身, so a base already reading 身体 gets 介護 added once.
                        ' When none of the four texts occurs, sample stays empty before the
                        ' suffixes are added.
                        If InStr(追加部分, "身体") > 0 Then
                            sample = Replace(追加部分, "身体", "身体介護")
                        ElseIf InStr(追加部分, "身") > 0 Then
                            sample = Replace(追加部分, "身", "身体介護")
                        ElseIf InStr(追加部分, "生活") > 0 Then
                            sample = Replace(追加部分, "生活", "生活援助")
                        ElseIf InStr(追加部分, "生") > 0 Then
                            sample = Replace(追加部分, "生", "生活援助")
                        End If
                    End If
                Else
                    ' Here an add-on is requested but the existing name had none, so long forms
                    ' are shortened, e.g. 身体介護 to 身体 and 生活援助 to 生活. When neither long form is
                    ' present, it falls back to 身体 to 身 and 生活 to 生.
                    If InStr(追加部分, "身体介護") > 0 Then
                        sample = Replace(追加部分, "身体介護", "身体")
                    ElseIf InStr(追加部分, "生活援助") > 0 Then
                        sample = Replace(追加部分, "生活援助", "生活")
                    Else
                        sample = Replace(Replace(追加部分, "身体", "身"), "生活", "生")
                    End If
                End If
            End If
        Else
            ' Any 介護内容区分 other than 1 or 2 stops here, and the raw value is echoed in the message.
            oMsg = "介護内容区分が不正(" & i介護内容区分 & ")"
            Exit Sub
        End If

        ' Add-on Ⅰ together with the service-manager reduction is rejected before any suffix is
        ' built.
        If 2 = fc.ToInt(iサービス提供責任者２級減算, False) AndAlso 2 = fc.ToInt(i事業所加算, False) Then
            oMsg = "特定事業所加算Ⅰと提供責任者減算の組合せ無し"
            Exit Sub
        End If

        ' Suffixes are appended in a fixed order: the reduction text for the start date, ・同, ・２人,
        ' the time band, then the add-on. This order must match the master names exactly, because
        ' the lookup below uses whole-string equality.
        If 2 = fc.ToInt(iサービス提供責任者２級減算, False) Then sample = sample & "・" & Get訪問介護_サービス提供責任者減算_文字列(iサービス開始日時)
        If 2 = fc.ToInt(i同一建物居住減算, False) Then sample = sample & "・同"
        If 2 = fc.ToInt(i２人訪問区分, False) Then sample = sample & "・２人"
        ' Only the first character of the band is used, so 夜朝 gives ・夜 and 深夜 gives ・深, which are
        ' the markers s_Get_11_プロパティ searches for.
        If "" <> i夜朝_深夜 Then sample = sample & "・" & Mid(i夜朝_深夜, 1, 1)
        If 2 = fc.ToInt(i事業所加算, False) Then sample = sample & "・Ⅰ"
        If 3 = fc.ToInt(i事業所加算, False) Then sample = sample & "・Ⅱ"
        If 4 = fc.ToInt(i事業所加算, False) Then sample = sample & "・Ⅲ"


        Dim key As String

        ' The kind-11 list is fetched for the start date. The first entry whose text from
        ' character 12 equals sample wins, and its first four characters become the code.
        For Each key In Get介護保険マスタList(iサービス開始日時, 11)
            If sample = Mid(key, 12) Then
                oCode = Mid(key, 1, 4)
                oMeisyo = sample
                Exit Sub
            End If
        Next
        ' This is reached only when no entry matched.
        oMsg = "サービスコード取得不可"
    End Sub
    '========================================================================================
    ' BrironorV4対応追加2015/03/30
    '----------------------------------------------------------------------------------------
    '   機能：サービス名称からサービスコードを求める
    '   戻値："" = サービスコードがない
    '   備考：
    '========================================================================================
    Public Function Getサービス名称からサービスコード(ByVal i年月日 As Date _
      , ByVal iサービス種類 As Integer _
      , ByVal iサービス名称 As String _
        ) As String

        ' An empty result means that no entry matched.
        Getサービス名称からサービスコード = ""
        Dim key As String

        Dim list() As String
        list = Get介護保険マスタList(i年月日, iサービス種類)
        ' For kind 13, a name containing 療養 is looked up in the medical visiting-nursing code list
        ' for the date instead of the care-insurance list.
        If iサービス種類 = 13 Then
            If InStr(iサービス名称, "療養") > 0 Then
                list = 国保連サービスコード.get医療訪問看護サービスコードリスト(i年月日)
            End If
        End If

        ' This list has the same layout as the master list: the code is in characters 1 to 4 and
        ' the name starts at character 12. The first exact match is returned.
        For Each key In list
            If Mid(key, 12) = iサービス名称 Then
                Getサービス名称からサービスコード = Mid(key, 1, 4)
                Exit Function
            End If
        Next
        Exit Function
    End Function
    ''' <summary>
    ''' Fills the kind-11 add-on codes by position. It finds the first entry containing 加算, takes
    ''' that entry and the next two, then searches forward for the next 加算 group, and so on. It
    ''' relies on the list keeping these entries in this order.
    ''' </summary>
    Public Sub InitServiceCodeTable_11()

        Dim list() As String
        ' The default Date value is passed here rather than a real service date.
        list = Get介護保険マスタList(CType(Nothing, Date), 11)
        Dim ix As Integer = 0
        ' ix is declared outside the loop, so after Exit For it keeps the index of the matching
        ' entry. If nothing matches, it ends at list.Length.
        For ix = 0 To list.Length - 1
            If InStr(list(ix), "加算") > 0 Then Exit For
        Next
        c月間スケジュール11_訪問介護.Code緊急時訪問介護加算 = Mid(list(ix), 1, 4)

        ' The two entries directly after the found 加算 entry are taken without checking their text.
        ix += 1
        c月間スケジュール11_訪問介護.Code初回加算 = Mid(list(ix), 1, 4)

        ix += 1
        c月間スケジュール11_訪問介護.Code生活機能向上連携加算 = Mid(list(ix), 1, 4)

        ' Steps past the last entry taken, so that the next search starts after it.
        ix += 1
        For ix = ix To list.Length - 1
            If InStr(list(ix), "加算") > 0 Then Exit For
        Next
        c月間スケジュール11_訪問介護.Code処遇改善加算Ⅰ = Mid(list(ix), 1, 4)

        ix += 1
        c月間スケジュール11_訪問介護.Code処遇改善加算Ⅱ = Mid(list(ix), 1, 4)

        ix += 1
        c月間スケジュール11_訪問介護.Code処遇改善加算Ⅲ = Mid(list(ix), 1, 4)

        ix += 1
        For ix = ix To list.Length - 1
            If InStr(list(ix), "加算") > 0 Then Exit For
        Next
        c月間スケジュール11_訪問介護.Code特別地域加算 = Mid(list(ix + 0), 1, 4)

        ix += 1
        For ix = ix To list.Length - 1
            If InStr(list(ix), "加算") > 0 Then Exit For
        Next
        c月間スケジュール11_訪問介護.Code中山間地域事業所加算 = Mid(list(ix + 0), 1, 4)

        ix += 1
        c月間スケジュール11_訪問介護.Code中山間地域利用者加算 = Mid(list(ix + 0), 1, 4)
        ix += 1

    End Sub
    ''' <summary>
    ''' Follows the same pattern as s_Get_11_プロパティ, for bathing kinds 12 and 62.
    ''' </summary>
    Public Sub s_Get_12_62_プロパティ(ByVal iサービス種類 As Integer, ByVal iサービス名称 As String _
                                        , ByRef o介護職員 As String _
                                        , ByRef o清拭_部分浴 As String _
                                        , ByRef o同一建物居住減算 As String _
                                        )
        '------------------------
        '   初期化
        '   「なし」は、「名称に該当文字列が無い場合」ではなく、「名称が生成されていない場合」
        '------------------------
        o清拭_部分浴 = "1.なし"
        o介護職員 = "1.なし"
        o同一建物居住減算 = "1.なし"
        '------------------------
        '   サービス種類による分岐
        '------------------------
        If 12 <> iサービス種類 AndAlso 62 <> iサービス種類 Then Exit Sub
        If InStr(iサービス名称, "・部分浴") > 0 Then
            o清拭_部分浴 = "2.あり"
        End If
        ' ・職員 also matches the longer ・職員のみ used in kind-12 names, so one test covers both
        ' builders.
        If InStr(iサービス名称, "・職員") > 0 Then
            o介護職員 = "2.あり"
        End If
        ' Here the reduction marker is ・同一, which is the form Get_12_ServiceCode and
        ' Get_62_ServiceCode append.
        If InStr(iサービス名称, "・同一") > 0 Then
            o同一建物居住減算 = "2.あり"
        End If
    End Sub
    '========================================================================================
    ' BrironorV4対応追加2015/03/30
    '----------------------------------------------------------------------------------------
    '   機能：訪問入浴12のサービスコードを求める
    '   戻値：
    '   備考：
    '========================================================================================
    Public Sub Get_12_ServiceCode(ByVal iIsSeisiki As Boolean _
                                    , ByVal iIs3staffs As Boolean _
                                    , ByVal is同一建物居住減算 As Boolean _
                                    , ByVal iStartTime As Date _
                                    , ByVal iEndTime As Date _
                                          , ByRef oMeisyo As String _
                                          , ByRef oCode As String _
                                          , ByRef oMsg As String _
                                          )
        oMsg = ""
        oMeisyo = ""
        oCode = ""

        Const header As String = "訪問入浴"
        '------------------------
        '   名称を作る
        '------------------------
        Dim sample As String = header
        ' Markers are appended in the order staff, partial bath, same building. For example, three
        ' staff with a partial bath give 訪問入浴・職員のみ・部分浴.
        If iIs3staffs Then sample = sample & "・職員のみ"
        If iIsSeisiki Then sample = sample & "・部分浴"
        If is同一建物居住減算 Then sample = sample & "・同一"

        Dim key As String

        ' Kind 12 is looked up with the default Date value, not the visit time.
        For Each key In Get介護保険マスタList(CType(Nothing, Date), 12)
            If sample = Mid(key, 12) Then
                oCode = Mid(key, 1, 4)
                oMeisyo = sample
                Exit Sub
            End If
        Next
        oMsg = "サービスコード取得不可"
    End Sub
    ''' <summary>
    ''' Unlike kind 11, the six entries after the first 加算 entry are taken one after another without
    ''' further searching.
    ''' </summary>
    Public Sub InitServiceCodeTable_12()

        Dim list() As String
        list = Get介護保険マスタList(CType(Nothing, Date), 12)
        Dim ix As Integer = 0
        ' As in kind 11, ix keeps the found index after Exit For and ends at list.Length if there
        ' is no match.
        For ix = 0 To list.Length - 1
            If InStr(list(ix), "加算") > 0 Then Exit For
        Next
        c月間スケジュール12_訪問入浴.Codeサービス提供体制強化加算 = Mid(list(ix), 1, 4)

        ix += 1
        c月間スケジュール12_訪問入浴.Code処遇改善加算Ⅰ = Mid(list(ix), 1, 4)

        ix += 1
        c月間スケジュール12_訪問入浴.Code処遇改善加算Ⅱ = Mid(list(ix), 1, 4)

        ix += 1
        c月間スケジュール12_訪問入浴.Code処遇改善加算Ⅲ = Mid(list(ix), 1, 4)

        ix += 1
        c月間スケジュール12_訪問入浴.Code特別地域加算 = Mid(list(ix), 1, 4)

        ix += 1
        c月間スケジュール12_訪問入浴.Code中山間地域事業所加算 = Mid(list(ix), 1, 4)

        ix += 1
        c月間スケジュール12_訪問入浴.Code中山間地域利用者加算 = Mid(list(ix), 1, 4)
        ix += 1

    End Sub
    '========================================================================================
    ' BrironorV4対応追加2015/03/30
    '----------------------------------------------------------------------------------------
    '   機能：予防訪問入浴62のサービスコードを求める
    '   戻値：
    '   備考：
    '========================================================================================
    Public Sub Get_62_ServiceCode(ByVal iIsSeisiki As Boolean _
                                    , ByVal iIs2staffs As Boolean _
                                    , ByVal is同一建物居住減算 As Boolean _
                                    , ByVal iStartTime As Date _
                                    , ByVal iEndTime As Date _
                                          , ByRef oMeisyo As String _
                                          , ByRef oCode As String _
                                          , ByRef oMsg As String _
                                          )
        oMsg = ""
        oMeisyo = ""
        oCode = ""

        '------------------------
        '   名称を作る
        '------------------------
        Dim sample As String = "予防訪問入浴"
        ' Kind 62 uses ・職員 where kind 12 uses ・職員のみ. For example, a two-staff visit alone gives
        ' 予防訪問入浴・職員.
        If iIs2staffs Then sample = sample & "・職員"
        If iIsSeisiki Then sample = sample & "・部分浴"
        If is同一建物居住減算 Then sample = sample & "・同一"

        Dim key As String

        For Each key In Get介護保険マスタList(CType(Nothing, Date), 62)
            If sample = Mid(key, 12) Then
                oCode = Mid(key, 1, 4)
                oMeisyo = sample
                Exit Sub
            End If
        Next
        oMsg = "サービスコード取得不可"
    End Sub
    ''' <summary>
    ''' Uses the same positional layout as InitServiceCodeTable_12, writing into the kind-62 holder.
    ''' </summary>
    Public Sub InitServiceCodeTable_62()

        Dim list() As String
        list = Get介護保険マスタList(CType(Nothing, Date), 62)
        Dim ix As Integer = 0
        For ix = 0 To list.Length - 1
            If InStr(list(ix), "加算") > 0 Then Exit For
        Next
        c月間スケジュール62_予防訪問入浴.Codeサービス提供体制強化加算 = Mid(list(ix), 1, 4)

        ix += 1
        c月間スケジュール62_予防訪問入浴.Code処遇改善加算Ⅰ = Mid(list(ix), 1, 4)

        ix += 1
        c月間スケジュール62_予防訪問入浴.Code処遇改善加算Ⅱ = Mid(list(ix), 1, 4)

        ix += 1
        c月間スケジュール62_予防訪問入浴.Code処遇改善加算Ⅲ = Mid(list(ix), 1, 4)

        ix += 1
        c月間スケジュール62_予防訪問入浴.Code特別地域加算 = Mid(list(ix), 1, 4)

        ix += 1
        c月間スケジュール62_予防訪問入浴.Code中山間地域事業所加算 = Mid(list(ix), 1, 4)

        ix += 1
        c月間スケジュール62_予防訪問入浴.Code中山間地域利用者加算 = Mid(list(ix), 1, 4)
        ix += 1

    End Sub
    '========================================================================================
    ' BrironorV4対応追加2015/03/30
    '----------------------------------------------------------------------------------------
    '   機能：定期巡回用の訪問看護13のサービスコードを求める
    '   戻値：
    '   備考：
    '========================================================================================
    Public Sub Get_13_ServiceCode_定期巡回専用(ByVal is訪問看護特別指示減算 As Boolean _
                                    , ByVal iHiwariNissu As Integer _
                                    , ByVal iYokaigodo As String _
                                    , ByVal is准看護師 As Boolean _
                                          , ByRef oMeisyo As String _
                                          , ByRef oCode As String _
                                          , ByRef oMsg As String _
                                    , ByVal jjV2_詳細_訪問看護_施設区分 As String _
                                    , ByVal is訪問看護_施設区分_定期巡回 As Boolean _
                                          )
        oMeisyo = ""
        oCode = ""
        oMsg = ""

        ' Base name for the periodic-rounds variant. The special-instruction reduction replaces it
        ' entirely and skips every check and suffix below.
        Dim sample As String = "定期巡回訪看"
        If is訪問看護特別指示減算 Then
            sample = "訪問看護特別指示減算"
        Else
            Dim shisetsu_kubun As String = jjV2_詳細_訪問看護_施設区分
            ' 施設区分 must convert to 1 or 2; otherwise no name is built.
            If 1 <> fc.ToInt(shisetsu_kubun, False) AndAlso 2 <> fc.ToInt(shisetsu_kubun, False) Then
                oMsg = "事業所情報の施設区分が未設定"
                Exit Sub
            End If
            '------------------------
            '   事業所情報の 定期巡回 と 訪問看護区分が 一致しない場合
            '------------------------
            If Not is訪問看護_施設区分_定期巡回 Then
                oMsg = "定期巡回・随時対応型訪問介護看護事業所の施設区分が未設定"
                Exit Sub
            End If

            ' Suffix order is ・准１, then ・介５ (only for the exact text 要介護５), then ・日割 whenever
            ' mAdo.isNullInt does not report iHiwariNissu as null. The day count itself is not
            ' part of the name.
            If is准看護師 Then sample = sample & "・准１"
            If "要介護５" = iYokaigodo Then sample = sample & "・介５"
            If Not mAdo.isNullInt(iHiwariNissu) Then sample = sample & "・日割"
        End If

        Dim key As String

        ' Kind 13 is looked up with the default Date value.
        For Each key In Get介護保険マスタList(CType(Nothing, Date), 13)
            If sample = Mid(key, 12) Then
                oCode = Mid(key, 1, 4)
                oMeisyo = sample
                Exit Sub
            End If
        Next
        oMsg = "サービスコード取得不可"
    End Sub
    ''' <summary>
    ''' Reads kind-13/63 names into flags. For other kinds the outputs stay at 1.なし, and 夜朝_深夜 stays
    ''' empty.
    ''' </summary>
    Public Sub s_Get_13_63_プロパティ(ByVal iサービス種類 As Integer, ByVal iサービス名称 As String _
                                        , ByRef o准看護士 As String _
                                        , ByRef o三回以上 As String _
                                        , ByRef o同一建物居住減算 As String _
                                        , ByRef o夜朝_深夜 As String _
                                        , ByRef o複１ As String _
                                        , ByRef o複２ As String _
                                        , ByRef o長時間 As String _
                                        )
        '------------------------
        '   初期化
        '   「なし」は、「名称に該当文字列が無い場合」ではなく、「名称が生成されていない場合」
        '------------------------
        o准看護士 = "1.なし"
        o三回以上 = "1.なし"
        o同一建物居住減算 = "1.なし"
        o夜朝_深夜 = ""
        o複１ = "1.なし"
        o複２ = "1.なし"
        o長時間 = "1.なし"
        '------------------------
        '   サービス種類による分岐
        '------------------------
        If 13 <> iサービス種類 AndAlso 63 <> iサービス種類 Then Exit Sub

        '------------------------
        '   「准看護士」があるかどうかは、その名称に「准」のひとつの漢字が存在すればある
        '   13: "定期巡回訪問・随時対応型訪問介護看護", "訪問看護費(Ｉ)１(事業実施地域)", "訪問看護費(II)１(事業実施地域)"
        '   63: "予防訪問看護", "予防訪問看護管理療養費"
        '------------------------
        If InStr(iサービス名称, "・准") > 0 Then
            o准看護士 = "2.あり"
        End If
        '------------------------
        '   「１日に指定訪問看護を行う回数が３回以上の場合」があるかは、その名称に「２超」があればある
        '   13: "定期巡回訪問・随時対応型訪問介護看護", "訪問看護費(Ｉ)１(事業実施地域)", "訪問看護費(II)１(事業実施地域)"
        '   63: "予防訪問看護", "予防訪問看護管理療養費"
        '------------------------
        If InStr(iサービス名称, "・２超") > 0 Then
            o三回以上 = "2.あり"
        End If
        '------------------------
        '   「同一建物居住の減算」があるかどうかは、その名称に「同」の漢字が存在すればある
        '   13: "定期巡回訪問・随時対応型訪問介護看護", "訪問看護費(Ｉ)１(事業実施地域)", "訪問看護費(II)１(事業実施地域)"
        '   63: "予防訪問看護", "予防訪問看護管理療養費"
        '------------------------
        If InStr(iサービス名称, "・同") > 0 Then
            o同一建物居住減算 = "2.あり"
        End If
        '------------------------
        '   「夜朝・深夜」
        '   13: "定期巡回訪問・随時対応型訪問介護看護", "訪問看護費(Ｉ)１(事業実施地域)", "訪問看護費(II)１(事業実施地域)"
        '   63: "予防訪問看護", "予防訪問看護管理療養費"
        '------------------------
        If InStr(iサービス名称, "・夜") > 0 Then
            o夜朝_深夜 = "夜朝"
        End If
        ' This is a separate If, not an ElseIf, so a name containing both ・夜 and ・深 ends as 深夜,
        ' unlike the kind-11 reader.
        If InStr(iサービス名称, "・深") > 0 Then
            o夜朝_深夜 = "深夜"
        End If

        ' ・複１ and ・複２ are tested independently, matching the two alternatives Get_13_ServiceCode
        ' can append.
        If InStr(iサービス名称, "・複１") > 0 Then
            o複１ = "2.あり"
        End If

        If InStr(iサービス名称, "・複２") > 0 Then
            o複２ = "2.あり"
        End If

        ' ・長 is the marker that Get_13_ServiceCode appends last, for visits of 90 minutes or more.
        If InStr(iサービス名称, "・長") > 0 Then
            o長時間 = "2.あり"
        End If
    End Sub
    '========================================================================================
    ' BrironorV4対応追加2015/03/30
    '----------------------------------------------------------------------------------------
    '   機能：訪問看護13のサービスコードを求める
    '   戻値：
    '   備考：
    '------------------------
    '   「同一建物居住の減算」があるかどうかは、その名称に「同」の漢字が存在すればある
    '   13: "定期巡回訪問・随時対応型訪問介護看護", "訪問看護費(Ｉ)１(事業実施地域)", "訪問看護費(II)１(事業実施地域)"
    '   63: "予防訪問看護", "予防訪問看護管理療養費"
    '------------------------
    '========================================================================================
    Public Sub Get_13_ServiceCode(ByVal iSikakusya As String _
        , ByVal iStartTime As Date _
        , ByVal iEndTime As Date _
        , ByVal iIsKinkyuKasan As Boolean _
        , ByVal iIs2staffs As Boolean _
        , ByVal iIs2staff_30min As Boolean _
        , ByVal iIs90分以上のサービス As Boolean _
        , ByVal iIs同一建物居住減算 As Boolean _
        , ByVal iIs一日で２回超 As Boolean _
              , ByRef oMeisyo As String _
              , ByRef oCode As String _
              , ByRef oMsg As String _
    , ByVal jjV2_詳細_訪問看護_施設区分 As String _
              )

        ' Outputs are cleared so that early exits leave only oMsg set.
        oMeisyo = ""
        oCode = ""
        oMsg = ""

        Dim shisetsu_kubun As String = jjV2_詳細_訪問看護_施設区分
        ' Validation runs in this order: facility kind 1 or 2, then a 資格者区分 prefix of 00, 01 or
        ' 02, then prefix 02 only with facility kind 1.
        If 1 <> fc.ToInt(shisetsu_kubun, False) AndAlso 2 <> fc.ToInt(shisetsu_kubun, False) Then
            oMsg = "事業所情報の施設区分が未設定です"
            Exit Sub
        End If
        '------------------------
        '   当処理は定期巡回用ではない
        '------------------------
        If Mid(iSikakusya, 1, 2) <> "00" AndAlso
           Mid(iSikakusya, 1, 2) <> "01" AndAlso
           Mid(iSikakusya, 1, 2) <> "02" Then
            oMsg = "資格者区分を選択してください"
            Exit Sub
        End If
        ' Prefix 02 is accepted only when the facility kind converts to 1.
        If 1 <> fc.ToInt(shisetsu_kubun, False) AndAlso Mid(iSikakusya, 1, 2) = "02" Then
            oMsg = "指定訪問看護ステーションのみ、資格者区分の「02.理学／作業療法士」を選択できます"
            Exit Sub
        End If
        '------------------------
        '   名称を作る
        '------------------------
        Dim sample As String = "訪看"
        ' The facility kind picks 訪看Ⅰ or 訪看Ⅱ.
        If 1 = fc.ToInt(shisetsu_kubun, False) Then
            sample = sample & "Ⅰ"
        ElseIf 2 = fc.ToInt(shisetsu_kubun, False) Then
            sample = sample & "Ⅱ"
        End If
        '------------------------
        '   時間分数
        '------------------------
        Dim yasou_shinyasou As String = ""
        ' The start time is compared as text against HH:mm literals, so the order matches clock
        ' order only for zero-padded times. 18:00–22:00 and 06:00–08:00 give ・夜, 22:00–24:00 and
        ' 00:00–06:00 give ・深, and 08:00–18:00 gives nothing. The emergency add-on suppresses the
        ' band.
        Dim 開始時刻 As String = fc.d日付関係.時間HM(iStartTime, False)
        If "18:00" <= 開始時刻 AndAlso fc.d日付関係.時間HM(iStartTime, False) < "22:00" Then
            If Not iIsKinkyuKasan Then yasou_shinyasou = "・夜"
        ElseIf "06:00" <= 開始時刻 AndAlso fc.d日付関係.時間HM(iStartTime, False) < "08:00" Then
            If Not iIsKinkyuKasan Then yasou_shinyasou = "・夜"
        ElseIf "22:00" <= 開始時刻 AndAlso fc.d日付関係.時間HM(iStartTime, False) < "24:00" Then
            If Not iIsKinkyuKasan Then yasou_shinyasou = "・深"
        ElseIf "00:00" <= 開始時刻 AndAlso fc.d日付関係.時間HM(iStartTime, False) < "06:00" Then
            If Not iIsKinkyuKasan Then yasou_shinyasou = "・深"
        End If

        '------------------------
        '   90分以上の区分
        '   ★簡単言えば２人訪問があれば 30～60分、90分未満　までがある
        '   それ以外の場合は、２０～６０分と６０～９０分ではない　の2区分があるだけ
        '------------------------
        Dim tyoujikan As String = ""
        ' min is the duration for kind 13 from Get時間分数_未満か以上. It drives the time digit, the 長
        ' marker and the 複 choice.
        Dim min As Integer = Get時間分数_未満か以上(13, iStartTime, iEndTime)
        ' Facility kind 1 with 資格者区分 converting to 2 uses the fixed digit ５ and may add ・２超. This
        ' branch skips the duration bands, ・准 and ・長.
        If 1 = fc.ToInt(shisetsu_kubun, False) AndAlso 2 = fc.ToInt(iSikakusya, False) Then
            sample = sample & "５"
            If iIs一日で２回超 Then sample = sample & "・２超"
        Else
            Dim jikan区分 As String() = {"１", "２", "３", "４"}
            ' Minute bands are: under 20 gives １, under 30 gives ２, under 60 gives ３, and under 90
            ' or flagged 90-plus gives ４. For example, 45 minutes at facility kind 1 gives 訪看Ⅰ３,
            ' while 100 minutes without the flag is rejected.
            If min < 20 Then
                sample = sample & jikan区分(0)
            ElseIf min < 30 Then
                sample = sample & jikan区分(1)
            ElseIf min < 60 Then
                sample = sample & jikan区分(2)
            ElseIf min < 90 OrElse iIs90分以上のサービス Then
                sample = sample & jikan区分(3)
            Else
                oMsg = "指定可能な時間数は９０分未満です"
                Exit Sub
            End If
            '--------------------
            '  "准看護士"は、看護師じゃない場合につく
            '--------------------
            If 1 = fc.ToInt(iSikakusya, False) Then
                sample = sample & "・" & "准"
            End If
            '--------------------
            '   「長時間」  ※ただし、「同一資格者で90分以上のサービスをした場合」つける。
            '--------------------
            If iIs90分以上のサービス Then
                ' 長 needs both the flag and a measured duration of at least 90 minutes. It is held
                ' in tyoujikan and appended at the very end.
                If 90 <= min Then
                    tyoujikan = "・長"
                End If
            End If
        End If
        '------------------------
        '   「同一建物居住の減算」があるかどうかは、その名称に「同」の漢字が存在すればある
        '------------------------
        If iIs同一建物居住減算 Then sample = sample & "・同"
        '------------------------
        '   「夜朝・深夜」
        '------------------------
        sample = sample & yasou_shinyasou
        '------------------------
        '   複数の事業所
        '   ☆項目名について: 当関数を使用しているのが13のとき(＝初回訪問および定期訪問<定期巡回用>ではない)だけなので、
        '   　定期巡回　を示す　複1←→複2　　としても、複数の事業所を示す　複1←→複2　としても問題はない
        '------------------------
        If iIs2staffs Then
            ' Visits under 30 minutes always get "・複１". From 30 minutes on, iIs2staff_30min
            ' chooses between "・複１" and "・複２".
            If min < 30 Then        ' 30分未満の場合
                '------------------------
                '   30分(以下)用の複数の事業所
                '------------------------
                sample = sample & "・複１"
            Else                    ' 30分(以上)の場合
                If iIs2staff_30min Then
                    '------------------------
                    '   30分用の複数の事業所
                    '------------------------
                    sample = sample & "・複１"
                Else
                    '------------------------
                    '   30分以上用の複数の事業所
                    '------------------------
                    sample = sample & "・複２"
                End If
            End If
        End If

        ' Worked example: facility kind 2, 資格者区分 01, start 19:00, 45 minutes, same building, no
        ' emergency add-on, and two staff without the 30-minute flag give 訪看Ⅱ３・准・同・夜・複２.
        sample = sample & tyoujikan
        '------------------------
        '   照合
        '------------------------
        Dim key As String
        ' Unlike the periodic-rounds builder, this fetches the list for the visit start time.
        For Each key In Get介護保険マスタList(iStartTime, 13)
            If sample = Mid(key, 12) Then
                oCode = Mid(key, 1, 4)
                oMeisyo = sample
                Exit Sub
            End If
        Next
        oMsg = "サービスコード取得不可"
    End Sub
End Module
