' Turns care-service settings into four-character service codes by name lookup in lists from
' Get介護保険マスタList, and fills shared code fields for several service kinds. Each Get_N_ServiceCode
' routine builds a name by appending marks in a fixed order, fetches the list for kind N at a
' date, and returns the first entry whose text from character 12 on equals that name, taking the
' entry's first four characters as the code. Each non-empty InitServiceCodeTable_N routine fetches
' a list once and finds the first entry containing "加算". It then copies consecutive entry codes,
' strictly by position, into fields of c月間スケジュール16_通所リハ, c月間スケジュール38_GH短期, cデータ_様式第七 or
' c月間スケジュール61_予防訪問介護. The private s_Get_ helpers work the other way, reading flags back out of a
' service name. The Get_ routines read the list afresh on each call and do not use the fields the
' Init routines set.
Option Strict Off
Option Explicit On

Partial Module Ver4対応_サービスコード

    Public Sub InitServiceCodeTable_16()
        Dim lstDt() As String
        Dim strDt As String
        Dim i As Integer

        ' The date passed is DateTime.MinValue, whereas the Get_ routines pass the caller's date,
        ' so this table is filled from whatever list that call yields for kind 16.
        lstDt = Get介護保険マスタList(DateTime.MinValue, 16)      '通所リハ

        i = 0
        ' Finds the first entry containing "加算"; every assignment below assumes the entries from
        ' there on come in exactly this order. If no entry contains it, the VB For loop leaves i
        ' equal to lstDt.Length and the first Mid below raises IndexOutOfRangeException; the list
        ' also needs twenty entries from that point.
        For i = 0 To lstDt.Length - 1
            If InStr(lstDt(i), "加算") > 0 Then
                Exit For
            End If
        Next
        ' Mid(…, 1, 4) keeps the first four characters, the code part of an entry; each following
        ' i += 1 steps to the next entry, so one missing or reordered entry shifts every later
        ' field.
        c月間スケジュール16_通所リハ.Code入浴介助加算 = Mid(lstDt(i), 1, 4)
        i += 1
        c月間スケジュール16_通所リハ.Code訪問指導加算 = Mid(lstDt(i), 1, 4)
        i += 1
        c月間スケジュール16_通所リハ.Codeリハビリマネジメント加算 = Mid(lstDt(i), 1, 4)
        i += 1
        c月間スケジュール16_通所リハ.Code短期集中リハ加算１ = Mid(lstDt(i), 1, 4)
        i += 1
        c月間スケジュール16_通所リハ.Code短期集中リハ加算２ = Mid(lstDt(i), 1, 4)
        i += 1
        c月間スケジュール16_通所リハ.Code栄養改善加算 = Mid(lstDt(i), 1, 4)
        i += 1
        c月間スケジュール16_通所リハ.Code口腔機能向上加算 = Mid(lstDt(i), 1, 4)
        i += 1
        c月間スケジュール16_通所リハ.Code重度療養管理加算 = Mid(lstDt(i), 1, 4)
        i += 1
        ' Entries are taken by position, not checked by text, so whatever sits ninth from the
        ' first "加算" entry becomes this code.
        c月間スケジュール16_通所リハ.Code送迎減算 = Mid(lstDt(i), 1, 4)
        i += 1
        c月間スケジュール16_通所リハ.Codeサービス提供体制加算Ⅰ = Mid(lstDt(i), 1, 4)
        i += 1
        c月間スケジュール16_通所リハ.Codeサービス提供体制加算Ⅱ = Mid(lstDt(i), 1, 4)
        i += 1
        c月間スケジュール16_通所リハ.Code処遇改善加算Ⅰ = Mid(lstDt(i), 1, 4)
        i += 1
        c月間スケジュール16_通所リハ.Code処遇改善加算Ⅱ = Mid(lstDt(i), 1, 4)
        i += 1
        c月間スケジュール16_通所リハ.Code処遇改善加算Ⅲ = Mid(lstDt(i), 1, 4)
        i += 1
        c月間スケジュール16_通所リハ.Code若年性認知症利用者受入加算 = Mid(lstDt(i), 1, 4)
        i += 1
        c月間スケジュール16_通所リハ.Code個別リハビリ加算１ = Mid(lstDt(i), 1, 4)
        i += 1
        c月間スケジュール16_通所リハ.Code個別リハビリ加算２ = Mid(lstDt(i), 1, 4)
        i += 1
        c月間スケジュール16_通所リハ.Code理学療法士等体制強化加算 = Mid(lstDt(i), 1, 4)
        i += 1
        c月間スケジュール16_通所リハ.Code認知症短期集中リハ加算 = Mid(lstDt(i), 1, 4)
        i += 1
        c月間スケジュール16_通所リハ.Code中山間地域利用者加算 = Mid(lstDt(i), 1, 4)
        i += 1
    End Sub

    ''' <summary>
    ''' Empty body, as for the InitServiceCodeTable routines for 67, 31, 34, 39 and 46: calling it
    ''' sets nothing.
    ''' </summary>
    Public Sub InitServiceCodeTable_17()

    End Sub


    Public Sub InitServiceCodeTable_67()

    End Sub

    ''' <summary>
    ''' 居宅療養利用者の資格種類とサービス名称から、対応した新コードを取得する(2015-2016版)
    ''' </summary>
    Public Sub Get_31_ServiceCode(ByVal iShikaku As String, _
                                  ByVal iSidoHi As String, _
                                  ByVal iIsYakugakutekiSido As Boolean, _
                                  ByVal iIsCancer As Boolean, _
                                  ByVal i医療機関または薬局の薬剤師 As String, _
                                  ByVal iIs准看護師 As Boolean, _
                                  ByVal iIs同一建物居住減算 As Boolean, _
                                  ByVal iStartDateTime As DateTime, ByVal iEndDateTime As DateTime, _
                                  ByRef oMeisyo As String, _
                                  ByRef oCode As String, ByRef oMsg As String)
        ' All three outputs are cleared first, so on any early Exit Sub the caller sees empty
        ' oMeisyo and oCode, with oMsg explaining why when it is set.
        oMeisyo = ""
        oCode = ""
        oMsg = ""

        ' meisyo must equal the entry text exactly, so the order of appended marks matters.
        ' Example: iShikaku "3", i医療機関または薬局の薬剤師 "2", iIs同一建物居住減算 True, iIsCancer False,
        ' iIsYakugakutekiSido True gives "薬剤師居宅療養Ⅱ３・特薬".
        Dim meisyo As String = ""
        If (1 = fc.ToInt(iShikaku)) Then
            meisyo = "医師居宅療養管理指導"
            If (1 = fc.ToInt(iSidoHi)) Then
                meisyo &= "Ⅰ"
            ElseIf (2 = fc.ToInt(iSidoHi)) Then
                meisyo &= "Ⅱ"
            Else
                oMsg = "指導費の（Ⅰ）か（Ⅱ）を選択してください"
                Exit Sub
            End If
            ' The full-width digit after the Ⅰ/Ⅱ fee grade encodes the same-building reduction:
            ' grade 2 without reduction gives "医師居宅療養管理指導Ⅱ１".
            If (iIs同一建物居住減算) Then
                meisyo &= "２"
            Else
                meisyo &= "１"
            End If

            ' 2015-04-30 歯科医師居宅療養は全て(Ⅰ)
        ElseIf (2 = fc.ToInt(iShikaku)) Then
            meisyo = "歯科医師居宅療養管理指導"
            ' For this and the remaining qualifications, Ⅰ/Ⅱ only encodes the same-building
            ' reduction; iSidoHi is read only in the physician branch.
            If (iIs同一建物居住減算) Then
                meisyo &= "Ⅱ"
            Else
                meisyo &= "Ⅰ"
            End If

        ElseIf (3 = fc.ToInt(iShikaku)) Then
            meisyo = "薬剤師居宅療養"
            If (1 = fc.ToInt(i医療機関または薬局の薬剤師)) Then ' 2015-04-28:医療機関
                meisyo &= "Ⅰ"
                If (iIs同一建物居住減算) Then
                    meisyo &= "２"
                Else
                    meisyo &= "１"
                End If
            ElseIf (2 = fc.ToInt(i医療機関または薬局の薬剤師)) Then ' 2015-04-28:薬局
                meisyo &= "Ⅱ"
                ' The digit combines two flags: 1 neither, 2 cancer only, 3 reduction only, 4
                ' both.
                If (iIs同一建物居住減算) Then ' 2015-04-28:同一生活に対して
                    If (iIsCancer) Then
                        meisyo &= "４"
                    Else
                        meisyo &= "３"
                    End If
                Else
                    If (iIsCancer) Then
                        meisyo &= "２"
                    Else
                        meisyo &= "１"
                    End If
                End If
            Else
                oMsg = "医療機関か薬局を選択してください"
                Exit Sub
            End If
            ' "・特薬" follows the Ⅰ/Ⅱ and digit for both pharmacist kinds.
            If (iIsYakugakutekiSido) Then ' 2015-04-28:基本報酬に算定
                meisyo &= "・特薬"
            End If

            ' 2015-04-30 (Ⅱ)は無くなった
        ElseIf (4 = fc.ToInt(iShikaku)) Then
            meisyo = "管理栄養士居宅療養"
            If (iIs同一建物居住減算) Then
                meisyo &= "Ⅱ"
            Else
                meisyo &= "Ⅰ"
            End If

        ElseIf (5 = fc.ToInt(iShikaku)) Then
            meisyo = "歯科衛生士等居宅療養"
            If (iIs同一建物居住減算) Then
                meisyo &= "Ⅱ"
            Else
                meisyo &= "Ⅰ"
            End If

        ElseIf (6 = fc.ToInt(iShikaku)) Then
            meisyo = "看護職員居宅療養"
            If (iIs同一建物居住減算) Then
                meisyo &= "Ⅱ"
            Else
                meisyo &= "Ⅰ"
            End If
            If (iIs准看護師) Then
                meisyo &= "・准看"
            End If

        ElseIf ("" = iShikaku) Then
            oMsg = "資格者区分を選択してください"
            Exit Sub
        End If

        Dim strItem As String
        Dim lstDt() As String
        Dim i As Integer
        lstDt = Get介護保険マスタList(iStartDateTime, 31)
        For i = 0 To lstDt.Length - 1
            strItem = lstDt(i)

            ' The entry text from character 12 onward is compared whole; the first match wins and
            ' its first four characters become oCode.
            If (meisyo = Mid(strItem, 12)) Then
                oCode = Mid(strItem, 1, 4)
                oMeisyo = meisyo
                Exit Sub
            End If
        Next

        ' 該当なし
        oMsg = "サービスコード取得不可"
    End Sub

    Public Sub InitServiceCodeTable_31()
    End Sub


    ''' <summary>
    ''' 居宅療養利用者の資格種類とサービス名称から、対応した新コードを取得する(2015-2016版)
    ''' </summary>
    Public Sub Get_34_ServiceCode(ByVal iShikaku As String, _
                                  ByVal iSidoHi As String, _
                                  ByVal iIsYakugakutekiSido As Boolean, _
                                  ByVal iIsCancer As Boolean, _
                                  ByVal i医療機関または薬局の薬剤師 As String, _
                                  ByVal iIs准看護師 As Boolean, _
                                  ByVal iIs同一建物居住減算 As Boolean, _
                                  ByVal iStartDateTime As DateTime, ByVal iEndDateTime As DateTime, _
                                  ByRef oMeisyo As String, _
                                  ByRef oCode As String, ByRef oMsg As String)
        oMeisyo = ""
        oCode = ""
        oMsg = ""

        ' Built as in Get_31_ServiceCode but with its own 予防 base names and the list for kind 34;
        ' e.g. iShikaku "1", iSidoHi "1", no reduction gives "予防医師居宅療養Ⅰ１".
        Dim meisyo As String = ""
        If (1 = fc.ToInt(iShikaku)) Then
            meisyo = "予防医師居宅療養"
            If (1 = fc.ToInt(iSidoHi)) Then
                meisyo &= "Ⅰ"
            ElseIf (2 = fc.ToInt(iSidoHi)) Then
                meisyo &= "Ⅱ"
            Else
                oMsg = "指導費の（Ⅰ）か（Ⅱ）を選択してください"
                Exit Sub
            End If
            If (iIs同一建物居住減算) Then
                meisyo &= "２"
            Else
                meisyo &= "１"
            End If

            ' 2015-04-30 歯科医師居宅療養は全て(Ⅰ)
        ElseIf (2 = fc.ToInt(iShikaku)) Then
            meisyo = "予防歯科医師居宅療養"
            If (iIs同一建物居住減算) Then
                meisyo &= "Ⅱ"
            Else
                meisyo &= "Ⅰ"
            End If

        ElseIf (3 = fc.ToInt(iShikaku)) Then
            meisyo = "予防薬剤師居宅療養"
            If (1 = fc.ToInt(i医療機関または薬局の薬剤師)) Then ' 2015-04-28:医療機関
                meisyo &= "Ⅰ"
                If (iIs同一建物居住減算) Then
                    meisyo &= "２"
                Else
                    meisyo &= "１"
                End If
            ElseIf (2 = fc.ToInt(i医療機関または薬局の薬剤師)) Then ' 2015-04-28:薬局
                meisyo &= "Ⅱ"
                If (iIs同一建物居住減算) Then ' 2015-04-28:同一生活に対して
                    If (iIsCancer) Then
                        meisyo &= "４"
                    Else
                        meisyo &= "３"
                    End If
                Else
                    If (iIsCancer) Then
                        meisyo &= "２"
                    Else
                        meisyo &= "１"
                    End If
                End If
            Else
                oMsg = "医療機関か薬局を選択してください"
                Exit Sub
            End If
            If (iIsYakugakutekiSido) Then ' 2015-04-28:基本報酬に算定
                meisyo &= "・特薬"
            End If

            ' 2015-04-30 (Ⅱ)は無くなった
        ElseIf (4 = fc.ToInt(iShikaku)) Then
            meisyo = "予防管理栄養士居宅療養"
            If (iIs同一建物居住減算) Then
                meisyo &= "Ⅱ"
            Else
                meisyo &= "Ⅰ"
            End If

        ElseIf (5 = fc.ToInt(iShikaku)) Then
            meisyo = "予防歯科衛生士等居宅療養"
            If (iIs同一建物居住減算) Then
                meisyo &= "Ⅱ"
            Else
                meisyo &= "Ⅰ"
            End If

        ElseIf (6 = fc.ToInt(iShikaku)) Then
            meisyo = "予防看護職員居宅療養"
            If (iIs同一建物居住減算) Then
                meisyo &= "Ⅱ"
            Else
                meisyo &= "Ⅰ"
            End If
            If (iIs准看護師) Then
                meisyo &= "・准看"
            End If

        ElseIf ("" = iShikaku) Then
            oMsg = "資格者区分を選択してください"
            Exit Sub
        End If

        Dim strItem As String
        Dim lstDt() As String
        Dim i As Integer
        lstDt = Get介護保険マスタList(iStartDateTime, 34)
        For i = 0 To lstDt.Length - 1
            strItem = lstDt(i)

            If (meisyo = Mid(strItem, 12)) Then
                oCode = Mid(strItem, 1, 4)
                oMeisyo = meisyo
                Exit Sub
            End If
        Next

        ' 該当なし
        oMsg = "サービスコード取得不可"
    End Sub

    Public Sub InitServiceCodeTable_34()
    End Sub


    ''' <summary>
    ''' 短期認知共同生活介護の新コードを取得する(2015-2016版)
    ''' </summary>
    ''' <param name="iDate">基準日付</param>
    ''' <param name="iGenzanKubun">減算区分 例:"0.なし"</param>
    ''' <param name="iYokaigodo">要介護度 例:"要介護４"</param>
    ''' <param name="iYakanKubun">夜間加算 例:"2.該当する"</param>
    Public Sub Get_38_ServiceCode(ByVal iDate As DateTime, _
                                  ByVal iGenzanKubun As String, _
                                  ByVal iYokaigodo As String, _
                                  ByVal iYakanKubun As String, _
                                  ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String, _
                                  ByVal jjV2_短期認知共同_施設区分 As String)
        oMeisyo = ""
        oCode = ""
        oMsg = ""
        ' Parts are appended in this order: facility Ⅰ/Ⅱ, care-level digit, "・夜減", then "・超" or
        ' "・欠". Example: facility "1", "要介護４", iYakanKubun "2.該当する", iGenzanKubun "0.なし" gives
        ' "短期共同生活介護Ⅰ４・夜減".
        Dim meisyo As String = "短期共同生活介護"
        If 1 = fc.ToInt(jjV2_短期認知共同_施設区分) Then
            meisyo &= "Ⅰ"
        ElseIf 2 = fc.ToInt(jjV2_短期認知共同_施設区分) Then
            meisyo &= "Ⅱ"
        Else
            oMsg = "施設区分が不正(" & jjV2_短期認知共同_施設区分 & ")"
            Exit Sub
        End If

        ' iYokaigodo must equal one of these five strings exactly; anything else, a 要支援 level
        ' included, stops with a message.
        Select Case iYokaigodo
            Case "要介護１" : meisyo &= "１"
            Case "要介護２" : meisyo &= "２"
            Case "要介護３" : meisyo &= "３"
            Case "要介護４" : meisyo &= "４"
            Case "要介護５" : meisyo &= "５"
            Case Else
                oMsg = "要介護度が不正(" & iYokaigodo & ")"
                Exit Sub
        End Select

        ' Only the first character is tested, so any value starting with "2" counts.
        If "2" = Mid(iYakanKubun, 1, 1) Then      ' 2015-04-30:夜間加算かどうか
            meisyo &= "・夜減"      ' 2015-04-30:夜間加算には「夜減」がつく
        End If

        ' "超" is tested first, so a value containing both characters yields only "・超".
        If InStr(iGenzanKubun, "超") > 0 Then
            meisyo &= "・超"      ' 2015-04-30:人員欠如減算に対しては「超」「欠」がつく
        ElseIf InStr(iGenzanKubun, "欠") > 0 Then
            meisyo &= "・欠"
        End If

        Dim strItem As String
        Dim lstDt() As String
        Dim i As Integer
        lstDt = Get介護保険マスタList(iDate, 38)
        For i = 0 To lstDt.Length - 1
            strItem = lstDt(i)

            If (meisyo = Mid(strItem, 12)) Then
                oCode = Mid(strItem, 1, 4)
                oMeisyo = meisyo
                Exit Sub
            End If
        Next

        ' 該当なし
        oMsg = "サービスコード取得不可"
    End Sub

    Public Sub InitServiceCodeTable_38()
        Dim lstDt() As String
        Dim strDt As String
        Dim i As Integer

        lstDt = Get介護保険マスタList(DateTime.MinValue, 38)      '短期認知共同生活介護

        i = 0
        ' The first "加算" entry supplies only the 医療連携体制加算 code.
        For i = 0 To lstDt.Length - 1
            If InStr(lstDt(i), "加算") > 0 Then
                Exit For
            End If
        Next
        c月間スケジュール38_GH短期.Code医療連携体制加算 = Mid(lstDt(i), 1, 4)
        i += 1
        ' Resumes at the next entry and skips any entries without "加算" up to the next one, which
        ' starts the run of nine codes read by position below; if none is found, i equals
        ' lstDt.Length and the next Mid raises IndexOutOfRangeException.
        For i = i To lstDt.Length - 1
            If InStr(lstDt(i), "加算") > 0 Then Exit For
        Next
        c月間スケジュール38_GH短期.Codeサービス提供体制加算Ⅰ = Mid(lstDt(i), 1, 4)
        i += 1
        c月間スケジュール38_GH短期.Codeサービス提供体制加算Ⅱ = Mid(lstDt(i), 1, 4)
        i += 1
        c月間スケジュール38_GH短期.Codeサービス提供体制加算Ⅲ = Mid(lstDt(i), 1, 4)
        i += 1
        c月間スケジュール38_GH短期.Code処遇改善加算Ⅰ = Mid(lstDt(i), 1, 4)
        i += 1
        c月間スケジュール38_GH短期.Code処遇改善加算Ⅱ = Mid(lstDt(i), 1, 4)
        i += 1
        c月間スケジュール38_GH短期.Code処遇改善加算Ⅲ = Mid(lstDt(i), 1, 4)
        i += 1
        c月間スケジュール38_GH短期.Code若年性認知症利用者受入加算 = Mid(lstDt(i), 1, 4)
        i += 1
        c月間スケジュール38_GH短期.Code認知症緊急対応加算 = Mid(lstDt(i), 1, 4)
        i += 1
        c月間スケジュール38_GH短期.Code夜間ケア加算Ⅰ = Mid(lstDt(i), 1, 4)
        i += 1
        c月間スケジュール38_GH短期.Code夜間ケア加算Ⅱ = Mid(lstDt(i), 1, 4)
        i += 1
    End Sub


    ''' <summary>
    ''' 予防短期認知共同生活介護の新コードを取得する(2015-2016版)
    ''' </summary>
    ''' <param name="iDate">基準日付</param>
    ''' <param name="iGenzanKubun">減算区分 例:"0.なし"</param>
    ''' <param name="iYokaigodo">要介護度 例:"要支援２"</param>
    ''' <param name="iYakanKubun">夜間加算 例:"2.該当する"</param>
    Public Sub Get_39_ServiceCode(ByVal iDate As DateTime, _
                                  ByVal iGenzanKubun As String, _
                                  ByVal iYokaigodo As String, _
                                  ByVal iYakanKubun As String, _
                                  ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String, _
                                  ByVal jjV2_介護予防短期認知共同_施設区分 As String)
        oMeisyo = ""
        oCode = ""
        oMsg = ""
        'サービス名称判定用(28.予防短期認知共同生活介護Ⅰ-２・超)
        Dim meisyo As String = "予短期共同生活介護"
        ' Built like Get_38_ServiceCode, except that the night mark is "・夜" rather than "・夜減".
        If 1 = fc.ToInt(jjV2_介護予防短期認知共同_施設区分) Then
            meisyo &= "Ⅰ"
        ElseIf 2 = fc.ToInt(jjV2_介護予防短期認知共同_施設区分) Then
            meisyo &= "Ⅱ"
        Else
            oMsg = "施設区分が不正(" & jjV2_介護予防短期認知共同_施設区分 & ")"
            Exit Sub
        End If

        Select Case iYokaigodo
            ' Only "要支援２" is accepted; "要支援１" or any 要介護 value stops with 要介護度が不正.
            Case "要支援２" : meisyo &= "２"
            Case Else
                oMsg = "要介護度が不正(" & iYokaigodo & ")"
                Exit Sub
        End Select

        If "2" = Mid(iYakanKubun, 1, 1) Then      ' 2015-04-30:夜間加算かどうか
            meisyo &= "・夜"      ' 2015-04-30:夜間加算には「夜」がつく
        End If


        If InStr(iGenzanKubun, "超") > 0 Then
            meisyo &= "・超"      ' 2015-04-30:人員欠如減算に対しては「超」「欠」がつく
        ElseIf InStr(iGenzanKubun, "欠") > 0 Then
            meisyo &= "・欠"
        End If

        Dim strItem As String
        Dim lstDt() As String
        Dim i As Integer
        lstDt = Get介護保険マスタList(iDate, 39)
        For i = 0 To lstDt.Length - 1
            strItem = lstDt(i)

            If (meisyo = Mid(strItem, 12)) Then
                oCode = Mid(strItem, 1, 4)
                oMeisyo = meisyo
                Exit Sub
            End If
        Next

        ' 該当なし
        oMsg = "サービスコード取得不可"
    End Sub

    Public Sub InitServiceCodeTable_39()

    End Sub


    ''' <summary>
    ''' 居宅支援の新コードを取得する(2015-2016版)
    ''' </summary>
    ''' <param name="iDate">基準日付</param>
    ''' <param name="iYokaigodo">要介護度 例:"要介護４"</param>
    ''' <param name="iGenzanKubun">減算区分 例:"0.なし"</param>
    Public Sub Get_43_ServiceCode(ByVal iDate As DateTime, _
                                  ByVal iSienHiKubun As String, _
                                  ByVal iYokaigodo As String, _
                                  ByVal iGenzanKubun As String, _
                                  ByVal iTyusankanJigyosyo As String, _
                                  ByVal iTyusankanRiyosya As String, _
                                  ByVal iSyutyuGenzan As String, _
                                  ByRef oMeisyo As String, ByRef oCode As String, _
                                  ByVal jjV2_詳細_サービス計画_特別地域 As String)
        ' There is no oMsg here: when nothing matches, both outputs stay empty, so callers have to
        ' test oCode.
        oMeisyo = ""
        oCode = ""

        Dim meisyo As String = "居宅支援"

        ' Any value up to 1, 0 and negatives included, maps to Ⅰ; values above 3 add no mark at
        ' all.
        If fc.ToInt(iSienHiKubun) <= 1 Then
            meisyo &= "Ⅰ"
        ElseIf 2 = fc.ToInt(iSienHiKubun) Then
            meisyo &= "Ⅱ"
        ElseIf 3 = fc.ToInt(iSienHiKubun) Then
            meisyo &= "Ⅲ"
        End If

        ' Levels 1–2 add "１" and 3–5 add "２"; any other text adds nothing.
        Select Case iYokaigodo
            Case "要介護１", "要介護２"
                meisyo &= "１"
            Case "要介護３", "要介護４", "要介護５"
                meisyo &= "２"
        End Select

        ' Each flag counts only when it equals 2, and suffixes go on in the fixed order 運, 地, 小,
        ' 山, 集. Example: iSienHiKubun "2", "要介護３", special area 2, other flags 1 gives "居宅支援Ⅱ２・地".
        If (2 = fc.ToInt(iGenzanKubun)) Then
            meisyo &= "・運"
        End If
        If (2 = fc.ToInt(jjV2_詳細_サービス計画_特別地域)) Then
            meisyo &= "・地"
        End If
        If (2 = fc.ToInt(iTyusankanJigyosyo)) Then
            meisyo &= "・小"
        End If
        If (2 = fc.ToInt(iTyusankanRiyosya)) Then
            meisyo &= "・山"
        End If
        If (2 = fc.ToInt(iSyutyuGenzan)) Then
            meisyo &= "・集"
        End If

        Dim strItem As String
        Dim lstDt() As String
        Dim i As Integer
        lstDt = Get介護保険マスタList(iDate, 43)
        For i = 0 To lstDt.Length - 1
            strItem = lstDt(i)

            If (meisyo = Mid(strItem, 12)) Then
                oCode = Mid(strItem, 1, 4)
                oMeisyo = meisyo
                ' Exit For stops at the first match; nothing follows the loop, so this ends the
                ' routine like Exit Sub elsewhere.
                Exit For
            End If
        Next

    End Sub


    Public Sub InitServiceCodeTable_43()
        Dim lstDt() As String
        Dim i As Integer
        lstDt = Get介護保険マスタList(DateTime.MinValue, 43)      '居宅支援

        i = 0
        ' The first "加算" entry and the two after it give the 初回 and the two 特定事業所 codes.
        For i = 0 To lstDt.Length - 1
            If InStr(lstDt(i), "加算") > 0 Then
                Exit For
            End If
        Next
        cデータ_様式第七.Code初回加算 = Mid(lstDt(i), 1, 4)
        i += 1
        cデータ_様式第七.Code特定事業所加算Ⅰ = Mid(lstDt(i), 1, 4)
        i += 1
        cデータ_様式第七.Code特定事業所加算Ⅱ = Mid(lstDt(i), 1, 4)
        i += 1
        ' Resumes after those three and skips to the next "加算" entry, from which eight codes are
        ' read by position; with none left, i equals lstDt.Length and the next Mid raises
        ' IndexOutOfRangeException.
        For i = i To lstDt.Length - 1
            If InStr(lstDt(i), "加算") > 0 Then
                Exit For
            End If
        Next
        cデータ_様式第七.Code入院時連携加算Ⅰ = Mid(lstDt(i), 1, 4)
        i += 1
        cデータ_様式第七.Code認知症加算 = Mid(lstDt(i), 1, 4)
        i += 1
        cデータ_様式第七.Code入院時連携加算Ⅱ = Mid(lstDt(i), 1, 4)
        i += 1
        cデータ_様式第七.Code独居高齢者加算 = Mid(lstDt(i), 1, 4)
        i += 1
        cデータ_様式第七.Code小規模多機能連携加算 = Mid(lstDt(i), 1, 4)
        i += 1
        cデータ_様式第七.Code退院退所加算 = Mid(lstDt(i), 1, 4)
        i += 1
        cデータ_様式第七.Code緊急時カンファレンス加算 = Mid(lstDt(i), 1, 4)
        i += 1
        cデータ_様式第七.Code複合型サービス連携加算 = Mid(lstDt(i), 1, 4)
        i += 1
    End Sub


    ''' <summary>
    ''' 介護予防支援の新コードを取得する(2015-2016版)
    ''' </summary>
    ''' <param name="iDate">基準日付</param>
    Public Sub Get_46_ServiceCode(ByVal iDate As DateTime, _
                                  ByRef oMeisyo As String, ByRef oCode As String)
        oMeisyo = ""
        oCode = ""

        ' The name is fixed, so the result depends only on the kind-46 list for iDate; no match
        ' leaves both outputs empty with no message.
        Dim meisyo As String = "介護予防支援"

        Dim strItem As String
        Dim lstDt() As String
        Dim i As Integer
        lstDt = Get介護保険マスタList(iDate, 46)
        For i = 0 To lstDt.Length - 1
            strItem = lstDt(i)

            If (meisyo = Mid(strItem, 12)) Then
                oCode = Mid(strItem, 1, 4)
                oMeisyo = meisyo
                Exit For
            End If
        Next

    End Sub

    Public Sub InitServiceCodeTable_46()

    End Sub


    ''' <summary>
    ''' 61 介護型予防訪問介護、かつ、キー情報が無ければ、フラグを取得する
    ''' </summary>
    Private Sub s_Get_61_プロパティ(ByVal iサービス種類 As Integer, _
                                    ByVal iサービス名称 As String, _
                                    ByRef oサービス提供責任者２級減算 As String, _
                                    ByRef o同一建物居住減算 As String, _
                                    ByRef o日割 As String)
        ' Every output defaults to "1.なし" and can only switch to "2.あり", the same text format
        ' noted for iサービス提供責任者減算 in Get_61_ServiceCode.
        oサービス提供責任者２級減算 = "1.なし"
        o同一建物居住減算 = "1.なし"
        o日割 = "1.なし"

        If 61 <> iサービス種類 Then
            '介護型予防訪問介護ではない
        Else
            ' These substring tests read marks Get_61_ServiceCode appends: "・同" also matches its
            ' "・同一", and "・日割" matches directly.
            If InStr(iサービス名称, "・２級") > 0 Then oサービス提供責任者２級減算 = "2.あり"
            If InStr(iサービス名称, "・同") > 0 Then o同一建物居住減算 = "2.あり"
            If InStr(iサービス名称, "・日割") > 0 Then o日割 = "2.あり"
        End If
    End Sub


    ''' <summary>
    ''' 介護型予防訪問介護の新コードを取得する(2015-2016版)
    ''' </summary>
    ''' <param name="iHomonKaigoHi">訪問介護費 例:"Ⅱ(1)"</param>
    ''' <param name="is同一建物居住減算">同一建物居住者減算 例: false</param>
    ''' <param name="iStartTime">開始時間</param>
    ''' <param name="iEndTime">終了時間</param>
    Public Sub Get_61_ServiceCode(ByVal iHomonKaigoHi As String, _
                                  ByVal iHiwariNissu As Integer, _
                                  ByVal iサービス提供責任者減算 As String, _
                                  ByVal is同一建物居住減算 As Boolean, _
                                  ByVal iStartTime As DateTime, ByVal iEndTime As DateTime, _
                                  ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String)
        oMsg = ""
        oMeisyo = ""
        oCode = ""

        ' Parts follow in this order: the fee character, the service-provider reduction text,
        ' "・同一", then "・日割".
        Dim meisyo As String = "予防訪問介護"

        ' Only the single character at position 2 of iHomonKaigoHi is appended.
        meisyo &= Mid(iHomonKaigoHi, 2, 1)                      '介護費

        ' The suffix text comes from Get訪問介護_サービス提供責任者減算_文字列 with iStartTime, so the same flag can
        ' give a different name depending on the start date.
        If 2 = fc.ToInt(iサービス提供責任者減算) Then
            '"1.なし", "2.あり"
            meisyo &= "・" & Get訪問介護_サービス提供責任者減算_文字列(iStartTime)
        End If

        If is同一建物居住減算 Then
            meisyo &= "・同一"
        End If

        ' Any iHiwariNissu that mAdo.isNullInt does not treat as null adds the proration mark; the
        ' day count itself never enters the name.
        If Not mAdo.isNullInt(iHiwariNissu) Then
            ' 2015-05-15 「訪介福団綜サービス提供の単位数算定にかかる回数の取り扱いについて」より
            ' お問い合わせ№9 日割り減算
            meisyo &= "・日割"
        End If

        Dim strItem As String
        Dim lstDt() As String
        Dim i As Integer
        lstDt = Get介護保険マスタList(iStartTime, 61)
        For i = 0 To lstDt.Length - 1
            strItem = lstDt(i)

            If (meisyo = Mid(strItem, 12)) Then
                oCode = Mid(strItem, 1, 4)
                oMeisyo = meisyo
                Exit Sub
            End If
        Next

        ' 該当なし
        oMsg = "サービスコード取得不可"
    End Sub

    Public Sub InitServiceCodeTable_61()
        Dim lstDt() As String
        Dim strDt As String
        Dim i As Integer

        lstDt = Get介護保険マスタList(DateTime.MinValue, 61)      '予防訪問介護

        i = 0
        ' From the first "加算" entry, eleven codes are read by position; the special-area code and
        ' each mountain-area code are each followed by their 日割 entry.
        For i = 0 To lstDt.Length - 1
            '0120 予防訪問介護Ⅰ(4)
            If InStr(lstDt(i), "加算") > 0 Then
                Exit For
            End If
        Next
        c月間スケジュール61_予防訪問介護.Code初回加算 = Mid(lstDt(i), 1, 4)
        i += 1
        c月間スケジュール61_予防訪問介護.Code生活機能向上加算 = Mid(lstDt(i), 1, 4)
        i += 1
        c月間スケジュール61_予防訪問介護.Code処遇改善加算Ⅰ = Mid(lstDt(i), 1, 4)
        i += 1
        c月間スケジュール61_予防訪問介護.Code処遇改善加算Ⅱ = Mid(lstDt(i), 1, 4)
        i += 1
        c月間スケジュール61_予防訪問介護.Code処遇改善加算Ⅲ = Mid(lstDt(i), 1, 4)
        i += 1
        c月間スケジュール61_予防訪問介護.Code特別地域加算 = Mid(lstDt(i), 1, 4)
        i += 1
        c月間スケジュール61_予防訪問介護.Code特別地域加算_日割 = Mid(lstDt(i), 1, 4)
        i += 1
        c月間スケジュール61_予防訪問介護.Code中山間地域事業所加算 = Mid(lstDt(i), 1, 4)
        i += 1
        c月間スケジュール61_予防訪問介護.Code中山間地域事業所加算_日割 = Mid(lstDt(i), 1, 4)
        i += 1
        c月間スケジュール61_予防訪問介護.Code中山間地域利用者加算 = Mid(lstDt(i), 1, 4)
        i += 1
        c月間スケジュール61_予防訪問介護.Code中山間地域利用者加算_日割 = Mid(lstDt(i), 1, 4)
        i += 1

    End Sub


    ''' <summary>
    ''' 65・66 介護予防通所介護、かつ、キー情報が無ければ、フラグを取得する
    ''' </summary>
    Private Sub s_Get_65_66_プロパティ(ByVal iサービス種類 As Integer, _
                                       ByVal iサービス名称 As String, _
                                       ByRef o要介護度 As String, _
                                       ByRef o人欠_定超 As String, _
                                       ByRef o日割 As String)
        ' Unlike s_Get_61_プロパティ, defaults are empty strings, and only o日割 uses the "2.あり" form.
        o要介護度 = ""
        o人欠_定超 = ""
        o日割 = ""

        If 65 <> iサービス種類 AndAlso 66 <> iサービス種類 Then
            '介護予防通所介護ではない
        Else
            ' The care level is the character just before the first "・", or the last character
            ' when there is no "・". For example, a name ending "２・超" gives "要支援２". If "・" is the
            ' first character, ix - 1 is 0 and Mid raises ArgumentException.
            Dim ix As Integer = InStr(iサービス名称, "・")
            If 0 < ix Then
                o要介護度 = "要支援" & Mid(iサービス名称, ix - 1, 1)
            Else
                o要介護度 = "要支援" & Mid(iサービス名称, Len(iサービス名称), 1)
            End If

            ' "超" wins over "欠", the same precedence Get_38_ServiceCode and Get_39_ServiceCode use
            ' when building names.
            If 0 < InStr(iサービス名称, "超") Then
                o人欠_定超 = "定超"
            ElseIf 0 < InStr(iサービス名称, "欠") Then
                o人欠_定超 = "人欠"
            End If

            If 0 < InStr(iサービス名称, "日割") Then o日割 = "2.あり"
        End If
    End Sub

End Module
