' Prints two care-plan slip reports, the 提供票 with its 別表 and the 実績報告, through an ActiveReports
' preview. It groups their pages into named PDF files and can add cover sheets per office and fax
' each office's pages through the Faximo service. Each Print method first maps pages to file
' names, then registers a document callback that inserts cover pages and a fax callback that opens
' the target dialog and calls SendFax. All of these share the same Integer() page-index arrays,
' which SlidePageIndexes shifts in place whenever pages are inserted. The cover indexes reach the
' fax callback only through a captured local that the document callback assigns, so the file
' mapping must exist before covers are inserted.
Option Explicit On
Imports TelmeVik.c印刷_利用提供票_別表
Imports TelmeVik.c印刷_利用提供票_別表.帳票種別
Imports TelmeVik.c印刷_利用提供票_別表.表種別

Partial Public Class c提供票印刷送信

    ''' <summary>
    ''' 提供票別表を印刷し、必要に応じてFAX送信します。
    ''' </summary>
    ''' <param name="pageIndexesByGroupKey">プレビュー時に既に算出済みのページインデックス。</param>
    ''' <param name="FAX送信Enabled">FAX送信を有効化します。</param>
    Public Sub Print提供票別表(ByVal pageIndexesByGroupKey As PairList(Of c印刷_利用提供票_別表.GroupKey, Integer()), _
                               ByVal FAX送信Enabled As Boolean)

        ' Print offsets, copy count, trial flag and parent form come from Get印刷設定ForActiveReports;
        ' the cover sheets built later use fcReport印刷.Get印刷設定 for their margins instead.
        Dim 印刷 As New FcReports.c印刷プレビュー変換(FcReports.AR_en.印刷_方向.A4_たて, "提供票・別表", Me.Get印刷設定ForActiveReports, True)
        印刷.FAX送信Enabled = FAX送信Enabled

        印刷.PrintDataListOfList = m印刷処理.Convert印刷CellsToActiveReports

        ' The file mapping is built before any cover page exists, because Add送信票To提供票別表 later
        ' shifts these indexes and prepends or appends cover indexes to this same list.
        Dim pageIndexesByFileName As PairList(Of String, Integer()) = Me.Relocate提供票別表PagesForPdf(pageIndexesByGroupKey)

        ' Stays Nothing when cover sheets are off, and the fax dialog and SendFax both treat
        ' Nothing as "no cover pages".
        Dim 送信票PageIndexesBy提供事業所番号 As PairList(Of String, Integer()) = Nothing

        If c印刷_利用提供票_別表.送信票出力 = True Then

            印刷.ModifyDocument = _
                Sub(doc As DataDynamics.ActiveReports.Document.Document)
                    送信票PageIndexesBy提供事業所番号 = Me.Add送信票To提供票別表(doc, pageIndexesByGroupKey, pageIndexesByFileName)
                End Sub

        End If

        印刷.SendFax = _
            Sub(doc As DataDynamics.ActiveReports.Document.Document)
                ' The lambda captures the local rather than its current value, so it passes
                ' whatever the document callback has assigned by the time the fax is started, or
                ' Nothing if that never ran.
                Me.Show提供票別表FAX送信ダイアログ(doc, pageIndexesByGroupKey, 送信票PageIndexesBy提供事業所番号)
            End Sub

        ' A remembered export folder is applied only when one was stored, so an empty setting
        ' leaves the preview's own default folder in place.
        Dim folder = PropIni.PrintOption利用提供票別表_PDF出力フォルダ
        If Not String.IsNullOrEmpty(folder) Then
            印刷.SelectedPdfExportFolder = folder
        End If

        印刷.PageIndexesByFileName = pageIndexesByFileName

        印刷.Show(0, 印刷.PrintDataListOfList.Count - 1)

        ' Reads the folder back after the preview closes, so a folder the user picked during this
        ' session becomes the default next time.
        PropIni.PrintOption利用提供票別表_PDF出力フォルダ = 印刷.SelectedPdfExportFolder

    End Sub

    ''' <summary>
    ''' 実績報告を印刷し、必要に応じてFAX送信します。
    ''' </summary>
    ''' <param name="FAX送信Enabled">FAX送信を有効化します。</param>
    ''' <param name="pageIndexesBy請求_利用者情報">プレビュー時に既に算出済みのページインデックス。</param>
    Public Sub Print実績報告(ByVal pageIndexesBy請求_利用者情報 As PairList(Of c請求_利用者情報, Integer()), _
                             ByVal FAX送信Enabled As Boolean)

        Dim 印刷 As New FcReports.c印刷プレビュー変換(FcReports.AR_en.印刷_方向.A4_たて, "提供票（実績報告）", Me.Get印刷設定ForActiveReports, True)
        印刷.FAX送信Enabled = FAX送信Enabled

        印刷.PrintDataListOfList = m印刷処理.Convert印刷CellsToActiveReports

        ' One entry per support office number taken from each user's end-of-month plan office,
        ' built by CreateDictinctList; it sets the order of the PDF files and of the cover sheets.
        Dim 支援事業所番号リスト = pageIndexesBy請求_利用者情報.CreateDictinctList( _
                                                    Function(p) p.Key.保険証情報.月末の居宅サービス計画_事業所番号)

        Dim 送信票PageIndexesBy支援事業所番号 As PairList(Of String, Integer())

        ' Built before covers are inserted; in office-per-file mode its files line up one-to-one,
        ' by position, with 支援事業所番号リスト, and Add送信票To実績報告 relies on that pairing.
        Dim pageIndexesByFileName As PairList(Of String, Integer()) = _
                Me.Relocate実績報告のPagesForPdf(pageIndexesBy請求_利用者情報, 支援事業所番号リスト)

        送信票PageIndexesBy支援事業所番号 = Nothing

        If c印刷_利用提供票_別表.送信票出力 Then

            印刷.ModifyDocument = _
                Sub(doc As DataDynamics.ActiveReports.Document.Document)
                    送信票PageIndexesBy支援事業所番号 = Me.Add送信票To実績報告(doc, 支援事業所番号リスト, pageIndexesBy請求_利用者情報, pageIndexesByFileName)
                End Sub

        End If

        印刷.SendFax = _
            Sub(doc As DataDynamics.ActiveReports.Document.Document)
                ' Hands the dialog and SendFax a fresh copy of the office list instead of the list
                ' used to build files and covers.
                Dim named = New List(Of String)(支援事業所番号リスト)
                Me.Show実績報告FAX送信ダイアログ(doc, named, pageIndexesBy請求_利用者情報, 送信票PageIndexesBy支援事業所番号)
            End Sub

        Dim folder = PropIni.PrintOption利用提供票別表_PDF出力フォルダ
        ' Tests the property again rather than folder; both hold the same value at this point.
        If Not String.IsNullOrEmpty(PropIni.PrintOption利用提供票別表_PDF出力フォルダ) Then
            印刷.SelectedPdfExportFolder = folder
        End If

        印刷.PageIndexesByFileName = pageIndexesByFileName

        印刷.Show(0, 印刷.PrintDataListOfList.Count - 1)

        PropIni.PrintOption利用提供票別表_PDF出力フォルダ = 印刷.SelectedPdfExportFolder

    End Sub

    ''' <summary>
    ''' PDF出力用に、ファイル名ごとの提供票別表のページインデックスを作成します。
    ''' </summary>
    ''' <param name="pageIndexesByGroupKey">グループキーごとのページインデックス。</param>
    ''' <returns>ファイル名をキーとしたページインデックスの一覧。</returns>
    Protected Function Relocate提供票別表PagesForPdf(ByVal pageIndexesByGroupKey As PairList(Of c印刷_利用提供票_別表.GroupKey, Integer())) As PairList(Of String, Integer())

        ' Keys are escaped file names and values are page indexes; the order of addition is the
        ' order of the files.
        Dim result As New PairList(Of String, Integer())

        ' Office mode writes separate files for calendars and other non-提供票 pages, for 提供票 without
        ' an office, and for 提供票 per office; otherwise each user gets one file with all their
        ' pages.
        If c印刷_利用提供票_別表.一括印刷_PDF事業所ごと Then

            ' Keeps 予定カレンダー entries and every entry whose kind is not 提供票, grouped per user, so
            ' each user's non-slip pages form one file.
            For Each 一利用者 In pageIndexesByGroupKey.Where( _
                Function(p) p.Key.帳票種別 = c印刷_利用提供票_別表.帳票種別.予定カレンダー OrElse _
                            p.Key.帳票種別 <> c印刷_利用提供票_別表.帳票種別.提供票).GroupBy( _
                Function(p) p.Key.利用者FK)

                Dim 利用者 = Me.Get利用者情報(一利用者.Key)
                Dim groupPages = 一利用者.Value
                ' Month formatted as six digits (year then month), then the kana surname and given
                ' name joined by a space, then the insured number from the user's insurance record
                ' for the target month.
                Dim fileName = _
                    String.Format("予定利用票別表_{0:yyyyMM}_{1}_{2}.pdf", _
                                    c印刷_利用提供票_別表.一括印刷_対象年月_YMD, _
                                    利用者.KanaSei & " " & 利用者.KanaMei, _
                                    利用者.GetHokensyoInf(c印刷_利用提供票_別表.一括印刷_対象年月_YMD, False, "").HihoNo)
                Dim pageIndexes = groupPages.SelectMany(Function(p) p.Value)

                ' Characters such as a slash in a kana name or office name would make the path
                ' invalid, so they are replaced before the name is stored.
                result.Add(EscapeInvalidFileNameChars(fileName), pageIndexes)
            Next

            ' 提供票 pages that carry no office number cannot go into an office file, so they are
            ' still grouped per user.
            For Each 一利用者 In pageIndexesByGroupKey.Where( _
                Function(p) p.Key.帳票種別 = c印刷_利用提供票_別表.帳票種別.提供票 AndAlso p.Key.提供事業所番号 Is Nothing).GroupBy( _
                Function(p) p.Key.利用者FK)

                Dim 利用者 = Me.Get利用者情報(一利用者.Key)
                Dim groupPages = 一利用者.Value
                Dim fileName = _
                    String.Format("提供票_{0:yyyyMM}_{1}_{2}.pdf", _
                                    c印刷_利用提供票_別表.一括印刷_対象年月_YMD, _
                                    利用者.KanaSei & " " & 利用者.KanaMei, _
                                    利用者.GetHokensyoInf(c印刷_利用提供票_別表.一括印刷_対象年月_YMD, False, "").HihoNo)
                Dim pageIndexes = groupPages.SelectMany(Function(p) p.Value)

                result.Add(EscapeInvalidFileNameChars(fileName), pageIndexes)
            Next

            ' Every page of one providing office, across all its users, goes into a single file
            ' keyed by the office number.
            For Each 一事業所 In pageIndexesByGroupKey.Where( _
                Function(p) p.Key.帳票種別 = c印刷_利用提供票_別表.帳票種別.提供票 AndAlso p.Key.提供事業所番号 IsNot Nothing).GroupBy( _
                Function(p) p.Key.提供事業所番号)

                Dim 提供事業所番号 = 一事業所.Key
                Dim groupPages = 一事業所.Value
                ' The office name is taken from the first entry only; the other entries in the
                ' group share the same office number.
                Dim fileName = _
                    String.Format("提供票別表_{0:yyyyMM}_{1}_{2}.pdf", _
                                    c印刷_利用提供票_別表.一括印刷_対象年月_YMD, _
                                    groupPages(0).Key.提供事業所名, _
                                    提供事業所番号)
                Dim pageIndexes = groupPages.SelectMany(Function(p) p.Value)

                result.Add(EscapeInvalidFileNameChars(fileName), pageIndexes)
            Next

        Else

            ' Without office mode, grouping ignores report kind and office, so all of one user's
            ' pages end up in one file.
            For Each 一利用者 In pageIndexesByGroupKey.GroupBy(Function(p) p.Key.利用者FK)

                Dim 利用者 = Me.Get利用者情報(一利用者.Key)
                Dim groupPages = 一利用者.Value
                Dim fileName = _
                    String.Format("利用提供票別表_{0:yyyyMM}_{1}_{2}.pdf", _
                                    c印刷_利用提供票_別表.一括印刷_対象年月_YMD, _
                                    利用者.KanaSei & " " & 利用者.KanaMei, _
                                    利用者.GetHokensyoInf(c印刷_利用提供票_別表.一括印刷_対象年月_YMD, False, "").HihoNo)
                Dim pageIndexes = groupPages.SelectMany(Function(p) p.Value)

                result.Add(EscapeInvalidFileNameChars(fileName), pageIndexes)
            Next

        End If

        Return result

    End Function

    ''' <summary>
    ''' PDF出力用に、ファイル名ごとの実績報告のページインデックスを作成します。
    ''' </summary>
    ''' <param name="pageIndexesBy請求_利用者情報">利用者ごとのページインデックス。</param>
    ''' <param name="支援事業所番号リスト">提供票（実績報告）を出力する支援事業所の一覧。</param>
    ''' <returns>ファイル名をキーとしたページインデックスの一覧。</returns>
    Protected Shared Function Relocate実績報告のPagesForPdf(ByVal pageIndexesBy請求_利用者情報 As PairList(Of c請求_利用者情報, Integer()), _
                                                         ByVal 支援事業所番号リスト As List(Of String)) As PairList(Of String, Integer())

        Dim result As New PairList(Of String, Integer())

        If c印刷_利用提供票_別表.一括印刷_PDF事業所ごと Then

            ' One file per support office, in list order; this order is what the positional
            ' pairing in Add送信票To実績報告 depends on.
            For i As Integer = 0 To 支援事業所番号リスト.Count - 1

                Dim 支援事業所番号 = 支援事業所番号リスト(i)
                Dim 一事業所 = pageIndexesBy請求_利用者情報.Where( _
                                    Function(p) p.Key.保険証情報.月末の居宅サービス計画_事業所番号 = 支援事業所番号)
                ' The month and office name come from the first matching user; when the list is
                ' built from this same data, each office has at least one entry.
                Dim 利用者 = 一事業所(0).Key
                Dim fileName = _
                    String.Format("実績報告_{0:yyyyMM}_{1}_{2}.pdf", _
                                    利用者.請求年月_月初, _
                                    利用者.保険証情報.月末の居宅サービス計画_事業所名, _
                                    利用者.保険証情報.月末の居宅サービス計画_事業所番号)
                Dim pageIndexes = 一事業所.SelectMany(Function(p) p.Value)

                result.Add(EscapeInvalidFileNameChars(fileName), pageIndexes)

            Next

        Else

            ' One file per user, named by billing month, support office name, furigana name and
            ' insured number.
            For Each k In pageIndexesBy請求_利用者情報

                Dim 利用者 = k.Key
                Dim fileName = _
                    String.Format("実績報告_{0:yyyyMM}_{1}_{2}_{3}.pdf", _
                                    利用者.請求年月_月初, _
                                    利用者.保険証情報.月末の居宅サービス計画_事業所名, _
                                    利用者.氏名_フリガナ, _
                                    利用者.保険証情報.被保険者番号)

                ' The array is cloned so the file list and the per-user list hold separate arrays;
                ' if one array were shared, SlidePageIndexes would shift it twice, once through
                ' each list.
                result.Add(EscapeInvalidFileNameChars(fileName), CType(k.Value.Clone, Integer()))

            Next

        End If

        Return result

    End Function

    ''' <summary>
    ''' Overridable, so a derived class can supply user records without going through mCashManager.
    ''' </summary>
    Protected Overridable Function Get利用者情報(FK_Riyosya As String) As cCashRiyosya
        Return mCashManager.Get利用者情報(FK_Riyosya)
    End Function

    Protected Overridable Function CreateFaximoProvider() As FcFaxProvider.FaximoProvider
        ' Credentials come from application settings, with the password passed to the factory
        ' named for encrypted passwords; SendFax calls this once for every office it sends to.
        Return FcFaxProvider.FaximoProvider.CreateWithEncryptedPassword( _
               My.MySettings.Default.FcFaxProvider_faximoAPIFS_UserId, _
               My.MySettings.Default.FcFaxProvider_faximoAPIFS_Password)
    End Function

