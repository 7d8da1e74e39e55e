' Holds the module-wide state that Run's procedures share: the frame, list, preview and client
' forms that DispatchPage, InitWindow and 印刷FormRenew create and place, the screen numbers that
' select what is shown, the filtered 利用者 array that list rows and clicks index into, and the yomi
' option that filters it.
Partial Module Run
  '******************************************
  'ウィンドウ管理
  '******************************************
  '--------------------------------------------------------------------------------
  'メインウィンドウ
  '--------------------------------------------------------------------------------
  'メインウィンドウの実体
  Public メインフレームForm As Form
  '利用者リストForm
  Public 利用者リストForm As f利用者リスト
  '印刷プレビューForm
  Public 印刷プレビューForm As d印刷プレビュー
  'クライアントウィンドウの実体
  Public クライアントForm As Form
  '--------------------------------------------------------------------------------
  'クライアントClass
  Public クライアントClass As c画面_基本
  '--------------------------------------------------------------------------------
  'クライアントForm　ロード完了したか?
  Public クライアントFormLoadCompeted As Boolean = False
  '--------------------------------------------------------------------------------
  '表示画面　大項目、小項目No
  Public ExeMode As Integer = 0
  ''' <summary>
  ''' MajorNo and MinorNo pick the screen in DispatchPage; PageNo picks the list header text in
  ''' RenewRiyosyaList.
  ''' </summary>
  Public MajorNo As Integer = 0
  Public MinorNo As Integer = 0
  Public PageNo As Integer = 0
  '--------------------------------------------------------------------------------
  '利用者リストキャッシュ
  '(カテゴリー以外の条件で、選択されている)
  Public NowRiyosyaList() As c利用者リスト
  '--------------------------------------------------------------------------------

  '--------------------------------------------------------------------------------
#Region "利用者リストオプション"
  '利用者リストオプション　検索
  Public RiyosyaListOptionYomi As Integer = 1
  Public RiyosyaListOptionTanto As String = ""
  Public RiyosyaListOptionYuko As Boolean = True

  '--------------------------------------------------------------------------------

#End Region
  '***********************************************
  '印刷関連
  '***********************************************
  Private m印刷ドキュメント名 As String = ""
  ''' <summary>濁点と半濁点を　ことかなに無理やりおきなおし</summary>
  Private YOMI_KANA As String = "　あかさたなはまやらわ"

End Module
