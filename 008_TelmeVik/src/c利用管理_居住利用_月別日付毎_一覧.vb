''' <summary>
''' Builds a month view of paid-service charges per day: one row per day showing how many residents
''' were charged, the item count, the amount and one column per charge code, with a totals grid and
''' CSV export. Opening the screen or changing the month combo runs MakeDataAll, which caches every
''' resident's day-unit and ad-hoc charge records for each day into m日別リスト. MakeSelectedData then
''' keeps only the records whose charge codes are displayed and whose resident passes Check実績, and
''' feeds them to DispData. DispData's tables are bound to three grids, and CtlData sizes those
''' grids. MakeDataAll must run before MakeSelectedData, because the service-type button reruns only
''' the filtering step on the existing day list.
''' </summary>
Public Class c利用管理_居住利用_月別日付毎_一覧
    Inherits c画面_基本_XXリストなし
    ''' <summary>
    ''' Read once when the instance is created. It selects between two paths: a schedule and rent
    ''' lookup per resident versus none, detailed record checks in Check実績, the count column label,
    ''' and the CSV title and file name.
    ''' </summary>
    Private mIs全エディション_ただし高齢者住宅版を除く As Boolean = fc.Isサービス提供モード


    ''' <summary>
    ''' Created together with this instance. The constructor hands it to Run before any control on
    ''' it is set up.
    ''' </summary>
    Dim WithEvents クライアントForm As New f利用管理_居住利用_月毎_一覧

    ''' <summary>
    ''' No base data object backs this list. Its rows come only from the caches built in
    ''' MakeDataAll.
    ''' </summary>
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function

    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As TelmeVik.en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean

    End Function

    Public Sub New()
        ' Registers the form with Run and marks its load as complete before initControls
        ' configures it.
        Run.クライアントForm = クライアントForm : Run.クライアントFormLoadCompeted = True
        initControls()
    End Sub


#Region "Load Form"

    Private Sub initControls()

        With クライアントForm
            ' Tooltips stay on only for the header grid, because ClearGrid puts the per-service
            ' unit-price tooltips on that grid's header cells.
            .pnlSort.Visible = False : .pnlSort.Enabled = False
            クライアントForm.MyGridDet.ShowCellToolTips = False
            クライアントForm.MyGridSum.ShowCellToolTips = False
            クライアントForm.MyGridHeader.ShowCellToolTips = True
            .lblタイトル全利用者.Location = New Point(.My日付表示パネル1.Left + 180, .My日付表示パネル1.Top + 20)


            ' Picks the base date from the shared selection first, then from the resident list
            ' option month, then today, falling back whenever the previous source holds a null
            ' date.
            Dim datBase As Date = mFirstCare_共通情報.Selected付帯サービス_基準年月日
            If mAdo.isNullDate(datBase) Then
                datBase = m利用者リスト.RiyosyaListOptionNengetu
                If mAdo.isNullDate(datBase) Then datBase = fc.d日付関係.当日()
            End If
            ' When the chosen date is in the current month, today's date replaces it. For example,
            ' the first of this month becomes today's date, while a date in any other month is
            ' kept as it is.
            If fc.d日付関係.西暦YM_Int(datBase) = fc.d日付関係.西暦YM_Int(fc.d日付関係.当日) Then
                datBase = fc.d日付関係.当日
            End If
            m基準年月 = datBase

            .My日付表示パネル1._My表示パターン = My日付表示パネル.en日付表示パネル_表示パターン.年月
            ' The combo is filled and preselected using the year-month integer.
            ' クライアントForm_Myプログラム開始 later reads that selected item.
            c統計情報.MakeCombo基準年月(.cmb基準年月, fc.d日付関係.西暦YM_Int(m基準年月))

            クライアントForm.MyGridDet._IsShortRow = True

            ' Handlers are attached here rather than through Handles. A month change rebuilds
            ' everything, while a service-type click only refilters.
            AddHandler .cmb基準年月.SelectedIndexChanged, AddressOf クライアントForm_cmb基準年月Click
            AddHandler .MyGridDet.Scroll, AddressOf クライアントForm_MyGridDetScroll
            AddHandler .MyGridSum.Scroll, AddressOf クライアントForm_MyGridSumScroll
            AddHandler .btnデータCSV出力.Click, AddressOf クライアントForm_btnデータCSV出力Click

            AddHandler .Myサービス種類ボタン1.btnサービス種類Click, AddressOf クライアントForm_btnサービス種類Click
            If fc.Is居住モード OrElse fc.Is小規模多機能版_認証済み Then
                .Myサービス種類ボタン1.Visible = False
            Else
                'ボタン実績DB_データにより色変えは必要ない
            End If

            ' Both column lists are still empty at this point. DispData is needed anyway because
            ' ClearGrid reads its column-name constants, so the grid starts with only the fixed
            ' columns.
            DispData = New cデータ_月別日付毎一覧_グリッド表示用(mカラム_有料サービス_リスト)

            ClearGrid()
        End With
    End Sub

    ''' <summary>
    ''' Reruns only the filtering and display step. The day list from the last MakeDataAll is
    ''' reused, so no per-resident cache is rebuilt.
    ''' </summary>
    Private Sub クライアントForm_btnサービス種類Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MakeSelectedData()
    End Sub

    Private Sub クライアントForm_cmb基準年月Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The combo's items must be cComboData whose 内部キー converts to a Date. CDate throws
        ' otherwise.
        Dim sortField As cComboData = CType(sender, ComboBox).SelectedItem

        m基準年月 = CDate(sortField.内部キー)

        ' The shared selected date is overwritten only when its year-month differs, so a day
        ' already stored within the same month is kept.
        If fc.d日付関係.西暦YM_Int(mFirstCare_共通情報.Selected付帯サービス_基準年月日) <> fc.d日付関係.西暦YM_Int(m基準年月) Then
            mFirstCare_共通情報.Selected付帯サービス_基準年月日 = m基準年月
        End If

        ' The order matters: MakeSelectedData walks m日別リスト, which MakeDataAll has just rebuilt for
        ' the new month.
        MakeDataAll()
        MakeSelectedData()
        クライアントForm.My日付表示パネル1._My日付 = m基準年月
    End Sub

#Region "●カラムデータ"
    ''' <summary>
    ''' 全サービスのカラムリスト
    ''' </summary>
    ''' <remarks></remarks>
    Dim mカラム_有料サービス_リスト As New List(Of cデータ_登録_有料サービス) '有料サービスのカラムデータ
    ''' <summary>
    ''' The subset of services shown as columns, rebuilt by makeServiceList_表示のみ on each
    ''' MakeSelectedData. ClearGrid and the CSV export both use this list.
    ''' </summary>
    Private mカラム_有料サービス_表示用 As New List(Of cデータ_登録_有料サービス)

    ''' <summary>
    ''' Default grid sizes. CtlData resets the grids to these values on every call because its later
    ''' adjustments are relative.
    ''' </summary>
    Private Const mHeightDet As Integer = 422
    Private Const mWidthDet As Integer = 947
    Private Const mHeightSum As Integer = 54
    Private Const mWidthSum As Integer = 947
    ''' <summary>
    ''' Amount taken off or added to grid sizes to make room for a scrollbar.
    ''' </summary>
    Private Const ScrollLength As Integer = 17

    Private DispData As cデータ_月別日付毎一覧_グリッド表示用
    Private m基準年月 As Date
    Private m全利用者_居住利用リスト As List(Of c一覧表示_データクラス)
    ''' <summary>
    ''' One entry per day of the base month. Each entry holds one 利用者別リスト per valid resident.
    ''' </summary>
    Private m日別リスト As New cデータ_月別日付毎一覧.日別リスト

    ''' <summary>
    ''' Returns every registered service whose billing unit is ad-hoc or day-unit, regardless of
    ''' service type. All ad-hoc services come first, then all day-unit services, each group in
    ''' SortedList order. Services with any other billing unit are dropped.
    ''' </summary>
    Private Function makeServiceList_All() As List(Of cデータ_登録_有料サービス)
        Dim 年月 As Date = m基準年月

        ' Called before SortedList reads the registered services, so the list reflects the current
        ' cache.
        cデータ_登録_有料サービス.CreateCash(False)

        Dim rtnList As New List(Of cデータ_登録_有料サービス)

        Dim 日単位のサービスリスト As New List(Of cデータ_登録_有料サービス)

        Dim 随時でのサービスリスト As New List(Of cデータ_登録_有料サービス)

        Dim 選択条件 As cデータ_登録_有料サービス.enサービス種類による絞込み = _
            cデータ_登録_有料サービス.enサービス種類による絞込み.全てが対象


        '選択済みのサービス以外は本来なし。ある不具合への対応として、選択済みのサービス以外を表示するようにした。
        For Each serv日付情報_居住 As cデータ_登録_有料サービス In cデータ_登録_有料サービス.SortedList(選択条件, False)

            If serv日付情報_居住._p課金単位 = cデータ_登録_有料サービス.en課金単位.日単位 Then
                日単位のサービスリスト.Add(serv日付情報_居住)
            ElseIf serv日付情報_居住._p課金単位 = cデータ_登録_有料サービス.en課金単位.随時 Then
                随時でのサービスリスト.Add(serv日付情報_居住)
            End If

        Next
        rtnList.AddRange(随時でのサービスリスト)
        rtnList.AddRange(日単位のサービスリスト)

        Return rtnList
    End Function
    ''' <summary>
    ''' Returns the services to show as columns. The mode narrows the type filter. Outside 居住 mode,
    ''' the service type selected on the button narrows the list further. Day-unit and ad-hoc
    ''' services are kept in one list in SortedList order, not grouped as in makeServiceList_All.
    ''' </summary>
    Private Function makeServiceList_表示のみ() As List(Of cデータ_登録_有料サービス)
        Dim 年月 As Date = m基準年月

        cデータ_登録_有料サービス.CreateCash(False)

        Dim rtnList As New List(Of cデータ_登録_有料サービス)
        Dim 日単位のサービスリスト As New List(Of cデータ_登録_有料サービス)

        Dim 選択条件 As cデータ_登録_有料サービス.enサービス種類による絞込み = _
            cデータ_登録_有料サービス.enサービス種類による絞込み.全てが対象
        ' 居住 mode is tested first, so its filter wins when both mode flags are true.
        If fc.Is居住モード Then
            選択条件 = cデータ_登録_有料サービス.enサービス種類による絞込み.無指定と高齢者住宅
        ElseIf fc.Isサービス提供モード Then
            選択条件 = cデータ_登録_有料サービス.enサービス種類による絞込み.無指定と介護保険サービス種類
        End If
        For Each serv日付情報_居住 As cデータ_登録_有料サービス In cデータ_登録_有料サービス.SortedList(選択条件, False)
            If fc.Is居住モード Then

            Else
                '居住モードではないので、画面のサービスタグによるサービス種類で表示をチェック
                If クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類 = 0 Then
                    '全てが対象
                ElseIf fc.ToInt(serv日付情報_居住.対象_サービス種類, False) = クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類 Then
                    '１サービス単位の表示。
                Else
                    Continue For
                End If
            End If
            If serv日付情報_居住._p課金単位 = cデータ_登録_有料サービス.en課金単位.日単位 OrElse serv日付情報_居住._p課金単位 = cデータ_登録_有料サービス.en課金単位.随時 Then
                日単位のサービスリスト.Add(serv日付情報_居住)
            End If
        Next
        rtnList.AddRange(日単位のサービスリスト)

        Return rtnList
    End Function

    ''' <summary>
    ''' Rebuilds m日別リスト for the month of m基準年月. For each day and each cached resident, it collects
    ''' the cached 居住利用 records for every charge code in mカラム_有料サービス_リスト. This uses the full service
    ''' list, so a later type filter needs no rebuild.
    ''' </summary>
    Private Sub MakeDataAll()
        Dim 年月 As Date = m基準年月
        '一覧に表示するの全てのスケジュールキャッシュを作成
        Dim schDataCashMonth As New cデータ_利用者_スケジュール情報(年月, fc.d日付関係.月末(年月), 0, False)


        mカラム_有料サービス_リスト = makeServiceList_All()
        DispData = New cデータ_月別日付毎一覧_グリッド表示用(mカラム_有料サービス_リスト)

        ' Loads the per-month 居住利用 cache that the rent and per-day key lookups below search.
        cデータ_居住利用.CreateCashList_居住利用一覧用リスト(fc.d日付関係.西暦YM_Int(年月))


        Dim day, maxDay As Integer
        Dim minDay As Integer = 1
        ' For a base date on day 1 of a 31-day month, adding a month and subtracting a day lands
        ' on the 31st, so maxDay is 31.
        maxDay = m基準年月.AddMonths(1).AddDays(-1).Day

        m日別リスト = New cデータ_月別日付毎一覧.日別リスト

        For day = minDay To maxDay
            Dim temp As New cデータ_月別日付毎一覧.利用者一覧

            ' The resident list is walked once per day. The schedule and rent checks therefore
            ' repeat for each day, and a resident who fails them is absent from every day.
            For Each aRiyosya As cCashRiyosya In mCashManager.mRiyosya
                '居宅利用の場合
                Dim 実績データフィルタ用 As New List(Of cデータ_居住利用)

                If aRiyosya Is Nothing Then Continue For
                ' Residents that are null or not valid are skipped entirely.
                If aRiyosya.IsYuko = False Then Continue For

                'Ｈ２４．２の改正 ユニットでの料金計算を行う必要が出てくる
                'ただし、利用者ユニットが決まっていない時は、リストに表示だけして、金額計算等は行わない、
                'では、この利用者ユニットは、どこで決定するか？
                '居宅の請求では、サービス提供データベースを読み込みし、ユニット決定のコード表を作成して利用する
                'しかし、この方法では、中途月の利用対象者は、漏らしてしまう。
                'そこで、スケジュール管理一覧から求めて利用することとする。

                Dim sch_data_for_yuko_by_month As cデータ_利用者_スケジュール情報.cスケジュール情報 = Nothing

                ' In this mode no floor or room is required: an empty schedule object passes both
                ' checks below.
                If mIs全エディション_ただし高齢者住宅版を除く Then
                    sch_data_for_yuko_by_month = New cデータ_利用者_スケジュール情報.cスケジュール情報()
                Else
                    Dim day1 As Integer
                    Dim sch_found As cデータ_利用者_スケジュール情報.cスケジュール情報 = Nothing
                    For day1 = minDay To maxDay
                        ' Scans the month day by day and stops at the first schedule with a
                        ' non-empty floor. If no day has one, the variable keeps the last schedule
                        ' found in the month, or Nothing when there is none.
                        sch_found = schDataCashMonth.Find利用者(aRiyosya.PK_Key, fc.d日付関係.西暦YM_Int2Date日指定(fc.d日付関係.西暦YM_Int(年月), day1), False, False)
                        If sch_found IsNot Nothing Then
                            sch_data_for_yuko_by_month = sch_found
                            If "" <> sch_data_for_yuko_by_month.フロア情報 Then
                                Exit For
                            End If
                        End If
                    Next

                    ' Residents with no schedule in the month, or whose chosen schedule has an
                    ' empty room name, are left out of the list.
                    If sch_data_for_yuko_by_month Is Nothing Then Continue For
                    If "" = sch_data_for_yuko_by_month.部屋名称 Then Continue For
                End If

                '1ヶ月の家賃　の取り出し　食費と共益費のみ取り出す
                '1ヶ月の家賃は、その月の毎日の家賃を合算したもの。その月の毎日の家賃は課金コード別にキャッシュしてある。
                Dim tanka_from_riyou_for_yuko As Integer = 0
                If mIs全エディション_ただし高齢者住宅版を除く Then
                Else
                    ' A monthly rent record keyed by resident and month must exist in the cache.
                    ' Without one, the resident is skipped for this day.
                    Dim data居住利用_家賃 As cCashData = cデータ_居住利用.CashList_居住利用一覧用リスト.Find(cデータ_登録_有料サービス.Make家賃キー(aRiyosya.PK_Key, 年月))
                    If data居住利用_家賃 Is Nothing Then Continue For
                    tanka_from_riyou_for_yuko = mAdo.Null2Int(CType(data居住利用_家賃.mData, cデータ_居住利用).単価)
                End If

                '毎日の家賃
                For Each aService As cデータ_登録_有料サービス In mカラム_有料サービス_リスト
                    ' The key is resident key, date, and charge code joined by underscores. The
                    ' date part is the first ten characters of the date's text with slashes turned
                    ' into hyphens, so text beginning yyyy/MM/dd becomes yyyy-MM-dd.
                    Dim key As String = aRiyosya.PK_Key & "_" & Replace(fc.d日付関係.西暦YM_Int2Date日指定(fc.d日付関係.西暦YM_Int(年月), day).ToString.Substring(0, 10), "/", "-") & "_" & aService.課金コード
                    Dim result As cCashData = cデータ_居住利用.CashList_居住利用一覧用リスト.Find(key)
                    If result Is Nothing = False Then
                        ' Only day-unit and ad-hoc records are kept. Each is given the month
                        ' schedule cache through Set月単位の日割り情報 before it is collected.
                        If CType(result.mData, cデータ_居住利用)._p課金単位 = cデータ_居住利用.en課金単位.日単位 _
                            OrElse CType(result.mData, cデータ_居住利用)._p課金単位 = cデータ_居住利用.en課金単位.随時 Then

                            CType(result.mData, cデータ_居住利用).Set月単位の日割り情報(schDataCashMonth)
                            実績データフィルタ用.Add(CType(result.mData, cデータ_居住利用))
                        End If
                    End If
                Next

                ' Day numbers start at 1, so day 1 maps to m基準年月 itself.
                Dim aData As New cデータ_月別日付毎一覧.利用者別リスト(実績データフィルタ用, m基準年月.AddDays(day - 1), aRiyosya.PK_Key)

                ' A resident is added even when no record matched. Check実績 later rejects an empty
                ' list.
                temp.Add(aData)
            Next
            m日別リスト.Add(temp)
        Next

    End Sub

    ''' <summary>
    ''' Turns m日別リスト into display rows. For each day, it keeps each resident's records whose charge
    ''' code is among the displayed columns, and counts the residents that pass Check実績. It then
    ''' rebuilds the grid columns, binds the tables and sizes the grids.
    ''' </summary>
    Private Sub MakeSelectedData()
        Dim 年月 As Date = m基準年月

        'サービス項目が選択されたときに選択されたサービスのカラムを表示する
        mカラム_有料サービス_表示用 = makeServiceList_表示のみ()

        ClearGrid()
        ' Refreshes the month's 居住利用 cache. The records held in m日別リスト came from the earlier
        ' MakeDataAll.
        cデータ_居住利用.CreateCashList_居住利用一覧用リスト(fc.d日付関係.西暦YM_Int(年月))
        DispData = New cデータ_月別日付毎一覧_グリッド表示用(mカラム_有料サービス_表示用)

        ' The day index here starts at 0, so row dates are m基準年月.AddDays(day). This matches day +
        ' 1 in MakeDataAll.
        For day As Integer = 0 To m日別リスト.日別一覧.Count - 1
            Dim cnt利用者数 As Integer = 0
            Dim aData As New List(Of cデータ_居住利用)
            '月毎
            For Each aicd As cデータ_月別日付毎一覧.利用者別リスト In m日別リスト.日別一覧(day).hg

                Dim data居住利用 = aicd.利用者別データ
                Dim 日付 = aicd.日付
                Dim 利用者コード = aicd.PK_KEY
                Dim builder As New List(Of cデータ_居住利用)

                '毎日の家賃
                For Each aData1 As cデータ_居住利用 In data居住利用
                    ' Exit For stops after the first matching column, so a record is added at most
                    ' once even if a charge code were listed twice.
                    For Each aSvc As cデータ_登録_有料サービス In mカラム_有料サービス_表示用
                        Dim 課金コード As String = aSvc.課金コード
                        If aData1.課金コード = 課金コード Then
                            builder.Add(aData1)
                            Exit For
                        End If
                    Next
                Next
                '各利用者実績データからのデータの取り込み
                If Check実績(利用者コード, 日付, builder) Then
                    cnt利用者数 = cnt利用者数 + 1
                    aData.AddRange(builder)
                End If
            Next

            ' Days where no resident passed produce no row in DispData.
            If aData.Count > 0 Then
                DispData.Set行データ(m基準年月.AddDays(day), cnt利用者数, aData)
            End If
        Next

        ' The header grid gets a clone with the same columns but no rows, so it shows only
        ' headings. The sum grid binds to the totals table.
        Dim dTable As DataTable = DispData.GetMeisaiTable
        クライアントForm.MyGridDet.DataSource = dTable
        クライアントForm.MyGridHeader.DataSource = dTable.Clone
        クライアントForm.MyGridSum.DataSource = DispData.GetGoukeiTable()

        ' Must run after binding, because it reads the detail grid's row count and column widths.
        CtlData(dTable)
        クライアントForm.MyGridDet.Focus()
        クライアントForm.MyGridDet.CurrentCell = Nothing
    End Sub
#End Region
    ''' <summary>
    ''' Returns False for an empty list and True when no service type is selected. Outside the
    ''' edition flag's path it always returns True. On that path it checks the resident's
    ''' actual-service records for the day against the selected type.
    ''' </summary>
    Private Function Check実績(ByVal _利用者コード As String, ByVal _日付 As Date, ByVal _list As List(Of cデータ_居住利用)) As Boolean

        If _list.Count = 0 Then Return False
        If 0 = クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類 Then Return True

        Dim サービス種類 As Integer = 0

        ' Stays 0 outside the 小規模多機能 edition. In that edition it carries the selected type into
        ' the sub-type match further down.
        If fc.Is小規模多機能版_認証済み Then
            サービス種類 = クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類
        End If

        Const cstサービス数 As Integer = 100
        ' Upper bound 100 gives 101 slots indexed by service type number. Each slot collects the
        ' service names found for that type.
        Dim arrSvcNameKasan(cstサービス数) As String

        If mIs全エディション_ただし高齢者住宅版を除く Then

            Dim cntSvc As Integer = 0
            ' Type 17 has its own path. It looks for rows whose period spans the whole day and
            ' returns True at the first passing row that is 福祉用具, else False. The medical query
            ' below is never reached on this path.
            If クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類 = 17 Then
                For Each aDataSet As cAdo In New SelectAll( _
                    "T_実績管理_居宅_月間", _
                    String.Format("[サービス開始日時] <= '{0}' And '{1}' <= [サービス終了日時] AND FK_利用者 = '{2}'", _日付, _日付.ToString("yyyy/MM/dd 23:59:59"), Replace(_利用者コード, "'", "''")), _
                    "", fc.AdoObj_Seq)

                    Dim radio符号Int As Integer
                    Dim fk_サービス事業所 As String
                    Dim serv終了日 As Date
                    Dim serv開始日 As Date

                    radio符号Int = fc.ToInt(aDataSet.GetString("対象_サービス種類"), False)

                    serv開始日 = aDataSet.GetDate("サービス開始日時")
                    serv終了日 = aDataSet.GetDate("サービス終了日時")   'フィールド名称は、サービス終了日時だが、翌月になっている場合があるため、午前0時に変換したもの
                    'FK_サービス事業所を取得
                    fk_サービス事業所 = aDataSet.GetString("FK_サービス事業所")

                    '自社の場合、売上に入っていればチェック
                    If fk_サービス事業所 <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(radio符号Int) Then
                        Continue For
                    End If

                    Dim ccd As New c月間DB_データ

                    ccd.LoadData_Ado(aDataSet, en.プランまたは実績.実績)


                    ' Each edition accepts only its listed service type numbers, plus 99.
                    If fc.Is複合型サービス版_認証済み Then
                        If ccd.Intサービス種類 <> 77 AndAlso ccd.Intサービス種類 <> 99 Then Continue For

                    ElseIf fc.Is小規模多機能版_認証済み Then
                        If ccd.Intサービス種類 <> 73 AndAlso ccd.Intサービス種類 <> 75 AndAlso ccd.Intサービス種類 <> 99 Then Continue For
                    End If

                    If ccd.Is地域密着型_7X_初期加算行 Then
                        Continue For
                    End If

                    If ccd.Is地域密着型_7X_減算独立行 Then
                        Continue For
                    End If

                    If ccd.Is福祉用具 Then
                        Return True
                    End If
                Next

                Return False


            Else
                ' For every other selected type, only rows that start within the day, from
                ' midnight to 23:59:59, are read.
                For Each aDataSet As cAdo In New SelectAll( _
                        "T_実績管理_居宅_月間", _
                        String.Format("[サービス開始日時] Between '{0}' And '{1}' AND FK_利用者 = '{2}'", _日付, _日付.ToString("yyyy/MM/dd 23:59:59"), Replace(_利用者コード, "'", "''")), _
                        "", fc.AdoObj_Seq)

                    Dim radio符号Int As Integer
                    Dim fk_サービス事業所 As String
                    Dim serv終了日 As Date
                    Dim serv開始日 As Date

                    radio符号Int = fc.ToInt(aDataSet.GetString("対象_サービス種類"), False)

                    serv開始日 = aDataSet.GetDate("サービス開始日時")
                    serv終了日 = aDataSet.GetDate("サービス終了日時")   'フィールド名称は、サービス終了日時だが、翌月になっている場合があるため、午前0時に変換したもの
                    'FK_サービス事業所を取得
                    fk_サービス事業所 = aDataSet.GetString("FK_サービス事業所")

                    '自社の場合、売上に入っていればチェック
                    If fk_サービス事業所 <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(radio符号Int) Then
                        Continue For
                    End If

                    Dim ccd As New c月間DB_データ

                    ccd.LoadData_Ado(aDataSet, en.プランまたは実績.実績)


                    If fc.Is複合型サービス版_認証済み Then
                        If ccd.Intサービス種類 <> 77 AndAlso ccd.Intサービス種類 <> 99 Then Continue For

                    ElseIf fc.Is小規模多機能版_認証済み Then
                        If ccd.Intサービス種類 <> 73 AndAlso ccd.Intサービス種類 <> 75 AndAlso ccd.Intサービス種類 <> 99 Then Continue For
                    End If

                    If ccd.Is地域密着型_7X_初期加算行 Then
                        Continue For
                    End If

                    If ccd.Is地域密着型_7X_減算独立行 Then
                        Continue For
                    End If

                    Dim radioStr As String

                    ' Only list items for the same resident whose day number equals the row's
                    ' start day count. Each such item adds to cntSvc.
                    For Each aData1 In _list
                        If aData1.FK_利用者 = ccd.FK_利用者 AndAlso aData1.日付 = ccd.サービス開始日時.Day Then
                            '居宅判定
                            If fc.Is小規模多機能版_認証済み Then
                                'サービス種類項目追加 全サービス
                                If 0 = サービス種類 Then '全サービス
                                ElseIf 11 = サービス種類 AndAlso 2 = fc.ToInt(ccd.対象_7X_小規模多機能_サービス種別, False) Then    '居宅
                                ElseIf 13 = サービス種類 AndAlso 6 = fc.ToInt(ccd.対象_7X_小規模多機能_サービス種別, False) Then    '短期
                                ElseIf 15 = サービス種類 AndAlso 1 = fc.ToInt(ccd.対象_7X_小規模多機能_サービス種別, False) Then    '通い
                                ElseIf 21 = サービス種類 AndAlso 3 = fc.ToInt(ccd.対象_7X_小規模多機能_サービス種別, False) Then    '宿泊
                                Else : Continue For
                                End If

                                cntSvc = cntSvc + 1
                                radioStr = ""
                            Else
                                cntSvc = cntSvc + 1
                                ' Outside the 小規模多機能 edition, the row's service name is appended
                                ' under its type index for the type match after the loops.
                                arrSvcNameKasan(ccd.Intサービス種類) = arrSvcNameKasan(ccd.Intサービス種類) & ccd.サービスコード名称 & ","
                            End If
                        End If
                    Next
                Next
            End If


            ' Medical visit records starting within the day are added under type index 13. 情報提供
            ' and ターミナルケア rows are skipped.
            For Each aDataSet As cAdo In New SelectAll(c医療_月間DB_データ._TBL名(en.プランまたは実績.実績), _
                 mTBL.サービス開始日時Between(_日付, CDate(fc.d日付関係.西暦YMD(_日付) & " 23:59:59")) & String.Format(" AND FK_利用者 = '{0}' ", Replace(_利用者コード, "'", "''")), _
                    "", fc.AdoObj_Seq)

                Dim cccd As New c医療_月間DB_データ
                cccd.LoadData_Ado(aDataSet)
                If cccd._療養費区分 = c医療_月間DB_データ.en療養費区分.情報提供療養費 Then Continue For
                If cccd._療養費区分 = c医療_月間DB_データ.en療養費区分.ターミナルケア療養費 Then Continue For

                For Each aData1 In _list
                    cntSvc = cntSvc + 1
                    arrSvcNameKasan(13) = arrSvcNameKasan(13) & "(医療訪問看護)" & ","
                Next
            Next

            ' In the 小規模多機能 edition, any counted match passes. In 居住 mode everything passes.
            ' Otherwise some type slot with names must map, through Get予防To居宅_サービス種類, to the
            ' selected type.
            If fc.Is小規模多機能版_認証済み Then
                If cntSvc = 0 Then
                    Return False

                End If
            Else
                If fc.Is居住モード Then
                Else
                    Dim FLG As Boolean = False
                    ' Index 0 is never checked.
                    For intIdx As Integer = 1 To arrSvcNameKasan.Length - 1
                        If "" <> arrSvcNameKasan(intIdx) Then
                            If c請求_基本.Get予防To居宅_サービス種類(intIdx) = クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類 Then
                                FLG = True
                            End If
                        End If
                    Next

                    If FLG Then

                    Else
                        Return False
                    End If
                End If
            End If
        End If

        Return True
    End Function
    ''' <summary>
    ''' Clears the bindings and columns of all three grids, then rebuilds them. The fixed columns
    ''' are 月日, the count column, 件数 (not added to the sum grid) and 金額, followed by one column per
    ''' displayed service. Each service column's name and bound property are its charge code.
    ''' </summary>
    Private Sub ClearGrid()
        Dim lblCountName As String = ""
        If mIs全エディション_ただし高齢者住宅版を除く Then
            lblCountName = DispData.CstClmName_利用者数
        Else
            lblCountName = DispData.CstClmName_居住者_住宅版
        End If

        With クライアントForm
            .MyGridDet.DataSource = Nothing
            .MyGridHeader.DataSource = Nothing
            .MyGridSum.DataSource = Nothing
            .MyGridDet.Columns.Clear()
            .MyGridHeader.Columns.Clear()
            .MyGridSum.Columns.Clear()

            MakeGridColumn(New MyDateColumns, .MyGridDet, DispData.CstClmName_月日, DataGridViewContentAlignment.MiddleCenter)
            MakeGridColumn(New DataGridViewTextBoxColumn, .MyGridHeader, DispData.CstClmName_月日, DataGridViewContentAlignment.MiddleCenter)
            MakeGridColumn(New DataGridViewTextBoxColumn, .MyGridSum, DispData.CstClmName_月日, DataGridViewContentAlignment.MiddleCenter)

            MakeGridColumn(New DataGridViewTextBoxColumn, .MyGridDet, lblCountName, DataGridViewContentAlignment.MiddleRight)
            MakeGridColumn(New DataGridViewTextBoxColumn, .MyGridHeader, lblCountName, DataGridViewContentAlignment.MiddleRight)
            ' The count column in the sum grid is centered and uses the colored column type,
            ' unlike in the other two grids.
            MakeGridColumn(New MyForeColorColumns, .MyGridSum, lblCountName, DataGridViewContentAlignment.MiddleCenter)

            MakeGridColumn(New DataGridViewTextBoxColumn, .MyGridDet, DispData.CstClmName_件数, DataGridViewContentAlignment.MiddleRight)
            MakeGridColumn(New DataGridViewTextBoxColumn, .MyGridHeader, DispData.CstClmName_件数, DataGridViewContentAlignment.MiddleRight)

            MakeGridColumn(New DataGridViewTextBoxColumn, .MyGridDet, DispData.CstClmName_金額, DataGridViewContentAlignment.MiddleRight)
            MakeGridColumn(New DataGridViewTextBoxColumn, .MyGridHeader, DispData.CstClmName_金額, DataGridViewContentAlignment.MiddleRight)
            MakeGridColumn(New DataGridViewTextBoxColumn, .MyGridSum, DispData.CstClmName_金額, DataGridViewContentAlignment.MiddleRight)

            Dim i As Integer
            '各サービス項目のカラム作成
            For Each aService As cデータ_登録_有料サービス In mカラム_有料サービス_表示用
                Dim serv_col01 As New MyForeColorColumns
                i = .MyGridDet.Columns.Add(serv_col01)
                .MyGridDet.Columns(i).Name = aService.課金コード
                .MyGridDet.Columns(i).DataPropertyName = aService.課金コード
                .MyGridDet.Columns(i).HeaderText = aService.課金名称
                .MyGridDet.Columns(aService.課金コード).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                Dim serv_col03 As New MyForeColorColumns
                i = .MyGridSum.Columns.Add(serv_col03)
                .MyGridSum.Columns(i).Name = aService.課金コード
                .MyGridSum.Columns(i).DataPropertyName = aService.課金コード
                .MyGridSum.Columns(i).HeaderText = aService.課金名称
                .MyGridSum.Columns(aService.課金コード).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                Dim serv_col02 As New MyForeColorColumns
                i = .MyGridHeader.Columns.Add(serv_col02)
                .MyGridHeader.Columns(i).Name = aService.課金コード
                .MyGridHeader.Columns(i).DataPropertyName = aService.課金コード
                .MyGridHeader.Columns(i).HeaderText = aService.課金名称
                .MyGridHeader.Columns(aService.課金コード).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                If .MyGridHeader.Columns.Contains(aService.課金コード) Then
                    Dim TTText As String = " 単価："
                    ' If 料金計算単位 contains the name of the 指定 value, the tooltip shows the default
                    ' amount or that a price must be set. Otherwise it shows the month-adjusted
                    ' amount. With the "##,##0" format, 12500 shows as 12,500.
                    If 0 < InStr(aService.料金計算単位, cデータ_登録_有料サービス.en料金計算単位.指定.ToString) Then
                        If aService.初期値あり Then
                            TTText = TTText & "初期値(" & Format(aService.デフォルト金額, "##,##0") & "円)"
                        Else
                            TTText = TTText & "(設定必要)"
                        End If
                    Else
                        TTText = TTText & "(" & Format(aService._金額_日数調整後(m基準年月, -1), "##,##0") & "円)"
                    End If
                    Dim str一括展開 As String = ""
                    If fc.Is小規模多機能版_認証済み Then
                        ' The bulk-expansion note is added only in the 小規模多機能 edition, for
                        ' services copied from the previous month or copied ahead by day.
                        If aService.前月から複写の対象とする OrElse aService.日単位の翌月以降への一括複写対象とする Then
                            str一括展開 = "【一括展開で作成】"
                        End If
                    End If
                    Dim toolTipText As String = "コード：(" & aService.課金コード & ") " & aService._p利用者請求書用課金名称 & ControlChars.Cr & _
                     "課金単位：" & aService._p課金単位.ToString & "  " & str一括展開 & ControlChars.Cr & _
                    "料金計算単位：" & aService._p料金計算単位.ToString & TTText
                    .MyGridHeader.Columns(aService.課金コード).HeaderCell.ToolTipText = toolTipText
                End If
            Next

            ' Freezes the last fixed column so the date and totals stay visible while scrolling.
            ' The sum grid has one fixed column fewer (no 件数), so its frozen index is one lower.
            If .MyGridDet.Columns.Count >= DispData.CstColStart Then .MyGridDet.Columns(DispData.CstColStart - 1).Frozen = True
            If .MyGridHeader.Columns.Count >= DispData.CstColStart Then .MyGridHeader.Columns(DispData.CstColStart - 1).Frozen = True
            If .MyGridSum.Columns.Count >= DispData.CstColStart - 2 Then .MyGridSum.Columns(DispData.CstColStart - 2).Frozen = True

        End With
    End Sub
    ''' <summary>
    ''' Name, bound property and header text are all set to colname, so the column binds to the
    ''' DataTable column of the same name.
    ''' </summary>
    Private Sub MakeGridColumn(ByRef col As DataGridViewColumn, ByRef dgv As DataGridView, ByVal colname As String, ByVal align As DataGridViewContentAlignment)
        Dim i As Integer
        i = dgv.Columns.Add(col)
        dgv.Columns(i).Name = colname
        dgv.Columns(i).DataPropertyName = colname
        dgv.Columns(i).HeaderText = colname
        dgv.Columns(i).DefaultCellStyle.Alignment = align
    End Sub
    ''' <summary>
    ''' Resets the grids to their default sizes, then adjusts them. When the detail grid has more
    ''' than 22 rows, a blank row is added at the end and the vertical scrollbar width is allowed
    ''' for. When no horizontal scrolling is needed, the sum grid is shortened.
    ''' </summary>
    Private Sub CtlData(ByRef dTable As DataTable)
        With クライアントForm
            .MyGridDet.Height = mHeightDet
            .MyGridDet.Width = mWidthDet
            .MyGridSum.Height = mHeightSum
            .MyGridSum.Width = mWidthSum

            If .MyGridDet.Rows.Count > 22 Then
                Dim row As DataRow = dTable.NewRow
                ' The table is already bound, so this new empty row appears as the grid's last
                ' row. It is then drawn at double height.
                dTable.Rows.Add(row)
                .MyGridDet.Rows(.MyGridDet.Rows.Count - 1).Height = .MyGridDet._RowHeight * 2
                .MyGridSum.Width -= ScrollLength
                ' Net change is +53 − 17 = +36, taking the detail height from 422 to 458.
                .MyGridDet.Height += 53
                .MyGridDet.Height -= ScrollLength
            End If

            If .MyGridDet.GetTotalColumnsWidth <= .MyGridDet.Width Then
                ' Without a horizontal scrollbar, the sum grid shrinks from 54 to 37.
                .MyGridSum.Height -= ScrollLength
            End If

            Dim lblCountName As String = ""
            If mIs全エディション_ただし高齢者住宅版を除く Then
                lblCountName = DispData.CstClmName_利用者数
            Else
                lblCountName = DispData.CstClmName_居住者_住宅版
            End If

            If .MyGridDet.Columns.Count > 2 Then
                .MyGridDet.Columns(DispData.CstClmName_月日).Width = 105
                .MyGridHeader.Columns(DispData.CstClmName_月日).Width = 105

                .MyGridDet.Columns(lblCountName).Width = 80
                .MyGridHeader.Columns(lblCountName).Width = 80

            End If
            If .MyGridSum.Columns.Count > 2 AndAlso .MyGridDet.Columns.Count > 2 Then
                .MyGridSum.Columns(DispData.CstClmName_月日).Width = .MyGridDet.Columns(DispData.CstClmName_月日).Width

                ' The sum grid's count column takes the detail grid's count width plus its 金額
                ' width.
                .MyGridSum.Columns(lblCountName).Width = .MyGridDet.Columns(lblCountName).Width + .MyGridDet.Columns(DispData.CstClmName_金額).Width

            End If

            ' The header grid follows the sum width, including any scrollbar reduction made above.
            .MyGridHeader.Width = .MyGridSum.Width
        End With

    End Sub