#Region "送信票"

    ''' <summary>
    ''' 必要に応じてdocに提供票別表の送信票を追加します。
    ''' </summary>
    ''' <param name="doc">送信票を追加するDocument。</param>
    ''' <param name="pageIndexesByGroupKey">始めに呼び出しを行ったPageCollection.GroupBy関数の戻り値。
    ''' インデックスの一覧。</param>
    ''' <returns>一部の送信票のインデックスのIndexが変更されるため、提供事業所番号をキーとしたインデックスの辞書を返します。</returns>
    ''' <remarks>戻り値として返すインデックスの辞書は、真の一括印刷時のシーケンシャルなソートの都合上必要になった。</remarks>
    Protected Shared Function Add送信票To提供票別表(ByVal doc As DataDynamics.ActiveReports.Document.Document, _
                                                    ByVal pageIndexesByGroupKey As PairList(Of c印刷_利用提供票_別表.GroupKey, Integer()), _
                                                    ByVal pageIndexesByFileName As PairList(Of String, Integer())) As PairList(Of String, Integer())

        ' Rendered cover pages per providing office number; they are inserted into doc only after
        ' every office's report has been run.
        Dim 送信票PagesBy提供事業所番号 As New Dictionary(Of String, DataDynamics.ActiveReports.Document.Page())

        ' Cover sheets use their own print settings for margins, separate from the settings the
        ' preview was created with.
        Dim printSetting As FcReports.c印刷関連_定義 = fcReport印刷.Get印刷設定(True, True)

        For Each 一事業所 In pageIndexesByGroupKey.Where( _
            Function(p) p.Key.帳票種別 = c印刷_利用提供票_別表.帳票種別.提供票).GroupBy( _
            Function(p) p.Key.提供事業所番号)

            ' Entries without a providing office number get no cover sheet, and later steps skip
            ' them too.
            If 一事業所.Key Is Nothing Then Continue For

            Using rpt送信票 = New TelmeVik.rpt提供票別表_送信票

                Dim 利用者情報 = New PairList(Of String, c請求_利用者情報)

                ' One data row per user, taken from the first entry of that user's group, so a
                ' user with several entries still appears once on the cover.
                For Each k In 一事業所.Value.GroupBy(Function(p) p.Key.利用者FK)
                    利用者情報.Add(k.Key, k.Value(0).Key.Get請求利用者情報)
                Next

                ' Builds the addressee name from every office name in the group together with the
                ' office's representative FK.
                Dim 事業所名 = c印刷_利用提供票_別表.Get宛先提供事業所名( _
                                    一事業所.Value.Select(Function(p) p.Key.提供事業所名), _
                                    一事業所.Value(0).Key.提供事業所代表FK)

                rpt送信票.DataSourceAsList = 利用者情報.Select(Function(p) p.Value)

                ' Counts page indexes rather than entries, so a 本表 spanning two pages adds two.
                rpt送信票.本表ページ数 = _
                    一事業所.Value.Where(Function(p) p.Key.表種別 = c印刷_利用提供票_別表.表種別.本表). _
                                 SelectMany(Function(p) p.Value).Length

                rpt送信票.別表ページ数 = _
                    一事業所.Value.Where(Function(p) p.Key.表種別 = c印刷_利用提供票_別表.表種別.別表). _
                                 SelectMany(Function(p) p.Value).Length

                rpt送信票.送信元事業所情報 = c印刷_利用提供票_別表.送信票_送信元事業所情報
                rpt送信票.送信元事業所名 = c印刷_利用提供票_別表.送信票_送信元事業所名
                rpt送信票.送信元Is施設 = c印刷_利用提供票_別表.送信票_送信元Is施設

                rpt送信票.送信者名 = c印刷_利用提供票_別表.送信票_送信者名
                rpt送信票.提供事業所PK = 一事業所.Value(0).Key.提供事業所代表FK
                rpt送信票.提供事業所名 = 事業所名

                rpt送信票.コメント = c印刷_利用提供票_別表.送信票_コメント
                rpt送信票.明細出力 = c印刷_利用提供票_別表.送信票_明細出力

                FcReports.c印刷関連.AdjustMargins(rpt送信票, printSetting)
                ' The report is run synchronously and its pages are cloned before Using disposes
                ' the report, so the stored pages outlive it.
                rpt送信票.Run(False)

                Dim pages As New List(Of DataDynamics.ActiveReports.Document.Page)

                For Each pg As DataDynamics.ActiveReports.Document.Page In rpt送信票.Document.Pages
                    pages.Add(pg.Clone)
                Next

                送信票PagesBy提供事業所番号.Add(一事業所.Key, pages.ToArray)

            End Using

        Next

        Dim pageIndexesBy提供事業所番号 As New PairList(Of String, Integer())

        ' In per-office printing each office's cover goes right before its first page; otherwise
        ' all covers are placed together at the front of the document.
        If PropRes.DlgPrintByJigyosyo Then

            Dim byJigyosyo = pageIndexesByGroupKey.Where(Function(p) p.Key.帳票種別 = c印刷_利用提供票_別表.帳票種別.提供票 AndAlso p.Key.提供事業所番号 IsNot Nothing). _
                                                    GroupBy(Function(p) p.Key.提供事業所番号)

            For Each jigyosyo In byJigyosyo
                Dim key = jigyosyo.Value(0).Key
                ' Read from the live array, so covers inserted for earlier offices, which
                ' SlidePageIndexes has already applied, are included in this start position.
                Dim insertStartIdx = jigyosyo.Value(0).Value(0)
                Dim jigyosyo送信票Index = Add送信票Pages(doc, _
                                                    送信票PagesBy提供事業所番号(key.提供事業所番号), _
                                                    insertStartIdx)
                pageIndexesBy提供事業所番号.Add(key.提供事業所番号, jigyosyo送信票Index)

                ' insertStartIdx came back advanced by the cover count, so subtracting gives the
                ' original position. Example: with A at pages 0–3, B at 4–6 and one cover each,
                ' A's cover goes to 0 and B moves to 5–7; B's cover then goes to 5 and B moves to
                ' 6–8.
                SlidePageIndexes(insertStartIdx - jigyosyo送信票Index.Length, jigyosyo送信票Index.Length, _
                                 pageIndexesByGroupKey, pageIndexesByFileName)
            Next

        Else

            ' Covers are stacked from index 0 in the order of distinct office numbers; startIdx
            ' ends equal to the total number of cover pages inserted.
            Dim startIdx As Integer = 0
            For Each 事業所番号 In pageIndexesByGroupKey.Where( _
                            Function(p) Not p.Key.提供事業所番号 Is Nothing).CreateDictinctList( _
                            Function(p) p.Key.提供事業所番号)

                Dim jigyosyo送信票Index = Add送信票Pages(doc, _
                                                    送信票PagesBy提供事業所番号(事業所番号), _
                                                    startIdx)
                pageIndexesBy提供事業所番号.Add(事業所番号, jigyosyo送信票Index)
            Next

            ' A single shift afterwards moves every original page behind the stacked covers; with
            ' a zero total the call returns without changes.
            SlidePageIndexes(0, startIdx, pageIndexesByGroupKey, pageIndexesByFileName)

        End If

        ' Office mode puts each office's cover in front of that office's own file; otherwise each
        ' cover set becomes a separate file.
        If c印刷_利用提供票_別表.一括印刷_PDF事業所ごと Then

            For i As Integer = 0 To pageIndexesByFileName.Count - 1

                Dim fileIndexes As IList(Of Integer) = pageIndexesByFileName(i).Value

                ' Finds the office whose first page lies in this file; files without an office
                ' 提供票, such as per-user files, are left unchanged.
                Dim 事業所 = pageIndexesByGroupKey.FirstOrDefault( _
                    Function(p) fileIndexes.Contains(p.Value(0)) AndAlso p.Key.帳票種別 = c印刷_利用提供票_別表.帳票種別.提供票 AndAlso p.Key.提供事業所番号 IsNot Nothing)

                If Not 事業所.HasValue Then Continue For

                Dim newValue As New List(Of Integer)(fileIndexes)
                ' Inserts at 0 so the fax cover leads the exported PDF.
                newValue.InsertRange(0, pageIndexesBy提供事業所番号(事業所.Value.Key.提供事業所番号))

                pageIndexesByFileName.ReplaceValue(i, newValue.ToArray)

            Next

        Else

            ' Only the cover indexes go into these extra files, named after the office's first
            ' entry in the shifted key list.
            For Each it In pageIndexesBy提供事業所番号
                Dim 提供事業所番号 = it.Key
                Dim pageIndexes = it.Value
                Dim 一括印刷_PDFファイル名 = _
                    String.Format("提供票_{0:yyyyMM}_{1}_{2}_送信票.pdf", _
                                    c印刷_利用提供票_別表.一括印刷_対象年月_YMD, _
                                    pageIndexesByGroupKey.First(Function(p) p.Key.提供事業所番号 = 提供事業所番号).Key.提供事業所名, _
                                    提供事業所番号)

                pageIndexesByFileName.Add(一括印刷_PDFファイル名, pageIndexes)
            Next

        End If

        ' Cover indexes per office, used by the fax dialog for cover rows and by SendFax to put
        ' covers first.
        Return pageIndexesBy提供事業所番号

    End Function

    ''' <summary>
    ''' 必要に応じてdocに実績報告の送信票を追加します。
    ''' </summary>
    ''' <param name="doc">送信票を追加するDocument。</param>
    ''' <param name="支援事業所番号リスト">提供票（実績報告）を出力する支援事業所の一覧。</param>
    ''' <param name="pageIndexesBy請求_利用者情報">始めに呼び出しを行った(要素の全てが支援事業所番号であると想定される)PageCollection.GroupBy関数の戻り値。
    ''' インデックスの一覧として利用されます。</param>
    ''' <returns>一部の送信票のインデックスのIndexが変更されるため、支援事業所番号をキーとしたインデックスの辞書を返します。</returns>
    ''' <remarks>戻り値として返すインデックスの辞書は、真の一括印刷時のシーケンシャルなソートの都合上必要になった。</remarks>
    Protected Shared Function Add送信票To実績報告(ByVal doc As DataDynamics.ActiveReports.Document.Document, _
                                                  ByVal 支援事業所番号リスト As List(Of String), _
                                                  ByVal pageIndexesBy請求_利用者情報 As PairList(Of c請求_利用者情報, Integer()), _
                                                  ByVal pageIndexesByFileName As PairList(Of String, Integer())) As PairList(Of String, Integer())

        ' Users per support office, built once because the cover data, page counts, insert
        ' positions and file names all need them.
        Dim 利用者情報By支援事業所番号 As New Dictionary(Of String, c請求_利用者情報())

        For Each 支援事業所番号 In 支援事業所番号リスト

            Dim 一事業所の利用者 As List(Of c請求_利用者情報) = _
                pageIndexesBy請求_利用者情報.Where(Function(p) p.Key.保険証情報.月末の居宅サービス計画_事業所番号 = 支援事業所番号).CreateDictinctList( _
                                                    Function(p) p.Key)

            利用者情報By支援事業所番号.Add(支援事業所番号, 一事業所の利用者.ToArray)

        Next

        Dim printSetting As FcReports.c印刷関連_定義 = fcReport印刷.Get印刷設定(True, True)

        Dim 送信票PagesBy支援事業所番号 As New Dictionary(Of String, DataDynamics.ActiveReports.Document.Page())

        For Each 支援事業所番号 In 支援事業所番号リスト

            Dim 利用者情報 = 利用者情報By支援事業所番号(支援事業所番号)

            ' Total report pages for the office, found by looking up each user's page array in the
            ' per-user list.
            Dim 実績報告ページ数 As Integer = 0
            For Each 利用者 In 利用者情報
                実績報告ページ数 += pageIndexesBy請求_利用者情報(利用者).Length
            Next

            Using 実績報告送信票 = New TelmeVik.rpt提供票実績報告_送信票

                実績報告送信票.DataSourceAsList = 利用者情報
                実績報告送信票.実績報告ページ数 = 実績報告ページ数

                実績報告送信票.送信元事業所情報 = c印刷_利用提供票_別表.送信票_送信元事業所情報
                実績報告送信票.送信元事業所名 = c印刷_利用提供票_別表.送信票_送信元事業所名
                実績報告送信票.送信元Is施設 = c印刷_利用提供票_別表.送信票_送信元Is施設

                実績報告送信票.送信者名 = c印刷_利用提供票_別表.送信票_送信者名

                実績報告送信票.コメント = c印刷_利用提供票_別表.送信票_コメント
                実績報告送信票.明細出力 = c印刷_利用提供票_別表.送信票_明細出力

                FcReports.c印刷関連.AdjustMargins(実績報告送信票, printSetting)
                実績報告送信票.Run(False)

                Dim pages As New List(Of DataDynamics.ActiveReports.Document.Page)

                For Each pg As DataDynamics.ActiveReports.Document.Page In 実績報告送信票.Document.Pages
                    pages.Add(pg.Clone)
                Next

                送信票PagesBy支援事業所番号.Add(支援事業所番号, pages.ToArray)

            End Using

        Next

        Dim pageIndexesBy支援事業所番号 As New PairList(Of String, Integer())

        ' Same two placements as for the 提供票: before the office's first user, or all covers at the
        ' front followed by a single shift.
        If c印刷_利用提供票_別表.一括印刷_ソート支援事業所ごと Then

            For Each 支援事業所番号 In 支援事業所番号リスト

                Dim 利用者 = 利用者情報By支援事業所番号(支援事業所番号)

                ' Start position is the first page of the office's first user; it is read after
                ' earlier shifts, so it is already current.
                Dim insertStartIdx = pageIndexesBy請求_利用者情報(利用者(0))(0)
                Dim 支援事業所送信票Index = Add送信票Pages(doc, _
                                                    送信票PagesBy支援事業所番号(支援事業所番号), _
                                                    insertStartIdx)
                pageIndexesBy支援事業所番号.Add(支援事業所番号, 支援事業所送信票Index)

                SlidePageIndexes(insertStartIdx - 支援事業所送信票Index.Length, 支援事業所送信票Index.Length, _
                                 pageIndexesBy請求_利用者情報, pageIndexesByFileName)
            Next

        Else

            ' startIdx is passed ByRef and ends as the total cover page count, which the single
            ' shift below uses.
            Dim startIdx As Integer = 0

            For Each 支援事業所番号 In 支援事業所番号リスト
                Dim 支援事業所送信票Index = Add送信票Pages(doc, _
                                                    送信票PagesBy支援事業所番号(支援事業所番号), _
                                                    startIdx)
                pageIndexesBy支援事業所番号.Add(支援事業所番号, 支援事業所送信票Index)
            Next

            SlidePageIndexes(0, startIdx, pageIndexesBy請求_利用者情報, pageIndexesByFileName)

        End If

        ' Office mode prepends covers to the per-office files; otherwise separate cover-only files
        ' are appended.
        If c印刷_利用提供票_別表.一括印刷_PDF事業所ごと Then

            For i As Integer = 0 To pageIndexesByFileName.Count - 1

                Dim fileItem = pageIndexesByFileName(i)

                Dim newValue As New List(Of Integer)(fileItem.Value)
                ' Pairs file i with cover entry i by position, so it depends on files and cover
                ' entries both following 支援事業所番号リスト order, with no other files in between.
                newValue.InsertRange(0, pageIndexesBy支援事業所番号(i).Value)

                pageIndexesByFileName.ReplaceValue(i, newValue.ToArray)

            Next

        Else

            ' Each cover file uses the billing month and office name of the office's first user.
            For Each it In pageIndexesBy支援事業所番号

                Dim 支援事業所番号 = it.Key
                Dim pageIndexes = it.Value
                Dim 事業所名 = 利用者情報By支援事業所番号(支援事業所番号)(0).保険証情報.月末の居宅サービス計画_事業所名
                Dim 一括印刷_PDFファイル名 = _
                    String.Format("実績報告_{0:yyyyMM}_{1}_{2}_送信票.pdf", _
                                    利用者情報By支援事業所番号(支援事業所番号)(0).請求年月_月初, _
                                    事業所名, _
                                    支援事業所番号)

                pageIndexesByFileName.Add(一括印刷_PDFファイル名, pageIndexes)

            Next

        End If

        ' Cover indexes per support office, which the fax dialog and SendFax read.
        Return pageIndexesBy支援事業所番号

    End Function

    ''' <summary>
    ''' Inserts pages one after another starting at insertIndex and returns their new indexes;
    ''' insertIndex comes back advanced by the page count. An empty array returns no indexes and
    ''' leaves insertIndex as it was.
    ''' </summary>
    Private Shared Function Add送信票Pages(ByVal doc As DataDynamics.ActiveReports.Document.Document, _
                                            ByVal pages As DataDynamics.ActiveReports.Document.Page(), _
                                            ByRef insertIndex As Integer) As Integer()

        Dim indexes As New List(Of Integer)

        For Each pg As DataDynamics.ActiveReports.Document.Page In pages

            ' Inserting shifts later pages of doc by one, but not the caller's index arrays;
            ' callers must run SlidePageIndexes afterwards.
            doc.Pages.Insert(insertIndex, pg)
            indexes.Add(insertIndex)

            insertIndex += 1

        Next

        Return indexes.ToArray

    End Function

