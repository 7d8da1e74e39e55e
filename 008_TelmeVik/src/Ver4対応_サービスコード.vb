' Looks up care-insurance service master rows by service type and billing month, and turns them
' into names, unit counts, time-band labels and minute breakdowns. Most lookups treat a master row
' as a string whose first four characters are the item code, characters 6 to 10 the unit count,
' and the text from character 12 the name. They match the code and read these slices, stopping at
' the first match. Get介護保険マスタList chooses the table by month, so the date passed in decides which
' names and units apply. The time helpers read the 未満/以上 setting in m初期値情報 for each service type,
' and that setting moves minute counts by one.
Option Explicit On
Option Strict On

Imports System.Collections.Generic

Partial Public Module Ver4対応_サービスコード

    Public m国保連マスタ_V4 As 国保連サービスコード

    'オプションのコードリスト
    Public mサービス種類オプションコードList(100) As List(Of String)

    Public g訪問介護_候補リスト As List(Of c吹き出し_月間_11_訪問介護.cサービスコード検索リスト)

    ''' <summary>
    ''' Returns the name fragment that marks the responsible-person reduction on home-help rows:
    ''' "初任" from April 2014 on and "２級" before. The home-help lookups below use it to find or strip
    ''' "・" plus this fragment in master names.
    ''' </summary>
    Public Function Get訪問介護_サービス提供責任者減算_文字列(ByVal i年月日 As Date) As String

        If 201404 <= d日付関係.西暦YM_Int(i年月日) Then
            Return "初任"
        End If

        Return "２級"
    End Function

    Public Function Get介護保険マスタList(ByVal 年月YYYYMM_Int As Integer, ByVal サービス種類 As Integer) As String()
        ' Starts from the older table and replaces it only when the month is 201404 or later. For
        ' example, 201403 keeps the older list and 201404 gets the newer one.
        Dim rno As String() = Ver5平成24年4月度対応_サービスコード表.介護保険マスタList(サービス種類)

        '20140401対応 start 2014/03/27
        If 201404 <= 年月YYYYMM_Int Then
            rno = Ver5平成26年4月度対応_サービスコード表.介護保険マスタList(サービス種類)
            Return rno
        End If
        Return rno
        '20140401対応 end 2014/03/27
    End Function
    Public Function Get介護保険マスタList(ByVal 年月日 As Date, ByVal サービス種類 As Integer) As String()
        ' Reduces the date to a YYYYMM integer so that both overloads pick the table by the same
        ' rule.
        Return Get介護保険マスタList(d日付関係.西暦YM_Int(年月日), サービス種類)
    End Function

    ''' <summary>
    ''' 初期値情報の時間区切りに基づいた時間数を返す
    ''' </summary>
    Public Function Get時間分数_未満か以上(ByVal iサービス種類 As Integer, ByVal i開始時間 As DateTime, ByVal i終了時間 As DateTime) As Integer
        Dim rno As Long

        ' A reversed range gives 0 rather than a negative minute count.
        If i開始時間 > i終了時間 Then
            Return 0
        End If


        rno = DateDiff(DateInterval.Minute, i開始時間, i終了時間)

        ' In 未満 mode, one minute is taken off so that a length ending exactly on a band edge falls
        ' into the lower band. For example, 10:00 to 10:30 gives 30 minutes in 以上 mode but 29 in
        ' 未満 mode. A zero-length range stays 0.
        If 0 < rno Then
            If Isサービス提供時間_以上(iサービス種類) Then
                '無加工
            Else
                rno -= 1
            End If
        End If


        Return CInt(rno)
    End Function

    ''' <summary>
    ''' Service types are paired, such as 11 with 61 and 13 with 63, and each pair shares one
    ''' setting. The result is True only when that setting converts to 2. Unlisted types, or any
    ''' other setting value, give False.
    ''' </summary>
    Public Function Isサービス提供時間_以上(ByVal iサービス種類 As Integer) As Boolean

        Select Case iサービス種類
            Case 11, 61
                If 2 = ToInt(m初期値情報.時間区切り_11_未満_以上, False) Then
                    Return True
                End If

            Case 13, 63
                If 2 = ToInt(m初期値情報.時間区切り_13_未満_以上, False) Then
                    Return True
                End If

            Case 15, 65
                If 2 = ToInt(m初期値情報.時間区切り_15_未満_以上, False) Then
                    Return True
                End If

            Case 16, 66
                If 2 = ToInt(m初期値情報.時間区切り_16_未満_以上, False) Then
                    Return True
                End If

            Case 72, 74
                If 2 = ToInt(m初期値情報.時間区切り_72_未満_以上, False) Then
                    Return True
                End If

        End Select

        Return False
    End Function
    Public Function Getサービス種類別_時間範囲(ByVal iサービス種類 As Integer, ByVal i開始時間 As DateTime, ByVal i終了時間 As DateTime, Optional ByVal iPrefix As String = "(", Optional ByVal iSuffix As String = ")", Optional ByVal is通所介護_療養施設 As Boolean = False) As String
        Dim rno As String = ""

        ' Missing dates, or a start not before the end, give an empty string instead of a label.
        If isNullDate(i開始時間) Then Return rno
        If isNullDate(i終了時間) Then Return rno
        If i開始時間 >= i終了時間 Then Return rno

        ' Bands are compared against the adjusted minute count, so the 未満/以上 setting decides which
        ' band an edge value lands in. For example, type 13 from 9:00 to 9:30 gives 29 and
        ' "(30分未満)" in 未満 mode, but 30 and "(30分以上1時間未満)" in 以上 mode.
        Dim l As Integer = CInt(Get時間分数_未満か以上(iサービス種類, i開始時間, i終了時間))

        Select Case iサービス種類
            Case 13, 63
                If l < 20 Then
                    rno = iPrefix & "20分未満" & iSuffix
                ElseIf l < 30 Then
                    rno = iPrefix & "30分未満" & iSuffix
                ElseIf 30 <= l AndAlso l < 60 Then
                    rno = iPrefix & "30分以上1時間未満" & iSuffix
                ElseIf 60 <= l Then
                    rno = iPrefix & "1時間以上1時間30分未満" & iSuffix
                End If
            Case 15
                ' With the flag set, type 15 only has bands from 180 minutes up, so shorter stays
                ' fall through to the fallback below.
                If is通所介護_療養施設 Then
                    '通所施設療養介護　短期入所療養介護
                    If 180 <= l AndAlso l < 360 Then
                        rno = iPrefix & "3時間以上6時間未満" & iSuffix
                    ElseIf 360 <= l Then
                        rno = iPrefix & "6時間以上8時間未満" & iSuffix
                    End If
                Else
                    '通所サービス
                    If 120 <= l AndAlso l < 180 Then
                        rno = iPrefix & "2時間以上3時間未満" & iSuffix
                    ElseIf 180 <= l AndAlso l < 300 Then
                        rno = iPrefix & "3時間以上5時間未満" & iSuffix
                    ElseIf 300 <= l AndAlso l < 420 Then
                        rno = iPrefix & "5時間以上7時間未満" & iSuffix
                    ElseIf 420 <= l AndAlso l < 540 Then
                        rno = iPrefix & "7時間以上9時間未満" & iSuffix
                    ElseIf 540 <= l AndAlso l < 600 Then
                        rno = iPrefix & "9時間以上10時間未満" & iSuffix
                    ElseIf 600 <= l AndAlso l < 660 Then
                        rno = iPrefix & "10時間以上11時間未満" & iSuffix
                    ElseIf 660 <= l Then
                        rno = iPrefix & "11時間以上12時間未満" & iSuffix
                    End If
                End If
            Case 16
                If 60 <= l AndAlso l < 120 Then
                    rno = iPrefix & "1時間以上2時間未満" & iSuffix
                ElseIf 120 <= l AndAlso l < 180 Then
                    rno = iPrefix & "2時間以上3時間未満" & iSuffix
                ElseIf 180 <= l AndAlso l < 240 Then
                    rno = iPrefix & "3時間以上4時間未満" & iSuffix
                ElseIf 240 <= l AndAlso l < 360 Then
                    rno = iPrefix & "4時間以上6時間未満" & iSuffix
                ElseIf 360 <= l AndAlso l < 480 Then
                    rno = iPrefix & "6時間以上8時間未満" & iSuffix
                ElseIf 480 <= l AndAlso l < 540 Then
                    rno = iPrefix & "8時間以上9時間未満" & iSuffix
                ElseIf 540 <= l Then
                    rno = iPrefix & "9時間以上10時間未満" & iSuffix
                End If

            Case 72, 74
                '通所サービス
                If 120 <= l AndAlso l < 180 Then
                    rno = iPrefix & "2時間以上3時間未満" & iSuffix
                ElseIf 180 <= l AndAlso l < 300 Then
                    rno = iPrefix & "3時間以上5時間未満" & iSuffix
                ElseIf 300 <= l AndAlso l < 420 Then
                    rno = iPrefix & "5時間以上7時間未満" & iSuffix
                ElseIf 420 <= l AndAlso l < 540 Then
                    rno = iPrefix & "7時間以上9時間未満" & iSuffix
                ElseIf 540 <= l AndAlso l < 600 Then
                    rno = iPrefix & "9時間以上10時間未満" & iSuffix
                ElseIf 600 <= l AndAlso l < 660 Then
                    rno = iPrefix & "10時間以上11時間未満" & iSuffix
                ElseIf 660 <= l Then
                    rno = iPrefix & "11時間以上12時間未満" & iSuffix
                End If

        End Select

        ' Any type or length without a band, for example type 16 under 60 minutes or type 11,
        ' returns the bare word "以上" or "未満" for the type's setting. It is not wrapped in the
        ' prefix and suffix.
        If "" = rno Then
            rno = CStr(IIf(Isサービス提供時間_以上(iサービス種類), "以上", "未満"))
        End If

        Return rno
    End Function

    ''' <summary>
    ''' サービス名称及び補足欄の文字列
    ''' </summary>
    Public Function Getサービス名称_情報取得(ByVal iサービス種類 As Integer, ByVal iサービス名称 As String, Optional _
                              ByVal 情報取得_内容 As en.サービス名称_情報取得 = en.サービス名称_情報取得.ツールチップ用の情報) As List(Of String)
        Dim rno As New List(Of String)

        Return rno

    End Function

    ''' <summary>
    ''' Only full-width digits are accepted. A half-width "1", or a value outside 1 to 5, gives
    ''' "(不明)".
    ''' </summary>
    Private Function get要介護度(ByVal s As String, ByVal isYobo As Boolean) As String
        Dim yobo As String = "要介護"
        If isYobo Then yobo = "要支援"

        If isYobo Then
            If ("１" = s OrElse "２" = s) Then
                Return (yobo & s)
            End If
        End If

        If "１" = s OrElse "２" = s OrElse _
           "３" = s OrElse "４" = s OrElse _
           "５" = s Then
            Return (yobo & s)
        End If

        Return "(不明)"


    End Function
    ''' <summary>
    ''' The flags are checked in a fixed priority order and the first true one decides the text. 人欠
    ''' and 欠1 produce the same wording. With no flag set, the result is "減算なし".
    ''' </summary>
    Private Function get減算区分(ByVal is人欠 As Boolean, _
                                 ByVal is定超 As Boolean, _
                                 Optional ByVal is欠1 As Boolean = False, _
                                 Optional ByVal is欠3 As Boolean = False, _
                                 Optional ByVal is欠4 As Boolean = False, _
                                 Optional ByVal is欠5 As Boolean = False) As String
        Dim kasan As String = "あり"
        If is人欠 Then Return "職員欠員" & kasan
        If is定超 Then Return "定員超過" & kasan
        If is欠1 Then Return "職員欠員" & kasan

        If is欠3 Then Return "正看比率２０％未満の減算" & kasan
        If is欠4 Then Return "届出ありの医師数が６０％未満の減算" & kasan
        If is欠5 Then Return "届出なしの医師数が６０％未満の減算" & kasan

        Return "減算なし"
    End Function
    Public Sub GetKaigoMasterNameAndTanniSu(ByVal iDate As Date, ByVal iCode6Keta As String, ByRef oMeisyo As String, ByRef oTanniSu As Integer)
        ' The outputs are cleared first, so a caller sees "" and 0 when the type is out of range,
        ' no list is found, or no row matches.
        oMeisyo = ""
        oTanniSu = 0

        ' The six-character code is split into a two-digit service type and a four-character item
        ' code. For example, "111234" gives type 11 and item "1234".
        Dim サービス種類 As Integer = ToInt(Mid(iCode6Keta, 1, 2), False)
        Dim サービス項目数 As String = Mid(iCode6Keta, 3)

        If _IsDebug() Then
            If 3 = サービス種類 Then
                MsgBox("サービス種類「３」で検索されようとした！")
                サービス種類 = 13
            End If
        End If


        '範囲外
        If 11 > サービス種類 OrElse 77 < サービス種類 Then Return

        Dim rnoList() As String = Get介護保険マスタList(iDate, サービス種類)
        ' Item codes recognised as medical home nursing are looked up in the medical code list for
        ' the date instead of the care-insurance table.
        If mAdo_Welnolio.Is医療訪問看護_サービスコード(サービス項目数) Then


            サービス種類 = 3
            rnoList = 国保連サービスコード.get医療訪問看護サービスコードリスト(iDate)
        End If

        '医療とかで
        If rnoList Is Nothing Then Return

        ' Only the first row whose first four characters equal the item code is used. Its units
        ' come from characters 6 to 10 and its name from character 12 on.
        For Each rno As String In rnoList

            If サービス項目数 = Mid(rno, 1, 4) Then

                oMeisyo = Mid(rno, 12)

                oTanniSu = ToInt(Mid(rno, 6, 5), True)

                Exit For

            End If
        Next
    End Sub

    ''' <summary>
    ''' 日割に対応しました。日数に応じたサービスコードから日数を単位数に加算。
    ''' </summary>
    ''' <param name="iHiwariNissu">0なら通常と同じになる。</param>
    Public Sub GetKaigoMasterNameAndTanniSu_日割対応(ByVal 適用日 As Date, ByVal code6keta As String, ByVal iHiwariNissu As Integer, ByRef oMeisyo As String, ByRef oTanniSu As Integer)
        oMeisyo = ""
        oTanniSu = 0

        '種類
        Dim サービス種類 As Integer = ToInt(Mid(code6keta, 1, 2), False)
        'コード
        Dim サービスコード As String = Mid(code6keta, 3)


        Dim rnoList() As String = Nothing

        ' Only these six service types are handled. Any other type returns with empty outputs.
        If 61 = サービス種類 OrElse _
           65 = サービス種類 OrElse _
           66 = サービス種類 OrElse _
           71 = サービス種類 OrElse _
           73 = サービス種類 OrElse _
           75 = サービス種類 Then

            rnoList = Get介護保険マスタList(適用日, サービス種類)
        Else
            Return
        End If



        For Each rno As String In rnoList

            If サービスコード = Mid(rno, 1, 4) Then

                ' When a day count is given, the master units are treated as a per-day rate and
                ' multiplied by it. For example, 100 units for 10 days gives 1000. The assertion
                ' reports rows whose name lacks "日割", but the product is still returned.
                If Not isNullInt(iHiwariNissu) Then

                    If 0 = InStr(rno, "日割") Then
                        _Assert(0 <> InStr(rno, "日割"), "日割日数が指定されましたがサービスコードが日割ではありません - " & code6keta & " " & Mid(rno, 12))
                    End If

                    oTanniSu = ToInt(Mid(rno, 6, 5), False) * iHiwariNissu
                Else
                    oTanniSu = ToInt(Mid(rno, 6, 5), False)
                End If

                oMeisyo = Mid(rno, 12)

                Exit For

            End If
        Next

    End Sub

    Public Sub GetKaigoMasterNameAndTanniSu_73(ByVal i適用日 As DateTime, ByVal iCode6keta As String, ByRef oMeisyo As String, ByRef oTanniSu As Integer, _
                                               ByVal jjV2_詳細_小規模多機能_市町村加算 As String)
        Dim rnoTanniSu As Integer = 0

        ' The name and units come straight from the general lookup for the date and six-character
        ' code.
        GetKaigoMasterNameAndTanniSu(i適用日, iCode6keta, oMeisyo, oTanniSu)

        If "" <> oMeisyo Then
            If 0 = InStr(oMeisyo, "加算") Then
            End If
        End If

    End Sub

    Public Function Get_11_新サービスコード(ByVal i対象年月日 As DateTime, ByVal i旧コード As String, ByVal i特定事業所加算 As String) As String
        Dim meisyo As String = ""
        Dim tanniSu As Integer = 0

        ' The old code is resolved under service type 11 to get its current name, and that name is
        ' then rebuilt into the form wanted under the new addition.
        GetKaigoMasterNameAndTanniSu(i対象年月日, "11" & i旧コード, meisyo, tanniSu)

        ' Roman-numeral addition suffixes are removed first, so the name no longer carries any
        ' previous addition level.
        meisyo = Replace(Replace(Replace(meisyo, "・Ⅰ", ""), "・Ⅱ", ""), "・Ⅲ", "")

        If "" <> i特定事業所加算 Then
            ' Only the last character of the addition value is kept, for example "加算3" becomes
            ' "3". That character is also what gets appended to the name further down.
            i特定事業所加算 = Mid(i特定事業所加算, Len(i特定事業所加算))

            ' For level 1 or lower, abbreviated names are expanded: "身" becomes "身体介護" and "生"
            ' becomes "生活援助". Names that contain both are shortened back to "身体" and "生活",
            ' matching how combined rows are named.
            If 1 >= ToInt(i特定事業所加算, False) Then
                If 0 < InStr(meisyo, "身") Then
                    If 0 < InStr(meisyo, "体") Then
                        If 0 = InStr(meisyo, "介護") Then
                            meisyo = Replace(meisyo, "身体", "身体介護")
                        End If
                    Else
                        meisyo = Replace(meisyo, "身", "身体介護")
                    End If
                End If

                If 0 < InStr(meisyo, "生") Then
                    If 0 < InStr(meisyo, "活") Then
                        If 0 = InStr(meisyo, "援助") Then
                            meisyo = Replace(meisyo, "生活", "生活援助")
                        End If
                    Else
                        meisyo = Replace(meisyo, "生", "生活援助")
                    End If
                End If

                If 0 < InStr(meisyo, "身体") AndAlso 0 < InStr(meisyo, "生活") Then
                    meisyo = Replace(Replace(meisyo, "身体介護", "身体"), "生活援助", "生活")
                End If
            Else
                ' For level 2, the responsible-person reduction fragment for the date is dropped
                ' from the name. Then "・" and the level character are appended, for example
                ' "身１・初任" becomes "身１・2".
                If 2 = ToInt(i特定事業所加算, False) Then
                    meisyo = Replace(meisyo, "・" & Get訪問介護_サービス提供責任者減算_文字列(i対象年月日), "")
                End If
                meisyo = meisyo & "・" & i特定事業所加算
            End If
        End If

        ' The rebuilt name must exactly equal a row's name in the type-11 table for the date. If
        ' no row matches, the old code is returned unchanged.
        For Each rno As String In Get介護保険マスタList(i対象年月日, 11)
            If meisyo = Mid(rno, 12) Then
                Return Mid(rno, 1, 4)
            End If
        Next

        Return i旧コード
    End Function

    Public Sub GetKaigoMasterNameAndTanniSu_訪問介護専用(ByVal code As String, ByVal 実サービス時間数 As Integer, ByVal kaisiDateTime As DateTime, ByVal syuryoDateTime As DateTime, ByRef oMeisyo As String, ByRef oTanniSu As Integer)
        oMeisyo = ""
        oTanniSu = 0

        Dim jikan As Integer
        Dim masterList() As String = Get介護保険マスタList(kaisiDateTime, 11)
        Dim tanniSu As Integer = 0
        jikan = 0

        Dim work As String
        Dim meisyo As String
        Dim seikatuMeisyo As String
        Dim seikatuTanniSu As Integer
        Dim kihonTanniSu As Integer

        ' On the first row matching the item code, the master units are returned unless the row is
        ' the long body-care row. For that row, the units are recomputed from the actual time.
        For idx As Integer = 0 To UBound(masterList)
            If Mid(code, 3) = Mid(masterList(idx), 1, 4) Then

                tanniSu = ToInt(Mid(masterList(idx), 6, 5), False)

                ' The name is shortened to "身" form so that "身体介護９" and "身体９" are both detected as
                ' "身９". The later checks still search the unshortened row.
                work = Replace(masterList(idx), "身体介護", "身体")
                work = Replace(work, "身体", "身")

                If Not (isNullDate(kaisiDateTime) Or isNullDate(syuryoDateTime)) Then
                    If 0 < InStr(work, "身９") Then
                        jikan = CInt(DateDiff(DateInterval.Minute, kaisiDateTime, syuryoDateTime))
                        meisyo = Mid(masterList(idx), 12)

                        ' A positive 実サービス時間数 replaces the clock difference between the two times.
                        If 0 < 実サービス時間数 Then jikan = 実サービス時間数

                        ' In 以上 mode, one minute is added before rounding up, so an exact
                        ' half-hour edge moves to the next block. For example, 180 minutes becomes
                        ' 181, which rounds up to 210.
                        If 2 = ToInt(m初期値情報.時間区切り_11_未満_以上, False) Then jikan += 1

                        seikatuMeisyo = Replace(meisyo, "生活", "生")
                        seikatuTanniSu = 0

                        ' When the row includes living support, its level adds a fixed number of
                        ' units and removes that support time from the body-care minutes before
                        ' rounding. For example, 生２ adds 140 units and subtracts 45 minutes.
                        If 0 < InStr(seikatuMeisyo, "生１") Then
                            seikatuTanniSu = 70
                            jikan -= 20
                        ElseIf 0 < InStr(seikatuMeisyo, "生２") Then
                            seikatuTanniSu = 140
                            jikan -= 45
                        ElseIf 0 < InStr(seikatuMeisyo, "生３") Then
                            seikatuTanniSu = 210
                            jikan -= 70
                        End If

                        ' Minutes are rounded up to whole 30-minute blocks. For example, 181
                        ' becomes 210 and 180 stays 180.
                        jikan = CInt(Fix((jikan + 29) / 30)) * 30

                        kihonTanniSu = 584
                        If 201404 <= d日付関係.西暦YM_Int(kaisiDateTime) Then kihonTanniSu = 587

                        ' 90 minutes earns the base units, and each further 30-minute block adds
                        ' 83. For example, 180 minutes from April 2014 gives 587 + 3 × 83 = 836.
                        tanniSu = CInt(kihonTanniSu + (jikan - 90) / 30 * 83)
                        tanniSu += seikatuTanniSu

                        ' The reductions and additions are applied in this order, each rounding
                        ' half up with Fix(x + 0.5). Because each step rounds, changing the order
                        ' can change the total. For example, 836 with "・同" becomes 752, and "・夜"
                        ' then makes it 940.
                        If 0 < InStr(masterList(idx), "・" & Get訪問介護_サービス提供責任者減算_文字列(kaisiDateTime)) Then
                            tanniSu = CInt(Fix(tanniSu * 90 / 100 + 0.5))
                        End If

                        If 0 < InStr(masterList(idx), "・同") Then
                            tanniSu = CInt(Fix(tanniSu * 90 / 100 + 0.5))
                        End If

                        If 0 < InStr(masterList(idx), "・２人") Then
                            tanniSu = tanniSu * 2
                        End If

                        If 0 < InStr(masterList(idx), "・夜") Then
                            tanniSu = CInt(Fix(tanniSu * 125 / 100 + 0.5))
                        ElseIf 0 < InStr(masterList(idx), "・深") Then
                            tanniSu = CInt(Fix(tanniSu * 150 / 100 + 0.5))
                        End If

                        If 0 < InStr(masterList(idx), "・Ⅰ") Then
                            tanniSu = CInt(Fix(tanniSu * 120 / 100 + 0.5))
                        ElseIf 0 < InStr(masterList(idx), "・Ⅱ") Then
                            tanniSu = CInt(Fix(tanniSu * 110 / 100 + 0.5))
                        ElseIf 0 < InStr(masterList(idx), "・Ⅲ") Then
                            tanniSu = CInt(Fix(tanniSu * 110 / 100 + 0.5))
                        End If
                    End If
                End If

                oTanniSu = tanniSu
                oMeisyo = Mid(masterList(idx), 12)
                Return
            End If
        Next

        ' This is reached only when no row matched. The assertion reports the code and the outputs
        ' stay "" and 0.
        _Assert("" <> oMeisyo, "単位数マスタから【11.訪問介護】サービスコードの名称の取得不可 - " & code)
    End Sub

    Public Sub GetKaigoMaster_11_ServiceJikan(ByVal iCode As String, ByVal iKaisiDateTime As DateTime, ByVal iSyuryoDateTime As DateTime, ByRef oSintaiJikan As Integer, ByRef oSeikatuJikan As Integer, ByRef oJokoJikan As Integer)
        oSintaiJikan = 0
        oSeikatuJikan = 0
        oJokoJikan = 0

        Dim jikan As Long
        Dim masterList() As String = Get介護保険マスタList(iKaisiDateTime, 11)

        Dim meisyo As String
        Dim sintaiNo As Integer
        Dim seikatuNo As Integer

        ' The loop does not stop at a match, so if several rows share the code, the last one sets
        ' the outputs.
        For idx As Integer = 0 To UBound(masterList)
            If Mid(iCode, 3) = Mid(masterList(idx), 1, 4) Then
                ' A row whose text contains "乗" is given 30 boarding minutes and nothing else.
                If 0 < InStr(masterList(idx), "乗") Then
                    oJokoJikan = 30
                ElseIf 0 < ToInt(Mid(masterList(idx), 6, 5), False) Or isNullDate(iKaisiDateTime) Then
                    ' The name here is the text after the row's last comma, not the text from
                    ' character 12.
                    meisyo = Mid(masterList(idx), InStrRev(masterList(idx), ",") + 1)

                    If 0 < InStr(meisyo, "身体介護") Then
                        ' The digit after "身体介護" is converted to half-width before parsing. 0 maps
                        ' to 20 minutes, 1 to 30, and any higher n to n × 30.
                        sintaiNo = ToInt(StrConv(Mid(meisyo, 5, 1), VbStrConv.Narrow), False)
                        If 0 = sintaiNo Then
                            oSintaiJikan = 20
                        ElseIf 1 = sintaiNo Then
                            oSintaiJikan = 30
                        Else
                            oSintaiJikan = sintaiNo * 30
                        End If
                    ElseIf 0 < InStr(meisyo, "生活援助") OrElse "生活" = Mid(meisyo, 1, 2) Then
                        meisyo = Replace(meisyo, "生活援助", "生活")
                        ' The living-support digit maps 2 to 45 and 3 to 9999. Any other digit
                        ' leaves the living time at 0.
                        seikatuNo = ToInt(StrConv(Mid(meisyo, 3, 1), VbStrConv.Narrow), False)
                        If 2 = seikatuNo Then
                            oSeikatuJikan = 45
                        ElseIf 3 = seikatuNo Then
                            oSeikatuJikan = 9999
                        End If
                    ElseIf "身体" = Mid(meisyo, 1, 2) OrElse "身" = Mid(meisyo, 1, 1) Then
                        meisyo = Replace(meisyo, "身体", "身")
                        meisyo = Replace(meisyo, "生活", "生")
                        ' For combined short names such as "身２生１", the body digit times 30 gives
                        ' body minutes. A following "生" digit then maps 1 to 45, 2 to 70 and 3 to
                        ' 9999.
                        sintaiNo = ToInt(StrConv(Mid(meisyo, 2, 1), VbStrConv.Narrow), False)
                        oSintaiJikan = sintaiNo * 30
                        If "生" = Mid(meisyo, 3, 1) Then
                            seikatuNo = ToInt(StrConv(Mid(meisyo, 4, 1), VbStrConv.Narrow), False)
                            If 1 = seikatuNo Then
                                oSeikatuJikan = 45
                            ElseIf 2 = seikatuNo Then
                                oSeikatuJikan = 70
                            ElseIf 3 = seikatuNo Then
                                oSeikatuJikan = 9999
                            End If
                        End If
                    End If
                Else
                    meisyo = Mid(masterList(idx), InStrRev(masterList(idx), ",") + 1)

                    ' Zero-unit rows with a start time take the living minutes as a digit times
                    ' 30, and the body minutes are whatever remains of the actual time.
                    If "生活" = Mid(meisyo, 4, 2) Then
                        oSeikatuJikan = ToInt(StrConv(Mid(meisyo, 6, 1), VbStrConv.Narrow), False) * 30
                    ElseIf "生" = Mid(meisyo, 3, 1) Then
                        oSeikatuJikan = ToInt(StrConv(Mid(meisyo, 2, 1), VbStrConv.Narrow), False) * 30
                    End If

                    ' The actual length is rounded up to whole 30-minute blocks. For example, 9:00
                    ' to 14:10 is 310 minutes, which becomes 330.
                    jikan = CInt(Fix((DateDiff(DateInterval.Minute, iKaisiDateTime, iSyuryoDateTime) + 29) / 30))
                    jikan = jikan * 30

                    ' Body time is capped at 270 minutes when there is living time, and the excess
                    ' is moved to living time. For example, 330 minutes with 30 living minutes
                    ' gives 270 body and 60 living. Without living time, all the rounded minutes
                    ' count as body time.
                    If oSeikatuJikan > 0 And jikan - oSeikatuJikan > 270 Then
                        oSintaiJikan = 270
                        oSeikatuJikan = CInt(jikan - oSintaiJikan)
                    Else
                        oSintaiJikan = CInt(jikan - oSeikatuJikan)
                    End If
                End If
            End If
        Next
    End Sub


End Module
