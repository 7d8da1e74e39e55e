' Works out Japanese long-term care insurance service codes for service kinds 22, 25, 27 and 28
' from the master lists that Get介護保険マスタList returns. The Get_XX_ServiceCode routines build a
' service name from care level, deduction category and facility settings. They then return the
' first four characters of the first master line whose text from the twelfth character on equals
' that name. The InitServiceCodeTable_XX routines instead walk a list from its first line
' containing "加算" and copy codes into shared schedule-class fields, so they depend entirely on the
' row order of the master list. Failures are reported through oMsg and leave oCode empty.
Option Strict Off
Option Explicit On


Imports FcFaxProvider
Imports jp.fc.scsv.mbr

Partial Module Ver4対応_サービスコード

#Region "22_短期入所老人保健施設"
    Sub InitServiceCodeTable_22()
        ' Codes are taken by position, not by name: each assignment below takes the row after the
        ' previous one, so a row added to or removed from this section shifts every later field.
        Dim s() As String = Get介護保険マスタList(DateTime.MinValue, 22)
        Dim i As Integer = 0
        ' Needs at least one line containing "加算"; otherwise i ends equal to s.Length and the s(i)
        ' on the next step indexes past the end.
        For i = 0 To s.Length - 1
            If 0 < InStr(s(i), "加算") Then Exit For
        Next
        ' The first four characters of a master line are its service code.
        cNew月間スケジュール22_短期老健.Code送迎加算 = Mid(s(i), 1, 4)
        i += 1
        ' Starting at i rather than 0 continues the scan just after the row already taken for the
        ' transport addition.
        For i = i To s.Length - 1
            ' The second search also stops on "緊急時治療管理", whose rows need not contain "加算".
            If (0 < InStr(s(i), "加算")) OrElse (0 < InStr(s(i), "緊急時治療管理")) Then Exit For
        Next
        cNew月間スケジュール22_短期老健.Code緊急時治療管理２ = Mid(s(i), 1, 4)
        i += 1
        ' From here the nineteen fields are filled from strictly consecutive rows with no further
        ' searching.
        cNew月間スケジュール22_短期老健.Codeサービス提供体制加算Ⅰ = Mid(s(i), 1, 4)
        i += 1
        cNew月間スケジュール22_短期老健.Codeサービス提供体制加算Ⅱ = Mid(s(i), 1, 4)
        i += 1
        cNew月間スケジュール22_短期老健.Codeサービス提供体制加算Ⅲ = Mid(s(i), 1, 4)
        i += 1
        cNew月間スケジュール22_短期老健.Code処遇改善加算Ⅰ = Mid(s(i), 1, 4)
        i += 1
        cNew月間スケジュール22_短期老健.Code処遇改善加算Ⅱ = Mid(s(i), 1, 4)
        i += 1
        cNew月間スケジュール22_短期老健.Code処遇改善加算Ⅲ = Mid(s(i), 1, 4)
        i += 1
        cNew月間スケジュール22_短期老健.Code若年性認知症利用者受入加算 = Mid(s(i), 1, 4)
        i += 1
        cNew月間スケジュール22_短期老健.Code日帰り若年性認知症利用者受入加算 = Mid(s(i), 1, 4)
        i += 1
        cNew月間スケジュール22_短期老健.Code個別リハビリ加算 = Mid(s(i), 1, 4)
        i += 1
        cNew月間スケジュール22_短期老健.Code夜勤職員配置加算 = Mid(s(i), 1, 4)
        i += 1
        cNew月間スケジュール22_短期老健.Code認知症緊急対応加算 = Mid(s(i), 1, 4)
        i += 1
        cNew月間スケジュール22_短期老健.Codeリハビリ機能強化加算 = Mid(s(i), 1, 4)
        i += 1
        cNew月間スケジュール22_短期老健.Code認知症ケア加算 = Mid(s(i), 1, 4)
        i += 1
        cNew月間スケジュール22_短期老健.Code療養食加算 = Mid(s(i), 1, 4)
        i += 1
        cNew月間スケジュール22_短期老健.Code緊急短期入所受入加算 = Mid(s(i), 1, 4)
        i += 1
        cNew月間スケジュール22_短期老健.Code重度療養管理加算 = Mid(s(i), 1, 4)
        i += 1
        cNew月間スケジュール22_短期老健.Code日帰り重度療養管理加算 = Mid(s(i), 1, 4)
        i += 1
        cNew月間スケジュール22_短期老健.Code療養体制維持特別加算 = Mid(s(i), 1, 4)
        i += 1
        ' A final search picks up the later emergency treatment row, skipping any non-matching
        ' rows between.
        For i = i To s.Length - 1
            If (0 < InStr(s(i), "加算")) OrElse (0 < InStr(s(i), "緊急時治療管理")) Then Exit For
        Next
        cNew月間スケジュール22_短期老健.Code緊急時治療管理１ = Mid(s(i), 1, 4)
        i += 1
    End Sub
