' Builds Japanese service names for care-insurance service kinds 65, 66, 71 and 72 from user and
' schedule attributes, then looks each name up in the list returned by Get介護保険マスタList to get its
' four-character code. Each Get_nn_ServiceCode clears its three ByRef outputs first. On an exact
' match it fills the name and code; otherwise it leaves a message in oMsg and returns. The
' InitServiceCodeTable_nn routines read the same list by position and store add-on codes into the
' c月間スケジュール holders, so their assignment order must follow the list order. s_Get_72_74_プロパティ runs
' Get_72_ServiceCode's naming in reverse, recovering care level, reduction type and hour band from
' a name.
Partial Module Ver4対応_サービスコード

    ''' <summary>
    ''' The name is built in a fixed order: base text, support-level digit, then either 定超 or 人欠 (超
    ''' wins if iGenzanKubun holds both), then 日割. For example, 要支援２ with 人欠 and a day count gives
    ''' "予防通所介護２・人欠・日割".
    ''' </summary>
    Public Sub Get_65_ServiceCode(ByVal iYokaigodo As String, ByVal iGenzanKubun As String, ByVal iHiwariNissu As Integer,
                                  ByVal iStartTime As DateTime, ByVal iEndTime As DateTime,
                                  ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String)
        oMeisyo = ""
        oCode = ""
        oMsg = ""
        '通所介護の名称を作る
        Dim s予防通所介護 As String = "予防通所介護"
        ' Only the exact strings "要支援１" and "要支援２" (full-width digits) pass; anything else returns
        ' with a message before the list is read.
        Select Case iYokaigodo
            Case "要支援１"
                s予防通所介護 &= "１"
            Case "要支援２"
                s予防通所介護 &= "２"
            Case Else
                oMsg = "要介護度が未設定"
                Exit Sub
        End Select
        If InStr(iGenzanKubun, "超") > 0 Then
            s予防通所介護 &= "・定超"
        ElseIf InStr(iGenzanKubun, "欠") > 0 Then
            s予防通所介護 &= "・人欠"
        End If
        ' 日割 is appended whenever isNullInt reports the day count as not null; the count itself
        ' never enters the name.
        If Not isNullInt(iHiwariNissu) Then
            s予防通所介護 &= "・日割"
        End If
        ' Equal start and end times are rejected only after the name is built; other orderings,
        ' including an end before the start, pass.
        If iStartTime = iEndTime Then
            oMsg = "開始時間と終了時間が矛盾しています"
            Exit Sub
        End If
        ' The list is fetched for the start time. An entry matches only when its text from the
        ' twelfth character on equals the whole built name, and its first four characters become
        ' the code.
        Dim sList = Get介護保険マスタList(iStartTime, 65)
        Dim s As String
        For Each s In sList
            If s予防通所介護 = Mid$(s, 12) Then
                oCode = Mid(s, 1, 4)
                oMeisyo = s予防通所介護
                Exit Sub
            End If
        Next
        ' Reached only when no entry matched, so oCode and oMeisyo stay empty.
        oMsg = "サービスコード取得不可"
    End Sub

    Public Sub InitServiceCodeTable_65()
        ' Called with the default Date value rather than a service start time.
        Dim sList = Get介護保険マスタList(CType(Nothing, Date), 65)
        Dim i As Integer = 0
        ' Finds the first entry containing "加算". The assignments below take codes from consecutive
        ' entries starting there, so they depend on the list keeping exactly this order. If no
        ' entry matches, i ends at sList.Length and the first read below is out of range.
        For i = 0 To sList.Length - 1
            If InStr(sList(i), "加算") > 0 Then
                Exit For
            End If
        Next
        c月間スケジュール65_予防通所介護.Code運動器機能向上加算 = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール65_予防通所介護.Code栄養改善加算 = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール65_予防通所介護.Code口腔機能向上加算 = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール65_予防通所介護.Code事業所評価加算 = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール65_予防通所介護.Code複数サービス実施加算Ⅰ１ = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール65_予防通所介護.Code複数サービス実施加算Ⅰ２ = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール65_予防通所介護.Code複数サービス実施加算Ⅰ３ = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール65_予防通所介護.Code複数サービス実施加算Ⅱ = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール65_予防通所介護.Code生活向上グループ活動加算 = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール65_予防通所介護.Codeサービス提供体制加算Ⅰ１ = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール65_予防通所介護.Codeサービス提供体制加算Ⅰ２ = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール65_予防通所介護.Codeサービス提供体制加算Ⅱ１ = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール65_予防通所介護.Codeサービス提供体制加算Ⅱ２ = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール65_予防通所介護.Code送迎減算１ = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール65_予防通所介護.Code送迎減算２ = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール65_予防通所介護.Code若年性認知症利用者受入加算 = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール65_予防通所介護.Code処遇改善加算Ⅰ = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール65_予防通所介護.Code処遇改善加算Ⅱ = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール65_予防通所介護.Code処遇改善加算Ⅲ = Mid(sList(i), 1, 4) : i += 1
        ' After the nineteen sequential codes, the search resumes at the current index for the
        ' next entry containing "加算", skipping anything between. The last two codes come from that
        ' entry and the one after it.
        For i = i To sList.Length - 1
            If InStr(sList(i), "加算") > 0 Then
                Exit For
            End If
        Next
        c月間スケジュール65_予防通所介護.Code中山間地域利用者加算 = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール65_予防通所介護.Code中山間地域利用者加算_日割 = Mid(sList(i), 1, 4) : i += 1
    End Sub

    Public Sub Get_66_ServiceCode(ByVal iYokaigodo As String, ByVal iGenzanKubun As String, ByVal iHiwariNissu As Integer,
                                  ByVal iStartTime As DateTime, ByVal iEndTime As DateTime,
                                  ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String,
                                  ByVal jjV2_詳細_介護予防通所リハ_施設区分_病院または老健 As String)
        oMeisyo = ""
        oCode = ""
        oMsg = ""
        '通所リハビリの名称を作る
        Dim s予防通所リハビリ As String = "予防通所リハビリ"
        ' The facility class (1 or 2 after ToInt) is appended before the support-level digit, so
        ' class 2 with 要支援１ yields "予防通所リハビリ２１". Any other class returns a message that shows the
        ' raw value.
        If 1 = jjV2_詳細_介護予防通所リハ_施設区分_病院または老健.ToInt Then
            s予防通所リハビリ &= "１"
        ElseIf 2 = jjV2_詳細_介護予防通所リハ_施設区分_病院または老健.ToInt Then
            s予防通所リハビリ &= "２"
        Else
            oMsg = "施設区分が不正 - " & jjV2_詳細_介護予防通所リハ_施設区分_病院または老健
            Exit Sub
        End If
        Select Case iYokaigodo
            Case "要支援１"
                s予防通所リハビリ &= "１"
            Case "要支援２"
                s予防通所リハビリ &= "２"
            Case Else
                oMsg = "要介護度が未設定"
                Exit Sub
        End Select
        If InStr(iGenzanKubun, "超") > 0 Then
            s予防通所リハビリ &= "・定超"
        ElseIf InStr(iGenzanKubun, "欠") > 0 Then
            s予防通所リハビリ &= "・人欠"
        End If
        If Not isNullInt(iHiwariNissu) Then
            s予防通所リハビリ &= "・日割"
        End If
        If iStartTime = iEndTime Then
            oMsg = "開始時間と終了時間が矛盾しています"
            Exit Sub
        End If
        ' Matching and code extraction work exactly as in Get_65_ServiceCode: text from the
        ' twelfth character must equal the name, and the first four characters are the code.
        Dim sList = Get介護保険マスタList(iStartTime, 66)
        Dim s As String
        For Each s In sList
            If s予防通所リハビリ = Mid$(s, 12) Then
                oCode = Mid(s, 1, 4)
                oMeisyo = s予防通所リハビリ
                Exit Sub
            End If
        Next
        oMsg = "サービスコード取得不可"
    End Sub

    Public Sub InitServiceCodeTable_66()
        Dim sList = Get介護保険マスタList(CType(Nothing, Date), 66)
        Dim i As Integer = 0
        ' The positional scheme is the same as for kind 65, but it has four transport-reduction
        ' codes, so twenty codes are read before the search resumes.
        For i = 0 To sList.Length - 1
            If InStr(sList(i), "加算") > 0 Then
                Exit For
            End If
        Next
        c月間スケジュール66_予防通所リハ.Code運動器機能向上加算 = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール66_予防通所リハ.Code栄養改善加算 = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール66_予防通所リハ.Code口腔機能向上加算 = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール66_予防通所リハ.Code事業所評価加算 = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール66_予防通所リハ.Code複数サービス実施加算Ⅰ１ = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール66_予防通所リハ.Code複数サービス実施加算Ⅰ２ = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール66_予防通所リハ.Code複数サービス実施加算Ⅰ３ = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール66_予防通所リハ.Code複数サービス実施加算Ⅱ = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール66_予防通所リハ.Codeサービス提供体制加算Ⅰ１ = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール66_予防通所リハ.Codeサービス提供体制加算Ⅰ２ = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール66_予防通所リハ.Codeサービス提供体制加算Ⅱ１ = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール66_予防通所リハ.Codeサービス提供体制加算Ⅱ２ = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール66_予防通所リハ.Code送迎減算１１ = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール66_予防通所リハ.Code送迎減算１２ = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール66_予防通所リハ.Code送迎減算２１ = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール66_予防通所リハ.Code送迎減算２２ = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール66_予防通所リハ.Code若年性認知症利用者受入加算 = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール66_予防通所リハ.Code処遇改善加算Ⅰ = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール66_予防通所リハ.Code処遇改善加算Ⅱ = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール66_予防通所リハ.Code処遇改善加算Ⅲ = Mid(sList(i), 1, 4) : i += 1
        For i = i To sList.Length - 1
            If InStr(sList(i), "加算") > 0 Then
                Exit For
            End If
        Next
        c月間スケジュール66_予防通所リハ.Code中山間地域利用者加算 = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール66_予防通所リハ.Code中山間地域利用者加算_日割 = Mid(sList(i), 1, 4) : i += 1
    End Sub

    Public Sub Get_71_ServiceCode(ByVal iKubun As String, ByVal iServiceHi As String, ByVal iHiwariNissu As Integer,
                                  ByVal iStartTime As DateTime, ByVal iEndTime As DateTime, ByVal i同一建物居住減算 As Boolean,
                                  ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String)
        ' Unlike the other lookups, no start/end time check is made. The name is looked up even
        ' when no branch below added anything, leaving just "夜間訪問介護".
        oMeisyo = ""
        oCode = ""
        oMsg = ""
        'サービス名称
        Dim s夜間訪問介護 As String = "夜間訪問介護"
        Dim s同一 As String = ""
        If i同一建物居住減算 Then
            s同一 = "・同一"
        End If
        ' Service text containing "基本" takes this branch whatever iKubun is, and it never gets the
        ' 同一 suffix. For example, "基本" with a day count gives "夜間訪問介護Ⅰ基本・日割".
        If InStr(iServiceHi, "基本") > 0 Then
            s夜間訪問介護 &= "Ⅰ基本"
            If Not isNullInt(iHiwariNissu) Then
                s夜間訪問介護 &= "・日割"
            End If
        ElseIf 1 = iKubun.ToInt Then
            If InStr(iServiceHi, "定期") > 0 Then
                s夜間訪問介護 &= "Ⅰ定期巡回"
            ElseIf InStr(iServiceHi, "Ⅰ") > 0 Then
                s夜間訪問介護 &= "Ⅰ随時訪問Ⅰ"
            ElseIf InStr(iServiceHi, "Ⅱ") > 0 Then
                s夜間訪問介護 &= "Ⅰ随時訪問Ⅱ"
            End If
            s夜間訪問介護 &= s同一
        ElseIf 2 = iKubun.ToInt Then
            s夜間訪問介護 &= "Ⅱ"
            s夜間訪問介護 &= s同一
            If Not isNullInt(iHiwariNissu) Then
                s夜間訪問介護 &= "・日割"
            End If
        End If
        Dim s As String
        Dim sList = Get介護保険マスタList(iStartTime, 71)
        For Each s In sList
            If s夜間訪問介護 = Mid$(s, 12) Then
                oCode = Mid(s, 1, 4)
                oMeisyo = s夜間訪問介護
                Exit Sub
            End If
        Next
        oMsg = "サービスコード取得不可"
    End Sub

    Public Sub InitServiceCodeTable_71()
        Dim sList = Get介護保険マスタList(CType(Nothing, Date), 71)
        Dim i As Integer = 0
        ' As in the other tables, this assumes some entry contains "加算"; the six codes below come
        ' from it and the next five entries.
        For i = 0 To sList.Length - 1
            If InStr(sList(i), "加算") > 0 Then
                Exit For
            End If
        Next
        c月間スケジュール71_夜間訪問介護.Codeサービス提供体制加算Ⅰ = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール71_夜間訪問介護.Codeサービス提供体制加算Ⅱ = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール71_夜間訪問介護.Code処遇改善加算Ⅰ = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール71_夜間訪問介護.Code処遇改善加算Ⅱ = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール71_夜間訪問介護.Code処遇改善加算Ⅲ = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール71_夜間訪問介護.Code２４時間通報対応加算 = Mid(sList(i), 1, 4) : i += 1
        ' From here each assignment advances the index by two, so every other entry is read and
        ' the one after it is skipped.
        c月間スケジュール71_夜間訪問介護.Code訪問Ⅰ市町村独自加算１ = Mid(sList(i), 1, 4) : i += 1 : i += 1
        c月間スケジュール71_夜間訪問介護.Code訪問Ⅰ市町村独自加算２ = Mid(sList(i), 1, 4) : i += 1 : i += 1
        c月間スケジュール71_夜間訪問介護.Code訪問Ⅰ市町村独自加算３ = Mid(sList(i), 1, 4) : i += 1 : i += 1
        c月間スケジュール71_夜間訪問介護.Code訪問Ⅰ市町村独自加算４ = Mid(sList(i), 1, 4) : i += 1 : i += 1
        c月間スケジュール71_夜間訪問介護.Code訪問Ⅰ市町村独自加算５ = Mid(sList(i), 1, 4) : i += 1 : i += 1
        c月間スケジュール71_夜間訪問介護.Code訪問Ⅰ市町村独自加算６ = Mid(sList(i), 1, 4) : i += 1 : i += 1

        c月間スケジュール71_夜間訪問介護.Code訪問Ⅱ市町村独自加算１ = Mid(sList(i), 1, 4) : i += 1 : i += 1
        c月間スケジュール71_夜間訪問介護.Code訪問Ⅱ市町村独自加算２ = Mid(sList(i), 1, 4) : i += 1 : i += 1
        c月間スケジュール71_夜間訪問介護.Code訪問Ⅱ市町村独自加算３ = Mid(sList(i), 1, 4) : i += 1 : i += 1
        c月間スケジュール71_夜間訪問介護.Code訪問Ⅱ市町村独自加算４ = Mid(sList(i), 1, 4) : i += 1 : i += 1
        c月間スケジュール71_夜間訪問介護.Code訪問Ⅱ市町村独自加算５ = Mid(sList(i), 1, 4) : i += 1 : i += 1
        c月間スケジュール71_夜間訪問介護.Code訪問Ⅱ市町村独自加算６ = Mid(sList(i), 1, 4) : i += 1 : i += 1
    End Sub

    Public Sub s_Get_72_74_プロパティ(ByVal iサービス種類 As Integer, ByVal iサービス名称 As String,
                                      ByRef o要介護度 As String, ByRef o人欠_定超 As String, ByRef o以上 As Integer, ByRef o未満 As Integer)
        o要介護度 = "" : o人欠_定超 = "" : o以上 = 0 : o未満 = 0
        ' Only kinds 72 and 74 are handled; any other kind returns with empty strings and zeros.
        If iサービス種類 = 72 Then
            o要介護度 = "要介護"
        ElseIf iサービス種類 = 74 Then
            o要介護度 = "要支援"
        Else
            Exit Sub
        End If
        ' The care-level digit is the character just before the first "・", or the last character
        ' when there is none, and the character before it is the hour-band digit. For example,
        ' "認知症通所介護Ⅰⅰ１３・時減" gives 要介護３ and c = "１".
        Dim iif As Integer = InStr(iサービス名称, "・")
        Dim c As String = ""
        If iif > 0 Then
            o要介護度 &= Mid(iサービス名称, iif - 1, 1)
            c = Mid(iサービス名称, iif - 1 - 1, 1)
        Else
            o要介護度 &= Mid(iサービス名称, Len(iサービス名称), 1)
            c = Mid(iサービス名称, Len(iサービス名称) - 1, 1)
        End If
        ' 超 is tested before 欠 here, the reverse of the order Get_72_ServiceCode uses when
        ' building names.
        If InStr(iサービス名称, "超") > 0 Then
            o人欠_定超 = "定超"
        ElseIf InStr(iサービス名称, "欠") > 0 Then
            o人欠_定超 = "人欠"
        End If
        ' These bands reverse Get_72_ServiceCode's minute bands as whole hours, with 以上 inclusive
        ' and 未満 exclusive. The example above (120–179 minutes) gives 2 to 3, a plain "３" gives 7
        ' to 9, and "・延２" gives 10 to 11. A digit other than １–３ leaves both at zero.
        If "１" = c AndAlso InStr(iサービス名称, "・時減") > 0 Then
            o以上 = 2 : o未満 = 3
        ElseIf "１" = c Then
            o以上 = 3 : o未満 = 5
        ElseIf "２" = c Then
            o以上 = 5 : o未満 = 7
        ElseIf "３" = c AndAlso InStr(iサービス名称, "・延１") > 0 Then
            o以上 = 9 : o未満 = 10
        ElseIf "３" = c AndAlso InStr(iサービス名称, "・延２") > 0 Then
            o以上 = 10 : o未満 = 11
        ElseIf "３" = c AndAlso InStr(iサービス名称, "・延３") > 0 Then
            o以上 = 11 : o未満 = 12
        ElseIf "３" = c Then
            o以上 = 7 : o未満 = 9
        End If
    End Sub

    Public Sub Get_72_ServiceCode(ByVal iGenzanKubun As String, ByVal iIsNitijo As Boolean,
                                  ByVal iYokaigodo As String, ByVal iStartTime As DateTime, ByVal iEndTime As DateTime,
                                  ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String,
                                  ByVal jjV2_詳細_地域密着通所介護_施設区分 As String)
        oMeisyo = "" : oCode = "" : oMsg = ""
        Dim sサービス名称 As String
        Dim s日数減算 As String
        ' Only facility classes 1–3 pass; the empty Case bodies just let them through. The same
        ' value later picks Ⅰⅰ, Ⅰⅱ or Ⅱ.
        Select Case jjV2_詳細_地域密着通所介護_施設区分.ToInt()
            Case 1
            Case 2
            Case 3
            Case Else
                oMsg = "事業所情報の施設区分が未設定か不正(" & jjV2_詳細_地域密着通所介護_施設区分 & ")"
                Exit Sub
        End Select
        Dim i時間 As Integer = Get時間分数_未満か以上(72, iStartTime, iEndTime)
        ' If either time is null, the method returns with oMsg still empty, so the caller gets
        ' neither a code nor a message.
        If isNullDate(iStartTime) Or isNullDate(iEndTime) Then
            Exit Sub
        End If
        If iStartTime = iEndTime Then
            oMsg = "開始時間と終了時間が矛盾しています"
            Exit Sub
        End If
        ' When iIsNitijo is False, durations of 540 or more are capped at 539 so they fall in the
        ' plain "３" band with no extension suffix. For example, 600 becomes 539 and gets "３"
        ' instead of "３" plus "・延２".
        If 540 <= i時間 AndAlso Not iIsNitijo Then
            i時間 = 539
        End If
        sサービス名称 = "認知症通所介護"
        s日数減算 = ""
        If 1 = jjV2_詳細_地域密着通所介護_施設区分.ToInt() Then
            sサービス名称 &= "Ⅰⅰ"
        ElseIf 2 = jjV2_詳細_地域密着通所介護_施設区分.ToInt() Then
            sサービス名称 &= "Ⅰⅱ"
        ElseIf 3 = jjV2_詳細_地域密着通所介護_施設区分.ToInt() Then
            sサービス名称 &= "Ⅱ"
        End If
        ' The bands are in minutes (120 = two hours, as the message says): 120–179 gives "１・時減",
        ' 180–299 "１", 300–419 "２" and 420–539 "３". From 540, 600 and 660 upward, "３" takes 延１, 延２
        ' or 延３. The last band has no upper bound. Anything under 120, including negative values,
        ' fails.
        If 120 <= i時間 AndAlso i時間 < 180 Then
            sサービス名称 &= "１"
            s日数減算 = "・時減"
        ElseIf 180 <= i時間 AndAlso i時間 < 300 Then
            sサービス名称 &= "１"
        ElseIf 300 <= i時間 AndAlso i時間 < 420 Then
            sサービス名称 &= "２"
        ElseIf 420 <= i時間 AndAlso i時間 < 540 Then
            sサービス名称 &= "３"
        ElseIf 540 <= i時間 AndAlso i時間 < 600 Then
            sサービス名称 &= "３"
            s日数減算 = "・延１"
        ElseIf 600 <= i時間 AndAlso i時間 < 660 Then
            sサービス名称 &= "３"
            s日数減算 = "・延２"
        ElseIf 660 <= i時間 Then
            sサービス名称 &= "３"
            s日数減算 = "・延３"
        Else
            oMsg = "指定可能な時間数は２時間以上、１２時間未満です"
            Exit Sub
        End If
        Select Case iYokaigodo
            Case "要介護１"
                sサービス名称 &= "１"
            Case "要介護２"
                sサービス名称 &= "２"
            Case "要介護３"
                sサービス名称 &= "３"
            Case "要介護４"
                sサービス名称 &= "４"
            Case "要介護５"
                sサービス名称 &= "５"
            Case Else
                oMsg = "要介護度が不正(" & iYokaigodo & ")"
                Exit Sub
        End Select
        ' 人欠 is tested before 定超, so it wins when both appear. Either one also shortens "認知症通所" to
        ' "認知通所", and the list text must match that shortened form.
        If InStr(iGenzanKubun, "欠") > 0 Then
            sサービス名称 &= "・人欠"
            sサービス名称 = Replace(sサービス名称, "認知症通所", "認知通所")
        ElseIf InStr(iGenzanKubun, "超") > 0 Then
            sサービス名称 &= "・定超"
            sサービス名称 = Replace(sサービス名称, "認知症通所", "認知通所")
        End If
        ' The time suffix goes last, after any reduction. For example, class 1, 570 minutes, 要介護２,
        ' 人欠 and iIsNitijo True give "認知通所介護Ⅰⅰ３２・人欠・延１".
        sサービス名称 &= s日数減算
        Dim sList = Get介護保険マスタList(iStartTime, 72)
        Dim s As String
        For Each s In sList
            If sサービス名称 = Mid$(s, 12) Then
                oCode = Mid(s, 1, 4)
                oMeisyo = sサービス名称
                Exit Sub
            End If
        Next
        oMsg = "サービスコード取得不可"
    End Sub

    Public Sub InitServiceCodeTable_72()
        Dim sList = Get介護保険マスタList(CType(Nothing, Date), 72)
        Dim i As Integer = 0
        ' Eleven consecutive codes are read starting at the first entry containing "加算", with no
        ' second search afterwards.
        For i = 0 To sList.Length - 1
            If InStr(sList(i), "加算") > 0 Then
                Exit For
            End If
        Next
        c月間スケジュール72_認知症通所介護.Code個別機能訓練加算 = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール72_認知症通所介護.Code入浴介助加算 = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール72_認知症通所介護.Code栄養改善加算 = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール72_認知症通所介護.Code口腔機能向上加算 = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール72_認知症通所介護.Code送迎減算 = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール72_認知症通所介護.Codeサービス提供体制加算Ⅰ = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール72_認知症通所介護.Codeサービス提供体制加算Ⅱ = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール72_認知症通所介護.Code処遇改善加算Ⅰ = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール72_認知症通所介護.Code処遇改善加算Ⅱ = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール72_認知症通所介護.Code処遇改善加算Ⅲ = Mid(sList(i), 1, 4) : i += 1
        c月間スケジュール72_認知症通所介護.Code若年性認知症利用者受入加算 = Mid(sList(i), 1, 4) : i += 1
    End Sub
End Module