#End Region

#Region "ダイアログ表示・FAX送信"

    ''' <summary>
    ''' Checks preconditions, fills the target table per providing office and, on OK, shows the fax
    ''' history.
    ''' </summary>
    Private Sub Show提供票別表FAX送信ダイアログ(ByVal doc As DataDynamics.ActiveReports.Document.Document, _
                                    ByVal pageIndexesByGroupKey As PairList(Of c印刷_利用提供票_別表.GroupKey, Integer()), _
                                    ByVal 送信票PageIndexesBy提供事業所番号 As PairList(Of String, Integer()))

        ' Sending needs at least one 別表 page of a 提供票 entry.
        If Not pageIndexesByGroupKey.Any(Function(p) _
               p.Key.帳票種別 = c印刷_利用提供票_別表.帳票種別.提供票 AndAlso _
            p.Key.表種別 = c印刷_利用提供票_別表.表種別.別表) Then
            ShowMessage("FAX送信する場合、提供票別表を出力してください。")
            Return
        End If

        ' Office grouping is required, and one copy per office is not allowed; the table and the
        ' page groups below assume pages are grouped per office.
        If PropRes.DlgPrintByJigyosyo = False OrElse PropRes.DlgPrintBy1CopyByJigyosyo = True Then
            ShowMessage("FAX送信する場合、提供票/別表をセットで印刷してください。")
            Return
        End If

        ' Without covers the user must confirm; any answer other than Yes cancels.
        If c印刷_利用提供票_別表.送信票出力 = False Then
            If Me.ShowMessage("送信票が出力されていませんが、このまま送信してよろしいですか？", MsgBoxStyle.YesNo) _
                <> MsgBoxResult.Yes Then Return
        End If

        ' The check is passed True and stops the send when it fails.
        If FcFaxProvider.FaximoProvider.TestInternetAccesible(True) = False Then Return ' 許可しない

        ' A missing user ID stops the send before any dialog opens.
        If String.IsNullOrEmpty(My.MySettings.Default.FcFaxProvider_faximoAPIFS_UserId) Then
            ShowMessage("FAX認証情報が設定されていません。")
            Return
        End If

        ' コールバックメソッド時点でのキーはコピーを退避しておく
        Dim 提供事業所番号List = pageIndexesByGroupKey.CreateDictinctList( _
                            Function(p) p.Key.提供事業所番号)

        ' Records whether the dialog closed with OK, so the history dialog opens only after
        ' sending.
        Dim okd = False

        Using dlg As New dlg利用提供票_FAX送信対象(
            Sub(table As System.Data.DataTable)
                ' テーブルにデータをセットする処理
                Dim byJigyosyo = pageIndexesByGroupKey.Where( _
                                Function(p) p.Key.帳票種別 = c印刷_利用提供票_別表.帳票種別.提供票 AndAlso p.Key.提供事業所番号 IsNot Nothing). _
                                GroupBy(Function(p) p.Key.提供事業所番号)

                ' Rows per providing office: a cover row when covers exist, then one row per user.
                For Each jigyosyo In byJigyosyo

                    Dim 事業所番号 = jigyosyo.Key
                    Dim groupKey = jigyosyo.Value(0).Key
                    Dim 事業所情報 = groupKey.Get提供事業所情報

                    ' 送信票データのセット

                    If 送信票PageIndexesBy提供事業所番号 IsNot Nothing Then

                        ' The indexer is used when covers were made, which is when every office
                        ' number here has an entry.
                        Dim 送信票Indexes = 送信票PageIndexesBy提供事業所番号(事業所番号)

                        If 送信票Indexes.Length > 0 Then
                            dlg利用提供票_FAX送信対象.AddTableRow( _
                                                table, _
                                                事業所情報.FAX送信対象フラグ, _
                                                事業所番号, _
                                                groupKey.提供事業所名, _
                                                "（送信票）", _
                                                送信票Indexes.Length _
                            )
                        End If

                    End If

                    ' The page count per user sums every page index across that user's entries for
                    ' the office.
                    For Each 利用者 In jigyosyo.Value.GroupBy(Function(p) p.Key.利用者FK)

                        Dim 利用者情報 = 利用者.Value(0).Key.Get請求利用者情報

                        dlg利用提供票_FAX送信対象.AddTableRow( _
                                                table, _
                                                事業所情報.FAX送信対象フラグ, _
                                                事業所番号, _
                                                groupKey.提供事業所名, _
                                                利用者情報.氏名, _
                                                利用者.Value.SelectMany(Of Integer)(Function(p) p.Value).Length _
                        )

                    Next

                Next

            End Sub,
            Sub(sender As Object, e As System.ComponentModel.DoWorkEventArgs)
                ' FAX送信開始処理

                ' ダイアログで選択したロット名
                Dim selectedLotName As String = TryCast(e.Argument, String)

                ' The lot name chosen in the dialog comes in as the DoWork argument; only 提供票
                ' entries are sent, and "提" is the fax kind written into the file name and
                ' subject.
                If Not Me.SendFax(doc, _
                                  提供事業所番号List, _
                                  pageIndexesByGroupKey.Where(Function(p) p.Key.帳票種別 = c印刷_利用提供票_別表.帳票種別.提供票), _
                                  送信票PageIndexesBy提供事業所番号, _
                                  selectedLotName, _
                                  "提", _
                                  Function(k) k.提供事業所番号, _
                                  Function(k) k.Get提供事業所情報, _
                                  Function(k) k.Get請求利用者情報 _
                ) Then
                    ' Setting Cancel tells the dialog's worker that sending failed; SendFax has
                    ' already shown the errors.
                    e.Cancel = True
                End If

            End Sub,
            提供事業所番号List)

            ' The dialog runs the table and send callbacks; only an OK result leads to the history
            ' dialog.
            dlg.ShowDialog()
            okd = dlg.DialogResult = Windows.Forms.DialogResult.OK

        End Using

        If okd Then
            Using histDlg = dlgFAX送信履歴.Create(Of dlgFAX送信履歴.FAX種別提供票別表)()
                histDlg.ShowDialog()
            End Using
        End If

    End Sub

    Private Sub Show実績報告FAX送信ダイアログ(ByVal doc As DataDynamics.ActiveReports.Document.Document, _
                                               ByVal 支援事業所番号リスト As List(Of String), _
                                               ByVal pageIndexesBy請求_利用者情報 As PairList(Of c請求_利用者情報, Integer()), _
                                               ByVal 送信票PageIndexesBy支援事業所番号 As PairList(Of String, Integer()))

        ' The table builder below starts a new office row only when the office number changes, so
        ' with several users it needs them grouped by office.
        If pageIndexesBy請求_利用者情報.Count > 1 AndAlso _
            c印刷_利用提供票_別表.一括印刷_ソート支援事業所ごと = False Then
            ShowMessage("FAX送信する場合、一括印刷の順序に「事業所ごと」を選択してください。")
            Return
        End If

        If c印刷_利用提供票_別表.送信票出力 = False Then
            If Me.ShowMessage("送信票が出力されていませんが、このまま送信してよろしいですか？", MsgBoxStyle.YesNo) _
                <> MsgBoxResult.Yes Then Return
        End If

        If FcFaxProvider.FaximoProvider.TestInternetAccesible(True) = False Then Return ' 許可しない

        If String.IsNullOrEmpty(My.MySettings.Default.FcFaxProvider_faximoAPIFS_UserId) Then
            ShowMessage("FAX認証情報が設定されていません。")
            Return
        End If

        Dim okd = False
        Using dlg As New dlg利用提供票_FAX送信対象(
            Sub(table As System.Data.DataTable)
                ' テーブルにデータをセットする処理

                ' 利用者は自動的に支援事業所ごとでソートされているものとする。
                Dim 支援事業所番号 As String = Nothing
                ' Holds the office record found for the current office, reused for every following
                ' user of that office.
                Dim cashJigyosyo As cCashJigyosyo = Nothing

                For Each k In pageIndexesBy請求_利用者情報

                    Dim 利用者情報 = k.Key
                    Dim pageIndexes = k.Value

                    ' The office lookup and cover row run only when the office number changes;
                    ' starting from Nothing, the first user normally triggers it.
                    If 利用者情報.保険証情報.月末の居宅サービス計画_事業所番号 <> 支援事業所番号 Then
                        支援事業所番号 = 利用者情報.保険証情報.月末の居宅サービス計画_事業所番号

                        ' 事業所は変更された時のみセットする
                        Dim riyosya = mCashManager.Get利用者情報(利用者情報.FK_利用者)
                        ' Insurance record for the target month; IsYobo picks which of two service
                        ' codes is passed to the office lookup.
                        Dim hokensyo = riyosya.GetHokensyoInf(c印刷_利用提供票_別表.一括印刷_対象年月_YMD, False, "")

                        Dim PK_サービス種類 As String = Nothing
                        Dim PK_サービス事業者 As String = Nothing

                        ' Passes PK_サービス種類 and PK_サービス事業者 to the lookup; PK_サービス種類 is then used to
                        ' fetch the office record that holds the FAX flag.
                        Call mCashManager.Get_サービス事業所情報_JigyosyoNo(IIf(hokensyo.IsYobo, 46, 43), _
                                    hokensyo.SiteiJigyosyoNo43_Jno, PK_サービス種類, PK_サービス事業者, False, "", "")

                        cashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(PK_サービス種類)

                        ' 送信票データのセット
                        If 送信票PageIndexesBy支援事業所番号 IsNot Nothing Then

                            Dim 送信票Indexes = 送信票PageIndexesBy支援事業所番号(支援事業所番号)

                            If 送信票Indexes.Length > 0 Then
                                dlg利用提供票_FAX送信対象.AddTableRow( _
                                                    table, _
                                                    cashJigyosyo.FAX送信対象フラグ, _
                                                    支援事業所番号, _
                                                    利用者情報.保険証情報.月末の居宅サービス計画_事業所名, _
                                                    "（送信票）", _
                                                    送信票Indexes.Length _
                                )

                            End If

                        End If

                    End If

                    ' 利用者データのセット
                    dlg利用提供票_FAX送信対象.AddTableRow( _
                                            table, _
                                            cashJigyosyo.FAX送信対象フラグ, _
                                            支援事業所番号, _
                                            利用者情報.保険証情報.月末の居宅サービス計画_事業所名, _
                                            利用者情報.氏名, _
                                            pageIndexes.Length _
                    )

                Next

            End Sub,
            Sub(sender As Object, e As System.ComponentModel.DoWorkEventArgs)
                ' FAX送信開始処理

                ' ダイアログで選択したロット名
                Dim selectedLotName As String = TryCast(e.Argument, String)

                ' The key is the per-user billing object itself, so the office number comes from
                ' the end-of-month plan, and the billing info selector just returns the key.
                If Not Me.SendFax(doc, _
                                  支援事業所番号リスト, _
                                  pageIndexesBy請求_利用者情報, _
                                  送信票PageIndexesBy支援事業所番号, _
                                  selectedLotName, _
                                  "実", _
                                  Function(k) k.保険証情報.月末の居宅サービス計画_事業所番号, _
                                  Function(k)
                                      ' Repeats the dialog's office lookup for the office's first
                                      ' entry, giving SendFax the FAX number and PK_サービス事業者.
                                      Dim riyosya = Me.Get利用者情報(k.FK_利用者)
                                      Dim hokensyo = riyosya.GetHokensyoInf(c印刷_利用提供票_別表.一括印刷_対象年月_YMD, False, "")
                                      Dim PK_サービス種類 As String = Nothing
                                      Dim PK_サービス事業者 As String = Nothing
                                      Call mCashManager.Get_サービス事業所情報_JigyosyoNo(IIf(hokensyo.IsYobo, 46, 43), _
                                                  hokensyo.SiteiJigyosyoNo43_Jno, PK_サービス種類, PK_サービス事業者, False, "", "")
                                      Return mCashManager.Get_サービス事業所情報_PK_Key(PK_サービス種類)
                                  End Function, _
                                  Function(k) k _
                ) Then
                    e.Cancel = True
                End If

            End Sub,
            支援事業所番号リスト)

            dlg.ShowDialog()
            okd = dlg.DialogResult = Windows.Forms.DialogResult.OK

        End Using

        If okd Then
            Using histDlg = dlgFAX送信履歴.Create(Of dlgFAX送信履歴.FAX種別実績報告)()
                histDlg.ShowDialog()
            End Using
        End If

    End Sub

    ''' <summary>
    ''' One fax per office in 送信先事業所番号リスト (the offices still ticked in the dialog): the office's
    ''' cover pages, then the pages of every key that maps to it. The subject carries the metadata
    ''' the send history reads: cloud code, fax kind, target month (yyMM), office PK and user count.
    ''' Errors are collected per office and shown once; the result is False when any office failed.
    ''' </summary>
    Private Function SendFax(Of TKey)(ByVal doc As DataDynamics.ActiveReports.Document.Document, _
                                      ByVal 送信先事業所番号リスト As List(Of String), _
                                      ByVal pageIndexesByKey As IEnumerable(Of KeyValuePair(Of TKey, Integer())), _
                                      ByVal 送信票PageIndexesBy事業所番号 As PairList(Of String, Integer()), _
                                      ByVal lotName As String, _
                                      ByVal FAX種別 As String, _
                                      ByVal get事業所番号 As Func(Of TKey, String), _
                                      ByVal get事業所情報 As Func(Of TKey, cCashJigyosyo), _
                                      ByVal get請求利用者情報 As Func(Of TKey, c請求_利用者情報)) As Boolean

        ' Both cloud code parts are left-padded to four digits, so "12" and "345" give "00120345";
        ' the same value is used as the subject prefix and as UserKey.
        Dim formid = String.Format("{0}{1}", PropDB.FC_クラウドコード1.PadLeft(4, "0"c), PropDB.FC_クラウドコード2.PadLeft(4, "0"c))
        Dim 対象年月 = c印刷_利用提供票_別表.一括印刷_対象年月_YMD.ToString("yyMM")
        Dim errors As New Dictionary(Of String, String)
        Dim paramList As New List(Of FcFaxProvider.FaxSendParameter)

        Try
            For Each 事業所番号 In 送信先事業所番号リスト
                Dim no = 事業所番号
                ' Office numbers are compared with the selector per key, so this works for both
                ' 提供票 group keys and 実績報告 user keys.
                Dim entries = pageIndexesByKey.Where(Function(p) get事業所番号(p.Key) = no).ToList()
                ' An office selected in the dialog with no pages is skipped, so no empty fax is
                ' sent.
                If entries.Count = 0 Then Continue For

                Dim pages As New List(Of Integer)
                Dim 送信票Indexes As Integer() = Nothing
                ' Cover pages go first when they exist; a Nothing map or a missing office simply
                ' means no cover.
                If 送信票PageIndexesBy事業所番号 IsNot Nothing AndAlso 送信票PageIndexesBy事業所番号.TryGetValue(no, 送信票Indexes) Then
                    pages.AddRange(送信票Indexes)
                End If
                ' Content pages follow in the order of the entries.
                pages.AddRange(entries.SelectMany(Function(p) p.Value))

                Dim 事業所 = get事業所情報(entries(0).Key)
                ' Counts distinct user FKs, so a user with several entries, such as a 本表 and a 別表,
                ' counts once.
                Dim 利用者数 = entries.Select(Function(p) get請求利用者情報(p.Key).FK_利用者).Distinct().Count()

                Dim param As New FcFaxProvider.FaxSendParameter
                ' Added to paramList before the PDF is exported, so the Finally block deletes the
                ' temp file even if a later step throws.
                paramList.Add(param)
                ' An empty lot name drops the prefix; lot "L1", kind "提" and office "123" give
                ' "L1_提_123.pdf".
                Dim fileName = EscapeInvalidFileNameChars(String.Format("{0}{1}_{2}.pdf", If(String.IsNullOrEmpty(lotName), "", lotName & "_"), FAX種別, no))
                param.AddFile(FcReports.c印刷関連.ExportPagesToTempPdfFile(doc, pages.ToArray), fileName, pages.Count)
                param.FaxNumbers = {事業所.FAX}
                ' Fields joined by "|": cloud code, fax kind, target month as yyMM, office PK and
                ' user count.
                param.Subject = String.Format("{0}|{1}|{2}|{3}|{4}", formid, FAX種別, 対象年月, 事業所.PK_サービス事業者, 利用者数)
                param.UserKey = formid
                param.HeaderText = "@d@ @t@  To: @T@  p.@p@"
                param.RetryCount = 3
                param.ResultMailAddress = ""

                ' Failures are recorded and the loop continues, so one office's error does not
                ' stop the others.
                Dim result = CreateFaximoProvider().SendFax(param)
                ' All error entries for the office are joined into one line as "code：message"
                ' pairs separated by spaces.
                If Not result.Success Then
                    errors.Add(no, String.Join(" ", result.Erros.Select(Function(err) err.Key & "：" & err.Value)))
                End If
            Next
        Finally
            ' Temp PDF files are removed whether sending succeeded, failed or threw.
            For Each param In paramList
                param.DeleteFiles()
            Next
        End Try

        ' Errors are shown once for all offices; any failure makes the result False, which the
        ' dialog callbacks turn into e.Cancel.
        If errors.Count > 0 Then
            ShowFaxSendError(errors)
            Return False
        End If
        Return True

    End Function

    ''' <summary>
    ''' An OK-only message; it goes through the overridable overload.
    ''' </summary>
    Protected Function ShowMessage(ByVal message As String) As MsgBoxResult
        Return Me.ShowMessage(message, MsgBoxStyle.OkOnly)
    End Function

    ''' <summary>
    ''' 必要に応じてメッセージを表示します。
    ''' </summary>
    ''' <param name="message">メッセージに表示する内容。</param>
    ''' <param name="Buttons">表示するボタンを示す MsgBoxStyle 定数。</param>
    ''' <remarks>テストコードからの呼び出しでNullReferenceExceptionが発生する(Runオブジェクトを参照するため)問題を避けるため、
    ''' テストコードからオーバーライドできるのようにスコープをProtectedに変更。</remarks>
    Protected Overridable Function ShowMessage( _
            ByVal message As String, _
            ByVal Buttons As MsgBoxStyle) As MsgBoxResult

        ' Every message in this class ends here, so overriding this one method covers them all.
        Return MsgBox(message, Buttons)

    End Function

    ''' <summary>
    ''' Lists each failed office as "office number：errors" on its own line, under one heading
    ''' message.
    ''' </summary>
    Private Sub ShowFaxSendError(ByVal errors As Dictionary(Of String, String))

        Dim msgBuilder As New System.Text.StringBuilder

        ' The leading blank line puts the first office on the line after the heading text.
        msgBuilder.AppendLine()

        For Each info In errors

            msgBuilder.AppendFormat("{0}：{1}", info.Key, info.Value)
            msgBuilder.AppendLine()

        Next

        ShowMessage("FAX送信でエラーが発生しました。" & msgBuilder.ToString())

    End Sub

