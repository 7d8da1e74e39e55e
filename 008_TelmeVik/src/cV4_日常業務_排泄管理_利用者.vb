' Runs the excretion-record screen for one resident: it loads that resident's rows of T_日常業務_排泄記録
' into c排泄_利用者単位集計データ, then shows them as a weekly view with per-day counts, a list of records in
' the displayed week, and a list of warnings. Adding, editing and deleting go through the d排泄_利用者
' dialog, and in the methods here they only change the in-memory list: they set IsAdd, IsUpdate or
' IsDelete, or move an entry into 排泄削除_リスト. InvokeSaveData then hands updateProc to a locked
' update, which writes the marks to the table and clears them. Successful loads, adds and edits
' all end in show画面表示, the method that rebuilds every on-screen list from the in-memory data. The
' nested classes hold one record, the per-resident list with its derived intervals and warnings,
' and warning and interval records, each ordered by 記録日時.
Option Strict Off
Option Explicit On

''' <summary>
''' Screen class for one resident's excretion records; it owns the form, the in-memory record list
''' and the pending deletions between a load and the next save.
''' </summary>
Public Class cV4_日常業務_排泄管理_利用者
	Inherits c画面_基本
	'=========================================================================================
	'１．クラス設定・プロパティー・メソッド
	'=========================================================================================
	'クライアントフォーム ============================================================================================
	Private WithEvents クライアントForm As fV4_日常生活_排泄管理_利用者
	'クラス定数========================================================================================================
	Public Const DB_TBL_NAME As String = "T_日常業務_排泄記録"
	'クラス変数=======================================================================================================
	'転送クエリー
	Private mFindStr As String = "[FK_利用者] = '{0}'" 　'検索文字列
	Private mKey1 As String = ""
	Private mKey2 As String = ""
	Private mKey3 As String = ""
	Private mKey4 As String = ""

	Private mOrderStr As String = "" '並び順文字列
	''' <summary>
	''' Key of the resident whose data is loaded now; compared against the selected key so the same
	''' resident is not reloaded, and used as the resident of every row appended in updateProc and
	''' in printing.
	''' </summary>
	Private mOld_FK_利用者 As String
	'見出し一覧
	Private m見出し記録日時_リスト As New List(Of Label)
	'見出し一覧
	Private m見出し一覧設定_リスト As New List(Of Label)
	Private m見出し個別設定_リスト As New List(Of Button)
	Private m見出し注意_リスト As New List(Of Label)
	Private mバイタル項目CheckBox_リスト As New List(Of CheckBox)
	Private mバイタル項目色_リスト As New List(Of Panel)
	Private mIsリフレッシュ_chkバイタル項目 As Boolean

	Private mData As cデータ_排泄管理
	Private mスケジュール情報 As cデータ_利用者_スケジュール情報
	''' <summary>
	''' Entries already stored in the table (non-empty 更新キー) that were removed from or replaced in
	''' the working list; updateProc deletes their rows and then starts a new empty list.
	''' </summary>
	Private 排泄削除_リスト As New List(Of c排泄_Data)
	Private m排泄_データIdx As Integer = 0
	Private mページボタン As cV4_ページボタン
	''' <summary>
	''' Working copy that every screen, save and print method reads; InvokeLoadData replaces it
	''' whenever a resident is loaded.
	''' </summary>
	Private c排泄_利用者単位集計データ As New 排泄_利用者単位集計データ
	Private 排泄間隔_リスト As New List(Of c排泄間隔)
	Private m利用者スケジュール情報 As cデータ_利用者_スケジュール情報
	''' <summary>
	''' Filled by cデータ_食事摂取.Loadデータ when the resident changes; show画面表示 sums fluid intake from it
	''' for each day of the week.
	''' </summary>
	Private io食事摂取データリスト As New List(Of cデータ_食事摂取)
	''' <summary>
	''' The first entry into TabPage2 builds the page buttons; later entries only make the existing
	''' buttons visible again.
	''' </summary>
	Private IsTabPage2Clicked As Boolean = False
	''' <summary>
	''' Keys of changed rows, built by InvokeSaveData and read by updateProc, so the two must run in
	''' that order.
	''' </summary>
	Private mUpdSql As cSqlString
	'一覧ボタンでの切替えフラグ
	Private mIs画面切替え直前 As Boolean = False

	'   V4   新規変数　2007/02/02
	'=======================================================================================
	'   機能    : 　
	'   返り値  :  
	'   機能説明: 
	'   備考    :  
	'   引数    : なし
	'=======================================================================================
	Public Sub New()
		' The order matters: the form exists and its handlers are attached before Run receives it,
		' and mData is built last from the base control list.
		MyBase.New()

		クライアントForm = New fV4_日常生活_排泄管理_利用者

		If fc.Is施設系 Then
			クライアントForm.PictureBox1.Image = My.Resources.背景_4_日常業務
		Else
			クライアントForm.PictureBox1.Image = My.Resources.背景_3_プラン
		End If
		'初期化処理
		初期処理前_コントロール非表示()
		' Built with a False flag here; クライアントForm_Myプログラム開始 replaces it with a True-flag instance
		' each time the screen starts.
		mスケジュール情報 = New cデータ_利用者_スケジュール情報(CDate("平成21年4月1日"), CDate("2020/12/31"), 0, False)

		'コンボボックス初期化
		initControls()

		'AddHandler処理
		AddHandler_Sub()

		Run.クライアントForm = クライアントForm
		Run.クライアントFormLoadCompeted = True

		'数値をデザイン時の値に戻す
		c統計情報.Clear数値項目_デザイン値(クライアントForm)

		mData = New cデータ_排泄管理(MyBase.CreateControlList, DB_TBL_NAME)
	End Sub

	Private Sub initControls()
		'------------------------------------------------------------
		Call initCombo()

		' Marks the check-box display for refresh; カテゴリ別共通リスト_Click also sets this flag around a
		' restart.
		mIsリフレッシュ_chkバイタル項目 = True
	End Sub

	'   機能    : 　
	'   返り値  :  
	'   機能説明: 
	'   備考    :  
	'   引数    : なし
	'=======================================================================================
	Public Overrides Sub クライアントForm_Myプログラム開始()
		' Reloads only when the selected resident differs from mOld_FK_利用者, so returning to the
		' same resident keeps any unsaved in-memory changes on screen.
		Dim i As Integer
		Dim controls() As Control
		With クライアントForm

			'   (V4はCF22利用者単位クラスを削除) 
			If mOld_FK_利用者 <> mFirstCare_共通情報.Selected利用者Key Then
				' Updated before the load so that updateProc and printing, which read this field,
				' refer to the newly loaded resident.
				mOld_FK_利用者 = mFirstCare_共通情報.Selected利用者Key
				Using New cWaitカーソル(クライアントForm, True)
					'   データ読み込み
					Me.InvokeLoadData(, mFirstCare_共通情報.Selected利用者Key)

					' The meal data is loaded after InvokeLoadData, whose own redraw has already
					' run by then.
					cデータ_食事摂取.Loadデータ(io食事摂取データリスト, mFirstCare_共通情報.Selected利用者Key)
					'   画面(V3の再表示に当たる処理)
					Me.InvokeData2Screen()
				End Using

			End If
			'利用者パネルの表示(FK_利用者_V4)
			Me.bcShow利用者パネル(mFirstCare_共通情報.Selected利用者Key)



			' The first term subtracts one, so the upper bound equals the total count minus one.
			' With counts 7, 0, 0 and 0 the bound is 6 and the array has 7 slots; with all four
			' lists empty the array has no slots.
			ReDim controls(m見出し記録日時_リスト.Count - 1 + m見出し一覧設定_リスト.Count + m見出し個別設定_リスト.Count + m見出し注意_リスト.Count)
			i = 0
			For a As Integer = 0 To m見出し記録日時_リスト.Count - 1
				controls(i) = m見出し記録日時_リスト(a)
				i += 1
			Next
			For a As Integer = 0 To m見出し一覧設定_リスト.Count - 1
				controls(i) = m見出し一覧設定_リスト(a)
				i += 1
			Next
			For a As Integer = 0 To m見出し個別設定_リスト.Count - 1
				controls(i) = m見出し個別設定_リスト(a)
				i += 1
			Next
			For a As Integer = 0 To m見出し注意_リスト.Count - 1
				controls(i) = m見出し注意_リスト(a)
				i += 1
			Next

			' Grows the array by one slot so btn印刷 is shown together with the header controls.
			ReDim Preserve controls(UBound(controls) + 1)
			controls(UBound(controls)) = .btn印刷

			初期処理前_コントロール全表示(controls)


			'全コントロールを有効
			Debug.WriteLine(System.Threading.Thread.CurrentThread.GetApartmentState)
			' Enables the controls only when a resident key is selected; the two list-switch
			' buttons are passed to the base method as a separate array.
			Call MyBase.初期状態_コントロール全有効化("" <> mFirstCare_共通情報.Selected利用者Key, New Control() {.btn一覧設定, .btn利用者別設定})

			'   利用者の一覧画面右上のファンクションリストに反映
			Me.Notifyカテゴリ別共通リスト_Refresh()

			クライアントForm_chkバイタル項目Click(Nothing, Nothing)

			.btn新規.Focus()

			' Replaces the constructor's schedule instance with one built with a True flag.
			mスケジュール情報 = New cデータ_利用者_スケジュール情報(CDate("平成21年4月1日"), CDate("2020/12/31"), 0, True)
			m利用者リスト.Show利用者リスト(True)
			' btn新規 follows whether TabPage2 can take focus; the tab Enter handlers also switch
			' it.
			If (クライアントForm.TabPage2.CanFocus) Then
				クライアントForm.btn新規.Enabled = True
			Else
				クライアントForm.btn新規.Enabled = False
			End If

		End With
	End Sub


	Private Sub initCombo()

	End Sub

	Private Sub init利用者別バイタル_基礎データ()
		With クライアントForm

		End With
	End Sub

	'   機能    : 　
	'   返り値  :  
	'   機能説明: 
	'   備考    :  
	'   引数    : なし
	'=======================================================================================
	Public Overrides Sub クライアントForm_Nothing()
		クライアントForm = Nothing
	End Sub


	'   機能    : 　
	'   返り値  :  
	'   機能説明: 
	'   備考    :  
	'   引数    : なし
	'=======================================================================================
	Public Overrides Function Getデータ_基本() As cデータ_基本
		Return mData
	End Function

	'   機能    : クライアントフォームインスタンス取得
	Public Overrides Function Getフォーム_クライアント() As Form
		Return クライアントForm
	End Function


	'   機能    : 　
	'   返り値  :  
	'   機能説明: 
	'   備考    :  
	'   引数    : なし
	'=======================================================================================
	Public Overrides ReadOnly Property Is新規作成時の複写あり() As Boolean
		Get
			Return False
		End Get
	End Property


	'   機能    : 　
	Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
		'------------------------------------------------------------------
		'   ただし、Overrides をする場合、それらはモードレスポップアップとして実装しなければならない
		'   クラスモジュールから呼ばれるMsgBox（その他）は実装しなくてもよい。
		'------------------------------------------------------------------
		Return True
	End Function

	'   機能    : 　
	'   返り値  : 
	'   機能説明: 
	'   備考    : 
	'   引数    : なし
	'=======================================================================================
	Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As EventArgs)
		' The form can be set to Nothing by クライアントForm_Nothing while the event is still wired,
		' hence the guard. Visible shows the category list normally; hidden hides it.
		If クライアントForm Is Nothing Then Exit Sub

		If クライアントForm.Visible = True Then
			Call カテゴリ別共通リスト_通常表示()
		Else
			Call カテゴリ別共通リスト_非表示()
		End If
	End Sub

	''' <summary>
	''' Tab changes are handled on Enter, not on click. Both list buttons share one Clicking
	''' handler, which can cancel, and one Click handler, which switches screens.
	''' </summary>
	private sub AddHandler_Sub()
		with クライアントForm

			AddHandler .VisibleChanged, AddressOf クライアントForm_最小化
			AddHandler .btn新規.Click, AddressOf クライアントForm_btn新規Click

			AddHandler .btn一覧設定._MyClicking, AddressOf クライアントForm_一覧表示ボタンClicking

			AddHandler .btn利用者別設定._MyClicking, AddressOf クライアントForm_一覧表示ボタンClicking

			AddHandler .btn一覧設定._MyClick, AddressOf クライアントForm_一覧表示ボタンClick
			AddHandler .btn利用者別設定._MyClick, AddressOf クライアントForm_一覧表示ボタンClick
			AddHandler .Myビュー_日常業務_排泄管理1._My排泄管理DoubleClick, AddressOf クライアントForm_ビューDoubleClick

			AddHandler .登録一覧List._MyListDoubleClick, AddressOf クライアントForm_lst一覧Double_Click
			AddHandler .TabPage1.Enter, AddressOf クライアントForm_TabPage1_Click
			AddHandler .TabPage2.Enter, AddressOf クライアントForm_TabPage2_Click

		end with
	End Sub

	''' <summary>
	''' Entering the list tab hides the page buttons and blocks new entries, because btn新規 is only
	''' enabled on TabPage2.
	''' </summary>
	Private Sub クライアントForm_TabPage1_Click(ByVal sender As Object, ByVal e As EventArgs)
		ページボタン表示切り替え(False)

		クライアントForm.btn新規.Enabled = False
	End Sub

	Private Sub ページボタン表示切り替え(ByVal IsVisible As Boolean)
		' Form.Controls holds only the form's direct children, so MyButtons nested inside other
		' containers are not switched. Both list-switch buttons are excluded by name and stay
		' visible.
		For Each ctl As Object In クライアントForm.Controls
			If TypeOf ctl Is MyButton Then
				Dim btn As MyButton = ctl
				If btn.Name <> "btn一覧設定" And btn.Name <> "btn利用者別設定" Then btn.Visible = IsVisible
			End If
		Next

	End Sub

	Private Sub クライアントForm_TabPage2_Click(ByVal sender As Object, ByVal e As EventArgs)
		If IsTabPage2Clicked = True Then
			ページボタン表示切り替え(True)
		Else
			' On the first entry the page buttons are built from a start date that
			' fc.d日付関係.翌年または前年 derives from Now and -3, and are then moved to the last data
			' position.
			mページボタン_Renew(fc.d日付関係.翌年または前年(Now, -3))

			mページボタン.Setデータ最終位置()
		End If

		IsTabPage2Clicked = True

		クライアントForm.btn新規.Enabled = True

	End Sub

	''' <summary>
	''' Builds six page buttons, each 20 wide and 16 high at top 159. One group of three sits at
	''' lefts 248, 271 and 294, and the other at 913, 936 and 959, a step of val3 + 3 = 23. The call
	''' also passes 7 and the day count from StartDate to Now.
	''' </summary>
	Private Sub mページボタン_Renew(ByVal StartDate As Date)
		With クライアントForm

			Dim val3 As Integer = 20
			Dim val4 As Integer = 16
			Dim ButtonTop3 As Integer = 159

			Dim 前の10週の左ボタンLeft As Integer = 248
			Dim 前の4週の左ボタンLeft As Integer = 913

			mページボタン = New cV4_ページボタン(クライアントForm, _
			  前の10週の左ボタンLeft, ButtonTop3, val3, val4, _
			  前の10週の左ボタンLeft + val3 + 3, ButtonTop3, val3, val4, _
			  前の10週の左ボタンLeft + (val3 + 3) * 2, ButtonTop3, val3, val4, _
			  前の4週の左ボタンLeft, ButtonTop3, val3, val4, _
			  前の4週の左ボタンLeft + val3 + 3, ButtonTop3, val3, val4, _
			  前の4週の左ボタンLeft + (val3 + 3) * 2, ButtonTop3, val3, val4, _
			  7, _
			  DateDiff(DateInterval.Day, StartDate, Now), _
			  AddressOf クライアントForm_btnページClick)

		End With
	End Sub

	Private Sub クライアントForm_一覧表示ボタンClicking(ByVal sender As MyButton, ByRef isCancel As Boolean)
		' Clicking the button that is already selected cancels the click, so no screen switch
		' starts.
		If sender._MyIs選択状態 Then
			isCancel = True
			Exit Sub
		End If

		' The flag is raised before the common-list check and lowered again if that check cancels,
		' so it stays True only for a switch that goes ahead.
		Is他の画面へ移ろうとしているとき = True

		'   カテゴリー一覧リストのクリック（飛ばす画面のデフォルト値一覧を押した場合処理を中止）
		Me.カテゴリ別共通リスト_Clicking(isCancel)

		If isCancel Then
			Is他の画面へ移ろうとしているとき = False
			Exit Sub
		End If
	End Sub

	Private Sub クライアントForm_一覧表示ボタンClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
		' Re-dispatches with the current major and minor numbers; the Clicking handler has already
		' approved the switch.
		Run.DispatchPage(Run.MajorNo, Run.MinorNo, 0, False)
	End Sub

	Private Sub クライアントForm_chkバイタル項目Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		show画面表示()
	End Sub

	''' <summary>
	''' The base date is passed to fc.d日付関係.翌日または前日 with Now and ページ先頭_Index − 全個数 + 7. For example,
	''' index 93 with 全個数 100 gives 0.
	''' </summary>
	Private Sub クライアントForm_btnページClick()
		クライアントForm.Myビュー_日常業務_排泄管理1.My基準年月日 = fc.d日付関係.翌日または前日(Now, mページボタン.ページ先頭_Index - mページボタン.全個数 + 7)
		'   画面表示
		show画面表示()
	End Sub

	'============================================================================================
	'２．仮想スーパークラスで宣言されている関数〈オーバーライド対象〉
	'============================================================================================
	'   機能    : データーを保存する　　　
	'   返り値  :  
	'   機能説明: 
	'   備考    :  
	'============================================================================================
	Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
		'----------------------------------------------------------------------------------------------------------
		'   (   1)   UPDATE_MODEかつキーがセットされている場合は更新
		'   (   2)   UPDATE_MODEでキーがセットされていない場合は更新処理
		'            続けてデータの追加処理（「InvokeSaveData」内の　UPDATE_MODE: の処理部分)
		'   (   3)   クライアント画面で削除処理がない場合は、追加要素があればデータの追加
		'   (   4)   新規時、他画面に移る時
		'----------------------------------------------------------------------------------------------------------
		If c排泄_利用者単位集計データ.排泄集計リスト Is Nothing Then
			' Nothing was loaded, so there is nothing to write; the save counts as successful and
			' the pending-update mark is cleared.
			IsUpdate = False
			Return True
		End If


		Dim On支援経過にも登録 As Boolean = False
		Dim 追加要素 As Boolean = False
		mUpdSql = New cSqlString

		' IsAdd also sets IsUpdate, but new entries have no 更新キー until updateProc gives them one,
		' so only rows already in the table enter mUpdSql.
		For Each c排泄Data As c排泄_Data In c排泄_利用者単位集計データ.排泄集計リスト
			If c排泄Data.IsUpdate Then
				If "" <> c排泄Data.更新キー Then
					mUpdSql.Add(c排泄Data.更新キー, "'", ",", "")

					If c排泄Data.Is支援経過にも登録 OrElse c排泄Data.Is注意事項にも登録 Then On支援経過にも登録 = True
				End If
			End If

			If c排泄Data.IsAdd Then
				追加要素 = True
			End If
		Next

		' With no additions, no queued deletions and no changed keys, the save returns success
		' without opening the locked update.
		If False = 追加要素 Then
			If 0 = 排泄削除_リスト.Count Then
				If 0 = mUpdSql.List.Length Then
					'   関連データーがなし
					IsUpdate = False
					Return True
				End If
			End If

		End If

		'   データの更新保存処理　本体
		Return fc.AdoObj_Upd.LockありのDB更新(AddressOf updateProc)

	End Function

	''' <summary>
	''' Runs after a successful save; it reloads the cache and the resident list so that other
	''' screens see the new rows.
	''' </summary>
	Public Overrides Sub bc保存成功()
		'   Cashデータ更新
		mCashManager.ReloadCashData(False)

		'   利用者の一覧画面右上のファンクションリストに反映
		m利用者リスト.RefreshRiyosyaList()


	End Sub

	''' <summary>
	''' Runs inside the locked update in a fixed order: update changed rows, delete queued rows,
	''' append new rows, post to the progress, notes and mail targets, then clear all marks.
	''' Returning False at the posting step leaves the marks set, so the same entries are still
	''' pending.
	''' </summary>
	Private Function updateProc(ByVal adoObj As cAdo) As Boolean
		'   (1)   UPDATE_MODEかつキーがセットされている場合は更新
		With Me

			Dim sql As cSqlString

			'   (1)   UPDATE_MODEかつキーがセットされている場合は更新
			For Each rs As cAdo In New SelectUpdate(DB_TBL_NAME, mUpdSql.Text("[更新キー]", False, False), adoObj)
				For Each c排泄Data As c排泄_Data In c排泄_利用者単位集計データ.排泄集計リスト
					With c排泄Data
						If Not .IsUpdate Then Continue For
						If Not (.更新キー = rs.GetString("更新キー")) Then Continue For

						rs.SetString("設定画面ID", .設定画面ID)
						rs.SetDate("記録日時", .記録日時)
						rs.SetString("記録者", .記録者)
						rs.SetString("排泄用具", .排泄用具)
						rs.SetString("排尿量", .排尿量)
						rs.SetString("排尿形態", .排尿形態)
						rs.SetString("排便量", .排便量)
						rs.SetString("排便形態", .排便形態)
						rs.SetString("コメント", .コメント)
						rs.SetString("失禁", .失禁)
						rs.Update()

						Exit For
					End With
				Next

			Next

			'   (3)   クライアント画面で削除処理がない場合は、追加要素があればデータの追加
			sql = New cSqlString
			' Collects the keys of the queued deletions; the select runs only when at least one
			' key exists.
			For Each c排泄Data As c排泄_Data In 排泄削除_リスト
				sql.Add(c排泄Data.更新キー, "'", ",", "")
			Next

			If 0 < sql.List.Length Then
				For Each rs As cAdo In New SelectUpdate(DB_TBL_NAME, sql.Text("[更新キー]", False, False), adoObj)
					For Each c排泄Data As c排泄_Data In 排泄削除_リスト
						With c排泄Data
							' Entries reach this list with IsDelete set, and the IsDelete setter
							' also sets IsUpdate, so the check passes for them.
							If Not .IsUpdate Then Continue For
							If Not (.更新キー = rs.GetString("更新キー")) Then Continue For

							rs.Delete()
							rs.Update()

							Exit For
						End With
					Next
				Next
			End If

			'   (4)   すべて
			'        （V3クラスでは、すべて でのデーター追加 - 著しく追加分の管理を複雑にしており、V4クラスの多重継承化を阻害する部分であり廃止 2007/02/01 ）
			adoObj.GetRs_Update(DB_TBL_NAME, mV4_Ado.SQL_検索_更新キー("", False))
			' Each new entry gets a fresh GUID as 更新キー. The GUID is also stored on the object, so
			' later saves treat the entry as an existing row. Resident key and name come from the
			' cache for mOld_FK_利用者, not from the entry's FK_利用者.
			For Each c排泄Data As c排泄_Data In c排泄_利用者単位集計データ.排泄集計リスト
				With c排泄Data
					If Not .IsAdd Then Continue For

					'   アップデートで必要な情報を取得                                                                             
					adoObj.Append()
					.更新キー = Guid.NewGuid.ToString
					adoObj.SetString("更新キー", .更新キー)
					Dim rs利用者情報 As cCashRiyosya = mCashManager.Get利用者情報(mOld_FK_利用者)

					adoObj.SetString("FK_利用者", rs利用者情報.PK_Key)
					adoObj.SetString("氏名", rs利用者情報.simei)
					adoObj.SetString("設定画面ID", .設定画面ID)
					adoObj.SetDate("記録日時", .記録日時)
					adoObj.SetString("記録者", .記録者)
					adoObj.SetString("排泄用具", .排泄用具)
					adoObj.SetString("排尿量", .排尿量)
					adoObj.SetString("排尿形態", .排尿形態)
					adoObj.SetString("排便量", .排便量)
					adoObj.SetString("排便形態", .排便形態)
					adoObj.SetString("コメント", .コメント)
					adoObj.SetString("失禁", .失禁)
					adoObj.Update()

				End With
			Next

			' The time starts at today's date and advances one second for every entry in the list,
			' saved or not, so the third entry is passed t + 2 seconds even if the first two were
			' skipped.
			Dim t As Date = fc.d日付関係.当日()
			For Each c排泄Data As c排泄_Data In c排泄_利用者単位集計データ.排泄集計リスト
				With c排泄Data
					If .IsAdd OrElse .IsUpdate Then
						' Posts added or changed entries using the flags chosen in the dialog; the
						' first failure ends updateProc with False before any mark is cleared.
						If Not DB経過記録や注意事項への保存Proc(.Is支援経過にも登録, .Is注意事項にも登録, .Is連絡メールにも登録, _
								mOld_FK_利用者, fc.d日付関係.西暦YMD(.記録日時), fc.d日付関係.西暦YMDHM(.記録日時), _
								"排泄記録", .記録者, .支援経過など_報告連絡内容, _
								d排泄_利用者.連絡メール_グループ_リスト, .連絡メール_グループ, t, adoObj, "", False, Nothing) Then Return False

					End If
				End With

				t = t.AddSeconds(1)
			Next
			' IsUpdate is cleared first; setting IsAdd and IsDelete to False afterwards does not
			' set it again. Leaving any flag set would make the next save write the entry once
			' more.
			For Each c排泄Data As c排泄_Data In c排泄_利用者単位集計データ.排泄集計リスト
				With c排泄Data
					.IsUpdate = False
					.IsAdd = False
					.IsDelete = False
					.Is支援経過にも登録 = False
					.Is注意事項にも登録 = False
					.Is連絡メールにも登録 = False
					.支援経過など_報告連絡内容 = ""
					.連絡メール_グループ = ""
				End With
			Next

			'   (6)   終了処理、確認
			排泄削除_リスト = New List(Of c排泄_Data)

			Return True
		End With
	End Function

	'============================================================================================
	'３．仮想クラスの機能使用を前提として必要最低限のクラスメソッドを設定する
	'============================================================================================
	Public Sub InvokeLoadData(Optional ByVal findStr As String = "", Optional _
		ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional _
		ByVal key4 As String = "", Optional ByVal orderStr As String = "")

		' All optional arguments are ignored; the resident always comes from
		' mFirstCare_共通情報.Selected利用者Key, and the whole list is rebuilt from the table.
		Dim cnk As cAdo = fc.AdoObj_Upd
		'-------------------------------------------------------------------------------------------------------
		'   キー関連
		'      動作：内部保存＝ユーザーインフォーマントの引数　（キー等のコントロールは渡さない）
		'   機能    :   データー読み込み用のキー設定　ＤＢに使用する文字列
		'   返り値  : 
		'   機能説明: 
		'   備考    :
		'-------------------------------------------------------------------------------------------------------
		Dim selectCriteria As String = ""
		Dim orderby As String = ""
		Dim tblFields As String =       "[記録日時], [設定画面ID]"
		Dim criteria As String = ""
		Debug.WriteLine(Run.クライアントForm)
		With クライアントForm
			Dim I利用者Key As String = mFirstCare_共通情報.Selected利用者Key
			c排泄_利用者単位集計データ.排泄集計リスト = New List(Of c排泄_Data)
			c排泄_利用者単位集計データ = New 排泄_利用者単位集計データ
			' Single quotes in the key are doubled before the key goes into the filter, so a key
			' ab'c becomes ab''c.
			criteria = String.Format(mFindStr, Replace(I利用者Key, "'", "''"))


			Dim sql As New cSqlString
			' The first query gets the distinct pairs of 記録日時 and 設定画面ID in ascending order; their
			' times become the value list for the second query.
			For Each rs As cAdo In New SelectSQL(DB_TBL_NAME, tblFields, criteria, _
				"Group By [記録日時], [設定画面ID] Order By [記録日時] asc", Nothing)
				sql.Add(rs.GetString("記録日時"), "'", ",", "")

			Next


			If 0 < sql.List.Length Then
				' The second query reads full rows for the resident at those times, ordered by
				' 記録日時. c排泄_Data.Add merges rows with the same screen ID, resident and time into
				' the first one read.
				For Each rs As cAdo In New SelectAll(DB_TBL_NAME, mV4_Ado.SQL_検索_FK_利用者(I利用者Key, False) & sql.Text("記録日時", True, False), "[記録日時]", cnk)
					c排泄_Data.Add(rs.GetString("更新キー"), rs.GetString("設定画面ID"), rs.GetString("FK_利用者"), rs.GetDate("記録日時"), rs.GetString("記録者"), rs.GetString("排泄用具"), rs.GetString("排尿量"), rs.GetString("排尿形態"), rs.GetString("排便量"), rs.GetString("排便形態"), rs.GetString("コメント"), rs.GetString("失禁"), c排泄_利用者単位集計データ.排泄集計リスト)

				Next
			End If


			mData.更新キー = "dummy"
			'   画面更新
			renew画面表示()

		End With


	End Sub

	'   機能    : 　
	'   返り値  :  
	'   機能説明: 
	'   備考    :  
	'   引数    : なし
	'=======================================================================================
	Public Overrides Sub InvokeData2Screen()
		With クライアントForm


			'   画面更新
			Dim key As Integer = -1

		End With

	End Sub
	'   機能    : 　
	'   返り値  :  
	'   機能説明: 
	'   備考    :  
	Public Overrides Sub bcShow利用者パネル(ByVal PK_Key As String)
		' Fills the resident panel from the cached data for the given key.
		Dim 利用者Cash As cCashRiyosya = mCashManager.Get利用者情報(PK_Key)
		With クライアントForm
			m利用者パネル情報.Set利用者パネル情報(.My利用者パネル1, 利用者Cash, Nothing)

			Call Me.init利用者別バイタル_基礎データ()
		End With
	End Sub
	'   機能    : 　クライアントタブの一覧状態をアップデート
	'   返り値  : なし
	'   機能説明: 
	'   備考    : Private : 
	Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
		' Refreshes the base list first, then sends this screen's notification.
		MyBase.bcカテゴリ別共通リスト_Refresh()
		Me.Notifyカテゴリ別共通リスト_Refresh()
	End Sub
	'   機能説明: 一覧画面を押した場合処理が出来るかのチェックを掛ける
	Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
		' The flag is True only while the base check runs, so code called from it can tell that a
		' screen switch is being checked.
		mIs画面切替え直前 = True

		Call MyBase.カテゴリ別共通リスト_Clicking(isCancel)

		mIs画面切替え直前 = False
	End Sub
	'   機能説明: 一覧画面を押した場合処理
	Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Riyosya As String)
		' An empty resident key leaves the screen as it is; otherwise the start routine runs with
		' the refresh flag held True.
		If PK_Riyosya = "" Then
			Exit Sub
		End If

		mIsリフレッシュ_chkバイタル項目 = True
		Me.クライアントForm_Myプログラム開始()
		mIsリフレッシュ_chkバイタル項目 = False
	End Sub

	''' <summary>
	''' Resets the dialog values through the type name d排泄_利用者, not through the dlg instance the
	''' callers show. Callers then overwrite what they need.
	''' </summary>
	Private Sub setダイアログ初期値()
		'   共通項目
		d排泄_利用者.利用者_スケジュール = mスケジュール情報
		' A new empty list on every call; callers add the times of all loaded entries so the
		' dialog can see which times are taken.
		d排泄_利用者.記録日時リスト = New List(Of Date)

		'   外部記録固有項目Sub
		d排泄_利用者.記録日時 = fc.d日付関係.西暦YMDHM(fc.d日付関係.当日())
		With mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
			d排泄_利用者.利用者名 = .simei
			d排泄_利用者.性別と年齢 = .seibetu & " " & CStr(fc.d日付関係.年齢(.birth, Nothing)) & "歳"
		End With
		d排泄_利用者.記録者 = ""

		d排泄_利用者.排泄用具 = ""
		d排泄_利用者.排尿量 = ""
		d排泄_利用者.排尿形態 = ""
		d排泄_利用者.排便量 = ""
		d排泄_利用者.排便形態 = ""
		d排泄_利用者.コメント = ""
		d排泄_利用者.失禁 = ""

		d排泄_利用者.Is新規 = False
		d排泄_利用者.Is削除 = False

		' Only 新規, カレンダー新規 and 続けて登録 go on to reset the progress, notes and mail fields; 変更 and
		' any other status return here with those fields untouched.
		Select Case d排泄_利用者.ダイアログステータス
			Case d排泄_利用者.numダイアログステータス.新規, d排泄_利用者.numダイアログステータス.カレンダー新規

			Case d排泄_利用者.numダイアログステータス.続けて登録
			Case Else
				Exit Sub
		End Select

		d排泄_利用者.Is支援経過にも登録 = False
		d排泄_利用者.Is注意事項にも登録 = False
		d排泄_利用者.Is連絡メールにも通知 = False
		d排泄_利用者.支援経過など_分類 = ""
		d排泄_利用者.支援経過など_報告連絡内容 = ""
		d排泄_利用者.連絡メール_グループ名 = ""

	End Sub

	''' <summary>
	''' Shows the dialog repeatedly while Is続けて登録 stays True: the first pass uses status 新規 and
	''' later passes use 続けて登録.
	''' </summary>
	Private Sub クライアントForm_btn新規Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Using dlg As New d排泄_利用者
		With dlg

			d排泄_利用者.Is続けて登録 = True
			.Is新規ボタンClick = True
			Dim cnt As Integer = 0

			Do While d排泄_利用者.Is続けて登録
				If cnt = 0 Then
					d排泄_利用者.ダイアログステータス = d排泄_利用者.numダイアログステータス.新規
				Else
					d排泄_利用者.ダイアログステータス = d排泄_利用者.numダイアログステータス.続けて登録
				End If
				cnt += 1

				'   ダイアログの初期化()  "「続けて登録」の場合の初期値を含む"
				setダイアログ初期値()

				For Each 排泄_Data As c排泄_Data In c排泄_利用者単位集計データ.排泄集計リスト
					d排泄_利用者.記録日時リスト.Add(排泄_Data.記録日時)
				Next

				d排泄_利用者.Is新規 = True
				' cnt is raised before the dialog. Cancel on the first dialog (cnt = 1) leaves the
				' Sub with nothing changed; a later cancel leaves the loop, so the entries
				' accepted earlier are marked and redrawn.
				If .ShowDialog(クライアントForm) = Windows.Forms.DialogResult.Cancel Then
					If d排泄_利用者.Is続けて登録 And (cnt > 1) Then
						Exit Do
					Else
						Exit Sub
					End If
				End If

				Dim Isあらたに追加_Data As Boolean = True
				Dim Added集計_Data As New c排泄_Data
				With Added集計_Data
					.IsAdd = True

					' Screen ID "2" makes Is個別設定画面用データ True for entries created here.
					.設定画面ID = "2"

					.記録日時 = d排泄_利用者.記録日時
					.記録者 = d排泄_利用者.記録者
					.FK_利用者 = d排泄_利用者.FK_利用者

					.排泄用具 = d排泄_利用者.排泄用具
					.排尿量 = d排泄_利用者.排尿量
					.排尿形態 = d排泄_利用者.排尿形態
					.排便量 = d排泄_利用者.排便量
					.排便形態 = d排泄_利用者.排便形態
					.コメント = d排泄_利用者.コメント
					.失禁 = d排泄_利用者.失禁


					.Is登録状況反映済み = d排泄_利用者.Is登録状況反映済み
					.Is支援経過にも登録 = d排泄_利用者.Is支援経過にも登録
					.Is注意事項にも登録 = d排泄_利用者.Is注意事項にも登録
					.支援経過など_分類 = d排泄_利用者.支援経過など_分類
					.支援経過など_報告連絡内容 = d排泄_利用者.支援経過など_報告連絡内容
					.Is連絡メールにも登録 = d排泄_利用者.Is連絡メールにも通知
					.連絡メール_グループ = d排泄_利用者.連絡メール_グループ名

				End With

				'   集計リストに追加(ビューやリストに反映) 　(ただし、クライアントフォームの和暦表示に注意)
				For i As Integer = 0 To c排泄_利用者単位集計データ.排泄集計リスト.Count - 1
					If Added集計_Data.記録日時 < c排泄_利用者単位集計データ.排泄集計リスト(i).記録日時 Then

						c排泄_利用者単位集計データ.排泄集計リスト.Insert(i, Added集計_Data)
						Isあらたに追加_Data = False
						Exit For
					End If

					If Added集計_Data.記録日時 = c排泄_利用者単位集計データ.排泄集計リスト(i).記録日時 Then
						' A replaced entry that already exists in the table is marked deleted and
						' queued, so the new entry is stored as a separate row instead of
						' overwriting the old one.
						If "" <> c排泄_利用者単位集計データ.排泄集計リスト(i).更新キー Then
							c排泄_利用者単位集計データ.排泄集計リスト(i).IsDelete = True
							排泄削除_リスト.Add(c排泄_利用者単位集計データ.排泄集計リスト(i))
						End If
						c排泄_利用者単位集計データ.排泄集計リスト(i) = Added集計_Data
						Isあらたに追加_Data = False
						Exit For
					End If
				Next

				If Isあらたに追加_Data Then
					c排泄_利用者単位集計データ.排泄集計リスト.Add(Added集計_Data)
				End If

			Loop

			'   格納指示
			IsUpdate = True

			'   ビューに反映(コントロールがない場合、自動的にページ一番左が最新)
			Call renew画面表示()
		End With
		End Using

	End Sub

	Private Sub カレンダーダブルクリック_新規登録(ByVal Selected排泄管理パラメータ As c排泄_Data)
		' Builds schedule data for the month of the selected slot, then looks up the resident at
		' that time; no entry or an overnight stay counts as absent.
		m利用者スケジュール情報 = New cデータ_利用者_スケジュール情報( _
				fc.d日付関係.西暦YM_Int(Selected排泄管理パラメータ.記録日時), _
				False)
		Dim I_Riyosya_schedule As cデータ_利用者_スケジュール情報.cスケジュール情報 = m利用者スケジュール情報.Find利用者( _
						mFirstCare_共通情報.Selected利用者Key, _
						Selected排泄管理パラメータ.記録日時, False, False)
		'---------------------------------------------------------------------
		'   スケジュールが（不在）の場合設定できない
		'---------------------------------------------------------------------
		If (I_Riyosya_schedule Is Nothing) OrElse (I_Riyosya_schedule.Is外泊) Then
			Dim w不在理由 As String = ""
			If I_Riyosya_schedule Is Nothing Then
				w不在理由 = "（スケジュールなし)"
			ElseIf I_Riyosya_schedule.Is外泊 Then
				w不在理由 = "（外泊中）"
			End If

			' The user may still go ahead; answering No leaves without opening the dialog.
			If MsgBox("利用者は、" & fc.d日付関係.和暦YMDHM(Selected排泄管理パラメータ.記録日時) & _
					" 時点では、" & vbCr & "不在" & w不在理由 & "ですが、設定を強行しますか？", vbYesNo) = MsgBoxResult.No Then
				Exit Sub
			End If
		End If


		Using dlg As New d排泄_利用者
		With dlg

			d排泄_利用者.Is続けて登録 = True
			Dim cnt As Integer = 0

			Do While d排泄_利用者.Is続けて登録
				If cnt = 0 Then
					d排泄_利用者.ダイアログステータス = d排泄_利用者.numダイアログステータス.カレンダー新規
				Else
					d排泄_利用者.ダイアログステータス = d排泄_利用者.numダイアログステータス.続けて登録
				End If

				'   ダイアログの初期化()  "「続けて登録」の場合の初期値を含む"
				setダイアログ初期値()
				' setダイアログ初期値 sets the time to now, so the slot's time is put back on every pass,
				' including 続けて登録 passes.
				d排泄_利用者.記録日時 = Selected排泄管理パラメータ.記録日時
				For Each 集計_Data As c排泄_Data In c排泄_利用者単位集計データ.排泄集計リスト
					d排泄_利用者.記録日時リスト.Add(集計_Data.記録日時)

				Next

				d排泄_利用者.Is新規 = True
				If .ShowDialog(クライアントForm) = Windows.Forms.DialogResult.Cancel Then
					' Here cnt is raised only after the dialog. Cancel leaves the loop from the
					' second dialog on; on the first it exits the Sub without setting IsUpdate or
					' redrawing.
					If d排泄_利用者.Is続けて登録 And (cnt > 0) Then
						Exit Do
					Else
						Exit Sub
					End If
				End If

				' This counter is raised only after an accepted dialog, unlike in
				' クライアントForm_btn新規Click, where it is raised before.
				cnt += 1

				Dim Isあらたに追加_Data As Boolean = True
				Dim 追加要素 As New c排泄_Data
				With 追加要素
					.IsAdd = True

					.設定画面ID = "2"


					.記録日時 = d排泄_利用者.記録日時

					.FK_利用者 = d排泄_利用者.FK_利用者
					.記録者 = d排泄_利用者.記録者

					.排泄用具 = d排泄_利用者.排泄用具
					.排尿量 = d排泄_利用者.排尿量
					.排尿形態 = d排泄_利用者.排尿形態
					.排便量 = d排泄_利用者.排便量
					.排便形態 = d排泄_利用者.排便形態
					.コメント = d排泄_利用者.コメント
					.失禁 = d排泄_利用者.失禁


					.Is登録状況反映済み = d排泄_利用者.Is登録状況反映済み
					.Is支援経過にも登録 = d排泄_利用者.Is支援経過にも登録
					.Is注意事項にも登録 = d排泄_利用者.Is注意事項にも登録
					.支援経過など_分類 = d排泄_利用者.支援経過など_分類
					.支援経過など_報告連絡内容 = d排泄_利用者.支援経過など_報告連絡内容
					.Is連絡メールにも登録 = d排泄_利用者.Is連絡メールにも通知
					.連絡メール_グループ = d排泄_利用者.連絡メール_グループ名
				End With

				'   集計リストに追加(ビューやリストに反映) 　(ただし、クライアントフォームの和暦表示に注意)
				For i As Integer = 0 To c排泄_利用者単位集計データ.排泄集計リスト.Count - 1
					' The same ordered insert-or-replace as in クライアントForm_btn新規Click; replaced
					' stored entries are queued for deletion.
					If 追加要素.記録日時 < c排泄_利用者単位集計データ.排泄集計リスト(i).記録日時 Then

						c排泄_利用者単位集計データ.排泄集計リスト.Insert(i, 追加要素)
						Isあらたに追加_Data = False
						Exit For
					End If

					If 追加要素.記録日時 = c排泄_利用者単位集計データ.排泄集計リスト(i).記録日時 Then
						If "" <> c排泄_利用者単位集計データ.排泄集計リスト(i).更新キー Then
							c排泄_利用者単位集計データ.排泄集計リスト(i).IsDelete = True
							排泄削除_リスト.Add(c排泄_利用者単位集計データ.排泄集計リスト(i))
						End If
						c排泄_利用者単位集計データ.排泄集計リスト(i) = 追加要素
						Isあらたに追加_Data = False
						Exit For
					End If

				Next

				If Isあらたに追加_Data Then
					c排泄_利用者単位集計データ.排泄集計リスト.Add(追加要素)
				End If

			Loop

			'   格納指示
			IsUpdate = True

			'   ビューに反映(コントロールがない場合、自動的にページ一番左が最新)
			Call renew画面表示()
		End With
		End Using

	End Sub

	''' <summary>
	''' Edits or deletes one entry found either from a view hit or from the list key. A view
	''' double-click on an empty slot goes to カレンダーダブルクリック_新規登録 instead.
	''' </summary>
	Public Sub DoubleClick(ByVal Isビュー As Boolean, ByVal Selected排泄管理パラメータ As c排泄_Data, ByVal Key As String)

		Using dlg As New d排泄_利用者
		With dlg

			'   初期値以外の項目にセット
			d排泄_利用者.ダイアログステータス = d排泄_利用者.numダイアログステータス.変更
			' The dialog values are reset before the Nothing check below, so even an early exit
			' has already reset them.
			setダイアログ初期値()


			Dim cnt As Integer = -1
			Dim 集計_Data As New c排泄_Data
			If Selected排泄管理パラメータ Is Nothing Then Exit Sub

			If Selected排泄管理パラメータ.Isダブルクリック新規 Then

				カレンダーダブルクリック_新規登録(Selected排泄管理パラメータ)

			Else

				d排泄_利用者.記録日時リスト = New List(Of Date)
				'   単位集計データから排泄キーが一致するデータを取り出す
				For i As Integer = 0 To c排泄_利用者単位集計データ.排泄集計リスト.Count - 1
					If Isビュー Then
						' View path: the entry is taken when fc.d日付関係.Is期間の中に完全に含まれる accepts the
						' selected span against the entry's span, both from 記録日時 to 15 minutes
						' later.
						If fc.d日付関係.Is期間の中に完全に含まれる( _
						   Selected排泄管理パラメータ.記録日時, Selected排泄管理パラメータ._記録終了時間, _
						  c排泄_利用者単位集計データ.排泄集計リスト(i).記録日時, c排泄_利用者単位集計データ.排泄集計リスト(i)._記録終了時間) Then

							集計_Data = c排泄_利用者単位集計データ.排泄集計リスト(i)
							cnt = i
							Exit For
						End If

					Else
						' List path: the key is CStr(記録日時), the same text
						' make登録一覧リストかつビュー表示用スケジュール stores as each item's key, so both must use
						' the same conversion.
						If Key = CStr(c排泄_利用者単位集計データ.排泄集計リスト(i).記録日時) Then

							集計_Data = c排泄_利用者単位集計データ.排泄集計リスト(i)
							cnt = i
							Exit For
						End If

					End If
				Next


				' No matching entry means nothing to edit.
				If cnt < 0 Then Exit Sub

				'   更新のためのデータ移送

				d排泄_利用者.記録日時 = 集計_Data.記録日時
				d排泄_利用者.記録者 = 集計_Data.記録者
				d排泄_利用者.排泄用具 = 集計_Data.排泄用具
				d排泄_利用者.排尿量 = 集計_Data.排尿量
				d排泄_利用者.排尿形態 = 集計_Data.排尿形態
				d排泄_利用者.排便量 = 集計_Data.排便量
				d排泄_利用者.排便形態 = 集計_Data.排便形態
				d排泄_利用者.コメント = 集計_Data.コメント
				d排泄_利用者.失禁 = 集計_Data.失禁


				d排泄_利用者.Is登録状況反映済み = 集計_Data.Is登録状況反映済み

				d排泄_利用者.Is支援経過にも登録 = 集計_Data.Is支援経過にも登録
				d排泄_利用者.Is注意事項にも登録 = 集計_Data.Is注意事項にも登録
				d排泄_利用者.Is連絡メールにも通知 = 集計_Data.Is連絡メールにも登録
				d排泄_利用者.連絡メール_グループ名 = 集計_Data.連絡メール_グループ

				d排泄_利用者.支援経過など_分類 = 集計_Data.支援経過など_分類
				d排泄_利用者.支援経過など_報告連絡内容 = 集計_Data.支援経過など_報告連絡内容

				d排泄_利用者.Is新規 = False
				If .ShowDialog(クライアントForm) = Windows.Forms.DialogResult.Cancel Then Exit Sub

				'   編集後、既存処理

				Dim Target_Data As c排泄_Data = c排泄_利用者単位集計データ.排泄集計リスト(cnt)

				'   対象データを集計クラスより抹消
				c排泄_利用者単位集計データ.排泄集計リスト.RemoveAt(cnt)

				If d排泄_利用者.Is削除 Then

					' An entry that was never saved has no key and is simply dropped; a stored one
					' is queued so updateProc deletes its row.
					If "" <> Target_Data.更新キー Then
						Target_Data.IsDelete = True
						'   実際のキーデータがある場合、削除リストに追加
						排泄削除_リスト.Add(Target_Data)
					End If
				Else

					'   対象データを集計クラスに追加(ソートをする) - （新規作成時ダイアログのInvokeSaveData()を簡略化)
					Dim is置き換えた As Boolean = True

					With Target_Data
						' For an entry that was never saved, IsAdd stays True, so updateProc still
						' appends it rather than updating it.
						.IsUpdate = True

						.設定画面ID = "2"


						.記録日時 = d排泄_利用者.記録日時

						.FK_利用者 = d排泄_利用者.FK_利用者
						.記録者 = d排泄_利用者.記録者

						.排泄用具 = d排泄_利用者.排泄用具
						.排尿量 = d排泄_利用者.排尿量
						.排尿形態 = d排泄_利用者.排尿形態
						.排便量 = d排泄_利用者.排便量
						.排便形態 = d排泄_利用者.排便形態
						.コメント = d排泄_利用者.コメント
						.失禁 = d排泄_利用者.失禁


						.Is登録状況反映済み = d排泄_利用者.Is登録状況反映済み
						.Is支援経過にも登録 = d排泄_利用者.Is支援経過にも登録
						.Is注意事項にも登録 = d排泄_利用者.Is注意事項にも登録
						.Is連絡メールにも登録 = d排泄_利用者.Is連絡メールにも通知
						.連絡メール_グループ = d排泄_利用者.連絡メール_グループ名

						.支援経過など_分類 = d排泄_利用者.支援経過など_分類
						.支援経過など_報告連絡内容 = d排泄_利用者.支援経過など_報告連絡内容

					End With

					'   集計リストに追加(ビューやリストに反映) 　(ただし、クライアントフォームの和暦表示に注意)
					For i As Integer = 0 To c排泄_利用者単位集計データ.排泄集計リスト.Count - 1
						If Target_Data.記録日時 < c排泄_利用者単位集計データ.排泄集計リスト(i).記録日時 Then

							c排泄_利用者単位集計データ.排泄集計リスト.Insert(i, Target_Data)
							is置き換えた = False
							Exit For
						End If
					Next

					If is置き換えた Then c排泄_利用者単位集計データ.排泄集計リスト.Add(Target_Data)

				End If

				'   格納指示
				IsUpdate = True

				'   ビューに反映
				Call renew画面表示()
			End If

		End With
		End Using

	End Sub

	Private Sub クライアントForm_ビューDoubleClick(ByVal sender As Myビュー_日常業務_排泄管理, ByVal Selected排泄管理パラメータ As c排泄_Data)

		' View double-clicks pass True and no key, so the entry is found by time span.
		DoubleClick(True, Selected排泄管理パラメータ, "")
	End Sub

	Private Sub renew画面表示()
		With クライアントForm
			'   V3クラスのselectRead()
			Call show画面表示()
		End With

	End Sub
	Private Sub show画面表示()
		With クライアントForm
			'   ビューに反映()

			'   初期化
			With .Myビュー_日常業務_排泄管理1.Items
				' The view items are rebuilt from the working list on every redraw, so the view
				' never keeps stale entries.
				.Clear()
				If Not (c排泄_利用者単位集計データ.排泄集計リスト Is Nothing) Then
					For Each y As c排泄_Data In c排泄_利用者単位集計データ.排泄集計リスト
						.Add(y)
					Next
				End If
			End With
			.Myビュー_日常業務_排泄管理1.Refresh()


			'   週間日付ラベルの設定
			Dim lbl見出し_記録日時() As Label = {.lbl見出し_記録日時_1, .lbl見出し_記録日時_2, .lbl見出し_記録日時_3, .lbl見出し_記録日時_4, .lbl見出し_記録日時_5, .lbl見出し_記録日時_6, .lbl見出し_記録日時_7}
			'   カレンダー文字
			For i As Integer = 1 To 7

				' The view's week list is used with indexes 1 to 7 and the label array from 0,
				' hence i − 1. Saturday is shown in blue and Sunday in red, judged by the day-name
				' string.
				lbl見出し_記録日時(i - 1).Text = fc.d日付関係.和暦MD(.Myビュー_日常業務_排泄管理1.週間日付リスト(i), False) & fc.d日付関係.曜日_カッコつき1文字(.Myビュー_日常業務_排泄管理1.週間日付リスト(i))
				If fc.d日付関係.曜日_String(.Myビュー_日常業務_排泄管理1.週間日付リスト(i)) = "土曜日" Then
					lbl見出し_記録日時(i - 1).ForeColor = Color.Blue
				ElseIf fc.d日付関係.曜日_String(.Myビュー_日常業務_排泄管理1.週間日付リスト(i)) = "日曜日" Then
					lbl見出し_記録日時(i - 1).ForeColor = Color.Red
				Else
					lbl見出し_記録日時(i - 1).ForeColor = Color.Black
				End If

				.ToolTip1.SetToolTip(lbl見出し_記録日時(i - 1), fc.d日付関係.和暦YMD(.Myビュー_日常業務_排泄管理1.週間日付リスト(i), False))

			Next

			'   作業用変数
			Dim 尿数(7) As Integer
			' Size 8 so that indexes 1 to 7 match the week list; index 0 is not used.
			Dim 尿量(7) As Integer
			Dim 便数(7) As Integer

			'   Vmに　登録
			For Each c排泄Data As c排泄_Data In c排泄_利用者単位集計データ.排泄集計リスト

				Dim t1 As Date = fc.d日付関係.時間HM(c排泄Data.記録日時, False)

				'------cal数,量,----------

				For i As Integer = 1 To 7
					' Entries count toward the day with the same date. Urine counts when 排尿量 is
					' not empty and its Val is summed, so "150" and "abc" give a count of 2 and a
					' volume of 150.
					If fc.d日付関係.西暦YMD(c排泄Data.記録日時) = fc.d日付関係.西暦YMD(.Myビュー_日常業務_排泄管理1.週間日付リスト(i)) Then

						'   尿
						If "" <> c排泄Data.排尿量 Then
							尿数(i) += 1
							尿量(i) += CInt(Val(c排泄Data.排尿量))
						End If
						'   便
						If "" <> c排泄Data.排便量 Then
							便数(i) += 1
						End If

					End If
				Next

			Next

			' Nothing at index 0 keeps these arrays on the same 1-to-7 index as the counters.
			Dim lbl尿数() As Label = {Nothing, .lbl尿数1, .lbl尿数2, .lbl尿数3, .lbl尿数4, .lbl尿数5, .lbl尿数6, .lbl尿数7}
			Dim lbl尿量() As Label = {Nothing, .lbl尿量1, .lbl尿量2, .lbl尿量3, .lbl尿量4, .lbl尿量5, .lbl尿量6, .lbl尿量7}
			Dim lbl便数() As Label = {Nothing, .lbl便数1, .lbl便数2, .lbl便数3, .lbl便数4, .lbl便数5, .lbl便数6, .lbl便数7}
			For i As Integer = 1 To 7
				lbl尿数(i).Text = "尿：" & 尿数(i)
				lbl尿量(i).Text = "量：" & 尿量(i)
				lbl便数(i).Text = "便：" & 便数(i)
			Next

			' This call sorts the working list and reverses it, so after every redraw 排泄集計リスト is
			' in descending 記録日時 order.
			Call make登録一覧リストかつビュー表示用スケジュール()

			Dim lbl摂取量() As Label = {Nothing, .lbl摂取量1, .lbl摂取量2, .lbl摂取量3, .lbl摂取量4, .lbl摂取量5, .lbl摂取量6, .lbl摂取量7}
			For m As Integer = 1 To 7
				' Intake for each day of the displayed week is summed from the meal data loaded
				' for the resident.
				lbl摂取量(m).Text = "摂取量：" & Val(cデータ_食事摂取.Sum水分摂取量(io食事摂取データリスト, mFirstCare_共通情報.Selected利用者Key, .Myビュー_日常業務_排泄管理1.週間日付リスト(m)))
			Next

			Call make警告一覧リスト()

		End With
	End Sub

	Private Sub クライアントForm_My一覧リスト_MyPainting(ByVal sender As MyButton, ByVal g As Graphics, ByVal Status As en.ボタン_表示状態, ByRef cd As cComboData, ByRef IsNoDisp As Boolean, ByRef g3dList As Collection)
	End Sub

	' 印刷
	Public Overrides Function InvokePrintData() As Boolean
		Dim c_list As List(Of c排泄_Data)
		Dim 印刷_list As New List(Of List(Of c排泄_Data))
		c_list = New List(Of c排泄_Data)
		' Copies the working list in its current order, then removes from the front until six
		' remain, so the six kept are the last six in that order.
		For Each c排泄Data As c排泄_Data In c排泄_利用者単位集計データ.排泄集計リスト
			Call c_list.Add(c排泄Data)


		Next

		While 6 < c_list.Count
			c_list.RemoveAt(0)
		End While
		印刷_list.Add(c_list)
		printMain(印刷_list, mOld_FK_利用者)
		Return True
	End Function

	Private Sub printMain(ByVal i印刷用_バイタルデータ_リストOfリスト As List(Of List(Of c排泄_Data)), ByVal iFK_利用者 As String)
		' One page-cell list is created before the loop, so every non-empty inner list adds its
		' cells to the same list object; empty inner lists are skipped.
		m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))

		Const w印刷_方向 As en.印刷_方向 = en.印刷_方向.たて
		Const w印刷幅A4たてMax As Integer = 1750
		Const w印刷幅A4よこMax As Integer = 1740

		Const w印刷幅 As Integer = w印刷幅A4たてMax

		Dim w印刷単位リスト As List(Of c印刷_Cell)
		w印刷単位リスト = New List(Of c印刷_Cell)

		For Each i印刷用_バイタルデータ_リスト As List(Of c排泄_Data) In i印刷用_バイタルデータ_リストOfリスト
			If 0 = i印刷用_バイタルデータ_リスト.Count Then
			Else
				'       印刷対象の利用者情報取得
				Dim I利用者情報 As cCashRiyosya = mCashManager.Get利用者情報(iFK_利用者)

				'   印刷ヘッダー

				Dim i対象年月日から As Date = i印刷用_バイタルデータ_リスト(0).記録日時

				' The end of the period is the last entry whose time is not a null date, found by
				' scanning backwards; with one entry, start and end are the same.
				Dim i対象年月日まで As Date = i対象年月日から
				If 1 < i印刷用_バイタルデータ_リスト.Count Then
					For j As Integer = i印刷用_バイタルデータ_リスト.Count - 1 To 0 Step -1
						If Not (mAdo.isNullDate(i印刷用_バイタルデータ_リスト(j).記録日時)) Then
							i対象年月日まで = i印刷用_バイタルデータ_リスト(j).記録日時
							Exit For
						End If
					Next
				End If

				printHeader(w印刷単位リスト, w印刷幅, I利用者情報.simei, i対象年月日から, i対象年月日まで)

				printDetail(w印刷単位リスト, i印刷用_バイタルデータ_リスト)

				'   印刷フッダー
				printFooter(w印刷単位リスト)

				'   印刷用バイタルデータを　印刷データに追加
				m印刷処理.PrintDataListOfList.Add(w印刷単位リスト)

			End If
		Next
		'   印刷処理
		Dim pv As New c印刷プレビュー(w印刷_方向, "バイタル印刷")
		' Previews the print pages from index 0 to the last one in PrintDataListOfList.
		pv.Show(0, m印刷処理.PrintDataListOfList.Count - 1)
	End Sub

	'   機能説明 印刷ヘッダー
	Private Sub printHeader(ByVal pdList As List(Of c印刷_Cell), ByVal printWidth As Integer, ByVal simei As String, ByVal i対象年月日から As Date, ByVal i対象年月日まで As Date)
		Dim wCell As New c印刷_Cell

		Dim w図解ラインカラー濃 As Color = Color.FromArgb(&HD4, &HD4, &HD4)

		Dim w開始X As Integer = 50
		Dim w開始Y As Integer = 50

		' Each cell is copied from the previous one, at the same position or below it: title, then
		' resident name, then print date, then the period line.
		Dim w印刷セル As c印刷_Cell = _
			New c印刷_Cell(pdList)
		With w印刷セル
			.NoFrame = True
			.top = w開始Y
			.width = printWidth

			.TextSet("バイタル管理表", en.印刷セル_テキスト印刷位置.センター, en.印刷_セキュリティ考慮.考慮しない)
			.FontSet(14, "ＭＳ ゴシック", False)
		End With

		w印刷セル = w印刷セル.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
		With w印刷セル
			.WithUnderLine = en.印刷セル_アンダーライン.右
			.TextSet(simei & " 様", en.印刷セル_テキスト印刷位置.左寄せ, en.印刷_セキュリティ考慮.考慮しない)
			.FontSet(12, "ＭＳ ゴシック", False)
		End With

		w印刷セル = w印刷セル.CellCopy(pdList, en.印刷セル_コピー方向.下)
		With w印刷セル
			.TextSet(fc.d日付関係.和暦YMD(fc.d日付関係.当日(), False) & " 印刷", en.印刷セル_テキスト印刷位置.右寄せ, en.印刷_セキュリティ考慮.考慮しない)
			.FontSet(10, "ＭＳ ゴシック", False)
		End With

		w印刷セル = w印刷セル.CellCopy(pdList, en.印刷セル_コピー方向.同位置)
		With w印刷セル
			.left = 200
			.top += 60
			Dim s基準年月 As String = fc.d日付関係.和暦YM(i対象年月日から, False)
			' Equal start and end print the era year and month followed by 分; otherwise the full
			' span of both times is printed.
			If i対象年月日から = i対象年月日まで Then
				s基準年月 = s基準年月 & "分"
			Else
				s基準年月 = "期間：" & fc.d日付関係.和暦YMDHM(i対象年月日から) & " ～ " & fc.d日付関係.和暦YMDHM(i対象年月日まで)
			End If
			.TextSet(s基準年月, en.印刷セル_テキスト印刷位置.左寄せ, en.印刷_セキュリティ考慮.考慮しない)
			.FontSet(11, "ＭＳ ゴシック", False)
		End With

	End Sub

	'   機能説明 印刷フッダー
	Private Sub printFooter(ByVal pdList As List(Of c印刷_Cell))

	End Sub

	'   機能説明 印刷明細
	Private Sub printDetail(ByVal pdList As List(Of c印刷_Cell), ByVal i印刷用_バイタルデータ_リスト As List(Of c排泄_Data))
		Dim w図全体の設定上位置 As Integer = 150

		Const w図全体の幅 As Integer = 170
		Const w図縦の目盛Heigth As Integer = 70
		Const w図の高さ As Integer = 1500
		Dim w図の設定下位置 As Integer = 400
		Dim w図横の目盛Width As Integer = 50
		Const w図横の目盛個数 As Integer = 6
		Dim w図上下の見出し As Double = 0
		Dim w図下の見出し最低幅 As Double = 200
		Dim w図目盛間隔 As Double = 25
		Dim w図目盛最小位置 As Double = 0
		Dim w図目盛最大位置 As Double = 0
		' (200 − 0) / 8 gives 25, the same value the spacing starts with.
		w図目盛間隔 = (w図下の見出し最低幅 - w図上下の見出し) / 8

		Call printGraph( _
			pdList, i印刷用_バイタルデータ_リスト, "酸素", _
			w図全体の設定上位置, w図全体の幅, w図の高さ, w図の設定下位置, w図横の目盛個数, w図横の目盛Width, _
			w図上下の見出し, w図下の見出し最低幅, w図目盛間隔, w図目盛最小位置, w図目盛最大位置)

		Const w表縦幅 As Integer = 35

		Const w表左幅 As Integer = 350
		Const w表右幅 As Integer = 750

		Const w設定上位置 As Integer = 2500
		' The table starts at top 2500 and left 200, with a 350-wide time column and a 750-wide
		' comment column, each 35 high; each entry adds a row copied downward from the cells
		' above.
		Dim w印刷セル1 As c印刷_Cell = _
			New c印刷_Cell(pdList)
		With w印刷セル1
			.FontSet(8, "ＭＳ ゴシック", False)
			.TextSet("記録日時", en.印刷セル_テキスト印刷位置.センター, en.印刷_セキュリティ考慮.考慮しない)
			.left = 200
			.top = w設定上位置
			.height = w表縦幅
			.width = w表左幅
			.FrameBold = en.印刷_枠線_太さ.中
		End With


		Dim w印刷セル2 As c印刷_Cell = _
			w印刷セル1.CellCopy(pdList, en.印刷セル_コピー方向.右)
		With w印刷セル2
			.TextSet("コメント", en.印刷セル_テキスト印刷位置.センター, en.印刷_セキュリティ考慮.考慮しない)
			.width = w表右幅
		End With

		For Each 排泄data As c排泄_Data In i印刷用_バイタルデータ_リスト
			'   時刻
			w印刷セル1 = w印刷セル1.CellCopy(pdList, en.印刷セル_コピー方向.下)
			With w印刷セル1
				.TextSet(fc.d日付関係.和暦MM月DD日空白HH_colon_MM(排泄data.記録日時), en.印刷セル_テキスト印刷位置.センター, en.印刷_セキュリティ考慮.考慮しない)
			End With

			'   コメント
			w印刷セル2 = w印刷セル2.CellCopy(pdList, en.印刷セル_コピー方向.下)
			With w印刷セル2
				.TextSet(排泄data.コメント, en.印刷セル_テキスト印刷位置.左寄せ, en.印刷_セキュリティ考慮.考慮しない)
			End With
		Next


	End Sub

	'   機能説明 印刷グラフ
	Private Sub printGraph( _
			ByVal pdList As List(Of c印刷_Cell), _
			ByVal i印刷用_バイタルデータ_リスト As List(Of c排泄_Data), _
			ByVal iグラフ_タイトル As String, _
			ByVal iグラフ左位置 As Integer, ByVal iグラフ上位置 As Integer, ByVal iグラフ幅 As Integer, ByVal iグラフ高さ As Integer, _
			ByVal i列数 As Integer, ByVal i目盛幅 As Integer, _
			ByVal i最小値 As Double, ByVal i最大値 As Double, ByVal i間隔 As Double, _
			ByVal i基準最低値 As Double, ByVal i基準最高値 As Double)
	End Sub

	'   機能    : 　クライアントフォームのlist一覧を登録する
	'   返り値  : 
	'   機能説明: 
	'   備考    : Private : 
	Private Sub make登録一覧リストかつビュー表示用スケジュール()

		With クライアントForm

			Dim index As Integer = 0
			Dim obj As cComboData = Nothing

			' 登録一覧のクリア
			.登録一覧List.ListClear()

			' Sort uses c排泄_Data.CompareTo (ascending time); Reverse then puts the newest first.
			' Both act on the shared working list, not on a copy.
			c排泄_利用者単位集計データ.排泄集計リスト.Sort()
			c排泄_利用者単位集計データ.排泄集計リスト.Reverse()
			For Each c排泄Data As c排泄_Data In c排泄_利用者単位集計データ.排泄集計リスト
				Dim IsDatap As Boolean = False
				For Each wWeek As Date In .Myビュー_日常業務_排泄管理1.週間日付リスト
					If fc.d日付関係.西暦YMD(wWeek) = fc.d日付関係.西暦YMD(c排泄Data.記録日時) Then
						IsDatap = True
					End If
				Next
				' Only entries whose date falls on one of the seven dates in the view's week are
				' listed.
				If Not IsDatap Then Continue For


				Dim s As String
				Dim key As String = CStr(c排泄Data.記録日時)

				Dim Intem As New cComboData("", key)

				s = ""
				s = fc.d日付関係.和暦MM月DD日_曜日空白HH_colon_MM(c排泄Data.記録日時)
				Intem._MyAddItem(s, True, Color.Black, 1)


				' An entry with both volumes empty shows 排泄なし; otherwise urine goes at position
				' 120 in blue and stool at 150.
				If c排泄Data._排泄なし Then
					s = "排泄なし"
					Intem._MyAddItem(s, True, Color.Black, 120)
				Else
					s = c排泄Data.排尿量
					Intem._MyAddItem(s, True, Color.Blue, 120)
					s = c排泄Data.排便量
					Intem._MyAddItem(s, True, Color.FromArgb(&HEA, &HCF, &HA3), 150)

				End If
				.登録一覧List.ListAdd(Intem)

			Next

			If Not (obj Is Nothing) Then
				.登録一覧List.ListSelect(obj)
			Else
			End If

			.登録一覧List.Refresh()
		End With
	End Sub
	Private Sub クライアントForm_lst一覧Double_Click(ByVal Index As Integer, ByRef obj As cComboData)
		' A new empty entry passes DoubleClick's Nothing check with Isダブルクリック新規 False, so the
		' lookup uses the item's key.
		Call DoubleClick(False, New c排泄_Data, obj.内部キー)

	End Sub

	'   機能    : 　クライアントフォームのlist一覧を登録する
	'   返り値  : 
	'   機能説明: 
	'   備考    : Private : 
	Private Sub make警告一覧リスト()

		With クライアントForm

			Dim index As Integer = 0
			Dim obj As cComboData = Nothing

			' 登録一覧のクリア
			.警告一覧List.ListClear()


			' Warnings are listed only when there are entries; each one becomes a single red item.
			If 0 < c排泄_利用者単位集計データ.排泄集計リスト.Count Then
				Dim 警告リスト As List(Of c排泄警告Class) = c排泄_利用者単位集計データ._排泄警告リスト

				For Each c排泄警告 As c排泄警告Class In c排泄_利用者単位集計データ._排泄警告リスト

					Dim Intem As New cComboData("", "")

					Dim s As String = ""
					Dim index2 As Integer = 1

					Intem._MyAddItem(c排泄警告.メッセージ, True, Color.Red, index2)
					.警告一覧List.ListAdd(Intem)
				Next

				If Not (obj Is Nothing) Then
					.警告一覧List.ListSelect(obj)
				Else
				End If
			End If
			.警告一覧List.Refresh()


		End With

	End Sub

	Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
		Return en.XXリスト表示.利用者情報リスト
	End Function


	''' <summary>
	''' One excretion record. IsAdd and IsDelete each also set IsUpdate when set True, but setting
	''' them False leaves IsUpdate as it is.
	''' </summary>
	Public Class c排泄_Data
		Implements IComparable

		Private mIsUpdate As Boolean
		Private mIsDelete As Boolean
		Private mIsAdd As Boolean
		Public 設定画面ID As String
		Public FK_利用者 As String
		Public 記録日時 As Date
		Public 記録者 As String
		Public Isダブルクリック新規 As Boolean = False
		Public 排泄用具 As String
		Public 排尿量 As String
		Public 排尿形態 As String
		Public 排便量 As String
		Public 排便形態 As String
		Public コメント As String
		Public 失禁 As String
		Public 更新キー As String
		Public Is登録状況反映済み As Boolean
		Public Is支援経過にも登録 As Boolean
		Public Is注意事項にも登録 As Boolean
		Public Is連絡メールにも登録 As Boolean
		Public 連絡メール_グループ As String
		Public 支援経過など_分類 As String
		Public 支援経過など_報告連絡内容 As String

		Public Property IsUpdate() As Boolean
			Get
				Return mIsUpdate
			End Get
			Set(ByVal Value As Boolean)
				mIsUpdate = Value
			End Set
		End Property

		Public Property IsDelete() As Boolean
			Get
				Return mIsDelete
			End Get
			Set(ByVal Value As Boolean)
				mIsDelete = Value
				If Value Then
					IsUpdate = True
				End If
			End Set
		End Property

		Public Property IsAdd() As Boolean
			Get
				Return mIsAdd
			End Get
			Set(ByVal Value As Boolean)
				mIsAdd = Value
				If Value Then
					IsUpdate = True
				End If
			End Set
		End Property

		Public ReadOnly Property Is個別設定画面用データ() As Boolean
			Get
				' True when 設定画面ID converts to 2; every other value makes Is一覧設定画面用データ True.
				Return 2 = fc.ToInt(設定画面ID, False)
			End Get
		End Property

		Public ReadOnly Property Is一覧設定画面用データ() As Boolean
			Get
				Return Not (Is個別設定画面用データ)
			End Get
		End Property

		Public ReadOnly Property _My日計_尿数() As Integer()
			Get
				Return New Integer(7) {}

			End Get
		End Property

		Public ReadOnly Property _記録終了時間() As Date
			Get
				' Every record is treated as lasting 15 minutes, for example 10:00 to 10:15; view
				' hit-testing uses this span.
				Return 記録日時.AddMinutes(15)
			End Get
		End Property
		Public ReadOnly Property _色() As Color
			Get
				' Both volumes present gives GreenYellow, urine only gives m排尿Color, stool only
				' gives m排便Color, and neither gives White.
				If ("" <> 排尿量) Or ("" <> 排便量) Then
					If ("" <> 排尿量) And ("" <> 排便量) Then
						Return Color.GreenYellow
					Else
						If "" <> 排尿量 Then
							Return m排尿Color
						Else
							Return m排便Color
						End If
					End If
				Else
					Return Color.White
				End If
			End Get

		End Property
		Public ReadOnly Property _排泄なし() As Boolean
			Get
				' True only when both 排尿量 and 排便量 are empty.
				If ("" <> 排尿量) Or ("" <> 排便量) Then Return False
				Return True
			End Get
		End Property

		Public Shared Function Add( _
			ByVal i更新キー As String, _
			ByVal i設定画面ID As String, _
			ByVal iFK_利用者 As String, _
			ByVal i記録日時 As Date, _
			ByVal i記録者 As String, _
			ByVal i排泄用具 As String, _
			ByVal i排尿量 As String, _
			ByVal i排尿形態 As String, _
			ByVal i排便量 As String, _
			ByVal i排便形態 As String, _
			ByVal iコメント As String, _
			ByVal i失禁 As String, _
			ByVal io集計リスト As List(Of c排泄_Data) _
			) As c排泄_Data
			' A record with the same screen ID, resident and time is returned unchanged, and the
			' other arguments are dropped; only a new combination creates and appends a record.
			For Each x As c排泄_Data In io集計リスト
				With x
					If i設定画面ID = .設定画面ID AndAlso _
						iFK_利用者 = .FK_利用者 AndAlso _
						i記録日時 = .記録日時 Then
						Return x
					End If
				End With
			Next
			Dim x1 As New c排泄_Data
			With x1
				.更新キー = i更新キー
				.設定画面ID = i設定画面ID
				.FK_利用者 = iFK_利用者
				.記録日時 = i記録日時
				.記録者 = i記録者

				.排泄用具 = i排泄用具
				.排尿量 = i排尿量
				.排尿形態 = i排尿形態
				.排便量 = i排便量
				.排便形態 = i排便形態
				.コメント = iコメント
				.失禁 = i失禁

			End With
			io集計リスト.Add(x1)
			Return x1
		End Function

		Function CompareTo(ByVal o As Object) As Integer Implements IComparable.CompareTo
			' List.Sort on these records calls this comparison, which orders them by 記録日時 alone; a
			' mixed list throws.
			If Not TypeOf o Is c排泄_Data Then
				Throw New ArgumentException("o must be of type 'MyType'")
			End If

			Dim obj As c排泄_Data = CType(o, c排泄_Data)


			Dim d1 As Date = Me.記録日時
			Dim d2 As Date = obj.記録日時

			If d1 = d2 Then
				Return 0
			ElseIf d1 < d2 Then
				Return -1
			ElseIf d1 > d2 Then
				Return 1
			Else
				Return 0
			End If
		End Function

	End Class
	Public Class c排泄警告Class
		Implements IComparable
		Public メッセージ As String
		''' <summary>
		''' The constructor overwrites this initial instance with the record passed in.
		''' </summary>
		Public 排泄データ As New c排泄_Data


		Public Sub New(ByVal oメッセージ As String, ByVal o排泄データ As c排泄_Data)
			メッセージ = oメッセージ
			排泄データ = o排泄データ

		End Sub
		''' <summary>
		''' Orders warnings by the time of their record, so sorting and reversing lists the newest
		''' first.
		''' </summary>
		Function CompareTo(ByVal o As Object) As Integer Implements IComparable.CompareTo

			If Not TypeOf o Is c排泄警告Class Then

				Throw New ArgumentException("o must be of type 'MyType'")

			End If

			Dim obj As c排泄警告Class = CType(o, c排泄警告Class)

			Dim d1 As Date = Me.排泄データ.記録日時

			Dim d2 As Date = obj.排泄データ.記録日時
			If d1 = d2 Then
				Return 0
			ElseIf d1 < d2 Then
				Return -1
			ElseIf d1 > d2 Then
				Return 1
			Else
				Return 0
			End If

		End Function
	End Class
	Public Class 排泄_利用者単位集計データ
		Public FK_利用者 As String
		Public 排泄集計リスト As New List(Of c排泄_Data)

		Public Sub New()
		End Sub

		''' <summary>
		''' Starts from a far-future time and keeps the earliest record. An empty list returns a new
		''' record with a time derived from today and −7 that is not in the list.
		''' </summary>
		Public ReadOnly Property _最古排泄Data() As c排泄_Data
			Get
				Dim 最古排泄Data As New c排泄_Data
				最古排泄Data.記録日時 = "2999/12/31 00:00:00"
				If Not (0 = 排泄集計リスト.Count) Then
					For Each c排泄Data As c排泄_Data In 排泄集計リスト
						If c排泄Data.記録日時 < 最古排泄Data.記録日時 Then
							最古排泄Data = c排泄Data
						End If
					Next
				Else
					最古排泄Data.記録日時 = fc.d日付関係.翌日または前日(fc.d日付関係.当日(), -7)

				End If
				Return 最古排泄Data
			End Get
		End Property
		''' <summary>
		''' Pairs consecutive urine records, so n records give n − 1 intervals. Records at 8:00,
		''' 9:30 and 22:00 give intervals of 90 and 750 minutes.
		''' </summary>
		Public ReadOnly Property _排尿間隔リスト() As List(Of c排泄間隔)
			Get
				Dim 排泄間隔_リスト As New List(Of c排泄間隔)
				If _排尿記録リスト.Count >= 2 Then
					For i As Integer = 1 To _排尿記録リスト.Count - 1

						Call c排泄間隔.Add(_排尿記録リスト(i - 1), _排尿記録リスト(i), 排泄間隔_リスト)
					Next
				End If
				Return 排泄間隔_リスト
			End Get
		End Property
		Public ReadOnly Property _最新排尿Data() As c排泄_Data
			Get
				' Starts from a new record with the default Date. With no urine records, that
				' record is returned, and the warning code tests it with mAdo.isNullDate.
				Dim 最新排尿Data As New c排泄_Data

				For Each c排泄Data As c排泄_Data In _排尿記録リスト
					If 最新排尿Data.記録日時 < c排泄Data.記録日時 Then
						最新排尿Data = c排泄Data
					End If
				Next

				Return 最新排尿Data
			End Get
		End Property
		Public ReadOnly Property _排尿記録リスト() As List(Of c排泄_Data)
			Get
				' Each use of this property builds and sorts a new list; only records with a
				' non-empty urine volume are included.
				Dim item_list As New List(Of c排泄_Data)

				For Each c排泄Data As c排泄_Data In Me.排泄集計リスト
					If "" <> c排泄Data.排尿量 Then
						item_list.Add(c排泄Data)
					End If
				Next
				item_list.Sort()
				Return item_list
			End Get
		End Property
		Public ReadOnly Property _排便間隔リスト() As List(Of c排泄間隔)
			Get
				' The same pairing as for urine, using the stool records.
				Dim 排泄間隔_リスト As New List(Of c排泄間隔)
				If _排便記録リスト.Count >= 2 Then
					For i As Integer = 1 To _排便記録リスト.Count - 1

						Call c排泄間隔.Add(_排便記録リスト(i - 1), _排便記録リスト(i), 排泄間隔_リスト)
					Next
				End If
				Return 排泄間隔_リスト
			End Get
		End Property
		Public ReadOnly Property _最新排便Data() As c排泄_Data
			Get
				Dim 最新排便Data As New c排泄_Data

				For Each c排泄Data As c排泄_Data In _排便記録リスト
					If 最新排便Data.記録日時 < c排泄Data.記録日時 Then
						最新排便Data = c排泄Data
					End If
				Next

				Return 最新排便Data
			End Get
		End Property

		Public ReadOnly Property _排便記録リスト() As List(Of c排泄_Data)
			Get
				' Built like the urine list, from records with a non-empty stool volume.
				Dim item_list As New List(Of c排泄_Data)

				For Each c排泄Data As c排泄_Data In Me.排泄集計リスト
					If "" <> c排泄Data.排便量 Then
						item_list.Add(c排泄Data)
					End If
				Next
				item_list.Sort()
				Return item_list
			End Get
		End Property

		Public ReadOnly Property _排泄警告リスト() As List(Of c排泄警告Class)
			Get
				Dim 排泄警告_リスト As New List(Of c排泄警告Class)
				'排尿警告
				If Not (mAdo.isNullDate(_最新排尿Data.記録日時)) Then
					' Uses hours since the latest urine record, and only the first matching
					' threshold adds a message: 72 or more, then 24, then 12. Thirty hours gives
					' only the one-day message.
					If 72 <= DateDiff(DateInterval.Hour, _最新排尿Data.記録日時, Now) Then
						排泄警告_リスト.Add(New c排泄警告Class(fc.d日付関係.和暦YMDHM(_最新排尿Data.記録日時) & " から 現在 まで排尿が3日以上ありません。", _最新排尿Data))

					ElseIf 24 <= DateDiff(DateInterval.Hour, _最新排尿Data.記録日時, Now) Then
						排泄警告_リスト.Add(New c排泄警告Class(fc.d日付関係.和暦YMDHM(_最新排尿Data.記録日時) & " から 現在 まで排尿が1日以上ありません。", _最新排尿Data))

					ElseIf 12 <= DateDiff(DateInterval.Hour, _最新排尿Data.記録日時, Now) Then
						排泄警告_リスト.Add(New c排泄警告Class(fc.d日付関係.和暦YMDHM(_最新排尿Data.記録日時) & " から 現在 まで排尿が12時間以上ありません。", _最新排尿Data))

					End If
				End If
				If Not (mAdo.isNullDate(_最新排便Data.記録日時)) Then
					If 72 <= DateDiff(DateInterval.Hour, _最新排便Data.記録日時, Now) Then
						排泄警告_リスト.Add(New c排泄警告Class(fc.d日付関係.和暦YMDHM(_最新排便Data.記録日時) & " から 現在 まで排便が3日以上ありません。", _最新排便Data))

					ElseIf 24 <= DateDiff(DateInterval.Hour, _最新排便Data.記録日時, Now) Then
						排泄警告_リスト.Add(New c排泄警告Class(fc.d日付関係.和暦YMDHM(_最新排便Data.記録日時) & " から 現在 まで排便が1日以上ありません。", _最新排便Data))

					ElseIf 12 <= DateDiff(DateInterval.Hour, _最新排便Data.記録日時, Now) Then
						排泄警告_リスト.Add(New c排泄警告Class(fc.d日付関係.和暦YMDHM(_最新排便Data.記録日時) & " から 現在 まで排便が12時間以上ありません。", _最新排便Data))

					End If
				End If
				For Each c間隔 As c排泄間隔 In Me._排尿間隔リスト
					' Interval bands in minutes: 60 or less is too short; 720 to 1439 is 12 hours;
					' 1440 to 4319 is one day; 4320 or more is three days; 61 to 719 gives no
					' warning. Each warning is attached to the later record.
					If 60 >= c間隔.排泄間隔 Then
						排泄警告_リスト.Add(New c排泄警告Class(fc.d日付関係.和暦YMDHM(c間隔.開始データ.記録日時) & " と " & fc.d日付関係.和暦YMDHM(c間隔.終了データ.記録日時) & " の排尿間隔が1時間以内です。", c間隔.終了データ))

					ElseIf 720 <= c間隔.排泄間隔 Then
						If 4320 <= c間隔.排泄間隔 Then
							排泄警告_リスト.Add(New c排泄警告Class(fc.d日付関係.和暦YMDHM(c間隔.開始データ.記録日時) & " と " & fc.d日付関係.和暦YMDHM(c間隔.終了データ.記録日時) & " の排尿間隔が3日以上です。", c間隔.終了データ))

						ElseIf 1440 <= c間隔.排泄間隔 Then
							排泄警告_リスト.Add(New c排泄警告Class(fc.d日付関係.和暦YMDHM(c間隔.開始データ.記録日時) & " と " & fc.d日付関係.和暦YMDHM(c間隔.終了データ.記録日時) & " の排尿間隔が1日以上です。", c間隔.終了データ))

						Else
							排泄警告_リスト.Add(New c排泄警告Class(fc.d日付関係.和暦YMDHM(c間隔.開始データ.記録日時) & " と " & fc.d日付関係.和暦YMDHM(c間隔.終了データ.記録日時) & " の排尿間隔が12時間以上です。", c間隔.終了データ))
						End If
					End If

				Next
				For Each c間隔 As c排泄間隔 In Me._排便間隔リスト
					' The same bands as for urine, applied to stool intervals; 750 minutes gives
					' the 12-hour message.
					If 60 >= c間隔.排泄間隔 Then
						排泄警告_リスト.Add(New c排泄警告Class(fc.d日付関係.和暦YMDHM(c間隔.開始データ.記録日時) & " と " & fc.d日付関係.和暦YMDHM(c間隔.終了データ.記録日時) & " の排便間隔が1時間以内です。", c間隔.終了データ))

					ElseIf 720 <= c間隔.排泄間隔 Then
						If 4320 <= c間隔.排泄間隔 Then
							排泄警告_リスト.Add(New c排泄警告Class(fc.d日付関係.和暦YMDHM(c間隔.開始データ.記録日時) & " と " & fc.d日付関係.和暦YMDHM(c間隔.終了データ.記録日時) & " の排便間隔が3日以上です。", c間隔.終了データ))

						ElseIf 1440 <= c間隔.排泄間隔 Then
							排泄警告_リスト.Add(New c排泄警告Class(fc.d日付関係.和暦YMDHM(c間隔.開始データ.記録日時) & " と " & fc.d日付関係.和暦YMDHM(c間隔.終了データ.記録日時) & " の排便間隔が1日以上です。", c間隔.終了データ))

						Else
							排泄警告_リスト.Add(New c排泄警告Class(fc.d日付関係.和暦YMDHM(c間隔.開始データ.記録日時) & " と " & fc.d日付関係.和暦YMDHM(c間隔.終了データ.記録日時) & " の排便間隔が12時間以上です。", c間隔.終了データ))
						End If
					End If

				Next

				排泄警告_リスト.Sort()
				排泄警告_リスト.Reverse()

				' Sorted by record time and reversed, so the newest warning comes first.
				Return 排泄警告_リスト
			End Get
		End Property
	End Class
	Public Class c排泄間隔
		Public 開始データ As c排泄_Data
		Public 終了データ As c排泄_Data
		Public ReadOnly Property 排泄間隔() As Integer
			Get
				' Minutes from the start record to the end record; the caller sorts the records
				' first, so the value is not negative.
				Return CInt(DateDiff(DateInterval.Minute, 開始データ.記録日時, 終了データ.記録日時))
			End Get
		End Property
		''' <summary>
		''' Creates the interval, appends it to the given list and returns it.
		''' </summary>
		Public Shared Function Add(ByVal io1 As c排泄_Data, ByVal io2 As c排泄_Data, ByRef io排泄間隔_リスト As List(Of c排泄間隔)) As c排泄間隔
			Dim c排泄間隔1 As New c排泄間隔
			With c排泄間隔1
				.開始データ = io1
				.終了データ = io2
			End With
			io排泄間隔_リスト.Add(c排泄間隔1)
			Return c排泄間隔1
		End Function
	End Class

	Private Class cソート_バイタル集計_リスト
		Implements System.Collections.Generic.IComparer(Of c排泄_Data)

		''' <summary>
		''' Nothing sorts before any record and two Nothings are equal; otherwise records are
		''' ordered by 記録日時.
		''' </summary>
		Function Compare(ByVal x As c排泄_Data, ByVal y As c排泄_Data) As Integer Implements System.Collections.Generic.IComparer(Of c排泄_Data).Compare

			' 比較オブジェクトのNothingを渡された場合は直ちに終了する
			If (x Is Nothing) AndAlso (y Is Nothing) Then
				Return 0
			End If

			' 比較オブジェクトのNothingを渡された場合は直ちに終了する
			If (x Is Nothing) AndAlso (Not y Is Nothing) Then
				Return -1

			ElseIf (Not x Is Nothing) AndAlso (y Is Nothing) Then
				Return 1
			End If


			If (x.記録日時 < y.記録日時) Then
				Return -1
				' 要素の大きさが等しい場合の返却値(0)

			ElseIf x.記録日時 > y.記録日時 Then
				Return 1

			Else
				Return 0
			End If

		End Function

	End Class

End Class
