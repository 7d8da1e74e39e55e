' Builds a service name from the facility type, room type, support level, night-shift condition,
' deduction class and unit-care status, then looks that name up in a fixed table to get a
' four-character service code. InitServiceCodeTable_24 fills the shared array
' 国保連サービスコード.V4_ServiceCodeTable_24 with entries of the form "code,number,name".
' Get_24_ServiceCode only reads that array, so the table must be filled before any lookup.
' Failures are reported through oMsg while oCode and oMeisyo stay empty.
Option Strict Off
Option Explicit On



Partial Module Ver4対応_サービスコード

    ''' <summary>
    ''' Caller-supplied night and unit values take precedence over the detailed settings, which are
    ''' used only when those values are empty. Example: facility 1, room 2, 要支援２, night value
    ''' starting with "2" and no deduction build "予単独短期生活Ⅱ２・夜", which matches work(7) and returns
    ''' code "1127".
    ''' </summary>
    Public Sub Get_24_ServiceCode(iDate As DateTime, _
                                   iKyoju As String, iGenzanKubun As String, iYokaigodo As String, iYakan As String, iUnit As String, _
                                   ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String, _
                                      jjV2_詳細_介護予防短期生活_施設区分 As String, _
                                      jjV2_詳細_介護予防短期生活_ユニットケア体制 As String, _
                                      jjV2_詳細_介護予防短期生活_職員欠員 As String, _
                                      jjV2_詳細_介護予防短期生活_夜間勤務条件 As String)

        ' Clearing all three outputs first means every early Return below leaves an empty code and
        ' name, with only oMsg set.
        oMsg = ""
        oMeisyo = ""
        oCode = ""

        ' A deduction text that already contains なし, 超 or 欠 is kept as it is. Only in any other
        ' case, such as an empty value, is the staff-shortage setting consulted.
        If (InStr(iGenzanKubun, "なし") > 0) OrElse (InStr(iGenzanKubun, "超") > 0) Then
        ElseIf InStr(iGenzanKubun, "欠") > 0 Then
        Else
            '年度内で変更のあった事業所や利用者の場合は別に得られるようになるが、ここで得られる減算区分は常に最新。
            If 1 < fc.ToInt(jjV2_詳細_介護予防短期生活_職員欠員) Then
                ' This text contains 欠, so the later steps shorten the base name and append ・欠
                ' exactly as for a caller-supplied shortage deduction.
                iGenzanKubun = "職員欠員"
            End If
        End If


        ' True only for facility types 3 and 4. It selects which room types are valid and whether
        ' the ・未 suffix can apply.
        Dim unitFlg24 As Boolean        'ユニットケア型のとき。
        Dim s As String = ""
        unitFlg24 = False
        Dim kyoju As Integer
        ' Facility types 1 to 4 are accepted. Any other value, including text that does not
        ' convert to one of them, ends in the message below.
        Dim sisetu As Integer = fc.ToInt(jjV2_詳細_介護予防短期生活_施設区分)

        '施設区分
        If 1 = sisetu Then
            ' With a 超 or 欠 deduction the base name drops 生活, matching the table's shorter names
            ' for deducted entries, such as 予単独短期Ⅰ１・超.
            s = "予単独短期生活"
            If InStr(iGenzanKubun, "超") > 0 OrElse InStr(iGenzanKubun, "欠") > 0 Then s = "予単独短期"
        ElseIf 2 = sisetu Then
            s = "予併設短期生活"
            If InStr(iGenzanKubun, "超") > 0 OrElse InStr(iGenzanKubun, "欠") > 0 Then s = "予併設短期"
        ElseIf 3 = sisetu Then
            s = "予単ユ短期生活"
            If InStr(iGenzanKubun, "超") > 0 OrElse InStr(iGenzanKubun, "欠") > 0 Then s = "予単ユ短期"
            unitFlg24 = True
        ElseIf 4 = sisetu Then
            s = "予併ユ短期生活"
            If InStr(iGenzanKubun, "超") > 0 OrElse InStr(iGenzanKubun, "欠") > 0 Then s = "予併ユ短期"
            unitFlg24 = True
        Else
            ' Returns before any name is built, so no lookup is attempted.
            oMsg = "施設区分が未定義(" & jjV2_詳細_介護予防短期生活_施設区分 & ")"
            Return
        End If

        '個室区分
        kyoju = fc.ToInt(iKyoju)
        ' Non-unit facilities accept room values 1 or 2, and unit facilities accept 3 or 4. Both
        ' pairs map to Ⅰ/Ⅱ, so a room type that does not fit the facility type is rejected rather
        ' than translated.
        If Not unitFlg24 Then
            If 1 = kyoju Then
                s = s & "Ⅰ"
            ElseIf 2 = kyoju Then
                s = s & "Ⅱ"
            Else
                oMsg = "居住の種類は、従来型個室か多床室です"
                Return
            End If
        Else
            If 3 = kyoju Then
                s = s & "Ⅰ"
            ElseIf 4 = kyoju Then
                s = s & "Ⅱ"
            Else
                oMsg = "居住の種類は、ユニット型個室かユニット型準個室です"
                Return
            End If
        End If

        '要介護度
        If "要支援１" = iYokaigodo OrElse "要支援２" = iYokaigodo Then
            ' The fourth character is the full-width digit １ or ２, which is the same form the
            ' table names use. Only these two exact strings are accepted.
            s = s & Mid(iYokaigodo, 4, 1)
        Else
            oMsg = "要介護度が取得できません"
            Return
        End If


        '夜勤条件
        If "" = iYakan Then
            ' Falls back to the detailed setting only when the caller passed an empty value.
            iYakan = jjV2_詳細_介護予防短期生活_夜間勤務条件
        End If
        ' Only a leading "2" adds ・夜. Any other value, including an empty one, adds nothing.
        If "2" = Mid(iYakan, 1, 1) Then
            s = s & "・夜"
        End If

        '減算設定
        If InStr(iGenzanKubun, "超") > 0 Then
            ' 超 is tested before 欠, so a text containing both gets only ・超. The suffix order ・夜,
            ' then ・超/・欠, then ・未 must match the table, as in 予単ユ短期Ⅰ１・夜・超・未.
            s = s & "・超"
        ElseIf InStr(iGenzanKubun, "欠") > 0 Then
            s = s & "・欠"
        End If

        'ユニット加算体制　ユニットケア体制 ユニットケア体制
        If "" = iUnit Then
            ' Same fallback as for the night condition: the detailed setting is used only when the
            ' caller passed nothing.
            iUnit = jjV2_詳細_介護予防短期生活_ユニットケア体制
        End If
        ' ・未 is added only for unit facilities. A leading "2" is ignored for types 1 and 2.
        If unitFlg24 AndAlso "2" = Mid(iUnit, 1, 1) Then
            s = s & "・未"
        End If


        ' Linear scan where the first exact match wins. Every entry has fixed-width fields, so
        ' Mid(item, 12) is exactly the name, and the middle five-digit field is not used here.
        For Each item As String In 国保連サービスコード.V4_ServiceCodeTable_24
            '           1111,00483,予単独短期生活Ⅰ１
            '           12345678901234567
            '           xxxx,xxxxx,予単独短期生活Ⅰ１

            If s = Mid(item, 12) Then
                ' Takes the first four characters, which are the code field before the first
                ' comma.
                oCode = Mid(item, 1, 4)
                oMeisyo = s
                Return
            End If
        Next
        ' Reached when no entry matches. The addition entries (6004 and the other 6xxx/9200 codes)
        ' start with 予短期 and so can never equal a name built above.
        oMsg = "サービスコード取得不可"
    End Sub

