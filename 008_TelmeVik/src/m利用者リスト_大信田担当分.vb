''' <summary>
''' Draws the per-user row pieces of the user list for whichever tab and sheet `Run.MajorNo`,
''' `Run.MinorNo` and `Run.PageNo` select. The header and footer functions draw fixed captions and
''' the total user count. `利用者リスト_Extra表示処理` draws small boxed one-character badges for insurance,
''' public expense, burden and self-reliance state, then a status text at a fixed x. That status
''' text gets its colour and trailing dots from `Set保険証期限切れ情報`. `DrawGraphByDate` separately draws
''' up to three stepped bars showing how far a date lies from a base date. Each function returns
''' False when it drew nothing applicable, so the caller can tell whether drawing happened.
''' </summary>
Module m利用者リスト_大信田担当分

    ''' <summary>
    ''' 利用者リスト_ヘッダ部分の描画処理
    ''' </summary>
    ''' <param name="g"></param>
    ''' <param name="width"></param>
    ''' <param name="height"></param>
    ''' <param name="i表面色"></param>
    ''' <returns>falseの場合、描画実行されていないことを意味する</returns>
    ''' <remarks></remarks>
    Public Function 利用者リスト_ヘッダ表示処理(g As Graphics, width As Integer, height As Integer, ByVal i表面色 As System.Drawing.Color) As Boolean

        ' The passed colour is replaced with black, so every caption below is drawn in black
        ' whatever the caller supplies.
        i表面色 = System.Drawing.Color.Black

        利用者リスト_ヘッダ表示処理 = False
        ' The result stays False for tabs not listed here, meaning nothing was drawn.
        Select Case Run.MajorNo
            Case en.タブボタン_番号.利用者情報
                利用者リスト_ヘッダ表示処理 = True

                ' The user-name caption is drawn first for every user-information sheet; sheets
                ' without a case below keep only this caption and still return True.
                fc.gグラフィック関係.draw文字列(g, 10, 4, "利用者名", System.Drawing.Color.Black, "ＭＳ ゴシック", 9, True)

                Select Case Run.MinorNo
                    Case en.タブシート_番号.利用者情報_TOP, en.タブシート_番号.利用者情報_基本
                        fc.gグラフィック関係.draw文字列(g, 150, 4, "担当者名", i表面色, "ＭＳ ゴシック", 9, True)

                    Case en.タブシート_番号.利用者情報_被保
                        fc.gグラフィック関係.draw文字列(g, 130, 4, "最新保険証期間", i表面色, "ＭＳ ゴシック", 9, True)

                    Case en.タブシート_番号.利用者情報_公費
                        fc.gグラフィック関係.draw文字列(g, 140, 4, "最新公費期間", i表面色, "ＭＳ ゴシック", 9, True)

                    Case en.タブシート_番号.利用者情報_医療保険
                        ' On the medical insurance sheet, page 0 lists insurance-card periods and
                        ' any other page lists public-expense periods, matching the page split in
                        ' the Extra drawing.
                        If Run.PageNo = 0 Then
                            fc.gグラフィック関係.draw文字列(g, 130, 4, "最新保険証期間", i表面色, "ＭＳ ゴシック", 9, True)

                        Else
                            fc.gグラフィック関係.draw文字列(g, 140, 4, "最新公費期間", i表面色, "ＭＳ ゴシック", 9, True)

                        End If

                    Case en.タブシート_番号.利用者情報_負担額
                        fc.gグラフィック関係.draw文字列(g, 130, 4, "最新負担額期間", i表面色, "ＭＳ ゴシック", 9, True)

                    Case en.タブシート_番号.利用者情報_認定調査
                        ' Returns False even though the user-name caption was already drawn on the
                        ' surface.
                        Return False

                    Case en.タブシート_番号.利用者情報_注意事項
                        Return False

                End Select

            Case en.タブボタン_番号.予定管理, en.タブボタン_番号.実績管理
                利用者リスト_ヘッダ表示処理 = True

                fc.gグラフィック関係.draw文字列(g, 10, 4, "利用者名", System.Drawing.Color.Black, "ＭＳ ゴシック", 9, True)

                ' Plan and actual tabs share one confirmation-state caption at x 150.
                Select Case Run.MinorNo
                    Case en.タブシート_番号.予定管理_TOP, en.タブシート_番号.予定管理_月間個人予定, _
                         en.タブシート_番号.実績管理_TOP, en.タブシート_番号.実績管理_月間個人実績, en.タブシート_番号.実績管理_推移グラフ
                        If Run.MajorNo = en.タブボタン_番号.実績管理 Then

                        End If
                        fc.gグラフィック関係.draw文字列(g, 150, 4, "確定状態", i表面色, "ＭＳ ゴシック", 9, True)

                    Case en.タブシート_番号.利用管理_居住利用, en.タブシート_番号.実績管理_付帯サービス
                        fc.gグラフィック関係.draw文字列(g, 150, 4, "確定状態", i表面色, "ＭＳ ゴシック", 9, True)

                End Select

        End Select

    End Function

    ''' <summary>
    ''' 利用者リスト_フッタ部分の描画処理
    ''' </summary>
    ''' <param name="g"></param>
    ''' <param name="width"></param>
    ''' <param name="height"></param>
    ''' <returns>falseの場合、描画実行されていないことを意味する</returns>
    ''' <remarks></remarks>
    Public Function 利用者リスト_フッタ表示処理(g As Graphics, width As Integer, height As Integer, ByVal i表面色 As System.Drawing.Color) As Boolean

        ' Only the listed tabs set this to True; any other tab returns False with nothing drawn.
        Dim rtn As Boolean = False
        Dim s文字列 As String = ""
        ' A font object is created here and disposed before returning, so the measurement and
        ' drawing must both use it inside this function.
        Dim font As New System.Drawing.Font("ＭＳ ゴシック", 9, FontStyle.Regular)
        Dim size As New SizeF

        Select Case Run.MajorNo
            Case en.タブボタン_番号.利用者情報
                rtn = True
                ' The count is formatted with thousands separators, e.g. 1234 becomes "1,234".
                s文字列 = "全利用者数：" & Format(m利用者リスト.RiyosyaList全利用者数, "##,##0") & "名"
                size = g.MeasureString(s文字列, font)
                ' Right-aligns the text with an 8 px margin: for width 300 and a measured text
                ' width of 120, x = 300 - 120 - 8 = 172.
                fc.gグラフィック関係.draw文字列(g, width - CType(size.Width, Integer) - 8, 4, s文字列, Color.Black, font)

            ' These tabs show the same total-count text as the user-information tab.
            Case en.タブボタン_番号.予定管理, en.タブボタン_番号.日常業務, en.タブボタン_番号.実績管理
                rtn = True
                s文字列 = "全利用者数：" & Format(m利用者リスト.RiyosyaList全利用者数, "##,##0") & "名"
                size = g.MeasureString(s文字列, font)
                fc.gグラフィック関係.draw文字列(g, width - CType(size.Width, Integer) - 8, 4, s文字列, Color.Black, font)

        End Select

        font.Dispose()
        Return rtn

    End Function

    ''' <summary>
    ''' 共通のExtra表示処理を呼び出す
    ''' </summary>
    ''' <param name="rd"></param>
    ''' <param name="i医療_被保険者証"></param>
    ''' <param name="i医療_公費"></param>
    ''' <param name="g"></param>
    ''' <param name="width"></param>
    ''' <param name="height"></param>
    ''' <param name="ButtonStatus"></param>
    ''' <returns>falseの場合、描画実行されていないことを意味する</returns>
    ''' <remarks></remarks>
    Public Function 利用者リスト_Extra表示処理(ByRef rd As cCashRiyosya, _
                                    ByVal taisyoTuki_hd As cCashHokensyo, _
                                    i医療_被保険者証 As cデータ_利用者_医療保険_被保, i医療_公費 As cデータ_利用者_医療保険_公費, _
                                    g As Graphics, width As Integer, height As Integer, ButtonStatus As en.ボタン_表示状態, _
                                    kohiInf As String, futanInf As String, ByVal hiho判定日付 As Date _
                                    ) As Boolean

        ' Screens listed in this chain get no extra drawing and return False; every other screen
        ' jumps to RUBICON to draw badges and status text.
        If Run.Isサービス計画書_全般() Then
        ElseIf Run.MajorNo = en.タブボタン_番号.アセスメント Then

        ElseIf Run.MinorNo = en.タブシート_番号.利用者情報_注意事項 Then
        ElseIf Run.MinorNo = en.タブシート_番号.利用者情報_認定調査 Then

        ElseIf Run.MinorNo = en.タブシート_番号.日常業務_報告や連絡管理 Then
        ElseIf Run.MinorNo = en.タブシート_番号.日常業務_業務日誌 Then

        ElseIf Run.MinorNo = en.タブシート_番号.健康管理_経過記録 Then
        Else
            GoTo RUBICON
        End If

        Return False

