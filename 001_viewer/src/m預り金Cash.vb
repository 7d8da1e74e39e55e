''' <summary>
''' Keeps in-memory caches of master data (insurers, staff, residents, holidays, banks and branches,
''' service offices) and reloads each one only when its update date in the K_管理情報 record is newer
''' than the date the cache was last loaded with. ReloadCashData is the entry point: it reads those
''' dates, tests each with isUpdate, calls the matching Load routine and only then stores the new
''' date. The resident, office, insurer and staff arrays hold data from index 1, leaving slot 0 free
''' for the lookup functions to keep their last hit. Incremental loads patch these arrays by primary
''' key and then re-sort them by kana with Sort. SaveRiyosyaRireki writes per-resident update dates
''' and stamps K_管理情報, which makes the next ReloadCashData read them back through
''' Load_RiyosyaRireki.
''' </summary>
Public Module m預り金Cash
	'■自社情報共通マスタテーブル	:	J_自社情報共通TBL
	Private mJisyaJohoDate As DateTime	'カタログ最終更新日  
	'■事業所情報共通マスタテーブル	:	J_事業所情報共通TBL
	Private mJigyosyoJohoDate As DateTime	'カタログ最終更新日  
	''' <summary>
	''' Each of these date fields holds the K_管理情報 date that its cache was last loaded with; a null
	''' date means the cache was never loaded, and isUpdate treats that as needing a load.
	''' </summary>
	Private mHokensyaJohoDate As DateTime	'カタログ最終更新日  
	'■職員情報共通マスタテーブル	:	J_職員情報共通TBL
	Private mSyokuinJohoDate As DateTime	'カタログ最終更新日  

    ''' <summary>
    ''' Passed to LoadRiyosya as the lower bound of an incremental read before it is replaced by the
    ''' newer date.
    ''' </summary>
    Private mRiyosyaDate As DateTime	'カタログ最終更新日  

	Private mHolidayDate As DateTime	'カタログ最終更新日  

	Private mSyokitiDate As DateTime	'カタログ最終更新日
    Private mKakinJohoDate As DateTime	'カタログ最終更新日  
    Private mKakinJoho_99Date As DateTime	'カタログ最終更新日  
    Private mJissekiJisyoDate As DateTime

	Private mKaigoMasterDate As DateTime	'カタログ最終更新日

	''' <summary>
	''' Created lazily by GetJisyaJoho, so it stays Nothing until the first request.
	''' </summary>
	Public mJisyaJoho As cデータ_自社
    Public mTokuyoJoho As cデータ_事業者_特養

	''' <summary>
	''' The bank and branch dates are checked separately, but a change in either reloads both
	''' tables, because LoadBank fills both arrays together.
	''' </summary>
	Private mBankMasterDate As DateTime
	Private mSitenMasterDate As DateTime
    Private mRiyosyaJohoDate As DateTime
	''' <summary>
	''' Set to True by the first LoadRiyosya call, which is forced into a full read while this is
	''' False, whatever argument it gets.
	''' </summary>
	Private isCompleteLoadRiyosya As Boolean	'初回cashのフルセット読込を完了するまでは、同じPKを持つレコードが複数ある場合に後にあるもので上書きしないように【PK_KEY】LoadData_Ado
	''' <summary>
	''' Slot 0 is not data: GetRiyosya stores its last hit there and the incremental load clears it,
	''' so loops over residents start at 1.
	''' </summary>
	Public mRiyosya() As cCashRiyosya
	Private isCompleteLoadJigyosyo As Boolean	'初回cashのフルセット読込を完了するまでは、同じPKを持つレコードが複数ある場合に後にあるもので上書きしないように【PK_KEY】LoadData_Ado
	Public mJigyosyoJoho_V2() As cCashJigyosyo
	Public mHokensyaJoho() As cデータ_保険者
	Public mSyokuinJoho() As cデータ_ログイン
	Public Holiday As cデータ_祝祭日
	Public BankJoho() As cCashBank
	Public SitenJoho() As cCashSiten
	''' <summary>
	''' Holds ReloadCashData's argument only for the length of that call, making isUpdate report
	''' every cache as stale; it is set back to False at the end.
	''' </summary>
	Private mIsRefresh As Boolean	'キャッシュの内容を再読み込みするフラグ
	''' <summary>
	''' Shrinks the arrays to a single empty slot 0, so any loop from 1 to UBound over them does
	''' nothing until a Load routine refills them.
	''' </summary>
	Public Sub InitCashData()
		ReDim mRiyosya(0)
		ReDim mJigyosyoJoho_V2(0)
		ReDim mHokensyaJoho(0)
		ReDim mSyokuinJoho(0)
		ReDim BankJoho(0)
	End Sub
	''' <summary>
	''' Pairs a comparable key with the index of the record it came from; Sort moves the pairs and
	''' callers then use recNo to rebuild their own arrays in the new order.
	''' </summary>
	Structure SORT_DATA
		Dim sortKey As String
		Dim recNo As Integer
	End Structure
	'Arrayを画面のままソートして返す
	'返り値：正 中断
	'          誤 ソートした
	Public Function Sort(iSortTable() As SORT_DATA, Optional ByVal sortOrder As Boolean = False _
		, Optional ByVal progressBar As cProgress = Nothing) As Boolean
		Dim sortsw As Boolean
		' With a progress bar, the cancel flag is cleared first and the bar's maximum is the
		' number of passes plus one.
		If progressBar IsNot Nothing Then
			PropRes.IsDlgProgressCancel = False
			progressBar.SetMax(UBound(iSortTable))
			progressBar.Show("ソートします...", False)
		End If
		Dim i As Integer
		Dim j As Integer
		Dim isLightSort As Boolean    'ライト版ソート
		' With this set to True, each pass only records the position of the smallest (or largest)
		' remaining key in minPt and makes one swap after the inner loop.
		isLightSort = True
		' Example: keys "C","A","B" at 1..3. Pass 1 finds minPt=2 and swaps, giving A,C,B. Pass 2
		' compares C with B, sets minPt=3 and swaps, giving A,B,C. The loop stops at UBound-1
		' because the last item is in place by then. It makes no pass when UBound is 1 or less.
		For i = 1 To UBound(iSortTable) - 1
			Dim minPt As Integer
			minPt = i
			For j = i + 1 To UBound(iSortTable)
				If isLightSort = False Then
					sortsw = False
					If sortOrder = False And iSortTable(i).sortKey > iSortTable(j).sortKey Then
						sortsw = True
					ElseIf sortOrder = True And iSortTable(i).sortKey < iSortTable(j).sortKey Then
						sortsw = True
					End If
					If sortsw Then
						Dim buffSort As SORT_DATA
						buffSort.sortKey = iSortTable(i).sortKey
						buffSort.recNo = iSortTable(i).recNo
						iSortTable(i).sortKey = iSortTable(j).sortKey
						iSortTable(i).recNo = iSortTable(j).recNo
						iSortTable(j).sortKey = buffSort.sortKey
						iSortTable(j).recNo = buffSort.recNo
					End If
				Else
					sortsw = False
					If sortOrder = False And iSortTable(minPt).sortKey > iSortTable(j).sortKey Then
						sortsw = True
					ElseIf sortOrder = True And iSortTable(minPt).sortKey < iSortTable(j).sortKey Then
						sortsw = True
					End If
					If sortsw Then
						minPt = j
					End If
				End If
				If progressBar IsNot Nothing Then
					' Lets the dialog handle a cancel click; the flag is checked after every
					' comparison, so a cancel takes effect in the middle of a pass.
					_DoEvents()
					If PropRes.IsDlgProgressCancel Then
						Return True
					End If
				End If
			Next j
			'iを基準にした処理を行う
			If isLightSort = False Then
			Else
				Dim buff As SORT_DATA
				buff.sortKey = iSortTable(i).sortKey
				buff.recNo = iSortTable(i).recNo
				iSortTable(i).sortKey = iSortTable(minPt).sortKey
				iSortTable(i).recNo = iSortTable(minPt).recNo
				iSortTable(minPt).sortKey = buff.sortKey
				iSortTable(minPt).recNo = buff.recNo
			End If

			If progressBar IsNot Nothing Then
				_DoEvents()
				PropRes.IsDlgProgressCancel = False
				' The message shows the finished pass number against UBound.
				progressBar.SetMessage(i, "ソート中です... (" & i & "/" & UBound(iSortTable) & ")")
			End If

		Next i
		Return False
	End Function

	''' <summary>The own-office lookup of the program that keeps the own office's data (008 hands in its
	''' mCashManager.Get自社情報_JigyosyoNo at start); the viewer alone has none.</summary>
	Public Delegate Sub d自社情報_JigyosyoNo(ByVal iSyurui As Integer, ByRef oPK_Jigyosyo As String, ByRef oJigyosyoNo As String, ByRef oMeisyo As String)
	Public 自社情報_JigyosyoNo As d自社情報_JigyosyoNo

	'事業所番号から名称,PK_サービス事業所を得る
	'未使用
	Public Sub GetJisyaJoho_JigyosyoNo(ByVal iSyurui As Integer, ByRef oPK_Jigyosyo As String, ByRef oJigyosyoNo As String, ByRef oMeisyo As String _
		, Optional ByVal isNotMeisyoThenSetJisya As Boolean = False _
	 	, Optional ByVal isFukusuSisetuKubun As Boolean = False _
		, Optional ByRef oPK_Jigyosyo2 As String = "" _
		, Optional ByRef oMeisyo2 As String = "")

		oPK_Jigyosyo = ""
		oJigyosyoNo = ""
		oMeisyo = ""
		' The outputs are blanked first, so a caller still gets empty strings when no delegate has
		' been assigned; the optional second PK and name are never filled here.
		If 自社情報_JigyosyoNo IsNot Nothing Then 自社情報_JigyosyoNo(iSyurui, oPK_Jigyosyo, oJigyosyoNo, oMeisyo)
	End Sub
	'DB日付がキャッシュに比べて新しい場合はキャッシュを更新
	Private Function isUpdate(ByVal dbDate As DateTime, ByRef compareDate As DateTime) As Boolean
		If mIsRefresh Or mAdo.isNullDate(compareDate) Or _
			CDate(d日付関係.西暦YMDHMS(compareDate)) < CDate(d日付関係.西暦YMDHMS(dbDate)) Then
			compareDate = dbDate
			Return True
		End If
		Return False
	End Function

	'管理情報を見てそれぞれの情報を読みなおすかを判断して実行する
	Public Sub ReloadCashData(Optional ByVal isRefresh As Boolean = False)
		Dim adoObj As cAdo
		Dim adoObj_FCV2 As cAdo_FcV2 = AdoObj_FCV2_Seq
		' This first read, on the FcV2 connection, supplies the insurer, staff, resident and
		' holiday dates.
		adoObj_FCV2.GetRs(String.Format("Select * From [{0}] {1}", "K_管理情報", mAdo.AdoMakeSqlWhere("", True)))
		' On a connection error it returns before any cache or stored date is changed.
		If PropDB.IsConnectionError Then
			Exit Sub
		End If
		If adoObj_FCV2.EOF Then
			MsgBox("管理情報レコードなし")
			aシステム関係.終了処理()
		End If

		' The dates start as Nothing so that, if 終了処理 returns after a missing record, isUpdate
		' sees null database dates instead of reading an empty recordset.
		Dim hokensya_更新日 As DateTime = Nothing
		Dim syokuin_更新日 As DateTime = Nothing
		Dim riyosya_更新日 As DateTime = Nothing
		Dim Holiday_更新日 As DateTime = Nothing
		Dim Bank_更新日 As DateTime = Nothing
		Dim Sitenn_更新日 As DateTime = Nothing

		If adoObj_FCV2.EOF = False Then
			hokensya_更新日 = adoObj_FCV2.GetDate("保険者情報_更新日")
			syokuin_更新日 = adoObj_FCV2.GetDate("職員情報_更新日")
			riyosya_更新日 = adoObj_FCV2.GetDate("利用者_基本_更新日")
			Holiday_更新日 = adoObj_FCV2.GetDate("祝祭日_更新日")
		End If

		'初場環境はDBが新しくてキャッシュが古い扱いになる様にする  

		Dim RiyosyaJoho_更新日 As DateTime = Nothing
		' A second read on the other connection supplies the bank, branch and 利用者情報 dates.
		adoObj = AdoObj_Seq
		adoObj.GetRs(String.Format("Select * From [{0}] {1}", "K_管理情報", mAdo.AdoMakeSqlWhere("", True)))
		If adoObj.EOF = False Then
			Bank_更新日 = adoObj.GetDate("銀行マスタ_更新日")
			Sitenn_更新日 = adoObj.GetDate("支店マスタ_更新日")
			RiyosyaJoho_更新日 = adoObj.GetDate("利用者情報_更新日")
		End If


		mIsRefresh = isRefresh
		' A refresh empties the arrays first, so the loads below rebuild them from scratch.
		If mIsRefresh Then
			InitCashData()
		End If


		' timeTmp is a scratch copy passed ByRef to isUpdate; the module field gets the new date
		' only after the load has run, so a load that throws keeps the old date and is tried again
		' on the next call.
		Dim timeTmp As DateTime
		timeTmp = mJisyaJohoDate
		timeTmp = mJigyosyoJohoDate
		timeTmp = mHokensyaJohoDate
		If isUpdate(hokensya_更新日, timeTmp) Then
			LoadHokensyaJoho()
			mHokensyaJohoDate = timeTmp
		End If

		timeTmp = mSyokuinJohoDate
		If isUpdate(syokuin_更新日, timeTmp) Then
			LoadSyokuinJoho()
			mSyokuinJohoDate = timeTmp
		End If
		timeTmp = mRiyosyaDate
		If isUpdate(riyosya_更新日, timeTmp) Then
			' Gets the previous mRiyosyaDate, not timeTmp, so the incremental read covers every
			' row changed since the last load; under a refresh the first argument makes it a full
			' read.
			LoadRiyosya(mIsRefresh, mRiyosyaDate)
			mRiyosyaDate = timeTmp
		End If

		timeTmp = mHolidayDate
		If isUpdate(Holiday_更新日, timeTmp) Then
			LoadHoliday()
			' A null holiday date would make every later call reload holidays, so in that case the
			' date from GetObjDate is stored instead.
			If mAdo.isNullDate(timeTmp) Then
				timeTmp = adoObj_FCV2.GetObjDate()
			End If
			mHolidayDate = timeTmp
		End If
		Dim isLoadBank As Boolean = False
		Dim timeTmpBank As DateTime = mBankMasterDate
		If isUpdate(Bank_更新日, timeTmpBank) Then
			isLoadBank = True
		End If
		Dim timeTmpSiten As DateTime = mSitenMasterDate
		If isUpdate(Sitenn_更新日, timeTmpSiten) Then
			isLoadBank = True
		End If
		' Both dates are stored only after LoadBank, even if just one of them changed.
		If isLoadBank Then
			LoadBank()
			mBankMasterDate = timeTmpBank
			mSitenMasterDate = timeTmpSiten
		End If


		' riyosyaJohoDate is the 利用者情報_更新日 seen at the previous load and is used as the lower
		' bound of the incremental read; mRiyosyaJohoDate takes the new date after the read.
		Dim riyosyaJohoDate As DateTime = mRiyosyaJohoDate
		timeTmp = riyosyaJohoDate
		If isUpdate(RiyosyaJoho_更新日, timeTmp) Then
			' The whole history table is read after a refresh or when it has never been read.
			' Otherwise only rows updated on or after the previous date are read. This runs after
			' LoadRiyosya, so it fills the resident array just rebuilt.
			If mIsRefresh Or mAdo.isNullDate(riyosyaJohoDate) Then
			Load_RiyosyaRireki(mRiyosya)
			Else
			Load_RiyosyaRireki(mRiyosya, d日付関係.西暦YMDHMS(riyosyaJohoDate))
			End If
			mRiyosyaJohoDate = timeTmp
		End If

		mIsRefresh = False

	End Sub