#End Region

    ''' <summary>
    ''' Starts the screen by calling the month handler with the combo itself as sender, so a
    ''' selected item must already exist from initControls.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            クライアントForm_cmb基準年月Click(.cmb基準年月, EventArgs.Empty)
        End With
    End Sub

    ''' <summary>
    ''' The detail offset is copied to the sum grid, and the header then takes the sum grid's
    ''' offset, keeping all three aligned.
    ''' </summary>
    Private Sub クライアントForm_MyGridDetScroll(ByVal sender As Object, ByVal e As EventArgs)
        クライアントForm.MyGridSum.HorizontalScrollingOffset = クライアントForm.MyGridDet.HorizontalScrollingOffset
        クライアントForm.MyGridHeader.HorizontalScrollingOffset = クライアントForm.MyGridSum.HorizontalScrollingOffset

    End Sub

    Private Sub クライアントForm_MyGridSumScroll(ByVal sender As Object, ByVal e As EventArgs)
        クライアントForm.MyGridDet.HorizontalScrollingOffset = クライアントForm.MyGridSum.HorizontalScrollingOffset
        クライアントForm.MyGridHeader.HorizontalScrollingOffset = クライアントForm.MyGridSum.HorizontalScrollingOffset
    End Sub

    ''' <summary>
    ''' Asks for a path and whether to write a heading row, then writes DispData's CSV table with
    ''' every value in double quotes. Cancelling the dialog, or having no rows, ends without
    ''' writing.
    ''' </summary>
    Private Sub クライアントForm_btnデータCSV出力Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            With クライアントForm.sfdCSV出力用
                If mIs全エディション_ただし高齢者住宅版を除く Then
                    .Title = "有料サービス情報のCSVデータを保存するフォルダとファイル名を指定してください。"
                    .FileName = "有料サービス一覧_日付別" & m基準年月.ToString("yyMM")
                    ' Outside type 0, the short name of the selected type is appended to the
                    ' default file name.
                    If クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類 <> 0 Then
                        .FileName &= "_" & c請求_基本.Getサービス種類名称(クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類, en.Getサービス種類名称_オプション.短縮名)
                        '短縮名とすることにより休業は、ありません。
                    End If
                Else
                    .Title = "居住サービス情報のCSVデータを保存するフォルダとファイル名を指定してください。"
                    .FileName = "居住サービス一覧_日付別" & m基準年月.ToString("yyMM")
                End If
                .CheckPathExists = True
                .InitialDirectory = ""
                .Filter = "CSVファイル(*.CSV)|*.CSV|全てのファイル(*.*)|*.*"
                Dim sPath As String = ""
                If .ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
                sPath = .FileName
                Dim flgFieldName As Boolean = False
                Select Case MsgBox("先頭行に、フィールド名を出力しますか？", MsgBoxStyle.YesNo)
                    Case MsgBoxResult.Yes : flgFieldName = True
                    Case Else
                End Select

                Dim dt As DataTable
                ' Built from the displayed services, so its columns match the heading row, which
                ' has three entries (unit price, quantity, amount) per service.
                dt = DispData.GetCsvSet(mカラム_有料サービス_表示用)
                If dt.Rows.Count = 0 Then
                    PropMsg.Show("1003", MsgBoxStyle.OkOnly, "")
                    Exit Sub
                End If
                Dim s As String = ""

                If mIs全エディション_ただし高齢者住宅版を除く Then
                    s = s & "月日,利用者数,件数,金額"
                Else
                    s = s & "月日,利用者数,件数,金額"
                End If
                For Each aSvc As cデータ_登録_有料サービス In mカラム_有料サービス_表示用
                    s = s & ",""" & aSvc.課金名称 & "／単価"""
                    s = s & ",""" & aSvc.課金名称 & "／個数"""
                    s = s & ",""" & aSvc.課金名称 & "／金額"""
                Next

                ' idx starts at −1 and advances once per written line. ReDim Preserve then trims
                ' the array to the lines written: 30 rows plus a heading give 31 elements.
                Dim arr(1000) As String
                Dim idx As Integer = -1
                If flgFieldName Then
                    idx = idx + 1 : arr(idx) = s
                End If
                Dim i As Integer
                Dim j As Integer
                For i = 0 To dt.Rows.Count - 1
                    idx = idx + 1
                    Dim line As String = ""
                    For j = 0 To dt.Columns.Count - 1
                        If j > 0 Then line = line & ","
                        line = line & """"
                        line = line & dt.Rows(i).Item(j).ToString
                        line = line & """"
                    Next
                    arr(idx) = line
                Next
                ReDim Preserve arr(idx)
                cCsvFile.WriteAll(arr, sPath)
            End With
            If mIs全エディション_ただし高齢者住宅版を除く Then
                PropMsg.Show("3950", MsgBoxStyle.OkOnly, "有料サービス情報")
            Else
                PropMsg.Show("3950", MsgBoxStyle.OkOnly, "居住サービス情報")
            End If
        Catch ex As Exception
            ' Any exception during export is reported with its message, and nothing further is
            ' shown.
            MsgBox("CSVファイルの書き出しに失敗しました。" & ex.Message)
            Exit Sub
        End Try
    End Sub
End Class
