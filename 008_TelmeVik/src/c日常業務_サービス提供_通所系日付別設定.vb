' Runs the day-care by-date settings screen. It builds the form, enables service buttons and grid
' columns according to the offices the cached data allows, and fills per-user rows for the target
' date. The constructor must run in this order: create the form, set up controls (which also wires
' every event handler), set up the view, then build the data. The data build ends by rebuilding
' the start-time and attendance combos and redisplaying the list, and combo changes lead to the
' same redisplay. The target date, the user lists and the non-insurance service list are instance
' state shared by these steps.
Option Strict Off
Option Explicit On
Imports System.Collections.Generic
Partial Public Class c日常業務_サービス提供_通所系日付別設定
    Inherits c一覧表示_基本クラス


    ''' <summary>
    ''' 対象年月日データを作る
    ''' </summary>
    Private Sub s_create対象年月日_データ()
        ' Both lists are emptied first so that a rebuild for another date never keeps rows from
        ' the previous one.
        Me._p全利用者データ_リスト.Clear()
        Me._p表示用_利用者データ_リスト.Clear()
        ''
        If True Then
            ' Record data for the target date is loaded before any per-user row is built. The "not
            ' entered" label shows only when f_Findおたより帳データ returns Nothing.
            c通所系日付別設定DataSet.s_Create記録データ_リスト(_p対象年月日)
            クライアントForm.lbl本日のおたより_未入力.Visible = (c通所系日付別設定DataSet.f_Findおたより帳データ("") Is Nothing)


            Dim data_開始時間 As cSqlString = New cSqlString()
            ' The current start-time selection is captured before the combo is cleared, so it can
            ' be restored further down.
            Dim cmb開始時間 As cComboData = CType(クライアントForm.cmb開始時間.SelectedItem, cComboData)

            Dim data_利用者 As cSqlString = New cSqlString()


            ' Nothing entries and users whose IsYuko is False produce no row and add nothing to
            ' either combo.
            For Each 利用者 As cCashRiyosya In mCashManager.mRiyosya
                If 利用者 Is Nothing Then Continue For
                If Not 利用者.IsYuko Then Continue For

                ' A Nothing result means the user gets no row for this date. Only users with a
                ' non-Nothing result are listed and feed the combos.
                Dim one As c通所系日付別設定DataSet = c通所系日付別設定DataSet.f_Create本日の通所系サービス_利用者(利用者)
                If one IsNot Nothing Then
                    Me._p全利用者データ_リスト.Add(one)

                    Dim 開始時間 As String = one.開始終了時間
                    開始時間 = fc.s文字関係.Mid_指定文字直前まで(開始時間, "-")
                    data_開始時間.Add(開始時間, True, "", ",", "")


                    ' Insurance details are taken as of the target date, not today, so care level
                    ' and 予防 status match the date being shown.
                    Dim 保険書 As cCashHokensyo = 利用者.GetHokensyoInf(Me._p対象年月日, True, "")
                    With one
                        .Is予防 = 保険書.IsYobo
                        .要介護度 = 保険書.Yokaigodo


                        Dim 居宅介護支援事業所名 As String = ""
                        Dim 事業所名 As String = ""
                        Dim 担当マネ氏名 As String = ""

                        Call mCashManager.Get_サービス事業所情報_JigyosyoNo(43, 保険書.SiteiJigyosyoNo43_Jno, 居宅介護支援事業所名, 事業所名, False, "", "")
                        ' If the lookup under code 43 finds no support office name and the user is
                        ' 予防, the same office number is looked up again under code 46.
                        If "" = 居宅介護支援事業所名 AndAlso 保険書.IsYobo Then
                            Call mCashManager.Get_サービス事業所情報_JigyosyoNo(46, 保険書.SiteiJigyosyoNo43_Jno, 居宅介護支援事業所名, 事業所名, False, "", "")

                        End If
                        担当マネ氏名 = 保険書.SiteiJigyosyoNo43_Tanto
                        ' Unless the card marks another office, the card's care-manager name is
                        ' replaced by the staff record's name and mobile number, found through the
                        ' user's TantosyaId.
                        If Not 保険書.IsTajigyosyo Then
                            Dim 担当マネ As cデータ_ログイン = mCashManager.Get職員情報(利用者.TantosyaId)
                            担当マネ氏名 = 担当マネ.Sei + " " + 担当マネ.Mei + " 携帯TEL：" + 担当マネ.KeitaiTel
                        End If

                        ' An empty landline number falls back to the mobile number, and the
                        ' contact number at 63 does the same.
                        Dim 利用者TEl As String = 利用者.TEL
                        If "" = 利用者TEl Then 利用者TEl = 利用者.TEL_keitai
                        Dim 連絡先TEL As String = 利用者.Renraku1_TEL
                        If "" = 連絡先TEL Then 連絡先TEL = 利用者.Renraku1_TEL_Keitai

                        ' The tooltip lines are separated by vbCr: name and care level, phone
                        ' numbers, support office with care manager, then the attending doctor.
                        .ツールチップ_利用者名 = "" & 利用者.simei & "【" & .要介護度 & "】" & vbCr & _
                            "利用者TEL：" & 利用者TEl & " <" & 利用者.Renraku1_Kankei & ">" & _
                            "連絡先TEL：" & 連絡先TEL & vbCr & _
                            "居宅介護支援事業所名：" & 保険書.SiteiJigyosyoNo43_Jno & " " & 事業所名 & " 担当ケアマネ：" & 担当マネ氏名 & vbCr & _
                            "主治医 氏名：" & 利用者.Syujii_Simei & " TEL：" & 利用者.Syujii_TEL

                        ' The record category text and the attendance text cut at vbCr are
                        ' collected here to build the attendance combo.
                        data_利用者.Add(en.enumToString(.f_Get記録区分(Nothing, Nothing, Nothing), True), True, "'", ",", fc.s文字関係.Mid_指定文字直前まで(.出欠席, vbCr))
                    End With
                End If

            Next

            '開始時間コンボ
            With クライアントForm.cmb開始時間


                ' The handler is detached so that clearing and re-selecting items does not trigger
                ' a redisplay mid-rebuild. The single redisplay happens once both combos are
                ' finished.
                RemoveHandler .SelectedIndexChanged, AddressOf cmb開始時間Click
                Dim selectedItem As cComboData = Nothing

                .Items.Clear()
                ' The "(無指定)" entry with an empty key sits at index 0 and is the fallback
                ' selection.
                .Items.Add(New cComboData("(無指定)", ""))

                Array.Sort(data_開始時間.List)
                For Each item As String In data_開始時間.List
                    ' Only the shown text is widened and given "～"; the key keeps the raw start
                    ' time, so the comparison with the earlier selection's key still matches.
                    Dim data As New cComboData(StrConv(item, VbStrConv.Wide) + "～", item)
                    .Items.Add(data)
                    If cmb開始時間 IsNot Nothing AndAlso cmb開始時間.内部キー = item Then
                        selectedItem = data
                    End If
                Next

                ' If the earlier selection's start time still exists on the new date, it stays
                ' selected; otherwise the combo falls back to index 0.
                If selectedItem IsNot Nothing Then
                    .SelectedItem = selectedItem
                Else
                    .SelectedIndex = 0
                End If

                AddHandler .SelectedIndexChanged, AddressOf cmb開始時間Click
            End With

            '出欠席コンボ
            Dim wData As cComboData
            With クライアントForm.cmb出欠席
                ' The attendance combo is rebuilt the same way, but its selection always resets to
                ' index 0 and is never restored.
                RemoveHandler .SelectedIndexChanged, AddressOf cmb出欠席Click

                .Items.Clear()
                .Items.Add(New cComboData("(無指定)", ""))

                Array.Sort(data_利用者.List)
                For Each item As String In data_利用者.ExtraList

                    ' Both the text and the key are converted to narrow width.
                    wData = New cComboData(StrConv(item, VbStrConv.Narrow), StrConv(item, VbStrConv.Narrow))
                    .Items.Add(wData)
                Next
                .SelectedIndex = 0

                AddHandler .SelectedIndexChanged, AddressOf cmb出欠席Click
            End With

        End If
        ' This redisplays the list once, after both combos have been rebuilt.
        Call Me.Reload画面上のリスト()

    End Sub

    ''' <summary>
    ''' Both combo handlers do nothing but redisplay the list.
    ''' </summary>
    Private Sub cmb開始時間Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call Me.Reload画面上のリスト()
    End Sub

    Private Sub cmb出欠席Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call Me.Reload画面上のリスト()
    End Sub

    ''' <summary>
    ''' After redisplaying, the functional-training master cache is recreated.
    ''' </summary>
    Public Overrides Sub Reload画面上のリスト(Optional ByVal isRenew As Boolean = False)
        Me.s_show一覧全データ_再表示()
        Call cデータ_機能訓練記録02_詳細.CreateCashList機能訓練マスター()
    End Sub

#Region "初期化"
    ''' <summary>
    ''' The order matters: the form must exist before Run and the controls use it, and the data
    ''' build runs last because it needs the grid, the date and the non-insurance service list.
    ''' </summary>
    Sub New()
        Me.クライアントForm = New f日常業務_サービス提供_通所日付別設定

        ' The base date is set to today before s_initControls reads it.
        Selected付帯サービス_基準年月日 = fc.d日付関係.当日 '20170801

        '各サービス - 対象日一覧表示 ************************************************************************

        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True
        Call Me.s_initControls()
        Call Me.s_initView()

        Call Me.s_create対象年月日_データ()

    End Sub

    Private Function f_getColor日常業務背景色() As Color
        Return Run.Get背景色と枠色(Run.MajorNo)
    End Function

    ''' <summary>
    ''' 初期設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub s_initControls()
        With Me.クライアントForm
            .lbl対象日.BackColor = Me.f_getColor日常業務背景色
            .zBase合計.BackColor = Me.f_getColor日常業務背景色

            .lbl画面別_対象XX件数.BackColor = Me.f_getColor日常業務背景色
            .lbl画面別_対象XX件数.Text = ""

            .lbl表示件数.BackColor = Run.Get背景色と枠色(Run.MajorNo)

            '’対象日付
            Dim tgtDate As Date = Selected付帯サービス_基準年月日
            ' A null date becomes today. A date on the 1st of the current month also becomes
            ' today: for example, if today is the 15th, the 1st of this month is replaced with the
            ' 15th, while the 1st of any other month is kept.
            If mAdo.isNullDate(tgtDate) Then
                tgtDate = fc.d日付関係.当日
            ElseIf fc.d日付関係.西暦YM_Int(tgtDate) = fc.d日付関係.西暦YM_Int(fc.d日付関係.当日) AndAlso 1 = fc.d日付関係.日付D_Int(tgtDate) Then
                tgtDate = fc.d日付関係.当日
            End If
            Me._p対象年月日 = tgtDate
            ' The date panel is always set to today, whatever target date was chosen above.
            Me.クライアントForm.My日付表示パネル1._My日付 = fc.d日付関係.当日

            Dim Str通所系サービス提供可能種類 As String = c通所系日付別設定DataSet.f_MakeSQL_自社サービス種類と事業所(True)
            ' Codes are searched with their quotes, so only a whole quoted code matches, not
            ' digits inside another value. A button is disabled when neither of its two codes is
            ' present.
            If 0 < InStr(Str通所系サービス提供可能種類, "'15'") OrElse 0 < InStr(Str通所系サービス提供可能種類, "'65'") Then
            Else
                .btn通所介護15.Enabled = False
            End If
            If 0 < InStr(Str通所系サービス提供可能種類, "'72'") OrElse 0 < InStr(Str通所系サービス提供可能種類, "'74'") Then
            Else
                .btn認知通所72.Enabled = False
            End If

            If 0 < InStr(Str通所系サービス提供可能種類, "'16'") OrElse 0 < InStr(Str通所系サービス提供可能種類, "'66'") Then
            Else
                .btn通所リハ16.Enabled = False
            End If

            ' The non-insurance button needs code 99 and at least one cached service flagged for
            ' display in this view; the loop stops at the first such service.
            If 0 < InStr(Str通所系サービス提供可能種類, "'99'") Then
                Dim 通所日付別に表示可能な保険外サービスあり As Boolean = False
                For Each 保険外サービス As cデータ_登録_保険外サービス In mCashManager.mHokengaiService
                    If 保険外サービス Is Nothing Then Continue For
                    If 保険外サービス.通所日付別で表示対象とする = False Then Continue For
                    通所日付別に表示可能な保険外サービスあり = True
                    Exit For
                Next
                .btn保険外.Enabled = 通所日付別に表示可能な保険外サービスあり
            Else
                .btn保険外.Enabled = False
            End If

            '20180328 通所系加算一本化
            If .btn通所介護15.Enabled OrElse .btn認知通所72.Enabled Then
                ' The guide text is changed only when the 15 or 72 button remains enabled.
                .lblガイドメッセージ.Text = Replace(.lblガイドメッセージ.Text, "入浴加算", "入浴・機能訓練加算")
            End If

        End With

        ' Handlers are attached here once per construction; calling this again would attach each
        ' one a second time.
        Call s_addHandler()

    End Sub

    ''' <summary>
    ''' ビューの初期設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub s_initView()

        ' The service list must be filled before s_initDataGridView, which compares column numbers
        ' against its count.
        Call Me.s_init付帯サービス()

        Call Me.s_initDataGridView()

        Call Me.s_init列ヘッダ()

        ' The list assigned here is emptied again at the start of s_create対象年月日_データ, which the
        ' constructor calls next.
        Me._p全利用者データ_リスト = f_createデータ(#12/1/2012#)

    End Sub

    Private Sub s_initDataGridView()
        With Me.クライアントForm.view日付別利用者一覧
            .BackgroundColor = Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer))
            .Rows.Clear()
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .ColumnHeadersVisible = False
            .RowHeadersVisible = False
            ' The start-end time column stays frozen, so it remains visible during horizontal
            ' scrolling.
            .Columns("開始終了時間").Frozen = True

            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False

            For Each col As DataGridViewColumn In .Columns
                col.Resizable = DataGridViewTriState.False
                col.AutoSizeMode = DataGridViewAutoSizeColumnMode.None

                If Not Me.is表示列_By初期値情報(col.Name) Then
                    col.Visible = False
                ElseIf 0 < InStr(col.Name, "付帯サービス") Then
                    ' The column number is read from the last two characters of its name. For
                    ' example, "付帯サービス03" gives 3, so that column shows only if at least three
                    ' services are listed.
                    Dim no As Integer = CInt(Val(Mid(col.Name, Len(col.Name) - 1)))
                    If no <= _p通所系保険外サービス_リスト.Count Then
                        col.Visible = True
                    Else
                        col.Visible = False
                    End If
                End If
            Next
        End With
    End Sub

    Private Function is表示列_By初期値情報(colName As String) As Boolean

        Const 顕示_NO As Boolean = True
        Const 非表示 As Boolean = False

        ' flg機能訓練72_可能 is set from codes 16 and 66, and flg通所介護リハ_可能 from codes 72 and 74. Each
        ' flag is True when either of its two office lists is non-empty.
        Dim flg通所介護15_可能 As Boolean = If("" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(15) AndAlso "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(65), 非表示, 顕示_NO)
        Dim flg機能訓練72_可能 As Boolean = If("" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(16) AndAlso "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(66), 非表示, 顕示_NO)
        Dim flg通所介護リハ_可能 As Boolean = If("" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(72) AndAlso "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(74), 非表示, 顕示_NO)

        ' Names are widened before the search, so column names written in half-width characters
        ' still match the full-width search words.
        If 顕示_NO <> flg通所介護15_可能 AndAlso 顕示_NO <> flg機能訓練72_可能 Then
            'ALLなこっから上は、一蓮托生
            If 0 < InStr(StrConv(colName, VbStrConv.Wide), "複数サービス") OrElse _
                0 < InStr(StrConv(colName, VbStrConv.Wide), "グループ活動") OrElse _
                0 < InStr(colName, "運動器機能") Then
                Return 非表示
            End If

        End If

        ' Rehabilitation columns are hidden when neither the 16 nor the 66 office list has an
        ' entry.
        If 顕示_NO <> flg機能訓練72_可能 Then
            If 0 < InStr(StrConv(colName, VbStrConv.Wide), "理学療法士") OrElse _
                0 < InStr(StrConv(colName, VbStrConv.Wide), "リハマネ") OrElse _
                0 < InStr(StrConv(colName, VbStrConv.Wide), "短期集中リハ") OrElse _
                0 < InStr(StrConv(colName, VbStrConv.Wide), "重度療養") OrElse _
                0 < InStr(StrConv(colName, VbStrConv.Wide), "訪問指導") OrElse _
                0 < InStr(StrConv(colName, VbStrConv.Wide), "個別リハ") Then

                Return 非表示
            End If
        End If

        '介護予防共通
        If 顕示_NO <> flg通所介護15_可能 AndAlso 顕示_NO <> flg通所介護リハ_可能 Then

            ' A name containing 機能訓練記録 also contains 機能訓練, so this rule can hide such a column
            ' before the record rule below is reached.
            If 0 < InStr(StrConv(colName, VbStrConv.Wide), "機能訓練") OrElse _
                0 < InStr(StrConv(colName, VbStrConv.Wide), "グループ活動") Then
                '予防 でかつ 従説 介護 57-5だと、機能訓練記録は共通なんだが
                Return 非表示
            End If
        End If

        '記録系　表示しない
        If 0 < InStr(colName, "記録_") OrElse
            0 < InStr(colName, "入浴記録") OrElse
            0 < InStr(colName, "機能訓練記録") OrElse
            0 < InStr(colName, "加減算_") OrElse
            0 < InStr(colName, "付帯サービス") Then

        Else
            ' Any column that is not a record, add-on or 付帯サービス column is shown without checking
            ' the settings.
            Return 顕示_NO
        End If

        '2. 介護予防・訓練系統の設定例（バイタルチェック　食事摂取　運動機能訓練　加算　送迎　特に食事はいらんのだが）
        Dim 項目名 As String = Mid(colName, 1, 2)
        If 0 < InStr(colName, "バイタル記録") OrElse
            0 < InStr(colName, "食事摂取記録") Then
            項目名 = Mid(colName, InStr(colName, "_") + 1)
        End If

        ' The remaining columns look up the first field, in the order reflection returns them,
        ' whose name contains both the display-setting prefix and the item name. That field's
        ' value in m初期値情報 decides visibility.
        For Each fld As System.Reflection.FieldInfo In GetType(cデータ_登録_初期値情報).GetFields
            If 0 < InStr(fld.Name, "通所日付別設定_表示有無_") Then
                If 0 < InStr(fld.Name, 項目名) Then
                    Return CType(fld.GetValue(mCashManager.m初期値情報), Boolean)
                End If
            End If
        Next
        ' A column with no matching setting field is hidden.
        Return 非表示


    End Function

    ''' <summary>
    ''' 付帯サービスを取得する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub s_init付帯サービス()
        ' The list is rebuilt from scratch on each call. It keeps only services that are not
        ' Nothing, have 有効フラグ set and apply to type 15, 16 or 72.
        _p通所系保険外サービス_リスト = New List(Of cデータ_登録_保険外サービス)
        For Each 付帯サービス As cデータ_登録_保険外サービス In mCashManager.mHokengaiService
            If 付帯サービス Is Nothing Then Continue For
            If Not 付帯サービス.有効フラグ Then Continue For
            If 付帯サービス.種類15_通所介護 OrElse 付帯サービス.種類16_通所リハ OrElse 付帯サービス.種類72_地域密着通所介護 Then
            Else
                Continue For
            End If

            _p通所系保険外サービス_リスト.Add(付帯サービス)
        Next
    End Sub

    ''' <summary>
    ''' ハンドラの登録
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub s_addHandler()
        With クライアントForm
            ' Changing the date text, the date buttons and the grid events all route into the
            ' handlers wired here.
            AddHandler .date対象年月日._MyTextChanged, AddressOf クライアントForm_cmb対象年月日Click

            AddHandler .view日付別利用者一覧.CellMouseEnter, AddressOf クライアントForm_DataGridView1_CellMouseEnter
            AddHandler .view日付別利用者一覧.CellMouseLeave, AddressOf クライアントForm_DataGridView1_CellMouseLeave
            AddHandler .view日付別利用者一覧.CellPainting, AddressOf クライアントForm_DataGridView1_CellPainting
            AddHandler .view日付別利用者一覧.CellMouseClick, AddressOf クライアントForm_DataGridView1_行SingleClick
            AddHandler .view日付別利用者一覧.CellMouseDoubleClick, AddressOf クライアントForm_DataGridView1_行DoubleClick

            '20180529
            AddHandler .view日付別利用者一覧.CellClick, AddressOf クライアントForm_DataGridView1_CellClick

            AddHandler .view日付別利用者一覧.Scroll, AddressOf DataGridView1_Scroll

            AddHandler .btn本日の始まり.Click, AddressOf evBtn本日の始まり_Click
            AddHandler .btn本日の終わり.Click, AddressOf evBtn本日の終わり_Click
            AddHandler .btn本日のおたより入力.Click, AddressOf evBtn本日のおたより入力Click
            AddHandler .btn本日の〆.Click, AddressOf evBtn本日の〆Click
            AddHandler .btn印刷.Click, AddressOf evBtnおたより帳印刷Click

            AddHandler .MyBtn今日へ._MyClick, AddressOf evBtn今日へClick
            AddHandler .MyBtn前日へ._MyClick, AddressOf evBtn前日へClick
            AddHandler .MyBtn翌日へ._MyClick, AddressOf evBtn翌日へClick

            AddHandler .LinkLabel1.LinkClicked, AddressOf クライアントForm_LinkClicked_出欠席の見方使い方
        End With
    End Sub

#End Region

    ''' <summary>
    ''' データを返す
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function Getデータ_基本() As cデータ_基本
        ' This screen has no single data record, so it returns Nothing.
        Return Nothing
    End Function

    ''' <summary>
    ''' クライアントフォームを返す
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return Me.クライアントForm
    End Function

    ''' <summary>
    ''' クライアントフォームの表示データを消す
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub クライアントForm_Nothing()

        ' Shared record data and the column header and footer lists are cleared through their
        ' classes when the form is released.
        c通所系日付別設定DataSet.s_Clear記録データ_リスト()

        cView列ヘッダ._pView列ヘッダ_リスト.Clear()
        cView列フッタ._pView列フッタ_リスト.Clear()

    End Sub

    ''' <summary>
    ''' データが正しいかを返す
    ''' </summary>
    ''' <param name="isNew">trueだと新規追加とし、falseだと更新とする</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        ' There is no input to validate, so every save check passes.
        Return True
    End Function

#Region "システム共通関係　一覧表示"

    Public Overrides ReadOnly Property 画面_lbl表示件数 As System.Windows.Forms.Label
        Get
            ' This screen has no count label for the base class, so it returns Nothing, as
            ' 画面_SelectList does.
            Return Nothing
        End Get
    End Property

    '<summary>
    '一覧表示画面でのよみフィールドをフォーカスが失った時に、よみフィールドから前方一致で直接入力した時の対応
    '</summary>
    '<remarks></remarks>
    Public Overrides ReadOnly Property 画面_よみSelect() As MySelectYomi
        Get
            Return Me.クライアントForm.MySelectYomi1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_居宅ボタン As MyButton
        Get
            Return Me.クライアントForm.MyBtn居宅
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_予防ボタン As MyButton
        Get
            Return Me.クライアントForm.MyBtn予防
        End Get
    End Property

    ''' <summary>
    ''' 一覧のSelectListを返す
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides ReadOnly Property 画面_SelectList() As My一覧SelectList
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' These properties give the base class the form's service-type buttons, which s_initControls
    ''' enables or disables.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_Btnサービス種類15() As MyButton
        Get
            Return Me.クライアントForm.btn通所介護15
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_Btnサービス種類16() As MyButton
        Get
            Return Me.クライアントForm.btn通所リハ16
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_Btnサービス種類72() As MyButton
        Get
            Return Me.クライアントForm.btn認知通所72
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_Btnサービス種類99() As MyButton
        Get
            Return Me.クライアントForm.btn保険外
        End Get
    End Property

#End Region

End Class