#Region "自社情報"
	'/*======================================================================================================*/
	'///	<summary>	自社情報の読み込み </summary>
	'/// <remarks>	
	'/// </remarks>
	'//=====================================================================================================*/
	Public Sub LoadJisyaJoho()
		mJisyaJoho = New cデータ_自社
	End Sub
	'/*======================================================================================================*/
	'///	<summary>	自社情報が読み込まれていることを保証しデータを返す </summary>
	'/// <remarks>	自動でデータを読み込む
	'/// </remarks>
	'//=====================================================================================================*/
	Public Function GetJisyaJoho() As cデータ_自社
		' The object is created on the first request; later calls return the same instance until
		' LoadJisyaJoho replaces it.
		If mJisyaJoho Is Nothing Then
			LoadJisyaJoho()
		End If
		Return mJisyaJoho
	End Function
	Public Sub GetJisyaJohoJikan_JigyosyoNo(ByVal iSyurui As Integer, ByRef oPK_Jigyosyo As String, ByRef oJigyosyoNo As String, ByRef oMeisyo As String _
									, ByRef oKaisiJikan15 As DateTime, ByRef oSyuryoJikan15 As DateTime, ByRef oKaisiJikan16 As DateTime, ByRef oSyuryoJikan16 As DateTime)

	End Sub
	Public Sub GetJisyaJoho_Biko(ByRef oSeikyusyoBiko As String, ByRef oRyosyuSyoBiko As String)

	End Sub
