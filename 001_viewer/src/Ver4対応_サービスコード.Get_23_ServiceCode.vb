' Builds a category-23 service name from the office's facility, staffing, night-shift and
' unit-care settings and the user's residence type, care level and reduction choice, then finds
' the matching four-character code in a lookup table. First it normalizes the reduction and
' night-shift inputs. Then it appends name fragments in a fixed order: base name, staffing grade,
' residence grade, care level, night reduction, capacity or vacancy reduction, unit-care shortfall
' and night-shift level. The day-trip path keeps only a base name and a time-band digit, though
' the hospital night fragments can still follow. An invalid combination exits early with only the
' message set.
Partial Module Ver4対応_サービスコード
    ''' <summary>
    ''' On success oCode and oMeisyo get the matched row's code and the built name, and oMsg stays
    ''' empty. On any rejection only oMsg is filled. iGenzanKubun and iYakan are rewritten inside
    ''' the method, but because they are ByVal the caller's values are not changed.
    ''' </summary>
    Public Sub Get_23_ServiceCode(ByVal iDate As Date,
                                  ByVal iKyoju As String,
                                  ByVal iGenzanKubun As String,
                                  ByVal iYokaigodo As String,
                                  ByVal iIsHigaeri As Boolean,
                                  ByVal i日帰り_算定時間区分 As String,
                                  ByVal iYakan As String,
                                  ByVal iUnit As String,
                                  ByRef oMeisyo As String,
                                  ByRef oCode As String,
                                  ByRef oMsg As String,
                                  ByVal jjV2_詳細_短期医療_施設区分 As String,
                                  ByVal jjV2_詳細_短期医療_人員区分 As String,
                                  ByVal jjV2_詳細_短期医療_ユニットケア体制 As String,
                                  ByVal jjV2_詳細_短期医療_職員欠員 As String,
                                  ByVal jjV2_詳細_短期医療_夜間勤務条件 As String)

        Dim wKeyStr As String
        Dim wRowStr As String
        Dim wUnit As Boolean

        ' The outputs are cleared first, so every early Exit Sub leaves oCode and oMeisyo empty
        ' and the caller can tell failure from success by oMsg alone.
        oMsg = ""
        oMeisyo = ""
        oCode = ""

        wKeyStr = ""
        '"23.社福短期治療院",
        '追加()は掲載しないケース
        ' 施設基準 居住     減算   要介護   サービスコード名
        '                                        短期治療院
        '   Ⅰ  ・従来個室 ・なし　    ・要１～５　短期治療院（従個）
        '       ・多床室   　　　　    　　　　   　短期治療院（多床）
        '      ・減定超　 ・要１～５　短期治療院（従個）（定超）
        '                 　　　　　　　　  　　　短期治療院（多床）（定超）
        '               ｜（欠１）
        '               ｜（欠３）
        '   Ⅱ  ・従来個室 ・なし　    ・要１～５　短期治療院(従個)(準個)
        '       ・多床室　  　　　　    　　　　   　短期治療院(多床)
        '      ・減定超　 ・要１～５　短期治療院（従個）（定超）(準個)
        '                 　　　　　　　　  　　　短期治療院（多床）（定超）

        If "" = iGenzanKubun OrElse InStr(iGenzanKubun, "欠") > 0 Then
            If "" <> jjV2_詳細_短期医療_職員欠員 _
            AndAlso "1" <> Mid(jjV2_詳細_短期医療_職員欠員, 1, 1) Then
                iGenzanKubun = jjV2_詳細_短期医療_職員欠員
            Else
                If "" <> iGenzanKubun Then
                    iGenzanKubun = "4.介護職員"
                End If
            End If
            If "" = iGenzanKubun Then
                iGenzanKubun = "1.なし"
            End If
        End If
        ' A bare "なし" is given the "1." prefix, because later steps test the first character
        ' against "1" to mean no reduction.
        If "なし" = iGenzanKubun Then
            iGenzanKubun = "1.なし"
        End If

        Dim S As String
        Dim wJinin As String
        ' Only the first character of each office setting is used as a code. The facility code S
        ' picks the name family, and wJinin picks the staffing grade.
        S = Mid(jjV2_詳細_短期医療_施設区分, 1, 1)
        wJinin = Mid(jjV2_詳細_短期医療_人員区分, 1, 1)

        ' wUnit marks unit-type facilities. It later selects the unit residence codes 3/4 and the
        ' unit-care check, and it skips the numeric staffing-grade step.
        wUnit = False
        ' The day-trip name is the base name plus a digit for the time band. For example, facility
        ' "2" with a time band starting "6" gives "特定診療所短期２".
        If iIsHigaeri Then
            '日帰り 短期治療院・介護医療院療養体制(３時間・６時間・８時間)
            'サービスコード名のみを取得
            Select Case S
                Case "1", "6", "A", "C"
                    wKeyStr = "特定病院療養短期"
                    ' When any reduction applies, the hospital base name switches to a shorter
                    ' spelling, because the table names for reduced rows use that shorter
                    ' spelling.
                    If "1" <> Mid(iGenzanKubun, 1, 1) Then
                        wKeyStr = "特定病院療短"
                    End If
                Case "2", "7"
                    wKeyStr = "特定診療所短期"
                Case "3", "B", "8"
                    wKeyStr = "特定認知症型短期"
            End Select
            ' Only time bands starting with 4, 6 or 8 are accepted. They append １, ２ or ３.
            Select Case Mid(i日帰り_算定時間区分, 1, 1)
                Case "4"
                    wKeyStr = wKeyStr & "１"
                Case "6"
                    wKeyStr = wKeyStr & "２"
                Case "8"
                    wKeyStr = wKeyStr & "３"
                Case Else
                    oMsg = "3H以上4H未満・4H以上6H未満・6H以上8H未満のいずれかを選択して下さい"
                    Exit Sub
            End Select
        Else
            '短期治療院・介護医療院療養体制(Ⅰ・Ⅱ)
            '  例：「病院療養短期Ⅰ」 
            Select Case S
                ' Hospital families are 1, 6, A and C. Codes 6 and C are unit types, and each one
                ' also has a shorter base name when a reduction applies.
                Case "1", "6", "A", "C"
                    Select Case S
                        Case "1"
                            wKeyStr = "病院療養短期"
                            If "1" <> Mid(iGenzanKubun, 1, 1) Then
                                wKeyStr = "病院療短"
                            End If
                        Case "6"
                            wKeyStr = "ユ型病院療養短期"
                            If "1" <> Mid(iGenzanKubun, 1, 1) Then
                                wKeyStr = "ユ型病院療短"
                            End If
                            wUnit = True
                        Case "A"
                            wKeyStr = "病院経過短期"
                            If "1" <> Mid(iGenzanKubun, 1, 1) Then
                                wKeyStr = "病院経短"
                            End If
                        Case "C"
                            wKeyStr = "ユ型病院経過短期"
                            If "1" <> Mid(iGenzanKubun, 1, 1) Then
                                wKeyStr = "ユ型病院経短"
                            End If
                            wUnit = True
                    End Select
                    ' For non-unit hospitals the staffing code maps 2→Ⅰ and 3→Ⅱ. Code 4→Ⅲ is
                    ' allowed only for facility code 1 (6 is unit-type and never reaches here),
                    ' and every other staffing value is rejected.
                    If False = wUnit Then
                        Select Case fc.ToInt(wJinin)
                            Case 2
                                wKeyStr = wKeyStr & "Ⅰ"
                            Case 3
                                wKeyStr = wKeyStr & "Ⅱ"
                            Case 4
                                If "1" = S OrElse "6" = S Then
                                    wKeyStr = wKeyStr & "Ⅲ"
                                Else
                                    oMsg = "事業所情報の人員区分が不正(" & jjV2_詳細_短期医療_人員区分 & ") 施設区分=" & jjV2_詳細_短期医療_施設区分
                                    Exit Sub
                                End If
                            Case Else
                                oMsg = "事業所情報の人員区分が不正(" & jjV2_詳細_短期医療_人員区分 & ") 施設区分=" & jjV2_詳細_短期医療_施設区分
                                Exit Sub
                        End Select
                    End If
                ' Clinic families are 2 and unit-type 7. Non-unit clinics take staffing 1→Ⅰ and
                ' 2→Ⅱ.
                Case "2", "7"
                    If "2" = S Then
                        wKeyStr = "診療所短期"
                    Else
                        wKeyStr = "ユ型診療所短期"
                        wUnit = True
                    End If
                    If False = wUnit Then
                        Select Case fc.ToInt(wJinin)
                            Case 1
                                wKeyStr = wKeyStr & "Ⅰ"
                            Case 2
                                wKeyStr = wKeyStr & "Ⅱ"
                            Case Else
                                oMsg = "事業所情報の人員区分が不正(" & jjV2_詳細_短期医療_人員区分 & ") 施設区分=" & jjV2_詳細_短期医療_施設区分
                                Exit Sub
                        End Select
                    End If
                Case "3", "B", "8"
                    If "3" = S Then
                        wKeyStr = "認知症型短期"
                    ElseIf "B" = S Then
                        wKeyStr = "認知症経過型短期"
                    Else
                        wKeyStr = "ユ型認知症型短期"
                        wUnit = True
                    End If
                    ' The unit-type dementia facility (code 8) reads its grade from a Ⅰ or Ⅱ
                    ' anywhere in the staffing text rather than from its first character.
                    If True = wUnit Then
                        If 0 < InStr(jjV2_詳細_短期医療_人員区分, "Ⅰ") Then
                            wKeyStr = wKeyStr & "Ⅰ"
                        ElseIf 0 < InStr(jjV2_詳細_短期医療_人員区分, "Ⅱ") Then
                            wKeyStr = wKeyStr & "Ⅱ"
                        Else
                            oMsg = "事業所情報の人員区分が不正(" & jjV2_詳細_短期医療_人員区分 & ") 施設区分=" & jjV2_詳細_短期医療_施設区分
                            Exit Sub
                        End If
                    Else
                        ' Only facility 3 maps staffing codes 5–9 to Ⅰ–Ⅴ. Facility B gets no
                        ' staffing grade here, and its Ⅰ/Ⅱ comes from the residence step instead.
                        If "3" = S Then
                            Select Case fc.ToInt(wJinin)
                                Case 5
                                    wKeyStr = wKeyStr & "Ⅰ"
                                Case 6
                                    wKeyStr = wKeyStr & "Ⅱ"
                                Case 7
                                    If "3" = S Then
                                        wKeyStr = wKeyStr & "Ⅲ"
                                    End If
                                Case 8
                                    If "3" = S Then
                                        wKeyStr = wKeyStr & "Ⅳ"
                                    End If
                                Case 9
                                    If "3" = S Then
                                        wKeyStr = wKeyStr & "Ⅴ"
                                    End If
                                Case Else
                                    oMsg = "事業所情報の人員区分が不正(" & jjV2_詳細_短期医療_人員区分 & ") 施設区分=" & jjV2_詳細_短期医療_施設区分
                                    Exit Sub
                            End Select
                        End If
                    End If
                Case Else
                    oMsg = "事業所情報の施設区分が不正(" & jjV2_詳細_短期医療_施設区分 & ")"
                    Exit Sub
            End Select
        End If
        ' Select Case True takes the first matching case. Unit types other than 8 take residence
        ' 3/4 as Ⅰ/Ⅱ, B takes 1/2 as Ⅰ/Ⅱ, 8 takes 3/4 as lower-case ⅰ/ⅱ, and all others take 1/2
        ' as ⅰ/ⅱ. For example, facility 1 with staffing 2 and residence 1 gives "病院療養短期Ⅰⅰ".
        If False = iIsHigaeri Then
            '██ サービスコード名・居住 ██
            Select Case True
                Case wUnit AndAlso "8" <> S    'ユ型（準）個室対応
                    Select Case fc.ToInt(iKyoju)
                        Case 3
                            wKeyStr = wKeyStr & "Ⅰ"
                        Case 4
                            wKeyStr = wKeyStr & "Ⅱ"
                        Case Else
                            If False = iIsHigaeri Then
                                oMsg = "居住の種類は「ユニット型個室」か「ユニット型準個室」です"
                                Exit Sub
                            End If
                    End Select
                Case "B" = S    '従来（準）個室対応
                    Select Case fc.ToInt(iKyoju)
                        Case 1
                            wKeyStr = wKeyStr & "Ⅰ"
                        Case 2
                            wKeyStr = wKeyStr & "Ⅱ"
                        Case Else
                            If False = iIsHigaeri Then
                                oMsg = "居住の種類は「従来型個室」か「多床室」です"
                                Exit Sub
                            End If
                    End Select
                Case "8" = S    'ユ型（準）個室対応
                    Select Case fc.ToInt(iKyoju)
                        Case 3
                            wKeyStr = wKeyStr & "ⅰ"
                        Case 4
                            wKeyStr = wKeyStr & "ⅱ"
                        Case Else
                            If False = iIsHigaeri Then
                                oMsg = "居住の種類は「ユニット型個室」か「ユニット型準個室」です"
                                Exit Sub
                            End If
                    End Select
                Case Else
                    Select Case fc.ToInt(iKyoju)
                        Case 1
                            wKeyStr = wKeyStr & "ⅰ"
                        Case 2
                            wKeyStr = wKeyStr & "ⅱ"
                        Case Else
                            If False = iIsHigaeri Then
                                oMsg = "居住の種類は「従来型個室」か「多床室」です"
                                Exit Sub
                            End If
                    End Select
            End Select
        End If
        ' The care level must be exactly one of the five full-width 要介護 labels, which append the
        ' matching full-width digit. Continuing the example, 要介護３ gives "病院療養短期Ⅰⅰ３".
        If False = iIsHigaeri Then
            Select Case iYokaigodo
                Case "要介護１"
                    wKeyStr = wKeyStr & "１"
                Case "要介護２"
                    wKeyStr = wKeyStr & "２"
                Case "要介護３"
                    wKeyStr = wKeyStr & "３"
                Case "要介護４"
                    wKeyStr = wKeyStr & "４"
                Case "要介護５"
                    wKeyStr = wKeyStr & "５"
                Case Else
                    oMsg = "要介護度が不正(" & iYokaigodo & ")"
                    Exit Sub
            End Select
        End If
        ' The night input is normalized. Any text containing 減算 becomes code 5, and an empty input
        ' falls back to the first character of the office's night condition, but only when that
        ' condition mentions 加算 or 減算.
        If 0 < InStr(iYakan, "減算") Then
            iYakan = "5.減算型"
        End If
        If "" = iYakan Then
            If 0 < InStr(jjV2_詳細_短期医療_夜間勤務条件, "加算") _
            OrElse 0 < InStr(jjV2_詳細_短期医療_夜間勤務条件, "減算") Then
                iYakan = Mid(jjV2_詳細_短期医療_夜間勤務条件, 1, 1)
            End If
        End If
        ' The night-reduction fragment is added only to names containing 病院. It is the long form
        ' 夜勤減 when there is no other reduction and the short form 夜減 otherwise, matching the
        ' abbreviated base names.
        If 0 < InStr(wKeyStr, "病院") Then
            Select Case fc.ToInt(iYakan)
                Case 5 '減算型
                    If "1" = Mid(iGenzanKubun, 1, 1) Then
                        wKeyStr = wKeyStr & "・夜勤減"
                    Else
                        wKeyStr = wKeyStr & "・夜減"
                    End If
            End Select
        End If
        ' A capacity-excess reduction (containing 超) adds ・定超 and skips every vacancy check and
        ' vacancy suffix below. Those checks run only when the first character is not "1".
        If 0 < InStr(iGenzanKubun, "超") Then
            wKeyStr = wKeyStr & "・定超"
        ElseIf "1" <> Mid(iGenzanKubun, 1, 1) Then
            '加算届け未のものは対応しない
            '                                     ・正看補正
            If 0 < InStr(wKeyStr, "病院") AndAlso False = wUnit Then
                If 2 = fc.ToInt(iGenzanKubun) OrElse 3 = fc.ToInt(iGenzanKubun) _
                OrElse 4 = fc.ToInt(iGenzanKubun) _
                OrElse 0 < InStr(iGenzanKubun, "正看") _
                OrElse 0 < InStr(iGenzanKubun, "届出なし") Then
                    If 0 < InStr(wKeyStr, "療養") Then
                        Select Case fc.ToInt(wJinin)
                            Case 4
                            Case Else
                                oMsg = "減算指定が不正(" & iGenzanKubun & ") 事業所情報の施設<" & jjV2_詳細_短期医療_施設区分 & "> 人員<" & jjV2_詳細_短期医療_人員区分 & ">"
                                Exit Sub
                        End Select
                    ElseIf 0 < InStr(wKeyStr, "経過") Then
                        Select Case fc.ToInt(wJinin)
                            Case 3
                            Case Else
                                oMsg = "減算指定が不正(" & iGenzanKubun & ") 事業所情報の施設<" & jjV2_詳細_短期医療_施設区分 & "> 人員<" & jjV2_詳細_短期医療_人員区分 & ">"
                                Exit Sub
                        End Select
                    End If
                End If
                If 0 < InStr(iGenzanKubun, "届出あり") Then
                    If 0 < InStr(wKeyStr, "経過") Then
                        Select Case fc.ToInt(wJinin)
                            Case 2, 3
                            Case Else
                                oMsg = "減算指定が不正(" & iGenzanKubun & ") 事業所情報の施設<" & jjV2_詳細_短期医療_施設区分 & "> 人員<" & jjV2_詳細_短期医療_人員区分 & ">"
                                Exit Sub
                        End Select
                    End If
                End If
            ElseIf 0 < InStr(wKeyStr, "認知症") AndAlso False = wUnit Then
                Select Case fc.ToInt(iGenzanKubun)
                    Case 2, 3, 4
                        If 0 = InStr(wKeyStr, "経過") Then
                            Select Case fc.ToInt(wJinin)
                                Case 5, 8, 9
                                Case Else
                                    oMsg = "減算指定が不正(" & iGenzanKubun & ") 事業所情報の施設<" & jjV2_詳細_短期医療_施設区分 & "> 人員<" & jjV2_詳細_短期医療_人員区分 & ">"
                                    Exit Sub
                            End Select
                        Else
                            If 0 < InStr(wKeyStr, "経過") Then
                            End If
                        End If
                End Select
                '                         ・正看補正
                If 0 < InStr(iGenzanKubun, "正看") Then
                    If 0 = InStr(wKeyStr, "経過") Then
                        Select Case fc.ToInt(wJinin)
                            Case 5, 8, 9
                            Case Else
                                oMsg = "減算指定が不正(" & iGenzanKubun & ") 事業所情報の施設<" & jjV2_詳細_短期医療_施設区分 & "> 人員<" & jjV2_詳細_短期医療_人員区分 & ">"
                                Exit Sub
                        End Select
                    Else
                        If 0 < InStr(wKeyStr, "経過") Then
                            Select Case fc.ToInt(wJinin)
                                Case 5, 6
                                Case Else
                                    oMsg = "減算指定が不正(" & iGenzanKubun & ") 事業所情報の施設<" & jjV2_詳細_短期医療_施設区分 & "> 人員<" & jjV2_詳細_短期医療_人員区分 & ">"
                                    Exit Sub
                            End Select
                        End If
                    End If
                End If
                If 0 < InStr(iGenzanKubun, "届出あり") Then
                    If 0 < InStr(wKeyStr, "経過") Then
                        Select Case fc.ToInt(wJinin)
                            Case 5, 6
                            Case Else
                                oMsg = "減算指定が不正(" & iGenzanKubun & ") 事業所情報の施設<" & jjV2_詳細_短期医療_施設区分 & "> 人員<" & jjV2_詳細_短期医療_人員区分 & ">"
                                Exit Sub
                        End Select
                    End If
                End If
                If 0 < InStr(iGenzanKubun, "届出なし") Then
                    If 0 = InStr(wKeyStr, "経過") Then
                        Select Case fc.ToInt(wJinin)
                            Case 5, 8, 9
                            Case Else
                                oMsg = "減算指定が不正(" & iGenzanKubun & ") 事業所情報の施設<" & jjV2_詳細_短期医療_施設区分 & "> 人員<" & jjV2_詳細_短期医療_人員区分 & ">"
                                Exit Sub
                        End Select
                    Else
                        If 0 < InStr(wKeyStr, "経過") Then
                            Select Case fc.ToInt(wJinin)
                                Case 5, 6
                                Case Else
                                    oMsg = "減算指定が不正(" & iGenzanKubun & ") 事業所情報の施設<" & jjV2_詳細_短期医療_施設区分 & "> 人員<" & jjV2_詳細_短期医療_人員区分 & ">"
                                    Exit Sub
                            End Select
                        End If
                    End If
                End If
            End If
            '                         ・正看補正
            Select Case fc.ToInt(iGenzanKubun)
                Case 2, 3, 4
                    If "2" = Mid(S, 1, 1) OrElse "7" = Mid(S, 1, 1) _
                    OrElse "4" = Mid(S, 1, 1) Then
                        oMsg = "減算指定が不正(" & iGenzanKubun & ") 事業所情報の施設<" & jjV2_詳細_短期医療_施設区分 & "> 人員<" & jjV2_詳細_短期医療_人員区分 & ">"
                        Exit Sub
                    Else
                        wKeyStr = wKeyStr & "・欠１"
                    End If
                Case Else
                    If 0 < InStr(iGenzanKubun, "正看") Then
                        wKeyStr = wKeyStr & "・欠３"
                    ElseIf 0 < InStr(iGenzanKubun, "届出あり") Then
                        If 0 < InStr(wKeyStr, "病院") Then
                            wKeyStr = wKeyStr & "・欠４"
                        ElseIf 0 < InStr(wKeyStr, "認知") _
                        AndAlso (0 < InStr(wKeyStr, "Ⅰ") _
                        OrElse 0 < InStr(wKeyStr, "Ⅱ")) Then
                            wKeyStr = wKeyStr & "・欠４"
                        Else
                            wKeyStr = wKeyStr & "・欠４"
                        End If
                    ElseIf 0 < InStr(iGenzanKubun, "届出なし") Then
                        wKeyStr = wKeyStr & "・欠５"
                    End If
            End Select
        End If
        ' Unit types must state their unit-care setting. Setting 2 appends ・未, setting 1 appends
        ' nothing, and anything else is rejected.
        If False = iIsHigaeri Then
            If wUnit Then
                Select Case fc.ToInt(iUnit)
                    Case 2
                        wKeyStr = wKeyStr & "・未"
                    Case 1
                    Case Else
                        oMsg = "ユニットケア体制が不正(" & iUnit & ")"
                        Exit Sub
                End Select
            End If
        End If
        ' The hospital night-shift level is added last. Codes 2, 3, 6 and 4 map to Ⅰ, Ⅱ, Ⅲ and Ⅳ,
        ' while 1 and 5 add nothing. The long 夜勤 form is used when no reduction applies and the
        ' reduction does not start with a, b or c. Otherwise the short 夜 form is used, so in the
        ' example night code 1 leaves the name unchanged.
        If 0 < InStr(wKeyStr, "病院") Then
            If fc.ToInt(iGenzanKubun) <= 1 AndAlso "a" <> LCase(Mid(iGenzanKubun, 1, 1)) _
            AndAlso "b" <> LCase(Mid(iGenzanKubun, 1, 1)) _
            AndAlso "c" <> LCase(Mid(iGenzanKubun, 1, 1)) Then
                Select Case fc.ToInt(iYakan)
                    Case 1
                    Case 2  'Ⅰ
                        wKeyStr = wKeyStr & "・夜勤Ⅰ"
                    Case 3  'Ⅱ
                        wKeyStr = wKeyStr & "・夜勤Ⅱ"
                    Case 6  'Ⅲ
                        wKeyStr = wKeyStr & "・夜勤Ⅲ"
                    Case 4  'Ⅳ
                        wKeyStr = wKeyStr & "・夜勤Ⅳ"
                    Case 5
                    Case Else
                        oMsg = "事業所情報の夜間勤務条件基準が不正(" & iYakan & ")"
                        Exit Sub
                End Select
            Else
                Select Case fc.ToInt(iYakan)
                    Case 1, 5
                    Case 2  'Ⅰ
                        wKeyStr = wKeyStr & "・夜Ⅰ"
                    Case 3  'Ⅱ
                        wKeyStr = wKeyStr & "・夜Ⅱ"
                    Case 6  'Ⅲ
                        wKeyStr = wKeyStr & "・夜Ⅲ"
                    Case 4  'Ⅳ
                        wKeyStr = wKeyStr & "・夜Ⅳ"
                    Case 5
                    Case Else
                        oMsg = "事業所情報の夜間勤務条件基準が不正(" & iYakan & ")"
                        Exit Sub
                End Select
            End If
        End If

        ' Each table row holds the code in its first four characters and the service name from
        ' character 12 on. The whole built name must equal that tail exactly, so the order of
        ' fragments above has to match the table. The first match wins.
        For Each wRowStr In 国保連サービスコード.V4_ServiceCodeTable_23
            If wKeyStr = Mid(wRowStr, 12) Then
                oCode = Mid(wRowStr, 1, 4)
                oMeisyo = wKeyStr
                Exit Sub
            End If
        Next
        ' Reaching here means the name was built without error but no row matched it.
        oMsg = "サービスコード取得不可"

    End Sub

End Module
