' Builds and drives a screen that uploads monthly sales data, or user and staff information, to a
' cloud service, and lists past sales uploads with their totals. The constructor creates the
' client form and wires its events. It then fills the start-month combo, creates the total labels
' and loads the history. For a sales upload, UploadAsync checks the cloud ID, shows a
' user-selection dialog and runs a billing calculation on the UI thread. It then starts the
' BackgroundWorker, whose DoWork writes a CSV file, uploads it and stores a DB record.
' RunWorkerCompleted reloads the history, and closing the progress dialog re-enables the main
' frame.
Imports TelmeVik.fc
Imports TelmeVik.fc.d日付関係
Imports TelmeVik.fc.s文字関係
Imports TelmeVik.My一覧SelectListコントロール付き

Public Class c画面_TMS_アップロード
  Inherits c画面_基本

  ''' <summary>
  ''' One worker instance is reused for every upload. The main frame is disabled while it runs,
  ''' which keeps a second RunWorkerAsync from being started while it is busy.
  ''' </summary>
  Private backGroundWorkder As System.ComponentModel.BackgroundWorker

  Private WithEvents クライアントForm As f請求_TMS

  ''' <summary>
  ''' Each inner list holds the parsed rows of one stored upload record, ordered by target month and
  ''' then creation time, both newest first. Element 0 also carries that record's upload time and
  ''' result text.
  ''' </summary>
  Private m全アップロード履歴_リストOfリスト As New List(Of List(Of cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ))

  ''' <summary>
  ''' Holds the first record met for each target month. Because of the query order, that is the
  ''' latest upload for the month. The inner lists are the same instances as in the all-history
  ''' list.
  ''' </summary>
  Private m対象年月別_最新アップロード履歴_リストOfリスト As New List(Of List(Of cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ))

  ''' <summary>
  ''' Holds the lists currently shown. A row index from the list control indexes this list directly,
  ''' so it must be rebuilt together with the control.
  ''' </summary>
  Private m表示用アップロード履歴_リストOfリスト As New List(Of List(Of cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ))

  Sub New()
    MyBase.New()
    クライアントForm = New f請求_TMS
    backGroundWorkder = New System.ComponentModel.BackgroundWorker
    AddHandler backGroundWorkder.DoWork, AddressOf BackgroundWorker1_DoWork
    AddHandler backGroundWorkder.RunWorkerCompleted, AddressOf BackgroundWorker1_RunWorkerCompleted

    AddHandler_Sub()

    Run.クライアントForm = クライアントForm
    Run.クライアントFormLoadCompeted = True

    Dim clist As List(Of cItemData) = MyBase.CreateControlList()

    ' s_initControls selects a start month, and s_create全CSVデータ reads cmb開始年月.SelectedItem, so
    ' this order is required.
    Call s_initControls()

    Call s_create全CSVデータ()
    Call s_create画面表示用CSVデータ一覧()
  End Sub

  Private Sub s_initControls()
    With クライアントForm
      Dim inti開始年月_西暦YM As Int32 = 0
      If mAdo.isNullDate(mFirstCare_共通情報.Selected利用者請求_対象年月日) = False Then
        inti開始年月_西暦YM = fc.d日付関係.西暦YM_Int(mFirstCare_共通情報.Selected利用者請求_対象年月日)
      Else
        If fc.d日付関係.日付D_Int(fc.d日付関係.当日()) > 11 Then
          inti開始年月_西暦YM = fc.d日付関係.西暦YM_Int(fc.d日付関係.月初(fc.d日付関係.当日()))
        End If
      End If
      Dim intiToday西暦YM As Int32 = fc.d日付関係.西暦YM_Int(fc.d日付関係.当日())
      Dim inti年 As Int32 = intiToday西暦YM \ 100
      Dim inti月 As Int32 = intiToday西暦YM Mod 100
      ' The fiscal year starts in April. Today 202502 gives 2024 and so 202404; today 202506 gives
      ' 202504.
      Dim inti年度の開始年 As Int32 = inti年 - If(inti月 >= 4, 0, 1)
      Dim inti年度頭西暦YM As Int32 = inti年度の開始年 * 100 + 4

      Dim obj As cComboData
      ' Months run from April 2012 up to the current month. Each is inserted at index 0, so the
      ' newest month ends up at the top. The internal key is the yyyymm number as text.
      Dim int月 As Int32 = fc.d日付関係.西暦YM_Int(New Date(2012, 4, 1))
      Do
        obj = New cComboData(fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(int月), False), CStr(int月))
        .cmb開始年月.Items.Insert(0, obj)
        If fc.d日付関係.西暦YM_Int(fc.d日付関係.当日()) = int月 Then
          Exit Do
        End If
        ' Steps one month forward. The loop exits once the month just inserted equals the current
        ' month.
        int月 = fc.d日付関係.西暦YM_Int(fc.d日付関係.翌月または前月(fc.d日付関係.西暦YM_Int2Date月初(int月), 1))
      Loop
      ' Selects the current fiscal-year start. If no entry matches, the fallback below selects
      ' index 0, the current month.
      For Each obj In .cmb開始年月.Items
        If ToInt(obj.内部キー, False) = inti年度頭西暦YM Then
          .cmb開始年月.SelectedItem = obj
          Exit For
        End If
      Next
      If .cmb開始年月.SelectedItem Is Nothing Then
        .cmb開始年月.SelectedIndex = 0
      End If

      ' The handler is attached after the initial selection, so that selection does not trigger a
      ' reload; the constructor loads the history itself.
      AddHandler .cmb開始年月.SelectedIndexChanged, AddressOf クライアントForm_cmb開始年月Click

      mLbl合計_費用総額 = f_create合計用Label("費用総額")
      mLbl合計_国保連分 = f_create合計用Label("国保連分")
      mLbl合計_利用者分 = f_create合計用Label("利用者分")
      mLbl合計_介護保険分 = f_create合計用Label("介護保険分")
      mLbl合計_保険外分 = f_create合計用Label("保険外分")
      mLbl合計_その他 = f_create合計用Label("その他")

      Dim lbl合計 As New Label
      .Panel1.Controls.Add(lbl合計)
      lbl合計.Text = "【合　計】"
      lbl合計.Left = .Label1.Left - 30
      lbl合計.Top = 4
      lbl合計.AutoSize = True
      lbl合計.BringToFront()

      ' Set before the handler is attached, so the screen starts in latest-per-month mode without
      ' a premature rebuild.
      .CheckBox1.Checked = True
      AddHandler .CheckBox1.CheckedChanged, AddressOf クライアントForm_chk最新のみ表示Click

      ' Defines one extra button column at x 910, 50 wide. Its caption comes from
      ' クライアントForm_MyRequestボタン値 and its click goes to クライアントForm_MyButtonClick.
      Dim extra_Primary As New cExtraコントロール_定義
      With extra_Primary
        .ctl = New Button
        .left = 910
        .width = 50
        .comboList = New cComboData() {}
      End With

      .My一覧SelectListコントロール付き1._CreateControl(New My一覧SelectListコントロール付き.cExtraコントロール_定義() {extra_Primary}, 0)

      AddHandler .My一覧SelectListコントロール付き1._MyRequestボタン値, AddressOf クライアントForm_MyRequestボタン値
      AddHandler .My一覧SelectListコントロール付き1._MyButtonClick, AddressOf クライアントForm_MyButtonClick
      AddHandler .My一覧SelectListコントロール付き1._MyListDoubleClick, AddressOf evMy一覧リスト_DoubleClick
    End With
  End Sub

  ''' <summary>
  ''' Each label and sum pair holds the totals from the last display rebuild.
  ''' </summary>
  Dim mLbl合計_費用総額 As Label
  Dim m合計_費用総額 As Int64

  Dim mLbl合計_国保連分 As Label
  Dim m合計_国保連分 As Int64

  Dim mLbl合計_利用者分 As Label
  Dim m合計_利用者分 As Int64

  Dim mLbl合計_介護保険分 As Label
  Dim m合計_介護保険分 As Int64

  Dim mLbl合計_その他 As Label
  Dim m合計_その他 As Int64

  Dim mLbl合計_保険外分 As Label
  Dim m合計_保険外分 As Int64

  ''' <summary>
  ''' Creates a 100-wide right-aligned label whose right edge lines up with the header label named
  ''' by id, plus a small offset. For example, a 費用総額 header at Left 500 with Width 80 gives 500 +
  ''' 80 - 100 + 3 = 483. An unknown id leaves Left at its default.
  ''' </summary>
  Private Function f_create合計用Label(ByVal id As String) As Label
    Dim lbl As New Label
    クライアントForm.Panel1.Controls.Add(lbl)

    With lbl
      .AutoSize = False
      .TextAlign = System.Drawing.ContentAlignment.MiddleRight
      .Top = -1
      .Width = 100

      .Font = New Font("ＭＳ ゴシック", 9, FontStyle.Regular)

      If id = "費用総額" Then
        .Left = クライアントForm.lbl費用総額.Left + クライアントForm.lbl費用総額.Width - .Width + 3
      ElseIf id = "国保連分" Then
        .Left = クライアントForm.lbl国保連分.Left + クライアントForm.lbl国保連分.Width - .Width + 2
      ElseIf id = "利用者分" Then
        .Left = クライアントForm.lbl利用者分.Left + クライアントForm.lbl利用者分.Width - .Width + 3
      ElseIf id = "介護保険分" Then
        .Left = クライアントForm.lbl介護保険分.Left + クライアントForm.lbl介護保険分.Width - .Width + 1
      ElseIf id = "保険外分" Then
        .Left = クライアントForm.lbl保険外分.Left + クライアントForm.lbl保険外分.Width - .Width + 3
      ElseIf id = "その他" Then
        .Left = クライアントForm.lblその他.Left + クライアントForm.lblその他.Width - .Width - 18
      End If
    End With
    Return lbl
  End Function

  Public Overrides Sub クライアントForm_Myプログラム開始()
  End Sub

  ''' <summary>
  ''' Drops the form reference; the VisibleChanged handler checks for Nothing afterwards.
  ''' </summary>
  Public Overrides Sub クライアントForm_Nothing()
    クライアントForm = Nothing
  End Sub

  ''' <summary>
  ''' Returns Nothing, and IsDataOK returns True, as this screen has no editable data record.
  ''' </summary>
  Public Overrides Function Getデータ_基本() As cデータ_基本
    Return Nothing
  End Function

  Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
    Return クライアントForm
  End Function

  Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
    Return True
  End Function

  ''' <summary>
  ''' Shows or hides the shared category list to follow the form's visibility.
  ''' </summary>
  Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
    If クライアントForm Is Nothing Then Exit Sub
    If クライアントForm.Visible Then
      カテゴリ別共通リスト_通常表示()
    Else
      カテゴリ別共通リスト_非表示()
    End If
  End Sub

  Private Sub AddHandler_Sub()
    With クライアントForm
      AddHandler .VisibleChanged, AddressOf クライアントForm_最小化
      AddHandler .btnアップロード売上.Click, AddressOf クライアントForm_btnアップロードClick
      AddHandler .btnアップロード利用者職員.Click, AddressOf クライアントForm_btnアップロード利用者職員Click
    End With
  End Sub

  ''' <summary>
  ''' Only switches which cached list is displayed; the DB is not read again.
  ''' </summary>
  Private Sub クライアントForm_chk最新のみ表示Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Call s_create画面表示用CSVデータ一覧()
  End Sub

  ''' <summary>
  ''' A new start month changes the twelve-month range, so the history is reloaded from the DB
  ''' before the rebuild.
  ''' </summary>
  Private Sub クライアントForm_cmb開始年月Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Call s_create全CSVデータ()
    Call s_create画面表示用CSVデータ一覧()
  End Sub

