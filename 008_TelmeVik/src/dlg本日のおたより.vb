''' <summary>
''' Dialog for entering, changing or deleting the day's note for one date, held in 対象年月日, which the
''' caller must set before showing it. On load it fills the text box from the record returned by
''' f_Findおたより帳データ and limits the box to 128 characters and four lines. OK asks whether to register
''' or change, rejects empty text, then runs db更新 through LockありのDB更新. Delete removes every record
''' for that date whose FK_利用者 is null. Both paths close the dialog with DialogResult.OK.
''' </summary>
Public Class dlg本日のおたより
	
	Public 対象年月日 As Date		'必須


	Private mおたより帳_最大行数 As Integer		 '本日のおたより帳 設定の時に値が入る
	Private mKeyDownイベント発生時の範囲選択の文字列 As String
	''' <summary>
	''' Shared, so every instance of this dialog uses one flag, which the TextChanged helper reads
	''' and updates.
	''' </summary>
	Private Shared mIs文字削除中 As Boolean

	Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
		Dim row As cデータ_おたより帳

		' Whether a record was found sets the prompt to "登録" or "変更". db更新 repeats the same lookup
		' to choose between insert and update.
		row = c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet.f_Findおたより帳データ("")

		'「本日のおたより」メッセージ対応
		If MsgBox("" & CStr(IIf(row Is Nothing, "登録", "変更")) & "しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
			Exit Sub
		End If

		If isDataOK() = False Then Exit Sub

		' If the locked update returns False, the dialog stays open with its text.
		If fc.AdoObj_Upd.LockありのDB更新(AddressOf db更新) = False Then Exit Sub

		Me.DialogResult = System.Windows.Forms.DialogResult.OK
		Me.Close()
	End Sub


	Private Function isDataOK() As Boolean
		If "" = txt本日のおたより帳.Text Then
			MsgBox("「本日のおたより」を入力して下さい。", MsgBoxStyle.Exclamation)
			Return False
		End If

		Return True
	End Function


	Private Function db更新(ByVal adoObj As cAdo) As Boolean
		Dim row As cデータ_おたより帳

		row = c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet.f_Findおたより帳データ("")

		If row Is Nothing Then
			Dim lNewData As cAdo

			For Each lNewData In New SelectAppend(cデータ_おたより帳._TBL名, adoObj)
				row = New cデータ_おたより帳()
				With row
					' Each appended record gets a fresh GUID as its update key.
					.更新キー = Guid.NewGuid.ToString()
					.対象年月日 = fc.d日付関係.西暦YMD_Date(Me.対象年月日)
					._p設定画面ID = en.設定画面ID.デイ日別設定
					
					' The first matching pair sets the type: office keys for 15 or 65 give "15",
					' 16 or 66 give "16", and 72 or 74 give "72". If none has a key, サービス種類 is
					' left unset.
					If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(15) OrElse
					   "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(65) Then
						.サービス種類 = "15"
					ElseIf "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(16) OrElse
					       "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(66) Then
						.サービス種類 = "16"
						'介護保険複合型対応
					ElseIf "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(72) OrElse
					       "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(74) Then
						.サービス種類 = "72"
					End If

					.内容 = fc.s文字関係.EncodeChar(txt本日のおたより帳.Text, True)
					.職員コード = PropRes.LoginUserId
					.職員名 = PropRes.LoginUserName

					.SaveData_Ado(lNewData, True)
				End With
			Next

		Else
			Dim lAdo As cAdo

			' The filter matches records for the date with a null FK_利用者. The row found earlier is
			' saved onto each matched record, with False passed as the second argument instead of
			' True.
			For Each lAdo In New SelectUpdate(cデータ_おたより帳._TBL名, String.Format("[対象年月日] = '{0}' And [FK_利用者] Is Null", fc.d日付関係.西暦YMD(対象年月日)), adoObj)
				With row
					.内容 = fc.s文字関係.EncodeChar(txt本日のおたより帳.Text, True)
					.職員コード = PropRes.LoginUserId
					.職員名 = PropRes.LoginUserName
					.SaveData_Ado(lAdo, False)
				End With
			Next

		End If

		Return True
	End Function

	Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel_Button.Click
		Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.Close()
	End Sub

	Private Sub dlg本日のおたより_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
		txt本日のおたより帳.Focus()
	End Sub


	Private Sub dlg本日のおたより_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
		initControls()
	End Sub


	Private Sub initControls()
		Dim lData As cデータ_おたより帳

		lbl対象年月日.Text = fc.d日付関係.和暦YMD(対象年月日, False)
		txt本日のおたより帳.MaxLength = 128		'項目定義書から１２８byteなのは判明 マルチバイト文字の扱いははたして

		lData = c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet.f_Findおたより帳データ("")
		If lData Is Nothing Then
			txt本日のおたより帳.Text = ""
		Else
			txt本日のおたより帳.Text = fc.s文字関係.DecodeChar(lData.内容, True)
		End If

		' Held in a field so the TextChanged and KeyDown handlers apply the same four-line limit.
		mおたより帳_最大行数 = 4
		c画面_基本.s_Init複数行テキストボックス_データ初期設定(txt本日のおたより帳, mおたより帳_最大行数, txt本日のおたより帳.Text)

		' The handlers are attached only after the text is filled, so loading the stored note does
		' not run the line-limit checks.
		AddHandler txt本日のおたより帳.TextChanged, AddressOf evTextBox_値変更
		AddHandler txt本日のおたより帳.KeyDown, AddressOf evTextBox_KeyDown_最大行数
	End Sub


	Private Sub evTextBox_値変更(ByVal sender As Object, ByVal e As System.EventArgs)
		c画面_基本.f_TextChanged_テキストボックス_行数制限(sender, e, mIs文字削除中, mKeyDownイベント発生時の範囲選択の文字列, mおたより帳_最大行数)
	End Sub

	Private Sub evTextBox_KeyDown_最大行数(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
		c画面_基本.f_KeyDown_テキストボックス_最大行数(sender, e, mおたより帳_最大行数)
	End Sub


	Private Sub btn削除Click(sender As Object, e As EventArgs) Handles btn削除.Click
		Dim lData As cデータ_おたより帳
		Dim adoObj As cAdo
		Dim lAdo As cAdo

		lData = c日常業務_サービス提供_通所系日付別設定.c通所系日付別設定DataSet.f_Findおたより帳データ("")
		If lData Is Nothing Then
			MsgBox("「本日のおたより」データは存在しません。")
			Exit Sub
		End If

		If MsgBox("「本日のおたより」データを削除しますか？", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then
			Exit Sub
		End If

		adoObj = fc.AdoObj_Upd
		' Each record matching the date with a null FK_利用者 is deleted and then written back with
		' Update.
		For Each lAdo In New SelectUpdate(cデータ_おたより帳._TBL名, String.Format("[対象年月日] = '{0}' And [FK_利用者] Is Null", fc.d日付関係.西暦YMD(Me.対象年月日)), adoObj)
			lAdo.Delete()
			lAdo.Update()
		Next

		txt本日のおたより帳.Text = ""

		MsgBox("「本日のおたより」を削除しました。")

		Me.DialogResult = System.Windows.Forms.DialogResult.OK
		Me.Close()
	End Sub
End Class
