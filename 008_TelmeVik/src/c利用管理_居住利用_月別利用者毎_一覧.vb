' Builds a per-user table of paid-service charges for one base month and shows it in three grids
' (column header, detail rows, totals) that scroll together, with CSV export. The month combo
' handler drives a full refresh. MakeDataAll gathers per-user rows from cached residence-use
' records into m利用者別リスト. MakeSelectedData then filters those rows by the selected service kind and
' service records, rebuilds the column lists and grid columns, binds copies of the display tables
' and sizes the grids. The sort radios and CSV export read the DisplayData that MakeSelectedData
' left behind, and mIs全エディション_ただし高齢者住宅版を除く chooses throughout between a user/total layout and a
' layout with room and rent columns.
Option Strict Off
Option Explicit On

Public Class c利用管理_居住利用_月別利用者毎_一覧
    Inherits c画面_基本_XXリストなし
    ''' <summary>
    ''' Read once when the instance is created. True gives the user/total layout: the sort panel is
    ''' hidden and room and rent lookups are skipped. False gives the room-and-rent layout.
    ''' </summary>
    Private mIs全エディション_ただし高齢者住宅版を除く As Boolean = fc.Isサービス提供モード
    Private WithEvents クライアントForm As f利用管理_居住利用_月毎_一覧
    ''' <summary>
    ''' Column order built by makeServiceList: monthly-unit items first, then daily and as-needed
    ''' items. Items with any other billing unit get no column.
    ''' </summary>
    Private mカラム_有料サービス_リスト As New List(Of cデータ_登録_有料サービス)
    ''' <summary>
    ''' Items whose service kind differs from the selected kind. They stay in the column list given
    ''' to DisplayData, but ClearGrid skips them and RemoveColumn drops their columns before
    ''' binding.
    ''' </summary>
    Private mカラム_非表示 As New List(Of cデータ_登録_有料サービス)
    ''' <summary>
    ''' One cデータ_月別利用者毎一覧.取得データリスト per user that passed MakeDataAll's filters. It is rebuilt only on
    ''' a month change, so a service-kind change refilters the same rows.
    ''' </summary>
    Private m利用者別リスト As New ArrayList
    ''' <summary>
    ''' Base grid sizes that CtlData restores before it adjusts them; ScrollLength is the size one
    ''' scroll bar takes.
    ''' </summary>
    Private Const mHeightDet As Integer = 422
    Private Const mWidthDet As Integer = 947
    Private Const mHeightSum As Integer = 54
    Private Const mWidthSum As Integer = 947
    Private Const ScrollLength As Integer = 17
    ''' <summary>
    ''' Replaced on every MakeSelectedData call. The sort radios and CSV export use whichever
    ''' instance that call left.
    ''' </summary>
    Private DisplayData As cデータ_月別利用者毎一覧_グリッド表示用
    Private Const mode_csv As String = "CSV"
    Private m基準年月 As DateTime


    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function
    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
    End Function
    Public Sub New()
        クライアントForm = New f利用管理_居住利用_月毎_一覧
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        initControls()
    End Sub
    Private Sub initControls()
        With クライアントForm
            .pnlSort.Visible = True
            .pnlSort.Enabled = True

            クライアントForm.MyGridDet.ShowCellToolTips = False
            クライアントForm.MyGridSum.ShowCellToolTips = False
            クライアントForm.MyGridHeader.ShowCellToolTips = True

            .lblタイトル全利用者.Location = New System.Drawing.Point(.My日付表示パネル1.Left + 180, .My日付表示パネル1.Top + 20)

            ' The base month comes first from the month shared with other screens, then from the
            ' user-list option month, and finally from today.
            Dim dt As Date = mFirstCare_共通情報.Selected付帯サービス_基準年月日
            If isNullDate(dt) Then
                dt = m利用者リスト.RiyosyaListOptionNengetu()
                If isNullDate(dt) Then
                    dt = d日付関係.当日()
                End If
            End If
            ' A date in the current month is replaced by today, so the day part becomes today's
            ' day.
            If d日付関係.西暦YM_Int(dt) = d日付関係.西暦YM_Int(d日付関係.当日()) Then
                dt = d日付関係.当日()
            End If
            m基準年月 = dt
            .My日付表示パネル1._My表示パターン = My日付表示パネル.en日付表示パネル_表示パターン.年月
            ' Fills the month combo and preselects the year-month of m基準年月; changing the selection
            ' later runs the full refresh.
            c統計情報.MakeCombo基準年月(.cmb基準年月, d日付関係.西暦YM_Int(m基準年月))

            If mIs全エディション_ただし高齢者住宅版を除く Then
                .pnlSort.Visible = False
            End If
            AddHandler .cmb基準年月.SelectedIndexChanged, AddressOf クライアントForm_cmb基準年月Click
            AddHandler .MyGridDet.Scroll, AddressOf クライアントForm_MyGridDetScroll
            AddHandler .MyGridSum.Scroll, AddressOf クライアントForm_MyGridSumScroll
            AddHandler .radio利用者名順.CheckedChanged, AddressOf クライアントForm_radio利用者名順_居室情報登録順Click
            AddHandler .radio居室情報登録順.CheckedChanged, AddressOf クライアントForm_radio利用者名順_居室情報登録順Click
            AddHandler .btnデータCSV出力.Click, AddressOf クライアントForm_btnデータCSV出力Click
            AddHandler .Myサービス種類ボタン1.btnサービス種類Click, AddressOf クライアントForm_btnサービス種類Click

            ' In these modes the service-kind button is hidden, so the user cannot change the
            ' selected kind on this screen.
            If Is居住モード OrElse fc.Is小規模多機能版_認証済み Then
                .Myサービス種類ボタン1.Visible = False
            End If
        End With
    End Sub
    ''' <summary>
    ''' A kind change only refilters and rebinds. The cached month data is kept because it does not
    ''' depend on the kind.
    ''' </summary>
    Private Sub クライアントForm_btnサービス種類Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.MakeSelectedData()
    End Sub
    Private Sub クライアントForm_cmb基準年月Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The combo item's internal key is parsed as a date; if it is not a date string, CDate
        ' throws.
        m基準年月 = CDate(DirectCast(クライアントForm.cmb基準年月.SelectedItem, cComboData).内部キー)

        ' MakeDataAll must run first because MakeSelectedData reads the m利用者別リスト it fills.
        MakeDataAll()
        Me.MakeSelectedData()
        '統一が必要な別の画面で保持する基準年月を保存
        If d日付関係.西暦YM_Int(mFirstCare_共通情報.Selected付帯サービス_基準年月日) <> d日付関係.西暦YM_Int(m基準年月) Then
            mFirstCare_共通情報.Selected付帯サービス_基準年月日 = m基準年月
        End If

        クライアントForm.My日付表示パネル1._My日付 = m基準年月
    End Sub
    Private Sub クライアントForm_radio利用者名順_居室情報登録順Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Switching the radios raises CheckedChanged on both buttons; the button being unchecked
        ' returns here, so the grids rebuild only once.
        If Not DirectCast(sender, RadioButton).Checked Then
            Return
        End If
        Dim dt As DataTable
        If クライアントForm.radio利用者名順.Checked Then
            dt = Me.DisplayData.GetDispData_名前順
        Else
            dt = Me.DisplayData.GetDispData_居室順
        End If
        ' The hidden columns leave the tables before they are bound (Mono's grid keeps the column
        ' positions it bound to).
        Dim dDet As DataTable = dt.Copy(), dHead As DataTable = dt.Clone(), dSum As DataTable = Me.DisplayData.GetSumTable.Copy()
        RemoveColumn(dDet, False) : RemoveColumn(dSum, False) : RemoveColumn(dHead, False)
        クライアントForm.MyGridDet.DataSource = dDet
        クライアントForm.MyGridHeader.DataSource = dHead
        クライアントForm.MyGridSum.DataSource = dSum

        ' Uses the unstripped table because it still has the preventive-care flag column. Its row
        ' order matches dDet, so index i points to the same grid row.
        SetYoboColor(dt)

        ' CtlData may append a blank row to the bound detail table; DisplayData is not changed.
        CtlData()
        クライアントForm.MyGridDet.CurrentCell = Nothing
    End Sub
    Private Sub makeServiceList()
        Dim dt As DateTime = m基準年月

        ' Refreshes the paid-service cache before SortedList reads it, so registration changes
        ' appear on each rebuild.
        cデータ_登録_有料サービス.CreateCash(False)
        Dim lst表示 As New List(Of cデータ_登録_有料サービス)
        Dim lst非表示 As New List(Of cデータ_登録_有料サービス)
        Dim lst月単位 As New List(Of cデータ_登録_有料サービス)
        Dim lst日単位 As New List(Of cデータ_登録_有料サービス)

        ' Residence mode lists unspecified and elderly-housing items, service-provision mode lists
        ' unspecified and care-insurance items, and any other mode lists everything.
        Dim kind As cデータ_登録_有料サービス.enサービス種類による絞込み = cデータ_登録_有料サービス.enサービス種類による絞込み.全てが対象
        If Is居住モード Then
            kind = cデータ_登録_有料サービス.enサービス種類による絞込み.無指定と高齢者住宅
        ElseIf fc.Isサービス提供モード Then
            kind = cデータ_登録_有料サービス.enサービス種類による絞込み.無指定と介護保険サービス種類
        End If
        For Each item As cデータ_登録_有料サービス In cデータ_登録_有料サービス.SortedList(kind, False)
            ' Hiding rules: residence mode never hides; a selected kind of 0 shows everything;
            ' otherwise only items whose 対象_サービス種類 converts to the selected kind stay visible.
            If Is居住モード Then
                '非表示処理なし
            ElseIf クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類 = 0 Then
                '全サービス表示
            ElseIf fc.ToInt(item.対象_サービス種類, False) = クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類 Then
                '非表示処理なし
            Else
                lst非表示.Add(item)
            End If

            ' Hidden items are still sorted into the display lists, so DisplayData always receives
            ' the full column set; RemoveColumn removes the hidden ones later.
            If item._p課金単位 = cデータ_登録_有料サービス.en課金単位.月単位 Then
                lst月単位.Add(item)
            ElseIf item._p課金単位 = cデータ_登録_有料サービス.en課金単位.日単位 OrElse
                item._p課金単位 = cデータ_登録_有料サービス.en課金単位.随時 Then
                lst日単位.Add(item)
            End If
        Next
        lst表示.AddRange(lst月単位)
        lst表示.AddRange(lst日単位)
        Me.mカラム_有料サービス_リスト = lst表示
        Me.mカラム_非表示 = lst非表示
    End Sub
    Private Sub MakeDataAll()
        Dim dt As DateTime = Me.m基準年月

        ' Schedule data from the base date to month end. It is used to find each user's room and
        ' to set day-proration on monthly items.
        Dim dtRiyo As New cデータ_利用者_スケジュール情報(dt, d日付関係.月末(dt), 0, False)

        makeServiceList()
        ' Loads the residence-use records for the base year-month. The Find calls below look them
        ' up by string key.
        cデータ_居住利用.CreateCashList_居住利用一覧用リスト(d日付関係.西暦YM_Int(dt))

        m利用者別リスト = New ArrayList

        Dim riyo As cCashRiyosya
        Dim s As cCashData
        Dim dtsc As cデータ_利用者_スケジュール情報.cスケジュール情報
        Dim SD As Integer
        Dim ED As Integer
        For Each riyo In mCashManager.mRiyosya
            If riyo Is Nothing Then Continue For
            If riyo.IsYuko = False Then Continue For
            dtsc = Nothing
            SD = 1
            ' ED is the day before m基準年月 moved one month ahead. For a first-of-month date it is
            ' the month's last day, e.g. 30 for a 30-day month.
            ED = Me.m基準年月.AddMonths(1).AddDays(-1).Day
            If (mIs全エディション_ただし高齢者住宅版を除く) Then
                ' The user/total layout gets an empty schedule object, so the room fields used
                ' later are blank rather than Nothing.
                dtsc = New cデータ_利用者_スケジュール情報.cスケジュール情報
            Else
                '居室情報が取れなかったものは排除
                For d As Integer = SD To ED
                    dtsc = dtRiyo.Find利用者(riyo.PK_Key, d日付関係.西暦YM_Int2Date日指定(d日付関係.西暦YM_Int(dt), d), False, False)
                    If dtsc IsNot Nothing AndAlso dtsc.フロア情報 <> "" Then Exit For
                Next
                If dtsc Is Nothing Then Continue For
                If dtsc.部屋名称 = "" Then Continue For
            End If

            Dim kagai As Integer = 0
            Dim isYukoKagai As Boolean = False
            If (mIs全エディション_ただし高齢者住宅版を除く) Then
            Else
                ' In the housing layout a user with no rent record for the month is dropped
                ' entirely.
                s = cデータ_居住利用.CashList_居住利用一覧用リスト.Find(cデータ_登録_有料サービス.Make家賃キー(riyo.PK_Key, dt))
                If s Is Nothing Then Continue For
                kagai = Null2Int(DirectCast(s.mData, cデータ_居住利用).単価)
                isYukoKagai = True
            End If

            '家賃が有または常に利用者情報の件数だけ行を作る
            Dim riyoInf As New cデータ_月別利用者毎一覧.取得データリスト(riyo.PK_Key)
            ' The record key is user key, the date as yyyy-MM-dd, then the charge code. It relies
            ' on the date's ToString starting with a 10-character slash-separated date.
            For Each Kamoku As cデータ_登録_有料サービス In mカラム_有料サービス_リスト
                For Day As Integer = SD To ED
                    Dim key As String = riyo.PK_Key & "_" & Replace(d日付関係.西暦YM_Int2Date日指定(d日付関係.西暦YM_Int(dt), Day).ToString.Substring(0, 10), "/", "-") & "_" & Kamoku.課金コード
                    s = cデータ_居住利用.CashList_居住利用一覧用リスト.Find(key)
                    If s IsNot Nothing Then
                        Dim dataK As cデータ_居住利用 = DirectCast(s.mData, cデータ_居住利用)
                        ' Sets day-proration from the month's schedules before the record is
                        ' wrapped as a display row.
                        dataK.Set月単位の日割り情報(dtRiyo)
                        Dim row As New cデータ_月別利用者毎一覧.個別データ(dataK, False)
                        riyoInf.個別リスト.Add(row)
                    End If
                    ' A monthly item is looked up only on day SD, so a monthly record is found
                    ' only if it is keyed to the first day.
                    If Kamoku._p課金単位 = cデータ_登録_有料サービス.en課金単位.月単位 Then
                        Exit For '月単位の項目は１行をつくったら次項目へ移行
                    End If
                Next
            Next

            ' In the housing layout isYukoKagai is always True at this point, so every remaining
            ' user gets a row. The other layout needs at least one charge record.
            If riyoInf.個別リスト.Count > 0 OrElse isYukoKagai Then
                riyoInf.氏名カナ = riyo.simeiKana_Trimなし
                ' dtsc is non-Nothing in both branches by this point; in the user/total layout its
                ' fields are those of the empty object.
                riyoInf.表示用連番 = dtsc.表示用通番
                riyoInf.居室情報 = dtsc.フロア情報 & " " & dtsc.部屋名称
                riyoInf.居住利用_家賃 = kagai
                riyoInf.名前 = riyo.Sei & " " & riyo.Mei
                riyoInf.Is家賃有 = isYukoKagai

                ' Insurance info is read for the month start. If it has no insured number, the
                ' info for a far-future date is used instead. IsYobo sets the row's text colour.
                Dim sHokensyo As cCashHokensyo = riyo.GetHokensyoInf(d日付関係.月初(Me.m基準年月), False, "")
                If sHokensyo.HihoNo = "" Then
                    sHokensyo = riyo.GetHokensyoInf(#12/31/2099#, False, "")
                End If
                riyoInf.Is予防 = sHokensyo.IsYobo

                m利用者別リスト.Add(riyoInf)
            End If
        Next
    End Sub
    Private Sub MakeSelectedData()
        クライアントForm.MyGridDet.DataSource = Nothing
        クライアントForm.MyGridHeader.DataSource = Nothing
        クライアントForm.MyGridSum.DataSource = Nothing

        ' The column lists are rebuilt here so that a new service-kind selection changes which
        ' columns are hidden.
        makeServiceList()
        DisplayData = New cデータ_月別利用者毎一覧_グリッド表示用(Me.mカラム_有料サービス_リスト, Me.mカラム_非表示)
        ClearGrid()
        For Each riyo As cデータ_月別利用者毎一覧.取得データリスト In m利用者別リスト
            Dim IsNullRiyo As Boolean = False
            ' Check実績 runs database queries for each user whenever a specific kind is selected.
            Dim IsJisseki As Boolean = Check実績(riyo.PK_KEY)
            ' Every detail row gets the same flag. IsNullRiyo becomes True only when the flag is
            ' True and the user has at least one detail.
            For Each InsideRiyo As cデータ_月別利用者毎一覧.個別データ In riyo.個別リスト
                Dim data As cデータ_居住利用 = InsideRiyo.Data
                InsideRiyo.Is実績あり = IsJisseki
                If InsideRiyo.Is実績あり Then
                    IsNullRiyo = True
                End If
            Next
            ' The user/total layout needs details plus matching service records. The housing
            ' layout ignores records and keeps users with details or rent.
            If mIs全エディション_ただし高齢者住宅版を除く Then
                If riyo.個別リスト.Count > 0 Then
                    If IsNullRiyo Then
                        DisplayData.Set行データ(riyo)
                    End If
                End If
            Else
                If 0 < riyo.個別リスト.Count OrElse riyo.Is家賃有 Then
                    DisplayData.Set行データ(riyo)
                End If
            End If
        Next
        ' The housing layout always starts in name order here, without reading the radio buttons.
        Dim dtMain As DataTable
        If mIs全エディション_ただし高齢者住宅版を除く Then
            dtMain = Me.DisplayData.GetDispData
        Else
            dtMain = Me.DisplayData.GetDispData_名前順
        End If

        Dim dtSum As DataTable
        If mIs全エディション_ただし高齢者住宅版を除く Then
            dtSum = Me.DisplayData.GetSumTable_絞込あり
        Else
            dtSum = Me.DisplayData.GetSumTable
        End If
        Dim dDet As DataTable = dtMain.Copy(), dHead As DataTable = dtMain.Clone(), dSum As DataTable = dtSum.Copy()
        RemoveColumn(dDet, False) : RemoveColumn(dSum, False) : RemoveColumn(dHead, False)
        クライアントForm.MyGridDet.DataSource = dDet
        クライアントForm.MyGridHeader.DataSource = dHead
        クライアントForm.MyGridSum.DataSource = dSum

        SetYoboColor(dtMain)

        ' Sizing must follow binding because CtlData reads the bound table and row count. Clearing
        ' CurrentCell leaves no cell selected.
        CtlData()
        クライアントForm.MyGridDet.Focus()
        クライアントForm.MyGridDet.CurrentCell = Nothing
    End Sub
    Private Sub SetYoboColor(ByVal dt As DataTable)
        ' Row i of dt is styled as grid row i, so dt must have the same order as the detail grid.
        ' The flag value goes through CBool.
        For i As Integer = 0 To dt.Rows.Count - 1
            If CBool(dt.Rows(i).Item(DisplayData.ConstClmName_Yobo)) Then
                クライアントForm.MyGridDet.Rows(i).DefaultCellStyle.ForeColor = PropIni.Get介護予防_文字色()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Every named column must exist, or DataTable.Columns.Remove throws. Grid tables drop one
    ''' column per hidden item; CSV tables drop three.
    ''' </summary>
    Private Sub RemoveColumn(ByRef dt As DataTable, ByVal IsCsv As Boolean)
        dt.Columns.Remove(Me.DisplayData.ConstClmName_Yobo)
        dt.Columns.Remove("氏名カナ")
        ' The housing layout drops the sequence column, and drops the rent column unless room-info
        ' rent is switched on.
        If mIs全エディション_ただし高齢者住宅版を除く = False Then
            dt.Columns.Remove("居室連番")
            If mCashManager.m初期値情報.各種登録情報_部屋情報の家賃を使う = False Then
                dt.Columns.Remove(DisplayData.ConstClmName_家賃_住宅版)
            End If
        End If
        For Each item As cデータ_登録_有料サービス In Me.mカラム_非表示
            If IsCsv Then
                dt.Columns.Remove(item.課金コード & "／単価")
                dt.Columns.Remove(item.課金コード & "／金額")
                dt.Columns.Remove(item.課金コード & "／個数")
            Else
                dt.Columns.Remove(item.課金コード)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Columns are predefined with DataPropertyName set, so binding fills them by name. The order
    ''' is name, room (housing), total, rent (housing with setting), then visible services.
    ''' </summary>
    Private Sub ClearGrid()
        With クライアントForm
            Dim clm As String = ""

            If mIs全エディション_ただし高齢者住宅版を除く Then
                clm = DisplayData.ConstClmName_利用者_提供版
            Else
                clm = Me.DisplayData.ConstClmName_居住者_住宅版
            End If
            .MyGridDet.DataSource = Nothing
            .MyGridHeader.DataSource = Nothing
            .MyGridSum.DataSource = Nothing

            .MyGridDet.Columns.Clear()
            .MyGridHeader.Columns.Clear()
            .MyGridSum.Columns.Clear()

            MakeGridColumn(New DataGridViewTextBoxColumn, .MyGridDet, clm, DataGridViewContentAlignment.MiddleLeft)
            MakeGridColumn(New DataGridViewTextBoxColumn, .MyGridHeader, clm, DataGridViewContentAlignment.MiddleLeft)
            ' The totals grid uses MyForeColorColumns where the other two grids use plain text
            ' columns.
            MakeGridColumn(New MyForeColorColumns, .MyGridSum, clm, DataGridViewContentAlignment.MiddleCenter)

            If Not mIs全エディション_ただし高齢者住宅版を除く Then
                MakeGridColumn(New DataGridViewTextBoxColumn, .MyGridDet, DisplayData.ConstClmName_居室情報_住宅版, DataGridViewContentAlignment.MiddleLeft)
                MakeGridColumn(New DataGridViewTextBoxColumn, .MyGridHeader, DisplayData.ConstClmName_居室情報_住宅版, DataGridViewContentAlignment.MiddleLeft)
                MakeGridColumn(New DataGridViewTextBoxColumn, .MyGridSum, DisplayData.ConstClmName_居室情報_住宅版, DataGridViewContentAlignment.MiddleLeft)
            End If

            MakeGridColumn(New DataGridViewTextBoxColumn, .MyGridDet, DisplayData.ConstClmName_当月請求合計, DataGridViewContentAlignment.MiddleRight)
            MakeGridColumn(New DataGridViewTextBoxColumn, .MyGridHeader, DisplayData.ConstClmName_当月請求合計, DataGridViewContentAlignment.MiddleRight)
            MakeGridColumn(New MyForeColorColumns, .MyGridSum, DisplayData.ConstClmName_当月請求合計, DataGridViewContentAlignment.MiddleRight)
            If Not mIs全エディション_ただし高齢者住宅版を除く Then
                If mCashManager.m初期値情報.各種登録情報_部屋情報の家賃を使う Then
                    MakeGridColumn(New DataGridViewTextBoxColumn, .MyGridDet, DisplayData.ConstClmName_家賃_住宅版, DataGridViewContentAlignment.MiddleRight)
                    MakeGridColumn(New DataGridViewTextBoxColumn, .MyGridHeader, DisplayData.ConstClmName_家賃_住宅版, DataGridViewContentAlignment.MiddleRight)
                    MakeGridColumn(New MyForeColorColumns, .MyGridSum, DisplayData.ConstClmName_家賃_住宅版, DataGridViewContentAlignment.MiddleRight)
                End If
            End If
            If Not mカラム_有料サービス_リスト Is Nothing Then
                ' All three grids get the same service columns in the same order, so equal scroll
                ' offsets keep the columns aligned.
                For Each item As cデータ_登録_有料サービス In Me.mカラム_有料サービス_リスト
                    If mカラム_非表示.Contains(item) Then
                        Continue For
                    End If
                    Dim cln As New DataGridViewTextBoxColumn
                    Dim idx As Integer = .MyGridDet.Columns.Add(cln)
                    .MyGridDet.Columns(idx).Name = item.課金コード
                    .MyGridDet.Columns(idx).DataPropertyName = item.課金コード
                    .MyGridDet.Columns(idx).HeaderText = item.課金名称 '再度課金コードのヘッダをかけるための暫定処置
                    .MyGridDet.Columns(item.課金コード).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                    Dim clmS As New MyForeColorColumns
                    Dim idxS As Integer = .MyGridSum.Columns.Add(clmS)
                    .MyGridSum.Columns(idxS).Name = item.課金コード
                    .MyGridSum.Columns(idxS).DataPropertyName = item.課金コード
                    .MyGridSum.Columns(idxS).HeaderText = item.課金名称 '再度課金コードのヘッダをかけるための暫定処置
                    .MyGridSum.Columns(item.課金コード).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                    Dim clmH As New DataGridViewTextBoxColumn
                    Dim idxH As Integer = .MyGridHeader.Columns.Add(clmH)
                    .MyGridHeader.Columns(idxH).Name = item.課金コード
                    .MyGridHeader.Columns(idxH).DataPropertyName = item.課金コード
                    .MyGridHeader.Columns(idxH).HeaderText = item.課金名称 '再度課金コードのヘッダをかけるための暫定処置
                    .MyGridHeader.Columns(item.課金コード).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                    ' Only the header grid shows cell tooltips (set in initControls), so tooltips
                    ' are set only there.
                    If .MyGridHeader.Columns.Contains(item.課金コード) Then
                        .MyGridHeader.Columns(item.課金コード).HeaderCell.ToolTipText = GetToolTip(item)
                    End If
                Next
            End If
            If Not mIs全エディション_ただし高齢者住宅版を除く Then
                If mCashManager.m初期値情報.各種登録情報_部屋情報の家賃を使う Then
                    ' The rent column has no registered item, so a synthesized rent item supplies
                    ' its tooltip.
                    Dim item As cデータ_登録_有料サービス = cデータ_登録_有料サービス.Create家賃データ
                    .MyGridHeader.Columns(DisplayData.ConstClmName_家賃_住宅版).HeaderCell.ToolTipText = GetToolTip(item)
                End If
            End If

            ' Freezes the column at zero-based index col_start - 1 and every column before it,
            ' when the grid has that many columns, so the name columns stay visible while
            ' scrolling.
            If .MyGridDet.Columns.Count >= DisplayData.col_start Then .MyGridDet.Columns(DisplayData.col_start - 1).Frozen = True
            If .MyGridHeader.Columns.Count >= DisplayData.col_start Then .MyGridHeader.Columns(DisplayData.col_start - 1).Frozen = True
            If .MyGridSum.Columns.Count >= DisplayData.col_start Then .MyGridSum.Columns(DisplayData.col_start - 1).Frozen = True
        End With
    End Sub
    ''' <summary>
    ''' The column's name, bound property and heading all use the same text.
    ''' </summary>
    Private Sub MakeGridColumn(ByRef col As DataGridViewColumn, ByRef dgv As DataGridView, ByVal colname As String, ByVal align As DataGridViewContentAlignment)
        Dim index As Integer = dgv.Columns.Add(col)
        dgv.Columns(index).Name = colname
        dgv.Columns(index).DataPropertyName = colname
        dgv.Columns(index).HeaderText = colname
        dgv.Columns(index).DefaultCellStyle.Alignment = align
    End Sub
    Private Sub CtlData()
        ' Must be called after binding a DataTable; any other DataSource makes the cast fail.
        Dim dt As DataTable = DirectCast(クライアントForm.MyGridDet.DataSource, DataTable)
        Dim row As DataRow

        With クライアントForm
            .MyGridDet.Height = Me.mHeightDet
            .MyGridDet.Width = Me.mWidthDet
            .MyGridSum.Height = mHeightSum
            .MyGridSum.Width = mWidthSum
            ' With more than 11 rows a vertical scroll bar is expected. A blank row is added, the
            ' totals grid narrows by 17, and the detail grid grows by 53 - 17 = 36.
            If .MyGridDet.Rows.Count > 11 Then
                row = dt.NewRow
                dt.Rows.Add(row)
                .MyGridSum.Width -= ScrollLength
                .MyGridDet.Height += 53
                .MyGridDet.Height -= ScrollLength
            End If
            ' When all columns fit, there is no horizontal scroll bar, so the totals grid shrinks
            ' from 54 to 37.
            If .MyGridDet.GetTotalColumnsWidth <= .MyGridDet.Width Then
                .MyGridSum.Height -= ScrollLength
            End If

            ' The header grid takes the totals grid's width so the columns line up above each
            ' other.
            .MyGridHeader.Width = .MyGridSum.Width
        End With
    End Sub
    Private Function GetToolTip(ByVal item As cデータ_登録_有料サービス) As String
        Dim Suffix As String = " 単価："
        ' If 料金計算単位 contains the text of the 指定 enum value, the default amount is shown, or a note
        ' that a price must be set. Otherwise the day-adjusted amount for the base month is shown,
        ' e.g. 12345 formats as "12,345円".
        If 0 < InStr(item.料金計算単位, cデータ_登録_有料サービス.en料金計算単位.指定.ToString) Then
            If item.初期値あり Then
                Suffix &= "初期値(" & Format(item.デフォルト金額, "##,##0") & "円)"
            Else
                Suffix &= "(設定必要)"
            End If
        Else
            Suffix &= "(" & Format(item._金額_日数調整後(Me.m基準年月, -1), "##,##0") & "円)"
        End If
        Dim fixStr As String = ""
        ' Only the small-scale multifunction edition marks items that a bulk copy creates.
        If fc.Is小規模多機能版_認証済み Then
            If item.前月から複写の対象とする OrElse
                item.日単位の翌月以降への一括複写対象とする Then
                fixStr = "【一括展開で作成】"
            End If
        End If

        ' Three tooltip lines joined by vbCr: code and invoice name, billing unit with marker,
        ' calculation unit with price.
        Return "コード：(" & item.課金コード & ") " & item._p利用者請求書用課金名称 & vbCr &
                "課金単位：" & item._p課金単位.ToString & "  " & fixStr & vbCr &
                "料金計算単位：" & item._p料金計算単位.ToString & Suffix
    End Function
    Private Function Check実績(ByVal _利用者コード As String) As Boolean
        ' With every kind selected, each user counts as having records and no query runs. The
        ' housing layout also returns True after skipping the block below.
        If クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類 = 0 Then
            Return True '全サービス種類の場合のみ
        End If
        Dim _小規模多機能_サービス提供詳細項目 As Integer = 0
        If fc.Is小規模多機能版_認証済み Then
            _小規模多機能_サービス提供詳細項目 = クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類
        End If

        ' Slots 0 to 100, indexed by service kind. Each slot collects comma-joined service names,
        ' so a non-empty slot means records exist for that kind.
        Dim サービス実績有無(100) As String

        If mIs全エディション_ただし高齢者住宅版を除く Then
            Dim td月 As Date = d日付関係.月初(Me.m基準年月)
            Dim t月 As Date = d日付関係.月末_最終時間(Me.m基準年月)

            Dim 件数 As Integer = 0
            ' The user code's quotes are doubled for the SQL literal. The dates enter the filter
            ' through String.Format's default formatting.
            For Each ado As cAdo In New SelectAll("T_実績管理_居宅_月間", String.Format("[サービス開始日時] Between '{0}' And '{1}' AND FK_利用者 = '{2}'", td月, t月, Replace(_利用者コード, "'", "''")), "", fc.AdoObj_Seq)
                Dim _サービス種類 As Integer = fc.ToInt(ado.GetString("対象_サービス種類"), False)
                Dim _サービス開始日時 As Date = ado.GetDate("サービス開始日時")
                Dim _サービス終了日時 As Date = ado.GetDate("サービス終了日時")
                Dim _提供事業所 As String = ado.GetString("FK_サービス事業所")
                ' Only records from the office registered as the company's own for that service
                ' kind are counted.
                If _提供事業所 <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(_サービス種類) Then
                    Continue For
                End If

                Dim dt As New c月間DB_データ
                dt.LoadData_Ado(ado, en.プランまたは実績.実績)

                ' Edition filters allow only the kind codes listed here.
                If fc.Is複合型サービス版_認証済み Then
                    If dt.Intサービス種類 <> 77 AndAlso dt.Intサービス種類 <> 99 Then
                        Continue For
                    End If
                ElseIf fc.Is小規模多機能版_認証済み Then
                    If dt.Intサービス種類 <> 73 AndAlso _
                        dt.Intサービス種類 <> 75 AndAlso _
                        dt.Intサービス種類 <> 99 Then
                        Continue For
                    End If
                End If
                'ここまできたら複合か小規模ならサービス種類は77,75,73か99

                If dt.Is地域密着型_7X_初期加算行 Then Continue For
                If dt.Is地域密着型_7X_減算独立行 Then Continue For

                If _利用者コード = dt.FK_利用者 Then
                    If fc.Is小規模多機能版_認証済み Then '居住版は含まない
                        ' In the small-scale edition a row counts when the detail selection is 0,
                        ' or when the selected detail value matches the row's service type as
                        ' paired here.
                        If (_小規模多機能_サービス提供詳細項目 = 0) OrElse _
                            (_小規模多機能_サービス提供詳細項目 = 11 AndAlso fc.ToInt(dt.対象_7X_小規模多機能_サービス種別, False) = 2) OrElse _
                            (_小規模多機能_サービス提供詳細項目 = 13 AndAlso fc.ToInt(dt.対象_7X_小規模多機能_サービス種別, False) = 6) OrElse _
                            (_小規模多機能_サービス提供詳細項目 = 15 AndAlso fc.ToInt(dt.対象_7X_小規模多機能_サービス種別, False) = 1) OrElse _
                            (_小規模多機能_サービス提供詳細項目 = 21 AndAlso fc.ToInt(dt.対象_7X_小規模多機能_サービス種別, False) = 3) Then
                            件数 += 1
                        End If
                    Else
                        件数 += 1

                        サービス実績有無(dt.Intサービス種類) = サービス実績有無(dt.Intサービス種類) & dt.サービスコード名称 & ","
                    End If
                End If
            Next

            td月 = Me.m基準年月
            ' Medical records are not filtered by user in the query; the loop compares each row's
            ' user instead.
            For Each ado As cAdo In New SelectAll(c医療_月間DB_データ._TBL名(en.プランまたは実績.実績), mTBL.サービス開始日時Between(td月, Nothing), "", fc.AdoObj_Seq)
                Dim 月間 As New c医療_月間DB_データ
                月間.LoadData_Ado(ado)

                If 月間._療養費区分 = c医療_月間DB_データ.en療養費区分.情報提供療養費 Then Continue For
                If 月間._療養費区分 = c医療_月間DB_データ.en療養費区分.ターミナルケア療養費 Then
                    '100％には含めない
                    Continue For
                End If
                ' Matching medical rows raise the count and mark slot 13.
                If _利用者コード = 月間.FK_利用者 Then
                    件数 += 1
                    サービス実績有無(13) = サービス実績有無(13) & "(医療訪問看護),"
                End If
            Next

            ' Small-scale edition: true when any row counted. Residence mode: always true.
            ' Otherwise true when a non-empty slot, mapped through Get予防To居宅_サービス種類, equals the
            ' selected kind.
            If fc.Is小規模多機能版_認証済み Then
                If 件数 = 0 Then Return False
            ElseIf Is居住モード Then
            Else
                Dim flg As Boolean = False
                For i As Integer = 1 To サービス実績有無.Length - 1
                    If "" <> サービス実績有無(i) Then
                        If c請求_基本.Get予防To居宅_サービス種類(i) = クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類 Then flg = True
                    End If
                Next
                If flg Then
                Else
                    Return False
                End If
            End If
        End If

        Return True
    End Function
    ''' <summary>
    ''' Running the month handler with the current combo selection performs the first full load.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            クライアントForm_cmb基準年月Click(.cmb基準年月, System.EventArgs.Empty)
        End With
    End Sub

