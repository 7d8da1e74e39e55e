' Builds and runs the settings screen for the M_初期値情報 table. The constructor creates the form,
' removes tabs and groups according to licence checks, fills the combo boxes and attaches
' handlers. クライアントForm_Myプログラム開始 then loads one record into mData and copies it onto the controls.
' On save, IsDataOK validates, InvokeScreen2Data copies the controls (including the billing combos
' and the TreeView flags) back into mData, and InvokeSaveData stores preferences and reloads. The
' billing combos live in index-aligned jagged arrays built from mサービス種類List, and
' mIsIgnoreComboEvent mutes their change handlers while code is filling them.
Option Strict Off
Option Explicit On
''' <summary>
''' Overrides members of c画面_基本. Every control access goes through クライアントForm, so all members below
''' assume the form created in the constructor still exists.
''' </summary>
Public Class c登録_初期値情報画面
    Inherits c画面_基本

    ''' <summary>
    ''' Created in the constructor and set to Nothing only by クライアントForm_Nothing. Among the handlers
    ''' below, only クライアントForm_最小化 checks it for Nothing before using it.
    ''' </summary>
    Private WithEvents クライアントForm As f登録_初期情報画面

#Region "変数定義部"
    ''' <summary>
    ''' The table name that the constructor passes to cデータ_登録_初期値情報 together with the control list.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "M_初期値情報"

    ''' <summary>
    ''' InvokeLoadData uses this as a String.Format pattern with key1..key4 as arguments. A
    ''' replacement filter may therefore contain {0}..{3}. This default has no placeholders, so it
    ''' selects every row with a 更新キー.
    ''' </summary>
    Private mFindStr As String = "[更新キー] Is Not Null"
    ''' <summary>
    ''' InvokeLoadData overwrites this and the other three key fields only when the matching
    ''' argument is non-empty, so earlier values survive later calls made with empty arguments.
    ''' </summary>
    Private mKey1 As String = ""
    Private mKey2 As String = ""
    Private mKey3 As String = ""
    Private mKey4 As String = ""
    Private mOrderStr As String = ""

    ''' <summary>
    ''' The record bound to the form. Getデータ_基本 returns it, InvokeScreen2Data fills it, and
    ''' InvokeData2Screen and the billing-combo code read from it.
    ''' </summary>
    Private mData As cデータ_登録_初期値情報

    ''' <summary>
    ''' The "current" six-row combo arrays for one service position. initCombo and make付帯サービスコンボ
    ''' reassign them to whichever position owns the combo being processed, so they hold no fixed
    ''' position between calls.
    ''' </summary>
    Private mCmb分類_居宅List() As System.Windows.Forms.ComboBox
    Private mCmbサービス種類_居宅List() As System.Windows.Forms.ComboBox
    Private mCmb分類_予防List() As System.Windows.Forms.ComboBox
    Private mCmbサービス種類_予防List() As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Jagged tables indexed [service position][row 0..5]. The one-element placeholder is replaced
    ''' in initCombo by arrays sized to mサービス種類List. Preventive slots that have no controls hold six
    ''' Nothing entries rather than Nothing.
    ''' </summary>
    Private mCmb全サービス種類_分類_居宅List()() As System.Windows.Forms.ComboBox = {New System.Windows.Forms.ComboBox() {Nothing}}
    Private mCmb全サービス種類_サービス種類_居宅List()() As System.Windows.Forms.ComboBox = {New System.Windows.Forms.ComboBox() {Nothing}}
    Private mCmb全サービス種類_分類_予防List()() As System.Windows.Forms.ComboBox = {New System.Windows.Forms.ComboBox() {Nothing}}
    Private mCmb全サービス種類_サービス種類_予防List()() As System.Windows.Forms.ComboBox = {New System.Windows.Forms.ComboBox() {Nothing}}

    ''' <summary>
    ''' Position order here fixes the index used by the four jagged combo tables, by the flag array
    ''' in isサービス種類OK and by the billing strings in set付帯サービス情報. The literal 72 lines up with
    ''' 種類72_地域密着通所介護 and the 通所_72 field. The 小規模多機能 code fills positions 11–13, one position each
    ''' for the base, 通い and 訪問 rows.
    ''' </summary>
    Private mサービス種類List() As Integer = { _
        Cst_サービス種類_介護_訪問介護, _
        Cst_サービス種類_介護_訪問入浴, _
        Cst_サービス種類_介護_訪問看護, _
        Cst_サービス種類_介護_訪問リハ, _
        Cst_サービス種類_介護_通所介護, _
        Cst_サービス種類_介護_通所リハ, _
        Cst_サービス種類_介護_用具貸与, _
        Cst_サービス種類_地域_夜間対応型訪問介護, _
        72, _
        Cst_サービス種類_医療_療養管理指導, _
        Cst_サービス種類_地域_定期巡回, _
        Cst_サービス種類_地域_小規模多機能, _
        Cst_サービス種類_地域_小規模多機能, _
        Cst_サービス種類_地域_小規模多機能}

    ''' <summary>
    ''' These three fields are assigned only in DisplaySetting高齢者住宅版 and stay Nothing otherwise.
    ''' </summary>
    Private mChk記録系_外出外泊画面で経過記録へ反映 As System.Windows.Forms.CheckBox
    Private mChk記録系_バイタル画面で経過記録へ反映 As System.Windows.Forms.CheckBox
    Private mChk記録系_排泄管理画面で経過記録へ反映 As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Set to True while code fills or selects items in the billing combos. While it is True,
    ''' クライアントForm_cmbサービスClick does not mark IsUpdate and クライアントForm_cmb分類Click does not rebuild
    ''' the name list.
    ''' </summary>
    Private mIsIgnoreComboEvent As Boolean
    Private mIsIgnoreCheckBoxEvent As Boolean
    Private mStr医療訪問日記号区分 As String

    ''' <summary>
    ''' Read by bc保存成功. While False, a successful save refreshes the insurer cache and reloads the
    ''' whole screen.
    ''' </summary>
    Private mIs画面切替え直前 As Boolean = False
#End Region

#Region "クライアントForm_Load"

    ''' <summary>
    ''' The order of steps matters here. Tabs are removed and mサービス種類List is finalised before
    ''' initCombo sizes its tables from that list. Handlers are attached before mData is built from
    ''' the control list. The add-on check runs last with True, which only registers its handlers.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        '初期値を充足する
        クライアントForm = New f登録_初期情報画面

        ' Only "居宅介護支援" installations lose the vital-sign and meal tabs. Later code still refers
        ' to controls on those pages, which keep existing after their page is detached.
        With クライアントForm.zTab_共通

            If Is居宅介護支援のみ() Then
                .TabPages.Remove(クライアントForm.tabPageバイタル)
                .TabPages.Remove(クライアントForm.tabPage食事関係)
            End If
        End With

        With クライアントForm
            If Is小規模多機能版_認証済み() Then
                '■サービス種類（居宅・予防）での制限
                .GroupBox15.Visible = False ' 介護保険対応不可

                '■項目別の対応不可・対応可能制限
                With .TabControl1
                    Dim bol As Boolean
                    '後ろから見て行く
                    For ii As Integer = .TabPages.Count - 1 To 0 Step -1
                        With .TabPages.Item(ii)
                            bol = True
                            '・介護支援
                            If 0 < InStr(.ToString(), "介護支援") Then bol = False
                            '・小規模
                            If 0 < InStr(.ToString(), "小規模") Then bol = False
                            '・共通
                            If 0 < InStr(.ToString(), "共　　通") Then bol = False
                        End With
                        If bol Then
                            .TabPages.RemoveAt(ii)
                        End If
                    Next ii
                End With
                ' Each 小規模多機能 entry (positions 11–13) becomes 複合型, and one more 複合型 entry is
                ' appended, so the list grows from 14 to 15 with positions 11–14 all 複合型. This
                ' must happen before initCombo, which sizes its tables from the list length.
                If Is複合型サービス版_認証済み() Then
                    For ii As Integer = 0 To mサービス種類List.Length - 1
                        If Cst_サービス種類_地域_小規模多機能 = mサービス種類List(ii) Then mサービス種類List(ii) = Cst_サービス種類_地域_複合型
                    Next ii
                    '複合が１つ少ない為「複合」の分、配列を増やす
                    ReDim Preserve mサービス種類List(mサービス種類List.Length)
                    mサービス種類List(mサービス種類List.Length - 1) = Cst_サービス種類_地域_複合型
                End If
            End If
            ' Both high-rise-housing groups start hidden. DisplaySetting高齢者住宅版 is the only code
            ' here that shows them again.
            .GroupBox67.Visible = False  '介護_高齢者住宅のみ
            .zBase高齢者住宅版_経過記録への反映オプション.Visible = False
            If Is高齢者住宅版_認証済み() Then
                DisplaySetting高齢者住宅版()
            End If

            '■医療訪問看護の時は「介護保険請求」タブは１つのみ
            If m認証.Is医療訪問看護 Then
            Else
                With .TabControl4
                    For ii As Integer = .TabPages.Count - 1 To 0 Step -1
                        If 0 < InStr(.TabPages.Item(ii).ToString(), "医療") Then
                            .TabPages.RemoveAt(ii)
                        End If
                    Next ii
                End With
            End If
        End With

        ' Must follow the 複合型 resize above. Otherwise the four jagged tables and their handlers
        ' would cover the wrong number of service positions.
        initCombo()

        初期処理前_コントロール非表示()

        ' Registers the remaining event handlers once. It also sets m通所日付別タブ_ページ and
        ' m通所日付別タブ_Index, which クライアントForm_メインタブページ_Click relies on.
        AddHandler_Sub()

        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        'データの基本クラスの設定と、基本データの設定（事業所）
        mData = New cデータ_登録_初期値情報(MyBase.CreateControlList(), DB_TBL_NAME)

        disp選択方式()

        With クライアントForm
            ' Digit limits for the numeric boxes. Three digits for the percentage coefficients,
            ' four for weekly hours, two for the record count, and one for each print offset,
            ' which also keeps those offsets within the single digits that IsDataOK checks.
            .myNum係数_暫定要介護.TextBox1.MaxLength = 3
            .myNum係数_暫定要介護.BackColor = Color.White
            .myNum係数_全要支援.TextBox1.MaxLength = 3
            .myNum係数_全要支援.BackColor = Color.White
            .txtNum週当たりの常勤勤務時間数.TextBox1.MaxLength = 4
            .txtNum週当たりの常勤勤務時間数.BackColor = Color.White
            .num介護経過読込み件数.TextBox1.MaxLength = 2
            .num介護経過読込み件数.BackColor = Color.White
            .numA4よこ_左位置.TextBox1.MaxLength = 1
            .numA4よこ_左位置.BackColor = Color.White
            .numA4よこ_上位置.TextBox1.MaxLength = 1
            .numA4よこ_上位置.BackColor = Color.White
            .numA4たて_左位置.TextBox1.MaxLength = 1
            .numA4たて_左位置.BackColor = Color.White
            .numA4たて_上位置.TextBox1.MaxLength = 1
            .numA4たて_上位置.BackColor = Color.White


            'FAX連絡票ロゴ
            dlg日常業務_FAX連絡票_ロゴ設定.Set設定状況(クライアントForm.Label282)


            '★複合型
            .GroupBox69.Visible = False
            ' The 複合型 version relabels the 小規模多機能 tab and removes TabPage18 from its parent
            ' container. It also narrows and relabels the care group and shows GroupBox69.
            If Is複合型サービス版_認証済み() Then
                .小規模多機能.Text = "複合型サービス"
                .TabPage18.Parent.Controls.Remove(.TabPage18) '短期利用のタブを消す
                .grp小規模_介護.Width = 355
                .Label介護訪問.Text = "訪問(介護)"
                .cmb小規模_介護_訪問.Left = 163
                .GroupBox69.Visible = True
            End If
        End With

        '事業所加算可否チェック
        check事業所情報あり_なしによるチェック(True, Nothing)
    End Sub
#End Region

    ''' <summary>
    ''' Switches the three record-reflection fields onto CheckBox56/54/57 and shows only the outing
    ''' checkbox. It then gives each a Tag naming a one-character varchar column ending in
    ''' _経過記録へ反映しない. This runs before mData is created from the control list.
    ''' </summary>
    Private Sub DisplaySetting高齢者住宅版()
        With クライアントForm
            .zBase高齢者住宅版_経過記録への反映オプション.Visible = True

            ' 内部変数を、表示しているコントロールの変数に付け替え
            mChk記録系_外出外泊画面で経過記録へ反映 = .CheckBox56
            mChk記録系_バイタル画面で経過記録へ反映 = .CheckBox54
            mChk記録系_排泄管理画面で経過記録へ反映 = .CheckBox57

            mChk記録系_外出外泊画面で経過記録へ反映.Visible = True
            mChk記録系_バイタル画面で経過記録へ反映.Visible = False
            mChk記録系_排泄管理画面で経過記録へ反映.Visible = False

            ' フィールド名は共用のまま
            If Not mChk記録系_外出外泊画面で経過記録へ反映 Is Nothing Then mChk記録系_外出外泊画面で経過記録へ反映.Tag = "外出外泊画面_経過記録へ反映しない,varchar,1,反"
            If Not mChk記録系_外出外泊画面で経過記録へ反映 Is Nothing Then mChk記録系_バイタル画面で経過記録へ反映.Tag = "バイタル画面_経過記録へ反映しない,varchar,1,反"
            If Not mChk記録系_外出外泊画面で経過記録へ反映 Is Nothing Then mChk記録系_排泄管理画面で経過記録へ反映.Tag = "排泄管理画面_経過記録へ反映しない,varchar,1,反"

            .GroupBox67.Visible = True

        End With
    End Sub

    ''' <summary>
    ''' Decides whether a cached out-of-insurance service is offered for service code syurui.
    ''' Nothing or 有効フラグ False gives False. A leading "1" in 介護保険サービス種類との関連 also leaves via Exit
    ''' Function, which returns the Boolean default False. Otherwise the flag at the first list
    ''' position holding syurui is returned.
    ''' </summary>
    Private Function isサービス種類OK(ByVal hd As cデータ_登録_保険外サービス, ByVal syurui As Integer) As Boolean
        If hd Is Nothing Then
            Return False
        ElseIf hd.有効フラグ = False Then
            Return False
        ElseIf "1" = Mid(hd.介護保険サービス種類との関連, 1, 1) Then
            Exit Function
        End If
        ' Positions must line up with mサービス種類List. The search below stops at the first match, so
        ' repeated codes at later positions all get the flag found at the first position of that
        ' code. With 複合型, the 77 flag is appended at position 12 and also placed at position 11.
        Dim boleans() As Boolean = {hd.種類11_訪問介護, _
                                    hd.種類12_訪問入浴, _
                                    hd.種類13_訪問看護, _
                                    hd.種類14_訪問リハ, _
                                    hd.種類15_通所介護, _
                                    hd.種類16_通所リハ, _
                                    hd.種類17_用具貸与, _
                                    hd.種類71_夜間対応型訪問介護, _
                                    hd.種類72_地域密着通所介護, _
                                    hd.種類31_療養指導, _
                                    hd.種類76_定期巡回, _
                                    hd.種類73_小規模多機能}
        If Is複合型サービス版_認証済み() Then
            ReDim Preserve boleans(boleans.Length)
            boleans(boleans.Length - 1) = hd.種類77_複合型サービス
            boleans(11) = hd.種類77_複合型サービス
        End If
        ' Linear search that returns at the first matching position. For example, syurui =
        ' Cst_サービス種類_介護_通所介護 sits at position 4 and yields hd.種類15_通所介護. A code not in the list
        ' gives False.
        For ii As Integer = 0 To mサービス種類List.Length - 1
            If syurui = mサービス種類List(ii) Then
                Return boleans(ii)
            End If
        Next ii
        Return False
    End Function

    ''' <summary>
    ''' Fills the fixed option lists, then builds the four [position][row] combo tables and fills
    ''' every classification combo from the cached out-of-insurance services. It finally prepares
    ''' the name combos and attaches SelectedIndexChanged handlers to the billing combos.
    ''' </summary>
    Private Sub initCombo()
        With クライアントForm
            Dim grps() As System.Windows.Forms.GroupBox = {.GroupBox16, .GroupBox5, _
                                                           .GroupBox17, .GroupBox22, .GroupBox23, .GroupBox24, .GroupBox6, .GroupBox25, .GroupBox26, _
                                                           .GroupBox27, .GroupBox28, .GroupBox29, .GroupBox30, .GroupBox31, .GroupBox32, .GroupBox34, .GroupBox35, .GroupBox36, _
                                                           .GroupBox9, .GroupBox11}
            For Each grp As System.Windows.Forms.GroupBox In grps
                ' Hides these twenty groups when PropIni.IsDebugVer4初期値画面制限中 is True, and shows
                ' them otherwise.
                grp.Visible = Not PropIni.IsDebugVer4初期値画面制限中
            Next

            ' cComboData takes display text first and key second. Later code compares 内部キー with
            ' codes, so the second argument is the one that gets stored and saved.
            .cmb看護_資格者区分.Items.Add(New cComboData("00.正看護師", "00.正看護師"))
            .cmb看護_資格者区分.Items.Add(New cComboData("01.准看護師", "01.准看護師"))
            .cmb看護_資格者区分.Items.Add(New cComboData("02.理学/作業療法士", "02.理学/作業療法士"))
            .ComboBox239.Items.Add(New cComboData("00.正看護師", "00.正看護師"))
            .ComboBox239.Items.Add(New cComboData("01.准看護師", "01.准看護師"))
            .ComboBox239.Items.Add(New cComboData("02.理学/作業療法士", "02.理学/作業療法士"))

            Dim tmpData As cComboData

            .cmb療養_資格者区分.Items.Add(New cComboData("1.医師または歯科医師", "1.医師または歯科医師"))
            .cmb療養_資格者区分.Items.Add(New cComboData("2.医療機関の薬剤師", "2.医療機関の薬剤師"))
            .cmb療養_資格者区分.Items.Add(New cComboData("3.薬局の薬剤師", "3.薬局の薬剤師"))
            .cmb療養_資格者区分.Items.Add(New cComboData("4.管理栄養士", "4.管理栄養士"))
            .cmb療養_資格者区分.Items.Add(New cComboData("5.歯科衛生士等", "5.歯科衛生士等"))

            ' Duration options exist only in the 小規模多機能 version. The key is minutes and the text
            ' is hours, for example "3時間" has key "180". The groups are hidden and disabled in
            ' other versions.
            If Is小規模多機能版_認証済み() Then

                .cmb小規模_介護_通い.Items.Add(New cComboData("1時間", "60"))
                .cmb小規模_介護_通い.Items.Add(New cComboData("2時間", "120"))
                .cmb小規模_介護_通い.Items.Add(New cComboData("3時間", "180"))
                .cmb小規模_介護_通い.Items.Add(New cComboData("4時間", "240"))
                .cmb小規模_介護_通い.Items.Add(New cComboData("5時間", "300"))
                .cmb小規模_介護_通い.Items.Add(New cComboData("6時間", "360"))
                .cmb小規模_介護_通い.Items.Add(New cComboData("7時間", "420"))
                .cmb小規模_介護_通い.Items.Add(New cComboData("8時間", "480"))

                .cmb小規模_介護_訪問.Items.Add(New cComboData("30分", "30"))
                .cmb小規模_介護_訪問.Items.Add(New cComboData("1時間", "60"))
                .cmb小規模_介護_訪問.Items.Add(New cComboData("2時間", "120"))

                .cmb複合型サービス_看護_訪問.Items.Add(New cComboData("30分", "30"))
                .cmb複合型サービス_看護_訪問.Items.Add(New cComboData("1時間", "60"))
                .cmb複合型サービス_看護_訪問.Items.Add(New cComboData("2時間", "120"))

                .cmb小規模_予防_通い.Items.Add(New cComboData("1時間", "60"))
                .cmb小規模_予防_通い.Items.Add(New cComboData("2時間", "120"))
                .cmb小規模_予防_通い.Items.Add(New cComboData("3時間", "180"))
                .cmb小規模_予防_通い.Items.Add(New cComboData("4時間", "240"))
                .cmb小規模_予防_通い.Items.Add(New cComboData("5時間", "300"))
                .cmb小規模_予防_通い.Items.Add(New cComboData("6時間", "360"))
                .cmb小規模_予防_通い.Items.Add(New cComboData("7時間", "420"))
                .cmb小規模_予防_通い.Items.Add(New cComboData("8時間", "480"))

                .cmb小規模_予防_訪問.Items.Add(New cComboData("30分", "30"))
                .cmb小規模_予防_訪問.Items.Add(New cComboData("1時間", "60"))
                .cmb小規模_予防_訪問.Items.Add(New cComboData("2時間", "120"))

                .grp小規模_介護.Visible = True
                .grp小規模_介護.Enabled = True
                .grb小規模_予防.Visible = True
                .grb小規模_予防.Enabled = True
            Else
                .grp小規模_介護.Visible = False
                .grp小規模_介護.Enabled = False
                .grb小規模_予防.Visible = False
                .grb小規模_予防.Enabled = False
            End If

            ' "(なし)" carries key "0". Selecting index 0 makes it the default until saved data
            ' selects something else.
            .cmb定期巡回_基準時間.Items.Add(New cComboData("(なし)", "0"))
            .cmb定期巡回_基準時間.Items.Add(New cComboData("20", "20"))
            .cmb定期巡回_基準時間.Items.Add(New cComboData("30", "30"))
            .cmb定期巡回_基準時間.Items.Add(New cComboData("45", "45"))
            .cmb定期巡回_基準時間.Items.Add(New cComboData("60", "60"))
            .cmb定期巡回_基準時間.SelectedIndex = 0
            ' Adds the very same cComboData instances that 療養_資格者区分 holds into ComboBox240, rather
            ' than copies.
            For Each tmpData In .cmb療養_資格者区分.Items
                .ComboBox240.Items.Add(tmpData)
            Next


            Dim cmbs() As System.Windows.Forms.ComboBox = {.cmb分類, .ComboBox2, .ComboBox4, .ComboBox10, .ComboBox8, .ComboBox6}

            Dim cmbs_予防() As System.Windows.Forms.ComboBox = {.ComboBox24, .ComboBox31, .ComboBox30, _
                                                              .ComboBox23, .ComboBox32, .ComboBox29}

            Dim cmbs_複合() As System.Windows.Forms.ComboBox = {.ComboBox48, .ComboBox55, .ComboBox54, _
                                                                  .ComboBox47, .ComboBox56, .ComboBox53}

            Dim cmbs_小予() As System.Windows.Forms.ComboBox = {.ComboBox72, .ComboBox79, .ComboBox78, _
                                                             .ComboBox71, .ComboBox80, .ComboBox77}

            Dim cmbs_訪問() As System.Windows.Forms.ComboBox = {.ComboBox96, .ComboBox103, .ComboBox102, _
                                                              .ComboBox95, .ComboBox104, .ComboBox101}
            Dim cmbs_訪看() As System.Windows.Forms.ComboBox = {.ComboBox120, .ComboBox127, .ComboBox126, _
                                                              .ComboBox119, .ComboBox128, .ComboBox125}

            Dim cmbs_訪リ() As System.Windows.Forms.ComboBox = {.ComboBox144, .ComboBox151, .ComboBox150, _
                                                               .ComboBox143, .ComboBox152, .ComboBox149}
            Dim cmbs_通所() As System.Windows.Forms.ComboBox = {.ComboBox168, .ComboBox175, .ComboBox174, _
                                                              .ComboBox167, .ComboBox176, .ComboBox173}

            Dim cmbs_通予() As System.Windows.Forms.ComboBox = {.ComboBox192, .ComboBox199, .ComboBox198, _
                                                               .ComboBox191, .ComboBox200, .ComboBox197}
            Dim cmbs_通リ() As System.Windows.Forms.ComboBox = {.ComboBox216, .ComboBox223, .ComboBox222, _
                                                               .ComboBox215, .ComboBox224, .ComboBox221}

            Dim cmbs_定期() As System.Windows.Forms.ComboBox = {.cmb定期巡回_分類_1, .cmb定期巡回_分類_2, .cmb定期巡回_分類_3, .cmb定期巡回_分類_4, .cmb定期巡回_分類_5, .cmb定期巡回_分類_6}
            Dim cmbs_小通い() As System.Windows.Forms.ComboBox = {.ComboBox180, .ComboBox187, .ComboBox186, _
                                                              .ComboBox179, .ComboBox188, .ComboBox185}
            Dim cmbs_小訪問() As System.Windows.Forms.ComboBox = {.ComboBox253, .ComboBox260, .ComboBox262, _
                                                              .ComboBox255, .ComboBox258, .ComboBox264}
            Dim cmbs_予小通い() As System.Windows.Forms.ComboBox = {.ComboBox265, .ComboBox272, .ComboBox274, _
                                                                    .ComboBox267, .ComboBox270, .ComboBox276}
            Dim cmbs_予小訪問() As System.Windows.Forms.ComboBox = {.ComboBox301, .ComboBox308, .ComboBox310, _
                                                                    .ComboBox303, .ComboBox306, .ComboBox312}
            Dim cmbs_分類 As System.Windows.Forms.ComboBox()()

            ReDim cmbs_分類(14)
            cmbs_分類(0) = cmbs
            cmbs_分類(1) = cmbs_予防
            cmbs_分類(2) = cmbs_複合
            cmbs_分類(3) = cmbs_小予
            cmbs_分類(4) = cmbs_訪問
            cmbs_分類(5) = cmbs_訪看
            cmbs_分類(6) = cmbs_訪リ
            cmbs_分類(7) = cmbs_通所
            cmbs_分類(8) = cmbs_通予
            cmbs_分類(9) = cmbs_通リ
            cmbs_分類(10) = cmbs_定期
            cmbs_分類(11) = cmbs_小通い
            cmbs_分類(12) = cmbs_小訪問
            cmbs_分類(13) = cmbs_予小通い
            cmbs_分類(14) = cmbs_予小訪問

            ' Assigning a new array to cmbs leaves cmbs_分類(0) pointing at the earlier
            ' classification array. The same holds for each variable reused below, so each
            ' variable now names the name combos of its slot.
            cmbs = {.cmb介護保険サービス名称1, .ComboBox1, .ComboBox3, .ComboBox9, .ComboBox7, .ComboBox5}

            cmbs_予防 = {.ComboBox27, .ComboBox34, .ComboBox26, _
                              .ComboBox28, .ComboBox33, .ComboBox25}

            cmbs_複合 = {.ComboBox51, .ComboBox58, .ComboBox50, _
                                  .ComboBox52, .ComboBox57, .ComboBox49}

            cmbs_小予 = {.ComboBox75, .ComboBox82, .ComboBox74, _
                              .ComboBox76, .ComboBox81, .ComboBox73}

            cmbs_訪問 = {.ComboBox99, .ComboBox106, .ComboBox98, _
                              .ComboBox100, .ComboBox105, .ComboBox97}

            cmbs_訪看 = {.ComboBox123, .ComboBox130, .ComboBox122, _
                              .ComboBox124, .ComboBox129, .ComboBox121}

            cmbs_訪リ = {.ComboBox147, .ComboBox154, .ComboBox146, _
                              .ComboBox148, .ComboBox153, .ComboBox145}

            cmbs_通所 = {.ComboBox171, .ComboBox178, .ComboBox170, _
                              .ComboBox172, .ComboBox177, .ComboBox169}

            cmbs_通予 = {.ComboBox195, .ComboBox202, .ComboBox194, _
                              .ComboBox196, .ComboBox201, .ComboBox193}

            cmbs_通リ = {.ComboBox219, .ComboBox226, .ComboBox218, _
                              .ComboBox220, .ComboBox225, .ComboBox217}


            cmbs_定期 = {.cmb定期巡回_名称_1, .cmb定期巡回_名称_2, .cmb定期巡回_名称_3, .cmb定期巡回_名称_4, .cmb定期巡回_名称_5, .cmb定期巡回_名称_6}

            cmbs_小通い = {.ComboBox183, .ComboBox190, .ComboBox182, _
                              .ComboBox184, .ComboBox189, .ComboBox181}

            cmbs_小訪問 = {.ComboBox261, .ComboBox254, .ComboBox259, _
                              .ComboBox263, .ComboBox256, .ComboBox257}

            cmbs_予小通い = {.ComboBox273, .ComboBox266, .ComboBox271, _
                              .ComboBox275, .ComboBox268, .ComboBox269}
            cmbs_予小訪問 = {.ComboBox309, .ComboBox302, .ComboBox307, _
                              .ComboBox311, .ComboBox304, .ComboBox305}

            Dim cmbs_名称 As System.Windows.Forms.ComboBox()()
            ReDim cmbs_名称(14)
            cmbs_名称(0) = cmbs
            cmbs_名称(1) = cmbs_予防
            cmbs_名称(2) = cmbs_複合
            cmbs_名称(3) = cmbs_小予
            cmbs_名称(4) = cmbs_訪問
            cmbs_名称(5) = cmbs_訪看
            cmbs_名称(6) = cmbs_訪リ
            cmbs_名称(7) = cmbs_通所
            cmbs_名称(8) = cmbs_通予
            cmbs_名称(9) = cmbs_通リ
            cmbs_名称(10) = cmbs_定期
            cmbs_名称(11) = cmbs_小通い
            cmbs_名称(12) = cmbs_小訪問
            cmbs_名称(13) = cmbs_予小通い
            cmbs_名称(14) = cmbs_予小訪問

            '予防の分類コンボ
            Dim cmbs_分類_予防 As System.Windows.Forms.ComboBox()()
            ReDim cmbs_分類_予防(14)
            ' Slots 7, 10 and 14 are six-Nothing arrays, so the preventive side has no controls at
            ' those positions. Every loop over these arrays skips Nothing entries.
            cmbs_分類_予防(0) = {.ComboBox11, .ComboBox15, .ComboBox19, _
                                 .ComboBox22, .ComboBox18, .ComboBox14}
            cmbs_分類_予防(1) = {.ComboBox36, .ComboBox44, .ComboBox41, _
                                 .ComboBox35, .ComboBox43, .ComboBox42}
            cmbs_分類_予防(2) = {.ComboBox60, .ComboBox68, .ComboBox65, _
                                 .ComboBox59, .ComboBox67, .ComboBox66}
            cmbs_分類_予防(3) = {.ComboBox84, .ComboBox92, .ComboBox89, _
                                 .ComboBox83, .ComboBox91, .ComboBox90}
            cmbs_分類_予防(4) = {.ComboBox108, .ComboBox116, .ComboBox113, _
                                 .ComboBox107, .ComboBox115, .ComboBox114}
            cmbs_分類_予防(5) = {.ComboBox132, .ComboBox140, .ComboBox137, _
                                 .ComboBox131, .ComboBox139, .ComboBox138}
            cmbs_分類_予防(6) = {.ComboBox156, .ComboBox164, .ComboBox161, _
                                 .ComboBox155, .ComboBox163, .ComboBox162}
            cmbs_分類_予防(7) = New System.Windows.Forms.ComboBox(5) {}
            cmbs_分類_予防(8) = {.ComboBox204, .ComboBox212, .ComboBox209, _
                                 .ComboBox203, .ComboBox211, .ComboBox210}
            cmbs_分類_予防(9) = {.ComboBox242, .ComboBox249, .ComboBox248, _
                                 .ComboBox241, .ComboBox250, .ComboBox247}
            cmbs_分類_予防(10) = New System.Windows.Forms.ComboBox(5) {}
            cmbs_分類_予防(11) = {.ComboBox228, .ComboBox236, .ComboBox233, _
                                  .ComboBox227, .ComboBox235, .ComboBox234}
            cmbs_分類_予防(12) = {.ComboBox277, .ComboBox282, .ComboBox288, _
                                  .ComboBox279, .ComboBox284, .ComboBox286}
            cmbs_分類_予防(13) = {.ComboBox289, .ComboBox294, .ComboBox300, _
                                  .ComboBox291, .ComboBox296, .ComboBox298}
            cmbs_分類_予防(14) = New System.Windows.Forms.ComboBox(5) {}

            '予防の名称コンボ
            Dim cmbs_名称_予防 As System.Windows.Forms.ComboBox()()
            ReDim cmbs_名称_予防(14)
            cmbs_名称_予防(0) = {.ComboBox13, .ComboBox17, .ComboBox21, _
                                 .ComboBox20, .ComboBox16, .ComboBox12}
            cmbs_名称_予防(1) = {.ComboBox40, .ComboBox45, .ComboBox37, _
                                 .ComboBox39, .ComboBox46, .ComboBox38}
            cmbs_名称_予防(2) = {.ComboBox64, .ComboBox69, .ComboBox61, _
                                 .ComboBox63, .ComboBox70, .ComboBox62}
            cmbs_名称_予防(3) = {.ComboBox88, .ComboBox93, .ComboBox85, _
                                 .ComboBox87, .ComboBox94, .ComboBox86}
            cmbs_名称_予防(4) = {.ComboBox112, .ComboBox117, .ComboBox109, _
                                 .ComboBox111, .ComboBox118, .ComboBox110}
            cmbs_名称_予防(5) = {.ComboBox136, .ComboBox141, .ComboBox133, _
                                 .ComboBox135, .ComboBox142, .ComboBox134}
            cmbs_名称_予防(6) = {.ComboBox160, .ComboBox165, .ComboBox157, _
                                 .ComboBox159, .ComboBox166, .ComboBox158}
            cmbs_名称_予防(7) = New System.Windows.Forms.ComboBox(5) {}
            cmbs_名称_予防(8) = {.ComboBox208, .ComboBox213, .ComboBox205, _
                                 .ComboBox207, .ComboBox214, .ComboBox206}
            cmbs_名称_予防(9) = {.ComboBox245, .ComboBox252, .ComboBox244, _
                                 .ComboBox246, .ComboBox251, .ComboBox243}
            cmbs_名称_予防(10) = New System.Windows.Forms.ComboBox(5) {}
            cmbs_名称_予防(11) = {.ComboBox232, .ComboBox237, .ComboBox229, _
                                  .ComboBox231, .ComboBox238, .ComboBox230}
            cmbs_名称_予防(12) = {.ComboBox287, .ComboBox280, .ComboBox281, _
                                  .ComboBox285, .ComboBox278, .ComboBox283}
            cmbs_名称_予防(13) = {.ComboBox299, .ComboBox292, .ComboBox293, _
                                  .ComboBox297, .ComboBox290, .ComboBox295}
            cmbs_名称_予防(14) = New System.Windows.Forms.ComboBox(5) {}

            ' Replaces the one-element placeholders with arrays sized to mサービス種類List: 14 entries,
            ' or 15 after the 複合型 resize.
            ReDim mCmb全サービス種類_分類_居宅List(mサービス種類List.Length - 1)
            ReDim mCmb全サービス種類_サービス種類_居宅List(mサービス種類List.Length - 1)
            ReDim mCmb全サービス種類_分類_予防List(mサービス種類List.Length - 1)
            ReDim mCmb全サービス種類_サービス種類_予防List(mサービス種類List.Length - 1)

            For jj As Integer = 0 To mサービス種類List.Length - 1
                mCmb全サービス種類_分類_居宅List(jj) = cmbs_分類(jj)
                mCmb全サービス種類_サービス種類_居宅List(jj) = cmbs_名称(jj)
                mCmb全サービス種類_分類_予防List(jj) = cmbs_分類_予防(jj)
                mCmb全サービス種類_サービス種類_予防List(jj) = cmbs_名称_予防(jj)
            Next

            ' For each service position, the current arrays are pointed at fresh six-element
            ' copies of that position's rows. Then the classification lists are rebuilt and
            ' handlers attached.
            For jj As Integer = 0 To mサービス種類List.Length - 1
                ReDim mCmb分類_居宅List(5)
                ReDim mCmb分類_予防List(5)
                ReDim mCmbサービス種類_居宅List(5)
                ReDim mCmbサービス種類_予防List(5)
                For ii As Integer = 0 To 5
                    mCmb分類_居宅List(ii) = mCmb全サービス種類_分類_居宅List(jj)(ii)
                    mCmb分類_予防List(ii) = mCmb全サービス種類_分類_予防List(jj)(ii)
                    mCmbサービス種類_居宅List(ii) = mCmb全サービス種類_サービス種類_居宅List(jj)(ii)
                    mCmbサービス種類_予防List(ii) = mCmb全サービス種類_サービス種類_予防List(jj)(ii)
                Next

                If mCmb分類_居宅List Is Nothing Then Continue For

                For ii As Integer = 0 To mCmb分類_居宅List.Length - 1
                    Dim hoj予 As New cSqlString
                    Dim hoj居 As New cSqlString
                    ' Collects the 分類 value of each cached service that isサービス種類OK accepts for
                    ' this position into both cSqlString lists.
                    For Each hd As cデータ_登録_保険外サービス In mCashManager.mHokengaiService
                        If hd Is Nothing Then Continue For
                        '分類別編集
                        If isサービス種類OK(hd, mサービス種類List(jj)) Then
                            hoj予.Add(hd.分類, True, "", ",", "")
                            hoj居.Add(hd.分類, True, "", ",", "")
                        End If
                    Next
                    ' Each classification combo is cleared and gets a blank first item, so "no
                    ' classification" is always selectable. The collected values follow, with text
                    ' and key both equal to the 分類 value.
                    For Each cmb As System.Windows.Forms.ComboBox In mCmb分類_居宅List
                        If cmb Is Nothing Then Continue For
                        With cmb.Items
                            .Clear()
                            .Add(New cComboData("", ""))
                            For Each Str As String In hoj予.List
                                .Add(New cComboData(Str, Str))
                            Next
                        End With
                    Next
                    For Each cmb As System.Windows.Forms.ComboBox In mCmb分類_予防List
                        If cmb Is Nothing Then Continue For
                        With cmb.Items
                            .Clear()
                            .Add(New cComboData("", ""))
                            For Each Str As String In hoj居.List
                                .Add(New cComboData(Str, Str))
                            Next
                        End With
                    Next
                    ' make付帯サービスコンボ accepts a name combo and finds its paired classification combo
                    ' itself. It then fills this name list from that classification's current
                    ' selection.
                    For Each cmb As System.Windows.Forms.ComboBox In mCmbサービス種類_居宅List
                        If .cmb介護保険サービス名称1.Equals(cmb) Then cmb = cmb

                        If cmb Is Nothing Then Continue For
                        make付帯サービスコンボ(cmb)
                        AddHandler cmb.SelectedIndexChanged, AddressOf クライアントForm_cmbサービスClick
                    Next
                    For Each cmb As System.Windows.Forms.ComboBox In mCmbサービス種類_予防List
                        If cmb Is Nothing Then Continue For
                        make付帯サービスコンボ(cmb)
                        AddHandler cmb.SelectedIndexChanged, AddressOf クライアントForm_cmbサービスClick
                    Next
                    ' A classification change goes to クライアントForm_cmb分類Click, which rebuilds the
                    ' paired name list unless mIsIgnoreComboEvent is set.
                    For Each cmb As System.Windows.Forms.ComboBox In mCmb分類_居宅List
                        If cmb Is Nothing Then Continue For
                        AddHandler cmb.SelectedIndexChanged, AddressOf クライアントForm_cmb分類Click
                    Next
                    For Each cmb As System.Windows.Forms.ComboBox In mCmb分類_予防List
                        If cmb Is Nothing Then Continue For
                        AddHandler cmb.SelectedIndexChanged, AddressOf クライアントForm_cmb分類Click
                    Next
                Next
            Next

            ' With the shared-database debug flag, the containers of positions 4, 5 and 8 are
            ' hidden for both 居宅 and 予防.
            If PropIni.IsDebug_DB共有あり Then
                '非表示の項目
                Dim enableFalseIndexs() As Integer = {4, 5, 8}
                For Each jj As Integer In enableFalseIndexs
                    cmbs_名称(jj)(0).Parent.Visible = False
                    cmbs_名称_予防(jj)(0).Parent.Visible = False
                Next
            End If

            ' All six priority combos share the same seven cComboData instances. The blank-text
            ' item carries key "00.なし" and comes first. IsDataOK later reads the first character
            ' of each selected item's text.
            If m認証.Is医療訪問看護 Then
                Dim kigoHeiki As New cComboData("", "00.なし")
                Dim kigoMaru As New cComboData("○ (実施日：１日１回)", "01.○")
                Dim kigoSankaku As New cComboData("△ (特別指示書期間中の実施日)", "02.△")
                Dim kigoNijyu As New cComboData("◎ (実施日：１日２回)", "03.◎")
                Dim kigoHishi As New cComboData("◇ (実施日：１日３回)", "04.◇")
                Dim kigoShikaku As New cComboData("□ (長時間訪問看護加算の算定日)", "05.□")
                Dim kigoKasanNokkoMark As New cComboData("▽ (複数名訪問看護加算の算定日)", "06.▽")

                .cmb第一優先_医療_訪問日記号.Items.Add(kigoHeiki)
                .cmb第二優先_医療_訪問日記号.Items.Add(kigoHeiki)
                .cmb第三優先_医療_訪問日記号.Items.Add(kigoHeiki)
                .cmb第四優先_医療_訪問日記号.Items.Add(kigoHeiki)
                .cmb第五優先_医療_訪問日記号.Items.Add(kigoHeiki)
                .cmb第六優先_医療_訪問日記号.Items.Add(kigoHeiki)

                ' The same item array is added to all six combos, so IsDataOK can use the first
                ' combo's Items as the full symbol list.
                Dim kigos() As cComboData = {kigoMaru, kigoSankaku, kigoNijyu, kigoHishi, kigoShikaku, kigoKasanNokkoMark}

                .cmb第一優先_医療_訪問日記号.Items.AddRange(kigos)
                .cmb第二優先_医療_訪問日記号.Items.AddRange(kigos)
                .cmb第三優先_医療_訪問日記号.Items.AddRange(kigos)
                .cmb第四優先_医療_訪問日記号.Items.AddRange(kigos)
                .cmb第五優先_医療_訪問日記号.Items.AddRange(kigos)
                .cmb第六優先_医療_訪問日記号.Items.AddRange(kigos)
            End If

        End With
    End Sub

    ''' <summary>
    ''' Load, then copy to the screen, then reveal the controls, then refresh the shared list.
    ''' InvokeSaveData and bc保存成功 call this method again to reload after a save.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        InvokeLoadData()

        InvokeData2Screen()

        初期処理前_コントロール全表示()
        Notifyカテゴリ別共通リスト_Refresh()

    End Sub

    ''' <summary>
    ''' Attaches the warning handler only to RadioButton13, 14, 16, 18 and 20. The handler shows its
    ''' message only when the sender becomes checked.
    ''' </summary>
    Public Overrides Sub InvokeAddHandler()
        AddHandler クライアントForm.RadioButton13.CheckedChanged, AddressOf クライアントForm_radio以上Click
        AddHandler クライアントForm.RadioButton14.CheckedChanged, AddressOf クライアントForm_radio以上Click
        AddHandler クライアントForm.RadioButton16.CheckedChanged, AddressOf クライアントForm_radio以上Click
        AddHandler クライアントForm.RadioButton18.CheckedChanged, AddressOf クライアントForm_radio以上Click
        AddHandler クライアントForm.RadioButton20.CheckedChanged, AddressOf クライアントForm_radio以上Click
    End Sub

    ''' <summary>
    ''' After this call, handlers that use クライアントForm without a Nothing check cannot run safely.
    ''' クライアントForm_最小化 returns early instead.
    ''' </summary>
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure with a message: weekly hours,
    ''' print offsets, vital limits, medical-form settings, then the group-activity conflict. True
    ''' means every check passed and, for medical nursing, the user did not answer No.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        With mData
        End With

        ' The 32–40 rule applies only when the install is not Isサービス提供のみ and not the 小規模多機能
        ' version. For example "31" fails the Val test and "41" fails the ToInt test.
        If Isサービス提供のみ Then
        Else
            If Not Is小規模多機能版_認証済み() Then
                If 32.0# > Val(クライアントForm.txtNum週当たりの常勤勤務時間数.TextBox1.Text) OrElse _
                   40.0# < ToInt(クライアントForm.txtNum週当たりの常勤勤務時間数.TextBox1.Text, False) Then
                    MsgBox("週当たりの時間は、32 ～ 40 までの値を入力してください。")
                    Return False
                End If
            End If
        End If

        Dim printPosition As Integer

        ' Allowed ranges are よこ 右 0–5, よこ 下 0–7, たて 右 0–5 and たて 下 0–2. Each uses the same ToInt
        ' conversion.
        printPosition = ToInt(クライアントForm.numA4よこ_左位置.TextBox1.Text, False)
        If 0 > printPosition OrElse 5 < printPosition Then
            MsgBox("印刷位置調整・A4よこ印刷の「右へずらす」値は、０～５の範囲内です")
            Return False
        End If

        printPosition = ToInt(クライアントForm.numA4よこ_上位置.TextBox1.Text, False)
        If 0 > printPosition OrElse 7 < printPosition Then
            MsgBox("印刷位置調整・A4よこ印刷の「下へずらす」値は、０～７の範囲内です")
            Return False
        End If

        printPosition = ToInt(クライアントForm.numA4たて_左位置.TextBox1.Text, False)
        If 0 > printPosition OrElse 5 < printPosition Then
            MsgBox("印刷位置調整・A4たて印刷の「右へずらす」値は、０～５の範囲内です")
            Return False
        End If

        printPosition = ToInt(クライアントForm.numA4たて_上位置.TextBox1.Text, False)
        If 0 > printPosition OrElse 2 < printPosition Then
            MsgBox("印刷位置調整・A4たて印刷の「下へずらす」値は、０～２の範囲内です")
            Return False
        End If

        With クライアントForm
            ' Each even-numbered MyNumeric must not exceed the odd-numbered one before it. For
            ' example "90" against "60" fails for 脈拍. Val of an empty box is 0, so an empty even
            ' box always passes.
            If Val(.MyNumeric2.TextBox1.Text) > Val(.MyNumeric1.TextBox1.Text) Then
                MsgBox("脈拍の上限・下限値が不正です")
                Return False
            ElseIf Val(.MyNumeric4.TextBox1.Text) > Val(.MyNumeric3.TextBox1.Text) Then
                MsgBox("呼吸の上限・下限値が不正です")
                Return False
            ElseIf Val(.MyNumeric6.TextBox1.Text) > Val(.MyNumeric5.TextBox1.Text) Then
                MsgBox("血圧の上限・下限値が不正です")
                Return False
            ElseIf Val(.MyNumeric8.TextBox1.Text) > Val(.MyNumeric7.TextBox1.Text) Then
                MsgBox("体温の上限・下限値が不正です")
                Return False
            ElseIf Val(.MyNumeric10.TextBox1.Text) > Val(.MyNumeric9.TextBox1.Text) Then
                MsgBox("酸素濃度の上限・下限値が不正です")
                Return False
            End If
        End With

        '★様式４の訪問日記号の選択チェック
        If m認証.Is医療訪問看護 Then
            ' Every medical-form problem is appended to one message so the user sees all of them
            ' at once before save is refused.
            Dim 警告メッセージ As String = "医療保険請求"
            Dim 保存不可 As Boolean = False
            Dim daimon記号リスト As New List(Of String)
            Dim 記号チェックの必要があるか As Boolean = True
            With クライアントForm
                'STEP1 様式四の記号の選択チェック
                If .rdo医療_様式四_記号_重.Checked OrElse _
                    .rdo医療_様式四_記号_右.Checked OrElse _
                    .rdo医療_様式四_記号_一.Checked Then
                    '選択されているのでOK
                Else
                    '選択されていないのでエラー
                    警告メッセージ &= vbNewLine & "　様式四の訪問日の記号の出力方法を選択してください"
                    保存不可 = True
                End If

                ' With 重 selected, the priority combos are disabled and their duplicate and
                ' missing checks are skipped. Otherwise the first character of each selected
                ' priority item is collected. The blank item contributes "".
                If .rdo医療_様式四_記号_重.Checked Then
                    '右も一もチェックがない場合は、発生しない
                    記号チェックの必要があるか = False
                Else
                    記号チェックの必要があるか = True
                    If Not .cmb第一優先_医療_訪問日記号.SelectedItem Is Nothing Then daimon記号リスト.Add(Mid(.cmb第一優先_医療_訪問日記号.SelectedItem.ToString, 1, 1))
                    If Not .cmb第二優先_医療_訪問日記号.SelectedItem Is Nothing Then daimon記号リスト.Add(Mid(.cmb第二優先_医療_訪問日記号.SelectedItem.ToString, 1, 1))
                    If Not .cmb第三優先_医療_訪問日記号.SelectedItem Is Nothing Then daimon記号リスト.Add(Mid(.cmb第三優先_医療_訪問日記号.SelectedItem.ToString, 1, 1))
                    If Not .cmb第四優先_医療_訪問日記号.SelectedItem Is Nothing Then daimon記号リスト.Add(Mid(.cmb第四優先_医療_訪問日記号.SelectedItem.ToString, 1, 1))
                    If Not .cmb第五優先_医療_訪問日記号.SelectedItem Is Nothing Then daimon記号リスト.Add(Mid(.cmb第五優先_医療_訪問日記号.SelectedItem.ToString, 1, 1))
                    If Not .cmb第六優先_医療_訪問日記号.SelectedItem Is Nothing Then daimon記号リスト.Add(Mid(.cmb第六優先_医療_訪問日記号.SelectedItem.ToString, 1, 1))
                    Dim chk済み記号リスト As New List(Of String)
                    ' Pairwise comparison over up to six symbols. chk済み記号リスト ensures each
                    ' duplicate symbol is reported once. For example ○, ○, ○ gives one message
                    ' about ○ rather than three.
                    For ii As Integer = 0 To daimon記号リスト.Count - 2
                        For jj As Integer = ii + 1 To daimon記号リスト.Count - 1
                            If daimon記号リスト.Item(ii).Equals(daimon記号リスト.Item(jj)) AndAlso _
                                "" <> daimon記号リスト.Item(ii) Then
                                If chk済み記号リスト.Contains(daimon記号リスト.Item(ii)) Then
                                Else
                                    警告メッセージ &= vbNewLine & "　様式四の訪問日の記号の優先度において、 " & daimon記号リスト.Item(ii) & " が重複して選択されています。"
                                    chk済み記号リスト.Add(daimon記号リスト.Item(ii))
                                    保存不可 = True
                                End If
                            End If
                        Next
                    Next
                End If

                '2. 様式二の請求先チェック
                If .rdo保険者番号_医療_様式二_請求先.Checked OrElse _
               .rdo保険者名_医療_様式二_請求先.Checked OrElse _
               .rdo両方_医療_様式二_請求先.Checked Then
                    '選択されているのでOK
                Else
                    警告メッセージ &= vbNewLine & "　様式二の請求先の記載を選択してください"
                    保存不可 = True
                End If
                '3. 様式三の請求先チェック
                If .rdo保険者番号_医療_様式三_請求先.Checked OrElse _
                    .rdo保険者名_医療_様式三_請求先.Checked OrElse _
                    .rdo両方_医療_様式三_請求先.Checked Then
                    '選択されているのでOK
                Else
                    警告メッセージ &= vbNewLine & "　様式三の請求先の記載を選択してください"
                    保存不可 = True
                End If
                '4. 様式四の訪問開始年月日の記載方法チェック
                If .rdo変更日_医療_訪問開始日変更.Checked OrElse _
                    .rdo変更後初日_医療_訪問開始日変更.Checked Then
                    '選択されているのでOK
                Else
                    警告メッセージ &= vbNewLine & "　様式四の訪問開始年月日の記載方法を選択してください"
                    保存不可 = True
                End If
                ' Blocking errors are shown before the yes/no question below, so the question is
                ' asked only when nothing else is wrong.
                If 保存不可 Then
                    MsgBox(警告メッセージ)
                    Return False
                End If

                ' Lists every symbol from the first combo's item list that no priority combo
                ' selects, skipping the blank item. For example, if ○ and △ are chosen, the text
                ' lists ◎ , ◇ , □ , ▽ and asks whether to continue. Answering No returns False.
                If 記号チェックの必要があるか Then
                    '「訪問日記号欄の優先設定されていないもの」の検索指定文字列を作成する
                    Dim findStr As New List(Of String)
                    For Each obj As Object In .cmb第一優先_医療_訪問日記号.Items
                        If daimon記号リスト.Contains(Mid(obj.ToString, 1, 1)) OrElse _
                            "" = obj.ToString Then
                        Else
                            findStr.Add(obj.ToString)
                        End If
                    Next
                    If 0 < findStr.Count Then
                        Dim str As String = "様式第四の「訪問日」欄・優先設定において、 "
                        Dim ii As Integer = 0
                        For Each str_findStr As String In findStr
                            If 0 = ii Then
                                str &= Mid(str_findStr.ToString, 1, 1)
                            Else
                                str &= " , " & Mid(str_findStr.ToString, 1, 1)
                            End If
                            ii += 1
                        Next
                        str &= " が設定されていません。" & vbCrLf & "優先設定に設定されていない記号はレセプトに記載されません。このまま続行しますか？"
                        If vbNo = MsgBox(str, vbYesNo) Then Return False
                    End If
                End If
            End With
        End If
        ' Reads the flags already in mData, not the checkboxes, so the result depends on values
        ' present in mData when IsDataOK runs.
        If mData.通所_65_グループ活動加算 Then
            If mData.通所_65_運動器機能向上 OrElse _
                mData.通所_65_栄養改善 OrElse _
                mData.通所_65_口腔機能向上 Then
                MsgBox("予防通所介護で、グループ活動加算と下記の加算は同時に指定できません。" & vbCr & vbCr & _
                "　　「運動器機能向上加算」・「栄養改善加算」または「口腔機能向上加算」")
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Hooked to VisibleChanged. It shows the shared category list when the form is visible and
    ''' hides it otherwise.
    ''' </summary>
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        If クライアントForm Is Nothing Then
            Exit Sub
        End If

        If クライアントForm.Visible Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If
    End Sub

    ''' <summary>
    ''' Runs once from the constructor. The medical symbol handlers are attached only for medical
    ''' home nursing, matching the combo items that initCombo adds in the same case.
    ''' </summary>
    Private Sub AddHandler_Sub()
        AddHandler クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化
        AddHandler クライアントForm.myNum係数_暫定要介護.TextBox1.TextChanged, AddressOf クライアントForm_MyNum係数_暫定要介護TextChanged
        AddHandler クライアントForm.myNum係数_全要支援.TextBox1.TextChanged, AddressOf クライアントForm_MyNum係数_全要支援TextChanged
        AddHandler クライアントForm.txtNum週当たりの常勤勤務時間数.TextBox1.TextChanged, AddressOf クライアントForm_txtNum週当たりの常勤勤務時間数TextChanged
        AddHandler クライアントForm.chk保存確認.CheckedChanged, AddressOf クライアントForm_chk保存確認Click
        AddHandler クライアントForm.chk機能ボタンクリック時に一覧表示画面を表示.CheckedChanged, AddressOf クライアントForm_chk機能ボタンクリック時に一覧表示画面を表示Click
        AddHandler クライアントForm.num介護経過読込み件数.TextBox1.TextChanged, AddressOf クライアントForm_Num介護経過記録読込み件数TextChanged
        AddHandler クライアントForm.btnロゴ設定.Click, AddressOf クライアントForm_btnロゴ設定Click

        AddHandler クライアントForm.numA4よこ_左位置.TextBox1.TextChanged, AddressOf クライアントForm_Num印刷位置TextChanged
        AddHandler クライアントForm.numA4よこ_上位置.TextBox1.TextChanged, AddressOf クライアントForm_Num印刷位置TextChanged
        AddHandler クライアントForm.numA4たて_左位置.TextBox1.TextChanged, AddressOf クライアントForm_Num印刷位置TextChanged
        AddHandler クライアントForm.numA4たて_上位置.TextBox1.TextChanged, AddressOf クライアントForm_Num印刷位置TextChanged
        If m認証.Is医療訪問看護 Then
            AddHandler クライアントForm.rdo医療_様式四_記号_重.CheckedChanged, AddressOf クライアントForm_医療看護_訪問日記号CheckedChanged
            AddHandler クライアントForm.rdo医療_様式四_記号_右.CheckedChanged, AddressOf クライアントForm_医療看護_訪問日記号CheckedChanged
            AddHandler クライアントForm.rdo医療_様式四_記号_一.CheckedChanged, AddressOf クライアントForm_医療看護_訪問日記号CheckedChanged
            AddHandler クライアントForm.rdo医療_様式四_記号_右.MouseHover, AddressOf クライアントForm_医療看護_訪問日記号MouseOver
        End If

        With クライアントForm
            ' Both radios of each time-division pair share one handler. That handler does its work
            ' only for the radio that becomes checked.
            For Each rdo As System.Windows.Forms.RadioButton In {.RadioButton21, .RadioButton20, .RadioButton19, .RadioButton18, _
                                                                 .RadioButton17, .RadioButton16, .RadioButton15, .RadioButton14, _
                                                                 .RadioButton10, .RadioButton13}
                AddHandler rdo.CheckedChanged, AddressOf クライアントForm_時間区分_以上_未満Click
            Next
            AddHandler .rdbおやつ_午後のみ.CheckedChanged, AddressOf クライアントForm_食事関係_おやつ_Changed
            AddHandler .rdbおやつ_午前と午後.CheckedChanged, AddressOf クライアントForm_食事関係_おやつ_Changed

        End With

        ' Index 6 is the starting value, so selecting main tab 6 first does nothing. This assumes
        ' TabPage21 starts inside TabControl6.
        m通所日付別タブ_ページ = クライアントForm.TabPage21
        m通所日付別タブ_Index = 6
        AddHandler クライアントForm.TabControl1.SelectedIndexChanged, AddressOf クライアントForm_メインタブページ_Click


        AddHandler クライアントForm.btn支援経過_分類.Click, AddressOf btn経過記録_分類_Click
        AddHandler クライアントForm.btn支援経過_場所.Click, AddressOf btn経過記録_場所_Click
        AddHandler クライアントForm.btn支援経過_文例.Click, AddressOf btn経過記録_文例_Click
        AddHandler クライアントForm.btn入浴記録_入浴方法.Click, AddressOf btn入浴記録_入浴方法_Click
        AddHandler クライアントForm.btnその他水分摂取_内容.Click, AddressOf btnその他水分摂取_内容_Click
        AddHandler クライアントForm.btn排泄記録_排尿量.Click, AddressOf btn排泄記録_排尿量_Click
        AddHandler クライアントForm.btn排泄記録_排尿形態.Click, AddressOf btn排泄記録_排尿形態_Click
        AddHandler クライアントForm.btn排泄記録_排便量.Click, AddressOf btn排泄記録_排便量_Click
        AddHandler クライアントForm.btn排泄記録_排便形態.Click, AddressOf btn排泄記録_排便形態_Click
        AddHandler クライアントForm.btn排泄記録_排泄用具.Click, AddressOf btn排泄記録_排泄用具_Click
        AddHandler クライアントForm.dgv経過記録_文例.CellClick, AddressOf dgv経過記録_文例_CellClick
        AddHandler クライアントForm.dgv経過記録_場所.CellClick, AddressOf dgv経過記録_場所_CellClick
        AddHandler クライアントForm.dgv経過記録_分類.CellClick, AddressOf dgv経過記録_分類_CellClick
        AddHandler クライアントForm.dgv入浴記録_入浴方法.CellClick, AddressOf dgv入浴記録_入浴方法_CellClick
        AddHandler クライアントForm.dgvその他水分摂取_内容.CellClick, AddressOf dgvその他水分摂取_内容_CellClick
        AddHandler クライアントForm.btn排泄_アイコン.Click, AddressOf btn排泄_アイコン_Click
        AddHandler クライアントForm.排泄記録_排泄アイコンリスト.CellClick, AddressOf 排泄記録_排泄アイコンリスト_CellClick
        AddHandler クライアントForm.dgv排泄記録_排尿量.CellClick, AddressOf dgv排泄記録_排尿量_CellClick
        AddHandler クライアントForm.dgv排泄記録_排尿形態.CellClick, AddressOf dgv排泄記録_排尿形態_CellClick
        AddHandler クライアントForm.dgv排泄記録_排便量.CellClick, AddressOf dgv排泄記録_排便量_CellClick
        AddHandler クライアントForm.dgv排泄記録_排便形態.CellClick, AddressOf dgv排泄記録_排便形態_CellClick
        AddHandler クライアントForm.dgv排泄記録_排泄用具.CellClick, AddressOf dgv排泄記録_排泄用具_CellClick
    End Sub

    Private m通所日付別タブ_ページ As TabPage
    Private m通所日付別タブ_Index As Integer


    ''' <summary>
    ''' Moves the single TabPage21 between TabControl6 (main tab 6) and TabControl7 (main tab 7),
    ''' and adds or removes the 機能訓練記録 tree node to match. Selecting 7 detaches the page from 6,
    ''' attaches it to 7 and drops the node. Selecting 6 reverses this. Any other tab leaves
    ''' everything as it is.
    ''' </summary>
    Private Sub クライアントForm_メインタブページ_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        With DirectCast(sender, System.Windows.Forms.TabControl)
            If 6 = .SelectedIndex Then '通所介護_予防34日付別実績記録(実利用者のみ）
                If .SelectedIndex = m通所日付別タブ_Index Then
                    Exit Sub
                End If
                クライアントForm.TabControl7.Controls.Remove(m通所日付別タブ_ページ)
                m通所日付別タブ_Index = .SelectedIndex
                クライアントForm.TabControl6.Controls.Add(m通所日付別タブ_ページ)
                s_insert通所日付別_機能訓練項目(クライアントForm.TreeView1)
            ElseIf 7 = .SelectedIndex Then '居宅介護支援（実利用者のみ）
                If .SelectedIndex = m通所日付別タブ_Index Then
                    Exit Sub
                End If
                クライアントForm.TabControl6.Controls.Remove(m通所日付別タブ_ページ)
                m通所日付別タブ_Index = .SelectedIndex
                クライアントForm.TabControl7.Controls.Add(m通所日付別タブ_ページ)
                s_remove通所日付別_機能訓練項目(クライアントForm.TreeView1)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Shows the two-symbol limit explanation for 30 seconds, only while hovering over the 右 radio.
    ''' </summary>
    Private Sub クライアントForm_医療看護_訪問日記号MouseOver(ByVal sender As Object, ByVal e As System.EventArgs)
        With クライアントForm
            Dim ぉなる As String = ""
            If sender.Equals(.rdo医療_様式四_記号_右) Then
                Dim rdo As System.Windows.Forms.RadioButton = DirectCast(sender, System.Windows.Forms.RadioButton)
                If rdo.Equals(.rdo医療_様式四_記号_右) Then
                    ぉなる = "日付の右余白に記載できる記号は２つまでとなります（１つ目は日付を囲みます）" & vbNewLine & _
                    "例）優先設定：△＞◎＞□＞▽" & vbNewLine & _
                    "特別指示期間に1日2回訪問し、長時間訪問看護加算と複数名訪問看護加算" & vbNewLine & _
                    "が算定される場合、記号は△◎□▽となりますが、▽は記載できません"
                End If
                .ToolTip1.Show(ぉなる, rdo, 30000)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Disables all six priority combos when 重 is chosen and enables them for 右 or 一. With none
    ''' checked it changes nothing.
    ''' </summary>
    Private Sub クライアントForm_医療看護_訪問日記号CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        With クライアントForm
            If .rdo医療_様式四_記号_重.Checked Then
                .cmb第一優先_医療_訪問日記号.Enabled = False
                .cmb第二優先_医療_訪問日記号.Enabled = False
                .cmb第三優先_医療_訪問日記号.Enabled = False
                .cmb第四優先_医療_訪問日記号.Enabled = False
                .cmb第五優先_医療_訪問日記号.Enabled = False
                .cmb第六優先_医療_訪問日記号.Enabled = False
            ElseIf .rdo医療_様式四_記号_右.Checked Then
                .cmb第一優先_医療_訪問日記号.Enabled = True
                .cmb第二優先_医療_訪問日記号.Enabled = True
                .cmb第三優先_医療_訪問日記号.Enabled = True
                .cmb第四優先_医療_訪問日記号.Enabled = True
                .cmb第五優先_医療_訪問日記号.Enabled = True
                .cmb第六優先_医療_訪問日記号.Enabled = True
            ElseIf .rdo医療_様式四_記号_一.Checked Then
                .cmb第一優先_医療_訪問日記号.Enabled = True
                .cmb第二優先_医療_訪問日記号.Enabled = True
                .cmb第三優先_医療_訪問日記号.Enabled = True
                .cmb第四優先_医療_訪問日記号.Enabled = True
                .cmb第五優先_医療_訪問日記号.Enabled = True
                .cmb第六優先_医療_訪問日記号.Enabled = True
            Else
                '利用者選択解除の時
            End If
        End With
    End Sub


    ''' <summary>
    ''' Setting SelectedItem to Nothing clears the selection without removing the shared items.
    ''' </summary>
    Private Sub m_Clear記号_医療()

        With クライアントForm
            .cmb第一優先_医療_訪問日記号.SelectedItem = Nothing
            .cmb第二優先_医療_訪問日記号.SelectedItem = Nothing
            .cmb第三優先_医療_訪問日記号.SelectedItem = Nothing
            .cmb第四優先_医療_訪問日記号.SelectedItem = Nothing
            .cmb第五優先_医療_訪問日記号.SelectedItem = Nothing
            .cmb第六優先_医療_訪問日記号.SelectedItem = Nothing
        End With
    End Sub

    ''' <summary>
    ''' The logo label is refreshed only when the dialog returns OK.
    ''' </summary>
    Private Sub クライアントForm_btnロゴ設定Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim frm As New dlg日常業務_FAX連絡票_ロゴ設定
        If frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            'FAX連絡票ロゴ
            dlg日常業務_FAX連絡票_ロゴ設定.Set設定状況(クライアントForm.Label282)
        End If

    End Sub

    ''' <summary>
    ''' Only marks the screen as changed. The value is read back in InvokeScreen2Data.
    ''' </summary>
    Private Sub クライアントForm_Num印刷位置TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        IsUpdate = True
    End Sub

    Private Sub クライアントForm_Num介護経過記録読込み件数TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        IsUpdate = True
    End Sub

    ''' <summary>
    ''' Updates the percentage labels as the user types, then marks the screen as changed.
    ''' </summary>
    Private Sub クライアントForm_MyNum係数_暫定要介護TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        showMyNum係数()
        IsUpdate = True
    End Sub

    Private Sub クライアントForm_MyNum係数_全要支援TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        showMyNum係数()
        IsUpdate = True
    End Sub

    ''' <summary>
    ''' Val stops at the "%" suffix, so label text can be reused as numbers. The 暫定要支援 value is
    ''' Fix(全要支援 × 暫定要介護 / 100). For example 90 and 95 give Fix(85.5), shown as "85%".
    ''' </summary>
    Private Sub showMyNum係数()
        With クライアントForm
            .lbl係数_全要支援.Text = .myNum係数_全要支援.TextBox1.Text & "%"
            .lbl係数_全要支援2.Text = .lbl係数_全要支援.Text
            .lbl係数_暫定_要介護.Text = .myNum係数_暫定要介護.TextBox1.Text & "%"
            .lbl係数_暫定_要支援.Text = Fix(Val(.lbl係数_全要支援.Text) * Val(.lbl係数_暫定_要介護.Text) / 100) & "%"
        End With
    End Sub

    Private Sub クライアントForm_txtNum週当たりの常勤勤務時間数TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        IsUpdate = True
    End Sub

    Private Sub クライアントForm_chk保存確認Click(ByVal sender As Object, ByVal e As System.EventArgs)
        IsUpdate = True
    End Sub

    Private Sub クライアントForm_chk機能ボタンクリック時に一覧表示画面を表示Click(ByVal sender As Object, ByVal e As System.EventArgs)
        IsUpdate = True
    End Sub

    ''' <summary>
    ''' Calls the base clear, then sends the 非選択状態 notification to the shared category list.
    ''' </summary>
    Public Overrides Function InvokeClearData() As Boolean
        MyBase.InvokeClearData()
        Notifyカテゴリ別共通リスト_非選択状態()
    End Function

    ''' <summary>
    ''' Non-empty arguments replace the stored filter, keys and order. After loading, empty
    ''' vital-sign and snack fields are filled from mCashManager.m初期値情報.
    ''' </summary>
    Public Sub InvokeLoadData(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        If findStr <> "" Then mFindStr = findStr
        If key1 <> "" Then mKey1 = key1
        If key2 <> "" Then mKey2 = key2
        If key3 <> "" Then mKey3 = key3
        If key4 <> "" Then mKey4 = key4
        If orderStr <> "" Then mOrderStr = orderStr
        mData.LoadData("", String.Format(mFindStr, key1, key2, key3, key4), "")

        Dim データ_今 As cデータ_登録_初期値情報 = mData
        Dim データ_元 As cデータ_登録_初期値情報 = mCashManager.m初期値情報

        With データ_今
            ' All ten vital fields are copied together, and only when the blood-pressure lower
            ' limit is empty. The 血圧低 pair is checked field by field below.
            If "" = .バイタル_初期値_血圧_適正下限値 Then
                .バイタル_初期値_血圧_適正下限値 = データ_元.バイタル_初期値_血圧_適正下限値
                .バイタル_初期値_血圧_適正上限値 = データ_元.バイタル_初期値_血圧_適正上限値
                .バイタル_初期値_呼吸_適正下限値 = データ_元.バイタル_初期値_呼吸_適正下限値
                .バイタル_初期値_呼吸_適正上限値 = データ_元.バイタル_初期値_呼吸_適正上限値
                .バイタル_初期値_酸素_適正下限値 = データ_元.バイタル_初期値_酸素_適正下限値
                .バイタル_初期値_酸素_適正上限値 = データ_元.バイタル_初期値_酸素_適正上限値
                .バイタル_初期値_体温_適正下限値 = データ_元.バイタル_初期値_体温_適正下限値
                .バイタル_初期値_体温_適正上限値 = データ_元.バイタル_初期値_体温_適正上限値
                .バイタル_初期値_脈拍_適正下限値 = データ_元.バイタル_初期値_脈拍_適正下限値
                .バイタル_初期値_脈拍_適正上限値 = データ_元.バイタル_初期値_脈拍_適正上限値
            End If
            If "" = .バイタル_初期値_血圧低_適正下限値 Then
                .バイタル_初期値_血圧低_適正下限値 = データ_元.バイタル_初期値_血圧低_適正下限値
            End If
            If "" = .バイタル_初期値_血圧低_適正上限値 Then
                .バイタル_初期値_血圧低_適正上限値 = データ_元.バイタル_初期値_血圧低_適正上限値
            End If


            If "" = .食事_おやつ Then
                .食事_おやつ = データ_元.食事_おやつ
            End If
        End With

    End Sub

    ''' <summary>
    ''' Order: recompute from office info, update the coefficient labels, select the billing combos,
    ''' then set preferences and numeric boxes. The base copy follows, then medical defaults,
    ''' time-division radios, the TreeView (first call only) and the icon grid.
    ''' </summary>
    Public Overrides Sub InvokeData2Screen()
        mData.Set事業所情報から初期値情報の再設定()

        With クライアントForm
            showMyNum係数()
            set付帯サービス情報()

            .chk保存確認.Checked = PropIni.Is保存確認メッセージなし
            .chk機能ボタンクリック時に一覧表示画面を表示.Checked = PropIni.Isタブボタンのデフォルト移動先は一覧表示
            ' A null or zero count is shown as 30. InvokeScreen2Data applies the same default when
            ' saving.
            .num介護経過読込み件数.TextBox1.Text = IIf(mAdo.isNullInt(mData.介護経過記録読込み件数) OrElse 0 = mData.介護経過記録読込み件数, 30, mData.介護経過記録読込み件数)
            .num介護経過読込み件数.Refresh()

            .numA4よこ_左位置.TextBox1.Text = mAdo.Null2Int(mData.印刷_A4よこ_左位置)
            .numA4よこ_左位置.Refresh()

            .numA4よこ_上位置.TextBox1.Text = mAdo.Null2Int(mData.印刷_A4よこ_上位置)
            .numA4よこ_上位置.Refresh()

            .numA4たて_左位置.TextBox1.Text = mAdo.Null2Int(mData.印刷_A4たて_左位置)
            .numA4たて_左位置.Refresh()

            .numA4たて_上位置.TextBox1.Text = mAdo.Null2Int(mData.印刷_A4たて_上位置)
            .numA4たて_上位置.Refresh()
        End With


        MyBase.InvokeData2Screen()

        ' Defaults apply only when the cached value is empty and no radio in the group is checked:
        ' 様式二 gets 両方, 様式三 gets 保険者名, and the visit start gets 変更後初日.
        If m認証.Is医療訪問看護 Then
            With クライアントForm
                If "" = mCashManager.m初期値情報.医療看護_請求先_様式二 AndAlso .rdo両方_医療_様式二_請求先.Checked = False AndAlso .rdo保険者番号_医療_様式二_請求先.Checked = False AndAlso .rdo保険者名_医療_様式二_請求先.Checked = False Then
                    .rdo両方_医療_様式二_請求先.Checked = True
                End If
                If "" = mCashManager.m初期値情報.医療看護_請求先_様式三 AndAlso .rdo両方_医療_様式三_請求先.Checked = False AndAlso .rdo保険者番号_医療_様式三_請求先.Checked = False AndAlso .rdo保険者名_医療_様式三_請求先.Checked = False Then
                    .rdo保険者名_医療_様式三_請求先.Checked = True
                End If
                If "" = mCashManager.m初期値情報.医療看護_訪問開始年月日 AndAlso .rdo変更日_医療_訪問開始日変更.Checked = False AndAlso .rdo変更後初日_医療_訪問開始日変更.Checked = False Then
                    .rdo変更後初日_医療_訪問開始日変更.Checked = True
                End If
            End With
        End If

        With クライアントForm
            ' An empty stored value counts as 未満. Setting Checked raises CheckedChanged, so the
            ' 時間区分 handler also updates the example label for each radio set to True.
            .RadioButton10.Checked = ("" = mData.時間区切り_11_未満_以上 OrElse 0 < InStr(mData.時間区切り_11_未満_以上, "未満"))
            .RadioButton15.Checked = ("" = mData.時間区切り_13_未満_以上 OrElse 0 < InStr(mData.時間区切り_13_未満_以上, "未満"))
            .RadioButton17.Checked = ("" = mData.時間区切り_15_未満_以上 OrElse 0 < InStr(mData.時間区切り_15_未満_以上, "未満"))
            .RadioButton19.Checked = ("" = mData.時間区切り_16_未満_以上 OrElse 0 < InStr(mData.時間区切り_16_未満_以上, "未満"))
            .RadioButton21.Checked = ("" = mData.時間区切り_72_未満_以上 OrElse 0 < InStr(mData.時間区切り_72_未満_以上, "未満"))
        End With

        ' Builds the TreeView only on the first call. Later calls leave the existing nodes and
        ' their check states as they are.
        s_data2Screen_表示有無_通所日付別設定(mData)

        With クライアントForm
            '============排泄アイコン==============
            Dim 無題 As String = "　"
            ' Icon sets come in 登録seq番号 order. Column 0 shows fields 1–3 above a rule and 4–6
            ' below, with blanks replaced by a full-width space. The hidden column 2 holds the
            ' 更新キー that the CellClick handler reads.
            Dim iList As List(Of cデータ_記録設定_排泄アイコン) = cデータ_基本.MakeリストOf基本データ(Of cデータ_記録設定_排泄アイコン)( _
                "M_記録設定_排泄アイコン", "", "登録seq番号", "")
            Dim tbl As New DataTable

            Dim 列 As New DataColumn("アイコン")
            tbl.Columns.Add(列)
            列 = New DataColumn("セット名")
            tbl.Columns.Add(列)
            tbl.Columns.Add(New DataColumn)


            Dim 行 As DataRow
            Dim line1 As String
            Dim line2 As String
            Dim line3 As String
            Dim line4 As String
            Dim line5 As String
            Dim line6 As String

            For Each o As cデータ_記録設定_排泄アイコン In iList
                行 = tbl.NewRow
                If o.フィールド1 <> "" Then
                    line1 = o.フィールド1
                Else
                    line1 = 無題
                End If
                If o.フィールド2 <> "" Then
                    line2 = o.フィールド2
                Else
                    line2 = 無題
                End If
                If o.フィールド3 <> "" Then
                    line3 = o.フィールド3
                Else
                    line3 = 無題
                End If
                If o.フィールド4 <> "" Then
                    line4 = o.フィールド4
                Else
                    line4 = 無題
                End If
                If o.フィールド5 <> "" Then
                    line5 = o.フィールド5
                Else
                    line5 = 無題
                End If
                If o.フィールド6 <> "" Then
                    line6 = o.フィールド6
                Else
                    line6 = 無題
                End If

                行.Item(0) = fc.s文字関係.DecodeChar(String.Format("{0}{1}{2}" & vbCrLf & "――――――" & vbCrLf & "{3}{4}{5}", _
                                           line1, _
                                           line2, _
                                           line3, _
                                           line4, _
                                           line5, _
                                           line6 _
                                           ), True)

                行(1) = fc.s文字関係.DecodeChar(o.セット名, True)
                行(2) = fc.s文字関係.DecodeChar(o.更新キー, True)
                tbl.Rows.Add(行)
            Next
            .排泄記録_排泄アイコンリスト.ColumnHeadersVisible = True
            .排泄記録_排泄アイコンリスト.RowHeadersVisible = False
            .排泄記録_排泄アイコンリスト.AllowUserToAddRows = False
            .排泄記録_排泄アイコンリスト.AllowUserToResizeColumns = False
            .排泄記録_排泄アイコンリスト.AllowUserToResizeRows = False
            .排泄記録_排泄アイコンリスト.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .排泄記録_排泄アイコンリスト.ReadOnly = True
            .排泄記録_排泄アイコンリスト.DataSource = tbl
            .排泄記録_排泄アイコンリスト.Columns(0).Width = 100
            .排泄記録_排泄アイコンリスト.Columns(1).Width = 70
            .排泄記録_排泄アイコンリスト.Columns(2).Visible = False
            .排泄記録_排泄アイコンリスト.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
            .排泄記録_排泄アイコンリスト.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        End With
    End Sub

    ''' <summary>
    ''' Inserts the node at index 2 unless a node with the same text exists, taking its check state
    ''' from mData. Because of the duplicate check, repeated tab switches cannot add it twice.
    ''' </summary>
    Private Sub s_insert通所日付別_機能訓練項目(ByVal iTreeView As TreeView)
        For Each treeNode As TreeNode In iTreeView.Nodes
            If m機能訓練ノード名 = treeNode.Text Then
                Exit Sub
            End If
        Next

        Dim treeNode_new As New TreeNode()
        treeNode_new.Text = m機能訓練ノード名
        treeNode_new.Checked = mData.通所日付別設定_表示有無_機能訓練記録

        iTreeView.Nodes.Insert(2, treeNode_new)
    End Sub
    ''' <summary>
    ''' Removes the first node with the 機能訓練 text and exits at once, so enumeration never continues
    ''' over the changed collection.
    ''' </summary>
    Private Sub s_remove通所日付別_機能訓練項目(ByVal iTreeView As TreeView)

        For Each treeNode As TreeNode In iTreeView.Nodes
            If m機能訓練ノード名 = treeNode.Text Then

                iTreeView.Nodes.Remove(treeNode)
                Exit Sub
            End If
        Next

    End Sub

    ''' <summary>
    ''' Copies one checked state down every level below the given node.
    ''' </summary>
    Private Sub CheckAllChildNodes(ByVal treeNode As TreeNode, ByVal nodeChecked As Boolean)
        Dim node As TreeNode
        For Each node In treeNode.Nodes
            node.Checked = nodeChecked
            If node.Nodes.Count > 0 Then
                ' If the current node has child nodes, call the CheckAllChildNodes method recursively.
                Me.CheckAllChildNodes(node, nodeChecked)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Changes made in code, including those by CheckAllChildNodes, arrive with Action Unknown.
    ''' Skipping them avoids re-entering this handler for each child and marks IsUpdate only for
    ''' user clicks.
    ''' </summary>
    Private Sub クライアントForm_TreeView1_node_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs)
        If e.Action <> TreeViewAction.Unknown Then
            If m機能訓練ノード名 = e.Node.Text Then
                mData.通所日付別設定_表示有無_機能訓練記録 = e.Node.Checked
            End If
            If e.Node.Nodes.Count > 0 Then
                CheckAllChildNodes(e.Node, e.Node.Checked)
            End If
            IsUpdate = True
        End If

    End Sub

    ''' <summary>
    ''' Set once s_data2Screen_表示有無_通所日付別設定 has built the tree and dictionary, so both are built
    ''' only once.
    ''' </summary>
    Private mIs初期フラグ_通所日付別設定 As Boolean
    Private mPublic変数_Prefix As String = "通所日付別設定_表示有無_"
    ''' <summary>
    ''' Maps a top-level node name to the reflected mData fields behind it. Index 0 belongs to the
    ''' parent node, and children start at index 1.
    ''' </summary>
    Private mDic表示有無_通所日付別設定 As New Dictionary(Of String, List(Of System.Reflection.FieldInfo))
    Private m機能訓練ノード名 As String = "機能訓練記録"

    ''' <summary>
    ''' Reflects over the public fields of cデータ_登録_初期値情報 whose names contain the prefix. For
    ''' example, 通所日付別設定_表示有無_X becomes node X. The first field named …_X_Y is added twice, so index
    ''' 0 stands for parent X and index 1 for child Y. A parent is checked when any child is.
    ''' </summary>
    Private Sub s_data2Screen_表示有無_通所日付別設定(ByVal io初期値情報 As cデータ_登録_初期値情報)
        If Not mIs初期フラグ_通所日付別設定 Then
            For Each pp As System.Reflection.FieldInfo In GetType(cデータ_登録_初期値情報).GetFields

                If 0 < InStr(pp.Name, mPublic変数_Prefix) Then
                Else
                    Continue For
                End If

                Dim flg As Boolean = CBool(pp.GetValue(io初期値情報))

                ' Mid starts just after the prefix length, which assumes the prefix sits at the
                ' very start of the field name.
                Dim NM As String = Mid(pp.Name, Len(mPublic変数_Prefix) + 1)
                Dim NM_OPT As String = ""
                If 0 < InStr(NM, "_") Then
                    NM_OPT = Mid(NM, InStr(NM, "_") + 1)
                    NM = Mid(NM, 1, InStr(NM, "_") - 1)
                End If

                Dim list_pp As List(Of System.Reflection.FieldInfo) = Nothing
                If Me.mDic表示有無_通所日付別設定.TryGetValue(NM, list_pp) Then
                    list_pp.Add(pp)
                Else
                    list_pp = New List(Of System.Reflection.FieldInfo)()
                    list_pp.Add(pp)
                    If "" <> NM_OPT Then list_pp.Add(pp)
                    Me.mDic表示有無_通所日付別設定.Add(NM, list_pp)
                End If
            Next
            Me.クライアントForm.TreeView1.CheckBoxes = True
            For Each pair As KeyValuePair(Of String, List(Of System.Reflection.FieldInfo)) In mDic表示有無_通所日付別設定
                Dim treeNode As New TreeNode()
                treeNode.Text = pair.Key
                クライアントForm.TreeView1.Nodes.Add(treeNode)
                ' A single-field key sets the parent's check directly. Otherwise entry 0 is
                ' skipped and each later field becomes a child named by what follows "prefix + key
                ' + _".
                For ii As Integer = 0 To pair.Value.Count - 1
                    If 1 = pair.Value.Count Then
                        treeNode.Checked = CBool(pair.Value(ii).GetValue(io初期値情報))
                    Else
                        If 0 = ii Then
                        Else
                            Dim treeNode_sub As New TreeNode()
                            treeNode_sub.Text = Mid(pair.Value(ii).Name, Len(mPublic変数_Prefix & pair.Key & "_") + 1)
                            treeNode_sub.Checked = CBool(pair.Value(ii).GetValue(io初期値情報))
                            If treeNode_sub.Checked Then
                                treeNode.Checked = True
                            End If
                            treeNode.Nodes.Add(treeNode_sub)
                        End If
                    End If
                Next
            Next
            クライアントForm.TreeView1.ExpandAll()
            クライアントForm.TreeView1.ItemHeight = 19
            AddHandler クライアントForm.TreeView1.AfterCheck, AddressOf クライアントForm_TreeView1_node_AfterCheck
            mIs初期フラグ_通所日付別設定 = True
        End If
    End Sub

    ''' <summary>
    ''' The reverse of the build step. A childless node writes to entry 0, and child ii writes to
    ''' entry ii+1 only if its rebuilt field name matches. Mismatches and unknown parent names
    ''' produce critical messages instead of writes.
    ''' </summary>
    Private Sub s_screen2Data_表示有無_通所日付別設定(ByVal i初期値情報 As cデータ_登録_初期値情報)
        For Each treeNode As TreeNode In クライアントForm.TreeView1.Nodes
            Dim list_pp As List(Of System.Reflection.FieldInfo) = Nothing
            Dim StrNodeName As String = mPublic変数_Prefix & treeNode.Text
            If Me.mDic表示有無_通所日付別設定.TryGetValue(treeNode.Text, list_pp) Then
                If 0 = treeNode.Nodes.Count Then
                    list_pp(0).SetValue(i初期値情報, treeNode.Checked)
                Else
                    For ii As Integer = 0 To treeNode.Nodes.Count - 1
                        Dim StrNodeName_sub As String = StrNodeName & "_" & treeNode.Nodes(ii).Text
                        If StrNodeName_sub = list_pp(ii + 1).Name Then
                            list_pp(ii + 1).SetValue(i初期値情報, treeNode.Nodes(ii).Checked)
                        Else
                            MsgBox("子ノード名が一致しない - 子ノード名:" & StrNodeName_sub & " Public:" & list_pp(ii + 1).Name, MsgBoxStyle.Critical)
                        End If
                    Next
                End If
            Else
                MsgBox("親ノード名が見つからない - " & StrNodeName, MsgBoxStyle.Critical)
            End If
        Next
    End Sub

    Public Overrides Sub Click_保存ボタン(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyBase.Click_保存ボタン(sender, e)
    End Sub

    ''' <summary>
    ''' After a normal save, the insurer cache is renewed and the screen reloaded. When mIs画面切替え直前
    ''' is set, only a debug line is written.
    ''' </summary>
    Public Overrides Sub bc保存成功()
        With mData

            If mIs画面切替え直前 = False Then
                m保険者リスト.RenewCashAndHokensyaList(True)
                クライアントForm_Myプログラム開始()
            Else
                Debug.Print("bc保存成功(): 別利用者のクリック時は、利用者リストのリフレッシュは最低必要なはず")
            End If

        End With

    End Sub

    ''' <summary>
    ''' Returns True without any checks.
    ''' </summary>
    Public Overrides Function bc保存時に二重登録の可否確認() As Boolean
        Return True
    End Function


    ''' <summary>
    ''' Runs only if the base copy succeeded. Then each service position's six name combos are
    ''' serialised into the billing field for that service code, on the 居宅 side and on the 予防 side.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        'myTextBox->mData
        Dim ret As Boolean = MyBase.InvokeScreen2Data()

        If ret Then


            For ii As Integer = 0 To mサービス種類List.Length - 1
                If mCmb全サービス種類_分類_居宅List(ii) Is Nothing Then
                Else
                    Dim 介護保険非表示_なので_項目番号を強制的に対応した項目番号に合わせる As Integer
                    Select Case mサービス種類List(ii)
                        Case Cst_サービス種類_介護_訪問介護
                            '■11
                            mData.介護_11_課金情報 = makeSave付帯サービス情報(mCmb全サービス種類_サービス種類_居宅List(ii))
                        Case Cst_サービス種類_介護_訪問入浴
                            '■12
                            mData.入浴_12_課金情報 = makeSave付帯サービス情報(mCmb全サービス種類_サービス種類_居宅List(ii))
                        Case Cst_サービス種類_介護_訪問看護
                            '■13
                            mData.看護_13_課金情報 = makeSave付帯サービス情報(mCmb全サービス種類_サービス種類_居宅List(ii))
                        Case Cst_サービス種類_介護_訪問リハ
                            '■14
                            mData.訪問_14_課金情報 = makeSave付帯サービス情報(mCmb全サービス種類_サービス種類_居宅List(ii))
                        Case Cst_サービス種類_介護_通所介護
                            '■15
                            mData.通所_課金情報 = makeSave付帯サービス情報(mCmb全サービス種類_サービス種類_居宅List(ii))
                        Case Cst_サービス種類_介護_通所リハ
                            '■16
                            mData.通所_16_課金情報 = makeSave付帯サービス情報(mCmb全サービス種類_サービス種類_居宅List(ii))
                        Case Cst_サービス種類_介護_用具貸与
                            '■17
                            mData.用具_17_課金情報 = makeSave付帯サービス情報(mCmb全サービス種類_サービス種類_居宅List(ii))
                        Case Cst_サービス種類_地域_夜間対応型訪問介護
                            '■71
                            mData.地域_71_課金情報 = makeSave付帯サービス情報(mCmb全サービス種類_サービス種類_居宅List(ii))
                        Case 72
                            '■72
                            mData.通所_72_課金情報 = makeSave付帯サービス情報(mCmb全サービス種類_サービス種類_居宅List(ii))
                        Case Cst_サービス種類_医療_療養管理指導
                            '■31
                            mData.療養_31_課金情報 = makeSave付帯サービス情報(mCmb全サービス種類_サービス種類_居宅List(ii))
                        ' With list length L, the last index is 訪問 and the one before it is 通い. In
                        ' the 複合型 layout (L = 15) both move down by one: 13 becomes 訪問, 12 becomes
                        ' 通い and 14 becomes 地域_77_課金情報_看護. Index 11 always fills 地域_73_課金情報.
                        Case Cst_サービス種類_地域_小規模多機能, Cst_サービス種類_地域_複合型
                            '■73

                            介護保険非表示_なので_項目番号を強制的に対応した項目番号に合わせる = mサービス種類List.Length - 1
                            Dim 訪問サービス課金情報Index As Integer = 介護保険非表示_なので_項目番号を強制的に対応した項目番号に合わせる - 1
                            Dim 複合サービス課金情報Index As Integer = 介護保険非表示_なので_項目番号を強制的に対応した項目番号に合わせる
                            If Is複合型サービス版_認証済み() Then
                                介護保険非表示_なので_項目番号を強制的に対応した項目番号に合わせる -= 1
                                訪問サービス課金情報Index -= 1
                            End If

                            If ii = 介護保険非表示_なので_項目番号を強制的に対応した項目番号に合わせる Then
                                mData.地域_73_課金情報_訪問 = makeSave付帯サービス情報(mCmb全サービス種類_サービス種類_居宅List(ii))
                            ElseIf ii = 訪問サービス課金情報Index Then
                                mData.地域_73_課金情報_通い = makeSave付帯サービス情報(mCmb全サービス種類_サービス種類_居宅List(ii))
                            Else
                                If Is複合型サービス版_認証済み Then
                                    If ii = 複合サービス課金情報Index Then
                                        mData.地域_77_課金情報_看護 = makeSave付帯サービス情報(mCmb全サービス種類_サービス種類_居宅List(ii))
                                    Else
                                        mData.地域_73_課金情報 = makeSave付帯サービス情報(mCmb全サービス種類_サービス種類_居宅List(ii))
                                    End If
                                Else
                                    mData.地域_73_課金情報 = makeSave付帯サービス情報(mCmb全サービス種類_サービス種類_居宅List(ii))
                                End If
                            End If
                        Case Cst_サービス種類_地域_定期巡回
                            mData.地域_76_課金情報 = makeSave付帯サービス情報(mCmb全サービス種類_サービス種類_居宅List(ii))
                    End Select

                End If

                If mCmb全サービス種類_分類_予防List(ii) Is Nothing Then
                Else
                    Select Case mサービス種類List(ii)
                        Case Cst_サービス種類_介護_訪問介護
                            mData.介護_61_課金情報 = makeSave付帯サービス情報(mCmb全サービス種類_サービス種類_予防List(ii))
                        Case Cst_サービス種類_介護_訪問入浴
                            mData.入浴_62_課金情報 = makeSave付帯サービス情報(mCmb全サービス種類_サービス種類_予防List(ii))
                        Case Cst_サービス種類_介護_訪問看護
                            mData.看護_63_課金情報 = makeSave付帯サービス情報(mCmb全サービス種類_サービス種類_予防List(ii))
                        Case Cst_サービス種類_介護_訪問リハ
                            mData.訪問_64_課金情報 = makeSave付帯サービス情報(mCmb全サービス種類_サービス種類_予防List(ii))
                        Case Cst_サービス種類_介護_通所介護
                            mData.通所_65_課金情報 = makeSave付帯サービス情報(mCmb全サービス種類_サービス種類_予防List(ii))
                        Case Cst_サービス種類_介護_通所リハ
                            mData.通所_66_課金情報 = makeSave付帯サービス情報(mCmb全サービス種類_サービス種類_予防List(ii))
                        Case Cst_サービス種類_介護_用具貸与
                            mData.用具_67_課金情報 = makeSave付帯サービス情報(mCmb全サービス種類_サービス種類_予防List(ii))
                        Case 72
                            mData.通所_74_課金情報 = makeSave付帯サービス情報(mCmb全サービス種類_サービス種類_予防List(ii))
                        Case Cst_サービス種類_医療_療養管理指導
                            mData.療養_34_課金情報 = makeSave付帯サービス情報(mCmb全サービス種類_サービス種類_予防List(ii))
                        ' Only the 小規模多機能 code matches here, so in the 複合型 layout, where those
                        ' positions hold the 複合型 code, no 地域_75 field is written.
                        Case Cst_サービス種類_地域_小規模多機能
                            '■75
                            If ii = mサービス種類List.Length - 1 Then
                                mData.地域_75_課金情報_訪問 = makeSave付帯サービス情報(mCmb全サービス種類_サービス種類_予防List(ii))
                            ElseIf ii = mサービス種類List.Length - 1 - 1 Then
                                mData.地域_75_課金情報_通い = makeSave付帯サービス情報(mCmb全サービス種類_サービス種類_予防List(ii))
                            Else
                                mData.地域_75_課金情報 = makeSave付帯サービス情報(mCmb全サービス種類_サービス種類_予防List(ii))
                            End If

                    End Select
                End If

            Next


            ' An unparsable or zero count is saved as 30, the same default InvokeData2Screen
            ' shows.
            mData.介護経過記録読込み件数 = ToInt(クライアントForm.num介護経過読込み件数.TextBox1.Text, False)
            If 0 = mData.介護経過記録読込み件数 Then mData.介護経過記録読込み件数 = 30

            mData.印刷_A4よこ_左位置 = ToInt(クライアントForm.numA4よこ_左位置.TextBox1.Text, False)
            mData.印刷_A4よこ_上位置 = ToInt(クライアントForm.numA4よこ_上位置.TextBox1.Text, False)
            mData.印刷_A4たて_左位置 = ToInt(クライアントForm.numA4たて_左位置.TextBox1.Text, False)
            mData.印刷_A4たて_上位置 = ToInt(クライアントForm.numA4たて_上位置.TextBox1.Text, False)

            ' Writes the TreeView checks into mData last, using the field map built when the tree
            ' was created.
            s_screen2Data_表示有無_通所日付別設定(mData)

        End If

        Return ret
    End Function

    ''' <summary>
    ''' Wrapper that assigns the serialised string to the ByRef target.
    ''' </summary>
    Private Sub set課金情報_付帯サービス(ByRef o課金情報データ As String, ByVal comboList() As System.Windows.Forms.ComboBox)
        o課金情報データ = makeSave付帯サービス情報(comboList)
    End Sub

    ''' <summary>
    ''' Produces one line per combo, "分類&lt;Tab&gt;課金コード&lt;CR&gt;". No selection, a Nothing combo
    ''' or a looked-up service with a blank 課金コード gives "&lt;Tab&gt;&lt;CR&gt;". For example a class
    ''' K with code C01 in row 0 and nothing else gives "K\tC01\r" followed by five "\t\r".
    ''' </summary>
    Private Function makeSave付帯サービス情報(ByVal comboList() As System.Windows.Forms.ComboBox) As String

        Dim str As String = ""
        For ii As Integer = 0 To comboList.Length - 1
            If comboList(ii) Is Nothing OrElse comboList(ii).SelectedItem Is Nothing Then
                str &= (vbTab & vbCr)
            Else
                Dim hd As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(DirectCast(comboList(ii).SelectedItem, cComboData).内部キー)
                If "" <> hd.課金コード Then
                    str &= (hd.分類 & vbTab & hd.課金コード & vbCr)
                Else
                    str &= (vbTab & vbCr)
                End If
            End If
        Next
        Return str
    End Function

    ''' <summary>
    ''' Only after a successful base save are the two checkbox preferences written to PropIni and
    ''' the screen reloaded.
    ''' </summary>
    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        Dim ret As Boolean = MyBase.InvokeSaveData(isNew)
        If ret Then
            PropIni.Is保存確認メッセージなし = クライアントForm.chk保存確認.Checked
            PropIni.Isタブボタンのデフォルト移動先は一覧表示 = クライアントForm.chk機能ボタンクリック時に一覧表示画面を表示.Checked
            クライアントForm_Myプログラム開始()
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Inverse of makeSave付帯サービス情報. Each stored string has "&amp;r_" turned into CR, is split into
    ''' lines, and is resized to upper bound 5 so its lines match the six combo rows. The event flag
    ''' is held True throughout.
    ''' </summary>
    Private Sub set付帯サービス情報()
        With クライアントForm
            mIsIgnoreComboEvent = True
            Dim comboList_分類_居宅(5) As System.Windows.Forms.ComboBox
            Dim comboList_分類_予防(5) As System.Windows.Forms.ComboBox

            Dim comboList_種別_居宅(5) As System.Windows.Forms.ComboBox
            Dim comboList_種別_予防(5) As System.Windows.Forms.ComboBox

            ' Index order must match mサービス種類List positions. Positions 11–13 carry 73, 73_通い and
            ' 73_訪問, and the 複合型 layout appends 77_看護 at 14.
            Dim o課金情報データ() As String = {mData.介護_11_課金情報, mData.入浴_12_課金情報, mData.看護_13_課金情報, mData.訪問_14_課金情報, _
                                               mData.通所_課金情報, mData.通所_16_課金情報, mData.用具_17_課金情報, mData.地域_71_課金情報, mData.通所_72_課金情報, _
                                               mData.療養_31_課金情報, mData.地域_76_課金情報, mData.地域_73_課金情報, _
                                               mData.地域_73_課金情報_通い, mData.地域_73_課金情報_訪問}
            If Is複合型サービス版_認証済み() Then
                ReDim Preserve o課金情報データ(o課金情報データ.Length)
                o課金情報データ(o課金情報データ.Length - 1) = mData.地域_77_課金情報_看護
            End If

            ' "$$$" marks positions with no preventive field, which are skipped below. Index 7 and
            ' index 10 are such positions, and so is the appended 複合型 slot.
            Dim o予防課金情報データ() As String = {mData.介護_61_課金情報, mData.入浴_62_課金情報, mData.看護_63_課金情報, mData.訪問_64_課金情報, _
                                                   mData.通所_65_課金情報, mData.通所_66_課金情報, mData.用具_67_課金情報, "$$$", mData.通所_74_課金情報, _
                                                   mData.療養_34_課金情報, "$$$", mData.地域_75_課金情報, mData.地域_75_課金情報_通い, mData.地域_75_課金情報_訪問}
            If Is複合型サービス版_認証済み() Then
                ReDim Preserve o予防課金情報データ(o予防課金情報データ.Length)
                o予防課金情報データ(o予防課金情報データ.Length - 1) = "$$$"
            End If


            Dim str() As String

            For ii As Integer = 0 To mサービス種類List.Length - 1
                Dim サービス種類 As Integer = mサービス種類List(ii)
                For jj As Integer = 0 To comboList_種別_居宅.Length - 1
                    comboList_分類_居宅(jj) = mCmb全サービス種類_分類_居宅List(ii)(jj)
                    comboList_分類_予防(jj) = mCmb全サービス種類_分類_予防List(ii)(jj)
                    comboList_種別_居宅(jj) = mCmb全サービス種類_サービス種類_居宅List(ii)(jj)
                    comboList_種別_予防(jj) = mCmb全サービス種類_サービス種類_予防List(ii)(jj)
                Next

                ' Split on a string ending in CR yields an extra empty element. The resize to six
                ' removes it again. For example "K\tC01\r\t\r" becomes "K\tC01", "\t", then
                ' empties.
                str = Split(Replace(o課金情報データ(ii), "&r_", vbCr), vbCr)
                str = s文字関係.RedimPreserve(str, 5)
                For jj As Integer = 0 To str.Length - 1
                    setComboSub(str(jj), comboList_分類_居宅(jj), comboList_種別_居宅(jj))
                Next

                If "$$$" <> o予防課金情報データ(ii) Then
                    str = Split(Replace(o予防課金情報データ(ii), "&r_", vbCr), vbCr)

                    str = s文字関係.RedimPreserve(str, 5)
                    For jj As Integer = 0 To str.Length - 1
                        setComboSub(str(jj), comboList_分類_予防(jj), comboList_種別_予防(jj))
                    Next
                End If
            Next
            mIsIgnoreComboEvent = False
        End With
    End Sub

    ''' <summary>
    ''' Splits "分類&lt;Tab&gt;code". A blank code clears both combos. A code whose lookup has no
    ''' 課金コード leaves both untouched. Otherwise the matching class item is selected, the name list is
    ''' rebuilt for it, and the item keyed by the code is selected.
    ''' </summary>
    Private Sub setComboSub(ByVal codeStr As String, ByVal bunruiCombo As System.Windows.Forms.ComboBox, ByVal meisyoCombo As System.Windows.Forms.ComboBox)
        If bunruiCombo Is Nothing Then Exit Sub

        Dim strs() As String = Split(codeStr, vbTab)
        strs = s文字関係.RedimPreserve(strs, 1)
        If "" <> strs(1) Then
            Dim hd As cデータ_登録_保険外サービス
            hd = mCashManager.Get保険外サービス情報(strs(1))
            If "" <> hd.課金コード Then
                Dim cd As cComboData
                '分類の設定↓---------------------------------
                'まず　分類コンボが選択されるようにしたい
                For Each cd In bunruiCombo.Items()
                    If cd.内部キー = hd.分類 Then
                        bunruiCombo.SelectedItem = cd
                        Exit For
                    End If
                Next
                '分類の設定↑---------------------------------
                mIsIgnoreComboEvent = False '強制的に起動する
                make付帯サービスコンボ(bunruiCombo)
                mIsIgnoreComboEvent = True

                '名称の設定↓---------------------------------
                For Each cd In meisyoCombo.Items()
                    If cd.内部キー = hd.課金コード Then
                        meisyoCombo.SelectedItem = cd
                        Exit For
                    End If
                Next
                '名称の設定↑---------------------------------

            End If

        Else
            bunruiCombo.SelectedIndex = -1
            meisyoCombo.SelectedIndex = -1
        End If
    End Sub

    ''' <summary>
    ''' Name-combo changes made by the user mark the screen as changed. Changes made in code are
    ''' ignored through the flag.
    ''' </summary>
    Private Sub クライアントForm_cmbサービスClick(ByVal sender As Object, ByVal e As System.EventArgs)
        If mIsIgnoreComboEvent Then Exit Sub

        IsUpdate = True
    End Sub

    Private Sub クライアントForm_cmb分類Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If mIsIgnoreComboEvent Then Exit Sub

        Dim bunruiCombo As System.Windows.Forms.ComboBox = DirectCast(sender, System.Windows.Forms.ComboBox)
        make付帯サービスコンボ(bunruiCombo)

    End Sub

    ''' <summary>
    ''' Accepts either a classification or a name combo and finds its position and row across all
    ''' service positions. The name list is then rebuilt from cached services valid for that
    ''' position, filtered by the chosen 分類 (blank shows all), and the previous choice is
    ''' re-selected by key.
    ''' </summary>
    Private Sub make付帯サービスコンボ(ByVal bunruiCombo As System.Windows.Forms.ComboBox)
        mIsIgnoreComboEvent = True

        If bunruiCombo.Name = "ComboBox253" Then
            bunruiCombo = bunruiCombo
        End If

        'サービス種類から
        Dim サービス種類 As Integer
        Dim bunruiNum As Integer
        For サービス種類 = 0 To mサービス種類List.Length - 1

            If 12 = サービス種類 Then
                bunruiNum = bunruiNum
            End If

            ' A For loop that finishes without Exit leaves its counter at 6, so bunruiNum < 6
            ' after the inner loop means a match was found for this service position.
            For bunruiNum = 0 To 5
                If bunruiCombo.Equals(mCmb全サービス種類_サービス種類_居宅List(サービス種類)(bunruiNum)) Then
                    bunruiCombo = mCmb全サービス種類_分類_居宅List(サービス種類)(bunruiNum)
                    mCmb分類_居宅List = mCmb全サービス種類_分類_居宅List(サービス種類)
                    mCmbサービス種類_居宅List = mCmb全サービス種類_サービス種類_居宅List(サービス種類)
                    Exit For
                ElseIf bunruiCombo.Equals(mCmb全サービス種類_サービス種類_予防List(サービス種類)(bunruiNum)) Then
                    bunruiCombo = mCmb全サービス種類_分類_予防List(サービス種類)(bunruiNum)
                    mCmb分類_予防List = mCmb全サービス種類_分類_予防List(サービス種類)
                    mCmbサービス種類_予防List = mCmb全サービス種類_サービス種類_予防List(サービス種類)
                    Exit For
                ElseIf bunruiCombo.Equals(mCmb全サービス種類_分類_居宅List(サービス種類)(bunruiNum)) Then
                    mCmbサービス種類_居宅List = mCmb全サービス種類_サービス種類_居宅List(サービス種類)
                    mCmb分類_居宅List = mCmb全サービス種類_分類_居宅List(サービス種類)
                    Exit For
                ElseIf bunruiCombo.Equals(mCmb全サービス種類_分類_予防List(サービス種類)(bunruiNum)) Then
                    mCmb分類_予防List = mCmb全サービス種類_分類_予防List(サービス種類)
                    mCmbサービス種類_予防List = mCmb全サービス種類_サービス種類_予防List(サービス種類)
                    Exit For
                End If
            Next
            If bunruiNum < 6 Then Exit For
        Next
        ' サービス種類 equals the list length only when no position held the combo. In that case a
        ' message is shown and the name list is left untouched.
        If サービス種類 < mサービス種類List.Length Then
        Else
            MsgBox("?分類コンボボックスが見つからない")
            Exit Sub
        End If

        Dim myShube As System.Windows.Forms.ComboBox = Nothing
        Dim ii As Integer
        Dim jj As Integer

        ' The 居宅 array is searched first. A preventive combo never appears in any 居宅 array, so in
        ' that case myShube stays Nothing and the 予防 array found above is searched.
        For ii = 0 To mCmb分類_居宅List.Length - 1
            If mCmb分類_居宅List(ii).Equals(bunruiCombo) Then
                myShube = mCmbサービス種類_居宅List(ii)
                Exit For
            End If
        Next
        If myShube Is Nothing Then

            For jj = 0 To mCmb分類_予防List.Length - 1
                If mCmb分類_予防List(jj).Equals(bunruiCombo) Then
                    myShube = mCmbサービス種類_予防List(jj)
                    Exit For
                End If
            Next
        End If
        If myShube Is Nothing Then
            myShube = myShube
        End If

        If Not myShube Is Nothing Then

            Dim 選択されている大分類名 As String = ""
            If Not bunruiCombo.SelectedItem Is Nothing Then
                選択されている大分類名 = DirectCast(bunruiCombo.SelectedItem, cComboData).内部キー
            End If
            Dim 選択されている細分類 As cComboData = Nothing
            If Not myShube.SelectedItem Is Nothing Then
                選択されている細分類 = DirectCast(myShube.SelectedItem, cComboData)
            End If

            '選択されている大分類で該当するサービス種類を選んで再リストアップ
            With myShube.Items
                .Clear()
                .Add(New cComboData("", ""))

                Dim ソート済み細分類 As cComboData
                ' Rebuilds with a blank first item and one "code name" entry per matching service.
                ' The old selection is swapped for the new instance with the same key, because the
                ' cleared items no longer include the old object.
                For Each hd As cデータ_登録_保険外サービス In mCashManager.mHokengaiService
                    If hd Is Nothing Then Continue For
                    If isサービス種類OK(hd, mサービス種類List(サービス種類)) Then
                        If "" <> 選択されている大分類名 AndAlso _
                            hd.分類 <> 選択されている大分類名 Then Continue For
                        ソート済み細分類 = New cComboData(hd.課金コード & " " & hd.課金名称, hd.課金コード)
                        .Add(ソート済み細分類)
                        If Not 選択されている細分類 Is Nothing AndAlso 選択されている細分類.内部キー = ソート済み細分類.内部キー Then
                            選択されている細分類 = ソート済み細分類
                        End If
                    End If
                Next
                '再選択
                If Not 選択されている細分類 Is Nothing Then
                    myShube.SelectedItem = 選択されている細分類
                End If
            End With

        End If

        mIsIgnoreComboEvent = False
    End Sub

#Region "事業所加算可否チェック"
    ''' <summary>
    ''' Returns リスト表示なし for this screen.
    ''' </summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.リスト表示なし
    End Function

    ''' <summary>
    ''' Shared CheckedChanged handler for every add-on control. The changed control is passed on so
    ''' its group and index can be located.
    ''' </summary>
    Private Sub クライアントForm_事業所加算可否チェック(ByVal sender As Object, ByVal e As System.EventArgs)
        check事業所情報あり_なしによるチェック(False, DirectCast(sender, System.Windows.Forms.Control))

    End Sub

    '** Prop.Iniの編集無しと、任意に変更している場合がある為 **
    'スケジュールにおいて付ける事可能な加算

    Private Sub check事業所情報あり_なしによるチェック(ByVal isAddHandler登録 As Boolean, ByVal ctl As System.Windows.Forms.Control)

        ' Group n holds the controls for service code 加算項目(n), and each control's index matches
        ' column n of kazanEr. Group 0 ends with three radios, all judged by the 機能訓練体制 setting.
        Dim kazanListss()() As System.Windows.Forms.Control
        With クライアントForm
            kazanListss = {New System.Windows.Forms.Control() {.CheckBox10, .chk若年性認知症ケア加算, .chk栄養マネジメント加算, .chk口腔機能向上加算, .radio個別機能訓練加算_Ⅰ, .radio個別機能訓練加算_Ⅱ, .RadioButton9}, New System.Windows.Forms.Control() {.CheckBox18, .CheckBox17, .CheckBox19, .CheckBox16, .CheckBox9, .CheckBox7}, New System.Windows.Forms.Control() {.CheckBox14, .CheckBox20, .CheckBox25, .chk認知症短期集中リハビリ加算, .CheckBox24}, New System.Windows.Forms.Control() {.CheckBox23, .CheckBox21, .CheckBox26, .CheckBox22, .CheckBox5}, New System.Windows.Forms.Control() {.CheckBox38, .CheckBox27, .CheckBox29, .CheckBox37, .CheckBox28}, New System.Windows.Forms.Control() {.CheckBox34, .CheckBox30, .CheckBox33, .CheckBox35, .CheckBox32}}
        End With
        Dim kazanList() As System.Windows.Forms.Control

        Dim 基本情報vs事業所情報 As c基本情報vs事業所情報
        Dim ii, jj As Integer

        Dim ctrl As System.Windows.Forms.Control = Nothing

        Dim 加算項目 As Integer() = {15, _
                                     65, _
                                     16, _
                                     66, _
                                     72, _
                                     74}


        ' With isAddHandler登録 True, handlers are attached to every control and ii ends at 6, so
        ' the method then returns. With False, ii and jj identify the changed control, and a
        ' control not found also leaves ii at 6.
        For ii = 0 To kazanListss.Length - 1
            For jj = 0 To kazanListss(ii).Length - 1
                ctrl = kazanListss(ii)(jj)
                If isAddHandler登録 Then
                    If TypeOf ctrl Is System.Windows.Forms.CheckBox Then
                        AddHandler DirectCast(ctrl, System.Windows.Forms.CheckBox).CheckedChanged, AddressOf クライアントForm_事業所加算可否チェック
                    ElseIf TypeOf ctrl Is System.Windows.Forms.RadioButton Then
                        AddHandler DirectCast(ctrl, System.Windows.Forms.RadioButton).CheckedChanged, AddressOf クライアントForm_事業所加算可否チェック
                    End If
                Else
                    If ctl.Equals(ctrl) Then
                        Exit For
                    End If
                End If
            Next
            If Not isAddHandler登録 AndAlso jj < kazanListss(ii).Length Then
                Exit For
            End If
        Next
        If ii < 加算項目.Length Then
        Else
            Exit Sub
        End If

        Dim 事業所情報 As cCashJigyosyo
        事業所情報 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(加算項目(ii)))
        If "" = 事業所情報.PK_サービス事業者 Then

            Exit Sub

        End If
        Dim チェック済 As Boolean = False
        Dim msg As String

        ' Radio Ⅰ needs "Ⅰ" in the office's 機能訓練体制 text, Ⅱ needs "Ⅱ", and RadioButton9 needs both.
        ' When refused, the selection falls back to Ⅰ, else Ⅱ, else なし. For example text "Ⅰ" with
        ' Ⅱ chosen gives a message and a switch to Ⅰ.
        If 15 = 加算項目(ii) Then
            msg = 事業所情報.詳細_通所介護_機能訓練体制
            If クライアントForm.radio個別機能訓練加算_Ⅰ.Checked Then
                If 0 < InStr(msg, "Ⅰ") Then
                Else
                    チェック済 = True
                    MsgBox(" <" & クライアントForm.radio個別機能訓練加算_Ⅰ.Text & ">は、" & vbCr & _
                           "自社の事業所情報で「" & msg & "」なので、チェックできません。")
                End If
            ElseIf クライアントForm.radio個別機能訓練加算_Ⅱ.Checked Then
                If 0 < InStr(msg, "Ⅱ") Then
                Else
                    チェック済 = True
                    MsgBox(" <" & クライアントForm.radio個別機能訓練加算_Ⅱ.Text & ">は、" & vbCr & _
                           "自社の事業所情報で「" & msg & "」なので、チェックできません。")
                End If
            ElseIf クライアントForm.RadioButton9.Checked Then
                If 0 < InStr(msg, "Ⅰ") AndAlso 0 < InStr(msg, "Ⅱ") Then
                Else
                    チェック済 = True
                    MsgBox(" <" & クライアントForm.RadioButton9.Text & ">は、" & vbCr & _
                           "自社の事業所情報で「" & msg & "」なので、チェックできません。")
                End If
            End If

            If チェック済 Then
                If 0 < InStr(msg, "Ⅰ") Then
                    クライアントForm.radio個別機能訓練加算_Ⅰ.Checked = True
                ElseIf 0 < InStr(msg, "Ⅱ") Then
                    クライアントForm.radio個別機能訓練加算_Ⅱ.Checked = True
                Else
                    クライアントForm.radio個別機能訓練加算_なし.Checked = True
                End If
                Exit Sub
            End If

        End If


        ' A flag is True when the office setting converts to 2, or to at least 2 for the three
        ' 機能訓練 radios. For example CheckBox18 checked while 生活機能向上グループ活動加算 is "1" gets unchecked.
        Dim kazanEr As Boolean()() = { _
            New Boolean() _
            {2 = ToInt(事業所情報.詳細_通所介護_入浴介助, False), _
                2 = ToInt(事業所情報.詳細_通所介護_若年性認知症利用者受入加算, False), _
                2 = ToInt(事業所情報.詳細_通所介護_栄養マネジメント体制, False), _
                2 = ToInt(事業所情報.詳細_通所介護_口腔機能, False), _
                2 <= ToInt(事業所情報.詳細_通所介護_機能訓練体制, False), _
                2 <= ToInt(事業所情報.詳細_通所介護_機能訓練体制, False), _
                2 <= ToInt(事業所情報.詳細_通所介護_機能訓練体制, False)}, _
            New Boolean() _
            {2 = ToInt(事業所情報.詳細_介護予防通所介護_生活機能向上グループ活動加算, False), _
                 2 = ToInt(事業所情報.詳細_介護予防通所介護_運動器機能, False), _
                 2 = ToInt(事業所情報.詳細_介護予防通所介護_口腔機能, False), _
                 2 = ToInt(事業所情報.詳細_介護予防通所介護_栄養改善体制, False), _
                 2 = ToInt(事業所情報.詳細_介護予防通所介護_若年性認知症利用者受入加算, False), _
                 2 = ToInt(事業所情報.詳細_介護予防通所介護_事業所評価, False)}, _
            New Boolean() _
            {2 = ToInt(事業所情報.詳細_通所リハ_入浴介助, False), _
                 2 = ToInt(事業所情報.詳細_通所リハ_若年性認知症利用者受入加算, False), _
                 2 = ToInt(事業所情報.詳細_通所リハ_栄養マネジメント体制, False), _
                 2 = ToInt(事業所情報.詳細_通所リハ_認知症短期集中リハビリテーション加算, False), _
                 2 = ToInt(事業所情報.詳細_通所リハ_口腔機能, False)}, _
            New Boolean() _
            {2 = ToInt(事業所情報.詳細_介護予防通所リハ_運動器機能, False), _
                 2 = ToInt(事業所情報.詳細_介護予防通所リハ_口腔機能, False), _
                 2 = ToInt(事業所情報.詳細_介護予防通所リハ_若年性認知症利用者受入加算, False), _
                 2 = ToInt(事業所情報.詳細_介護予防通所リハ_栄養改善体制, False), _
                 2 = ToInt(事業所情報.詳細_介護予防通所リハ_事業所評価, False)}, _
             New Boolean() _
             {2 = ToInt(事業所情報.詳細_地域密着通所介護_入浴介助, False), _
              2 = ToInt(事業所情報.詳細_地域密着通所介護_若年性認知症利用者受入加算, False), _
              2 = ToInt(事業所情報.詳細_地域密着通所介護_栄養マネジメント体制, False), _
              2 = ToInt(事業所情報.詳細_地域密着通所介護_機能訓練体制, False), _
              2 = ToInt(事業所情報.詳細_地域密着通所介護_口腔機能, False)}, _
             New Boolean() _
             {2 = ToInt(事業所情報.詳細_介護予防地域密着通所介護_入浴介助, False), _
              2 = ToInt(事業所情報.詳細_介護予防地域密着通所介護_若年性認知症利用者受入加算, False), _
              2 = ToInt(事業所情報.詳細_介護予防地域密着通所介護_栄養マネジメント体制, False), _
              2 = ToInt(事業所情報.詳細_介護予防地域密着通所介護_機能訓練体制, False), _
              2 = ToInt(事業所情報.詳細_介護予防地域密着通所介護_口腔機能, False)} _
            }

        ' Unchecking here raises CheckedChanged again. That second run sees Checked False and
        ' leaves through Exit Sub, so no loop occurs.
        If TypeOf ctrl Is System.Windows.Forms.CheckBox Then
            If DirectCast(ctrl, System.Windows.Forms.CheckBox).Checked AndAlso Not kazanEr(ii)(jj) Then
                チェック済 = True
                DirectCast(ctrl, System.Windows.Forms.CheckBox).Checked = False
            Else
                Exit Sub
            End If
        ElseIf TypeOf ctrl Is System.Windows.Forms.RadioButton Then
            If DirectCast(ctrl, System.Windows.Forms.RadioButton).Checked AndAlso Not kazanEr(ii)(jj) Then
                チェック済 = True
                クライアントForm.radio個別機能訓練加算_なし.Checked = True
            Else
                Exit Sub
            End If
        End If

        If チェック済 Then
            ' The message starts with the service's short name and adds the control's own text, or
            ' a fixed 個別機能訓練加算 label for radios.
            msg = c請求_基本.Getサービス種類名称(加算項目(ii), en.Getサービス種類名称_オプション.短縮名)
            If TypeOf ctrl Is System.Windows.Forms.RadioButton Then
                msg &= " <個別機能訓練加算"
            Else
                msg &= (" <" & ctrl.Text)
            End If
            msg &= "> は、" & vbCr & _
                   "自社の事業所情報で「なし」になっているので、チェックできません。"
            MsgBox(msg)
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Finds the key contained in the checked radio's Tag and writes the example into the label at
    ''' the same index: "６０分" if the radio text has 以上, otherwise "５９分". For example a 時間区切り_13
    ''' radio with 以上 updates Label352.
    ''' </summary>
    Private Sub クライアントForm_時間区分_以上_未満Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim rdo As System.Windows.Forms.RadioButton = DirectCast(sender, System.Windows.Forms.RadioButton)
        If False = rdo.Checked Then Exit Sub

        Dim str As String = "例）　９：００ ～ １０：００ → "
        With クライアントForm
            Dim lbls() As System.Windows.Forms.Label = {.Label349, .Label352, .Label354, .Label356, .Label358}
            Dim tagKeys() As String = {"時間区切り_11", "時間区切り_13", "時間区切り_15", "時間区切り_16", "時間区切り_72"}
            Dim forKeys As New cFor(Of String)(tagKeys, cFor(Of String).en処理順.先頭から)
            For Each fm As String In forKeys
                If 0 < InStr(rdo.Tag, fm) Then

                    If 0 < InStr(rdo.Text, "以上") Then
                        str &= "６０分"
                    Else
                        str &= "５９分"
                    End If
                    lbls(forKeys._pInt処理中Index).Text = str
                    Exit For
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Warns only when the sender becomes checked, so unchecking the paired radio shows nothing.
    ''' </summary>
    Private Sub クライアントForm_radio以上Click(ByVal sender As Object, ByVal e As System.EventArgs)
        With DirectCast(sender, System.Windows.Forms.RadioButton)
            If .Checked Then
                MsgBox("既に登録されているスケジュールを""未満""で作成している場合、" & vbCr & _
                   """以上""に変更するとサービスコードが１つ上のサービス提供時間帯になる場合があります。ご注意ください。", MsgBoxStyle.Exclamation)
            End If
        End With
    End Sub

    ''' <summary>
    ''' The morning snack time is used only for 午前と午後. It defaults to 10:00 when empty and is
    ''' cleared when snacks are afternoon only.
    ''' </summary>
    Private Sub クライアントForm_食事関係_おやつ_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim chk As Boolean

        With クライアントForm
            chk = .rdbおやつ_午前と午後.Checked

            .lbl食事時間_amおやつ.Enabled = chk
            .MyTime食事時間_amおやつ.Enabled = chk

            If chk Then
                If .MyTime食事時間_amおやつ.Text = "" Then
                    .MyTime食事時間_amおやつ.Text = "10:00"
                End If
            Else
                .MyTime食事時間_amおやつ.Text = ""
            End If

        End With
    End Sub


#Region "選択肢　経過記録"

    ''' <summary>
    ''' Rebuilds every pick-list grid from the database, newest first. The constructor calls it, and
    ''' so does each edit dialog handler after the dialog closes. Example sentences whose 選択項目 is
    ''' null or has no live 経過記録_分類 row are listed first under "(分類未設定)".
    ''' </summary>
    Private Sub disp選択方式()

        With クライアントForm
            Dim li As List(Of cデータ_記録設定_選択項目) = cデータ_基本.MakeリストOf基本データ(Of cデータ_記録設定_選択項目)("M_記録設定_選択項目", " [項目名] = '経過記録_分類' ", "登録seq番号 DESC", "")
            Dim tblNoselect As New DataTable

            Dim col As New DataColumn
            tblNoselect.Columns.Add(col)
            col = New DataColumn
            tblNoselect.Columns.Add(col)

            Dim tblSelect As New DataTable

            col = New DataColumn
            tblSelect.Columns.Add(col)
            col = New DataColumn
            tblSelect.Columns.Add(col)
            col = New DataColumn
            tblSelect.Columns.Add(col)
            col = New DataColumn
            tblSelect.Columns.Add(col)
            Dim li_selectGroupNothing As List(Of cデータ_記録設定_経過記録) = cデータ_基本.MakeリストOf基本データ(Of cデータ_記録設定_経過記録)("M_記録設定_経過記録", " ( [選択項目] IS NULL OR NOT EXISTS(SELECT * FROM M_記録設定_選択項目 AS A WHERE A.[選択項目] = [M_記録設定_経過記録].[選択項目] AND A.[項目名] = '経過記録_分類' AND A.[レコード削除情報] IS NULL ) )  AND [項目名] = '経過記録_内容' ", "登録seq番号 DESC", "")
            For Each s As cデータ_記録設定_経過記録 In li_selectGroupNothing
                Dim noRow As DataRow = tblSelect.NewRow
                noRow(0) = "(分類未設定)"
                noRow(1) = fc.s文字関係.DecodeChar(s.文例, True)
                noRow(2) = s.更新キー
                noRow(3) = s.選択項目
                tblSelect.Rows.Add(noRow)
            Next

            ' For each class row, one classification row is added, then that class's 経過記録_内容
            ' sentences. Each sentence row keeps the class text, the sentence, and the hidden 更新キー
            ' and 選択項目 that dgv経過記録_文例_CellClick reads.
            For Each c As cデータ_記録設定_選択項目 In li
                Dim rowNoselect As DataRow = tblNoselect.NewRow
                rowNoselect.Item(0) = fc.s文字関係.DecodeChar(c.値, True)
                rowNoselect.Item(1) = c.更新キー
                tblNoselect.Rows.Add(rowNoselect)

                Dim li_選択項目_経過記録_内容 As List(Of cデータ_記録設定_経過記録) = cデータ_基本.MakeリストOf基本データ(Of cデータ_記録設定_経過記録)("M_記録設定_経過記録", String.Format(" [選択項目] = {0} AND [項目名] = '経過記録_内容' ", c.選択項目), "登録seq番号 DESC", "")

                For Each s As cデータ_記録設定_経過記録 In li_選択項目_経過記録_内容
                    Dim row As DataRow = tblSelect.NewRow

                    row(0) = fc.s文字関係.DecodeChar(c.値, True)
                    row(1) = fc.s文字関係.DecodeChar(s.文例, True)
                    row(2) = s.更新キー
                    row(3) = s.選択項目
                    tblSelect.Rows.Add(row)
                Next
            Next
            setValueToDataGridProperty(.dgv経過記録_分類)
            .dgv経過記録_分類.DataSource = tblNoselect
            .dgv経過記録_分類.Columns(0).Width = 150
            .dgv経過記録_分類.Columns(1).Visible = False

            setValueToDataGridProperty(.dgv経過記録_文例)
            .dgv経過記録_文例.DataSource = tblSelect
            .dgv経過記録_文例.Columns(0).Width = 150
            .dgv経過記録_文例.Columns(1).Width = 195
            .dgv経過記録_文例.Columns(2).Visible = False
            .dgv経過記録_文例.Columns(3).Visible = False

            setValueToDataGridProperty(.dgv経過記録_場所)
            .dgv経過記録_場所.DataSource = Me.getSentakuTable("M_記録設定_選択項目", " [項目名] = '経過記録_場所' ", "登録seq番号 DESC")
            .dgv経過記録_場所.Columns(0).Width = 150
            .dgv経過記録_場所.Columns(1).Visible = False

            setValueToDataGridProperty(.dgv入浴記録_入浴方法)
            .dgv入浴記録_入浴方法.DataSource = Me.getSentakuTable("M_記録設定_選択項目", " [項目名] = '入浴記録_入浴方法' ", "登録seq番号 DESC")
            .dgv入浴記録_入浴方法.Columns(0).Width = 230
            .dgv入浴記録_入浴方法.Columns(1).Visible = False

            ' The 水分摂取 grid is filled only when the install is not 居宅介護支援 only.
            If False = fc.Is居宅介護支援のみ() Then
                setValueToDataGridProperty(.dgvその他水分摂取_内容)
                .dgvその他水分摂取_内容.DataSource = Me.getSentakuTable("M_記録設定_選択項目", " [項目名] = 'その他水分摂取_内容' ", "登録seq番号 DESC")
                .dgvその他水分摂取_内容.Columns(0).Width = 150
                .dgvその他水分摂取_内容.Columns(1).Visible = False
            End If

            setValueToDataGridProperty(.dgv排泄記録_排尿量)
            .dgv排泄記録_排尿量.DataSource = Me.getSentakuTable("M_記録設定_選択項目", " [項目名] = '排泄記録_排尿量' ", "登録seq番号 DESC")
            .dgv排泄記録_排尿量.Columns(0).Width = 150
            .dgv排泄記録_排尿量.Columns(1).Visible = False

            setValueToDataGridProperty(.dgv排泄記録_排尿形態)
            .dgv排泄記録_排尿形態.DataSource = Me.getSentakuTable("M_記録設定_選択項目", " [項目名] = '排泄記録_排尿形態' ", "登録seq番号 DESC")
            .dgv排泄記録_排尿形態.Columns(0).Width = 150
            .dgv排泄記録_排尿形態.Columns(1).Visible = False

            setValueToDataGridProperty(.dgv排泄記録_排便量)
            .dgv排泄記録_排便量.DataSource = Me.getSentakuTable("M_記録設定_選択項目", " [項目名] = '排泄記録_排便量' ", "登録seq番号 DESC")
            .dgv排泄記録_排便量.Columns(0).Width = 150
            .dgv排泄記録_排便量.Columns(1).Visible = False

            setValueToDataGridProperty(.dgv排泄記録_排便形態)
            .dgv排泄記録_排便形態.DataSource = Me.getSentakuTable("M_記録設定_選択項目", " [項目名] = '排泄記録_排便形態' ", "登録seq番号 DESC")
            .dgv排泄記録_排便形態.Columns(0).Width = 150
            .dgv排泄記録_排便形態.Columns(1).Visible = False

            setValueToDataGridProperty(.dgv排泄記録_排泄用具)
            .dgv排泄記録_排泄用具.DataSource = Me.getSentakuTable("M_記録設定_選択項目", " [項目名] = '排泄記録_排泄用具' ", "登録seq番号 DESC")
            .dgv排泄記録_排泄用具.Columns(0).Width = 200
            .dgv排泄記録_排泄用具.Columns(1).Visible = False
        End With
    End Sub

    ''' <summary>
    ''' Returns a two-column table: decoded 値 for display and 更新キー for the hidden second column that
    ''' dgv_CellClick reads.
    ''' </summary>
    Private Function getSentakuTable(ByVal tableName As String, ByVal whereStr As String, ByVal orderStr As String) As DataTable
        Dim li As List(Of cデータ_記録設定_選択項目) = cデータ_基本.MakeリストOf基本データ(Of cデータ_記録設定_選択項目)(tableName, whereStr, orderStr, "")
        Dim tbl As New DataTable

        Dim col As New DataColumn
        tbl.Columns.Add(col)
        col = New DataColumn
        tbl.Columns.Add(col)

        For Each c As cデータ_記録設定_選択項目 In li
            Dim row As DataRow = tbl.NewRow
            row.Item(0) = fc.s文字関係.DecodeChar(c.値, True)
            row.Item(1) = c.更新キー
            tbl.Rows.Add(row)
        Next
        Return tbl
    End Function

    ''' <summary>
    ''' Makes the grid a read-only, single full-row selection list with no headers and no user-added
    ''' rows.
    ''' </summary>
    Private Sub setValueToDataGridProperty(ByRef dgv As System.Windows.Forms.DataGridView)
        dgv.ColumnHeadersVisible = False
        dgv.RowHeadersVisible = False
        dgv.AllowUserToAddRows = False
        dgv.AllowUserToResizeColumns = False
        dgv.AllowUserToResizeRows = False
        dgv.ReadOnly = True
        dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        dgv.MultiSelect = False
    End Sub

    ''' <summary>
    ''' An empty key opens the sentence dialog for a new entry. The grids are rebuilt afterwards
    ''' whatever the dialog result.
    ''' </summary>
    Private Sub btn経過記録_文例_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim frm As New dlg経過記録_設定("", "")
        frm.ShowDialog()
        disp選択方式()
    End Sub
    Private Sub btn経過記録_分類_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        btn_Click(sender, e, "経過記録_分類", "経過記録(分類)", 10, True)
    End Sub
    Private Sub btn経過記録_場所_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        btn_Click(sender, e, "経過記録_場所", "経過記録(場所)", 25, True)
    End Sub
    Private Sub btnその他水分摂取_内容_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        btn_Click(sender, e, "その他水分摂取_内容", "水分摂取内容", 10, False)
    End Sub
    Private Sub btn入浴記録_入浴方法_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        btn_Click(sender, e, "入浴記録_入浴方法", "入浴記録 入浴方法", 20, False)
    End Sub
    Private Sub btn排泄記録_排尿量_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        btn_Click(sender, e, "排泄記録_排尿量", "排尿量", 50, False)
    End Sub
    Private Sub btn排泄記録_排尿形態_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        btn_Click(sender, e, "排泄記録_排尿形態", "排尿形態", 50, False)
    End Sub
    Private Sub btn排泄記録_排便量_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        btn_Click(sender, e, "排泄記録_排便量", "排便量", 50, False)
    End Sub
    Private Sub btn排泄記録_排便形態_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        btn_Click(sender, e, "排泄記録_排便形態", "排便形態", 50, False)
    End Sub
    Private Sub btn排泄記録_排泄用具_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        btn_Click(sender, e, "排泄記録_排泄用具", "排泄用具", 20, False)
    End Sub

    ''' <summary>
    ''' Common handler for the "add" buttons. It opens the option dialog with an empty key and the
    ''' item name, caption, length and history flag from the caller, disposes it and rebuilds every
    ''' grid.
    ''' </summary>
    Private Sub btn_Click(ByVal sender As Object, ByVal e As System.EventArgs, ByVal koumoku As String, ByVal hyoji As String, ByVal strLength As Integer, ByVal isHistoryContain As Boolean)
        Dim frm As New dlg初期値情報_選択肢_設定(koumoku, hyoji, "", strLength, isHistoryContain)
        frm.ShowDialog()
        frm.Dispose()
        disp選択方式()
    End Sub

    ''' <summary>
    ''' Reads the hidden 更新キー (column 2) and 選択項目 (column 3) of the clicked row to open that
    ''' sentence for editing.
    ''' </summary>
    Private Sub dgv経過記録_文例_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        If クライアントForm.dgv経過記録_文例.CurrentCell Is Nothing Then Exit Sub

        Dim selectKey As String = クライアントForm.dgv経過記録_文例.Item(2, e.RowIndex).Value.ToString
        Dim title As String = クライアントForm.dgv経過記録_文例.Item(3, e.RowIndex).Value.ToString
        Dim frm As New dlg経過記録_設定(selectKey, title)
        frm.ShowDialog()
        disp選択方式()
    End Sub
    Private Sub dgv経過記録_場所_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        dgv_CellClick(sender, e, "経過記録_場所", "経過記録(場所)", 25, True)
    End Sub
    Private Sub dgv経過記録_分類_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        dgv_CellClick(sender, e, "経過記録_分類", "経過記録(分類)", 10, True)
    End Sub
    Private Sub dgv入浴記録_入浴方法_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        dgv_CellClick(sender, e, "入浴記録_入浴方法", "入浴記録 入浴方法", 20, False)
    End Sub
    Private Sub dgvその他水分摂取_内容_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        dgv_CellClick(sender, e, "その他水分摂取_内容", "水分摂取内容", 10, False)
    End Sub
    Private Sub dgv排泄記録_排尿量_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        dgv_CellClick(sender, e, "排泄記録_排尿量", "排尿量", 50, False)
    End Sub
    Private Sub dgv排泄記録_排尿形態_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        dgv_CellClick(sender, e, "排泄記録_排尿形態", "排尿形態", 50, False)
    End Sub
    Private Sub dgv排泄記録_排便量_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        dgv_CellClick(sender, e, "排泄記録_排便量", "排便量", 50, False)
    End Sub
    Private Sub dgv排泄記録_排便形態_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        dgv_CellClick(sender, e, "排泄記録_排便形態", "排便形態", 50, False)
    End Sub
    Private Sub dgv排泄記録_排泄用具_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        dgv_CellClick(sender, e, "排泄記録_排泄用具", "排泄用具", 20, False)
    End Sub

    ''' <summary>
    ''' Reads the hidden key in column 1 of the clicked row so the dialog edits that existing
    ''' option, then rebuilds every grid.
    ''' </summary>
    Private Sub dgv_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs, ByVal koumoku As String, ByVal hyoji As String, ByVal strLength As Integer, ByVal isHistoryContain As Boolean)
        If DirectCast(sender, System.Windows.Forms.DataGridView).CurrentCell Is Nothing Then Exit Sub

        Dim selectKey As String = DirectCast(sender, System.Windows.Forms.DataGridView).Item(1, e.RowIndex).Value.ToString
        Dim frm As New dlg初期値情報_選択肢_設定(koumoku, hyoji, selectKey, strLength, isHistoryContain)
        frm.ShowDialog()
        frm.Dispose()
        disp選択方式()
    End Sub
#End Region

#Region "排泄アイコン選択項目"
    ''' <summary>
    ''' Refreshes the icon grid by rerunning the whole InvokeData2Screen, which also re-applies
    ''' mData to the billing combos and the other controls it sets.
    ''' </summary>
    Private Sub btn排泄_アイコン_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim frm As New dlg初期値情報_排泄記録アイコン_設定("")
        frm.ShowDialog()
        InvokeData2Screen()
    End Sub

    ''' <summary>
    ''' This grid shows column headers, so a header click arrives with RowIndex -1 and is ignored.
    ''' </summary>
    Private Sub 排泄記録_排泄アイコンリスト_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        If クライアントForm.排泄記録_排泄アイコンリスト.CurrentCell Is Nothing OrElse e.RowIndex < 0 Then Exit Sub

        Dim selectKey As String = クライアントForm.排泄記録_排泄アイコンリスト.Item(2, e.RowIndex).Value.ToString
        Dim frm As New dlg初期値情報_排泄記録アイコン_設定(selectKey)
        frm.ShowDialog()

        InvokeData2Screen()

    End Sub

#End Region

End Class
