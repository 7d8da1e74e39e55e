' Builds the service-code lookups for medical home nursing (03) and for periodic-visit/on-demand
' home care and nursing (76), and resolves a single 76 code from care parameters.
' InitServiceCodeTable_03 takes two code lists from providers: the H26 list fills a dictionary
' keyed by its first comma field, and the H24 list is read row by row into fixed code fields on
' c月間スケジュール13_訪問看護. InitServiceCodeTable_76 does the same positional reading from the master list
' into c月間スケジュール76_定期巡回随時訪問介護看護. Get_76_ServiceCode builds a name string from its inputs and looks
' it up in the master list chosen by iStartTime. Because fields are filled by row position, each
' Init routine only gives correct codes if its list rows are in exactly the order the assignments
' expect.
Partial Module Ver4対応_サービスコード

    ''' <summary>03医療サービスコードテーブル作成</summary>
    Public Sub InitServiceCodeTable_03()
        Dim i As Integer
        Dim tbl As String()

        ' Two list providers are used: the H24 list supplies the positional codes below, while the
        ' H26 list only feeds the dictionary.
        Dim ClassServiceCode As New サービスコードProviderH24医療訪問看護
        国保連サービスコード.V4_ServiceCodeTable_03_H24 = ClassServiceCode.createServiceCodeList

        Dim ClassServiceCode2 As New サービスコードProviderH26医療訪問看護
        国保連サービスコード.V4_ServiceCodeTable_03_H26 = ClassServiceCode2.createServiceCodeList

        国保連サービスコード.dictServiceCodeTable_03医療 = New Generic.Dictionary(Of String, String())
        Dim sLine As String
        Dim vLine As String()
        ' Each line is split on commas and stored whole under its first field; Dictionary.Add
        ' throws on a repeated first field, so the H26 list must have unique keys, and the
        ' dictionary is replaced on every call.
        For Each sLine In 国保連サービスコード.V4_ServiceCodeTable_03_H26
            vLine = Split(sLine, ",")
            国保連サービスコード.dictServiceCodeTable_03医療.Add(vLine(0), vLine)
        Next


        ' From here codes are taken strictly by row index, so inserting or removing a row in the
        ' H24 list shifts every later field; too few rows throws IndexOutOfRangeException.
        tbl = 国保連サービスコード.V4_ServiceCodeTable_03_H24
        i = 0
        ' Mid(..., 1, 4) keeps the first four characters of the row, so a row starting "ABCD,"
        ' yields "ABCD"; every field in both Init routines is read this way.
        c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅰ正看３ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅰ正看４ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_基本療養費ⅠＰＴ等３ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_基本療養費ⅠＰＴ等４ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅰ准看３ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅰ准看４ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅱ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅱ正看３ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅱ正看４ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_基本療養費ⅡＰＴ等３ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_基本療養費ⅡＰＴ等４ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅱ准看３ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅱ准看４ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅰがん看 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅰ褥瘡看 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅱがん看 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅱ褥瘡看 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅲ正看 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_基本療養費ⅢＰＴ等 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ正看３_30分未満 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ正看３_30分以上 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ正看４_30分未満 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ正看４_30分以上 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅠＯＴ３_30分未満 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅠＯＴ３_30分以上 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅠＯＴ４_30分未満 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅠＯＴ４_30分以上 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ准看３_30分未満 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ准看３_30分以上 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ准看４_30分未満 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ准看４_30分以上 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅱ正看 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅡＯＴ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ正看３_30分未満 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ正看３_30分以上 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ正看４_30分未満 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ正看４_30分以上 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅢＯＴ３_30分未満 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅢＯＴ３_30分以上 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅢＯＴ４_30分未満 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅢＯＴ４_30分以上 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ准看３_30分未満 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ准看３_30分以上 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ准看４_30分未満 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ准看４_30分以上 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅳ正看 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅣＯＴ = Mid(tbl(i), 1, 4)
        i = i + 1


        ' Rescans from row 0 for the first row whose text contains "加算", so the addition block is
        ' found wherever it starts, regardless of how many basic-fee rows came before; if no row
        ' matches, i ends at tbl.Length and the next read throws.
        For i = 0 To tbl.Length - 1
            If (0 < InStr(tbl(i), "加算")) Then
                Exit For
            End If
        Next


        ' From the first "加算" row the fields are read consecutively, including the 療養費 rows
        ' further down, so their order in the list must match this sequence exactly.
        c月間スケジュール13_訪問看護.Code医療_難病複数回訪問加算２ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_難病複数回訪問加算３ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_延長時間加算１ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_延長時間加算２ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_延長時間加算３ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_延長時間加算４ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_延長時間加算５ = Mid(tbl(i), 1, 4)
        i = i + 1

        c月間スケジュール13_訪問看護.Code医療_緊急訪問看護加算 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_長時間訪問看護加算 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_乳幼児加算 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_幼児加算 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_複数名訪問看護加算看 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_複数名訪問看護加算准看 = Mid(tbl(i), 1, 4)
        i = i + 1

        c月間スケジュール13_訪問看護.Code医療_複数名訪問看護加算補助者 = Mid(tbl(i), 1, 4)
        i = i + 1

        c月間スケジュール13_訪問看護.Code医療_複数名訪問看護加算精神福祉士 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_複数名訪問看護加算ＰＴ等 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_複数名訪問看護加算ＯＴ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_夜間早朝訪問看護加算 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_深夜訪問看護加算 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_特別地域訪問看護加算 = Mid(tbl(i), 1, 4)
        i = i + 1
        ' These rows keep being read purely by position, so they need not contain "加算"; they only
        ' have to follow the preceding additions in this order.
        c月間スケジュール13_訪問看護.Code医療_訪問看護管理療養費１ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_訪問看護管理療養費２ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_２４時間対応体制加算 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_２４時間連絡体制加算 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_特別管理加算 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_特別管理加算高 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_退院時共同指導加算１ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_退院時共同指導加算２ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_特別管理指導加算１ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_特別管理指導加算２ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_退院支援指導加算 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_在宅患者連携指導加算 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール13_訪問看護.Code医療_在宅患者緊急時カンファレンス加算 = Mid(tbl(i), 1, 4)
        i = i + 1

        c月間スケジュール13_訪問看護.Code医療_訪問看護情報提供療養費 = Mid(tbl(i), 1, 4)
        i = i + 1

        c月間スケジュール13_訪問看護.Code医療_訪問看護ターミナルケア療養費 = Mid(tbl(i), 1, 4)
        i = i + 1
    End Sub

    '要介護度		事業所															摘要
    '訪問看護費	訪問看護費	日付	週間	○○月間	=６月＋週間	訪問看護費	訪問看護費	日付	週間	○○月間	訪問介護費	訪問介護費	日付	週間	○○月間	＝介護支援費	～					回数	時間	所定単位数	計算	日割	調整	端数処理	単位数

    ''' <summary>
    ''' (76)定期巡回・随時対応型訪問介護看護
    ''' </summary>
    Public Sub Get_76_ServiceCode(i訪問介護看護費区分 As String, _
                        ByVal iサービス種別 As en.定期巡回随時訪問介護看護サービス種別, _
                        ByVal iYokaigodo As String, _
                        ByVal i資格者区分 As String, _
                        ByVal iHiwariNissu As Integer, _
                        ByVal iStartTime As Date, _
                        ByVal iEndTime As Date, _
                        ByRef oMeisyo As String, _
                        ByRef oCode As String, _
                        ByRef oMsg As String)


        Dim FIND_MEISYO_PREFIX As String
        ' Outputs are cleared first, so every early exit leaves oCode and oMeisyo empty with only
        ' oMsg possibly set.
        oMeisyo = ""
        oCode = ""
        oMsg = ""
        Dim colMeisyo As String
        Dim sLine As String

        '略称名　-----------------------------------
        FIND_MEISYO_PREFIX = "定期巡回随時"

        ' Except for 初期加算, the fee category must convert through fc.ToInt to 1, 2 or 3; anything
        ' else sets a message and returns with no code.
        If iサービス種別 <> en.定期巡回随時訪問介護看護サービス種別.初期加算 Then
            If (1 = fc.ToInt(i訪問介護看護費区分, False) OrElse 2 = fc.ToInt(i訪問介護看護費区分, False)) Then
            ElseIf (3 = fc.ToInt(i訪問介護看護費区分, False)) Then
            Else
                oMsg = "訪問介護看護費区分が未指定"
                Exit Sub
            End If
        End If

        ' 初期加算 uses a fixed name and jumps straight to the search, skipping care-level,
        ' qualification and 日割 parts.
        If iサービス種別 = en.定期巡回随時訪問介護看護サービス種別.初期加算 Then
            FIND_MEISYO_PREFIX = "定期巡回初期加算"
            GoTo Codeの検索へ
        End If
        ' The name here is "定期巡回通所利用減算", then "２" for category 2 or "１" otherwise (category 1 or
        ' 3), then the care-level digit; e.g. category 2 with 要介護３ gives "定期巡回通所利用減算２３".
        If (iサービス種別 = en.定期巡回随時訪問介護看護サービス種別.通所利用減算) Then
            Dim YobiMeisyo As String
            YobiMeisyo = "１"
            If (2 = fc.ToInt(i訪問介護看護費区分, False)) Then YobiMeisyo = "２"
            FIND_MEISYO_PREFIX = "定期巡回通所利用減算" & YobiMeisyo
            Select Case iYokaigodo
                Case "要介護１", "要介護２", "要介護３", "要介護４", "要介護５"
                    ' Mid with start Len(iYokaigodo) takes only the last character, the full-width
                    ' digit of the care level.
                    FIND_MEISYO_PREFIX = FIND_MEISYO_PREFIX & Mid(iYokaigodo, Len(iYokaigodo))
                Case Else
                    oMsg = "要介護度が不正(" & iYokaigodo & ")"
                    Exit Sub
            End Select
        Else
            '要介護度略記
            Dim YobiShikaku As String
            YobiShikaku = ""
            ' Categories 1 and 2 append "Ⅰ１" or "Ⅰ２", category 3 appends "Ⅱ"; a qualification of 1
            ' adds "・准看" only under category 2.
            If ((1 = fc.ToInt(i訪問介護看護費区分, False)) OrElse (2 = fc.ToInt(i訪問介護看護費区分, False))) Then
                FIND_MEISYO_PREFIX = FIND_MEISYO_PREFIX & "Ⅰ"
                If (2 = fc.ToInt(i訪問介護看護費区分, False)) Then
                    FIND_MEISYO_PREFIX = FIND_MEISYO_PREFIX & "２"
                    If 1 = fc.ToInt(i資格者区分, False) Then
                        YobiShikaku = "・准看"
                    End If
                Else
                    FIND_MEISYO_PREFIX = FIND_MEISYO_PREFIX & "１"
                End If
            ElseIf (3 = fc.ToInt(i訪問介護看護費区分, False)) Then
                FIND_MEISYO_PREFIX = FIND_MEISYO_PREFIX & "Ⅱ"
            Else
                oMsg = "施設区分が未定義"
                Exit Sub
            End If
            Select Case iYokaigodo
                Case "要介護１", "要介護２", "要介護３", "要介護４", "要介護５"
                    FIND_MEISYO_PREFIX = FIND_MEISYO_PREFIX & Mid(iYokaigodo, Len(iYokaigodo))
                Case Else
                    oMsg = "要介護度が不正(" & iYokaigodo & ")"
                    Exit Sub
            End Select
            ' The qualification suffix goes after the care-level digit, so category 2,
            ' qualification 1 and 要介護４ give "定期巡回随時Ⅰ２４・准看".
            FIND_MEISYO_PREFIX = FIND_MEISYO_PREFIX & YobiShikaku
            ' "・日割" is appended whenever mAdo.isNullInt reports the day count as not null, so the
            ' previous example becomes "定期巡回随時Ⅰ２４・准看・日割".
            If mAdo.isNullInt(iHiwariNissu) = False Then
                FIND_MEISYO_PREFIX = FIND_MEISYO_PREFIX & "・日割"
            End If
        End If

