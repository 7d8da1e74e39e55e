' Sets up the schedule screen for the selected user and month: it lists the months that have plan
' or actual monthly records, rebuilds the billing calculation objects for the chosen month, and
' fills the care-manager combo and the button states. make対象年月コンボ fills mCmb対象年月リスト. dispコンボ_対象年月
' turns that list into combo rows with the same indexes and picks a row. calcInit請求計算 then reloads
' m請求計算情報 and m請求計算情報_医療 for that row, and initボタン reads those objects. The flags mIsNeed請求計算_プラン,
' mIsNeed請求計算_実績 and mIsNeedRefreshView are set to True to mark that recalculation and redraw are
' needed.
Option Strict Off
Option Explicit On

Partial Public Class c予定管理_スケジュール画面
    Inherits c画面_基本




#Region " 暗黙の請求計算モード 判定と初期化"

#End Region



    ''' <summary>
    ''' Enables bulk delete and rebuilds the care-manager combo from the staff cache. It selects the
    ''' staff code stored in mainData, or else the user's default staff. When mainData is Nothing it
    ''' falls back to the plan or actual record of m請求計算情報, so that object must be loaded first.
    ''' isBtnクリアからの呼び出し is not read here.
    ''' </summary>
    Private Sub initボタン(ByVal mainData As c請求_月単位情報, Optional ByVal isBtnクリアからの呼び出し As Boolean = False)
        Dim is一括削除有効 As Boolean
        Dim 利用者情報 As cCashRiyosya
        Dim is担当者あり As Boolean
        Dim 選択Index As Integer, 既定Index As Integer
        Dim 職員 As cデータ_ログイン
        Dim 委託表示 As String
        Dim 無効職員 As cデータ_ログイン

        With クライアントForm
            is一括削除有効 = False
            ' In actual mode, bulk delete is enabled only when the care or the medical actual
            ' record has a non-empty state. In plan mode it is always enabled.
            If Is実績 Then
                If m請求計算情報 IsNot Nothing Then
                    With m請求計算情報
                        If "" <> .DB月単位情報_実績.XX_状態 Then is一括削除有効 = True
                    End With
                End If
                If m請求計算情報_医療 IsNot Nothing Then
                    With m請求計算情報_医療
                        If "" <> .DB月単位情報_実績.状態 Then is一括削除有効 = True
                    End With
                End If
            Else
                is一括削除有効 = True
            End If
            .btnプランの一括削除.Enabled = is一括削除有効

            ' The one-shot flag is handed to IsUpdate and then reset, so the update mark set after
            ' a copy from the previous month applies to this initialisation only.
            IsUpdate = mIs前月からの複写直後でUpdateをTrueにする
            mIs前月からの複写直後でUpdateをTrueにする = False

            With m担当者コンボ
                ' The handler is detached while the items are rebuilt, so clearing and
                ' re-selecting does not fire クライアントForm_担当者コンボClick. It is re-attached after
                ' EndUpdate.
                RemoveHandler m担当者コンボ.SelectedIndexChanged, AddressOf クライアントForm_担当者コンボClick

                If mainData Is Nothing Then
                    If Isプラン Then
                        mainData = m請求計算情報.DB月単位情報_プラン
                    Else
                        mainData = m請求計算情報.DB月単位情報_実績
                    End If
                End If

                .BeginUpdate()
                .Items.Clear()
                ' Row 0 is blank. 選択Index and 既定Index start at 0, so a value still at 0 afterwards
                ' means that nothing matched.
                .Items.Add(New cComboData("", ""))
                is担当者あり = False
                利用者情報 = mCashManager.Get利用者情報(m請求計算情報.FK_利用者)
                選択Index = 0
                既定Index = 0
                If mCashManager.mSyokuinJoho IsNot Nothing Then
                    For Each 職員 In mCashManager.mSyokuinJoho
                        If 職員 IsNot Nothing AndAlso 職員.IsYuko Then
                            ' Lists only valid staff who are outsourced care managers or whose
                            ' GetTantoService(43) is non-empty. Outsourced staff get the 【委託】
                            ' prefix.
                            If 職員.委託先_介護支援専門員 OrElse "" <> 職員.GetTantoService(43) Then
                                委託表示 = ""
                                If 職員.委託先_介護支援専門員 Then 委託表示 = "【委託】"
                                If mainData.ケアプラン_担当者コード = 職員.SyokuinCode Then is担当者あり = True
                                ' The name is padded with spaces and cut to 23 half-width
                                ' characters, so the specialist code in brackets lines up across
                                ' rows.
                                .Items.Add(New cComboData(fc.s文字関係.Mid_半角文字数指定(委託表示 & 職員.Sei & " " & 職員.Mei & "                    ", 23, False) & "(" & 職員.SenmonCode & ")", 職員.SyokuinCode))
                                ' Rows are only appended, so Count - 1 is the index of the row
                                ' just added. If several rows match, the last one wins.
                                If mainData IsNot Nothing AndAlso mainData.ケアプラン_担当者コード = 職員.SyokuinCode Then 選択Index = .Items.Count - 1
                                If 利用者情報.TantosyaId = 職員.SyokuinCode Then 既定Index = .Items.Count - 1
                            End If
                        End If
                    Next
                End If

                ' The stored staff code matched no listed row. The staff record is looked up and
                ' appended with the *無効* mark, cut to 17 half-width characters, so the saved
                ' assignment still shows and stays selected. If the lookup returns an empty code,
                ' nothing is added.
                If Not is担当者あり AndAlso "" <> mainData.ケアプラン_担当者コード Then
                    無効職員 = mCashManager.Get職員情報(mainData.ケアプラン_担当者コード)
                    If "" <> 無効職員.SyokuinCode Then
                        .Items.Add(New cComboData(fc.s文字関係.Mid_半角文字数指定(無効職員.Sei & " " & 無効職員.Mei & "*無効*              ", 17, False) & "(" & 無効職員.SenmonCode & ")", 無効職員.SyokuinCode))
                        選択Index = .Items.Count - 1
                    End If
                End If

                ' The stored assignment takes priority over the user's default. If neither
                ' matched, no row is selected after Clear.
                If 0 < 選択Index Then
                    .SelectedIndex = 選択Index
                ElseIf 0 < 既定Index Then
                    .SelectedIndex = 既定Index
                End If
                .EndUpdate()

                AddHandler m担当者コンボ.SelectedIndexChanged, AddressOf クライアントForm_担当者コンボClick

                ' The combo is hidden while m請求計算情報 has no user key.
                .Visible = Not ("" = m請求計算情報.FK_利用者)
            End With
        End With

        ' Clears the selection of the cost toggle, but only when it exists and is visible.
        If m利用者負担額トグル_ボタン IsNot Nothing AndAlso m利用者負担額トグル_ボタン.Visible Then
            m利用者負担額トグル_ボタン.SelectedIndex = -1
            m利用者負担額トグル_ボタン.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Reads up to ten non-trial plan records for the current month. It stops at the first one
    ''' whose user resolves in the user cache and builds m請求計算情報 from that record. If no row
    ''' resolves, it exits and nothing changes.
    ''' </summary>
    Private Sub initキャッシュのための空読み()
        Dim ado As cAdo
        Dim 月単位情報 As c請求_月単位情報
        Dim 対象年月日 As DateTime
        Dim is利用者なし As Boolean
        Dim 利用者情報 As cCashRiyosya
        Dim 読込みオプション As en.請求_初期DB読込み_オプション
        Dim プランまたは実績 As en.プランまたは実績

        With クライアントForm
            月単位情報 = Nothing
            ado = fc.AdoObj_Seq
            With ado
                ' The month is compared as the integer year-month of today. The WHERE prefix comes
                ' from mAdo.AdoMakeSqlWhere.
                .GetRs(String.Format("Select Top 10 * From [{0}] {1} [ケアプラン_対象年月] = '{2}' And [ケアプラン_状態] <> '試算'", DB_TBL_NAME, mAdo.AdoMakeSqlWhere("", False), fc.d日付関係.西暦YM_Int(fc.d日付関係.当日())))
                is利用者なし = True
                Do While Not .EOF
                    利用者情報 = mCashManager.Get利用者情報(.GetString("FK_利用者"))
                    ' Exit Do leaves the recordset on the matching row, so LoadData_Ado below
                    ' reads that same row.
                    If "" <> 利用者情報.PK_Key Then
                        is利用者なし = False
                        Exit Do
                    End If
                    .MoveNext()
                Loop
                If is利用者なし Then Exit Sub

                月単位情報 = New c請求_月単位情報(mSelected利用者Key, 0)
                月単位情報.LoadData_Ado(ado, en.プランまたは実績.プラン)
            End With

            対象年月日 = 月単位情報.XX_対象年月_Date

            ' Runs the same load sequence as calcInit請求計算: InitLoad first, then public-expense and
            ' reduction data, then the plan record and the prior-month figures that depend on it.
            If 月単位情報.FK_利用者 <> "" Then
                mIsNeed請求計算_プラン = True
                m請求計算情報 = New c請求_利用者情報(en.請求計算方式.利用提供票別表_方式)
                読込みオプション = en.請求_初期DB読込み_オプション.暫定または確定の全てのデータ
                m請求計算情報.InitLoad(月単位情報.FK_利用者, 対象年月日, 読込みオプション, True)
                m請求計算情報.Make公費情報(対象年月日, Nothing)
                m請求計算情報.Make負担額減額(対象年月日, Nothing)
                プランまたは実績 = en.プランまたは実績.プラン
                m請求計算情報.DB月単位情報_プラン = 月単位情報
                m請求計算情報.Calc前月までの短期利用日数情報(プランまたは実績, 対象年月日)
                m請求計算情報.Set前月までのサービス種類別利用事業所情報(対象年月日, プランまたは実績)
                mIsNeed請求計算_実績 = True
                mIsNeedRefreshView = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the billing objects for the row selected in cmb対象年月. It resolves the month record
    ''' and its state, then picks a load option. It loads the care and medical objects and merges
    ''' the medical schedules into the care lists. For an empty plan month it creates a new plan
    ''' record; for an empty actual month it stops with a message.
    ''' </summary>
    Private Sub calcInit請求計算(ByVal isプランメイン初期化直後 As Boolean)
        Dim cmb As System.Windows.Forms.ComboBox
        Dim 月単位情報 As c請求_月単位情報
        Dim 内部キー As String, 状態 As String
        Dim 対象年月日 As DateTime
        Dim ado As cAdo
        Dim 読込みオプション As en.請求_初期DB読込み_オプション
        Dim プランまたは実績 As en.プランまたは実績
        Dim 週間プランリスト As List(Of c週間DB_データ)
        Dim 月間プランリスト As List(Of c月間DB_データ)
        Dim 加算減算色 As Color
        Dim 加算減算文字列 As String
        Dim 新コンボ行 As cComboData
        Dim サービス名 As String

        With クライアントForm
            cmb = .cmb対象年月
            If cmb.SelectedItem Is Nothing Then Exit Sub

            内部キー = DirectCast(cmb.SelectedItem, cComboData).内部キー
            月単位情報 = c請求_月単位情報.Find(mCmb対象年月リスト, 内部キー)
            ' If the key is not found, the list is indexed by the combo index. This works because
            ' dispコンボ_対象年月 adds exactly one row per list entry, in order.
            If 月単位情報 Is Nothing Then 月単位情報 = mCmb対象年月リスト(cmb.SelectedIndex)
            対象年月日 = propSelected_対象年月_年月日
            状態 = 月単位情報.XX_状態

            ' A month with no record starts with an empty state. In plan mode the database is
            ' queried again for a non-trial plan record of that user and month, and if one exists
            ' its state is taken.
            If propSelected_対象年月_なし Then
                状態 = ""
                If Not Is実績 Then
                    For Each ado In New SelectAll(DB_TBL_NAME, String.Format("[FK_利用者] = '{0}' And [ケアプラン_対象年月] = '{1}' And [ケアプラン_状態] <> '試算'", Replace(mSelected利用者Key, "'", "''"), fc.d日付関係.西暦YM_Int(対象年月日)), "", Nothing)
                        月単位情報.LoadData_Ado(ado, en.プランまたは実績.プラン)
                        状態 = 月単位情報.XX_状態
                    Next
                End If
            End If

            mFirstCare_共通情報.Selected対象年月日 = 対象年月日

            If mSelected利用者Key <> "" Then
                mIsNeed請求計算_プラン = True

                週間プランリスト = m請求計算情報.初期化直後_週間プラン_リスト
                月間プランリスト = m請求計算情報.初期化直後_月間プラン_リスト
                m請求計算情報 = New c請求_利用者情報(en.請求計算方式.利用提供票別表_方式)
                If isプランメイン初期化直後 Then
                    m請求計算情報.初期化直後_週間プラン_リスト = 週間プランリスト
                    m請求計算情報.初期化直後_月間プラン_リスト = 月間プランリスト
                End If

                読込みオプション = en.請求_初期DB読込み_オプション.暫定または確定の全てのデータ
                ' Priority of the load option: a trial state selects trial data, but right after a
                ' plan-main initialisation プランの初期化直後 overrides it. Otherwise an empty internal key
                ' loads nothing. Example: state 試算 with isプランメイン初期化直後 True gives プランの初期化直後.
                If "試算" = 状態 Then 読込みオプション = en.請求_初期DB読込み_オプション.試算の全てのデータ
                If isプランメイン初期化直後 Then
                    読込みオプション = en.請求_初期DB読込み_オプション.プランの初期化直後
                ElseIf "" = propSelected_Cmb対象年月.内部キー Then
                    読込みオプション = en.請求_初期DB読込み_オプション.何も読み込まない
                End If

                m請求計算情報.InitLoad(mSelected利用者Key, 対象年月日, 読込みオプション, True)
                m請求計算情報.Make公費情報(対象年月日, Nothing)
                m請求計算情報.Make負担額減額(対象年月日, Nothing)

                m請求計算情報_医療 = New c医療_請求_利用者情報()
                ' The medical object takes the plan and actual main keys of the care object, so it
                ' must be loaded after the care InitLoad.
                m請求計算情報_医療.InitLoad(mSelected利用者Key, 対象年月日, 読込みオプション, m請求計算情報.DB月単位情報_プラン.PK_XXメイン, m請求計算情報.DB月単位情報_実績.PK_XXメイン, False)
                ' Appends the medical weekly and monthly plan lists and the monthly actual list
                ' into the matching care lists.
                c医療_週間DB_データ.ReadDB_介護スケジュールリストへ追加(m請求計算情報_医療.DB週間予定_リスト, m請求計算情報.DB週間プラン_リスト)
                c医療_月間DB_データ.ReadDB_介護スケジュールリストへ追加(m請求計算情報_医療.DB月間予定_リスト, m請求計算情報.DB月間プラン_リスト)
                c医療_月間DB_データ.ReadDB_介護スケジュールリストへ追加(m請求計算情報_医療.DB月間実績_リスト, m請求計算情報.DB月間実績_リスト)

                Myビュー_提供票._My要介護度変更日 = m請求計算情報.保険証情報.月途中_変更日
                ' Takes the mid-month change date from the care insurance card. If that is 0 and
                ' the medical switch date is positive, the medical date is used instead, and then
                ' the day-split line is set.
                If 0 = Myビュー_提供票._My要介護度変更日 AndAlso 0 < m請求計算情報_医療._医療保険切替日 Then Myビュー_提供票._My要介護度変更日 = m請求計算情報_医療._医療保険切替日
                s_set日割開始_線()

                bcShow利用者パネル(mSelected利用者Key)

                If Is実績 Then
                    加算減算文字列 = ""
                    加算減算色 = Nothing
                    c請求_月単位情報.Make加算減算_文字列(m請求計算情報.DB月単位情報_実績.居宅介護支援_初回加算, m請求計算情報.DB月単位情報_実績.H15_43_運営基準減算, 加算減算文字列, 加算減算色)
                    ' The label is shown only when the record's state is 暫定.
                    .lbl請求対象外.Visible = ("暫定" = 月単位情報.XX_状態)
                End If

                ' With no saved record, plan mode creates a new plan main record. If pEdit returns
                ' a row, the list entry and the combo row at the same index are both replaced.
                ' FK_利用者 is then cleared and the data reloaded as just initialised. Actual mode
                ' shows a message, disables everything except the month combo and exits.
                If "" = 状態 Then
                    If Isプラン Then
                        新コンボ行 = Nothing
                        月単位情報 = createプラン_メイン()
                        新コンボ行 = pEdit_Selected_Cmb対象年月(月単位情報, "")
                        If 新コンボ行 IsNot Nothing Then
                            mCmb対象年月リスト(cmb.SelectedIndex) = 月単位情報
                            cmb.Items(cmb.SelectedIndex) = 新コンボ行
                        End If
                        m請求計算情報.FK_利用者 = ""
                        読込みオプション = en.請求_初期DB読込み_オプション.プランの初期化直後
                        m請求計算情報.InitLoad(mSelected利用者Key, 対象年月日, 読込みオプション, True)
                    Else
                        MsgBox(fc.d日付関係.和暦YM(m請求計算情報.請求年月_月初, False) & "分の実績は存在しません。", MsgBoxStyle.OkOnly)
                        enabledControls(False)
                        cmb.Enabled = True
                        クライアントForm.btnプランの一括削除.Enabled = False
                        Exit Sub
                    End If
                End If
                クライアントForm.btnプランの一括削除.Enabled = True
                If Is実績 Then enabledControls(True)

                プランまたは実績 = en.プランまたは実績.プラン
                If Isプラン Then
                    ' Copies the day-split fields from the freshly loaded record into the combo's
                    ' record, then makes the combo's record the one the billing object uses. The
                    ' list and m請求計算情報 then share one instance.
                    copy月単位情報の項目値(m請求計算情報.DB月単位情報_プラン, 月単位情報)
                    m請求計算情報.DB月単位情報_プラン = 月単位情報
                Else
                    copy月単位情報の項目値(m請求計算情報.DB月単位情報_実績, 月単位情報)
                    m請求計算情報.DB月単位情報_実績 = 月単位情報
                    プランまたは実績 = en.プランまたは実績.実績
                End If
                ' The prior-month short-stay days and the provider list depend on the record
                ' assigned just above, so they follow it.
                m請求計算情報.Calc前月までの短期利用日数情報(プランまたは実績, 対象年月日)
                m事業所リスト.JigyosyoListOptionNengetu = 対象年月日
                m請求計算情報.Set前月までのサービス種類別利用事業所情報(対象年月日, プランまたは実績)

                mIsNeed請求計算_実績 = True
                mIsNeedRefreshView = True
            End If
        End With

        ' The message is shown once, while the flag is False. It runs even when no user is
        ' selected, using the existing m請求計算情報. The name is 複合型サービス when authenticated, otherwise
        ' 定期巡回 when the service type converts to 76, otherwise 訪問看護.
        If Not mIsターミナルケア算定メッセージ表示済み AndAlso "" <> m請求計算情報.DB月単位情報_実績.ターミナルケア算定_FK_事業所 Then
            mIsターミナルケア算定メッセージ表示済み = True
            サービス名 = "訪問看護"
            If fc.Is複合型サービス版_認証済み Then
                サービス名 = "複合型サービス"
            ElseIf 76 = fc.ToInt(m請求計算情報.DB月単位情報_実績.ターミナルケア算定_サービス種類, False) Then
                サービス名 = "定期巡回"
            End If
            MsgBox("当月に" & サービス名 & "の「ターミナルケア加算」を算定しています。", MsgBoxStyle.OkOnly)
        End If
    End Sub

    ''' <summary>
    ''' Copies the 65 and 66 減算指定 fields, then uses reflection to copy every public field whose name
    ''' matches a pattern. In Like, # is one digit and * is any text, so 対象_11_給付単位_日割1_開始日 matches.
    ''' New fields named to fit a pattern are copied without any change here; properties are not
    ''' copied.
    ''' </summary>
    Private Sub copy月単位情報の項目値(ByRef iFrom As c請求_月単位情報, ByRef iTo As c請求_月単位情報)
        iTo.対象_65_減算指定 = iFrom.対象_65_減算指定
        iTo.対象_66_減算指定 = iFrom.対象_66_減算指定

        Dim field As System.Reflection.FieldInfo
        Dim fieldValue As Object
        For Each field In GetType(c請求_月単位情報).GetFields()
            If field.Name Like "対象_##_給付単位_日割有無" OrElse field.Name Like "対象_##_給付単位_日割#*_開始日" OrElse field.Name Like "対象_##_給付単位_日割#*_終了日" OrElse field.Name Like "対象_77_医療訪問看護減算*" Then
                fieldValue = field.GetValue(iFrom)
                field.SetValue(iTo, fieldValue)
            End If
        Next
    End Sub

    Public Overrides Sub bcInitCombo(ByVal combo As System.Windows.Forms.ComboBox)
        ' Only a combo whose Tag contains 認定申請 gets the six fixed rows. Each row uses the same
        ' text as its display text and its key. Any other combo, or a missing Tag, is left
        ' untouched.
        If combo Is Nothing OrElse combo.Tag Is Nothing Then Exit Sub

        Dim tagText As String = CStr(combo.Tag)
        With combo
            If InStr(tagText, "認定申請") > 0 Then
                .Items.Clear()
                .Items.Add(New cComboData("1.新規申請中", "1.新規申請中"))
                .Items.Add(New cComboData("2.変更申請中", "2.変更申請中"))
                .Items.Add(New cComboData("3.更新申請中", "3.更新申請中"))
                .Items.Add(New cComboData("4.認定済（新規）", "4.認定済（新規）"))
                .Items.Add(New cComboData("5.認定済（継続）", "5.認定済（継続）"))
                .Items.Add(New cComboData("N.その他", "N.その他"))
            End If
        End With
    End Sub

    Public Overrides Function InvokeClearData() As Boolean
        Dim ret As Boolean
        Dim 単位数ラベル As Label(), 合計ラベル As Label()
        Dim lbl As Label

        ' Clears the per-service unit labels and the total labels, resets the schedule count and
        ' unit captions, and sets IsUpdate to False.
        With クライアントForm
            単位数ラベル = New Label() {.lbl単位数_11, .lbl単位数_12, .lbl単位数_13, .lbl単位数_14, .lbl単位数_15, .lbl単位数_16, .lbl単位数_72, .lbl単位数_17, .lbl単位数_21, .lbl単位数_22, .lbl単位数_23, .lbl単位数_31, .lbl単位数_71, .lbl単位数_73, .lbl単位数_99}
            For Each lbl In 単位数ラベル
                lbl.Text = ""
            Next

            合計ラベル = New Label() {.単位数_利用分, .単位数_限度額, .金額_保険分, .金額_公費分, .金額_利用者負担分, .日数_前月末までの連続利用分, .日数_当月初からの連続利用分, .日数_継続利用分}
            For Each lbl In 合計ラベル
                lbl.Text = ""
            Next

            .lbl月間スケジュール_件数.Text = " 件"
            .lbl月間スケジュール_単位数.Text = " 単位"
        End With

        IsUpdate = False
        Return ret
    End Function

    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        make対象年月コンボ()
    End Sub

    Private Sub make対象年月コンボ()
        Dim ado As cAdo
        Dim idx As Integer
        Dim 終了年月 As DateTime
        Dim 月単位情報リスト(-1) As c請求_月単位情報
        Dim プランまたは実績 As en.プランまたは実績
        Dim 開始年月 As DateTime
        Dim 年月項目名 As String, whereStr As String
        Dim テーブル名 As String = DB_TBL_NAME

        年月項目名 = "ケアプラン_対象年月"
        プランまたは実績 = en.プランまたは実績.プラン
        ' Actual mode reads the actual monthly table and its month column instead of the plan
        ' ones.
        If Is実績 Then
            テーブル名 = "T_実績管理_月単位情報"
            年月項目名 = "実績_対象年月"
            プランまたは実績 = en.プランまたは実績.実績
        End If

        ' The user key has its quotes doubled, and the rows are sorted by month in ascending
        ' order.
        whereStr = String.Format("[FK_利用者] = '{0}' Order By [{1}]", Replace(mSelected利用者Key, "'", "''"), 年月項目名)
        ado = fc.AdoObj_Seq
        ado.GetRs_SelectAll(テーブル名, whereStr, "")
        idx = -1
        Do While Not ado.EOF
            idx += 1
            ' The array grows by one per row, so it holds exactly the rows read.
            ReDim Preserve 月単位情報リスト(idx)
            月単位情報リスト(idx) = New c請求_月単位情報(mSelected利用者Key, 0)
            月単位情報リスト(idx).LoadData_Ado(ado, プランまたは実績)
            ado.MoveNext()
        Loop

        mCmb対象年月リスト.Clear()

        開始年月 = #4/1/2012#
        ' The earliest month shown is the constant start month, or an earlier one when the debug
        ' flag is on.
        If PropIni.IsDebug_平成24年1月から表示 Then 開始年月 = #1/1/2011#

        Dim 表示月数 As Integer = 12
        終了年月 = DateSerial(fc.d日付関係.西暦Y_Int(fc.d日付関係.当日()), fc.d日付関係.西暦M_Int(fc.d日付関係.当日()) + 表示月数, 1)
        If m認証.Is認証期限切れ_機能制限中 Then
            終了年月 = fc.d日付関係.翌月または前月(PropDB.FC_認証期限日付, 1)
        End If
        If 0 <> PropIni.IsDebug_各種年月コンボ延長月数 Then 終了年月 = fc.d日付関係.翌月または前月(終了年月, PropIni.IsDebug_各種年月コンボ延長月数)

        ' Walks backwards from the end month, so the list runs newest first. Each month gets its
        ' provisional or final record, or a blank placeholder with an empty 更新キー. A trial record,
        ' if there is one, is added after it, so one month can have two entries.
        Do While 開始年月 <= 終了年月
            Dim 月単位情報 As c請求_月単位情報 = Nothing
            月単位情報 = c請求_月単位情報.Find(月単位情報リスト, 終了年月, en.プラン_状態.暫定または確定)
            If 月単位情報 IsNot Nothing Then
                mCmb対象年月リスト.Add(月単位情報)
            Else
                月単位情報 = New c請求_月単位情報(mSelected利用者Key, fc.d日付関係.西暦YM_Int(終了年月))
                月単位情報.XX_対象年月 = fc.d日付関係.西暦YM_Int(終了年月)
                月単位情報.更新キー = ""
                mCmb対象年月リスト.Add(月単位情報)
            End If

            月単位情報 = c請求_月単位情報.Find(月単位情報リスト, 終了年月, en.プラン_状態.試算)
            If 月単位情報 IsNot Nothing Then mCmb対象年月リスト.Add(月単位情報)

            終了年月 = DateSerial(fc.d日付関係.西暦Y_Int(終了年月), fc.d日付関係.西暦M_Int(終了年月) - 1, 1)
        Loop

        ' With no daily-life data, the list is filled with 48 blank rows, and the head index is
        ' restored so the scroll position stays.
        If mList日常生活.Count = 0 Then
            Dim 行頭Index As Integer, i As Integer
            With クライアントForm.lst週間活動_提供回数
                .BeginUpdate()
                行頭Index = ._My行頭Index
                .ListClear()
                For i = 0 To 47
                    .ListAdd(New cComboData(" ", ""))
                Next
                ._My行表示_無変化 = True
                ._My行頭Index = 行頭Index
                .Refresh()
                .EndUpadte()
            End With
        End If
    End Sub

    Private Function f_get画面_基準_対象年月() As DateTime
        ' Returns the shared selected month unless it is a null date, in which case it uses the
        ' user list's month.
        If Not mAdo.isNullDate(mFirstCare_共通情報.Selected対象年月日) Then
            Return mFirstCare_共通情報.Selected対象年月日
        Else
            Return m利用者リスト.RiyosyaListOptionNengetu
        End If
    End Function

    ''' <summary>
    ''' Rebuilds the combo rows from mCmb対象年月リスト. Selection priority is: the row at the previously
    ''' selected index, then the non-trial row of the base month, then its trial row, then the last
    ''' row added, which is the oldest month.
    ''' </summary>
    Private Sub dispコンボ_対象年月()
        Dim 最終行 As cComboData
        Dim 確定行 As cComboData, 選択行 As cComboData
        Dim 試算行 As cComboData = Nothing
        選択行 = Nothing
        確定行 = Nothing
        最終行 = Nothing
        Dim 選択Index As Integer
        Dim 基準年月 As String
        Dim 行情報 As cComboData
        Dim 行年月 As String
        Dim k As Integer

        With クライアントForm.cmb対象年月
            選択Index = .SelectedIndex
            .BeginUpdate()
            With .Items
                .Clear()
                基準年月 = fc.d日付関係.和暦YM(f_get画面_基準_対象年月(), False)
                For k = 0 To mCmb対象年月リスト.Count - 1
                    行年月 = fc.d日付関係.和暦YM(mCmb対象年月リスト(k).XX_対象年月_Date, False)
                    行情報 = mCmb対象年月リスト(k).MakeCombo行情報()
                    .Add(行情報)
                    最終行 = 行情報
                    If 選択Index = k Then 選択行 = 行情報
                    ' Months are compared as formatted era strings. If several rows share the base
                    ' month, the last one of each kind wins.
                    If 基準年月 = 行年月 Then
                        If "試算" = mCmb対象年月リスト(k).XX_状態 Then
                            試算行 = 行情報
                        Else
                            確定行 = 行情報
                        End If
                    End If
                Next
            End With
            .EndUpdate()

            If 選択行 IsNot Nothing Then
                .SelectedItem = 選択行
            ElseIf 確定行 IsNot Nothing Then
                .SelectedItem = 確定行
            ElseIf 試算行 IsNot Nothing Then
                .SelectedItem = 試算行
            End If
            If .SelectedItem Is Nothing Then .SelectedItem = 最終行
        End With
    End Sub

    Private Sub dispボタン_View表示形式()
        Dim btnList As MyButton()
        Dim i As Integer
        With クライアントForm
            btnList = New MyButton() {.btn表示形式_週間, .btn表示形式_月間, .btn表示形式_カレンダー, .btn表示形式_提供票}
            For i = 0 To 3
                ' Exactly one button shows as selected: the one whose position, 0 to 3 in the
                ' order week, month, calendar, 提供票, equals the integer of mView表示形式.
                btnList(i)._MyIs選択状態 = (i = CInt(mView表示形式))
                btnList(i).Refresh()
            Next
        End With
    End Sub

    Private Sub dispボタン_プラン状態()
        Dim 選択行 As cComboData
        Dim 月単位情報 As c請求_月単位情報
        With クライアントForm.cmb対象年月
            選択行 = DirectCast(.SelectedItem, cComboData)
            With クライアントForm
                ' In 居宅支援 mode or plan mode, the state buttons are reset and the one found in the
                ' first display text of the selected row is set. The checks run in the order 試算,
                ' 確定, 暫定, so the first one found wins. Otherwise the checkbox takes 請求外フラグ of the
                ' matching record.
                If fc.Is居宅支援モード OrElse Isプラン Then
                    .btn状態_試算._Myボタンタイプ = en.ButtonType.選択固定_ボタン動作
                    .btn状態_試算._MyIs選択状態 = False
                    .btn状態_暫定._Myボタンタイプ = en.ButtonType.選択固定_ボタン動作
                    .btn状態_暫定._MyIs選択状態 = False
                    .btn状態_確定._Myボタンタイプ = en.ButtonType.選択固定_ボタン動作
                    .btn状態_確定._MyIs選択状態 = False
                    If 選択行 IsNot Nothing Then
                        If InStr(選択行.表示テキスト情報(0).表示テキスト, "試算") > 0 Then
                            .btn状態_試算._MyIs選択状態 = True
                        ElseIf InStr(選択行.表示テキスト情報(0).表示テキスト, "確定") > 0 Then
                            .btn状態_確定._MyIs選択状態 = True
                        ElseIf InStr(選択行.表示テキスト情報(0).表示テキスト, "暫定") > 0 Then
                            .btn状態_暫定._MyIs選択状態 = True
                        End If
                    End If
                    .btn状態_試算.Refresh()
                    .btn状態_暫定.Refresh()
                    .btn状態_確定.Refresh()
                Else
                    If 選択行 IsNot Nothing AndAlso objChk請求対象外 IsNot Nothing Then
                        月単位情報 = c請求_月単位情報.Find(mCmb対象年月リスト, 選択行.内部キー)
                        If 月単位情報 IsNot Nothing Then objChk請求対象外.Checked = 月単位情報.請求外フラグ
                    End If
                End If
            End With
        End With
    End Sub

End Class
