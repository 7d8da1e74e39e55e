' Builds a short-term care service name for preventive care users from the facility category,
' residence type, support level, night staffing, reduction type and unit care status, then looks
' that name up in the code table. Results come back through the ByRef outputs. On any failure only
' oMsg is set and the name and code stay empty.
Partial Module Ver4対応_サービスコード

    '   「短期入所療養介護」（介護予防）指定介護療養型医療施設又は介護老人保健施設
    '   並びに本体型療養病床及び併設型短期入所療養介護費について
    Public Sub Get_25_ServiceCode(ByVal iDate As Date, ByVal iKyoju As String, _
                         ByVal iGenzanKubun As String, ByVal iYokaigodo As String, _
                         ByVal iYakan As String, ByVal iUnit As String, _
                         ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String, _
                         ByVal jjV2_詳細_介護予防短期老健_施設区分 As String, _
                         ByVal jjV2_詳細_介護予防短期老健_ユニットケア体制 As String, _
                         ByVal jjV2_詳細_介護予防短期老健_職員欠員 As String, _
                         ByVal jjV2_詳細_介護予防短期老健_夜間勤務条件 As String)

        ' Cleared first so that every early Exit Sub leaves an empty name and code, and callers
        ' can rely on oMsg alone to detect failure.
        oMeisyo = ""
        oCode = ""
        oMsg = ""

        If InStr(iGenzanKubun, "なし") > 0 OrElse InStr(iGenzanKubun, "超") > 0 Then
            '指定どおり
        ElseIf InStr(iGenzanKubun, "欠") > 0 Then
            '指定どおり
        Else
            ' An unrecognised reduction value is replaced only when the staff-shortage setting is
            ' above 1. The new value contains "欠", so the "・欠" suffix is added further down.
            If fc.ToInt(jjV2_詳細_介護予防短期老健_職員欠員) > 1 Then iGenzanKubun = "職員欠員"
        End If

        Dim kyotan As Boolean = False
        Dim ServiceMei As String = ""
        Dim ShisetsuFugo As String()
        Dim Kyoju As Integer
        Dim ShisetsuKubun As Integer = fc.ToInt(jjV2_詳細_介護予防短期老健_施設区分)

        Select Case ShisetsuKubun
            Case 1, 5, 7        '1:介護老人保健施設,地域包括ケア強化老健
                ServiceMei = "予老短"
            Case 2, 6, 8        '2:療養型老健（ユニット），地域包括ケア強化療養病床（ユニット）
                ServiceMei = "予ユ老短"
                kyotan = True
            Case Else
                oMsg = "施設区分が未定義(" & jjV2_詳細_介護予防短期老健_施設区分 & ")"
                Exit Sub
        End Select

        ' This array is indexed directly by the facility category. For example, category 5 gives
        ' "Ⅱ" and 7 gives "Ⅲ". Categories 1 and 2 both give "Ⅰ".
        ShisetsuFugo = New String() {"", "Ⅰ", "Ⅰ", "", "", "Ⅱ", "Ⅱ", "Ⅲ", "Ⅲ"}
        ServiceMei = ServiceMei & ShisetsuFugo(ShisetsuKubun)

        Kyoju = fc.ToInt(iKyoju)
        If Not kyotan Then
            Select Case Kyoju
                Case 1                          '従来型個室
                    ServiceMei = ServiceMei & "ⅰ"
                Case 2                          '従来型多床
                    ServiceMei = ServiceMei & "ⅱ"
                Case Else
                    oMsg = "居住の種類は、従来型個室か多床室です"
                    Exit Sub
            End Select
        Else
            Select Case Kyoju
                Case 3                          'ユニット型個室
                    ServiceMei = ServiceMei & "ⅰ"
                Case 4                          'ユニット型準個室
                    ServiceMei = ServiceMei & "ⅱ"
                Case Else
                    oMsg = "居住の種類は、ユニット型個室かユニット型準個室です"
                    Exit Sub
            End Select
        End If


        '要介護度
        If iYokaigodo = "要支援１" OrElse iYokaigodo = "要支援２" Then
            ' This takes the full-width digit. "要支援２" on a category 5 private room builds
            ' "予老短Ⅱⅰ２".
            ServiceMei = ServiceMei & Mid(iYokaigodo, 4, 1)
        Else
            oMsg = "要介護度が取得できません"
            Exit Sub
        End If

        ' A value passed by the caller takes precedence. The detail setting is used only when none
        ' is passed.
        If iYakan = "" Then iYakan = jjV2_詳細_介護予防短期老健_夜間勤務条件
        If Mid(iYakan, 1, 1) = "2" Then                     '	②夜勤職員配置加算（Ⅲ）
            ServiceMei = ServiceMei & "・夜"
        End If

        If InStr(iGenzanKubun, "超") > 0 Then               '	③所定単位数の減算（４）51単位を減算
            ServiceMei = ServiceMei & "・超"
        ElseIf InStr(iGenzanKubun, "欠") > 0 Then           '	④所定単位数の減算（７）37単位を減算
            ServiceMei = ServiceMei & "・欠"
        End If

        ''ユニットケア体制
        If iUnit = "" Then iUnit = jjV2_詳細_介護予防短期老健_ユニットケア体制
        ' The "・未" suffix applies only to unit-type facilities, and only when the first character
        ' of the unit setting is "2".
        If kyotan = True Then                        '	その他（ユニットケア体制整備加算を算定していない場合）減算　15単位を減算
            If Mid(iUnit, 1, 1) = "2" Then
                ServiceMei = ServiceMei & "・未"
            End If
        End If

        Dim V4_ServiceCodeTable As String() = 国保連サービスコード.V4_ServiceCodeTable_25
        Dim buf As String

        For Each buf In V4_ServiceCodeTable
            ' Each table row holds the code in its first four characters and the service name from
            ' the twelfth character on. The first exact match wins.
            If ServiceMei = Mid(buf, 12) Then
                oCode = Mid(buf, 1, 4)
                oMeisyo = ServiceMei
                Exit Sub
            End If
        Next

        ' This is reached when the assembled name matches no table row.
        oMsg = "サービスコード取得不可"

    End Sub
End Module
