' Builds lookup tables of comma-separated service rows and resolves a four-character service code
' by composing an exact display name from the caller's inputs. Each InitServiceCodeTable_ method
' fills one module-level array. The matching Get_ method builds a name from care level, night
' staffing, reduction and regional flags, then scans that array for the row whose name part equals
' it. The Init method for a table has to run before its Get method, because the scan reads
' whatever array the Init call left behind. Results come back through ByRef outputs, and some
' lookups also set a message when nothing matches.
Partial Module Ver4対応_サービスコード

    Public Sub InitServiceCodeTable_37()
        ' Each row is "code,five-digit field,name". The code is exactly four characters and the
        ' middle field exactly five, so the name always starts at character 12 (4 + 1 + 5 + 1 = 11
        ' characters before it). The Get methods depend on this layout when they call Mid(row, 12)
        ' and Mid(row, 1, 4). The middle field is not read by any lookup in this module.
        Dim strData() As String = {
"1121,00798,予認知症共同生活介護Ⅰ２",
"1123,00774,予認知症共同生活介護Ⅰ２・夜",
"2121,00785,予認知症共同生活介護Ⅱ２",
"2123,00761,予認知症共同生活介護Ⅱ２・夜",
"6141,00050,予認知症対応夜間ケア加算Ⅰ",
"6151,00025,予認知症対応夜間ケア加算Ⅱ",
"6109,00120,予認知症対応若年性認知症受入加算",
"1550,00030,予認知症対応型初期加算",
"6502,00400,予認知症対応退居時相談援助加算",
"6133,00003,予認知症対応認知症専門ケア加算Ⅰ",
"6134,00004,予認知症対応認知症専門ケア加算Ⅱ",
"6101,00012,予認知対応サービス提供体制加算Ⅰ",
"6102,00006,予認知対応サービス提供体制加算Ⅱ",
"6103,00006,予認知対応サービス提供体制加算Ⅲ",
"6104,00000,予認知症対応型処遇改善加算Ⅰ",
"6105,00000,予認知症対応型処遇改善加算Ⅱ",
"6106,00000,予認知症対応型処遇改善加算Ⅲ",
"8011,00559,予認知症共同生活介護Ⅰ２・超",
"8013,00542,予認知症共同生活介護Ⅰ２・夜・超",
"8111,00550,予認知症共同生活介護Ⅱ２・超",
"8113,00533,予認知症共同生活介護Ⅱ２・夜・超",
"9011,00559,予認知症共同生活介護Ⅰ２・欠",
"9013,00542,予認知症共同生活介護Ⅰ２・夜・欠",
"9111,00550,予認知症共同生活介護Ⅱ２・欠",
"9113,00533,予認知症共同生活介護Ⅱ２・夜・欠"}

        ' ReDim replaces the table with a fresh array sized to the literal list, and Array.Copy
        ' then fills it, so calling this again resets the table instead of appending to it.
        ReDim V4_ServiceCodeTable_37(0 To strData.Length - 1)
        Array.Copy(strData, V4_ServiceCodeTable_37, strData.Length)
    End Sub

    Public Sub Get_38_ServiceCode(ByVal iDate As DateTime, ByVal iGenzanKubun As String, ByVal iYokaigodo As String, ByVal iYakanKubun As String, ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String)

        ' All outputs are cleared first. An early Exit Sub on a bad care level then leaves the
        ' code and name empty, and oMsg tells the caller which failure happened.
        oMeisyo = ""
        oCode = ""
        oMsg = ""

        'サービス種類記号
        Dim sSabisu As String = "短期共同生活介護"
        Dim strData As String
        '要介護度判定
        Select Case iYokaigodo
            ' Only the five full-width 要介護 strings are accepted. Anything else, including 要支援
            ' levels or half-width digits, sets the invalid-care-level message and returns before
            ' the table is scanned.
            Case "要介護１"
                sSabisu = sSabisu & "１"
            Case "要介護２"
                sSabisu = sSabisu & "２"
            Case "要介護３"
                sSabisu = sSabisu & "３"
            Case "要介護４"
                sSabisu = sSabisu & "４"
            Case "要介護５"
                sSabisu = sSabisu & "５"
            Case Else
                oMsg = "要介護度が不正(" & iYokaigodo & ")"
                Exit Sub
        End Select

        '夜間体制の有り無し
        If Mid(iYakanKubun, 1, 1) = "2" Then
            ' Only the first character of the night-staffing value is checked. "2" adds the
            ' night-reduction suffix, and any other first character adds nothing.
            sSabisu = sSabisu & "・夜減"
        End If

        ' "超" is tested before "欠", so a value containing both gets only "・超". InStr returns 0
        ' when the character is absent. Suffixes are appended in the order care level, night, then
        ' 超/欠, which is the order used in the table names, e.g. "…・夜減・超".
        If InStr(iGenzanKubun, "超") > 0 Then
            sSabisu = sSabisu & "・超"
        ElseIf InStr(iGenzanKubun, "欠") > 0 Then
            sSabisu = sSabisu & "・欠"
        End If

        ' The whole built name is compared with everything from character 12 onward, so only an
        ' exact match counts, including full-width characters. The first matching row wins: its
        ' first four characters become oCode, and oMeisyo receives the built name.
        For Each strData In V4_ServiceCodeTable_38
            If sSabisu = Mid(strData, 12) Then
                oCode = Mid(strData, 1, 4)
                oMeisyo = sSabisu
                Exit For
            End If
        Next

        ' A failed scan is reported only through oMsg. oCode and oMeisyo stay empty from the reset
        ' at the top.
        If oCode = "" Then
            oMsg = "サービスコード取得不可"
        End If

    End Sub

    Public Sub InitServiceCodeTable_38()
        Dim strData() As String = {
"1211,00832,短期共同生活介護Ⅰ１",
"1213,00807,短期共同生活介護Ⅰ１・夜減",
"1221,00870,短期共同生活介護Ⅰ２",
"1223,00844,短期共同生活介護Ⅰ２・夜減",
"1231,00895,短期共同生活介護Ⅰ３",
"1233,00868,短期共同生活介護Ⅰ３・夜減",
"1241,00912,短期共同生活介護Ⅰ４",
"1243,00885,短期共同生活介護Ⅰ４・夜減",
"1251,00930,短期共同生活介護Ⅰ５",
"1253,00902,短期共同生活介護Ⅰ５・夜減",
"2211,00819,短期共同生活介護Ⅱ１",
"2213,00794,短期共同生活介護Ⅱ１・夜減",
"2221,00857,短期共同生活介護Ⅱ２",
"2223,00831,短期共同生活介護Ⅱ２・夜減",
"2231,00882,短期共同生活介護Ⅱ３",
"2233,00856,短期共同生活介護Ⅱ３・夜減",
"2241,00899,短期共同生活介護Ⅱ４",
"2243,00872,短期共同生活介護Ⅱ４・夜減",
"2251,00916,短期共同生活介護Ⅱ５",
"2253,00889,短期共同生活介護Ⅱ５・夜減",
"1600,00039,短期共同生活医療連携体制加算",
"6101,00012,短期共同サービス提供体制加算Ⅰ",
"6102,00006,短期共同サービス提供体制加算Ⅱ",
"6103,00006,短期共同サービス提供体制加算Ⅲ",
"6104,00000,短期共同生活処遇改善加算Ⅰ",
"6105,00000,短期共同生活処遇改善加算Ⅱ",
"6106,00000,短期共同生活処遇改善加算Ⅲ",
"6109,00120,短期共同生活若年性認知症受入加算",
"6121,00200,短期共同生活認知症緊急対応加算",
"6141,00050,短期共同生活夜間ケア加算Ⅰ",
"6151,00025,短期共同生活夜間ケア加算Ⅱ",
"8101,00582,短期共同生活介護Ⅰ１・超",
"8103,00565,短期共同生活介護Ⅰ１・夜減・超",
"8111,00609,短期共同生活介護Ⅰ２・超",
"8113,00591,短期共同生活介護Ⅰ２・夜減・超",
"8121,00627,短期共同生活介護Ⅰ３・超",
"8123,00608,短期共同生活介護Ⅰ３・夜減・超",
"8131,00638,短期共同生活介護Ⅰ４・超",
"8133,00620,短期共同生活介護Ⅰ４・夜減・超",
"8141,00651,短期共同生活介護Ⅰ５・超",
"8143,00631,短期共同生活介護Ⅰ５・夜減・超",
"8201,00573,短期共同生活介護Ⅱ１・超",
"8203,00556,短期共同生活介護Ⅱ１・夜減・超",
"8211,00600,短期共同生活介護Ⅱ２・超",
"8213,00582,短期共同生活介護Ⅱ２・夜減・超",
"8221,00617,短期共同生活介護Ⅱ３・超",
"8223,00599,短期共同生活介護Ⅱ３・夜減・超",
"8231,00629,短期共同生活介護Ⅱ４・超",
"8233,00610,短期共同生活介護Ⅱ４・夜減・超",
"8241,00641,短期共同生活介護Ⅱ５・超",
"8243,00622,短期共同生活介護Ⅱ５・夜減・超",
"9101,00582,短期共同生活介護Ⅰ１・欠",
"9103,00565,短期共同生活介護Ⅰ１・夜減・欠",
"9111,00609,短期共同生活介護Ⅰ２・欠",
"9113,00591,短期共同生活介護Ⅰ２・夜減・欠",
"9121,00627,短期共同生活介護Ⅰ３・欠",
"9123,00608,短期共同生活介護Ⅰ３・夜減・欠",
"9131,00638,短期共同生活介護Ⅰ４・欠",
"9133,00620,短期共同生活介護Ⅰ４・夜減・欠",
"9141,00651,短期共同生活介護Ⅰ５・欠",
"9143,00631,短期共同生活介護Ⅰ５・夜減・欠",
"9201,00573,短期共同生活介護Ⅱ１・欠",
"9203,00556,短期共同生活介護Ⅱ１・夜減・欠",
"9211,00600,短期共同生活介護Ⅱ２・欠",
"9213,00582,短期共同生活介護Ⅱ２・夜減・欠",
"9221,00617,短期共同生活介護Ⅱ３・欠",
"9223,00599,短期共同生活介護Ⅱ３・夜減・欠",
"9231,00629,短期共同生活介護Ⅱ４・欠",
"9233,00610,短期共同生活介護Ⅱ４・夜減・欠",
"9241,00641,短期共同生活介護Ⅱ５・欠",
"9243,00622,短期共同生活介護Ⅱ５・夜減・欠"
}
        ReDim V4_ServiceCodeTable_38(0 To strData.Length - 1)

        Array.Copy(strData, V4_ServiceCodeTable_38, strData.Length)
    End Sub

    Public Sub Get_39_ServiceCode(ByVal iDate As DateTime, ByVal iGenzanKubun As String, ByVal iYokaigodo As String, ByVal iYakanKubun As String, ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String)

        oMeisyo = ""
        oCode = ""
        oMsg = ""

        'サービス種類記号
        Dim sSabisu As String = "予短期共同生活介護"
        Dim strData As String
        Select Case iYokaigodo
            ' Only 要支援２ is accepted here. Every other value, including any 要介護 level, sets the
            ' invalid-care-level message and exits.
            Case "要支援２"
                sSabisu = sSabisu & "２"
            Case Else
                oMsg = "要介護度が不正(" & iYokaigodo & ")"
                Exit Sub
        End Select

        If Mid(iYakanKubun, 1, 1) = "2" Then
            ' The night suffix here is "・夜", not the "・夜減" used by Get_38, which matches the form
            ' of this table's names.
            sSabisu = sSabisu & "・夜"
        End If

        If InStr(iGenzanKubun, "超") > 0 Then
            sSabisu = sSabisu & "・超"
        ElseIf InStr(iGenzanKubun, "欠") > 0 Then
            sSabisu = sSabisu & "・欠"
        End If

        ' This is the same exact-name scan as in Get_38, run against table 39. A miss is again
        ' reported only through oMsg.
        For Each strData In V4_ServiceCodeTable_39
            If sSabisu = Mid(strData, 12) Then
                oCode = Mid(strData, 1, 4)
                oMeisyo = sSabisu
                Exit For
            End If
        Next

        If oCode = "" Then
            oMsg = "サービスコード取得不可"
        End If

    End Sub

    Public Sub InitServiceCodeTable_39()
        Dim strData() As String = {
"1221,00828,予短期共同生活介護Ⅰ２",
"1223,00803,予短期共同生活介護Ⅰ２・夜",
"2221,00815,予短期共同生活介護Ⅱ２",
"2223,00791,予短期共同生活介護Ⅱ２・夜",
"6141,00050,予短期共同夜間ケア加算Ⅰ",
"6151,00025,予短期共同夜間ケア加算Ⅱ",
"6121,00200,予短期共同認知症緊急対応加算",
"6109,00120,予短期共同若年性認知症受入加算",
"6101,00012,予短期共同サービス提供体制加算Ⅰ",
"6102,00006,予短期共同サービス提供体制加算Ⅱ",
"6103,00006,予短期共同サービス提供体制加算Ⅲ",
"6104,00000,予短期共同生活処遇改善加算Ⅰ",
"6105,00000,予短期共同生活処遇改善加算Ⅱ",
"6106,00000,予短期共同生活処遇改善加算Ⅲ",
"8111,00580,予短期共同生活介護Ⅰ２・超",
"8113,00562,予短期共同生活介護Ⅰ２・夜・超",
"8211,00571,予短期共同生活介護Ⅱ２・超",
"8213,00554,予短期共同生活介護Ⅱ２・夜・超",
"9111,00580,予短期共同生活介護Ⅰ２・欠",
"9113,00562,予短期共同生活介護Ⅰ２・夜・欠",
"9211,00571,予短期共同生活介護Ⅱ２・欠",
"9213,00554,予短期共同生活介護Ⅱ２・夜・欠"
}
        ReDim V4_ServiceCodeTable_39(0 To strData.Length - 1)

        Array.Copy(strData, V4_ServiceCodeTable_39, strData.Length)
    End Sub

    ''' <summary>
    ''' The name is built from the support-fee class, the care level and up to five flag suffixes.
    ''' There is no message output: an unrecognised value simply adds nothing, and a failed lookup
    ''' shows only as an empty oCode and oMeisyo.
    ''' </summary>
    Public Sub Get_43_ServiceCode(ByVal iDate As DateTime, ByVal iSienHiKubun As String, ByVal iYokaigodo As String, ByVal iGenzanKubun As String, _
                                  ByVal iTyusankanJigyosyo As String, ByVal iTyusankanRiyosya As String, ByVal iSyutyuGenzan As String, _
                                  ByRef oMeisyo As String, ByRef oCode As String, ByVal jjV2_詳細_サービス計画_特別地域 As String)

        oMeisyo = ""
        oCode = ""

        Dim strData As String

        'サービス種類記号
        Dim sSabisu As String = "居宅支援"
        ' A result of 1 or below (including 0) gives Ⅰ, 2 gives Ⅱ and 3 gives Ⅲ. Anything above 3
        ' appends no class mark, and the later scan then finds no row.
        If fc.ToInt(iSienHiKubun) <= 1 Then
            sSabisu = sSabisu & "Ⅰ"
        ElseIf fc.ToInt(iSienHiKubun) = 2 Then
            sSabisu = sSabisu & "Ⅱ"
        ElseIf fc.ToInt(iSienHiKubun) = 3 Then
            sSabisu = sSabisu & "Ⅲ"
        End If

        '要介護度判定
        Select Case iYokaigodo
            ' Levels 1 and 2 map to "１", and levels 3 to 5 map to "２". Any other value appends
            ' nothing, and the method carries on.
            Case "要介護１", "要介護２"
                sSabisu = sSabisu & "１"
            Case "要介護３", "要介護４", "要介護５"
                sSabisu = sSabisu & "２"
        End Select

        ' Both 2 and 3 add the same "・運" suffix, and every other value adds none.
        Select Case fc.ToInt(iGenzanKubun)
            Case 2
                sSabisu = sSabisu & "・運"
            Case 3
                sSabisu = sSabisu & "・運"
        End Select

        '地域
        Dim sTiiki As String = jjV2_詳細_サービス計画_特別地域
        ' Suffixes are appended in the fixed order 運, 地, 小, 山, 集, the same order the table names
        ' use. Reordering these blocks would stop multi-flag names from matching.
        Select Case fc.ToInt(sTiiki)
            Case 2
                sSabisu = sSabisu & "・地"
        End Select

        Select Case fc.ToInt(iTyusankanJigyosyo)
            Case 2
                sSabisu = sSabisu & "・小"
        End Select
        Select Case fc.ToInt(iTyusankanRiyosya)
            Case 2
                sSabisu = sSabisu & "・山"
        End Select
        Select Case fc.ToInt(iSyutyuGenzan)
            Case 2
                sSabisu = sSabisu & "・集"
        End Select

        ' Worked example: class 1, 要介護３, reduction 2, region 1, office flag 2, user flag 2 and
        ' concentration flag 1 build "居宅支援Ⅰ２・運・小・山", which matches row "2263". No row combines 地
        ' with 小, so setting both of those flags to 2 leaves the outputs empty.
        For Each strData In V4_ServiceCodeTable_43
            If sSabisu = Mid(strData, 12) Then
                oCode = Mid(strData, 1, 4)
                oMeisyo = sSabisu
                Exit For
            End If
        Next

    End Sub

    Public Sub InitServiceCodeTable_43()
        Dim strData() As String = {
"2111,01000,居宅支援Ⅰ１",
"2117,00800,居宅支援Ⅰ１・集",
"2120,01150,居宅支援Ⅰ１・地",
"2126,00950,居宅支援Ⅰ１・地・集",
"2151,01208,居宅支援Ⅰ１・地・山",
"2152,01008,居宅支援Ⅰ１・地・山・集",
"2153,01100,居宅支援Ⅰ１・小",
"2154,00900,居宅支援Ⅰ１・小・集",
"2155,01155,居宅支援Ⅰ１・小・山",
"2156,00955,居宅支援Ⅰ１・小・山・集",
"2157,01050,居宅支援Ⅰ１・山",
"2158,00850,居宅支援Ⅰ１・山・集",
"2129,00500,居宅支援Ⅰ１・運",
"2132,00300,居宅支援Ⅰ１・運・集",
"2135,00575,居宅支援Ⅰ１・運・地",
"2138,00375,居宅支援Ⅰ１・運・地・集",
"2159,00604,居宅支援Ⅰ１・運・地・山",
"2160,00404,居宅支援Ⅰ１・運・地・山・集",
"2161,00550,居宅支援Ⅰ１・運・小",
"2162,00350,居宅支援Ⅰ１・運・小・集",
"2163,00578,居宅支援Ⅰ１・運・小・山",
"2164,00378,居宅支援Ⅰ１・運・小・山・集",
"2165,00525,居宅支援Ⅰ１・運・山",
"2166,00325,居宅支援Ⅰ１・運・山・集",
"2211,01300,居宅支援Ⅰ２",
"2217,01100,居宅支援Ⅰ２・集",
"2220,01495,居宅支援Ⅰ２・地",
"2226,01295,居宅支援Ⅰ２・地・集",
"2251,01570,居宅支援Ⅰ２・地・山",
"2252,01370,居宅支援Ⅰ２・地・山・集",
"2253,01430,居宅支援Ⅰ２・小",
"2254,01230,居宅支援Ⅰ２・小・集",
"2255,01502,居宅支援Ⅰ２・小・山",
"2256,01302,居宅支援Ⅰ２・小・山・集",
"2257,01365,居宅支援Ⅰ２・山",
"2258,01165,居宅支援Ⅰ２・山・集",
"2229,00650,居宅支援Ⅰ２・運",
"2232,00450,居宅支援Ⅰ２・運・集",
"2235,00748,居宅支援Ⅰ２・運・地",
"2238,00548,居宅支援Ⅰ２・運・地・集",
"2259,00785,居宅支援Ⅰ２・運・地・山",
"2260,00585,居宅支援Ⅰ２・運・地・山・集",
"2261,00715,居宅支援Ⅰ２・運・小",
"2262,00515,居宅支援Ⅰ２・運・小・集",
"2263,00751,居宅支援Ⅰ２・運・小・山",
"2264,00551,居宅支援Ⅰ２・運・小・山・集",
"2265,00683,居宅支援Ⅰ２・運・山",
"2266,00483,居宅支援Ⅰ２・運・山・集",
"3111,00500,居宅支援Ⅱ１",
"3114,00300,居宅支援Ⅱ１・集",
"3117,00575,居宅支援Ⅱ１・地",
"3120,00375,居宅支援Ⅱ１・地・集",
"3151,00604,居宅支援Ⅱ１・地・山",
"3152,00404,居宅支援Ⅱ１・地・山・集",
"3153,00550,居宅支援Ⅱ１・小",
"3154,00350,居宅支援Ⅱ１・小・集",
"3155,00578,居宅支援Ⅱ１・小・山",
"3156,00378,居宅支援Ⅱ１・小・山・集",
"3157,00525,居宅支援Ⅱ１・山",
"3158,00325,居宅支援Ⅱ１・山・集",
"3123,00250,居宅支援Ⅱ１・運",
"3126,00050,居宅支援Ⅱ１・運・集",
"3129,00288,居宅支援Ⅱ１・運・地",
"3132,00088,居宅支援Ⅱ１・運・地・集",
"3159,00302,居宅支援Ⅱ１・運・地・山",
"3160,00102,居宅支援Ⅱ１・運・地・山・集",
"3161,00275,居宅支援Ⅱ１・運・小",
"3162,00075,居宅支援Ⅱ１・運・小・集",
"3163,00289,居宅支援Ⅱ１・運・小・山",
"3164,00089,居宅支援Ⅱ１・運・小・山・集",
"3165,00263,居宅支援Ⅱ１・運・山",
"3166,00063,居宅支援Ⅱ１・運・山・集",
"3211,00650,居宅支援Ⅱ２",
"3214,00450,居宅支援Ⅱ２・集",
"3217,00748,居宅支援Ⅱ２・地",
"3220,00548,居宅支援Ⅱ２・地・集",
"3251,00785,居宅支援Ⅱ２・地・山",
"3252,00585,居宅支援Ⅱ２・地・山・集",
"3253,00715,居宅支援Ⅱ２・小",
"3254,00515,居宅支援Ⅱ２・小・集",
"3255,00751,居宅支援Ⅱ２・小・山",
"3256,00551,居宅支援Ⅱ２・小・山・集",
"3257,00683,居宅支援Ⅱ２・山",
"3258,00483,居宅支援Ⅱ２・山・集",
"3223,00325,居宅支援Ⅱ２・運",
"3226,00125,居宅支援Ⅱ２・運・集",
"3229,00374,居宅支援Ⅱ２・運・地",
"3232,00174,居宅支援Ⅱ２・運・地・集",
"3259,00393,居宅支援Ⅱ２・運・地・山",
"3260,00193,居宅支援Ⅱ２・運・地・山・集",
"3261,00358,居宅支援Ⅱ２・運・小",
"3262,00158,居宅支援Ⅱ２・運・小・集",
"3263,00376,居宅支援Ⅱ２・運・小・山",
"3264,00176,居宅支援Ⅱ２・運・小・山・集",
"3265,00341,居宅支援Ⅱ２・運・山",
"3266,00141,居宅支援Ⅱ２・運・山・集",
"4111,00300,居宅支援Ⅲ１",
"4114,00100,居宅支援Ⅲ１・集",
"4117,00345,居宅支援Ⅲ１・地",
"4120,00145,居宅支援Ⅲ１・地・集",
"4151,00362,居宅支援Ⅲ１・地・山",
"4152,00162,居宅支援Ⅲ１・地・山・集",
"4153,00330,居宅支援Ⅲ１・小",
"4154,00130,居宅支援Ⅲ１・小・集",
"4155,00347,居宅支援Ⅲ１・小・山",
"4156,00147,居宅支援Ⅲ１・小・山・集",
"4157,00315,居宅支援Ⅲ１・山",
"4158,00115,居宅支援Ⅲ１・山・集",
"4123,00150,居宅支援Ⅲ１・運",
"4129,00173,居宅支援Ⅲ１・運・地",
"4159,00182,居宅支援Ⅲ１・運・地・山",
"4161,00165,居宅支援Ⅲ１・運・小",
"4163,00173,居宅支援Ⅲ１・運・小・山",
"4165,00158,居宅支援Ⅲ１・運・山",
"4211,00390,居宅支援Ⅲ２",
"4214,00190,居宅支援Ⅲ２・集",
"4217,00449,居宅支援Ⅲ２・地",
"4220,00249,居宅支援Ⅲ２・地・集",
"4251,00471,居宅支援Ⅲ２・地・山",
"4252,00271,居宅支援Ⅲ２・地・山・集",
"4253,00429,居宅支援Ⅲ２・小",
"4254,00229,居宅支援Ⅲ２・小・集",
"4255,00450,居宅支援Ⅲ２・小・山",
"4256,00250,居宅支援Ⅲ２・小・山・集",
"4257,00410,居宅支援Ⅲ２・山",
"4258,00210,居宅支援Ⅲ２・山・集",
"4223,00195,居宅支援Ⅲ２・運",
"4229,00224,居宅支援Ⅲ２・運・地",
"4232,00024,居宅支援Ⅲ２・運・地・集",
"4259,00235,居宅支援Ⅲ２・運・地・山",
"4260,00035,居宅支援Ⅲ２・運・地・山・集",
"4261,00215,居宅支援Ⅲ２・運・小",
"4262,00015,居宅支援Ⅲ２・運・小・集",
"4263,00226,居宅支援Ⅲ２・運・小・山",
"4264,00026,居宅支援Ⅲ２・運・小・山・集",
"4265,00205,居宅支援Ⅲ２・運・山",
"4266,00005,居宅支援Ⅲ２・運・山・集",
"4001,00300,居宅支援初回加算",
"4002,00500,居宅支援特定事業所加算Ⅰ",
"4003,00300,居宅支援特定事業所加算Ⅱ",
"6125,00200,居宅支援入院時情報連携加算Ⅰ",
"6128,00150,居宅支援認知症加算",
"6129,00100,居宅支援入院時情報連携加算Ⅱ",
"6130,00150,居宅支援独居高齢者加算",
"6131,00300,居宅支援小規模多機能型連携加算",
"6132,00300,居宅支援退院退所加算",
"6133,00200,居宅支援緊急時カンファレンス加算",
"6134,00300,居宅支援複合型サービス連携加算"
 }

        ReDim V4_ServiceCodeTable_43(0 To strData.Length - 1)

        Array.Copy(strData, V4_ServiceCodeTable_43, strData.Length)
    End Sub

    ''' <summary>
    ''' The name is fixed, so the lookup depends only on the table contents. Because the match is
    ''' exact, it picks the plain "介護予防支援" row and not the longer 初回加算 or 連携加算 rows. With the table
    ''' initialised, it returns "2111".
    ''' </summary>
    Public Sub Get_46_ServiceCode(ByVal iDate As DateTime, ByRef oMeisyo As String, ByRef oCode As String)
        oMeisyo = ""
        oCode = ""

        'サービス種類記号
        Dim strData As String
        Dim sSabisu As String = "介護予防支援"
        For Each strData In V4_ServiceCodeTable_46
            If sSabisu = Mid(strData, 12) Then
                oCode = Mid(strData, 1, 4)
                oMeisyo = sSabisu
                Exit For
            End If
        Next

    End Sub

    Public Sub InitServiceCodeTable_46()
        Dim strData() As String = {
"2111,01970,介護予防支援",
"4001,01640,介護予防支援初回加算",
"6131,01150,介護予防支援小規模多機能連携加算"}

        ReDim V4_ServiceCodeTable_46(0 To strData.Length - 1)

        Array.Copy(strData, V4_ServiceCodeTable_46, strData.Length)
    End Sub

End Module
