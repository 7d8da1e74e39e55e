' Builds the abbreviated service name for a preventive short-stay medical care service (hospital,
' clinic or dementia type) from facility settings and per-record inputs, then looks that name up
' in the service code table to get a four-character code. The name is assembled left to right: a
' base name chosen by the first character of the facility kubun, a personnel-level numeral, a
' residence-type numeral and the support-level digit, then optional suffixes for night reduction,
' staff vacancy, unit-care shortfall and night-duty level. The reduction and night inputs are
' normalised first, and later checks read both the partly built name and the first characters of
' the settings, so each step depends on the ones before it. Every exit leaves either oMsg empty
' with oCode and oMeisyo filled, or oMsg set with oCode empty.
Partial Module Ver4対応_サービスコード

    ' 介護予防短期入所療養介護（病院・診療所・認知症疾患型）
    Public Sub Get_26_ServiceCode(ByVal iDate As Date, ByVal iKyoju As String, ByVal iGenzanKubun As String, ByVal iYokaigodo As String, _
                        ByVal iYakan As String, ByVal iUnit As String, ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String, _
                        ByVal jjV2_詳細_介護予防短期医療_施設区分 As String, _
                        ByVal jjV2_詳細_介護予防短期医療_人員区分 As String, _
                        ByVal jjV2_詳細_介護予防短期医療_ユニットケア体制 As String, _
                        ByVal jjV2_詳細_介護予防短期医療_職員欠員 As String, _
                        ByVal jjV2_詳細_介護予防短期医療_夜間勤務条件 As String)

        Dim WW_Meisyo As String
        Dim WW_Unit As Boolean
        Dim WW_SCodeTable As String

        Dim WW_shisetsu第One As String
        Dim WW_jinin第One As String

        ' Outputs are cleared up front so that any early Exit Sub below returns with oCode empty
        ' and only oMsg set.
        oMsg = ""
        oMeisyo = ""
        oCode = ""
        WW_Meisyo = ""

        '減算指定が空の時は職員欠員に従う
        If "" = iGenzanKubun OrElse InStr(iGenzanKubun, "欠") > 0 Then
            If "" <> jjV2_詳細_介護予防短期医療_職員欠員 AndAlso "1" <> Mid(jjV2_詳細_介護予防短期医療_職員欠員, 1, 1) Then
                iGenzanKubun = jjV2_詳細_介護予防短期医療_職員欠員
            ElseIf "" <> iGenzanKubun Then
                iGenzanKubun = "4.介護職員"
            End If
            If "" = iGenzanKubun Then
                iGenzanKubun = "1.なし"
            End If
        End If
        ' A bare "なし" gets the "1." prefix because later steps test only the first character
        ' against "1" to decide whether a reduction applies.
        If "なし" = iGenzanKubun Then
            iGenzanKubun = "1.なし"
        End If

        ' Only the first character of the facility and personnel kubun drives the branching below;
        ' the full personnel string is searched only for the unit dementia type.
        WW_shisetsu第One = Mid(jjV2_詳細_介護予防短期医療_施設区分, 1, 1)
        WW_jinin第One = Mid(jjV2_詳細_介護予防短期医療_人員区分, 1, 1)

        WW_Unit = False

        ' Facility codes 1, 6, A and C are the hospital types handled in this block; every other
        ' code jumps to SKIP_A for the clinic and dementia types.
        If "1" = WW_shisetsu第One OrElse "6" = WW_shisetsu第One Then
        ElseIf "A" = WW_shisetsu第One Then
        ElseIf "C" = WW_shisetsu第One Then
        Else
            GoTo SKIP_A
        End If

        ' When a reduction applies (the kubun does not start with "1"), the shorter base name is
        ' used instead. Codes 6 and C set WW_Unit, which skips the personnel numeral and later
        ' selects the unit residence types.
        Select Case WW_shisetsu第One
            Case "1"
                WW_Meisyo = "予病院療養短期"
                If "1" <> Mid(iGenzanKubun, 1, 1) Then
                    WW_Meisyo = "予病院療短"
                End If
            Case "6"
                WW_Meisyo = "予ユ病院療養短期"
                If "1" <> Mid(iGenzanKubun, 1, 1) Then
                    WW_Meisyo = "予ユ型病院療短"
                End If
                WW_Unit = True

            Case "A"
                WW_Meisyo = "予病院経過短期"
                If "1" <> Mid(iGenzanKubun, 1, 1) Then
                    WW_Meisyo = "予病院経短"
                End If
            Case "C"
                WW_Meisyo = "予ユ病院経過短期"
                If "1" <> Mid(iGenzanKubun, 1, 1) Then
                    WW_Meisyo = "予ユ病院経短"
                End If
                WW_Unit = True
        End Select
        ' Non-unit hospitals take a personnel numeral: fc.ToInt of 2 gives Ⅰ and 3 gives Ⅱ. A
        ' value of 4 gives Ⅲ only for facility 1, and anything else ends with a personnel error.
        ' For example, facility "1" with personnel "4" yields 予病院療養短期Ⅲ.
        If WW_Unit = False Then
            If 2 = fc.ToInt(WW_jinin第One) Then
                WW_Meisyo = WW_Meisyo & "Ⅰ"
            ElseIf 3 = fc.ToInt(WW_jinin第One) Then
                WW_Meisyo = WW_Meisyo & "Ⅱ"
            ElseIf "1" = WW_shisetsu第One OrElse "6" = WW_shisetsu第One Then
                If 4 = fc.ToInt(WW_jinin第One) Then
                    WW_Meisyo = WW_Meisyo & "Ⅲ"
                Else
                    oMsg = "事業所情報の人員区分が不正(" & jjV2_詳細_介護予防短期医療_人員区分 & ") 施設区分=" & jjV2_詳細_介護予防短期医療_施設区分
                    Exit Sub
                End If
            Else
                oMsg = "事業所情報の人員区分が不正(" & jjV2_詳細_介護予防短期医療_人員区分 & ") 施設区分=" & jjV2_詳細_介護予防短期医療_施設区分
                Exit Sub
            End If
        End If

        ' Hospital names skip the clinic and dementia section and continue at the residence-type
        ' step.
        GoTo SKIP_B
