' Turns care-service parameters into a name string and looks that name up in tables held by
' 国保連サービスコード to return the four-character service code. Each Init routine fills one shared array
' from a literal list of "code,field,name" rows, and each Get routine assembles a name piece by
' piece and scans the matching array. The Get routines report only through their ByRef outputs:
' oCode and oMeisyo on a match, oMsg on a failed check or when no row matches. The lookups read
' only what the Init routines store, so the tables must be filled before any Get call can succeed.
Partial Module Ver4対応_サービスコード

    ''========================================================================================
    ''　単独・短期入所療養介護　（サービス）（予防）以降
    ''========================================================================================
    Sub InitServiceCodeTable_59()
        ' Each row is a four-digit code, a comma, a five-character second field, a comma and the
        ' name. Negative entries such as -0376 in other tables also take five characters. Because
        ' of this fixed width, the name always starts at character 12, which is the position the
        ' lookup routines read with Mid(v, 12).
        Dim vTbl() As String = { _
                               "2111,01380,短期生活食費", _
                               "2121,01970,短期生活ユニット型個室", _
                               "2122,01640,短期生活ユニット型準個室", _
                               "2123,01150,短期生活従来型個室", _
                               "2124,00320,短期生活多床室", _
                               "2211,01380,短期老健食費", _
                               "2221,01970,短期老健ユニット型個室", _
                               "2222,01640,短期老健ユニット型準個室", _
                               "2223,01640,短期老健従来型個室", _
                               "2224,00320,短期老健多床室", _
                               "2311,01380,短期療養食費", _
                               "2321,01970,短期療養ユニット型個室", _
                               "2322,01640,短期療養ユニット型準個室", _
                               "2323,01640,短期療養従来型個室", _
                               "2324,00320,短期療養多床室", _
                               "2411,00320,予防短期生活食費", _
                               "2421,01380,予防短期生活ユニット型個室", _
                               "2422,01970,予防短期生活ユニット型準個室", _
                               "2423,01640,予防短期生活従来型個室", _
                               "2424,01640,予防短期生活多床室", _
                               "2511,00320,予防短期老健食費", _
                               "2521,01380,予防短期老健ユニット型個室", _
                               "2522,01970,予防短期老健ユニット型準個室", _
                               "2523,01640,予防短期老健従来型個室", _
                               "2524,01640,予防短期老健多床室", _
                               "2611,00320,予防短期療養食費", _
                               "2621,00000,予防短期療養ユニット型個室", _
                               "2622,00000,予防短期療養ユニット型準個室", _
                               "2623,00000,予防短期療養従来型個室", _
                               "2624,00000,予防短期療養多床室", _
                               "5111,01380,福祉施設食費", _
                               "5121,01970,福祉施設ユニット型個室", _
                               "5122,01640,福祉施設ユニット型準個室", _
                               "5123,01150,福祉施設従来型個室", _
                               "5124,00320,福祉施設多床室", _
                               "5211,01380,保健施設食費", _
                               "5221,01970,保健施設ユニット型個室", _
                               "5222,01640,保健施設ユニット型準個室", _
                               "5223,01640,保健施設従来型個室", _
                               "5224,00320,保健施設多床室", _
                               "5311,01380,療養施設食費", _
                               "5321,01970,療養施設ユニット型個室", _
                               "5322,01640,療養施設ユニット型準個室", _
                               "5323,01640,療養施設従来型個室", _
                               "5324,00320,療養施設多床室", _
                               "5411,01380,地域福祉施設食費", _
                               "5421,01970,地域福祉施設ユニット型個室", _
                               "5422,01640,地域福祉施設ユニット型準個室", _
                               "5423,01150,地域福祉施設従来型個室", _
                               "5424,00320,地域福祉施設多床室"}
        ' ReDim without Preserve discards whatever the shared array held, so a repeated Init call
        ' replaces the table. ReDim takes an upper bound, not a length; with the 50 rows here it
        ' becomes ReDim (49), giving indices 0 to 49.
        ReDim 国保連サービスコード.V4_ServiceCodeTable_59(vTbl.Length - 1)
        ' All rows are copied in their listed order, and the lookups scan in that order, so the
        ' first row whose name matches is the one used.
        Array.Copy(vTbl, 国保連サービスコード.V4_ServiceCodeTable_59, vTbl.Length)
    End Sub

    ''========================================================================================
    ''　サービスコードが定められている場合は、ここに定型文を生成するルーチンを記述
    ''========================================================================================
    Public Sub Get_61_ServiceCode(ByVal iIs3kyu As Boolean, ByVal iHomonKaigoHi As String, ByVal iHiwariNissu As Integer, _
                       ByVal iStartTime As Date, ByVal iEndTime As Date, _
                       ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String)
        ' All three outputs are cleared first, so a non-empty oCode signals success and a
        ' non-empty oMsg signals failure, with nothing carried over from an earlier call.
        oMsg = "" : oMeisyo = "" : oCode = ""
        ' Only the second character of iHomonKaigoHi is used; it has to be Ⅰ, Ⅱ or Ⅲ for the name
        ' to match a row. For example, a second character Ⅱ gives "予防訪問介護Ⅱ". A string shorter than
        ' two characters makes Mid return an empty string, and then nothing matches.
        Dim vStr As String : vStr = "予防訪問介護" & Mid(iHomonKaigoHi, 2, 1)
        ' The match is exact, so suffix order matters: ・２級 is appended before ・日割, giving
        ' "予防訪問介護Ⅰ・２級・日割", which is row 2113. This method never appends ・同一, so it never produces
        ' the names of those rows or of the add-on rows.
        If iIs3kyu Then vStr = vStr & "・２級"
        If Not isNullInt(iHiwariNissu) Then vStr = vStr & "・日割"
        ' This is a linear scan. Mid(v, 12) is the name that follows the fixed "code,field,"
        ' prefix, and on a match Mid(v, 1, 4) takes the code.
        For Each v As String In 国保連サービスコード.V4_ServiceCodeTable_61
            If vStr = Mid(v, 12) Then
                oCode = Mid(v, 1, 4)
                oMeisyo = vStr
                Exit Sub
            End If
        Next

        ' This is reached only when no row's name equals vStr exactly; oCode and oMeisyo stay
        ' empty.
        oMsg = "サービスコード取得不可"
    End Sub
    ''========================================================================================
    Sub InitServiceCodeTable_61()
        ' The names in this list are unique, so a row's position does not change which row
        ' matches. The grouping runs as base rows, then add-on rows, then ・日割 rows.
        Dim vTbl() As String = {"1111,01220,予防訪問介護Ⅰ", _
                                "1113,01098,予防訪問介護Ⅰ・２級", _
                                "1114,01098,予防訪問介護Ⅰ・同一", _
                                "1115,00988,予防訪問介護Ⅰ・２級・同一", _
                                "1211,02440,予防訪問介護Ⅱ", _
                                "1213,02196,予防訪問介護Ⅱ・２級", _
                                "1214,02196,予防訪問介護Ⅱ・同一", _
                                "1215,01976,予防訪問介護Ⅱ・２級・同一", _
                                "1321,03870,予防訪問介護Ⅲ", _
                                "1323,03483,予防訪問介護Ⅲ・２級", _
                                "1324,03483,予防訪問介護Ⅲ・同一", _
                                "1325,03135,予防訪問介護Ⅲ・２級・同一", _
                                "4001,00200,予防訪問介護初回加算", _
                                "4002,00100,予防訪問介護生活機能向上加算", _
                                "6271,00000,予防訪問介護処遇改善加算Ⅰ", _
                                "6273,00000,予防訪問介護処遇改善加算Ⅱ", _
                                "6275,00000,予防訪問介護処遇改善加算Ⅲ", _
                                "8000,00000,予防特別地域訪問介護加算", _
                                "8001,00000,予防特別地域訪問介護加算日割", _
                                "8100,00000,予防訪問介護小規模事業所加算", _
                                "8101,00000,予防訪問介護小規模事業所加算日割", _
                                "8110,00000,予防訪問介護中山間地域等提供加算", _
                                "8111,00000,予防訪問介護中山間地域等加算日割", _
                                "2111,00040,予防訪問介護Ⅰ・日割", _
                                "2113,00036,予防訪問介護Ⅰ・２級・日割", _
                                "2114,00036,予防訪問介護Ⅰ・同一・日割", _
                                "2115,00033,予防訪問介護Ⅰ・２級・同一・日割", _
                                "2211,00080,予防訪問介護Ⅱ・日割", _
                                "2213,00072,予防訪問介護Ⅱ・２級・日割", _
                                "2214,00072,予防訪問介護Ⅱ・同一・日割", _
                                "2215,00065,予防訪問介護Ⅱ・２級・同一・日割", _
                                "2321,00127,予防訪問介護Ⅲ・日割", _
                                "2323,00115,予防訪問介護Ⅲ・２級・日割", _
                                "2324,00115,予防訪問介護Ⅲ・同一・日割", _
                                "2325,00103,予防訪問介護Ⅲ・２級・同一・日割"}
        ' The list holds 35 rows, so the upper bound here is 34.
        ReDim 国保連サービスコード.V4_ServiceCodeTable_61(vTbl.Length - 1)
        Array.Copy(vTbl, 国保連サービスコード.V4_ServiceCodeTable_61, vTbl.Length)
    End Sub
    ''========================================================================================
    ''　サービスコードが定められている場合は、ここに定型文を生成するルーチンを記述
    ''========================================================================================
    Public Sub Get_65_ServiceCode(ByVal iYokaigodo As String, ByVal iGenzanKubun As String, ByVal iHiwariNissu As Integer, _
                       ByVal iStartTime As Date, ByVal iEndTime As Date, _
                       ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String)
        oMeisyo = "" : oCode = "" : oMsg = ""
        Dim vStr As String : vStr = "予防通所介護"
        ' Only the exact strings 要支援１ and 要支援２ (with full-width digits) are accepted. Any other
        ' value, including an empty string, ends the method with a message and no code.
        Select Case iYokaigodo
            Case "要支援１" : vStr = vStr & "１"
            Case "要支援２" : vStr = vStr & "２"
            Case Else : oMsg = "要介護度が未設定" : Exit Sub
        End Select
        ' InStr looks for a single character anywhere in iGenzanKubun. 超 is checked first, so a
        ' value containing both characters is treated as ・定超. An empty value adds no suffix.
        If InStr(iGenzanKubun, "超") > 0 Then
            vStr = vStr & "・定超"
        ElseIf InStr(iGenzanKubun, "欠") > 0 Then
            vStr = vStr & "・人欠"
        End If
        ' For example, 要支援２, a reduction value containing 欠 and a set day count give
        ' "予防通所介護２・人欠・日割", which is row 9012.
        If Not isNullInt(iHiwariNissu) Then vStr = vStr & "・日割"
        ' This check runs after the name is built but before the lookup. Equal times therefore end
        ' the call with the contradiction message even when the name would have matched a row.
        If iStartTime = iEndTime Then oMsg = "開始時間と終了時間が矛盾しています" : Exit Sub

        For Each v As String In 国保連サービスコード.V4_ServiceCodeTable_65
            If vStr = Mid(v, 12) Then
                oCode = Mid(v, 1, 4)
                oMeisyo = vStr
                Exit Sub
            End If
        Next

        oMsg = "サービスコード取得不可"
    End Sub
    ''' <summary>
    ''' This fills the array that Get_65_ServiceCode scans. Of these rows, that method can build
    ''' only the base, ・定超, ・人欠 and ・日割 names; the add-on names are never assembled there.
    ''' </summary>
    Sub InitServiceCodeTable_65()
        ''----------------------------------------------------------------------------------------
        Dim vTbl() As String = {"1111,02099,予防通所介護１", _
                                "1121,04205,予防通所介護２", _
                                "5002,00225,予防通所介護運動器機能向上加算", _
                                "5003,00150,予防通所介護栄養改善加算", _
                                "5004,00150,予防通所介護口腔機能向上加算", _
                                "5005,00120,予防通所介護事業所評価加算", _
                                "5006,00480,予防通介複数サービス実施加算Ⅰ１", _
                                "5007,00480,予防通介複数サービス実施加算Ⅰ２", _
                                "5008,00480,予防通介複数サービス実施加算Ⅰ３", _
                                "5009,00700,予防通介複数サービス実施加算Ⅱ", _
                                "5010,00100,予防通介生活向上グループ活動加算", _
                                "6101,00048,予防通所サービス提供体制加算Ⅰ１", _
                                "6102,00096,予防通所サービス提供体制加算Ⅰ２", _
                                "6103,00024,予防通所サービス提供体制加算Ⅱ１", _
                                "6104,00048,予防通所サービス提供体制加算Ⅱ２", _
                                "6105,-0376,予防通所介護送迎減算１", _
                                "6106,-0752,予防通所介護送迎減算２", _
                                "6109,00240,予防通所介護若年性認知症受入加算", _
                                "6111,00000,予防通所介護処遇改善加算Ⅰ", _
                                "6113,00000,予防通所介護処遇改善加算Ⅱ", _
                                "6115,00000,予防通所介護処遇改善加算Ⅲ", _
                                "8110,00000,予防通所介護中山間地域等提供加算", _
                                "8111,00000,予防通所介護中山間地域等加算日割", _
                                "8001,01469,予防通所介護１・定超", _
                                "8011,02944,予防通所介護２・定超", _
                                "9001,01469,予防通所介護１・人欠", _
                                "9011,02944,予防通所介護２・人欠", _
                                "1112,00069,予防通所介護１・日割", _
                                "1122,00138,予防通所介護２・日割", _
                                "8002,00048,予防通所介護１・定超・日割", _
                                "8012,00097,予防通所介護２・定超・日割", _
                                "9002,00048,予防通所介護１・人欠・日割", _
                                "9012,00097,予防通所介護２・人欠・日割"}

        ReDim 国保連サービスコード.V4_ServiceCodeTable_65(vTbl.Length - 1)
        Array.Copy(vTbl, 国保連サービスコード.V4_ServiceCodeTable_65, vTbl.Length)
    End Sub
    ''========================================================================================
    ''　サービスコードが定められている場合は、ここに定型文を生成するルーチンを記述
    ''========================================================================================
    Public Sub Get_66_ServiceCode(ByVal iYokaigodo As String, ByVal iGenzanKubun As String, ByVal iHiwariNissu As Integer, _
                       ByVal iStartTime As Date, ByVal iEndTime As Date, _
                       ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String, _
                       ByVal jjV2_詳細_介護予防通所リハ_施設区分_病院または老健 As String)
        oMeisyo = "" : oCode = "" : oMsg = ""
        Dim vStr As String : vStr = "予防通所リハビリ"
        ' The facility class digit comes before the support level digit, so class 2 with 要支援１
        ' gives "予防通所リハビリ２１".
        Select Case fc.ToInt(jjV2_詳細_介護予防通所リハ_施設区分_病院または老健)
            Case 1 : vStr = vStr & "１"
            Case 2 : vStr = vStr & "２"
            ' Any class other than 1 or 2 exits here, and the raw class string is appended to the
            ' message so the rejected value can be seen.
            Case Else : oMsg = "施設区分が不正 - " & jjV2_詳細_介護予防通所リハ_施設区分_病院または老健 : Exit Sub
        End Select
        Select Case iYokaigodo
            Case "要支援１" : vStr = vStr & "１"
            Case "要支援２" : vStr = vStr & "２"
            ' Same level rule as Get_65_ServiceCode: only 要支援１ or 要支援２ continue, and the level
            ' digit follows the class digit.
            Case Else : oMsg = "要介護度が未設定" : Exit Sub
        End Select
        ' As in Get_65_ServiceCode, 超 wins over 欠 when iGenzanKubun contains both characters.
        If InStr(iGenzanKubun, "超") > 0 Then
            vStr = vStr & "・定超"
        ElseIf InStr(iGenzanKubun, "欠") > 0 Then
            vStr = vStr & "・人欠"
        End If
        ' For example, class 2, 要支援１, a 定超 value and a set day count give "予防通所リハビリ２１・定超・日割",
        ' which is row 8202.
        If Not isNullInt(iHiwariNissu) Then vStr = vStr & "・日割"
        If iStartTime = iEndTime Then oMsg = "開始時間と終了時間が矛盾しています" : Exit Sub

        For Each v As String In 国保連サービスコード.V4_ServiceCodeTable_66
            If vStr = Mid(v, 12) Then
                oCode = Mid(v, 1, 4)
                oMeisyo = vStr
                Exit Sub
            End If
        Next

        oMsg = "サービスコード取得不可"
    End Sub
    ''' <summary>
    ''' Rows for both facility classes share one table. The 送迎減算 rows also carry class and level
    ''' digits in the same order, from １１ to ２２.
    ''' </summary>
    Sub InitServiceCodeTable_66()
        ''----------------------------------------------------------------------------------------
        Dim vTbl() As String = {"1111,02412,予防通所リハビリ１１", _
                                "1121,04828,予防通所リハビリ１２", _
                                "2111,02412,予防通所リハビリ２１", _
                                "2121,04828,予防通所リハビリ２２", _
                                "5002,00225,予防通所リハ運動器機能向上加算", _
                                "5003,00150,予防通所リハ栄養改善加算", _
                                "5004,00150,予防通所リハ口腔機能向上加算", _
                                "5005,00120,予防通所リハ事業所評価加算", _
                                "5006,00480,予通リハ複数サービス実施加算Ⅰ１", _
                                "5007,00480,予通リハ複数サービス実施加算Ⅰ２", _
                                "5008,00480,予通リハ複数サービス実施加算Ⅰ３", _
                                "5009,00700,予通リハ複数サービス実施加算Ⅱ", _
                                "6101,00048,予通リハサービス提供体制加算Ⅰ１", _
                                "6102,00096,予通リハサービス提供体制加算Ⅰ２", _
                                "6103,00024,予通リハサービス提供体制加算Ⅱ１", _
                                "6104,00048,予通リハサービス提供体制加算Ⅱ２", _
                                "6105,-0376,予防通所リハ送迎減算１１", _
                                "6106,-0752,予防通所リハ送迎減算１２", _
                                "6107,-0376,予防通所リハ送迎減算２１", _
                                "6108,-0752,予防通所リハ送迎減算２２", _
                                "6109,00240,予防通所リハ若年性認知症受入加算", _
                                "6111,00000,予防通所リハ処遇改善加算Ⅰ", _
                                "6113,00000,予防通所リハ処遇改善加算Ⅱ", _
                                "6115,00000,予防通所リハ処遇改善加算Ⅲ", _
                                "8110,00000,予防通所リハ中山間地域等提供加算", _
                                "8111,00000,予防通所リハ中山間地域等加算日割", _
                                "8001,01688,予防通所リハビリ１１・定超", _
                                "8011,03380,予防通所リハビリ１２・定超", _
                                "8201,01688,予防通所リハビリ２１・定超", _
                                "8211,03380,予防通所リハビリ２２・定超", _
                                "9001,01688,予防通所リハビリ１１・人欠", _
                                "9011,03380,予防通所リハビリ１２・人欠", _
                                "9201,01688,予防通所リハビリ２１・人欠", _
                                "9211,03380,予防通所リハビリ２２・人欠", _
                                "1112,00079,予防通所リハビリ１１・日割", _
                                "1122,00159,予防通所リハビリ１２・日割", _
                                "2112,00079,予防通所リハビリ２１・日割", _
                                "2122,00159,予防通所リハビリ２２・日割", _
                                "8002,00056,予防通所リハビリ１１・定超・日割", _
                                "8012,00111,予防通所リハビリ１２・定超・日割", _
                                "8202,00056,予防通所リハビリ２１・定超・日割", _
                                "8212,00111,予防通所リハビリ２２・定超・日割", _
                                "9002,00056,予防通所リハビリ１１・人欠・日割", _
                                "9012,00111,予防通所リハビリ１２・人欠・日割", _
                                "9202,00056,予防通所リハビリ２１・人欠・日割", _
                                "9212,00111,予防通所リハビリ２２・人欠・日割"}

        ' The list holds 46 rows, so the upper bound here is 45.
        ReDim 国保連サービスコード.V4_ServiceCodeTable_66(vTbl.Length - 1)
        Array.Copy(vTbl, 国保連サービスコード.V4_ServiceCodeTable_66, vTbl.Length)
    End Sub
    ''========================================================================================
    ''　サービスコードが定められている場合は、ここに定型文を生成するルーチンを記述
    ''========================================================================================
    Public Sub Get_71_ServiceCode(ByVal iKubun As String, ByVal iServiceHi As String, ByVal iIs3kyu As Boolean, ByVal iHiwariNissu As Integer, _
                       ByVal iStartTime As Date, ByVal iEndTime As Date, _
                       ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String)
        oMeisyo = "" : oCode = "" : oMsg = ""
        Dim vStr As String : vStr = "夜間訪問介護"
        ' The 基本 test comes before any category test. Any iServiceHi containing 基本 therefore
        ' yields "夜間訪問介護Ⅰ基本", or that name with ・日割, whatever iKubun holds.
        If InStr(iServiceHi, "基本") > 0 Then
            vStr = vStr & "Ⅰ基本"
            If Not isNullInt(iHiwariNissu) Then vStr = vStr & "・日割"
        ElseIf fc.ToInt(iKubun) = 1 Then
            ' Within category 1, 定期 is tested before Ⅰ, and Ⅰ before Ⅱ, so the first keyword found
            ' decides. If none is present, vStr stays "夜間訪問介護" (plus ・３級 if set), and the lookup
            ' later fails.
            If InStr(iServiceHi, "定期") > 0 Then
                vStr = vStr & "Ⅰ定期巡回"
            ElseIf InStr(iServiceHi, "Ⅰ") > 0 Then
                vStr = vStr & "Ⅰ随時訪問Ⅰ"
            ElseIf InStr(iServiceHi, "Ⅱ") > 0 Then
                vStr = vStr & "Ⅰ随時訪問Ⅱ"
            End If
            ' For example, an iServiceHi containing Ⅱ with iIs3kyu True gives "夜間訪問介護Ⅰ随時訪問Ⅱ・３級",
            ' which is row 1142. The day count is ignored on this path.
            If iIs3kyu Then vStr = vStr & "・３級"
        ElseIf fc.ToInt(iKubun) = 2 Then
            vStr = vStr & "Ⅱ"
            ' Category 2 and the basic fee take the per-diem suffix; category 1 visits take only the ３級 suffix.
            If Not isNullInt(iHiwariNissu) Then vStr = vStr & "・日割"
        End If

        ' When iKubun is neither 1 nor 2 and 基本 is absent, no branch adds anything. vStr is then
        ' only "夜間訪問介護", which matches no row, so the method ends with the not-found message.
        For Each v As String In 国保連サービスコード.V4_ServiceCodeTable_71
            If vStr = Mid(v, 12) Then
                oCode = Mid(v, 1, 4)
                oMeisyo = vStr
                Exit Sub
            End If
        Next
        oMsg = "サービスコード取得不可"

    End Sub
    ''========================================================================================
    Sub InitServiceCodeTable_71()
        ' Get_71_ServiceCode builds no ・同一 suffix and no 市町村独自加算 name, so those rows are not
        ' reachable through it. The basic fee (1111) and category Ⅱ (2111) rows, with their ・日割
        ' forms, are reachable.
        Dim vTbl() As String = {"1111,01000,夜間訪問介護Ⅰ基本", _
                 "1121,00381,夜間訪問介護Ⅰ定期巡回", _
                 "1122,00267,夜間訪問介護Ⅰ定期巡回・３級", _
                 "1123,00343,夜間訪問介護Ⅰ定期巡回・同一", _
                 "1131,00580,夜間訪問介護Ⅰ随時訪問Ⅰ", _
                 "1132,00406,夜間訪問介護Ⅰ随時訪問Ⅰ・３級", _
                 "1133,00522,夜間訪問介護Ⅰ随時訪問Ⅰ・同一", _
                 "1141,00780,夜間訪問介護Ⅰ随時訪問Ⅱ", _
                 "1142,00546,夜間訪問介護Ⅰ随時訪問Ⅱ・３級", _
                 "1143,00702,夜間訪問介護Ⅰ随時訪問Ⅱ・同一", _
                 "6101,00012,夜間訪問サービス提供体制加算Ⅰ", _
                 "6102,00084,夜間訪問サービス提供体制加算Ⅱ", _
                 "6103,00000,夜間訪問介護処遇改善加算Ⅰ", _
                 "6105,00000,夜間訪問介護処遇改善加算Ⅱ", _
                 "6107,00000,夜間訪問介護処遇改善加算Ⅲ", _
                 "6136,00610,夜間訪問介護２４時間通報対応加算", _
                 "7201,00050,基本夜間訪問Ⅰ市町村独自加算１", _
                 "7202,00002,基夜間訪問Ⅰ市町村独自加算１日割", _
                 "7203,00100,基本夜間訪問Ⅰ市町村独自加算２", _
                 "7204,00003,基夜間訪問Ⅰ市町村独自加算２日割", _
                 "7205,00150,基本夜間訪問Ⅰ市町村独自加算３", _
                 "7206,00005,基夜間訪問Ⅰ市町村独自加算３日割", _
                 "7207,00200,基本夜間訪問Ⅰ市町村独自加算４", _
                 "7208,00007,基夜間訪問Ⅰ市町村独自加算４日割", _
                 "7209,00250,基本夜間訪問Ⅰ市町村独自加算５", _
                 "7210,00008,基夜間訪問Ⅰ市町村独自加算５日割", _
                 "7211,00300,基本夜間訪問Ⅰ市町村独自加算６", _
                 "7212,00010,基夜間訪問Ⅰ市町村独自加算６日割", _
                 "7301,00050,夜間訪問介護Ⅱ市町村独自加算１", _
                 "7302,00002,夜間訪問Ⅱ市町村独自加算１日割", _
                 "7303,00100,夜間訪問介護Ⅱ市町村独自加算２", _
                 "7304,00003,夜間訪問Ⅱ市町村独自加算２日割", _
                 "7305,00150,夜間訪問介護Ⅱ市町村独自加算３", _
                 "7306,00005,夜間訪問Ⅱ市町村独自加算３日割", _
                 "7307,00200,夜間訪問介護Ⅱ市町村独自加算４", _
                 "7308,00007,夜間訪問Ⅱ市町村独自加算４日割", _
                 "7309,00250,夜間訪問介護Ⅱ市町村独自加算５", _
                 "7310,00008,夜間訪問Ⅱ市町村独自加算５日割", _
                 "7311,00300,夜間訪問介護Ⅱ市町村独自加算６", _
                 "7312,00010,夜間訪問Ⅱ市町村独自加算６日割", _
                 "2111,02760,夜間訪問介護Ⅱ", _
                 "2113,02484,夜間訪問介護Ⅱ・同一", _
                 "1112,00033,夜間訪問介護Ⅰ基本・日割", _
                 "2112,00091,夜間訪問介護Ⅱ・日割", _
                 "2114,00082,夜間訪問介護Ⅱ・同一・日割"}

        ReDim 国保連サービスコード.V4_ServiceCodeTable_71(vTbl.Length - 1)
        Array.Copy(vTbl, 国保連サービスコード.V4_ServiceCodeTable_71, vTbl.Length)
    End Sub

    ''========================================================================================
    ''　サービスコードが定められている場合は、ここに定型文を生成するルーチンを記述
    ''========================================================================================
    Public Sub Get_72_ServiceCode(ByVal iGenzanKubun As String, _
                                  ByVal iIsNitijo As Boolean, _
                       ByVal iYokaigodo As String, _
                       ByVal iStartTime As Date, ByVal iEndTime As Date, _
                       ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String, _
                       ByVal jjV2_詳細_地域密着通所介護_施設区分 As String)
        oMeisyo = "" : oCode = "" : oMsg = ""
        ' The class is validated here, so the later Select, which has no Case Else, always appends
        ' one of Ⅰⅰ, Ⅰⅱ or Ⅱ.
        Select Case fc.ToInt(jjV2_詳細_地域密着通所介護_施設区分)
            Case 1, 2, 3
            Case Else : oMsg = "事業所情報の施設区分が未設定か不正(" & jjV2_詳細_地域密着通所介護_施設区分 & ")" : Exit Sub
        End Select

        ' Minutes are rounded up to a multiple of 30. For example, 9:00 to 12:10 is 190 minutes;
        ' (190 + 29) / 30 = 7.3, Fix gives 7, so vTime = 210. Exactly 180 minutes gives 209 / 30 =
        ' 6.96, which becomes 180. An end time before the start time gives a negative value, which
        ' fails the range check below.
        Dim vTime As Integer = Fix((DateDiff(DateInterval.Minute, iStartTime, iEndTime) + 29) / 30) * 30 'Ver4.3.2反映 計算時間の丸めを30分に変更（"15分値をｆix"でシフトして丸め）
        ' The range test uses the rounded value. When a time is unset but the rounded length is
        ' within range, the method returns with every output still empty and no message.
        If vTime < 120 Or 600 < vTime Or isNullDate(iStartTime) Or isNullDate(iEndTime) Then
            If vTime < 120 Or 600 < vTime Then
                oMsg = "指定可能な時間数は２時間以上、１０時間未満です"
            End If
            Exit Sub
        End If

        If iStartTime = iEndTime Then oMsg = "開始時間と終了時間が矛盾しています" : Exit Sub

        ' When iIsNitijo is False, any value from 480 upward is held at 480. It then lands in the
        ' 360–480 band and gets no ・延 suffix; for example, 570 rounded minutes become 480.
        If 480 <= vTime Then If iIsNitijo = False Then vTime = 480

        Dim vStr As String : vStr = "認知症通所介護"
        Dim vJisox As String : vJisox = ""
        Select Case fc.ToInt(jjV2_詳細_地域密着通所介護_施設区分)
            Case 1 : vStr = vStr & "Ⅰⅰ"
            Case 2 : vStr = vStr & "Ⅰⅱ"
            Case 3 : vStr = vStr & "Ⅱ"
        End Select
        ' The bands exclude their lower edge. 150 gives digit １ with ・時減; 210 or 240 give １; 270
        ' to 360 give ２; 390 to 480 give ３; 510 to 540 give ３ with ・延１; 570 to 600 give ３ with
        ' ・延２. A rounded value of exactly 120 passes the earlier check but matches no band, so it
        ' reaches the Else branch.
        If 120 < vTime AndAlso vTime <= 180 Then
            vStr = vStr & "１"
            vJisox = "・時減"
        ElseIf 180 < vTime AndAlso vTime <= 240 Then
            vStr = vStr & "１"
        ElseIf 240 < vTime AndAlso vTime <= 360 Then
            vStr = vStr & "２"
        ElseIf 360 < vTime AndAlso vTime <= 480 Then
            vStr = vStr & "３"
        ElseIf 480 < vTime AndAlso vTime <= 540 Then
            vStr = vStr & "３"
            vJisox = "・延１"
        ElseIf 540 < vTime AndAlso vTime <= 600 Then
            vStr = vStr & "３"
            vJisox = "・延２"
        Else
            oMsg = "指定可能な時間数は２時間以上、１０時間未満です"
            Exit Sub
        End If
        ' The care level digit follows the time band digit. For example, class 1, 300 minutes and
        ' 要介護２ give "認知症通所介護Ⅰⅰ２２".
        Select Case iYokaigodo
            Case "要介護１" : vStr = vStr & "１"
            Case "要介護２" : vStr = vStr & "２"
            Case "要介護３" : vStr = vStr & "３"
            Case "要介護４" : vStr = vStr & "４"
            Case "要介護５" : vStr = vStr & "５"
            Case Else : oMsg = "要介護度が不正(" & iYokaigodo & ")" : Exit Sub
        End Select
        ' Here 欠 is tested before 超, the reverse of the order in Get_65_ServiceCode and
        ' Get_66_ServiceCode, so a value containing both yields ・人欠. Either reduction also
        ' shortens the prefix to "認知通所" through Replace on the whole built string.
        If InStr(iGenzanKubun, "欠") > 0 Then
            vStr = vStr & "・人欠"
            vStr = Replace(vStr, "認知症通所", "認知通所")
        ElseIf 0 < InStr(iGenzanKubun, "超") Then
            vStr = vStr & "・定超"
            vStr = Replace(vStr, "認知症通所", "認知通所")
        End If
        ' The time suffix goes last, after any reduction suffix. For example, class 3, 570 minutes
        ' with iIsNitijo True, 要介護３ and a 超 value give "認知通所介護Ⅱ３３・定超・延２".
        vStr = vStr & vJisox

        ' This uses the same fixed-position comparison as the other lookups, and on a match the
        ' built name becomes oMeisyo.
        For Each v As String In 国保連サービスコード.V4_ServiceCodeTable_72
            If vStr = Mid(v, 12) Then
                oCode = Mid(v, 1, 4)
                oMeisyo = vStr
                Exit Sub
            End If
        Next
        ' oMsg is set here only when every earlier check passed but no row's name equals the built
        ' string.
        oMsg = "サービスコード取得不可"
    End Sub
End Module
