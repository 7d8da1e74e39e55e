' Looks up and derives long-term-care service codes, names and unit counts from fixed-layout
' master table lines, in which characters 1–4 hold the 4-character code, characters 6–10 the unit
' count and character 12 onward the service name. Callers pass 6-character codes: the first two
' digits pick the service type and therefore the table, and the rest is matched against the row
' code. The shared lookup GetKaigoMasterNameAndTanniSu feeds the type-73 surcharge routine and the
' home-help code conversion. The other routines scan the V4 tables of 国保連サービスコード directly. For
' home help they parse time lengths out of the service name to get minutes or to build candidate
' code lists.
Partial Module Ver4対応_サービスコード


    Public m国保連マスタ_V4 As 国保連サービスコード

    ''' <summary>
    ''' Reads the type-specific list in 介護保険マスタList and stops at the first row whose code matches.
    ''' The outputs are assigned only on a match, so on a miss or a missing list they keep whatever
    ''' the caller passed in.
    ''' </summary>
    Public Sub GetKaigoMasterNameAndTanniSu(ByVal iDate As Date, ByVal iCode6Keta As String, ByRef oMeisyo As String, ByRef oTanniSu As Integer)

        ' For "112345", kaigoTyp is 11 and code is "2345". Non-numeric prefixes go through
        ' fc.ToInt.
        Dim kaigoTyp As Integer = fc.ToInt(Mid(iCode6Keta, 1, 2))
        Dim code As String = Mid(iCode6Keta, 3)

        ' Unknown types have no list, and the routine returns before touching the outputs.
        If Ver5平成24年4月度対応_サービスコード表.介護保険マスタList(kaigoTyp) Is Nothing Then Exit Sub
        Dim line As String
        For Each line In Ver5平成24年4月度対応_サービスコード表.介護保険マスタList(kaigoTyp)
            If code = Mid(line, 1, 4) Then
                Dim meisyo As String = Mid(line, 12)
                ' For types 11 and 61, when the target date is on or after 2014-04-01, the "・２級"
                ' label in the name is rewritten to "・初任". Earlier dates keep the master wording.
                If kaigoTyp = 11 Or
                    kaigoTyp = 61 Then
                    Dim tD As New DateTime(2014, 4, 1)
                    If tD <= iDate Then
                        '  ２級　→　初任者とする。  2014/4/1　～
                        meisyo = Replace(meisyo, "・２級", "・初任")
                    End If
                End If
                oMeisyo = meisyo
                ' Units are the five characters starting at position 6 of the row.
                oTanniSu = fc.ToInt(Mid(line, 6, 5))
                Exit For
            End If
        Next
    End Sub

    '--------------------------------------------------------------------------------
    Public Sub GetKaigoMasterNameAndTanniSu_日割対応(ByVal 適用日 As DateTime, ByVal code6keta As String, ByVal iHiwariNissu As Integer, ByRef oMeisyo As String, ByRef oTanniSu As Integer)

        ' The outputs are reset first, unlike in GetKaigoMasterNameAndTanniSu, so a miss or an
        ' unsupported type returns "" and 0.
        oMeisyo = ""
        oTanniSu = 0

        Dim kaigoTyp As Integer
        Dim code As String

        ' Type 61 uses the default table. Types 65, 66, 71, 73 and 75 swap in their own V4 table,
        ' and any other type exits with the reset outputs.
        Dim serviceTab() As String = 国保連サービスコード.V4_ServiceCodeTable_61

        kaigoTyp = fc.ToInt(Mid(code6keta, 1, 2))
        code = Mid(code6keta, 3)

        If kaigoTyp = 65 Then
            serviceTab = 国保連サービスコード.V4_ServiceCodeTable_65
        ElseIf kaigoTyp = 66 Then
            serviceTab = 国保連サービスコード.V4_ServiceCodeTable_66
        ElseIf kaigoTyp = 71 Then
            serviceTab = 国保連サービスコード.V4_ServiceCodeTable_71
        ElseIf kaigoTyp = 73 Then
            serviceTab = 国保連サービスコード.V4_ServiceCodeTable_73
        ElseIf kaigoTyp = 75 Then
            serviceTab = 国保連サービスコード.V4_ServiceCodeTable_75
        ElseIf kaigoTyp <> 61 Then
            Exit Sub
        End If
        Dim line As String
        For Each line In serviceTab
            If code = Mid(line, 1, 4) Then
                ' When a day count is supplied, it scales the per-day units, e.g. a row of 00500
                ' with iHiwariNissu = 3 gives 1500. Otherwise the row's units are returned as they
                ' are.
                If mAdo.isNullInt(iHiwariNissu) = False Then
                    If 0 = InStr(line, "日割") Then
                    End If
                    oTanniSu = fc.ToInt(Mid(line, 6, 5)) * iHiwariNissu
                Else
                    oTanniSu = fc.ToInt(Mid(line, 6, 5))
                End If
                oMeisyo = Mid(line, 12)
                Exit For
            End If
        Next
    End Sub


    ''' <summary>
    ''' Extends the plain lookup with a municipal surcharge chosen by whether the surcharge text
    ''' contains Ⅰ, Ⅱ or Ⅲ, tested in that order.
    ''' </summary>
    Public Sub GetKaigoMasterNameAndTanniSu_73(ByVal i適用日 As DateTime, ByVal iCode6keta As String, ByRef oMeisyo As String, ByRef oTanniSu As Integer, ByVal jjV2_詳細_小規模多機能_市町村加算 As String)
        Dim tSyou As Integer = 0

        ' The lookup may leave oMeisyo unchanged on a miss, so the non-empty test below relies on
        ' what the caller passed in.
        GetKaigoMasterNameAndTanniSu(i適用日, iCode6keta, oMeisyo, oTanniSu)

        If "" <> oMeisyo Then
            ' Select Case 0 against InStr means the branch runs only when the name does not
            ' contain "加算". Rows that are themselves add-ons get no surcharge.
            Select Case 0
                Case InStr(oMeisyo, "加算")
                    ' Names marked "・日割" are per-day rows and get 16/25/33 units. Others get the
                    ' monthly 500/750/1000. Surcharge text with none of the three numerals adds 0.
                    If 0 < InStr(oMeisyo, "・日割") Then
                        If 0 < InStr(jjV2_詳細_小規模多機能_市町村加算, "Ⅰ") Then
                            tSyou = 16
                        ElseIf 0 < InStr(jjV2_詳細_小規模多機能_市町村加算, "Ⅱ") Then
                            tSyou = 25
                        ElseIf 0 < InStr(jjV2_詳細_小規模多機能_市町村加算, "Ⅲ") Then
                            tSyou = 33
                        End If
                    Else

                        If 0 < InStr(jjV2_詳細_小規模多機能_市町村加算, "Ⅰ") Then
                            tSyou = 500
                        ElseIf 0 < InStr(jjV2_詳細_小規模多機能_市町村加算, "Ⅱ") Then
                            tSyou = 750
                        ElseIf 0 < InStr(jjV2_詳細_小規模多機能_市町村加算, "Ⅲ") Then
                            tSyou = 1000
                        End If
                    End If

                    oTanniSu = oTanniSu + tSyou
            End Select
        End If
    End Sub


    ''' <summary>
    ''' Converts an old type-11 code to the code whose name carries the requested special-office
    ''' add-on, matching on the full name in V4_ServiceCodeTable_11.
    ''' </summary>
    Public Function Get_11_新サービスコード(ByVal i対象年月日 As Date, ByVal i旧コード As String, ByVal i特定事業所加算 As String) As String
        Dim oM As String = ""
        Dim oT As Integer = 0
        Call GetKaigoMasterNameAndTanniSu(i対象年月日, "11" & i旧コード, oM, oT)

        ' Any existing add-on marker is stripped first, so the name can be re-labelled with the
        ' new tier.
        oM = Replace(Replace(Replace(oM, "・事Ⅰ", ""), "・事Ⅱ", ""), "・事Ⅲ", "")

        If "" <> i特定事業所加算 Then
            ' Only the last character of the add-on text is kept. For example, a name "X・３級・事Ⅲ"
            ' with add-on "…Ⅱ" becomes "X・３級・事Ⅱ" and then, by the rule below, "X・事Ⅱ".
            i特定事業所加算 = Mid(i特定事業所加算, Len(i特定事業所加算))
            oM = oM & "・事" & i特定事業所加算
            If "Ⅰ" = i特定事業所加算 Or
                "Ⅱ" = i特定事業所加算 Then
                oM = Replace(oM, "・３級", "")
            End If
        End If

        Dim line As String
        ' The match must be exact on the whole name field. When no row matches, including when the
        ' first lookup found nothing, the old code is returned.
        For Each line In 国保連サービスコード.V4_ServiceCodeTable_11
            If oM = Mid(line, 12) Then
                Return Mid(line, 1, 4)
            End If
        Next
        Return i旧コード
    End Function

    '#Region "訪問介護"

    Public Sub GetKaigoMasterNameAndTanniSu_訪問介護専用(ByVal code As String, ByVal kaisiDateTime As DateTime, ByVal syuryoDateTime As DateTime, ByRef oMeisyo As String, ByRef oTanniSu As Integer)
        ' Type-11 lookup where a table unit count of 0 means the units are computed from the visit
        ' length instead of being read from the row.
        oMeisyo = ""
        oTanniSu = 0

        Dim serviceTab() As String = 国保連サービスコード.V4_ServiceCodeTable_11
        Dim intInt As Integer = 0

        Dim totalMin As Integer = 0
        Dim i As Integer
        Dim rng As Integer
        Dim fin As Integer
        rng = 0
        fin = UBound(serviceTab)
        For i = rng To fin

            ' The caller passes a 6-character code, and only characters 3 onward are compared with
            ' the row code.
            If (Mid(code, 3)) = Mid(serviceTab(i), 1, 4) Then
                intInt = fc.ToInt(Mid(serviceTab(i), 6, 5))

                ' Computation happens only when both times are present and the row's units are 0.
                ' In every other case the table value is returned.
                If Not (mAdo.isNullDate(kaisiDateTime) Or mAdo.isNullDate(syuryoDateTime)) Then
                    If intInt = 0 Then
                        ' Minutes are rounded up to a multiple of 30. The base is 584 for 90
                        ' minutes plus 83 per further 30 minutes, e.g. 95 minutes → 120 → 584 + 83
                        ' = 667.
                        totalMin = CInt(Fix((DateDiff(DateInterval.Minute, kaisiDateTime, syuryoDateTime) + 29) / 30)) * 30
                        '２人身体介護（初任者２人の時）
                        intInt = 584 + ((totalMin - 90) / 30) * 83
                        ' Modifiers apply in a fixed order: ３級 at 70%, then ×2 for two staff, then
                        ' time band, then add-on tier. Each Fix(x + 0.5) rounds half up, e.g. 667
                        ' × 0.7 = 466.9 → 467.
                        If (0 < InStr(serviceTab(i), "・３級")) Then
                            intInt = Fix(intInt * 70 / 100 + 0.5)
                        End If
                        If 0 < InStr(serviceTab(i), "・２人") Then
                            intInt = intInt * 2
                        End If


                        ' Early-morning/evening rows get +25% and late-night rows +50%. A name has
                        ' at most one of these.
                        If (0 < InStr(serviceTab(i), "・夜朝")) Then
                            intInt = Fix(intInt * 125 / 100 + 0.5)
                        ElseIf (0 < InStr(serviceTab(i), "・深夜")) Then
                            intInt = Fix(intInt * 150 / 100 + 0.5)
                        End If

                        ' Tier Ⅰ adds 20%. Tiers Ⅱ and Ⅲ both add 10%.
                        If (0 < InStr(serviceTab(i), "・事Ⅰ")) Then
                            intInt = Fix(intInt * 120 / 100 + 0.5)
                        ElseIf (0 < InStr(serviceTab(i), "・事Ⅱ")) Then
                            intInt = Fix(intInt * 110 / 100 + 0.5)
                        ElseIf (0 < InStr(serviceTab(i), "・事Ⅲ")) Then
                            intInt = Fix(intInt * 110 / 100 + 0.5)
                        End If
                    End If
                End If
                ' The name and units come from the first row with a matching code, and the loop
                ' stops there.
                oTanniSu = intInt
                oMeisyo = Mid(serviceTab(i), 12)
                Exit For
            End If
        Next
    End Sub


    ' 訪問介護 サービス時間（「身体○生活○」）
    Public Sub GetKaigoMaster_11_ServiceJikan(ByVal iCode As String, ByVal iKaisiDateTime As Date, ByVal iSyuryoDateTime As Date, ByRef oSintaiJikan As Integer, ByRef oSeikatuJikan As Integer, ByRef oJokoJikan As Integer)
        ' Splits a home-help row into body-care, daily-living and transport-assist minutes. All
        ' three stay 0 when no row matches.
        oSintaiJikan = 0
        oSeikatuJikan = 0
        oJokoJikan = 0

        Dim serviceTab() As String = 国保連サービスコード.V4_ServiceCodeTable_11
        Dim Iti As Integer

        Dim totalMin As Long
        Dim rng As Integer
        Dim fin As Integer
        rng = 0
        fin = UBound(serviceTab)
        For Iti = rng To fin
            If Mid(iCode, 3) = Mid(serviceTab(Iti), 1, 4) Then
                ' Any row mentioning "乗" counts as a fixed 30-minute transport assist, and no time
                ' parsing is done.
                If (0 < InStr(serviceTab(Iti), "乗")) Then
                    oJokoJikan = 30
                ElseIf (0 < fc.ToInt(Mid(serviceTab(Iti), 6, 5))) Or mAdo.isNullDate(iKaisiDateTime) Then
                    Dim work As String
                    ' Only the text after the last comma in the row is parsed. With no comma,
                    ' InStrRev gives 0 and the whole row is used.
                    work = Mid(serviceTab(Iti), InStrRev(serviceTab(Iti), ",") + 1)
                    If (0 < InStr(work, "身体介護")) Then
                        ' The name forms are tried in order: "身体介護N", "生活援助N", "生活N", "身体N"
                        ' optionally followed by "生N", and "身N生N". For example, "身体２生１" gives 60
                        ' body-care and 30 daily-living minutes.
                        oSintaiJikan = fc.ToInt(StrConv(Mid(work, 5, 1), vbNarrow)) * 30
                    ElseIf (0 < InStr(work, "生活援助")) Then
                        oSeikatuJikan = fc.ToInt(StrConv(Mid(work, 5, 1), vbNarrow)) * 30

                    ElseIf "生活" = Mid(work, 1, 2) Then

                        oSeikatuJikan = fc.ToInt(StrConv(Mid(work, 3, 1), vbNarrow)) * 30

                    ElseIf "身体" = Mid(work, 1, 2) Then
                        oSintaiJikan = fc.ToInt(StrConv(Mid(work, 3, 1), vbNarrow)) * 30
                        If "生" = Mid(work, 4, 1) Then
                            oSeikatuJikan = fc.ToInt(StrConv(Mid(work, 6, 1), vbNarrow)) * 30
                        End If
                    ElseIf "身" = Mid(work, 1, 1) Then
                        oSintaiJikan = fc.ToInt(StrConv(Mid(work, 2, 1), vbNarrow)) * 30
                        oSeikatuJikan = fc.ToInt(StrConv(Mid(work, 4, 1), vbNarrow)) * 30
                    End If
                Else
                    ' サービス内容
                    Dim work As String
                    ' A zero-unit row with a start time has its length taken from the actual
                    ' visit. Only the daily-living part is read from the name, at position 6 or 4.
                    work = Mid(serviceTab(Iti), InStrRev(serviceTab(Iti), ",") + 1)
                    If "生活" = Mid(work, 4, 2) Then
                        oSeikatuJikan = fc.ToInt(StrConv(Mid(work, 6, 1), vbNarrow)) * 30
                    ElseIf "生" = Mid(work, 3, 1) Then
                        oSeikatuJikan = fc.ToInt(StrConv(Mid(work, 4, 1), vbNarrow)) * 30
                    End If

                    ' The visit length is rounded up to 30-minute steps, e.g. 9:00–15:10 is 370
                    ' minutes → 13 steps → 390.
                    totalMin = CInt(Fix((DateDiff(DateInterval.Minute, iKaisiDateTime, iSyuryoDateTime) + 29) / 30))
                    totalMin = totalMin * 30

                    ' Body care is capped at 270 minutes when daily-living time exists, and the
                    ' rest becomes daily-living time. For example, 390 total with 60 daily-living
                    ' gives 270 body-care and 120 daily-living.
                    If oSeikatuJikan > 0 And (totalMin - oSeikatuJikan) > 270 Then '	270分 超えない
                        oSintaiJikan = 270
                        oSeikatuJikan = totalMin - oSintaiJikan
                    Else
                        oSintaiJikan = totalMin - oSeikatuJikan
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' 訪問介護 サービス内容に対応したサービスコード一覧　（旧）
    ''' </summary>
    ''' <param name="iKaigoNaiyo">サービス内容コード</param>
    ''' <param name="iCode">サービスコード</param>
    ''' <param name="iIs2staffs">身体ロ（身体介護+生活援助）の２人訪問のフラグ</param>
    ''' <param name="iIs3kyu">初任者フラグ</param>
    ''' <param name="iJigyosyoKasan">特定事業所加算( "", "Ⅰ" "Ⅱ" "Ⅲ"　等）</param>
    ''' <param name="iStartTime">開始時刻</param>
    ''' <param name="iEndTime">終了時刻</param>
    ''' <param name="oSelect">iCode に一致した項目の位置（該当なしは -1）</param>
    Public Sub Get_11_ServiceCodeList(ByVal iKaigoNaiyo As String, ByVal iCode As String, ByVal iIs2staffs As Boolean, ByVal iIs3kyu As Boolean, ByVal iJigyosyoKasan As String _
                                                                    , ByVal iStartTime As Date _
                                                                    , ByVal iEndTime As Date _
                                                                    , ByRef oMeisyo() As String _
                                                                    , ByRef oCode() As String, ByRef oSelect As Integer _
                                                                    , ByRef oMsg As String)

        ' Empty arrays and -1 are set first, so every early exit returns no candidates and no
        ' selection, only oMsg.
        ReDim oMeisyo(-1)
        ReDim oCode(-1)
        oSelect = -1    ' 選択項目なしを表す "-1"　を設定する
        oMsg = ""

        '#Region "チェック"
        If Not (Mid(iKaigoNaiyo, 1, 1) = "1" Or Mid(iKaigoNaiyo, 1, 1) = "2") Then
            ' The first character of the content code must be 1 (body/daily-living care) or 2
            ' (transport assist).
            oMsg = "サービス区分（「身体生活」か「通院乗降」）を選択してください"
            Exit Sub
        End If

        '  時間チェック  -------------------------------------
        Dim totalMin As Integer = 30 * CInt(Fix((DateDiff(DateInterval.Minute, iStartTime, iEndTime) + 29) / 30))
        '#Region "乗降介助のマスタ表示にはサービス時間は不要"
        If Not (Mid(iKaigoNaiyo, 1, 1) = "2") Then
            ' Times are rejected only when the start is not before the end. Then the message names
            ' the missing time, or reports an equal pair or a rounded length outside 0–900
            ' minutes.
            If iStartTime >= iEndTime Then
                If mAdo.isNullDate(iStartTime) Then
                    oMsg = "開始時間を指定してください"
                ElseIf mAdo.isNullDate(iEndTime) Then
                    oMsg = "終了時間を指定してください"
                ElseIf iStartTime = iEndTime Or totalMin > 900 Or totalMin < 0 Then
                    oMsg = "開始時間と終了時間が矛盾しています"
                End If
            End If

            If "" <> oMsg Then
                Exit Sub
            End If
        End If
        '------------------------------------------   
        Dim work24 As String = ""   '−−−　サービス基本コード検索用　−−−−−−
        Dim work3kyu As String = ""
        Dim work2staffs As String = ""
        Dim w生活 As String = ""
        Dim workJigyosyoKasan As String = ""
        Dim work6逓減 As String = ""
        Dim workSpace As String = "　"

        '#Region "事業所加算"
        '#Region "事業所加算名称取得"
        If 1 <= fc.ToInt(iJigyosyoKasan) And fc.ToInt(iJigyosyoKasan) <= 4 Then
            If fc.ToInt(iJigyosyoKasan) = 2 Then
                workJigyosyoKasan = "・事Ⅰ"
            ElseIf fc.ToInt(iJigyosyoKasan) = 3 Then
                workJigyosyoKasan = "・事Ⅱ"
            ElseIf fc.ToInt(iJigyosyoKasan) = 4 Then
                workJigyosyoKasan = "・事Ⅲ"
            End If
        Else
            oMsg = "特定事業所加算を選択してください"
            Exit Sub
        End If

        '#Region "3級フラグ"
        If iIs3kyu Then           ' 3級
            work3kyu = "・３級"
        End If


        If iIs2staffs Then   ' ２人訪問
            work2staffs = "・２人"
        End If



        '#Region "時間帯"
        Dim w開始時刻 As String = fc.d日付関係.時間HM(iStartTime)
        If (w開始時刻 >= "06:00" And w開始時刻 < "08:00") Then
        ElseIf (w開始時刻 >= "18:00" And w開始時刻 < "22:00") Then
        Else
            GoTo skip1
        End If
        '#Region "夜朝"
        w生活 = "・夜朝"
        GoTo end1
