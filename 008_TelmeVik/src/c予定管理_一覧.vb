''' <summary>
''' 予定管理 一覧表示 (page 0): one row per user for the chosen month with the plan state, the staff
''' in charge and the planned units from T_予定管理_月単位情報 and T_予定管理_単位数管理. Filtering by
''' reading, staff, month and 居宅/予防 comes from c一覧表示_基本クラス; page 1 in service mode is
''' c予定管理_提供モード_利用者_事業者別_一覧.
''' </summary>
Public Class c予定管理_一覧
  Inherits c一覧表示_基本クラス

  Private mクライアントForm As f予定管理_一覧

  Private m画面_SelectList As My一覧SelectList
  Private m画面_担当者combo, m画面_基準年月combo As ComboBox
  Private m画面_よみSelect As MySelectYomi
  Private m画面_無効Check As CheckBox
  Private m画面_居宅ボタン, m画面_予防ボタン As MyButton
  Private m画面_lbl表示件数 As Label

  Public ReadOnly Property クライアントForm() As f予定管理_一覧
    Get
      If mクライアントForm Is Nothing Then
        画面_基準年月 = fc.d日付関係.西暦YM_Int2Date月初(mFirstCare_共通情報.Selected基準年月)
        mクライアントForm = New f予定管理_一覧
        With mクライアントForm
          m画面_SelectList = .My一覧SelectList1
          m画面_担当者combo = .cmb担当者
          m画面_基準年月combo = .cmb対象年月
          m画面_よみSelect = .MySelectYomi1
          m画面_無効Check = .chk無効
          m画面_居宅ボタン = .MyBtn居宅
          m画面_予防ボタン = .MyBtn予防
          m画面_lbl表示件数 = .lbl表示件数
          ' The page buttons (利用者別 / 利用者・事業者別) exist only in service-provision mode.
          .My予定管理_提供モード_一覧PageButton1.Visible = fc.Isサービス提供モード
          AddHandler .btn利用提供票別表印刷.Click, AddressOf クライアントForm_利用提供票別表印刷Click
          AddHandler .btn利用者管理表印刷.Click, AddressOf クライアントForm_利用者管理表印刷Click
        End With
      End If
      Return mクライアントForm
    End Get
  End Property

  Public Overrides ReadOnly Property Is新規作成時の複写あり() As Boolean
    Get
      Return False
    End Get
  End Property
  Public Overrides Sub クライアントForm_Nothing()
    mクライアントForm = Nothing
  End Sub
  Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
    Return クライアントForm
  End Function
  Public Overrides ReadOnly Property 画面_SelectList() As My一覧SelectList
    Get
      Return m画面_SelectList
    End Get
  End Property
  Public Overrides ReadOnly Property 画面_担当者combo() As System.Windows.Forms.ComboBox
    Get
      Return m画面_担当者combo
    End Get
  End Property
  Public Overrides ReadOnly Property 画面_基準年月combo() As System.Windows.Forms.ComboBox
    Get
      Return m画面_基準年月combo
    End Get
  End Property
  Public Overrides ReadOnly Property 画面_よみSelect() As MySelectYomi
    Get
      Return m画面_よみSelect
    End Get
  End Property
  Public Overrides ReadOnly Property 画面_無効Check() As System.Windows.Forms.CheckBox
    Get
      Return m画面_無効Check
    End Get
  End Property
  Public Overrides ReadOnly Property 画面_居宅ボタン() As MyButton
    Get
      Return m画面_居宅ボタン
    End Get
  End Property
  Public Overrides ReadOnly Property 画面_予防ボタン() As MyButton
    Get
      Return m画面_予防ボタン
    End Get
  End Property
  Public Overrides ReadOnly Property 画面_lbl表示件数() As System.Windows.Forms.Label
    Get
      Return m画面_lbl表示件数
    End Get
  End Property

  Public Sub New()
    MyBase.New()
    Run.クライアントForm = クライアントForm
    Run.クライアントFormLoadCompeted = True
    Dim oldCursor As System.Windows.Forms.Cursor = クライアントForm.Cursor
    Try
      クライアントForm.Cursor = Cursors.WaitCursor
      Call Make初期データリスト(mCashManager.mRiyosya)
    Catch ex As Exception
      MsgBox("予定管理 一覧 でエラー - " & ex.Message & vbCr & ex.StackTrace)
    End Try
    クライアントForm.Cursor = oldCursor
  End Sub

  Public Overrides Sub 一覧表示データ_読み直し()
    Call Make初期データリスト(mCashManager.mRiyosya)
  End Sub

  ''' <summary>
  ''' The base builds one row per listed user; the month's plan rows then add the plan state, the
  ''' confirmation date, the staff in charge and the unit totals over all of the user's services
  ''' ('試算' plans are left out).
  ''' </summary>
  Public Overrides Sub Make初期データリスト(ByVal LoadList() As Object)
    MyBase.Make初期データリスト(LoadList)

    Dim rows As New Dictionary(Of String, c一覧表示_データクラス)
    For Each d In Me.一覧データリスト
      If d Is Nothing OrElse d.利用者キャッシュデータ Is Nothing Then Continue For
      d.表示用_プラン状態 = "" : d.表示用_利用単位数 = 0 : d.表示用_給付単位数 = 0 : d.表示用_自費単位数 = 0
      rows(d.利用者キャッシュデータ.PK_Key) = d
    Next

    Dim sSql As String = String.Format(
      "Select M.[FK_利用者] As [利用者], M.[ケアプラン_状態], M.[ケアプラン_担当者コード], M.[最終確定日時], K.[訪通_当月単位数], K.[訪通_保険対象_当月単位数], K.[自費分振分け単位数] " &
      "From {0} M Left Outer Join {1} K On K.[レコード削除情報] Is Null And K.[年月] = M.[ケアプラン_対象年月] And K.[FK_利用者] = M.[FK_利用者] " &
      "{2} M.[ケアプラン_状態] <> '試算' And M.[ケアプラン_対象年月] = @対象年月 Order By M.[FK_利用者]",
      "T_予定管理_月単位情報", "T_予定管理_単位数管理", mAdo.AdoMakeSqlWhere("M", False))

    With fc.AdoObj_Seq
      .パラメータ("@対象年月", CStr(fc.d日付関係.西暦YM_Int(Me.Option基準年月))).GetRs(sSql)
      Dim row As c一覧表示_データクラス = Nothing
      Do While .EOF = False
        If rows.TryGetValue(.GetString("利用者"), row) Then
          ' One user may have a row per service; a state other than 確定 on any of them shows.
          Dim st As String = .GetString("ケアプラン_状態")
          If "" = row.表示用_プラン状態 OrElse "確定" = row.表示用_プラン状態 Then row.表示用_プラン状態 = st
          If "" <> .GetString("ケアプラン_担当者コード") Then row.一覧表示用_担当者ID = .GetString("ケアプラン_担当者コード")
          row.表示用_更新日時 = .GetDate("最終確定日時")
          row.表示用_利用単位数 += mAdo.Null2Int(.GetInt("訪通_当月単位数"))
          row.表示用_給付単位数 += mAdo.Null2Int(.GetInt("訪通_保険対象_当月単位数"))
          row.表示用_自費単位数 += mAdo.Null2Int(.GetInt("自費分振分け単位数"))
        End If
        .MoveNext()
      Loop
    End With
  End Sub

  Public Overrides Sub Display1行分(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)
    MyBase.Display1行分(cd, id)
    If id.利用者キャッシュデータ Is Nothing Then Return

    Dim k As Color = Color.Black
    ' Each column is drawn at its header's place on the form (状態 312, 担当者 353, 週月スケジュール 442,
    ' 確定・再確定日時 550, 予定分 672, 国保請求 725, 超過分 799).
    If "" = id.表示用_プラン状態 Then
      Call Create表示項目(cd, "(当月分なし)", 442, Color.FromArgb(192, 0, 0), False, False, 9)
    Else
      Call Create表示項目(cd, id.表示用_プラン状態, 312, IIf("確定" = id.表示用_プラン状態, k, Color.FromArgb(192, 0, 0)), False, False, 9)
    End If

    Dim tanto As String = id.Dis担当者名
    If "" <> id.一覧表示用_担当者ID Then
      Dim t As cデータ_ログイン = mCashManager.Get職員情報(id.一覧表示用_担当者ID)
      If "" <> t.Sei Then tanto = t.Sei
    End If
    Call Create表示項目(cd, tanto, 353, k, False, False, 9)

    If "" = id.表示用_プラン状態 Then Return
    Call Create表示項目(cd, fc.d日付関係.和暦MD(id.表示用_更新日時, True), 550, k, False, False, 9)
    Call Create表示項目(cd, fc.s文字関係.To文字列_半角文字数桁固定(Format(id.表示用_利用単位数, "##,##0"), 6, False), 672, k, False, False, 9)
    Call Create表示項目(cd, fc.s文字関係.To文字列_半角文字数桁固定(Format(id.表示用_給付単位数, "##,##0"), 6, False), 725, k, False, False, 9)
    Call Create表示項目(cd, fc.s文字関係.To文字列_半角文字数桁固定(Format(id.表示用_自費単位数, "##,##0"), 6, False), 799, k, False, False, 9)
  End Sub

  Public Overrides Function Get選択済みキー情報() As String
    Return mFirstCare_共通情報.Selected利用者Key
  End Function

  Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
    Return en.XXリスト表示.リスト表示なし
  End Function

  ' Which print the dialog opened by the list's print buttons leads to on OK.
  Private m印刷タイプ As String = ""

  Private Sub クライアントForm_利用提供票別表印刷Click(ByVal sender As Object, ByVal e As EventArgs)
    m印刷タイプ = "利用提供票・別表"
    Run.Show利用者一覧リスト付き_ダイアログ(New c印刷ダイアログ_一括_提供票や別表など, True, False, False)
  End Sub

  Private Sub クライアントForm_利用者管理表印刷Click(ByVal sender As Object, ByVal e As EventArgs)
    m印刷タイプ = "利用者管理表"
    Run.Show利用者一覧リスト付き_ダイアログ(New c印刷ダイアログ_利用者管理表, False, False, False)
  End Sub

  ''' <summary>On OK the chosen month's planned slips (or the client management table) go to the preview.</summary>
  Public Overrides Sub 利用者一覧リスト付き_ダイアログ_Closed()
    If Run.利用者一覧リスト付き_ダイアログ_戻り値 <> en.吹き出し_戻り値.OK Then Return
    m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
    If "利用者管理表" = m印刷タイプ Then
      Call New c印刷_利用者管理表().Exec利用者管理表印刷()
    Else
      Dim dlg As New d印刷中
      dlg.InitContors("印刷中です...", "印刷準備をしています...")
      dlg.Show()
      Call New c印刷_利用提供票_別表().Exec利用提供票_別表印刷(en.プランまたは実績.プラン, dlg, dlg.lblMsg, dlg.pbar進行状況)
      dlg.Close()
      If dlg.Isキャンセル Then Return
    End If
    Call New c印刷プレビュー(en.印刷_方向.よこ, m印刷タイプ).Show(0, m印刷処理.PrintDataListOfList.Count - 1)
  End Sub

End Class
