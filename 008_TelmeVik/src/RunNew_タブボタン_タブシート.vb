''' <summary>
''' Builds and drives the main window's navigation strip: a row of fixed picture buttons (clock,
''' back, forward, nine major tab buttons, help, mode switch) plus twelve sub-tab sheet controls
''' underneath. The controls are created once, and every call to タブシート表示 relabels and repositions
''' them. Each call rebuilds mタブボタン定義List, an array of cタブボタン_定義 whose sheet arrays depend on the
''' current business mode (fc.Is居宅支援モード, Isサービス提供モード, Is居住モード), licence flags and login-user
''' permissions, then binds those definitions to the physical controls by position. The click,
''' right-click and history handlers read the same list to turn a clicked control back into a
''' major/minor number and call Run.DispatchPage, while two stacks of cRunPage hold back/forward
''' history. The login user's record ud is loaded only in makeタブボタン_タブシート_XXモード別, and the permission
''' functions read it, so タブシート表示 has to run before their answers reflect the logged-in user.
''' </summary>
Module RunNew_タブボタン_タブシート

#Region "■ タブボタン・タブシート 作成 ---------------------------------- "

    '履歴(共通)
    Private mタブシート_Left As Integer = 35
    ''' <summary>
    ''' Top (40 + 9) of the twelve sheet controls made in createタブボタン_タブシート; mタブシート_Left is their
    ''' starting Left. Later layouts keep this Top and only move the sheets sideways, taking their
    ''' start from the first sheet's current Left.
    ''' </summary>
    Private mタブシート_Top As Integer = 40 + 9
    ''' <summary>
    ''' Back history, newest page on top. The forward handler and Setタブボタン_戻る_ページ情報 push onto it,
    ''' the back handler pops it, and it is cleared on every mode switch; the handlers enable the
    ''' back button after a push and disable it when a pop empties the stack.
    ''' </summary>
    Private ReadOnly m履歴ボタン_戻るリスト As New Stack(Of cRunPage)
    ''' <summary>
    ''' Forward history, filled only by the back handler. Setタブボタン_戻る_ページ情報 clears it, because a
    ''' fresh navigation makes the old forward path meaningless.
    ''' </summary>
    Private ReadOnly m履歴ボタン_進むリスト As New Stack(Of cRunPage)
    ''' <summary>
    ''' Definitions for the current mode, replaced on each call to makeタブボタン_タブシート_XXモード別. Every
    ''' handler maps clicked controls back to major/minor numbers through this array, so it must
    ''' match the layout currently on screen.
    ''' </summary>
    Private mタブボタン定義List As cタブボタン_定義()
    ''' <summary>
    ''' The nine physical major tab buttons, created once and reused across modes. Position i is
    ''' bound to the i-th definition during layout, except in the small-scale service variant, where
    ''' positions 1 and 3 are skipped.
    ''' </summary>
    Private mタブボタン_利用者情報から維持管理まで As New List(Of MyPictureタブボタン)
    Private m右クリックメニュー_利用者情報から維持管理まで As New List(Of ContextMenuStrip)
    ''' <summary>
    ''' Back button. It starts disabled because the history stack is empty at creation.
    ''' </summary>
    Private mタブボタン_戻る As MyPictureボタン
    ''' <summary>
    ''' Forward button. It is laid out directly right of the back button, and its right edge is
    ''' where the first major tab button is placed on every layout.
    ''' </summary>
    Private mタブボタン_進む As MyPictureボタン
    ''' <summary>
    ''' Clock button. The timer tick handler rewrites its caption and clicking it jumps to the day
    ''' schedule.
    ''' </summary>
    Private mタブボタン_時計 As MyPictureボタン
    ''' <summary>
    ''' Mode switch button. Its normal image shows the current mode and is swapped by
    ''' タブボタン_モード切替_再表示.
    ''' </summary>
    Private mタブボタン_モード切替 As MyPictureボタン
    ''' <summary>
    ''' Help button. Myタブボタン_Click recognises it by reference before searching the tab definitions.
    ''' </summary>
    Private mタブボタン_HELP As MyPictureボタン
    '日常業務_予定表「TOP」
    Public Is日常業務_通所介護専用タブシート_モード As Boolean
    ''' <summary>
    ''' The second physical tab button (position 1). It is kept so that mode changes can give it
    ''' assessment images in 居宅支援 mode and helper-assignment (HA) images in service mode.
    ''' </summary>
    Private mタブボタン_アセスメント As MyPictureボタン

    ''' <summary>
    ''' Japanese culture used to format the clock caption as "MM月dd日 HH:mm".
    ''' </summary>
    Private ReadOnly mJP_Culture As New System.Globalization.CultureInfo("ja-JP")
    ''' <summary>
    ''' The twelve sheet controls. Count = 0 is the only signal that the controls have not been
    ''' created yet, and index 0 supplies the starting Left for every sheet layout.
    ''' </summary>
    Private ReadOnly mタブシートリスト As New List(Of MyPictureボタン)
    Private mタブシート_定義 As cタブシート_定義()
    ''' <summary>
    ''' One context menu shared by all tab buttons. Its items are cleared and rebuilt on each
    ''' right-click from the clicked button's sheet definitions.
    ''' </summary>
    Private m右クリックメニュー As ContextMenuStrip
    ''' <summary>
    ''' Login user record, fetched from the cache on every tab rebuild. IsAdmin権限 and the permission
    ''' functions below read it.
    ''' </summary>
    Private ud As cデータ_ログイン

    '初回起動時
    Private mIsタイマー設定_2回目以降 As Boolean
    ''' <summary>
    ''' Normal images of the nine tab buttons, indexed by button position 0 to 8. The focus, click,
    ''' selected and disabled arrays below must keep the same order and length, because creation and
    ''' mode redisplay index them with the same counter.
    ''' </summary>
    Private wタブボタン_イメージ_通常() As Drawing.Bitmap = New Drawing.Bitmap() {My.Resources.V5_k1_利用者情報, _
                                                                                 My.Resources.V5_k2_アセスメント, _
                                                                                 My.Resources.V5_k3_サービス計画, _
                                                                                 My.Resources.V5_k4_予定管理, _
                                                                                 My.Resources.V5_k5_日常業務, _
                                                                                 My.Resources.V5_k6_実績管理, _
                                                                                 My.Resources.V5_k7_請求管理, _
                                                                                 My.Resources.V5_k8_各種登録情報, _
                                                                                 My.Resources.V5_k9_維持管理}
    Private wタブボタン_イメージ_フォーカス() As Drawing.Bitmap = New Drawing.Bitmap() {My.Resources.V5_k1_利用者情報_MO, _
                                                                                        My.Resources.V5_k2_アセスメント_MO, _
                                                                                        My.Resources.V5_k3_サービス計画_MO, _
                                                                                        My.Resources.V5_k4_予定管理_MO, _
                                                                                        My.Resources.V5_k5_日常業務_MO, _
                                                                                        My.Resources.V5_k6_実績管理_MO, _
                                                                                        My.Resources.V5_k7_請求管理_MO, _
                                                                                        My.Resources.V5_k8_各種登録情報_MO, _
                                                                                        My.Resources.V5_k9_維持管理_MO}
    Private wタブボタン_イメージ_クリック() As Drawing.Bitmap = New Drawing.Bitmap() {My.Resources.V5_k1_利用者情報_クリック, _
                                                                                      My.Resources.V5_k2_アセスメント_クリック, _
                                                                                      My.Resources.V5_k3_サービス計画_クリック, _
                                                                                      My.Resources.V5_k4_予定管理_クリック, _
                                                                                      My.Resources.V5_k5_日常業務_クリック, _
                                                                                      My.Resources.V5_k6_実績管理_クリック, _
                                                                                      My.Resources.V5_k7_請求管理_クリック, _
                                                                                      My.Resources.V5_k8_各種登録情報_クリック, _
                                                                                      My.Resources.V5_k9_維持管理_クリック}
    Private wタブボタン_イメージ_選択() As Drawing.Bitmap = New Drawing.Bitmap() {My.Resources.V5_k1_利用者情報_選択, _
                                                                               My.Resources.V5_k2_アセスメント_選択, _
                                                                               My.Resources.V5_k3_サービス計画_選択, _
                                                                               My.Resources.V5_k4_予定管理_選択, _
                                                                               My.Resources.V5_k5_日常業務_選択, _
                                                                               My.Resources.V5_k6_実績管理_選択, _
                                                                               My.Resources.V5_k7_請求管理_選択, _
                                                                               My.Resources.V5_k8_各種登録情報_選択, _
                                                                               My.Resources.V5_k9_維持管理_選択}
    Private wタブボタン_イメージ_無効() As Drawing.Bitmap = New Drawing.Bitmap() {My.Resources.V5_k1_利用者情報_無効, _
                                                                               My.Resources.V5_k2_アセスメント_無効, _
                                                                               My.Resources.V5_k3_サービス計画_無効, _
                                                                               My.Resources.V5_k4_予定管理_無効, _
                                                                               My.Resources.V5_k5_日常業務_無効, _
                                                                               My.Resources.V5_k6_実績管理_無効, _
                                                                               My.Resources.V5_k7_請求管理_無効, _
                                                                               My.Resources.V5_k8_各種登録情報_無効, _
                                                                               My.Resources.V5_k9_維持管理_無効}

    ''' <summary>
    ''' Residential-mode images, also indexed by position. Positions 6, 7 and 8 all hold the 維持管理
    ''' image, since residential mode defines seven buttons and the layout pass hides positions 7
    ''' and 8.
    ''' </summary>
    Private wタブボタン_通常_居住() As Drawing.Bitmap = New Drawing.Bitmap() {My.Resources.V5_k1_居住者情報, _
                                                                    My.Resources.V5_s2_入居管理, _
                                                                    My.Resources.V5_k5_日常業務, _
                                                                    My.Resources.V5_k6_利用管理, _
                                                                    My.Resources.V5_k7_請求管理, _
                                                                    My.Resources.V5_k8_各種登録情報, _
                                                                    My.Resources.V5_k9_維持管理, _
                                                                    My.Resources.V5_k9_維持管理, _
                                                                    My.Resources.V5_k9_維持管理}
    Private wタブボタン_フォーカス_居住() As Drawing.Bitmap = New Drawing.Bitmap() {My.Resources.V5_k1_居住者情報_MO, _
                                                                    My.Resources.V5_s2_入居管理_MO, _
                                                                    My.Resources.V5_k5_日常業務_MO, _
                                                                    My.Resources.V5_k6_利用管理_MO, _
                                                                    My.Resources.V5_k7_請求管理_MO, _
                                                                    My.Resources.V5_k8_各種登録情報_MO, _
                                                                    My.Resources.V5_k9_維持管理_MO, _
                                                                    My.Resources.V5_k9_維持管理_MO, _
                                                                    My.Resources.V5_k9_維持管理_MO}
    Private wタブボタン_クリック_居住() As Drawing.Bitmap = New Drawing.Bitmap() {My.Resources.V5_k1_居住者情報_クリック, _
                                                                    My.Resources.V5_s2_入居管理_クリック, _
                                                                    My.Resources.V5_k5_日常業務_クリック, _
                                                                    My.Resources.V5_k6_利用管理_クリック, _
                                                                    My.Resources.V5_k7_請求管理_クリック, _
                                                                    My.Resources.V5_k8_各種登録情報_クリック, _
                                                                    My.Resources.V5_k9_維持管理_クリック, _
                                                                    My.Resources.V5_k9_維持管理_クリック, _
                                                                    My.Resources.V5_k9_維持管理_クリック}
    Private wタブボタン_選択_居住() As Drawing.Bitmap = New Drawing.Bitmap() {My.Resources.V5_k1_居住者情報_選択, _
                                                                    My.Resources.V5_s2_入居管理_選択, _
                                                                    My.Resources.V5_k5_日常業務_選択, _
                                                                    My.Resources.V5_k6_利用管理_選択, _
                                                                    My.Resources.V5_k7_請求管理_選択, _
                                                                    My.Resources.V5_k8_各種登録情報_選択, _
                                                                    My.Resources.V5_k9_維持管理_選択, _
                                                                    My.Resources.V5_k9_維持管理_選択, _
                                                                    My.Resources.V5_k9_維持管理_選択}
    Private wタブボタン_無効_居住() As Drawing.Bitmap = New Drawing.Bitmap() {My.Resources.V5_k1_居住者情報_無効, _
                                                                    My.Resources.V5_s2_入居管理_無効, _
                                                                    My.Resources.V5_k5_日常業務_無効, _
                                                                    My.Resources.V5_k6_利用管理_無効, _
                                                                    My.Resources.V5_k7_請求管理_無効, _
                                                                    My.Resources.V5_k8_各種登録情報_無効, _
                                                                    My.Resources.V5_k9_維持管理_無効, _
                                                                    My.Resources.V5_k9_維持管理_無効, _
                                                                    My.Resources.V5_k9_維持管理_無効}
    ''' <summary>
    ''' Backing field of Isキャッシュ更新中. It is true only while the timer handler runs an automatic cache
    ''' update, which makes the time refresh step skip that tick.
    ''' </summary>
    Private mIsキャッシュ更新中 As Boolean
    ''' <summary>
    ''' Last time stamp taken by the timer handler. It is refreshed only when its hour-minute
    ''' differs from the current one, so the refresh runs at most about once per minute.
    ''' </summary>
    Private mTime As Date

    ''' <summary>
    ''' Rebuilds and lays out the tab definitions for the requested major/minor, then raises the
    ''' sheets above the page content. Both arguments are ByRef: on return they hold the major/minor
    ''' actually selected, after fallback for missing tabs or lacking permission.
    ''' </summary>
    Public Sub タブシート表示(ByRef ioMajorNo As en.タブボタン_番号, ByRef ioMinorNo As en.タブシート_番号)

        'タブボタン作成
        makeタブボタン_タブシート_XXモード別(ioMajorNo, ioMinorNo)
        'タブシート表示
        Dim myTabSheet As MyPictureボタン
        ' Sheets belong directly to the main form, not to the tab button panel, so page controls
        ' loaded later could cover them; bringing each to front keeps them visible.
        For Each myTabSheet In mタブシートリスト
            myTabSheet.BringToFront()
        Next
        ' The parent of the sheet controls is the main form, so refreshing it repaints all twelve
        ' sheets at once after the z-order change.
        mタブシートリスト(0).Parent.Refresh()

    End Sub

    ''' <summary>
    ''' Builds the definition list for the current mode, binds it to the physical buttons and
    ''' sheets, and resolves the target page. Order matters: the definitions are built first, then
    ''' passed through the module hooks and permission checks, then the target is chosen from the
    ''' permitted tabs, and only then are the controls positioned. Returns early, leaving the
    ''' controls untouched, for an unknown mode or for the TOP screen.
    ''' </summary>
    Private Sub makeタブボタン_タブシート_XXモード別(ByRef ioMajorNo As en.タブボタン_番号, ByRef ioMinorNo As en.タブシート_番号)


        'ログインユーザデータ取得
        ud = mCashManager.Get職員情報(PropRes.LoginUserId)
        ' The code field is overwritten with the login id, so IsAdmin権限 compares the id actually
        ' used to log in against "admin".
        ud.SyokuinCode = PropRes.LoginUserId


        'タブボタン_タブシートがまだ未作成なら作成する
        If mタブシートリスト.Count = 0 Then
            ' Creates the buttons, sheets, context menu and timer hook. Later calls skip this and
            ' only relabel and move the same controls.
            createタブボタン_タブシート()
        End If


        Dim counter As Integer
        Dim counter2 As Integer
        Dim 次位置Left As Integer
        Dim TemporaryMinorNo As en.タブシート_番号
        Dim TemporaryMajorNo As en.タブボタン_番号

        '*****************************************************************************************
        '*** タブシート定義
        '*****************************************************************************************

        Dim タブシート_TOP_利用者情報() As cタブシート_定義 = _
            {New cタブシート_定義(MinorNo:=en.タブシート_番号.利用者情報_TOP, Text:="TOP", Is一覧タブ:=False, PageNo:=0, TOP画面_Image_機能説明:=My.Resources.BK_居宅_S1_利用者情報_機能説明), _
            New cタブシート_定義(en.タブシート_番号.利用者情報_基本, "基本情報", False, 0, Nothing), _
            New cタブシート_定義(en.タブシート_番号.利用者情報_被保, "被保険者証", False, 0, Nothing), _
            New cタブシート_定義(en.タブシート_番号.利用者情報_公費, "公費", False, 0, Nothing), _
            New cタブシート_定義(en.タブシート_番号.利用者情報_負担額, "負担額減額認定", False, 0, Nothing), _
            New cタブシート_定義(en.タブシート_番号.利用者情報_認定調査, "認定調査票", False, 0, Nothing), _
            New cタブシート_定義(en.タブシート_番号.利用者情報_注意事項, "注意事項", False, 0, Nothing), _
            New cタブシート_定義(en.タブシート_番号.利用者情報_一覧, "一覧表示", True, 0, Nothing)}
        ' The constructor above gives the TOP sheet the 居宅支援 description image; the other two
        ' modes swap in their own. The same pattern follows for 各種登録情報 and 請求管理.
        If fc.Isサービス提供モード Then
            タブシート_TOP_利用者情報(0).TOP画面_Image_機能説明 = My.Resources.BK_居宅_T1_利用者情報_機能説明
        ElseIf fc.Is居住モード Then
            タブシート_TOP_利用者情報(0).TOP画面_Image_機能説明 = My.Resources.BK_居住_J1_居住者情報_機能説明
        End If


        ' Residential mode relabels the non-insurance service sheet as a fee sheet; the minor
        ' number stays the same.
        Dim タブシート_各種登録情報_保険外 As String = "保険外ｻｰﾋﾞｽ情報"
        If fc.Is居住モード Then タブシート_各種登録情報_保険外 = "料金情報"
        ' Shared by all three modes. Only the TOP entry carries a description image, which
        ' Get機能説明Image returns for that minor number.
        Dim タブシート_TOP_各種登録情報() As cタブシート_定義 = _
          {New cタブシート_定義(en.タブシート_番号.各種登録情報_TOP, "TOP", False, 0, My.Resources.BK_居宅_S8_各種登録情報_機能説明), _
          New cタブシート_定義(en.タブシート_番号.各種登録情報_職員, "職員情報", False, 0, Nothing), _
          New cタブシート_定義(en.タブシート_番号.各種登録情報_保険者, "保険者情報", False, 0, Nothing), _
          New cタブシート_定義(en.タブシート_番号.各種登録情報_サービス事業所, "事業所情報", False, 0, Nothing), _
          New cタブシート_定義(en.タブシート_番号.各種登録情報_自社, "自社情報", False, 0, Nothing), _
          New cタブシート_定義(en.タブシート_番号.各種登録情報_初期値, "初期値情報", False, 0, Nothing), _
          New cタブシート_定義(en.タブシート_番号.各種登録情報_保険外サービス, タブシート_各種登録情報_保険外, False, 0, Nothing), _
          New cタブシート_定義(en.タブシート_番号.各種登録情報_その他情報, "その他情報", False, 0, Nothing)}
        If fc.Isサービス提供モード Then
            タブシート_TOP_各種登録情報(0).TOP画面_Image_機能説明 = My.Resources.BK_居宅_T8_各種登録情報_機能説明
        ElseIf fc.Is居住モード Then
            タブシート_TOP_各種登録情報(0).TOP画面_Image_機能説明 = My.Resources.BK_居住_J8_各種登録情報_機能説明
        End If

        ' The last entry is the only one with Is一覧タブ = True. The ini option for defaulting to the
        ' list view searches for that flag when a tab button is clicked.
        Dim タブシート_TOP_請求管理() As cタブシート_定義 = _
            {New cタブシート_定義(en.タブシート_番号.請求_TOP, "TOP", False, 0, My.Resources.BK_居宅_S7_請求管理_機能説明), _
             New cタブシート_定義(en.タブシート_番号.請求_包括支援_データ出力, "包括支援請求", False, 0, Nothing), _
             New cタブシート_定義(en.タブシート_番号.請求_国保連_データ出力, "国保連請求", False, 0, Nothing), _
             New cタブシート_定義(en.タブシート_番号.請求_利用者請求, "利用者請求", False, 0, Nothing), _
             New cタブシート_定義(en.タブシート_番号.請求_売掛入金管理, "売掛入金管理", False, 0, Nothing), _
             New cタブシート_定義(en.タブシート_番号.請求_TMS_アップロード, "TMS アップロード", False, 0, Nothing), _
             New cタブシート_定義(en.タブシート_番号.請求_履歴一覧, "請求履歴一覧", True, 0, Nothing)}
        If fc.Isサービス提供モード Then
            タブシート_TOP_請求管理(0).TOP画面_Image_機能説明 = My.Resources.BK_居宅_T7_請求管理_機能説明
        ElseIf fc.Is居住モード Then
            タブシート_TOP_請求管理(0).TOP画面_Image_機能説明 = My.Resources.BK_居住_J7_請求管理_機能説明
        End If

        ' Has no description image. Its login-user settings sheet is disabled for non-admins by
        ' Isタブシート_ログインユーザー_有効権限.
        Dim タブシート_TOP_維持管理() As cタブシート_定義 = _
               {New cタブシート_定義(en.タブシート_番号.維持管理_TOP, "TOP", False, 0, Nothing), _
               New cタブシート_定義(en.タブシート_番号.維持管理_ユーザログイン, "ﾛｸﾞｲﾝﾕｰｻﾞｰ設定", False, 0, Nothing)}


        ' 居宅支援 mode uses all nine buttons. Definition index i is bound to physical button i, so
        ' the order must match the image arrays above.
        If fc.Is居宅支援モード Then

            Dim タブシート_TOP_アセスメント() As cタブシート_定義 = _
                {New cタブシート_定義(en.タブシート_番号.アセスメント_TOP, "TOP", False, 0, My.Resources.BK_居宅_S2_アセスメント_機能説明), _
                 New cタブシート_定義(en.タブシート_番号.アセスメント_簡易, "簡易アセスメント", False, 0, Nothing), _
                 New cタブシート_定義(en.タブシート_番号.アセスメント_ガイドライン, "全社協ｶﾞｲﾄﾞﾗｲﾝ", False, 0, Nothing), _
                 New cタブシート_定義(en.タブシート_番号.アセスメント_包括的自立支援, "包括的自立支援", False, 0, Nothing), _
                 New cタブシート_定義(en.タブシート_番号.アセスメント_一覧, "一覧表示", True, 0, Nothing)}

            Dim タブシート_TOP_サービス計画() As cタブシート_定義 = _
                {New cタブシート_定義(en.タブシート_番号.居宅サービス計画書_TOP, "TOP", False, 0, My.Resources.BK_居宅_S3_サービス計画_機能説明), _
                 New cタブシート_定義(en.タブシート_番号.居宅サービス計画書_基本調査, "基本調査票", False, 0, Nothing), _
                 New cタブシート_定義(en.タブシート_番号.居宅サービス計画書_居宅計画書, "居宅ｻｰﾋﾞｽ計画", False, 0, Nothing), _
                 New cタブシート_定義(en.タブシート_番号.居宅サービス計画書_予防計画書, "予防ｻｰﾋﾞｽ計画", False, 0, Nothing), _
                 New cタブシート_定義(en.タブシート_番号.居宅サービス計画書_サービス利用申込み, "ｻｰﾋﾞｽ利用申込み", False, 0, Nothing), _
                 New cタブシート_定義(en.タブシート_番号.居宅サービス計画書_介護経過, "経過記録", False, 0, Nothing), _
                 New cタブシート_定義(en.タブシート_番号.居宅サービス計画書_一覧, "一覧表示", True, 0, Nothing)}

            ' 月間個人予定 carries PageNo 1, which sheet clicks and the right-click menu pass to
            ' Run.DispatchPage; the other sheets open page 0.
            Dim タブシート_TOP_予定管理() As cタブシート_定義 = _
                {New cタブシート_定義(en.タブシート_番号.予定管理_TOP, "TOP", False, 0, My.Resources.BK_居宅_S4_予定管理_機能説明), _
                 New cタブシート_定義(en.タブシート_番号.予定管理_月間個人予定, "月間個人予定", False, 1, Nothing), _
                 New cタブシート_定義(en.タブシート_番号.予定管理_一覧, "一覧表示", True, 0, Nothing)}

            ' The day-work sheets go through isDebug_日常業務_予定表追加, which returns a copy and, under
            ' an ini flag, replaces the TOP sheet with the schedule TOP and inserts a 連絡メール sheet
            ' at index 1.
            Dim タブシート_TOP_日常業務() As cタブシート_定義 = _
                {New cタブシート_定義(en.タブシート_番号.日常業務_TOP, "TOP", False, 0, My.Resources.BK_居宅_S5_日常業務_機能説明), _
                 New cタブシート_定義(en.タブシート_番号.日常業務_デイスケジュール, "デイスケジュール", False, 0, Nothing), _
                 New cタブシート_定義(en.タブシート_番号.日常業務_報告や連絡管理, "報告連絡管理", False, 0, Nothing), _
                 New cタブシート_定義(en.タブシート_番号.日常業務_業務日誌, "業務日誌", False, 0, Nothing), _
                 New cタブシート_定義(en.タブシート_番号.日常業務_連絡票, "FAX連絡票", False, 0, Nothing)}
            タブシート_TOP_日常業務 = isDebug_日常業務_予定表追加(タブシート_TOP_日常業務)

            Dim タブシート_TOP_実績管理() As cタブシート_定義 = _
                {New cタブシート_定義(en.タブシート_番号.実績管理_TOP, "TOP", False, 0, My.Resources.BK_居宅_S6_実績管理_機能説明), _
                 New cタブシート_定義(en.タブシート_番号.実績管理_月間個人実績, "月間個人実績", False, 1, Nothing), _
                 New cタブシート_定義(en.タブシート_番号.実績管理_一覧, "一覧表示", True, 0, Nothing), _
                 New cタブシート_定義(en.タブシート_番号.実績管理_推移グラフ, "推移グラフ", False, 0, Nothing), _
                 New cタブシート_定義(en.タブシート_番号.実績管理_加算と表示, "加減算設定", False, 0, Nothing)}

            ' A fresh local array sized to nine slots (indices 0 to 8), one per physical tab
            ' button. Each index here becomes the button position in the layout pass.
            Dim mタブボタン定義() As cタブボタン_定義
            ReDim Preserve mタブボタン定義(8)
            ' Each definition bundles the major number, two background images, the caption, the
            ' normal/hover/selected images used for this major's sheet controls, and its sheet
            ' array.
            mタブボタン定義(0) = New cタブボタン_定義(en.タブボタン_番号.利用者情報, _
                                                    My.Resources.背景_1_利用者, _
                                                    My.Resources.BK_支援_1_利用者情報_背景, _
                                                    "利用者情報", _
                                                    My.Resources.タブシートG_1_利用者情報_通常, _
                                                    My.Resources.タブシートG_1_利用者情報_MO, _
                                                    My.Resources.タブシートG_1_利用者情報_選択_クリック, _
                                                    タブシート_TOP_利用者情報, _
                                                    True, _
                                                    True, 180)
            mタブボタン定義(1) = New cタブボタン_定義(en.タブボタン_番号.アセスメント, _
                                                    My.Resources.背景_6_アセス, _
                                                    My.Resources.BK_支援_2_アセスメント_背景, _
                                                    "アセスメント", _
                                                    My.Resources.タブシートG_2_アセスメント_通常, _
                                                    My.Resources.タブシートG_2_アセスメント_MO, _
                                                    My.Resources.タブシートG_2_アセスメント_選択_クリック, _
                                                    タブシート_TOP_アセスメント, _
                                                    True, _
                                                    True, 180)
            mタブボタン定義(2) = New cタブボタン_定義(en.タブボタン_番号.居宅サービス計画, _
                                                    My.Resources.背景_2_計画, _
                                                    My.Resources.BK_支援_3_サービス計画_背景, _
                                                    "サービス計画", _
                                                    My.Resources.タブシートG_3_サービス計画_通常, _
                                                    My.Resources.タブシートG_3_サービス計画_MO, _
                                                    My.Resources.タブシートG_3_サービス計画_選択_クリック, _
                                                    タブシート_TOP_サービス計画, _
                                                    True, _
                                                    True, 180)
            mタブボタン定義(3) = New cタブボタン_定義(en.タブボタン_番号.予定管理, _
                                                    My.Resources.背景_3_プラン, _
                                                    My.Resources.BK_支援_4_予定管理_背景, _
                                                    "予定管理", _
                           My.Resources.タブシートG_4_予定管理_通常, _
                           My.Resources.タブシートG_4_予定管理_MO, _
                           My.Resources.タブシートG_4_予定管理_選択_クリック, _
                                                    タブシート_TOP_予定管理, _
                                                    True, _
                                                    True, 180)
            mタブボタン定義(4) = New cタブボタン_定義(en.タブボタン_番号.日常業務, _
                                                    My.Resources.背景_4_日常業務, _
                                                    My.Resources.BK_支援_5_日常業務_背景, _
                                                    "日常業務", _
                                                    My.Resources.タブシートG_5_日常業務_通常, _
                                                    My.Resources.タブシートG_5_日常業務_MO, _
                                                    My.Resources.タブシートG_5_日常業務_選択_クリック, _
                                                    タブシート_TOP_日常業務, _
                                                    True, _
                                                    True, 180)
            mタブボタン定義(5) = New cタブボタン_定義(en.タブボタン_番号.実績管理, _
                                                    My.Resources.背景_5_実績, _
                                                    My.Resources.BK_支援_6_実績管理_背景, _
                                                    "実績管理", _
                                                    My.Resources.タブシートG_6_実績管理_通常, _
                                                    My.Resources.タブシートG_6_実績管理_MO, _
                            My.Resources.タブシートG_6_実績管理_選択_クリック, _
                                                    タブシート_TOP_実績管理, _
                                                    True, _
                                                    True, 180)
            mタブボタン定義(6) = New cタブボタン_定義(en.タブボタン_番号.請求, _
                                                    My.Resources.背景_7_請求, _
                                                    My.Resources.BK_支援_7_請求管理_背景, _
                                                    "請求管理", _
                                                    My.Resources.タブシートG_7_請求管理_通常, _
                                                    My.Resources.タブシートG_7_請求管理_MO, _
                                                    My.Resources.タブシートG_7_請求管理_選択_クリック, _
                                                    タブシート_TOP_請求管理, _
                                                    True, _
                                                    True, 180)
            mタブボタン定義(7) = New cタブボタン_定義(en.タブボタン_番号.各種登録情報, _
                                                    My.Resources.背景_8_登録, _
                                                    My.Resources.BK_支援_8_各種登録情報_背景, _
                                                    "各種登録情報", _
                                                    My.Resources.タブシートG_8_各種登録情報_通常, _
                                                    My.Resources.タブシートG_8_各種登録情報_MO, _
                                                    My.Resources.タブシートG_8_各種登録情報_選択_クリック, _
                                                    タブシート_TOP_各種登録情報, _
                                                    True, _
                                                    True, 180)
            ' The 維持管理 definition passes Nothing for its second background in every mode.
            mタブボタン定義(8) = New cタブボタン_定義(en.タブボタン_番号.維持管理, _
                                                    My.Resources.背景_9_維持, _
                                                    Nothing, _
                                                    "維持管理", _
                           My.Resources.タブシートG_9_維持管理_通常, _
                           My.Resources.タブシートG_9_維持管理_MO, _
                           My.Resources.タブシートG_9_維持管理_選択_クリック, _
                                                    タブシート_TOP_維持管理, _
                                                    True, _
                                                    True, 180)
            ' Published only after all nine entries are set, so handlers reading the field never
            ' see a half-built array from this branch.
            mタブボタン定義List = mタブボタン定義

        ElseIf fc.Isサービス提供モード Then

            '日常業務_通所と利用モード用
            Dim 通所_日常業務_タブ_通常 As Bitmap = My.Resources.タブシートG_5_日常業務_通常
            ' These hold the full-width day-work sheet images and are switched to the short
            ' variants below when the login user has day-service rights, because that variant
            ' shows ten sheets instead of seven.
            Dim 通所_日常業務_タブ_フォーカス As Bitmap = My.Resources.タブシートG_5_日常業務_MO
            Dim 通所_日常業務_タブ_選択 As Bitmap = My.Resources.タブシートG_5_日常業務_選択_クリック

            ' An empty array rather than Nothing, so loops over the sheets of button 1 run zero
            ' times. In service mode a click on that button launches the helper-assignment program
            ' rather than showing sheets.
            Dim タブシート_HA_割り当て_従来版() As cタブシート_定義 = {}
            Dim タブシート_TOP_サービス計画() As cタブシート_定義 = _
                {New cタブシート_定義(en.タブシート_番号.提供サービス計画書_TOP, "TOP", False, 0, My.Resources.BK_居宅_T3_サービス計画_機能説明), _
                 New cタブシート_定義(en.タブシート_番号.提供サービス計画書_訪問介護, "訪問介護", False, 0, Nothing), _
                 New cタブシート_定義(en.タブシート_番号.提供サービス計画書_訪問看護, "訪問看護", False, 0, Nothing), _
                 New cタブシート_定義(en.タブシート_番号.提供サービス計画書_療養指導, "療養管理", False, 0, Nothing), _
                 New cタブシート_定義(en.タブシート_番号.提供サービス計画書_通所介護, "通所介護", False, 0, Nothing), _
                 New cタブシート_定義(en.タブシート_番号.提供サービス計画書_通所リハビリ, "通所リハ", False, 0, Nothing), _
                 New cタブシート_定義(en.タブシート_番号.提供サービス計画書_リハビリ実施計画書, "リハビリ", False, 0, Nothing), _
                 New cタブシート_定義(en.タブシート_番号.提供サービス計画書_福祉用具, "福祉用具", False, 0, Nothing), _
                 New cタブシート_定義(en.タブシート_番号.提供サービス計画書_経過記録, "経過記録", False, 0, Nothing), _
                 New cタブシート_定義(en.タブシート_番号.提供サービス計画書_一覧, "一覧表示", True, 0, Nothing)}
            ' The small-scale licence keeps only TOP, 経過記録 and 一覧表示 of the ten plan sheets.
            If fc.Is小規模多機能版_認証済み Then
                ' Indices are removed from 7 down to 1 so that each removal does not shift the
                ' ones still to go. From 10 entries this leaves index 0 (TOP) and the former 8 and
                ' 9 (経過記録, 一覧表示).
                Dim 小規模用 As New List(Of cタブシート_定義)(タブシート_TOP_サービス計画)
                小規模用.RemoveAt(7)
                小規模用.RemoveAt(6)
                小規模用.RemoveAt(5)
                小規模用.RemoveAt(4)
                小規模用.RemoveAt(3)
                小規模用.RemoveAt(2)
                小規模用.RemoveAt(1)
                タブシート_TOP_サービス計画 = 小規模用.ToArray
            End If

            Dim タブシート_TOP_予定管理() As cタブシート_定義 = _
                {New cタブシート_定義(en.タブシート_番号.予定管理_TOP, "TOP", False, 0, My.Resources.BK_居宅_T4_予定管理_機能説明), _
                 New cタブシート_定義(en.タブシート_番号.予定管理_月間個人予定, "月間個人予定", False, 1, Nothing), _
                 New cタブシート_定義(en.タブシート_番号.予定管理_一覧, "一覧表示", True, 0, Nothing)}

            ' Default seven day-work sheets, used when the login user has no day-service rights.
            Dim タブシート_通所_日常業務() As cタブシート_定義 = _
                {New cタブシート_定義(MinorNo:=en.タブシート_番号.日常業務_TOP, Text:="TOP", Is一覧タブ:=False, PageNo:=0, TOP画面_Image_機能説明:=My.Resources.BK_居宅_T5_日常業務_機能説明), _
                 New cタブシート_定義(en.タブシート_番号.日常業務_ケア記録, "ケア記録", False, 0, Nothing), _
                 New cタブシート_定義(en.タブシート_番号.日常業務_デイスケジュール, "デイスケジュール", False, 0, Nothing), _
                 New cタブシート_定義(en.タブシート_番号.日常業務_報告や連絡管理, "報告連絡管理", False, 0, Nothing), _
                 New cタブシート_定義(en.タブシート_番号.日常業務_業務日誌, "業務日誌", False, 0, Nothing), _
                 New cタブシート_定義(en.タブシート_番号.日常業務_提供_担当者設定, "担当職員管理", False, 0, Nothing), _
                 New cタブシート_定義(en.タブシート_番号.日常業務_連絡票, "FAX連絡票", False, 0, Nothing)}
            ' For users whose cached staff record includes day-service work, this swaps in ten
            ' sheets with shorter half-width labels and the short sheet images so that they fit
            ' the twelve sheet slots.
            If is日常業務_通所介護用タブ_表示可能(en.タブボタン_番号.日常業務) Then
                'タブボタン_デフォルト(通常利用）
                通所_日常業務_タブ_通常 = My.Resources.タブシートG_5_短_日常業務_通常
                通所_日常業務_タブ_フォーカス = My.Resources.タブシートG_5_短_日常業務_MO
                通所_日常業務_タブ_選択 = My.Resources.タブシートG_5_短_日常業務_選択_クリック
                タブシート_通所_日常業務 = {New cタブシート_定義(MinorNo:=en.タブシート_番号.日常業務_TOP, Text:="TOP", Is一覧タブ:=False, PageNo:=0, TOP画面_Image_機能説明:=My.Resources.BK_居宅_T5_日常業務_機能説明), _
                     New cタブシート_定義(en.タブシート_番号.日常業務_ケア記録, "ケア記録", False, 0, Nothing), _
                      New cタブシート_定義(en.タブシート_番号.日常業務_デイスケジュール, "ﾃﾞｲｽｹｼﾞｭｰﾙ", False, 0, Nothing), _
                     New cタブシート_定義(en.タブシート_番号.日常業務_提供_通所介護日付別設定, "通所日付別", False, 0, Nothing), _
                      New cタブシート_定義(en.タブシート_番号.日常業務_提供_加減算設定, "加減算設定", False, 0, Nothing), _
                      New cタブシート_定義(en.タブシート_番号.日常業務_提供_付帯サービス設定, "付帯ｻｰﾋﾞｽ", False, 0, Nothing), _
                     New cタブシート_定義(en.タブシート_番号.日常業務_報告や連絡管理, "報告連絡", False, 0, Nothing), _
                     New cタブシート_定義(en.タブシート_番号.日常業務_業務日誌, "業務日誌", False, 0, Nothing), _
                     New cタブシート_定義(en.タブシート_番号.日常業務_提供_担当者設定, "担当職員", False, 0, Nothing), _
                     New cタブシート_定義(en.タブシート_番号.日常業務_連絡票, "FAX連絡票", False, 0, Nothing)}
            End If
            タブシート_通所_日常業務 = isDebug_日常業務_予定表追加(タブシート_通所_日常業務)

            ' The last two sheets get PageNo 1 when the licence includes day-service types and 0
            ' otherwise. IIf returns Object, hence the CInt.
            Dim タブシート_TOP_実績管理() As cタブシート_定義 = _
                {New cタブシート_定義(en.タブシート_番号.実績管理_TOP, "TOP", False, 0, My.Resources.BK_居宅_T6_実績管理_機能説明), _
                 New cタブシート_定義(en.タブシート_番号.実績管理_月間個人実績, "月間個人実績", False, 1, Nothing), _
                 New cタブシート_定義(en.タブシート_番号.実績管理_一覧, "一覧表示", True, 0, Nothing), _
                 New cタブシート_定義(en.タブシート_番号.実績管理_推移グラフ, "推移グラフ", False, 0, Nothing), _
                                New cタブシート_定義(en.タブシート_番号.実績管理_加算と表示, "加減算設定", False, CInt(IIf(m認証.Is認証_通所系サービスあり, 1, 0)), Nothing), _
                 New cタブシート_定義(en.タブシート_番号.実績管理_付帯サービス, "付帯サービス", False, CInt(IIf(m認証.Is認証_通所系サービスあり, 1, 0)), Nothing)}


            Dim mタブボタン定義() As cタブボタン_定義
            ' Nine slots again. Service mode keeps the 居宅支援 button order, so positions line up
            ' with the same physical buttons and images.
            ReDim mタブボタン定義(8)
            mタブボタン定義(0) = New cタブボタン_定義(en.タブボタン_番号.利用者情報, _
                                                    My.Resources.背景_1_利用者, _
                                                    My.Resources.BK_支援_1_利用者情報_背景, _
                                                    "利用者情報", _
                                                    My.Resources.タブシートG_1_利用者情報_通常, _
                                                    My.Resources.タブシートG_1_利用者情報_MO, _
                                                    My.Resources.タブシートG_1_利用者情報_選択_クリック, _
                                                    タブシート_TOP_利用者情報, _
                                                        True, _
                                                        True, 180)
            ' Position 1 in service mode is the helper-assignment button, with no second
            ' background and the empty sheet array from above.
            mタブボタン定義(1) = New cタブボタン_定義(en.タブボタン_番号.アセスメント, _
                                                    My.Resources.背景_6_アセス, Nothing, _
                                                    "ﾍﾙﾊﾟｰ割り当て", _
                                                    My.Resources.タブシートG_2_アセスメント_通常, _
                                                    My.Resources.タブシートG_2_アセスメント_MO, _
                                                    My.Resources.タブシートG_2_アセスメント_選択_クリック, _
                                                    タブシート_HA_割り当て_従来版, _
                                                    True, _
                                                    True, 180)
            ' The plan tab uses the v5 sheet images in service mode, unlike 居宅支援 mode.
            mタブボタン定義(2) = New cタブボタン_定義(en.タブボタン_番号.居宅サービス計画, _
                                                    My.Resources.背景_2_計画, _
                                                    My.Resources.BK_支援_3_サービス計画_背景, _
                                                    "サービス計画", _
                                                    My.Resources.タブシートG_3_サービス計画_選択_通常_v5, _
                                                    My.Resources.タブシートG_3_サービス計画_MO_v5, _
                                                    My.Resources.タブシートG_3_サービス計画_選択_クリック_v5, _
                                                    タブシート_TOP_サービス計画, _
                                                    True, _
                                                    True, 180)
            mタブボタン定義(3) = New cタブボタン_定義(en.タブボタン_番号.予定管理, _
                                                    My.Resources.背景_3_プラン, _
                                                    My.Resources.BK_支援_4_予定管理_背景, _
                                                    "予定管理", _
                           My.Resources.タブシートG_4_予定管理_通常, _
                           My.Resources.タブシートG_4_予定管理_MO, _
                           My.Resources.タブシートG_4_予定管理_選択_クリック, _
                                                    タブシート_TOP_予定管理, _
                                                    True, _
                                                    True, 180)
            ' Uses whichever day-work sheet images were chosen above, full or short.
            mタブボタン定義(4) = New cタブボタン_定義(en.タブボタン_番号.日常業務, _
                                           My.Resources.背景_4_日常業務, _
                                           My.Resources.BK_支援_5_日常業務_背景, _
                                           "日常業務", _
                                           通所_日常業務_タブ_通常, _
                                           通所_日常業務_タブ_フォーカス, _
                                           通所_日常業務_タブ_選択, _
                                           タブシート_通所_日常業務, _
                                           True, _
                                           True, 180)

            mタブボタン定義(5) = New cタブボタン_定義(en.タブボタン_番号.実績管理, _
                                                    My.Resources.背景_5_実績, _
                                                    My.Resources.BK_支援_6_実績管理_背景, _
                                                    "実績管理", _
                                                    My.Resources.タブシートG_6_実績管理_通常, _
                                                    My.Resources.タブシートG_6_実績管理_MO, _
                                                    My.Resources.タブシートG_6_実績管理_選択_クリック, _
                                                    タブシート_TOP_実績管理, _
                                                    True, _
                                                    True, 180)
            mタブボタン定義(6) = New cタブボタン_定義(en.タブボタン_番号.請求, _
                                                    My.Resources.背景_7_請求, _
                                                    My.Resources.BK_支援_7_請求管理_背景, _
                                                    "請求管理", _
                                                    My.Resources.タブシートG_7_請求管理_通常, _
                                                    My.Resources.タブシートG_7_請求管理_MO, _
                                                    My.Resources.タブシートG_7_請求管理_選択_クリック, _
                                                    タブシート_TOP_請求管理, _
                                                    True, _
                                                    True, 180)
            mタブボタン定義(7) = New cタブボタン_定義(en.タブボタン_番号.各種登録情報, _
                                                    My.Resources.背景_8_登録, _
                                                    My.Resources.BK_支援_8_各種登録情報_背景, _
                                                    "各種登録情報", _
                        My.Resources.タブシートG_8_各種登録情報_通常, _
                        My.Resources.タブシートG_8_各種登録情報_MO, _
                        My.Resources.タブシートG_8_各種登録情報_選択_クリック, _
                                                    タブシート_TOP_各種登録情報, _
                        True, _
                        True, 180)
            mタブボタン定義(8) = New cタブボタン_定義(en.タブボタン_番号.維持管理, _
                                                    My.Resources.背景_9_維持, _
                                                    Nothing, _
                                                    "維持管理", _
                           My.Resources.タブシートG_9_維持管理_通常, _
                           My.Resources.タブシートG_9_維持管理_MO, _
                           My.Resources.タブシートG_9_維持管理_選択_クリック, _
                                                    タブシート_TOP_維持管理, _
                           True, _
                           True, 180)
            'ユニークなタブボタン定義
            mタブボタン定義List = mタブボタン定義
            ' For the small-scale licence, the 予定管理 (index 3) and helper-assignment (index 1)
            ' definitions are dropped, highest index first, turning 9 definitions into 7. The
            ' layout pass skips physical buttons 1 and 3 to keep the rest in their usual places.
            If fc.Is小規模多機能版_認証済み Then
                Dim 小規模多機能 As New List(Of cタブボタン_定義)(mタブボタン定義List)
                小規模多機能.RemoveAt(3)
                小規模多機能.RemoveAt(1)
                mタブボタン定義List = 小規模多機能.ToArray
            End If

        ElseIf fc.Is居住モード Then
            'タブシート_TOP_入居状況管理
            Dim タブシート_TOP_入居状況管理() As cタブシート_定義 = _
                {New cタブシート_定義(en.タブシート_番号.入居状況管理_TOP, "TOP", False, 0, My.Resources.BK_居住_J2_入居管理_機能説明), _
                    New cタブシート_定義(en.タブシート_番号.入居状況管理_問合せ管理, "問合せ", False, 0, Nothing), _
                    New cタブシート_定義(en.タブシート_番号.入居状況管理_空部屋管理, "入居期間管理", False, 0, Nothing), _
                    New cタブシート_定義(en.タブシート_番号.入居状況管理_部屋情報表示, "日別入居状況", False, 0, Nothing)}

            'タブシート_TOP_健康管理
            Dim タブシート_TOP_健康管理() As cタブシート_定義 = _
                {New cタブシート_定義(en.タブシート_番号.健康管理_TOP, "TOP", False, 0, My.Resources.BK_居住_J4_健康管理_機能説明), _
                    New cタブシート_定義(en.タブシート_番号.健康管理_食事_水分摂取, "食事/水分摂取", False, 0, Nothing), _
                    New cタブシート_定義(en.タブシート_番号.健康管理_バイタル, "バイタル", False, 0, Nothing), _
                    New cタブシート_定義(en.タブシート_番号.健康管理_排泄管理, "排泄管理", False, 0, Nothing), _
                    New cタブシート_定義(en.タブシート_番号.健康管理_経過記録, "経過記録管理", False, 0, Nothing)}
            ' Residential day work is built on the フロント業務 TOP plus the usual day-work sheets and
            ' an outing/overnight sheet.
            Dim タブシート_TOP_フロント業務() As cタブシート_定義 = _
               {New cタブシート_定義(en.タブシート_番号.フロント業務_TOP, "TOP", False, 0, My.Resources.BK_居住_J5_日常業務_機能説明), _
                    New cタブシート_定義(en.タブシート_番号.日常業務_ケア記録, "ケア記録", False, 0, Nothing), _
                    New cタブシート_定義(en.タブシート_番号.日常業務_デイスケジュール, "デイスケジュール", False, 0, Nothing), _
                    New cタブシート_定義(en.タブシート_番号.日常業務_報告や連絡管理, "報告連絡管理", False, 0, Nothing), _
                    New cタブシート_定義(en.タブシート_番号.日常業務_業務日誌, "業務日誌", False, 0, Nothing), _
                    New cタブシート_定義(en.タブシート_番号.日常業務_連絡票, "FAX連絡票", False, 0, Nothing), _
                    New cタブシート_定義(en.タブシート_番号.フロント業務_外出外泊管理, "外出外泊管理", False, 0, Nothing)}
            タブシート_TOP_フロント業務 = isDebug_日常業務_予定表追加(タブシート_TOP_フロント業務)
            ' The second 利用管理 sheet takes its label from xConst.Get居住サービス_名称() rather than a
            ' literal.
            Dim タブシート_利用管理() As cタブシート_定義 = {New cタブシート_定義(MinorNo:=en.タブシート_番号.利用管理_TOP, Text:="TOP", Is一覧タブ:=False, PageNo:=0, TOP画面_Image_機能説明:=My.Resources.BK_居住_J6_利用管理_機能説明), _
                    New cタブシート_定義(en.タブシート_番号.利用管理_居住利用, xConst.Get居住サービス_名称(), False, 0, Nothing)}
            Dim mタブボタン定義() As cタブボタン_定義
            ' Seven slots. Physical buttons 7 and 8 get no definition and are hidden by the layout
            ' pass.
            ReDim Preserve mタブボタン定義(6)
            mタブボタン定義(0) = New cタブボタン_定義(en.タブボタン_番号.利用者情報, _
                                                                My.Resources.背景_1_利用者, _
                                                                My.Resources.BK_支援_1_利用者情報_背景, _
                                                                "居住者情報", _
                                                                My.Resources.タブシートG_1_利用者情報_通常, _
                                                                My.Resources.タブシートG_1_利用者情報_MO, _
                                                                My.Resources.タブシートG_1_利用者情報_選択_クリック, _
                                                                タブシート_TOP_利用者情報, _
                                                                True, _
                                                                True, 180)
            ' 入居状況管理 sits at position 1 and reuses the assessment sheet images and background.
            mタブボタン定義(1) = New cタブボタン_定義(en.タブボタン_番号.入居状況管理, _
                                                    My.Resources.背景_6_アセス, _
                                                    My.Resources.BK_支援_2_アセスメント_背景, _
                                                    "入居管理", _
                                                    My.Resources.タブシートG_2_アセスメント_通常, _
                                                    My.Resources.タブシートG_2_アセスメント_MO, _
                                                    My.Resources.タブシートG_2_アセスメント_選択_クリック, _
                                                    タブシート_TOP_入居状況管理, _
                                                    True, _
                                                    True, 180)
            mタブボタン定義(2) = New cタブボタン_定義(en.タブボタン_番号.日常業務, _
                                                    My.Resources.背景_4_日常業務, _
                                                    My.Resources.BK_支援_5_日常業務_背景, _
                                                    "日常業務", _
                                                    My.Resources.タブシートG_5_日常業務_通常, _
                                                    My.Resources.タブシートG_5_日常業務_MO, _
                                                    My.Resources.タブシートG_5_日常業務_選択_クリック, _
                                                    タブシート_TOP_フロント業務, _
                                                    True, _
                                                    True, 180)

            ' 利用管理 sits at position 3 and reuses the 実績管理 images.
            mタブボタン定義(3) = New cタブボタン_定義(en.タブボタン_番号.利用管理, _
                                                    My.Resources.背景_5_実績, _
                                                    My.Resources.BK_支援_6_実績管理_背景, _
                                                    "利用管理", _
                           My.Resources.タブシートG_6_実績管理_通常, _
                           My.Resources.タブシートG_6_実績管理_MO, _
                           My.Resources.タブシートG_6_実績管理_選択_クリック, _
                                                    タブシート_利用管理, _
                                                        True, _
                                                        True, 180)
            mタブボタン定義(4) = New cタブボタン_定義(en.タブボタン_番号.請求, _
                                                    My.Resources.背景_7_請求, _
                                                    My.Resources.BK_支援_7_請求管理_背景, _
                                                    "請求管理", _
                                                    My.Resources.タブシートG_7_請求管理_通常, _
                                                    My.Resources.タブシートG_7_請求管理_MO, _
                                                    My.Resources.タブシートG_7_請求管理_選択_クリック, _
                                                    タブシート_TOP_請求管理, _
                                                    True, _
                                                    True, 180)
            mタブボタン定義(5) = New cタブボタン_定義(en.タブボタン_番号.各種登録情報, _
                                                    My.Resources.背景_8_登録, _
                                                    My.Resources.BK_支援_8_各種登録情報_背景, _
                                                    "各種登録情報", _
                                                    My.Resources.タブシートG_8_各種登録情報_通常, _
                                                    My.Resources.タブシートG_8_各種登録情報_MO, _
                                                    My.Resources.タブシートG_8_各種登録情報_選択_クリック, _
                                                    タブシート_TOP_各種登録情報, _
                                                    True, _
                                                    True, 180)
            mタブボタン定義(6) = New cタブボタン_定義(en.タブボタン_番号.維持管理, _
                                                    My.Resources.背景_9_維持, _
                                                    Nothing, _
                                                    "維持管理", _
                           My.Resources.タブシートG_9_維持管理_通常, _
                           My.Resources.タブシートG_9_維持管理_MO, _
                           My.Resources.タブシートG_9_維持管理_選択_クリック, _
                                                    タブシート_TOP_維持管理, _
                                                    True, _
                                                    True, 180)
            mタブボタン定義List = mタブボタン定義
        Else
            ' With no recognised mode nothing is rebuilt: mタブボタン定義List keeps its previous value
            ' and the ByRef arguments are returned unchanged.
            Exit Sub
        End If

        If ioMajorNo = en.タブボタン_番号.TOP画面 Then
            ' For the TOP screen the definitions are stored, but the package override, hooks,
            ' permission flags, target resolution and layout are all skipped, and the arguments
            ' come back unchanged.
            Exit Sub
        Else

            '記録パッケージ版統計情報

            If m認証.Is記録パッケージ版 Then

                ' The 記録パッケージ licence replaces the mode's list with five buttons, and every TOP
                ' sheet on them is renamed to this label.
                Dim 居宅_介護経過ページ名 As String = "統計情報"

                ' The progress-record sheet is placed first and the plan TOP follows under the
                ' 統計情報 label. The layout pass adds extra space after the progress-record sheet so
                ' that it stands apart from the rest.
                Dim 居宅_TOP_統計情報() As cタブシート_定義 = {New cタブシート_定義(en.タブシート_番号.居宅サービス計画書_介護経過, "経過記録管理", False, 0, Nothing), _
                                                         New cタブシート_定義(en.タブシート_番号.居宅サービス計画書_TOP, 居宅_介護経過ページ名, False, 0, My.Resources.BK_居宅_S3_サービス計画_機能説明), _
                                                        New cタブシート_定義(en.タブシート_番号.居宅サービス計画書_基本調査, "基本調査票", False, 0, Nothing), _
                                                        New cタブシート_定義(en.タブシート_番号.居宅サービス計画書_居宅計画書, "居宅ｻｰﾋﾞｽ計画", False, 0, Nothing), _
                                                        New cタブシート_定義(en.タブシート_番号.居宅サービス計画書_予防計画書, "予防ｻｰﾋﾞｽ計画", False, 0, Nothing), _
                                                        New cタブシート_定義(en.タブシート_番号.居宅サービス計画書_サービス利用申込み, "ｻｰﾋﾞｽ利用申込み", False, 0, Nothing), _
                                                        New cタブシート_定義(en.タブシート_番号.居宅サービス計画書_一覧, "一覧表示", True, 0, Nothing)}
                If fc.Isサービス提供モード Then
                    ' Service-mode variant with the service plan minors; its 一覧表示 entry stays last
                    ' so the list-view default still finds it.
                    Dim 居宅_TOP_統計情報_通所 = New cタブシート_定義() {New cタブシート_定義(en.タブシート_番号.提供サービス計画書_経過記録, "経過記録管理", False, 0, Nothing), _
                            New cタブシート_定義(MinorNo:=en.タブシート_番号.提供サービス計画書_TOP, Text:=居宅_介護経過ページ名, Is一覧タブ:=False, PageNo:=0, TOP画面_Image_機能説明:=My.Resources.BK_居宅_T3_サービス計画_機能説明), _
                             New cタブシート_定義(en.タブシート_番号.提供サービス計画書_訪問介護, "訪問介護", False, 0, Nothing), _
                                                        New cタブシート_定義(en.タブシート_番号.提供サービス計画書_訪問看護, "訪問看護", False, 0, Nothing), _
                                                        New cタブシート_定義(en.タブシート_番号.提供サービス計画書_療養指導, "療養管理指導", False, 0, Nothing), _
                                                        New cタブシート_定義(en.タブシート_番号.提供サービス計画書_通所介護, "通所介護", False, 0, Nothing), _
                                                        New cタブシート_定義(en.タブシート_番号.提供サービス計画書_一覧, "一覧表示", True, 0, Nothing)}
                    居宅_TOP_統計情報 = 居宅_TOP_統計情報_通所
                End If

                Dim 居宅_タブシート_予定管理() As cタブシート_定義 = {New cタブシート_定義(en.タブシート_番号.予定管理_TOP, "TOP", False, 0, My.Resources.BK_居宅_S4_予定管理_機能説明), _
                                                                                New cタブシート_定義(en.タブシート_番号.予定管理_月間個人予定, "月間個人予定", False, 1, Nothing), _
                                                                                New cタブシート_定義(en.タブシート_番号.予定管理_一覧, "一覧表示", True, 0, Nothing)}

                タブシート_TOP_利用者情報(0).Text = 居宅_介護経過ページ名
                居宅_タブシート_予定管理(0).Text = 居宅_介護経過ページ名
                タブシート_TOP_各種登録情報(0).Text = 居宅_介護経過ページ名

                Dim mタブボタン定義() As cタブボタン_定義
                ' Five slots; the layout pass hides physical buttons 5 to 8.
                ReDim Preserve mタブボタン定義(4)
                mタブボタン定義(0) = New cタブボタン_定義(en.タブボタン_番号.利用者情報, _
                                                                           My.Resources.背景_1_利用者, _
                                                                            My.Resources.BK_支援_1_利用者情報_背景, _
                                                                           "利用者情報", _
                                                                           My.Resources.タブシートG_1_利用者情報_通常, _
                                                                           My.Resources.タブシートG_1_利用者情報_MO, _
                                                                           My.Resources.タブシートG_1_利用者情報_選択_クリック, _
                                                                           タブシート_TOP_利用者情報, _
                                                                           True, _
                                                                           True, 180)
                mタブボタン定義(1) = New cタブボタン_定義(en.タブボタン_番号.居宅サービス計画, _
                                                        My.Resources.背景_2_計画, _
                                                        My.Resources.BK_支援_3_サービス計画_背景, _
                                                         "サービス計画", _
                                                        My.Resources.タブシートG_3_サービス計画_通常, _
                                                        My.Resources.タブシートG_3_サービス計画_MO, _
                                                        My.Resources.タブシートG_3_サービス計画_選択_クリック, _
                                                        居宅_TOP_統計情報, _
                                                        True, _
                                                        True, 180)
                mタブボタン定義(2) = New cタブボタン_定義(en.タブボタン_番号.予定管理, _
                                                                            My.Resources.背景_3_プラン, _
                                                                            My.Resources.BK_支援_4_予定管理_背景, _
                                                                            "予定管理", _
                                                                            My.Resources.タブシートG_4_予定管理_通常, _
                                                                            My.Resources.タブシートG_4_予定管理_MO, _
                                                                            My.Resources.タブシートG_4_予定管理_選択_クリック, _
                                                                            居宅_タブシート_予定管理, _
                                                                            True, _
                                                                            True, 180)
                mタブボタン定義(3) = New cタブボタン_定義(en.タブボタン_番号.各種登録情報, _
                                                                          My.Resources.背景_8_登録, _
                                                                          My.Resources.BK_支援_8_各種登録情報_背景, _
                                                                          "各種登録情報", _
                                                                            My.Resources.タブシートG_8_各種登録情報_通常, _
                                                                            My.Resources.タブシートG_8_各種登録情報_MO, _
                                                                            My.Resources.タブシートG_8_各種登録情報_選択_クリック, _
                                                                          タブシート_TOP_各種登録情報, _
                                                                            True, _
                                                                            True, 180)
                mタブボタン定義(4) = New cタブボタン_定義(en.タブボタン_番号.維持管理, _
                                                        My.Resources.背景_9_維持, _
                                                        Nothing, _
                                                        "維持管理", _
                                                        My.Resources.タブシートG_9_維持管理_通常, _
                                                        My.Resources.タブシートG_9_維持管理_MO, _
                                                        My.Resources.タブシートG_9_維持管理_選択_クリック, _
                                                        タブシート_TOP_維持管理, _
                                                        True, _
                                                        True, 180)
                'ユニークなタブボタン定義
                mタブボタン定義List = mタブボタン定義

            End If
            ' In service mode the 実績管理 button receives one extra sheet for the residential-use
            ' screen, appended after all its regular sheets.
            If fc.Is居宅支援モード OrElse fc.Isサービス提供モード Then
                'タブボタン_タブシートの存在判断を行う
                If fc.Isサービス提供モード Then

                    For Each タブボタン In mタブボタン定義List
                        If タブボタン.MajorNo = en.タブボタン_番号.実績管理 Then
                            ' Grows the sheet array by one slot while keeping the existing
                            ' entries. The new last index receives the residential-use sheet, and
                            ' Exit For stops after the first 実績管理 match.
                            ReDim Preserve タブボタン.タブシート_定義(UBound(タブボタン.タブシート_定義) + 1)
                            タブボタン.タブシート_定義(UBound(タブボタン.タブシート_定義)) = New cタブシート_定義(en.タブシート_番号.利用管理_居住利用, xConst.Get居住サービス_名称(), False, 0, Nothing)
                            Exit For
                        End If
                    Next

                End If

            End If
        End If

        'メールアイコン表示をリセット
        For Each myタブボタン In mタブボタン_利用者情報から維持管理まで
            ' Clears the mail flag on every physical button before rebinding. Myタブボタン_メールアイコン表示
            ' decides the day-work image again during layout.
            myタブボタン._MyIsメールアイコン付き = False
        Next

        '個別モジュールAdd
        For Each tabボタン定義 In mタブボタン定義List
            ' Each hook receives the major number and the current sheet array and returns the
            ' array to use, so both can add or remove sheets; the second sees the first one's
            ' result.
            tabボタン定義.タブシート_定義 = mRun_Brivaria.Makeタブ_Brivaria(tabボタン定義.MajorNo, tabボタン定義.タブシート_定義)
            tabボタン定義.タブシート_定義 = mRun_Welnolio.Makeタブ_Welnolio(tabボタン定義.MajorNo, tabボタン定義.タブシート_定義)
            ' The hooks may return Nothing, so the permission pass runs only when a sheet array
            ' remains.
            If tabボタン定義.タブシート_定義 IsNot Nothing Then
                'タブシートのデフォルト表示権限、有効権限の設定
                For Each タブシート定義 In tabボタン定義.タブシート_定義
                    With タブシート定義
                        ' Display and enable flags are stored on each sheet before the target is
                        ' chosen, so the target resolution below and the layout both see the same
                        ' permissions.
                        .Isタブ表示 = Isタブシート_ログインユーザー_表示権限(.MinorNo)
                        .Isタブ有効 = Isタブシート_ログインユーザー_有効権限(.MinorNo)
                    End With
                Next
            End If
        Next

        ' Default target: the first button's first sheet. This is the result when the requested
        ' major is not in the list, and it assumes the first definition has at least one sheet.
        TemporaryMajorNo = mタブボタン定義List(0).MajorNo
        TemporaryMinorNo = mタブボタン定義List(0).タブシート_定義(0).MinorNo
        '初期値設定
        If fc.Isサービス提供モード Then
            ' In service mode アセスメント means helper assignment, which has no sheets. Jumping past
            ' the search keeps the default first-button target.
            If ioMajorNo = en.タブボタン_番号.アセスメント Then
                GoTo 同一計画書の遷移先_TOPにする
            End If
        End If
        If fc.Is居住モード Then
            ' Residential mode has no 居宅サービス計画 button, so a request for it also keeps the default
            ' target.
            If ioMajorNo = en.タブボタン_番号.居宅サービス計画 Then
                GoTo 同一計画書の遷移先_TOPにする
            End If
        End If

        For Each mタブボタン定義 In mタブボタン定義List
            If ioMajorNo = mタブボタン定義.MajorNo Then
                TemporaryMajorNo = mタブボタン定義.MajorNo
                If mタブボタン定義.タブシート_定義 IsNot Nothing Then
                    If 0 < mタブボタン定義.タブシート_定義.Length Then
                        TemporaryMinorNo = mタブボタン定義.タブシート_定義(0).MinorNo
                        ' With the ini list-view option the loop does not exit early, so the last
                        ' sheet flagged Is一覧タブ becomes the target; each list built here has at
                        ' most one.
                        If PropIni.Isタブボタンのデフォルト移動先は一覧表示 Then
                            For Each タブシート定義 In mタブボタン定義.タブシート_定義
                                If タブシート定義.Is一覧タブ Then
                                    TemporaryMinorNo = タブシート定義.MinorNo
                                End If
                            Next
                        End If
                        ' The requested minor wins only if that sheet is both shown and enabled.
                        ' Otherwise the first or list sheet chosen above stays, e.g. asking for
                        ' 請求_利用者請求 in 居宅支援 mode without debug falls back to 請求_TOP.
                        For Each タブシート定義 In mタブボタン定義.タブシート_定義
                            If ioMinorNo = タブシート定義.MinorNo Then
                                If (タブシート定義.Isタブ表示 AndAlso タブシート定義.Isタブ有効) Then
                                    TemporaryMinorNo = タブシート定義.MinorNo
                                    Exit For
                                End If
                            End If
                        Next

                    End If
                End If
                Exit For
            End If
        Next
同一計画書の遷移先_TOPにする:

        'NG条件がある場合、遷移先を(支援では日常業務にする)
        If Not Isタブボタン_ログインユーザー_有効権限(TemporaryMajorNo) Then
            ' When the login user may not use the resolved major, navigation goes to the day-work
            ' TOP, which Isタブボタン_ログインユーザー_有効権限 always allows.
            TemporaryMajorNo = en.タブボタン_番号.日常業務
            TemporaryMinorNo = en.タブシート_番号.日常業務_TOP
        End If

        '本当のNo
        ioMajorNo = TemporaryMajorNo
        ' Written back through ByRef so the caller learns the page actually selected after
        ' fallback.
        ioMinorNo = TemporaryMinorNo

        '利用者情報から〜各種登録情報
        次位置Left = mタブボタン_進む.Left + mタブボタン_進む.Width
        counter = 0
        Dim tmpDefArryCounter As Integer = 0
        ' counter walks the nine physical buttons and tmpDefArryCounter walks the definitions.
        ' They differ only when the small-scale service variant skips positions.
        For counter = 0 To mタブボタン_利用者情報から維持管理まで.Count - 1
            ' Physical buttons beyond the number of definitions are hidden, e.g. positions 7 and 8
            ' in residential mode or 5 to 8 under the record package.
            If mタブボタン定義List.Length <= tmpDefArryCounter Then
                mタブボタン_利用者情報から維持管理まで(counter).Visible = False
            Else
                If fc.Is小規模多機能版_認証済み AndAlso fc.Isサービス提供モード Then
                    ' Physical positions 2 and 4 (counter 1 and 3) are parked off-screen and the
                    ' definition index is not advanced, so the small-scale list's seven
                    ' definitions land on buttons 0, 2, 4, 5, 6, 7 and 8.
                    If 2 = counter + 1 OrElse 4 = counter + 1 Then
                        mタブボタン_利用者情報から維持管理まで(counter).Left = -1000
                        Continue For
                    End If
                End If
                'ボタン位置座標とメインデータ配置
                mタブボタン定義List(tmpDefArryCounter).タブボタン = mタブボタン_利用者情報から維持管理まで(counter)
                With mタブボタン定義List(tmpDefArryCounter)
                    .タブボタン.Left = 次位置Left
                    .タブボタン.Visible = True
                    .タブボタン._Myボタンタイプ = en.ButtonType.選択固定_ボタン動作
                    ' Called after the binding above so the day-work definition already holds its
                    ' control when the mail images are set.
                    If mタブボタン定義List(tmpDefArryCounter).MajorNo = en.タブボタン_番号.日常業務 OrElse _
                        mタブボタン定義List(tmpDefArryCounter).MajorNo = en.タブボタン_番号.フロント業務 Then
                        'メールくるよアイコン表示対応
                        Myタブボタン_メールアイコン表示()
                    End If
                    ' The caption text is cleared because the button images carry the label.
                    .タブボタン._My文字列 = ""

                    .タブボタン._Myキャプション_通常色 = .キャプション_通常色
                    .タブボタン._Myキャプション_クリック色 = .キャプション_クリック色
                    .タブボタン._Myキャプション_選択色 = .キャプション_選択色
                    .タブボタン._Myキャプション_無効色 = .キャプション_無効色

                    ' The underline is black, with the transparency taken from the definition.
                    .タブボタン._Myタブボタン_ライン色 = Color.Black
                    .タブボタン._Myタブボタン_ライン色_透明度 = .アンダーライン透明度
                    '表示権限を取得する
                    .Is表示 = Isタブボタン_ログインユーザー_表示権限(.MajorNo)
                    If .Is表示 Then 次位置Left += .タブボタン.Width
                    .タブボタン.Visible = .Is表示
                    '有効権限を取得する（これで空白行配置にする）
                    .Is有効 = Isタブボタン_ログインユーザー_有効権限(.MajorNo)
                    ' A disabled button keeps its place in the row (it is still visible), unlike a
                    ' hidden one.
                    .タブボタン.Enabled = .Is有効
                    '背景色はログインユーザーに応じて設定する
                    .背景_枠色 = Get背景色と枠色(.MajorNo)

                    ' Only the selected major's sheets are laid out. Every other bound button is
                    ' set to the normal state below.
                    If ioMajorNo = .MajorNo AndAlso .タブシート_定義 IsNot Nothing Then
                        'タブボタン選択
                        .タブボタン._Myボタン現在状態 = en.ボタン_表示状態.選択

                        ' Sheet placement starts from the first sheet control's current Left,
                        ' which is mタブシート_Left after creation.
                        Dim tabX_Sheet_Left As Integer = mタブシートリスト(0).Left
                        'タブシート表示
                        For counter2 = 0 To mタブシートリスト.Count - 1
                            ' Sheet slots beyond this major's sheet count are hidden, so at most
                            ' twelve sheets can show.
                            If .タブシート_定義.Length <= counter2 Then
                                mタブシートリスト(counter2).Visible = False
                            Else
                                Dim tabシート定義 As cタブシート_定義 = .タブシート_定義(counter2)
                                With tabシート定義
                                    ' Binds the sheet definition to the slot control;
                                    ' Myタブシート_Click and Myタブボタン_Clicking match sender against this
                                    ' reference.
                                    .タブシート = mタブシートリスト(counter2)
                                    ' A hidden sheet does not advance tabX_Sheet_Left, so the
                                    ' visible sheets close up without gaps.
                                    If Not .Isタブ表示 Then
                                        .タブシート.Visible = False
                                    Else
                                        .タブシート.Visible = True
                                        With .タブシート
                                            ' Position before the width update, so each sheet sits
                                            ' at the running Left reached by the previous sheets.
                                            .Left = tabX_Sheet_Left
                                            If m認証.Is記録パッケージ版 Then
                                                ' Under the record package, the progress-record
                                                ' sheet advances the position by its current width
                                                ' on top of the normal step, leaving a gap after it.
                                                If tabシート定義.MinorNo = en.タブシート_番号.提供サービス計画書_経過記録 OrElse _
                                                   tabシート定義.MinorNo = en.タブシート_番号.居宅サービス計画書_介護経過 Then
                                                    tabX_Sheet_Left += .Width
                                                End If
                                            End If
                                            ' A disabled sheet stays visible and keeps its place;
                                            ' only the display flag removes it.
                                            .Enabled = tabシート定義.Isタブ有効
                                            ' Every sheet uses the owning major's sheet images.
                                            ' Selected shows the click image and disabled shows
                                            ' the normal image.
                                            ._Myイメージ_通常 = mタブボタン定義List(tmpDefArryCounter).タブシート_ブランク_Image_通常
                                            ._Myイメージ_フォーカス = mタブボタン定義List(tmpDefArryCounter).タブシート_ブランク_Image_フォーカス
                                            ._Myイメージ_クリック = mタブボタン定義List(tmpDefArryCounter).タブシート_ブランク_Image_クリック
                                            ._Myイメージ_選択 = ._Myイメージ_クリック
                                            ._Myイメージ_無効 = ._Myイメージ_通常
                                            ._My文字列 = tabシート定義.Text
                                            ' Adjacent sheets overlap by 4 pixels, e.g. with a
                                            ' 100-pixel image starting at 35, the next sheet
                                            ' starts at 131.
                                            tabX_Sheet_Left += (._Myイメージ_通常.Width - 4)
                                            ' The control width is set to the image width after
                                            ' the step above, so the step uses the image width and
                                            ' not the old control width.
                                            .Width = ._Myイメージ_通常.Width
                                            ._Myキャプション_微調整_x座標 = -4

                                            ' The current minor becomes a fixed selected button;
                                            ' the others are command buttons in the normal state.
                                            If ioMinorNo = tabシート定義.MinorNo Then
                                                ._Myボタンタイプ = en.ButtonType.選択固定_ボタン動作
                                                ._Myボタン現在状態 = en.ボタン_表示状態.選択
                                            Else
                                                ._Myボタンタイプ = en.ButtonType.コマンド_ボタン動作
                                                ._Myボタン現在状態 = en.ボタン_表示状態.通常
                                            End If
                                            .Refresh()
                                        End With
                                    End If
                                End With
                            End If
                        Next
                    Else
                        ' Buttons other than the current major are reset so a previous selection
                        ' does not remain highlighted.
                        .タブボタン._Myボタン現在状態 = en.ボタン_表示状態.通常
                    End If
                    .タブボタン.Refresh()
                End With
                ' Advanced only after a definition has been bound, which keeps the definition
                ' index in step with the skipped physical positions.
                tmpDefArryCounter += 1
            End If
        Next



    End Sub


    ''' <summary>
    ''' Creates every control once: clock, back, forward, the nine tab buttons, help and mode switch
    ''' inside the main form's tab panel, packed left to right, then the shared context menu and
    ''' twelve hidden sheet controls on the form itself. Event handlers are attached here, so a
    ''' second call would duplicate the controls and their handlers.
    ''' </summary>
    Private Sub createタブボタン_タブシート()
        Dim i As Integer
        Dim MyTabButtonPicture As MyPictureボタン
        Dim tab As MyPictureタブボタン
        Dim TemporaryTabButtonPicture As MyPictureボタン
        Dim 次Left As Integer
        Dim i2 As Integer
        Dim 次Top As Integer
        Dim frm As _fプログラム開始

        ' All controls are placed on the main frame form, either in its zBaseタブボタン panel or
        ' directly in its Controls.
        frm = Run.メインフレームForm
        '******************************************************************************************************************
        'イベント設定

        'TimerTickイベント
        If mIsタイマー設定_2回目以降 Then
        Else
            ' The tick handler is attached only on the first call, with the timer disabled at that
            ' point.
            frm.Timer1.Enabled = False
            AddHandler frm.Timer1.Tick, AddressOf Myタブボタン_時刻表示
            mIsタイマー設定_2回目以降 = True
        End If

        '******************************************************************************************************************
        '*** タブボタン作成

        '時刻表示
        MyTabButtonPicture = New MyPictureボタン()
        ' Each button is added to the panel before it is configured, so positions are relative to
        ' the panel.
        frm.zBaseタブボタン.Controls.Add(MyTabButtonPicture)
        With MyTabButtonPicture
            .Name = "MyImage時計ボタン"
            .Top = 0
            .Left = 0
            ' The clock button takes its size from its image; each next button is placed at the
            ' previous one's Left + Width.
            .Width = My.Resources.V5_現在時刻.Width
            .Height = My.Resources.V5_現在時刻.Height
            ._Myイメージ_通常 = My.Resources.V5_現在時刻
            ._Myイメージ_フォーカス = My.Resources.V5_現在時刻_MO
            ._Myイメージ_クリック = My.Resources.V5_現在時刻_クリック
            ._Myイメージ_選択 = My.Resources.V5_現在時刻
            ._Myイメージ_無効 = My.Resources.V5_現在時刻
            ._Myキャプション_無効色 = ._Myキャプション_通常色
            ' Marks this button for time display; the tick handler also sets it and writes the
            ' caption.
            ._MyIs時刻表示 = True
            ' The clock goes through the common Clicking check, so the current page can cancel the
            ' jump to the schedule.
            AddHandler ._MyClicking, AddressOf Myタブボタン_Clicking
            AddHandler ._MyClick, AddressOf Myタブボタン_時計Click
            TemporaryTabButtonPicture = MyTabButtonPicture
            mタブボタン_時計 = MyTabButtonPicture
        End With

        '戻る
        MyTabButtonPicture = New MyPictureボタン()
        frm.zBaseタブボタン.Controls.Add(MyTabButtonPicture)
        With MyTabButtonPicture
            .Name = "MyImage戻るボタン"
            .Top = 0
            ' Placed directly right of the clock.
            .Left = TemporaryTabButtonPicture.Left + TemporaryTabButtonPicture.Width
            .Width = My.Resources.V5_戻る.Width
            .Height = My.Resources.V5_戻る.Height
            ._Myイメージ_通常 = My.Resources.V5_戻る
            ._Myイメージ_フォーカス = My.Resources.V5_戻る_MO
            ._Myイメージ_クリック = My.Resources.V5_戻る_MO
            ._Myイメージ_選択 = My.Resources.V5_戻る
            ._Myイメージ_無効 = My.Resources.V5_戻る_無効
            AddHandler ._MyClicking, AddressOf Myタブボタン_Clicking
            AddHandler ._MyClick, AddressOf Myタブボタン_戻るClick
            ' History is empty at creation, so the back button starts disabled; pushes to the back
            ' stack enable it.
            .Enabled = False
            .Refresh()
            TemporaryTabButtonPicture = MyTabButtonPicture
            mタブボタン_戻る = MyTabButtonPicture
        End With

        '進む
        MyTabButtonPicture = New MyPictureボタン()
        frm.zBaseタブボタン.Controls.Add(MyTabButtonPicture)
        With MyTabButtonPicture
            .Name = "MyImage進むボタン"
            .Top = 0
            .Left = TemporaryTabButtonPicture.Left + TemporaryTabButtonPicture.Width
            ' Forward copies back's size instead of reading its own image.
            .Width = TemporaryTabButtonPicture.Width
            .Height = TemporaryTabButtonPicture.Height
            ._Myイメージ_通常 = My.Resources.V5_進む
            ._Myイメージ_フォーカス = My.Resources.V5_進む_MO
            ._Myイメージ_クリック = My.Resources.V5_進む_MO
            ._Myイメージ_選択 = My.Resources.V5_進む
            ._Myイメージ_無効 = My.Resources.V5_進む_無効
            AddHandler ._MyClicking, AddressOf Myタブボタン_Clicking
            AddHandler ._MyClick, AddressOf Myタブボタン_進むClick
            .Enabled = False
            .Refresh()
            TemporaryTabButtonPicture = MyTabButtonPicture
            mタブボタン_進む = MyTabButtonPicture
        End With

        'タブボタン
        For i = 0 To 8
            ' The tab buttons are MyPictureタブボタン, the type that raises _MyShowContextMenu for the
            ' right-click menu.
            MyTabButtonPicture = New MyPictureタブボタン()
            frm.zBaseタブボタン.Controls.Add(MyTabButtonPicture)
            tab = CType(MyTabButtonPicture, MyPictureタブボタン)

            ' Position 1 is remembered so mode changes can swap its images between assessment and
            ' helper assignment.
            If i = 1 Then
                mタブボタン_アセスメント = MyTabButtonPicture
            End If

            With tab
                .Top = 0
                .Left = TemporaryTabButtonPicture.Left + TemporaryTabButtonPicture.Width
                ' All nine tab buttons use the first image's size, so the image arrays are
                ' expected to share one size.
                .Width = My.Resources.V5_k1_利用者情報.Width
                .Height = My.Resources.V5_k1_利用者情報.Height
                ' Initial images come from the non-residential arrays by position; タブボタン_モード切替_再表示
                ' replaces them for residential mode.
                ._Myイメージ_通常 = wタブボタン_イメージ_通常(i)
                ._Myイメージ_フォーカス = wタブボタン_イメージ_フォーカス(i)
                ._Myイメージ_クリック = wタブボタン_イメージ_クリック(i)
                ._Myイメージ_選択 = wタブボタン_イメージ_選択(i)
                ._Myイメージ_無効 = wタブボタン_イメージ_無効(i)
                ._Myキャプション_微調整_x座標 = -2
                ._Myタブボタン_ライン色_透明度 = 130
                ' Tag holds the two-digit position ("00" to "08").
                .Tag = Format(i, "00")
                ' Right-click builds the menu from the sheets of the definition bound to this
                ' button.
                AddHandler ._MyShowContextMenu, AddressOf Myタブボタン_右Click_メニュー表示
                AddHandler ._MyClicking, AddressOf Myタブボタン_Clicking
                AddHandler ._MyClick, AddressOf Myタブボタン_Click
                .BringToFront()
            End With
            TemporaryTabButtonPicture = MyTabButtonPicture
            'リストに追加
            mタブボタン_利用者情報から維持管理まで.Add(CType(TemporaryTabButtonPicture, MyPictureタブボタン))


        Next

        'HELP
        MyTabButtonPicture = New MyPictureボタン()
        ' Help is placed right of the last tab button.
        frm.zBaseタブボタン.Controls.Add(MyTabButtonPicture)
        With MyTabButtonPicture
            .Name = "myImageHELPボタン"
            .Top = 0
            .Left = TemporaryTabButtonPicture.Left + TemporaryTabButtonPicture.Width
            .Width = My.Resources.V5_HELP.Width
            .Height = My.Resources.V5_HELP.Height
            ._Myイメージ_通常 = My.Resources.V5_HELP
            ._Myイメージ_フォーカス = My.Resources.V5_HELP_MO
            ._Myイメージ_クリック = My.Resources.V5_HELP_クリック
            ._Myイメージ_選択 = My.Resources.V5_HELP_クリック
            ._Myイメージ_無効 = My.Resources.V5_HELP
            AddHandler ._MyClicking, AddressOf Myタブボタン_Clicking
            ' Help shares the tab button click handler, which checks for it first.
            AddHandler ._MyClick, AddressOf Myタブボタン_Click
            .Refresh()
            TemporaryTabButtonPicture = MyTabButtonPicture
            mタブボタン_HELP = MyTabButtonPicture
        End With

        '業務モード切替ボタン
        MyTabButtonPicture = New MyPictureボタン()
        frm.zBaseタブボタン.Controls.Add(MyTabButtonPicture)
        With MyTabButtonPicture
            .Name = "myImageモード切替ボタン"
            .Top = 0
            .Left = TemporaryTabButtonPicture.Left + TemporaryTabButtonPicture.Width
            ' The mode button is sized from the 支援 image for every mode.
            .Width = My.Resources.V5_モード_支援.Width
            .Height = My.Resources.V5_モード_支援.Height
            ' The normal image shows the current mode; the hover and click images are shared
            ' across modes.
            If fc.Is居宅支援モード Then
                ._Myイメージ_通常 = My.Resources.V5_モード_支援
            ElseIf fc.Isサービス提供モード Then
                ._Myイメージ_通常 = My.Resources.V5_モード_提供
            ElseIf fc.Is居住モード Then
                ._Myイメージ_通常 = My.Resources.V5_モード_居住
            End If

            ._Myイメージ_フォーカス = My.Resources.V5_モード_MO
            ._Myイメージ_クリック = My.Resources.V5_モード_クリック
            ._Myイメージ_選択 = ._Myイメージ_通常
            ._Myイメージ_無効 = ._Myイメージ_通常
            ' The mode button has its own Clicking check, which validates licence and user rights
            ' before the common check.
            AddHandler ._MyClicking, AddressOf Myモード切替えボタン_Clicking
            AddHandler ._MyClick, AddressOf Myモード切替えボタン_Click
            .Refresh()
            TemporaryTabButtonPicture = MyTabButtonPicture
            mタブボタン_モード切替 = MyTabButtonPicture
        End With

        '******************************************************************************************************************
        '*** 右クリックメニュー作成
        m右クリックメニュー = New ContextMenuStrip
        ' Handles Click on the whole strip; the handler finds the chosen item by its Selected
        ' state.
        AddHandler m右クリックメニュー.Click, AddressOf Myタブボタン_右クリックメニュー_Click

        '******************************************************************************************************************
        '*** タブシート作成

        次Left = mタブシート_Left
        次Top = mタブシート_Top
        ' Twelve sheet slots; this is the upper limit on sheets one major can show.
        For i2 = 0 To 11
            MyTabButtonPicture = New MyPictureボタン()
            ' Sheets go on the form itself, below the tab panel, which is why タブシート表示 has to bring
            ' them to front after the page loads.
            frm.Controls.Add(MyTabButtonPicture)
            mタブシートリスト.Add(MyTabButtonPicture)

            With MyTabButtonPicture
                .Left = 次Left
                .Top = 次Top
                .Height = My.Resources.タブシートG_1_利用者情報_通常.Height
                .Width = My.Resources.タブシートG_1_利用者情報_通常.Width
                ' Placeholder images; the layout pass replaces them with the selected major's
                ' sheet images.
                ._Myイメージ_通常 = My.Resources.タブシートG_1_利用者情報_通常
                ._Myイメージ_フォーカス = My.Resources.タブシートG_1_利用者情報_通常
                ._Myイメージ_クリック = My.Resources.タブシートG_1_利用者情報_通常
                ._Myイメージ_選択 = My.Resources.タブシートG_1_利用者情報_通常
                ._Myイメージ_無効 = My.Resources.タブシートG_1_利用者情報_通常
                ._My文字列 = ""
                .BringToFront()
                .Refresh()
                ' Hidden until a layout assigns a sheet definition to the slot.
                .Visible = False
                AddHandler ._MyClicking, AddressOf Myタブシート_Clicking
                AddHandler ._MyClick, AddressOf Myタブシート_Click
                次Left += (.Width - 4)
                ' Each sheet is spaced by its width minus 4, the same overlap the layout pass
                ' uses.
                TemporaryTabButtonPicture = MyTabButtonPicture
            End With
        Next

        '******************************************************************************************************************
        '*** タブシート落ち着き

        'BringToFront
        frm.zBaseタブボタン.BringToFront()
        ' The panel is raised above the form's other controls and repainted once all buttons
        ' exist.
        frm.zBaseタブボタン.Refresh()

    End Sub


    'タブボタン定義値を取得
    Public Function Get_MinorNoからタブボタン定義_要素取得(ByVal minor As en.タブシート_番号) As cタブボタン_定義
        ' Returns the first definition whose sheets include a shown sheet with this minor number,
        ' or Nothing when the list has not been built or no shown sheet matches. A sheet hidden by
        ' permission therefore does not count.
        If mタブボタン定義List Is Nothing Then Return Nothing

        Dim m定義 As cタブボタン_定義
        For Each m定義 In mタブボタン定義List

            If m定義.タブシート_定義 Is Nothing Then
                Continue For
            End If

            Dim tabシート As cタブシート_定義
            For Each tabシート In m定義.タブシート_定義
                ' A minor can occur under more than one major (e.g. 日常業務_TOP in several modes);
                ' the first button in list order wins.
                If tabシート.MinorNo = minor And tabシート.Isタブ表示 = True Then Return m定義
            Next
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Passes the cancel flag to the current client page's category list check. Nothing changes
    ''' when no client page is loaded.
    ''' </summary>
    Private Sub 画面遷移_確認(ByRef isCancel As Boolean)
        '画面遷移可能チェック
        If Run.クライアントClass Is Nothing = False Then
            Run.クライアントClass.カテゴリ別共通リスト_Clicking(isCancel)
        End If
    End Sub


    '**********************************************

    Private Sub Myタブシート_Clicking(ByVal sender As Object, ByRef isCancel As Boolean)
        ' Sheets use the same pre-navigation check as the tab buttons; that check finds the sheet
        ' among the definitions and runs the lock and office checks.
        Myタブボタン_Clicking(sender, isCancel)
    End Sub

    ''' <summary>
    ''' Maps a clicked sheet back to its definition and dispatches to that minor. Sheets on screen
    ''' always belong to the current major, so only the definition matching Run.MajorNo is searched.
    ''' </summary>
    Private Sub Myタブシート_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim counter As Integer
        Dim pageNumber As Integer

        For counter = 0 To mタブボタン定義List.Length - 1

            ' Finds the definition of the major currently shown; its sheets are the ones bound to
            ' the controls.
            If mタブボタン定義List(counter).MajorNo = Run.MajorNo Then
                For Each タブシート定義 In mタブボタン定義List(counter).タブシート_定義

                    ' Matches by control reference, which the layout pass set on each visible
                    ' sheet definition.
                    If Not sender.Equals(タブシート定義.タブシート) Then Continue For
                    'タブシート選択状態にする
                    With タブシート定義.タブシート
                        ._Myボタンタイプ = en.ButtonType.選択固定_ボタン動作
                        ._Myボタン現在状態 = en.ボタン_表示状態.選択
                        .Refresh()
                    End With

                    ' The sheet's own page number is the default, e.g. 1 for 月間個人予定.
                    pageNumber = タブシート定義.PageNo
                    '新しいタブシートが予定表の場合
                    If タブシート定義.MinorNo = en.タブシート_番号.日常業務_TOP_予定表 Then
                        pageNumber = PropIni.画面_予定表_前回表示していたページ番号
                        ' The schedule sheet reopens the page stored in the ini file, except that
                        ' page 2 becomes 0 when the login id is "admin", compared without regard
                        ' to case.
                        If pageNumber = 2 Then If LCase("admin") = LCase(PropRes.LoginUserId) Then pageNumber = 0
                    End If

                    ' The last argument is False here, as in the other direct navigations; only
                    ' the history handlers pass True.
                    Run.DispatchPage(Run.MajorNo, タブシート定義.MinorNo, pageNumber, False)

                    Exit Sub
                Next
            End If
        Next

    End Sub

    '*****************************************

    Private Sub Myタブボタン_戻るClick(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Goes back one page: the page on top of the back stack becomes current and the page being
        ' left moves onto the forward stack. E.g. back = [A, B] with B on top and C current: C is
        ' pushed to forward, B is shown, back becomes [A].
        Dim prevPage As cRunPage

        '取得時点で、現在のものはもう消されている
        Dim goPage As cRunPage = m履歴ボタン_戻るリスト.Peek
        ' Peek rather than Pop, so that when the target screen is locked on another PC the method
        ' exits with both stacks unchanged.
        For counter = 0 To mタブボタン定義List.Length - 1

            If mタブボタン定義List(counter).MajorNo = goPage.MajorNo Then
                For Each タブシート定義 In mタブボタン定義List(counter).タブシート_定義
                    If goPage.MinorNo = タブシート定義.MinorNo Then
                        ' The lock check needs the sheet's display text for its message, hence the
                        ' lookup of the target's definition.
                        If is遷移予定の画面が他のPCでロックされているか(goPage.MinorNo, タブシート定義.Text) Then
                            Exit Sub
                        End If
                    End If
                Next
            End If
        Next


        ' The current page is captured from Run before dispatching, so it can be returned to with
        ' forward.
        prevPage = New cRunPage(Run.MajorNo, Run.MinorNo, Run.PageNo)

        m履歴ボタン_進むリスト.Push(prevPage)
        mタブボタン_進む.Enabled = True
        mタブボタン_進む.Refresh()

        ' Popped only after the lock check has passed and the current page is on the forward
        ' stack.
        prevPage = m履歴ボタン_戻るリスト.Pop

        ' Passes True, unlike the other navigation paths, which pass False.
        Run.DispatchPage(prevPage.MajorNo, prevPage.MinorNo, prevPage.PageNo, True)

        ' The button is disabled only when the back stack is now empty, so it can never be clicked
        ' with nothing to peek.
        If m履歴ボタン_戻るリスト.Count = 0 Then

            mタブボタン_戻る.Enabled = False
            mタブボタン_戻る.Refresh()

        End If
    End Sub

    ''' <summary>
    ''' Mirror of the back handler: the forward stack's top becomes current and the page being left
    ''' is pushed onto the back stack.
    ''' </summary>
    Private Sub Myタブボタン_進むClick(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim prevPage As cRunPage

        '取得時点で、現在のものはもう消されている
        Dim goPage As cRunPage = m履歴ボタン_進むリスト.Peek



        ' The same lock check as in the back handler, done before either stack is changed.
        For counter = 0 To mタブボタン定義List.Length - 1

            If mタブボタン定義List(counter).MajorNo = goPage.MajorNo Then
                For Each タブシート定義 In mタブボタン定義List(counter).タブシート_定義
                    If goPage.MinorNo = タブシート定義.MinorNo Then
                        If is遷移予定の画面が他のPCでロックされているか(goPage.MinorNo, タブシート定義.Text) Then
                            Exit Sub
                        End If
                    End If
                Next
            End If
        Next
        ' The page being left goes onto the back stack and the back button is enabled.
        prevPage = New cRunPage(Run.MajorNo, Run.MinorNo, Run.PageNo)
        m履歴ボタン_戻るリスト.Push(prevPage)
        mタブボタン_戻る.Enabled = True
        mタブボタン_戻る.Refresh()


        ' Popped only after the lock check has passed; the forward button is disabled once its
        ' stack is empty.
        prevPage = m履歴ボタン_進むリスト.Pop
        Run.DispatchPage(prevPage.MajorNo, prevPage.MinorNo, prevPage.PageNo, True)

        If m履歴ボタン_進むリスト.Count = 0 Then

            mタブボタン_進む.Enabled = False
            mタブボタン_進む.Refresh()

        End If
    End Sub

    ''' <summary>
    ''' Records a page in the back history from outside this module and clears the forward history,
    ''' as any new navigation does.
    ''' </summary>
    Public Sub Setタブボタン_戻る_ページ情報(ByVal i現ページ情報 As cRunPage)
        '"年月"関係の画面遷移の直接退避方式 （要するに無理やりね）
        m履歴ボタン_戻るリスト.Push(i現ページ情報)
        mタブボタン_戻る.Enabled = True
        mタブボタン_戻る.Refresh()
        ' A new entry invalidates the forward path, so the forward stack is emptied and its button
        ' disabled.
        m履歴ボタン_進むリスト.Clear()
        mタブボタン_進む.Enabled = False
        mタブボタン_進む.Refresh()
    End Sub

    ''' <summary>
    ''' Empties both histories and disables both buttons. Used on mode switch, since pages recorded
    ''' in one mode may not exist in another.
    ''' </summary>
    Private Sub resetタブボタン_戻る進む_ボタン()

        m履歴ボタン_戻るリスト.Clear()
        mタブボタン_戻る.Enabled = False
        mタブボタン_戻る.Refresh()

        m履歴ボタン_進むリスト.Clear()
        mタブボタン_進む.Enabled = False
        mタブボタン_進む.Refresh()

    End Sub

    ''' <summary>
    ''' Sets the day-work (or front-work) button images from fc._メール着信モード: the just-received images,
    ''' the received-after-day-work images, or the plain images. It runs from the timer on each tick
    ''' and from the layout pass whenever it binds a day-work button.
    ''' </summary>
    Public Sub Myタブボタン_メールアイコン表示()

        ' Nothing is done on the TOP screen, where no layout has bound definitions to controls.
        If Run.MajorNo = en.タブボタン_番号.TOP画面 Then
            Exit Sub
        End If

        Dim tabボタン As cタブボタン_定義

        If mタブボタン定義List Is Nothing Then
            Exit Sub
        End If

        ' Only the first 日常業務 or フロント業務 definition is updated (Exit For below); definitions
        ' without such a major, like the record package list, change nothing.
        For Each tabボタン In mタブボタン定義List
            With tabボタン
                If .MajorNo = en.タブボタン_番号.日常業務 OrElse _
                       .MajorNo = en.タブボタン_番号.フロント業務 Then

                    ' The just-received state uses its own normal image; the hover and selected
                    ' images are the same as in the after-day-work state.
                    If fc._メール着信モード = en.メール着信モード.メールあり_着信直後 Then
                        .タブボタン._Myイメージ_通常 = My.Resources.V5_k5_日常業務_通常_メール受信
                        .タブボタン._Myイメージ_フォーカス = My.Resources.V5_k5_日常業務_MO_メール
                        .タブボタン._Myイメージ_選択 = My.Resources.V5_k5_日常業務_選択_メール
                        .タブボタン.Refresh()
                    ElseIf fc._メール着信モード = en.メール着信モード.メールあり_日常業務後 Then
                        ' Reached once the user has opened day work: タブボタンのMajorNoによる遷移_Sub moves
                        ' any mail state to this one.
                        .タブボタン._Myイメージ_通常 = My.Resources.V5_k5_日常業務_通常_メール
                        .タブボタン._Myイメージ_フォーカス = My.Resources.V5_k5_日常業務_MO_メール
                        .タブボタン._Myイメージ_選択 = My.Resources.V5_k5_日常業務_選択_メール
                        .タブボタン.Refresh()
                    Else
                        ' With no mail the plain images return and the mail flag is cleared.
                        .タブボタン._Myイメージ_通常 = My.Resources.V5_k5_日常業務
                        .タブボタン._Myイメージ_フォーカス = My.Resources.V5_k5_日常業務_MO
                        .タブボタン._Myイメージ_選択 = My.Resources.V5_k5_日常業務_選択
                        .タブボタン._MyIsメールアイコン付き = False
                        .タブボタン.Refresh()
                    End If
                    Exit For
                End If
            End With
        Next

    End Sub

    ''' <summary>
    ''' Public flag read by the timer handler; while it is True the server-time refresh is skipped.
    ''' </summary>
    Public Property Isキャッシュ更新中() As Boolean
        Get
            Return mIsキャッシュ更新中
        End Get
        Set(ByVal values As Boolean)
            mIsキャッシュ更新中 = values
        End Set
    End Property
    ''' <summary>
    ''' Timer tick handler: rewrites the clock caption when the minute changes, refreshes the mail
    ''' icon, and, when the database is not locked, runs a requested cache update or refreshes the
    ''' stored time stamp. Attached once in createタブボタン_タブシート.
    ''' </summary>
    Public Sub Myタブボタン_時刻表示(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim myNow As String

        ' Formatted with the Japanese culture, e.g. "02月23日 14:05"; the string is compared with
        ' the current caption to avoid repainting on every tick.
        myNow = Now.ToString("MM月dd日 HH:mm", mJP_Culture)
        With mタブボタン_時計
            ' The caption, font and offset are updated and repainted only when the displayed
            ' minute changes.
            If ._My文字列 <> myNow Then
                ._MyIs時刻表示 = True
                ._My文字列 = myNow
                ._Myキャプション_フォント名 = "ＭＳ ゴシック"
                ._Myキャプション_フォントサイズ = 11
                '2月23日の時
                If (2 < InStr(myNow, "月")) Then
                    ._Myキャプション_微調整_x座標 = 0
                Else
                    ._Myキャプション_微調整_x座標 = -4
                End If
                .Refresh()
            End If
        End With
        ' The mail icon is refreshed on every tick, even when the clock text did not change.
        Myタブボタン_メールアイコン表示()
        ' Cache work and the time refresh are skipped while cAdo reports a lock.
        If cAdo.Isロック中 = False Then


            ' A forced-cache request set on the main form is handled once: the flag is cleared
            ' before the update runs and Isキャッシュ更新中 is True for its duration.
            If Run.メインフレームForm.Is強制キャッシュ Then
                Isキャッシュ更新中 = True
                Run.メインフレームForm.Is強制キャッシュ = False
                Debug.Print("自動キャッシュ更新呼び出し " & fc.d日付関係.当日 & " 保険者:" & mCashManager.IsCash更新あり_保険者情報.ToString)
                mCashManager.自動キャッシュ更新()
                Isキャッシュ更新中 = False
            End If

            ' The time stamp is not refreshed while a cache update is in progress.
            If Isキャッシュ更新中 = False Then
                ' The stored time is refreshed when it is still a null date or its hour-minute
                ' differs from now, which limits the refresh to about once per minute.
                If mAdo.isNullDate(mTime) OrElse fc.d日付関係.時間HM(mTime, False) <> fc.d日付関係.時間HM(fc.d日付関係.当日, False) Then
                    '日付を１分毎にとっておく（サーバーが不調なら１０分毎に程度に。空き時間システムからくるものが負荷をかけている事も考えられるため）
                    If PropIni.IsDebug_サーバーの時刻を参照しない Then
                        ' With the ini debug option the local clock is used and the server is not
                        ' queried.
                        mTime = fc.d日付関係.当日()
                    Else
                        ' Runs SELECT GetDate() on the cache read-only connection; the loop body
                        ' runs once per returned row.
                        For Each ado As cAdo In New SelectSQL("", "GetDate() As DateTime1", "", "", fc.__キャッシュ読込み専用_AdoObj)
                            mTime = ado.GetDate("DateTime1")
                            mTime = fc.d日付関係.当日()
                        Next
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' The clock button opens the day-work day schedule on page 0.
    ''' </summary>
    Private Sub Myタブボタン_時計Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim m As en.タブボタン_番号 = en.タブボタン_番号.日常業務
        Dim ms As en.タブシート_番号 = en.タブシート_番号.日常業務_デイスケジュール
        Run.DispatchPage(m, ms, 0, False)
    End Sub

    ''' <summary>
    ''' Shared pre-navigation check for the tab buttons, sheets, mode button and right-click menu;
    ''' setting isCancel stops the click. For a sender that is one of the current sheet controls it
    ''' also runs the office-data and screen-lock checks. The right-click menu passes a string as
    ''' sender, which matches no control, so only the first part applies there.
    ''' </summary>
    Public Sub Myタブボタン_Clicking(ByVal sender As Object, ByRef isCancel As Boolean)

        ' While a client call is in progress, any new navigation is refused.
        If Run.クライアントClassの多重呼出し禁止 Then
            isCancel = True
            Exit Sub
        End If
        If Run.クライアントClass Is Nothing = False Then
            ' The current page may veto the change, e.g. when it has unsaved input.
            Run.クライアントClass.画面遷移_直前確認(isCancel)
            If isCancel Then
                ' A vetoed tab button is reset from its pressed state to normal so it does not
                ' stay highlighted.
                If TypeOf (sender) Is MyPictureタブボタン Then
                    CType(sender, MyPictureタブボタン)._Myボタン現在状態 = en.ボタン_表示状態.通常
                    CType(sender, MyPictureタブボタン).Refresh()
                End If
            End If
        End If


        Dim i1 As Integer
        Dim i2 As Integer
        ' Locates the clicked sheet among all definitions; the Exit For below leaves the inner
        ' loop after the match.
        For i1 = 0 To mタブボタン定義List.Length - 1
            For i2 = 0 To mタブボタン定義List(i1).タブシート_定義.Length - 1
                If sender.Equals(mタブボタン定義List(i1).タブシート_定義(i2).タブシート) Then
                    '事業所・加算設定確認(事業所名と医療介護区分の登録がない場合、掛売りできない為)
                    If mRun_Welnolio.訪問看護医療_事業所情報_Check(mタブボタン定義List(i1).MajorNo, mタブボタン定義List(i1).タブシート_定義(i2).MinorNo) = False Then
                        ' When the office-data check for this major/minor fails, navigation is
                        ' cancelled.
                        isCancel = True
                        Exit Sub
                    End If

                    '画面遷移確認
                    If is遷移予定の画面が他のPCでロックされているか(mタブボタン定義List(i1).タブシート_定義(i2).MinorNo, mタブボタン定義List(i1).タブシート_定義(i2).Text) Then
                        ' Also cancels when the target screen is in use on another PC and Shift
                        ' was not held to override.
                        isCancel = True
                        Exit Sub
                    End If

                    Exit For
                End If
            Next i2
        Next i1
    End Sub


    ''' <summary>
    ''' Handles the help button and the nine tab buttons. Help opens either the database maintenance
    ''' dialog or the support page; a tab button navigates to its major, except the service-mode
    ''' アセスメント position, which launches helper assignment.
    ''' </summary>
    Private Sub Myタブボタン_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim buttonFlag As System.Windows.Forms.DialogResult
        Dim dlgLogin As dlg管理者モード_ログイン
        Dim dlgDB As dlgDBメンテナンス
        Dim i As Integer

        ' Help is checked first by reference, before the definitions are searched.
        If sender.Equals(mタブボタン_HELP) Then

            If Run.クライアントClass Is Nothing = False Then
                ' Help does not change the page, so the client that was asked to confirm in the
                ' Clicking step is told the change was cancelled.
                Run.クライアントClass.bc画面遷移がキャンセルされた()
            End If

            ' Four cases: debug without Shift goes straight to DB maintenance; debug with Shift or
            ' release without Shift opens the support page; release with Shift asks for the admin
            ' password and then opens DB maintenance.
            If fc._IsDebug AndAlso _
               My.Computer.Keyboard.ShiftKeyDown = False Then
            ElseIf fc._IsDebug OrElse Not My.Computer.Keyboard.ShiftKeyDown Then
                GoTo ホームページ表示
            End If

            ' Starts as OK so that debug mode reaches DB maintenance without the login dialog.
            buttonFlag = System.Windows.Forms.DialogResult.OK

            If fc._IsDebug Then

            Else

                ' Outside debug, DB maintenance is opened only after the admin login dialog
                ' returns OK.
                dlgLogin = New dlg管理者モード_ログイン
                With dlgLogin
                    .PasswordTextBox.Focus()
                    buttonFlag = .ShowDialog(Run.クライアントForm)
                End With
            End If

            If buttonFlag = System.Windows.Forms.DialogResult.OK Then
                ' Opened modeless with the current server and database names.
                dlgDB = New dlgDBメンテナンス
                With dlgDB
                    dlgDBメンテナンス.Is初回起動済み = True
                    .ログイン_コンピュータ名 = PropRes.SQL_ServerName
                    .ログイン_データベース名 = PropRes.SQL_DbName
                    .Show()
                End With
            End If
            Exit Sub

ホームページ表示:

            ' Opens the support page through the system helper and ends the handler.
            fc.aシステム関係.ブラウザをIE限定で開く("http://www.support-site.example/support/")
            Exit Sub
        End If


        '要素検索
        For i = 0 To mタブボタン定義List.Length - 1
            ' A Nothing sender matches the first definition, so calling this with Nothing
            ' navigates to the first tab.
            If sender Is Nothing OrElse _
               sender.Equals(mタブボタン定義List(i).タブボタン) Then

                ' In service mode this position is helper assignment: the button is reset to
                ' normal because no page opens, and the external program is launched unless the
                ' licence is the free edition.
                If fc.Isサービス提供モード AndAlso _
                   (mタブボタン定義List(i).MajorNo = en.タブボタン_番号.アセスメント) Then
                    '日常業務_提供はタブボタンではなく、ヘルパーアサイン
                    With mタブボタン定義List(i).タブボタン
                        ._Myボタンタイプ = en.ButtonType.選択固定_ボタン動作
                        ._Myボタン現在状態 = en.ボタン_表示状態.通常
                        .Refresh()
                    End With
                    ' The free edition only shows a message.
                    If m認証.Is居宅版Free版 Then
                        MsgBox("フリー版につきご利用できません。")
                    Else
                        ヘルパーアサインの起動()
                    End If
                Else
                    タブボタンのMajorNoによる遷移(mタブボタン定義List(i).MajorNo)
                End If

                Exit For
            End If
        Next
    End Sub

    '*********************************************************************
    'メジャーナンバーによって遷移する
    '*********************************************************************
    Public Sub タブボタンのMajorNoによる遷移(ByVal major As en.タブボタン_番号)
        ' Always starts with minor TOP; the Sub below replaces it with the button's first or list
        ' sheet.
        Dim minor As en.タブシート_番号 = en.タブシート_番号.TOP
        タブボタンのMajorNoによる遷移_Sub(major, minor)
    End Sub

    ''' <summary>
    ''' Navigates to a major's default sheet. An unknown major becomes 利用者情報, which every list built
    ''' here has at index 0. Entering day work also moves any mail state to "after day work", and
    ''' the ini list-view option sends the user to the list sheet. Both arguments are ByRef and end
    ''' up holding the resolved major and minor.
    ''' </summary>
    Private Sub タブボタンのMajorNoによる遷移_Sub(ByRef major As en.タブボタン_番号, ByRef minor As en.タブシート_番号)
        Dim PageNo As Integer
        Dim tabボタン As cタブボタン_定義
        Dim i As Integer
        Dim Isありバグ検査Found As Boolean

        ' Checks first that the major exists in the current mode's list, e.g. a 居住-only major
        ' requested after switching to 居宅支援.
        Isありバグ検査Found = False
        For Each tabボタン In mタブボタン定義List
            If major = tabボタン.MajorNo Then
                Isありバグ検査Found = True
                Exit For
            End If
        Next
        If Not Isありバグ検査Found Then
            ' Fallback major when the requested one is absent.
            major = en.タブボタン_番号.利用者情報
        End If
        PageNo = 0
        For i = 0 To mタブボタン定義List.Length - 1
            If mタブボタン定義List(i).MajorNo = major Then
                tabボタン = mタブボタン定義List(i)
                'タブシートを探して遷移する
                If tabボタン.MajorNo = en.タブボタン_番号.日常業務 OrElse tabボタン.MajorNo = en.タブボタン_番号.フロント業務 Then
                    ' Opening day work marks pending mail as seen, which switches the icon to the
                    ' after-day-work images on the next refresh.
                    If fc._メール着信モード <> en.メール着信モード.メールなし Then fc._メール着信モード = en.メール着信モード.メールあり_日常業務後
                End If
                ' Default target is the first sheet; any minor passed in is discarded.
                minor = tabボタン.タブシート_定義(0).MinorNo
                ' With the ini option, the first sheet flagged Is一覧タブ replaces the first sheet.
                If PropIni.Isタブボタンのデフォルト移動先は一覧表示 Then
                    For Each tb As cタブシート_定義 In tabボタン.タブシート_定義
                        If tb.Is一覧タブ Then
                            minor = tb.MinorNo
                            Exit For
                        End If
                    Next
                End If
                ' The button can be unbound when the layout has not run for this list; selection
                ' is shown only when a control exists.
                If tabボタン.タブボタン IsNot Nothing Then
                    'タブボタン選択
                    With tabボタン.タブボタン
                        ._Myボタンタイプ = en.ButtonType.選択固定_ボタン動作
                        ._Myボタン現在状態 = en.ボタン_表示状態.選択
                        .Refresh()
                    End With
                End If
                '予定表処方
                If minor = en.タブシート_番号.日常業務_TOP_予定表 Then
                    ' The schedule sheet reopens the ini-stored page, except that page 2 becomes 0
                    ' for the "admin" login id.
                    PageNo = PropIni.画面_予定表_前回表示していたページ番号
                    If PageNo = 2 Then If LCase("admin") = LCase(PropRes.LoginUserId) Then PageNo = 0
                End If
                ' The major passed on is the definition's own, i.e. the fallback when the
                ' requested major was missing.
                Run.DispatchPage(tabボタン.MajorNo, minor, PageNo, False)
                Exit For
            End If
        Next

    End Sub

    '-----------------------------------------
    Public Sub ヘルパーアサインの起動()
        ' Launches the helper-assignment program for the login user. Without the helper-assignment
        ' licence it only runs in the trial mode started from the trial button; otherwise a
        ' message is shown and nothing starts.
        Dim s As String

        ' The licence check is bypassed only by the trial-button mode.
        If Not m認証.Isヘルパーアサイン認証 Then
            If fc.Is体験版ボタン押下による体験版モード Then
            Else
                MsgBox("ヘルパーアサインはファーストケアのオプション製品です。" & vbCr & _
                   "ご利用いただくには、別途お申込みが必要です。" & vbCr & _
                   "体験される場合は、弊社営業部までご連絡ください。" & vbCr & _
                   "　　　　　　営業部：０００-０００-００００")
                '画面遷移は中止
                Exit Sub
            End If
        End If

        ' The command line passes the login user id to the helper program.
        s = "helper.exe -0 " & PropRes.LoginUserId & " -ha4649"

        ' The path is built relative to the running executable's folder, and the program starts
        ' with normal focus.
        fc.aシステム関係.プログラムの起動(fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成(s), False, AppWinStyle.NormalFocus)
    End Sub

    '-----------------------------------------
    Public Sub タブボタン_モード切替_再表示()

        ' Re-images the mode button and the nine tab buttons for the current mode after a switch.
        ' Positions use the residential arrays in 居住 mode and the standard arrays otherwise, and
        ' position 1 then shows assessment or helper-assignment images.
        Dim counter As Integer
        If Not mタブボタン_モード切替 Is Nothing Then
            With mタブボタン_モード切替
                If fc.Is居宅支援モード Then
                    ._Myイメージ_通常 = My.Resources.V5_モード_支援
                    ._Myイメージ_無効 = My.Resources.V5_モード_支援
                ElseIf fc.Isサービス提供モード Then
                    'switch_居宅支援_サービス提供の処理不整合があった場合
                    fc.Isサービス提供モード = True
                    ' Both the normal and disabled images show the mode, so the button reads the
                    ' same when disabled.
                    ._Myイメージ_通常 = My.Resources.V5_モード_提供
                    ._Myイメージ_無効 = My.Resources.V5_モード_提供
                ElseIf fc.Is居住モード Then
                    ._Myイメージ_通常 = My.Resources.V5_モード_居住
                    ._Myイメージ_無効 = My.Resources.V5_モード_居住
                End If
                .Refresh()
            End With
            ' Residential mode takes all five image sets from the 居住 arrays by position.
            If fc.Is居住モード Then
                With mタブボタン_利用者情報から維持管理まで
                    For counter = 0 To mタブボタン_利用者情報から維持管理まで.Count - 1
                        With .Item(counter)
                            ' Indexes the nine-entry arrays with the button position; adding
                            ' buttons would need longer arrays.
                            ._Myイメージ_通常 = wタブボタン_通常_居住(counter)
                            ._Myイメージ_フォーカス = wタブボタン_フォーカス_居住(counter)
                            ._Myイメージ_クリック = wタブボタン_クリック_居住(counter)
                            ._Myイメージ_選択 = wタブボタン_選択_居住(counter)
                            ._Myイメージ_無効 = wタブボタン_無効_居住(counter)
                        End With
                    Next
                End With
            Else
                With mタブボタン_利用者情報から維持管理まで
                    For counter = 0 To mタブボタン_利用者情報から維持管理まで.Count - 1
                        With .Item(counter)
                            ._Myイメージ_通常 = wタブボタン_イメージ_通常(counter)
                            ._Myイメージ_フォーカス = wタブボタン_イメージ_フォーカス(counter)
                            ._Myイメージ_クリック = wタブボタン_イメージ_クリック(counter)
                            ._Myイメージ_選択 = wタブボタン_イメージ_選択(counter)
                            ._Myイメージ_無効 = wタブボタン_イメージ_無効(counter)
                        End With
                    Next
                End With
                ' Position 1 is set again on its own because its meaning depends on the mode.
                If fc.Is居宅支援モード Then
                    ' In 居宅支援 mode the button gets the assessment images.
                    With mタブボタン_アセスメント
                        ._Myイメージ_通常 = My.Resources.V5_k2_アセスメント
                        ._Myイメージ_フォーカス = My.Resources.V5_k2_アセスメント_MO
                        ._Myイメージ_クリック = My.Resources.V5_k2_アセスメント_クリック
                        ._Myイメージ_選択 = My.Resources.V5_k2_アセスメント_選択
                        ._Myイメージ_無効 = My.Resources.V5_k2_アセスメント_無効

                        .Refresh()
                    End With

                ElseIf fc.Isサービス提供モード Then
                    ' In service mode position 1 gets the helper-assignment images.
                    With mタブボタン_アセスメント
                        ._Myイメージ_通常 = My.Resources.V5_k2_HA
                        ._Myイメージ_フォーカス = My.Resources.V5_k2_HA_MO
                        ._Myイメージ_クリック = My.Resources.V5_k2_HA_クリック
                        ._Myイメージ_選択 = My.Resources.V5_k2_HA_クリック
                        ._Myイメージ_無効 = My.Resources.V5_k2_HA_無効

                        .Refresh()
                    End With


                End If


            End If
        End If
    End Sub

    ''' <summary>
    ''' Blocks a mode switch the licence or user rights do not allow, then applies the common
    ''' navigation check. The message codes 3212/3211 are shown when the licence covers only the
    ''' current mode.
    ''' </summary>
    Private Sub Myモード切替えボタン_Clicking(ByVal sender As Object, ByRef isCancel As Boolean)

        If fc.Is居宅支援モード Then
            ' A licence limited to 居宅介護支援 cannot switch, unless the debug housing flag is set.
            If fc.Is居宅介護支援のみ AndAlso _
               Not PropIni.IsDebug_高齢者専用住宅版_認証済み Then
                PropMsg.Show("3212", MsgBoxStyle.OkOnly, "")
                isCancel = True
                Exit Sub
            End If
            ' Unless the debug housing flag and the user's residential right are both present, a
            ' non-admin user needs the right flag checked below to leave 居宅支援.
            If Not PropIni.IsDebug_高齢者専用住宅版_認証済み OrElse Not PropRes.IsUser居住モード Then
                If Not PropRes.IsUserAdmin AndAlso _
               Not PropRes.IsUserRunNot43 Then
                    MsgBox(PropRes.LoginUserName & "さん は、「サービス提供」の権限が無いので切り替えられません。")
                    isCancel = True
                    Exit Sub
                End If
            End If
        End If
        ' Mirror check for leaving service mode.
        If fc.Isサービス提供モード Then
            If fc.Isサービス提供のみ AndAlso _
           Not PropIni.IsDebug_高齢者専用住宅版_認証済み Then
                PropMsg.Show("3211", MsgBoxStyle.OkOnly, "")
                isCancel = True
                Exit Sub
            End If
            ' A non-admin user needs the other right flag checked below to move to 居宅支援.
            If Not PropIni.IsDebug_高齢者専用住宅版_認証済み OrElse Not PropRes.IsUser居住モード Then
                If Not PropRes.IsUserAdmin AndAlso _
                       Not PropRes.IsUserRun43 Then
                    MsgBox(PropRes.LoginUserName & "さん は、「居宅介護支援」の権限が無いので切り替えられません。")
                    isCancel = True
                    Exit Sub
                End If
            End If
        End If
        ' The common check runs last, so the current page can still veto the switch.
        Myタブボタン_Clicking(sender, isCancel)
    End Sub


    ''' <summary>
    ''' Switches the business mode through a dialog, then resets the history, adjusts page numbers
    ''' that do not exist in the new mode, renews the non-insurance service list and redisplays the
    ''' current major/minor/page. When the housing licence is absent and the mode is 居住, no dialog
    ''' is shown and only the standard steps after the If block run.
    ''' </summary>
    Private Sub Myモード切替えボタン_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        'ダイアローグメッセージと値の再構成
        If fc.Is高齢者住宅版_認証済み Then
            ' With the housing licence, a three-way dialog chooses the mode; Cancel tells the
            ' client that navigation was cancelled.
            Dim dlg As New dNew業務切替_支援提供住居
            If dlg.ShowDialog = Windows.Forms.DialogResult.Cancel Then

                If Run.クライアントClass Is Nothing = False Then
                    Run.クライアントClass.bc画面遷移がキャンセルされた()
                End If
                Exit Sub
            End If
            With CType(sender, MyPictureボタン)

                ' The dialog's choice is read from shared flags on the dialog class, not from the
                ' instance.
                If dNew業務切替_支援提供住居.Is選択_支援モードへ Then

                    fc.Is居宅支援モード = True
                ElseIf dNew業務切替_支援提供住居.Is選択_提供モードへ Then
                    ' In debug, a residential-use page under 利用管理 is remapped to the same sheet
                    ' under 実績管理, where service mode appends it, so the user stays on that screen.
                    If fc._IsDebug Then
                        If fc.Is居住モード AndAlso _
                           Run.MajorNo = en.タブボタン_番号.利用管理 Then
                            If Isタブシート_ログインユーザー_表示権限(en.タブシート_番号.利用管理_居住利用) Then
                                Run.MajorNo = en.タブボタン_番号.実績管理
                                Run.MinorNo = en.タブシート_番号.利用管理_居住利用
                            End If
                        End If
                    End If
                    fc.Isサービス提供モード = True
                ElseIf dNew業務切替_支援提供住居.Is選択_居住モードへ Then
                    ' The reverse mapping, from 実績管理 to 利用管理, when moving to residential mode.
                    If fc._IsDebug Then
                        If fc.Isサービス提供モード AndAlso _
                           Run.MajorNo = en.タブボタン_番号.実績管理 Then
                            If Isタブシート_ログインユーザー_表示権限(en.タブシート_番号.利用管理_居住利用) Then
                                Run.MajorNo = en.タブボタン_番号.利用管理
                                Run.MinorNo = en.タブシート_番号.利用管理_居住利用
                            End If
                        End If
                    End If
                    fc.Is居住モード = True
                End If
                'タブボタンだけの再設定
                タブボタン_モード切替_再表示()
            End With
        Else
            ' Without the housing licence only 居宅支援 and service mode switch between each other,
            ' through a one-way confirmation dialog for each direction.
            If fc.Is居宅支援モード OrElse fc.Isサービス提供モード Then
                ' Cancel is the default, so a mode other than these two takes the cancelled branch
                ' below.
                Dim res As DialogResult = Windows.Forms.DialogResult.Cancel
                If fc.Is居宅支援モード Then
                    Dim dlg As New d業務切替_支援提供
                    res = dlg.ShowDialog()
                ElseIf fc.Isサービス提供モード Then
                    Dim dlg As New d業務切替_提供支援
                    res = dlg.ShowDialog()
                End If

                If res = Windows.Forms.DialogResult.OK Then

                    ' OK flips the mode to the other one.
                    If fc.Is居宅支援モード Then
                        fc.Isサービス提供モード = True
                    Else
                        fc.Is居宅支援モード = True
                    End If
                    'タブボタンだけの再設定
                    タブボタン_モード切替_再表示()
                Else
                    '中止のダイアログを中止とする
                    If Run.クライアントClass Is Nothing = False Then
                        Run.クライアントClass.bc画面遷移がキャンセルされた()
                    End If
                    Exit Sub
                End If
            End If
        End If

        'アプリケーションアイコン変更
        Run.メインフレームForm.Icon = fc.iアイコン関係.Getアイコン()
        'モード切り替え時の標準処理

        'タブボタン
        resetタブボタン_戻る進む_ボタン()
        'タブ館制御
        If Not Run.利用者リストForm Is Nothing Then
            If Run.利用者リストForm.Visible Then
                m利用者リスト.利用者リストForm_モード変更による居住のみ制御(fc.Is居住モード)
                m利用者リスト.Show利用者リスト(True)
            End If
        End If
        'モード切り替える前がリスト参照している場合のエラー回避
        If fc.Is居宅支援モード OrElse fc.Isサービス提供モード Then
            ' The non-insurance list screen's page is reset to 0 when the mode was switched away
            ' from a list view.
            If Run.MinorNo = en.タブシート_番号.各種登録情報_保険外サービス Then Run.PageNo = 0
        End If

        If fc.Is居宅支援モード AndAlso Run.MinorNo = en.タブシート_番号.実績管理_推移グラフ Then
            ' Page 2 of the trend graph does not exist for the small-scale licence in 居宅支援 mode,
            ' so page 0 is used.
            If Run.PageNo = 2 Then
                If fc.Is小規模多機能版_認証済み Then
                    '小規模は、個人推移しかない
                    Run.PageNo = 0
                End If
            End If
        End If
        ' The list is renewed with "non-initialised" major/minor numbers and -1 before the
        ' redisplay, so the new mode's data is used.
        m保険外サービスリスト.Renew保険外サービスリスト(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, True)

        ' The current major/minor/page are dispatched again.
        Run.DispatchPage(Run.MajorNo, Run.MinorNo, Run.PageNo, False)

    End Sub

    ''' <summary>
    ''' Builds the right-click menu from the sheets of the clicked button: TOP sheets and hidden
    ''' sheets are left out and disabled sheets are shown greyed. Each item keeps the button's index
    ''' in the definition list as its Tag.
    ''' </summary>
    Private Sub Myタブボタン_右Click_メニュー表示(ByVal sender As Object, ByVal x As Integer, ByVal y As Integer)
        'Consoleへの出力
        Debug.Print("Myタブボタン_右Click")
        Dim counter As Integer
        Dim tabシート定義 As cタブシート_定義

        For counter = 0 To mタブボタン定義List.Length - 1
            If sender.Equals(mタブボタン定義List(counter).タブボタン) Then

                ' Buttons with no sheet array (Nothing) get no menu.
                If mタブボタン定義List(counter).タブシート_定義 Is Nothing Then
                    Exit For
                End If
                With m右クリックメニュー
                    '右クリックメニュー設定.
                    .Items.Clear()
                    For Each tabシート定義 In mタブボタン定義List(counter).タブシート_定義

                        ' Skipped by text, not minor number, so TOP sheets renamed under the
                        ' record package still appear.
                        If UCase(Trim(tabシート定義.Text)) = "TOP" Then Continue For

                        ' Hidden sheets are left out entirely; disabled ones remain but greyed.
                        If Not tabシート定義.Isタブ表示 Then Continue For

                        Dim tab明細 As New ToolStripMenuItem

                        With tab明細
                            ' The sheet text serves as both item name and caption; the click
                            ' handler finds the sheet again by this text.
                            .Enabled = tabシート定義.Isタブ有効
                            .Name = tabシート定義.Text
                            .Size = New System.Drawing.Size(196, 22)
                            .Text = .Name
                            ' Tag holds the definition index as a string, which the click handler
                            ' parses back.
                            .Tag = CStr(counter)

                        End With
                        .Items.Add(tab明細)

                    Next
                    ' Shown at the mouse position relative to the button.
                    .Show(mタブボタン定義List(counter).タブボタン, New Point(x, y))
                End With
            End If
        Next
    End Sub

    ''' <summary>
    ''' Navigates to the sheet chosen from the shared menu: the common check runs, then the
    ''' definition index is parsed from the item Tag, the sheet is found by text, the screen-lock
    ''' check runs, and the sheet's own page is dispatched.
    ''' </summary>
    Private Sub Myタブボタン_右クリックメニュー_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim tabシート As ToolStripItem
        Dim isCancel As Boolean
        Dim i1 As Integer
        Dim i2 As Integer

        ' Scans all items for the selected, enabled one, since the handler is attached to the
        ' whole strip.
        For Each tabシート In CType(sender, ContextMenuStrip).Items
            If tabシート.Selected And tabシート.Enabled Then
                ' Passes the item text as sender, so only the client veto part of the common check
                ' applies.
                Myタブボタン_Clicking(tabシート.Text, isCancel)
                If isCancel = False Then
                    ' The Tag indexes mタブボタン定義List, so it depends on the list not having been
                    ' rebuilt between opening and clicking the menu.
                    i1 = fc.ToInt(CStr(tabシート.Tag), False)
                    For i2 = 0 To mタブボタン定義List(i1).タブシート_定義.Length - 1
                        ' Matched by text, so with two identical texts under one button the first
                        ' one is opened.
                        If mタブボタン定義List(i1).タブシート_定義(i2).Text = tabシート.Text Then
                            '画面遷移確認
                            If is遷移予定の画面が他のPCでロックされているか(mタブボタン定義List(i1).タブシート_定義(i2).MinorNo, mタブボタン定義List(i1).タブシート_定義(i2).Text) Then
                                Exit Sub
                            End If
                            ' Uses the sheet's own PageNo, e.g. 1 for 月間個人予定.
                            Run.DispatchPage(mタブボタン定義List(i1).MajorNo, _
                                             mタブボタン定義List(i1).タブシート_定義(i2).MinorNo, _
                                             mタブボタン定義List(i1).タブシート_定義(i2).PageNo, _
                                             False)
                            Exit Sub
                        End If
                    Next
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Delegates to Run; the layout pass stores the result in each definition.
    ''' </summary>
    Public Function Get背景色と枠色(ByVal major As en.タブボタン_番号) As Color
        Return Run.Get背景色と枠色(major)
    End Function

    ''' <summary>
    ''' Returns the 背景_Image of the first definition with this major, or Nothing when the list is
    ''' not built yet or the major is absent.
    ''' </summary>
    Public Function Get枠のみ背景Image(ByVal major As en.タブボタン_番号) As Image
        Dim i As Integer
        Dim tabボタン As cタブボタン_定義

        If mタブボタン定義List Is Nothing Then
            Return Nothing
        End If

        For i = 0 To mタブボタン定義List.Length - 1
            tabボタン = mタブボタン定義List(i)
            If tabボタン.MajorNo = major Then Return tabボタン.背景_Image
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Returns the TOP screen background of the first definition with this major, or Nothing when
    ''' the major is absent.
    ''' </summary>
    Public Function GetTOP画面背景Image(ByVal major As en.タブボタン_番号) As Image
        Dim i As Integer
        Dim tabボタン As cタブボタン_定義

        For i = 0 To mタブボタン定義List.Length - 1
            tabボタン = mタブボタン定義List(i)
            If tabボタン.MajorNo = major Then Return tabボタン.TOP画面_Image_背景
        Next

        Return Nothing

    End Function

    ''' <summary>
    ''' Searches every button's sheets and returns the description image of the first sheet with
    ''' this minor. Only TOP-type sheets were given an image, so other minors return Nothing.
    ''' </summary>
    Public Function Get機能説明Image(ByVal minor As en.タブシート_番号) As Image
        Dim counter1 As Integer
        Dim tabボタン As cタブボタン_定義
        Dim tabXXX As cタブシート_定義

        For counter1 = 0 To mタブボタン定義List.Length - 1
            tabボタン = mタブボタン定義List(counter1)
            If tabボタン.タブシート_定義 IsNot Nothing Then
                For Each tabXXX In tabボタン.タブシート_定義
                    If tabXXX.MinorNo = minor Then
                        Return tabXXX.TOP画面_Image_機能説明
                    End If
                Next
            End If
        Next
        Return Nothing
    End Function
#End Region '■ タブボタン・タブシート 作成 -----------------------------

#Region "ログインユーザーによる使用制限 ------------------------------------------------"

    ''' <summary>
    ''' True when the login code (overwritten with the login id) is "admin", compared without regard
    ''' to case, or when the record carries the admin right.
    ''' </summary>
    Public Function IsAdmin権限() As Boolean
        With ud
            ' Reads ud, so it reflects the user loaded in the last tab rebuild.
            If "admin" = LCase(.SyokuinCode) OrElse _
               .Is権限_Admin Then Return True
        End With
        Return False

    End Function

    'タブボタンの表示権限
    Public Function Isタブボタン_ログインユーザー_表示権限(ByVal major As en.タブボタン_番号) As Boolean
        ' No major is hidden: every bound button is shown, and disabling is left to the
        ' enabled-permission function.
        Return True
    End Function

    'タブボタンにおける、ログインユーザーの使用権限です
    Public Function Isタブボタン_ログインユーザー_有効権限(ByVal major As en.タブボタン_番号) As Boolean
        ' Admins may use every major; otherwise each case returns its own rule.
        If IsAdmin権限() Then Return True
        With ud
            Select Case major
                Case en.タブボタン_番号.利用者情報
                    If fc.Is居住モード Then
                        Return PropRes.IsUserTab居住者
                    Else
                        Return True
                    End If

                Case en.タブボタン_番号.アセスメント
                    Return True
                Case en.タブボタン_番号.居宅サービス計画
                    Return True

                Case en.タブボタン_番号.予定管理
                    Return True

                Case en.タブボタン_番号.日常業務
                    Return True

                Case en.タブボタン_番号.実績管理
                    Return True

                Case en.タブボタン_番号.請求
                    Return .Is権限_請求

                Case en.タブボタン_番号.各種登録情報
                    Return True

                Case en.タブボタン_番号.維持管理
                    Return True


                Case en.タブボタン_番号.入居状況管理
                    Return .Is権限_入居状況管理

                Case en.タブボタン_番号.健康管理
                    Return .Is権限_健康管理

                Case en.タブボタン_番号.フロント業務
                    Return True

                Case en.タブボタン_番号.利用管理
                    Return .Is権限_利用管理
            End Select

            ' A major not listed above, e.g. TOP画面, is disabled for non-admins.
            Return False
        End With
    End Function

    '********************特殊対応

    Private Function isDebug_日常業務_予定表追加(ByVal i日常業務_タブシートリスト() As cタブシート_定義) As cタブシート_定義()
        ' Works on a copy and returns a new array, so the input array is not changed. Without the
        ' ini flag the copy is returned as is.
        Dim ot As New List(Of cタブシート_定義)(i日常業務_タブシートリスト)
        ' With the flag, e.g. the five 居宅支援 day-work sheets become six: the schedule TOP at index
        ' 0, a 連絡メール sheet holding the former TOP minor at index 1, then the rest.
        If PropIni.IsDebug_日常業務_TOP画面は予定表 Then

            ' The original TOP is removed and replaced by the schedule TOP, which keeps the "TOP"
            ' text.
            ot.RemoveAt(0)
            ot.Insert(0, New cタブシート_定義(MinorNo:=en.タブシート_番号.日常業務_TOP_予定表, Text:="TOP", Is一覧タブ:=False, PageNo:=0, TOP画面_Image_機能説明:=Nothing))
            If fc.Is居住モード Then
                ' In residential mode the inserted sheet carries フロント業務_TOP, the minor removed
                ' from index 0, so that screen stays reachable.
                ot.Insert(1, New cタブシート_定義(MinorNo:=en.タブシート_番号.フロント業務_TOP, Text:="連絡メール", Is一覧タブ:=False, PageNo:=0, TOP画面_Image_機能説明:=My.Resources.BK_居住_J5_日常業務_機能説明))
            ElseIf fc.Is居宅支援モード Then
                ot.Insert(1, New cタブシート_定義(MinorNo:=en.タブシート_番号.日常業務_TOP, Text:="連絡メール", Is一覧タブ:=False, PageNo:=0, TOP画面_Image_機能説明:=My.Resources.BK_居宅_S5_日常業務_機能説明))
            ElseIf fc.Isサービス提供モード Then
                ot.Insert(1, New cタブシート_定義(MinorNo:=en.タブシート_番号.日常業務_TOP, Text:="連絡メール", Is一覧タブ:=False, PageNo:=0, TOP画面_Image_機能説明:=My.Resources.BK_居宅_T5_日常業務_機能説明))
            End If

        End If
        Return ot.ToArray
    End Function

    ''' <summary>サポートするタブシートかを、判断する</summary>
    ''' <param name="minor">タブシートID</param>
    ''' <returns>サポートできるタブシートならばTrueを戻す</returns>
    ''' <remarks></remarks>
    Public Function Isタブシート_ログインユーザー_有効権限(ByVal minor As en.タブシート_番号) As Boolean
        ' Starts as allowed. Each case either lowers it or returns early; an early Return skips
        ' the admin override, the record package rule and both hooks, so those results hold even
        ' for admins.
        Dim minus As Boolean
        minus = True
        With ud

            Select Case minor
                ' The user information sheets depend on the user's residential right only in 居住
                ' mode.
                Case en.タブシート_番号.利用者情報_TOP, _
                    en.タブシート_番号.利用者情報_基本, _
                    en.タブシート_番号.利用者情報_被保, _
                    en.タブシート_番号.利用者情報_公費, _
                    en.タブシート_番号.利用者情報_負担額, _
                    en.タブシート_番号.利用者情報_認定調査, _
                    en.タブシート_番号.利用者情報_注意事項, _
                    en.タブシート_番号.利用者情報_一覧
                    If fc.Is居住モード Then
                        minus = PropRes.IsUserTab居住者
                    Else
                        minus = True
                    End If

                ' The comprehensive-support billing output exists only in 居宅支援 mode and also needs
                ' the benefit-management billing right.
                Case en.タブシート_番号.請求_包括支援_データ出力
                    If Not fc.Is居宅支援モード Then Return False
                    Return PropRes.IsUser権限_請求_給付管理あり
                Case en.タブシート_番号.請求_利用者請求, en.タブシート_番号.請求_売掛入金管理
                    ' User billing and receivables are closed in 居宅支援 mode outside debug, and
                    ' otherwise need the service billing right.
                    If fc.Is居宅支援モード AndAlso Not fc._IsDebug Then Return False
                    Return PropRes.IsUser権限_請求_サービス提供あり
                Case en.タブシート_番号.請求_医療保険請求
                    ' Medical insurance billing is closed in 居宅支援 and 居住 mode; in service mode it
                    ' falls through with the default.
                    If fc.Is居宅支援モード Or fc.Is居住モード Then Return False

                Case en.タブシート_番号.入居状況管理_TOP, _
                en.タブシート_番号.入居状況管理_問合せ管理, _
                en.タブシート_番号.入居状況管理_空部屋管理, _
                en.タブシート_番号.入居状況管理_部屋情報表示

                    minus = PropRes.IsUserTab入居状況管理

                Case en.タブシート_番号.健康管理_TOP, _
                        en.タブシート_番号.健康管理_食事_水分摂取, _
                        en.タブシート_番号.健康管理_バイタル, _
                        en.タブシート_番号.健康管理_排泄管理, _
                        en.タブシート_番号.健康管理_経過記録

                    minus = PropRes.IsUserTab健康管理
                Case en.タブシート_番号.利用管理_TOP, _
                     en.タブシート_番号.利用管理_居住利用
                    ' 利用管理 sheets depend on the user's right only in 居住 mode; in service mode the
                    ' appended residential-use sheet keeps the default.
                    If fc.Is居住モード Then
                        minus = PropRes.IsUserTab利用管理
                    End If
                ' The trend graph is disabled only when the user has none of the three graph
                ' rights.
                Case en.タブシート_番号.実績管理_推移グラフ
                    If Not PropRes.IsUser推移グラフ_利用者別 AndAlso _
                        Not PropRes.IsUser推移グラフ_事業者別 AndAlso _
                        Not PropRes.IsUser推移グラフ_自社実績推移 Then minus = False

                Case en.タブシート_番号.実績管理_加算と表示
                    '新しくタブの禁止
                    If PropIni.IsDebug_提供_加減算設定画面を保留 Then
                        ' Under the ini flag that holds back this screen, it is closed in service
                        ' mode for everyone, including admins, because of the early Return.
                        If fc.Isサービス提供モード Then Return False
                    End If

                    minus = PropRes.IsUser権限_加減算設定

                Case en.タブシート_番号.各種登録情報_職員

                    minus = PropRes.IsUserSyokuin
                Case en.タブシート_番号.維持管理_ユーザログイン

                    ' Login user settings are disabled for non-admins; the admin override below
                    ' re-enables them.
                    minus = False
            End Select
        End With


        ' Admins get every sheet that reached this point, whatever the case set above.
        If IsAdmin権限() Then minus = True

        If m認証.Is記録パッケージ版 Then
            ' Under the record package the login settings sheet is disabled even for admins, since
            ' this runs after the override.
            If minor = en.タブシート_番号.維持管理_ユーザログイン Then minus = False
        End If
        ' The value is passed to the two module hooks before being returned.
        mBrivaria_タブ有効権限設定.Brivaria_タブ有効権限設定(minor, minus)
        mWelnolio_タブ有効権限設定.Welnolio_タブ有効権限設定(minor, minus)

        Return minus


    End Function


    ''' <summary>
    ''' Decides whether a sheet appears at all. Three sheets have licence or ini rules with early
    ''' returns; all others start and stay shown, and the result goes through the two module hooks.
    ''' </summary>
    Public Function Isタブシート_ログインユーザー_表示権限(ByVal minor As en.タブシート_番号) As Boolean

        Dim Plus As Boolean
        ' Nothing in the Select lowers this value; only the early Returns can hide a sheet.
        Plus = True
        With ud
            Select Case minor
                Case en.タブシート_番号.実績管理_加算と表示
                    '居宅支援で施設は不要
                    If fc.Is居宅支援モード Then
                        ' With the small-scale licence in 居宅支援 mode, the 加算と表示 sheet is hidden.
                        If fc.Is小規模多機能版_認証済み Then Return False
                    End If

                Case en.タブシート_番号.請求_包括支援_データ出力
                    If fc.Is小規模多機能版_認証済み Then Return False

                Case en.タブシート_番号.請求_売掛入金管理
                    ' The receivables sheet is shown only when the ini account-transfer flag is
                    ' set, and this Return bypasses the hooks.
                    Return PropIni.IsDebug_口座振替

            End Select
        End With

        'AdminはOK
        If IsAdmin権限() Then Plus = True

        ' Sheets that did not return early are passed to both display hooks.
        mBrivaria_タブ表示権限設定.Brivaria_タブ表示権限設定(minor, Plus)
        mWelnolio_タブ表示権限設定.Welnolio_タブ表示権限設定(minor, Plus)

        Return Plus

    End Function

#End Region 'ログインユーザーによる使用制限 ----------------------------------------

    'タブシート内のタブボタン（ごめんなさい）ページ切り替えボタン

    Public Sub My日常業務_タブページ切替えボタン_Clicking(ByVal sender As Object, ByRef isCancel As Boolean)

    End Sub
    ''' <summary>
    ''' Flips the day-service sheet mode flag and rebuilds the tabs for the current page.
    ''' Run.MajorNo and Run.MinorNo are passed ByRef, so they receive the resolved values.
    ''' </summary>
    Public Sub My日常業務_タブページ切替えボタン_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Is日常業務_通所介護専用タブシート_モード = Not Is日常業務_通所介護専用タブシート_モード

        タブシート表示(Run.MajorNo, Run.MinorNo)
    End Sub

    ''' <summary>
    ''' True only for the day-work major when the login user's cached staff record includes
    ''' day-service work; it selects the ten-sheet day-work layout in service mode.
    ''' </summary>
    Private Function is日常業務_通所介護用タブ_表示可能(ByVal iMajorNo As en.タブボタン_番号) As Boolean
        If iMajorNo <> en.タブボタン_番号.日常業務 Then
            Return False
        End If

        '日常業務_ログインした職員は通所介護のユーザー？
        With mCashManager.Get職員情報(PropRes.LoginUserId)
            ' Reads a fresh copy of the staff record from the cache instead of ud.
            If .Is通所系サービスを含むログインユーザ = True Then
                Return True
            Else
                Return False
            End If
        End With

    End Function

    ''' <summary>
    ''' Asks MyLockScreen whether the target minor may be opened. If so it returns False; if not, it
    ''' shows the other PC's name and returns True, unless Shift is held when the message box
    ''' closes, which allows the navigation anyway.
    ''' </summary>
    Private Function is遷移予定の画面が他のPCでロックされているか(ByVal iMinorNo As en.タブシート_番号, ByVal iタブシート名 As String) As Boolean
        Dim ret As Boolean = False
        Dim 他のパソコン名 As String = ""
        ' Is画面遷移可能 also fills 他のパソコン名, which the message shows.
        If MyLockScreen.Is画面遷移可能(iMinorNo, 他のパソコン名) Then Return False
        MsgBox("「" & iタブシート名 & "」は同時に複数のパソコンで使用できません。" & vbCr & vbCr & _
               "現在、パソコン名【" & 他のパソコン名 & "】で使用中です。", vbExclamation Or vbOKOnly)
        ' Shift is read after the message box closes, so holding Shift while dismissing it lets
        ' the screen open.
        If My.Computer.Keyboard.ShiftKeyDown Then Return False
        ret = True
        Return ret
    End Function

End Module