#End Region

#Region "Private functions"

    ''' <summary>
    ''' Copies the A3 and A4 portrait and landscape offsets from mCashManager.m初期値情報, plus the copy
    ''' count, the trial-mode flag and the client form as parent.
    ''' </summary>
    Private Function Get印刷設定ForActiveReports() As FcReports.c印刷関連_定義

        Dim result As New FcReports.c印刷関連_定義

        result.印刷_A3たて_左位置 = mCashManager.m初期値情報.印刷_A3たて_左位置
        result.印刷_A3たて_上位置 = mCashManager.m初期値情報.印刷_A3たて_上位置
        result.印刷_A3よこ_左位置 = mCashManager.m初期値情報.印刷_A3よこ_左位置
        result.印刷_A3よこ_上位置 = mCashManager.m初期値情報.印刷_A3よこ_上位置

        result.印刷_A4たて_左位置 = mCashManager.m初期値情報.印刷_A4たて_左位置
        result.印刷_A4たて_上位置 = mCashManager.m初期値情報.印刷_A4たて_上位置
        result.印刷_A4よこ_左位置 = mCashManager.m初期値情報.印刷_A4よこ_左位置
        result.印刷_A4よこ_上位置 = mCashManager.m初期値情報.印刷_A4よこ_上位置

        result.印刷_部数 = PropRes.DlgPrintBusu
        result.印刷_Is体験版 = fc.Is体験版モード
        result.印刷_親Form = TelmeVik.Run.クライアントForm

        Return result

    End Function

    ''' <summary>
    ''' 挿入位置以降のページインデックスを挿入したページ数だけずらします。
    ''' </summary>
    ''' <param name="insertIndex">ページを挿入した位置。</param>
    ''' <param name="insertCount">挿入したページ数。</param>
    ''' <param name="pageIndexesByGroupKey">キーごとのページインデックス。</param>
    ''' <param name="pageIndexesByFileName">ファイル名ごとのページインデックス。</param>
    Private Shared Sub SlidePageIndexes(Of T)(ByVal insertIndex As Integer, _
                                              ByVal insertCount As Integer, _
                                              ByVal pageIndexesByGroupKey As PairList(Of T, Integer()), _
                                              ByVal pageIndexesByFileName As List(Of KeyValuePair(Of String, Integer())))

        ' A zero count changes nothing, so the loops are skipped.
        If insertCount = 0 Then Return

        ' Writes into the arrays in place, so every holder of the same array sees the new indexes.
        ' Example: insertIndex 5, count 2 turns [3,5,6] into [3,7,8].
        For Each it In pageIndexesByGroupKey
            Dim indexes = it.Value
            For i As Integer = 0 To indexes.Length - 1
                If indexes(i) >= insertIndex Then
                    indexes(i) += insertCount
                End If
            Next
        Next

        ' The file lists get the same shift so exported PDFs still point to the right pages after
        ' covers are inserted.
        For Each it In pageIndexesByFileName
            Dim indexes = it.Value
            For i As Integer = 0 To indexes.Length - 1
                If indexes(i) >= insertIndex Then
                    indexes(i) += insertCount
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Replaces every character from Path.GetInvalidFileNameChars with '-', so a name like "A/B"
    ''' becomes "A-B".
    ''' </summary>
    Private Shared Function EscapeInvalidFileNameChars(ByVal s As String) As String

        Dim result = s
        For Each c As Char In System.IO.Path.GetInvalidFileNameChars
            result = result.Replace(c, "-"c)
        Next

        Return result

    End Function

#End Region

End Class