#Region "スクロールバーの同期"
    Private Sub クライアントForm_MyGridDetScroll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With クライアントForm
            ' The detail grid drives the totals grid, and the header copies the totals grid's new
            ' offset. The header has no scroll handler of its own.
            .MyGridSum.HorizontalScrollingOffset = .MyGridDet.HorizontalScrollingOffset
            .MyGridHeader.HorizontalScrollingOffset = .MyGridSum.HorizontalScrollingOffset
        End With
    End Sub
    Private Sub クライアントForm_MyGridSumScroll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With クライアントForm
            .MyGridDet.HorizontalScrollingOffset = .MyGridSum.HorizontalScrollingOffset
            .MyGridHeader.HorizontalScrollingOffset = .MyGridSum.HorizontalScrollingOffset
        End With
    End Sub
#End Region

#Region "CSV出力"
    Private Sub クライアントForm_btnデータCSV出力Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            With クライアントForm.sfdCSV出力用
                If mIs全エディション_ただし高齢者住宅版を除く Then
                    .Title = "有料サービス情報のCSVデータを保存するフォルダとファイル名を指定してください。"
                    ' The file name is the layout prefix plus the base month as yyMM. The
                    ' user/total layout also adds the selected kind's short name.
                    .FileName = "有料サービス一覧_利用者別" & Me.m基準年月.ToString("yyMM")
                    If クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類 <> 0 Then
                        .FileName &= "_" & c請求_基本.Getサービス種類名称(クライアントForm.Myサービス種類ボタン1._選択済み_サービス種類, en.Getサービス種類名称_オプション.短縮名)
                    End If
                Else
                    .Title = "居住サービス情報のCSVデータを保存するフォルダとファイル名を指定してください。"
                    .FileName = "居住サービス一覧_利用者別" & Me.m基準年月.ToString("yyMM")
                End If
                .CheckPathExists = True
                .InitialDirectory = ""
                .Filter = "CSVファイル(*.CSV)|*.CSV|全てのファイル(*.*)|*.*"
                Dim sFileName As String = ""

                If .ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If

                sFileName = .FileName
                Dim flg As Boolean = False
                If MsgBox("先頭行に、フィールド名を出力しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    flg = True
                End If

                Dim dt As New DataTable
                If mIs全エディション_ただし高齢者住宅版を除く Then
                    ' The housing layout follows the current sort radio; the user/total layout has
                    ' a single order.
                    dt = Me.DisplayData.GetCsvData
                Else
                    If クライアントForm.radio居室情報登録順.Checked Then
                        dt = Me.DisplayData.GetCsvData_居室順
                    Else
                        dt = Me.DisplayData.GetCsvData_名前順
                    End If
                End If
                RemoveColumn(dt, True)

                ' For an empty table a message is shown and no file is written.
                If dt.Rows.Count = 0 Then
                    PropMsg.Show("1003", MsgBoxStyle.OkOnly, "")
                    Return
                End If

                ' Holds 1001 lines. i的 is the index of the last line written; more lines than that
                ' throw, and the Catch below reports the failure.
                Dim s(1000) As String
                Dim i的 As Integer = -1

                ' The header row has the fixed leading names, then three fields per service: unit
                ' price, then days and amount for monthly items, or count and amount for others.
                If flg Then
                    i的 += 1
                    Dim stl As String = ""
                    If mIs全エディション_ただし高齢者住宅版を除く Then
                        stl = "利用者名,当月請求合計"
                    Else
                        stl = "居住者名,居室情報,当月請求合計"
                        If mCashManager.m初期値情報.各種登録情報_部屋情報の家賃を使う Then
                            stl &= ",家賃"
                        End If
                    End If
                    For Each item As cデータ_登録_有料サービス In Me.mカラム_有料サービス_リスト
                        If mIs全エディション_ただし高齢者住宅版を除く Then
                            If mカラム_非表示.Contains(item) Then
                                Continue For
                            End If
                        End If
                        stl &= ",""" & item.課金名称 & "／単価"""
                        If item._p課金単位 = cデータ_登録_有料サービス.en課金単位.月単位 Then
                            stl &= ",""" & item.課金名称 & "／日数"""
                            stl &= ",""" & item.課金名称 & "／金額"""
                        Else
                            stl &= ",""" & item.課金名称 & "／個数"""
                            stl &= ",""" & item.課金名称 & "／金額"""

                        End If
                    Next
                    s(i的) = stl
                End If

                For i As Integer = 0 To dt.Rows.Count - 1
                    i的 += 1
                    Dim data As String = ""
                    ' Every field is wrapped in double quotes and the fields are joined with
                    ' commas.
                    For ii As Integer = 0 To dt.Columns.Count - 1
                        If ii > 0 Then data &= ","
                        data &= """"
                        data &= dt.Rows(i).Item(ii).ToString
                        data &= """"
                    Next
                    s(i的) = data
                Next

                ' Trims the array to the lines actually written before the whole file is saved.
                ReDim Preserve s(i的)
                cCsvFile.WriteAll(s, sFileName)
                If mIs全エディション_ただし高齢者住宅版を除く Then
                    PropMsg.Show("3950", MsgBoxStyle.OkOnly, "有料サービス情報")
                Else
                    PropMsg.Show("3950", MsgBoxStyle.OkOnly, "居住サービス情報")
                End If
            End With
        Catch ex As Exception
            ' Any failure, including a dialog or write error, ends in this message with the
            ' exception text.
            MsgBox("CSVファイルの書き出しに失敗しました。" & ex.Message)
        End Try
    End Sub
#End Region

End Class
