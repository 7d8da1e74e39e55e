' Builds the list of home-visit care (kind 11) service codes that fit one visit, using the
' care-insurance master rows valid on the start date, and returns parallel name and code arrays
' plus the index to preselect. Input checks run first and stop with a message in oMsg. The request
' flags then become name suffixes that each master row must carry or must lack.
' Transport-assistance requests take a short path that matches row names directly; all other
' requests parse minute ranges out of each row name, drop rows the visit length cannot meet, and
' split the rest into best-fit and other candidates, which are stored in the shared g訪問介護_候補リスト,
' sorted, copied out and selected by code or by a rebuilt name.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Module Ver4対応_サービスコード


    ''' <summary>
    ''' All outputs are ByRef and are reset before any check, so an early Return leaves empty
    ''' arrays, oSelect at -1 and only oMsg set. Each master row is read as a code in characters 1
    ''' to 4 and a name from character 12 on.
    ''' </summary>
    Public Sub Get_11_ServiceCodeList(ByVal iKaigoNaiyo As String, ByVal iCode As String, ByVal iIs2staffs As Boolean, _
                             ByVal iJigyosyoKasan As String, _
                             ByVal isサービス提供責任者減算 As Boolean, ByVal is同一建物居住減算 As Boolean, _
                             ByVal i日中の身体介護20分未満体制 As String, ByVal is緊急時訪問介護加算 As Boolean, ByVal iStartTime As Date, ByVal iEndTime As Date, _
                             ByRef oMeisyo() As String, ByRef oCode() As String, ByRef oSelect As Integer, ByRef oMsg As String)


        ' Master rows of kind 11 valid at iStartTime; every filter below works on the text of
        ' these rows.
        Dim strWork() As String = Get介護保険マスタList(iStartTime, 11)
        Dim i As Integer, strWork1 As String
        Dim strData As String

        ' マスタと比較する前編
        ReDim oMeisyo(-1)
        ReDim oCode(-1)
        oSelect = -1
        oMsg = ""

        Dim Select1() As String, strSel1 As String, 初期選択 As Integer

        ' Only the first character of iKaigoNaiyo is tested; "1" is the body/daily-life path and
        ' "2" the transport-assistance path.
        If Mid(iKaigoNaiyo, 1, 1) <> "1" And Mid(iKaigoNaiyo, 1, 1) <> "2" Then
            oMsg = "サービス区分（「身体生活」か「通院乗降」）を選択してください"
            Return
        End If

        ' Rounds the visit length up to a multiple of 30 minutes, e.g. 45 minutes gives
        ' (45+29)\30*30 = 60 and 30 stays 30; used for the range check here and later as the
        ' length pure body-care rows are measured against.
        Dim intTimeSpan30分単位 As Integer = (DateDiff(DateInterval.Minute, iStartTime, iEndTime) + 29) \ 30 * 30

        ' 時間が入力されている（通院乗降以外）---------------------------------

        If Mid(iKaigoNaiyo, 1, 1) <> "2" Then

            ' Times are checked only outside transport assistance, and the chained Else If means
            ' only the first failing test sets oMsg.
            If mAdo.isNullDate(iStartTime) Then oMsg = "開始時間を指定してください" _
            Else If mAdo.isNullDate(iEndTime) Then oMsg = "終了時間を指定してください" _
            Else If (iStartTime = iEndTime) OrElse (intTimeSpan30分単位 > 900) OrElse (intTimeSpan30分単位 < 0) Then oMsg = "開始時間と終了時間が矛盾しています"
            If "" <> oMsg Then
                Return
            End If
        End If

        strWork1 = ""


        Dim str同一建物居住減算 As String = ""
        Dim str緊急時 As String = ""
        Dim str2人援助 As String = ""
        Dim str深夜 As String = ""
        Dim str日中の身体介護 As String = "　"

        ' 4/01新規 2/2未満の身体介護加算体制減額(身体生活のみ)
        str日中の身体介護 = ""
        ' True only when the parameter parses to 2; in daytime it is required for the 身０ rows.
        Dim is日中の身体介護20分未満体制加算 As Boolean = (2 = fc.ToInt(i日中の身体介護20分未満体制, False))

        ' The special office addition must be 1 to 4; 1 adds no suffix, while 2, 3 and 4 map to
        ' ・Ⅰ, ・Ⅱ and ・Ⅲ, which rows must then contain.
        If (1 <= fc.ToInt(iJigyosyoKasan, False) And fc.ToInt(iJigyosyoKasan, False) <= 4) = False Then
            oMsg = "特定事業所加算を選択してください"
            Return
        End If

        If fc.ToInt(iJigyosyoKasan, False) = 2 Then str日中の身体介護 = "・Ⅰ"
        If fc.ToInt(iJigyosyoKasan, False) = 3 Then str日中の身体介護 = "・Ⅱ"
        If fc.ToInt(iJigyosyoKasan, False) = 4 Then str日中の身体介護 = "・Ⅲ"

        ' When set, rows must contain this reduction suffix for the start date; when empty, rows
        ' containing it are rejected.
        If isサービス提供責任者減算 Then
            strSel1 = "・" & Get訪問介護_サービス提供責任者減算_文字列(iStartTime)
        Else
            strSel1 = ""
        End If


        If is同一建物居住減算 Then str同一建物居住減算 = "・同"
        If iIs2staffs Then str2人援助 = "・２人"


        ' The time-of-day band comes from the start time alone, compared as "HH:MM" text, e.g.
        ' 07:30 gives ・夜, 23:10 or 05:00 gives ・深, and 08:00 to 17:59 gives no band.
        Dim str開始時刻 As String = fc.d日付関係.時間HM(iStartTime, False)
        If ("06:00" <= str開始時刻 AndAlso str開始時刻 < "08:00") OrElse ("18:00" <= str開始時刻 AndAlso str開始時刻 < "22:00") Then
            str深夜 = "・夜"
        ElseIf ("22:00" <= str開始時刻 AndAlso str開始時刻 < "24:00") OrElse ("00:00" <= str開始時刻 AndAlso str開始時刻 < "06:00") Then
            str深夜 = "・深"
        End If

        '通院乗降
        If 2 = fc.ToInt(iKaigoNaiyo, False) Then
            ' Bands ordered from highest down; starting the loop at 初期選択 offers the visit's own
            ' band and every lower one, e.g. an evening start tries ・夜 then no band, a daytime
            ' start only no band.
            Select1 = New String() {"・深", "・夜", ""}
            初期選択 = 0    '深夜(*1)
            If Select1(1) = str深夜 Then
                初期選択 = 1
            ElseIf Select1(2) = str深夜 Then
                初期選択 = 2
            End If

            ReDim oMeisyo(-1)
            ReDim oCode(UBound(oMeisyo))

            For i = 初期選択 To Select1.Length - 1

                ' Expected name for this band; a row matches when its name from character 12
                ' begins with this text.
                strWork1 = "通院等乗降介助" & strSel1 & str同一建物居住減算 & Select1(i) & str日中の身体介護

                For Each strKyotaku In strWork
                    strData = strKyotaku
                    If strWork1 = Mid(strData, 12, Len(strWork1)) Then

                        ' A prefix match alone would also accept rows with extra suffixes, so
                        ' these checks reject rows whose reduction, same-building or band flags
                        ' differ from the request.
                        If "" = strSel1 AndAlso 0 < InStr(strData, "・" & Get訪問介護_サービス提供責任者減算_文字列(iStartTime)) Then Continue For
                        If "" <> strSel1 AndAlso 0 = InStr(strData, "・" & Get訪問介護_サービス提供責任者減算_文字列(iStartTime)) Then Continue For

                        If "" = str同一建物居住減算 AndAlso 0 < InStr(strData, "・同") Then Continue For
                        If "" <> str同一建物居住減算 AndAlso 0 = InStr(strData, "・同") Then Continue For

                        If "" = str深夜 AndAlso ((0 < InStr(strData, "・夜")) OrElse (0 < InStr(strData, "・深"))) Then Continue For

                        If "・夜" = str深夜 AndAlso 0 < (InStr(strData, "・深")) Then Continue For


                        ' oSelect becomes 0 with the first added entry, so the first listed band
                        ' is preselected unless iCode matches a later code.
                        If UBound(oMeisyo) < 0 Then oSelect = 0
                        ReDim Preserve oMeisyo(UBound(oMeisyo) + 1)
                        oMeisyo(UBound(oMeisyo)) = strWork1
                        ReDim Preserve oCode(UBound(oMeisyo))
                        oCode(UBound(oCode)) = Mid(strData, 1, 4)
                        ' Only the first matching master row per band is taken.
                        Exit For
                    End If
                Next
            Next
            ' If iCode is not among the codes, oSelect stays at 0, or at -1 when nothing matched.
            If iCode <> "" Then
                For i = 0 To oCode.Length - 1
                    If iCode = oCode(i) Then
                        oSelect = i
                        Exit For
                    End If
                Next
            End If
            Exit Sub
        End If
        ' 通院乗降 終了

        ' 以下通院以外

        Dim i30分単位 As Integer = 1
        ' The offset is 1 by default and 0 when Isサービス提供時間_以上(11) is true; it is added to each
        ' daily-life minimum and to the short-visit limit below.
        If Isサービス提供時間_以上(11) Then i30分単位 = 0

        Dim iSelect As Integer
        Dim intTimeSpan As Integer

        Dim c特定訪問介護_候補リスト As New List(Of String)
        Dim c訪問介護_候補リスト As New List(Of String)

        For Each strKyotaku In strWork
            strData = strKyotaku
            intTimeSpan = Math.Max(0, DateDiff(DateInterval.Minute, iStartTime, iEndTime))
            intTimeSpan30分単位 = (DateDiff(DateInterval.Minute, iStartTime, iEndTime) + 29) \ 30 * 30

            ' Each pair of checks requires a row to carry a suffix exactly when the request sets
            ' it. The band rule is looser: no band rejects ・夜 and ・深 rows, ・夜 rejects only ・深
            ' rows, and ・深 rejects none, so lower-band rows remain as candidates.
            Dim b特定事業所 As Boolean = (0 < InStr(strData, "・Ⅰ")) OrElse (0 < InStr(strData, "・Ⅱ")) OrElse (0 < InStr(strData, "・Ⅲ"))
            If "" = str日中の身体介護 AndAlso b特定事業所 Then Continue For
            If "" <> str日中の身体介護 AndAlso 0 = InStr(strData, str日中の身体介護) Then Continue For
            If "" = strSel1 AndAlso 0 < InStr(strData, "・" & Get訪問介護_サービス提供責任者減算_文字列(iStartTime)) Then Continue For
            If "" <> strSel1 AndAlso 0 = InStr(strData, "・" & Get訪問介護_サービス提供責任者減算_文字列(iStartTime)) Then Continue For
            If "" = str同一建物居住減算 AndAlso 0 < InStr(strData, "・同") Then Continue For
            If "" <> str同一建物居住減算 AndAlso 0 = InStr(strData, "・同") Then Continue For
            If "" = str2人援助 AndAlso 0 < InStr(strData, "・２人") Then Continue For
            If "" <> str2人援助 AndAlso 0 = InStr(strData, "・２人") Then Continue For
            If "" = str深夜 AndAlso ((0 < InStr(strData, "・夜")) OrElse (0 < InStr(strData, "・深"))) Then Continue For
            If "・夜" = str深夜 AndAlso 0 < (InStr(strData, "・深")) Then Continue For


            Dim I_身体時間 As Integer = 0, I_身体加算 As Integer = 0, I_生活時間 As Integer = 0, i_生活加算 As Integer = 0
            Dim str_身体生活 As String = Trim(Mid(strData, 12))

            ' Visits up to 19 + offset minutes (20 by default) keep only rows whose name contains
            ' both ０ and 身.
            If 19 + i30分単位 >= intTimeSpan Then
                If 0 < InStr(str_身体生活, "０") Then
                Else
                    Continue For
                End If
            End If
            If 0 = InStr(str_身体生活, "身") AndAlso 19 + i30分単位 >= intTimeSpan Then Continue For

            ' The branches below set, per row, a body range i身体開始 to i身体終了 and a daily-life range
            ' i生活開始 to i生活終了 in minutes, where 999 means no upper bound and -1 means the part is
            ' absent, plus I_身体時間 and i_生活加算, whose sum is the minimum billed time.
            Dim i身体開始 = -1, i身体終了 = -1, i生活開始 = -1, i生活終了 = -1

            Dim i30分 = intTimeSpan30分単位
            ' Takes the name before its first ・ and shortens 身体介護 or 身体 to 身 and 生活援助 or 生活 to 生,
            ' so 身体介護１生活援助２ becomes 身１生２ and both spellings compare alike.
            Dim str身体介護_主 As String = fc.s文字関係.Mid_指定文字直前まで(str_身体生活, "・")

            str身体介護_主 = Replace(Replace(Replace(Replace(str身体介護_主, "身体介護", "身体"), "身体", "身"), "生活援助", "生活"), "生活", "生")

            ' 身０ rows cover 1 to 20 minutes of body care; a following 生 needs the emergency flag,
            ' and in daytime the 20-minute system flag must also be set.
            If "身０" = Mid(str身体介護_主, 1, 2) Then
                If "生" = Mid(str身体介護_主, 3, 1) Then
                    If is緊急時訪問介護加算 = False Then Continue For
                End If

                If "" = str深夜 AndAlso is日中の身体介護20分未満体制加算 = False Then Continue For
                I_身体時間 = 1
                I_身体加算 = I_身体時間
                I_生活時間 = 20
                i身体開始 = I_身体加算
                i身体終了 = I_生活時間
                ' With the emergency flag, a daily-life part adds 20 to 45, 45 to 70, or 70 or
                ' more minutes.
                If is緊急時訪問介護加算 Then
                    If "生１" = Mid(str身体介護_主, 3) Then
                        i_生活加算 = 20 + i30分単位
                        I_身体加算 += (i_生活加算 - i30分単位)
                        I_生活時間 = I_身体加算 + 25
                        i生活開始 = 20
                        i生活終了 = 45
                    ElseIf "生２" = Mid(str身体介護_主, 3) Then
                        i_生活加算 = 45 + i30分単位
                        I_身体加算 += (i_生活加算 - i30分単位)
                        I_生活時間 = I_身体加算 + 25
                        i生活開始 = 45
                        i生活終了 = 70
                    ElseIf "生３" = Mid(str身体介護_主, 3) Then
                        i_生活加算 = 70 + i30分単位
                        I_身体加算 += (i_生活加算 - i30分単位)
                        I_生活時間 = -1
                        i生活開始 = 70
                        i生活終了 = 999
                    End If
                End If
                ' Rows with a daily-life or short body part are measured against actual minutes,
                ' while pure body rows keep the 30-minute rounded length in i30分.
                i30分 = intTimeSpan
            ElseIf "身１生１" = str身体介護_主 Then
                I_身体時間 = 20
                i_生活加算 = 20 + i30分単位
                I_身体加算 = I_身体時間 + (i_生活加算 - i30分単位)
                I_生活時間 = I_身体加算 + 25
                i30分 = intTimeSpan
                i身体開始 = 20
                i身体終了 = 30
                i生活開始 = 20
                i生活終了 = 45
            ElseIf "身１生２" = str身体介護_主 Then
                I_身体時間 = 20
                i_生活加算 = 45 + i30分単位
                I_身体加算 = I_身体時間 + (i_生活加算 - i30分単位)
                I_生活時間 = I_身体加算 + 25
                i30分 = intTimeSpan
                i身体開始 = 20
                i身体終了 = 30
                i生活開始 = 45
                i生活終了 = 70
            ElseIf "身１生３" = str身体介護_主 Then
                I_身体時間 = 20
                i_生活加算 = 70 + i30分単位
                I_身体加算 = I_身体時間 + (i_生活加算 - i30分単位)
                I_生活時間 = -1
                i30分 = intTimeSpan
                i身体開始 = 20
                i身体終了 = 30
                i生活開始 = 70
                i生活終了 = 999
            ElseIf "身１" = str身体介護_主 Then
                I_身体時間 = 20
                I_身体加算 = 20
                I_生活時間 = 30
                i30分 = intTimeSpan
                i身体開始 = 20
                i身体終了 = 30

            ElseIf 0 < InStr(str_身体生活, "身体介護") Then
                I_身体時間 = fc.ToInt(StrConv(Mid(str_身体生活, 5, 1), VbStrConv.Narrow), False) * 30
                I_身体加算 = I_身体時間 - 30
                I_生活時間 = I_身体加算 + 30
                If 0 < InStr(str_身体生活, "９") Then
                    i身体開始 = I_身体加算
                    i身体終了 = 999
                Else
                    i身体開始 = I_身体加算
                    i身体終了 = I_生活時間
                End If

            ElseIf "生活援助２" = Mid(str_身体生活, 1, 5) Or "生活２" = Mid(str_身体生活, 1, 3) Then
                i_生活加算 = 20 + i30分単位
                I_身体加算 = i_生活加算 - i30分単位
                I_生活時間 = I_身体加算 + 25
                i30分 = intTimeSpan
                i生活開始 = 20
                i生活終了 = 45

            ElseIf "生活援助３" = Mid(str_身体生活, 1, 5) Or "生活３" = Mid(str_身体生活, 1, 3) Then
                i_生活加算 = 45 + i30分単位
                I_身体加算 = i_生活加算 - i30分単位
                I_生活時間 = -1
                i30分 = intTimeSpan
                i生活開始 = 45
                i生活終了 = 999
            ElseIf 0 < InStr(str_身体生活, "身") Then
                Dim str身体生活1 As String = Replace(Replace(str_身体生活, "身体", "身"), "生活", "生")

                I_身体時間 = fc.ToInt(StrConv(Mid(str身体生活1, 2, 1), VbStrConv.Narrow), False) * 30
                If 0 < InStr(str身体生活1, "身９") Then
                    I_身体加算 = I_身体時間
                    I_生活時間 = -1

                    i身体開始 = I_身体加算 - 30
                    i身体終了 = 999
                Else
                    I_身体加算 = I_身体時間 - 30
                    I_生活時間 = I_身体加算 + 30
                    i身体開始 = I_身体加算
                    i身体終了 = I_生活時間
                End If

                ' With a daily-life part, I_身体時間 drops by 30 to the body lower bound, e.g. 身２生１
                ' with the default offset bills 30 + 21 = 51 minutes.
                If "生" = Mid(str身体生活1, 3, 1) Then
                    If 0 < InStr(str身体生活1, "身９") Then
                        I_身体時間 = I_身体時間 - 30
                    Else
                        I_身体時間 = I_身体時間 - 30
                    End If
                    i30分 = intTimeSpan

                    ' The fourth character picks the daily-life range; any other value trips the
                    ' assertion and leaves i_生活加算 at 0.
                    Select Case fc.ToInt(StrConv(Mid(str身体生活1, 4, 1), VbStrConv.Narrow), False)
                        Case 1
                            i_生活加算 = 20 + i30分単位
                            i生活開始 = 20
                            i生活終了 = 45
                        Case 2
                            i_生活加算 = 45 + i30分単位
                            i生活開始 = 45
                            i生活終了 = 70
                        Case 3
                            i_生活加算 = 70 + i30分単位
                            i生活開始 = 70
                            i生活終了 = 999
                        Case Else
                            fc._Assert(False, "11.訪問介護 「生活援助」サービスコードエラー - " & str_身体生活)
                    End Select
                    I_身体加算 = I_身体時間 + (i_生活加算 - i30分単位)
                    I_生活時間 = I_身体加算 + 25
                    If 3 = fc.ToInt(StrConv(Mid(str身体生活1, 4, 1), VbStrConv.Narrow), False) Then
                        I_生活時間 = -1
                    End If
                Else

                End If
            Else
                ' Names matching none of the forms above are not offered.
                Continue For
            End If


            Dim n計上時間 As Integer = I_身体時間 + i_生活加算

            ' In the 以上 mode the sum of lower bounds must not exceed actual minutes, e.g. 身１生１
            ' needs 40. Otherwise n計上時間 must not exceed i30分, so 身体介護２ (60) passes for 31 to 60
            ' minutes, rounded up to 60, but fails at 30.
            If (Isサービス提供時間_以上(11)) Then
                Dim n最短 As Integer = 0
                If 0 <= i身体開始 Then n最短 += i身体開始
                If 0 <= i生活開始 Then n最短 += i生活開始

                If (n最短 <= intTimeSpan) Then
                Else
                    Continue For
                End If
            Else
                If (i30分 < n計上時間) Then
                    Continue For
                End If
            End If

            ' Pads the name with full-width spaces up to 12 characters, at least one, so the
            ' appended range text lines up in the list.
            Dim str実時間Filter = "　　　　　　　　　　　　"
            If 0 >= Len(str実時間Filter) - Len(str_身体生活) Then
                str実時間Filter = "　"
            Else
                str実時間Filter = Mid(str実時間Filter, 1, Len(str実時間Filter) - Len(str_身体生活))
            End If

            ' Range text is appended only on the body/daily-life path, and an upper bound of 999
            ' is printed as 以上.
            If 1 = fc.ToInt(iKaigoNaiyo, False) Then

                If 999 = i身体終了 Then
                    str実時間Filter &= String.Format("身体({0}分以上 )", i身体開始)
                ElseIf 0 < i身体開始 Then
                    str実時間Filter &= String.Format("身体({0,3}～{1,3}分)", i身体開始, i身体終了)
                End If
                If 0 < i生活開始 Then
                    If 0 < i身体開始 Then
                        str実時間Filter &= "・"
                    Else
                        str実時間Filter &= "　　　　　　　　　"
                    End If

                    If 999 = i生活終了 Then
                        str実時間Filter &= String.Format("生活({0}分以上)", i生活開始)
                    ElseIf 0 < i生活開始 Then
                        str実時間Filter &= String.Format("生活({0,2}～{1,2}分)", i生活開始, i生活終了)
                    End If
                Else
                    If 0 < i身体開始 Then str実時間Filter &= "　　　　　　　　"

                End If

                If 0 < i身体開始 OrElse 0 < i生活開始 Then
                    Dim n計算時間 As Integer = 0
                    If 0 < i身体終了 AndAlso i身体終了 < 999 Then
                        n計算時間 += i身体終了
                    ElseIf 999 = i身体終了 Then
                        n計算時間 += i身体開始
                    End If

                    If 0 < i生活終了 AndAlso i生活終了 < 999 Then
                        n計算時間 += i生活終了
                    ElseIf 999 = i生活終了 Then
                        n計算時間 += i生活開始
                    End If

                    Dim str以上 As String = ""
                    If ((999 = i身体終了) AndAlso (0 > i生活開始)) OrElse (999 = i生活終了) Then
                        str以上 = "以上"
                    End If
                End If

            End If

            Dim n計上時間30分単位 As Integer = (n計上時間 + 29) \ 30 * 30

            ' Rows without the visit's own band go straight to the general list.
            If "" <> str深夜 AndAlso 0 = InStr(strData, str深夜) Then
                c訪問介護_候補リスト.Add(strData & str実時間Filter)
            Else
                ' A row is best fit when actual minutes minus the offset lie between the sums of
                ' lower and upper bounds, with an open daily-life end counted as its start plus
                ' 25, e.g. 身１生１ at 45 minutes: 44 lies between 40 and 75.
                Dim n最大 As Integer = 0
                Dim n最小 As Integer = 0
                If 0 <= i身体開始 Then n最小 += i身体開始
                If 0 <= i生活開始 Then n最小 += i生活開始
                If 0 < i身体終了 Then n最大 += i身体終了
                If 0 < i生活終了 Then
                    If 999 = i生活終了 Then
                        n最大 += (i生活開始 + 25)
                    Else
                        n最大 += i生活終了
                    End If
                End If

                Dim n30分単位 As Integer = intTimeSpan - i30分単位
                If n最小 <= n30分単位 AndAlso n30分単位 <= n最大 Then
                    c特定訪問介護_候補リスト.Add(strData & str実時間Filter)
                Else
                    c訪問介護_候補リスト.Add(strData & str実時間Filter)
                End If
            End If

        Next

        ' The module-level list is rebuilt on every call; best-fit rows are added with True and
        ' the rest with False, the band without its dot, and the comparer cサービスコード検索リスト then sets
        ' the order.
        g訪問介護_候補リスト = New List(Of c吹き出し_月間_11_訪問介護.cサービスコード検索リスト)
        For Each line In c特定訪問介護_候補リスト
            c吹き出し_月間_11_訪問介護.cサービスコード検索リスト.s_Add(g訪問介護_候補リスト, Mid(line, 1, 4), _
                Mid(line, 12), Replace(str深夜, "・", ""), True, -1, -1)
        Next

        For Each line In c訪問介護_候補リスト
            c吹き出し_月間_11_訪問介護.cサービスコード検索リスト.s_Add(g訪問介護_候補リスト, Mid(line, 1, 4), _
                Mid(line, 12), Replace(str深夜, "・", ""), False, -1, -1)
        Next

        g訪問介護_候補リスト.Sort(New c吹き出し_月間_11_訪問介護.cサービスコード検索リスト)

        ' Outputs are copied in sorted order; oSelect is the last index whose code equals iCode.
        ReDim oCode(g訪問介護_候補リスト.Count - 1)
        ReDim oMeisyo(UBound(oCode))

        Dim oFor As cFor(Of c吹き出し_月間_11_訪問介護.cサービスコード検索リスト)
        oFor = New cFor(Of c吹き出し_月間_11_訪問介護.cサービスコード検索リスト)(g訪問介護_候補リスト, cFor(Of c吹き出し_月間_11_訪問介護.cサービスコード検索リスト).en処理順.先頭から)
        For Each item As c吹き出し_月間_11_訪問介護.cサービスコード検索リスト In oFor
            oCode(oFor._pInt処理中Index) = item.コード
            oMeisyo(oFor._pInt処理中Index) = item.名称
            If item.コード = iCode Then
                oSelect = oFor._pInt処理中Index
            End If
        Next
        ' Keeps a selection whose name contains the visit's band; with an empty band InStr returns
        ' 1, so any found selection is kept.
        If -1 < oSelect AndAlso 0 < InStr(oMeisyo(oSelect), str深夜) Then Return

        ' 深夜で再選択
        If (-1 = oSelect) OrElse (0 = InStr(oMeisyo(oSelect), str深夜)) Then
            Dim strMini As String = ""
            Dim n単位数 As Integer = 0
            Call GetKaigoMasterNameAndTanniSu(iStartTime, "11" & iCode, strMini, n単位数)

            Dim astr() As String = Split(strMini, "・")

            ' Grows the split result to five elements so astr(0) can always be read.
            ReDim Preserve astr(4)

            strMini = astr(0)
            strMini = strMini & strSel1 & str同一建物居住減算 & str2人援助 & str深夜 & str日中の身体介護

            oFor = New cFor(Of c吹き出し_月間_11_訪問介護.cサービスコード検索リスト)(g訪問介護_候補リスト, cFor(Of c吹き出し_月間_11_訪問介護.cサービスコード検索リスト).en処理順.先頭から)
            For Each item As c吹き出し_月間_11_訪問介護.cサービスコード検索リスト In oFor
                Dim strName As String = fc.s文字関係.Mid_指定文字直前まで(item.名称, "　")
                strName = fc.s文字関係.Mid_指定文字直前まで(strName, " ")
                If strMini = strName Then
                    oSelect = oFor._pInt処理中Index
                    Exit For
                End If
            Next
            Exit Sub

        End If

    End Sub

End Module
