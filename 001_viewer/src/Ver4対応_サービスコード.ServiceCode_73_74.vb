' Looks up care-service codes by building a service name from the inputs and matching it exactly
' against a table of "code,five-digit field,name" strings held in module arrays. The two
' InitServiceCodeTable methods fill V4_ServiceCodeTable_73 and V4_ServiceCodeTable_74, and the
' matching Get method reads them, so the tables must be loaded before any lookup.
' Get_74_ServiceCode builds the name from a facility class, a rounded stay length, a support level
' and a reduction mark. Get_73_ServiceCode builds it from a care level, reduction and
' under-service marks and a proration flag. Each Get returns the code and name through ByRef
' outputs, or a message in oMsg.
Imports System.Data.OleDb
Partial Module Ver4対応_サービスコード

    ''' <summary>
    ''' Produces a name in the form prefix, class numeral, time band digit, support-level digit,
    ''' optional reduction mark, then time mark. iGenzanKubun is only searched for 欠 or 超. iIsNitijo
    ''' decides whether stays beyond 480 minutes keep their extension mark. The last parameter is
    ''' the facility class as a string.
    ''' </summary>
    Public Sub Get_74_ServiceCode(ByVal iGenzanKubun As String, ByVal iIsNitijo As Boolean, _
       ByVal iYokaigodo As String, ByVal iStartTime As Date, ByVal iEndTime As Date,
       ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String, _
       ByVal jjV2_詳細_介護予防地域密着通所介護_施設区分 As String)
        ' All three outputs are cleared first, so every early exit leaves the code and name blank.
        ' Callers detect failure through oMsg, but the null-date exit below leaves oMsg blank as
        ' well.
        oMeisyo = "" : oCode = "" : oMsg = ""
        Dim iFrit_Com As String, StFrit_Service As String
        Dim Service_Tanni As Integer

        Dim sisetu As String = jjV2_詳細_介護予防地域密着通所介護_施設区分
        ' Only class values 1, 2 and 3 pass. The same converted value later chooses the Ⅰⅰ, Ⅰⅱ or
        ' Ⅱ suffix, so a new class needs a case here and a branch below.
        Select Case Fc.ToInt(sisetu)
            Case 1, 2, 3
                ' OK
            Case Else
                oMsg = "事業所情報の施設区分が未設定か不正(" & sisetu & ")"
                Exit Sub
        End Select

        'サービス単位を求める
        Service_Tanni = Fix((DateDiff(DateInterval.Minute, iStartTime, iEndTime) + 29) / 30) * 30
        ' Accepts rounded units from 120 through 600, so 571 to 600 real minutes still pass as
        ' 600. A failed range writes a message. A null date alone, as reported by isNullDate,
        ' exits with oMsg left blank.
        If Service_Tanni < 120 Or Service_Tanni > 600 Or isNullDate(iStartTime) Or isNullDate(iEndTime) Then
            If Service_Tanni < 120 Or Service_Tanni > 600 Then
                oMsg = "指定可能な時間数は２時間以上、１０時間未満です"
            End If
            Exit Sub
        End If

        If iStartTime = iEndTime Then
            oMsg = "開始時間と終了時間が矛盾しています"
            Exit Sub
        End If

        ' Without iIsNitijo, any unit of 480 or more is capped at 480. For example, 540 minutes
        ' becomes band ３ with no ・延 mark. Only with iIsNitijo True can the ・延１ and ・延２ branches
        ' below be reached.
        If Service_Tanni >= 480 And iIsNitijo = False Then
            Service_Tanni = 480
        End If
        ' Starts with the long prefix. The reduction branches below shorten it, because the table
        ' spells reduced rows with 予認 and plain rows with 予防認知.
        StFrit_Service = "予防認知通所介護"
        iFrit_Com = ""
        If Fc.ToInt(sisetu) = 1 Then
            StFrit_Service = StFrit_Service & "Ⅰⅰ"
        ElseIf Fc.ToInt(sisetu) = 2 Then
            StFrit_Service = StFrit_Service & "Ⅰⅱ"
        ElseIf Fc.ToInt(sisetu) = 3 Then
            StFrit_Service = StFrit_Service & "Ⅱ"
        End If


        ' Bands use the rounded unit: 120–180 is band １ with ・時減, 210–240 is band １, 270–360 is
        ' band ２, 390–480 is band ３, and 510–540 and 570–600 are band ３ with ・延１ and ・延２. A unit
        ' outside these bands ends in the Else.
        If Service_Tanni >= 120 And Service_Tanni <= 180 Then
            StFrit_Service = StFrit_Service & "１"
            iFrit_Com = "・時減"
        ElseIf Service_Tanni > 180 And Service_Tanni <= 240 Then
            StFrit_Service = StFrit_Service & "１"
        ElseIf Service_Tanni > 240 And Service_Tanni <= 360 Then
            StFrit_Service = StFrit_Service & "２"
        ElseIf Service_Tanni > 360 And Service_Tanni <= 480 Then
            StFrit_Service = StFrit_Service & "３"
        ElseIf Service_Tanni > 480 And Service_Tanni <= 540 Then
            StFrit_Service = StFrit_Service & "３"
            iFrit_Com = "・延１"
        ElseIf Service_Tanni > 540 And Service_Tanni <= 600 Then
            StFrit_Service = StFrit_Service & "３"
            iFrit_Com = "・延２"
        Else
            oMsg = "指定可能な時間数は２時間以上、１０時間未満です"
            Exit Sub
        End If


        ' StYokai is used only as the loop variable over table rows further down.
        Dim StYokai As String
        ' Only the two support levels are accepted. Any other value, including a care level such
        ' as 要介護１, ends with an error naming the value.
        Select Case iYokaigodo
            Case "要支援１"
                StFrit_Service = StFrit_Service + "１"
            Case "要支援２"
                StFrit_Service = StFrit_Service + "２"
            Case Else
                oMsg = "要介護度が不正(" & iYokaigodo & ")"
                Exit Sub
        End Select
        ' 欠 is tested before 超, so a kubun containing both gets ・人欠. A kubun containing neither
        ' adds no mark and keeps the long prefix.
        If 0 < InStr(iGenzanKubun, "欠") Then
            StFrit_Service = StFrit_Service & "・人欠"
            ' The prefix is shortened after the mark is appended. Replace works on the whole
            ' string, so this order has no effect on the result. The example below is traced
            ' through the code: class 2, 150 minutes, 要支援２ and 超 give 予防認知通所介護Ⅰⅱ１２, then
            ' 予認通所介護Ⅰⅱ１２・定超, and after the time mark the result matches row 8502.
            StFrit_Service = Replace(StFrit_Service, "予防認知", "予認")
        ElseIf 0 < InStr(iGenzanKubun, "超") Then
            StFrit_Service = StFrit_Service & "・定超"
            StFrit_Service = Replace(StFrit_Service, "予防認知", "予認")
        End If
        ' The time-band mark always goes last, after any reduction mark, which matches how the
        ' table rows order them, for example ・人欠・時減.
        StFrit_Service = StFrit_Service & iFrit_Com
        ' A linear scan in which the first row whose name equals the composed string wins. The
        ' middle numeric field is ignored by the lookup.
        For Each StYokai In V4_ServiceCodeTable_74
            ' Each row begins with a four-character code, a comma, a five-character field and a
            ' comma, which is 11 characters, so the name starts at position 12. Rows that break
            ' this layout will never match.
            If StFrit_Service = Mid(StYokai, 12) Then
                ' The first four characters are returned as the code. oMeisyo gets the composed
                ' name, which is identical to the row's name at this point.
                oCode = Mid(StYokai, 1, 4)
                oMeisyo = StFrit_Service
                Exit Sub
            End If
        Next
        ' Reached when the composed name has no row in the table, for example a combination the
        ' table does not list.
        oMsg = "サービスコード取得不可"
        Exit Sub
    End Sub

    ''' <summary>
    ''' Loads the lookup rows for Get_74_ServiceCode. Each row must keep the layout of a
    ''' four-character code, a comma, a five-character field, a comma, then the name, because the
    ''' lookup slices rows by fixed positions.
    ''' </summary>
    Public Sub InitServiceCodeTable_74()

        ' Names in this table must be spelled exactly as Get_74_ServiceCode composes them,
        ' including the 予認 or 予防認知 prefix and the order of marks. A change in either place must be
        ' mirrored in the other, or lookups fail with サービスコード取得不可.
        Dim tmpTable = _
                {"1141,00324,予防認知通所介護Ⅰⅰ１１・時減", _
                "1142,00359,予防認知通所介護Ⅰⅰ１２・時減", _
                "1241,00515,予防認知通所介護Ⅰⅰ１１", _
                "1242,00570,予防認知通所介護Ⅰⅰ１２", _
                "1341,00782,予防認知通所介護Ⅰⅰ２１", _
                "1342,00873,予防認知通所介護Ⅰⅰ２２", _
                "1441,00890,予防認知通所介護Ⅰⅰ３１", _
                "1442,00995,予防認知通所介護Ⅰⅰ３２", _
                "1541,00940,予防認知通所介護Ⅰⅰ３１・延１", _
                "1542,01045,予防認知通所介護Ⅰⅰ３２・延１", _
                "1641,00990,予防認知通所介護Ⅰⅰ３１・延２", _
                "1642,01095,予防認知通所介護Ⅰⅰ３２・延２", _
                "1651,01040,予防認知通所介護Ⅰⅰ３１・延３", _
                "1652,01145,予防認知通所介護Ⅰⅰ３２・延３", _
                "2141,00293,予防認知通所介護Ⅰⅱ１１・時減", _
                "2142,00325,予防認知通所介護Ⅰⅱ１２・時減", _
                "2241,00465,予防認知通所介護Ⅰⅱ１１", _
                "2242,00516,予防認知通所介護Ⅰⅱ１２", _
                "2341,00703,予防認知通所介護Ⅰⅱ２１", _
                "2342,00785,予防認知通所介護Ⅰⅱ２２", _
                "2441,00800,予防認知通所介護Ⅰⅱ３１", _
                "2442,00893,予防認知通所介護Ⅰⅱ３２", _
                "2541,00850,予防認知通所介護Ⅰⅱ３１・延１", _
                "2542,00943,予防認知通所介護Ⅰⅱ３２・延１", _
                "2641,00900,予防認知通所介護Ⅰⅱ３１・延２", _
                "2642,00993,予防認知通所介護Ⅰⅱ３２・延２", _
                "2651,00950,予防認知通所介護Ⅰⅱ３１・延３", _
                "2652,01043,予防認知通所介護Ⅰⅱ３２・延３", _
                "3141,00157,予防認知通所介護Ⅱ１１・時減", _
                "3142,00166,予防認知通所介護Ⅱ１２・時減", _
                "3241,00249,予防認知通所介護Ⅱ１１", _
                "3242,00263,予防認知通所介護Ⅱ１２", _
                "3341,00404,予防認知通所介護Ⅱ２１", _
                "3342,00427,予防認知通所介護Ⅱ２２", _
                "3441,00466,予防認知通所介護Ⅱ３１", _
                "3442,00493,予防認知通所介護Ⅱ３２", _
                "3541,00516,予防認知通所介護Ⅱ３１・延１", _
                "3542,00543,予防認知通所介護Ⅱ３２・延１", _
                "3641,00566,予防認知通所介護Ⅱ３１・延２", _
                "3642,00593,予防認知通所介護Ⅱ３２・延２", _
                "3651,00616,予防認知通所介護Ⅱ３１・延３", _
                "3652,00643,予防認知通所介護Ⅱ３２・延３", _
                "5301,00050,予認通所介護入浴介助加算", _
                "5050,00027,予認通所介護個別機能訓練加算", _
                "6109,00060,予認通所介護若年性認知症受入加算", _
                "5606,00150,予認通所介護栄養改善加算", _
                "5607,00150,予認通所介護口腔機能向上加算", _
                "5611,-0094,予認通所介護送迎減算", _
                "6101,00012,予認通介サービス提供体制加算Ⅰ", _
                "6102,00006,予認通介サービス提供体制加算Ⅱ", _
                "6103,00000,予認通所介護処遇改善加算Ⅰ", _
                "6104,00000,予認通所介護処遇改善加算Ⅱ", _
                "6105,00000,予認通所介護処遇改善加算Ⅲ", _
                "8401,00227,予認通所介護Ⅰⅰ１１・定超・時減", _
                "8402,00251,予認通所介護Ⅰⅰ１２・定超・時減", _
                "8411,00361,予認通所介護Ⅰⅰ１１・定超", _
                "8412,00399,予認通所介護Ⅰⅰ１２・定超", _
                "8421,00547,予認通所介護Ⅰⅰ２１・定超", _
                "8422,00611,予認通所介護Ⅰⅰ２２・定超", _
                "8431,00623,予認通所介護Ⅰⅰ３１・定超", _
                "8432,00697,予認通所介護Ⅰⅰ３２・定超", _
                "8441,00673,予認通所介護Ⅰⅰ３１・定超・延１", _
                "8442,00747,予認通所介護Ⅰⅰ３２・定超・延１", _
                "8451,00723,予認通所介護Ⅰⅰ３１・定超・延２", _
                "8452,00797,予認通所介護Ⅰⅰ３２・定超・延２", _
                "8461,00773,予認通所介護Ⅰⅰ３１・定超・延３", _
                "8462,00847,予認通所介護Ⅰⅰ３２・定超・延３", _
                "8501,00205,予認通所介護Ⅰⅱ１１・定超・時減", _
                "8502,00227,予認通所介護Ⅰⅱ１２・定超・時減", _
                "8511,00326,予認通所介護Ⅰⅱ１１・定超", _
                "8512,00361,予認通所介護Ⅰⅱ１２・定超", _
                "8521,00492,予認通所介護Ⅰⅱ２１・定超", _
                "8522,00550,予認通所介護Ⅰⅱ２２・定超", _
                "8531,00560,予認通所介護Ⅰⅱ３１・定超", _
                "8532,00625,予認通所介護Ⅰⅱ３２・定超", _
                "8541,00610,予認通所介護Ⅰⅱ３１・定超・延１", _
                "8542,00675,予認通所介護Ⅰⅱ３２・定超・延１", _
                "8551,00660,予認通所介護Ⅰⅱ３１・定超・延２", _
                "8552,00725,予認通所介護Ⅰⅱ３２・定超・延２", _
                "8561,00710,予認通所介護Ⅰⅱ３１・定超・延３", _
                "8562,00775,予認通所介護Ⅰⅱ３２・定超・延３", _
                "8601,00110,予認通所介護Ⅱ１１・定超・時減", _
                "8602,00116,予認通所介護Ⅱ１２・定超・時減", _
                "8611,00174,予認通所介護Ⅱ１１・定超", _
                "8612,00184,予認通所介護Ⅱ１２・定超", _
                "8621,00283,予認通所介護Ⅱ２１・定超", _
                "8622,00299,予認通所介護Ⅱ２２・定超", _
                "8631,00326,予認通所介護Ⅱ３１・定超", _
                "8632,00345,予認通所介護Ⅱ３２・定超", _
                "8641,00376,予認通所介護Ⅱ３１・定超・延１", _
                "8642,00395,予認通所介護Ⅱ３２・定超・延１", _
                "8651,00426,予認通所介護Ⅱ３１・定超・延２", _
                "8652,00445,予認通所介護Ⅱ３２・定超・延２", _
                "8661,00476,予認通所介護Ⅱ３１・定超・延３", _
                "8662,00495,予認通所介護Ⅱ３２・定超・延３", _
                "9401,00227,予認通所介護Ⅰⅰ１１・人欠・時減", _
                "9402,00251,予認通所介護Ⅰⅰ１２・人欠・時減", _
                "9411,00361,予認通所介護Ⅰⅰ１１・人欠", _
                "9412,00399,予認通所介護Ⅰⅰ１２・人欠", _
                "9421,00547,予認通所介護Ⅰⅰ２１・人欠", _
                "9422,00611,予認通所介護Ⅰⅰ２２・人欠", _
                "9431,00623,予認通所介護Ⅰⅰ３１・人欠", _
                "9432,00697,予認通所介護Ⅰⅰ３２・人欠", _
                "9441,00673,予認通所介護Ⅰⅰ３１・人欠・延１", _
                "9442,00747,予認通所介護Ⅰⅰ３２・人欠・延１", _
                "9451,00723,予認通所介護Ⅰⅰ３１・人欠・延２", _
                "9452,00797,予認通所介護Ⅰⅰ３２・人欠・延２", _
                "9461,00773,予認通所介護Ⅰⅰ３１・人欠・延３", _
                "9462,00847,予認通所介護Ⅰⅰ３２・人欠・延３", _
                "9501,00205,予認通所介護Ⅰⅱ１１・人欠・時減", _
                "9502,00227,予認通所介護Ⅰⅱ１２・人欠・時減", _
                "9511,00326,予認通所介護Ⅰⅱ１１・人欠", _
                "9512,00361,予認通所介護Ⅰⅱ１２・人欠", _
                "9521,00492,予認通所介護Ⅰⅱ２１・人欠", _
                "9522,00550,予認通所介護Ⅰⅱ２２・人欠", _
                "9531,00560,予認通所介護Ⅰⅱ３１・人欠", _
                "9532,00625,予認通所介護Ⅰⅱ３２・人欠", _
                "9541,00610,予認通所介護Ⅰⅱ３１・人欠・延１", _
                "9542,00675,予認通所介護Ⅰⅱ３２・人欠・延１", _
                "9551,00660,予認通所介護Ⅰⅱ３１・人欠・延２", _
                "9552,00725,予認通所介護Ⅰⅱ３２・人欠・延２", _
                "9561,00710,予認通所介護Ⅰⅱ３１・人欠・延３", _
                "9562,00775,予認通所介護Ⅰⅱ３２・人欠・延３", _
                "9601,00110,予認通所介護Ⅱ１１・人欠・時減", _
                "9602,00116,予認通所介護Ⅱ１２・人欠・時減", _
                "9611,00174,予認通所介護Ⅱ１１・人欠", _
                "9612,00184,予認通所介護Ⅱ１２・人欠", _
                "9621,00283,予認通所介護Ⅱ２１・人欠", _
                "9622,00299,予認通所介護Ⅱ２２・人欠", _
                "9631,00326,予認通所介護Ⅱ３１・人欠", _
                "9632,00345,予認通所介護Ⅱ３２・人欠", _
                "9641,00376,予認通所介護Ⅱ３１・人欠・延１", _
                "9642,00395,予認通所介護Ⅱ３２・人欠・延１", _
                "9651,00426,予認通所介護Ⅱ３１・人欠・延２", _
                "9652,00445,予認通所介護Ⅱ３２・人欠・延２", _
                "9661,00476,予認通所介護Ⅱ３１・人欠・延３", _
                "9662,00495,予認通所介護Ⅱ３２・人欠・延３"}

        ' ReDim without Preserve allocates a fresh array sized to the literal, so calling this
        ' again replaces any earlier contents instead of appending to them.
        ReDim V4_ServiceCodeTable_74(tmpTable.Length - 1)
        ' Copies every row into the module array that Get_74_ServiceCode scans.
        Array.Copy(tmpTable, V4_ServiceCodeTable_74, tmpTable.Length)
    End Sub
    ''' <summary>
    ''' Builds a 小規模多機能 service name and looks it up in V4_ServiceCodeTable_73. isSyokiKasan
    ''' short-circuits to the fixed initial-addition row. Otherwise the care level, iGenzanKubun,
    ''' iServiceGenzan and whether iHiwariNissu is null shape the name. The start and end times do
    ''' not take part in the name.
    ''' </summary>
    Public Sub Get_73_ServiceCode(ByVal isSyokiKasan As Boolean, ByVal iYokaigodo As String, ByVal iGenzanKubun As String,
       ByVal iHiwariNissu As Integer, ByVal iStartTime As Date, ByVal iEndTime As Date, ByVal iServiceGenzan As Boolean,
       ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String)
        ' Outputs are cleared so that every failure path returns a blank code and name, with the
        ' reason in oMsg.
        oMeisyo = "" : oCode = "" : oMsg = ""

        Dim StFrit_Service As String = "小規模多機能"

        ' The initial-addition path ignores the care level, the reduction kubun and the day count,
        ' and matches only row 6300.
        If isSyokiKasan Then
            StFrit_Service = "小規模多機能型居宅介護初期加算"
        Else
            '初期加算でなかった
            Dim strKasan As String = "", strGenzan As String = ""
            ' ・過少 is the monthly form of the under-service mark. The reduction branches below may
            ' swap it for the daily form ・少.
            If iServiceGenzan = True Then
                strKasan = "・過少"
            End If

            ' With 欠 or 超 the prefix stays the same. If isNullInt reports the day count as null, the
            ' monthly mark (・人欠 or ・定超) is used. Otherwise the daily mark (・欠 or ・超) is used and
            ' ・過少 becomes ・少. 欠 is tested first, so it wins if both appear.
            If 0 < InStr(iGenzanKubun, "欠") Then
                If isNullInt(iHiwariNissu) Then
                    strGenzan = "・人欠"
                Else
                    strGenzan = "・欠"
                    If "" <> strKasan Then strKasan = "・少" '"・欠少"を許さない
                End If
            ElseIf 0 < InStr(iGenzanKubun, "超") Then
                If isNullInt(iHiwariNissu) Then
                    strGenzan = "・定超"
                Else
                    strGenzan = "・超"
                    If "" <> strKasan Then strKasan = "・少" '"・超少"を許さない
                End If
            End If
            ' The care-level digit must come right after the prefix so the name lines up with rows
            ' like 小規模多機能３・定超. An unknown level exits before any lookup.
            Select Case iYokaigodo
                Case "要介護１"
                    StFrit_Service = StFrit_Service + "１"
                Case "要介護２"
                    StFrit_Service = StFrit_Service + "２"
                Case "要介護３"
                    StFrit_Service = StFrit_Service + "３"
                Case "要介護４"
                    StFrit_Service = StFrit_Service + "４"
                Case "要介護５"
                    StFrit_Service = StFrit_Service + "５"
                Case Else
                    oMsg = "要介護度が不正(" & iYokaigodo & ")"
                    Exit Sub
            End Select
            ' The order is prefix, care-level digit, reduction mark, under-service mark, then ・日割
            ' last. For example, 要介護３ with 超, a day count and iServiceGenzan gives
            ' 小規模多機能３・超・少・日割.
            StFrit_Service = StFrit_Service & strGenzan & strKasan
            ' isNullInt decides both this suffix and the monthly or daily mark above, so a
            ' non-null count gives names such as 小規模多機能４・欠・日割. For example, 要介護４ with 欠, a null
            ' count and iServiceGenzan gives 小規模多機能４・人欠・過少, which is row 9043.
            If isNullInt(iHiwariNissu) = False Then
                StFrit_Service = StFrit_Service & "・日割"
            End If
        End If

        ' Same first-match linear scan as in Get_74_ServiceCode, but against the 73 table. It
        ' relies on InitServiceCodeTable_73 having loaded the rows.
        Dim strSyokiKasan As String
        For Each strSyokiKasan In V4_ServiceCodeTable_73
            ' The name is read from position 12 onward, past the four-character code, the
            ' five-character field and their two commas.
            If StFrit_Service = Mid(strSyokiKasan, 12) Then
                oCode = Mid(strSyokiKasan, 1, 4)
                oMeisyo = StFrit_Service
                Exit Sub
            End If
        Next
        ' Returned when no row spells the composed name exactly, so the mark order built above
        ' must match the table strings.
        oMsg = "サービスコード取得不可"
        Exit Sub
    End Sub
    ''' <summary>
    ''' Loads the lookup rows for Get_73_ServiceCode using the same fixed-position layout as the 74
    ''' table.
    ''' </summary>
    Public Sub InitServiceCodeTable_73()
        ' Monthly rows use ・人欠 and ・定超, while daily rows carry ・日割 with ・欠 or ・超 and ・少. Edits
        ' here must keep the exact spellings that Get_73_ServiceCode composes.
        Dim tmpTable = {"1111,11430,小規模多機能１", _
            "1113,08001,小規模多機能１・過少", _
            "1115,10287,小規模多機能１・同一", _
            "1117,07201,小規模多機能１・同一・過少", _
            "1121,16325,小規模多機能２", _
            "1123,11428,小規模多機能２・過少", _
            "1125,14693,小規模多機能２・同一", _
            "1127,10285,小規模多機能２・同一・過少", _
            "1131,23286,小規模多機能３", _
            "1133,16300,小規模多機能３・過少", _
            "1135,20957,小規模多機能３・同一", _
            "1137,14670,小規模多機能３・同一・過少", _
            "1141,25597,小規模多機能４", _
            "1143,17918,小規模多機能４・過少", _
            "1145,23037,小規模多機能４・同一", _
            "1147,16126,小規模多機能４・同一・過少", _
            "1151,28120,小規模多機能５", _
            "1153,19684,小規模多機能５・過少", _
            "1155,25308,小規模多機能５・同一", _
            "1157,17716,小規模多機能５・同一・過少", _
            "6101,00500,小多機能型サービス提供体制加算Ⅰ", _
            "6102,00350,小多機能型サービス提供体制加算Ⅱ", _
            "6103,00350,小多機能型サービス提供体制加算Ⅲ", _
            "6104,00000,小規模多機能型処遇改善加算Ⅰ", _
            "6106,00000,小規模多機能型処遇改善加算Ⅱ", _
            "6108,00000,小規模多機能型処遇改善加算Ⅲ", _
            "6128,00800,小規模多機能型認知症加算Ⅰ", _
            "6129,00500,小規模多機能型認知症加算Ⅱ", _
            "6137,00900,小規模多機能型看護職員配置加算Ⅰ", _
            "6138,00700,小規模多機能型看護職員配置加算Ⅱ", _
            "6139,00500,小規模多機能型事業開始支援加算", _
            "6300,00030,小規模多機能型居宅介護初期加算", _
            "7101,00050,小規模多機能型市町村独自加算１", _
            "7102,00002,小多機能市町村独自加算１日割", _
            "7103,00100,小規模多機能型市町村独自加算２", _
            "7104,00003,小多機能市町村独自加算２日割", _
            "7105,00150,小規模多機能型市町村独自加算３", _
            "7106,00005,小多機能市町村独自加算３日割", _
            "7107,00200,小規模多機能型市町村独自加算４", _
            "7108,00007,小多機能市町村独自加算４日割", _
            "7109,00250,小規模多機能型市町村独自加算５", _
            "7110,00008,小多機能市町村独自加算５日割", _
            "7111,00300,小規模多機能型市町村独自加算６", _
            "7112,00010,小多機能市町村独自加算６日割", _
            "7113,00350,小規模多機能型市町村独自加算７", _
            "7114,00012,小多機能市町村独自加算７日割", _
            "7115,00400,小規模多機能型市町村独自加算８", _
            "7116,00013,小多機能市町村独自加算８日割", _
            "7117,00450,小規模多機能型市町村独自加算９", _
            "7118,00015,小多機能市町村独自加算９日割", _
            "7119,00500,小規模多機能型市町村独自加算１０", _
            "7120,00016,小多機能市町村独自加算１０日割", _
            "7121,00550,小規模多機能型市町村独自加算１１", _
            "7122,00018,小多機能市町村独自加算１１日割", _
            "7123,00600,小規模多機能型市町村独自加算１２", _
            "7124,00020,小多機能市町村独自加算１２日割", _
            "7125,00650,小規模多機能型市町村独自加算１３", _
            "7126,00021,小多機能市町村独自加算１３日割", _
            "7127,00700,小規模多機能型市町村独自加算１４", _
            "7128,00023,小多機能市町村独自加算１４日割", _
            "7129,00750,小規模多機能型市町村独自加算１５", _
            "7130,00025,小多機能市町村独自加算１５日割", _
            "7131,00800,小規模多機能型市町村独自加算１６", _
            "7132,00026,小多機能市町村独自加算１６日割", _
            "7133,00850,小規模多機能型市町村独自加算１７", _
            "7134,00028,小多機能市町村独自加算１７日割", _
            "7135,00900,小規模多機能型市町村独自加算１８", _
            "7136,00030,小多機能市町村独自加算１８日割", _
            "7137,00950,小規模多機能型市町村独自加算１９", _
            "7138,00031,小多機能市町村独自加算１９日割", _
            "7139,01000,小規模多機能型市町村独自加算２０", _
            "7140,00033,小多機能市町村独自加算２０日割", _
            "8011,08001,小規模多機能１・定超", _
            "8013,05601,小規模多機能１・定超・過少", _
            "8015,07201,小規模多機能１・定超・同一", _
            "8017,05041,小規模多機能１・定超・同一・過少", _
            "8021,11428,小規模多機能２・定超", _
            "8023,08000,小規模多機能２・定超・過少", _
            "8025,10285,小規模多機能２・定超・同一", _
            "8027,07200,小規模多機能２・定超・同一・過少", _
            "8031,16300,小規模多機能３・定超", _
            "8033,11410,小規模多機能３・定超・過少", _
            "8035,14670,小規模多機能３・定超・同一", _
            "8037,10269,小規模多機能３・定超・同一・過少", _
            "8041,17918,小規模多機能４・定超", _
            "8043,12543,小規模多機能４・定超・過少", _
            "8045,16126,小規模多機能４・定超・同一", _
            "8047,11288,小規模多機能４・定超・同一・過少", _
            "8051,19684,小規模多機能５・定超", _
            "8053,13779,小規模多機能５・定超・過少", _
            "8055,17716,小規模多機能５・定超・同一", _
            "8057,12401,小規模多機能５・定超・同一・過少", _
            "9011,08001,小規模多機能１・人欠", _
            "9013,05601,小規模多機能１・人欠・過少", _
            "9015,07201,小規模多機能１・人欠・同一", _
            "9017,05041,小規模多機能１・人欠・同一・過少", _
            "9021,11428,小規模多機能２・人欠", _
            "9023,08000,小規模多機能２・人欠・過少", _
            "9025,10285,小規模多機能２・人欠・同一", _
            "9027,07200,小規模多機能２・人欠・同一・過少", _
            "9031,16300,小規模多機能３・人欠", _
            "9033,11410,小規模多機能３・人欠・過少", _
            "9035,14670,小規模多機能３・人欠・同一", _
            "9037,10269,小規模多機能３・人欠・同一・過少", _
            "9041,17918,小規模多機能４・人欠", _
            "9043,12543,小規模多機能４・人欠・過少", _
            "9045,16126,小規模多機能４・人欠・同一", _
            "9047,11288,小規模多機能４・人欠・同一・過少", _
            "9051,19684,小規模多機能５・人欠", _
            "9053,13779,小規模多機能５・人欠・過少", _
            "9055,17716,小規模多機能５・人欠・同一", _
            "9057,12401,小規模多機能５・人欠・同一・過少", _
            "1112,00376,小規模多機能１・日割", _
            "1114,00263,小規模多機能１・少・日割", _
            "1116,00338,小規模多機能１・同一・日割", _
            "1118,00237,小規模多機能１・同一・少・日割", _
            "1122,00537,小規模多機能２・日割", _
            "1124,00376,小規模多機能２・少・日割", _
            "1126,00483,小規模多機能２・同一・日割", _
            "1128,00338,小規模多機能２・同一・少・日割", _
            "1132,00766,小規模多機能３・日割", _
            "1134,00536,小規模多機能３・少・日割", _
            "1136,00689,小規模多機能３・同一・日割", _
            "1138,00483,小規模多機能３・同一・少・日割", _
            "1142,00842,小規模多機能４・日割", _
            "1144,00589,小規模多機能４・少・日割", _
            "1146,00758,小規模多機能４・同一・日割", _
            "1148,00530,小規模多機能４・同一・少・日割", _
            "1152,00925,小規模多機能５・日割", _
            "1154,00648,小規模多機能５・少・日割", _
            "1156,00833,小規模多機能５・同一・日割", _
            "1158,00583,小規模多機能５・同一・少・日割", _
            "8012,00263,小規模多機能１・超・日割", _
            "8014,00184,小規模多機能１・超・少・日割", _
            "8016,00237,小規模多機能１・超・同・日割", _
            "8018,00166,小規模多機能１・超・同・少・日割", _
            "8022,00376,小規模多機能２・超・日割", _
            "8024,00263,小規模多機能２・超・少・日割", _
            "8026,00338,小規模多機能２・超・同・日割", _
            "8028,00237,小規模多機能２・超・同・少・日割", _
            "8032,00536,小規模多機能３・超・日割", _
            "8034,00375,小規模多機能３・超・少・日割", _
            "8036,00483,小規模多機能３・超・同・日割", _
            "8038,00338,小規模多機能３・超・同・少・日割", _
            "8042,00589,小規模多機能４・超・日割", _
            "8044,00413,小規模多機能４・超・少・日割", _
            "8046,00530,小規模多機能４・超・同・日割", _
            "8048,00371,小規模多機能４・超・同・少・日割", _
            "8052,00648,小規模多機能５・超・日割", _
            "8054,00453,小規模多機能５・超・少・日割", _
            "8056,00583,小規模多機能５・超・同・日割", _
            "8058,00408,小規模多機能５・超・同・少・日割", _
            "9012,00263,小規模多機能１・欠・日割", _
            "9014,00184,小規模多機能１・欠・少・日割", _
            "9016,00237,小規模多機能１・欠・同・日割", _
            "9018,00166,小規模多機能１・欠・同・少・日割", _
            "9022,00376,小規模多機能２・欠・日割", _
            "9024,00263,小規模多機能２・欠・少・日割", _
            "9026,00338,小規模多機能２・欠・同・日割", _
            "9028,00237,小規模多機能２・欠・同・少・日割", _
            "9032,00536,小規模多機能３・欠・日割", _
            "9034,00375,小規模多機能３・欠・少・日割", _
            "9036,00483,小規模多機能３・欠・同・日割", _
            "9038,00338,小規模多機能３・欠・同・少・日割", _
            "9042,00589,小規模多機能４・欠・日割", _
            "9044,00413,小規模多機能４・欠・少・日割", _
            "9046,00530,小規模多機能４・欠・同・日割", _
            "9048,00371,小規模多機能４・欠・同・少・日割", _
            "9052,00648,小規模多機能５・欠・日割", _
            "9054,00453,小規模多機能５・欠・少・日割", _
            "9056,00583,小規模多機能５・欠・同・日割", _
            "9058,00408,小規模多機能５・欠・同・少・日割"}

        ' Reallocates the module array to the literal's size, so reloading discards earlier rows.
        ' Array.Copy then fills every slot.
        ReDim V4_ServiceCodeTable_73(tmpTable.Length - 1)
        Array.Copy(tmpTable, V4_ServiceCodeTable_73, tmpTable.Length)
    End Sub
End Module
