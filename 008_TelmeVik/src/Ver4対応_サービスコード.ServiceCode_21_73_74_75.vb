' Builds long-term care service names and looks up their four-character codes. It covers
' short-term stay (kind 21), small multifunctional care (73), its preventive form (75) and
' preventive dementia day care (74). Each Get_nn_ServiceCode clears its three ByRef outputs and
' builds a name from care level, reduction category and facility settings. Most bad input ends
' early with a Japanese message in oMsg. The name is then matched against the rows Get介護保険マスタList
' returns for that kind and date, each row read as a code in characters 1–4 and a name from
' character 12 on; InitServiceCodeTable_21 and _73 copy codes from the same list into shared
' fields of c月間スケジュール21_短期生活 and c月間スケジュール73_小規模多機能, while s_Get_73_75_プロパティ reads care level and
' flags back out of a 73 or 75 name.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module Ver4対応_サービスコード

    ''' <summary>
    ''' The name is built as prefix, facility mark, time-band digit, support-level digit, an
    ''' optional reduction mark, then an optional time suffix. For example, category 2 with 450
    ''' minutes, 要支援１ and no reduction gives 予防認知通所介護Ⅰⅱ３１.
    ''' </summary>
    Public Sub Get_74_ServiceCode( _
            ByVal iGenzanKubun As String, _
            ByVal iIsNitijo As Boolean, _
            ByVal iYokaigodo As String, _
            ByVal iStartTime As Date, _
            ByVal iEndTime As Date, _
            ByRef oMeisyo As String, _
            ByRef oCode As String, _
            ByRef oMsg As String, _
jjV2_詳細_介護予防地域密着通所介護_施設区分 As String)


        oMeisyo = ""
        oCode = ""
        oMsg = ""

        Dim Limit As Integer

        ' Only categories 1, 2 and 3 have a mark below, so any other value stops here, before the
        ' times are looked at.
        If (1 <> ToInt(jjV2_詳細_介護予防地域密着通所介護_施設区分, False) AndAlso 2 <> ToInt(jjV2_詳細_介護予防地域密着通所介護_施設区分, False) AndAlso 3 <> ToInt(jjV2_詳細_介護予防地域密着通所介護_施設区分, False)) Then
            oMsg = "事業所情報の施設区分が未設定か不正(" & jjV2_詳細_介護予防地域密着通所介護_施設区分 & ")"
            Exit Sub
        End If

        ' Limit is compared below against thresholds from 120 to 660, which the range message
        ' treats as minutes (２時間 = 120).
        Limit = Get時間分数_未満か以上(74, iStartTime, iEndTime)

        ' A null start or end returns with every output empty, including oMsg, so the caller gets
        ' neither a code nor a message.
        If isNullDate(iStartTime) = True _
            Or isNullDate(iEndTime) = True Then
            Exit Sub
        End If

        If iStartTime = iEndTime Then
            oMsg = "開始時間と終了時間が矛盾しています"
            Exit Sub
        End If

        ' Extension bands (540 and up) apply only when iIsNitijo is True. Otherwise the span is
        ' held at 539, so it falls into band ３ with no extension suffix.
        If 540 <= Limit AndAlso iIsNitijo = False Then Limit = 539


        Dim Meisyo As String
        Dim KarikeSibou As String
        Meisyo = "予防認知通所介護"
        KarikeSibou = ""
        If 1 = ToInt(jjV2_詳細_介護予防地域密着通所介護_施設区分, False) Then
            Meisyo = Meisyo & "Ⅰⅰ"
        ElseIf 2 = ToInt(jjV2_詳細_介護予防地域密着通所介護_施設区分, False) Then
            Meisyo = Meisyo & "Ⅰⅱ"
        ElseIf 3 = ToInt(jjV2_詳細_介護予防地域密着通所介護_施設区分, False) Then
            Meisyo = Meisyo & "Ⅱ"
        End If

        ' The bands are: 120–179 gives １ plus ・時減, 180–299 gives １, 300–419 gives ２ and 420–539
        ' gives ３. The spans 540–599, 600–659 and 660 and over give ３ with ・延１, ・延２ or ・延３, and
        ' anything under 120 fails. For example, 610 with iIsNitijo True gives ３ and ・延２.
        If 120 <= Limit AndAlso Limit < 180 Then
            Meisyo = Meisyo & "１"
            KarikeSibou = "・時減"
        ElseIf 180 <= Limit AndAlso Limit < 300 Then
            Meisyo = Meisyo & "１"
        ElseIf 300 <= Limit AndAlso Limit < 420 Then
            Meisyo = Meisyo & "２"
        ElseIf 420 <= Limit AndAlso Limit < 540 Then
            Meisyo = Meisyo & "３"
        ElseIf 540 <= Limit AndAlso Limit < 600 Then
            Meisyo = Meisyo & "３"
            KarikeSibou = "・延１"
        ElseIf 600 <= Limit AndAlso Limit < 660 Then
            Meisyo = Meisyo & "３"
            KarikeSibou = "・延２"
        ElseIf 660 <= Limit Then
            Meisyo = Meisyo & "３"
            KarikeSibou = "・延３"
        Else
            oMsg = "指定可能な時間数は２時間以上、１２時間未満です"
            Exit Sub
        End If


        Dim buf As String
        Dim Arr() As String

        ' Only 要支援１ and 要支援２ are accepted, and the digit follows the time-band digit, e.g. …Ⅰⅱ３
        ' becomes …Ⅰⅱ３１.
        Select Case iYokaigodo
            Case "要支援１"
                Meisyo = Meisyo & "１"
            Case "要支援２"
                Meisyo = Meisyo & "２"
            Case Else
                oMsg = "要介護度が不正" & "(" & iYokaigodo & ")"
                Exit Sub
        End Select

        ' 欠 is tested before 超, so a category containing both gets ・人欠. Either mark also shortens
        ' the prefix, e.g. 予防認知通所介護Ⅰⅱ３１ becomes 予認通所介護Ⅰⅱ３１・人欠.
        If 0 < InStr(iGenzanKubun, "欠") Then
            Meisyo = Meisyo & "・人欠"
            Meisyo = Replace(Meisyo, "予防認知", "予認")
        ElseIf 0 < InStr(iGenzanKubun, "超") Then
            Meisyo = Meisyo & "・定超"
            Meisyo = Replace(Meisyo, "予防認知", "予認")
        End If

        ' The time suffix was held back so it lands after any reduction mark, e.g.
        ' 予認通所介護Ⅱ３２・定超・延１.
        Meisyo = Meisyo & KarikeSibou


        ' Rows for the start date are scanned in order, and the first whose text from character 12
        ' equals the built name wins. A name that differs by even one mark finds no row.
        Arr = Get介護保険マスタList(iStartTime, 74)
        For Each buf In Arr
            If Meisyo = Mid(buf, 12) Then
                oCode = Mid(buf, 1, 4)
                oMeisyo = Meisyo
                Exit Sub
            End If
        Next
        ' This is reached only when no row matched, so oCode and oMeisyo stay empty.
        oMsg = "サービスコード取得不可"
    End Sub

    ''' <summary>
    ''' INIT_予認通所介護
    ''' </summary>
    Public Sub InitServiceCodeTable_74()
    End Sub

    ''' <summary>
    ''' 小多機・予小多機のサービス種類名称を解析し、必要なプロパティの値を返す
    ''' </summary>
    ''' <param name="iサービス種類"></param>
    ''' <param name="iサービス名称"></param>
    ''' <param name="o要介護度"></param>
    ''' <param name="o人欠_定超"></param>
    ''' <param name="o同一建物居住減算"></param>
    ''' <param name="o過少サービス減算"></param>
    ''' <param name="o日割"></param>
    Private Sub s_Get_73_75_プロパティ(ByVal iサービス種類 As Integer, ByVal iサービス名称 As String, _
                         ByRef o要介護度 As String, ByRef o人欠_定超 As String, ByRef o同一建物居住減算 As String, _
                         ByRef o過少サービス減算 As String, ByRef o日割 As String)

        ' The three yes/no flags start at their なし value. For a kind other than 73 or 75 the sub
        ' returns with these defaults and an empty care level.
        o要介護度 = ""
        o人欠_定超 = ""
        o同一建物居住減算 = "1.なし"""
        o過少サービス減算 = "1.なし"""
        o日割 = "1.なし"""

        If iサービス種類 = 73 Then
            o要介護度 = "要介護"
        ElseIf iサービス種類 = 75 Then
            o要介護度 = "要支援"
        Else
            Exit Sub
        End If

        Dim r1 As Integer
        Dim Ksibou As String
        ' The care digit sits just before the first ・ when the name has suffixes; otherwise it is
        ' the last character. So 小規模多機能３・欠・日割 yields 要介護３, and 予小規模多機能２ yields 要支援２.
        r1 = InStr(iサービス名称, "・")
        Ksibou = ""
        If 0 < r1 Then
            o要介護度 = o要介護度 & Mid(iサービス名称, r1 - 1, 1)
            Ksibou = Mid(iサービス名称, r1 - 1 - 1, 1)
        Else
            o要介護度 = o要介護度 & Mid(iサービス名称, Len(iサービス名称), 1)
            Ksibou = Mid(iサービス名称, Len(iサービス名称) - 1, 1)
        End If

        ' 超 is tested first, so a name with both marks reports 定超. Both the long forms (人欠, 定超)
        ' and the short forms (欠, 超) match.
        If InStr(iサービス名称, "超") > 0 Then
            o人欠_定超 = "定超"
        ElseIf InStr(iサービス名称, "欠") > 0 Then
            o人欠_定超 = "人欠"
        End If

        ' This matches both ・同一 and the short ・同 that the builders use with a day count.
        If InStr(iサービス名称, "・同") > 0 Then
            o同一建物居住減算 = "2.あり"
        End If

        ' 少 matches both ・過少 and its short form ・少.
        If InStr(iサービス名称, "少") > 0 Then
            o過少サービス減算 = "2.あり"
        End If

        ' This is the suffix Get_73_ServiceCode and Get_75_ServiceCode append when a day count is
        ' given.
        If InStr(iサービス名称, "・日割") > 0 Then
            o日割 = "2.あり"
        End If

    End Sub

    ''' <summary>
    ''' The name order is base, care digit, reduction mark, same-building mark, service-reduction
    ''' mark, then ・日割. 要介護２ with 欠, a day count, same building and service reduction gives
    ''' 小規模多機能２・欠・同・少・日割. Without the day count it gives 小規模多機能２・人欠・同一・過少.
    ''' </summary>
    Public Sub Get_73_ServiceCode( _
                    ByVal isSyokiKasan As Boolean, _
                    ByVal iYokaigodo As String, _
                    ByVal iGenzanKubun As String, _
                    ByVal iHiwariNissu As Integer, _
                    ByVal iStartTime As Date, _
                    ByVal iEndTime As Date, _
                    ByVal iServiceGenzan As Boolean, _
                    ByVal is同一建物居住減算 As Boolean, _
                    ByRef oMeisyo As String, _
                    ByRef oCode As String, _
                    ByRef oMsg As String)

        oMeisyo = ""
        oCode = ""
        oMsg = ""

        Dim Meisyo As String
        Dim buf As String
        Dim Arr() As String
        Meisyo = "小規模多機能"
        ' The initial addition uses one fixed name and ignores care level, reductions and day
        ' count; only iStartTime affects the lookup.
        If isSyokiKasan = True Then
            Meisyo = "小規模多機能型居宅介護初期加算"
        Else

            Dim Doitu As String
            Dim Kasu As String
            Dim KarikeSibou As String

            Doitu = ""

            ' The short ・同 is used only when a 欠 or 超 reduction and a day count are both present.
            ' A day count alone keeps ・同一, unlike Get_75_ServiceCode.
            If is同一建物居住減算 = True Then
                Doitu = "・同一"
                If InStr(iGenzanKubun, "欠") > 0 OrElse InStr(iGenzanKubun, "超") > 0 Then
                    If Not isNullInt(iHiwariNissu) Then Doitu = "・同"
                End If
            End If

            Kasu = ""
            If iServiceGenzan = True Then
                Kasu = "・過少"
            End If

            KarikeSibou = ""
            ' 欠 wins over 超. With no day count the long marks ・人欠 or ・定超 are used; with one, the
            ' short ・欠 or ・超 are used and ・過少 shrinks to ・少.
            If InStr(iGenzanKubun, "欠") > 0 Then
                If isNullInt(iHiwariNissu) = True Then
                    KarikeSibou = "・人欠"
                Else
                    KarikeSibou = "・欠"
                    If "" <> Kasu Then Kasu = "・少"
                End If
            ElseIf InStr(iGenzanKubun, "超") > 0 Then
                If isNullInt(iHiwariNissu) = True Then
                    KarikeSibou = "・定超"
                Else
                    KarikeSibou = "・超"
                    If "" <> Kasu Then Kasu = "・少"
                End If
            Else
                ' Even without a reduction, a day count still shortens ・過少 to ・少.
                If Not isNullInt(iHiwariNissu) Then
                    If "" <> Kasu Then Kasu = "・少"
                End If
            End If


            ' Only 要介護１ to ５ are accepted. Any other level returns just the message, with the
            ' suffixes worked out above discarded.
            Select Case iYokaigodo
                Case "要介護１"
                    Meisyo = Meisyo & "１"
                Case "要介護２"
                    Meisyo = Meisyo & "２"
                Case "要介護３"
                    Meisyo = Meisyo & "３"
                Case "要介護４"
                    Meisyo = Meisyo & "４"
                Case "要介護５"
                    Meisyo = Meisyo & "５"
                Case Else
                    oMsg = "要介護度が不正" & "(" & iYokaigodo & ")"
                    Exit Sub
            End Select

            Meisyo = Meisyo & KarikeSibou & Doitu & Kasu
            If isNullInt(iHiwariNissu) = False Then
                Meisyo = Meisyo & "・日割"
            End If

        End If

        ' This is the same first-match scan as in Get_74_ServiceCode, here for kind 73 on the
        ' start date.
        Arr = Get介護保険マスタList(iStartTime, 73)
        For Each buf In Arr
            If Meisyo = Mid(buf, 12) Then
                oCode = Mid(buf, 1, 4)
                oMeisyo = Meisyo
                Exit Sub
            End If
        Next
        oMsg = "サービスコード取得不可"

    End Sub

    ''' <summary>
    ''' 初期化_小多機
    ''' </summary>
    Public Sub InitServiceCodeTable_73()
        '小規模多機能
        Dim Arr() As String
        Dim i As Integer


        '加算の項まで飛ばす
        Arr = Get介護保険マスタList(CType(Nothing, Date), 73)
        ' The list is loaded for the default Date value rather than a service date, and this loop
        ' leaves i at the first row containing 加算. The fields below take rows from there in fixed
        ' order, so the list must keep these additions in exactly this sequence with enough rows
        ' after them, or Arr(i) runs past the end.
        For i = 0 To Arr.Length - 1
            If InStr(Arr(i), "加算") > 0 Then Exit For
        Next
            ' Each field takes the first four characters of its row, one row per field, so
            ' サービス提供体制加算Ⅰ is the 加算 row itself and 初期加算 is eleven rows after it.
            c月間スケジュール73_小規模多機能.Codeサービス提供体制加算Ⅰ = Mid(Arr(i), 1, 4) : i += 1
            c月間スケジュール73_小規模多機能.Codeサービス提供体制加算Ⅱ = Mid(Arr(i), 1, 4) : i += 1
            c月間スケジュール73_小規模多機能.Codeサービス提供体制加算Ⅲ = Mid(Arr(i), 1, 4) : i += 1
            c月間スケジュール73_小規模多機能.Code処遇改善加算Ⅰ = Mid(Arr(i), 1, 4) : i += 1
            c月間スケジュール73_小規模多機能.Code処遇改善加算Ⅱ = Mid(Arr(i), 1, 4) : i += 1
            c月間スケジュール73_小規模多機能.Code処遇改善加算Ⅲ = Mid(Arr(i), 1, 4) : i += 1
            c月間スケジュール73_小規模多機能.Code認知症加算Ⅰ = Mid(Arr(i), 1, 4) : i += 1
            c月間スケジュール73_小規模多機能.Code認知症加算Ⅱ = Mid(Arr(i), 1, 4) : i += 1
            c月間スケジュール73_小規模多機能.Code看護職員配置加算Ⅰ = Mid(Arr(i), 1, 4) : i += 1
            c月間スケジュール73_小規模多機能.Code看護職員配置加算Ⅱ = Mid(Arr(i), 1, 4) : i += 1
            c月間スケジュール73_小規模多機能.Code事業開始時支援加算 = Mid(Arr(i), 1, 4) : i += 1
            c月間スケジュール73_小規模多機能.Code初期加算 = Mid(Arr(i), 1, 4) : i += 1
            ' From the municipal additions on, i moves two rows per field, skipping one row each
            ' time. 市町村独自加算１ takes row +12, ２ takes +14, and ２０ takes +50.
            c月間スケジュール73_小規模多機能.Code市町村独自加算１ = Mid(Arr(i), 1, 4) : i += 1 : i += 1
            c月間スケジュール73_小規模多機能.Code市町村独自加算２ = Mid(Arr(i), 1, 4) : i += 1 : i += 1
            c月間スケジュール73_小規模多機能.Code市町村独自加算３ = Mid(Arr(i), 1, 4) : i += 1 : i += 1
            c月間スケジュール73_小規模多機能.Code市町村独自加算４ = Mid(Arr(i), 1, 4) : i += 1 : i += 1
            c月間スケジュール73_小規模多機能.Code市町村独自加算５ = Mid(Arr(i), 1, 4) : i += 1 : i += 1
            c月間スケジュール73_小規模多機能.Code市町村独自加算６ = Mid(Arr(i), 1, 4) : i += 1 : i += 1
            c月間スケジュール73_小規模多機能.Code市町村独自加算７ = Mid(Arr(i), 1, 4) : i += 1 : i += 1
            c月間スケジュール73_小規模多機能.Code市町村独自加算８ = Mid(Arr(i), 1, 4) : i += 1 : i += 1
            c月間スケジュール73_小規模多機能.Code市町村独自加算９ = Mid(Arr(i), 1, 4) : i += 1 : i += 1
            c月間スケジュール73_小規模多機能.Code市町村独自加算１０ = Mid(Arr(i), 1, 4) : i += 1 : i += 1
            c月間スケジュール73_小規模多機能.Code市町村独自加算１１ = Mid(Arr(i), 1, 4) : i += 1 : i += 1
            c月間スケジュール73_小規模多機能.Code市町村独自加算１２ = Mid(Arr(i), 1, 4) : i += 1 : i += 1
            c月間スケジュール73_小規模多機能.Code市町村独自加算１３ = Mid(Arr(i), 1, 4) : i += 1 : i += 1
            c月間スケジュール73_小規模多機能.Code市町村独自加算１４ = Mid(Arr(i), 1, 4) : i += 1 : i += 1
            c月間スケジュール73_小規模多機能.Code市町村独自加算１５ = Mid(Arr(i), 1, 4) : i += 1 : i += 1
            c月間スケジュール73_小規模多機能.Code市町村独自加算１６ = Mid(Arr(i), 1, 4) : i += 1 : i += 1
            c月間スケジュール73_小規模多機能.Code市町村独自加算１７ = Mid(Arr(i), 1, 4) : i += 1 : i += 1
            c月間スケジュール73_小規模多機能.Code市町村独自加算１８ = Mid(Arr(i), 1, 4) : i += 1 : i += 1
            c月間スケジュール73_小規模多機能.Code市町村独自加算１９ = Mid(Arr(i), 1, 4) : i += 1 : i += 1
            c月間スケジュール73_小規模多機能.Code市町村独自加算２０ = Mid(Arr(i), 1, 4) : i += 1 : i += 1

    End Sub

    ''' <summary>
    ''' 初期化_予防小多機
    ''' </summary>
    Public Sub InitServiceCodeTable_75()
    End Sub

    ''' <summary>
    ''' This works like Get_73_ServiceCode but for 要支援 levels. 要支援１ with 超, a day count, same
    ''' building and service reduction gives 予小多機能１・超・同・少・日割. Without the day count it gives
    ''' 予小規模多機能１・超・同一・過少.
    ''' </summary>
    Public Sub Get_75_ServiceCode( _
                    ByVal isSyokiKasan As Boolean, _
                    ByVal iYokaigodo As String, _
                    ByVal iGenzanKubun As String, _
                    ByVal iHiwariNissu As Integer, _
                    ByVal iStartTime As Date, _
                    ByVal iEndTime As Date, _
                    ByVal iServiceGenzan As Boolean, _
                    ByVal is同一建物居住減算 As Boolean, _
                    ByRef oMeisyo As String, _
                    ByRef oCode As String, _
                    ByRef oMsg As String)

        oMeisyo = ""
        oCode = ""
        oMsg = ""

        Dim Meisyo As String
        Dim buf As String
        Dim Arr() As String
        Meisyo = "予小規模多機能"
        ' The initial addition uses this fixed name, with no level or suffixes.
        If isSyokiKasan = True Then
            Meisyo = "予防小多機能型居宅介護初期加算"
        Else


            Dim Doitu As String
            Dim Kasu As String
            Dim KarikeSibou As String

            Doitu = ""

            ' Here a day count alone picks ・同, whatever the reduction category.
            If is同一建物居住減算 = True Then
                If Not isNullInt(iHiwariNissu) Then
                    Doitu = "・同"
                Else
                    Doitu = "・同一"
                End If

            End If

            Kasu = ""
            If iServiceGenzan = True Then
                Kasu = "・過少"
            End If

            KarikeSibou = ""
            ' 欠 and 超 keep the short marks with or without a day count. A day count instead
            ' switches the base to 予小多機能 and shortens ・過少 to ・少.
            If InStr(iGenzanKubun, "欠") > 0 Then
                If isNullInt(iHiwariNissu) = False Then
                    Meisyo = "予小多機能"
                    KarikeSibou = "・欠"
                    If "" <> Kasu Then Kasu = "・少"
                Else
                    KarikeSibou = "・欠"
                End If
            ElseIf InStr(iGenzanKubun, "超") > 0 Then
                If isNullInt(iHiwariNissu) = False Then
                    Meisyo = "予小多機能"
                    KarikeSibou = "・超"
                    If "" <> Kasu Then Kasu = "・少"
                Else
                    KarikeSibou = "・超"
                End If
            Else
                If Not isNullInt(iHiwariNissu) Then
                    If "" <> Kasu Then Kasu = "・少"
                End If
            End If

            ' Only 要支援１ and ２ are accepted, which keeps 75 names apart from the 要介護 names of kind
            ' 73.
            Select Case iYokaigodo
                Case "要支援１"
                    Meisyo = Meisyo & "１"
                Case "要支援２"
                    Meisyo = Meisyo & "２"
                Case Else
                    oMsg = "要介護度が不正" & "(" & iYokaigodo & ")"
                    Exit Sub
            End Select

            Meisyo = Meisyo & KarikeSibou & Doitu & Kasu
            If Not isNullInt(iHiwariNissu) Then
                Meisyo = Meisyo & "・日割"
            End If

        End If


        ' This is the same first-match scan, for kind 75 on the start date.
        Arr = Get介護保険マスタList(iStartTime, 75)
        For Each buf In Arr
            If Meisyo = Mid(buf, 12) Then
                oCode = Mid(buf, 1, 4)
                oMeisyo = Meisyo
                Exit Sub
            End If
        Next
        oMsg = "サービスコード取得不可"

    End Sub

    ''' <summary>
    ''' The name is facility base, residence mark Ⅰ or Ⅱ, care digit, then optional ・夜減, ・超 or ・欠,
    ''' and ・未, looked up for kind 21 on iDate. For example, facility 4, residence 3 and 要介護２, with
    ''' night and unit conditions starting 2 and reduction 欠, gives 併ユ短期Ⅰ２・夜減・欠・未.
    ''' </summary>
    Public Sub Get_21_ServiceCode( _
                    ByVal iDate As Date, _
                    ByVal iKyoju As String, _
                    ByVal iGenzanKubun As String, _
                    ByVal iYokaigodo As String, _
                    ByVal iYakan As String, _
                    ByVal iUnit As String, _
                    ByRef oMeisyo As String, _
                    ByRef oCode As String, _
                    ByRef oMsg As String, _
                        ByVal jjV2_詳細_短期生活_施設区分 As String, _
                        ByVal jjV2_詳細_短期生活_ユニットケア体制 As String, _
                        ByVal jjV2_詳細_短期生活_職員欠員 As String, _
                        ByVal jjV2_詳細_短期生活_夜間勤務条件 As String)

        Dim buf As String
        Dim Arr() As String

        oMsg = ""
        oMeisyo = ""
        oCode = ""

        ' A category naming なし, 超 or 欠 is used as given. Any other goes to L10, where a
        ' staff-vacancy setting above 1 turns the local copy into 職員欠員 so the 欠 branches below
        ' apply; otherwise no reduction mark is added.
        If InStr(iGenzanKubun, "なし") > 0 OrElse _
                        InStr(iGenzanKubun, "超") > 0 Then
            'OK
        ElseIf InStr(iGenzanKubun, "欠") <= 0 Then
            GoTo L10
        End If

        GoTo L20

L10:
        If 1 < ToInt(jjV2_詳細_短期生活_職員欠員, False) Then
            iGenzanKubun = "職員欠員"
        End If
L20:

        Dim Code As String
        Dim IsTanyu As Boolean
        Code = ""
        IsTanyu = False

        Dim KyojuKubun As Integer
        Dim SisetuKubun As Integer
        SisetuKubun = ToInt(jjV2_詳細_短期生活_施設区分, False)
        ' Facilities 1 to 4 pick the base name, and with 超 or 欠 the trailing 生活 is dropped, e.g.
        ' 単独短期生活 becomes 単独短期. Facilities 3 and 4 are unit types, which changes the residence
        ' check and allows ・未.
        Select Case SisetuKubun
            Case 1 'TANDOK_TANKI = 1    '単独型短期入所生活介護
                Code = "単独短期生活"
                If InStr(iGenzanKubun, "超") > 0 _
                        OrElse InStr(iGenzanKubun, "欠") > 0 Then
                    Code = "単独短期"
                End If
            Case 2 'HEISET_TANKI = 2    '併設型短期入所生活介護
                Code = "併設短期生活"
                If InStr(iGenzanKubun, "超") > 0 _
                        OrElse InStr(iGenzanKubun, "欠") > 0 Then
                    Code = "併設短期"
                End If
            Case 3 'TANYU_TANKI = 3     '単ユ型短期入所生活介護
                Code = "単ユ短期生活"
                If InStr(iGenzanKubun, "超") > 0 _
                        OrElse InStr(iGenzanKubun, "欠") > 0 Then
                    Code = "単ユ短期"
                End If
                IsTanyu = True
            Case 4 'HEISET_TANYU_TANKI = 4  '併設（単ユ）短期入所者短期短期入所生活介護
                Code = "併ユ短期生活"
                If InStr(iGenzanKubun, "超") > 0 _
                        OrElse InStr(iGenzanKubun, "欠") > 0 Then
                    Code = "併ユ短期"
                End If
                IsTanyu = True
            Case Else
                oMsg = "施設区分が未定義(" & jjV2_詳細_短期生活_施設区分 & ")"
                Exit Sub
        End Select


        ' Non-unit facilities accept residence 1 or 2, and unit facilities accept 3 or 4. Both
        ' pairs map to Ⅰ and Ⅱ, so residence 4 at facility 3 gives 単ユ短期生活Ⅱ.
        KyojuKubun = ToInt(iKyoju, False)
        If IsTanyu = False Then
            If 1 = KyojuKubun Then
                Code = Code & "Ⅰ"
            ElseIf 2 = KyojuKubun Then
                Code = Code & "Ⅱ"
            Else
                oMsg = "居住の種類は、従来型個室か多床室です"
                Exit Sub
            End If
        Else
            If 3 = KyojuKubun Then
                Code = Code & "Ⅰ"
            ElseIf 4 = KyojuKubun Then
                Code = Code & "Ⅱ"
            Else
                oMsg = "居住の種類は、ユニット型個室かユニット型準個室です"
                Exit Sub
            End If
        End If


        ' An unlisted level stops here with a message, leaving oCode empty.
        Select Case iYokaigodo
            Case "要介護１"
                Code = Code & "１"
            Case "要介護２"
                Code = Code & "２"
            Case "要介護３"
                Code = Code & "３"
            Case "要介護４"
                Code = Code & "４"
            Case "要介護５"
                Code = Code & "５"
            Case Else
                oMsg = "要介護度が未設定"
                Exit Sub
        End Select


        ' An empty night condition falls back to the facility setting. Only a first character of 2
        ' adds ・夜減.
        If "" = iYakan Then
            iYakan = jjV2_詳細_短期生活_夜間勤務条件
        End If
        If "2" = Mid(iYakan, 1, 1) Then
            Code = Code & "・夜減"
        End If

        ' Here 超 is tested before 欠, so a category containing both gets ・超.
        If InStr(iGenzanKubun, "超") > 0 Then
            Code = Code & "・超"
        ElseIf InStr(iGenzanKubun, "欠") > 0 Then
            Code = Code & "・欠"
        End If

        ' The unit care condition uses the same fallback. ・未 is added only for unit facilities (3
        ' or 4) whose condition starts with 2.
        If "" = iUnit Then
            iUnit = jjV2_詳細_短期生活_ユニットケア体制
        End If
        If IsTanyu = True AndAlso "2" = Mid(iUnit, 1, 1) Then
            Code = Code & "・未"
        End If

        ' The scan uses iDate, and oMeisyo receives the built name.
        Arr = Get介護保険マスタList(iDate, 21)
        For Each buf In Arr
            If Code = Mid(buf, 12) Then
                oCode = Mid(buf, 1, 4)
                oMeisyo = Code
                Exit Sub
            End If
        Next
        oMsg = "サービスコード取得不可"
    End Sub

    ''' <summary>
    ''' This works like InitServiceCodeTable_73: twenty codes are taken one row each from the first
    ''' 加算 row onward, then a second scan finds the row for 送迎加算.
    ''' </summary>
    Public Sub InitServiceCodeTable_21()

        Dim Arr() As String
        Dim i As Integer


        '加算の項まで飛ばす
        Arr = Get介護保険マスタList(CType(Nothing, Date), 21)
        ' The list is loaded for the default Date value, and this stops i at the first row
        ' containing 加算. The field order below must match the list's row order exactly.
        For i = 0 To Arr.Length - 1
            If InStr(Arr(i), "加算") > 0 Then Exit For
        Next
            ' 機能訓練体制加算 is the 加算 row itself, and 緊急短期入所受入加算 is nineteen rows after it.
            c月間スケジュール21_短期生活.Code機能訓練体制加算 = Mid(Arr(i), 1, 4) : i += 1
            c月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅰ = Mid(Arr(i), 1, 4) : i += 1
            c月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅱ = Mid(Arr(i), 1, 4) : i += 1
            c月間スケジュール21_短期生活.Codeサービス提供体制加算Ⅲ = Mid(Arr(i), 1, 4) : i += 1
            c月間スケジュール21_短期生活.Code処遇改善加算Ⅰ = Mid(Arr(i), 1, 4) : i += 1
            c月間スケジュール21_短期生活.Code処遇改善加算Ⅱ = Mid(Arr(i), 1, 4) : i += 1
            c月間スケジュール21_短期生活.Code処遇改善加算Ⅲ = Mid(Arr(i), 1, 4) : i += 1
            c月間スケジュール21_短期生活.Code若年性認知症利用者受入加算 = Mid(Arr(i), 1, 4) : i += 1
            c月間スケジュール21_短期生活.Code看護体制加算Ⅰ = Mid(Arr(i), 1, 4) : i += 1
            c月間スケジュール21_短期生活.Code看護体制加算Ⅱ = Mid(Arr(i), 1, 4) : i += 1
            c月間スケジュール21_短期生活.Code夜勤職員配置加算Ⅰ = Mid(Arr(i), 1, 4) : i += 1
            c月間スケジュール21_短期生活.Code夜勤職員配置加算Ⅱ = Mid(Arr(i), 1, 4) : i += 1
            c月間スケジュール21_短期生活.Code認知症緊急対応加算 = Mid(Arr(i), 1, 4) : i += 1
            c月間スケジュール21_短期生活.Code療養食加算 = Mid(Arr(i), 1, 4) : i += 1
            c月間スケジュール21_短期生活.Code在宅中重度受入加算１ = Mid(Arr(i), 1, 4) : i += 1
            c月間スケジュール21_短期生活.Code在宅中重度受入加算２ = Mid(Arr(i), 1, 4) : i += 1
            c月間スケジュール21_短期生活.Code在宅中重度受入加算３ = Mid(Arr(i), 1, 4) : i += 1
            c月間スケジュール21_短期生活.Code在宅中重度受入加算４ = Mid(Arr(i), 1, 4) : i += 1
            c月間スケジュール21_短期生活.Code緊急短期入所体制確保加算 = Mid(Arr(i), 1, 4) : i += 1
            c月間スケジュール21_短期生活.Code緊急短期入所受入加算 = Mid(Arr(i), 1, 4) : i += 1

            ' The second scan starts at the row after 緊急短期入所受入加算 and accepts that row itself if it
            ' contains 加算. Rows without 加算 in between are skipped.
            For i = i To Arr.Length - 1
                If InStr(Arr(i), "加算") > 0 Then Exit For
            Next
            c月間スケジュール21_短期生活.Code送迎加算 = Mid(Arr(i), 1, 4) : i += 1


    End Sub

End Module
