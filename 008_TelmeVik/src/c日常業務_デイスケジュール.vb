''' <summary>
''' デイスケジュール: the day's board of every listed client's schedules (the month's actual
''' schedules that touch the day) drawn by Myビュー_日常業務デイ, with the day's reports and contacts
''' listed on the right. Filters: reading, care manager and provider (care-manager mode), floor
''' (residence mode) and service kind (provider mode).
''' </summary>
Public Class c日常業務_デイスケジュール
    Inherits c画面_基本

    Private WithEvents クライアントForm As f日常業務_デイスケジュール
    Private mViewList() As cデータ_日常業務_報告と連絡
    Private mIsIgnoreEvent As Boolean
    Private mOldTime As Date

    Public Sub New()
        クライアントForm = New f日常業務_デイスケジュール
        初期処理前_コントロール非表示()
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        MyBase.CreateControlList()

        mIsIgnoreEvent = True
        With クライアントForm
            .My対象年月日1._My日付 = fc.d日付関係.西暦YMD(fc.d日付関係.当日())
            .zBase支援用検索条件.Visible = fc.Is居宅支援モード
            .zBase居住検索条件.Visible = fc.Is居住モード
            .Myサービス種類ボタン1.Visible = fc.Isサービス提供モード

            .cmb担当者.Items.Add(New cComboData("(全員)", ""))
            .cmb担当者.Items.AddRange(mCashManager.Get職員_氏名リスト(True, True))
            .cmb担当者.SelectedIndex = 0
            .cmb表示順.Items.AddRange(New Object() {"よみ順", "開始時間順"})
            .cmb表示順.SelectedIndex = 0

            AddHandler .VisibleChanged, AddressOf クライアントForm_最小化
            AddHandler .My対象年月日1._MyTextChanged, AddressOf クライアントForm_Change条件
            AddHandler .MySelectYomi1._MySelectYomi, AddressOf クライアントForm_よみClick
            AddHandler .cmb担当者.SelectedIndexChanged, AddressOf クライアントForm_Change条件
            AddHandler .cmbサービス提供事業者.SelectedIndexChanged, AddressOf クライアントForm_Change条件
            AddHandler .cmbフロア情報.SelectedIndexChanged, AddressOf クライアントForm_Change条件
            AddHandler .cmb表示順.SelectedIndexChanged, AddressOf クライアントForm_Change条件
            AddHandler .Myサービス種類ボタン1.btnサービス種類Click, AddressOf クライアントForm_Change条件
            AddHandler .Myビュー_日常業務デイ1._My氏名DoubleClick, AddressOf クライアントForm_氏名DoubleClick
            AddHandler .Myビュー_日常業務デイ1._MyスケジュールDoubleClick, AddressOf クライアントForm_スケジュールDoubleClick
            AddHandler .Myビュー_日常業務デイ1._My背景DoubleClick, AddressOf クライアントForm_背景DoubleClick
            AddHandler .MyGradSelectList1._MyListDoubleClick, AddressOf クライアントForm_報告と連絡DoubleClick
            AddHandler .btn報告と連絡.Click, AddressOf クライアントForm_btn報告と連絡Click
            AddHandler .btn文字色説明設定.Click, AddressOf クライアントForm_btn文字色説明設定Click
            AddHandler .Button1.Click, AddressOf クライアントForm_印刷Click
            AddHandler .Timer1.Tick, AddressOf クライアントForm_Timer1Tick
        End With
        mIsIgnoreEvent = False
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        初期処理前_コントロール全表示()
        With クライアントForm
            ' Ticks every second for the clock; the time axis moves once a minute.
            .Timer1.Interval = 1000
            .Timer1.Enabled = True
        End With
        Renewデイスケジュール()
    End Sub

    ''' <summary>
    ''' Rebuilds the board for the chosen day: the listed clients (reading and care-manager filter),
    ''' each with the actual schedules of the day's month that overlap the day, then the provider,
    ''' floor and service-kind filters, the order and the counts; then the day's reports.
    ''' </summary>
    Public Sub Renewデイスケジュール()
        Dim old無視 = mIsIgnoreEvent
        mIsIgnoreEvent = True
        With クライアントForm
            Dim 対象日 As Date = fc.d日付関係.西暦YMD(.My対象年月日1._My日付)
            Dim 翌日 As Date = 対象日.AddDays(1)
            Dim 担当者 As String = CType(.cmb担当者.SelectedItem, cComboData).内部キー
            Dim 事業所 As String = ""
            If .cmbサービス提供事業者.SelectedItem IsNot Nothing Then 事業所 = CType(.cmbサービス提供事業者.SelectedItem, cComboData).内部キー
            Dim フロア As String = ""
            If .cmbフロア情報.SelectedItem IsNot Nothing Then フロア = CType(.cmbフロア情報.SelectedItem, cComboData).内部キー
            Dim 種類 As Integer = .Myサービス種類ボタン1._選択済み_サービス種類

            Dim items As New List(Of Myビュー_日常業務デイ.Myビュー_日常業務デイ_Data)
            Dim 事業所リスト As New List(Of cComboData)
            Dim 件数 As Integer = 0
            Dim フロアリスト As New List(Of cComboData)
            Dim 居住情報 As cデータ_利用者_スケジュール情報 = Nothing
            Dim 外出外泊 As New List(Of cデータ_外出外泊)
            If fc.Is居住モード Then
                居住情報 = New cデータ_利用者_スケジュール情報(対象日, 翌日.AddSeconds(-1))
                cデータ_外出外泊.Loadデータ(外出外泊, 対象日, 翌日)
            End If
            Dim group() As cCashRiyosya = mCashManager.GetRiyosyaGroup(False, "", .MySelectYomi1._よみIndex, 担当者, 対象日, 0)
            For i As Integer = 1 To UBound(group)
                Dim r As cCashRiyosya = group(i)
                Dim 居住 As New List(Of c月間DB_データ)
                If 居住情報 IsNot Nothing Then
                    ' The floor is that of the room the client holds on the day.
                    Dim 在室 As cデータ_利用者_スケジュール情報.cスケジュール情報 = 居住情報.Find利用者(r.PK_Key, 対象日)
                    Dim f As String = 在室.フロア情報
                    居住 = Make居住スケジュール(r.PK_Key, 在室, 外出外泊)
                    If "" <> f AndAlso Not フロアリスト.Exists(Function(c) c.内部キー = f) Then フロアリスト.Add(New cComboData(f, f))
                    If "" <> フロア AndAlso f <> フロア Then Continue For
                End If
                Dim d As New Myビュー_日常業務デイ.Myビュー_日常業務デイ_Data
                d.FK_Riyosya = r.PK_Key
                d.氏名 = r.simei
                d.利用者_電話 = r.TEL
                d.利用者_携帯 = r.TEL_keitai
                d.担当者_氏名 = r.TantosyaSimei
                Dim 担当 As cデータ_ログイン = mCashManager.Get職員情報(r.TantosyaId)
                d.担当者_電話 = 担当.TEL
                d.担当者_携帯 = 担当.KeitaiTel
                d.連絡先_関係 = r.Renraku1_Kankei
                d.連絡先_電話 = r.Renraku1_TEL
                d.主治医_氏名 = r.Syujii_Simei
                d.主治医_電話 = r.Syujii_TEL
                Dim t = r.GetHokensyoInf(対象日, False, "")
                If t IsNot Nothing Then
                    d.Is予防 = (t.Yokaigodo = "要支援１" OrElse t.Yokaigodo = "要支援２")
                    ' The care-manager office (shown in provider mode) is the one the insurance names.
                    If "" <> t.SiteiJigyosyoNo43_Jno Then mCashManager.Get_サービス事業所情報_JigyosyoNo(43, t.SiteiJigyosyoNo43_Jno, "", d.居宅介護支援事業所名)
                End If
                d.スケジュール_リスト = New List(Of c月間DB_データ)
                For Each s As c月間DB_データ In 居住.Concat(Load月間実績(r.PK_Key, 対象日))
                    If Not (s.サービス開始日時 < 翌日 AndAlso 対象日 <= s.サービス終了日時) Then Continue For
                    If "" <> s.FK_サービス事業所 AndAlso Not 事業所リスト.Exists(Function(c) c.内部キー = s.FK_サービス事業所) Then 事業所リスト.Add(New cComboData(s.サービス事業所名, s.FK_サービス事業所))
                    If "" <> 事業所 AndAlso s.FK_サービス事業所 <> 事業所 Then Continue For
                    If 0 < 種類 AndAlso s.Intサービス種類 <> 種類 Then Continue For
                    If s.サービス開始日時 < 対象日 AndAlso s.Intサービス種類 = 5 Then d.Is前泊スケジュールあり = True
                    If s.Intサービス種類 = 5 OrElse s.Is小規模多機能_宿泊スケジュール Then d.Is宿泊スケジュールあり = True
                    d.スケジュール_リスト.Add(s)
                Next
                d.Isスケジュールなし = (0 = d.スケジュール_リスト.Count)
                ' With a provider or service kind chosen, only clients who have such a schedule stay.
                If d.Isスケジュールなし AndAlso ("" <> 事業所 OrElse 0 < 種類) Then Continue For
                件数 += d.スケジュール_リスト.Count
                items.Add(d)
            Next
            If 1 = .cmb表示順.SelectedIndex Then items.Sort(AddressOf Compare開始時間)

            Set選択コンボ(.cmbサービス提供事業者, "(全事業所)", 事業所リスト, 事業所)
            If fc.Is居住モード Then Set選択コンボ(.cmbフロア情報, "(全フロア)", フロアリスト, フロア)
            .lbl件数_全スケジュール.Text = "スケジュール件数：" & 件数 & " 件"
            .Myビュー_日常業務デイ1.対象日 = 対象日
            .Myビュー_日常業務デイ1.s_set選択_サービス種類(種類)
            .Myビュー_日常業務デイ1.Items = items
            .Myビュー_日常業務デイ1.Set時間軸(fc.d日付関係.当日())
            .Myビュー_日常業務デイ1.Refresh()
            .My日付表示パネル1._My日付 = fc.d日付関係.当日()
            Renewイベントリスト(対象日)
        End With
        mIsIgnoreEvent = old無視
    End Sub

    ''' <summary>
    ''' Residence mode: the client's stay in the room held on the day (kind 5, 在室) and the outings
    ''' (8), overnight stays away (9), clinic visits (7) and visits (6) recorded for the day.
    ''' </summary>
    Public Shared Function Make居住スケジュール(ByVal FK_利用者 As String, ByVal 在室 As cデータ_利用者_スケジュール情報.cスケジュール情報, ByVal 外出外泊 As List(Of cデータ_外出外泊)) As List(Of c月間DB_データ)
        Dim ret As New List(Of c月間DB_データ)
        If 在室.Is居住 Then ret.Add(New c月間DB_データ With {.FK_利用者 = FK_利用者, .対象_サービス種類 = "5", .対象_サービスコード名称 = 在室.部屋名称,
                                                                   .サービス開始日時 = 在室.部屋情報_入所日, .サービス終了日時 = 在室.部屋情報_退所日.Date.AddDays(1)})
        For Each g As cデータ_外出外泊 In 外出外泊
            If g.FK_利用者 <> FK_利用者 Then Continue For
            Dim 種類 As String = If(g.Is面会, "6", If(g.Is受診, "7", If(g.Is外泊, "9", "8")))
            ret.Add(New c月間DB_データ With {.FK_利用者 = FK_利用者, .対象_サービス種類 = 種類, .対象_サービスコード名称 = g.外出外泊先,
                                              .サービス開始日時 = g.開始日時, .サービス終了日時 = g.終了日時})
        Next
        Return ret
    End Function

    ''' <summary>The client's actual schedules of the day's month (trial calculations left out).</summary>
    Private Function Load月間実績(ByVal FK_利用者 As String, ByVal 対象日 As Date) As List(Of c月間DB_データ)
        Dim ret As New List(Of c月間DB_データ)
        Dim adoObj As cAdo = fc.AdoObj_Seq
        adoObj.GetRs(c月間DB_データ.MakeSQL_月間スケジュール("T_実績管理_居宅_月間", FK_利用者, fc.d日付関係.西暦YM_Int(対象日), " <> '試算'"))
        Do Until adoObj.EOF
            Dim s As New c月間DB_データ
            s.LoadData_Ado(adoObj, en.プランまたは実績.実績)
            If "" <> s.対象_サービス種類 Then ret.Add(s)
            adoObj.MoveNext()
        Loop
        Return ret
    End Function

    Private Shared Function Compare開始時間(ByVal x As Myビュー_日常業務デイ.Myビュー_日常業務デイ_Data, ByVal y As Myビュー_日常業務デイ.Myビュー_日常業務デイ_Data) As Integer
        Dim a As Date = If(x.スケジュール_リスト.Count = 0, Date.MaxValue, x.スケジュール_リスト.Min(Function(s) s.サービス開始日時))
        Dim b As Date = If(y.スケジュール_リスト.Count = 0, Date.MaxValue, y.スケジュール_リスト.Min(Function(s) s.サービス開始日時))
        Return a.CompareTo(b)
    End Function

    ''' <summary>
    ''' A filter combo lists what the day's board holds (providers of its schedules, floors of its
    ''' clients) after an entry for all; the choice stays when it is still listed.
    ''' </summary>
    Private Shared Sub Set選択コンボ(ByVal cmb As ComboBox, ByVal 全て As String, ByVal リスト As List(Of cComboData), ByVal 選択 As String)
        cmb.Items.Clear()
        cmb.Items.Add(New cComboData(全て, ""))
        cmb.SelectedIndex = 0
        For Each c In リスト
            cmb.Items.Add(c)
            If c.内部キー = 選択 Then cmb.SelectedIndex = cmb.Items.Count - 1
        Next
    End Sub

    ''' <summary>The day's reports and contacts, by time, coloured by their display colour.</summary>
    Private Sub Renewイベントリスト(ByVal 対象日 As Date)
        fc.AdoObj_Seq.パラメータ("@年月日", 対象日.Date)    'MakeList reads through AdoObj_Seq
        mViewList = cデータ_基本.MakeList(Of cデータ_日常業務_報告と連絡)("T_日常業務_報告連絡", "[年月日] = @年月日", "[時刻], [Seq番号]")
        With クライアントForm.MyGradSelectList1
            .ListIndex = -1
            .ListClear()
            For Each k As cデータ_日常業務_報告と連絡 In mViewList
                Dim time As String = ""
                If mAdo.isNullDate(k.時刻) = False Then time = fc.d日付関係.時間HM(k.時刻, False)
                Dim syubetu As String = If(k.表示区分 = "利用者名", k.姓名, k.分類)
                Dim mojiColor As Color = Color.Black
                If k.表示色 = "緑" Then
                    mojiColor = Color.FromArgb(0, 128, 0)
                ElseIf k.表示色 = "赤" Then
                    mojiColor = Color.FromArgb(192, 0, 0)
                ElseIf k.表示色 = "青" Then
                    mojiColor = Color.FromArgb(0, 0, 192)
                End If
                .ListAdd(New cComboData(time, Color.Black, 1, syubetu, mojiColor, 40, "■", Color.FromArgb(200, 200, 200), 130, k.更新キー))
            Next
            .Refresh()
        End With
        クライアントForm.lbl件数_全イベント.Text = "計" & mViewList.Length & "件"
        クライアントForm.lbl件数_報告と連絡.Text = mViewList.Length & " 件"
    End Sub

    Private Sub クライアントForm_Change条件(ByVal sender As Object, ByVal e As EventArgs)
        If mIsIgnoreEvent Then Return
        Renewデイスケジュール()
    End Sub

    Private Sub クライアントForm_よみClick(ByVal yomi As Integer)
        クライアントForm_Change条件(Nothing, Nothing)
    End Sub

    Private Sub クライアントForm_Timer1Tick(ByVal sender As Object, ByVal e As EventArgs)
        If クライアントForm Is Nothing Then Return
        Dim now As Date = fc.d日付関係.当日()
        クライアントForm.My日付表示パネル1._My日付 = now
        If now.Minute <> mOldTime.Minute OrElse now.Hour <> mOldTime.Hour Then
            mOldTime = now
            クライアントForm.Myビュー_日常業務デイ1.Set時間軸(now)
        End If
    End Sub

    ''' <summary>A client's name opens the client's basic information.</summary>
    Private Sub クライアントForm_氏名DoubleClick(ByVal sender As Myビュー_日常業務デイ, ByVal SelectedFK_利用者 As String)
        If "" = SelectedFK_利用者 Then Return
        mFirstCare_共通情報.Selected利用者Key = SelectedFK_利用者
        Run.DispatchPage(en.タブボタン_番号.利用者情報, en.タブシート_番号.利用者情報_基本, 0, False)
    End Sub

    ''' <summary>A schedule, or the row's background, opens the client's actual schedule of that month.</summary>
    Private Sub クライアントForm_スケジュールDoubleClick(ByVal sender As Myビュー_日常業務デイ, ByVal Selected月間スケジュール As c月間DB_データ)
        Open実績スケジュール(Selected月間スケジュール.FK_利用者)
    End Sub

    Private Sub クライアントForm_背景DoubleClick(ByVal sender As Myビュー_日常業務デイ, ByVal SelectedFK_利用者 As String, ByVal Click時刻 As Date)
        Open実績スケジュール(SelectedFK_利用者)
    End Sub

    Private Sub Open実績スケジュール(ByVal FK_利用者 As String)
        If "" = FK_利用者 Then Return
        mFirstCare_共通情報.Selected利用者Key = FK_利用者
        mFirstCare_共通情報.Selected対象年月日 = クライアントForm.My対象年月日1._My日付
        Run.DispatchPage(en.タブボタン_番号.実績管理, en.タブシート_番号.実績管理_月間個人実績, 0, False)
    End Sub

    Private Sub クライアントForm_報告と連絡DoubleClick(ByVal Index As Integer, ByRef obj As cComboData)
        For Each k As cデータ_日常業務_報告と連絡 In mViewList
            If obj.内部キー = k.更新キー Then
                Run.日常業務吹き出し_データ = k
                Run.Show利用者一覧リスト付き_ダイアログ(New c日常業務吹き出し_報告と連絡, True, False, False)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>A new report starts on the client chosen on the board.</summary>
    Private Sub クライアントForm_btn報告と連絡Click(ByVal sender As Object, ByVal e As EventArgs)
        Run.日常業務吹き出し_データ = New cデータ_日常業務_報告と連絡
        Dim fk As String = クライアントForm.Myビュー_日常業務デイ1.Click利用者
        If "" <> fk Then
            Run.日常業務吹き出し_データ.FK_利用者 = fk
            mFirstCare_共通情報.Selected利用者Key = fk
        End If
        Run.Show利用者一覧リスト付き_ダイアログ(New c日常業務吹き出し_報告と連絡, True, False, False)
    End Sub

    ''' <summary>
    ''' 印刷: the board of each day from 開始日 to 終了日 that dディスケジュール印刷 asks, with the board's
    ''' filters; a landscape page per 27 clients, the twelve hours from the chosen start hour (as the dialog says),
    ''' each schedule a cell on that axis with its kind (as the board shows it) and its code name cut to the cell's width.
    ''' </summary>
    Private Sub クライアントForm_印刷Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim 表示日 As Date = クライアントForm.My対象年月日1._My日付
        Dim dlg As New dディスケジュール印刷 With {.開始日 = 表示日, .終了日 = 表示日}
        If dlg.ShowDialog(クライアントForm) <> DialogResult.OK Then Return
        Dim 開始時 As Integer = fc.ToInt(PropIni.PrintOption日常業務_デイスケジュール_印刷開始時間, False)
        Dim 時間幅 As Integer = (2770 - 400) \ 12
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
        Dim 日 As Date = dlg.開始日.Date
        Do While 日 <= dlg.終了日.Date
            mIsIgnoreEvent = True
            クライアントForm.My対象年月日1._My日付 = 日
            Renewデイスケジュール()
            Dim items = クライアントForm.Myビュー_日常業務デイ1.Items
            Dim 軸開始 As Date = 日.AddHours(開始時)
            For i As Integer = 0 To Math.Max(items.Count, 1) - 1
                If 0 = i Mod 27 Then
                    m印刷処理.PrintDataListOfList.Add(New List(Of c印刷_Cell))
                    Dim pd = m印刷処理.PrintDataListOfList.Last
                    Dim t As New c印刷_Cell(pd, 0, 0, 2770, 80, Color.White, PropIni.PrintOption日常業務_デイスケジュール_タイトル & "　" & fc.d日付関係.和暦YMD(日) & "(" & fc.d日付関係.曜日_String(日) & ")", "ＭＳ ゴシック", 14, en.印刷_枠指定.なし)
                    For h As Integer = 0 To 11
                        Dim c As New c印刷_Cell(pd, 400 + h * 時間幅, 100, 時間幅, 50, Color.FromArgb(230, 230, 230), CStr((開始時 + h) Mod 24))
                    Next
                End If
                If items.Count = 0 Then Exit For
                Dim p = m印刷処理.PrintDataListOfList.Last
                Dim top As Integer = 150 + (i Mod 27) * 60
                Dim n As New c印刷_Cell(p, 0, top, 400, 60, Color.White, items(i).氏名)
                Dim r As New c印刷_Cell(p, 400, top, 時間幅 * 12, 60, Color.White, "")
                For Each s As c月間DB_データ In items(i).スケジュール_リスト
                    Dim 開始 As Double = Math.Max(0, (s.サービス開始日時 - 軸開始).TotalMinutes)
                    Dim 終了 As Double = Math.Min(12 * 60, (s.サービス終了日時 - 軸開始).TotalMinutes)
                    If 終了 <= 開始 Then Continue For
                    Dim w As Integer = Math.Max(1, CInt((終了 - 開始) * 時間幅 / 60))
                    Dim b As New c印刷_Cell(p, 400 + CInt(開始 * 時間幅 / 60), top + 5, w, 50, Color.FromArgb(220, 230, 250), s.getデイスケジュール表示_サービス名称() & s.getデイスケジュール印刷時_サービスコード名称(w \ 15))
                Next
            Next
            日 = 日.AddDays(1)
        Loop
        クライアントForm.My対象年月日1._My日付 = 表示日
        Renewデイスケジュール()
        mIsIgnoreEvent = False
        Call New c印刷プレビュー(en.印刷_方向.よこ, "デイスケジュール").Show(0, m印刷処理.PrintDataListOfList.Count - 1)
    End Sub

    Private Sub クライアントForm_btn文字色説明設定Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim dia As New d文字色説明設定
        dia.ShowDialog(クライアントForm)
    End Sub

    Public Overrides Sub 利用者一覧リスト付き_ダイアログ_Closed()
        If Run.利用者一覧リスト付き_ダイアログ_戻り値 <> en.吹き出し_戻り値.Cancel Then Renewデイスケジュール()
    End Sub

    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As EventArgs)
        If クライアントForm Is Nothing Then
        ElseIf クライアントForm.Visible Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If
    End Sub

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function

    ''' <summary>The board only shows; it has no record of its own.</summary>
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return Nothing
    End Function

    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function

    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function
End Class