#End Region

#Region "25_介護予防短期入所療養介護（老人保健施設）"
    Sub Get_25_ServiceCode(ByVal iDate As Date, _
                                    ByVal iKyoju As String, _
                                    ByVal iGenzanKubun As String, _
                                    ByVal iYokaigodo As String, _
                                    ByVal iYakan As String, _
                                    ByVal iUnit As String, ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String, _
                                    ByVal jjV2_詳細_介護予防短期老健_施設区分 As String, _
                                    ByVal jjV2_詳細_介護予防短期老健_従来型または強化型 As String, _
                                    ByVal jjV2_詳細_介護予防短期老健_ユニットケア体制 As String, _
                                    ByVal jjV2_詳細_介護予防短期老健_職員欠員 As String, _
                                    ByVal jjV2_詳細_介護予防短期老健_夜間勤務条件 As String)
        oMeisyo = ""
        oCode = ""
        oMsg = ""

        '
        ' サービスコード問い合わせ関数へ渡す引数を決定する
        '

        '人員基準欠如控除対象
        If InStr(iGenzanKubun, "なし") > 0 OrElse _
            InStr(iGenzanKubun, "超") > 0 OrElse _
                InStr(iGenzanKubun, "欠") > 0 Then
        Else
            ' A staff vacancy value above 1 turns the category into "職員欠員". That text contains
            ' "欠", so the step further down appends "・欠". Categories already naming なし, 超 or 欠 are
            ' left as passed.
            If fc.ToInt(jjV2_詳細_介護予防短期老健_職員欠員, False) > 1 Then iGenzanKubun = "職員欠員"
        End If

        '名称の決定
        Dim w_Meisyo As String = ""
        Dim ubukat As Boolean = False
        ' Facility categories 1, 5 and 7 give the conventional prefix. Categories 2, 6 and 8 give
        ' the unit prefix and set ubukat, which controls the room types accepted and the "・未"
        ' suffix. Every other value ends the lookup with a message.
        Select Case fc.ToInt(jjV2_詳細_介護予防短期老健_施設区分, False)
            Case 1, 5, 7
                w_Meisyo = "予老短"
            Case 2, 6, 8
                w_Meisyo = "予ユ老短"
                ubukat = True
            Case Else
                oMsg = "施設区分が未定義(" & jjV2_詳細_介護予防短期老健_施設区分 & ")"
                Exit Sub
        End Select

        ' Indexed by the facility category: 1 and 2 give Ⅰ, 5 and 6 give Ⅱ, 7 and 8 give Ⅲ. The
        ' blank entries at 0, 3 and 4 are never reached, because the Select above has already
        ' exited for those values.
        Dim jinin As String() = {"", "Ⅰ", "Ⅰ", "", "", "Ⅱ", "Ⅱ", "Ⅲ", "Ⅲ"}
        w_Meisyo &= jinin(fc.ToInt(jjV2_詳細_介護予防短期老健_施設区分, False))

        Select Case fc.ToInt(jjV2_詳細_介護予防短期老健_従来型または強化型, False)
            Case 1, 2
            Case Else
                ' The message calls option 1 "療養型" for the Ⅲ facilities and "従来型" for the others.
                oMsg = "人員区分が1." & CStr(IIf("Ⅲ" = jinin(fc.ToInt(jjV2_詳細_介護予防短期老健_施設区分, False)), "療養型", "従来型")) & " または、2.強化型ではありません" & "(" & jjV2_詳細_介護予防短期老健_従来型または強化型 & ")"
                Exit Sub
        End Select

        Dim kyoju As Integer = fc.ToInt(iKyoju, False)
        ' Room type and option 1 or 2 choose the suffix ⅰ to ⅳ. Non-unit facilities accept only
        ' rooms 1 and 2, and unit facilities accept only rooms 3 and 4.
        If Not ubukat Then
            Select Case kyoju
                Case 1 '従来型個室
                    If fc.ToInt(jjV2_詳細_介護予防短期老健_従来型または強化型, False) = 1 Then
                        w_Meisyo &= "ⅰ"
                    Else
                        w_Meisyo &= "ⅱ"
                    End If
                Case 2 '多床室
                    If fc.ToInt(jjV2_詳細_介護予防短期老健_従来型または強化型, False) = 1 Then
                        w_Meisyo &= "ⅲ"
                    Else
                        w_Meisyo &= "ⅳ"
                    End If
                Case Else
                    oMsg = "居住の種類は、従来型個室か多床室です"
                    Exit Sub
            End Select
        Else
            Select Case kyoju
                Case 3 'ユニット型個室
                    If fc.ToInt(jjV2_詳細_介護予防短期老健_従来型または強化型, False) = 1 Then
                        w_Meisyo &= "ⅰ"
                    Else
                        w_Meisyo &= "ⅱ"
                    End If
                Case 4 'ユニット型準個室
                    If fc.ToInt(jjV2_詳細_介護予防短期老健_従来型または強化型, False) = 1 Then
                        w_Meisyo &= "ⅲ"
                    Else
                        w_Meisyo &= "ⅳ"
                    End If
                Case Else
                    oMsg = "居住の種類は、ユニット型個室かユニット型準個室です"
                    Exit Sub
            End Select
        End If

        If iYokaigodo = "要支援１" OrElse iYokaigodo = "要支援２" Then
            ' The fourth character of "要支援１" or "要支援２" is the level digit. For example, category
            ' 1, option 1, room 2 and 要支援２ give "予老短Ⅰⅲ２".
            w_Meisyo &= Mid(iYokaigodo, 4, 1)
        Else
            oMsg = "要介護度が取得できません"
            Exit Sub
        End If

        ' An empty night-duty argument falls back to the stored detail setting; only a leading "2"
        ' adds "・夜".
        If iYakan = "" Then iYakan = jjV2_詳細_介護予防短期老健_夜間勤務条件
        If Mid(iYakan, 1, 1) = "2" Then
            w_Meisyo &= "・夜"
        End If

        ' When both "超" and "欠" appear, only "・超" is appended.
        If InStr(iGenzanKubun, "超") > 0 Then
            w_Meisyo &= "・超"
        ElseIf InStr(iGenzanKubun, "欠") > 0 Then
            w_Meisyo &= "・欠"
        End If

        ' The unit-care value falls back the same way, and "・未" is added only for unit-type
        ' facilities.
        If iUnit = "" Then iUnit = jjV2_詳細_介護予防短期老健_ユニットケア体制
        If ubukat AndAlso Mid(iUnit, 1, 1) = "2" Then
            w_Meisyo &= "・未"
        End If

        Dim tmpLine As String
        Dim maLines() As String
        Dim i As Integer
        'サービスコードを表形式ファイルから取得
        maLines = Get介護保険マスタList(iDate, 25)
        For i = 0 To (maLines.Length - 1)
            tmpLine = maLines(i)
            ' The comparison is exact against the text from the twelfth character, and the first
            ' matching line wins.
            If w_Meisyo = Mid(tmpLine, 12) Then
                oCode = Mid(tmpLine, 1, 4)
                oMeisyo = w_Meisyo
                Exit Sub
            End If
        Next i
        ' Reached when no line matches the built name exactly, including when any suffix
        ' combination has no master row.
        oMsg = "サービスコード取得不可"

    End Sub

    ''' <summary>
    ''' Has an empty body, so kind 25 fills no shared code fields.
    ''' </summary>
    Sub InitServiceCodeTable_25()
    End Sub
#End Region

#Region "27_短期入所生活介護（特定施設入居者生活介護）-介護予防"
    '
    ' サービスコード取得
    '
    Sub Get_27_ServiceCode(ByVal iDate As Date, ByVal iGenzanKubun As String, ByVal iYokaigodo As String, _
                    ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String)
        oMeisyo = ""
        oCode = ""
        oMsg = ""

        '
        ' サービスコード問い合わせ関数へ渡す引数を決定する
        '

        'サービスコード問い合わせ関数へ渡す名称
        Dim w_Meisyo As String = "短期特定施設生活介護"
        ' Only care levels 要介護１ to ５ are accepted; any 要支援 value ends with the invalid-level
        ' message.
        Select Case iYokaigodo
            Case "要介護１"
                w_Meisyo &= "１"
            Case "要介護２"
                w_Meisyo &= "２"
            Case "要介護３"
                w_Meisyo &= "３"
            Case "要介護４"
                w_Meisyo &= "４"
            Case "要介護５"
                w_Meisyo &= "５"
            Case Else
                oMsg = "要介護度が不正(" & iYokaigodo & ")"
                Exit Sub
        End Select
        ' Only "欠" changes the name, to "・人欠"; "超" and other categories leave it unchanged.
        If InStr(iGenzanKubun, "欠") > 0 Then
            w_Meisyo &= "・人欠"
        End If

        'サービスコードを表形式ファイルから取得
        Dim maLines() As String, s As String
        maLines = Get介護保険マスタList(iDate, 27)
        For i As Integer = 0 To maLines.Length - 1
            s = maLines(i)
            ' The same exact match from the twelfth character is used; the first four characters
            ' give the code.
            If w_Meisyo = Mid(s, 12) Then
                oCode = Mid(s, 1, 4)
                oMeisyo = w_Meisyo
                Exit Sub
            End If
        Next
        oMsg = "サービスコード取得不可"

    End Sub

    ' 
    ' サービスコードテーブルの初期化処理(事業所情報更新時に呼び出されます)
    ' サービスコードテーブルは月間スケジュールのインスタンス変数として用意されており、
    ' 各サービスを現すメソッドの頭でこの関数を呼び出している。
    ' 現在のスコープが月間スケジュールではないため直接変数にアクセスできないので、
    ' ＣＳＶファイルから値を読み込んで間接的に参照している
    '
    Sub InitServiceCodeTable_27()

        'すべてのレコードのコードを取得する
        Dim maLines() As String
        ' Only row order is used here, read from the list obtained with the minimum date.
        maLines = Get介護保険マスタList(DateTime.MinValue, 27)
        '施設コード27_0_短期入所生活介護

        '45_夜間看護体制加算
        'Code夜間看護体制加算
        Dim i As Integer = 0
        ' Requires a line containing "加算"; the night nursing addition is that first match.
        For i = 0 To maLines.Length - 1
            If 0 < InStr(maLines(i), "加算") Then Exit For
        Next
        c月間スケジュール27_特定施設短期.Code夜間看護体制加算 = Mid(maLines(i), 1, 4)
        i += 1
        ' The three treatment-improvement additions are taken from the three rows directly after
        ' it, so their order in the master fixes which field gets which code.
        c月間スケジュール27_特定施設短期.Code処遇改善加算Ⅰ = Mid(maLines(i), 1, 4)
        i += 1
        c月間スケジュール27_特定施設短期.Code処遇改善加算Ⅱ = Mid(maLines(i), 1, 4)
        i += 1
        c月間スケジュール27_特定施設短期.Code処遇改善加算Ⅲ = Mid(maLines(i), 1, 4)
        i += 1
    End Sub
#End Region

#Region "28_地域密着型短期入所生活介護（地域密着型特定施設入居者生活介護）-介護予防"
    '
    ' サービスコード取得
    '
    Sub Get_28_ServiceCode(ByVal iDate As Date, ByVal iGenzanKubun As String, ByVal iYokaigodo As String, _
                    ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String)
        oMeisyo = ""
        oCode = ""
        oMsg = ""

        '
        ' サービスコード問い合わせ関数へ渡す引数を決定する
        '

        'サービスコード問い合わせ関数へ渡す名称
        Dim w_Meisyo As String = "短期地域特定施設生活介護"
        Select Case iYokaigodo
            Case "要介護１"
                w_Meisyo &= "１"
            Case "要介護２"
                w_Meisyo &= "２"
            Case "要介護３"
                w_Meisyo &= "３"
            Case "要介護４"
                w_Meisyo &= "４"
            Case "要介護５"
                w_Meisyo &= "５"
            Case Else
                oMsg = "要介護度が不正(" & iYokaigodo & ")"
                Exit Sub
        End Select
        If InStr(iGenzanKubun, "欠") > 0 Then
            w_Meisyo &= "・人欠"
        End If

        'サービスコードを表形式ファイルから取得
        Dim maLines() As String, s As String
        ' Same lookup as kind 27, but against the kind 28 master list with the "短期地域特定施設生活介護"
        ' prefix.
        maLines = Get介護保険マスタList(iDate, 28)
        For i As Integer = 0 To maLines.Length - 1
            s = maLines(i)
            If w_Meisyo = Mid(s, 12) Then
                oCode = Mid(s, 1, 4)
                oMeisyo = w_Meisyo
                Exit Sub
            End If
        Next
        oMsg = "サービスコード取得不可"

    End Sub

    ' 
    ' サービスコードテーブルの初期化処理(事業所情報更新時に呼び出されます)
    ' サービスコードテーブルは月間スケジュールのインスタンス変数として用意されており、
    ' 各サービスを現すメソッドの頭でこの関数を呼び出している。
    ' 現在のスコープが月間スケジュールではないため直接変数にアクセスできないので、
    ' ＣＳＶファイルから値を読み込んで間接的に参照している
    '
    Sub InitServiceCodeTable_28()

        'すべてのレコードのコードを取得する
        Dim maLines() As String
        ' Only the first "加算" row of the kind 28 list is used.
        maLines = Get介護保険マスタList(DateTime.MinValue, 28)
        '施設コード28_0_短期地域特定施設入居者生活介護

        '30_夜間看護体制加算(Ⅰ)イ
        Dim i As Integer = 0
        For i = 0 To maLines.Length - 1
            If 0 < InStr(maLines(i), "加算") Then Exit For
        Next
        ' The kind 28 code is stored in a field of the kind 27 schedule class rather than a class
        ' of its own.
        c月間スケジュール27_特定施設短期.Code地域特定施設_夜間看護体制加算 = Mid(maLines(i), 1, 4)
        i += 1

    End Sub
#End Region


End Module
