' Builds the name of a type-23 short-stay medical service from facility settings and stay details,
' then looks that name up in the care insurance master list to get its four-character code.
' Get_23_ServiceCode appends one part after another to a single string: facility and staffing
' class, residence type, care level, night-shift and staffing-reduction marks, and unit-care
' status. Only an exact match of the whole string against a master entry gives a code. Any failed
' check sets oMsg and returns at once. InitServiceCodeTable_23 fetches the same list with the
' default Date value and scans it without keeping a result.
Partial Module Ver4対応_サービスコード
    ''' <summary>
    ''' oCode and oMeisyo are filled only on success, and oMsg is empty only then. iGenzanKubun and
    ''' iYakan are passed ByVal and rewritten locally before they drive later steps. Most facility
    ''' settings are read by their first character only.
    ''' </summary>
    Public Sub Get_23_ServiceCode( _
        ByVal iDate As Date, _
        ByVal iKyoju As String, _
        ByVal iGenzanKubun As String, _
        ByVal iYokaigodo As String, _
        ByVal iIsHigaeri As Boolean, _
        ByVal i日帰り_算定時間区分 As String, _
        ByVal iYakan As String, _
        ByVal iUnit As String, _
        ByRef oMeisyo As String, _
        ByRef oCode As String, _
        ByRef oMsg As String, _
        ByVal jjV2_詳細_短期医療_施設区分 As String, _
        ByVal jjV2_詳細_短期医療_人員区分 As String, _
        ByVal jjV2_詳細_短期医療_ユニットケア体制 As String, _
        ByVal jjV2_詳細_短期医療_職員欠員 As String, _
        ByVal jjV2_詳細_短期医療_夜間勤務条件 As String _
        )

        ' Clearing all three outputs first means every early Exit Sub leaves oCode and oMeisyo
        ' empty, so a non-empty oMsg always marks failure.
        oMsg = ""
        oMeisyo = ""
        oCode = ""

        ' Rewrites the reduction class so later steps can test its first character. Values
        ' containing なし or 超 are kept. An empty value, or one containing 欠, takes the facility's
        ' staff-vacancy setting when that is set and does not start with 1. Otherwise a non-empty
        ' value becomes 4.介護職員 and an empty one becomes 1.なし. For example, an empty value with an
        ' empty vacancy setting becomes 1.なし, and 欠 with a vacancy setting of 1.なし becomes 4.介護職員.
        If InStr(iGenzanKubun, "なし") <> 0 OrElse InStr(iGenzanKubun, "超") <> 0 Then
            '「　無し」または「　超過」
        ElseIf iGenzanKubun = "" OrElse InStr(iGenzanKubun, "欠") <> 0 Then
            If jjV2_詳細_短期医療_職員欠員 <> "" AndAlso Mid(jjV2_詳細_短期医療_職員欠員, 1, 1) <> "1" Then
                iGenzanKubun = jjV2_詳細_短期医療_職員欠員
            ElseIf iGenzanKubun <> "" AndAlso iGenzanKubun <> "なし" Then
                iGenzanKubun = "4.介護職員"
            End If
            If iGenzanKubun = "" Then iGenzanKubun = "1.なし"
        End If
        ' A bare なし passes the first branch unchanged, so it is rewritten here; a leading 1 is
        ' what later steps take to mean no reduction.
        If iGenzanKubun = "なし" Then iGenzanKubun = "1.なし"

        Dim Buff As String = ""
        Dim BufL As String
        Dim Syurui As String
        Dim BuffD As String
        Dim IsGroup As Boolean

        ' From here on only the first character of the facility class and staffing class is used,
        ' except in the unit dementia branch, which searches the whole staffing text.
        Syurui = Mid(jjV2_詳細_短期医療_施設区分, 1, 1)
        BuffD = Mid(jjV2_詳細_短期医療_人員区分, 1, 1)
        IsGroup = False
        ' Day-trip stays follow their own naming path: a 特定 prefix and a duration digit, with no
        ' staffing, residence or care-level parts.
        If iIsHigaeri = True Then
            Select Case Syurui
                Case "1", "6", "A", "C" '1,6 病院療養型 A 経過型 C ユニットケア経過型
                    Buff = "特定病院療養短期"
                    ' A reduction class whose first character is not 1 switches to the shortened
                    ' name, which the reduction marks are later appended to.
                    If "1" <> Mid$(iGenzanKubun, 1, 1) Then Buff = "特定病院療短"
                Case "2", "7" '診療所
                    Buff = "特定診療所短期"
                Case "3", "B", "8" '認知症型 8 認知症ユニットケア
                    Buff = "特定認知症型短期"
                ' An unlisted facility class leaves Buff empty and carries on, so only the
                ' duration digit is appended and the final lookup decides the result.
                Case Else
            End Select
            ' Time classes 4, 6 and 8 append full-width 1, 2 and 3; any other first character ends
            ' with the message listing the accepted ranges.
            Select Case Mid$(i日帰り_算定時間区分, 1, 1)
                Case "4" : 'ショート１時間
                    Buff = Buff & "１"
                Case "6" : 'ショート２時間
                    Buff = Buff & "２"
                Case "8" : 'ショート３時間
                    Buff = Buff & "３"
                Case Else
                    oMsg = "3H以上4H未満・4H以上6H未満・6H以上8H未満のいずれかを選択して下さい"
                    Exit Sub
            End Select
        Else
            Select Case Syurui
                Case "1", "6", "A", "C" '1 病院療養型 A 経過型 C ユニットケア経過型
                    Select Case Syurui
                        Case "1"
                            Buff = "病院療養短期"
                            If "1" <> Mid$(iGenzanKubun, 1, 1) Then Buff = "病院療短"
                        Case "6"
                            Buff = "ユ型病院療養短期"
                            If "1" <> Mid$(iGenzanKubun, 1, 1) Then Buff = "ユ型病院療短"
                            IsGroup = True
                        Case "A"
                            Buff = "病院経過短期"
                            If "1" <> Mid$(iGenzanKubun, 1, 1) Then Buff = "病院経短"
                        Case "C"
                            Buff = "ユ型病院経過短期"
                            If "1" <> Mid$(iGenzanKubun, 1, 1) Then Buff = "ユ型病院経短"
                            IsGroup = True
                    End Select
                    ' Unit-type classes 6 and C take no staffing numeral. The others map staffing
                    ' 2 to Ⅰ and 3 to Ⅱ, and map 4 to Ⅲ only for class 1 or 6, so class A with
                    ' staffing 4 is rejected.
                    If False = IsGroup Then
                        If fc.ToInt(BuffD, False) = 2 Then
                            Buff = Buff & "Ⅰ"
                        ElseIf fc.ToInt(BuffD, False) = 3 Then
                            Buff = Buff & "Ⅱ"
                        ElseIf (Syurui = "1" OrElse Syurui = "6") AndAlso fc.ToInt(BuffD, False) = 4 Then
                            Buff = Buff & "Ⅲ"
                        Else
                            oMsg = "事業所情報の人員区分が不正(" & jjV2_詳細_短期医療_人員区分 & ")" & " 施設区分=" & jjV2_詳細_短期医療_施設区分
                            Exit Sub
                        End If
                    End If
                Case "2", "7" '診療所
                    If Syurui = "2" Then
                        Buff = "診療所短期"
                    Else
                        Buff = "ユ型診療所短期"
                        IsGroup = True
                    End If
                    ' Clinic class 2 maps staffing 1 to Ⅰ and 2 to Ⅱ; unit class 7 skips the
                    ' numeral.
                    If False = IsGroup Then
                        If 1 = fc.ToInt(BuffD, False) Then
                            Buff = Buff & "Ⅰ"
                        ElseIf 2 = fc.ToInt(BuffD, False) Then
                            Buff = Buff & "Ⅱ"
                        Else
                            oMsg = "事業所情報の人員区分が不正(" & jjV2_詳細_短期医療_人員区分 & ")" & " 施設区分=" & jjV2_詳細_短期医療_施設区分
                            Exit Sub
                        End If
                    End If
                Case "3", "B", "8" '認知症型 8 認知症ユニットケア
                    If Syurui = "3" Then
                        Buff = "認知症型短期"
                    ElseIf Syurui = "B" Then
                        Buff = "認知症経過型短期"
                    Else
                        Buff = "ユ型認知症型短期"
                        IsGroup = True
                    End If

                    ' Unit dementia class 8 looks for Ⅰ or Ⅱ anywhere in the full staffing text.
                    ' Class 3 maps staffing digits 5 to 9 onto Ⅰ to Ⅴ. Class B gets no staffing
                    ' numeral.
                    If IsGroup Then
                        If InStr(jjV2_詳細_短期医療_人員区分, "Ⅰ") > 0 Then
                            Buff = Buff & "Ⅰ"
                        ElseIf InStr(jjV2_詳細_短期医療_人員区分, "Ⅱ") > 0 Then
                            Buff = Buff & "Ⅱ"
                        Else
                            oMsg = "事業所情報の人員区分が不正(" & jjV2_詳細_短期医療_人員区分 & ")" & " 施設区分=" & jjV2_詳細_短期医療_施設区分
                            Exit Sub
                        End If
                    Else
                        '通常
                        If Syurui = "3" Then
                            If 5 = fc.ToInt(BuffD, False) Then
                                Buff = Buff & "Ⅰ"
                            ElseIf 6 = fc.ToInt(BuffD, False) Then
                                Buff = Buff & "Ⅱ"
                            ElseIf "3" = Syurui AndAlso 7 = fc.ToInt(BuffD, False) Then
                                Buff = Buff & "Ⅲ"
                            ElseIf "3" = Syurui AndAlso 8 = fc.ToInt(BuffD, False) Then
                                Buff = Buff & "Ⅳ"
                            ElseIf "3" = Syurui AndAlso 9 = fc.ToInt(BuffD, False) Then
                                Buff = Buff & "Ⅴ"
                            Else
                                oMsg = "事業所情報の人員区分が不正(" & jjV2_詳細_短期医療_人員区分 & ")" & " 施設区分=" & jjV2_詳細_短期医療_施設区分
                                Exit Sub
                            End If
                        End If
                    End If

                Case Else
                    ' Facility classes outside the three groups above end here, so non-day-trip
                    ' stays never reach the lookup with an empty name.
                    oMsg = "事業所情報の施設区分が不正(" & jjV2_詳細_短期医療_施設区分 & ")"
                    Exit Sub
            End Select
        End If


        ' The residence type becomes a Roman numeral whose case and accepted values depend on the
        ' facility. Unit classes other than 8 take 3 or 4 as Ⅰ or Ⅱ, and class B takes 1 or 2 as Ⅰ
        ' or Ⅱ. Class 8 takes 3 or 4 as lower-case ⅰ or ⅱ, and every other class takes 1 or 2 as ⅰ
        ' or ⅱ.
        If iIsHigaeri = False Then
            If IsGroup AndAlso Syurui <> "8" Then
                If 3 = fc.ToInt(iKyoju, False) Then
                    Buff = Buff & "Ⅰ"
                ElseIf 4 = fc.ToInt(iKyoju, False) Then
                    Buff = Buff & "Ⅱ"
                Else
                    If Not iIsHigaeri Then
                        oMsg = "居住の種類は「ユニット型個室」か「ユニット型準個室」です"
                        Exit Sub
                    End If
                End If
            ElseIf Syurui = "B" Then
                If 1 = fc.ToInt(iKyoju, False) Then
                    Buff = Buff & "Ⅰ"
                ElseIf 2 = fc.ToInt(iKyoju, False) Then
                    Buff = Buff & "Ⅱ"
                Else
                    If Not iIsHigaeri Then
                        oMsg = "居住の種類は「従来型個室」か「多床室」です"
                        Exit Sub
                    End If
                End If
            ElseIf Syurui = "8" Then
                If 3 = fc.ToInt(iKyoju, False) Then
                    Buff = Buff & "ⅰ"
                ElseIf 4 = fc.ToInt(iKyoju, False) Then
                    Buff = Buff & "ⅱ"
                Else
                    If Not iIsHigaeri Then
                        oMsg = "居住の種類は「ユニット型個室」か「ユニット型準個室」です"
                        Exit Sub
                    End If
                End If
            Else
                If 1 = fc.ToInt(iKyoju, False) Then
                    Buff = Buff & "ⅰ"
                ElseIf 2 = fc.ToInt(iKyoju, False) Then
                    Buff = Buff & "ⅱ"
                Else
                    If Not iIsHigaeri Then
                        oMsg = "居住の種類は「従来型個室」か「多床室」です"
                        Exit Sub
                    End If
                End If
            End If
        End If

        If iIsHigaeri = False Then
            ' Only the exact strings 要介護１ to 要介護５, with full-width digits, are accepted, and each
            ' appends the same full-width digit.
            Select Case iYokaigodo
                Case "要介護１" : Buff = Buff & "１"
                Case "要介護２" : Buff = Buff & "２"
                Case "要介護３" : Buff = Buff & "３"
                Case "要介護４" : Buff = Buff & "４"
                Case "要介護５" : Buff = Buff & "５"
                Case Else
                    oMsg = "要介護度が不正(" & iYokaigodo & ")"
                    Exit Sub
            End Select
        End If


        ' Any night value containing 減算 is turned into code 5, which the hospital step below marks
        ' as reduced night staffing.
        If InStr(iYakan, "減算") > 0 Then iYakan = "5.減算型"
        ' With no night value on the stay, the facility's setting is used when it is set.
        ' Otherwise the value stays empty and is rejected at the night-shift step below.
        If "" = iYakan Then
            If "" <> jjV2_詳細_短期医療_夜間勤務条件 Then
                iYakan = Mid(jjV2_詳細_短期医療_夜間勤務条件, 1, 1)
            End If
        End If

        ' Hospital names receive the night-reduction mark here, ahead of any reduction marks. It
        ' is ・夜勤減 when the reduction class starts with 1 and ・夜減 otherwise. Day trips reject night
        ' codes of 2 and above, and so do all non-hospital names.
        If InStr(Buff, "病院") > 0 Then
            If 5 = fc.ToInt(iYakan, False) Then
                If "1" = Mid$(iGenzanKubun, 1, 1) Then
                    Buff = Buff & "・夜勤減"
                Else
                    Buff = Buff & "・夜減"
                End If
            Else
                If iIsHigaeri Then '「日帰りショート」では加算は指定できない
                    If 2 <= fc.ToInt(iYakan, False) Then
                        oMsg = "「日帰りショート」では『加算Ⅰ～加算Ⅳ』は指定できません"
                        Exit Sub
                    End If
                End If
            End If
        Else
            If 2 <= fc.ToInt(iYakan, False) Then
                oMsg = "施設区分が「病院～」以外は『夜間勤務条件』を指定できません"
                Exit Sub
            End If
        End If

        ' Over-capacity gives ・定超. Any other class not starting with 1 is first checked against
        ' the facility's staffing. It is then marked ・欠１ for numeric classes 2 to 4, ・欠３ for 正看,
        ' ・欠４ for 届出あり and ・欠５ for 届出なし.
        If InStr(iGenzanKubun, "超") > 0 Then
            Buff = Buff & "・定超"
        ElseIf "1" <> Mid$(iGenzanKubun, 1, 1) Then
            ' For non-unit hospital names, these reductions are allowed only when a name
            ' containing 療 has staffing 4 or is a day-trip 特定 name, and when a name containing 経過
            ' has staffing 3.
            If InStr(Buff, "病院") > 0 AndAlso Not IsGroup Then
                If 2 = fc.ToInt(iGenzanKubun, False) OrElse 3 = fc.ToInt(iGenzanKubun, False) _
                    OrElse 4 = fc.ToInt(iGenzanKubun, False) OrElse InStr(iGenzanKubun, "正看") > 0 _
                    OrElse InStr(iGenzanKubun, "届出なし") > 0 Then
                    If InStr(Buff, "療") > 0 Then
                        If Not (4 = fc.ToInt(BuffD, False) OrElse InStr(Buff, "特定") > 0) Then
                            oMsg = "減算指定が不正(" & iGenzanKubun & ") 事業所情報の施設<" & jjV2_詳細_短期医療_施設区分 & "> 人員<" & jjV2_詳細_短期医療_人員区分 & ">"
                            Exit Sub
                        End If
                    ElseIf InStr(Buff, "経過") > 0 Then
                        If Not (3 = fc.ToInt(BuffD, False)) Then
                            oMsg = "減算指定が不正(" & iGenzanKubun & ") 事業所情報の施設<" & jjV2_詳細_短期医療_施設区分 & "> 人員<" & jjV2_詳細_短期医療_人員区分 & ">"
                            Exit Sub
                        End If
                    End If
                End If

                ' 届出あり on a name containing 経過 also requires staffing 2 or 3.
                If InStr(iGenzanKubun, "届出あり") > 0 Then
                    If InStr(Buff, "経過") > 0 Then
                        If Not (2 = fc.ToInt(BuffD, False) OrElse 3 = fc.ToInt(BuffD, False)) Then
                            oMsg = "減算指定が不正(" & iGenzanKubun & ") 事業所情報の施設<" & jjV2_詳細_短期医療_施設区分 & "> 人員<" & jjV2_詳細_短期医療_人員区分 & ">"
                            Exit Sub
                        End If
                    End If
                End If

            ElseIf InStr(Buff, "認知症") > 0 AndAlso Not IsGroup Then
                ' For non-unit dementia names without 経過, numeric reductions 2 to 4, 正看 and 届出なし
                ' each require staffing 5, 8 or 9, or a day-trip 特定 name.
                If 2 = fc.ToInt(iGenzanKubun, False) OrElse 3 = fc.ToInt(iGenzanKubun, False) _
                     OrElse 4 = fc.ToInt(iGenzanKubun, False) Then
                    If InStr(Buff, "経過") = 0 Then
                        If Not (5 = fc.ToInt(BuffD, False) OrElse 8 = fc.ToInt(BuffD, False) OrElse 9 = fc.ToInt(BuffD, False) OrElse InStr(Buff, "特定") > 0) Then
                            oMsg = "減算指定が不正(" & iGenzanKubun & ") 事業所情報の施設<" & jjV2_詳細_短期医療_施設区分 & "> 人員<" & jjV2_詳細_短期医療_人員区分 & ">"
                            Exit Sub
                        End If
                    End If
                End If

                '正看の対応
                If InStr(iGenzanKubun, "正看") > 0 Then
                    If InStr(Buff, "経過") = 0 Then
                        If Not (5 = fc.ToInt(BuffD, False) OrElse 8 = fc.ToInt(BuffD, False) OrElse 9 = fc.ToInt(BuffD, False) OrElse InStr(Buff, "特定") > 0) Then
                            oMsg = "減算指定が不正(" & iGenzanKubun & ") 事業所情報の施設<" & jjV2_詳細_短期医療_施設区分 & "> 人員<" & jjV2_詳細_短期医療_人員区分 & ">"
                            Exit Sub
                        End If
                    End If
                End If

                '届出なしの対応
                If InStr(iGenzanKubun, "届出なし") > 0 Then
                    If InStr(Buff, "経過") = 0 Then
                        If Not (5 = fc.ToInt(BuffD, False) OrElse 8 = fc.ToInt(BuffD, False) OrElse 9 = fc.ToInt(BuffD, False) OrElse InStr(Buff, "特定") > 0) Then
                            oMsg = "減算指定が不正(" & iGenzanKubun & ") 事業所情報の施設<" & jjV2_詳細_短期医療_施設区分 & "> 人員<" & jjV2_詳細_短期医療_人員区分 & ">"
                            Exit Sub
                        End If
                    End If
                End If
            End If

            If 2 = fc.ToInt(iGenzanKubun, False) OrElse 3 = fc.ToInt(iGenzanKubun, False) _
                OrElse 4 = fc.ToInt(iGenzanKubun, False) Then

                ' Syurui already holds one character, so Mid$ returns it unchanged; classes 2, 7
                ' and 4 refuse numeric reductions 2 to 4.
                If Mid$(Syurui, 1, 1) = "2" OrElse Mid$(Syurui, 1, 1) = "7" _
                    OrElse Mid$(Syurui, 1, 1) = "4" Then
                    oMsg = "減算指定が不正(" & iGenzanKubun & ") 事業所情報の施設<" & jjV2_詳細_短期医療_施設区分 & "> 人員<" & jjV2_詳細_短期医療_人員区分 & ">"
                    Exit Sub
                Else
                    Buff = Buff & "・欠１"
                End If
            Else
                If InStr(iGenzanKubun, "正看") > 0 Then
                    Buff = Buff & "・欠３"
                ElseIf InStr(iGenzanKubun, "届出あり") > 0 Then
                    ' 届出あり appends ・欠４ on every branch below, whatever the facility name.
                    If InStr(Buff, "病院") > 0 Then
                        Buff = Buff & "・欠４"
                    Else
                        If InStr(Buff, "認知") > 0 Then
                            If InStr(Buff, "Ⅰ") > 0 OrElse InStr(Buff, "Ⅱ") > 0 Then
                                Buff = Buff & "・欠４"
                            Else
                                Buff = Buff & "・欠４"
                            End If
                        Else
                            Buff = Buff & "・欠４"
                        End If
                    End If
                ElseIf InStr(iGenzanKubun, "届出なし") > 0 Then
                    Buff = Buff & "・欠５"
                End If
            End If
        End If

        ' Unit facilities outside day trips need a unit-care value of 1, which appends nothing, or
        ' 2, which appends ・未; anything else fails.
        If iIsHigaeri = False Then
            If IsGroup Then
                If 2 = fc.ToInt(iUnit, False) Then
                    Buff = Buff & "・未"
                ElseIf 1 <> fc.ToInt(iUnit, False) Then
                    oMsg = "ユニットケア体制が不正(" & iUnit & ")"
                    Exit Sub
                End If
            End If
        End If

        If InStr(Buff, "病院") > 0 Then
            ' On hospital names the night-shift addition is appended last, and only with no
            ' reduction: no 超過, a numeric class of at most 1, and no leading a, b or c. Codes 2,
            ' 3, 6 and 4 give Ⅰ, Ⅱ, Ⅲ and Ⅳ. Codes 1 and 5 add nothing, since 5 was marked
            ' earlier. Any other value, including an empty night value, fails.
            If InStr(iGenzanKubun, "超過") = 0 AndAlso fc.ToInt(iGenzanKubun, False) <= 1 _
                AndAlso "a" <> LCase(Mid(iGenzanKubun, 1, 1)) _
                AndAlso "b" <> LCase(Mid(iGenzanKubun, 1, 1)) _
                AndAlso "c" <> LCase(Mid(iGenzanKubun, 1, 1)) Then
                Select Case fc.ToInt(iYakan, False)
                    Case 1
                    Case 2 : Buff = Buff & "・夜勤Ⅰ"
                    Case 3 : Buff = Buff & "・夜勤Ⅱ"
                    Case 6 : Buff = Buff & "・夜勤Ⅲ"
                    Case 4 : Buff = Buff & "・夜勤Ⅳ"
                    Case 5
                    Case Else
                        oMsg = "事業所情報の夜間勤務条件基準が不正(" & iYakan & ")"
                        Exit Sub
                End Select
            End If
        Else
            ' Non-hospital names use the shorter ・夜 marks, with the same code-to-numeral order as
            ' the hospital marks.
            Select Case fc.ToInt(iYakan, False)
                Case 1
                Case 2 : Buff = Buff & "・夜Ⅰ"
                Case 3 : Buff = Buff & "・夜Ⅱ"
                Case 6 : Buff = Buff & "・夜Ⅲ"
                Case 4 : Buff = Buff & "・夜Ⅳ"
                Case 5
                Case Else
                    oMsg = "事業所情報の夜間勤務条件基準が不正(" & iYakan & ")"
                    Exit Sub
            End Select
        End If

        Dim i As Integer
        Dim ArrList As String()
        ' The master list is chosen by service date. Each entry holds the code in its first four
        ' characters and the service name from the twelfth character on.
        ArrList = Get介護保険マスタList(iDate, 23)
        For i = 0 To ArrList.Length - 1
            BufL = ArrList(i)
            ' The first exact match wins. For example, a non-day-trip stay with facility class 1,
            ' staffing 2, reduction 1.なし, residence 2, 要介護３ and night code 1 builds 病院療養短期Ⅰⅱ３, and
            ' an entry's text must equal that exactly.
            If Buff = Mid(BufL, 12) Then
                oCode = Mid(BufL, 1, 4)
                oMeisyo = Buff
                Exit Sub
            End If
        Next
        ' Reached only when every check passed but the built name matches no entry for that date.
        oMsg = "サービスコード取得不可"
    End Sub

    Public Sub InitServiceCodeTable_23()

        Dim i As Integer
        Dim ArrList As String()
        ' Fetches the type-23 list with the default Date value and scans it up to the first entry
        ' containing 加算. It stores and returns nothing.
        ArrList = Get介護保険マスタList(CType(Nothing, Date), 23)
        For i = 0 To ArrList.Length - 1
            If InStr(ArrList(i), "加算") > 0 Then Exit For
        Next

    End Sub

End Module