''' <summary>
''' Rebuilds the shared lookup table from scratch. The ReDim discards any earlier contents, so
''' calling this again yields the same 155 entries.
''' </summary>
Public Sub InitServiceCodeTable_24()

        ' An upper bound of 154 gives 155 slots (0 to 154), the same length as work. This keeps
        ' the later copy within bounds.
        ReDim 国保連サービスコード.V4_ServiceCodeTable_24(154)

        ' Must stay equal to the ReDim bound plus one. If work were longer than the target,
        ' Array.Copy would throw.
        Const v24_cnt = 155
        Dim work(v24_cnt - 1) As String

        ' Layout: a four-character code, a comma, a five-digit number, a comma, then the name from
        ' character 12. Get_24_ServiceCode depends on this fixed width.
        work(0) = "1111,00483,予単独短期生活Ⅰ１"
        work(1) = "1113,00469,予単独短期生活Ⅰ１・夜"
        work(2) = "1121,00600,予単独短期生活Ⅰ２"
        work(3) = "1123,00582,予単独短期生活Ⅰ２・夜"
        work(4) = "1115,00521,予単独短期生活Ⅱ１"
        work(5) = "1117,00505,予単独短期生活Ⅱ１・夜"
        work(6) = "1125,00648,予単独短期生活Ⅱ２"
        work(7) = "1127,00629,予単独短期生活Ⅱ２・夜"
        work(8) = "2111,00455,予併設短期生活Ⅰ１"
        work(9) = "2113,00441,予併設短期生活Ⅰ１・夜"
        work(10) = "2121,00566,予併設短期生活Ⅰ２"
        work(11) = "2123,00549,予併設短期生活Ⅰ２・夜"
        work(12) = "2115,00499,予併設短期生活Ⅱ１"
        work(13) = "2117,00484,予併設短期生活Ⅱ１・夜"
        work(14) = "2125,00614,予併設短期生活Ⅱ２"
        work(15) = "2127,00596,予併設短期生活Ⅱ２・夜"
        work(16) = "1411,00564,予単ユ短期生活Ⅰ１"
        work(17) = "1413,00547,予単ユ短期生活Ⅰ１・夜"
        work(18) = "1421,00686,予単ユ短期生活Ⅰ２"
        work(19) = "1423,00665,予単ユ短期生活Ⅰ２・夜"
        work(20) = "1415,00564,予単ユ短期生活Ⅱ１"
        work(21) = "1417,00547,予単ユ短期生活Ⅱ１・夜"
        work(22) = "1425,00686,予単ユ短期生活Ⅱ２"
        work(23) = "1427,00665,予単ユ短期生活Ⅱ２・夜"
        work(24) = "2411,00533,予併ユ短期生活Ⅰ１"
        work(25) = "2413,00517,予併ユ短期生活Ⅰ１・夜"
        work(26) = "2421,00662,予併ユ短期生活Ⅰ２"
        work(27) = "2423,00642,予併ユ短期生活Ⅰ２・夜"
        work(28) = "2415,00533,予併ユ短期生活Ⅱ１"
        work(29) = "2417,00517,予併ユ短期生活Ⅱ１・夜"
        work(30) = "2425,00662,予併ユ短期生活Ⅱ２"
        work(31) = "2427,00642,予併ユ短期生活Ⅱ２・夜"
        work(32) = "1511,00547,予単ユ短期生活Ⅰ１・未"
        work(33) = "1513,00531,予単ユ短期生活Ⅰ１・夜・未"
        work(34) = "1521,00665,予単ユ短期生活Ⅰ２・未"
        work(35) = "1523,00645,予単ユ短期生活Ⅰ２・夜・未"
        work(36) = "1515,00547,予単ユ短期生活Ⅱ１・未"
        work(37) = "1517,00531,予単ユ短期生活Ⅱ１・夜・未"
        work(38) = "1525,00665,予単ユ短期生活Ⅱ２・未"
        work(39) = "1527,00645,予単ユ短期生活Ⅱ２・夜・未"
        work(40) = "2511,00517,予併ユ短期生活Ⅰ１・未"
        work(41) = "2513,00501,予併ユ短期生活Ⅰ１・夜・未"
        work(42) = "2521,00642,予併ユ短期生活Ⅰ２・未"
        work(43) = "2523,00623,予併ユ短期生活Ⅰ２・夜・未"
        work(44) = "2515,00517,予併ユ短期生活Ⅱ１・未"
        work(45) = "2517,00501,予併ユ短期生活Ⅱ１・夜・未"
        work(46) = "2525,00642,予併ユ短期生活Ⅱ２・未"
        work(47) = "2527,00623,予併ユ短期生活Ⅱ２・夜・未"
        ' Entries 48 to 58 are additions whose names follow a different pattern. They sit in the
        ' same table, but the base-code lookup never returns them.
        work(48) = "6004,00012,予短期生活機能訓練体制加算"
        work(49) = "6121,00200,予短期生活認知症緊急対応加算"
        work(50) = "6109,00120,予短期生活若年性認知症受入加算"
        work(51) = "9200,00184,予短期入所生活介護送迎加算"
        work(52) = "6275,00023,予短期生活療養食加算"
        work(53) = "6101,00012,予短期生活サービス提供体制加算Ⅰ"
        work(54) = "6102,00006,予短期生活サービス提供体制加算Ⅱ"
        work(55) = "6103,00006,予短期生活サービス提供体制加算Ⅲ"
        work(56) = "6104,00000,予短期生活処遇改善加算Ⅰ"
        work(57) = "6105,00000,予短期生活処遇改善加算Ⅱ"
        work(58) = "6106,00000,予短期生活処遇改善加算Ⅲ"
        ' From here on, the deducted entries use the shortened base names, without 生活, that
        ' Get_24_ServiceCode builds when 超 or 欠 is present.
        work(59) = "8011,00338,予単独短期Ⅰ１・超"
        work(60) = "8013,00328,予単独短期Ⅰ１・夜・超"
        work(61) = "8021,00420,予単独短期Ⅰ２・超"
        work(62) = "8023,00407,予単独短期Ⅰ２・夜・超"
        work(63) = "8015,00365,予単独短期Ⅱ１・超"
        work(64) = "8017,00354,予単独短期Ⅱ１・夜・超"
        work(65) = "8025,00454,予単独短期Ⅱ２・超"
        work(66) = "8027,00440,予単独短期Ⅱ２・夜・超"
        work(67) = "8371,00319,予併設短期Ⅰ１・超"
        work(68) = "8373,00309,予併設短期Ⅰ１・夜・超"
        work(69) = "8381,00396,予併設短期Ⅰ２・超"
        work(70) = "8383,00384,予併設短期Ⅰ２・夜・超"
        work(71) = "8375,00349,予併設短期Ⅱ１・超"
        work(72) = "8377,00339,予併設短期Ⅱ１・夜・超"
        work(73) = "8385,00430,予併設短期Ⅱ２・超"
        work(74) = "8387,00417,予併設短期Ⅱ２・夜・超"
        work(75) = "8191,00395,予単ユ短期Ⅰ１・超"
        work(76) = "8193,00383,予単ユ短期Ⅰ１・夜・超"
        work(77) = "8201,00480,予単ユ短期Ⅰ２・超"
        work(78) = "8203,00466,予単ユ短期Ⅰ２・夜・超"
        work(79) = "8195,00395,予単ユ短期Ⅱ１・超"
        work(80) = "8197,00383,予単ユ短期Ⅱ１・夜・超"
        work(81) = "8205,00480,予単ユ短期Ⅱ２・超"
        work(82) = "8207,00466,予単ユ短期Ⅱ２・夜・超"
        work(83) = "8551,00373,予併ユ短期Ⅰ１・超"
        work(84) = "8553,00362,予併ユ短期Ⅰ１・夜・超"
        work(85) = "8561,00463,予併ユ短期Ⅰ２・超"
        work(86) = "8563,00449,予併ユ短期Ⅰ２・夜・超"
        work(87) = "8555,00373,予併ユ短期Ⅱ１・超"
        work(88) = "8557,00362,予併ユ短期Ⅱ１・夜・超"
        work(89) = "8565,00463,予併ユ短期Ⅱ２・超"
        work(90) = "8567,00449,予併ユ短期Ⅱ２・夜・超"
        work(91) = "8211,00383,予単ユ短期Ⅰ１・超・未"
        work(92) = "8213,00372,予単ユ短期Ⅰ１・夜・超・未"
        work(93) = "8215,00466,予単ユ短期Ⅰ２・超・未"
        work(94) = "8217,00452,予単ユ短期Ⅰ２・夜・超・未"
        work(95) = "8219,00383,予単ユ短期Ⅱ１・超・未"
        work(96) = "8221,00372,予単ユ短期Ⅱ１・夜・超・未"
        work(97) = "8223,00466,予単ユ短期Ⅱ２・超・未"
        work(98) = "8225,00452,予単ユ短期Ⅱ２・夜・超・未"
        work(99) = "8571,00362,予併ユ短期Ⅰ１・超・未"
        work(100) = "8573,00351,予併ユ短期Ⅰ１・夜・超・未"
        work(101) = "8575,00449,予併ユ短期Ⅰ２・超・未"
        work(102) = "8577,00436,予併ユ短期Ⅰ２・夜・超・未"
        work(103) = "8579,00362,予併ユ短期Ⅱ１・超・未"
        work(104) = "8581,00351,予併ユ短期Ⅱ１・夜・超・未"
        work(105) = "8583,00449,予併ユ短期Ⅱ２・超・未"
        work(106) = "8585,00436,予併ユ短期Ⅱ２・夜・超・未"
        work(107) = "9411,00338,予単独短期Ⅰ１・欠"
        work(108) = "9413,00328,予単独短期Ⅰ１・夜・欠"
        work(109) = "9421,00420,予単独短期Ⅰ２・欠"
        work(110) = "9423,00407,予単独短期Ⅰ２・夜・欠"
        work(111) = "9415,00365,予単独短期Ⅱ１・欠"
        work(112) = "9417,00354,予単独短期Ⅱ１・夜・欠"
        work(113) = "9425,00454,予単独短期Ⅱ２・欠"
        work(114) = "9427,00440,予単独短期Ⅱ２・夜・欠"
        work(115) = "9511,00319,予併設短期Ⅰ１・欠"
        work(116) = "9513,00309,予併設短期Ⅰ１・夜・欠"
        work(117) = "9521,00396,予併設短期Ⅰ２・欠"
        work(118) = "9523,00384,予併設短期Ⅰ２・夜・欠"
        work(119) = "9515,00349,予併設短期Ⅱ１・欠"
        work(120) = "9517,00339,予併設短期Ⅱ１・夜・欠"
        work(121) = "9525,00430,予併設短期Ⅱ２・欠"
        work(122) = "9527,00417,予併設短期Ⅱ２・夜・欠"
        work(123) = "9111,00395,予単ユ短期Ⅰ１・欠"
        work(124) = "9113,00383,予単ユ短期Ⅰ１・夜・欠"
        work(125) = "9121,00480,予単ユ短期Ⅰ２・欠"
        work(126) = "9123,00466,予単ユ短期Ⅰ２・夜・欠"
        work(127) = "9115,00395,予単ユ短期Ⅱ１・欠"
        work(128) = "9117,00383,予単ユ短期Ⅱ１・夜・欠"
        work(129) = "9125,00480,予単ユ短期Ⅱ２・欠"
        work(130) = "9127,00466,予単ユ短期Ⅱ２・夜・欠"
        work(131) = "9311,00373,予併ユ短期Ⅰ１・欠"
        work(132) = "9313,00362,予併ユ短期Ⅰ１・夜・欠"
        work(133) = "9321,00463,予併ユ短期Ⅰ２・欠"
        work(134) = "9323,00449,予併ユ短期Ⅰ２・夜・欠"
        work(135) = "9315,00373,予併ユ短期Ⅱ１・欠"
        work(136) = "9317,00362,予併ユ短期Ⅱ１・夜・欠"
        work(137) = "9325,00463,予併ユ短期Ⅱ２・欠"
        work(138) = "9327,00449,予併ユ短期Ⅱ２・夜・欠"
        work(139) = "9131,00383,予単ユ短期Ⅰ１・欠・未"
        work(140) = "9133,00372,予単ユ短期Ⅰ１・夜・欠・未"
        work(141) = "9135,00466,予単ユ短期Ⅰ２・欠・未"
        work(142) = "9137,00452,予単ユ短期Ⅰ２・夜・欠・未"
        work(143) = "9139,00383,予単ユ短期Ⅱ１・欠・未"
        work(144) = "9141,00372,予単ユ短期Ⅱ１・夜・欠・未"
        work(145) = "9143,00466,予単ユ短期Ⅱ２・欠・未"
        work(146) = "9145,00452,予単ユ短期Ⅱ２・夜・欠・未"
        work(147) = "9331,00362,予併ユ短期Ⅰ１・欠・未"
        work(148) = "9333,00351,予併ユ短期Ⅰ１・夜・欠・未"
        work(149) = "9335,00449,予併ユ短期Ⅰ２・欠・未"
        work(150) = "9337,00436,予併ユ短期Ⅰ２・夜・欠・未"
        work(151) = "9339,00362,予併ユ短期Ⅱ１・欠・未"
        work(152) = "9341,00351,予併ユ短期Ⅱ１・夜・欠・未"
        work(153) = "9343,00449,予併ユ短期Ⅱ２・欠・未"
        work(154) = "9345,00436,予併ユ短期Ⅱ２・夜・欠・未"


        ' Copies every built entry into the shared array in one step after all assignments.
        Array.Copy(work, 国保連サービスコード.V4_ServiceCodeTable_24, work.Length)
    End Sub

End Module
