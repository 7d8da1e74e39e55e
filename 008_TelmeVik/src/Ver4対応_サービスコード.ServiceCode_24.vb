' Builds a service name for preventive short-stay daily-living care from the facility kind,
' residence type, support level, night-shift and unit-care settings and the reduction category,
' then looks that name up in the master list for service kind 24 to get its code. Results come
' back through the ByRef outputs, and oMsg is set whenever a step fails.
Partial Module Ver4対応_サービスコード

    '---------------------------------------------------------------------------
    '   228(24)介護予防短期入所生活介護
    '---------------------------------------------------------------------------
    Public Sub Get_24_ServiceCode(ByVal iDate As Date, _
                    ByVal iKyoju As String, _
                    ByVal iGenzanKubun As String, _
                    ByVal iYokaigodo As String, _
                    ByVal iYakan As String, _
                    ByVal iUnit As String, _
                    ByRef oMeisyo As String, _
                    ByRef oCode As String, _
                    ByRef oMsg As String, _
                    ByVal jjV2_詳細_介護予防短期生活_施設区分 As String, _
                    ByVal jjV2_詳細_介護予防短期生活_ユニットケア体制 As String, _
                    ByVal jjV2_詳細_介護予防短期生活_職員欠員 As String, _
                    ByVal jjV2_詳細_介護予防短期生活_夜間勤務条件 As String)

        ' All outputs are cleared first, so any early Exit Sub leaves an empty name and code with
        ' only oMsg set.
        oMsg = ""
        oMeisyo = ""
        oCode = ""

        If InStr(iGenzanKubun, "なし") > 0 OrElse _
            InStr(iGenzanKubun, "超") > 0 Then
            'このままでOK
        ElseIf InStr(iGenzanKubun, "欠") > 0 Then
            '欠員の場合
        Else
            ' This runs only when the category contains none of なし, 超 or 欠. A staffing-shortage
            ' value above 1, for example "2", replaces the category with one that contains 欠, so
            ' ・欠 is added later.
            If 1 < ToInt(jjV2_詳細_介護予防短期生活_職員欠員, False) Then
                iGenzanKubun = "職員欠員"
            End If
        End If

        Dim i_meisyo As String = "", i_都市型 As Boolean = False
        Dim i_kyoju As Integer
        ' Unit-type facilities (3 and 4) set the flag that changes the residence check and enables
        ' ・未. An over-capacity or shortage category drops 生活 from the base name.
        Select Case ToInt(jjV2_詳細_介護予防短期生活_施設区分, False)
            Case 1
                '単独短期
                i_meisyo = "予単独短期生活"
                If InStr(iGenzanKubun, "超") > 0 OrElse InStr(iGenzanKubun, "欠") > 0 Then
                    i_meisyo = "予単独短期"
                End If
            Case 2
                '併設短期
                i_meisyo = "予併設短期生活"
                If InStr(iGenzanKubun, "超") > 0 OrElse InStr(iGenzanKubun, "欠") > 0 Then
                    i_meisyo = "予併設短期"
                End If
            Case 3
                'ユニット型単独短期生活
                i_meisyo = "予単ユ短期生活"
                If InStr(iGenzanKubun, "超") > 0 OrElse InStr(iGenzanKubun, "欠") > 0 Then
                    i_meisyo = "予単ユ短期"
                End If
                i_都市型 = True
            Case 4
                'ユニット型併設短期生活
                i_meisyo = "予併ユ短期生活"
                If InStr(iGenzanKubun, "超") > 0 OrElse InStr(iGenzanKubun, "欠") > 0 Then
                    i_meisyo = "予併ユ短期"
                End If
                i_都市型 = True
            Case Else
                oMsg = "施設区分が未定義(" & jjV2_詳細_介護予防短期生活_施設区分 & ")"
                Exit Sub
        End Select

        i_kyoju = ToInt(iKyoju, False)
        ' Non-unit facilities accept residence 1 or 2, and unit facilities accept 3 or 4. The
        ' first value of each pair adds Ⅰ and the second adds Ⅱ.
        If i_都市型 = False Then
            '従来型個室多床室
            If 1 = i_kyoju Then
                i_meisyo &= "Ⅰ"
            ElseIf 2 = i_kyoju Then
                i_meisyo &= "Ⅱ"
            Else
                oMsg = "居住の種類は、従来型個室か多床室です"
                Exit Sub
            End If
        Else
            'ユニット型
            If 3 = i_kyoju Then
                i_meisyo &= "Ⅰ"
            ElseIf 4 = i_kyoju Then
                i_meisyo &= "Ⅱ"
            Else
                oMsg = "居住の種類は、ユニット型個室かユニット型準個室です"
                Exit Sub
            End If
        End If

        If "要支援１" = iYokaigodo OrElse "要支援２" = iYokaigodo Then
            ' The fourth character is the support-level digit, so "要支援２" appends "２".
            i_meisyo &= Mid(iYokaigodo, 4, 1)
        Else
            oMsg = "要介護度が取得できません"
            Exit Sub
        End If

        If "" = iYakan Then
            iYakan = jjV2_詳細_介護予防短期生活_夜間勤務条件
        End If

        ' An empty night value falls back to the detail setting, and a leading "2" marks the
        ' night-shift variant.
        If "2" = Mid(iYakan, 1, 1) Then
            i_meisyo &= "・夜"
        End If

        ' 超 is checked before 欠, so only one of them is appended.
        If InStr(iGenzanKubun, "超") > 0 Then
            i_meisyo &= "・超"
        ElseIf InStr(iGenzanKubun, "欠") > 0 Then
            i_meisyo &= "・欠"
        End If

        If "" = iUnit Then
            iUnit = jjV2_詳細_介護予防短期生活_ユニットケア体制
        End If

        If i_都市型 = True Then
            '都市型からの要素
            If "2" = Mid(iUnit, 1, 1) Then
                i_meisyo &= "・未"
            End If
        End If

        Dim s As String
        For Each s In Get介護保険マスタList(iDate, 24)
            ' Each master entry is compared from its 12th character onward. For facility 2,
            ' residence 1 and 要支援１ with no flags, the name is "予併設短期生活Ⅰ１". The first matching
            ' entry's first four characters become the code.
            If i_meisyo = Mid(s, 12) Then
                oCode = Mid(s, 1, 4)
                oMeisyo = i_meisyo
                Exit Sub
            End If
        Next
        oMsg = "サービスコード取得不可"
        Exit Sub

    End Sub

	Public Sub InitServiceCodeTable_24()
	End Sub

End Module
