' Builds a service name from facility settings and per-record inputs, then looks it up in a master
' list to return its 4-character service code, for two kinds of short-stay care (kinds 26 and 22).
' Each lookup routine clears its ByRef outputs and builds the name in a fixed order: facility
' type, tier numeral, room type, care level, then suffixes for night staffing, staff shortage or
' over-capacity, and unit care. The first invalid input sets oMsg and exits, so oCode stays empty
' whenever oMsg is set. The finished name is compared with each entry of Get介護保険マスタList for the
' date and kind, from character 12 on, and the first 4 characters of the first exact match become
' oCode.
Partial Module Ver4対応_サービスコード
    ''' <summary>
    ''' Handles kind 26 for 要支援 levels only. The outputs are cleared first, so every early Exit Sub
    ''' leaves oCode and oMeisyo empty and only oMsg describes the failure.
    ''' </summary>
    Public Sub Get_26_ServiceCode(ByVal iDate As Date, ByVal iKyoju As String _
                            , ByVal iGenzanKubun As String, ByVal iYokaigodo As String _
                            , ByVal iYakan As String, ByVal iUnit As String _
                            , ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String _
    , ByVal jjV2_詳細_介護予防短期医療_施設区分 As String, ByVal jjV2_詳細_介護予防短期医療_人員区分 As String, ByVal jjV2_詳細_介護予防短期医療_ユニットケア体制 As String, ByVal jjV2_詳細_介護予防短期医療_職員欠員 As String, ByVal jjV2_詳細_介護予防短期医療_夜間勤務条件 As String)
        oMsg = ""
        oMeisyo = ""
        oCode = ""

        '-------------------------------------------------------------
        Dim nightSucceed As Boolean

        Dim sMeisyo As String = ""


        ' Normalizes the reduction code before any name is built. Values containing なし or 超 pass
        ' through unchanged. An empty value, or one containing 欠, is replaced by the facility 職員欠員
        ' setting when that setting is set and does not start with "1". Otherwise a non-empty
        ' value becomes "4.介護職員". For example, "欠員" with setting "3.xxx" becomes "3.xxx", and with
        ' setting "1.なし" becomes "4.介護職員". An empty value with an empty setting ends as "1.なし".
        If 0 < InStr(iGenzanKubun, "なし") OrElse 0 < InStr(iGenzanKubun, "超") Then
            '変なもの
        ElseIf "" = iGenzanKubun OrElse InStr(iGenzanKubun, "欠") > 0 Then
            If "" <> jjV2_詳細_介護予防短期医療_職員欠員 AndAlso "1" <> Mid(jjV2_詳細_介護予防短期医療_職員欠員, 1, 1) Then
                iGenzanKubun = jjV2_詳細_介護予防短期医療_職員欠員
            Else
                If "" <> iGenzanKubun AndAlso "なし" <> iGenzanKubun Then
                    iGenzanKubun = "4.介護職員"
                End If
            End If
            If "" = iGenzanKubun Then iGenzanKubun = "1.なし"
        End If
        ' A bare "なし" reaches this line unchanged. Rewriting it to "1.なし" lets later checks on the
        ' first character treat it as no reduction.
        If "なし" = iGenzanKubun Then iGenzanKubun = "1.なし"


        ' Only the first character of the facility and staffing settings is used, so values shaped
        ' like "1.name" and "1" behave the same.
        Dim 施設区分 As String = Mid(jjV2_詳細_介護予防短期医療_施設区分, 1, 1)
        Dim 人員区分 As String
        人員区分 = Mid(jjV2_詳細_介護予防短期医療_人員区分, 1, 1)

        nightSucceed = False
        ' Hospital types. A reduction code not starting with "1" switches to the short name form.
        ' Codes 6 and C set nightSucceed, which marks them as unit types: they skip the staffing
        ' numeral, take their room numeral from iKyoju 3 or 4, and must pass the unit care check
        ' later.
        If 施設区分 = "1" OrElse 施設区分 = "6" OrElse 施設区分 = "A" OrElse 施設区分 = "C" Then
            Select Case 施設区分
                Case "1"
                    sMeisyo = "予病院療養短期"
                    If "1" <> Mid(iGenzanKubun, 1, 1) Then sMeisyo = "予病院療短"

                Case "6"
                    sMeisyo = "予ユ病院療養短期"
                    If "1" <> Mid(iGenzanKubun, 1, 1) Then sMeisyo = "予ユ病院療短"
                    nightSucceed = True

                Case "A"
                    sMeisyo = "予病院経過短期"
                    If "1" <> Mid(iGenzanKubun, 1, 1) Then sMeisyo = "予病院経短"

                Case "C"
                    sMeisyo = "予ユ病院経過短期"
                    If "1" <> Mid(iGenzanKubun, 1, 1) Then sMeisyo = "予ユ病院経短"
                    nightSucceed = True
            End Select

            ' Non-unit hospital tiers: staffing 2 gives Ⅰ and 3 gives Ⅱ. Staffing 4 gives Ⅲ only
            ' for a 療養 facility. Any other staffing value ends the call with an error.
            If nightSucceed = False Then
                If fc.ToInt(人員区分, False) = 2 Then
                    sMeisyo = sMeisyo & "Ⅰ"
                ElseIf fc.ToInt(人員区分, False) = 3 Then
                    sMeisyo = sMeisyo & "Ⅱ"
                ElseIf ("1" = 施設区分 OrElse "6" = 施設区分) AndAlso fc.ToInt(人員区分, False) = 4 Then
                    sMeisyo = sMeisyo & "Ⅲ"
                Else
                    oMsg = "事業所情報の人員区分が不正(" & jjV2_詳細_介護予防短期医療_人員区分 & ") " & _
                                                            "施設区分=" & jjV2_詳細_介護予防短期医療_施設区分
                    Exit Sub
                End If
            End If


        ElseIf 施設区分 = "2" OrElse 施設区分 = "7" Then
            ' Clinic types: 2 is ordinary and 7 is a unit type. Ordinary clinics map staffing 1 to
            ' Ⅰ and 2 to Ⅱ.
            If 施設区分 = "2" Then
                sMeisyo = "予診療所短期"
            Else
                sMeisyo = "予ユ診療所短期"
                nightSucceed = True
            End If

            If nightSucceed = False Then
                If fc.ToInt(人員区分, False) = 1 Then
                    sMeisyo = sMeisyo & "Ⅰ"
                ElseIf fc.ToInt(人員区分, False) = 2 Then
                    sMeisyo = sMeisyo & "Ⅱ"
                Else
                    oMsg = "事業所情報の人員区分が不正(" & jjV2_詳細_介護予防短期医療_人員区分 & ") " & _
                                                            "施設区分=" & jjV2_詳細_介護予防短期医療_施設区分
                    Exit Sub
                End If
            End If


        ElseIf 施設区分 = "3" OrElse 施設区分 = "B" OrElse 施設区分 = "8" Then
            ' Dementia types. Unit type 8 finds its numeral by searching the raw staffing text for
            ' the characters Ⅰ or Ⅱ, not by reading a digit.
            If 施設区分 = "3" Then
                sMeisyo = "予認知症型短期"
            ElseIf 施設区分 = "B" Then
                sMeisyo = "予認知症経過型短期"
            Else
                sMeisyo = "予ユ認知症型短期"
                nightSucceed = True
            End If

            If nightSucceed = True Then
                If InStr(jjV2_詳細_介護予防短期医療_人員区分, "Ⅰ") > 0 Then
                    sMeisyo = sMeisyo & "Ⅰ"
                ElseIf InStr(jjV2_詳細_介護予防短期医療_人員区分, "Ⅱ") > 0 Then
                    sMeisyo = sMeisyo & "Ⅱ"
                Else
                    oMsg = "事業所情報の人員区分が不正(" & jjV2_詳細_介護予防短期医療_人員区分 & ") " & _
                                                            "施設区分=" & jjV2_詳細_介護予防短期医療_施設区分
                    Exit Sub
                End If

            Else
                ' Type 3 maps staffing 5 through 9 to Ⅰ through Ⅴ. Type B adds no staffing numeral
                ' and has no staffing check.
                If 施設区分 = "3" Then
                    If fc.ToInt(人員区分, False) = 5 Then
                        sMeisyo = sMeisyo & "Ⅰ"
                    ElseIf fc.ToInt(人員区分, False) = 6 Then
                        sMeisyo = sMeisyo & "Ⅱ"
                    ElseIf 施設区分 = "3" AndAlso fc.ToInt(人員区分, False) = 7 Then
                        sMeisyo = sMeisyo & "Ⅲ"
                    ElseIf 施設区分 = "3" AndAlso fc.ToInt(人員区分, False) = 8 Then
                        sMeisyo = sMeisyo & "Ⅳ"
                    ElseIf 施設区分 = "3" AndAlso fc.ToInt(人員区分, False) = 9 Then
                        sMeisyo = sMeisyo & "Ⅴ"
                    Else
                        oMsg = "事業所情報の人員区分が不正(" & jjV2_詳細_介護予防短期医療_人員区分 & ") " & _
                                                        "施設区分=" & jjV2_詳細_介護予防短期医療_施設区分
                        Exit Sub
                    End If
                End If
            End If

        Else
            ' Any facility code outside 1, 2, 3, 6, 7, 8, A, B and C is rejected here.
            oMsg = "事業所情報の施設区分が不正(" & jjV2_詳細_介護予防短期医療_施設区分 & ")"
            Exit Sub
        End If

        ' Room numeral. Unit types 6, C and 7 map iKyoju 3 to Ⅰ and 4 to Ⅱ. Type B maps 1 and 2 to
        ' Ⅰ and Ⅱ. Type 8 maps 3 and 4 to the lowercase ⅰ and ⅱ. Types 1, 2, 3 and A map 1 and 2
        ' to ⅰ and ⅱ. For example, facility 1 with staffing "2", iKyoju "1" and no reduction gives
        ' "予病院療養短期Ⅰⅰ".
        If nightSucceed AndAlso 施設区分 <> "8" Then
            '認知症対応ユニットならば、ここは実行しない…ⅰ ⅱ は同じなので。
            If (fc.ToInt(iKyoju, False) = 3) Then
                sMeisyo = sMeisyo & "Ⅰ"
            ElseIf (fc.ToInt(iKyoju, False) = 4) Then
                sMeisyo = sMeisyo & "Ⅱ"
            Else
                oMsg = "居住の種類は「ユニット型個室」か「ユニット型準個室」です"
                Exit Sub
            End If

        ElseIf 施設区分 = "B" Then
            If (fc.ToInt(iKyoju, False) = 1) Then
                sMeisyo = sMeisyo & "Ⅰ"
            ElseIf (fc.ToInt(iKyoju, False) = 2) Then
                sMeisyo = sMeisyo & "Ⅱ"
            Else
                oMsg = "居住の種類は「従来型個室」か「多床室」です"
                Exit Sub
            End If

        ElseIf 施設区分 = "8" Then
            If (fc.ToInt(iKyoju, False) = 3) Then
                sMeisyo = sMeisyo & "ⅰ"
            ElseIf (fc.ToInt(iKyoju, False) = 4) Then
                sMeisyo = sMeisyo & "ⅱ"
            Else
                oMsg = "居住の種類は「ユニット型個室」か「ユニット型準個室」です"
                Exit Sub
            End If
        Else
            If (fc.ToInt(iKyoju, False) = 1) Then
                sMeisyo = sMeisyo & "ⅰ"
            ElseIf (fc.ToInt(iKyoju, False) = 2) Then
                sMeisyo = sMeisyo & "ⅱ"
            Else
                oMsg = "居住の種類は「従来型個室」か「多床室」です"
                Exit Sub
            End If
        End If

        '----------------------------------------------------------------------------
        '【要支援１・２】
        Select Case iYokaigodo
            ' The care level is added as a full-width digit, so the example above becomes
            ' "予病院療養短期Ⅰⅰ１". Only these two exact strings are accepted.
            Case "要支援１"
                sMeisyo = sMeisyo & "１"
            Case "要支援２"
                sMeisyo = sMeisyo & "２"
            Case Else
                oMsg = "要介護度が不正(" & iYokaigodo & ")"
                Exit Sub
        End Select

        ' Any value mentioning "減算" becomes 5. An empty value takes the first character of the
        ' facility setting when that setting is set; otherwise it stays empty.
        If 0 < InStr(iYakan, "減算") Then iYakan = "5.減算型"
        If "" = iYakan Then
            If "" <> jjV2_詳細_介護予防短期医療_夜間勤務条件 Then
                'このブロックは、iYakanのデフォルト設定　以上
                iYakan = Mid(jjV2_詳細_介護予防短期医療_夜間勤務条件, 1, 1)
            End If
        End If
        ' Because this test looks for 病院 in the name, it covers every hospital type, unit types
        ' included. A hospital name with a night value read as 5 gets ・夜減. Any other name with a
        ' night value of 2 or more is rejected.
        If 0 < InStr(sMeisyo, "病院") Then
            If 5 = fc.ToInt(iYakan, False) Then
                sMeisyo = sMeisyo & "・夜減"
            End If
        Else
            If 2 <= fc.ToInt(iYakan, False) Then
                oMsg = "施設区分が「病院～」以外は『夜間勤務条件』を指定できません"
                Exit Sub
            End If
        End If


        ' 超 adds ・定超 and skips every shortage check. A code whose first character is "1" adds
        ' nothing. Every other code is first validated against the staffing tier and then given a
        ' ・欠 suffix.
        If 0 < InStr(iGenzanKubun, "超") Then
            sMeisyo = sMeisyo & "・定超"
        ElseIf "1" <> Mid(iGenzanKubun, 1, 1) Then
            ' Non-unit hospitals. Codes 2 to 4, 正看 and 届出なし need staffing 4 when the name contains
            ' 療, or staffing 3 when it contains 経. 届出あり on a 経過 name needs staffing 2 or 3. The
            ' short names 予病院療短 and 予病院経短 still contain 療 and 経, so these tests work on them.
            If 0 < InStr(sMeisyo, "病院") AndAlso nightSucceed = False Then

                If fc.ToInt(iGenzanKubun, False) = 2 OrElse fc.ToInt(iGenzanKubun, False) = 3 OrElse fc.ToInt(iGenzanKubun, False) = 4 OrElse _
                    0 < InStr(iGenzanKubun, "正看") OrElse 0 < InStr(iGenzanKubun, "届出なし") Then

                    If 0 < InStr(sMeisyo, "療") Then
                        If fc.ToInt(人員区分, False) <> 4 Then
                            oMsg = "減算指定が不正(" & iGenzanKubun & ") " & "事業所情報の施設<" & jjV2_詳細_介護予防短期医療_施設区分 & "> 人員<" & jjV2_詳細_介護予防短期医療_人員区分 & ">"
                            Exit Sub
                        End If
                    ElseIf 0 < InStr(sMeisyo, "経") Then
                        If fc.ToInt(人員区分, False) <> 3 Then
                            oMsg = "減算指定が不正(" & iGenzanKubun & ") " & "事業所情報の施設<" & jjV2_詳細_介護予防短期医療_施設区分 & "> 人員<" & jjV2_詳細_介護予防短期医療_人員区分 & ">"
                            Exit Sub
                        End If
                    End If
                End If
                If 0 < InStr(iGenzanKubun, "届出あり") Then
                    If 0 < InStr(sMeisyo, "経") Then
                        If fc.ToInt(人員区分, False) = 2 OrElse fc.ToInt(人員区分, False) = 3 Then

                        Else
                            oMsg = "減算指定が不正(" & iGenzanKubun & ") " & "事業所情報の施設<" & jjV2_詳細_介護予防短期医療_施設区分 & "> 人員<" & jjV2_詳細_介護予防短期医療_人員区分 & ">"
                            Exit Sub
                        End If
                    End If
                End If

            ElseIf 0 < InStr(sMeisyo, "認知症") AndAlso nightSucceed = False Then
                ' Non-unit dementia types. Codes 2 to 4, 正看 and 届出なし need staffing 5, 8 or 9
                ' unless the name contains 経. 経過型 names accept every code here.
                If fc.ToInt(iGenzanKubun, False) = 2 OrElse fc.ToInt(iGenzanKubun, False) = 3 OrElse fc.ToInt(iGenzanKubun, False) = 4 Then

                    If 0 = InStr(sMeisyo, "経") Then
                        If fc.ToInt(人員区分, False) <> 5 AndAlso fc.ToInt(人員区分, False) <> 8 AndAlso fc.ToInt(人員区分, False) <> 9 Then
                            oMsg = "減算指定が不正(" & iGenzanKubun & ") " & "事業所情報の施設<" & jjV2_詳細_介護予防短期医療_施設区分 & "> 人員<" & jjV2_詳細_介護予防短期医療_人員区分 & ">"
                            Exit Sub
                        End If
                    Else
                        If 0 < InStr(sMeisyo, "経") Then
                            '特に指定ないが…
                        End If
                    End If
                End If

                If 0 < InStr(iGenzanKubun, "正看") Then
                    If 0 = InStr(sMeisyo, "経") Then
                        If fc.ToInt(人員区分, False) <> 5 AndAlso fc.ToInt(人員区分, False) <> 8 AndAlso fc.ToInt(人員区分, False) <> 9 Then
                            oMsg = "減算指定が不正(" & iGenzanKubun & ") " & "事業所情報の施設<" & jjV2_詳細_介護予防短期医療_施設区分 & "> 人員<" & jjV2_詳細_介護予防短期医療_人員区分 & ">"
                            Exit Sub
                        End If
                    Else
                        If 0 < InStr(sMeisyo, "経") Then
                            '特に指定ないが…
                        End If
                    End If
                End If
                If 0 < InStr(iGenzanKubun, "届出あり") Then
                    If 0 < InStr(sMeisyo, "経") Then
                        '特に指定ないが…
                    End If
                End If
                If 0 < InStr(iGenzanKubun, "届出なし") Then
                    If 0 = InStr(sMeisyo, "経") Then
                        If fc.ToInt(人員区分, False) <> 5 AndAlso fc.ToInt(人員区分, False) <> 8 AndAlso fc.ToInt(人員区分, False) <> 9 Then
                            oMsg = "減算指定が不正(" & iGenzanKubun & ") " & "事業所情報の施設<" & jjV2_詳細_介護予防短期医療_施設区分 & "> 人員<" & jjV2_詳細_介護予防短期医療_人員区分 & ">"
                            Exit Sub
                        End If
                    Else
                        If 0 < InStr(sMeisyo, "経") Then
                            '特に指定ないが…
                        End If
                    End If
                End If
            End If

            ' Codes 2 to 4 add ・欠１ and are rejected for clinic types 2 and 7. Otherwise 正看 adds
            ' ・欠３, 届出あり adds ・欠４ on every branch, and 届出なし adds ・欠５. Any other code adds nothing.
            If fc.ToInt(iGenzanKubun, False) = 2 OrElse fc.ToInt(iGenzanKubun, False) = 3 OrElse fc.ToInt(iGenzanKubun, False) = 4 Then

                If Mid(施設区分, 1, 1) = "2" OrElse Mid(施設区分, 1, 1) = "7" OrElse Mid(施設区分, 1, 1) = "4" Then
                    oMsg = "減算指定が不正(" & iGenzanKubun & ") " & "事業所情報の施設<" & jjV2_詳細_介護予防短期医療_施設区分 & "> 人員<" & jjV2_詳細_介護予防短期医療_人員区分 & ">"
                    Exit Sub
                End If
                sMeisyo = sMeisyo & "・欠１"
            Else
                If 0 < InStr(iGenzanKubun, "正看") Then
                    sMeisyo = sMeisyo & "・欠３"
                ElseIf 0 < InStr(iGenzanKubun, "届出あり") Then
                    If 0 < InStr(sMeisyo, "病院") Then
                        sMeisyo = sMeisyo & "・欠４"
                    Else
                        If 0 < InStr(sMeisyo, "認知") AndAlso (0 < InStr(sMeisyo, "Ⅰ") OrElse 0 < InStr(sMeisyo, "Ⅱ")) Then
                            sMeisyo = sMeisyo & "・欠４"
                        Else
                            sMeisyo = sMeisyo & "・欠４"
                        End If
                    End If
                ElseIf 0 < InStr(iGenzanKubun, "届出なし") Then
                    sMeisyo = sMeisyo & "・欠５"
                End If


            End If

        End If

        ' Unit types 6, C, 7 and 8 need a unit care value. The value 2 adds ・未, 1 adds nothing,
        ' and anything else fails. iUnit is not filled from the facility setting here, unlike
        ' Get_22_ServiceCode.
        If nightSucceed = True Then
            If 2 = fc.ToInt(iUnit, False) Then
                sMeisyo = sMeisyo & "・未"
            ElseIf 1 = fc.ToInt(iUnit, False) Then
                '未記載
            Else
                oMsg = "ユニットケア体制が不正(" & iUnit & ")"
                Exit Sub
            End If
        End If


        ' Night tier for hospital names: 2 gives ・夜Ⅰ, 3 gives ・夜Ⅱ, 6 gives ・夜Ⅲ and 4 gives ・夜Ⅳ.
        ' Values 1 and 5 add nothing here, because 5 was already marked ・夜減 above. Any other value
        ' fails.
        If 0 < InStr(sMeisyo, "病院") Then
            If 1 = fc.ToInt(iYakan, False) OrElse 5 = fc.ToInt(iYakan, False) Then

            ElseIf 2 = fc.ToInt(iYakan, False) Then
                sMeisyo = sMeisyo & "・夜Ⅰ"
            ElseIf 3 = fc.ToInt(iYakan, False) Then
                sMeisyo = sMeisyo & "・夜Ⅱ"
            ElseIf 6 = fc.ToInt(iYakan, False) Then
                sMeisyo = sMeisyo & "・夜Ⅲ"
            ElseIf 4 = fc.ToInt(iYakan, False) Then
                sMeisyo = sMeisyo & "・夜Ⅳ"
            ElseIf 5 = fc.ToInt(iYakan, False) Then
            Else
                oMsg = "事業所情報の夜間勤務条件基準が不正(" & iYakan & ")"
                Exit Sub
            End If
        End If

        Dim ss() As String
        Dim s As String


        ' Each entry holds the code in its first 4 characters and the name from character 12 on.
        ' The first entry whose name equals the built name wins.
        ss = Get介護保険マスタList(iDate, 26)

        For Each s In ss
            If sMeisyo = Mid(s, 12) Then
                oCode = Mid(s, 1, 4)
                oMeisyo = sMeisyo
                Exit Sub
            End If
        Next
        ' This line is reached only when no entry for the date matched, and oCode is still empty.
        oMsg = "サービスコード取得不可"
    End Sub

    Public Sub InitServiceCodeTable_26()
    End Sub

    ''' <summary>
    ''' Handles kind 22 for 要介護 levels, with a separate day-return (日帰り) path. The outputs are
    ''' cleared first, so every failure leaves oCode empty.
    ''' </summary>
    Public Sub Get_22_ServiceCode(ByVal iDate As Date, ByVal iKyoju As String _
                                , ByVal iGenzanKubun As String, ByVal iYokaigodo As String _
                                , ByVal iIsHigaeri As Boolean, ByVal i日帰り_算定時間区分 As String _
                                , ByVal iYakan As String, ByVal iUnit As String _
                                , ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String, ByVal jjV2_詳細_短期老健_施設区分 As String, ByVal jjV2_詳細_短期老健_従来型または強化型 As String, ByVal jjV2_詳細_短期老健_ユニットケア体制 As String, ByVal jjV2_詳細_短期老健_職員欠員 As String, ByVal jjV2_詳細_短期老健_夜間勤務条件 As String)
        oMeisyo = ""
        oCode = ""
        oMsg = ""

        ' Codes containing なし, 超 or 欠 are kept as given. Any other code is replaced by "職員欠員" when
        ' the facility 職員欠員 setting reads above 1. That replacement contains 欠, so it later adds
        ' ・欠.
        If 0 < InStr(iGenzanKubun, "なし") OrElse 0 < InStr(iGenzanKubun, "超") Then
        ElseIf InStr(iGenzanKubun, "欠") <= 0 Then
            If 1 < fc.ToInt(jjV2_詳細_短期老健_職員欠員, False) Then iGenzanKubun = "職員欠員"
        End If

        Dim ss() As String
        Dim sMeisyo As String = ""
        Dim b As Boolean = False

        ' Day-return names are 特定老短 followed by １, ２ or ３, chosen by the first character 4, 6 or 8
        ' of the time bucket. This path skips the facility, room and care-level pieces, but the
        ' night and 超/欠 suffixes are still added below.
        If iIsHigaeri Then
            sMeisyo = "特定老短"
            If "4" = Mid(i日帰り_算定時間区分, 1, 1) Then
                sMeisyo = sMeisyo & "１"
            ElseIf "6" = Mid(i日帰り_算定時間区分, 1, 1) Then
                sMeisyo = sMeisyo & "２"
            ElseIf "8" = Mid(i日帰り_算定時間区分, 1, 1) Then
                sMeisyo = sMeisyo & "３"
            Else
                oMsg = "3H以上4H未満・4H以上6H未満・6H以上8H未満のいずれかを選択して下さい"
                Exit Sub
            End If

        Else
            ' Facility codes 1, 5 and 7 are ordinary and 2, 6 and 8 are unit types. For unit
            ' types, b is True, which selects the unit room codes and the unit care suffix.
            Dim i施設区分 As Integer = fc.ToInt(jjV2_詳細_短期老健_施設区分, False)
            Select Case i施設区分
                Case 1, 5, 7
                    sMeisyo = "老短"
                Case 2, 6, 8
                    sMeisyo = "ユ老短"
                    b = True
                Case Else
                    oMsg = "施設区分が未定義(" & jjV2_詳細_短期老健_施設区分 & ")"
                    Exit Sub
            End Select
            ' The tier table is indexed by the facility code: 1 and 2 give Ⅰ, 5 and 6 give Ⅱ, 7
            ' and 8 give Ⅲ. Indexes 0, 3 and 4 cannot be reached because those codes were rejected
            ' above. For example, code 6 gives "ユ老短Ⅱ".
            ss = New String() {"", "Ⅰ", "Ⅰ", "", "", "Ⅱ", "Ⅱ", "Ⅲ", "Ⅲ"}
            sMeisyo = sMeisyo & ss(i施設区分)

            ' The type must be 1 or 2. Its error text says 従来型 when the tier is Ⅰ and 療養型
            ' otherwise.
            Dim 従来型または強化型 As Integer = fc.ToInt(jjV2_詳細_短期老健_従来型または強化型, False)
            Select Case 従来型または強化型
                Case 1, 2
                Case Else
                    oMsg = "人員区分が1." & CStr(IIf(ss(i施設区分) = "Ⅰ", "従来型", "療養型")) & " または、2.強化型ではありません(" & jjV2_詳細_短期老健_従来型または強化型 & ")"
                    Exit Sub
            End Select

            ' Ordinary facilities map iKyoju 1 to ⅰ (type 1) or ⅱ (type 2), and iKyoju 2 to ⅲ or
            ' ⅳ. Unit facilities use the same numerals for iKyoju 3 and 4.
            Dim i居住区分 As Integer = fc.ToInt(iKyoju, False)
            If b = False Then '通常型 
                If i居住区分 = 1 Then
                    If 従来型または強化型 = 1 Then
                        sMeisyo = sMeisyo & "ⅰ"
                    Else
                        sMeisyo = sMeisyo & "ⅱ"
                    End If
                ElseIf i居住区分 = 2 Then
                    If 従来型または強化型 = 1 Then
                        sMeisyo = sMeisyo & "ⅲ"
                    Else
                        sMeisyo = sMeisyo & "ⅳ"
                    End If
                ElseIf iIsHigaeri Then
                Else
                    oMsg = "居住の種類は、従来型個室か多床室です"
                    Exit Sub
                End If
            Else '　ユニット型 
                If i居住区分 = 3 Then
                    If 従来型または強化型 = 1 Then
                        sMeisyo = sMeisyo & "ⅰ"
                    Else
                        sMeisyo = sMeisyo & "ⅱ"
                    End If
                ElseIf i居住区分 = 4 Then
                    If 従来型または強化型 = 1 Then
                        sMeisyo = sMeisyo & "ⅲ"
                    Else
                        sMeisyo = sMeisyo & "ⅳ"
                    End If
                ElseIf iIsHigaeri Then
                Else
                    oMsg = "居住の種類は、ユニット型個室かユニット型準個室です"
                    Exit Sub
                End If
            End If

            ' Character 4 of "要介護N" is the full-width digit. For example, facility 1, type 1,
            ' iKyoju 2 and "要介護３" give "老短Ⅰⅲ３".
            If iYokaigodo = "要介護１" OrElse iYokaigodo = "要介護２" OrElse iYokaigodo = "要介護２" OrElse _
               iYokaigodo = "要介護３" OrElse iYokaigodo = "要介護４" OrElse iYokaigodo = "要介護５" Then
                sMeisyo = sMeisyo & Mid(iYokaigodo, 4, 1)
            Else
                oMsg = "要介護度が取得できません"
                Exit Sub
            End If
        End If

        ' An empty night value falls back to the facility setting. Only a first character of "2"
        ' adds ・夜.
        If "" = iYakan Then iYakan = jjV2_詳細_短期老健_夜間勤務条件
        If "2" = Mid(iYakan, 1, 1) Then sMeisyo = sMeisyo & "・夜"
        ' 超 takes precedence over 欠, so at most one of ・超 and ・欠 is added.
        If 0 < InStr(iGenzanKubun, "超") Then
            sMeisyo = sMeisyo & "・超"
        ElseIf 0 < InStr(iGenzanKubun, "欠") Then
            sMeisyo = sMeisyo & "・欠"
        End If
        If iIsHigaeri = False Then
            ' Only unit-type stays that are not day-return can get ・未. An empty iUnit first falls
            ' back to the facility setting.
            If "" = iUnit Then iUnit = jjV2_詳細_短期老健_ユニットケア体制

            If b = True Then
                If "2" = Mid(iUnit, 1, 1) Then sMeisyo = sMeisyo & "・未"
            End If
        End If

        ' The same lookup as kind 26, run against the master list for kind 22.
        ss = Get介護保険マスタList(iDate, 22)
        Dim s As String
        For Each s In ss
            If sMeisyo = Mid(s, 12) Then
                oCode = Mid(s, 1, 4)
                oMeisyo = sMeisyo
                Exit Sub
            End If
        Next
        oMsg = "サービスコード取得不可"

    End Sub

End Module