RUBICON:

        ' Badge slots are mT + 2 = 17 px wide starting at x 100, so a slot box spans from one px
        ' left of the text to 15 px further right.
        Dim i背色 As System.Drawing.Color = System.Drawing.Color.FromArgb(255, 196, 136)
        Dim s文字 As String
        Dim s文字_背景色 As System.Drawing.Color = System.Drawing.Color.FromArgb(166, 166, 166)

        Dim Is保険 As Boolean
        Dim dot左 As Integer = 100
        Dim dot上 As Integer = 3
        Dim mT As Integer = 15
        Dim dot途中X As Integer
        Dim dot途中Y As Integer
        Dim h As Integer = mT

        If Not mAdo.isNullDate(taisyoTuki_hd.syuryoBi(False)) AndAlso _
           CDate(fc.d日付関係.西暦YMD(taisyoTuki_hd.syuryoBi(False))) >= hiho判定日付 Then
            Is保険 = False
        Else
            Is保険 = True
        End If

        If Is保険 = True Then
            s文字 = "保"
        Else
            s文字 = ""
        End If

        ' The public-expense badge appears whenever the caller passes any non-empty public-expense
        ' info string.
        Dim ss公 As String = CStr(IIf("" <> kohiInf, "公", ""))
        Dim ss負 As String = ""

        Dim s医 As String = ""
        Dim s医_背景色 As Color = Color.FromArgb(185, 122, 87)

        ' The medical-insurance badges are evaluated only when this ini debug flag is on.
        If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then
            ' "医" requires a non-empty card number and an end date that is either unset or on or
            ' after the judgement date.
            If i医療_被保険者証 IsNot Nothing AndAlso _
               "" <> i医療_被保険者証.記号_番号 Then
                If mAdo.isNullDate(i医療_被保険者証.有効期間_終了) OrElse _
                   hiho判定日付 <= i医療_被保険者証.有効期間_終了 Then
                    s医 = "医"
                End If
            End If

            ' A public-expense payer number both forces the "公" badge and, if no card badge was
            ' set, shows "医" in the grey badge colour instead of brown.
            If "" <> i医療_公費.公費負担者番号 Then
                ss公 = "公"
                If "" = s医 Then
                    s医 = "医"
                    s医_背景色 = s文字_背景色
                End If
            End If
        End If

        ' The "医" badge goes one slot left of the base slot (100 - 17 = 83), and the position is
        ' restored so later badges keep their usual places.
        If "" <> s医 Then
            dot左 -= (mT + 2)
            fc.gグラフィック関係.draw文字列(g, dot左, dot上, s医, s医_背景色, "ＭＳ ゴシック", 9, False)
            fc.gグラフィック関係.draw四角形(g, dot左 - 1, dot上 - 2, dot左 + mT - 1, dot上 + h - 3, s医_背景色, 1)
            dot左 += (mT + 2)
        End If

        ' Self-reliant users get a green "自" in the base slot instead of any insurance badge.
        If rd.Is自立 Then
            Dim s自灰 As Color = Color.ForestGreen
            fc.gグラフィック関係.draw文字列(g, dot左, dot上, "自", s自灰, "ＭＳ ゴシック", 9, False)
            fc.gグラフィック関係.draw四角形(g, dot左 - 1, dot上 - 2, dot左 + mT - 1, dot上 + h - 3, s自灰, 1)
        Else
            ' The comparison date is today, or the last day of the selected base month when the
            ' list has a base month.
            Dim selY As Date = CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日))
            If m利用者リスト.Is基準年月あり_利用者リスト() Then
                selY = fc.d日付関係.西暦YM_Int2Date月末(mFirstCare_共通情報.Selected基準年月)
            End If

            ' "保" is drawn when the insurance end date is unset or earlier than the comparison
            ' date. Otherwise "申" is drawn only if the application category contains "中".
            If mAdo.isNullDate(taisyoTuki_hd.syuryoBi(False)) OrElse _
                CDate(fc.d日付関係.西暦YMD(taisyoTuki_hd.syuryoBi(False))) < selY Then
                fc.gグラフィック関係.draw文字列(g, dot左, dot上, "保", i背色, "ＭＳ ゴシック", 9, False)
                fc.gグラフィック関係.draw四角形(g, dot左 - 1, dot上 - 2, dot左 + mT - 1, dot上 + h - 3, i背色, 1)
            Else
                If InStr(taisyoTuki_hd.SinseiKubun, "中") > 0 Then
                    Dim myColor As Color = System.Drawing.Color.Blue
                    fc.gグラフィック関係.draw文字列(g, dot左, dot上, "申", myColor, "ＭＳ ゴシック", 9, False)
                    fc.gグラフィック関係.draw四角形(g, dot左 - 1, dot上 - 2, dot左 + mT - 1, dot上 + h - 3, myColor, 1)
                End If
            End If
        End If

        ' The public-expense badge sits in the next slot (x 117) whether or not a badge was drawn
        ' in the base slot.
        dot左 += (mT + 2)
        If "" <> ss公 Then
            fc.gグラフィック関係.draw文字列(g, dot左, dot上, ss公, s文字_背景色, "ＭＳ ゴシック", 9, False)
            fc.gグラフィック関係.draw四角形(g, dot左 - 1, dot上 - 2, dot左 + mT - 1, dot上 + h - 3, s文字_背景色, 1)
        End If

        ss負 = ""
        If "" <> futanInf Then
            ss負 = "負"
        End If
        ' The burden badge advances one more slot, to x 134.
        If "" <> ss負 Then
            dot左 += (mT + 2)
            fc.gグラフィック関係.draw文字列(g, dot左, dot上, ss負, s文字_背景色, "ＭＳ ゴシック", 9, False)
            fc.gグラフィック関係.draw四角形(g, dot左 - 1, dot上 - 2, dot左 + mT - 1, dot上 + h - 3, s文字_背景色, 1)
        End If

        Dim fontColor As Color = Nothing
        Dim col As Color = Color.Black
        Dim left As Integer = 0
        Dim top As Integer = 3

        Dim s文字列 As String = ""
        col = Color.Black
        ' Unselected rows take their text colour from the tab's background and frame colour; the
        ' selected row uses black.
        If ButtonStatus <> en.ボタン_表示状態.選択 Then
            col = Run.Get背景色と枠色(Run.MajorNo)
        End If

        ' Status text starts at x 150, past the badge slots; plan and actual tabs move it to 170.
        left = 150
        Select Case Run.MajorNo
            Case en.タブボタン_番号.利用者情報
                Select Case Run.MinorNo
                    Case en.タブシート_番号.利用者情報_TOP, en.タブシート_番号.利用者情報_基本
                        ' Mid keeps at most the first 7 characters; a shorter name is shown whole.
                        s文字列 = Mid(rd.TantosyaSimei, 1, 7)

                    Case en.タブシート_番号.利用者情報_被保
                        ' The insurance record is fetched with a far-future date. When it has an
                        ' end date, that date is shown in short form, and `Set保険証期限切れ情報` may
                        ' recolour it and append dots.
                        Dim oRd As cCashHokensyo = rd.GetHokensyoInf(#12/31/2099#, False, "")
                        s文字列 = ""
                        If Not mAdo.isNullDate(oRd.syuryoBi(False)) Then
                            Dim session As String = ""
                            Set保険証期限切れ情報(col, session, oRd.syuryoBi(False))
                            s文字列 = fc.d日付関係.和暦簡略Dot表示YMD(oRd.syuryoBi(False)) & session
                        End If

                    Case en.タブシート_番号.利用者情報_公費
                        s文字列 = ""
                        If Not mAdo.isNullDate(rd.システム当月_KohiSyuryoBi) Then
                            s文字列 = fc.d日付関係.和暦簡略Dot表示YMD(rd.システム当月_KohiSyuryoBi)
                        End If

                    Case en.タブシート_番号.利用者情報_負担額
                        s文字列 = ""
                        If Not mAdo.isNullDate(rd.システム当月_FutanSyuryoBi) Then
                            s文字列 = fc.d日付関係.和暦簡略Dot表示YMD(rd.システム当月_FutanSyuryoBi)
                        End If

                    Case en.タブシート_番号.利用者情報_医療保険
                        Select Case Run.PageNo
                            Case 0
                                If i医療_被保険者証 IsNot Nothing AndAlso Not mAdo.isNullDate(i医療_被保険者証.有効期間_終了) Then
                                    Dim session As String = ""
                                    Set保険証期限切れ情報(col, session, i医療_被保険者証.有効期間_終了)
                                    s文字列 = fc.d日付関係.和暦簡略Dot表示YMD(i医療_被保険者証.有効期間_終了) & session
                                End If

                            Case 1
                                ' The public-expense end date is shown only while the current
                                ' year-month has not passed the end year-month.
                                If Not mAdo.isNullDate(i医療_公費.有効期間_終了) AndAlso _
                                   fc.d日付関係.西暦YM_Int(fc.d日付関係.当日) <= fc.d日付関係.西暦YM_Int(i医療_公費.有効期間_終了) Then
                                    s文字列 = fc.d日付関係.和暦簡略Dot表示YMD(i医療_公費.有効期間_終了)
                                End If
                        End Select

                End Select

            Case en.タブボタン_番号.予定管理
                left = 170
                Select Case Run.MinorNo
                    Case en.タブシート_番号.予定管理_TOP, en.タブシート_番号.予定管理_月間個人予定
                        s文字列 = ""
                        ' The row is re-read from the cache by key; an empty key on the result is
                        ' treated as not found and leaves the text blank.
                        Dim r As cCashRiyosya = mCashManager.Get利用者情報(rd.PK_Key)
                        If "" <> r.PK_Key Then
                            s文字列 = r.planJotai
                            If s文字列 = "暫定" Then s文字列 = " -- "
                        End If
                End Select

            Case en.タブボタン_番号.実績管理
                left = 170
                Select Case Run.MinorNo
                    Case en.タブシート_番号.実績管理_TOP, en.タブシート_番号.実績管理_月間個人実績, en.タブシート_番号.実績管理_推移グラフ, _
                        en.タブシート_番号.実績管理_加算と表示, en.タブシート_番号.実績管理_付帯サービス, en.タブシート_番号.利用管理_居住利用
                        ' This fixed colour replaces the selection-based colour for every sheet in
                        ' this group.
                        col = Color.FromArgb(222, 211, 133)
                        s文字列 = ""
                        Dim r As cCashRiyosya = mCashManager.Get利用者情報(rd.PK_Key)
                        If "" <> r.PK_Key Then
                            s文字列 = r.JissekiJotai
                            If s文字列 = "暫定" Then s文字列 = " -- "
                            If r.Is請求対象外 Then
                                ' The "外" mark is drawn 30 px right of the status text when the
                                ' user is outside billing.
                                fc.gグラフィック関係.draw文字列(g, left + 30, top, "外", Color.FromArgb(192, 0, 0), "ＭＳ ゴシック", 9, False)
                            End If
                        End If


                End Select

            Case en.タブボタン_番号.日常業務


        End Select

        ' Tabs with no matching case draw an empty string here and still return True.
        fc.gグラフィック関係.draw文字列(g, left, top, s文字列, col, "ＭＳ ゴシック", 9, False)

        Return True

    End Function

    ''' <summary>
    ''' Compares the end date against today, or against the given base date when it is supplied. The
    ''' result is returned through the ByRef colour and dot string. The colour is left unchanged
    ''' when no rule applies.
    ''' </summary>
    Public Sub Set保険証期限切れ情報(ByRef ioColor As Color, ByRef oDot文字列 As String, _
                                      ByVal i保険証_終了日 As Date, Optional ByVal i当日または基準日 As Date = Nothing)
        If mAdo.isNullDate(i当日または基準日) Then
            i当日または基準日 = fc.d日付関係.当日
        End If
        Dim day As Long
        Dim month As Long

        oDot文字列 = ""

        ' `day` is the signed number of days from the base date to the end date. `month` counts
        ' calendar-month boundaries crossed, not whole months.
        day = DateDiff(DateInterval.Day, CType(fc.d日付関係.西暦YMD(i当日または基準日), Date), CType(fc.d日付関係.西暦YMD(i保険証_終了日), Date))
        month = DateDiff(DateInterval.Month, CType(fc.d日付関係.西暦YMD(i当日または基準日), Date), CType(fc.d日付関係.西暦YMD(i保険証_終了日), Date))
        ' More than 30 days expired turns the text gray, and expired up to 30 days turns it red;
        ' both cases add no dots.
        If day < -30 Then
            ioColor = Color.Gray
        ElseIf day <= 0 Then
            ioColor = Color.FromArgb(192, 0, 0)
        ElseIf 0 = month Then
            oDot文字列 = "."
        ElseIf 1 = month Then
            oDot文字列 = ".."
        ElseIf 2 = month Then
            oDot文字列 = "..."
        End If
    End Sub

    ''' <summary>
    ''' Draws up to three thin bars, each 4 px to the right of the previous one, 3 px lower and 3 px
    ''' shorter. A value of 0 to 90 days selects which bars appear and whether the last one turns
    ''' red.
    ''' </summary>
    Public Sub DrawGraphByDate(g As System.Drawing.Graphics, ByVal left As Integer, ByVal top As Integer _
                                , ByVal i表示色 As System.Drawing.Color _
                                , ByVal i対象年月日 As Date, Optional ByVal i基準年月日 As Date = Nothing, Optional ByVal is残り日数方式 As Boolean = False _
                                )
        Dim myColor As Color
        Dim i残り日数 As Long

        ' An unset target date draws nothing; an unset base date defaults to today.
        If mAdo.isNullDate(i対象年月日) Then Exit Sub
        If mAdo.isNullDate(i基準年月日) Then i基準年月日 = fc.d日付関係.当日()

        myColor = i表示色

        top += 2

        Dim cnt_対象年月日_top As Integer = 12

        ' The value is base minus target in days; outside 0 to 90 nothing is drawn.
        i残り日数 = DateDiff(DateInterval.Day, i対象年月日, i基準年月日)
        If Not (0 <= i残り日数 And i残り日数 <= 90) Then Exit Sub
        ' In remaining-days mode the value is inverted: 10 elapsed days become 80, which draws all
        ' three bars.
        If is残り日数方式 Then
            i残り日数 = 90 - i残り日数
        End If

        ' The tallest bar (12 px) appears only above 60, the middle one (9 px) above 30, and the
        ' short one (6 px) always. For example, 45 draws the middle and short bars.
        If 60 < i残り日数 Then
            fc.gグラフィック関係.draw四角形_塗りつぶし(g, left, top, left + 2, top + cnt_対象年月日_top, myColor, myColor, 1)
        End If
        left += 4
        top += 3 '1月19日で対応
        cnt_対象年月日_top -= 3 '1月19日で対応

        If 30 < i残り日数 Then
            fc.gグラフィック関係.draw四角形_塗りつぶし(g, left, top, left + 2, top + cnt_対象年月日_top, myColor, myColor, 1)
        End If
        left += 4
        top += 3 '1月19日で対応
        cnt_対象年月日_top -= 3 '1月19日で対応

        ' Below 30 the always-drawn short bar switches to red; at exactly 30 it keeps the given
        ' colour and the middle bar is not drawn.
        If 30 > i残り日数 Then
            myColor = System.Drawing.Color.Red
        End If

        fc.gグラフィック関係.draw四角形_塗りつぶし(g, left, top, left + 2, top + cnt_対象年月日_top, myColor, myColor, 1)

    End Sub

End Module