skip1:

        If (w開始時刻 >= "22:00" And w開始時刻 < "24:00") Then
        ElseIf (w開始時刻 >= "00:00" And w開始時刻 < "06:00") Then
        Else
            GoTo end1
        End If
        '#Region "深夜"
        w生活 = "・深夜"

end1:

        '#End Region

        Dim n項目数 As Integer
        '------------------------------------------         
        If 2 = fc.ToInt(iKaigoNaiyo) Then   '-----------乗降介助-----------------
            ' For transport assist, the exact expected name is built from the markers, and the
            ' first row whose name starts with it becomes the only candidate.
            ReDim oMeisyo(0)
            oMeisyo(0) = "通院等乗降介助" & work3kyu & w生活 & workJigyosyoKasan
            Dim len3 As Integer = Len(oMeisyo(0))
            Dim serviceTab() As String = 国保連サービスコード.V4_ServiceCodeTable_11
            Dim rng As Integer
            Dim fin As Integer
            Dim i As Integer
            Dim nn As String
            rng = 0
            fin = UBound(serviceTab)
            For i = rng To fin
                nn = serviceTab(i)
                If oMeisyo(0) = Mid(nn, 12, len3) Then
                    ReDim oCode(0)
                    oCode(0) = Mid(nn, 1, 4)
                    If iCode = oCode(0) Then
                        oSelect = 0     '------------- 選択状態にする
                    End If
                    Exit Sub
                End If

            Next


        Else   '---------------------------------------
            ' Rows are sorted into three groups: exact-length fits (Ⅰ), shorter or band-mismatched
            ' rows (Ⅱ), and unwanted ３級 rows (Ⅲ). The output lists the groups in that order.
            Dim listⅠ As New List(Of String)
            Dim listⅡ As New List(Of String)
            Dim listⅢ As New List(Of String)
            Dim serviceTab() As String = 国保連サービスコード.V4_ServiceCodeTable_11
            Dim rng As Integer
            Dim fin As Integer
            Dim nn As String
            Dim sintai_kaigo As Integer
            Dim seikatu_enjyo As Integer
            Dim work118 As String
            Dim iti As Integer

            rng = 0
            fin = UBound(serviceTab)
            For iti = rng To fin
                nn = serviceTab(iti)
                ' The add-on filter is strict both ways: with no add-on, any "・事" row is dropped,
                ' and with an add-on only rows carrying that marker stay.
                If ("" = workJigyosyoKasan) And (0 < InStr(nn, "・事")) Then
                    Continue For
                End If
                If ("" <> workJigyosyoKasan) And (0 = InStr(nn, workJigyosyoKasan)) Then
                    Continue For
                End If

                ' ３級 rows are required when the flag is set. Without the flag they are kept but
                ' pushed to group Ⅲ.
                If ("" <> work3kyu) And (0 = InStr(nn, "・３級")) Then
                    Continue For
                End If

                ' The two-staff marker must match the flag exactly.
                If ("" = work2staffs) And (0 < InStr(nn, "・２人")) Then
                    Continue For
                End If
                If ("" <> work2staffs) And (0 = InStr(nn, "・２人")) Then
                    Continue For
                End If

                ' Without a band, 夜朝 and 深夜 rows are dropped, and a 夜朝 request drops 深夜 rows. A 深夜
                ' request keeps 夜朝 rows, which then fall into group Ⅱ.
                If ("" = w生活) And (0 < InStr(nn, "・夜朝")) Then
                    Continue For
                End If
                If ("" = w生活) And (0 < InStr(nn, "・深夜")) Then
                    Continue For
                End If
                If ("・夜朝" = w生活) And (0 < InStr(nn, "・深夜")) Then
                    Continue For
                End If

                ' Minutes are parsed from the name as in GetKaigoMaster_11_ServiceJikan. Rows
                ' whose name fits none of the forms are skipped.
                sintai_kaigo = 0
                seikatu_enjyo = 0
                work118 = Mid(nn, 12)
                If 0 < InStr(work118, "身体介護") Then
                    sintai_kaigo = fc.ToInt(StrConv(Mid(work118, 5, 1), vbNarrow)) * 30   ' 身体介護
                ElseIf 0 < InStr(work118, "生活援助") Then
                    seikatu_enjyo = fc.ToInt(StrConv(Mid(work118, 5, 1), vbNarrow)) * 30   ' 生活援助
                ElseIf "生活" = Mid(work118, 1, 2) Then
                    seikatu_enjyo = fc.ToInt(StrConv(Mid(work118, 3, 1), vbNarrow)) * 30   ' 生活援助
                ElseIf "身体" = Mid(work118, 1, 2) Then
                    sintai_kaigo = fc.ToInt(StrConv(Mid(work118, 3, 1), vbNarrow)) * 30   ' 身体介護
                    If "生" = Mid(work118, 4, 1) Then
                        seikatu_enjyo = fc.ToInt(StrConv(Mid(work118, 6, 1), vbNarrow)) * 30   ' 生活援助
                    End If
                ElseIf "身" = Mid(work118, 1, 1) Then
                    sintai_kaigo = fc.ToInt(StrConv(Mid(work118, 2, 1), vbNarrow)) * 30   ' 身体介護
                    seikatu_enjyo = fc.ToInt(StrConv(Mid(work118, 4, 1), vbNarrow)) * 30   ' 生活援助
                Else
                    Continue For
                End If
                ' rng is reused here as the row's total minutes. The For bounds were fixed when
                ' the loop started, so this does not change the iteration.
                rng = sintai_kaigo + seikatu_enjyo
                ' Rows longer than the rounded visit are dropped. For a 60-minute visit, "身体介護２"
                ' (60) goes to group Ⅰ, "身体介護１" (30) to group Ⅱ, and "身体介護３" (90) is dropped.
                If totalMin < rng Then : Continue For
                ElseIf totalMin = rng Then
                    If ("" = work3kyu) And (0 < InStr(nn, "・３級")) Then
                        listⅢ.Add(nn)
                    ElseIf "" <> w生活 AndAlso 0 = InStr(nn, w生活) Then
                        listⅡ.Add(nn)
                    Else
                        listⅠ.Add(nn)
                    End If
                Else
                    If ("" = work3kyu) And (0 < InStr(nn, "・３級")) Then
                        listⅢ.Add(nn)
                    Else
                        listⅡ.Add(nn)
                    End If
                End If

            Next


            ' The count minus one is the upper bound for ReDim, so three empty groups produce
            ' zero-length arrays.
            n項目数 = listⅠ.Count + listⅡ.Count + listⅢ.Count - 1
            ReDim oCode(n項目数)
            ReDim oMeisyo(UBound(oCode))

            ' Codes and names are copied group by group with offsets. If iCode appears more than
            ' once, oSelect ends on its last position.
            For iti = 0 To listⅠ.Count - 1
                oCode(iti) = Mid(listⅠ.Item(iti), 1, 4)
                oMeisyo(iti) = Mid(listⅠ.Item(iti), 12)
                If iCode = oCode(iti) Then
                    oSelect = iti     '------------- 選択状態にする
                End If
            Next
            For iti = 0 To listⅡ.Count - 1
                oCode(iti + listⅠ.Count) = Mid(listⅡ.Item(iti), 1, 4)
                oMeisyo(iti + listⅠ.Count) = Mid(listⅡ.Item(iti), 12)
                If iCode = oCode(iti + listⅠ.Count) Then
                    oSelect = iti + listⅠ.Count     '------------- 選択状態にする
                End If
            Next

            For iti = 0 To listⅢ.Count - 1
                oCode(iti + listⅠ.Count + listⅡ.Count) = Mid(listⅢ.Item(iti), 1, 4)
                oMeisyo(iti + listⅠ.Count + listⅡ.Count) = Mid(listⅢ.Item(iti), 12)
                If iCode = oCode(iti + listⅠ.Count + listⅡ.Count) Then
                    oSelect = iti + listⅠ.Count + listⅡ.Count     '------------- 選択状態にする
                End If
            Next

        End If
    End Sub
    '#End Region

End Module
