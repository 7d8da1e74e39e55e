' Turns a visit's details into a claim code for home bathing (12), preventive home bathing (62)
' and home nursing (13). Each Get_ method builds a service name by appending fixed suffixes, in a
' set order, to a base name chosen by its flags and times. It then scans its module-level table
' for the first row whose text from character 12 equals that name, and returns the row's first
' four characters as the code. The Init methods fill tables 12 and 62, and each lookup reads
' whatever its array holds when it is called. Each Get_ method clears its three outputs at entry
' and sets only oMsg when it fails.
Partial Module Ver4対応_サービスコード

    ''' <summary>
    ''' Builds the table name from the flags and returns the first exact match. On no match, oCode
    ''' and oMeisyo stay empty and oMsg is set.
    ''' </summary>
    Public Sub Get_12_ServiceCode(ByVal iIsSeisiki As Boolean, ByVal iIs3staffs As Boolean, ByVal iStartTime As Date, ByVal iEndTime As Date, _
         ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String)
        ' Clearing the outputs first means every failure path leaves the code and name empty,
        ' never values from an earlier call.
        oMsg = ""
        oMeisyo = ""
        oCode = ""

        '↓訪問入浴系
        Select Case True
            ' Select Case True with Case True always runs this block, so it only groups the steps.
            Case True
                '1)ベース
                Dim intMeisyo As String = "訪問入浴"

                '2,3staff
                If iIs3staffs Then intMeisyo &= "・職員のみ"

                '5)部分浴
                If iIsSeisiki Then intMeisyo &= "・部分浴"

                Dim ss As String
                Dim ssY As String
                ' The suffixes are added with the staff suffix before 部分浴, as in the table names.
                ' With both flags set the name is 訪問入浴・職員のみ・部分浴, which matches row 1122; only rows
                ' 1111, 1112, 1121 and 1122 can be built here.
                For Each ss In V4_ServiceCodeTable_12
                    ' Entries read "code,units,name": a 4-character code, a comma, 5 digits and a
                    ' comma, so the name starts at character 12.
                    ssY = Mid(ss, 12)
                    If intMeisyo = ssY Then
                        oCode = Mid(ss, 1, 4)
                        oMeisyo = intMeisyo
                        Exit Sub
                    End If
                Next
        End Select
        ' This is reached only when no row matched, because a hit leaves the sub inside the loop.
        oMsg = "サービスコード取得不可"
        Exit Sub
    End Sub

    Public Sub InitServiceCodeTable_12()
        ' The middle five-digit units field is never read by Get_12_ServiceCode.
        Dim ii As String() = {"1111,01250,訪問入浴", _
                "1112,00875,訪問入浴・部分浴", _
                "1113,01125,訪問入浴・同一", _
                "1114,00788,訪問入浴・部分浴・同一", _
                "1121,01188,訪問入浴・職員のみ", _
                "1122,00832,訪問入浴・職員のみ・部分浴", _
                "1123,01069,訪問入浴・職員のみ・同一", _
                "1124,00749,訪問入浴・職員のみ・部分浴・同一", _
                "6101,00024,訪問入浴サービス提供体制加算", _
                "6102,00000,訪問入浴処遇改善加算Ⅰ", _
                "6103,00000,訪問入浴処遇改善加算Ⅱ", _
                "6104,00000,訪問入浴処遇改善加算Ⅲ", _
                "8000,00000,特別地域訪問入浴介護加算", _
                "8100,00000,訪問入浴小規模事業所加算", _
                "8110,00000,訪問入浴中山間地域等提供加算"}
        ' ReDim replaces the array, so calling this again rebuilds the table rather than appending
        ' duplicates.
        ReDim V4_ServiceCodeTable_12(ii.Length - 1)
        Array.Copy(ii, V4_ServiceCodeTable_12, ii.Length)
        Exit Sub
    End Sub

    Public Sub Get_62_ServiceCode(ByVal iIsSeisiki As Boolean, ByVal iIs2staffs As Boolean, ByVal iStartTime As Date, ByVal iEndTime As Date, _
     ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String)
        oMsg = ""
        oMeisyo = ""
        oCode = ""

        '↓予防訪問入浴系
        Select Case True
            ' This follows the same steps as Get_12, but the staff suffix is ・職員, not ・職員のみ.
            Case True
                '1)ベース
                Dim intMeisyo As String = "予防訪問入浴"
                '2,3staff
                If iIs2staffs Then intMeisyo &= "・職員"
                '5)部分浴
                If iIsSeisiki Then intMeisyo &= "・部分浴"

                Dim ss As String
                Dim ssY As String
                ' With both flags set the name is 予防訪問入浴・職員・部分浴, which matches row 1122.
                For Each ss In V4_ServiceCodeTable_62
                    ssY = Mid(ss, 12)
                    If intMeisyo = ssY Then
                        oCode = Mid(ss, 1, 4)
                        oMeisyo = intMeisyo
                        Exit Sub
                    End If
                Next
        End Select
        oMsg = "サービスコード取得不可"
        Exit Sub
    End Sub

    Public Sub InitServiceCodeTable_62()
        ' The codes repeat those of table 12 and only the names and units differ, so a code alone
        ' does not tell the two kinds apart.
        Dim ii As String() = {"1111,00854,予防訪問入浴", _
                "1112,00598,予防訪問入浴・部分浴", _
                "1113,00769,予防訪問入浴・同一", _
                "1114,00538,予防訪問入浴・部分浴・同一", _
                "1121,00811,予防訪問入浴・職員", _
                "1122,00568,予防訪問入浴・職員・部分浴", _
                "1123,00730,予防訪問入浴・職員・同一", _
                "1124,00511,予防訪問入浴・職員・部分浴・同一", _
                "6101,00024,予防訪問入浴サービス提供体制加算", _
                "6102,00000,予防訪問入浴処遇改善加算Ⅰ", _
                "6103,00000,予防訪問入浴処遇改善加算Ⅱ", _
                "6104,00000,予防訪問入浴処遇改善加算Ⅲ", _
                "8000,00000,予防特別地域訪問入浴介護加算", _
                "8100,00000,予防訪問入浴小規模事業所加算", _
                "8110,00000,予防訪問入浴中山間地域等提供加算"}
        ReDim V4_ServiceCodeTable_62(ii.Length - 1)
        Array.Copy(ii, V4_ServiceCodeTable_62, ii.Length)
        Exit Sub
    End Sub

    Public Sub Get_13_ServiceCode(ByVal iSikakusya As String, ByVal iStartTime As Date, ByVal iEndTime As Date, ByVal iIsKinkyuKasan As Boolean, ByVal iIs2staffs As Boolean, ByVal iIs90分以上のサービス As Boolean, ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String, ByVal jjV2_詳細_訪問看護_施設区分 As String)
        oMeisyo = ""
        oCode = ""
        oMsg = ""

        Dim intTime As Integer

        ' The checks run in order: the facility kind must be 1 or 2, the qualification must start
        ' with 00, 01 or 02, and 02 is allowed only with kind 1. The first failure sets oMsg and
        ' exits.
        Dim stJigyousyoSisetu_kubun As String = jjV2_詳細_訪問看護_施設区分
        '施設区分チェック
        If 1 <> fc.ToInt(stJigyousyoSisetu_kubun) AndAlso fc.ToInt(stJigyousyoSisetu_kubun) <> 2 Then
            oMsg = "事業所情報の施設区分が未設定です"
            Exit Sub
        ElseIf "00" <> Mid(iSikakusya, 1, 2) AndAlso "01" <> Mid(iSikakusya, 1, 2) AndAlso "02" <> Mid(iSikakusya, 1, 2) Then
            oMsg = "資格者区分を選択してください"
            Exit Sub
        ElseIf 1 <> fc.ToInt(stJigyousyoSisetu_kubun) AndAlso "02" = Mid(iSikakusya, 1, 2) Then
            oMsg = "指定訪問看護ステーションのみ、資格者区分の「02.理学／作業療法士」を選択できます"
            Exit Sub
        End If

        Dim intMeisyo As String = "訪問看護"

        Dim lngMinute As Long
        Dim strNightkey As String = ""

        ' Text comparison orders times correctly only for zero-padded 24-hour HH:mm. 18:00–21:59
        ' and 06:00–07:59 give 夜朝, 22:00–05:59 gives 深夜, and the emergency add-on suppresses both.
        Dim strHM As String = fc.d日付関係.時間HM(iStartTime)
        If ("18:00" <= strHM AndAlso fc.d日付関係.時間HM(iStartTime) < "22:00") OrElse _
           ("06:00" <= strHM AndAlso fc.d日付関係.時間HM(iStartTime) < "08:00") Then
            If Not iIsKinkyuKasan Then strNightkey = "・夜朝"
        ElseIf ("22:00" <= strHM AndAlso fc.d日付関係.時間HM(iStartTime) < "24:00") OrElse _
               ("00:00" <= strHM AndAlso fc.d日付関係.時間HM(iStartTime) < "06:00") Then
            If Not iIsKinkyuKasan Then strNightkey = "・深夜"
        End If

        ' Whole minutes between start and end. For example, 09:00–10:15 gives 75, which is band ６
        ' for type 2. An end before the start gives a negative count, which lands in the shortest
        ' band.
        intTime = CInt(DateDiff(DateInterval.Minute, iStartTime, iEndTime))
        ' Kind 1 with qualification 2 uses only the therapist bands: ７１ up to 30 minutes and ７２ up
        ' to 60. Any longer visit fails.
        If 1 = fc.ToInt(stJigyousyoSisetu_kubun) AndAlso 2 = fc.ToInt(iSikakusya) Then
            If intTime <= 30 Then
                intMeisyo &= "７１"
            ElseIf intTime <= 60 Then
                intMeisyo &= "７２"
            Else
                oMsg = "時間は、６０分未満を指定してください"
                Exit Sub
            End If
        Else
            Dim strJikan As String()
            If 1 = fc.ToInt(stJigyousyoSisetu_kubun) Then
                ' Kind 1 bands: a 45-minute visit with no night suffix skips the 20- and 30-minute
                ' tests and takes ２, giving 訪問看護２.
                strJikan = {"Ａ", "１", "２", "３"}
                ' The 20-minute band applies only when a night suffix was set.
                If intTime <= 20 AndAlso "" <> strNightkey Then
                    intMeisyo &= strJikan(0)
                ElseIf intTime <= 30 Then
                    intMeisyo &= strJikan(1)
                ElseIf intTime <= 60 Then
                    intMeisyo &= strJikan(2)
                ElseIf intTime <= 90 OrElse iIs90分以上のサービス Then
                    ' With iIs90分以上のサービス set, any length over 60 takes the top band. For example,
                    ' 120 minutes gives ３ instead of the 90-minute error.
                    intMeisyo &= strJikan(3)
                Else
                    oMsg = "指定可能な時間数は９０分未満です"
                    Exit Sub
                End If
            ElseIf 2 = fc.ToInt(stJigyousyoSisetu_kubun) Then
                ' Kind 2 uses the same limits with the letters Ｂ, ４, ５ and ６.
                strJikan = {"Ｂ", "４", "５", "６"}
                If intTime <= 20 AndAlso "" <> strNightkey Then
                    intMeisyo &= strJikan(0)
                ElseIf intTime <= 30 Then
                    intMeisyo &= strJikan(1)
                ElseIf intTime <= 60 Then
                    intMeisyo &= strJikan(2)
                ElseIf intTime <= 90 OrElse iIs90分以上のサービス Then
                    intMeisyo &= strJikan(3)
                Else
                    oMsg = "指定可能な時間数は９０分未満です"
                    Exit Sub
                End If
            Else
                oMsg = "施設区分が未設定か不正(" & stJigyousyoSisetu_kubun & ")"
                Exit Sub
            End If
        End If

        '准看護師
        If 1 = fc.ToInt(iSikakusya) Then intMeisyo &= "・准看"
        ' The suffixes go on in this order: qualification, night, two-staff, long. For example, a
        ' kind-2 visit at 23:00 for 15 minutes, with no emergency add-on and no 准看, gives
        ' 訪問看護Ｂ・深夜.
        intMeisyo &= strNightkey

        ' lngMinute is the same minute count as intTime, held as a Long for the two-staff and long
        ' checks.
        lngMinute = DateDiff(DateInterval.Minute, iStartTime, iEndTime)
        If iIs2staffs Then
            ' The two-staff suffix splits at 30 minutes: 30 or less gives ・複１ and anything longer
            ' gives ・複２.
            If lngMinute <= 30 Then
                intMeisyo &= "・複１"
            Else
                intMeisyo &= "・複２"
            End If
        End If

        '90分超
        If iIs90分以上のサービス Then
            ' 長 is added only when the flag is set and the length is strictly over 90 minutes.
            If 90 < lngMinute Then
                intMeisyo &= "・長"
            End If
        End If

        Dim str As String
        Dim strY As String
        ' The lookup works as in Get_12: the first exact name match sets the code and the name.
        For Each str In V4_ServiceCodeTable_13
            strY = Mid(str, 12)
            If intMeisyo = strY Then
                oCode = Mid(str, 1, 4)
                oMeisyo = intMeisyo
                Exit Sub
            End If
        Next
        ' As the last statement, this needs no Exit Sub after it.
        oMsg = "サービスコード取得不可"
    End Sub

End Module