Codeの検索へ:

        ' 6月追加------------------------------------------------

        For Each sLine In Get介護保険マスタList(iStartTime, 76)
            ' Each master row's name is taken from character 12 onward and must equal the built
            ' name exactly, not just start with it; the code is the row's first four characters.
            colMeisyo = Mid(sLine, 12)
            If FIND_MEISYO_PREFIX = colMeisyo Then
                oCode = Mid(sLine, 1, 4)
                oMeisyo = FIND_MEISYO_PREFIX
                Exit Sub
            End If
        Next
        ' Reached only when no row's name matches, leaving oCode and oMeisyo empty.
        oMsg = "サービスコード取得不可"
        Exit Sub
    End Sub



    ''' <summary>
    ''' 月間スケジュール76・定期巡回・随時対応型訪問介護看護サービスコード
    ''' </summary>
    Public Sub InitServiceCodeTable_76()

        ' The master list is requested with the default Date value, so which rows it contains
        ' depends on how Get介護保険マスタList treats that date.
        Dim tbl As String() = Get介護保険マスタList(CType(Nothing, Date), 76)

        Dim i As Integer = 0
        ' As in the 03 table, the first row containing "加算" marks where positional reading starts;
        ' with no match, i ends at tbl.Length and the next read throws.
        For i = 0 To tbl.Length - 1
            If (0 < InStr(tbl(i), "加算")) Then
                Exit For
            End If
        Next

        c月間スケジュール76_定期巡回随時訪問介護看護.Code緊急時訪問看護加算 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール76_定期巡回随時訪問介護看護.Code特別管理加算Ⅰ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール76_定期巡回随時訪問介護看護.Code特別管理加算Ⅱ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール76_定期巡回随時訪問介護看護.Code初期加算 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール76_定期巡回随時訪問介護看護.Code退院時共同指導加算 = Mid(tbl(i), 1, 4)
        i = i + 1

        ' The 通所利用減算 rows are read as two blocks of five, one row per care level 1 to 5 within
        ' each block, so they must sit in that order.
        c月間スケジュール76_定期巡回随時訪問介護看護.Code通所利用減算１１ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール76_定期巡回随時訪問介護看護.Code通所利用減算１２ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール76_定期巡回随時訪問介護看護.Code通所利用減算１３ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール76_定期巡回随時訪問介護看護.Code通所利用減算１４ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール76_定期巡回随時訪問介護看護.Code通所利用減算１５ = Mid(tbl(i), 1, 4)
        i = i + 1

        c月間スケジュール76_定期巡回随時訪問介護看護.Code通所利用減算２１ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール76_定期巡回随時訪問介護看護.Code通所利用減算２２ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール76_定期巡回随時訪問介護看護.Code通所利用減算２３ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール76_定期巡回随時訪問介護看護.Code通所利用減算２４ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール76_定期巡回随時訪問介護看護.Code通所利用減算２５ = Mid(tbl(i), 1, 4)
        i = i + 1

        c月間スケジュール76_定期巡回随時訪問介護看護.Codeターミナルケア加算 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール76_定期巡回随時訪問介護看護.Codeサービス提供体制加算Ⅰ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール76_定期巡回随時訪問介護看護.Codeサービス提供体制加算Ⅱ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール76_定期巡回随時訪問介護看護.Codeサービス提供体制加算Ⅲ = Mid(tbl(i), 1, 4)
        i = i + 1


        c月間スケジュール76_定期巡回随時訪問介護看護.Code処遇改善加算Ⅰ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール76_定期巡回随時訪問介護看護.Code処遇改善加算Ⅱ = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール76_定期巡回随時訪問介護看護.Code処遇改善加算Ⅲ = Mid(tbl(i), 1, 4)
        i = i + 1

        'リスト上、市町村独自加算１は特別地域加算に上書きされているので注意
        'リスト上、市町村独自加算２以降は中山間地域加算１に上書きされているので注意。
        'よって実質仮に最大１０あったとした場合、
        '定期１・通所１・随時１、定期２・通所２・・・・定期9・通所9・随時9
        'となっているので　[１＋３＊１０]　と検索する　時間の前後関係はない。

        c月間スケジュール76_定期巡回随時訪問介護看護.Code市町村独自加算１ = Mid(tbl(i), 1, 4)
        ' Each 市町村独自加算 field takes one row and then skips the next, so the ten fields consume
        ' twenty rows, alternating read and skipped.
        i = i + 1
        i = i + 1
        c月間スケジュール76_定期巡回随時訪問介護看護.Code市町村独自加算２ = Mid(tbl(i), 1, 4)
        i = i + 1
        i = i + 1
        c月間スケジュール76_定期巡回随時訪問介護看護.Code市町村独自加算３ = Mid(tbl(i), 1, 4)
        i = i + 1
        i = i + 1
        c月間スケジュール76_定期巡回随時訪問介護看護.Code市町村独自加算４ = Mid(tbl(i), 1, 4)
        i = i + 1
        i = i + 1
        c月間スケジュール76_定期巡回随時訪問介護看護.Code市町村独自加算５ = Mid(tbl(i), 1, 4)
        i = i + 1
        i = i + 1
        c月間スケジュール76_定期巡回随時訪問介護看護.Code市町村独自加算６ = Mid(tbl(i), 1, 4)
        i = i + 1
        i = i + 1
        c月間スケジュール76_定期巡回随時訪問介護看護.Code市町村独自加算７ = Mid(tbl(i), 1, 4)
        i = i + 1
        i = i + 1
        c月間スケジュール76_定期巡回随時訪問介護看護.Code市町村独自加算８ = Mid(tbl(i), 1, 4)
        i = i + 1
        i = i + 1
        c月間スケジュール76_定期巡回随時訪問介護看護.Code市町村独自加算９ = Mid(tbl(i), 1, 4)
        i = i + 1
        i = i + 1
        c月間スケジュール76_定期巡回随時訪問介護看護.Code市町村独自加算１０ = Mid(tbl(i), 1, 4)
        i = i + 1
        i = i + 1

        ' After the last skip, i is twenty rows past where 市町村独自加算１ was read, and the special-area
        ' rows must start exactly there.
        c月間スケジュール76_定期巡回随時訪問介護看護.Code特別地域訪問看護加算 = Mid(tbl(i), 1, 4)
        i = i + 1

        ' Each regional addition is expected to be followed directly by its 日割 row, so these six
        ' fields read three consecutive pairs.
        c月間スケジュール76_定期巡回随時訪問介護看護.Code特別地域訪問看護加算日割 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール76_定期巡回随時訪問介護看護.Code中山間事業所加算 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール76_定期巡回随時訪問介護看護.Code中山間事業所加算日割 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール76_定期巡回随時訪問介護看護.Code中山間地域利用者加算 = Mid(tbl(i), 1, 4)
        i = i + 1
        c月間スケジュール76_定期巡回随時訪問介護看護.Code中山間地域利用者加算日割 = Mid(tbl(i), 1, 4)
        i = i + 1
    End Sub

End Module
