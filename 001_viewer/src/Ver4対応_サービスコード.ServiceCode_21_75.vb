' Maps a care record's attributes to a four-character service code. It builds the exact name the
' code table uses, then scans the table for that name. Get_75_ServiceCode searches
' V4_ServiceCodeTable_75, which only InitServiceCodeTable_75 fills here, so that initializer has
' to run first. Get_21_ServiceCode builds its name the same way and searches
' V4_ServiceCodeTable_21. Both lookups take the code from characters 1–4 of an entry and the name
' from character 12 onward. Results come back through ByRef arguments: the code and name on a
' match, otherwise only oMsg.
Option Strict Off
Option Explicit On

Partial Module Ver4対応_サービスコード

    ''' <summary>
    ''' The name is built in a fixed order: prefix, care-level digit, staffing suffix, shortfall
    ''' suffix, then ・日割 when isNullInt reports the day count as not null.
    ''' </summary>
    Public Sub Get_75_ServiceCode(ByVal isSyokiKasan As Boolean, _
                                  ByVal iYokaigodo As String, _
                            ByVal iGenzanKubun As String, _
                            ByVal iHiwariNissu As Integer, ByVal iStartTime As Date, ByVal iEndTime As Date, _
                            ByVal iServiceGenzan As Boolean, _
                            ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String)
        Dim sSpace As String, sKasan As String, sHiwari As String, sChk As String, sGenzan As String

        ' All outputs are cleared first, so whenever oMsg is set the caller sees an empty code and
        ' name.
        oMeisyo = ""
        oCode = ""
        oMsg = ""
        sKasan = "予小規模多機能"
        ' The initial addition has one table name whatever the care level. It jumps straight to
        ' the lookup and skips every check below.
        If isSyokiKasan = True Then
            sKasan = "予防小多機能型居宅介護初期加算"
            GoTo loop1
        End If

        sGenzan = ""
        ' The shortfall suffix starts as the long form ・過少 used by whole-month names. The day-rate
        ' branches below shorten it to ・少.
        If iServiceGenzan = True Then
            sGenzan = "・過少"
        End If
        sHiwari = ""

        ' InStr returns 0 when the text is absent, so 0 < InStr tests containment. 欠 is tested
        ' before 超, so a category containing both is treated as 欠.
        If 0 < InStr(iGenzanKubun, "欠") Then
            If True <> isNullInt(iHiwariNissu) Then sKasan = "予小多機能"
            ' The suffix is ・欠 or ・超 for both results of isNullInt on the day count; day-rate
            ' names use the shorter prefix.
            If True = isNullInt(iHiwariNissu) Then
                sHiwari = "・欠"
            Else
                sHiwari = "・欠"
                If "" <> sGenzan Then sGenzan = "・少"
            End If
        ElseIf 0 < InStr(iGenzanKubun, "超") Then
            If True <> isNullInt(iHiwariNissu) Then sKasan = "予小多機能"
            If True = isNullInt(iHiwariNissu) Then
                sHiwari = "・超"
            Else
                sHiwari = "・超"
                If "" <> sGenzan Then sGenzan = "・少"
            End If
        End If

        ' Only 要支援１ and 要支援２ are accepted. Anything else, including an empty string, returns with
        ' oMsg set and no lookup.
        Select Case iYokaigodo
            Case "要支援１"
                sKasan = sKasan & "１"
            Case "要支援２"
                sKasan = sKasan & "２"
            Case Else
                oMsg = "要介護度が不正(" & iYokaigodo & ")"
                Exit Sub
        End Select

        ' Example: take 要支援２, a category containing 超, a day count isNullInt treats as set, and
        ' iServiceGenzan True. They give 予小多機能 + ２ + ・超 + ・少 + ・日割, which matches entry 8024.
        sKasan = sKasan & sHiwari & sGenzan
        If True <> isNullInt(iHiwariNissu) Then sKasan = sKasan & "・日割"
