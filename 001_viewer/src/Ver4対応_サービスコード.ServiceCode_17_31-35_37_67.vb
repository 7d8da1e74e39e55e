' Loads the service-code tables and turns a caller's selections into a code from them. Each
' InitServiceCodeTable_NN routine copies a fixed list of "code,five-digit field,name" rows into
' the matching V4_ServiceCodeTable_NN array on 国保連サービスコード. Get_31_ServiceCode and
' Get_34_ServiceCode build a name string from the qualification and option flags, then scan table
' 31 or 34 for a row whose name equals it exactly. The Init routine for a table must run before
' the lookup that reads it. Get_37_ServiceCode builds a name for the group-living case from the
' deduction, care-level and night-shift inputs.
Partial Module Ver4対応_サービスコード
    ''' <summary>
    ''' Fills table 17 with item rows numbered 10xx and their 80xx, 81xx and 82xx counterparts; rows
    ''' in each group share the last two digits, so 1001, 8001, 8101 and 8201 are all the 車いす item.
    ''' </summary>
    Public Sub InitServiceCodeTable_17()
        ' Each row is a 4-character code, a comma, a 5-character field, a comma and the name, so
        ' the name always begins at character 12; a lookup that slices with Mid depends on these
        ' fixed widths.
        Dim iarray As String() = { _
        "1001,00000,車いす貸与", _
        "1002,00000,車いす付属品貸与", _
        "1003,00000,特殊寝台貸与", _
        "1004,00000,特殊寝台付属品貸与", _
        "1005,00000,床ずれ防止用具貸与", _
        "1006,00000,体位変換器貸与", _
        "1007,00000,手すり貸与", _
        "1008,00000,スロープ貸与", _
        "1009,00000,歩行器貸与", _
        "1010,00000,歩行補助つえ貸与", _
        "1011,00000,徘徊感知機器貸与", _
        "1012,00000,移動用リフト貸与", _
        "1013,00000,自動排泄処理装置貸与", _
        "8001,00000,車いす貸与特地加算", _
        "8002,00000,車いす付属品貸与特地加算", _
        "8003,00000,特殊寝台貸与特地加算", _
        "8004,00000,特殊寝台付属品貸与特地加算", _
        "8005,00000,床ずれ防止用具貸与特地加算", _
        "8006,00000,体位変換器貸与特地加算", _
        "8007,00000,手すり貸与特地加算", _
        "8008,00000,スロープ貸与特地加算", _
        "8009,00000,歩行器貸与特地加算", _
        "8010,00000,歩行補助つえ貸与特地加算", _
        "8011,00000,徘徊感知機器貸与特地加算", _
        "8012,00000,移動用リフト貸与特地加算", _
        "8013,00000,自動排泄処理装置貸与特地加算", _
        "8101,00000,車いす貸与小規模加算", _
        "8102,00000,車いす付属品貸与小規模加算", _
        "8103,00000,特殊寝台貸与小規模加算", _
        "8104,00000,特殊寝台付属品貸与小規模加算", _
        "8105,00000,床ずれ防止用具貸与小規模加算", _
        "8106,00000,体位変換器貸与小規模加算", _
        "8107,00000,手すり貸与小規模加算", _
        "8108,00000,スロープ貸与小規模加算", _
        "8109,00000,歩行器貸与小規模加算", _
        "8110,00000,歩行補助つえ貸与小規模加算", _
        "8111,00000,徘徊感知機器貸与小規模加算", _
        "8112,00000,移動用リフト貸与小規模加算", _
        "8113,00000,自動排泄処理装置貸与小規模加算", _
        "8201,00000,車いす貸与中山間地域加算", _
        "8202,00000,車いす付属品貸与中山間地域加算", _
        "8203,00000,特殊寝台貸与中山間地域加算", _
        "8204,00000,特殊寝台付属品貸与中山間地域加算", _
        "8205,00000,床ずれ防止用具貸与中山間地域加算", _
        "8206,00000,体位変換器貸与中山間地域加算", _
        "8207,00000,手すり貸与中山間地域加算", _
        "8208,00000,スロープ貸与中山間地域加算", _
        "8209,00000,歩行器貸与中山間地域加算", _
        "8210,00000,歩行補助つえ貸与中山間地域加算", _
        "8211,00000,徘徊感知機器貸与中山間地域加算", _
        "8212,00000,移動用リフト貸与中山間地域加算", _
        "8213,00000,自動排泄装置貸与中山間地域加算"}
        ' ReDim gives the shared field a fresh array sized to the literal list, so calling the
        ' routine again replaces the old table instead of appending to it.
        ReDim 国保連サービスコード.V4_ServiceCodeTable_17(0 To iarray.Length - 1)
        ' Copies every row from the local literal into the shared array; the local array is
        ' discarded when the routine returns.
        System.Array.Copy(iarray, 国保連サービスコード.V4_ServiceCodeTable_17, iarray.Length)
    End Sub
    Public Sub InitServiceCodeTable_67()
        ' Same layout as table 17, with every name prefixed by 予防; unlike table 17, the 8210 to
        ' 8213 rows carry non-zero second fields.
        Dim iarray As String() = {"1001,00000,予防車いす貸与", _
                                  "1002,00000,予防車いす付属品貸与", _
                                  "1003,00000,予防特殊寝台貸与", _
                                  "1004,00000,予防特殊寝台付属品貸与", _
                                  "1005,00000,予防床ずれ防止用具貸与", _
                                  "1006,00000,予防体位変換器貸与", _
                                  "1007,00000,予防手すり貸与", _
                                  "1008,00000,予防スロープ貸与", _
                                  "1009,00000,予防歩行器貸与", _
                                  "1010,00000,予防歩行補助つえ貸与", _
                                  "1011,00000,予防徘徊感知機器貸与", _
                                  "1012,00000,予防移動用リフト貸与", _
                                  "1013,00000,予防自動排泄処理装置貸与", _
                                  "8001,00000,予防車いす貸与特地加算", _
                                  "8002,00000,予防車いす付属品貸与特地加算", _
                                  "8003,00000,予防特殊寝台貸与特地加算", _
                                  "8004,00000,予防特殊寝台付属品貸与特地加算", _
                                  "8005,00000,予防床ずれ防止用具貸与特地加算", _
                                  "8006,00000,予防体位変換器貸与特地加算", _
                                  "8007,00000,予防手すり貸与特地加算", _
                                  "8008,00000,予防スロープ貸与特地加算", _
                                  "8009,00000,予防歩行器貸与特地加算", _
                                  "8010,00000,予防歩行補助つえ貸与特地加算", _
                                  "8011,00000,予防徘徊感知機器貸与特地加算", _
                                  "8012,00000,予防移動用リフト貸与特地加算", _
                                  "8013,00000,予防自動排泄装置貸与特地加算", _
                                  "8101,00000,予防車いす貸与小規模加算", _
                                  "8102,00000,予防車いす付属品貸与小規模加算", _
                                  "8103,00000,予防特殊寝台貸与小規模加算", _
                                  "8104,00000,予防特殊寝台付属品貸与小規模加算", _
                                  "8105,00000,予防床ずれ防止用具貸与小規模加算", _
                                  "8106,00000,予防体位変換器貸与小規模加算", _
                                  "8107,00000,予防手すり貸与小規模加算", _
                                  "8108,00000,予防スロープ貸与小規模加算", _
                                  "8109,00000,予防歩行器貸与小規模加算", _
                                  "8110,00000,予防歩行補助つえ貸与小規模加算", _
                                  "8111,00000,予防徘徊感知機器貸与小規模加算", _
                                  "8112,00000,予防移動用リフト貸与小規模加算", _
                                  "8113,00000,予防自動排泄装置貸与小規模加算", _
                                  "8201,00000,予防車いす貸与山間地域加算", _
                                  "8202,00000,予防車いす付属品貸与山間地域加算", _
                                  "8203,00000,予防特殊寝台貸与山間地域加算", _
                                  "8204,00000,予防特殊寝台付属品貸与山間加算", _
                                  "8205,00000,予防床ずれ防止用具貸与山間加算", _
                                  "8206,00000,予防体位変換器貸与山間地域加算", _
                                  "8207,00000,予防手すり貸与山間地域加算", _
                                  "8208,00000,予防スロープ貸与山間地域加算", _
                                  "8209,00000,予防歩行器貸与山間地域加算", _
                                  "8210,00412,予防歩行補助つえ貸与山間地域加算", _
                                  "8211,00300,予防徘徊感知機器貸与山間地域加算", _
                                  "8212,00300,予防移動用リフト貸与山間地域加算", _
                                  "8213,01380,予防自動排泄装置貸与山間地域加算"}
        ' Resizes and refills V4_ServiceCodeTable_67 in the same way as table 17, so rows do not
        ' accumulate over repeated calls.
        ReDim 国保連サービスコード.V4_ServiceCodeTable_67(0 To iarray.Length - 1)
        System.Array.Copy(iarray, 国保連サービスコード.V4_ServiceCodeTable_67, iarray.Length)
    End Sub

    ''' <summary>
    ''' Outputs are returned through ByRef parameters; oMsg is empty on success and holds a
    ''' user-facing message otherwise, while iStartDateTime and iEndDateTime take no part in
    ''' building the result.
    ''' </summary>
    Public Sub Get_31_ServiceCode(ByVal iShikaku As String, ByVal iSidoHi As String, ByVal iIsJohoGenzan As Boolean, ByVal iIsYakugakutekiSido As Boolean, ByVal iIsZaitaku As Boolean, ByVal iIsCancer As Boolean, ByVal iStartDateTime As Date, ByVal iEndDateTime As Date, ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String)
        'iIsJohoGenzanは今のところ未情報減算のみが関わる。（新規指示の減算など）将来複数の減算が出てくると1つで表現できなくなる可能性。

        oMeisyo = ""
        oCode = ""
        ' Every output is cleared first so that each early Exit Sub leaves an empty name and code,
        ' with oMsg as the only result.
        oMsg = ""

        'まず名称を作る
        Dim sMeisyo As String = ""
        ' Qualification values 1 to 7 each select a branch, and every branch compares
        ' fc.ToInt(iShikaku) against a literal; any other result falls through to the message
        ' branch below.
        If 1 = fc.ToInt(iShikaku) Then
            sMeisyo = "居宅療養管理指導"
            If 1 = fc.ToInt(iSidoHi) Then
                ' For the 指導費 Ⅰ case, the deduction flag replaces the whole name with a fixed
                ' string instead of appending to it; Get_34_ServiceCode appends ・未情報減算 in the same
                ' spot.
                sMeisyo += "Ⅰ"
                If iIsJohoGenzan Then
                    sMeisyo = "居宅療養Ⅰ・未情報減算"
                End If
            ElseIf 2 = fc.ToInt(iSidoHi) Then
                sMeisyo += "Ⅱ"
            Else
                ' An iSidoHi that converts to neither 1 nor 2 stops here with no lookup, because
                ' the name would have no Ⅰ or Ⅱ suffix.
                oMsg = "指導費の（Ⅰ）か（Ⅱ）を選択してください"
                Exit Sub
            End If

        ElseIf 2 = fc.ToInt(iShikaku) OrElse 3 = fc.ToInt(iShikaku) Then
            ' Qualification 2 appends Ⅰ and qualification 3 appends Ⅱ, then a digit follows for
            ' the setting: at home gives １, not at home with cancer (qualification 3 only) gives
            ' ３, and not at home without cancer gives ２.
            sMeisyo = "薬剤師居宅療養"
            If 2 = fc.ToInt(iShikaku) Then
                sMeisyo += "Ⅰ"
            Else
                sMeisyo += "Ⅱ"
            End If
            If iIsZaitaku Then
                sMeisyo += "１"
                ' Cancer is rejected for at-home users even after １ was appended; the partly built
                ' name is dropped because oMeisyo stays empty.
                If iIsCancer Then
                    oMsg = "「施設利用者」のみ、「末期がん患者」をチェックできます"
                    Exit Sub
                End If
            Else
                If 3 = fc.ToInt(iShikaku) AndAlso iIsCancer Then
                    sMeisyo += "３"
                Else
                    If iIsCancer Then
                        ' Reached when the user is not at home and cancer is checked but the
                        ' qualification is 2, because only qualification 3 maps to the ３ row.
                        oMsg = "資格者区分が「3.薬局の薬剤師」のみ、「末期がん患者」をチェックできます"
                        Exit Sub
                    Else
                        sMeisyo += "２"
                    End If
                End If
            End If
            If iIsYakugakutekiSido Then
                ' Appended last so the name matches the table's ordering; for example,
                ' qualification 2, at home, no cancer and this flag gives 薬剤師居宅療養Ⅰ１・特薬, which
                ' finds row 1222.
                sMeisyo += "・特薬"
            End If

        ElseIf 4 = fc.ToInt(iShikaku) Then
            ' The at-home flag alone picks the suffix: true gives Ⅰ and false gives Ⅱ, so
            ' 管理栄養士居宅療養Ⅰ finds 1131.
            sMeisyo = "管理栄養士居宅療養"
            If iIsZaitaku Then
                sMeisyo += "Ⅰ"
            Else
                sMeisyo += "Ⅱ"
            End If

        ElseIf 5 = fc.ToInt(iShikaku) Then
            ' Same at-home rule as qualification 4, producing 歯科衛生士等居宅療養Ⅰ or Ⅱ.
            sMeisyo = "歯科衛生士等居宅療養"
            If iIsZaitaku Then
                sMeisyo += "Ⅰ"
            Else
                sMeisyo += "Ⅱ"
            End If
        ElseIf 6 = fc.ToInt(iShikaku) Then
            ' Qualifications 6 and 7 set a fixed name with no Ⅰ/Ⅱ suffix, and the other flags are
            ' ignored here.
            sMeisyo = "看護職員居宅療養"
        ElseIf 7 = fc.ToInt(iShikaku) Then
            sMeisyo = "看護職員居宅療養・准看"
        Else
            ' The empty string is checked against the raw input, not the converted value, so a
            ' blank selection asks for a choice while any other unmatched value is echoed back in
            ' the message.
            If "" = iShikaku Then
                oMsg = "資格者区分を選択してください"
                Exit Sub
            Else
                oMsg = "資格者区分が不正(" & iShikaku & ")"
                Exit Sub
            End If
        End If

        'テーブルから探す
        Dim tStr As String
        ' Linear scan in table order; the first row whose name equals sMeisyo exactly wins, so
        ' names must be unique in the table for the result to be unambiguous.
        For Each tStr In 国保連サービスコード.V4_ServiceCodeTable_31
            ' Mid from character 12 is everything after the second comma; for 1221,00550,薬剤師居宅療養Ⅰ１
            ' it yields 薬剤師居宅療養Ⅰ１, and the comparison is exact and case- and width-sensitive.
            If sMeisyo = Mid(tStr, 12) Then
                ' The first four characters are the code, 1221 in the example above; the
                ' five-digit field is never read by this lookup.
                oCode = Mid(tStr, 1, 4)
                oMeisyo = sMeisyo
                Exit Sub
            End If
        Next
        ' Reached only when no row's name matches, leaving oCode and oMeisyo at the empty values
        ' set at the start.
        oMsg = "サービスコード取得不可"
    End Sub
    '------------------------------------------------------------2006.04.01 service code
    '------------------------------------------------------------2008.04.01 service code
    Public Sub InitServiceCodeTable_31()
        ' Rows here are looked up by name, so a name changed in this list must still equal the
        ' string Get_31_ServiceCode builds, or the lookup falls through to the not-found message.
        Dim iarray As String() = { _
        "1111,00500,医師居宅療養管理指導Ⅰ１", _
        "1113,00450,医師居宅療養管理指導Ⅰ２", _
        "1112,00290,医師居宅療養管理指導Ⅱ１", _
        "1114,00261,医師居宅療養管理指導Ⅱ２", _
        "2111,00500,歯科医師居宅療養管理指導Ⅰ", _
        "2112,00450,歯科医師居宅療養管理指導Ⅱ", _
        "1221,00550,薬剤師居宅療養Ⅰ１", _
        "1222,00650,薬剤師居宅療養Ⅰ１・特薬", _
        "1251,00385,薬剤師居宅療養Ⅰ２", _
        "1252,00485,薬剤師居宅療養Ⅰ２・特薬", _
        "1223,00500,薬剤師居宅療養Ⅱ１", _
        "1224,00600,薬剤師居宅療養Ⅱ１・特薬", _
        "1255,00500,薬剤師居宅療養Ⅱ２", _
        "1256,00600,薬剤師居宅療養Ⅱ２・特薬", _
        "1225,00350,薬剤師居宅療養Ⅱ３", _
        "1226,00450,薬剤師居宅療養Ⅱ３・特薬", _
        "1253,00350,薬剤師居宅療養Ⅱ４", _
        "1254,00450,薬剤師居宅療養Ⅱ４・特薬", _
        "1131,00530,管理栄養士居宅療養Ⅰ", _
        "1132,00450,管理栄養士居宅療養Ⅱ", _
        "1241,00350,歯科衛生士等居宅療養Ⅰ", _
        "1243,00300,歯科衛生士等居宅療養Ⅱ", _
        "1261,00400,看護職員居宅療養Ⅰ", _
        "1262,00360,看護職員居宅療養Ⅰ・准看", _
        "1263,00360,看護職員居宅療養Ⅱ", _
        "1264,00324,看護職員居宅療養Ⅱ・准看"}
        ' Rebuilds V4_ServiceCodeTable_31 from the literal; Get_31_ServiceCode reads this array,
        ' so this must run before that lookup.
        ReDim 国保連サービスコード.V4_ServiceCodeTable_31(0 To iarray.Length - 1)
        System.Array.Copy(iarray, 国保連サービスコード.V4_ServiceCodeTable_31, iarray.Length)
    End Sub
    Public Sub InitServiceCodeTable_32()
        ' The 8xxx rows add ・超 and the 9xxx rows add ・欠 to the 1xxx and 2xxx names; matching 超 and
        ' 欠 rows carry the same second field, for example 8001 and 9001 both have 00561.
        Dim iarray As String() = { _
        "1111,00802,認知症共同生活介護Ⅰ１", _
        "1113,00778,認知症共同生活介護Ⅰ１・夜減", _
        "1121,00840,認知症共同生活介護Ⅰ２", _
        "1123,00815,認知症共同生活介護Ⅰ２・夜減", _
        "1131,00865,認知症共同生活介護Ⅰ３", _
        "1133,00839,認知症共同生活介護Ⅰ３・夜減", _
        "1141,00882,認知症共同生活介護Ⅰ４", _
        "1143,00856,認知症共同生活介護Ⅰ４・夜減", _
        "1151,00900,認知症共同生活介護Ⅰ５", _
        "1153,00873,認知症共同生活介護Ⅰ５・夜減", _
        "2111,00789,認知症共同生活介護Ⅱ１", _
        "2113,00765,認知症共同生活介護Ⅱ１・夜減", _
        "2121,00827,認知症共同生活介護Ⅱ２", _
        "2123,00802,認知症共同生活介護Ⅱ２・夜減", _
        "2131,00852,認知症共同生活介護Ⅱ３", _
        "2133,00826,認知症共同生活介護Ⅱ３・夜減", _
        "2141,00869,認知症共同生活介護Ⅱ４", _
        "2143,00843,認知症共同生活介護Ⅱ４・夜減", _
        "2151,00886,認知症共同生活介護Ⅱ５", _
        "2153,00859,認知症共同生活介護Ⅱ５・夜減", _
        "6141,00050,認知症対応型夜間ケア加算Ⅰ", _
        "6151,00025,認知症対応型夜間ケア加算Ⅱ", _
        "6109,00120,認知症対応型若年性認知症受入加算", _
        "6142,00080,認知症対応型看取り介護加算１", _
        "6143,00680,認知症対応型看取り介護加算２", _
        "6144,01280,認知症対応型看取り介護加算３", _
        "1550,00030,認知症対応型初期加算", _
        "1600,00039,認知症対応型医療連携体制加算", _
        "6502,00400,認知症対応型退居時相談援助加算", _
        "6133,00003,認知症対応型認知症専門ケア加算Ⅰ", _
        "6134,00004,認知症対応型認知症専門ケア加算Ⅱ", _
        "6101,00012,認知症対応サービス提供体制加算Ⅰ", _
        "6102,00006,認知症対応サービス提供体制加算Ⅱ", _
        "6103,00006,認知症対応サービス提供体制加算Ⅲ", _
        "6104,00000,認知症対応型処遇改善加算Ⅰ", _
        "6105,00000,認知症対応型処遇改善加算Ⅱ", _
        "8001,00561,認知症共同生活介護Ⅰ１・超", _
        "8003,00545,認知症共同生活介護Ⅰ１・夜減・超", _
        "8011,00588,認知症共同生活介護Ⅰ２・超", _
        "8013,00571,認知症共同生活介護Ⅰ２・夜減・超", _
        "8021,00606,認知症共同生活介護Ⅰ３・超", _
        "8023,00587,認知症共同生活介護Ⅰ３・夜減・超", _
        "8031,00617,認知症共同生活介護Ⅰ４・超", _
        "8033,00599,認知症共同生活介護Ⅰ４・夜減・超", _
        "8041,00630,認知症共同生活介護Ⅰ５・超", _
        "8043,00611,認知症共同生活介護Ⅰ５・夜減・超", _
        "8101,00552,認知症共同生活介護Ⅱ１・超", _
        "8103,00536,認知症共同生活介護Ⅱ１・夜減・超", _
        "8111,00579,認知症共同生活介護Ⅱ２・超", _
        "8113,00561,認知症共同生活介護Ⅱ２・夜減・超", _
        "8121,00596,認知症共同生活介護Ⅱ３・超", _
        "8123,00578,認知症共同生活介護Ⅱ３・夜減・超", _
        "8131,00608,認知症共同生活介護Ⅱ４・超", _
        "8133,00590,認知症共同生活介護Ⅱ４・夜減・超", _
        "8141,00620,認知症共同生活介護Ⅱ５・超", _
        "8143,00601,認知症共同生活介護Ⅱ５・夜減・超", _
        "9001,00561,認知症共同生活介護Ⅰ１・欠", _
        "9003,00545,認知症共同生活介護Ⅰ１・夜減・欠", _
        "9011,00588,認知症共同生活介護Ⅰ２・欠", _
        "9013,00571,認知症共同生活介護Ⅰ２・夜減・欠", _
        "9021,00606,認知症共同生活介護Ⅰ３・欠", _
        "9023,00587,認知症共同生活介護Ⅰ３・夜減・欠", _
        "9031,00617,認知症共同生活介護Ⅰ４・欠", _
        "9033,00599,認知症共同生活介護Ⅰ４・夜減・欠", _
        "9041,00630,認知症共同生活介護Ⅰ５・欠", _
        "9043,00611,認知症共同生活介護Ⅰ５・夜減・欠", _
        "9101,00552,認知症共同生活介護Ⅱ１・欠", _
        "9103,00536,認知症共同生活介護Ⅱ１・夜減・欠", _
        "9111,00579,認知症共同生活介護Ⅱ２・欠", _
        "9113,00561,認知症共同生活介護Ⅱ２・夜減・欠", _
        "9121,00596,認知症共同生活介護Ⅱ３・欠", _
        "9123,00578,認知症共同生活介護Ⅱ３・夜減・欠", _
        "9131,00608,認知症共同生活介護Ⅱ４・欠", _
        "9133,00590,認知症共同生活介護Ⅱ４・夜減・欠", _
        "9141,00620,認知症共同生活介護Ⅱ５・欠", _
        "9143,00601,認知症共同生活介護Ⅱ５・夜減・欠"}
        ' Replaces any earlier V4_ServiceCodeTable_32 with a fresh copy of the rows above.
        ReDim 国保連サービスコード.V4_ServiceCodeTable_32(0 To iarray.Length - 1)
        System.Array.Copy(iarray, 国保連サービスコード.V4_ServiceCodeTable_32, iarray.Length)
    End Sub

    Public Sub InitServiceCodeTable_33()
        ' The 9xxx rows repeat the five 特定施設生活介護 levels with ・人欠 appended, each with a smaller
        ' second field than its 1xxx counterpart.
        Dim iarray As String() = { _
        "1111,00560,特定施設生活介護１", _
        "1121,00628,特定施設生活介護２", _
        "1131,00700,特定施設生活介護３", _
        "1141,00768,特定施設生活介護４", _
        "1151,00838,特定施設生活介護５", _
        "6003,00012,特定施設個別機能訓練加算", _
        "1160,00010,特定施設夜間看護体制加算", _
        "6123,00080,特定施設医療機関連携加算", _
        "6125,00080,特定施設看取り介護加算１", _
        "6126,00680,特定施設看取り介護加算２", _
        "6127,01280,特定施設看取り介護加算３", _
        "6124,00020,特定施設障害者等支援加算", _
        "6128,00000,特定施設処遇改善加算Ⅰ", _
        "6129,00000,特定施設処遇改善加算Ⅱ", _
        "6130,00000,特定施設処遇改善加算Ⅲ", _
        "9011,00392,特定施設生活介護１・人欠", _
        "9021,00440,特定施設生活介護２・人欠", _
        "9031,00490,特定施設生活介護３・人欠", _
        "9041,00538,特定施設生活介護４・人欠", _
        "9051,00587,特定施設生活介護５・人欠"}
        ' Replaces any earlier V4_ServiceCodeTable_33 with a fresh copy of the rows above.
        ReDim 国保連サービスコード.V4_ServiceCodeTable_33(0 To iarray.Length - 1)
        System.Array.Copy(iarray, 国保連サービスコード.V4_ServiceCodeTable_33, iarray.Length)
    End Sub
    '------------------------------------------------------------2008.04.01 service code
    '------------------------------------------------------------２０１１．４月からこっちにかえる　2011.04.01 service code
    Public Sub Get_34_ServiceCode(ByVal iShikaku As String, ByVal iSidoHi As String, ByVal iIsJohoGenzan As Boolean, ByVal iIsYakugakutekiSido As Boolean, ByVal iIsZaitaku As Boolean, ByVal iIsCancer As Boolean, ByVal iStartDateTime As Date, ByVal iEndDateTime As Date, ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String)
        'iIsJohoGenzanは今のところ未情報減算のみが関わる。（新規指示の減算など）将来複数の減算が出てくると1つで表現できなくなる可能性。

        oMeisyo = ""
        ' Same branching as Get_31_ServiceCode, with every name prefixed by 予防 so it matches table
        ' 34; outputs are cleared first for the same early-exit reason.
        oCode = ""
        oMsg = ""

        'まず名称を作る
        Dim sMeisyo As String = ""
        If 1 = fc.ToInt(iShikaku) Then
            sMeisyo = "予防居宅療養"
            If 1 = fc.ToInt(iSidoHi) Then
                sMeisyo += "Ⅰ"
                If iIsJohoGenzan Then
                    ' Appended rather than replacing the name, so Ⅰ with the flag set becomes
                    ' 予防居宅療養Ⅰ・未情報減算.
                    sMeisyo += "・未情報減算"
                End If
            ElseIf 2 = fc.ToInt(iSidoHi) Then
                sMeisyo += "Ⅱ"
            Else
                oMsg = "指導費の（Ⅰ）か（Ⅱ）を選択してください"
                Exit Sub
            End If

        ElseIf 2 = fc.ToInt(iShikaku) OrElse 3 = fc.ToInt(iShikaku) Then
            sMeisyo = "予防薬剤師居宅療養"
            If 2 = fc.ToInt(iShikaku) Then
                sMeisyo += "Ⅰ"
            Else
                sMeisyo += "Ⅱ"
            End If
            If iIsZaitaku Then
                sMeisyo += "１"
                ' As in the non-予防 routine, cancer is allowed only when not at home and only for
                ' qualification 3, which yields the ３ suffix.
                If iIsCancer Then
                    oMsg = "「施設利用者」のみ、「末期がん患者」をチェックできます"
                    Exit Sub
                End If
            Else
                If 3 = fc.ToInt(iShikaku) AndAlso iIsCancer Then
                    sMeisyo += "３"
                Else
                    If iIsCancer Then
                        oMsg = "資格者区分が「3.薬局の薬剤師」のみ、「末期がん患者」をチェックできます"
                        Exit Sub
                    Else
                        sMeisyo += "２"
                    End If
                End If
            End If
            If iIsYakugakutekiSido Then
                ' Appended after the digit, so qualification 3, not at home, with cancer and this
                ' flag gives 予防薬剤師居宅療養Ⅱ３・特薬, which finds row 1226.
                sMeisyo += "・特薬"
            End If
        ElseIf 4 = fc.ToInt(iShikaku) Then
            sMeisyo = "予防管理栄養士居宅療養"
            If iIsZaitaku Then
                sMeisyo += "Ⅰ"
            Else
                sMeisyo += "Ⅱ"
            End If
        ElseIf 5 = fc.ToInt(iShikaku) Then
            sMeisyo = "予防歯科衛生士等居宅療養"
            If iIsZaitaku Then
                sMeisyo += "Ⅰ"
            Else
                sMeisyo += "Ⅱ"
            End If
        ElseIf 6 = fc.ToInt(iShikaku) Then
            sMeisyo = "予防看護職員居宅療養"
        ElseIf 7 = fc.ToInt(iShikaku) Then
            sMeisyo = "予防看護職員居宅療養・准看"
        Else
            ' Tests the raw string so a blank selection and an unrecognised value give different
            ' messages.
            If "" = iShikaku Then
                oMsg = "資格者区分を選択してください"
                Exit Sub
            Else
                oMsg = "資格者区分が不正(" & iShikaku & ")"
                Exit Sub
            End If
        End If

        'テーブルから探す
        Dim tStr As String
        ' Scans table 34 in order and stops at the first exact name match, so
        ' InitServiceCodeTable_34 must have run first.
        For Each tStr In 国保連サービスコード.V4_ServiceCodeTable_34
            If sMeisyo = Mid(tStr, 12) Then
                oCode = Mid(tStr, 1, 4)
                oMeisyo = sMeisyo
                Exit Sub
            End If
        Next
        ' No row matched, so only the message is set and oCode and oMeisyo stay empty.
        oMsg = "サービスコード取得不可"
    End Sub

    Public Sub InitServiceCodeTable_34()
        ' Codes and second fields mirror table 31, with names prefixed by 予防 to match the strings
        ' Get_34_ServiceCode builds.
        Dim iarray As String() = { _
        "1111,00500,予防医師居宅療養Ⅰ１", _
        "1113,00450,予防医師居宅療養Ⅰ２", _
        "1112,00290,予防医師居宅療養Ⅱ１", _
        "1114,00261,予防医師居宅療養Ⅱ２", _
        "2111,00500,予防歯科医師居宅療養Ⅰ", _
        "2112,00450,予防歯科医師居宅療養Ⅱ", _
        "1221,00550,予防薬剤師居宅療養Ⅰ１", _
        "1222,00650,予防薬剤師居宅療養Ⅰ１・特薬", _
        "1251,00385,予防薬剤師居宅療養Ⅰ２", _
        "1252,00485,予防薬剤師居宅療養Ⅰ２・特薬", _
        "1223,00500,予防薬剤師居宅療養Ⅱ１", _
        "1224,00600,予防薬剤師居宅療養Ⅱ１・特薬", _
        "1255,00500,予防薬剤師居宅療養Ⅱ２", _
        "1256,00600,予防薬剤師居宅療養Ⅱ２・特薬", _
        "1225,00350,予防薬剤師居宅療養Ⅱ３", _
        "1226,00450,予防薬剤師居宅療養Ⅱ３・特薬", _
        "1253,00350,予防薬剤師居宅療養Ⅱ４", _
        "1254,00450,予防薬剤師居宅療養Ⅱ４・特薬", _
        "1131,00530,予防管理栄養士居宅療養Ⅰ", _
        "1132,00450,予防管理栄養士居宅療養Ⅱ", _
        "1241,00350,予防歯科衛生士等居宅療養Ⅰ", _
        "1242,00300,予防歯科衛生士等居宅療養Ⅱ", _
        "1261,00400,予防看護職員居宅療養Ⅰ", _
        "1262,00360,予防看護職員居宅療養Ⅰ・准看", _
        "1263,00360,予防看護職員居宅療養Ⅱ", _
        "1264,00324,予防看護職員居宅療養Ⅱ・准看"}
        ' Replaces any earlier V4_ServiceCodeTable_34 with a fresh copy; Get_34_ServiceCode
        ' depends on it.
        ReDim 国保連サービスコード.V4_ServiceCodeTable_34(0 To iarray.Length - 1)
        System.Array.Copy(iarray, 国保連サービスコード.V4_ServiceCodeTable_34, iarray.Length)
    End Sub
    '------------------------------------------------------------２０１１．４月　2011.04.01 service code
    Public Sub InitServiceCodeTable_35()
        ' Mixes rows with the 予防特定施設 prefix and three 予外認通介 rows in one table, each in the same
        ' fixed-width layout.
        Dim iarray As String() = { _
        "1111,00196,予防特定施設生活１", _
        "1121,00453,予防特定施設生活２", _
        "6003,00012,予防特定施設個別機能訓練加算", _
        "6123,00080,予防特定施設医療機関連携加算", _
        "6124,00020,予防特定施設障害者等支援加算", _
        "2141,00000,予外認通介個別機能訓練加算", _
        "2142,00000,予外認通介栄養改善加算", _
        "2143,00137,予外認通介口腔機能向上加算", _
        "6128,00317,予防特定施設処遇改善加算Ⅰ", _
        "6129,00041,予防特定施設処遇改善加算Ⅱ", _
        "6130,00000,予防特定施設処遇改善加算Ⅲ", _
        "9001,00000,予防特定施設生活１・人欠", _
        "9011,00000,予防特定施設生活２・人欠"}
        ' Replaces any earlier V4_ServiceCodeTable_35 with a fresh copy of the rows above.
        ReDim 国保連サービスコード.V4_ServiceCodeTable_35(0 To iarray.Length - 1)
        System.Array.Copy(iarray, 国保連サービスコード.V4_ServiceCodeTable_35, iarray.Length)
    End Sub

    ''' <summary>
    ''' The group-living name is built from the deduction, care level and night-shift inputs, with
    ''' two detail values as fallbacks; iDate plays no part in the steps shown.
    ''' </summary>
    Public Sub Get_37_ServiceCode(ByVal iDate As Date, ByVal iGenzanKubun As String, ByVal iYokaigodo As String, ByVal iYakan As String, ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String, ByVal jjV2_詳細_介護予防認知症共同生活_職員欠員 As String, ByVal jjV2_詳細_介護予防認知症共同生活_夜間勤務条件 As String)
        oMeisyo = ""
        oCode = ""
        ' Outputs are cleared first so that the early exit for an unsupported care level returns
        ' only a message.
        oMsg = ""

        ' An explicit 超 or 欠 in iGenzanKubun is kept as is; otherwise a converted vacancy value
        ' above 1 replaces it with 職員欠員, which contains 欠 and so later adds ・欠. Because the
        ' parameter is ByVal, the reassignment stays local to this call.
        If InStr(iGenzanKubun, "超") > 0 OrElse InStr(iGenzanKubun, "欠") > 0 _
          Then    '３段階減算は優先順位あり
        ElseIf 1 < fc.ToInt(jjV2_詳細_介護予防認知症共同生活_職員欠員) Then
            iGenzanKubun = "職員欠員"
        End If

        Dim sMeisyo As String = "予認知症共同生活介護"

        ' Only the exact string 要支援２ is accepted; Mid(…, 4, 1) takes its fourth character, ２,
        ' giving 予認知症共同生活介護２.
        If "要支援２" = iYokaigodo Then
            sMeisyo += Mid(iYokaigodo, 4, 1)
        Else  '要支援１はありません。
            ' Any other care level, including 要支援１, ends here with an empty name and code.
            oMsg = "要介護度が取得できません"
            Exit Sub
        End If

        ' A blank night-shift input falls back to the detail value; like iGenzanKubun this is a
        ' ByVal parameter, so the caller's variable is unchanged.
        If "" = iYakan Then
            iYakan = jjV2_詳細_介護予防認知症共同生活_夜間勤務条件
        End If
        ' Only the first character is tested, so a value such as 2 followed by more text still
        ' counts as the 常時 case and adds ・夜減.
        If "2" = Mid(iYakan, 1, 1) Then     '夜間勤務条件にて検索人数設定  1:暫定  2:常時 3:一体化
            sMeisyo += "・夜減"
        End If

        ' 超 is tested before 欠, so a deduction string containing both yields ・超 only; for example,
        ' 職員欠員 from the vacancy rule with night value 2 gives 予認知症共同生活介護２・夜減・欠.
        If InStr(iGenzanKubun, "超") > 0 Then
            sMeisyo += "・超"
        ElseIf InStr(iGenzanKubun, "欠") > 0 Then
            sMeisyo += "・欠"
        End If

    End Sub

End Module