#End Region
#Region "事業所情報"
	'////////////////////////////////////////////////////////////////////////////////////////////
	'事業所票-ver2のみ
	'////////////////////////////////////////////////////////////////////////////////////////////
	'/*======================================================================================================*/
	'///	<summary>	事業所情報の読み込み </summary>
	'/// <remarks>	すべての事業所情報を読み込む
	'/// </remarks>
	'//=====================================================================================================*/
	Public Sub LoadJigyosyoJoho(Optional isComplete As Boolean = False, Optional ByVal fromKosinBi As DateTime = Nothing)

		Dim adoObj_FCV2 As cAdo_FcV2 = AdoObj_FCV2_Seq
		If isCompleteLoadJigyosyo = False Then
			isComplete = True
			isCompleteLoadJigyosyo = True
		End If
		Debug.Print("事業所情報キャッシュ start " & Now())

		'1.直近の更新分を取得する
		'1-1)「K_管理情報」[事業所情報_更新日]より更新日が新しい場合、
		':	全件読み込み
		'1-2)「K_管理情報」[事業所情報_更新日]より更新日が新しくない場合
		'1-2-1)「M_登録情報_サービス事業者」[更新日] or[削除日]より、更新日 or削除日が新しいデータを取得する
		Dim cacheLastUpdateDate As DateTime
		Dim fromKosinbiQuery As String
		If isComplete Then
			cacheLastUpdateDate = CDate("1901/1/1")
		Else
			cacheLastUpdateDate = fromKosinBi
		End If

		Dim iJigyosyoCnt As Integer
		If isComplete Then
			fromKosinbiQuery = AdoMakeSqlWhere("", True)
		Else
			' The same date is applied to both columns, so a row updated or deleted since then is
			' returned either way.
			fromKosinbiQuery = String.Format(" Where ([レコード更新情報] >= '{0}') Or ([レコード削除情報] >= '{1}')", d日付関係.西暦YMDHMS(cacheLastUpdateDate), d日付関係.西暦YMDHMS(cacheLastUpdateDate))
		End If
		' The ORDER BY (furigana, then PK) gives the same order that the incremental branch
		' rebuilds with its sort key.
		adoObj_FCV2.GetRs(String.Format("Select * From [{0}] {1} Order by [名称_ﾌﾘｶﾞﾅ], [PK_サービス事業者]", "M_登録情報_サービス事業者", fromKosinbiQuery))
		If isComplete Then
			iJigyosyoCnt = 0
			ReDim mJigyosyoJoho_V2(0)
			Do Until adoObj_FCV2.EOF
				' The array grows by 100 slots whenever the count reaches UBound and is trimmed at
				' the end. Example: 250 rows grow it at counts 0, 100 and 200 to UBound 300, and
				' it is then trimmed to 250.
				If iJigyosyoCnt = UBound(mJigyosyoJoho_V2) Then
					ReDim Preserve mJigyosyoJoho_V2(iJigyosyoCnt + 100)
				End If
				iJigyosyoCnt = iJigyosyoCnt + 1
				mJigyosyoJoho_V2(iJigyosyoCnt) = New cCashJigyosyo
				mJigyosyoJoho_V2(iJigyosyoCnt).LoadData_Ado(adoObj_FCV2)
				adoObj_FCV2.MoveNext()
				If iJigyosyoCnt Mod 50 = 1 Then
					Debug.Print("☆★事業所情報読み込み=" & iJigyosyoCnt)
				End If
			Loop

			ReDim Preserve mJigyosyoJoho_V2(iJigyosyoCnt)

		Else
			Dim i As Integer
			Do Until adoObj_FCV2.EOF
				' Slot 0 is cleared on each row, so no entry left there by a lookup is still held
				' in it.
				mJigyosyoJoho_V2(0) = Nothing
				Dim tmpPK As String = adoObj_FCV2.GetString("PK_サービス事業者")
				' Linear search by PK; Exit For leaves i on the match, and a search with no match
				' leaves i at UBound+1, which the test below treats as a new row.
				For i = 1 To UBound(mJigyosyoJoho_V2)
					If IsNothing(mJigyosyoJoho_V2(i)) = False Then
						If mJigyosyoJoho_V2(i).key = tmpPK Then	'更新、削除のいずれか
							' A non-empty deletion field removes the entry by setting it to
							' Nothing; the compaction below drops that slot.
							If adoObj_FCV2.GetString("レコード削除情報") <> "" Then
								mJigyosyoJoho_V2(i) = Nothing
							Else
								mJigyosyoJoho_V2(i).LoadData_Ado(adoObj_FCV2)
							End If
							Exit For
						End If
					End If
				Next

				If i > UBound(mJigyosyoJoho_V2) Then	'新規
					If adoObj_FCV2.GetString("レコード削除情報") = "" Then
						' A new row is appended one slot past the current end.
						ReDim Preserve mJigyosyoJoho_V2(i)
						mJigyosyoJoho_V2(i) = New cCashJigyosyo
						mJigyosyoJoho_V2(i).LoadData_Ado(adoObj_FCV2)
					Else
						'更新後消されたレコード
					End If
				End If
				adoObj_FCV2.MoveNext()

			Loop
			'キャッシュ内ソート
			Dim narabi(UBound(mJigyosyoJoho_V2)) As SORT_DATA
			iJigyosyoCnt = 0

			For i = 1 To UBound(mJigyosyoJoho_V2)
				If IsNothing(mJigyosyoJoho_V2(i)) = False Then
					iJigyosyoCnt = iJigyosyoCnt + 1
					' Key = furigana padded or cut to 50 characters, a comma, then the PK. The
					' padding makes a name sort before any longer name that starts with it, and
					' the PK orders equal names.
					narabi(iJigyosyoCnt).sortKey = Mid(mJigyosyoJoho_V2(i).名称_フリガナ & Space(50), 1, 50) & "," & mJigyosyoJoho_V2(i).key
					narabi(iJigyosyoCnt).recNo = i
				Else
					Debug.Print("nothing!")
				End If
			Next
			ReDim Preserve narabi(iJigyosyoCnt)
			' No progress bar is passed, so this sort cannot be cancelled and its return value is
			' not needed.
			Sort(narabi)

			Dim shBuff(UBound(narabi)) As cCashJigyosyo
			For i = 1 To iJigyosyoCnt
				shBuff(i) = mJigyosyoJoho_V2(narabi(i).recNo)
			Next i
			' The rebuilt array has UBound equal to the live count, with entries in sorted order
			' from 1.
			ReDim mJigyosyoJoho_V2(iJigyosyoCnt)
			For i = 1 To iJigyosyoCnt
				mJigyosyoJoho_V2(i) = shBuff(i)
			Next i
		End If
		Debug.Print("事業所情報キャッシュ End " & Now() & " " & iJigyosyoCnt & "件")
	End Sub
	'//////////////////////////////////////////////////////////////////////////////////////////////////
	'cash内でのpk_cash検索
	'引数：iPK_key(検索キー)
	'戻り値:oPK_cash,oMEISYO  
	'//////////////////////////////////////////////////////////////////////////////////////////////////
	Public Sub Get_v2JigyosyoJoho_PK_Key(ByVal iPK_Key As String, ByVal igyosyoJoho_V2 As cCashJigyosyo)
	End Sub

	'//////////////////////////////////////////////////////////////////////////////////////////////////
	'事業所番号検索
	'引数：iSyurui(1:0000年+県区分+処理年月+'2--+事業所No 2:0000年+県区分+処理年月+'4--+事業所No)
	'　　：iJigyosyoNo(検索事業所番号)
	'戻り値:oPK_jigyosyo,oMEISYO  
	'//////////////////////////////////////////////////////////////////////////////////////////////////
	Public Sub Get_v2JigyosyoJoho_JigyosyoNo(ByVal iSyurui As Integer, ByVal iJigyosyoNo As String _
			, ByRef oPK_Jigyosyo As String, ByRef oMeisyo As String _
			, Optional ByVal isSecondSearch As Boolean = False _
			, Optional ByRef oPK_Jigyosyo2 As String = "" _
			, Optional ByRef oMeisyo2 As String = "")
	End Sub
	'//////////////////////////////////////////////////////////////////////////////////////////////////
	'Cash してある事業所情報を返す
	'引数：iIsAlsoMuko([有効フラグ]が「無効」である物も出力するか? Default=True)
	'戻り値:cCashJigyosyo 配列  
	'//////////////////////////////////////////////////////////////////////////////////////////////////
	Public Function Get_v2JigyosyoJohoList(Optional ByVal iIsAlsoMuko As Boolean = True) As cCashJigyosyo()
		' Returns the module's array itself, slot 0 included, so changes made by callers show up
		' in the cache.
		Return mJigyosyoJoho_V2
	End Function
