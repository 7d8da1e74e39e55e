''' <summary>
''' Builds a paged user list print job and adds each page's cell list to m印刷処理.PrintDataListOfList.
''' makeRiyosyaList filters the cached users and fills their print fields. The list is then sorted
''' by the nested comparer, which reads the shared sort-order field. Exec利用者一覧印刷 cuts the sorted
''' list into pages of 50 rows, calling the header, detail and footer routines for each page. The
''' row index gyou and the vertical cursor stk_top are instance fields shared by these routines, so
''' the header must run before the first detail row of each page.
''' </summary>
Public Class c印刷_利用者一覧
    Inherits cデータ_基本

    ''' <summary>
    ''' Index of the current row in the sorted list, set by the loop in Exec利用者一覧印刷. The detail
    ''' routine reads it for the row number and to find each 50th row.
    ''' </summary>
    Dim gyou As Integer
    Dim p_cnt As Integer
    ''' <summary>
    ''' Vertical cursor for the next detail row. The header sets it below the caption row, and each
    ''' detail row moves it down by 46.
    ''' </summary>
    Dim stk_top As Integer
    Dim kk As Integer

    ''' <summary>
    ''' Sort orders for the list; the chosen one also picks the title text in the header.
    ''' </summary>
    Public Enum en印刷順
        氏名順
        保険者_被保険者番号順
        担当者_要介護度順
    End Enum
    ''' <summary>
    ''' Shared so the nested comparer can read it without a reference to this instance. Set it
    ''' before Exec利用者一覧印刷 runs, because it drives both the sort and the title.
    ''' </summary>
    Public Shared 利用者一覧印刷_ソート順 As en印刷順 = en印刷順.氏名順
    ''' <summary>
    ''' Printed in the header, and the base date for the remaining-months column in the detail rows.
    ''' </summary>
    Public Shared 印刷日付 As DateTime = Nothing
#Region "利用者一覧"