loop1:
        ' The scan uses exact string equality and the first match wins. A name with no entry falls
        ' through to the failure message.
        For Each sSpace In V4_ServiceCodeTable_75
            ' Characters 1–11 hold the four-digit code, a comma, five digits and a comma, so
            ' character 12 onward is the name.
            sChk = Mid(sSpace, 12)
            If sKasan = sChk Then
                oCode = Mid(sSpace, 1, 4)
                oMeisyo = sKasan
                Exit Sub
            End If
        Next sSpace

        oMsg = "サービスコード取得不可"
    End Sub
    ''' <summary>
    ''' Every entry follows the code, five digits, name layout that the lookup slices by position.
    ''' Get_75_ServiceCode reads only the code and the name.
    ''' </summary>
    Public Sub InitServiceCodeTable_75()
        Dim tbl() As String = _
            {"1111" & "," & "04469" & "," & "予小規模多機能１", _
            "1113" & "," & "03128" & "," & "予小規模多機能１・過少", _
            "1115" & "," & "04022" & "," & "予小規模多機能１・同一", _
            "1117" & "," & "02815" & "," & "予小規模多機能１・同一・過少", _
           "1121" & "," & "07995" & "," & "予小規模多機能２", _
            "1123" & "," & "05597" & "," & "予小規模多機能２・過少", _
            "1125" & "," & "07196" & "," & "予小規模多機能２・同一", _
            "1127" & "," & "05037" & "," & "予小規模多機能２・同一・過少", _
 _
"6300" & "," & "00030" & "," & "予防小多機能型居宅介護初期加算", _
 _
"6139" & "," & "00500" & "," & "予小多機能型事業開始支援加算", _
"6101" & "," & "00500" & "," & "予小多機能サービス提供体制加算Ⅰ", _
"6102" & "," & "00350" & "," & "予小多機能サービス提供体制加算Ⅱ", _
"6103" & "," & "00350" & "," & "予小多機能サービス提供体制加算Ⅲ", _
"6104" & "," & "00000" & "," & "予小規模多機能処遇改善加算Ⅰ", _
"6106" & "," & "00000" & "," & "予小規模多機能処遇改善加算Ⅱ", _
"6108" & "," & "00000" & "," & "予小規模多機能処遇改善加算Ⅲ", _
 _
"8011" & "," & "03128" & "," & "予小規模多機能１・超", _
"8013" & "," & "02190" & "," & "予小規模多機能１・超・過少", _
"8015" & "," & "02815" & "," & "予小規模多機能１・超・同一", _
"8017" & "," & "01971" & "," & "予小規模多機能１・超・同一・過少", _
 _
"8021" & "," & "05597" & "," & "予小規模多機能２・超", _
"8023" & "," & "03918" & "," & "予小規模多機能２・超・過少", _
"8025" & "," & "05037" & "," & "予小規模多機能２・超・同一", _
"8027" & "," & "03526" & "," & "予小規模多機能２・超・同一・過少", _
 _
"9011" & "," & "03128" & "," & "予小規模多機能１・欠", _
"9013" & "," & "02190" & "," & "予小規模多機能１・欠・過少", _
"9015" & "," & "02815" & "," & "予小規模多機能１・欠・同一", _
"9017" & "," & "01971" & "," & "予小規模多機能１・欠・同一・過少", _
 _
"9021" & "," & "05597" & "," & "予小規模多機能２・欠", _
"9023" & "," & "03918" & "," & "予小規模多機能２・欠・過少", _
"9025" & "," & "05037" & "," & "予小規模多機能２・欠・同一", _
"9027" & "," & "03526" & "," & "予小規模多機能２・欠・同一・過少", _
 _
"1112" & "," & "00147" & "," & "予小規模多機能１・日割", _
"1114" & "," & "00103" & "," & "予小規模多機能１・少・日割", _
"1116" & "," & "00132" & "," & "予小規模多機能１・同・日割", _
"1118" & "," & "00093" & "," & "予小規模多機能１・同・少・日割", _
 _
"1122" & "," & "00263" & "," & "予小規模多機能２・日割", _
"1124" & "," & "00184" & "," & "予小規模多機能２・少・日割", _
"1126" & "," & "00237" & "," & "予小規模多機能２・同・日割", _
"1128" & "," & "00166" & "," & "予小規模多機能２・同・少・日割", _
 _
"8012" & "," & "00103" & "," & "予小多機能１・超・日割", _
"8014" & "," & "00072" & "," & "予小多機能１・超・少・日割", _
"8016" & "," & "00093" & "," & "予小多機能１・超・同・日割", _
"8018" & "," & "00065" & "," & "予小多機能１・超・同・少・日割", _
 _
"8022" & "," & "00184" & "," & "予小多機能２・超・日割", _
"8024" & "," & "00129" & "," & "予小多機能２・超・少・日割", _
"8026" & "," & "00166" & "," & "予小多機能２・超・同・日割", _
"8028" & "," & "00116" & "," & "予小多機能２・超・同・少・日割", _
 _
"9012" & "," & "00103" & "," & "予小多機能１・欠・日割", _
"9014" & "," & "00072" & "," & "予小多機能１・欠・少・日割", _
"9016" & "," & "00093" & "," & "予小多機能１・欠・同・日割", _
"9018" & "," & "00065" & "," & "予小多機能１・欠・同・少・日割", _
 _
"9022" & "," & "00184" & "," & "予小多機能２・欠・日割", _
"9024" & "," & "00129" & "," & "予小多機能２・欠・少・日割", _
"9026" & "," & "00166" & "," & "予小多機能２・欠・同・日割", _
"9028" & "," & "00116" & "," & "予小多機能２・欠・同・少・日割"}

        ' Without Preserve, the module array is re-created at the literal's length and
        ' overwritten, so calling this again resets it to the same contents.
        ReDim V4_ServiceCodeTable_75(tbl.Length - 1)
        Array.Copy(tbl, _
                   V4_ServiceCodeTable_75, _
                 tbl.Length)
    End Sub


    ''' <summary>
    ''' Name parts are appended in a fixed order: facility prefix, room grade, care level, ・夜減, ・超
    ''' or ・欠, then ・未. The exact-match lookup succeeds only if this order matches the table's
    ''' names.
    ''' </summary>
    Public Sub Get_21_ServiceCode(ByVal iDate As Date, ByVal iKyoju As String, ByVal iGenzanKubun As String, _
                              ByVal iYokaigodo As String, _
                              ByVal iYakan As String, ByVal iUnit As String, _
                              ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String, _
                              ByVal jjV2_詳細_短期生活_施設区分 As String, _
                              ByVal jjV2_詳細_短期生活_ユニットケア体制 As String, _
                              ByVal jjV2_詳細_短期生活_職員欠員 As String, _
                              ByVal jjV2_詳細_短期生活_夜間勤務条件 As String)
        Dim sSpace As String, sChk As String, sKasan As String
        Dim nKyoju As Integer
        Dim isUnit As Boolean

        oMsg = ""
        oMeisyo = ""
        oCode = ""

        '4.6.25改訂
        If InStr(iGenzanKubun, "なし") > 0 OrElse InStr(iGenzanKubun, "超") > 0 Then
        ElseIf InStr(iGenzanKubun, "欠") <= 0 Then
            ' This runs when the category names no reduction (neither なし, 超 nor 欠). A
            ' staff-vacancy value above 1 then rewrites the category to 職員欠員, which contains 欠 and
            ' so later picks the short prefix and the ・欠 suffix. Example: category "" with vacancy
            ' "2" gives a name ending in ・欠.
            If fc.ToInt(jjV2_詳細_短期生活_職員欠員) > 1 Then
                iGenzanKubun = "職員欠員"
            End If
        End If

        sKasan = ""
        isUnit = False

        ' Values 3 and 4 are the unit-type facilities. A category with 超 or 欠 drops 生活 from the
        ' prefix, so 併設短期生活 becomes 併設短期.
        Select Case fc.ToInt(jjV2_詳細_短期生活_施設区分)
            Case 1
                sKasan = "単独短期生活"
                If InStr(iGenzanKubun, "超") > 0 OrElse InStr(iGenzanKubun, "欠") > 0 Then _
                    sKasan = "単独短期"
            Case 2
                sKasan = "併設短期生活"
                If InStr(iGenzanKubun, "超") > 0 OrElse InStr(iGenzanKubun, "欠") > 0 Then _
                sKasan = "併設短期"
            Case 3
                sKasan = "単ユ短期生活"
                If InStr(iGenzanKubun, "超") > 0 OrElse InStr(iGenzanKubun, "欠") > 0 Then _
                sKasan = "単ユ短期"
                isUnit = True
            Case 4
                sKasan = "併ユ短期生活"
                If InStr(iGenzanKubun, "超") > 0 OrElse InStr(iGenzanKubun, "欠") > 0 Then _
                sKasan = "併ユ短期"
                isUnit = True
            Case Else
                oMsg = "施設区分が未定義(" & jjV2_詳細_短期生活_施設区分 & ")"
                Exit Sub
        End Select

        ' The room type must agree with the facility kind. Non-unit facilities take 1 or 2 and
        ' unit facilities take 3 or 4, each mapped to Ⅰ or Ⅱ. A mismatch returns with oMsg set.
        nKyoju = fc.ToInt(iKyoju)
        If isUnit = False Then
            If nKyoju = 1 Then
                sKasan = sKasan & "Ⅰ"
            ElseIf nKyoju = 2 Then
                sKasan = sKasan & "Ⅱ"
            Else
                oMsg = "居住の種類は、従来型個室か多床室です"
                Exit Sub
            End If
        Else
            If nKyoju = 3 Then
                sKasan = sKasan & "Ⅰ"
            ElseIf nKyoju = 4 Then
                sKasan = sKasan & "Ⅱ"
            Else
                oMsg = "居住の種類は、ユニット型個室かユニット型準個室です"
                Exit Sub
            End If
        End If

        ' Only 要介護１ to 要介護５ are accepted; any other value, including empty, stops before the
        ' lookup.
        Select Case iYokaigodo
            Case "要介護１"
                sKasan = sKasan & "１"
            Case "要介護２"
                sKasan = sKasan & "２"
            Case "要介護３"
                sKasan = sKasan & "３"
            Case "要介護４"
                sKasan = sKasan & "４"
            Case "要介護５"
                sKasan = sKasan & "５"
            Case Else
                oMsg = "要介護度が未設定"
                Exit Sub
        End Select

        'iYakan
        '4.6.16
        If "" = iYakan Then
            iYakan = jjV2_詳細_短期生活_夜間勤務条件
        End If
        ' An empty iYakan has already fallen back to the detail night-shift field. Only a first
        ' character of "2" adds ・夜減.
        If "2" = Mid(iYakan, 1, 1) Then
            sKasan = sKasan & "・夜減"
        End If

        ' 超 is checked before 欠, the same precedence used when choosing the prefix.
        If InStr(iGenzanKubun, "超") > 0 Then
            sKasan = sKasan & "・超"
        ElseIf InStr(iGenzanKubun, "欠") > 0 Then
            sKasan = sKasan & "・欠"
        End If

        '4.6.16
        If "" = iUnit Then
            iUnit = jjV2_詳細_短期生活_ユニットケア体制
        End If
        ' ・未 applies only to unit facilities, again keyed on a first character of "2". iUnit falls
        ' back to the detail unit-care field when it is empty.
        If isUnit = True Then
            If "2" = Mid(iUnit, 1, 1) Then
                sKasan = sKasan & "・未"
            End If
        End If

        ' Example: facility 3, room 4, 要介護３, night "2", a 超 category and unit "2" build
        ' 単ユ短期Ⅱ３・夜減・超・未. The scan slices V4_ServiceCodeTable_21 entries at the same positions as
        ' the 75 table.
        For Each sSpace In V4_ServiceCodeTable_21
            sChk = Mid(sSpace, 12)
            If sKasan = sChk Then
                oCode = Mid(sSpace, 1, 4)
                oMeisyo = sKasan
                Exit Sub
            End If
        Next sSpace
        oMsg = "サービスコード取得不可"
    End Sub

End Module
