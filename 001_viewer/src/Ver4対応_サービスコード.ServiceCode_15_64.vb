' Builds in-memory service code tables and derives a day-care service code from facility category,
' care level, start and end time, and reduction category. InitServiceCodeTable_64 fills
' V4_ServiceCodeTable_64 with comma-separated code, units and name entries. Get_15_ServiceCode
' builds a service name and looks it up in V4_ServiceCodeTable_15, which must already be filled.
' Results and errors come back through the ByRef outputs.
Partial Module Ver4対応_サービスコード


    Public Sub InitServiceCodeTable_64()
        '予防訪問リハビリテーション費
        Dim Tmp() As String = { _
        "2111,00305,予防訪問リハ１", _
"2114,00275,予防訪問リハ１・同一", _
"2211,00305,予防訪問リハ２", _
"2214,00275,予防訪問リハ２・同一", _
"8110,00000,予防訪問リハ中山間地域等提供加算", _
"5001,00200,予防短期集中リハ加算", _
"4000,00300,予防訪問リハ訪問介護連携加算", _
"6101,00006,予防訪問リハサービス提供体制加算"}
        ' The upper bound is Tmp.Length - 1, so the array has exactly Tmp's size and Array.Copy
        ' fills every slot.
        ReDim V4_ServiceCodeTable_64(Tmp.Length - 1)
        Array.Copy(Tmp, V4_ServiceCodeTable_64, Tmp.Length)
    End Sub


    '自動入力による単位数取得　通所介護
    Public Sub Get_15_ServiceCode( _
                    ByVal iGenzanKubun As String, _
                    ByVal iIsNitijo As Boolean, _
                    ByVal iYokaigodo As String, _
                    ByVal iStartTime As Date, _
                    ByVal iEndTime As Date, _
                    ByRef oMeisyo As String, _
                    ByRef oCode As String, _
                    ByRef oMsg As String, _
                    ByVal jjV2_詳細_通所介護_施設区分 As String, _
                    ByVal jjV2_詳細_通所介護_大規模事業所 As String)
        ' Outputs are cleared first, so every early Exit Sub leaves the code and name empty.
        oMeisyo = ""
        oCode = ""
        oMsg = ""
        Dim obufN As String
        Dim obufM As String

        Select Case fc.ToInt(jjV2_詳細_通所介護_施設区分)
            Case 3, 4, 5, 6, 7
            Case Else
                oMsg = "事業所情報の施設区分が未設定か不正(" & jjV2_詳細_通所介護_施設区分 & ")"
                Exit Sub
        End Select


        ' Minutes are rounded up to a multiple of 30. For 9:00 to 12:10, that is 190 minutes,
        ' (190+29)/30 = 7.3, and Fix gives 7, so jikan = 210.
        Dim jikan As Integer = Fix((DateDiff(DateInterval.Minute, iStartTime, iEndTime) + 29) / 30) * 30

        ' A null start or end date exits with no message unless the rounded length is also out of
        ' range.
        If (jikan < 120) Or (jikan > 600) Or _
           isNullDate(iStartTime) Or isNullDate(iEndTime) Then
            If (jikan < 120) Or (jikan > 600) Then
                oMsg = "指定可能な時間数は２時間以上、１０時間未満です"
            End If
            Exit Sub
        End If

        If iStartTime = iEndTime Then
            oMsg = "開始時間と終了時間が矛盾しています"
            Exit Sub
        End If

        ' Without iIsNitijo, stays are capped at 480, so the extension suffixes below can only be
        ' reached when it is True.
        If (jikan >= 480) AndAlso (iIsNitijo = False) Then
            jikan = 480
        End If

        obufM = "通所介護"
        obufN = ""

        ' Category 5 has its own 3-to-8-hour bands and adds no care level.
        If fc.ToInt(jjV2_詳細_通所介護_施設区分) = 5 Then
            obufM = "療養通所介護"
            If (jikan >= 180) AndAlso (jikan <= 360) Then
                obufM = obufM & "１"
            ElseIf (jikan > 360) AndAlso (jikan <= 480) Then
                obufM = obufM & "２"
            Else
                oMsg = "指定可能な時間数は３時間以上、８時間未満です"
                Exit Sub
            End If
        Else
            '介護度別
            If fc.ToInt(jjV2_詳細_通所介護_施設区分) = 3 Then
                obufM = obufM & "Ⅰ"
            ElseIf fc.ToInt(jjV2_詳細_通所介護_施設区分) = 4 Then
                obufM = obufM & "Ⅱ"
            ElseIf fc.ToInt(jjV2_詳細_通所介護_施設区分) = 6 Then
                obufM = obufM & "Ⅲ"
            ElseIf fc.ToInt(jjV2_詳細_通所介護_施設区分) = 7 Then
                obufM = obufM & "Ⅳ"
            End If

            ' For example, category 3, 210 minutes and 要介護２ build 通所介護Ⅰ１２.
            If (jikan >= 120) AndAlso (jikan <= 180) Then
                obufM = obufM & "１"
                obufN = "・時減"
            ElseIf (jikan > 180) AndAlso (jikan <= 240) Then
                obufM = obufM & "１"
            ElseIf (jikan > 240) AndAlso (jikan <= 360) Then
                obufM = obufM & "２"
            ElseIf (jikan > 360) AndAlso (jikan <= 480) Then
                obufM = obufM & "３"
            ElseIf (jikan > 480) AndAlso (jikan <= 540) Then
                obufM = obufM & "３"
                obufN = "・延１"
            ElseIf (jikan > 540) AndAlso (jikan <= 600) Then
                obufM = obufM & "３"
                obufN = "・延２"
            Else
                oMsg = "指定可能な時間数は２時間以上、１０時間未満です"
                Exit Sub
            End If

            Select Case iYokaigodo
                Case "要介護１"
                    obufM = obufM & "１"
                Case "要介護２"
                    obufM = obufM & "２"
                Case "要介護３"
                    obufM = obufM & "３"
                Case "要介護４"
                    obufM = obufM & "４"
                Case "要介護５"
                    obufM = obufM & "５"
                Case Else
                    oMsg = "要介護度が不正(" & iYokaigodo & ")"
                    Exit Sub
            End Select
        End If


        '減算追加
        If InStr(iGenzanKubun, "欠") > 0 Then
            obufM = obufM & "・人欠"
        ElseIf InStr(iGenzanKubun, "超") > 0 Then
            obufM = obufM & "・定超"
        End If


        ' The time suffix comes after the reduction suffix, as in 通所介護Ⅰ１２・人欠・時減.
        obufM = obufM & obufN

        For Each i As String In V4_ServiceCodeTable_15
            ' Mid(i, 12) skips the four-digit code, the five-digit units and two commas of the
            ' entry layout. The first match wins.
            If obufM = Mid(i, 12) Then
                oCode = Mid(i, 1, 4)
                oMeisyo = obufM
                Exit Sub
            End If
        Next

        oMsg = "サービスコード取得不可"
        Exit Sub
    End Sub


End Module