#Region "利用者一覧印刷処理"
    ''' <summary>
    ''' Each page gets a header, up to 50 detail rows and a footer, and its cell list is added to
    ''' the print queue only after the footer. When no users pass the filters, no page is added.
    ''' </summary>
    Sub Exec利用者一覧印刷()
        Dim riyosyaList As List(Of cCashRiyosya) = makeRiyosyaList()
        ' The sort must run after makeRiyosyaList, because the insurance-number and care-level
        ' orders use print fields that method fills.
        riyosyaList.Sort(New cソート_利用者データ)

        Dim lastCell As c印刷_Cell = Nothing
        Dim pList As List(Of c印刷_Cell) = Nothing
        Dim p_cnt_in_perPage As Integer = 0 '1ページ中の印刷カウント（改ページでClear）
        Dim p_cntAll As Integer = 0 'ページカウント
        Dim top_of_DetailFirst As Integer = 0
        For gyou = 0 To riyosyaList.Count - 1
            Dim riyosya As cCashRiyosya = riyosyaList(gyou)
            ' True on the first row and after every 50 rows. With 120 users, pages break before
            ' rows 51 and 101, giving pages of 50, 50 and 20 and page numbers 1 to 3.
            If 0 = p_cnt_in_perPage OrElse 50 = p_cnt_in_perPage Then
                If 0 < p_cnt_in_perPage Then
                    '改ページ分割
                    print利用者一覧_フッタ(pList, riyosyaList.Count, p_cntAll, (gyou = riyosyaList.Count - 1), lastCell)
                    ' The full page goes into the queue before pList is replaced with a new list,
                    ' so no cells are lost.
                    m印刷処理.PrintDataListOfList.Add(pList)
                End If
                pList = New List(Of c印刷_Cell)
                ' A new header resets stk_top, so detail rows on each page start at the same
                ' height.
                print利用者一覧_ヘッダ(pList, top_of_DetailFirst)
                p_cnt_in_perPage = 0
                p_cntAll += 1
            End If
            p_cnt_in_perPage += 1
            '明細印刷
            print利用者一覧_明細(riyosya, pList, top_of_DetailFirst, (gyou = riyosyaList.Count - 1), lastCell)
        Next
        ' Closes the last, possibly partial, page. A count of zero here means there were no rows
        ' at all.
        If 0 < p_cnt_in_perPage Then
            '改ページ分割
            print利用者一覧_フッタ(pList, riyosyaList.Count, p_cntAll, True, lastCell)
            m印刷処理.PrintDataListOfList.Add(pList)
        End If
    End Sub

    ''' <summary>
    ''' Returns the valid users that pass every print filter, with the insurance sort key, validity
    ''' dates, care level and dementia level filled in for printing. The returned list is not sorted
    ''' yet.
    ''' </summary>
    Private Function makeRiyosyaList() As List(Of cCashRiyosya)
        Dim lst As New List(Of cCashRiyosya)

        Dim pk_Bets As New cSqlString
        ' A service type above zero limits the list to users who have a plan for that type, or for
        ' its prevention counterpart, in the target month. The limit works through the user keys
        ' collected into pk_Bets.
        If 0 < PropIni.PrintOption利用者一覧_サービス種類 Then
            Dim planSs As New cSqlString
            ' Collects the main plan keys for the target month, skipping plans in the '試算' state.
            For Each ado As cAdo In New SelectAll("T_予定管理_月単位情報", "[ケアプラン_対象年月] = '" & PropIni.PrintOption利用者一覧_対象年月 & "' And [ケアプラン_状態] <> '試算'", "", fc.AdoObj_Seq)
                Dim pk_ As String = ado.GetString("PK_プラン_メイン")
                planSs.Add(pk_, True, "'", ",", "")
            Next
            ' With no plans, pk_Bets stays empty, so the service filter below drops every user and
            ' the list comes back empty.
            If planSs.IsEmpty Then
                'サービス種類、対象年月に該当する居宅なし
            Else
                ' The counterpart type is matched as well, so one selected type covers both the
                ' standard and prevention service.
                Dim 居宅_予防サービス種類 As Integer = c請求_基本.Get居宅To予防_サービス種類(PropIni.PrintOption利用者一覧_サービス種類)
                Dim findW As String = ""
                ' In 居宅支援モード only the first two characters of the service type are compared.
                ' Otherwise each type must also belong to this office's own service providers for
                ' that type.
                If fc.Is居宅支援モード Then
                    findW &= String.Format("(SubString([対象_サービス種類],1,2) = '{0}' Or SubString([対象_サービス種類],1,2) = '{1}') ", PropIni.PrintOption利用者一覧_サービス種類, 居宅_予防サービス種類)
                Else
                    findW &= String.Format("((SubString([対象_サービス種類],1,2) = '{0}' And [FK_サービス事業所] = '{2}') Or " & _
                                                 " (SubString([対象_サービス種類],1,2) = '{1}' And [FK_サービス事業所] = '{3}')) ", PropIni.PrintOption利用者一覧_サービス種類, 居宅_予防サービス種類 _
                                       , mCashManager.認証適用後のサービス種類別自社FK_事業所List(PropIni.PrintOption利用者一覧_サービス種類) _
                                       , mCashManager.認証適用後のサービス種類別自社FK_事業所List(居宅_予防サービス種類))
                End If
                ' Adds the plan-key condition to the filter, so only 居宅月間 rows under the plans
                ' found above match.
                findW &= planSs.Text("FK_プラン_メイン", True, False)

                For Each ado As cAdo In New SelectAll("T_予定管理_居宅月間", findW, "", fc.AdoObj_Seq)
                    Dim pk_利用者 As String = ado.GetString("FK_利用者")
                    pk_Bets.Add(pk_利用者, True, "'", ",", "")
                Next
            End If
        End If
        ' The filters below run in order, and the first one a user fails skips that user.
        For Each riyosya As cCashRiyosya In mCashManager.mRiyosya
            Dim r As cCashRiyosya = riyosya
            If riyosya Is Nothing OrElse "" = riyosya.PK_Key Then Continue For
            If riyosya.IsYuko = False Then Continue For
            ' With this option on, users whose first service-type flag is set are left out.
            If PropIni.PrintOption利用者台帳_自社サービス提供なし Then
                If riyosya.対象_サービス種類(0) = True Then Continue For
            End If

            'サービス種類一致のもの
            If 0 = PropIni.PrintOption利用者一覧_サービス種類 OrElse pk_Bets.IsFind(r.PK_Key) Then
            Else
                Continue For
            End If

            ' Keeps only users whose birth month equals the month of the target year-month. The
            ' year and day are ignored.
            If PropIni.PrintOption利用者一覧_対象月が誕生月の利用者のみ印刷する Then
                If fc.d日付関係.西暦M_Int(r.birth) = fc.d日付関係.西暦M_Int(fc.d日付関係.西暦YM_Int2Date月初(PropIni.PrintOption利用者一覧_対象年月)) Then
                Else
                    Continue For
                End If
            End If

            Dim ho As cCashHokensyo = Nothing
            ' Uses the insurance record valid today. If it has no insured number, the code tries
            ' the record valid on 2099-12-31, which picks up a record that starts later.
            ho = riyosya.GetHokensyoInf(fc.d日付関係.当日, False, "")
            If ho.HihoNo = "" Then
                ho = riyosya.GetHokensyoInf(#12/31/2099#, False, "")
            End If
            ' Outside 医療訪問看護 mode, a user with no care insurance number is kept only if they have
            ' medical insurance valid today or medical public expense from the start of this
            ' month.
            If m認証.Is医療訪問看護 Then
            Else
                If ho.HihoNo = "" Then
                    'LibraFall未対応の暫定処置
                    Dim ho_医療 As List(Of cデータ_利用者_医療保険_被保) = riyosya.GetHokensyoInf_IryoN(fc.d日付関係.当日)
                    If ho_医療 Is Nothing OrElse 0 = mAdo.Null2Int(ho_医療.Count) Then
                        'LibraFall未対応の暫定処置
                        Dim ko_医療 As List(Of cデータ_利用者_医療保険_公費) = riyosya.GetKohiInf_IryoN(fc.d日付関係.月初(fc.d日付関係.当日), Nothing, 190001)
                        If ko_医療 Is Nothing OrElse 0 = mAdo.Null2Int(ko_医療.Count) Then
                            Continue For
                        End If
                    End If
                End If
            End If
            ' An empty selection turns the care-level filter off. Otherwise the level must match
            ' exactly, and the staff filter below works the same way.
            If "" <> d利用者一覧印刷.選択済み_要介護度 AndAlso d利用者一覧印刷.選択済み_要介護度 <> ho.Yokaigodo Then
                Continue For
            End If
            If "" <> d利用者一覧印刷.選択済み_担当者コード AndAlso d利用者一覧印刷.選択済み_担当者コード <> riyosya.TantosyaId Then
                Continue For
            End If

            '一覧に印刷するための補正
            riyosya.印刷ソート用_保険者_被保番号 = _
                           Right("000000" & ho.HokensyaNo, 6) & "_" & _
                           Right("0000000000" & ho.HihoNo, 10)
            ' The sort key built just above pads the insurer number to 6 digits and the insured
            ' number to 10, so a text compare gives numeric order: "1234" and "56" become
            ' "001234_0000000056". Longer numbers keep only their last 6 or 10 characters.
            riyosya.印刷用_有効期間_開始 = ho(False)
            riyosya.印刷用_有効期間_終了 = ho.syuryoBi(False)
            riyosya.印刷用_要介護度 = ho.Yokaigodo
            riyosya.印刷用_認知症度 = ho.認知症
            lst.Add(riyosya)
            r = Nothing
            ' Lets the UI handle pending messages while a long user list is being scanned.
            fc._DoEvents()
        Next
        Return lst
    End Function

    ''' <summary>
    ''' Adds the title, print date, option labels, gray band, column captions and a thick rule to
    ''' pdList. It then sets stk_top to just below the captions.
    ''' </summary>
    Private Sub print利用者一覧_ヘッダ(ByVal pdList As List(Of c印刷_Cell), ByRef endOfTop As Integer)
        '2   出力項目 
        '2.1     ヘッダ・    タイトル 印刷  センター（タイトル部分) 008帳票設計書 参照
        '2.2     ヘッダ・    作成日  印刷  右上
        '2.3     ヘッダ・    サービス事業所 項目なし008仕様では
        Dim pD_ As c印刷_Cell
        Dim color_grayBack As System.Drawing.Color = Color.FromArgb(&HD4, &HD4, &HD4)
        ' Widths and positions are in the print cell units. The left_ values must match those in
        ' the detail routine so the captions sit over their columns.
        Dim totalW As Integer = 1700

        Dim top_timei As Integer = 50

        Dim left_line_start As Integer = 0
        Dim left_no As Integer = 80
        Dim left_hokenN As Integer = 200
        Dim left_simei As Integer = 380
        Dim left_ふりがな As Integer = 580
        Dim left_seibetu As Integer = 780
        Dim left_seinen As Integer = 830
        Dim left_年齢 As Integer = 1080
        Dim left_yokaigodo As Integer = 1150
        Dim left_yukoukikan As Integer = 1280
        Dim left_issue As Integer = 1530
        Dim left_tantousya As Integer = 1570
        Const top_detailStart As Integer = 200

        pD_ = New c印刷_Cell
        pdList.Add(pD_)
        With pD_
            .FontName = "ＭＳ ゴシック" : .Fontsize = 13 : .FontBold = True : .WithUnderLine = 4
            ' If the sort order matches none of the three values, the title cell has no text.
            If 利用者一覧印刷_ソート順 = en印刷順.氏名順 Then
                .Text1 = "   利 用 者 一 覧 (名前順)   "
            ElseIf 利用者一覧印刷_ソート順 = en印刷順.保険者_被保険者番号順 Then
                .Text1 = "   利 用 者 一 覧 (保険者番号・被保険者番号順)   "
            ElseIf 利用者一覧印刷_ソート順 = en印刷順.担当者_要介護度順 Then
                .Text1 = "   利 用 者 一 覧 (担当者・要介護度順)   "
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True : .left = 100 : .top = 170 : .height = 0 : .width = totalW
        End With
        pD_ = New c印刷_Cell
        pdList.Add(pD_)
        With pD_
            .FontName = "ＭＳ ゴシック" : .Fontsize = 10 : .FontBold = False
            .Text1 = fc.d日付関係.__和暦YMD_MyDate内部用(印刷日付, "")
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True : .left = totalW - 450 : .top = 70 : .height = 50 : .width = 0
        End With
        Dim d As c印刷_Cell
        d = pD_
        ' Copies the date cell and moves it into the top-left corner as a small label. It shows
        ' the birth month only when the birth-month filter is on.
        Dim cb As c印刷_Cell = pD_.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
        With cb
            .FontSet(8, "ＭＳ ゴシック", False)
            .left = 0 : .top = 26 : .height = 40

            If PropIni.PrintOption利用者一覧_対象月が誕生月の利用者のみ印刷する Then
                .Text1 = "誕生月：" & fc.d日付関係.西暦M_Int(fc.d日付関係.西暦YM_Int2Date月初(PropIni.PrintOption利用者一覧_対象年月)) & "月"

            End If
        End With
        ' Goes directly below the birth-month label and shows the chosen service type. The
        ' counterpart type is added in parentheses when it differs.
        Dim by As c印刷_Cell = cb.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With by
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            If 0 < PropIni.PrintOption利用者一覧_サービス種類 Then
                Dim 居宅_予防サービス種類 As Integer = c請求_基本.Get居宅To予防_サービス種類(PropIni.PrintOption利用者一覧_サービス種類)
                .Text1 = "指定サービス種類：" & c請求_基本.Getサービス種類名称(PropIni.PrintOption利用者一覧_サービス種類, en.Getサービス種類名称_オプション.短縮名)
                If 居宅_予防サービス種類 <> PropIni.PrintOption利用者一覧_サービス種類 Then
                    .Text1 &= " (" & c請求_基本.Getサービス種類名称(居宅_予防サービス種類, en.Getサービス種類名称_オプション.短縮名) & " も含む)"
                End If
            End If
        End With

        Dim ww As Integer = totalW - left_line_start
        pD_ = New c印刷_Cell
        pdList.Add(pD_)
        With pD_
            ' Gray band across the full width, 20 high, above the caption row.
            .NoFrame = True : .BackColor = color_grayBack : .left = left_line_start : .top = top_detailStart
            .height = 20 : .width = ww
        End With

        pD_ = New c印刷_Cell
        pdList.Add(pD_)
        With pD_
            .FontName = "ＭＳ ゴシック" : .Fontsize = 8 : .FontBold = False
            .Text1 = "　　保険者・被保険者番号"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .NoFrame = True : .left = left_line_start + 20 : .top = top_detailStart + 40 : .height = 40 : .width = 0
        End With
        Dim p_barasetteren As c印刷_Cell = pD_
        Dim p_base As c印刷_Cell = pD_
        ' Each caption is copied to the right of the one before it to keep its font and size. Its
        ' left is then set to the matching column position.
        pD_ = pD_.CellCopy(pD_, pdList, en.印刷セル_コピー方向.右, 1)
        With pD_
            .left = left_simei + 30
            .Text1 = "氏名"
        End With
        p_barasetteren = pD_
        pD_ = pD_.CellCopy(pD_, pdList, en.印刷セル_コピー方向.右, 1)
        With pD_
            ' With this option, the kana caption is replaced by headings for the mountain-area,
            ' dementia and living-alone marks that the detail row prints in that column.
            If PropIni.PrintOption利用者一覧_フリガナのかわりに独居などを印刷する Then
                .left = left_ふりがな - 18 + 6
                .Text1 = "山間 認知 独居"
            Else
                .left = left_ふりがな + 30
                .Text1 = "ﾌﾘｶﾞﾅ"
            End If
        End With
        p_barasetteren = pD_
        pD_ = pD_.CellCopy(pD_, pdList, en.印刷セル_コピー方向.右, 1)
        With pD_
            .left = left_seibetu - 10 + 6
            .Text1 = "性別"
        End With
        p_barasetteren = pD_
        pD_ = pD_.CellCopy(pD_, pdList, en.印刷セル_コピー方向.右, 1)
        With pD_
            .left = left_seinen + 30
            .Text1 = "生年月日"
        End With
        p_barasetteren = pD_
        pD_ = pD_.CellCopy(pD_, pdList, en.印刷セル_コピー方向.右, 1)
        With pD_
            .left = left_年齢 - 10
            .Text1 = "年齢"
        End With
        p_barasetteren = pD_
        pD_ = pD_.CellCopy(pD_, pdList, en.印刷セル_コピー方向.右, 1)
        With pD_
            .left = left_yokaigodo
            .Text1 = "要介護度"
        End With
        p_barasetteren = pD_
        pD_ = pD_.CellCopy(pD_, pdList, en.印刷セル_コピー方向.右, 1)
        With pD_
            .left = left_yukoukikan
            .Text1 = "認定有効・直近月数"
        End With
        p_barasetteren = pD_
        pD_ = pD_.CellCopy(pD_, pdList, en.印刷セル_コピー方向.右, 1)
        With pD_
            .left = left_tantousya
            .Text1 = "担当者"
        End With
        p_barasetteren = pD_
        ' The caption row sits at top 240 with height 40, so the first detail row starts at 240 +
        ' 40 + 6 = 286.
        stk_top = pD_.top + 40 + 6
        ' Copies the last caption in place, then moves it to that caption's bottom edge. Height 0
        ' and a width running from the left margin turn it into a thick horizontal rule under the
        ' caption row.
        pD_ = pD_.CellCopy(p_barasetteren, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pD_
            .left = left_line_start : .AttrLine = True : .FrameBold = 4 : .width = totalW - .left
            .top = .top + .height : .height = 0
        End With
    End Sub

    ''' <summary>
    ''' Adds one row of cells at stk_top and then moves stk_top down by 46. It draws a thin or thick
    ''' rule under the row, and after the last user a total count line. The last cell it adds is
    ''' returned through pLastCell.
    ''' </summary>
    Private Sub print利用者一覧_明細(ByVal cr As cCashRiyosya, ByVal pdList As List(Of c印刷_Cell), ByRef TopOfDetail As Integer, ByVal isLast As Boolean, ByRef pLastCell As c印刷_Cell)
        '1   設定値・パラメータ
        '1.1     アプリーケーション環境設定  出力する項目
        '1.3     検索パラメータ(アプリで保持) ソート順
        '            検索実行    ○
        '            ソートは左側項目より順にソート
        '            
        '2   出力項目 
        '2.3.3     No    出力SEQ ○  {m利用者_連番}
        '2.3.4     保険者番号 出力SEQ ○  {M保険者; 保険者種類; 保険者番号}
        '2.3.5     被保険者番号 出力SEQ ○  {m被保険者; 保険者番号; 被保険者番号}
        '2.3.6     利用者名    出力SEQ ○  {d利用者; 名前 漢字}
        '2.3.7     フリガナ    出力SEQ ○  {d利用者; 名前カナ}
        '2.3.8     性別    出力SEQ ○  {d利用者; 性別}
        '2.3.9     生年月日    出力SEQ ○  {d利用者; 生年月日}
        '2.3.10     要介護度    出力SEQ ○  {D保険証; _要介護度}
        '2.3.11     有効期間    出力SEQ ○  {D保険証; 有効期間_開始; 有効期間_終了}
        '2.3.12     直近月数    出力SEQ ○  要支援から要介護への変更時の有効期間 {D保険証; 有効期間_開始_同一要介護状態}
        '2.3.13     システム日付    ○ {D保険証; _要介護度}
        Dim pD_ As c印刷_Cell
        Dim totalW As Integer = 1700

        Dim left_line_start As Integer = 0
        Dim left_no As Integer = 80
        Dim left_hokenN As Integer = 200
        Dim left_simei As Integer = 380
        Dim left_ふりがな As Integer = 580
        Dim left_seibetu As Integer = 780
        Dim left_seinen As Integer = 830
        Dim left_年齢 As Integer = 1080
        Dim left_yokaigodo As Integer = 1150
        Dim left_yukoukikan As Integer = 1280
        Dim left_issue As Integer = 1530
        Dim left_tantousya As Integer = 1570

        Const top_detailStart As Integer = 200

        Dim Cover保険者も含むか As Integer = 0 '保険者番号印字有無
        ' In 医療訪問看護 mode the number and insurance columns move left, and a narrow medical-mark
        ' column opens at 360.
        If m認証.Is医療訪問看護 Then
            left_line_start = 0
            left_no = 60
            left_hokenN = 180
            Cover保険者も含むか = 360
        End If
        pD_ = New c印刷_Cell
        pdList.Add(pD_)
        With pD_
            .FontName = "ＭＳ ゴシック" : .Fontsize = 9 : .FontBold = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ : .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True : .left = left_line_start
            If m認証.Is医療訪問看護 Then
                ' The row number is gyou + 1, so numbering runs on across pages: the first row of
                ' page 2 shows 51.
                .Text1 = fc.s文字関係.To文字列_半角文字数桁固定(CStr(gyou + 1), 3, False)
            Else
                .Text1 = fc.s文字関係.To文字列_半角文字数桁固定(CStr(gyou + 1), 4, False)
            End If
            .top = stk_top : .height = 40 : .width = 0
        End With
        Dim p_barasetteren As c印刷_Cell = pD_
        ' Each row advances the cursor by 46. With 50 rows, the last row on a page starts at 286 +
        ' 49 × 46 = 2540, above the page number at 2750.
        stk_top = pD_.top + 40 + 6
        pD_ = pD_.CellCopy(pD_, pdList, en.印刷セル_コピー方向.右, 1)
        With pD_
            .left = left_no
            ' An all-zero key means both numbers were empty when the key was built. In 医療訪問看護 mode
            ' a dash is printed instead of zeros.
            If m認証.Is医療訪問看護 AndAlso "000000_0000000000" = cr.印刷ソート用_保険者_被保番号 Then
                .Text1 = "   -"
            Else
                ' Splits the padded sort key at the underscore: the part before it is printed as
                ' the insurer number and the part after it as the insured number.
                .Text1 = Mid(cr.印刷ソート用_保険者_被保番号, 1, InStr(cr.印刷ソート用_保険者_被保番号, "_") - 1)
            End If
        End With
        pD_ = pD_.CellCopy(pD_, pdList, en.印刷セル_コピー方向.右, 1)
        With pD_
            .left = left_hokenN
            If m認証.Is医療訪問看護 AndAlso "000000_0000000000" = cr.印刷ソート用_保険者_被保番号 Then
                .Text1 = "    -"
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            Else
                .Text1 = Mid(cr.印刷ソート用_保険者_被保番号, InStr(cr.印刷ソート用_保険者_被保番号, "_") + 1)
            End If
        End With
        ' Prints "医" in a small font when the user has medical insurance.
        If m認証.Is医療訪問看護 Then
            pD_ = pD_.CellCopy(pD_, pdList, en.印刷セル_コピー方向.右, 1)
            With pD_
                .left = Cover保険者も含むか
                If cr.is医療あり(Nothing) Then
                    .FontSet(6, "ＭＳ ゴシック", False)
                    .Text1 = "医"
                End If
            End With
        End If
        pD_ = pD_.CellCopy(pD_, pdList, en.印刷セル_コピー方向.右, 1)
        With pD_
            .left = left_simei
            .FontSet(9, "ＭＳ ゴシック", False)
            .Text1 = fc.s文字関係.Mid_半角文字数指定(cr.simei, 12, False)
        End With
        pD_ = pD_.CellCopy(pD_, pdList, en.印刷セル_コピー方向.右, 1)
        With pD_
            ' With this option, the kana column instead shows the mountain-area mark, the dementia
            ' level padded or cut to 4 half-width characters, and the living-alone mark.
            ' Full-width spaces stand in for missing marks so the columns stay aligned.
            If PropIni.PrintOption利用者一覧_フリガナのかわりに独居などを印刷する Then
                .left = left_ふりがな - 6
                Dim s As String = ""
                If cr.Is中山間地域に居住 Then
                    s &= " 山"
                Else
                    s &= " 　"
                End If
                s &= "  " & fc.s文字関係.Mid_半角文字数指定(cr.印刷用_認知症度 & "    ", 4, False) & " "
                If cr.Is独居高齢者 Then
                    s &= "独"
                Else
                    s &= "　"
                End If
                .Text1 = s
            Else
                .left = left_ふりがな
                ' The kana surname and given name are joined with a space, and the first 12
                ' characters are kept.
                .Text1 = Mid(cr.KanaSei & " " & cr.KanaMei, 1, 12)
            End If
        End With
        pD_ = pD_.CellCopy(pD_, pdList, en.印刷セル_コピー方向.右, 1)
        With pD_
            .left = left_seibetu
            .Text1 = Mid(cr.seibetu, 1, 1)
        End With
        pD_ = pD_.CellCopy(pD_, pdList, en.印刷セル_コピー方向.右, 1)
        With pD_
            .left = left_seinen
            .Text1 = fc.d日付関係.和暦YMD(cr.birth, False)
        End With
        pD_ = pD_.CellCopy(pD_, pdList, en.印刷セル_コピー方向.右, 1)
        With pD_
            .left = left_年齢 + 5

            .Text1 = fc.s文字関係.To文字列_半角文字数桁固定(CStr(fc.d日付関係.年齢(cr.birth, Nothing)), 3, False)
        End With
        pD_ = pD_.CellCopy(pD_, pdList, en.印刷セル_コピー方向.右, 1)
        With pD_
            .left = left_yokaigodo
            .Text1 = cr.印刷用_要介護度
        End With
        pD_ = pD_.CellCopy(pD_, pdList, en.印刷セル_コピー方向.右, 1)

        With pD_
            .left = left_yukoukikan '保険証終了日付が有効な場合
            ' Prints the end date of the care certificate. The third argument is the text used
            ' when that date is empty.
            .Text1 = fc.d日付関係.__和暦YMD_印刷用_年号の後に空白無し(cr.印刷用_有効期間_終了, "", "平成  年  月  日")
        End With
        pD_ = pD_.CellCopy(pD_, pdList, en.印刷セル_コピー方向.右, 1)
        With pD_
            .left = left_issue + 10
            If False = mAdo.isNullDate(cr.印刷用_有効期間_終了) Then
                ' Counts whole calendar months from the print date to the end date and shows only
                ' 0, 1 or 2. With a print date in March, an end in May shows 2, while an end in
                ' June, or an end already past, shows nothing.
                If (DateDiff("m", 印刷日付, cr.印刷用_有効期間_終了) >= 0) And
                   (DateDiff("m", 印刷日付, cr.印刷用_有効期間_終了) < 3) Then
                    .Text1 = CStr(CInt(DateDiff("m", 印刷日付, cr.印刷用_有効期間_終了)))
                End If
            End If
        End With
        pD_ = pD_.CellCopy(pD_, pdList, en.印刷セル_コピー方向.右, 1)
        With pD_
            .left = left_tantousya
            '担当者すべては情報有り 一旦、先頭の４バイト＝全角2文字を表示
            .Text1 = Mid(cr.TantosyaMei, 1, 4)
        End With
        p_barasetteren = pD_
        pD_ = pD_.CellCopy(pD_, pdList, en.印刷セル_コピー方向.同位置, 1)
        With pD_
            .AttrLine = True
            ' Every 50th row, which is the last on a full page, and the last row overall get a
            ' thick rule 5 lower. All other rows get a thin rule right under the row.
            If 0 = (gyou + 1) Mod 50 OrElse (isLast) Then
                .FrameBold = 4
                .top = .top + .height + 5
            Else
                .FrameBold = 1
                .top = .top + .height
            End If
            .left = left_line_start : .width = totalW - .left : .height = 0
        End With
        ' After the last user, the total count (gyou + 1) is printed 25 below a copy of the staff
        ' cell, starting at the number column.
        If isLast Then
            pD_ = pD_.CellCopy(p_barasetteren, pdList, en.印刷セル_コピー方向.下, 1)
            With pD_
                .top = .top + 25
                .left = left_no : .Fontsize = 11 : .Text1 = (gyou + 1) & "名"
            End With
        End If

        ' Returns the last cell added: the rule, or the total line after the last user.
        pLastCell = pD_
    End Sub

    ''' <summary>
    ''' Adds only the centered page number cell to the page.
    ''' </summary>
    Private Sub print利用者一覧_フッタ(ByVal pdList As List(Of c印刷_Cell), ByVal riyosyaCnt As Integer, ByVal pageNo As Integer, ByVal isLast As Boolean, ByVal pLastCell As c印刷_Cell)
        '1   設定値・パラメータ
        '2開始   出力項目 
        '2.4     フッタ・ ページ番号  印刷  下センター「- ${page} -」 008帳票設計書 参照
        '2開始.5     フッタ・ 利用者名合計  出力SEQ ○  {合計値; 利用者数}

        Dim pD_ As c印刷_Cell = New c印刷_Cell
        pdList.Add(pD_)
        With pD_
            ' The page number sits at top 2750 and is centered in a 100-wide cell at left 800, for
            ' example "- 3 -".
            .NoFrame = True : .top = 2750 : .left = 800 : .width = 100 : .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Text1 = "- " & pageNo & " -"
        End With
    End Sub

#End Region

#Region "利用者一覧印刷ソート用クラス"
    ''' <summary>
    ''' Orders users by the shared sort-order field, so changing that field changes how later sorts
    ''' order the list.
    ''' </summary>
    Private Class cソート_利用者データ : Implements System.Collections.Generic.IComparer(Of cCashRiyosya)
        Public Function Compare(ByVal x As cCashRiyosya, ByVal y As cCashRiyosya) As Integer Implements System.Collections.Generic.IComparer(Of cCashRiyosya).Compare

            ' A null user sorts before any other user, and two nulls count as equal.
            If x Is Nothing AndAlso y Is Nothing Then Return 0
            If x Is Nothing AndAlso y IsNot Nothing Then Return -1
            If x IsNot Nothing AndAlso y Is Nothing Then Return 1

            ' In name order, the kana names are compared after the sort adjustment. Equal names
            ' fall through to the final return of 0.
            If c印刷_利用者一覧.利用者一覧印刷_ソート順 = en印刷順.氏名順 Then

                Dim xx As String = cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(x.KanaSei & " " & x.KanaMei)
                Dim yy As String = cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(y.KanaSei & " " & y.KanaMei)
                If StrComp(xx, yy) < 0 Then Return -1
                If StrComp(xx, yy) > 0 Then Return 1

            ElseIf c印刷_利用者一覧.利用者一覧印刷_ソート順 = en印刷順.保険者_被保険者番号順 Then
                ' The padded key makes this text compare follow numeric order for numbers that fit
                ' in 6 and 10 digits.
                Dim xx As String = x.印刷ソート用_保険者_被保番号
                Dim yy As String = y.印刷ソート用_保険者_被保番号
                If xx = yy Then Return 0
                If xx < yy Then Return -1
                If xx > yy Then Return 1

            ElseIf c印刷_利用者一覧.利用者一覧印刷_ソート順 = en印刷順.担当者_要介護度順 Then

                ' Staff ID sorts first, then care level, then the adjusted kana name.
                If x.TantosyaId < y.TantosyaId Then Return -1
                If x.TantosyaId > y.TantosyaId Then Return 1
                ' Rank 11 is the default, so 要支援１, any unlisted text and an empty level tie and
                ' sort before 要支援２ (12). 要介護１ to 要介護５ rank 21 to 25 and sort after all 要支援 levels.
                Dim xx_Yokaigodo As Integer = 11
                Dim yy_Yokaigodo As Integer = 11
                If "要支援２" = x.印刷用_要介護度 Then xx_Yokaigodo = 12
                If "要支援２" = y.印刷用_要介護度 Then yy_Yokaigodo = 12
                If "要介護１" = x.印刷用_要介護度 Then xx_Yokaigodo = 21
                If "要介護１" = y.印刷用_要介護度 Then yy_Yokaigodo = 21
                If "要介護２" = x.印刷用_要介護度 Then xx_Yokaigodo = 22
                If "要介護２" = y.印刷用_要介護度 Then yy_Yokaigodo = 22
                If "要介護３" = x.印刷用_要介護度 Then xx_Yokaigodo = 23
                If "要介護３" = y.印刷用_要介護度 Then yy_Yokaigodo = 23
                If "要介護４" = x.印刷用_要介護度 Then xx_Yokaigodo = 24
                If "要介護４" = y.印刷用_要介護度 Then yy_Yokaigodo = 24
                If "要介護５" = x.印刷用_要介護度 Then xx_Yokaigodo = 25
                If "要介護５" = y.印刷用_要介護度 Then yy_Yokaigodo = 25

                If xx_Yokaigodo < yy_Yokaigodo Then Return -1
                If xx_Yokaigodo > yy_Yokaigodo Then Return 1
                Dim xx As String = cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(x.KanaSei & " " & x.KanaMei)
                Dim yy As String = cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(y.KanaSei & " " & y.KanaMei)
                If StrComp(xx, yy) < 0 Then Return -1
                If StrComp(xx, yy) > 0 Then Return 1
                Return 0
            End If
            ' Reached when the name or insurance keys are equal, or the sort order matches none of
            ' the branches, so such pairs are treated as equal.
            Return 0
        End Function
    End Class

#End Region

#End Region


    ''' <summary>
    ''' Returns the runtime type of this instance.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

End Class
