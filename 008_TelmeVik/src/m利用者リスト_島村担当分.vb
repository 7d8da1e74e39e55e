''' <summary>
''' Draws the user list's column labels and, for each row, the latest record number or count and its
''' date, choosing what to show from the current MajorNo, MinorNo and PageNo selection. The header
''' routine labels the columns, and 利用者リスト_Extra表示処理 fills each row from the matching count and date
''' fields of a cCashRiyosya record, at x positions that line up under those labels. Row colours
''' come from the m更新期限カラー設定_ functions applied to the record's date. brivariaMakeKeyList reads the
''' same sheet and page selection to build a sortable date key for each row. DrawGraphByDate
''' separately draws a three-bar marker from the number of days between a target date and a base
''' date.
''' </summary>
Module m利用者リスト_島村担当分

    ''' <summary>
    ''' Draws the column labels for the current tab and sheet. Labels starting with 登録数 go at x 120
    ''' and labels starting with No go at x 130, so they sit over the numbers and dates that
    ''' 利用者リスト_Extra表示処理 draws at x 130 and 150.
    ''' </summary>
    Public Function 利用者リスト_ヘッダ表示処理(ByVal g As Graphics, ByVal width As Integer, ByVal height As Integer, ByVal i表面色 As System.Drawing.Color) As Boolean
        ' The passed colour is replaced here, so every label below is drawn in black.
        i表面色 = Color.Black
        Dim flg表面描画 As Boolean = False

        Select Case Run.MajorNo
            Case en.タブボタン_番号.利用者情報
                flg表面描画 = True
                ' The 利用者名 label at x 10 is drawn only by the three tabs that set the flag.
                gグラフィック関係.draw文字列(g, 10, 4, "利用者名", System.Drawing.Color.Black, "ＭＳ ゴシック", 9, True)

                Select Case Run.MinorNo
                    Case en.タブシート_番号.利用者情報_注意事項
                        gグラフィック関係.draw文字列(g, 120, 4, "登録数 最新作成日", i表面色, "ＭＳ ゴシック", 9, True)

                    Case en.タブシート_番号.利用者情報_認定調査
                        gグラフィック関係.draw文字列(g, 130, 4, "No 最新作成日", i表面色, "ＭＳ ゴシック", 9, True)

                End Select

            Case en.タブボタン_番号.アセスメント
                flg表面描画 = True
                gグラフィック関係.draw文字列(g, 10, 4, "利用者名", System.Drawing.Color.Black, "ＭＳ ゴシック", 9, True)

                Select Case Run.MinorNo
                    Case en.タブシート_番号.アセスメント_簡易, en.タブシート_番号.アセスメント_包括的自立支援
                        gグラフィック関係.draw文字列(g, 130, 4, "No 最新作成日", i表面色, "ＭＳ ゴシック", 9, True)

                    Case en.タブシート_番号.アセスメント_ガイドライン

                        ' This sheet gets a wider label starting at x 90. It matches the row
                        ' layout for this sheet: the number at x 90, the creation date at x 105,
                        ' and a colon plus the survey date at x 160.
                        gグラフィック関係.draw文字列(g, 90, 4, "No 作成日:認定調査実施日", i表面色, "ＭＳ ゴシック", 9, True)
                End Select
            Case en.タブボタン_番号.居宅サービス計画
                flg表面描画 = True
                gグラフィック関係.draw文字列(g, 10, 4, "利用者名", System.Drawing.Color.Black, "ＭＳ ゴシック", 9, True)

                Select Case Run.MinorNo
                    Case en.タブシート_番号.居宅サービス計画書_TOP
                        '何もなし
                    Case en.タブシート_番号.居宅サービス計画書_居宅計画書
                        ' Pages 3, 4 and 5 show counts and get the 登録数 label. Every other page
                        ' number, including 0 to 2, falls to the No label at x 130.
                        Select Case Run.PageNo
                            Case 3, 4, 5 '会議要点・照会内容・モニタリング
                                gグラフィック関係.draw文字列(g, 120, 4, "登録数 最新作成日", i表面色, "ＭＳ ゴシック", 9, True)
                            Case Else
                                gグラフィック関係.draw文字列(g, 130, 4, "No 最新作成日", i表面色, "ＭＳ ゴシック", 9, True)
                        End Select
                    Case en.タブシート_番号.居宅サービス計画書_基本調査 '基本調査票

                        gグラフィック関係.draw文字列(g, 130, 4, "No 最新作成日", i表面色, "ＭＳ ゴシック", 9, True)

                    Case en.タブシート_番号.居宅サービス計画書_予防計画書, en.タブシート_番号.居宅サービス計画書_サービス利用申込み
                        gグラフィック関係.draw文字列(g, 130, 4, "No 最新作成日", i表面色, "ＭＳ ゴシック", 9, True)

                    Case en.タブシート_番号.居宅サービス計画書_介護経過, en.タブシート_番号.提供サービス計画書_経過記録

                        gグラフィック関係.draw文字列(g, 120, 4, "登録数 最新作成日", i表面色, "ＭＳ ゴシック", 9, True)

                    Case en.タブシート_番号.提供サービス計画書_訪問介護, en.タブシート_番号.提供サービス計画書_通所介護,
                        en.タブシート_番号.提供サービス計画書_通所リハビリ

                        gグラフィック関係.draw文字列(g, 130, 4, "No 最新作成日", i表面色, "ＭＳ ゴシック", 9, True)

                    Case en.タブシート_番号.提供サービス計画書_訪問看護

                        ' Pages 0 and 1 show a record number. Every later page shows a
                        ' per-document registration count, matching the page-specific count fields
                        ' read when the row is drawn.
                        Select Case Run.PageNo
                            Case 0, 1
                                gグラフィック関係.draw文字列(g, 130, 4, "No 最新作成日", i表面色, "ＭＳ ゴシック", 9, True)

                            Case Else
                                gグラフィック関係.draw文字列(g, 120, 4, "登録数 最新作成日", i表面色, "ＭＳ ゴシック", 9, True)
                        End Select


                    Case en.タブシート_番号.提供サービス計画書_リハビリ実施計画書

                        gグラフィック関係.draw文字列(g, 130, 4, "No 最新作成日", i表面色, "ＭＳ ゴシック", 9, True)
                    Case en.タブシート_番号.提供サービス計画書_福祉用具
                        gグラフィック関係.draw文字列(g, 130, 4, "No 最新作成日", i表面色, "ＭＳ ゴシック", 9, True)
                End Select
            Case en.タブボタン_番号.健康管理
                Select Case Run.MinorNo
                    ' This tab labels only its 経過記録 sheet. That row draws a three-digit count, so
                    ' the label starts at x 120.
                    Case en.タブシート_番号.健康管理_経過記録
                        gグラフィック関係.draw文字列(g, 120, 4, "登録数 最新作成日", i表面色, "ＭＳ ゴシック", 9, True)
                End Select
        End Select
        ' The flag is True whenever 利用者情報, アセスメント or 居宅サービス計画 matched, even when no sheet-specific
        ' label was drawn, as on 居宅サービス計画書_TOP.
        Return flg表面描画
    End Function

    ''' <summary>
    ''' Draws nothing. It returns True only when MajorNo is 予定管理, and False otherwise.
    ''' </summary>
    Public Function 利用者リスト_フッタ表示処理(ByVal g As Graphics, ByVal width As Integer, ByVal height As Integer, ByVal i表面色 As System.Drawing.Color) As Boolean
        Dim flg表面描画 As Boolean = False

        Select Case Run.MajorNo
            Case en.タブボタン_番号.予定管理
                flg表面描画 = True

            Case Else
        End Select
        Return flg表面描画
    End Function

    '描画　表示位置指定

    Private Sub 利用者リスト_Extra表示処理Extracted(g As Graphics, w表示色 As Color, x As Integer, y As Integer, ByRef LoadDate As DateTime, ByRef LoadNo As Integer)
        ' Draws the row's number at (130, 3) as at least two digits and its date at the given x
        ' and y, in the given colour. Nothing is drawn when the number is 0 or the date counts as
        ' null. For example, number 7 prints as 07, and 123 prints as 123.
        If LoadNo <> 0 And isNullDate(LoadDate) = False Then
            Dim w改行無しwareki As String = fc.d日付関係.和暦簡略Dot表示YMD(LoadDate)

            fc.gグラフィック関係.draw文字列(g, 130, 3, Format(LoadNo, "0#"), w表示色, "ＭＳ ゴシック", 9, False)
            fc.gグラフィック関係.draw文字列(g, x, y, w改行無しwareki, w表示色, "ＭＳ ゴシック", 9, False)


        End If
    End Sub
    ''' <summary>
    ''' Fills one list row for record rd and always returns True. Most branches follow the same
    ''' pattern: load a number or count and a date from rd, pick a colour from that date, then draw
    ''' only when the number is nonzero and the date is not null. Rows without a record therefore
    ''' stay blank, while the colour is still computed for them.
    ''' </summary>
    Public Function 利用者リスト_Extra表示処理(ByRef rd As cCashRiyosya,
    ByVal g As System.Drawing.Graphics,
    ByVal width As System.Int32,
    ByVal height As System.Int32,
    ByVal ButtonStatus As en.ボタン_表示状態) As Boolean

        Dim aDo As cAdo
        Dim i対象年月日 As DateTime
        Dim LoadNo As Integer
        Dim 最新作成日 As String
        Dim w表示色 As System.Drawing.Color
        Dim Wsuji As Integer
        Dim loopCounter As Integer
        Dim x As Integer
        Dim y As Integer

        w表示色 = Color.Black

        x = 0
        ' Every date in this routine is drawn on text row y 3. x is set to 150 before any drawing
        ' happens.
        y = 3
        最新作成日 = ""

        w表示色 = Color.Black

        ' Rows not in the 選択 state start with the colour from Run.Get背景色と枠色. Most branches below
        ' replace it with a deadline colour derived from the record date. Only the 利用者情報 and 療養指導
        ' branches keep this starting colour.
        If ButtonStatus <> en.ボタン_表示状態.選択 Then
            w表示色 = Run.Get背景色と枠色(MajorNo)
        End If

        aDo = AdoObj_Seq
        最新作成日 = ""
        ' Dates are drawn at x 150, to the right of the number at x 130. Three-digit counts move
        ' the date to x 155, and the guideline sheet moves it to x 105.
        x = 150


        Select Case MajorNo
            Case en.タブボタン_番号.利用者情報
                Select Case MinorNo

                    Case en.タブシート_番号.利用者情報_注意事項
                        ' The count is formatted with 0##, so 7 shows as 007. The date is shifted
                        ' 5 pixels right, to x 155, to clear the third digit.
                        LoadNo = rd.K_注意事項_回数
                        i対象年月日 = rd.K_注意事項_最新作成日
                        If LoadNo <> 0 And isNullDate(i対象年月日) = False Then
                            最新作成日 = fc.d日付関係.和暦簡略Dot表示YMD(i対象年月日)
                            fc.gグラフィック関係.draw文字列(g, 130, 3, Format(LoadNo, "0##"), w表示色, "ＭＳ ゴシック", 9, False)
                            fc.gグラフィック関係.draw文字列(g, x + 5, y, 最新作成日, w表示色, "ＭＳ ゴシック", 9, False)
                        End If

                    Case en.タブシート_番号.利用者情報_認定調査
                        LoadNo = rd.A_認定調査_最新作成番号
                        i対象年月日 = rd.A_認定調査_最新作成日
                        If LoadNo <> 0 And isNullDate(i対象年月日) = False Then
                            最新作成日 = fc.d日付関係.和暦簡略Dot表示YMD(i対象年月日)
                            ' 0# pads to two digits: 7 becomes 07, while a three-digit number
                            ' prints in full.
                            fc.gグラフィック関係.draw文字列(g, 130, 3, Format(LoadNo, "0#"), w表示色, "ＭＳ ゴシック", 9, False)
                            fc.gグラフィック関係.draw文字列(g, x, y, 最新作成日, w表示色, "ＭＳ ゴシック", 9, False)
                        End If
                End Select
            Case en.タブボタン_番号.アセスメント
                Select Case MinorNo

                    ' The TOP sheet shows the same simple-assessment number and date as the 簡易
                    ' sheet.
                    Case en.タブシート_番号.アセスメント_TOP, en.タブシート_番号.アセスメント_簡易
                        LoadNo = rd.A_簡易アセスメント_最新作成番号
                        i対象年月日 = rd.A_簡易アセスメント_最新作成日
                        ' The colour is chosen before the emptiness check, so it is computed even
                        ' when the row stays blank.
                        w表示色 = m更新期限カラー設定_アセスand居宅S計画(rd.A_簡易アセスメント_最新作成日)
                        If LoadNo <> 0 And isNullDate(i対象年月日) = False Then
                            最新作成日 = fc.d日付関係.和暦簡略Dot表示YMD(i対象年月日)
                            fc.gグラフィック関係.draw文字列(g, 130, 3, Format(LoadNo, "0#"), w表示色, "ＭＳ ゴシック", 9, False)
                            fc.gグラフィック関係.draw文字列(g, x, y, 最新作成日, w表示色, "ＭＳ ゴシック", 9, False)
                        End If
                    Case en.タブシート_番号.アセスメント_ガイドライン
                        LoadNo = rd.A_ガイドライン_最新作成番号
                        i対象年月日 = rd.A_ガイドライン_最新作成日
                        w表示色 = m更新期限カラー設定_アセスand居宅S計画(rd.A_ガイドライン_最新作成日)

                        Dim 認定調査実施日 As DateTime
                        Dim 認定調査作成番号 As Integer
                        認定調査作成番号 = rd.A_ガイドライン_認定調査作成番号
                        認定調査実施日 = rd.A_ガイドライン_認定調査実施日
                        ' The survey date is drawn only when the row has its own number and date,
                        ' and only when that survey date is not null.
                        If LoadNo <> 0 And isNullDate(i対象年月日) = False Then
                            最新作成日 = fc.d日付関係.和暦簡略Dot表示YMD(i対象年月日)
                            fc.gグラフィック関係.draw文字列(g, 90, 3, Format(LoadNo, "0#"), w表示色, "ＭＳ ゴシック", 9, False)
                            ' x - 45 puts the creation date at x 105, which leaves room for the
                            ' survey date at x 160.
                            fc.gグラフィック関係.draw文字列(g, x - 45, y, 最新作成日, w表示色, "ＭＳ ゴシック", 9, False)
                            If isNullDate(認定調査実施日) = False Then

                                fc.gグラフィック関係.draw文字列(g, 160, 3, ":" + fc.d日付関係.和暦簡略Dot表示YMD(認定調査実施日), w表示色, "ＭＳ ゴシック", 9, False)
                            End If
                        End If

                    Case en.タブシート_番号.アセスメント_包括的自立支援
                        LoadNo = rd.A_包括的自立支援プログラム_最新作成番号
                        ' This sheet uses the 最終更新日 field, not a creation date, both for the text
                        ' and for the colour.
                        i対象年月日 = rd.A_包括的自立支援プログラム_最終更新日
                        w表示色 = m更新期限カラー設定_アセスand居宅S計画(rd.A_包括的自立支援プログラム_最終更新日)
                        If LoadNo <> 0 And isNullDate(i対象年月日) = False Then
                            最新作成日 = fc.d日付関係.和暦簡略Dot表示YMD(i対象年月日)
                            fc.gグラフィック関係.draw文字列(g, 130, 3, Format(LoadNo, "0#"), w表示色, "ＭＳ ゴシック", 9, False)
                            fc.gグラフィック関係.draw文字列(g, x, y, 最新作成日, w表示色, "ＭＳ ゴシック", 9, False)
                        End If
                End Select

            Case en.タブボタン_番号.居宅サービス計画
                Select Case MinorNo
                    Case en.タブシート_番号.居宅サービス計画書_TOP
                        '何も表示しない


                    Case en.タブシート_番号.居宅サービス計画書_基本調査  '基本調査票
                        LoadNo = rd.K_基本調査票_最新作成番号
                        i対象年月日 = rd.K_基本調査票_最新作成日
                        w表示色 = m更新期限カラー設定_アセスand居宅S計画(rd.K_基本調査票_最新作成日)
                        If LoadNo <> 0 And isNullDate(i対象年月日) = False Then
                            最新作成日 = fc.d日付関係.和暦簡略Dot表示YMD(i対象年月日)
                            fc.gグラフィック関係.draw文字列(g, 130, 3, Format(LoadNo, "0#"), w表示色, "ＭＳ ゴシック", 9, False)
                            fc.gグラフィック関係.draw文字列(g, x, y, 最新作成日, w表示色, "ＭＳ ゴシック", 9, False)
                        End If

                    Case en.タブシート_番号.居宅サービス計画書_居宅計画書
                        ' Pages 0 to 2 share the plan fields, and pages 3, 4 and 5 each read their
                        ' own count and date. Any other page leaves LoadNo at its initial 0, so
                        ' nothing is drawn.
                        Select Case Run.PageNo

                            Case 0, 1, 2
                                LoadNo = rd.K_サービス計画書_最新作成番号
                                i対象年月日 = rd.K_サービス計画書_最新作成日
                                w表示色 = m更新期限カラー設定_アセスand居宅S計画(rd.K_サービス計画書_最新作成日)
                                If LoadNo <> 0 And isNullDate(i対象年月日) = False Then
                                    最新作成日 = fc.d日付関係.和暦簡略Dot表示YMD(i対象年月日)
                                    fc.gグラフィック関係.draw文字列(g, 130, 3, Format(LoadNo, "0#"), w表示色, "ＭＳ ゴシック", 9, False)
                                    fc.gグラフィック関係.draw文字列(g, x, y, 最新作成日, w表示色, "ＭＳ ゴシック", 9, False)
                                End If
                            Case 3
                                LoadNo = rd.K_会議要点_回数
                                i対象年月日 = rd.K_会議要点_最新作成日
                                w表示色 = m更新期限カラー設定_アセスand居宅S計画(rd.K_会議要点_最新作成日)
                                If LoadNo <> 0 And isNullDate(i対象年月日) = False Then
                                    最新作成日 = fc.d日付関係.和暦簡略Dot表示YMD(i対象年月日)
                                    fc.gグラフィック関係.draw文字列(g, 130, 3, Format(LoadNo, "0#"), w表示色, "ＭＳ ゴシック", 9, False)
                                    fc.gグラフィック関係.draw文字列(g, x, y, 最新作成日, w表示色, "ＭＳ ゴシック", 9, False)
                                End If
                            Case 4
                                LoadNo = rd.K_照会内容_回数
                                i対象年月日 = rd.K_照会内容_最新作成日
                                w表示色 = m更新期限カラー設定_アセスand居宅S計画(rd.K_照会内容_最新作成日)
                                If LoadNo <> 0 And isNullDate(i対象年月日) = False Then
                                    最新作成日 = fc.d日付関係.和暦簡略Dot表示YMD(i対象年月日)
                                    fc.gグラフィック関係.draw文字列(g, 130, 3, Format(LoadNo, "0#"), w表示色, "ＭＳ ゴシック", 9, False)
                                    fc.gグラフィック関係.draw文字列(g, x, y, 最新作成日, w表示色, "ＭＳ ゴシック", 9, False)
                                End If
                            Case 5
                                'モニタリング＆支援経過表示は、今日支援したのか、期限内なのかなどの事項によって色が変わる
                                LoadNo = rd.K_モニタリング_回数
                                i対象年月日 = rd.K_モニタリング_最新作成日
                                ' This page uses the monitoring colour rule, unlike pages 0 to 4,
                                ' which use the assessment rule.
                                w表示色 = m更新期限カラー設定_モニタリングand支援経過(rd.K_モニタリング_最新作成日)
                                If LoadNo <> 0 And isNullDate(i対象年月日) = False Then
                                    最新作成日 = fc.d日付関係.和暦簡略Dot表示YMD(i対象年月日)
                                    fc.gグラフィック関係.draw文字列(g, 130, 3, Format(LoadNo, "0#"), w表示色, "ＭＳ ゴシック", 9, False)
                                    fc.gグラフィック関係.draw文字列(g, x, y, 最新作成日, w表示色, "ＭＳ ゴシック", 9, False)
                                End If
                        End Select
                    Case en.タブシート_番号.居宅サービス計画書_予防計画書
                        Select Case Run.PageNo
                            ' Pages above 5 match no case, so LoadNo stays 0 and the row is left
                            ' blank.
                            Case 0, 1, 2, 3, 4, 5
                                LoadNo = rd.K_予防S計画書_最新作成番号
                                i対象年月日 = rd.K_予防S計画書_最新作成日
                                w表示色 = m更新期限カラー設定_予防S計画(rd.K_予防S計画書_最新作成日)
                                If LoadNo <> 0 And isNullDate(i対象年月日) = False Then
                                    最新作成日 = fc.d日付関係.和暦簡略Dot表示YMD(i対象年月日)
                                    fc.gグラフィック関係.draw文字列(g, 130, 3, Format(LoadNo, "0#"), w表示色, "ＭＳ ゴシック", 9, False)
                                    fc.gグラフィック関係.draw文字列(g, x, y, 最新作成日, w表示色, "ＭＳ ゴシック", 9, False)
                                End If
                        End Select

                    Case en.タブシート_番号.居宅サービス計画書_介護経過
                        LoadNo = rd.K_経過記録_回数
                        i対象年月日 = rd.K_経過記録_最新作成日
                        ' Progress records use the 予防S計画 colour rule. Like 注意事項, they draw a
                        ' three-digit count and place the date at x 155.
                        w表示色 = m更新期限カラー設定_予防S計画(rd.K_経過記録_最新作成日)
                        If LoadNo <> 0 And isNullDate(i対象年月日) = False Then

                            fc.gグラフィック関係.draw文字列(g, 130, 3, Format(LoadNo, "0##"), w表示色, "ＭＳ ゴシック", 9, False)
                            最新作成日 = fc.d日付関係.和暦簡略Dot表示YMD(i対象年月日)
                            fc.gグラフィック関係.draw文字列(g, x + 5, y, 最新作成日, w表示色, "ＭＳ ゴシック", 9, False)
                        End If
                    Case en.タブシート_番号.居宅サービス計画書_サービス利用申込み
                        LoadNo = rd.K_利用申し込み_回数
                        i対象年月日 = rd.K_利用申し込み_最新作成日
                        w表示色 = m更新期限カラー設定_予防S計画(rd.K_利用申し込み_最新作成日)
                        If LoadNo <> 0 And isNullDate(i対象年月日) = False Then
                            最新作成日 = fc.d日付関係.和暦簡略Dot表示YMD(i対象年月日)
                            fc.gグラフィック関係.draw文字列(g, 130, 3, Format(LoadNo, "0#"), w表示色, "ＭＳ ゴシック", 9, False)
                            fc.gグラフィック関係.draw文字列(g, x, y, 最新作成日, w表示色, "ＭＳ ゴシック", 9, False)
                        End If
                    Case en.タブシート_番号.提供サービス計画書_訪問介護
                        LoadNo = rd.K_訪問介護計画書_最新作成番号
                        i対象年月日 = rd.K_訪問介護計画書_最新作成日
                        w表示色 = m更新期限カラー設定_アセスand居宅S計画(rd.K_訪問介護計画書_最新作成日)
                        If LoadNo <> 0 And isNullDate(i対象年月日) = False Then
                            最新作成日 = fc.d日付関係.和暦簡略Dot表示YMD(i対象年月日)
                            fc.gグラフィック関係.draw文字列(g, 130, 3, Format(LoadNo, "0#"), w表示色, "ＭＳ ゴシック", 9, False)
                            fc.gグラフィック関係.draw文字列(g, x, y, 最新作成日, w表示色, "ＭＳ ゴシック", 9, False)
                        End If
                        ' Writes the row's name and formatted date to the debug output.
                        ' System.Diagnostics.Debug calls run only in builds that define DEBUG. The
                        ' date text is empty when nothing was drawn.
                        System.Diagnostics.Debug.Print(rd.simei & " " & 最新作成日)

                    Case en.タブシート_番号.提供サービス計画書_訪問看護
                        ' The plan's number and date are the default for pages 0, 1 and any page
                        ' outside 2 to 7. Pages 2 to 7 replace both the count and the date with
                        ' their own document's fields.
                        LoadNo = rd.K_訪問看護計画書_最新作成番号
                        i対象年月日 = rd.K_訪問看護計画書_最新作成日

                        Select Case Run.PageNo
                            Case 2
                                LoadNo = rd.K_訪問看護指示書_登録数
                                i対象年月日 = rd.K_訪問看護指示書_最新作成日
                            Case 3
                                LoadNo = rd.K_訪問看護計画書Renew_登録数
                                i対象年月日 = rd.K_訪問看護計画書Renew_最新作成日
                            Case 4
                                LoadNo = rd.K_訪問看護記録書Ⅰ_登録数
                                i対象年月日 = rd.K_訪問看護記録書Ⅰ_最新作成日
                            Case 5
                                LoadNo = rd.K_訪問看護記録書Ⅱ_登録数
                                i対象年月日 = rd.K_訪問看護記録書Ⅱ_最新作成日
                            Case 6
                                LoadNo = rd.K_訪問看護報告書_登録数
                                i対象年月日 = rd.K_訪問看護報告書_最新作成日
                            Case 7
                                LoadNo = rd.K_訪問看護情報提供書_登録数
                                i対象年月日 = rd.K_訪問看護情報提供書_最新作成日
                        End Select

                        ' The colour comes from whichever date the page selected above, so it
                        ' follows the page.
                        w表示色 = m更新期限カラー設定_アセスand居宅S計画(i対象年月日)
                        If LoadNo <> 0 And isNullDate(i対象年月日) = False Then
                            最新作成日 = fc.d日付関係.和暦簡略Dot表示YMD(i対象年月日)
                            fc.gグラフィック関係.draw文字列(g, 130, 3, Format(LoadNo, "0#"), w表示色, "ＭＳ ゴシック", 9, False)
                            fc.gグラフィック関係.draw文字列(g, x, y, 最新作成日, w表示色, "ＭＳ ゴシック", 9, False)

                        End If
                        ' The 指 mark is tested separately from the number and date. It can
                        ' therefore appear on a row whose number and date are blank.
                        If m利用者リスト.enサービス計画_訪問看護_エラーチェック.指示書未作成 = f_サービス計画_訪問看護_エラーチェック(rd) Then
                            ' Wsuji and loopCounter serve as the mark's x and y, and x and y are
                            ' reused as its width and height (15 each). The character goes at
                            ' (100, 3), and the frame runs from (99, 1) to (114, 15). No later
                            ' drawing in this call reads x or y.
                            Wsuji = 100
                            loopCounter = 3
                            x = 15
                            y = x
                            w表示色 = PropIni.Getサービス計画_指示書未作成_マーク表示色()
                            fc.gグラフィック関係.draw文字列(g, Wsuji, loopCounter, "指", w表示色, "ＭＳ ゴシック", 9, False)
                            fc.gグラフィック関係.draw四角形(g, Wsuji - 1, loopCounter - 2, Wsuji + x - 1, loopCounter + y - 3, w表示色, 1)
                            '枠
                        End If
                    Case en.タブシート_番号.提供サービス計画書_療養指導
                        ' This sheet keeps the colour set at the top of the routine. Pages 6, 7
                        ' and the fallback draw only a date at x 130. Page 8 draws a number and a
                        ' date, using the same checks as the other sheets.
                        Select Case Run.PageNo
                            Case 6
                                If isNullDate(rd.療養管理_在宅医療計画書_最終更新日) = False Then _
                                    fc.gグラフィック関係.draw文字列(g, 130, 3, fc.d日付関係.和暦簡略Dot表示YMD(rd.療養管理_在宅医療計画書_最終更新日), w表示色, "ＭＳ ゴシック", 9, False)
                            Case 7
                                If isNullDate(rd.療養管理_支援向け診療情報提供書_最終更新日) = False Then _
                                    fc.gグラフィック関係.draw文字列(g, 130, 3, fc.d日付関係.和暦簡略Dot表示YMD(rd.療養管理_支援向け診療情報提供書_最終更新日), w表示色, "ＭＳ ゴシック", 9, False)
                            Case 8
                                LoadNo = rd.主治医意見書_最新作成番号
                                i対象年月日 = rd.主治医意見書_最新作成日
                                If LoadNo <> 0 And isNullDate(i対象年月日) = False Then
                                    最新作成日 = fc.d日付関係.和暦簡略Dot表示YMD(i対象年月日)
                                    fc.gグラフィック関係.draw文字列(g, 130, 3, Format(LoadNo, "0#"), w表示色, "ＭＳ ゴシック", 9, False)
                                    fc.gグラフィック関係.draw文字列(g, x, y, 最新作成日, w表示色, "ＭＳ ゴシック", 9, False)
                                End If
                            Case Else
                                ' All other pages draw the 提供書到着 text, a colon and the update date
                                ' as one string starting at x 130.
                                If isNullDate(rd.居宅療養計画書_最終更新日) = False Then _
                                   fc.gグラフィック関係.draw文字列(g, 130, 3, rd.居宅療養計画書_提供書到着 + ":" + fc.d日付関係.和暦簡略Dot表示YMD(rd.居宅療養計画書_最終更新日), w表示色, "ＭＳ ゴシック", 9, False)
                        End Select
                    Case en.タブシート_番号.提供サービス計画書_通所介護
                        LoadNo = rd.K_通所介護計画書_最新作成番号
                        i対象年月日 = rd.K_通所介護計画書_最新作成日
                        w表示色 = m更新期限カラー設定_アセスand居宅S計画(rd.K_通所介護計画書_最新作成日)
                        If LoadNo <> 0 And isNullDate(i対象年月日) = False Then
                            最新作成日 = fc.d日付関係.和暦簡略Dot表示YMD(i対象年月日)
                            fc.gグラフィック関係.draw文字列(g, 130, 3, Format(LoadNo, "0#"), w表示色, "ＭＳ ゴシック", 9, False)
                            fc.gグラフィック関係.draw文字列(g, x, y, 最新作成日, w表示色, "ＭＳ ゴシック", 9, False)
                        End If

                    Case en.タブシート_番号.提供サービス計画書_通所リハビリ
                        LoadNo = rd.K_通所リハビリ計画書_最新作成番号
                        i対象年月日 = rd.K_通所リハビリ計画書_最新作成日
                        w表示色 = m更新期限カラー設定_アセスand居宅S計画(rd.K_通所リハビリ計画書_最新作成日)
                        If LoadNo <> 0 And isNullDate(i対象年月日) = False Then
                            最新作成日 = fc.d日付関係.和暦簡略Dot表示YMD(i対象年月日)
                            fc.gグラフィック関係.draw文字列(g, 130, 3, Format(LoadNo, "0#"), w表示色, "ＭＳ ゴシック", 9, False)
                            fc.gグラフィック関係.draw文字列(g, x, y, 最新作成日, w表示色, "ＭＳ ゴシック", 9, False)
                        End If

                    Case en.タブシート_番号.提供サービス計画書_経過記録
                        LoadNo = rd.K_提供_経過記録_回数
                        i対象年月日 = rd.K_提供_経過記録_最新作成日
                        ' The colour uses the 予防S計画 rule, and the count is drawn with three
                        ' digits, with the date at x 155.
                        w表示色 = m更新期限カラー設定_予防S計画(rd.K_提供_経過記録_最新作成日)
                        If LoadNo <> 0 And isNullDate(i対象年月日) = False Then
                            fc.gグラフィック関係.draw文字列(g, 130, 3, Format(LoadNo, "0##"), w表示色, "ＭＳ ゴシック", 9, False)
                            最新作成日 = fc.d日付関係.和暦簡略Dot表示YMD(i対象年月日)
                            fc.gグラフィック関係.draw文字列(g, x + 5, y, 最新作成日, w表示色, "ＭＳ ゴシック", 9, False)
                        End If

                    ' Passes the rehab plan's update date and number to the helper, which applies
                    ' the same nonzero-and-not-null check. The colour for this sheet uses the
                    ' monitoring rule.
                    Case en.タブシート_番号.提供サービス計画書_リハビリ実施計画書

                        利用者リスト_Extra表示処理Extracted(g, m更新期限カラー設定_モニタリングand支援経過(rd.リハビリ計画_最終更新日), x, y, rd.リハビリ計画_最終更新日, rd.リハビリ計画_最新作成番号)

                    Case en.タブシート_番号.提供サービス計画書_福祉用具
                        LoadNo = rd.K_福祉用具貸与計画書_最新作成番号
                        i対象年月日 = rd.K_福祉用具貸与計画書_最新作成日
                        w表示色 = m更新期限カラー設定_アセスand居宅S計画(rd.K_福祉用具貸与計画書_最新作成日)
                        If LoadNo <> 0 And isNullDate(i対象年月日) = False Then
                            最新作成日 = fc.d日付関係.和暦簡略Dot表示YMD(i対象年月日)
                            fc.gグラフィック関係.draw文字列(g, 130, 3, Format(LoadNo, "0#"), w表示色, "ＭＳ ゴシック", 9, False)
                            fc.gグラフィック関係.draw文字列(g, x, y, 最新作成日, w表示色, "ＭＳ ゴシック", 9, False)
                        End If
                        System.Diagnostics.Debug.Print(rd.simei & " " & 最新作成日)
                End Select
            Case en.タブボタン_番号.健康管理
                Select Case MinorNo
                    ' This tab fills only its 経過記録 sheet, with a three-digit count and the date at
                    ' x 155, coloured by the 予防S計画 rule.
                    Case en.タブシート_番号.健康管理_経過記録
                        LoadNo = rd.K_居住_経過記録_回数
                        i対象年月日 = rd.K_居住_経過記録_最新作成日
                        w表示色 = m更新期限カラー設定_予防S計画(rd.K_居住_経過記録_最新作成日)
                        If LoadNo <> 0 And isNullDate(i対象年月日) = False Then
                            fc.gグラフィック関係.draw文字列(g, 130, 3, Format(LoadNo, "0##"), w表示色, "ＭＳ ゴシック", 9, False)
                            最新作成日 = fc.d日付関係.和暦簡略Dot表示YMD(i対象年月日)
                            fc.gグラフィック関係.draw文字列(g, x + 5, y, 最新作成日, w表示色, "ＭＳ ゴシック", 9, False)
                        End If

                End Select
        End Select
        ' Returns True whether or not anything was drawn.
        Return True
    End Function

    ''' <summary>
    ''' Draws three bars, each 3 pixels wide, whose bottoms line up; each bar steps 4 pixels right
    ''' and is 3 pixels shorter than the one before (heights 12, 9 and 6). Nothing is drawn when the
    ''' target date counts as null or when the score computed below falls outside 0 to 90.
    ''' </summary>
    Public Sub DrawGraphByDate(ByVal g As System.Drawing.Graphics,
ByVal left As Integer,
ByVal top As Integer,
ByVal i表示色 As System.Drawing.Color,
ByVal i対象年月日 As DateTime,
Optional ByVal i基準年月日 As System.DateTime = Nothing,
Optional ByVal NowPage As String = "")
        Dim w経過年数 As Long
        Dim w表示色 As System.Drawing.Color
        Dim w高さ As Integer
        Dim w基準年月日_30日 As Integer
        Dim w基準年月日_60日 As Integer
        Dim w基準年月日_90日 As Integer

        If isNullDate(i対象年月日) Then Exit Sub
        ' A base date that counts as null is replaced with fc.d日付関係.当日().
        If isNullDate(i基準年月日) Then i基準年月日 = fc.d日付関係.当日()

        w表示色 = i表示色

        top = top + 2
        w高さ = 12
        ' w基準年月日_30日 is the offset added to the day difference. w基準年月日_60日 is the cut-off for the
        ' first bar, and w基準年月日_90日 is the cut-off for the second bar and for the red colour.
        w基準年月日_30日 = 90
        w基準年月日_60日 = 60
        w基準年月日_90日 = 30

        ' On the モニタリング page the offset is 30 and both cut-offs are 10. The drawing window then
        ' covers targets from 60 days before the base date to 30 days after it.
        If NowPage = "モニタリング" Then
            w基準年月日_30日 = 30
            w基準年月日_60日 = 10
            w基準年月日_90日 = 10

        End If
        ' DateDiff by day returns the base date minus the target date, so a target 10 days after
        ' the base gives -10. The week arguments do not affect a day interval.
        w経過年数 = DateDiff(Microsoft.VisualBasic.DateInterval.Day, i対象年月日, i基準年月日,
        Microsoft.VisualBasic.FirstDayOfWeek.Sunday,
        Microsoft.VisualBasic.FirstWeekOfYear.Jan1)

        w経過年数 = w経過年数 + w基準年月日_30日

        ' With the defaults, the score lands in 0 to 90 only for targets from the base date up to
        ' 90 days after it. A target 10 days ahead gives 80, so both of the first bars are drawn
        ' (80 > 60 and 80 > 30). A target 70 days ahead gives 20, so only the last bar is drawn.
        If Not (w経過年数 >= 0 And w経過年数 <= 90) Then Exit Sub

        If w経過年数 > w基準年月日_60日 Then fc.gグラフィック関係.draw四角形_塗りつぶし(g, left, top, left + 2, top + w高さ, w表示色, w表示色, 1)
        ' Each step moves the next bar 4 pixels right and 3 pixels down while shortening it by 3,
        ' which keeps every bar's bottom at the same y.
        left = left + 4 : top = top + 3 : w高さ = w高さ - 3

        If w経過年数 > w基準年月日_90日 Then fc.gグラフィック関係.draw四角形_塗りつぶし(g, left, top, left + 2, top + w高さ, w表示色, w表示色, 1)
        left = left + 4 : top = top + 3 : w高さ = w高さ - 3

        ' The last bar is always drawn once the window check passes. It is red when the score is
        ' below the second cut-off: the 70-days-ahead example (score 20) is red, while the
        ' 10-days-ahead example (score 80) keeps the given colour.
        If w経過年数 < w基準年月日_90日 Then w表示色 = Color.Red

        fc.gグラフィック関係.draw四角形_塗りつぶし(g, left, top, left + 2, top + w高さ, w表示色, w表示色, 1)
    End Sub


    ''' <summary>
    ''' Builds a 10-character sort key for a row from the date that matches the current sheet and
    ''' page. The key is the number of days since the CDate origin, zero-padded, so string order
    ''' matches date order.
    ''' </summary>
    Public Function brivariaMakeKeyList(ByVal MajorNo As en.タブボタン_番号,
ByVal RiyosyaList As cCashRiyosya) As String

        Dim w利用者月順index As String
        Dim w更新日 As DateTime
        Dim w日付index As Long

        ' Tabs other than 居宅サービス計画 return this initial value unchanged.
        w利用者月順index = "0000000000"

        Select Case MajorNo
            Case en.タブボタン_番号.居宅サービス計画
                Select Case Run.MinorNo
                    Case en.タブシート_番号.居宅サービス計画書_基本調査
                        w更新日 = RiyosyaList.K_基本調査票_最新作成日
                    Case en.タブシート_番号.居宅サービス計画書_居宅計画書
                        Select Case Run.PageNo
                            Case 0, 1, 2
                                w更新日 = RiyosyaList.K_サービス計画書_最新作成日
                            Case 3
                                w更新日 = RiyosyaList.K_会議要点_最新作成日
                            Case 4
                                w更新日 = RiyosyaList.K_照会内容_最新作成日
                            Case 5
                                w更新日 = RiyosyaList.K_モニタリング_最新作成日
                        End Select
                    Case en.タブシート_番号.居宅サービス計画書_予防計画書
                        w更新日 = RiyosyaList.K_予防S計画書_最新作成日
                    Case en.タブシート_番号.居宅サービス計画書_サービス利用申込み
                        w更新日 = RiyosyaList.K_利用申し込み_最新作成日
                    Case en.タブシート_番号.居宅サービス計画書_介護経過
                        w更新日 = RiyosyaList.K_経過記録_最新作成日
                    Case en.タブシート_番号.提供サービス計画書_訪問介護
                        ' When the number is 0, the date is not assigned. The row is then keyed by
                        ' w更新日's DateTime default through the null check below.
                        If RiyosyaList.K_訪問介護計画書_最新作成番号 <> 0 Then
                            w更新日 = RiyosyaList.K_訪問介護計画書_最新作成日
                        End If

                    Case en.タブシート_番号.提供サービス計画書_訪問看護
                        Select Case Run.PageNo
                            Case 2
                                w更新日 = RiyosyaList.K_訪問看護指示書_最新作成日
                            Case 3
                                w更新日 = RiyosyaList.K_訪問看護計画書Renew_最新作成日
                            Case 4
                                w更新日 = RiyosyaList.K_訪問看護記録書Ⅰ_最新作成日
                            Case 5
                                w更新日 = RiyosyaList.K_訪問看護記録書Ⅱ_最新作成日
                            Case 6
                                w更新日 = RiyosyaList.K_訪問看護報告書_最新作成日
                            Case 7
                                w更新日 = RiyosyaList.K_訪問看護情報提供書_最新作成日
                            ' Pages 0, 1 and any page outside 2 to 7 use the plan's date, matching
                            ' the row display.
                            Case Else
                                w更新日 = RiyosyaList.K_訪問看護計画書_最新作成日
                        End Select

                    Case en.タブシート_番号.提供サービス計画書_通所介護
                        w更新日 = RiyosyaList.K_通所介護計画書_最新作成日
                End Select
                ' A null date maps to all nines, which places rows without a record after every
                ' dated row when sorted ascending. Sheets not listed above, such as 福祉用具, leave
                ' w更新日 at its default and go through the same check.
                If isNullDate(w更新日) Then
                    w利用者月順index = "9999999999"
                Else
                    ' For example, a date 45,000 days after the origin gives 45000, which is
                    ' formatted as the key 0000045000.
                    w日付index = DateDiff(Microsoft.VisualBasic.DateInterval.Day, CDate("1900/1/1"), w更新日,
                    Microsoft.VisualBasic.FirstDayOfWeek.Sunday, Microsoft.VisualBasic.FirstWeekOfYear.Jan1)
                    w利用者月順index = Format(w日付index, "0000000000")
                End If
        End Select
        Return w利用者月順index
    End Function

End Module
