' Copies one month's care schedules into the following month, wipes schedule data for a
' year-month, and drives a screen that shifts test data to new year-months and then recalculates.
' Both copy routines share one pattern: read the current month's rows with the caller's
' connection, take a user lock, write re-keyed copies user by user while updating the progress
' dialog, then unlock, or cancel the lock on any exception. The button handler runs the unshown
' update callback under a locked update. On success it reloads the cache, deletes unit-count rows
' for each updated month and reruns billing for every cached user.
#Region " Imports "

Imports TelmeVik.fc

#End Region

Partial Public Class dlg利用者追加
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Copies the current month's monthly plan rows into next month, writing each copy to both the
	''' plan table and the actual table. The loaded objects are changed in place and then saved as
	''' new rows.
	''' </summary>
	Private Sub create月間スケジュール複写_当月から翌月へ(ByVal adoObj As cAdo, ByVal i翌月 As Integer, ByVal dlg進行状況 As d請求計算_進行状況)
		If dlg進行状況 IsNot Nothing Then
			With dlg進行状況
				.pbar進行状況.Minimum = 0
				.pbar進行状況.Value = .pbar進行状況.Minimum
				.lblMsg.Text = "【" & fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(i翌月), False) & "分】月間スケジュールを当月から翌月へ複写します..."
			End With
			fc._DoEvents()
		End If
		
		'当月を求める
		Dim i当月 As Integer = fc.d日付関係.西暦YM_Int翌月または前月(i翌月, -1)
		Dim Key当月 As String = makeショートや日割などの月間スケジュール_検索キー(i当月)
		
		'当月の作成済み月間データを読み込む
		Dim s利用者キー As New cSqlString
		Dim c月間データ As New List(Of c月間DB_データ)
		' Reading happens before the lock is taken, using the caller's connection. Each row
		' contributes its user key to the list that later drives the per-user loop.
		For Each c As cAdo In New SelectUpdate("T_予定管理_居宅月間", Key当月, adoObj)
			s利用者キー.Add(c.GetString("FK_利用者"), True, "'", ",", "")
			
			Dim c読込データ As New c月間DB_データ()
			c読込データ.LoadData_Ado(c, en.プランまたは実績.プラン)
			c月間データ.Add(c読込データ)
		Next
		If dlg進行状況 IsNot Nothing Then
			dlg進行状況.pbar進行状況.Maximum = s利用者キー.Count
			fc._DoEvents()
		End If
		
		'当月のスケジュールを、翌月に複写して作成する
		adoObj = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
		Try
			For Each 利用者Key As String In s利用者キー.List
				'進行状況表示
				If dlg進行状況 IsNot Nothing Then
					Dim 利用者info As cCashRiyosya = mCashManager.Get利用者情報(利用者Key)
					With dlg進行状況
						.pbar進行状況.Minimum = 0
						' Math.Min keeps Value from passing Maximum, which a WinForms ProgressBar
						' rejects with an exception.
						.pbar進行状況.Value = Math.Min(.pbar進行状況.Value + 1, .pbar進行状況.Maximum)
						.pbar進行状況.Refresh()
						.lblMsg.Text = "【" & fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(i翌月), False) & "分】月間スケジュールを複写しています... (" & .pbar進行状況.Value & "/" & .pbar進行状況.Maximum & ")  " & 利用者info.simei & " さん"
						.lblMsg.Refresh()
					End With
					fc._DoEvents()
				End If
				
				'当月 -> 翌月 へ複写
				Dim c今回翌月追加分 As New List(Of c月間DB_データ)
				' The full month list is scanned once per user, so each user's rows are picked out
				' by FK_利用者.
				For Each c月間DB As c月間DB_データ In c月間データ
					If c月間DB.FK_利用者 = 利用者Key Then
						With c月間DB
							.更新キー = System.Guid.NewGuid.ToString
							.FK_XXメイン = 利用者Key & "_" & i翌月 & "_0"
							' Keeps the day-of-month and HH:MM of the original start and puts them
							' in month i翌月. For example, the 15th at 10:30 becomes the 15th of i翌月
							' at 10:30.
							.サービス開始日時 = CDate(fc.d日付関係.西暦YMD(fc.d日付関係.西暦YM_Int2Date日指定(i翌月, fc.d日付関係.日付D_Int(.サービス開始日時))) & " " & fc.d日付関係.時間HM(.サービス開始日時, False))
							.サービス終了日時 = CDate(fc.d日付関係.西暦YMD(fc.d日付関係.西暦YM_Int2Date日指定(i翌月, fc.d日付関係.日付D_Int(.サービス終了日時))) & " " & fc.d日付関係.時間HM(.サービス終了日時, False))
						End With
						c今回翌月追加分.Add(c月間DB)
					End If
				Next
				
				'翌月のスケジュールに、当月を複写して作成する（予定 -> プラン）
				For Each c月間DB As c月間DB_データ In c今回翌月追加分
					For Each c予定月間DB As cAdo In New SelectAppend("T_予定管理_居宅月間", adoObj)
						c予定月間DB.Append()
						c月間DB.SaveData_Ado(c予定月間DB, en.プランまたは実績.プラン)
						c予定月間DB.Update()
					Next
				Next
				
				'翌月のスケジュールに、当月を複写して作成する（実績）
				For Each c月間DB As c月間DB_データ In c今回翌月追加分
					For Each c実績月間DB As cAdo In New SelectAppend("T_実績管理_居宅_月間", adoObj)
						c実績月間DB.Append()
						c月間DB.SaveData_Ado(c実績月間DB, en.プランまたは実績.実績)
						c実績月間DB.Update()
					Next
				Next
				
			Next
			
			mLock.UnLockDB(adoObj, "", DateTime.MinValue)
			
		Catch ex As Exception
			MsgBox("create当月スケジュール複写_当月から翌月へ()：エラー発生！ " & ex.Message)
			mLock.CancelLockDB(adoObj)
		End Try
		
	End Sub
	
	''' <summary>
	''' Copies the current month's weekly plans to next month, along with each user's month-unit
	''' record. Only users who have a month-unit record get weekly rows copied, because the per-user
	''' loop runs over that dictionary.
	''' </summary>
	Private Sub create週間スケジュール複写_当月から翌月へ(ByVal adoObj As cAdo, ByVal i翌月 As Integer, ByVal dlg進行状況 As d請求計算_進行状況)
		If dlg進行状況 IsNot Nothing Then
			With dlg進行状況
				.pbar進行状況.Minimum = 0
				.pbar進行状況.Value = .pbar進行状況.Minimum
				.lblMsg.Text = "【" & fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(i翌月), False) & "分】週間プランを当月から翌月へ複写します..."
			End With
			fc._DoEvents()
		End If
		
		'当月を求める
		Dim i当月 As Integer = fc.d日付関係.西暦YM_Int翌月または前月(i翌月, -1)
		' LIKE pattern: % matches any run of characters, so this selects plan keys that start with
		' KY and contain _<current YYYYMM>_0.
		Dim key当月週間 As String = "[FK_プラン_メイン] Like 'KY%_" & i当月 & "_0%'"
		
		'当月の作成済み週間データを読み込む
		Dim s利用者キー As New cSqlString
		Dim c週間データ As New List(Of c週間DB_データ)
		For Each c予定週間 As cAdo In New SelectUpdate("T_予定管理_居宅週間", key当月週間, adoObj)
			s利用者キー.Add(c予定週間.GetString("FK_利用者"), True, "'", ",", "")
			
			Dim c読込週間 As New c週間DB_データ()
			c読込週間.LoadData_Ado(c予定週間)
			c読込週間._対象年月 = i当月
			c週間データ.Add(c読込週間)
		Next
		
		'当月の作成済み月間データを読み込む
		Dim c月間データ As New List(Of c月間DB_データ)
		' The same FK_プラン_メイン pattern filters the monthly table, and its user keys join the weekly
		' ones.
		For Each c予定月間 As cAdo In New SelectUpdate("T_予定管理_居宅月間", key当月週間, adoObj)
			s利用者キー.Add(c予定月間.GetString("FK_利用者"), True, "'", ",", "")
			
			Dim c読込月間 As New c月間DB_データ()
			c読込月間.LoadData_Ado(c予定月間, en.プランまたは実績.プラン)
			c月間データ.Add(c読込月間)
		Next
		
		'月単位情報も同様
		Dim keyPK As String = "[PK_プラン_メイン] Like 'KY%_" & i当月 & "_0%'"
		Dim dic月単位情報 As New Dictionary(Of String, c請求_月単位情報)
		For Each c月単位 As cAdo In New SelectUpdate("T_予定管理_月単位情報", keyPK, adoObj)
			Dim 利用者Key As String = c月単位.GetString("FK_利用者")
			Dim c月単位info As c請求_月単位情報 = Nothing
			' A second record for the same user triggers the assert. The first record loaded stays
			' in the dictionary.
			If dic月単位情報.TryGetValue(利用者Key, c月単位info) Then
				fc._Assert(False, "月単位情報が2件以上存在する？ - " & keyPK & " 利用Key=" & 利用者Key)
			
			Else
				c月単位info = New c請求_月単位情報(利用者Key, i当月)
				c月単位info.LoadData_Ado(c月単位, en.プランまたは実績.プラン)
				dic月単位情報.Add(利用者Key, c月単位info)
			End If
		Next
		
		'当月のスケジュールを、翌月に複写して作成する
		adoObj = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
		Try
			' Each month-unit record is re-keyed to <user>_<next YYYYMM>_0 and moved to the next
			' month. Its state is set to 確定, and its lock flag takes the configured initial value.
			For Each dic月単位Pair As KeyValuePair(Of String, c請求_月単位情報) In dic月単位情報
				With dic月単位Pair.Value
					.更新キー = System.Guid.NewGuid.ToString
					.PK_XXメイン = .FK_利用者 & "_" & i翌月 & "_0"
					.XX_対象年月 = i翌月
					.XX_状態 = "確定"
					.確定済フラグ = mCashManager.m初期値情報.予定_初期値_確定ロック
					
					For Each adoObj月単位 As cAdo In New SelectAppend("T_予定管理_月単位情報", adoObj)
						adoObj月単位.Append()
						dic月単位Pair.Value.SaveData_Ado(adoObj月単位, en.プランまたは実績.プラン)
					Next
				End With
			Next
			
			If dlg進行状況 IsNot Nothing Then
				' The maximum is set only after the month-unit records are written, and it counts
				' users from the dictionary, not rows.
				dlg進行状況.pbar進行状況.Maximum = dic月単位情報.Count
				fc._DoEvents()
			End If
			
			'利用者毎に作成する
			For Each dic月単位Pair As KeyValuePair(Of String, c請求_月単位情報) In dic月単位情報
				Dim 利用者Key As String = dic月単位Pair.Key
				
				'進行状況表示
				If dlg進行状況 IsNot Nothing Then
					Dim 利用者info As cCashRiyosya = mCashManager.Get利用者情報(利用者Key)
					With dlg進行状況
						.pbar進行状況.Minimum = 0
						.pbar進行状況.Value = Math.Min(.pbar進行状況.Value + 1, .pbar進行状況.Maximum)
						.pbar進行状況.Refresh()
						.lblMsg.Text = "【" & fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(i翌月), False) & "分】週間プランを複写しています... (" & .pbar進行状況.Value & "/" & .pbar進行状況.Maximum & ")  " & 利用者info.simei & " さん"
						.lblMsg.Refresh()
					End With
					fc._DoEvents()
				End If
				
				'当月 -> 翌月 へ複写
				Dim c今回翌月追加分 As New List(Of c週間DB_データ)
				For Each c今月週間DB As c週間DB_データ In c週間データ
					' Matches by the record's own FK_利用者, which equals the dictionary key the
					' record was stored under.
					If c今月週間DB.FK_利用者 = dic月単位Pair.Value.FK_利用者 Then
						With c今月週間DB
							.更新キー = System.Guid.NewGuid.ToString
							.FK_プラン_メイン = dic月単位Pair.Value.FK_利用者 & "_" & i翌月 & "_0"
						End With
						c今回翌月追加分.Add(c今月週間DB)
					End If
				Next
				
				'翌月のスケジュールに、当月を複写して作成する
				For Each c今回追加データ As c週間DB_データ In c今回翌月追加分
					For Each c追加対象_週間 As cAdo In New SelectAppend("T_予定管理_居宅週間", adoObj)
						c追加対象_週間.Append()
						c今回追加データ.SaveData_Ado(c追加対象_週間)
						c追加対象_週間.Update()
					Next
				Next
				
			Next
			
			mLock.UnLockDB(adoObj, "", DateTime.MinValue)
			
		Catch ex As Exception
			MsgBox("create週間スケジュール複写_当月から翌月へ()：エラー発生！ " & ex.Message)
			mLock.CancelLockDB(adoObj)
		End Try
		
	End Sub
	
	''' <summary>
	''' Deletes every row for one year-month from twelve plan, actual, unit-count and medical
	''' tables. It returns False if any statement throws, and the remaining deletes are then
	''' skipped.
	''' </summary>
	Private Function clear週間_月間_スケジュール(ByVal adoObj As cAdo, ByVal i作成年月 As Integer) As Boolean
		Dim r As Boolean = True
		Try
			'トータルテスト用の年月判別文字列
			Dim 判別文字列 As String = "KY%_" & i作成年月 & "_%"
			
			' Each pair is a table name and the key column whose value carries the year-month.
			Dim arrayキー一覧()() As String = New String()() { _
			New String() {"T_予定管理_月単位情報", "PK_プラン_メイン"}, _
			New String() {"T_実績管理_月単位情報", "PK_実績_メイン"}, _
			New String() {"T_予定管理_居宅週間", "FK_プラン_メイン"}, _
			New String() {"T_予定管理_居宅月間", "FK_プラン_メイン"}, _
			New String() {"T_実績管理_居宅_月間", "FK_実績_メイン"}, _
			New String() {"T_予定管理_単位数管理", "FK_メイン"}, _
			New String() {"T_実績管理_単位数管理", "FK_メイン"}, _
			New String() {c医療_週間DB_データ._TBL名, "FK_メイン"}, _
			New String() {c医療_請求_月単位情報.get__TBL名(en.プランまたは実績.プラン), "FK_メイン"}, _
			New String() {c医療_請求_月単位情報.get__TBL名(en.プランまたは実績.実績), "FK_メイン"}, _
			New String() {c医療_月間DB_データ._TBL名(en.プランまたは実績.プラン), "FK_メイン"}, _
			New String() {c医療_月間DB_データ._TBL名(en.プランまたは実績.実績), "FK_メイン"} _
			}
			
			For Each arrayKeyPairs() As String In arrayキー一覧
				' Matches keys of the form KY…_<YYYYMM>_…, the same key shape built by the copy
				' routines.
				Dim sクエリー As String = "Delete From [" & arrayKeyPairs(0) & "] Where [" & arrayKeyPairs(1) & "] Like '" & 判別文字列 & "'"
				adoObj.ExecCmd(sクエリー, False)
			Next
			
		Catch ex As Exception
			r = False
		End Try
		Return r
	End Function
	
	''' <summary>
	''' Sets up the test-data year-month panel: it lays out the toggle, shows the earliest actual
	''' month, and builds one checkbox per table with its row count.
	''' </summary>
	Private Sub execトータルテスト更新_前準備()
		
		'位置調整
		Me.grpトータルテスト年月更新.BringToFront()
		' The toggle is moved out of the group onto the form itself, so it stays visible and
		' usable while the group is hidden.
		Me.grpトータルテスト年月更新.Controls.Remove(chkトータルテスト年月更新_表示)
		Me.Controls.Add(chkトータルテスト年月更新_表示)
		Me.chkトータルテスト年月更新_表示.BringToFront()
		Me.chkトータルテスト年月更新_表示.Location = New Point(Me.grpトータルテスト年月更新.Left + 6, Me.grpトータルテスト年月更新.Top)
		Me.chkトータルテスト年月更新_表示.ForeColor = Color.Maroon
		Me.grpトータルテスト年月更新.Visible = False
		Me.GroupBox5.Visible = False
		
		'実績データは、201204から始まっているので、それ以降で確認
		Me.lbl実績開始年月.Text = "(実績なし)"
		' Rows are sorted by month ascending and only the first is read, so the label shows the
		' earliest month from 201204 onward. With no rows, it keeps (実績なし).
		For Each c As cAdo In New SelectAll("T_実績管理_月単位情報", "[実績_対象年月] >= 201204", "[実績_対象年月]", fc.AdoObj_Seq)
			Dim i実績年月 As Integer = c.GetInt("実績_対象年月")
			Me.lbl実績開始年月.Text = fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(i実績年月), False) & "から"
			Exit For
		Next
		
		Dim y軸始点 As Integer = Me.chkテーブル名称1.Top
		For Each データ As cトータルテスト年月更新 In mトータルテスト年月更新データ
			Dim chkテーブル名称 As New CheckBox
			Me.grpトータルテスト年月更新.Controls.Add(chkテーブル名称)
			chkテーブル名称.Location = New Point(chkテーブル名称1.Left, y軸始点)
			chkテーブル名称.Width = Me.grpトータルテスト年月更新.Width - chkテーブル名称.Left - 2
			' Each checkbox sits 5 px closer than its own height, so neighbours overlap slightly.
			y軸始点 += (chkテーブル名称.Height + 0 - 5)
			' Tag holds the table name, and the click handler matches on it. A box starts checked
			' only when its table has at least one row.
			chkテーブル名称.Tag = データ.テーブル名
			chkテーブル名称.Text = データ.画面表示_名称
			chkテーブル名称.ForeColor = Color.Black
			Dim i実数 As Integer = fc.AdoObj_Seq.GetRs_SelectCount(データ.テーブル名, "", "", False)
			chkテーブル名称.Checked = (0 < i実数)
			chkテーブル名称.Text &= " ( " & Format(i実数, "#,##0") & " 件)"
			
			' Grows the group whenever a box would start below its bottom edge.
			If chkテーブル名称.Top > Me.grpトータルテスト年月更新.Height Then
				Me.grpトータルテスト年月更新.Height = chkテーブル名称.Top + chkテーブル名称.Height + 2
			End If
		Next
		Me.chkテーブル名称1.Visible = False
		
	End Sub
	
	Private Sub chkトータルテスト年月更新Checked(ByVal sender As Object, ByVal e As EventArgs) Handles chkトータルテスト年月更新_表示.CheckedChanged
		Me.grpトータルテスト年月更新.Visible = chkトータルテスト年月更新_表示.Checked
	End Sub

	Private Sub btnトータルテストデータ複写_Click(sender As Object, e As EventArgs) Handles btnトータルテストデータ複写.Click
		' Zero, which includes input the parse turns into 0, stops here with a prompt.
		Dim i複写月数 As Integer = fc.ToInt(Me.txt複写月数.Text, True)
		If 0 = i複写月数 Then
			MsgBox("トータルテストのXXヶ月を入力してください。", MsgBoxStyle.Exclamation)
			Me.txt複写月数.Focus()
			Exit Sub
		End If
		If MsgBoxResult.No = MsgBox("年月を更新しますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) Then
			Exit Sub
		End If
		
		'チェックボックスがオンになっているデータを、データ配列にチェックありでセット
		Dim i更新するテーブルCnt As Integer = 0
		For Each データ As cトータルテスト年月更新 In mトータルテスト年月更新データ
			データ.Is更新チェックあり = False
			データ.更新レコード件数 = 0
			データ.更新年月Int_リスト = New List(Of Integer)
			' The first checkbox whose Tag equals the table name decides the table's flag. Exit
			' For stops any later box with the same tag from counting.
			For Each c As Control In Me.grpトータルテスト年月更新.Controls
				If TypeOf c Is CheckBox Then
					Dim chkテーブル名称 As CheckBox = DirectCast(c, CheckBox)
					If データ.テーブル名 = CStr(chkテーブル名称.Tag) Then
						If chkテーブル名称.Checked Then
							i更新するテーブルCnt += 1
							データ.Is更新チェックあり = True
						End If
						Exit For
					End If
				End If
			Next
		Next
		
		'トランザクションLOCKをかけて、データを更新する
		Dim b As Boolean = False
		Me.dlg進行状況 = New d請求計算_進行状況
		' The progress dialog's user total is given the number of checked tables here.
		Me.dlg進行状況.Total利用者数 = i更新するテーブルCnt
		Me.dlg進行状況.Show(Me)
		fc._DoEvents()
		fc._Sleep(1)
		fc._DoEvents()
		' b is the result of running the update callback under the lock. Everything below runs
		' only when it is True.
		b = fc.AdoObj_Upd.LockありのDB更新(AddressOf updateトータルテスト用データの年月)
		Me.dlg進行状況.Close()
		
		'利用者単位情報の、単位数管理は、毎月計算されるものなので、すべて除去
		If b Then
			mCashManager.ReloadCashData(True)
			
			' Null slots in the cached user array are skipped.
			Dim s利用者Key一覧 As New List(Of String)
			For Each 利用者 As cCashRiyosya In mCashManager.mRiyosya
				If 利用者 IsNot Nothing Then
					s利用者Key一覧.Add(利用者.PK_Key)
				End If
			Next
			
			For Each データ As cトータルテスト年月更新 In mトータルテスト年月更新データ
				If データ.テーブル名 = "T_予定管理_月単位情報" Then
					For Each i更新年月 As Integer In データ.更新年月Int_リスト
						
						Dim dlg計算進行状況 As New d請求計算_進行状況
						dlg計算進行状況.Total利用者数 = s利用者Key一覧.Count
						dlg計算進行状況.Show(Me)
						fc._DoEvents()
						fc._Sleep(1)
						fc._DoEvents()
						
						' Unit-count rows are recalculated each month, so for each updated month
						' both tables' rows are deleted before billing is rerun for all users.
						For Each tb As String In New String() {"T_予定管理_単位数管理", "T_実績管理_単位数管理"}
							For Each adoObj As cAdo In New SelectUpdate(tb, "[年月] = '" & i更新年月 & "'", fc.AdoObj_Upd)
								adoObj.Delete()
								adoObj.Update()
							Next
						Next
						
						'再計算をさせる
						c利用者_公費画面.s_Calc請求計算(s利用者Key一覧.ToArray(), fc.d日付関係.西暦YM_Int2Date月初(i更新年月), -1, dlg計算進行状況, 1, Nothing, Nothing)
						
						dlg計算進行状況.Close()
						dlg計算進行状況 = Nothing
						
					Next
					' Only the first month-unit entry in the list is processed.
					Exit For
				End If
			Next
			
			'終了メッセージ
			Dim s終了メッセージ As String = "以下のテーブルを更新しました。" & vbCr
			For Each データ As cトータルテスト年月更新 In mトータルテスト年月更新データ
				' Lists every table in the data list with its update count, including unchecked
				' ones.
				s終了メッセージ = fc.s文字関係.connect文字列(s終了メッセージ, "＜" & データ.画面表示_名称 & "＞ " & Format(データ.更新レコード件数, "##,##0") & " 件", vbCr)
			Next
			MsgBox(s終了メッセージ, MsgBoxStyle.Information)
		End If
	End Sub
	
End Class