#End Region
#Region "保険者情報"
	'/*======================================================================================================*/
	'///	<summary>	保険者情報の読み込み </summary>
	'/// <remarks>	すべての保険者情報を読み込む
	'/// </remarks>
	'//=====================================================================================================*/
	Public Sub LoadHokensyaJoho()
		Dim adoObj As cAdo_FcV2
		Dim iCntHokensya As Integer = 0
		Dim sql As String
		adoObj = AdoObj_FCV2_Seq
		sql = String.Format("Select * From [{0}] {1} [有効フラグ] Is not Null", "M_登録情報_保険者", AdoMakeSqlWhere("", False))
		adoObj.GetRs(sql)
		'キャッシュを全読み込み
		ReDim mHokensyaJoho(0)
		Do Until adoObj.EOF
			' Grows by 100 at a time and is not trimmed afterwards, so slots at the end can be
			' Nothing; GetHokensyaJoho skips them.
			If iCntHokensya = UBound(mHokensyaJoho) Then
				ReDim Preserve mHokensyaJoho(iCntHokensya + 100)
			End If
			iCntHokensya = iCntHokensya + 1
			mHokensyaJoho(iCntHokensya) = New cデータ_保険者
			mHokensyaJoho(iCntHokensya).LoadData_Ado(adoObj)
			adoObj.MoveNext()
		Loop
	End Sub
	'/*======================================================================================================*/
	'///	<summary>	保険者情報の取得 </summary>
	'/// <remarks>	保険者Noをもとに保険者情報を取得する
	'/// </remarks>
	'//=====================================================================================================*/
	Public Function GetHokensyaJoho(ByVal PK_保険者 As String) As cデータ_保険者

		Dim i As Integer
		'はじめに該当ＩＤを検索
		For i = 0 To UBound(mHokensyaJoho)
			If IsNothing(mHokensyaJoho(i)) = False Then
				If mHokensyaJoho(i).HokensyaNo = PK_保険者 Then
					mHokensyaJoho(0) = mHokensyaJoho(i)	'高速化のため
					Return mHokensyaJoho(i)
				End If
			End If
		Next
		Return New cデータ_保険者
	End Function