#Region "有り得ないメソッド(カテゴリ別共通リスト_xxx)"
  Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
  End Sub

  Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
  End Sub

  Public Overrides Sub カテゴリ別共通リスト_Click(ByVal hokensyaNo As String)
  End Sub

  ''' <summary>
  ''' Reports that no category list is displayed for this screen.
  ''' </summary>
  Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
    Return en.XXリスト表示.リスト表示なし
  End Function
#End Region

  ''' <summary>
  ''' The sales path clears both flags. DoWork reads Upload全行 only on the user and staff path.
  ''' </summary>
  Private Sub クライアントForm_btnアップロードClick(ByVal sender As Object, ByVal e As EventArgs)
    If m認証.Is居宅版Free版 Then
      MsgBox("フリー版につきご利用できません。")
      Exit Sub
    End If
    利用者職員のみ = False
    Upload全行 = False
    UploadAsync()
  End Sub

  Private Sub クライアントForm_btnアップロード利用者職員Click(ByVal sender As Object, ByVal e As EventArgs)
    If m認証.Is居宅版Free版 Then
      MsgBox("フリー版につきご利用できません。")
      Exit Sub
    End If
    利用者職員のみ = True

    ' Cancelling here stops before any server contact. Otherwise the dialog's choice decides
    ' Upload全行.
    Using dlg As New dlgTMS_アップロード利用者職員情報
      dlg.ShowDialog(クライアントForm)
      If dlg.DialogResult <> DialogResult.OK Then
        Exit Sub
      End If
      Upload全行 = dlg.Upload全行
    End Using

    UploadAsync()
  End Sub

  ''' <summary>
  ''' These flags are set on the UI thread before the worker starts and are read inside DoWork.
  ''' </summary>
  Dim 利用者職員のみ As Boolean
  Dim Upload全行 As Boolean
  ''' <summary>
  ''' Holds the selection dialog after it closes, because DoWork reads its 請求計算結果_利用者リスト.
  ''' MyButtonClick declares a local with the same name.
  ''' </summary>
  Dim dlg As dlgTMS_アップロード利用者一覧選択
  Dim dlgProgress As dlgアップロード進行状況

  ''' <summary>
  ''' The target month captured from the dialog, written into each sales DB record.
  ''' </summary>
  Private m請求計算_対象年月YYYYMM_Int As Int32

  Private Sub UploadAsync()
    ' Unless the debug ini flag is set, the cloud ID is checked first. An unregistered ID or an
    ' exception shows a message and returns before any dialog opens or the main frame is disabled.
    If PropIni.IsDebugTMS_アップロード = False Then
      Try
        Dim uploader As New FcTmgProvider.TmgUploader
        Dim uploadResult As FcTmgProvider.TmgUploaderResult
        uploadResult = uploader.CheckCloudId()
        If uploadResult = FcTmgProvider.TmgUploaderResult.クラウドID未登録 Then
          Dim sb As New System.Text.StringBuilder
          sb.Append("失敗：サーバーでクラウドIDが登録されていません。")
          sb.AppendLine()
          sb.AppendLine()
          sb.Append("本機能は毎月の売上情報から経営支援に役立てる")
          sb.AppendLine()
          sb.Append("「ファーストケア・トータルマネジメント」に連携します。")
          sb.AppendLine()
          sb.Append("ご利用いただくには、別途お申し込みが必要です。")
          sb.AppendLine()
          sb.Append("詳細は弊社営業部までお気軽にご連絡ください。")
          sb.AppendLine()
          sb.Append("　　営業部：０１２−３４５−６７８９")
          MsgBox(sb.ToString)
          Exit Sub
        End If
      Catch ex As Exception
        MsgBox("失敗：アップロードプログラムで例外が発生しました。" + vbCr + ex.Message)
        Exit Sub
      End Try
    Else
      MsgBox("ini設定あり - クラウドID確認をスキップ")
    End If

    If 利用者職員のみ = False Then
      dlg = New dlgTMS_アップロード利用者一覧選択()
      ' Only a Cancel result aborts; any other result continues.
      If dlg.ShowDialog(クライアントForm) = DialogResult.Cancel Then
        Exit Sub
      End If
    End If

    ' Re-enabled in calculateCompleted, which runs either directly when the calculation yields no
    ' users or when the progress dialog closes.
    Run.メインフレームForm.Cursor = Cursors.WaitCursor
    Run.メインフレームForm.Enabled = False

    If 利用者職員のみ Then
      RunUploadWorkerAsync()
    Else
      ' The billing calculation runs on the UI thread. The worker is started only if at least one
      ' user result came back.
      dlg.execute請求計算()
      If dlg.請求計算結果_利用者リスト.Count > 0 Then
        m請求計算_対象年月YYYYMM_Int = dlg.請求対象年月YYYYMM_Int
        RunUploadWorkerAsync()
      Else
        ' With no users, nothing is uploaded and no DB record is written; only the main frame is
        ' re-enabled.
        calculateCompleted()
      End If
    End If

  End Sub

  ''' <summary>
  ''' The progress dialog is modeless. Its close button stays disabled until RunWorkerCompleted, so
  ''' the main frame cannot be re-enabled mid-upload.
  ''' </summary>
  Private Sub RunUploadWorkerAsync()
    dlgProgress = New dlgアップロード進行状況
    dlgProgress.Show(クライアントForm)
    dlgProgress.btn閉じる.Enabled = False
    dlgProgress.ProgressBar.Style = ProgressBarStyle.Marquee
    dlgProgress.ProgressBar.MarqueeAnimationSpeed = 100
    dlgProgress.Label.Text = "アップロード中です・・・"
    ' Each new dialog gets its own handler; closing it re-enables the main frame.
    AddHandler dlgProgress.FormClosed, AddressOf BackgroundWorker1_FormClosed
    backGroundWorkder.RunWorkerAsync()
  End Sub

  ''' <summary>
  ''' Runs on the worker thread and reports only through e.Result, a message string that
  ''' RunWorkerCompleted shows.
  ''' </summary>
  Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
    If 利用者職員のみ Then
      Try
        ' In debug mode the server call is skipped and success is reported along with the Upload全行
        ' value.
        If fc._IsDebug() Then
          e.Result = String.Format("成功：アップロードは完了しました。（全行：{0}）", Upload全行)
          Exit Sub
        End If

        Dim uploader As New FcTmgProvider.TmgUploader
        Dim uploadResult As FcTmgProvider.TmgUploaderResult
        uploadResult = uploader.Upload利用者職員情報(Upload全行)
        e.Result = GetUploadResultMessage(uploadResult)
      Catch ex As Exception
        e.Result = "失敗：アップロードプログラムで例外が発生しました。" + vbCr + ex.Message
      End Try
      Exit Sub
    End If
    ' Builds the upload data from the cloud ID and the dialog's billing results. Zero rows is
    ' stored as a failure record with empty CSV text.
    Dim data_TMS_アップロード用_売上情報データ As New cデータ_TMS_アップロード用_売上情報データ(PropDB.FC_クラウドID, dlg.請求計算結果_利用者リスト)
    If data_TMS_アップロード用_売上情報データ._pアップロード用_データ_Count = 0 Then
      e.Result = "失敗：アップロードするデータがありませんでした。"
      s_DB書込み_CSVアップロードデータ(e.Result.ToString, m請求計算_対象年月YYYYMM_Int, "")
      Exit Sub
    End If

    Dim listCSVイメージ行 As List(Of String) = data_TMS_アップロード用_売上情報データ.f_MakeTMS_CSVファイル_行イメージ()
    Try
      Dim FullPath As String
      ' The file goes to TMSデータ under the exe folder, in a per-run subfolder named from the
      ' current date and time, using the default system encoding. A write failure ends the run
      ' with no upload and no DB record.
      FullPath = aシステム関係.実行時のEXEパスを追加した完全パスを作成("TMSデータ")
      If Not fファイル関係.Isフォルダが存在(FullPath) Then
        fファイル関係.フォルダを作成(FullPath)
      End If
      Dim frameFolder As String = FullPath + "\" + d日付関係.和暦YMDHMS(d日付関係.当日())
      If Not fファイル関係.Isフォルダが存在(frameFolder) Then
        fファイル関係.フォルダを作成(frameFolder)
      End If
      FullPath = frameFolder + "\TMSデータ.csv"

      IO.File.WriteAllLines(FullPath, listCSVイメージ行.ToArray, System.Text.Encoding.Default)
    Catch ex As Exception
      e.Result = "失敗：ファイルを書込みできませんでした。" + vbCr + ex.Message
      Exit Sub
    End Try

    ' Joined with CRLF, the same separator s_create全CSVデータ splits on when it reads the stored text
    ' back.
    Dim csvRowsString As String = String.Join(vbCrLf, listCSVイメージ行.ToArray)

    Try
      If fc._IsDebug() Then
        e.Result = "成功：アップロードは完了しました。"
      Else
        Dim uploader As New FcTmgProvider.TmgUploader
        Dim uploadResult As FcTmgProvider.TmgUploaderResult
        uploadResult = uploader.UploadWith売上情報(csvRowsString)
        e.Result = GetUploadResultMessage(uploadResult)
      End If
    Catch ex As Exception
      e.Result = "失敗：アップロードプログラムで例外が発生しました。" + vbCr + ex.Message
    End Try
    ' The record is stored whether the upload succeeded or failed, with the result message and the
    ' CSV text.
    s_DB書込み_CSVアップロードデータ(e.Result.ToString, m請求計算_対象年月YYYYMM_Int, csvRowsString)
  End Sub

  Private Sub BackgroundWorker1_FormClosed(ByVal sender As Object, ByVal e As EventArgs)
    calculateCompleted()
  End Sub
  ''' <summary>
  ''' This handler runs on the UI thread. It shows the result, lets the user close the dialog, stops
  ''' the marquee and reloads the history so the new record appears.
  ''' </summary>
  Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
    dlgProgress.Label.Text = e.Result.ToString
    dlgProgress.btn閉じる.Enabled = True
    dlgProgress.ProgressBar.MarqueeAnimationSpeed = 0
    Call s_create全CSVデータ()
    Call s_create画面表示用CSVデータ一覧()
  End Sub

  Private Sub calculateCompleted()
    Run.メインフレームForm.Cursor = Cursors.Default
    Run.メインフレームForm.Enabled = True
  End Sub

  ''' <summary>
  ''' The list's result column shows the first two characters, 成功 or 失敗. Any unmapped value gives an
  ''' empty string, which the list shows as "----".
  ''' </summary>
  Private Function GetUploadResultMessage(ByVal result As FcTmgProvider.TmgUploaderResult) As String
    Select Case result
      Case FcTmgProvider.TmgUploaderResult.成功
        Return "成功：アップロードは完了しました。"
      Case FcTmgProvider.TmgUploaderResult.クラウドID未登録
        Return "失敗：サーバーでクラウドIDが登録されていません。"
      Case FcTmgProvider.TmgUploaderResult.その他
        Return "失敗：アップロードプログラムでエラーが発生しました。"
      Case FcTmgProvider.TmgUploaderResult.サーバー側エラー
        Return "失敗：サーバー側でエラーが発生しました。"
      Case FcTmgProvider.TmgUploaderResult.システム時間進みすぎ
        Return "失敗：サーバー側よりシステム時間が進みすぎています。"
      Case FcTmgProvider.TmgUploaderResult.システム時間遅れすぎ
        Return "失敗：サーバー側よりシステム時間が遅れすぎています。"
      Case Else
        Return ""
    End Select
  End Function


  ''' <summary>
  ''' The SelectAppend loop appends one row with a new GUID key, the target month, the current time,
  ''' the result cut to 300 half-width characters and the CSV text. Errors are shown in a message
  ''' box and not rethrown.
  ''' </summary>
  Private Sub s_DB書込み_CSVアップロードデータ(ByVal i実行結果 As String, ByVal i対象年月YYYYMM_Int As Int32, ByVal iCSVデータ_一つのString As String)
    Try
      Dim cmdNewId As cAdo
      For Each cmdNewId In New SelectAppend(cデータ_TMS_DB格納用._TBL名, AdoObj_Upd)
        Dim data As New cデータ_TMS_DB格納用
        With data
          .更新キー = Guid.NewGuid.ToString
          .対象年月 = i対象年月YYYYMM_Int
          .作成日時 = fc.d日付関係.当日()
          .実行結果 = s文字関係.Mid_半角文字数指定(i実行結果, 300, False)
          .CSVデータ = iCSVデータ_一つのString

        End With
        cmdNewId.Append()
        cmdNewId.Save_1レコード(data, Nothing)
      Next
    Catch ex As Exception
      MsgBox("DB書込みエラーです。- " + ex.Message)
    End Try
  End Sub


  ''' <summary>
  ''' A double-click opens the same detail view as the row's button.
  ''' </summary>
  Private Sub evMy一覧リスト_DoubleClick(ByVal Index As Integer, ByRef obj As c一覧ComboData)
    クライアントForm_MyButtonClick(Nothing, Index, New cComboData("", ""), -1)
  End Sub

  ''' <summary>
  ''' Rebuilds both history lists from the DB over twelve months from the selected start. For
  ''' example, 202404 gives 202404 through 202503.
  ''' </summary>
  Private Sub s_create全CSVデータ()
    m全アップロード履歴_リストOfリスト.Clear()
    m対象年月別_最新アップロード履歴_リストOfリスト.Clear()

    Dim intiFrom西暦YM As Int32 = ToInt(DirectCast(クライアントForm.cmb開始年月.SelectedItem, cComboData).内部キー, False)
    Dim intiTo西暦YM As Int32 = fc.d日付関係.西暦YM_Int翌月または前月(intiFrom西暦YM, 11)
    Dim cmd As cAdo
    For Each cmd In New SelectAll(cデータ_TMS_DB格納用._TBL名, String.Format("[対象年月] Between '{0}' And '{1}'", intiFrom西暦YM, intiTo西暦YM), "[対象年月] desc ,[作成日時] desc", AdoObj_Seq)
      Dim dataDB As New cデータ_TMS_DB格納用(cmd)

      ' The stored text is decoded, split into CSV lines and parsed into rows.
      Dim CsvイメージLit As String() = Split(fc.s文字関係.DecodeChar(dataDB.CSVデータ, True), vbCrLf)
      Dim 売上情報データ_リスト As List(Of cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ) = cデータ_TMS_アップロード用_売上情報データ.f_MakeFromCSV行データListToTMS_売上情報データ_リスト(CsvイメージLit)
      ' A record with no parsable rows gets a placeholder row with FK_利用者 "X". Element 0 then
      ' exists to carry the upload time and result, and "X" later means zero persons and no detail
      ' view.
      If 売上情報データ_リスト.Count = 0 Then
        Dim data売上情報 As New cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ
        data売上情報.FK_利用者 = "X"
        data売上情報.対象年月 = CStr(dataDB.対象年月)
        売上情報データ_リスト.Add(data売上情報)
      End If
      売上情報データ_リスト(0)._pアップロード日時 = dataDB.作成日時
      売上情報データ_リスト(0)._p実行結果 = fc.s文字関係.DecodeChar(dataDB.実行結果, True)
      m全アップロード履歴_リストOfリスト.Add(売上情報データ_リスト)

      Dim iInt対象西暦YM As Int32 = ToInt(売上情報データ_リスト(0).対象年月, False)

      ' Because of the query order, the first record met for a month is its latest, so later ones
      ' for the same month are skipped.
      Dim b既に追加済データがある As Boolean = False
      For Each 追加済_売上情報データ_リスト In m対象年月別_最新アップロード履歴_リストOfリスト
        Dim 既に追加済対象年月 As Int32 = ToInt(追加済_売上情報データ_リスト(0).対象年月, False)
        If iInt対象西暦YM = 既に追加済対象年月 Then
          b既に追加済データがある = True
          Exit For
        End If
      Next
      If b既に追加済データがある = False Then
        m対象年月別_最新アップロード履歴_リストOfリスト.Add(売上情報データ_リスト)
      End If

    Next
  End Sub

  ''' <summary>
  ''' Filter hook called for each displayed list; it returns True for every list.
  ''' </summary>
  Private Function f_Is条件絞込みOK(ByVal i追加する_iCSVデータ_リスト As List(Of cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ)) As Boolean
    Return True
  End Function

  ''' <summary>
  ''' Rebuilds the list control and totals from the cached lists. Totals are shown only in
  ''' latest-per-month mode, since the all-history list can hold several records for one month.
  ''' </summary>
  Private Sub s_create画面表示用CSVデータ一覧()
    With クライアントForm
      Dim iAddアップロード履歴_リストOfリスト As List(Of cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ)
      m表示用アップロード履歴_リストOfリスト.Clear()

      m合計_費用総額 = 0
      m合計_国保連分 = 0
      m合計_利用者分 = 0
      m合計_介護保険分 = 0
      m合計_保険外分 = 0
      m合計_その他 = 0
      If .CheckBox1.Checked Then
        For Each iAddアップロード履歴_リストOfリスト In m対象年月別_最新アップロード履歴_リストOfリスト
          m表示用アップロード履歴_リストOfリスト.Add(iAddアップロード履歴_リストOfリスト)
        Next
      Else
        For Each iAddアップロード履歴_リストOfリスト In m全アップロード履歴_リストOfリスト
          m表示用アップロード履歴_リストOfリスト.Add(iAddアップロード履歴_リストOfリスト)
        Next
      End If

      Dim s表示件数 As String
      s表示件数 = "表示件数:{0} 件"
      .lbl表示件数.Text = String.Format(s表示件数, 0)

      With .My一覧SelectListコントロール付き1
        .My一覧SelectList1.ListClear()

        ._ShowAllButton(False)
        .My一覧SelectList1.BeginUpdate()

        Dim 売上情報データ_リスト As List(Of cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ)
        For Each 売上情報データ_リスト In m表示用アップロード履歴_リストOfリスト
          If Not f_Is条件絞込みOK(売上情報データ_リスト) Then
            Continue For
          End If

          Dim m一覧SelectListData As New c一覧ComboData(False, "", "", Guid.NewGuid.ToString)
          m一覧SelectListData.表示テキスト情報 = New List(Of cComboData.ComboTextItem)

          Dim c表示色 As Drawing.Color = Drawing.Color.Black
          ' Column positions come from the header labels on the form. The upload time is shown
          ' from its sixth character onward.
          c一覧表示_基本クラス.Create表示項目(m一覧SelectListData, d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(ToInt(売上情報データ_リスト(0).対象年月, False)), False), クライアントForm.Label8.Left, c表示色, False, False, 9)
          c一覧表示_基本クラス.Create表示項目(m一覧SelectListData, Mid(fc.d日付関係.和暦YMDHM(売上情報データ_リスト(0)._pアップロード日時), 6), クライアントForm.Label4.Left, c表示色, False, False, 9)

          ' Only the first two characters are shown; text containing 失敗 is drawn in dark red.
          Dim s実行結果 As String = Mid(売上情報データ_リスト(0)._p実行結果, 1, 2)
          If "" = s実行結果 Then
            s実行結果 = "----"
          End If
          Dim c失敗 As Color = c表示色
          If InStr(s実行結果, "失敗") > 0 Then
            c失敗 = Color.FromArgb(192, 0, 0)
          End If
          c一覧表示_基本クラス.Create表示項目(m一覧SelectListData, s実行結果, クライアントForm.Label7.Left, c失敗, False, False, 9)

          ' Deduplicates rows by FK_利用者, with Nothing stored as "", so the person count is the
          ' number of distinct users. Rows for A, A and B give 2名.
          Dim d売上_TMS_リスト As New Dictionary(Of String, cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ)

          For Each item売上情報データ In 売上情報データ_リスト
            Dim obj As cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ = Nothing
            Dim strキー As String = item売上情報データ.FK_利用者
            If strキー Is Nothing Then
              strキー = ""
            End If
            If d売上_TMS_リスト.TryGetValue(strキー, obj) Then
            Else
              obj = cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ.Clone(item売上情報データ)
              d売上_TMS_リスト.Add(strキー, obj)
            End If
          Next

          Dim s_FK_利用者 As String = ""
          Dim key As String = ""
          ' Leaves key as the FK of the last dictionary entry. For a placeholder record the only
          ' key is "X", which forces the count to 0.
          For Each kvPair As KeyValuePair(Of String, cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ) In d売上_TMS_リスト
            Dim data_売上_TMS As cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ = kvPair.Value
            key = data_売上_TMS.FK_利用者
          Next

          Dim d売上情報_CSV一覧_Row As New cTMS売上情報_CSV一覧_Row()
          ' The amounts are summed over all rows of the record, not over the deduplicated
          ' dictionary.
          d売上情報_CSV一覧_Row.sum金額AtTMSアップロード_CSVデータ一覧(売上情報データ_リスト)

          m合計_費用総額 += d売上情報_CSV一覧_Row.総売上
          m合計_国保連分 += d売上情報_CSV一覧_Row.国保連分
          m合計_利用者分 += d売上情報_CSV一覧_Row.利用者総額
          m合計_介護保険分 += d売上情報_CSV一覧_Row.介護保険分
          m合計_保険外分 += d売上情報_CSV一覧_Row.保険外分
          m合計_その他 += d売上情報_CSV一覧_Row.その他分

          Dim i人数 As Int32 = d売上_TMS_リスト.Count
          If key = "X" Then
            i人数 = 0
          End If
          ' The person count is padded to width 2. The amounts use currency format, right-aligned
          ' to width 10, or 9 for the user amount.
          c一覧表示_基本クラス.Create表示項目(m一覧SelectListData, String.Format("{0,2}名", i人数), クライアントForm.Label1.Left, c表示色, False, False, 9)
          c一覧表示_基本クラス.Create表示項目(m一覧SelectListData, String.Format("{0, 10:C} ", d売上情報_CSV一覧_Row.総売上), クライアントForm.lbl費用総額.Left - 10, c表示色, False, False, 9)
          c一覧表示_基本クラス.Create表示項目(m一覧SelectListData, String.Format("{0, 10:C} ", d売上情報_CSV一覧_Row.国保連分), クライアントForm.lbl国保連分.Left - 10, c表示色, False, False, 9)
          c一覧表示_基本クラス.Create表示項目(m一覧SelectListData, String.Format("{0, 9:C} ", d売上情報_CSV一覧_Row.利用者総額), クライアントForm.lbl利用者分.Left - 10 + 6, c表示色, False, False, 9)
          c一覧表示_基本クラス.Create表示項目(m一覧SelectListData, String.Format("{0, 10:C} ", d売上情報_CSV一覧_Row.介護保険分), クライアントForm.lbl介護保険分.Left + 22, c表示色, False, False, 9)
          c一覧表示_基本クラス.Create表示項目(m一覧SelectListData, String.Format("{0, 10:C} ", d売上情報_CSV一覧_Row.保険外分), クライアントForm.lbl保険外分.Left + 20, c表示色, False, False, 9)
          c一覧表示_基本クラス.Create表示項目(m一覧SelectListData, String.Format("{0, 10:C} ", d売上情報_CSV一覧_Row.その他分), クライアントForm.lblその他.Left + 4, c表示色, False, False, 9)

          .My一覧SelectList1.ListAdd(m一覧SelectListData)
        Next
        .My一覧SelectList1.EndUpdate()
        クライアントForm.lbl表示件数.Text = String.Format(s表示件数, .My一覧SelectList1.List.Count)
      End With
      If .CheckBox1.Checked Then
        mLbl合計_費用総額.Text = String.Format("{0:C}", m合計_費用総額)
        mLbl合計_国保連分.Text = String.Format("{0:C}", m合計_国保連分)
        mLbl合計_利用者分.Text = String.Format("{0:C}", m合計_利用者分)
        mLbl合計_介護保険分.Text = String.Format("{0:C}", m合計_介護保険分)
        mLbl合計_保険外分.Text = String.Format("{0:C}", m合計_保険外分)
        mLbl合計_その他.Text = String.Format("{0:C}", m合計_その他)
      Else
        mLbl合計_費用総額.Text = ""
        mLbl合計_国保連分.Text = ""
        mLbl合計_利用者分.Text = ""
        mLbl合計_介護保険分.Text = ""
        mLbl合計_保険外分.Text = ""
        mLbl合計_その他.Text = ""
      End If
    End With
  End Sub

  ''' <summary>
  ''' Supplies the caption 詳細 for each row's button.
  ''' </summary>
  Private Sub クライアントForm_MyRequestボタン値(ByRef value As Object, ByVal データ絶対位置_Index As Integer, ByVal カラムIndex As Integer, ByVal ctl As Control)
    Dim s日付和暦 As String
    s日付和暦 = fc.d日付関係.和暦YMDHM(m表示用アップロード履歴_リストOfリスト(データ絶対位置_Index)(0)._pアップロード日時)
    value = "詳細"
  End Sub

  ''' <summary>
  ''' データ絶対位置_Index indexes the displayed list. A placeholder record shows a message instead of
  ''' opening the CSV detail dialog.
  ''' </summary>
  Private Sub クライアントForm_MyButtonClick(ByVal sender As Object, ByVal データ絶対位置_Index As Integer, ByVal cd As cComboData, ByVal カラムIndex As Integer)
    If "X" = m表示用アップロード履歴_リストOfリスト(データ絶対位置_Index)(0).FK_利用者 Then
      MsgBox("アップロードしたデータはありません。")
      Exit Sub
    End If

    Dim dlg As New dlgCSV_データ一覧
    With dlg
      .TMSデータ_CSVリスト = m表示用アップロード履歴_リストOfリスト(データ絶対位置_Index)
      .対象年月 = ToInt(m表示用アップロード履歴_リストOfリスト(データ絶対位置_Index)(0).対象年月, False)
      .ShowDialog()
    End With
  End Sub

