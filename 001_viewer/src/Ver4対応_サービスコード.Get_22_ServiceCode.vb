' Builds a service name string from the inputs and looks it up in
' 国保連サービスコード.V4_ServiceCodeTable_22 to get its service code. The name starts from either a
' day-trip time band or a facility class, then adds residence type and care level, a night-shift
' suffix, a reduction suffix and a unit-care suffix. Results come back through the ByRef outputs.
' On any failure the code and name stay empty and oMsg says why.
Partial Module Ver4対応_サービスコード


    ''' <summary>
    ''' 短期老人保健施設サービスのサービスコード取得
    ''' </summary>
    ''' <param name="iGenzanKubun">通常/欠員/ない</param>
    ''' <param name="iIsHigaeri">日帰りか</param>
    Public Sub Get_22_ServiceCode(ByVal iDate As Date, _
    ByVal iKyoju As String, _
    ByVal iGenzanKubun As String, _
    ByVal iYokaigodo As String, _
    ByVal iIsHigaeri As Boolean, _
    ByVal i日帰り_算定時間区分 As String, _
    ByVal iYakan As String, _
    ByVal iUnit As String, _
    ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String, _
    ByVal jjV2_詳細_短期老健_施設区分 As String, _
    ByVal jjV2_詳細_短期老健_ユニットケア体制 As String, _
    ByVal jjV2_詳細_短期老健_職員欠員 As String, _
    ByVal jjV2_詳細_短期老健_夜間勤務条件 As String)
        ' Clearing all three outputs first means every early Exit Sub leaves an empty code and
        ' name, with only oMsg set.
        oMeisyo = ""
        oCode = ""
        oMsg = ""

        ' An explicit "なし", "超" or "欠" in iGenzanKubun wins. Only otherwise does a staff-vacancy
        ' value above 1 replace it, and "職員欠員" contains "欠", so it later adds "・欠".
        If (InStr(iGenzanKubun, "なし") > 0) OrElse (InStr(iGenzanKubun, "超") > 0) OrElse (InStr(iGenzanKubun, "欠") > 0) Then
        ElseIf (1 < fc.ToInt(jjV2_詳細_短期老健_職員欠員)) Then
            iGenzanKubun = "職員欠員"
        End If

        Dim aServiceCode_Meisyo As String = ""
        Dim aユニットケア体制算定対象である As Boolean = False


        If iIsHigaeri Then
            aServiceCode_Meisyo = "特定老短"
            ' Only the first character of the time band is read: "4…" gives "特定老短１", "6…" gives
            ' "特定老短２", "8…" gives "特定老短３".
            If (Mid(i日帰り_算定時間区分, 1, 1) = "4") Then
                aServiceCode_Meisyo = aServiceCode_Meisyo & "１"
            ElseIf (Mid(i日帰り_算定時間区分, 1, 1) = "6") Then
                aServiceCode_Meisyo = aServiceCode_Meisyo & "２"
            ElseIf (Mid(i日帰り_算定時間区分, 1, 1) = "8") Then
                aServiceCode_Meisyo = aServiceCode_Meisyo & "３"
            Else
                oMsg = "3H以上4H未満・4H以上6H未満・6H以上8H未満のいずれかを選択して下さい"
                Exit Sub
            End If
        Else
            Dim a施設区分 As Integer = fc.ToInt(jjV2_詳細_短期老健_施設区分)
            ' Classes 2, 6 and 8 are unit-type, which changes the valid residence types below and
            ' enables the "・未" suffix.
            Select Case a施設区分
                Case 1, 5, 7
                    aServiceCode_Meisyo = "老短"
                Case 2, 6, 8
                    aServiceCode_Meisyo = "ユ老短"
                    aユニットケア体制算定対象である = True
                Case Else
                    oMsg = "施設区分が未定義(" & jjV2_詳細_短期老健_施設区分 & ")"
                    Exit Sub
            End Select

            ' The facility class indexes cs, and the Select above limits it to 1, 2, 5, 6, 7 or 8.
            ' For example, class 6 gives "ユ老短Ⅱ".
            Dim cs() As String = {"", "Ⅰ", "Ⅰ", "", "", "Ⅱ", "Ⅱ", "Ⅲ", "Ⅲ"}
            aServiceCode_Meisyo = aServiceCode_Meisyo & cs(a施設区分)

            ' Non-unit facilities accept residence codes 1 or 2, and unit facilities accept 3 or
            ' 4. Either way they map to "ⅰ" or "ⅱ".
            If Not aユニットケア体制算定対象である Then
                Select Case fc.ToInt(iKyoju)
                    Case 1
                        aServiceCode_Meisyo = aServiceCode_Meisyo & "ⅰ"
                    Case 2
                        aServiceCode_Meisyo = aServiceCode_Meisyo & "ⅱ"
                    Case Else
                        If (Not iIsHigaeri) Then
                            oMsg = "居住の種類は、従来型個室か多床室です"
                            Exit Sub
                        End If
                End Select
            Else
                Select Case fc.ToInt(iKyoju)
                    Case 3
                        aServiceCode_Meisyo = aServiceCode_Meisyo & "ⅰ"
                    Case 4
                        aServiceCode_Meisyo = aServiceCode_Meisyo & "ⅱ"
                    Case Else
                        If (Not iIsHigaeri) Then
                            oMsg = "居住の種類は、ユニット型個室かユニット型準個室です"
                            Exit Sub
                        End If
                End Select
            End If

            '要介護
            Select Case iYokaigodo
                Case "要介護１", "要介護２", "要介護３", "要介護４", "要介護５"
                    ' Character 4 is the full-width digit, so "要介護３" appends "３".
                    aServiceCode_Meisyo = aServiceCode_Meisyo & Mid(iYokaigodo, 4, 1)
                Case "経過介護"
                    aServiceCode_Meisyo = aServiceCode_Meisyo & "経"
                Case Else
                    oMsg = "要介護度が取得できません"
                    Exit Sub
            End Select

        End If

        '夜間勤務
        If "" = iYakan Then
            iYakan = jjV2_詳細_短期老健_夜間勤務条件
        End If
        If Mid(iYakan, 1, 1) = "2" Then
            aServiceCode_Meisyo = aServiceCode_Meisyo & "・夜"
        End If

        '減算区分
        If InStr(iGenzanKubun, "超") > 0 Then
            aServiceCode_Meisyo = aServiceCode_Meisyo & "・超"
        ElseIf InStr(iGenzanKubun, "欠") > 0 Then
            aServiceCode_Meisyo = aServiceCode_Meisyo & "・欠"
        End If

        If Not iIsHigaeri Then
            'ユニットケア体制
            If "" = iUnit Then
                iUnit = jjV2_詳細_短期老健_ユニットケア体制
            End If
            ' "・未" applies only to unit-type facility classes with a leading "2".
            If aユニットケア体制算定対象である Then
                If Mid(iUnit, 1, 1) = "2" Then
                    aServiceCode_Meisyo = aServiceCode_Meisyo & "・未"
                End If
            End If
        End If

        ' Each table entry holds the code in characters 1–4 and the name from character 12 onward.
        ' The first exact name match wins.
        For Each s As String In 国保連サービスコード.V4_ServiceCodeTable_22
            If aServiceCode_Meisyo = Mid(s, 12) Then
                oCode = Mid(s, 1, 4)
                oMeisyo = aServiceCode_Meisyo
                Exit Sub
            End If
        Next

        ' Reached only when no entry matches, with the code and name still empty.
        oMsg = "サービスコード取得不可"
    End Sub

End Module