#End Region
#Region "職員情報"
#Region "職員情報"
	'/*======================================================================================================*/
	'///	<summary>	職員情報の読み込み </summary>
	'/// <remarks>	すべての職員情報を読み込む
	'/// </remarks>
	'//=====================================================================================================*/
	Public Sub LoadSyokuinJoho()
		Dim adoObj As cAdo_FcV2
		Dim iCntSyokuin As Integer = 0
		Dim sql As String
		adoObj = AdoObj_FCV2_Seq
		sql = String.Format("Select * From [{0}] {1} [有効フラグ] Is not Null", "M_登録情報_職員", AdoMakeSqlWhere("", False))
		adoObj.GetRs(sql)
		'キャッシュを全読み込み
		ReDim mSyokuinJoho(0)
		Do Until adoObj.EOF
			If iCntSyokuin = UBound(mSyokuinJoho) Then
				ReDim Preserve mSyokuinJoho(iCntSyokuin + 100)
			End If
			iCntSyokuin = iCntSyokuin + 1
			mSyokuinJoho(iCntSyokuin) = New cデータ_ログイン
			mSyokuinJoho(iCntSyokuin).LoadData_Ado(adoObj)
			adoObj.MoveNext()
		Loop
		ReDim Preserve mSyokuinJoho(iCntSyokuin)
	End Sub

