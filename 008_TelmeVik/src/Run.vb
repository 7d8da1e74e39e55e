''' <summary>
''' Runs the main window's page switching and keeps track of which screen is current. The main frame
''' form is the MDI parent, and each page is a c画面_基本 object whose form is opened inside it. Start
''' shows the TOP screen. DispatchPage then closes the current screen, reloads the settings files,
''' updates MajorNo/MinorNo/PageNo, builds the new screen through Dispatchクライアント, and picks which
''' shared list window (users, staff, offices and so on) is shown beside it. Balloon dialogs park
''' the current screen in SaveクライアントClass and SaveクライアントForm, and their Closed methods swap it back.
''' Much of this shared state, such as mIsRiyosyaVisible and the flag that blocks a second
''' DispatchPage call, is read by several of these methods, so the order of calls matters.
''' </summary>
Module Run

#Region " 最初に起動するFormを保持するプロパティ 初期化するメソッドは規定しない "
  ''' <summary>
  ''' The main frame form. It has to be assigned before Start, Top画面 or InitWindow runs, because all
  ''' three use its members directly.
  ''' </summary>
  Public メインフレームForm As _fプログラム開始
#End Region

#Region " クライアントForm系プロパティ "
  ''' <summary>
  ''' Picture box laid over the client area so the old screen's redraw is hidden while pages change.
  ''' InitWindow creates it, so InitWindow must have run before DispatchPage reaches the line that
  ''' sets its image.
  ''' </summary>
  Private mPic背景_目隠し用 As System.Windows.Forms.PictureBox

  Public 利用者リストForm As f利用者リスト
  Public 職員リストForm As f職員リスト

  Public 保険者リストForm As f保険者リスト
  Public 保険外サービスリストForm As f保険外サービスリスト
  Public 事業所リストForm As f事業所リスト

  Public 用具貸与リストForm As f用具貸与リスト

  ' いずれかがOpenした場合にチェックする。ShowXXリスト()内で実装
  Public Is利用者リスト座標初期化済み As Boolean = False
  Public Is職員リスト座標初期化済み As Boolean = False
  Public Is保険者リスト座標初期化済み As Boolean = False
  Public Is保険外サービスリスト座標初期化済み As Boolean = False
  Public Is事業所リスト座標初期化済み As Boolean = False
  Public Is用具貸与リスト座標初期化済み As Boolean = False

  ''' <summary>
  ''' Kept in step with XXリストForm_Show_リスト: entry i of one list goes with entry i of the other,
  ''' because show共通一覧リスト_Sub pairs them by index. Any form added here needs its show delegate added
  ''' at the same position.
  ''' </summary>
  Public XXリストForm_リスト As New List(Of Form)
  Public XXリストForm_Show_リスト As New List(Of ShowXXリスト)
  ''' <summary>
  ''' DispatchPage sets this to False before it builds a new screen.
  ''' </summary>
  Public クライアントFormLoadCompeted As Boolean = False
#End Region

#Region " アドオン "
  Public Isクローズボタン押下 As Boolean
  Public Is利用者リスト_メインフレームと連動 As Boolean
  Public 利用者リスト_表示座標 As System.Drawing.Point

  ''' <summary>
  ''' Maps a main tab to its background colour, and several tabs share one colour. A tab not listed
  ''' here, such as TOP画面, gets the default Color value, which is Color.Empty.
  ''' </summary>
  Public Function Get背景色と枠色(ByVal major As en.タブボタン_番号) As System.Drawing.Color
    Dim 背景色 As System.Drawing.Color
    Select Case major
      Case en.タブボタン_番号.利用者情報
        背景色 = Color.FromArgb(157, 198, 163)
      Case en.タブボタン_番号.アセスメント, en.タブボタン_番号.入居状況管理
        背景色 = Color.FromArgb(186, 224, 138)
      Case en.タブボタン_番号.居宅サービス計画
        背景色 = Color.FromArgb(144, 200, 218)
      Case en.タブボタン_番号.予定管理, en.タブボタン_番号.健康管理
        背景色 = Color.FromArgb(211, 197, 232)
      Case en.タブボタン_番号.日常業務, en.タブボタン_番号.フロント業務
        背景色 = Color.FromArgb(244, 208, 148)
      Case en.タブボタン_番号.実績管理, en.タブボタン_番号.利用管理
        背景色 = Color.FromArgb(242, 234, 169)
      Case en.タブボタン_番号.請求
        背景色 = Color.FromArgb(112, 112, 180)
      Case en.タブボタン_番号.各種登録情報
        背景色 = Color.FromArgb(219, 183, 183)
      Case en.タブボタン_番号.維持管理
        背景色 = Color.FromArgb(178, 178, 178)
    End Select
    Return 背景色
  End Function

  '実行直後にTopに移り、操作できない状態に
  Public Sub Top画面()

    クライアントClass = New cTOP画面

    With クライアントForm
      .Icon = fc.iアイコン関係.Getアイコン()
      .Show()
    End With

    メインフレームForm.Visible = False
    メインフレームForm.Width = 1
    メインフレームForm.Height = 1

  End Sub

  ''' <summary>
  ''' Startup order: set the user-list flag, attach the frame's handlers, draw the TOP tab sheet,
  ''' record TOP as the current page, then show the TOP screen. InitWindow is left until
  ''' DispatchPage first moves away from TOP.
  ''' </summary>
  Public Sub Start()

    mIsRiyosyaVisible = True ' ★★★ 必須、DispatchPageの前にTrue、ただしShow利用者リストで、後にFalseになるケースあり

    ' フレームフォームのイベントハンドル定義 // <-- InitWindowで定義するとTOP表示時にSizeChangedが行われてしまう
    AddHandlerSub_メインフレームForm関連()

    ' Draws the TOP sheet before MajorNo and MinorNo are set to TOP, so the drawn tabs and the
    ' recorded state agree once this method returns.
    RunNew_タブボタン_タブシート.タブシート表示(en.タブボタン_番号.TOP画面, en.タブシート_番号.TOP)

    MajorNo = en.タブボタン_番号.TOP画面
    MinorNo = en.タブシート_番号.TOP
    RunTOP画面.Top画面_Show()

  End Sub
#End Region