SKIP_A:
        ' Clinics map personnel 1 to Ⅰ and 2 to Ⅱ; the unit clinic (7) takes no personnel numeral.
        If "2" = WW_shisetsu第One OrElse "7" = WW_shisetsu第One Then
            Select Case WW_shisetsu第One
                Case "2"
                    WW_Meisyo = "予診療所短期"
                Case "7"
                    WW_Meisyo = "予ユ診療所短期"
                    WW_Unit = True
            End Select
            If WW_Unit = False Then
                If 1 = fc.ToInt(WW_jinin第One) Then
                    WW_Meisyo = WW_Meisyo & "Ⅰ"
                ElseIf 2 = fc.ToInt(WW_jinin第One) Then
                    WW_Meisyo = WW_Meisyo & "Ⅱ"
                Else
                    oMsg = "事業所情報の人員区分が不正(" & jjV2_詳細_介護予防短期医療_人員区分 & ") 施設区分=" & jjV2_詳細_介護予防短期医療_施設区分
                    Exit Sub
                End If
            End If
        ElseIf "3" = WW_shisetsu第One OrElse "B" = WW_shisetsu第One OrElse "8" = WW_shisetsu第One Then
            Select Case WW_shisetsu第One
                Case "3"
                    WW_Meisyo = "予認知症型短期"
                Case "B"
                    WW_Meisyo = "予認知症経過型短期"
                Case "8"
                    WW_Meisyo = "予ユ認知症型短期"
                    WW_Unit = True
            End Select
            If WW_Unit = True Then
                If InStr(jjV2_詳細_介護予防短期医療_人員区分, "Ⅰ") > 0 Then
                    WW_Meisyo = WW_Meisyo & "Ⅰ"
                ElseIf InStr(jjV2_詳細_介護予防短期医療_人員区分, "Ⅱ") > 0 Then
                    WW_Meisyo = WW_Meisyo & "Ⅱ"
                Else
                    oMsg = "事業所情報の人員区分が不正(" & jjV2_詳細_介護予防短期医療_人員区分 & ") 施設区分=" & jjV2_詳細_介護予防短期医療_施設区分
                    Exit Sub
                End If
            Else
                If WW_shisetsu第One = "3" Then
                    If 5 = fc.ToInt(WW_jinin第One) Then
                        WW_Meisyo = WW_Meisyo & "Ⅰ"
                    ElseIf 6 = fc.ToInt(WW_jinin第One) Then
                        WW_Meisyo = WW_Meisyo & "Ⅱ"
                    ElseIf WW_shisetsu第One = "3" AndAlso 7 = fc.ToInt(WW_jinin第One) Then
                        WW_Meisyo = WW_Meisyo & "Ⅲ"
                    ElseIf WW_shisetsu第One = "3" AndAlso 8 = fc.ToInt(WW_jinin第One) Then
                        WW_Meisyo = WW_Meisyo & "Ⅳ"
                    ElseIf WW_shisetsu第One = "3" AndAlso 9 = fc.ToInt(WW_jinin第One) Then
                        WW_Meisyo = WW_Meisyo & "Ⅴ"
                    Else
                        oMsg = "事業所情報の人員区分が不正(" & jjV2_詳細_介護予防短期医療_人員区分 & ") 施設区分=" & jjV2_詳細_介護予防短期医療_施設区分
                        Exit Sub
                    End If
                End If
            End If
        Else
            ' Any facility code outside 1, 2, 3, 6, 7, 8, A, B and C stops here.
            oMsg = "事業所情報の施設区分が不正(" & jjV2_詳細_介護予防短期医療_施設区分 & ")"
            Exit Sub
        End If