#End Region	'職員情報
#End Region
#Region "利用者情報"
	'/*======================================================================================================*/
	'///	<summary>	利用者情報の読み込み </summary>
	'/// <remarks>	すべての利用者情報を読み込む
	'/// </remarks>
	'//=====================================================================================================*/
	Private Sub LoadRiyosya(Optional ByVal isComplete As Boolean = False, Optional ByVal updDate As DateTime = #12/31/1900#)
		Dim adoObj As cAdo_FcV2
		Dim iCntRiyosya As Integer = 0
		Dim isUpdJigyosyoNo As Boolean
		Dim iCntJigyosyoNo As Integer

		adoObj = AdoObj_FCV2_Seq
		If isCompleteLoadRiyosya Then
		Else
			isComplete = True
			isCompleteLoadRiyosya = True
		End If
		Debug.Print(Now() & ": 利用者情報キャッシュ Start ******")
		Dim temp_sample As New cCashRiyosya
		Dim sql As String = temp_sample.MakeSqlText(isComplete, updDate)

		adoObj.GetRs(sql)
		' The resident list held by m_V2RiyosyaList is invalidated only when the query returned
		' rows.
		If adoObj.EOF = False Then
			m_V2RiyosyaList.InvalidateRiyosyaList()
		End If

		' Indices of added or changed residents, stored from index 1 with slot 0 as a placeholder;
		' LoadData_Hiho reads the extra data for those entries in one batch.
		Dim refresheRiyosyaNo(0) As Integer
		isUpdJigyosyoNo = False

		If isComplete Then
			isUpdJigyosyoNo = True
			Dim MAX_KeyY As Integer = Nothing

			iCntRiyosya = 0
			ReDim mRiyosya(0)
			Do Until adoObj.EOF
				If iCntRiyosya = UBound(mRiyosya) Then
					ReDim Preserve mRiyosya(iCntRiyosya + 100)
				End If

				iCntRiyosya = iCntRiyosya + 1
				mRiyosya(iCntRiyosya) = New cCashRiyosya
				mRiyosya(iCntRiyosya).LoadData_Ado(adoObj)


				' Tracks the highest number that follows a "KY" prefix in a PK; for example
				' "KY000123" gives 123.
				If Mid(mRiyosya(iCntRiyosya).PK_Key, 1, 2) = "KY" Then
					Dim tmp As Integer
					tmp = CInt(Val(Mid(mRiyosya(iCntRiyosya).PK_Key, 3)))
					If MAX_KeyY < tmp Then MAX_KeyY = tmp
				End If
				adoObj.MoveNext()
				' Yields to the UI after each row, because the full read can be long.
				_DoEvents()
				If iCntRiyosya Mod 50 = 1 Then
					Debug.Print("☆★利用者情報読み込み=" & iCntRiyosya)
				End If
			Loop
			ReDim Preserve mRiyosya(iCntRiyosya)

			If iCntRiyosya > 0 Then
				'▼以降の処理で毎回 保険者情報、利用者履歴を読むと遅いので一括処理する
				'利用者情報弐　一括収集処理
				Dim returValue As Integer = mRiyosya(1).LoadData_Hiho(adoObj, refresheRiyosyaNo, mRiyosya)
				If returValue > 0 Then
					iCntJigyosyoNo = returValue
				End If

				'利用者履歴　一括収集処理
				Load_RiyosyaRireki(mRiyosya)
			End If
		Else
			Dim bHint As Boolean = False
			Dim pg As New cProgress
			Dim iMax As Integer
			iCntRiyosya = 0
			Do Until adoObj.EOF
				Dim i As Integer
				' Slot 0 is cleared so no earlier lookup hit is left in it during the merge.
				mRiyosya(0) = Nothing
				Dim tmpPK As String = adoObj.GetString("PK_利用者")
				For i = 1 To UBound(mRiyosya)
					If mRiyosya(i) IsNot Nothing Then
						If tmpPK = mRiyosya(i).PK_Key Then	'更新、削除のいずれか
							If adoObj.GetString("レコード削除情報") <> "" Then
								' A deletion marks the array for re-sorting, which also compacts
								' away the Nothing slot.
								isUpdJigyosyoNo = True
								Debug.Print("利用者Cash: " & mRiyosya(i).simei & " を削除")
								mRiyosya(i) = Nothing
							Else
								Debug.Print("利用者Cash: " & mRiyosya(i).simei & " を変更")
								mRiyosya(i).LoadData_Ado(adoObj)
								' A changed resident is recorded for the batch reload, but it
								' keeps its position; re-sorting happens only after additions or
								' deletions.
								ReDim Preserve refresheRiyosyaNo(UBound(refresheRiyosyaNo) + 1)
								refresheRiyosyaNo(UBound(refresheRiyosyaNo)) = i
							End If
							Exit For
						End If
					End If
				Next

				If i > UBound(mRiyosya) Then	'新規
					If adoObj.GetString("レコード削除情報") = "" Then
						isUpdJigyosyoNo = True
						ReDim Preserve mRiyosya(i)
						mRiyosya(i) = New cCashRiyosya
						mRiyosya(i).LoadData_Ado(adoObj)
						ReDim Preserve refresheRiyosyaNo(UBound(refresheRiyosyaNo) + 1)
						refresheRiyosyaNo(UBound(refresheRiyosyaNo)) = i
						Debug.Print("利用者Cash: " & mRiyosya(i).simei & " を追加")
					Else
						'更新後消されたレコード
					End If
				End If
				adoObj.MoveNext()
				iCntRiyosya = iCntRiyosya + 1
				' The progress dialog appears only after more than 50 rows have been processed;
				' its maximum is the array size at that moment.
				If iCntRiyosya > 50 And bHint = False Then
					bHint = True
					iMax = UBound(mRiyosya)
					pg = New cProgress
					pg.SetMax(iMax)
					pg.Show("準備中です...", True)
				End If
				If bHint Then
					pg.SetMessage(iCntRiyosya, "利用者情報を更新中...(" & iCntRiyosya & "/" & iMax & ")")
				End If
			Loop
			If bHint Then
				pg = Nothing
			End If
			Debug.Print("mCash:LoadRiyosya():読み込み直す利用者数=" & UBound(refresheRiyosyaNo))

			'利用者情報弐　一括収集処理
			If UBound(refresheRiyosyaNo) > 0 Then
				mRiyosya(refresheRiyosyaNo(1)).LoadData_Hiho(adoObj, refresheRiyosyaNo, mRiyosya)
			End If

			If isUpdJigyosyoNo Then
				Dim narabi(UBound(mRiyosya)) As SORT_DATA
				iCntRiyosya = 0
				Dim i As Integer

				For i = 1 To UBound(mRiyosya)
					If IsNothing(mRiyosya(i)) = False Then
						iCntRiyosya = iCntRiyosya + 1
						' Key = KanaSei and KanaMei each padded or cut to 10 characters, a comma,
						' then PK_Key, so residents sort by surname, then given name, then key.
						narabi(iCntRiyosya).sortKey = Left(mRiyosya(i).KanaSei & Space(10), 10) & Left(mRiyosya(i).KanaMei & Space(10), 10) & "," & mRiyosya(i).PK_Key
						narabi(iCntRiyosya).recNo = i
					Else
						Debug.Print("nothing!")
					End If
				Next
				ReDim Preserve narabi(iCntRiyosya)
				Sort(narabi)

				Dim shBuff(UBound(narabi)) As cCashRiyosya
				For i = 1 To iCntRiyosya
					shBuff(i) = mRiyosya(narabi(i).recNo)
				Next i
				ReDim mRiyosya(iCntRiyosya)
				For i = 1 To iCntRiyosya
					mRiyosya(i) = shBuff(i)
				Next i

			End If

		End If

		Debug.Print(Now() & ": 利用者情報キャッシュ End****** " & iCntRiyosya & "件")
	End Sub
	''' <summary>
	''' Returns matches from index 1, with UBound equal to the count and slot 0 empty. A TantosyaId
	''' of "無効" selects only invalid residents and drops the staff filter; any other value keeps
	''' valid residents, or everyone when isAlsoMuko is set. serviceType 0 keeps all, 1 drops 要支援１/２
	''' and 2 keeps only those.
	''' </summary>
	Public Function GetRiyosyaGroup(ByVal isAlsoMuko As Boolean, ByVal JigyosyoNo43 As String, ByVal yomi As Integer _
	, ByVal TantosyaId As String, ByVal TaisyoNengetu As DateTime, ByVal serviceType As Integer) As cCashRiyosya()		'あえてByValしない
		Dim iCnt As Integer = 0
		Dim retRiyosya(UBound(mRiyosya)) As cCashRiyosya
		Dim ok As Boolean = False
		Dim yokaigodo_ As String : Dim okSpite As Boolean
		Dim jigyosyono As String
		Dim i As Integer
		Dim ws1 As String = "ｱｲｳｴｵｶｷｸｹｺｻｼｽｾｿﾀﾁﾂﾃﾄﾅﾆﾇﾈﾉﾊﾋﾌﾍﾎﾏﾐﾑﾒﾓﾔﾕﾖﾗﾘﾙﾚﾛﾜｦﾝ"
		' yomi 2 to 11 each keep one row of the half-width kana list; for example yomi 3 keeps
		' characters 6–10 (ｶｷｸｹｺ), yomi 9 keeps three characters and yomi 11 keeps everything from
		' 44 on. yomi 1 or below keeps the whole list and skips the filter.
		If yomi = 2 Then
			ws1 = Mid(ws1, 1, 5)
		ElseIf yomi = 3 Then
			ws1 = Mid(ws1, 6, 5)
		ElseIf yomi = 4 Then
			ws1 = Mid(ws1, 11, 5)
		ElseIf yomi = 5 Then
			ws1 = Mid(ws1, 16, 5)
		ElseIf yomi = 6 Then
			ws1 = Mid(ws1, 21, 5)
		ElseIf yomi = 7 Then
			ws1 = Mid(ws1, 26, 5)
		ElseIf yomi = 8 Then
			ws1 = Mid(ws1, 31, 5)
		ElseIf yomi = 9 Then
			ws1 = Mid(ws1, 36, 3)
		ElseIf yomi = 10 Then
			ws1 = Mid(ws1, 39, 5)
		ElseIf yomi = 11 Then
			ws1 = Mid(ws1, 44)
		End If

		iCnt = 0
		Dim hokensyo As cCashHokensyo
		For i = 1 To UBound(mRiyosya)
			ok = False
			If mAdo.isNullDate(TaisyoNengetu) Then
				ok = True
			End If

			yokaigodo_ = ""
			jigyosyono = ""
			' The insurance record for the target month is used, with a second lookup at
			' 2099-12-31 when there is none. A resident with neither has an empty care level and
			' office number, so it passes only when JigyosyoNo43 is empty and serviceType is not
			' 2.
			hokensyo = mRiyosya(i).GetHokensyoInf(TaisyoNengetu, False)
			If hokensyo Is Nothing Then
				hokensyo = mRiyosya(i).GetHokensyoInf(#12/31/2099#, False)
			End If
			If hokensyo IsNot Nothing Then
				ok = True
				yokaigodo_ = hokensyo.Yokaigodo
				jigyosyono = hokensyo.SiteiJigyosyoNo43_Jno
			End If


			okSpite = False
			If yokaigodo_ = "要支援１" Or yokaigodo_ = "要支援２" Then	'要支援１・２のすべてが総合事業
				okSpite = True
			End If
			If (TantosyaId = "無効" And mRiyosya(i).IsYuko = False) _
				Or (TantosyaId <> "無効" And (isAlsoMuko Or mRiyosya(i).IsYuko)) Then
				If JigyosyoNo43 = "" Or JigyosyoNo43 = jigyosyono Then
					' The first surname character goes to katakana and then to half-width before
					' the search. Example: a KanaSei that starts with す becomes ｽ, which is in the
					' yomi 4 row ｻｼｽｾｿ. A voiced が becomes ｶﾞ, whose first character ｶ puts it in
					' the yomi 3 row.
					If yomi <= 1 Or InStr(ws1, Mid(StrConv(StrConv(Mid(mRiyosya(i).KanaSei, 1, 1), VbStrConv.Katakana), VbStrConv.Narrow), 1, 1)) > 0 Then
						If TantosyaId = "" Or TantosyaId = "無効" _
								Or TantosyaId = mRiyosya(i).TantosyaId Then
							If serviceType = 0 Or (serviceType = 1 And okSpite = False) _
								Or (serviceType = 2 And okSpite) Then
								iCnt = iCnt + 1
								retRiyosya(iCnt) = mRiyosya(i)
							End If
						End If
					End If
				End If
			End If
		Next i
		ReDim Preserve retRiyosya(iCnt)
		Return retRiyosya
	End Function
	Public Function GetRiyosya(ByVal FK_Riyosya As String) As cCashRiyosya
		Dim i As Integer
		'はじめに該当ＩＤを検索
		For i = 0 To UBound(mRiyosya)
			If IsNothing(mRiyosya(i)) = False Then
				If mRiyosya(i).PK_Key = FK_Riyosya Then
					mRiyosya(0) = mRiyosya(i)	'高速化のため
					Return mRiyosya(i)
				End If
			End If
		Next
		Return New cCashRiyosya
	End Function
	Public Function GetRiyosyaKeyByHihoNo(ByVal HokensyaNo As String _
	, ByVal HihoNo As String, Optional ByVal siteiBi As DateTime = Nothing) As String

		' With no date given, 2099-12-31 is used. Each resident's record for that date, or the
		' 2099-12-31 one if there is none, must match both the insurer number and the insured
		' number. The first match's PK is returned, and "" when none matches.
		If mAdo.isNullDate(siteiBi) = True Then
			siteiBi = #12/31/2099#
		Else

		End If
		For i As Integer = 1 To UBound(mRiyosya)
			If IsNothing(mRiyosya(i)) = False Then
				Dim hokensyoInf As cCashHokensyo
				hokensyoInf = mRiyosya(i).GetHokensyoInf(siteiBi, False)
				If hokensyoInf Is Nothing Then
					hokensyoInf = mRiyosya(i).GetHokensyoInf(#12/31/2099#, False)
				End If
				If hokensyoInf IsNot Nothing Then
					If hokensyoInf.HokensyaNo = HokensyaNo _
					And hokensyoInf.HihoNo = HihoNo Then
						Return mRiyosya(i).PK_Key
					End If
				End If
			End If
		Next i
		Return ""
	End Function
#End Region '利用者情報
#Region "祝祭日"
	'/*======================================================================================================*/
	'///	<summary>	休日設定の読み込み </summary>
	'/// <remarks>	すべての休日設定情報を読み込む
	'/// </remarks>
	'//=====================================================================================================*/
	Public Sub LoadHoliday()
		Holiday = New cデータ_祝祭日
		Holiday.LoadData(0)
	End Sub
#End Region '祝祭日
#Region "銀行マスターキャッシュ"

	'//////////////////////////////////////////////////////////////////////////////////////////////////
	'cash読込み1：銀行、支店情報
	'//////////////////////////////////////////////////////////////////////////////////////////////////
	Public Sub LoadBank()
		Dim adoObj As cAdo
		adoObj = AdoObj_Seq
		adoObj.GetRs(String.Format(AdoMakeSqlSelectAll("銀行マスタTBL", "", True)))
		If adoObj.EOF Then
			ReDim BankJoho(-1)
			ReDim SitenJoho(-1)
		Else
			ReDim BankJoho(100)
			Dim iCntBank As Integer = 0
			If adoObj.EOF = False Then
				Do Until adoObj.EOF
					BankJoho(iCntBank) = New cCashBank
					With BankJoho(iCntBank)
						.FK_銀行コード = adoObj.GetString("PK_銀行コード")
						.銀行コード = adoObj.GetString("銀行コード")
						.銀行名 = adoObj.GetString("銀行名")
					End With
					iCntBank = iCntBank + 1
					' Grows by 100 once the next index passes UBound, and is trimmed to count-1 at
					' the end. Example: 3 banks use slots 0..2 of 0..100, and the array is then
					' trimmed to 0..2.
					If iCntBank > UBound(BankJoho) Then
						ReDim Preserve BankJoho(iCntBank + 100)
					End If
					adoObj.MoveNext()
				Loop
				ReDim Preserve BankJoho(iCntBank - 1)
			End If

			'支店情報
			adoObj.GetRs(String.Format(AdoMakeSqlSelectAll("支店マスタTBL", "", True)))
			If adoObj.EOF Then
				ReDim SitenJoho(-1)
			Else
				ReDim SitenJoho(100)
				iCntBank = 0
				If adoObj.EOF = False Then
					Dim bankInf As cCashBank
					Do Until adoObj.EOF
						SitenJoho(iCntBank) = New cCashSiten
						With SitenJoho(iCntBank)
							.PK_支店コード = adoObj.GetString("PK_支店コード")
							.支店コード = adoObj.GetString("支店コード")
							.支店名 = adoObj.GetString("支店名")
							.BankInf = New cCashBank
							.BankInf.FK_銀行コード = adoObj.GetString("FK_銀行コード")
							' Each branch copies the code and name of its bank from BankJoho, so
							' LoadBank must read banks first. A branch whose bank is not found
							' keeps a BankInf with only its FK set.
							For Each bankInf In BankJoho
								If bankInf.FK_銀行コード = .BankInf.FK_銀行コード Then
									.BankInf.銀行コード = bankInf.銀行コード
									.BankInf.銀行名 = bankInf.銀行名
									Exit For
								End If
							Next
						End With
						iCntBank = iCntBank + 1
						If iCntBank > UBound(SitenJoho) Then
							ReDim Preserve SitenJoho(iCntBank + 100)
						End If
						adoObj.MoveNext()
					Loop
					ReDim Preserve SitenJoho(iCntBank - 1)
				End If

			End If
		End If
	End Sub
	Public Sub GetBank_Mei(ByVal iFK_BankCode As String, ByRef oBankCode As String, ByRef oBankMei As String)
		oBankCode = ""
		oBankMei = ""

		' An empty key returns blanks. "0000" is the cash key and gets a fixed code and name
		' without a search. A key that is not found also returns blanks.
		If iFK_BankCode = "" Then
		ElseIf iFK_BankCode = "0000" Then
			oBankCode = "0000"
			oBankMei = "現金"
		Else
			Dim bankInf As cCashBank
			For Each bankInf In BankJoho
				If bankInf.FK_銀行コード = iFK_BankCode Then
					oBankCode = bankInf.銀行コード
					oBankMei = bankInf.銀行名
					Exit For
				End If
			Next
		End If

	End Sub
	Public Sub GetBank_Mei_ByBankCode(ByVal iBankCode As String, ByRef oBankMei As String)
		oBankMei = ""

		If iBankCode = "" Then
		ElseIf iBankCode = "0000" Then
			oBankMei = "現金"
		Else
			Dim bankInf As cCashBank
			For Each bankInf In BankJoho
				If bankInf.銀行コード = iBankCode Then
					oBankMei = bankInf.銀行名
					Exit For
				End If
			Next
		End If

	End Sub


	Public Sub GetBankSiten_Mei(ByVal iFK_BankCode As String, ByVal iPK_SitenCode As String, ByRef oBankMei As String, ByRef oSitenMei As String, ByRef oSitenCode As String)
		oBankMei = ""
		oSitenMei = ""
		oSitenCode = ""
		' The cash key returns branch code "000". Without a branch PK only the bank name is filled
		' (through GetBank_Mei). Otherwise the bank name comes from the copy held on the matching
		' branch.
		If iFK_BankCode = "0000" Then		'現金PK
			oBankMei = "現金"
			oSitenCode = "000"
		Else
			If iPK_SitenCode = "" Then
				Dim s As String = ""
				GetBank_Mei(iFK_BankCode, s, oBankMei)	'支店コードはわからない
			Else
				Dim siten As cCashSiten
				For Each siten In SitenJoho
					If siten.PK_支店コード = iPK_SitenCode Then
						oBankMei = siten.BankInf.銀行名
						oSitenMei = siten.支店名
						oSitenCode = siten.支店コード
						Exit For
					End If
				Next
			End If
		End If
	End Sub
	Public Sub GetBankSiten_MeiBySitenCode(ByVal iFK_BankCode As String, ByVal iSitenCode As String,
										   ByRef oBankCode As String, ByRef oBankMei As String, ByRef oSitenMei As String)
		oBankCode = ""
		oBankMei = ""
		oSitenMei = ""
		' An empty branch code returns blanks even for the cash key. The search matches on 支店コード
		' alone and takes the first branch found; iFK_BankCode only decides the cash case.
		If iSitenCode = "" Then
			Exit Sub
		End If
		If iFK_BankCode = "0000" Then		'現金PK
			oBankCode = "0000"
			oBankMei = "現金"
		Else
			Dim siten As cCashSiten
			For Each siten In SitenJoho
				If siten.支店コード = iSitenCode Then
					oBankCode = siten.BankInf.銀行コード
					oBankMei = siten.BankInf.銀行名
					oSitenMei = siten.支店名
					Exit For
				End If
			Next

		End If
	End Sub

#End Region
#Region "キャッシュデータ小物"
#End Region
#Region "利用者更新履歴処理"
	''' <summary>
	''' Updates or adds the history row for one resident and mirrors the dates onto cr. fldType is
	''' tested by substring, so one call can stamp several columns; for example "入所者,金融" sets two of
	''' them.
	''' </summary>
	Public Sub SaveRiyosyaRireki(ByVal adoObj As cAdo _
		, ByVal cr As cCashRiyosya, ByVal fldType As String, ByVal kosinBi As DateTime)
		' Without a resident or PK, nothing is written, K_管理情報 included.
		If cr Is Nothing OrElse cr.PK_Key = "" Then
			Exit Sub
		End If

		' Single quotes in the key are doubled so that the WHERE text stays one string literal.
		adoObj.GetRs_Update("預り金_利用者_更新履歴TBL", String.Format("[FK_利用者] = '{0}'", cr.PK_Key.Replace("'", "''")))
		If adoObj.EOF Then
			adoObj.Append()
		End If
		adoObj.SetString("FK_利用者", cr.PK_Key)
		adoObj.SetString("氏名", cr.simei)
		If InStr(fldType, "入所者") > 0 Then
			adoObj.SetDate("入所者情報_更新年月日", kosinBi)
			cr.預り金_入所者情報_更新年月日 = kosinBi
		End If
		If InStr(fldType, "金融") > 0 Then
			adoObj.SetDate("金融情報_更新年月日", kosinBi)
			cr.預り金_金融情報_更新年月日 = kosinBi
		End If
		If InStr(fldType, "台帳") > 0 Then
			adoObj.SetDate("台帳情報_更新年月日", kosinBi)
			cr.預り金_台帳情報_更新年月日 = kosinBi
		End If
		adoObj.Update()

		' Stamping 利用者情報_更新日 makes the next ReloadCashData see a newer date and call
		' Load_RiyosyaRireki.
		adoObj.GetRs_Update("K_管理情報", "")
		adoObj.SetDate("利用者情報_更新日", kosinBi)
		adoObj.Update()

	End Sub
	'利用者rec+[利用者更新履歴TBL]->到達(cash更新)
	Public Sub Load_RiyosyaRireki(ByVal riyosyaList() As cCashRiyosya, Optional ByVal kosinBiStr As String = Nothing)
		Dim adoObj As cAdo = AdoObj_Seq
		Dim sql As String = String.Format(AdoMakeSqlSelectAll("預り金_利用者_更新履歴TBL", "", True))
		If kosinBiStr IsNot Nothing Then
			sql = sql & String.Format(" And [レコード更新情報] >= '{0}'", kosinBiStr.Replace("'", "''"))
		End If
		adoObj.GetRs(sql)
		Do Until adoObj.EOF
			For Each cr As cCashRiyosya In riyosyaList
				If cr IsNot Nothing Then
					If cr.PK_Key = adoObj.GetString("FK_利用者") Then
						cr.預り金_入所者情報_更新年月日 = adoObj.GetDate("入所者情報_更新年月日")
						cr.預り金_金融情報_更新年月日 = adoObj.GetDate("金融情報_更新年月日")
						cr.預り金_台帳情報_更新年月日 = adoObj.GetDate("台帳情報_更新年月日")
						Exit For
					End If
				End If
			Next cr
			adoObj.MoveNext()
		Loop
	End Sub
#End Region
End Module