#Region " 現在 or 前のクライアント "
  Public クライアントForm As Form
  Public SaveクライアントForm As Form
  '上記Formのサイズに等しく、AutoSizeで変化する。
  Public クライアントForm_初期Width As Int32
  Public クライアントForm_初期Height As Int32

  ''' <summary>
  ''' The screen object that is active now. A balloon replaces it for as long as it is open, and
  ''' SaveクライアントClass holds the parent screen during that time.
  ''' </summary>
  Public クライアントClass As c画面_基本
  ' 一覧表示でのスケジュール選択で必要
  Public SaveクライアントClass As c画面_基本
  ''' <summary> サービス種類吹き出しの新規スケジュールデータ。in or out </summary>
  Public サービス種類吹き出し_スケジュールデータ As c請求_基本
  Public サービス種類吹き出し_計画書_スケジュール As List(Of c週間DB_計画書)
  Public サービス種類吹き出し_戻り値 As en.吹き出し_戻り値
  Public サービス種類吹き出し_短期系_期間重複スケジュールの削除 As Boolean
  Public サービス種類吹き出し_短期系_期間重複スケジュールの初日と最終日オプション As Boolean

  Public 吹き出し_転室元_スケジュール As cデータ_予約情報
  ''' <summary> 予約のスケジュールデータを吹き出し_予約_スケジュールに </summary>
  Public 吹き出し_予約_スケジュール As cデータ_予約情報

  ' リストからのモーダル吹き出し
  Public 利用者一覧リスト付き_ダイアログ_戻り値 As en.吹き出し_戻り値
  ' XXリストからのモーダル吹き出しの補足情報
  Public 利用者一覧リスト付き_ダイアログ_補足情報 As String = ""

  Public 日常業務吹き出し_データ As cデータ_日常業務_報告と連絡

  Public 吹き出し表示直前の_スケジュールデータ_日割タイプ As Boolean
  Public 吹き出し表示直前の_スケジュールデータ_日割開始日 As Integer
  Public 吹き出し表示直前の_スケジュールデータ_日割終了日 As Integer

  ''' <summary>吹き出し表示直前の状況。新規スケジュール登録中だった場合True</summary>
  Public 吹き出し表示直前の_スケジュールは新規吹き出し As Boolean
#End Region

  ''' <summary>
  ''' 変数mIsRiyosyaVisibleによる書き込み_DispatchPageの前にTrue、ただしShow利用者リストで、後にFalseになるケースあり
  ''' リスト非表示を管理 = 画面_基本.スケジュール一覧_Load、Show利用者リスト、Show利用者一覧リスト付き_ダイアログ にて
  ''' </summary>
  Private mIsRiyosyaVisible As Boolean


#Region " 各Sheetに対して必要な初期化と表示を行う "

  '変数mキャッシュスケジュール_初回のみによるread
  Public Sub Initキャッシュ_スケジュール情報空読み()
    ' One-shot guard. The first call clears the flag and builds a schedule-screen object, which is
    ' then dropped, so it is used only for what its constructor does; every later call returns at
    ' once.
    If mIsキャッシュスケジュール_初回のみ = False Then Return
    mIsキャッシュスケジュール_初回のみ = False
    Dim c As New c予定管理_スケジュール画面
  End Sub
  Private mIsキャッシュスケジュール_初回のみ As Boolean = True


  ''' <summary>
  ''' The current page as main tab, tab sheet and sub-page. DispatchPage overwrites all three, and
  ''' the list routines further down branch on MinorNo and PageNo.
  ''' </summary>
  Public MajorNo As en.タブボタン_番号 = en.タブボタン_番号.TOP画面
  Public MinorNo As en.タブシート_番号 = en.タブシート_番号.TOP
  Public PageNo As Integer = 0 'メインタブの0から

  ''' <summary>真の場合、クライアントClassに対してCloseメソッドが２回以上読まれる </summary>
  Private mDispatchPage多重呼び出し禁止フラグ As Boolean = False
  ''' <summary> 多重呼び出し禁止フラグを書き込みすると最終的にこれに伝搬される </summary>
  Public Property クライアントClassの多重呼出し禁止() As Boolean
    Get
      Return mDispatchPage多重呼び出し禁止フラグ
    End Get
    Set(ByVal value As Boolean)
      mDispatchPage多重呼び出し禁止フラグ = value
    End Set
  End Property

  ''' <summary>タブシート変更時に行われる。Majorタブがクリックされるだけだとタブシートは表示されない。</summary>
  Public Sub DispatchPage(ByVal iMajorNo As en.タブボタン_番号,
                          ByVal iMinorNo As en.タブシート_番号,
                          ByVal iPageNo As Integer,
                          Optional is戻る進むボタン As Boolean = False)

    ' Re-entry guard. A second call that arrives while a dispatch is still running, for example
    ' from a click handled during a Refresh, is dropped rather than closing the client a second
    ' time.
    If クライアントClassの多重呼出し禁止 Then Return
    クライアントClassの多重呼出し禁止 = True

    ' The first dispatch away from the TOP screen builds the list windows and the frame layout
    ' through InitWindow. Back/forward navigation skips the history push, because that history is
    ' its own source.
    If RunTOP画面.IsVisible_TOP画面 Then
      RunTOP画面.IsVisible_TOP画面 = False
      InitWindow()
    ElseIf Not is戻る進むボタン Then
      ' The history entry is built from MajorNo, MinorNo and PageNo before they are overwritten
      ' further down, so it records the page being left.
      Call RunNew_タブボタン_タブシート.Setタブボタン_戻る_ページ情報(New cRunPage(MajorNo, MinorNo, PageNo))

      ' 前画面のハードコピー
      If iMajorNo = en.タブボタン_番号.維持管理 Then m印刷処理.画面ハードコピー(False)
    End If

    '=============== 画面の初期化 ===============
    mPic背景_目隠し用.Image = RunNew_タブボタン_タブシート.Get枠のみ背景Image(iMajorNo)
    ' The mask goes in front before the old client closes and the new one is built. It is sent
    ' behind the new client near the end of the method, so the rebuild is not seen.
    mPic背景_目隠し用.BringToFront()

    RunNew_タブボタン_タブシート.タブシート表示(iMajorNo, iMinorNo)

    Runサイドボタン.サイドボタン表示()
    mPic背景_目隠し用.Refresh()
    クライアントFormLoadCompeted = False

    If クライアントForm IsNot Nothing Then

      ' 移動先ページが同じ場合の対応
      クライアントForm.Enabled = False

    End If

    If クライアントClass IsNot Nothing Then
      ' Enabled again first: Mono's WinForms ignores a close request to a disabled form.
      If クライアントForm IsNot Nothing Then クライアントForm.Enabled = True : クライアントForm.Close()
      クライアントClass.クライアントForm_Nothing()

      クライアントForm = Nothing : クライアントClass = Nothing

    End If

    ' ************************************************************************
    ' ユーザー設定を動的読込
    ' ************************************************************************
    fc.IniFc.Reload() : fc.IniColor.Reload() : fc.IniMsg.Reload()

    '---------------------------------------------
    MyLockScreen.Update画面ロック情報(iMinorNo)
    ' The new page is recorded only after the old client has closed and the settings have been
    ' reloaded, so the new screen's constructor sees the updated MajorNo, MinorNo and PageNo.
    MajorNo = iMajorNo
    MinorNo = iMinorNo
    PageNo = iPageNo
    '-------------------------------------

    Select Case MajorNo

      Case en.タブボタン_番号.利用者情報
        Select Case MinorNo
          Case en.タブシート_番号.利用者情報_TOP
            Dispatchクライアント(New c利用者_TOP画面)
          Case en.タブシート_番号.利用者情報_基本
            Dispatchクライアント(New c利用者_基本画面)
          Case en.タブシート_番号.利用者情報_被保
            Dispatchクライアント(New c利用者_被保画面)
          Case en.タブシート_番号.利用者情報_公費
            Dispatchクライアント(New c利用者_公費画面)
          Case en.タブシート_番号.利用者情報_負担額
            Dispatchクライアント(New c利用者_負担画面)
          Case en.タブシート_番号.利用者情報_一覧
            Dispatchクライアント(New c利用者_一覧)

          Case Else
            ' Sheets not handled in this module are passed on to both mRun_Brivaria and
            ' mRun_Welnolio, in that order, with the values as first received.
            mRun_Brivaria.DispatchPage_Brivaria(iMajorNo, iMinorNo, iPageNo)
            mRun_Welnolio.DispatchPage_Welnolio(iMajorNo, iMinorNo, iPageNo)
        End Select

      Case en.タブボタン_番号.予定管理
        Select Case MinorNo
          Case en.タブシート_番号.予定管理_TOP
            Dispatchクライアント(New c予定管理_TOP画面)

          Case en.タブシート_番号.予定管理_月間個人予定
            Dispatchクライアント(New c予定管理_スケジュール画面)

          Case en.タブシート_番号.予定管理_一覧
            ' In サービス提供 mode the list sheet has two sub-pages. A PageNo other than 0 or 1 builds
            ' no screen, so クライアントClass stays Nothing and the client setup after the Select is
            ' skipped.
            If fc.Isサービス提供モード Then
              Select Case PageNo
                Case 0
                  Call Dispatchクライアント(New c予定管理_一覧)
                Case 1
                  Call Dispatchクライアント(New c予定管理_提供モード_利用者_事業者別_一覧)
              End Select
            Else
              Call Dispatchクライアント(New c予定管理_一覧)
            End If

          Case Else
            mRun_Brivaria.DispatchPage_Brivaria(iMajorNo, iMinorNo, iPageNo)
            mRun_Welnolio.DispatchPage_Welnolio(iMajorNo, iMinorNo, iPageNo)
        End Select

      Case en.タブボタン_番号.日常業務
        Select Case MinorNo
          Case en.タブシート_番号.日常業務_TOP_予定表
            Select Case PageNo
              Case 0
                Dispatchクライアント(New c予定表_事業所と自己行動)
              Case 1
                Dispatchクライアント(New c予定表_職員行動予定表)
              Case 2 '事業所別の側面から見た予定表_事業所と自己行動同じ
                Dispatchクライアント(New c予定表_事業所と自己行動)
            End Select
          Case en.タブシート_番号.日常業務_TOP,
             en.タブシート_番号.日常業務_提供_TOP, en.タブシート_番号.フロント業務_TOP
            ' These TOP sheets build a screen only when the debug flag is set. Otherwise no client
            ' is created and the frame shows just the tabs and the mask.
            If PropIni.IsDebug_その他情報タブ表示 Then
              Select Case PageNo
                Case 0
                  Call Dispatchクライアント(New cV4_日常業務_TOP_受信メール画面)
                Case 1
                  Call Dispatchクライアント(New cV4_日常業務_TOP_送信メール画面)
                Case 2
                  Call Dispatchクライアント(New cV4_日常業務_TOP_機能説明画面)
              End Select
            End If
          Case en.タブシート_番号.日常業務_デイスケジュール,
             en.タブシート_番号.日常業務_提供_デイスケジュール
            Dispatchクライアント(New c日常業務_デイスケジュール)
          Case en.タブシート_番号.日常業務_提供_担当者設定
            Dispatchクライアント(New c担当職員管理)
          Case en.タブシート_番号.フロント業務_外出外泊管理
            Dispatchクライアント(New cV4_日常業務_外出外泊)
          Case en.タブシート_番号.日常業務_ケア記録
            Dispatchクライアント(New cケア記録)
          Case en.タブシート_番号.日常業務_提供_通所介護日付別設定
            Dispatchクライアント(New c日常業務_サービス提供_通所系日付別設定)
          Case en.タブシート_番号.日常業務_提供_加減算設定
            Dispatchクライアント(New c実績管理_サービス提供_V5_加算設定と表示)
          Case en.タブシート_番号.日常業務_提供_付帯サービス設定
            Dispatchクライアント(New c付帯サービス設定と表示)
          Case en.タブシート_番号.日常業務_報告や連絡管理,
               en.タブシート_番号.日常業務_連絡票,
               en.タブシート_番号.日常業務_提供_報告や連絡管理,
               en.タブシート_番号.日常業務_提供_業務日誌,
               en.タブシート_番号.日常業務_提供_連絡票
            mRun_Brivaria.DispatchPage_Brivaria(iMajorNo, iMinorNo, iPageNo)
            mRun_Welnolio.DispatchPage_Welnolio(iMajorNo, iMinorNo, iPageNo)

          Case Else
            mRun_Brivaria.DispatchPage_Brivaria(iMajorNo, iMinorNo, iPageNo)
            mRun_Welnolio.DispatchPage_Welnolio(iMajorNo, iMinorNo, iPageNo)
        End Select

      Case en.タブボタン_番号.実績管理
        Select Case MinorNo
          Case en.タブシート_番号.実績管理_TOP
            Dispatchクライアント(New c実績管理_TOP画面)
          Case en.タブシート_番号.実績管理_月間個人実績
            Dispatchクライアント(New c実績管理_スケジュール画面)
          Case en.タブシート_番号.実績管理_一覧
            Dispatchクライアント(New c実績管理_一覧)
          Case en.タブシート_番号.実績管理_推移グラフ

            ' Falls back to a sub-page the user is allowed to see. Example: PageNo 0 with 利用者別 off
            ' and 事業者別 on becomes 1; with both off it becomes 2. When 利用者別 is on, a page that
            ' fails its own check keeps its number. The changed PageNo is used for the tab redraw
            ' near the end of the method.
            If (PageNo = 0 AndAlso PropRes.IsUser推移グラフ_利用者別) _
            OrElse (PageNo = 1 AndAlso PropRes.IsUser推移グラフ_事業者別) _
            OrElse (PageNo = 2 AndAlso PropRes.IsUser推移グラフ_自社実績推移) Then
            ElseIf Not PropRes.IsUser推移グラフ_利用者別 Then
              PageNo = 1
              If PropRes.IsUser推移グラフ_事業者別 Then
              Else
                PageNo = 2
              End If
            End If
            Select Case PageNo
              Case 0
                Dispatchクライアント(New c実績管理_利用者_推移グラフ)
              Case 1
                Dispatchクライアント(New c実績管理_事業者_推移グラフ)
              Case 2
                If fc.Isサービス提供モード Then
                  Dispatchクライアント(New c実績管理_自社提供_推移グラフ)
                Else
                  Dispatchクライアント(New c実績管理_自社支援_推移グラフ)
                End If
            End Select
          Case en.タブシート_番号.実績管理_加算と表示
            If fc.Is居宅支援モード Then
              Call Dispatchクライアント(New c実績管理_居宅介護支援_New加算設定と表示)
            Else
              Select Case PageNo
                Case 0
                  Call Dispatchクライアント(New c実績管理_サービス提供_V5_加算設定と表示)
                Case Else
                  Dispatchクライアント(New c実績管理_サービス提供_V5_加算設定と表示)
              End Select
            End If
          Case en.タブシート_番号.実績管理_付帯サービス
            Dispatchクライアント(New c付帯サービス設定と表示)

          ' Nothing is built here. The check on MinorNo after this Select builds the 居住利用 screen.
          Case en.タブシート_番号.利用管理_居住利用
            ' PageNo=0での一覧 と union済み

          Case Else
            mRun_Brivaria.DispatchPage_Brivaria(iMajorNo, iMinorNo, iPageNo)
            mRun_Welnolio.DispatchPage_Welnolio(iMajorNo, iMinorNo, iPageNo)
        End Select

      Case en.タブボタン_番号.請求
        Select Case MinorNo
          Case en.タブシート_番号.請求_TOP
            Call Dispatchクライアント(New c請求_TOP画面)
          Case en.タブシート_番号.請求_包括支援_データ出力
            Call Dispatchクライアント(New c画面_国保連or包括)
          Case en.タブシート_番号.請求_国保連_データ出力
            Call Dispatchクライアント(New c画面_国保連or包括)
          Case en.タブシート_番号.請求_利用者請求
            Call Dispatchクライアント(New c画面_利用者請求)

          Case en.タブシート_番号.請求_売掛入金管理
            Call Dispatchクライアント(New cV4_請求_売掛入金管理)
            ' In trial mode the screen still opens, and the option notice is shown after it has
            ' been built.
            If fc.Is体験版ボタン押下による体験版モード Then
              MsgBox("売掛入金管理、口座振替管理機能はオプション機能です。" &
                     vbCr & vbCr & "正式にお使いいただく際には、別途ご契約が必要です。", vbInformation)
            End If
          Case en.タブシート_番号.請求_TMS_アップロード
            Call Dispatchクライアント(New c画面_TMS_アップロード)
          Case en.タブシート_番号.請求_履歴一覧
            Call Dispatchクライアント(New c請求_履歴一覧)

          Case Else
            mRun_Brivaria.DispatchPage_Brivaria(iMajorNo, iMinorNo, iPageNo)
            mRun_Welnolio.DispatchPage_Welnolio(iMajorNo, iMinorNo, iPageNo)
        End Select

      Case en.タブボタン_番号.各種登録情報
        Select Case MinorNo
          Case en.タブシート_番号.各種登録情報_TOP
            Dispatchクライアント(New c登録_TOP画面)
          Case en.タブシート_番号.各種登録情報_職員
            Dispatchクライアント(New c登録_職員画面)
            ' After the staff screen is built, the staff list is reloaded without changing the tab
            ' state (非初期化 values, -1 page).
            m職員リスト.RenewSyokuinList(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, False)
          Case en.タブシート_番号.各種登録情報_保険者
            Dispatchクライアント(New c登録_保険者画面)
            m保険者リスト.RenewHokensyaList(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, False)
          Case en.タブシート_番号.各種登録情報_サービス事業所
            Dispatchクライアント(New c登録_事業所画面)
            m事業所リスト.Renew事業所リスト(False)
          Case en.タブシート_番号.各種登録情報_自社
            Dispatchクライアント(New c登録_自社情報画面)
          Case en.タブシート_番号.各種登録情報_初期値
            Dispatchクライアント(New c登録_初期値情報画面)
          Case en.タブシート_番号.各種登録情報_保険外サービス
            ' In 居住 mode, sub-page 0 is moved to sub-page 1 and opens the 居住 version. PageNo is
            ' updated so the tab redraw marks sub-page 1.
            Select Case PageNo
              Case 0
                If fc.Is居住モード Then
                  PageNo = 1
                  Call Dispatchクライアント(New c登録_保険外サービス画面_居住)
                Else
                  Call Dispatchクライアント(New c登録_保険外サービス画面)
                  m保険外サービスリスト.Renew保険外サービスリスト(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, False)
                End If
              Case 1
                Call Dispatchクライアント(New c登録_保険外サービス画面_居住)
            End Select
          Case en.タブシート_番号.各種登録情報_その他情報
            Select Case PageNo
              Case 1
                Call Dispatchクライアント(New cV4_登録_職員グループ画面)
                m職員リスト.RenewSyokuinList(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, False)
              Case 3
                Call Dispatchクライアント(New c登録_用具貸与)
                m用具貸与リスト.Renew用具貸与リスト(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, False)
              Case 2
                Call Dispatchクライアント(New cV4_登録_祝祭日画面)
              Case 0
                ' Sub-page 0 is the room screen only in 居住 mode. Otherwise it is moved to sub-page
                ' 1, the staff group screen, and the staff list is reloaded just as in case 1.
                If fc.Is居住モード Then
                  Call Dispatchクライアント(New c登録_NewType_部屋情報画面)
                  ' Loads the room data with True and a fixed date as arguments.
                  mCashManager.Load部屋情報(True, #12/31/1900#)
                Else
                  PageNo = 1
                  Call Dispatchクライアント(New cV4_登録_職員グループ画面)
                  m職員リスト.RenewSyokuinList(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, False)
                End If
              Case 4
                Call Dispatchクライアント(New c登録情報_機能訓練_訓練内容)

            End Select

          Case Else
            mRun_Brivaria.DispatchPage_Brivaria(iMajorNo, iMinorNo, iPageNo)
            mRun_Welnolio.DispatchPage_Welnolio(iMajorNo, iMinorNo, iPageNo)
        End Select

      Case en.タブボタン_番号.維持管理
        Select Case MinorNo
          Case en.タブシート_番号.維持管理_TOP
            Call Dispatchクライアント(New c維持管理_TOP画面)

          Case en.タブシート_番号.維持管理_ユーザログイン
            Call Dispatchクライアント(New c登録_ユーザログイン)

          Case Else
            mRun_Brivaria.DispatchPage_Brivaria(iMajorNo, iMinorNo, iPageNo)
            mRun_Welnolio.DispatchPage_Welnolio(iMajorNo, iMinorNo, iPageNo)
        End Select

      Case en.タブボタン_番号.入居状況管理
        Select Case MinorNo
          Case en.タブシート_番号.入居状況管理_TOP
            Dispatchクライアント(New c施設利用管理_TOP画面)
          Case en.タブシート_番号.入居状況管理_問合せ管理
            Dispatchクライアント(New c施設利用管理_問合せ画面)
          Case en.タブシート_番号.入居状況管理_空部屋管理
            Dispatchクライアント(New c施設利用管理_New加算見直し_入所期間管理)
          Case en.タブシート_番号.入居状況管理_部屋情報表示
            Dispatchクライアント(New c施設利用管理_床部屋状況表示)

          Case Else
            mRun_Brivaria.DispatchPage_Brivaria(iMajorNo, iMinorNo, iPageNo)
            mRun_Welnolio.DispatchPage_Welnolio(iMajorNo, iMinorNo, iPageNo)
        End Select

      Case en.タブボタン_番号.健康管理
        Select Case MinorNo
          Case en.タブシート_番号.健康管理_TOP
            Dispatchクライアント(New c予定管理_TOP画面)
          Case en.タブシート_番号.健康管理_食事_水分摂取
            Select Case PageNo
              Case 0
                Dispatchクライアント(New cV4_日常業務_食事摂取_一覧設定)
              Case 1
                Dispatchクライアント(New cV4_日常業務_食事摂取_利用者)
            End Select

          Case en.タブシート_番号.健康管理_バイタル
            Select Case PageNo
              Case 0
                Dispatchクライアント(New cV4_日常業務_バイタル_一覧設定)
              Case 1
                Dispatchクライアント(New cV4_日常業務_バイタル_利用者)
            End Select

          Case Else
            mRun_Brivaria.DispatchPage_Brivaria(iMajorNo, iMinorNo, iPageNo)
            mRun_Welnolio.DispatchPage_Welnolio(iMajorNo, iMinorNo, iPageNo)
        End Select

      Case en.タブボタン_番号.利用管理
        Select Case MinorNo
          Case en.タブシート_番号.利用管理_TOP
            Dispatchクライアント(New c実績管理_TOP画面)
          Case en.タブシート_番号.利用管理_居住利用
          ' 再度考察時ここへ
          Case en.タブシート_番号.利用管理_食事利用
            ' This sheet is unfinished. After the message, MinorNo is set back to 利用管理_TOP so the
            ' tab redraw shows TOP, while the pass-through calls and the history still use
            ' iMinorNo.
            MsgBox("「食事利用」は開発中です")
            MinorNo = en.タブシート_番号.利用管理_TOP
            Dispatchクライアント(New c実績管理_TOP画面)
          Case Else
            mRun_Brivaria.DispatchPage_Brivaria(iMajorNo, iMinorNo, iPageNo)
            mRun_Welnolio.DispatchPage_Welnolio(iMajorNo, iMinorNo, iPageNo)
        End Select

      Case Else
        mRun_Brivaria.DispatchPage_Brivaria(iMajorNo, iMinorNo, iPageNo)
        mRun_Welnolio.DispatchPage_Welnolio(iMajorNo, iMinorNo, iPageNo)

    End Select

    ' The 居住利用 screen is picked here, after the Select, because the 実績管理 and 利用管理 branches leave
    ' that sheet empty. PageNo 0 and 1 open the same all-users screen.
    If MinorNo = en.タブシート_番号.利用管理_居住利用 Then
      Select Case PageNo
        Case 0
          Dispatchクライアント(New c利用管理_居住利用_共通_全利用者)
        Case 1
          Dispatchクライアント(New c利用管理_居住利用_共通_全利用者)
        Case 2
          Dispatchクライアント(New c利用管理_居住利用_個人別)
        Case 3
          Dispatchクライアント(New c利用管理_居住利用_月別日付毎_一覧)
        Case 4
          Dispatchクライアント(New c利用管理_居住利用_月別利用者毎_一覧)
      End Select
    End If

    ' The TOP screen is not laid out in the frame. For every other tab the tabs and side buttons
    ' are drawn again from the MajorNo, MinorNo and PageNo that may have been adjusted above.
    If MajorNo <> en.タブボタン_番号.TOP画面 Then

      RunNew_タブボタン_タブシート.タブシート表示(MajorNo, MinorNo)
      Runサイドボタン.サイドボタン表示()

      If クライアントClass IsNot Nothing Then
        With クライアントClass
          If .画面_背景Picture IsNot Nothing Then
            .画面_背景Picture.Image = RunNew_タブボタン_タブシート.Get枠のみ背景Image(MajorNo)
          End If

          ' The new screen chooses which shared list window to show, and the remembered flag
          ' decides whether that list is visible.
          Show共通一覧リスト(.選択タブとカテゴリ別_共通リスト表示(), IsRiyosyaVisible)
          .クライアントForm_Myプログラム開始()
        End With

      End If

      ' The mask goes behind the new client, offset 2 pixels right and down, so it becomes the
      ' backdrop again. It is not moved when no client form exists.
      With mPic背景_目隠し用
        If クライアントForm IsNot Nothing Then
          .Left = クライアントForm.Left + 2
          .Top = クライアントForm.Top + 2
          .SendToBack()
          .Refresh()
        End If
      End With

      メインフレームForm.RefreshTimer()

      '当プロシージャは、メニューボタンをクリックした場合にも実行されるため、Focusは移す
      メインフレームForm.Focus()

    End If

    クライアントClassの多重呼出し禁止 = False
  End Sub

  ''' <summary>
  ''' True for any sheet under the 居宅サービス計画 tab. Closedサービス種類吹き出し uses it to choose which Closed
  ''' callback to call.
  ''' </summary>
  Public Function Isサービス計画書_全般() As Boolean
    Return (MajorNo = en.タブボタン_番号.居宅サービス計画)
  End Function

  ''' <summary> 変数mIsRiyosyaVisibleによる書き込み </summary>
  Public Property IsRiyosyaVisible() As Boolean
    Get
      Return mIsRiyosyaVisible
    End Get

    Set(ByVal value As Boolean)
      mIsRiyosyaVisible = value
    End Set
  End Property

#End Region

#Region " クライアントForm "

  ''' <summary>
  ''' Opens the reservation balloon as an owned window over the current screen. SaveクライアントForm must
  ''' already refer to the parent form, and クライアントForm to the balloon's form. The parent is disabled
  ''' while the balloon is open, and the main frame is disabled too unless the balloon was opened
  ''' from a modal dialog.
  ''' </summary>
  Public Sub Show予約情報吹き出し(ByVal newClass As c画面_基本)

    ' Keeps the current screen so that Closedサービス種類吹き出し can restore it.
    SaveクライアントClass = クライアントClass

    クライアントClass = newClass

    ' Despite its name, this flag marks success. The Finally block rolls back only when it is
    ' still False.
    Dim IsVisibleの割り込み発生 As Boolean = False

    Try

      SaveクライアントForm.Enabled = False '背景色変更 Enabled = False では色が変わらない
      If newClass.モーダルダイアログから起動 = False Then メインフレームForm.Enabled = False

      吹き出し_予約_スケジュール = Nothing
      c表示用スケジュール_共通.IsInDrag = en.Mouseドラッグ状態.DragNone

      ' 利用者リストの前面化
      利用者リストForm.TopMost = True

      With クライアントForm
        .Show(SaveクライアントForm)

        ' When the saved position at index 0 is (0,0), the balloon is centred on the parent.
        ' Example: parent Left 100, Width 1000, balloon 600 wide gives Left = 100 + 200 = 300.
        ' Math.Max keeps the result at 0 or more when the balloon is wider than the parent.
        Dim XX座標 As Integer = クライアントForm_初期Width
        Dim YY座標 As Integer = クライアントForm_初期Height
        Dim p As Point() = mFirstCare_共通情報.サービス種類吹き出し_XY座標
        ' 初期0,0を想定
        If p(0).X = 0 And p(0).Y = 0 Then
          クライアントForm.Left = Math.Max(0, SaveクライアントForm.Left + CInt((SaveクライアントForm.Width - XX座標) / 2))
          クライアントForm.Top = Math.Max(0, SaveクライアントForm.Top + CInt((SaveクライアントForm.Height - YY座標) / 2))
        Else
          クライアントForm.Left = p(0).X
          クライアントForm.Top = p(0).Y
        End If
        .Width = XX座標
        .Height = YY座標
        クライアントClass.クライアントForm_Myプログラム開始()
      End With

      IsVisibleの割り込み発生 = True

    Catch ex As Exception
      MsgBox("吹き出し表示で、エラー発生 - " & ex.Message & vbCr & vbCr & ex.StackTrace)
    Finally
      ' If showing fails: when a parent screen was saved, the balloon is closed and the normal
      ' close routine restores the parent. Otherwise the user list is hidden and the saved
      ' references are cleared by hand. TopMost on the user list is reset only on this failure
      ' path.
      If IsVisibleの割り込み発生 = False Then
        If SaveクライアントClass IsNot Nothing Then
          クライアントForm.Close()

          Closedサービス種類吹き出し()

        Else
          m利用者リスト.Show利用者リスト(False)

          SaveクライアントForm.Enabled = True
          SaveクライアントForm = Nothing : SaveクライアントClass = Nothing
          If newClass.モーダルダイアログから起動 = False Then メインフレームForm.Enabled = True
        End If

        利用者リストForm.TopMost = False
      End If
    End Try

  End Sub


  ''' <summary>サービス種類吹き出し</summary>
  Public Sub Showサービス種類吹き出し(ByVal newClass As c画面_基本)

    ' Remembers whether the user list was visible, so the close routine can restore it.
    mIsRiyosyaVisible = 利用者リストForm.Visible


    SaveクライアントClass = クライアントClass

    クライアントClass = newClass

    Dim IsVisibleの割り込み発生 As Boolean = False
    Dim Is吹き出し表示完了 As Boolean = False

    Try
      Dim SuiteScheduleData As c請求_基本

      ' Picks the helper list for the balloon. Out-of-insurance balloons show the out-of-insurance
      ' list, and plan balloons show none. In 居宅支援 mode the other balloons show the office list,
      ' except the authenticated 小規模多機能 and 複合型 types, and 定期巡回 when an existing schedule is being
      ' edited.
      If TypeOf newClass Is c吹き出し_月間_99_保険外 Then

        m保険外サービスリスト.Renew保険外サービスリスト(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, IsVisibleの割り込み発生)

        保険外サービスリストForm.TopMost = True
        共通リストウィンドウ_位置決め(Nothing, 保険外サービスリストForm, 660, 250)
        m保険外サービスリスト.Show保険外サービスリスト(True)

      ElseIf TypeOf newClass Is c吹き出し_画面_計画書_共通 Then

      Else

        If fc.Is居宅支援モード Then

          ' 事業所吹き出しは通常通り、非選択ならサービス事業所を表示させておく
          If fc.Is小規模多機能版_認証済み AndAlso (
                  TypeOf newClass Is c吹き出し_月間_75_予防小規模多機能 OrElse
                  TypeOf newClass Is c吹き出し_月間_73_小規模多機能) Then
          ElseIf fc.Is複合型サービス版_認証済み AndAlso TypeOf newClass Is c吹き出し_月間_77_複合型サービス Then
          ElseIf TypeOf newClass Is c吹き出し_月間_76_定期巡回随時訪問介護看護 AndAlso 吹き出し表示直前の_スケジュールは新規吹き出し = False Then

          Else
            m事業所リスト.Renew事業所リスト(IsVisibleの割り込み発生)
            事業所リストForm.TopMost = True

            共通リストウィンドウ_位置決め(Nothing, 事業所リストForm, 660, 250)
            m事業所リスト.Show事業所リスト(True)
          End If

        End If

      End If

      ' The user list is hidden while any service-type balloon is open.
      m利用者リスト.Show利用者リスト(False)

      SaveクライアントForm.Enabled = False
      If newClass.モーダルダイアログから起動 = False Then
        メインフレームForm.Enabled = False
      End If

      ' The 日割 type, start day and end day are taken from the balloon's schedule data before the
      ' balloon opens, so they can be compared with what the balloon returns. Data of any other
      ' type leaves the previous values in place.
      If TypeOf newClass.Getデータ_基本() Is c吹き出し_データ_共通 Then

        SuiteScheduleData = DirectCast(newClass.Getデータ_基本(), c吹き出し_データ_共通).スケジュールデータ

        吹き出し表示直前の_スケジュールデータ_日割タイプ = SuiteScheduleData.Is日割タイプ
        吹き出し表示直前の_スケジュールデータ_日割開始日 = SuiteScheduleData.日割_サービス開始日付
        吹き出し表示直前の_スケジュールデータ_日割終了日 = SuiteScheduleData.日割_サービス終了日付
      End If


      サービス種類吹き出し_スケジュールデータ = Nothing
      サービス種類吹き出し_計画書_スケジュール = Nothing

      c表示用スケジュール_共通.IsInDrag = en.Mouseドラッグ状態.DragNone

      With クライアントForm
        .Show(SaveクライアントForm)

        Dim XX座標 As Integer = クライアントForm_初期Width
        Dim YY座標 As Integer = クライアントForm_初期Height
        Dim p As Point() = mFirstCare_共通情報.サービス種類吹き出し_XY座標
        ' The saved-position index is the office list's current type option, so each option can
        ' keep its own balloon position. A stored (0,0) means the balloon is centred on the
        ' parent, as in the reservation balloon.
        Dim Index As Integer = m事業所リスト.JigyosyoListOptionSyurui
        ' 初期0,0を想定
        If p(Index).X = 0 And p(Index).Y = 0 Then
          クライアントForm.Left = Math.Max(0, SaveクライアントForm.Left + CInt((SaveクライアントForm.Width - XX座標) / 2))
          クライアントForm.Top = Math.Max(0, SaveクライアントForm.Top + CInt((SaveクライアントForm.Height - YY座標) / 2))
        Else
          クライアントForm.Left = p(Index).X
          クライアントForm.Top = p(Index).Y
        End If
        .Width = XX座標
        .Height = YY座標
        クライアントClass.クライアントForm_Myプログラム開始()
      End With

      Is吹き出し表示完了 = True

    Catch ex As Exception
      MsgBox("吹き出し表示で、エラー発生 - " & ex.Message & vbCr & vbCr & ex.StackTrace)
    Finally
      ' The same rollback as in the reservation balloon, except that the direct path puts the user
      ' list back to its remembered visibility instead of hiding it.
      If Is吹き出し表示完了 = False Then

        If SaveクライアントClass IsNot Nothing Then
          クライアントForm.Close()

          Closedサービス種類吹き出し()
        Else
          ' 初期化　戻り先が選択タブ依存なため必要。
          m利用者リスト.Show利用者リスト(mIsRiyosyaVisible)

          SaveクライアントForm.Enabled = True
          SaveクライアントForm = Nothing : SaveクライアントClass = Nothing
          If newClass.モーダルダイアログから起動 = False Then メインフレームForm.Enabled = True
        End If
      End If
    End Try

  End Sub

  ''' <summary>
  ''' Swaps the parked screen back in as the current one, enables it and the main frame, hides the
  ''' office and out-of-insurance lists, and then tells the restored screen the balloon has closed.
  ''' It needs SaveクライアントForm to be set; otherwise the Enabled line fails.
  ''' </summary>
  Public Sub Closedサービス種類吹き出し(Optional ByVal モーダルダイアログから起動 As Boolean = False)

    クライアントClass = SaveクライアントClass : SaveクライアントClass = Nothing
    クライアントForm = SaveクライアントForm : SaveクライアントForm = Nothing
    クライアントForm.Enabled = True
    If モーダルダイアログから起動 = False Then メインフレームForm.Enabled = True

    ' The 入所期間管理 screen keeps the user list hidden and discards the returned schedule data. Any
    ' other screen restores the visibility remembered when the balloon opened.
    If TypeOf クライアントClass Is c施設利用管理_New加算見直し_入所期間管理 Then
      m利用者リスト.Show利用者リスト(False) : サービス種類吹き出し_スケジュールデータ = Nothing
    Else
      m利用者リスト.Show利用者リスト(mIsRiyosyaVisible)
    End If

    If 事業所リストForm IsNot Nothing AndAlso 事業所リストForm.Visible Then 事業所リストForm.Visible = False
    If 保険外サービスリストForm IsNot Nothing AndAlso 保険外サービスリストForm.Visible Then 保険外サービスリストForm.Visible = False

    ' Plan screens get the plan schedule list. For the others, a non-Cancel result with no
    ' schedule data goes to the V4 callback with Nothing, and anything else goes to the older
    ' callback with whatever data is set, which may itself be Nothing.
    If Isサービス計画書_全般() Then
      クライアントClass.サービス種類吹き出し_Closed(サービス種類吹き出し_計画書_スケジュール)
    Else
      If サービス種類吹き出し_戻り値 <> en.吹き出し_戻り値.Cancel AndAlso サービス種類吹き出し_スケジュールデータ Is Nothing Then
        クライアントClass.サービス種類吹き出し_Closed_V4(Nothing)
      Else
        'キャンセル時 サービス種類吹き出し_スケジュールデータ はサイドボタンから開かれた場合にNothingになる
        クライアントClass.サービス種類吹き出し_Closed(サービス種類吹き出し_スケジュールデータ)
      End If
    End If
    Win32API.SetForegroundWindow(メインフレームForm.Handle)
  End Sub

  ''' <summary>
  ''' Opens a modal-style dialog beside one shared list window. isリスト表示無し shows no list. is利用者リスト
  ''' shows the user list. Otherwise the dialog's own list choice picks the window, and staff is the
  ''' fallback.
  ''' </summary>
  Public Sub Show利用者一覧リスト付き_ダイアログ(ByVal newClass As c画面_基本,
                                            Optional ByVal is利用者リスト As Boolean = True,
                                            Optional ByVal isリスト表示無し As Boolean = False,
                                            Optional ByVal is閉じるボタン有効 As Boolean = False)

    SaveクライアントClass = クライアントClass

    クライアントClass = newClass

    Dim IsVisibleの割り込み発生 As Boolean = False

    Try

      If isリスト表示無し Then
      ElseIf is利用者リスト Then

        利用者リストForm.TopMost = True
        共通リストウィンドウ_位置決め(Nothing, 利用者リストForm, 660, 250)
        m利用者リスト.Show利用者リスト(True)

      Else

        Select Case newClass.選択タブとカテゴリ別_共通リスト表示()
          Case en.XXリスト表示.事業所情報リスト
            事業所リストForm.TopMost = True
            共通リストウィンドウ_位置決め(Nothing, 事業所リストForm, 660, 250)
            m事業所リスト.Show事業所リスト(True)
          Case en.XXリスト表示.福祉用具貸与リスト
            用具貸与リストForm.TopMost = True
            共通リストウィンドウ_位置決め(Nothing, 用具貸与リストForm, 660, 250)
            m用具貸与リスト.Show用具貸与リスト(True, is閉じるボタン有効)
          Case en.XXリスト表示.保険外サービス情報リスト
            保険外サービスリストForm.TopMost = True
            共通リストウィンドウ_位置決め(Nothing, 保険外サービスリストForm, 660, 250)
            m保険外サービスリスト.Show保険外サービスリスト(True)
          Case en.XXリスト表示.保険者情報リスト
            保険者リストForm.TopMost = True
            共通リストウィンドウ_位置決め(Nothing, 保険者リストForm, 660, 250)
            m保険者リスト.Show保険者リスト(True)
          Case Else ' XXリスト表示.職員情報リスト
            職員リストForm.TopMost = True
            共通リストウィンドウ_位置決め(Nothing, 職員リストForm, 660, 250)
            m職員リスト.Show職員リスト(True)
        End Select

      End If

      利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.Cancel

      SaveクライアントForm.Enabled = False
      If newClass.モーダルダイアログから起動 = False Then メインフレームForm.Enabled = False

      With クライアントForm
        .Show(SaveクライアントForm)

        Dim XX座標 As Integer = クライアントForm_初期Width
        Dim YY座標 As Integer = クライアントForm_初期Height
        Dim p As Point() = mFirstCare_共通情報.サービス種類吹き出し_XY座標
        ' Uses the office-list option as its index, the same way the service-type balloon does.
        ' Unlike that balloon, a stored position is also clamped so it cannot go below 0.
        Dim Index As Integer = m事業所リスト.JigyosyoListOptionSyurui
        ' 初期0,0を想定
        If p(Index).X = 0 And p(Index).Y = 0 Then
          クライアントForm.Left = Math.Max(0, SaveクライアントForm.Left + CInt((SaveクライアントForm.Width - XX座標) / 2))
          クライアントForm.Top = Math.Max(0, SaveクライアントForm.Top + CInt((SaveクライアントForm.Height - YY座標) / 2))
        Else
          クライアントForm.Left = Math.Max(0, p(Index).X)
          クライアントForm.Top = Math.Max(0, p(Index).Y)

        End If
        .Width = XX座標
        .Height = YY座標


        クライアントClass.クライアントForm_Myプログラム開始()
      End With

      IsVisibleの割り込み発生 = True

    Catch ex As Exception
      MsgBox("吹き出し表示で、エラー発生 - " & ex.Message & vbCr & vbCr & ex.StackTrace)
    Finally
      ' On failure only the user or staff list is hidden, and the parent is re-enabled. The saved
      ' class is not swapped back here.
      If IsVisibleの割り込み発生 = False Then
        If isリスト表示無し Then
        ElseIf is利用者リスト Then
          m利用者リスト.Show利用者リスト(False)
        Else
          m職員リスト.Show職員リスト(False)
        End If

        If SaveクライアントForm IsNot Nothing Then SaveクライアントForm.Enabled = True
        If newClass.モーダルダイアログから起動 = False Then メインフレームForm.Enabled = True

      End If
    End Try
  End Sub

  ''' <summary>
  ''' Restores the parked screen, allowing for a Nothing form or class. It hides both the user list
  ''' and the staff list, then tells the screen the dialog has closed.
  ''' </summary>
  Public Sub Closed利用者一覧リスト付き_ダイアログ(Optional ByVal モーダルダイアログから起動 As Boolean = False)

    クライアントClass = SaveクライアントClass : SaveクライアントClass = Nothing
    クライアントForm = SaveクライアントForm : SaveクライアントForm = Nothing
    If クライアントForm IsNot Nothing Then クライアントForm.Enabled = True
    If モーダルダイアログから起動 = False Then メインフレームForm.Enabled = True

    m利用者リスト.Show利用者リスト(False)
    m職員リスト.Show職員リスト(False)

    If クライアントClass IsNot Nothing Then
      クライアントClass.利用者一覧リスト付き_ダイアログ_Closed()
    End If

  End Sub


  ''' <summary>
  ''' The current screen checks the cached office against its own office properties. An empty name
  ''' list is passed, and the data argument is ByRef, so the screen may replace it.
  ''' </summary>
  Public Function 事業所プロパティ_一致確認(ByRef iキャッシュ_データ As cCashJigyosyo) As Boolean
    Return クライアントClass.事業所情報_プロパティ_確認(iキャッシュ_データ, New List(Of String))
  End Function

#End Region

  ''' <summary>
  ''' Fixed client geometry inside the frame: at (0, 38), 1014 by 664. InitWindow sizes the mask
  ''' from these same values.
  ''' </summary>
  Private mクライアントForm_Left As Integer = 0
  Private mクライアントForm_Top As Integer = 38
  Private mクライアントForm_Width As Integer = 1014
  Private mクライアントForm_Height As Integer = 664

  ''' <summary>
  ''' Makes the new screen current and opens its form as an MDI child at the fixed geometry. It
  ''' expects クライアントForm to refer to the new screen's form by the time the With line runs;
  ''' DispatchPage sets it to Nothing just before the constructor is called.
  ''' </summary>
  Public Sub Dispatchクライアント(ByVal newClass As c画面_基本)

    クライアントClass = newClass
    With クライアントForm
      メインフレームForm.Panel1.Visible = True
      メインフレームForm.Panel1.Width = 2
      メインフレームForm.Panel1.Dock = DockStyle.None
      メインフレームForm.Panel1.BringToFront()
      メインフレームForm.zBaseステータス.BringToFront()

      .MdiParent = メインフレームForm
      .Show()

      .Top = mクライアントForm_Top
      .Left = mクライアントForm_Left

      .Width = mクライアントForm_Width
      .Height = mクライアントForm_Height
      .AutoScrollPosition = New Point(0, 0)   'shown at 1x1, a scrolling form has scrolled to its first control

      .Refresh()
      ' The client goes behind the frame's other controls, and Panel1 and the status bar were
      ' brought forward just before, so they stay on top of it.
      .SendToBack()

    End With


  End Sub

  ''' <summary> 利用者、事業所リストForm等、クライアント以外のForm設定 </summary>
  Public Sub InitWindow()

    利用者リストForm = New f利用者リスト()
    利用者リストForm.Icon = fc.iアイコン関係.Getアイコン()

    利用者リストForm.Tag = en.XXリスト表示.利用者情報リスト.ToString()
    ' The user list is the only list registered here. Its Tag holds the enum name that Show共通一覧リスト
    ' looks up, and its show delegate is added at the same index.
    XXリストForm_リスト.Add(利用者リストForm)
    XXリストForm_Show_リスト.Add(AddressOf m利用者リスト.Show利用者リスト)
    m利用者リスト.AddHandlerSub_利用者リストForm()

    'ログインした職員が担当者の場合、担当者欄に自身をセット
    If fc.Is居宅支援モード Then
      ' In 居宅支援 mode, a login other than admin (in any letter case) filters the list by its own
      ' user ID. The filter is cleared again when that user has no staff code or lacks the 居宅介護支援
      ' permission.
      If LCase("admin") <> LCase(PropRes.LoginUserId) Then
        m利用者リスト.RiyosyaListOptionTanto = PropRes.LoginUserId
        Dim s As cデータ_ログイン = mCashManager.Get職員情報(PropRes.LoginUserId)
        If "" = s.SyokuinCode _
        OrElse s.Is権限_居宅介護支援 = False Then
          m利用者リスト.RiyosyaListOptionTanto = ""
        End If
      End If
    End If

    m利用者リスト.利用者リスト_Init(利用者リストForm.cmbサービス種類, 利用者リストForm.cmb担当者, 利用者リストForm.cmb基準年月)

    ' 居住 mode configures the list for 居住 only. Other modes load the user list straight away
    ' without changing the tab state.
    If fc.Is居住モード Then
      m利用者リスト.利用者リストForm_モード変更による居住のみ制御(True)
    Else
      m利用者リスト.RenewRiyosyaList(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, True)
    End If

    ' Turns the frame from the hidden 1x1 TOP state into the MDI container. Every child control is
    ' hidden, the window region is released, and the border is fixed before the frame is shown
    ' again with the tab buttons visible.
    With メインフレームForm
        .Visible = False
        For Each child_Controls As Control In .Controls
            child_Controls.Visible = False
        Next
        .IsMdiContainer = True
        .Icon = fc.iアイコン関係.Getアイコン()

        ShowMIB(True)

        If Not .Region Is Nothing Then
            .Region.Dispose()
            .Region = Nothing
        End If

        '画面全体が”残像が残る”のを消す
        .FormBorderStyle = FormBorderStyle.FixedSingle

        .Timer1.Enabled = True
        .Visible = True
        .zBaseタブボタン.Visible = True
        .zBaseタブボタン.Refresh()       '  残像消し

    End With

    ' Mask picture for DispatchPage, placed one pixel right and two down from the client position
    ' and the same size as the client.
    mPic背景_目隠し用 = New PictureBox

    mPic背景_目隠し用.Location = New Point(mクライアントForm_Left + 1, mクライアントForm_Top + 2)
    mPic背景_目隠し用.Size = New Size(mクライアントForm_Width, mクライアントForm_Height)
    メインフレームForm.Controls.Add(mPic背景_目隠し用)

  End Sub

  ''' <summary>
  ''' Lays out the status bar and, unless update checks are turned off, loads an info page into the
  ''' browser control. is初回 also sets the frame size, for example 1018 by 728 when the status bar is
  ''' 24 high.
  ''' </summary>
  Public Sub ShowMIB(Optional is初回 As Boolean = False)

    ' クライアントエリアを1016*726にすると縦スクロール バーが現れる
    With メインフレームForm

      If is初回 Then .Size = New System.Drawing.Size(1018, 706 + .zBaseステータス.Height - 2)

      .zBaseステータス.Visible = True
      .WebBrowser1.Visible = False

      .zBaseステータス.BackColor = Color.FromArgb(CByte(235), CByte(235), CByte(235))

      ' With update checks turned off, the browser stays hidden and no page is loaded.
      If PropIni.Is自動バージョンアップ確認しない Then Exit Sub

      Dim PingOK As Boolean = False
      Try
        PingOK = fc.nネットワーク関係.IsPing成功("google.co.jp")
        PingOK = True
      Catch ex As Exception
        PingOK = False
      End Try

      If PingOK = False Then Exit Sub

      Dim 表示URL As String = PropIni.GetNavigateUrl
      ' An empty setting falls back to the built-in page. A URL starting with "file" has its "@"
      ' replaced by the executable's path.
      If "" = 表示URL Then 表示URL = "http://mib.example/"
      If "file" = Mid(表示URL, 1, 4) Then
        表示URL = Replace(表示URL, "@", fc.aシステム関係.実行時のEXEパス())
      End If
      表示URL += "?"

      ' 認証済みかを示す認証コード：0=未認証、1=認証済み パラメータ名：authorized
      表示URL += "authorized=" & IIf(fc.Is体験版ボタン押下による体験版モード, "0", "1")
      表示URL += "&jno="
      ' The query becomes authorized=0 or 1, then jno, then service. In trial mode jno is left
      ' empty; otherwise it carries the office number stored at authentication.
      If fc.Is体験版ボタン押下による体験版モード Then
        ' 未認証の場合
      Else
        ' 認証時の事業所番号
        表示URL += PropDB.FC_認証時の事業所番号(False)
      End If

      ' サービスの種類を表すコード：パラメータ名：service
      表示URL += "&service="

      表示URL += m認証.Getサービス種類リストForMIB()

      .WebBrowser1.Navigate(表示URL)

      .MIB_Timer.Enabled = True

    End With

  End Sub

  Public Sub 共通リストウィンドウ_位置決め(ByVal parentForm As Form, ByVal リストForm As Form, ByVal listHeight As Integer, Optional ByVal defaultWidth As Integer = 250)
    If リストForm IsNot Nothing Then Exit Sub
  End Sub

  ''' <summary>
  ''' Places childForm at (x, y) in parentForm's client coordinates turned into screen coordinates.
  ''' When the placement is not tied to the main frame, (x, y) is used as an absolute screen point.
  ''' Nothing happens if either form is missing.
  ''' </summary>
  Private Sub 共通_ウィンドウ位置決め(ByVal parentForm As Form, ByVal childForm As Form, ByVal x As Integer, ByVal y As Integer, Optional ByVal isメインフレームと連動 As Boolean = True)

    If parentForm Is Nothing OrElse childForm Is Nothing Then Exit Sub

    Dim p As Point = parentForm.PointToScreen(New Point(x, y))
    If isメインフレームと連動 = False Then
      p.X = x : p.Y = y
    End If

    childForm.Location = p

  End Sub


#Region " 引数のあるアクセス "
  ''' <summary>
  ''' Attached in Start rather than InitWindow, so that showing the TOP screen does not raise
  ''' SizeChanged through these handlers.
  ''' </summary>
  Private Sub AddHandlerSub_メインフレームForm関連()

    AddHandler メインフレームForm.SizeChanged, AddressOf メインフレームForm_SizeChanged

    AddHandler メインフレームForm.FormClosing, AddressOf メインフレームForm_Closing

    AddHandler メインフレームForm.FormClosed, AddressOf メインフレームForm_Closed
  End Sub

  Private Sub メインフレームForm_Closing(ByVal sender As Object, ByVal e As FormClosingEventArgs)

    If クライアントClass Is Nothing Then Exit Sub
    ' Closing is refused while a dispatch is running, because the client is half swapped at that
    ' point. With no client screen the frame closes without the logout bookkeeping.
    If クライアントClassの多重呼出し禁止 = True Then e.Cancel = True : Exit Sub

    ' The flag is True only while the client's own FormClosing runs, so the client can tell a
    ' frame close from other closes.
    Isクローズボタン押下 = True

    クライアントClass.FormClosing(sender, e)

    Isクローズボタン押下 = False

    ' Runs only if the client did not cancel: resets the lock to TOP, saves the window position,
    ' stamps the logout date on the row whose ログイン名 matches this computer's name, and closes every
    ' database object.
    If e.Cancel = False Then

      ' 画面の初期化
      MyLockScreen.Update画面ロック情報(en.タブシート_番号.TOP)

      ' 終了時の座標を保存
      Dim 座標 As New Point((CType(sender, Form)).Left, (CType(sender, Form)).Top)
      PropIni.起動時の座標 = 座標

      ' マスタテーブル　ログインユーザー情報更新
      Dim AdoWk1 As cAdo = fc.AdoObj_Upd

      With AdoWk1
        .GetRs_Update("M_ログインユーザー情報",
                        String.Format("[ログイン名] = '{0}'",
                                      fc.nネットワーク関係.コンピュータ名()))

        If .EOF = False Then
          .SetDate("ログアウト情報", fc.d日付関係.当日())
          .Update()
        End If
      End With

      ' 全てのAdoクラスを閉鎖
      fc._AdoObj_CloseAll()
    End If


  End Sub

  Private Sub メインフレームForm_Closed(ByVal sender As Object, ByVal e As FormClosedEventArgs)

    ' Formを全て閉じる
    Dim iForm As Form
    ' Loops over a copy of OpenForms, because closing a form changes that collection while it is
    ' being enumerated. Forms whose product name contains ActiveReports, in any letter case, are
    ' left open.
    For Each iForm In New ArrayList(My.Application.OpenForms)
      If iForm.ProductName.ToUpper.Contains("ActiveReports".ToUpper) Then Continue For

      ' データベースメンテナンスは当プロシージャ実行のタイムラグでNothingが返る場合がある
      If UCase("dlgDBメンテナンス") = UCase(iForm.Name) Then Continue For
      iForm.Close()
    Next
  End Sub
#End Region

  ''' <summary>
  ''' The lists are shown only in the Normal window state, so minimising or maximising the frame
  ''' hides the current shared list.
  ''' </summary>
  Public Sub メインフレームForm_SizeChanged(ByVal Sender As Object, ByVal e As EventArgs)
    メインフレームForm_最小または最大化(メインフレームForm.WindowState = FormWindowState.Normal)
  End Sub

  Public Sub メインフレームForm_最小または最大化(ByVal isVisible As Boolean)
    ' Returns early before InitWindow has run or while there is no client screen.
    If 利用者リストForm Is Nothing Then Exit Sub
    If クライアントClass Is Nothing Then Exit Sub

    Show共通一覧リスト(クライアントClass.選択タブとカテゴリ別_共通リスト表示(), isVisible)
  End Sub

  ' 旧関数Show共通リスト()
  Private Sub show共通一覧リスト_Sub(ByVal iXXリスト As Form, ByVal isVisible As Boolean)

    ' The selected side tab button is shown only when some list matches.
    Runサイドボタン.選択タブボタン().Visible = (iXXリスト IsNot Nothing)

    Dim i As Integer
    Dim func As ShowXXリスト
    For i = 0 To XXリストForm_リスト.Count - 1
      func = XXリストForm_Show_リスト(i)
      If iXXリスト IsNot Nothing AndAlso iXXリスト.Equals(XXリストForm_リスト(i)) Then
        If isVisible = False Then
          mIsRiyosyaVisible = iXXリスト.Visible
          func(False)
        Else
          iXXリスト.Visible = False
          func(IsRiyosyaVisible)
        End If
      Else
        func(False)
      End If

    Next
  End Sub
  ''' <summary>Formの表示/非表示はForm側で行った方が良い</summary>
  Public Sub Show共通一覧リスト(ByVal iType As en.XXリスト表示, ByVal isVisible As Boolean)


    Dim 共通一覧リスト As Form = Nothing
    For Each iXXリスト As Form In XXリストForm_リスト
      If iType.ToString = CStr(iXXリスト.Tag) Then
        show共通一覧リスト_Sub(iXXリスト, isVisible)
        Exit Sub
      End If
    Next

    show共通一覧リスト_Sub(Nothing, isVisible)

  End Sub

  ''' <summary>
  ''' Refreshes the list that goes with the current sheet, mirroring the list choice DispatchPage
  ''' makes. On the その他情報 sheet only sub-pages 1 (staff) and 3 (equipment) have a list. Every other
  ''' sheet refreshes the user list.
  ''' </summary>
  Public Sub クライアントClass_Invokeカテゴリ別共通リスト_Refresh()
    Select Case Run.MinorNo
      Case en.タブシート_番号.各種登録情報_職員,
        en.タブシート_番号.維持管理_ユーザログイン
        m職員リスト.RefreshSyokuinList()

      Case en.タブシート_番号.各種登録情報_保険者
        m保険者リスト.RefreshHokensyaList()
      Case en.タブシート_番号.各種登録情報_サービス事業所
        m事業所リスト.RefreshJigyosyoList()

      Case en.タブシート_番号.各種登録情報_保険外サービス
        m保険外サービスリスト.RefreshHokengaiList()
      Case en.タブシート_番号.各種登録情報_その他情報
        If 1 = PageNo Then
          m職員リスト.RefreshSyokuinList()
        ElseIf 3 = PageNo Then
          m用具貸与リスト.Refresh用具貸与List()
        End If
      Case Else
        m利用者リスト.RefreshRiyosyaList()

    End Select


  End Sub
  ''' <summary>
  ''' Shows the current sheet's list. 空部屋管理 shows none. The 事業者 graph page first re-initialises the
  ''' office list. Showing the user list also sets the remembered visibility to True.
  ''' </summary>
  Public Sub クライアントClass_Invokeカテゴリ別共通リスト_表示()
    Select Case Run.MinorNo

      Case en.タブシート_番号.入居状況管理_空部屋管理
      Case en.タブシート_番号.各種登録情報_職員,
        en.タブシート_番号.維持管理_ユーザログイン
        m職員リスト.Show職員リスト(True)
      Case en.タブシート_番号.各種登録情報_保険者
        m保険者リスト.Show保険者リスト(True)
      Case en.タブシート_番号.各種登録情報_サービス事業所
        m事業所リスト.Show事業所リスト(True)
      Case en.タブシート_番号.各種登録情報_保険外サービス
        m保険外サービスリスト.Show保険外サービスリスト(True)
      Case en.タブシート_番号.各種登録情報_その他情報
        If 1 = PageNo Then
          m職員リスト.Show職員リスト(True)
        ElseIf 3 = PageNo Then
          m用具貸与リスト.Show用具貸与リスト(True, True)
        End If
      Case Else
        If Run.MinorNo = en.タブシート_番号.実績管理_推移グラフ AndAlso 1 = PageNo Then
          m事業所リスト.事業所リスト_Init(Nothing)
          共通リストウィンドウ_位置決め(Nothing, 事業所リストForm, 660, 250)
          m事業所リスト.Show事業所リスト(True)
        ElseIf MinorNo = en.タブシート_番号.日常業務_業務日誌 Then
          m職員リスト.Show職員リスト(True)
        Else
          If 利用者リストForm IsNot Nothing Then
            m利用者リスト.Show利用者リスト(True)
            mIsRiyosyaVisible = True
          End If

        End If

    End Select

  End Sub

  ''' <summary>
  ''' Clears the selection in the user list first and then in the sheet's own list. The Else branch
  ''' clears the user list a second time.
  ''' </summary>
  Public Sub クライアントClass_Invokeカテゴリ別共通リスト_非選択状態()

    m利用者リスト.UnSelectRiyosyaList()

    Select Case Run.MinorNo

      Case en.タブシート_番号.各種登録情報_職員
        m職員リスト.UnSelectSyokuinList()

      Case en.タブシート_番号.各種登録情報_保険者
        m保険者リスト.UnSelectHokensyaList()
      Case en.タブシート_番号.各種登録情報_サービス事業所
        m事業所リスト.UnSelectJigyosyoList()

      Case en.タブシート_番号.各種登録情報_保険外サービス
        m保険外サービスリスト.UnSelectHokengaiList()
      Case en.タブシート_番号.各種登録情報_その他情報
        If 1 = PageNo Then m職員リスト.UnSelectSyokuinList()
        If 3 = PageNo Then m用具貸与リスト.UnSelect用具貸与List()
      Case Else
        m利用者リスト.UnSelectRiyosyaList()

    End Select

  End Sub

  ''' <summary>
  ''' Asks the parked parent screen whether schedules overlapping the short-stay period should be
  ''' deleted. With no parent saved the function falls through and returns False, the Boolean
  ''' default.
  ''' </summary>
  Public Function クライアントClass_短期系スケジュール重複確認(ByVal kaisiBi As Date, ByVal syuryoBi As Date) As Boolean
    If SaveクライアントClass IsNot Nothing Then Return SaveクライアントClass.短期系スケジュール_期間重複スケジュール削除確認(kaisiBi, syuryoBi)
  End Function

  ''' <summary> 旧リスト表示 </summary>
  Public Function カテゴリ別共通リスト_Is表示() As Boolean
    ' Reads the same flag that IsRiyosyaVisible and the list show/hide routines keep.
    Return mIsRiyosyaVisible
  End Function

  ''' <summary> 旧リスト_Notify非表示 </summary>
  Public Sub カテゴリ別共通リスト_Notify非表示()
    ' Tells the current screen the list was hidden and clears the remembered visibility. Both
    ' steps are skipped when there is no screen.
    If クライアントClass IsNot Nothing Then
      クライアントClass.カテゴリ別共通リスト_Notify非表示()
      mIsRiyosyaVisible = False
    End If


  End Sub

  ''' <summary>
  ''' Signature of each entry in XXリストForm_Show_リスト. show共通一覧リスト_Sub calls it with the visibility to
  ''' apply.
  ''' </summary>
  Public Delegate Sub ShowXXリスト(ByVal isVisible As Boolean)

End Module