SKIP_B:

        ' The residence type appends a second numeral. Unit types other than 8 (6, C, 7) take 3 or
        ' 4 as Ⅰ or Ⅱ, and B takes 1 or 2 as Ⅰ or Ⅱ. Unit dementia type 8 takes 3 or 4 as
        ' lowercase ⅰ or ⅱ. The rest (1, A, 2, 3) take 1 or 2 as ⅰ or ⅱ.
        If WW_Unit = True AndAlso "8" <> WW_shisetsu第One Then
            If 3 = fc.ToInt(iKyoju) Then
                WW_Meisyo = WW_Meisyo & "Ⅰ"
            ElseIf 4 = fc.ToInt(iKyoju) Then
                WW_Meisyo = WW_Meisyo & "Ⅱ"
            Else
                oMsg = "居住の種類は「ユニット型個室」か「ユニット型準個室」です"
                Exit Sub
            End If
        ElseIf "B" = WW_shisetsu第One Then
            If 1 = fc.ToInt(iKyoju) Then
                WW_Meisyo = WW_Meisyo & "Ⅰ"
            ElseIf 2 = fc.ToInt(iKyoju) Then
                WW_Meisyo = WW_Meisyo & "Ⅱ"
            Else
                oMsg = "居住の種類は「従来型個室」か「多床室」です"
                Exit Sub
            End If
        ElseIf "8" = WW_shisetsu第One Then
            If 3 = fc.ToInt(iKyoju) Then
                WW_Meisyo = WW_Meisyo & "ⅰ"
            ElseIf 4 = fc.ToInt(iKyoju) Then
                WW_Meisyo = WW_Meisyo & "ⅱ"
            Else
                oMsg = "居住の種類は「ユニット型個室」か「ユニット型準個室」です"
                Exit Sub
            End If
        Else
            If 1 = fc.ToInt(iKyoju) Then
                WW_Meisyo = WW_Meisyo & "ⅰ"
            ElseIf 2 = fc.ToInt(iKyoju) Then
                WW_Meisyo = WW_Meisyo & "ⅱ"
            Else
                oMsg = "居住の種類は「従来型個室」か「多床室」です"
                Exit Sub
            End If
        End If


        ' Only the exact strings 要支援１ and 要支援２, with full-width digits, are accepted; the
        ' full-width digit is appended to the name.
        Select Case iYokaigodo
            Case "要支援１"
                WW_Meisyo = WW_Meisyo & "１"
            Case "要支援２"
                WW_Meisyo = WW_Meisyo & "２"
            Case Else
                oMsg = "要介護度が不正(" & iYokaigodo & ")"
                Exit Sub
        End Select


        ' Any night value mentioning 減算 is normalised to a kubun starting with 5, the
        ' night-reduction value tested below.
        If InStr(iYakan, "減算") > 0 Then
            iYakan = "5.減算型"
        End If

        ' With no per-record night value, the first character of the facility night condition is
        ' used, but only when that setting mentions 加算 or 減算.
        If "" = iYakan Then
            If InStr(jjV2_詳細_介護予防短期医療_夜間勤務条件, "加算") > 0 _
            OrElse InStr(jjV2_詳細_介護予防短期医療_夜間勤務条件, "減算") > 0 Then
                iYakan = Mid(jjV2_詳細_介護予防短期医療_夜間勤務条件, 1, 1)
            End If
        End If

        ' The night-reduction mark is appended here, before the vacancy and unit suffixes, while
        ' the night-level marks are appended last. Only names containing 病院 get either mark.
        If 0 < InStr(WW_Meisyo, "病院") Then
            If 5 = fc.ToInt(iYakan) Then
                WW_Meisyo = WW_Meisyo & "・夜減"
            End If
        End If


        ' Over-capacity (超) takes precedence and skips all staff-vacancy checks. Otherwise, any
        ' kubun not starting with "1" is validated against the personnel code and then given a 欠
        ' suffix.
        If InStr(iGenzanKubun, "超") > 0 Then
            WW_Meisyo = WW_Meisyo & "・定超"
        ElseIf "1" <> Mid(iGenzanKubun, 1, 1) Then
            ' For non-unit hospitals, vacancy kinds 2 to 4, 正看 and 届出なし require personnel 4 for 療
            ' names and personnel 3 for 経 names. 療 matches both the full and the shortened base
            ' names.
            If 0 < InStr(WW_Meisyo, "病院") AndAlso WW_Unit = False Then
                If 2 = fc.ToInt(iGenzanKubun) _
                OrElse 3 = fc.ToInt(iGenzanKubun) _
                OrElse 4 = fc.ToInt(iGenzanKubun) _
                OrElse InStr(iGenzanKubun, "正看") > 0 _
                OrElse InStr(iGenzanKubun, "届出なし") > 0 Then
                    If 0 < InStr(WW_Meisyo, "療") Then
                        If 4 <> fc.ToInt(WW_jinin第One) Then
                            oMsg = "減算指定が不正(" & iGenzanKubun & ") 事業所情報の施設<" & jjV2_詳細_介護予防短期医療_施設区分 & "> 人員<" & jjV2_詳細_介護予防短期医療_人員区分 & ">"
                            Exit Sub
                        End If
                    ElseIf 0 < InStr(WW_Meisyo, "経") Then
                        If 3 <> fc.ToInt(WW_jinin第One) Then
                            oMsg = "減算指定が不正(" & iGenzanKubun & ") 事業所情報の施設<" & jjV2_詳細_介護予防短期医療_施設区分 & "> 人員<" & jjV2_詳細_介護予防短期医療_人員区分 & ">"
                            Exit Sub
                        End If
                    End If
                End If
                ' 届出あり on a 経 hospital name requires personnel 2 or 3.
                If InStr(iGenzanKubun, "届出あり") > 0 Then
                    If 0 < InStr(WW_Meisyo, "経") Then
                        If (2 = fc.ToInt(WW_jinin第One) _
                        OrElse 3 = fc.ToInt(WW_jinin第One)) Then
                        Else
                            oMsg = "減算指定が不正(" & iGenzanKubun & ") 事業所情報の施設<" & jjV2_詳細_介護予防短期医療_施設区分 & "> 人員<" & jjV2_詳細_介護予防短期医療_人員区分 & ">"
                            Exit Sub
                        End If
                    End If
                End If
            ElseIf 0 < InStr(WW_Meisyo, "認知症") AndAlso WW_Unit = False Then
                If 2 = fc.ToInt(iGenzanKubun) _
                OrElse 3 = fc.ToInt(iGenzanKubun) _
                OrElse 4 = fc.ToInt(iGenzanKubun) Then
                    If 0 = InStr(WW_Meisyo, "経") Then
                        If 5 = fc.ToInt(WW_jinin第One) _
                        OrElse 9 = fc.ToInt(WW_jinin第One) Then
                        Else
                            oMsg = "減算指定が不正(" & iGenzanKubun & ") 事業所情報の施設<" & jjV2_詳細_介護予防短期医療_施設区分 & "> 人員<" & jjV2_詳細_介護予防短期医療_人員区分 & ">"
                            Exit Sub
                        End If
                    End If
                End If
                If InStr(iGenzanKubun, "正看") > 0 Then
                    If 0 = InStr(WW_Meisyo, "経") Then
                        If 5 = fc.ToInt(WW_jinin第One) _
                        OrElse 8 = fc.ToInt(WW_jinin第One) _
                        OrElse 9 = fc.ToInt(WW_jinin第One) Then
                        Else
                            oMsg = "減算指定が不正(" & iGenzanKubun & ") 事業所情報の施設<" & jjV2_詳細_介護予防短期医療_施設区分 & "> 人員<" & jjV2_詳細_介護予防短期医療_人員区分 & ">"
                            Exit Sub
                        End If
                    ElseIf 0 < InStr(WW_Meisyo, "経") Then
                        If (5 = fc.ToInt(WW_jinin第One) _
                           OrElse 6 = fc.ToInt(WW_jinin第One)) Then
                        Else
                            oMsg = "減算指定が不正(" & iGenzanKubun & ") 事業所情報の施設<" & jjV2_詳細_介護予防短期医療_施設区分 & "> 人員<" & jjV2_詳細_介護予防短期医療_人員区分 & ">"
                            Exit Sub
                        End If
                    End If
                End If
                If InStr(iGenzanKubun, "届出あり") > 0 Then
                    If 0 < InStr(WW_Meisyo, "経") Then
                        If (5 = fc.ToInt(WW_jinin第One) _
                           OrElse 6 = fc.ToInt(WW_jinin第One)) Then
                        Else
                            oMsg = "減算指定が不正(" & iGenzanKubun & ") 事業所情報の施設<" & jjV2_詳細_介護予防短期医療_施設区分 & "> 人員<" & jjV2_詳細_介護予防短期医療_人員区分 & ">"
                            Exit Sub
                        End If
                    End If
                End If
                If InStr(iGenzanKubun, "届出なし") > 0 Then
                    If 0 = InStr(WW_Meisyo, "経") Then
                        If 5 = fc.ToInt(WW_jinin第One) _
                        OrElse 8 = fc.ToInt(WW_jinin第One) _
                        OrElse 9 = fc.ToInt(WW_jinin第One) Then
                        Else
                            oMsg = "減算指定が不正(" & iGenzanKubun & ") 事業所情報の施設<" & jjV2_詳細_介護予防短期医療_施設区分 & "> 人員<" & jjV2_詳細_介護予防短期医療_人員区分 & ">"
                            Exit Sub
                        End If
                    ElseIf 0 < InStr(WW_Meisyo, "経") Then
                        If (5 = fc.ToInt(WW_jinin第One) _
                           OrElse 6 = fc.ToInt(WW_jinin第One)) Then
                        Else
                            oMsg = "減算指定が不正(" & iGenzanKubun & ") 事業所情報の施設<" & jjV2_詳細_介護予防短期医療_施設区分 & "> 人員<" & jjV2_詳細_介護予防短期医療_人員区分 & ">"
                            Exit Sub
                        End If
                    End If
                End If
            End If
            ' Kinds 2 to 4, including the default "4.介護職員", become ・欠１, except that clinic codes 2
            ' and 7 are rejected. 正看, 届出あり and 届出なし map to ・欠３, ・欠４ and ・欠５. A kubun matching none
            ' of these adds no suffix.
            If 2 = fc.ToInt(iGenzanKubun) _
            OrElse 3 = fc.ToInt(iGenzanKubun) _
            OrElse 4 = fc.ToInt(iGenzanKubun) Then
                If "2" = Mid(WW_shisetsu第One, 1, 1) _
                OrElse "7" = Mid(WW_shisetsu第One, 1, 1) _
                OrElse "4" = Mid(WW_shisetsu第One, 1, 1) Then
                    oMsg = "減算指定が不正(" & iGenzanKubun & ") 事業所情報の施設<" & jjV2_詳細_介護予防短期医療_施設区分 & "> 人員<" & jjV2_詳細_介護予防短期医療_人員区分 & ">"
                    Exit Sub
                Else
                    WW_Meisyo = WW_Meisyo & "・欠１"
                End If
            ElseIf InStr(iGenzanKubun, "正看") > 0 Then
                WW_Meisyo = WW_Meisyo & "・欠３"
            ElseIf InStr(iGenzanKubun, "届出あり") > 0 Then
                If 0 < InStr(WW_Meisyo, "病院") Then
                    WW_Meisyo = WW_Meisyo & "・欠４"
                Else
                    If 0 < InStr(WW_Meisyo, "認知") AndAlso (0 < InStr(WW_Meisyo, "Ⅰ") OrElse 0 < InStr(WW_Meisyo, "Ⅱ")) Then
                        WW_Meisyo = WW_Meisyo & "・欠４"
                    Else
                        WW_Meisyo = WW_Meisyo & "・欠４"
                    End If
                End If
            ElseIf InStr(iGenzanKubun, "届出なし") > 0 Then
                WW_Meisyo = WW_Meisyo & "・欠５"
            End If

        End If

        ' Unit types append ・未 when the unit-care value is 2, add nothing for 1, and stop with an
        ' error for any other value.
        If WW_Unit = True Then
            If 2 = fc.ToInt(iUnit) Then
                WW_Meisyo = WW_Meisyo & "・未"
            ElseIf 1 = fc.ToInt(iUnit) Then
            Else
                oMsg = "ユニットケア体制が不正(" & iUnit & ")"
                Exit Sub
            End If
        End If

        ' Hospital night levels 2, 3, 6 and 4 append 夜Ⅰ, 夜Ⅱ, 夜Ⅲ and 夜Ⅳ. Levels 1 and 5 add nothing
        ' here, because 5 was already marked ・夜減 above. For example, facility 1, personnel 2,
        ' residence 1, 要支援２, no reduction and night 2 build 予病院療養短期Ⅰⅰ２・夜Ⅰ.
        If 0 < InStr(WW_Meisyo, "病院") Then
            If 1 = fc.ToInt(iYakan) _
            OrElse 5 = fc.ToInt(iYakan) Then
            ElseIf 2 = fc.ToInt(iYakan) Then
                WW_Meisyo = WW_Meisyo & "・夜Ⅰ"
            ElseIf 3 = fc.ToInt(iYakan) Then
                WW_Meisyo = WW_Meisyo & "・夜Ⅱ"
            ElseIf 6 = fc.ToInt(iYakan) Then
                WW_Meisyo = WW_Meisyo & "・夜Ⅲ"
            ElseIf 4 = fc.ToInt(iYakan) Then
                WW_Meisyo = WW_Meisyo & "・夜Ⅳ"
            ElseIf 5 = fc.ToInt(iYakan) Then
            Else
                oMsg = "事業所情報の夜間勤務条件基準が不正(" & iYakan & ")"
                Exit Sub
            End If
        End If

        ' Each table entry holds the code in its first four characters and the name from the
        ' twelfth character on. The first exact match supplies oCode, and oMeisyo is set only on a
        ' match.
        For Each WW_SCodeTable In 国保連サービスコード.V4_ServiceCodeTable_26
            If WW_Meisyo = Mid(WW_SCodeTable, 12) Then
                oCode = Mid(WW_SCodeTable, 1, 4)
                oMeisyo = WW_Meisyo
                Exit Sub
            End If
        Next

        ' Reaching this point means the assembled name is not in the table, so oCode and oMeisyo
        ' stay empty.
        oMsg = "サービスコード取得不可"


    End Sub

End Module
