' Runs one-off data migrations over the care-records database, each as a private Sub that can
' report progress through an optional label and progress bar. Each routine checks a PropDB flag
' and returns when that flag begins with 済, so it does its work at most once. When it finishes, it
' writes 済, followed by the current timestamp, back into the same flag. Each routine takes the
' client lock through mLock.LockDB, does its updates on the cAdo connection that call returns, and
' then releases it with mLock.UnLockDB. The row loops in most routines call fc._DoEvents, so the
' window keeps repainting during long updates.
Option Strict Off
Option Explicit On

Partial Module mMaintenance

	''' <summary>
	''' 佐藤病院の実績一覧の再計算
	''' </summary>
	Private Sub Patch_佐藤_医療訪問看護_実績一覧金額再セット(Optional ByVal lblMsg As Windows.Forms.Label = Nothing, Optional ByVal pbar As Windows.Forms.ProgressBar = Nothing)
		Dim adoDb As cAdo = fc.AdoObj_Seq
		' Only the first character of the flag is tested, so any stored value that begins with 済
		' counts as already applied, whatever follows the comma.
		If Mid(PropDB.Patch_医療訪問看護_実績一覧金額再セット, 1, 1) = "済" Then Exit Sub

		' The connection returned by the lock replaces the one created on the previous line, and
		' every query below runs on it.
		adoDb = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
		If Not lblMsg Is Nothing Then
			lblMsg.Text = "利用者情報を読み込んでいます..."
			lblMsg.Refresh()
		End If

		'読み込み開始
		Dim nendotuki_kaishi As Integer = fc.d日付関係.西暦YM_Int(#4/1/2011#)
		Dim nendotuki_syuryo As Integer = fc.d日付関係.西暦YM_Int(#9/1/2011#)
		Dim a_Riyousya As New List(Of String)

		Dim rs As cAdo
		' Collects the distinct client keys that have monthly billing result rows inside the
		' range; List.Contains drops a key that has already been seen.
		For Each rs In New SelectAll(c医療_請求_月単位情報.get__TBL名(en.プランまたは実績.実績), String.Format("[対象年月] between '{0}' and '{1}'", nendotuki_kaishi, nendotuki_syuryo), "", adoDb)
			If a_Riyousya.Contains(rs.GetString(Field_モニタリング_FK_利用者)) = True Then Continue For
			a_Riyousya.Add(rs.GetString(Field_モニタリング_FK_利用者))
		Next
		' When no client is found, no recalculation runs, but the flag is still marked as applied
		' at the end.
		If 0 < a_Riyousya.Count Then
			mLock.UnLockDB(adoDb, "", DateTime.MinValue)

			'金額の変更を行なってすぐに計算書くのタイトルの名前を検索するのでキャッシュを現在の状態にする必要がある
			mCashManager.ReloadCashData(False)
			If pbar IsNot Nothing Then
				' The container that holds the progress bar is hidden while the per-client
				' recalculation runs and is shown again afterwards.
				pbar.Parent.Visible = False
				pbar.Parent.Refresh()
			End If
			Dim sAite As String
			For Each sAite In a_Riyousya
				' Each client is recalculated over the whole span, from the first day of the start
				' month to the first day of the end month.
				c利用者_医療保険_公費画面.m_変更後の請求再計算処理_医療(sAite, fc.d日付関係.西暦YM_Int2Date月初(nendotuki_kaishi), fc.d日付関係.西暦YM_Int2Date月初(nendotuki_syuryo), True)
			Next
			If pbar IsNot Nothing Then
				pbar.Parent.Visible = True
				pbar.Parent.Refresh()
			End If
		End If
		If Not adoDb Is Nothing Then
			mLock.UnLockDB(adoDb, "", DateTime.MinValue)
		End If

		PropDB.Patch_医療訪問看護_実績一覧金額再セット = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日())
		If pbar IsNot Nothing Then pbar.Value = 0
	End Sub

	''' <summary>
	''' 佐藤病院では、日記号などは、様式二以外の場合設定しても意味を成さないため、
	''' 初期値では、すべてで、設定できるようにする
	''' 一番最初のデータ(更新キー順)のデータを移行
	''' 設定はすべて、「両方」「重」とする
	''' </summary>
	Private Sub Patch_佐藤_医療訪問看護_レセプト訪問日記号デフォルトセット(Optional ByVal lblMsg As Windows.Forms.Label = Nothing, Optional ByVal pbar As Windows.Forms.ProgressBar = Nothing)
		Dim adoDb As cAdo = fc.AdoObj_Upd

		If Mid(PropDB.Patch_医療訪問看護_レセプト訪問日記号デフォルトセット, 1, 1) = "済" Then Return

		adoDb = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
		If Not lblMsg Is Nothing Then
			lblMsg.Text = "初期値情報を読み込んでいます..."
			lblMsg.Refresh()
		End If

		Dim sKoushinKey As String = ""
		Dim mkO As cAdo
		Dim sNisshi_1 As String = "", sNisshi_2 As String = "", sNisshi_3 As String = "", sNissshi_4 As String = "", sNissshi_5 As String = "", sNissshi_6 As String = ""
		Dim sNisshiRule As String = ""
		Dim sHome_Nissyi_1 As String = "", sHome_Nissyi_2 As String = "", sHome_Nissyi_3 As String = "", sHome_Nisshi_4 As String = "", sHome_Nissyi_5 As String = "", sHome_Nissyi_6 As String = ""
		Dim s請求先_様式二 As String = "", s請求先_様式三 As String = "", s様式二山梨 As String = "", s訪問開始年月日 As String = ""
		' Only the first row that SelectAll returns is read, because of the Exit For; when the
		' table is empty, every variable stays blank and all the defaults below apply.
		For Each mkO In New SelectAll("M_初期値情報", "", "", adoDb)
			sKoushinKey = mkO.GetString("更新キー")
			sNisshiRule = mkO.GetString("医療看護_訪問日記号_ルール")

			s請求先_様式二 = mkO.GetString("医療看護_請求先_様式二")
			s請求先_様式三 = mkO.GetString("医療看護_請求先_様式三")
			s様式二山梨 = mkO.GetString("医療看護_公費_山梨ルール_様式二")
			s訪問開始年月日 = mkO.GetString("医療看護_訪問開始年月日")

			sNisshi_1 = mkO.GetString("医療看護_訪問日記号_一")
			sNisshi_2 = mkO.GetString("医療看護_訪問日記号_二")
			sNisshi_3 = mkO.GetString("医療看護_訪問日記号_三")
			sNissshi_4 = mkO.GetString("医療看護_訪問日記号_四")
			sNissshi_5 = mkO.GetString("医療看護_訪問日記号_五")
			sNissshi_6 = mkO.GetString("医療看護_訪問日記号_六")

			Exit For
		Next

		' Defaults fill in only blank settings, so values already configured are written back
		' unchanged; for example, a stored rule is kept and only an empty rule becomes 重.
		If sNisshiRule = "" Then sNisshiRule = "重"

		If sNisshi_1 = "" Then sNisshi_1 = "05.□"
		If sNisshi_2 = "" Then sNisshi_2 = "06.▽"
		If sNisshi_3 = "" Then sNisshi_3 = "04.◇"
		If sNissshi_4 = "" Then sNissshi_4 = "03.◎"
		If sNissshi_5 = "" Then sNissshi_5 = "02.△"
		If sNissshi_6 = "" Then sNissshi_6 = "01.○"
		If s請求先_様式二 = "" Then s請求先_様式二 = "両方"
		If s請求先_様式三 = "" Then s請求先_様式三 = "保険者名"
		If s様式二山梨 = "" Then s様式二山梨 = "1.なし"
		If s訪問開始年月日 = "" Then s訪問開始年月日 = "訪問日"

		' The values are written back to the first row from SelectUpdate only; when the table has
		' no rows, nothing is written but the flag is still set.
		For Each mkO In New SelectUpdate("M_初期値情報", "", adoDb)
			mkO.SetString("医療看護_訪問日記号_ルール", sNisshiRule)
			mkO.SetString("医療看護_訪問日記号_一", sNisshi_1)
			mkO.SetString("医療看護_訪問日記号_二", sNisshi_2)
			mkO.SetString("医療看護_訪問日記号_三", sNisshi_3)
			mkO.SetString("医療看護_訪問日記号_四", sNissshi_4)
			mkO.SetString("医療看護_訪問日記号_五", sNissshi_5)
			mkO.SetString("医療看護_訪問日記号_六", sNissshi_6)
			mkO.SetString("医療看護_請求先_様式二", s請求先_様式二)
			mkO.SetString("医療看護_請求先_様式三", s請求先_様式三)
			mkO.SetString("医療看護_公費_山梨ルール_様式二", s様式二山梨)
			mkO.SetString("医療看護_訪問開始年月日", s訪問開始年月日)
			mkO.Update()
			Exit For
		Next

		mLock.UnLockDB(adoDb, "", DateTime.MinValue)

		PropDB.Patch_医療訪問看護_レセプト訪問日記号デフォルトセット = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日())
		If pbar IsNot Nothing Then pbar.Value = 0
	End Sub


	''' <summary>
	''' メイン 被保険者証の表示期間_開始, 表示期間_終了
	''' から Mに更新 認定の有効期間_開始, 認定の有効期間_終了をコピー
	''' </summary>
	Private Sub Patch_fennezo_利用者基本_被保険者証情報再セット(Optional ByVal lblMsg As Windows.Forms.Label = Nothing, Optional ByVal pbar As Windows.Forms.ProgressBar = Nothing)
		Dim adoDb As cAdo = fc.AdoObj_Upd

		If Mid(PropDB.Patch_利用者基本_被保険者証情報再セット, 1, 1) = "済" Then Return

		adoDb = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)
		If Not lblMsg Is Nothing Then
			lblMsg.Text = "利用者情報を読み込んでいます..."
			lblMsg.Refresh()
		End If
		Dim rs As cAdo
		Dim sNinsei_Kaisi As String, sNinsei_Syuryo As String
		Dim sAite As String
		Dim aIte As String
		Dim as_Rel As New List(Of String)
		' Each list entry packs the client key and the display name into one string, separated by
		' a tab, so that the loop below can use one list for both.
		For Each rs In New SelectSQL("M_利用者_個人", "[PK_利用者], [姓], [名]", "", "", adoDb)
			sAite = rs.GetString("姓") & " " & rs.GetString("名")
			as_Rel.Add(rs.GetString(Field_利用者_PK_利用者) & vbTab & sAite)
		Next
		If pbar IsNot Nothing Then
			pbar.Value = 0
			pbar.Minimum = 0
			' The bar counts clients, and its value is set to the zero-based index before each
			' client is processed, so the label reads (0/N) for the first one.
			pbar.Maximum = as_Rel.Count
		End If
		For C As Integer = 0 To as_Rel.Count - 1
			aIte = as_Rel.Item(C)
			' The text before the tab is the client key, despite the variable's name; for an entry
			' "K01<TAB>Name", InStr returns 4, so Mid(aIte, 1, 3) yields "K01".
			sNinsei_Kaisi = Mid(aIte, 1, InStr(aIte, vbTab) - 1)
			If lblMsg IsNot Nothing Then
				lblMsg.Text = "(" & C & "/" & as_Rel.Count & ") " & Mid(aIte, InStr(aIte, vbTab) + 1) & "さんを更新中..."
				lblMsg.Refresh()
			End If
			If pbar IsNot Nothing Then
				pbar.Value = C
				pbar.Refresh()
			End If
			fc._DoEvents()

			Dim sKoushinKey As String = ""
			Dim bFound As Boolean = False
			Dim mkO As cAdo
			Dim s保険者番号 As String = "", s被保険者番号 As String = "", s認定申請_状態 As String = ""
			Dim d認定申請_期間開始 As Date = Nothing
			Dim d認定申請_期間終了 As Date = Nothing
			Dim s要介護度等 As String = ""
			' Sorting by display-period start and then end, both descending, makes the first row
			' the latest certificate; only that row is read.
			For Each mkO In New SelectAll("M_利用者情報_被保険者証", String.Format("[FK_利用者] = '{0}'", Replace(sNinsei_Kaisi, "'", "''")), "[表示_有効期間_開始] Desc, [表示_有効期間_終了] Desc", adoDb)
				sKoushinKey = mkO.GetString("更新キー")
				s保険者番号 = mkO.GetString("保険者番号")
				s被保険者番号 = mkO.GetString("被保険者番号")
				d認定申請_期間開始 = mkO.GetDate("認定の有効期間_開始")
				' When the certification period is empty, the displayed validity period is copied
				' in its place, and the end date is handled the same way.
				If mAdo.isNullDate(d認定申請_期間開始) Then
					d認定申請_期間開始 = mkO.GetDate("表示_有効期間_開始")
				End If
				d認定申請_期間終了 = mkO.GetDate("認定の有効期間_終了")
				If mAdo.isNullDate(d認定申請_期間終了) Then
					d認定申請_期間終了 = mkO.GetDate("表示_有効期間_終了")
				End If
				s要介護度等 = mkO.GetString("要介護状態区分等")
				s認定申請_状態 = mkO.GetString("認定申請_状態")
				bFound = True
				Exit For
			Next

			' A client with no certificate row is skipped and keeps its current values.
			If bFound = False Then Continue For
			Dim kihon As cAdo
			' Single quotes in the key are doubled so that the value stays inside the SQL string
			' literal.
			For Each kihon In New SelectUpdate("M_利用者_個人", String.Format("[PK_利用者] = '{0}'", Replace(sNinsei_Kaisi, "'", "''")), adoDb)
				kihon.SetString("保険者番号", s保険者番号)
				kihon.SetString("被保険者番号", s被保険者番号)
				kihon.SetDate("認定の有効期間_開始", d認定申請_期間開始)
				kihon.SetDate("認定の有効期間_終了", d認定申請_期間終了)
				kihon.SetString("要介護状態区分等", s要介護度等)
				kihon.SetString("申請区分", s認定申請_状態)
				kihon.Update()
				Exit For
			Next
		Next
		mLock.UnLockDB(adoDb, "", DateTime.MinValue)

		PropDB.Patch_利用者基本_被保険者証情報再セット = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日())
		If pbar IsNot Nothing Then pbar.Value = 0
	End Sub

	''' <summary>
	''' サービス計画の職員に、担当業務(介護支援専門員)・職員区分・常勤換算時間を設定する
	''' </summary>
	Private Sub Patch_fennezo_職員情報移行(Optional ByVal lblMsg As Windows.Forms.Label = Nothing, Optional ByVal pbar As Windows.Forms.ProgressBar = Nothing)
		Dim adoDb As cAdo = fc.AdoObj_Upd
		' 更新済の場合は、抜ける。
		If Mid(PropDB.Patch_fennezo_職員情報移行, 1, 1) = "済" Then Return

		adoDb = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)

		Dim max As Integer = 0
		With adoDb
			.GetRs(String.Format("Select Count(*) As Cnt From [{0}] {1} [種類43_サービス計画] Is Not Null And [担当業務43_介護支援専門員] Is Null", _
				"M_登録情報_職員", mAdo.AdoMakeSqlWhere("", False)))
			max = .GetInt("cnt")
			If pbar IsNot Nothing Then
				With pbar
					.Value = 0
					.Maximum = max
					.Refresh()
				End With
			End If
			.GetRs_Update("M_登録情報_職員", "[種類43_サービス計画] Is Not Null And [担当業務43_介護支援専門員] Is Null")
			Do While .EOF = False
				' Setting this field makes each processed row fail the Is Null test, so the same
				' staff rows are not selected again by that condition.
				.SetBoolean("担当業務43_介護支援専門員", True)
				.SetString("職員区分43", "常勤専従")
				.SetInt("常勤換算時間", 40)
				.Update()
				.MoveNext()
				If Not pbar Is Nothing Then
					With pbar
						.Value += 1
						.Refresh()
					End With
					' lblMsg is used whenever pbar is supplied, so a caller that passes a progress
					' bar must also pass a label.
					With lblMsg
						.Text = pbar.Value & "/" & max & " を更新しています..."
						.Refresh()
					End With
					fc._DoEvents()
				End If
			Loop
		End With

		mLock.UnLockDB(adoDb, "", DateTime.MinValue)

		PropDB.Patch_fennezo_職員情報移行 = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日())
		If pbar IsNot Nothing Then pbar.Value = 0
	End Sub

	''' <summary>
	''' 大信田の場合ヘルパー休暇情報は月末を特例的に扱う場所がある。
	''' その場合重複した訂正情報が存在する。その訂正情報を削除する
	''' </summary>
	Private Sub Patch_fennezo_patch_fennezo_ヘルパー休暇情報月末重複削除(Optional ByVal lblMsg As Windows.Forms.Label = Nothing, Optional ByVal pbar As Windows.Forms.ProgressBar = Nothing)
		Dim adoDb As cAdo = fc.AdoObj_Upd
		' 更新済の場合は、抜ける。
		If Mid(PropDB.Patch_ヘルパー休暇情報月末重複削除, 1, 1) = "済" Then Return

		adoDb = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)

		' dtmSt starts at the last day of a fixed month, and the loop checks five consecutive
		' month-ends from there.
		Dim max As Integer = 0, dtmSt As Date = fc.d日付関係.月末(CDate("2008/10/1")), sTBL As String = "HA_ヘルパー休暇情報TBL", sWhere As String
		Dim c As Integer
		For c = 0 To 4
			' The range runs from 0:0:1 to 23:59:59 on the month-end day, so a row whose start
			' time is exactly midnight is not selected.
			sWhere = String.Format("[開始年月日時分] Between '{0} 0:0:1' And '{0} 23:59:59'", fc.d日付関係.西暦YMD(dtmSt))
			max = adoDb.GetRs_SelectCount(sTBL, sWhere, "", False)

			If pbar IsNot Nothing Then
				pbar.Maximum = max
				pbar.Value = 0
			End If
			Dim saITE As String, sIte As String, b重複 As Boolean
			Dim a重複Chk As New List(Of String)
			adoDb.GetRs_Update(sTBL, sWhere)
			Do While adoDb.EOF = False

				' Two rows count as duplicates when they share the staff code and the exact start
				' timestamp; for example, two rows for one code that both start at 10:00 on the
				' same day give the same key.
				saITE = adoDb.GetString("職員コード") & "_" & fc.d日付関係.西暦YMDHMS(adoDb.GetDate("開始年月日時分"))
				sIte = adoDb.GetString("更新キー")
				b重複 = False
				For Each s重複Chk As String In a重複Chk
					If s重複Chk = saITE Then
						b重複 = True
						Exit For
					End If
				Next
				' The first row seen for a key is kept, and any later row with that key is
				' deleted, in the order the recordset returns them.
				If b重複 = False Then
					a重複Chk.Add(saITE)
				Else
					adoDb.Delete()
					adoDb.Update()
				End If

				If Not pbar Is Nothing Then
					With pbar
						.Value += 1
						.Refresh()
					End With
					With lblMsg
						.Text = "[" & sTBL & "] " & fc.d日付関係.和暦YM(dtmSt, False) & "分 (" & pbar.Value & "/" & max & ") を更新しています..."
						.Refresh()
					End With
					fc._DoEvents()
				End If
				adoDb.MoveNext()
			Loop
			' DateSerial rolls month 13 over to January of the next year, so the month-end after
			' December is found correctly.
			dtmSt = fc.d日付関係.月末(DateSerial(fc.d日付関係.西暦Y_Int(dtmSt), fc.d日付関係.西暦M_Int(dtmSt) + 1, 1))
		Next
		mLock.UnLockDB(adoDb, "", DateTime.MinValue)

		PropDB.Patch_ヘルパー休暇情報月末重複削除 = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日())
		If pbar IsNot Nothing Then pbar.Value = 0
	End Sub


	''' <summary>
	''' 利用者情報(メイン)より種類11から72をTrueにする
	''' </summary>
	''' <remarks>大信田は、特別で、複数併設</remarks>
	Private Sub Patch_fennezo_利用者情報サービス種類セット(Optional ByVal lblMsg As Windows.Forms.Label = Nothing, Optional ByVal pbar As Windows.Forms.ProgressBar = Nothing)
		Dim adoDb As cAdo = fc.AdoObj_Upd, nMax As Integer = 0
		Dim aServiceField() As String = {"種類11_訪問介護", "種類12_訪問入浴", "種類13_訪問看護", "種類14_訪問リハ", "種類15_通所介護", "種類16_通所リハ", "種類17_用具貸与", _
		"種類21_短期生活", "種類22_短期老健", "種類31_療養指導", "種類51_老人福祉施設", "種類52_老人保健施設", "種類71_地域密着夜間対応訪問介護", "種類72_地域密着通所介護"}
		Dim aServiceId() As Integer = {11, 12, 13, 14, _
		15, 16, 17, _
		21, 22, 31, 51, _
		52, 71, 72}
		' sServiceNo is indexed by the numeric service code itself (11 to 72), which is why it is
		' sized to 100; aServiceField and aServiceId pair up by position.
		Dim sServiceNo(100) As String, bService As Boolean = False, s事業所部門 As String
		With adoDb
			' Only the first company row is read; each service code takes its office key from the
			' column named 自己_PK_事業所_ followed by that code.
			.GetRs(String.Format("Select * From [{0}]", "M_登録情報_自社"))
			Do While .EOF = False
				For i As Integer = 0 To aServiceId.Length - 1
					sServiceNo(aServiceId(i)) = .GetString("自己_PK_事業所_" & aServiceId(i))
				Next
				Exit Do
			Loop
		End With

		For i As Integer = 0 To aServiceId.Length - 1
			If sServiceNo(aServiceId(i)) <> "" Then
				bService = True
				Exit For
			End If
		Next
		' When the company has no office key for any listed service, the routine leaves before its
		' flag check and leaves the flag unchanged, so it is tried again on the next run.
		If bService = False Then
			Exit Sub
		End If
		If fc.Is生活介護版 Then
			Exit Sub
		End If
		If Mid(PropDB.Patch_利用者情報サービス種類セット, 1, 1) = "済" Then
			Exit Sub
		End If

		Dim sTbl As String = "M_利用者_個人", sWhere As String = "[更新キー] Is Not Null"
		nMax = adoDb.GetRs_SelectCount(sTbl, sWhere, "", False)
		If pbar IsNot Nothing Then
			pbar.Maximum = nMax
			pbar.Value = 0
		End If

		adoDb = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)

		Dim sUpdKeyRU As String, s名前 As String, bSet As Boolean, jj As Integer, ii As Integer, sZENKKEY As String
		With adoDb
			.GetRs_Update(sTbl, sWhere)
			Do While .EOF = False
				s名前 = .GetString("姓") & " " & .GetString("名")

				For i As Integer = 0 To aServiceId.Length - 1
					' Every client gets the same service set, taken from the company row: "1"
					' where the company has an office key for that service, and an empty string
					' where it has none.
					If False = (sServiceNo(aServiceId(i)) = "") Then
						.SetString(aServiceField(i), "1")
					Else
						.SetString(aServiceField(i), "")
					End If
				Next

				.Update()

				If Not pbar Is Nothing Then
					With pbar
						.Value += 1
						.Refresh()
					End With
					With lblMsg
						.Text = "[" & s名前 & "] さん (" & pbar.Value & "/" & nMax & ") を更新しています..."
						.Refresh()
					End With
					fc._DoEvents()
				End If
				.MoveNext()
			Loop
		End With

		mLock.UnLockDB(adoDb, "", DateTime.MinValue)

		PropDB.Patch_利用者情報サービス種類セット = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日())
		If pbar IsNot Nothing Then pbar.Value = 0
	End Sub

	''' <summary>
	''' 2010/08/12 'PK_実績_居宅月間の値が不整合の状態でフォーマット表示すると重複していまう状態となっていた場合、
	''' 対処 'ただし日付に限り重複している場合。
	''' </summary>
	Private Sub Patch_fennezo_実績PKキー値更新(Optional ByVal lblMsg As Windows.Forms.Label = Nothing, Optional ByVal pbar As Windows.Forms.ProgressBar = Nothing)
		Dim adoDb As cAdo = fc.AdoObj_Upd

		If Mid(PropDB.Patch_fennezo_PK実績キー値更新, 1, 1) = "済" Then Return

		Dim TBL名 As String, Where As String, FK_メイン As String, PK_居宅月間 As String
		TBL名 = "T_予定管理_居宅月間"
		FK_メイン = "FK_プラン_メイン"
		PK_居宅月間 = "PK_プラン_居宅月間"
		Where = "[サービス開始日時] >= '2008-4-1' And (SubString([対象_サービス種類], 1, 2) = '11' Or SubString([対象_サービス種類], 1, 2) = '61')"
		adoDb = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)

		Dim sFkMain As String, sUpdKey As String, sPKGetstu As String, sPKYoteiGetsu As String, nMax As Integer
		With adoDb
			nMax = 0
			.GetRs_SelectCount(TBL名, Where, "", False)
			nMax = .GetInt("cnt")
			If pbar IsNot Nothing Then
				With pbar
					.Value = 0
					.Maximum = nMax
					.Refresh()
				End With
			End If
			.GetRs_Update(TBL名, Where)
			Do While .EOF = False
				sFkMain = .GetString(FK_メイン)
				sUpdKey = .GetString("更新キー")
				sPKYoteiGetsu = .GetString(PK_居宅月間)

				' The key is rewritten only when it is longer than the main foreign key and
				' contains an underscore.
				If Len(sPKYoteiGetsu) > Len(sFkMain) AndAlso 0 < InStrRev(sPKYoteiGetsu, "_") Then
					' Keeps everything up to and including the last underscore and appends the
					' first six characters of the update key; for example, "M1_2_OLD" with update
					' key "ABCDEF99" becomes "M1_2_ABCDEF".
					.SetString(PK_居宅月間, Mid(sPKYoteiGetsu, 1, InStrRev(sPKYoteiGetsu, "_")) & Mid(sUpdKey, 1, 6))
					.Update()
				End If
				.MoveNext()
				If Not pbar Is Nothing Then
					With pbar
						.Value += 1
						.Refresh()
					End With
					With lblMsg
						.Text = "[" & TBL名 & "] " & pbar.Value & "/" & nMax & " を更新しています..."
						.Refresh()
					End With
					fc._DoEvents()
				End If
			Loop
		End With

		' The second pass repeats the same key rewrite on the monthly results table, using that
		' table's column names.
		TBL名 = "T_実績管理_居宅_月間"
		FK_メイン = "FK_実績_メイン"
		PK_居宅月間 = "PK_実績_居宅月間"

		adoDb = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)

		Dim sFkMainJ As String, sUpdKeyj As String, sPKjGetstu As String, sPKJissekiGetsu As String, nMaxJ As Integer
		With adoDb
			nMaxJ = 0
			.GetRs_SelectCount(TBL名, Where, "", False)
			nMaxJ = .GetInt("cnt")
			If pbar IsNot Nothing Then
				With pbar
					.Value = 0
					.Maximum = nMaxJ
					.Refresh()
				End With
			End If
			.GetRs_Update(TBL名, Where)
			Do While .EOF = False
				sFkMainJ = .GetString(FK_メイン)
				sUpdKeyj = .GetString("更新キー")
				sPKjGetstu = .GetString(PK_居宅月間)

				If Len(sPKjGetstu) > Len(sFkMainJ) AndAlso 0 < InStrRev(sPKjGetstu, "_") Then
					.SetString(PK_居宅月間, Mid(sPKjGetstu, 1, InStrRev(sPKjGetstu, "_")) & Mid(sUpdKeyj, 1, 6))
					.Update()
				End If
				.MoveNext()
				If Not pbar Is Nothing Then
					With pbar
						.Value += 1
						.Refresh()
					End With
					With lblMsg
						.Text = "[" & TBL名 & "] " & pbar.Value & "/" & nMaxJ & " を更新しています..."
						.Refresh()
					End With
					fc._DoEvents()
				End If
			Loop
		End With

		mLock.UnLockDB(adoDb, "", DateTime.MinValue)
		PropDB.Patch_fennezo_PK実績キー値更新 = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日())
		If pbar IsNot Nothing Then pbar.Value = 0
	End Sub

	''' <summary>
	''' 保険外サービス情報の「介護保険サービス種類との関連」が未設定のものを「2.あり」にする
	''' </summary>
	Private Sub Patch_fennezo_課金情報移行(Optional ByVal lblMsg As Windows.Forms.Label = Nothing, Optional ByVal pbar As Windows.Forms.ProgressBar = Nothing)
		Dim adoDb As cAdo = fc.AdoObj_Upd
		' 更新済の場合は、抜ける。
		If Mid(PropDB.Patch_fennezo_課金情報移行, 1, 1) = "済" Then Return

		adoDb = mLock.LockDB(en.LOCK_TYPE.LOCK_RIYOSYA)

		Dim max As Integer = 0
		With adoDb
			.GetRs(String.Format("Select Count(*) As Cnt From [{0}] {1} [介護保険サービス種類との関連] Is Null", _
				"M_登録情報_保険外サービス", mAdo.AdoMakeSqlWhere("", False)))
			max = .GetInt("cnt")
			If pbar IsNot Nothing Then
				With pbar
					.Value = 0
					.Maximum = max
					.Refresh()
				End With
			End If
			' Only rows with a null link value are selected, and each is given 2.あり, so rows that
			' already have a value are left as they are.
			.GetRs_Update("M_登録情報_保険外サービス", "[介護保険サービス種類との関連] Is Null")
			Do While .EOF = False
				.SetString("介護保険サービス種類との関連", "2.あり")
				.Update()
				.MoveNext()
				If Not pbar Is Nothing Then
					With pbar
						.Value += 1
						.Refresh()
					End With
					With lblMsg
						.Text = pbar.Value & "/" & max & " を更新しています..."
						.Refresh()
					End With
					fc._DoEvents()
				End If
			Loop
		End With

		mLock.UnLockDB(adoDb, "", DateTime.MinValue)

		PropDB.Patch_fennezo_課金情報移行 = "済," & fc.d日付関係.西暦YMDHMS(fc.d日付関係.当日())
		If pbar IsNot Nothing Then pbar.Value = 0
	End Sub

End Module