#Region " SaveCSV_DataToFile "
  ''' <summary>
  ''' Saves the given CSV lines to a user-chosen file named after the target month. A Nothing list,
  ''' or one with one line or fewer, is refused with a message.
  ''' </summary>
  Public Shared Sub s_SaveCSV_DataToFile(ByVal i対象年月YYYYMM_Int As Int32, ByVal iCsvデータ_リスト As List(Of String))

    If iCsvデータ_リスト Is Nothing OrElse iCsvデータ_リスト.Count <= 1 Then
      MsgBox("出力するアップロードデータがありません。")
      Exit Sub
    End If

    Dim dlg As New SaveFileDialog
    With dlg
      .InitialDirectory = ""
      .CheckPathExists = True
      .FileName = "売上情報データ_" + d日付関係.和暦YM(d日付関係.西暦YM_Int2Date月初(i対象年月YYYYMM_Int), False) + "分"
      .Filter = "CSVファイル(*.csv)|*.csv|全てのファイル(*.*)|*.*"

      If .ShowDialog() = DialogResult.Cancel Then Exit Sub

      Try
        IO.File.WriteAllLines(.FileName, iCsvデータ_リスト.ToArray, System.Text.Encoding.Default)
      Catch ex As Exception
        MsgBox("ファイル書き込みエラーです。 - " + ex.Message, MsgBoxStyle.Critical)
      End Try

    End With
  End Sub
#End Region

End Class
