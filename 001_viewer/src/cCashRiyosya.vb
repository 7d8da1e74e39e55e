' Holds one care client's record as read from M_利用者_個人, together with the insurance certificates
' (被保険者証) and the subsidy and cost-reduction certificates that lists need for that client.
' MakeSqlText builds the client query, and LoadData_Ado fills one object per returned row and
' empties its certificate list. The shared LoadData_Hiho then appends each listed client's
' certificates, checks them and flags errors in errStatus and errMsg. GetHokensyoInf picks from
' that list the certificate valid on a date and colours the row when the care-plan office is not
' one of the own offices. LoadData_Kohi and LoadData_Futan cache per-month subsidy and
' cost-reduction data, and ExecSelect turns an array of clients into the indices a list shows.
Imports _請求viewer.m預り金Cash
Imports fc.fcConst
Imports fc.DB
Imports fc.Win32API
Imports fc.Seikyu
Imports fc.DB.fcSys
Imports fc.Zengin
Imports fc.d日付関係

Public Class cCashRiyosya
	''' <summary>
	''' Bit flags set with Or by LoadData_Hiho: 1 when a certificate with the same display period
	''' and care level was already loaded, 2 when the care-plan office filing dates fail their
	''' checks. A client hit by both ends up at 3. LoadData_Ado does not clear it, so bits from
	''' earlier loads of the same object stay.
	''' </summary>
	Public errStatus As Integer
	''' <summary>
	''' Only the latest message survives, because each failed check in LoadData_Hiho overwrites it.
	''' </summary>
	Public errMsg As String
	''' <summary>
	''' The display period of the certificate that set the last error, with the 認定 dates standing in
	''' where a display date is empty.
	''' </summary>
	Public errHokensyoKaisiBi As Date
	Public errHokensyoSyuryoBi As Date

	''' <summary>
	''' Matched against FK_利用者 when certificates are attached, and used as the last sort column so
	''' two clients with the same reading keep a fixed order.
	''' </summary>
	Public PK_Key As String						'Primary Key
	''' <summary>
	''' ExecSelect leaves out clients where this is False unless isIncludeMuko is set.
	''' </summary>
	Public IsYuko As Boolean						'有効フラグ
	Public IsKeikakusyo As Boolean					'計画書作成フラグ

	''' <summary>
	''' Filled by LoadData_Ado as Sei, one space and Mei, so an empty given name leaves a trailing
	''' space.
	''' </summary>
	Public simei As String
	Public Sei As String
	Public Mei As String
	Public KanaSei As String
	Public KanaMei As String
	Public seibetu As String
	Public birth As Date
	Public Setai As String
	Public yubinNo As String
	''' <summary>
	''' The four address parts run together with no separator; the Renraku and Syujii addresses are
	''' built the same way.
	''' </summary>
	Public jusyo As String
	Public JusyoKen As String
	Public JusyoSiku As String
	Public JusyoSonota1 As String		'[住所_その他]
	Public JusyoSonota2 As String		'[住所_その他2]
	Public TEL As String

	Public Renraku1_Simei As String
	Public Renraku1_Kankei As String
	Public Renraku1_YubinNo As String
	Public Renraku1_Jusyo As String
	Public Renraku1_JusyoKen As String
	Public Renraku1_JusyoSiku As String
	Public Renraku1_JusyoSonota1 As String		'[連絡先1_住所]
	Public Renraku1_JusyoSonota2 As String		'[連絡先1_住所2]
	Public Renraku1_TEL As String

	Public Renraku2_Simei As String
	Public Renraku2_Kankei As String
	Public Renraku2_YubinNo As String
	Public Renraku2_Jusyo As String
	Public Renraku2_JusyoKen As String
	Public Renraku2_JusyoSiku As String
	Public Renraku2_JusyoSonota1 As String		'[連絡先2_住所]
	Public Renraku2_JusyoSonota2 As String		'[連絡先2_住所2]
	Public Renraku2_TEL As String

	Public Syujii_Simei As String
	Public Syujii_ByoinMei As String
	Public Syujii_ByoinKaMei As String
	Public Syujii_YubinNo As String
	Public Syujii_Jusyo As String
	Public Syujii_JusyoKen As String
	Public Syujii_JusyoSiku As String
	Public Syujii_JusyoSonota1 As String		'[主治医_住所]
	Public Syujii_JusyoSonota2 As String		'[主治医_住所2]
	Public Syujii_TEL As String

	Public serviceKaisiBi As Date
	Public ServiceSyuryoBi As Date
	Public serviceSyuryoRiyu As String
	Public TantosyaId As String
	Public TantosyaMei As String
	Public TantosyaSimei As String

	Public SisetuNyusyoBi As Date
	Public SisetuTaisyoBi As Date

	Public TokuyoKyusoti As String
	Public TokuyoTaisyoGoJokyo As String
	Public TokuyoKyojuSyurui As String
	Public S14_TaiinBi As Date
	Public S16_TaiinBi As Date

	''' <summary>
	''' Certificates in load order, with slot 0 left empty. LoadData_Ado resets it to that single
	''' slot, and LoadData_Hiho appends each client's certificates newest 認定 start first, which is
	''' the order GetHokensyoInf walks. It must not be Nothing when AddHokensyoInf or Is同一期間の保険証有り
	''' run, since UBound fails on a Nothing array.
	''' </summary>
	Protected hokensyoData() As cCashHokensyo

	''' <summary>
	''' TajigyosyoColor comes from the certificate GetHokensyoInf returns for 西暦YMD(Nothing). When
	''' it is White, LoadData_Hiho also sets GyoColor to White; otherwise GyoColor is left as it
	''' was.
	''' </summary>
	Public TajigyosyoColor As Color
	Public GyoColor As Color

	Public SaisinKohiKaisiBi As Date
	Public SaisinKohiSyuryoBi As Date
	''' <summary>
	''' Period of the latest-starting T_利用者情報_負担額 row whose 制度 code begins with 4, taken from the
	''' computed columns MakeSqlText adds rather than from M_利用者_個人 itself.
	''' </summary>
	Public SaisinFutan4_Tokutei_KaisiBi As Date
	Public SaisinFutan4_Tokutei_SyuryoBi As Date

	Public Keikakusyo_SakuseiBi As Date				'計画書作成日付
	Public Keikakusyo_KijunNo As Long				'作成時の月単位番号
	Public Keikakusyo_No As Long					'最新の計画書番号
	Public YoboKeikakusyo_KijunBi As Date			'要支援介護予防計画　作成日
	Public YoboKeikakusyo_KijunNo As Long			'作成時の月単位番号
	Public YoboKeikakusyo_MaxNo As Long				'最新の計画書番号

	Public KosinBi_Week As Date
	Public KosinBi_Month As Date
	Public KosinBi_PlanNengetu As Long				'実績の最新計画年月単位番号
	Public planJotai As String						'計画の状態
	Public KosinBi_JissekiNengetu As Long			'実績の更新年月単位番号
	Public JissekiJotai As String					'実績の状態
	Public KosinBi_Sisetu_JissekiNengetu As Long	'施設の実績の更新年月単位番号

	Public KosinBi_Accessment As Date
	Public KosinBi_Keikakusyo1_2 As Date
	Public KosinBi_Keikakusyo4 As Date
	Public KosinBi_Keikakusyo5 As Date
	Public KosinBi_KeikakusyoSienKeika As Date
	Public KosinBi_KeikakusyoMonitering As Date
	Public KosinBi_KeikakusyoHyoka As Date
	Public KosinBi_Keikakusyo_Yobo1 As Date
	Public KosinBi_Keikakusyo_Yobo6 As Date
	Public KosinBi_Keikakusyo_Yobo7 As Date

	Public TukiBetuIsYobo As Boolean
	Public TukiBetuHokensyaNo As String
	Public TukiBetuHihoNo As String
	Public TukiBetuKaisiBi As Date
	Public TukiBetuSyuryoBi As Date
	Public TukiBetuHokensyoKigen As Date
	Public TukiBetuYokaigodo As String
	Public TukiBetuSienJigyosyoNo As String
	Public TukiBetuSienJigyosyoTanto As String
	Public TukiBetuTajigyosyoColor As Long
	Public saisinTaisyoNengetu As Long
	Public SaisinTaisyoJotai As String
	Public TukiBetuDspLine As String

	Public KozaFurikaeKubun As String
	Public KozaFurikaeKaisiBi As Date
	Public KozaFurikaeSyuryoBi As Date
	Public BankNo As String
	Public BankMei As String
	Public BankSitenNo As String
	Public BankSitenMei As String
	Public Kamoku As String
	Public KozaNo As String
	Public YokinsyaMei As String
	Public BankSinkiCode As String

	Public KokyakuNo As String
	''' <summary>The client lives in the residence (高齢者住宅版).</summary>
	Public Is高齢者住宅版_入居の利用者 As Boolean
	''' <summary>An instruction sheet (訪問看護指示書) exists that a visiting-nursing plan can be tied to.</summary>
	Public 提供サービス計画_訪問看護_指示書紐付け可能 As Boolean

	' 008's names for M_利用者_個人 columns named otherwise (read by LoadData_Ado).
	Public TEL_keitai, Renraku1_TEL_Keitai As String
	Public 医療情報3_病院科名, 医療情報3_住所_都道府県, 医療情報3_住所_市区町村, 医療情報3_住所_その他1 As String
	Public 歯科医_病院科名, 歯科医_住所_都道府県, 歯科医_住所_市区町村, 歯科医_住所_その他1 As String
	Public 薬局_住所_都道府県, 薬局_住所_市区町村, 薬局_住所_その他1 As String
	Public Is自立, Is定期巡回の利用者 As Boolean
	''' <summary>The kana row (よみ) 008's lists put the entry under and filter by.</summary>
	Public YomiIndex As Integer
	' 008's client data, each named as its M_利用者_個人 column (read by LoadData_Ado).
	<同名の列> Public 医療情報3_住所, 医療情報3_氏名, 医療情報3_病院名, 口座番号, 家族図, 引落とし銀行名, 引落とし銀行名_カナ, 引落とし銀行支店名, 引落とし銀行支店名_カナ As String
	<同名の列> Public 引落とし銀行支店番号, 引落とし銀行番号, 支払方法_その他, 歯科医_FAX, 歯科医_TEL, 歯科医_住所, 歯科医_氏名, 歯科医_病院名, 歯科医_郵便番号 As String
	<同名の列> Public 薬局_住所, 薬局_担当者名, 薬局_薬局名, 預金科目, 預金者名_カナ As String
	<同名の列> Public 口座振替_終了日, 口座振替_開始日 As Date
	<同名の列> Public 引落し必須項目チェックなし As Boolean
	' The latest instruction-sheet periods, kept in M_利用者_個人 under the names without K_.
	Public K_訪問看護指示書_最新期間_開始日, K_訪問看護指示書_最新期間_終了日 As Date
	Public K_訪問看護指示書_最新期間_開始日_特別, K_訪問看護指示書_最新期間_終了日_特別 As Date
	''' <summary>How the client pays (M_利用者_個人.支払方法).</summary>
	Public 支払方法 As String
	' Set by 008's list prints from the certificate they print, and read back for sorting and marks.
	Public 印刷ソート用_保険者_被保番号 As String
	Public 印刷用_要介護度 As String
	Public 印刷用_認知症度 As String
	Public 印刷用_申請区分 As String
	Public 印刷用_有効期間_開始 As Date
	Public 印刷用_有効期間_終了 As Date
	Public 印刷用_終了期限_マーク As String
	''' <summary>The reading of the name, surname and given name joined by one space as simei is.</summary>
	Public ReadOnly Property simeiKana_Trimなし() As String
		Get
			Return KanaSei & " " & KanaMei
		End Get
	End Property
	''' <summary>
	''' Trim removes the joining space when one part is empty: KanaSei "ﾔﾏﾀﾞ" with an empty KanaMei
	''' gives "ﾔﾏﾀﾞ", and two empty parts give an empty string.
	''' </summary>
	Public ReadOnly Property simeiKana() As String
		Get
			Return Trim(simeiKana_Trimなし)
		End Get
	End Property
	''' <summary>008's name for KokyakuNo.</summary>
	Public Property 顧客番号() As String
		Get
			Return KokyakuNo
		End Get
		Set(ByVal value As String)
			KokyakuNo = value
		End Set
	End Property

	Public TogetuJotai As String
	''' <summary>
	''' Set to Nothing, which for a Date is 0001/01/01, until a value is assigned.
	''' </summary>
	Public 預り金_入所者情報_更新年月日 As Date = Nothing
	Public 預り金_金融情報_更新年月日 As Date = Nothing
	Public 預り金_台帳情報_更新年月日 As Date = Nothing

	'*******************************************************************************
	'*　機能：検索可能な保険証のレコードセットを作成
	'*  引数：cr() As cCashRiyosya　対象の利用者レコードの配列
	'*      : sl() As Integer し
	'*      : yomi As Integer 				(省略可)	0:すべて 1:かな開始文字指定 2:ABCD開始文字指定
	'*      : sortType As Integer                  			(省略時 0:なし)	0:なし 1:Key 2:仮名氏名
	'*	結果：該当する保険証のレコードセット配列
	'*******************************************************************************
	Public Sub ExecSelect(ByVal cr() As cCashRiyosya, ByRef sl() As Integer, Optional ByVal yomi As Integer = 1, Optional ByVal sortType As Integer = 0, Optional ByVal isIncludeMuko As Boolean = False)
		Dim cnt As Integer
		Dim isOK As Boolean
		Dim i As Integer
		Dim SortData() As SORT_DATA
		Dim bRev As Boolean

		' SortData is sized for every client up front and trimmed after the loop. Slot 0 of cr,
		' SortData and sl stays unused, as elsewhere in this class.
		ReDim SortData(UBound(cr))

		For i = 1 To UBound(cr)
			isOK = False
			If isIncludeMuko Then
				isOK = True
			Else
				If cr(i).IsYuko Then isOK = True
			End If

			If isOK Then
				'かな読み
				isOK = IsKanaYomi(yomi, cr(i).KanaSei)
				If isOK Then
					cnt = cnt + 1
					With SortData(cnt)
						' Each reading is padded with spaces or cut to exactly 10 characters so
						' the key columns line up. KanaSei "ﾀﾅｶ" becomes "ﾀﾅｶ" plus 7 spaces,
						' followed by a comma, the given-name reading done the same way, a comma
						' and PK_Key.
						.sortKey = Mid(cr(i).KanaSei & Space(10), 1, 10) & "," & Mid(cr(i).KanaMei & Space(10), 1, 10) & "," & cr(i).PK_Key
					End With
					SortData(cnt).recNo = i
				End If

			End If
		Next i

		' With no client accepted cnt is 0, leaving only slot 0 and an empty result.
		ReDim Preserve SortData(cnt)

		Select Case sortType
			Case 0

			Case 2
				bRev = True
		End Select

		' sl is rebuilt with one slot per accepted client; sl(i) is the index into cr of the i-th
		' accepted client, in the order the loop met them.
		ReDim sl(UBound(SortData))

		'ソート済みレコードNoをsl()にセット
		For i = 1 To UBound(SortData)
			sl(i) = SortData(i).recNo
		Next i
	End Sub

	''' <summary>
	''' Builds the query whose rows LoadData_Ado reads: every column of M_利用者_個人 plus three computed
	''' columns. With isAllData the rows pass the common filter from AdoMakeSqlWhere. Otherwise only
	''' rows whose update or delete stamp is later than riyosyaKosinBi come back, so a caller can
	''' refresh just what changed since its last load.
	''' </summary>
	Public Function MakeSqlText(ByVal isAllData As Boolean, ByVal riyosyaKosinBi As Date) As String
		Dim sb As New Text.StringBuilder
		Dim jigyosyoNo As String
		Dim Jno1 As String
		Dim Jno2 As String
		Dim Jno3 As String

		Dim bDate As Date

		jigyosyoNo = ""
		Jno1 = ""
		Jno3 = ""
		Jno2 = ""

		GetJisyaJoho_JigyosyoNo(46, jigyosyoNo, Jno2, Jno3, False, False, "", "")
		GetJisyaJoho_JigyosyoNo(43, jigyosyoNo, Jno1, Jno3, False, False, "", "")

		sb.Append("Select * ")
		' Correlated subquery for the latest-starting cost-reduction row whose 制度 begins with 4;
		' the join condition follows whatever AdoMakeSqlWhere("", False) returns. The end-date
		' subquery below uses the same filter and ordering.
		sb.Append(String.Format(", (SELECT TOP 1 [有効期間_開始] From [{0}] {1} [PK_利用者] = [FK_利用者] And Substring([制度], 1, 1) = '4' Order by [有効期間_開始] Desc) AS [特定入所者_開始日付] ", _
								"T_利用者情報_負担額", AdoMakeSqlWhere("", False)))
		sb.Append(String.Format(", (SELECT TOP 1 [有効期間_終了] From [{0}] {1} [PK_利用者] = [FK_利用者] And Substring([制度], 1, 1) = '4' Order by [有効期間_開始] Desc) AS [特定入所者_終了日付] ", _
								"T_利用者情報_負担額", AdoMakeSqlWhere("", False)))

		' Staff name as surname, one space and given name, joined on 職員コード; LoadData_Ado splits it
		' again at that space.
		sb.Append(String.Format(" ,(Select [職員名称_姓] + ' ' + [職員名称_名] From [{0}] {1} [職員コード] = [担当者コード_利用者]) As [担当者名] ", _
								"M_登録情報_職員", AdoMakeSqlWhere("", False)))

		' bDate matters only for the incremental branch below.
		If isAllData Then
			bDate = CDate("1901/1/1")
		Else
			bDate = riyosyaKosinBi
		End If

		If isAllData Then
			sb.Append(String.Format(" From [{0}] {1} ", "M_利用者_個人", AdoMakeSqlWhere("", True)))
		Else
			' Either stamp later than bDate, written by 西暦YMDHMS, selects the row. The common
			' AdoMakeSqlWhere filter used by the full load is not added here.
			sb.Append(String.Format(" From [{0}] Where ([レコード更新情報] > '{1}') Or ([レコード削除情報] > '{2}')", "M_利用者_個人", fc.d日付関係.西暦YMDHMS(bDate), fc.d日付関係.西暦YMDHMS(bDate)))
		End If
		' Same order as the sort key ExecSelect builds: surname reading, then given-name reading,
		' then key.
		sb.Append(" Order by [姓_ﾌﾘｶﾞﾅ], [名_ﾌﾘｶﾞﾅ], [PK_利用者]")

		Return sb.ToString()
	End Function

	''' <summary>
	''' Reads the insurance certificates of the clients at updateRiyosyaIndexList(1..) and appends
	''' them to those clients. Rows come grouped by client, so i keeps the index of the current
	''' client and tmpJotai tells whether one is open. When the client changes, or after the last
	''' row, that client's colors are set from its certificate. LoadData_Ado must have run first for
	''' each listed client, since it resets hokensyoData. Returns 0 when no row failed, otherwise
	''' the code (1 or 2) of the last failure met; each client's errStatus keeps every bit it got.
	''' </summary>
	Public Shared Function LoadData_Hiho(ByVal adoObj As Object, ByVal updateRiyosyaIndexList() As Integer, ByVal riyosyaList() As cCashRiyosya) As Integer
		Dim OK As Integer
		Dim isFound As Boolean
		Dim hokensyo1 As cCashHokensyo
		Dim tmpJotai As Boolean
		Dim sqlSb As New System.Text.StringBuilder
		Dim sqlWhere As cSqlString
		Dim temppostr As String

		'変更対象の利用者キー配列の作成
		Dim i As Integer

		'保険証情報の最大
		sqlWhere = New cSqlString

		' Builds the key list for the FK_利用者 filter of the query; Nothing entries are skipped.
		For i = 1 To UBound(updateRiyosyaIndexList)
			If riyosyaList(updateRiyosyaIndexList(i)) IsNot Nothing Then
				sqlWhere.Add(riyosyaList(updateRiyosyaIndexList(i)).PK_Key, "'", ",")
			End If

		Next i

		' Cutoff date: a certificate is loaded only if its 認定 end or its display end is on or
		' after this date, and an empty end date never meets the test.
		Dim tmpDate As Date = fc.d日付関係.月初(fc.d日付関係.翌年または前年(Nothing, -1))

		'3.保険証情報の最大
		sqlSb.Append(String.Format("Select * From [{0}] {1} " &
								   "(([認定の有効期間_終了] Is Not Null And [認定の有効期間_終了] >= '{2}') Or ([表示_有効期間_終了] Is Not Null And [表示_有効期間_終了] >= '{3}')) {4} Order By [FK_利用者], [認定の有効期間_開始] desc, [認定の有効期間_終了] desc", _
								   "M_利用者情報_被保険者証", AdoMakeSqlWhere("", False), fc.d日付関係.西暦YMD(tmpDate), fc.d日付関係.西暦YMD(tmpDate), sqlWhere.Text("FK_利用者", True)))

		' Ordered by client, then newest 認定 start and end first, so each client's rows are
		' consecutive and hokensyoData receives them newest first.
		adoObj.GetRs(sqlSb)
		While Not adoObj.EOF
			temppostr = adoObj.GetString("FK_利用者")

			' Rows without a client key are passed over.
			If temppostr = "" Then

			Else
				isFound = False
				Dim seigenKikanKaisiBi As Date			'表示_有効期間_開始
				Dim seigenKikanSyuryoBi As Date			'表示_有効期間_終了

				Dim tmpSeigenKikanKaisiBi As Date		'認定の有効期間_開始
				Dim tmpSeigenkikanSyuryoBi As Date		'認定の有効期間_終了

				Dim hokensyoOK As Boolean				'保険証情報
				Dim yokaiGodo As String

                   ' Fast path: i still points at the client of the previous row, so consecutive
                   ' rows of the same client need no search. The key comparison keeps a stale i,
                   ' such as the value left by the key loop above, from matching the wrong client.
                   If 0 < i And i <= UBound(riyosyaList) Then
                       If riyosyaList(i) IsNot Nothing Then
                           If temppostr = riyosyaList(i).PK_Key Then
                               isFound = True
                           End If
                       End If
                   End If

				' A new client starts here. The one still open first gets its colors from the
				' certificate GetHokensyoInf returns for 西暦YMD(Nothing).
				If Not isFound Then
					If 0 < i And tmpJotai Then
						If riyosyaList(i) IsNot Nothing Then
							hokensyo1 = riyosyaList(i).GetHokensyoInf(fc.d日付関係.西暦YMD(Nothing), False)
							If hokensyo1 IsNot Nothing Then
								riyosyaList(i).TajigyosyoColor = hokensyo1.TajigyosyoColor
							End If
							If riyosyaList(i).TajigyosyoColor = Color.White Then
								riyosyaList(i).GyoColor = Color.White
							End If
						End If
					End If
					tmpJotai = False

                       ' Linear search over the whole riyosyaList. When nothing matches, i ends at
                       ' UBound + 1, which fails the range check on the next row, and this row is
                       ' ignored.
                       For i = 1 To UBound(riyosyaList)
                           If riyosyaList(i) IsNot Nothing Then
                               If temppostr = riyosyaList(i).PK_Key Then
                                   isFound = True : tmpJotai = True
                                   Exit For
                               End If
                           End If
                       Next i
                   End If


				If Not isFound Then
				Else
					'結果を取り出し
					riyosyaList(i).simei = riyosyaList(i).simei
					' Each of the 認定 and display dates falls back to the other when empty: an
					' empty display start with a 認定 start of 2024/04/01 makes both 2024/04/01. The
					' display dates drive the duplicate check and the error dates, while the 認定
					' dates become kaisiBi and syuryoBi.
					tmpSeigenKikanKaisiBi = adoObj.GetDate("認定の有効期間_開始")
					tmpSeigenkikanSyuryoBi = adoObj.GetDate("認定の有効期間_終了")
					seigenKikanKaisiBi = adoObj.GetDate("表示_有効期間_開始")
					If isNullDate(seigenKikanKaisiBi) Then
						seigenKikanKaisiBi = tmpSeigenKikanKaisiBi
					ElseIf isNullDate(tmpSeigenKikanKaisiBi) Then
						tmpSeigenKikanKaisiBi = seigenKikanKaisiBi
					End If
					seigenKikanSyuryoBi = adoObj.GetDate("表示_有効期間_終了")
					If isNullDate(seigenKikanSyuryoBi) Then
						seigenKikanSyuryoBi = tmpSeigenkikanSyuryoBi
					ElseIf isNullDate(tmpSeigenkikanSyuryoBi) Then
						tmpSeigenkikanSyuryoBi = seigenKikanSyuryoBi
					End If
					yokaiGodo = adoObj.GetString("要介護状態区分等")

					' A certificate with the same display period and care level already on this
					' client is not added again; bit 1 and the message record it.
					If riyosyaList(i).Is同一期間の保険証有り(seigenKikanKaisiBi, seigenKikanSyuryoBi, yokaiGodo) Then
						OK = 1
						riyosyaList(i).errStatus = riyosyaList(i).errStatus Or OK
						riyosyaList(i).errHokensyoKaisiBi = seigenKikanKaisiBi
						riyosyaList(i).errHokensyoSyuryoBi = seigenKikanSyuryoBi
						riyosyaList(i).errMsg = "同一期間の保険証が存在しています"
					Else
						hokensyo1 = riyosyaList(i).AddHokensyoInf()
						hokensyo1.kaisiBi = tmpSeigenKikanKaisiBi
						hokensyo1.syuryoBi = tmpSeigenkikanSyuryoBi
						hokensyo1.hyojiKaisiBi = seigenKikanKaisiBi
						hokensyo1.hyojiSyuryoBi = seigenKikanSyuryoBi
						hokensyo1.HokensyaNo = adoObj.GetString("保険者番号")
						hokensyo1.HihoNo = adoObj.GetString("被保険者番号")
						hokensyo1.Yokaigodo = yokaiGodo
						hokensyo1.SinseiKubun = adoObj.GetString("認定申請_状態")
						hokensyo1.NinteiBi = adoObj.GetDate("認定年月日")
						hokensyo1.JigyosyoNo43_Jno_1 = adoObj.GetString("支援事業者_番号1")
						hokensyo1.JigyosyoNo43_Tanto_1 = adoObj.GetString("支援事業者_担当者1")
						hokensyo1.JigyosyoNo43_KaisiBi_1 = adoObj.GetDate("支援事業者_名称1_届出年月日")
						hokensyo1.JigyosyoNo43_Jno_2 = adoObj.GetString("支援事業者_番号2")
						hokensyo1.JigyosyoNo43_Tanto_2 = adoObj.GetString("支援事業者_担当者2")
						hokensyo1.JigyosyoNo43_KaisiBi_2 = adoObj.GetDate("支援事業者_名称2_届出年月日")
						hokensyo1.JigyosyoNo43_Jno_3 = adoObj.GetString("支援事業者_番号3")
						hokensyo1.JigyosyoNo43_Tanto_3 = adoObj.GetString("支援事業者_担当者3")
						hokensyo1.JigyosyoNo43_KaisiBi_3 = adoObj.GetDate("支援事業者_名称3_届出年月日")

						hokensyoOK = True
						' Filing-date checks of the three care-plan office slots, skipped when
						' PropRes.IsTankiNyusyo is set. If slot 3 is dated, slots 2 and 1 must be
						' dated and the dates must run slot 1 <= slot 2 <= slot 3. If only slot 2
						' is dated, slot 1 must be dated and not later.
						If PropRes.IsTankiNyusyo Then

						Else
							If Not isNullDate(hokensyo1.JigyosyoNo43_KaisiBi_3) Then
								If isNullDate(hokensyo1.JigyosyoNo43_KaisiBi_2) Then
									hokensyoOK = False
									riyosyaList(i).errMsg = "居宅介護支援事業所の中段の届出年月日が未入力です"
								Else
									If isNullDate(hokensyo1.JigyosyoNo43_KaisiBi_1) Then
										hokensyoOK = False
										riyosyaList(i).errMsg = "居宅介護支援事業所の上段の届出年月日が未入力です"
									Else
										If hokensyo1.JigyosyoNo43_KaisiBi_3 < hokensyo1.JigyosyoNo43_KaisiBi_2 Then
											hokensyoOK = False
											riyosyaList(i).errMsg = "居宅介護支援事業所の下段の届出年月日よりも中段の届出年月日が未来の日付です"
										Else
											If hokensyo1.JigyosyoNo43_KaisiBi_2 < hokensyo1.JigyosyoNo43_KaisiBi_1 Then
												hokensyoOK = False
												riyosyaList(i).errMsg = "居宅介護支援事業所の中段の届出年月日よりも上段の届出年月日が未来の日付です"
											End If
										End If
									End If
								End If
							Else
								If Not isNullDate(hokensyo1.JigyosyoNo43_KaisiBi_2) Then
									If isNullDate(hokensyo1.JigyosyoNo43_KaisiBi_1) Then
										hokensyoOK = False
										riyosyaList(i).errMsg = "上段の居宅介護支援事業所(" & hokensyo1.JigyosyoNo43_Jno_2 & ")の届出年月日が未入力です"
									Else
										If hokensyo1.JigyosyoNo43_KaisiBi_2 < hokensyo1.JigyosyoNo43_KaisiBi_1 Then
											hokensyoOK = False
											riyosyaList(i).errMsg = "居宅介護支援事業所の中段の届出年月日よりも上段の届出年月日が未来の日付です"
										End If
									End If
								End If
							End If
							' A slot with an office number but no filing date also fails. This
							' check runs last, so its message replaces one set just above.
							If hokensyo1.JigyosyoNo43_Jno_3 <> "" And isNullDate(hokensyo1.JigyosyoNo43_KaisiBi_3) Then
								hokensyoOK = False
								riyosyaList(i).errMsg = "下段の居宅介護支援事業所(" & hokensyo1.JigyosyoNo43_Jno_3 & ")が設定済みですが、届出年月日が未設定です"
							ElseIf hokensyo1.JigyosyoNo43_Jno_2 <> "" And isNullDate(hokensyo1.JigyosyoNo43_KaisiBi_2) Then
								hokensyoOK = False
								riyosyaList(i).errMsg = "中段の居宅介護支援事業所(" & hokensyo1.JigyosyoNo43_Jno_2 & ")が設定済みですが、届出年月日が未設定です"
							End If
						End If
						' A failing certificate stays in hokensyoData; only bit 2 and the error
						' dates mark it.
						If Not hokensyoOK Then
							riyosyaList(i).errHokensyoKaisiBi = seigenKikanKaisiBi
							riyosyaList(i).errHokensyoSyuryoBi = seigenKikanSyuryoBi
							OK = 2
							riyosyaList(i).errStatus = riyosyaList(i).errStatus Or OK
						End If
						hokensyo1.PK_Hokensyo = adoObj.GetString("PK_被保険者証")
						hokensyo1.HokatuJigyosyoNo = adoObj.GetString("地域包括支援センター事業者番号")
						hokensyo1.HokatuSemonninNo = adoObj.GetString("地域包括支援センター担当者専門員番号")
						hokensyo1.Syuruibetu_ServiceSyurui_1 = adoObj.GetString("区分_訪問通所_サービス種類1")
						hokensyo1.Syuruibetu_GendoGaku_1 = Null2Int(adoObj.GetLong("区分_訪問通所_サービス種類1限度額"))
						hokensyo1.Syuruibetu_ServiceSyurui_2 = adoObj.GetString("区分_訪問通所_サービス種類2")
						hokensyo1.Syuruibetu_GendoGaku_2 = Null2Int(adoObj.GetLong("区分_訪問通所_サービス種類2限度額"))
						hokensyo1.Syuruibetu_ServiceSyurui_3 = adoObj.GetString("区分_訪問通所_サービス種類3")
						hokensyo1.Syuruibetu_GendoGaku_3 = Null2Int(adoObj.GetLong("区分_訪問通所_サービス種類3限度額"))

						hokensyo1.KyufuSeigen_Kubun_1 = adoObj.GetString("給付制限_区分1")
						hokensyo1.KyufuSeigen_KaisiBi_1 = adoObj.GetDate("給付制限_内容1開始日付")
						hokensyo1.KyufuSeigen_SyuryoBi_1 = adoObj.GetDate("給付制限_内容1終了日付")
						hokensyo1.kyufuSeigen_KyufuRitu_1 = Null2Int(adoObj.GetLong("給付制限_給付率1"))

						hokensyo1.KyufuSeigen_Kubun_2 = adoObj.GetString("給付制限_区分2")
						hokensyo1.KyufuSeigen_KaisiBi_2 = adoObj.GetDate("給付制限_内容2開始日付")
						hokensyo1.KyufuSeigen_SyuryoBi_2 = adoObj.GetDate("給付制限_内容2終了日付")
						hokensyo1.kyufuSeigen_KyufuRitu_2 = Null2Int(adoObj.GetLong("給付制限_給付率2"))

						hokensyo1.KyufuSeigen_Kubun_3 = adoObj.GetString("給付制限_区分3")
						hokensyo1.KyufuSeigen_KaisiBi_3 = adoObj.GetDate("給付制限_内容3開始日付")
						hokensyo1.KyufuSeigen_SyuryoBi_3 = adoObj.GetDate("給付制限_内容3終了日付")
						hokensyo1.kyufuSeigen_KyufuRitu_3 = Null2Int(adoObj.GetLong("給付制限_給付率3"))
					End If
				End If
			End If
			adoObj.MoveNext()
		End While

		' The last client never meets a change of key inside the loop, so its colors are set here.
		If 0 < i And tmpJotai Then
			hokensyo1 = riyosyaList(i).GetHokensyoInf(fc.d日付関係.西暦YMD(Nothing), False)
			If hokensyo1 IsNot Nothing Then
				riyosyaList(i).TajigyosyoColor = hokensyo1.TajigyosyoColor
			End If
			If riyosyaList(i).TajigyosyoColor = Color.White Then
				riyosyaList(i).GyoColor = Color.White
			End If

		End If

		Return OK
	End Function

	''' <summary>
	''' Copies one row of the MakeSqlText query into this object. Besides copying columns, it builds
	''' simei and the four full addresses and splits the staff name. It also resets hokensyoData to
	''' slot 0 only, so certificates from a previous load are dropped and LoadData_Hiho must run
	''' again to refill them. The row must carry the computed columns 担当者名, 特定入所者_開始日付 and
	''' 特定入所者_終了日付.
	''' </summary>
	Public Sub LoadData_Ado(ByVal adoObj As Object)
		With Me
			.PK_Key = adoObj.GetString("PK_利用者")
			.IsYuko = adoObj.GetBoolean("有効フラグ")
			.IsKeikakusyo = adoObj.GetBoolean("計画書作成フラグ")
			.Sei = adoObj.GetString("姓")
			.Mei = adoObj.GetString("名")
			.simei = .Sei & " " & .Mei
			.KanaSei = adoObj.GetString("姓_ﾌﾘｶﾞﾅ")
			.KanaMei = adoObj.GetString("名_ﾌﾘｶﾞﾅ")
			.seibetu = adoObj.GetString("性別")
			.birth = adoObj.GetDate("生年月日")
			.Setai = adoObj.GetString("世帯類型")
			.yubinNo = adoObj.GetString("住所_郵便番号")
			.JusyoKen = adoObj.GetString("住所_都道府県")
			.JusyoSiku = adoObj.GetString("住所_市区町村")
			.JusyoSonota1 = adoObj.GetString("住所_その他")
			.JusyoSonota2 = adoObj.GetString("住所_その他2")
			.TEL = adoObj.GetString("電話番号")
			.jusyo = .JusyoKen & .JusyoSiku & .JusyoSonota1 & .JusyoSonota2
			.Renraku1_Simei = adoObj.GetString("連絡先1_氏名")
			.Renraku1_Kankei = adoObj.GetString("連絡先1_関係")
			.Renraku1_YubinNo = adoObj.GetString("連絡先1_〒")
			.Renraku1_JusyoKen = adoObj.GetString("連絡先1_都道府県")
			.Renraku1_JusyoSiku = adoObj.GetString("連絡先1_市区町村")
			.Renraku1_JusyoSonota1 = adoObj.GetString("連絡先1_住所")
			.Renraku1_JusyoSonota2 = adoObj.GetString("連絡先1_住所2")
			.Renraku1_Jusyo = .Renraku1_JusyoKen & .Renraku1_JusyoSiku & .Renraku1_JusyoSonota1 & .Renraku1_JusyoSonota2
			.Renraku1_TEL = adoObj.GetString("連絡先1_TEL")
			.Renraku2_Simei = adoObj.GetString("連絡先2_氏名")
			.Renraku2_Kankei = adoObj.GetString("連絡先2_関係")
			.Renraku2_YubinNo = adoObj.GetString("連絡先2_〒")
			.Renraku2_JusyoKen = adoObj.GetString("連絡先2_都道府県")
			.Renraku2_JusyoSiku = adoObj.GetString("連絡先2_市区町村")
			.Renraku2_JusyoSonota1 = adoObj.GetString("連絡先2_住所")
			.Renraku2_JusyoSonota2 = adoObj.GetString("連絡先2_住所2")
			.Renraku2_Jusyo = .Renraku2_JusyoKen & .Renraku2_JusyoSiku & .Renraku2_JusyoSonota1 & .Renraku2_JusyoSonota2
			.Renraku2_TEL = adoObj.GetString("連絡先2_TEL")
			.Syujii_Simei = adoObj.GetString("主治医_氏名")
			.Syujii_ByoinMei = adoObj.GetString("主治医_病院名")
			.Syujii_ByoinKaMei = adoObj.GetString("主治医_科名")
			.Syujii_YubinNo = adoObj.GetString("主治医_〒")
			.Syujii_JusyoKen = adoObj.GetString("主治医_都道府県")
			.Syujii_JusyoSiku = adoObj.GetString("主治医_市区町村")
			.Syujii_JusyoSonota1 = adoObj.GetString("主治医_住所")
			.Syujii_JusyoSonota2 = adoObj.GetString("主治医_住所2")
			.Syujii_Jusyo = .Syujii_JusyoKen & .Syujii_JusyoSiku & .Syujii_JusyoSonota1 & .Syujii_JusyoSonota2
			.Syujii_TEL = adoObj.GetString("主治医_TEL")
			.TantosyaId = adoObj.GetString("担当者コード_利用者")
			.TantosyaSimei = adoObj.GetString("担当者名")
			' InStr > 1 needs a space after at least one character. "AB CD" gives TantosyaMei
			' "AB", while a name with no space, or one that begins with a space, is taken whole.
			If InStr(.TantosyaSimei, " ") > 1 Then
				.TantosyaMei = Mid(.TantosyaSimei, 1, InStr(.TantosyaSimei, " ") - 1)
			Else
				.TantosyaMei = .TantosyaSimei
			End If
			.serviceKaisiBi = adoObj.GetDate("サービス開始日")
			.ServiceSyuryoBi = adoObj.GetDate("サービス終了日")
			.serviceSyuryoRiyu = adoObj.GetString("サービス終了理由")

			.S14_TaiinBi = adoObj.GetDate("実績14_退院日")
			.S16_TaiinBi = adoObj.GetDate("実績16_退院日")

			.SisetuNyusyoBi = adoObj.GetDate("施設入所_年月日")
			.SisetuTaisyoBi = adoObj.GetDate("施設退所_年月日")
			.TokuyoKyojuSyurui = adoObj.GetString("詳細_老人福祉施設_居住の種類")
			.TokuyoKyusoti = adoObj.GetString("旧措置入所者")
			.TokuyoTaisyoGoJokyo = adoObj.GetString("退所後の状況")

			'<計算処理>

			ReDim .hokensyoData(0)

			.SaisinFutan4_Tokutei_KaisiBi = adoObj.GetDate("特定入所者_開始日付")
			.SaisinFutan4_Tokutei_SyuryoBi = adoObj.GetDate("特定入所者_終了日付")

			.KozaFurikaeKubun = adoObj.GetString("口座振替区分")               '□口座振替区分
			.KozaFurikaeKaisiBi = adoObj.GetDate("口座振替_開始日")            '□口座振替_開始日
			.KozaFurikaeSyuryoBi = adoObj.GetDate("口座振替_終了日")           '□口座振替_終了日
			.BankNo = adoObj.GetString("引落とし銀行番号")                    '□引落とし銀行番号
			.BankMei = adoObj.GetString("引落とし銀行名")                     '□引落とし銀行名
			.BankSitenNo = adoObj.GetString("引落とし銀行支店番号")            '□引落とし銀行支店番号
			.BankSitenMei = adoObj.GetString("引落とし銀行支店名")             '□引落とし銀行支店名
			.Kamoku = adoObj.GetString("預金科目")                            '□預金科目
			.KozaNo = adoObj.GetString("口座番号")                            '□口座番号
			.YokinsyaMei = adoObj.GetString("預金者名")                        '□預金者名
			.BankSinkiCode = adoObj.GetString("新規コード")                    '□新規コード
			.KokyakuNo = adoObj.GetString("顧客番号")
			.支払方法 = adoObj.GetString("支払方法")
			.K_訪問看護指示書_最新期間_開始日 = adoObj.GetDate("訪問看護指示書_最新期間_開始日")
			.K_訪問看護指示書_最新期間_終了日 = adoObj.GetDate("訪問看護指示書_最新期間_終了日")
			.K_訪問看護指示書_最新期間_開始日_特別 = adoObj.GetDate("訪問看護指示書_最新期間_開始日_特別")
			.K_訪問看護指示書_最新期間_終了日_特別 = adoObj.GetDate("訪問看護指示書_最新期間_終了日_特別")
			同名の列Attribute.読む(Me, adoObj)
			.Is高齢者住宅版_入居の利用者 = adoObj.GetBoolean("高齢者住宅版_入居の利用者")
			.提供サービス計画_訪問看護_指示書紐付け可能 = adoObj.GetBoolean("提供サービス計画_訪問看護_指示書紐付け可能")
			.TEL_keitai = adoObj.GetString("携帯番号")
			.Renraku1_TEL_Keitai = adoObj.GetString("連絡先1_携帯")
			.医療情報3_病院科名 = adoObj.GetString("医療情報3_科名")
			.医療情報3_住所_都道府県 = adoObj.GetString("医療情報3_都道府県")
			.医療情報3_住所_市区町村 = adoObj.GetString("医療情報3_市区町村")
			.医療情報3_住所_その他1 = adoObj.GetString("医療情報3_住所")
			.歯科医_病院科名 = adoObj.GetString("歯科医_科名")
			.歯科医_住所_都道府県 = adoObj.GetString("歯科医_都道府県")
			.歯科医_住所_市区町村 = adoObj.GetString("歯科医_市区町村")
			.歯科医_住所_その他1 = adoObj.GetString("歯科医_住所")
			.薬局_住所_都道府県 = adoObj.GetString("薬局_都道府県")
			.薬局_住所_市区町村 = adoObj.GetString("薬局_市区町村")
			.薬局_住所_その他1 = adoObj.GetString("薬局_住所")
			.Is自立 = adoObj.GetBoolean("自立")
			.Is定期巡回の利用者 = adoObj.GetBoolean("定期巡回の利用者")

		End With
	End Sub

	''' <summary>
	''' True when hokensyoData already holds a certificate with this display start, display end and
	''' care level. A stored certificate's display dates fall back to its own 認定 dates when empty,
	''' as LoadData_Hiho does for the new row, so both sides are compared alike. Returns False while
	''' the list holds only slot 0.
	''' </summary>
	Public Function Is同一期間の保険証有り(ByVal kaisiBi As Date, ByVal syuryoBi As Date, ByVal Yokaigodo As String) As Boolean
		Dim OK As Boolean
		Dim i As Integer
		Dim hyojiKaisiBi As Date
		Dim hyojiSyuryoBi As Date

		For i = 1 To UBound(Me.hokensyoData)
			hyojiKaisiBi = Me.hokensyoData(i).hyojiKaisiBi
			If isNullDate(hyojiKaisiBi.ToString) Then hyojiKaisiBi = Me.hokensyoData(i).kaisiBi
			hyojiSyuryoBi = Me.hokensyoData(i).hyojiSyuryoBi
			If isNullDate(hyojiSyuryoBi.ToString) Then hyojiSyuryoBi = Me.hokensyoData(i).syuryoBi

			' Entries whose display start and end are both 2099/12/31 never count as duplicates.
			If Not (hyojiKaisiBi = #12/31/2099# And hyojiSyuryoBi = #12/31/2099#) And hyojiKaisiBi = kaisiBi And hyojiSyuryoBi = syuryoBi And Me.hokensyoData(i).Yokaigodo = Yokaigodo Then          '判定用（計画書 要介護度コード）

				OK = True
				Exit For

			End If

		Next i
		Return OK
	End Function

	''' <summary>
	''' Grows hokensyoData by one slot and returns the new, empty certificate for the caller to
	''' fill; slot 0 stays empty. The array must already exist, as LoadData_Ado leaves it.
	''' </summary>
	Public Overridable Function AddHokensyoInf() As cCashHokensyo
		Dim cnt As Integer
		cnt = UBound(Me.hokensyoData) + 1
		ReDim Preserve Me.hokensyoData(cnt)
		Me.hokensyoData(cnt) = New cCashHokensyo

		Return Me.hokensyoData(cnt)
	End Function

	''' <summary>
	''' Returns a copy of the certificate valid on the given date. Its Sitei fields hold the
	''' benefit restriction and care-plan office in force at that date, and its other-office
	''' color is set.
	''' </summary>
	''' <summary>The form 008 calls, with a third argument that is always empty.</summary>
	Public Function GetHokensyoInf(ByVal siteiBi As Date, ByVal isDay As Boolean, ByVal 空文字 As String) As cCashHokensyo
		Return GetHokensyoInf(siteiBi, isDay)
	End Function

	''' <summary>
	''' Picks the certificate valid at a date and returns a copy of it. Certificates are walked
	''' newest first, and each older one is cut to end the day before the newer one begins, so
	''' overlaps resolve to the newer one. Never returns Nothing; with no match an empty
	''' cCashHokensyo comes back. Example with isDay True: newer 2024/04/01–2027/03/31, older
	''' 2021/04/01–2024/06/30. On 2024/05/15 the newer one matches. On 2024/03/10 the newer one
	''' fails, the older is cut to 2024/03/31 and matches.
	''' </summary>
	Public Function GetHokensyoInf(Optional ByVal siteiBi As Date = Nothing, Optional ByVal isDay As Boolean = False) As cCashHokensyo
		Dim juni As Integer
		Dim tmpBi As Date					'指定日 月初・月末
		Dim endBi As Date

		' An empty date is replaced by 西暦YMD(Nothing), the same value LoadData_Hiho passes.
		If isNullDate(siteiBi) Then
			siteiBi = fc.d日付関係.西暦YMD(Nothing)
		End If

		' Without isDay the month end of siteiBi is tested. A certificate that starts during that
		' month then counts for it, while one that ends before the month end does not.
		If Not isDay Then
			tmpBi = fc.d日付関係.月末(siteiBi)
		Else
			tmpBi = siteiBi
		End If

		Dim hokensyo1 As cCashHokensyo
		Dim 保険証指定日 As Boolean = False
		' A siteiBi of 2099/12/31 accepts the first certificate not skipped below, whatever its
		' period, which is the newest one.
		If fc.d日付関係.西暦YMD(siteiBi) = fc.d日付関係.西暦YMD(#12/31/2099#) Then     '判定用（保険証指定日）
			保険証指定日 = True
		End If

		If Me.hokensyoData Is Nothing Then
			Return New cCashHokensyo
		Else
			' endBi starts at 2099/12/31, so the first certificate keeps its own end date unless
			' that lies after 2099/12/31.
			If UBound(Me.hokensyoData) > 0 Then
				endBi = #12/31/2099#     '判定用（計画書 終了日[変更]） 
			End If
			For juni = 1 To UBound(Me.hokensyoData)
				' Entries whose two 認定 dates are both 2099/12/31 are skipped and do not move the
				' cut-off.
				If Me.hokensyoData(juni).kaisiBi = #12/31/2099# AndAlso Me.hokensyoData(juni).syuryoBi = #12/31/2099# Then     '判定用（計画書 終了日[変更]）
					Continue For
				End If

				' endBi holds the start of the newer certificate tried before. When this one runs
				' past it, its usable end becomes the day before: a start of 2024/04/01 gives
				' 2024/03/31. DateSerial rolls day 0 back into the previous month.
				If endBi < Me.hokensyoData(juni).syuryoBi Then
					endBi = DateSerial(Year(endBi), Month(endBi), Microsoft.VisualBasic.Day(endBi) - 1)
				Else
					endBi = Me.hokensyoData(juni).syuryoBi
				End If

				' Appending " 23:59:59" lets the whole last day count; the text is converted to a
				' Date for the comparison.
				If 保険証指定日 Or (Me.hokensyoData(juni).kaisiBi <= tmpBi AndAlso tmpBi <= Format(fc.d日付関係.西暦YMD(endBi) & " 23:59:59")) Then               '判定用（保険証 有効期間_開始 <= 指定日）　'                「保険証 有効期間_開始」が「指定日」を超えていてはいけない。
					' Only the fields below are copied. TajigyosyoColor and the Sitei fields are
					' computed fresh, and the display dates and PK_Hokensyo are not carried over.
					hokensyo1 = New cCashHokensyo
					hokensyo1.kaisiBi = Me.hokensyoData(juni).kaisiBi
					hokensyo1.syuryoBi = Me.hokensyoData(juni).syuryoBi
					hokensyo1.HokatuJigyosyoNo = Me.hokensyoData(juni).HokatuJigyosyoNo
					hokensyo1.HokatuSemonninNo = Me.hokensyoData(juni).HokatuSemonninNo
					hokensyo1.HokensyaNo = Me.hokensyoData(juni).HokensyaNo
					hokensyo1.HihoNo = Me.hokensyoData(juni).HihoNo
					hokensyo1.Yokaigodo = Me.hokensyoData(juni).Yokaigodo
					hokensyo1.SinseiKubun = Me.hokensyoData(juni).SinseiKubun
					hokensyo1.NinteiBi = Me.hokensyoData(juni).NinteiBi
					hokensyo1.Sinsakai = Me.hokensyoData(juni).Sinsakai
					hokensyo1.Syuruibetu_ServiceSyurui_1 = Me.hokensyoData(juni).Syuruibetu_ServiceSyurui_1
					hokensyo1.Syuruibetu_GendoGaku_1 = Me.hokensyoData(juni).Syuruibetu_GendoGaku_1
					hokensyo1.Syuruibetu_ServiceSyurui_2 = Me.hokensyoData(juni).Syuruibetu_ServiceSyurui_2
					hokensyo1.Syuruibetu_GendoGaku_2 = Me.hokensyoData(juni).Syuruibetu_GendoGaku_2
					hokensyo1.Syuruibetu_ServiceSyurui_3 = Me.hokensyoData(juni).Syuruibetu_ServiceSyurui_3
					hokensyo1.Syuruibetu_GendoGaku_3 = Me.hokensyoData(juni).Syuruibetu_GendoGaku_3
					hokensyo1.KyufuSeigen_Kubun_1 = Me.hokensyoData(juni).KyufuSeigen_Kubun_1
					hokensyo1.KyufuSeigen_KaisiBi_1 = Me.hokensyoData(juni).KyufuSeigen_KaisiBi_1
					hokensyo1.KyufuSeigen_SyuryoBi_1 = Me.hokensyoData(juni).KyufuSeigen_SyuryoBi_1
					hokensyo1.kyufuSeigen_KyufuRitu_1 = Me.hokensyoData(juni).kyufuSeigen_KyufuRitu_1
					hokensyo1.KyufuSeigen_Kubun_2 = Me.hokensyoData(juni).KyufuSeigen_Kubun_2
					hokensyo1.KyufuSeigen_KaisiBi_2 = Me.hokensyoData(juni).KyufuSeigen_KaisiBi_2
					hokensyo1.KyufuSeigen_SyuryoBi_2 = Me.hokensyoData(juni).KyufuSeigen_SyuryoBi_2
					hokensyo1.kyufuSeigen_KyufuRitu_2 = Me.hokensyoData(juni).kyufuSeigen_KyufuRitu_2
					hokensyo1.KyufuSeigen_Kubun_3 = Me.hokensyoData(juni).KyufuSeigen_Kubun_3
					hokensyo1.KyufuSeigen_KaisiBi_3 = Me.hokensyoData(juni).KyufuSeigen_KaisiBi_3
					hokensyo1.KyufuSeigen_SyuryoBi_3 = Me.hokensyoData(juni).KyufuSeigen_SyuryoBi_3
					hokensyo1.kyufuSeigen_KyufuRitu_3 = Me.hokensyoData(juni).kyufuSeigen_KyufuRitu_3

					' Each benefit restriction whose period covers the tested date is copied into
					' the Sitei fields. The slots are tried 1, 2, 3, so when several cover the
					' date the highest slot wins.
					If Not isNullDate(hokensyo1.KyufuSeigen_KaisiBi_1) Then
						If hokensyo1.KyufuSeigen_KaisiBi_1 <= tmpBi AndAlso tmpBi <= Format(fc.d日付関係.西暦YMD(hokensyo1.KyufuSeigen_SyuryoBi_1) & " 23:59:59") Then               '判定用（給付制限1 有効期間_開始 <= 指定日）　'「給付制限1 有効期間_開始」が「指定日」を超えていてはいけない。
							hokensyo1.SiteiKyufuSeigen_Kubun = Me.hokensyoData(juni).KyufuSeigen_Kubun_1
							hokensyo1.SiteiKyufuSeigen_KaisiBi = Me.hokensyoData(juni).KyufuSeigen_KaisiBi_1
							hokensyo1.SiteiKyufuSeigen_SyuryoBi = Me.hokensyoData(juni).KyufuSeigen_SyuryoBi_1
							hokensyo1.SiteikyufuSeigen_KyufuRitu = Me.hokensyoData(juni).kyufuSeigen_KyufuRitu_1
						End If
					End If

					If Not isNullDate(hokensyo1.KyufuSeigen_KaisiBi_2) Then
						If hokensyo1.KyufuSeigen_KaisiBi_2 <= tmpBi AndAlso tmpBi <= Format(fc.d日付関係.西暦YMD(hokensyo1.KyufuSeigen_SyuryoBi_2) & " 23:59:59") Then               '判定用（給付制限2 有効期間_開始 <= 指定日）　'「給付制限2 有効期間_開始」が「指定日」を超えていてはいけない。
							hokensyo1.SiteiKyufuSeigen_Kubun = Me.hokensyoData(juni).KyufuSeigen_Kubun_2
							hokensyo1.SiteiKyufuSeigen_KaisiBi = Me.hokensyoData(juni).KyufuSeigen_KaisiBi_2
							hokensyo1.SiteiKyufuSeigen_SyuryoBi = Me.hokensyoData(juni).KyufuSeigen_SyuryoBi_2
							hokensyo1.SiteikyufuSeigen_KyufuRitu = Me.hokensyoData(juni).kyufuSeigen_KyufuRitu_2
						End If
					End If
					If Not isNullDate(hokensyo1.KyufuSeigen_KaisiBi_3) Then
						If hokensyo1.KyufuSeigen_KaisiBi_3 <= tmpBi AndAlso tmpBi <= Format(fc.d日付関係.西暦YMD(hokensyo1.KyufuSeigen_SyuryoBi_3) & " 23:59:59") Then               '判定用（給付制限3 有効期間_開始 <= 指定日）　'「給付制限3 有効期間_開始」が「指定日」を超えていてはいけない。
							hokensyo1.SiteiKyufuSeigen_Kubun = Me.hokensyoData(juni).KyufuSeigen_Kubun_3
							hokensyo1.SiteiKyufuSeigen_KaisiBi = Me.hokensyoData(juni).KyufuSeigen_KaisiBi_3
							hokensyo1.SiteiKyufuSeigen_SyuryoBi = Me.hokensyoData(juni).KyufuSeigen_SyuryoBi_3
							hokensyo1.SiteikyufuSeigen_KyufuRitu = Me.hokensyoData(juni).kyufuSeigen_KyufuRitu_3
						End If
					End If

					hokensyo1.JigyosyoNo43_Jno_1 = Me.hokensyoData(juni).JigyosyoNo43_Jno_1
					hokensyo1.JigyosyoNo43_Tanto_1 = Me.hokensyoData(juni).JigyosyoNo43_Tanto_1
					hokensyo1.JigyosyoNo43_KaisiBi_1 = Me.hokensyoData(juni).JigyosyoNo43_KaisiBi_1
					hokensyo1.JigyosyoNo43_Jno_2 = Me.hokensyoData(juni).JigyosyoNo43_Jno_2
					hokensyo1.JigyosyoNo43_Tanto_2 = Me.hokensyoData(juni).JigyosyoNo43_Tanto_2
					hokensyo1.JigyosyoNo43_KaisiBi_2 = Me.hokensyoData(juni).JigyosyoNo43_KaisiBi_2
					hokensyo1.JigyosyoNo43_Jno_3 = Me.hokensyoData(juni).JigyosyoNo43_Jno_3
					hokensyo1.JigyosyoNo43_Tanto_3 = Me.hokensyoData(juni).JigyosyoNo43_Tanto_3
					hokensyo1.JigyosyoNo43_KaisiBi_3 = Me.hokensyoData(juni).JigyosyoNo43_KaisiBi_3

					' The care-plan office in force is the highest slot with an office number
					' whose filing date is on or before the tested date; with
					' PropRes.IsTankiNyusyo set, the filing date is ignored. Example: slot 1 filed
					' 2023/01/01 and slot 2 filed 2024/06/01, tested on 2024/05/31, gives slot 1.
					If hokensyo1.JigyosyoNo43_Jno_3 <> "" AndAlso (PropRes.IsTankiNyusyo OrElse (hokensyo1.JigyosyoNo43_KaisiBi_3 <= tmpBi)) Then               '判定用（居宅介護支援事業所3 届出年月日 <= 指定日）　'　　　　　　　　　　　　  「居宅介護支援事業所3 届出年月日」が「指定日」を超えていてはいけない。
						hokensyo1.SiteiJigyosyoNo43_Jno = hokensyo1.JigyosyoNo43_Jno_3
						hokensyo1.SiteiJigyosyoNo43_Tanto = hokensyo1.JigyosyoNo43_Tanto_3
						hokensyo1.SiteiJigyosyoNo43_KaisiBi = hokensyo1.JigyosyoNo43_KaisiBi_3
					ElseIf hokensyo1.JigyosyoNo43_Jno_2 <> "" AndAlso (PropRes.IsTankiNyusyo OrElse (hokensyo1.JigyosyoNo43_KaisiBi_2 <= tmpBi)) Then               '判定用（居宅介護支援事業所2 届出年月日 <= 指定日）　'　　　　　　　　　　　　  「居宅介護支援事業所2 届出年月日」が「指定日」を超えていてはいけない。
						hokensyo1.SiteiJigyosyoNo43_Jno = hokensyo1.JigyosyoNo43_Jno_2
						hokensyo1.SiteiJigyosyoNo43_Tanto = hokensyo1.JigyosyoNo43_Tanto_2
						hokensyo1.SiteiJigyosyoNo43_KaisiBi = hokensyo1.JigyosyoNo43_KaisiBi_2
					ElseIf hokensyo1.JigyosyoNo43_Jno_1 <> "" AndAlso (PropRes.IsTankiNyusyo OrElse (hokensyo1.JigyosyoNo43_KaisiBi_1 <= tmpBi)) Then               '判定用（居宅介護支援事業所1 届出年月日 <= 指定日）　'　　　　　　　　　　　　  「居宅介護支援事業所1 届出年月日」が「指定日」を超えていてはいけない。
						hokensyo1.SiteiJigyosyoNo43_Jno = hokensyo1.JigyosyoNo43_Jno_1
						hokensyo1.SiteiJigyosyoNo43_Tanto = hokensyo1.JigyosyoNo43_Tanto_1
						hokensyo1.SiteiJigyosyoNo43_KaisiBi = hokensyo1.JigyosyoNo43_KaisiBi_1
					End If

					' The care levels are matched as exact text, full-width digits included.
					If hokensyo1.Yokaigodo = "要支援１" Or hokensyo1.Yokaigodo = "要支援２" Then
						hokensyo1.IsYobo = True
					End If
					' White marks an own office; it changes only when the office in force matches
					' neither own office number fetched below.
					hokensyo1.TajigyosyoColor = Color.White

					Dim jigyosyoNo As String
					Dim Jno1 As String
					Dim Jno2 As String
					Dim Jno3 As String

					jigyosyoNo = ""
					Jno1 = ""
					Jno2 = ""
					Jno3 = ""

					GetJisyaJoho_JigyosyoNo(43, jigyosyoNo, Jno1, Jno3, False, False, "", "")

					' The office in force is compared first with the own number fetched under 43
					' and, only when that differs, with the one fetched under 46; an empty own
					' number never matches. When neither matches and an office is set, the
					' certificate is flagged and Get_居宅介護支援_Color gives its color. An empty office
					' leaves White.
					If Jno1 = "" Or Jno1 <> hokensyo1.SiteiJigyosyoNo43_Jno Then
						'Jno1が居宅介護支援事業所で指定されている事業所と異なった場合、
						'地域包括支援センターの支所がないかを調べる。

						GetJisyaJoho_JigyosyoNo(46, jigyosyoNo, Jno2, Jno3, False, False, "", "")
						If Jno2 = "" Or Jno2 <> hokensyo1.SiteiJigyosyoNo43_Jno Then
							'Jno1に地域包括支援センターでも居宅介護支援事業所でもないものが設定されている。
							If hokensyo1.SiteiJigyosyoNo43_Jno <> "" Then
								hokensyo1.IsTajigyosyo = True
								hokensyo1.TajigyosyoColor = Get_居宅介護支援_Color(hokensyo1.SiteiJigyosyoNo43_Jno, Jno1, Jno2)
							End If
						End If
					End If

					Return hokensyo1

				Else
					' The unmatched certificate's start becomes the cut-off for the older
					' certificate tried next.
					endBi = Me.hokensyoData(juni).kaisiBi
				End If

			Next juni

		End If
		' Reached when no certificate covers the date, when all are skipped, or when the list
		' holds only slot 0.
		Return New cCashHokensyo
	End Function

	' 008's cache: the subsidy (公費) and cost-reduction (負担額) certificates valid in the current month
	' (システム当月_*) and in the month a list shows (プラン対象年月_*).
	Public システム当月_KohiSeido As String
	Public システム当月_KohiSyuryoBi As Date
	Public プラン対象年月_KohiSeido As String
	Public プラン対象年月_KohiFutansyaNo As String
	Public プラン対象年月_KohiJukyusyaNo As String
	Public プラン対象年月_KohiKaisiBi As Date
	Public プラン対象年月_KohiSyuryoBi As Date
	Public システム当月_FutanSeido As String
	Public システム当月_FutanSyuryoBi As Date
	Public プラン対象年月_FutanSeido As String
	Public プラン対象年月_FutanKaisiBi As Date
	Public プラン対象年月_FutanSyuryoBi As Date

	''' <summary>
	''' Takes, for the listed clients, the M_利用者情報_公費 row valid in the month (the latest-starting one
	''' when several are): DateTime.MinValue means the current month (システム当月_*), another date its
	''' month (プラン対象年月_*). Returns the number of rows taken.
	''' </summary>
	Public Shared Function LoadData_Kohi(ByVal adoObj As Object, ByVal updateRiyosyaIndexList() As Integer, ByVal riyosyaList() As cCashRiyosya, ByVal 対象月 As Date) As Integer
		' An empty 対象月 selects the current month through Today and fills the システム当月_ fields; any
		' other date selects its month and fills the プラン対象年月_ fields.
		Dim is当月 As Boolean = isNullDate(対象月)
		Return 月内の証を読む(adoObj, "M_利用者情報_公費", updateRiyosyaIndexList, riyosyaList, If(is当月, Today, 対象月),
			Sub(r As cCashRiyosya, ado As Object)
				' Called first with Nothing for every client, so a client without a row in the
				' month ends up empty rather than keeping an earlier month's values.
				If ado Is Nothing Then
					If is当月 Then
						r.システム当月_KohiSeido = "" : r.システム当月_KohiSyuryoBi = Nothing
					Else
						r.プラン対象年月_KohiSeido = "" : r.プラン対象年月_KohiFutansyaNo = "" : r.プラン対象年月_KohiJukyusyaNo = ""
						r.プラン対象年月_KohiKaisiBi = Nothing : r.プラン対象年月_KohiSyuryoBi = Nothing
					End If
				ElseIf is当月 Then
					' For the current month only the 制度 and the end date are kept.
					r.システム当月_KohiSeido = ado.GetString("制度") : r.システム当月_KohiSyuryoBi = ado.GetDate("有効期間_終了")
				Else
					r.プラン対象年月_KohiSeido = ado.GetString("制度")
					r.プラン対象年月_KohiFutansyaNo = ado.GetString("公費負担者番号")
					r.プラン対象年月_KohiJukyusyaNo = ado.GetString("公費受給者番号")
					r.プラン対象年月_KohiKaisiBi = ado.GetDate("有効期間_開始")
					r.プラン対象年月_KohiSyuryoBi = ado.GetDate("有効期間_終了")
				End If
			End Sub)
	End Function

	''' <summary>As LoadData_Kohi, for the T_利用者情報_負担額 certificates.</summary>
	Public Shared Function LoadData_Futan(ByVal adoObj As Object, ByVal updateRiyosyaIndexList() As Integer, ByVal riyosyaList() As cCashRiyosya, ByVal 対象月 As Date) As Integer
		' Same split as LoadData_Kohi; here only 制度 and the period are taken from each row.
		Dim is当月 As Boolean = isNullDate(対象月)
		Return 月内の証を読む(adoObj, "T_利用者情報_負担額", updateRiyosyaIndexList, riyosyaList, If(is当月, Today, 対象月),
			Sub(r As cCashRiyosya, ado As Object)
				If ado Is Nothing Then
					If is当月 Then
						r.システム当月_FutanSeido = "" : r.システム当月_FutanSyuryoBi = Nothing
					Else
						r.プラン対象年月_FutanSeido = "" : r.プラン対象年月_FutanKaisiBi = Nothing : r.プラン対象年月_FutanSyuryoBi = Nothing
					End If
				ElseIf is当月 Then
					r.システム当月_FutanSeido = ado.GetString("制度") : r.システム当月_FutanSyuryoBi = ado.GetDate("有効期間_終了")
				Else
					r.プラン対象年月_FutanSeido = ado.GetString("制度")
					r.プラン対象年月_FutanKaisiBi = ado.GetDate("有効期間_開始")
					r.プラン対象年月_FutanSyuryoBi = ado.GetDate("有効期間_終了")
				End If
			End Sub)
	End Function

	''' <summary>
	''' Calls 取る(client, Nothing) for every listed client (all when the index list holds only its
	''' placeholder slot 0), then 取る(client, ado) for each row of the table whose 有効期間 overlaps
	''' the month of 月, in order of 有効期間_開始.
	''' </summary>
	Private Shared Function 月内の証を読む(ByVal adoObj As Object, ByVal テーブル As String, ByVal updateRiyosyaIndexList() As Integer, ByVal riyosyaList() As cCashRiyosya, ByVal 月 As Date, ByVal 取る As Action(Of cCashRiyosya, Object)) As Integer
		Dim 対象 As New Dictionary(Of String, cCashRiyosya)
		' All clients are taken when the index list is Nothing or holds only slot 0. In that case
		' the loop starts at index 0 of riyosyaList; otherwise it starts at index 1 of the index
		' list.
		Dim 全員 As Boolean = updateRiyosyaIndexList Is Nothing OrElse UBound(updateRiyosyaIndexList) < 1
		For i As Integer = If(全員, 0, 1) To If(全員, UBound(riyosyaList), UBound(updateRiyosyaIndexList))
			Dim r As cCashRiyosya = If(全員, riyosyaList(i), riyosyaList(updateRiyosyaIndexList(i)))
			' A client listed twice is reset and filled only once; the dictionary maps FK_利用者 to
			' the client.
			If r IsNot Nothing AndAlso Not 対象.ContainsKey(r.PK_Key) Then
				対象.Add(r.PK_Key, r)
				取る(r, Nothing)
			End If
		Next
		' Month bounds: for 2024/02/10, 月初 is 2024/02/01 and 月末 is 2024/02/29, one month on less
		' one day.
		Dim 月初 As New Date(月.Year, 月.Month, 1)
		Dim 月末 As Date = 月初.AddMonths(1).AddDays(-1)
		Dim n As Integer = 0
		' The whole table is read with only the AdoMakeSqlWhere filter, and the month test is done
		' row by row. Rows come in 有効期間_開始 order, so a later-starting row overwrites an earlier
		' one for the same client.
		adoObj.GetRs(String.Format("Select * From [{0}] {1} Order By [有効期間_開始]", テーブル, AdoMakeSqlWhere("", True)))
		Do Until adoObj.EOF
			Dim r As cCashRiyosya = Nothing
			Dim 開始 As Date = adoObj.GetDate("有効期間_開始")
			Dim 終了 As Date = adoObj.GetDate("有効期間_終了")
			' A row is taken when it starts no later than the month end and ends no earlier than
			' the month start; a row with no end date is never taken. Example for May 2024:
			' 2024/05/20–2025/05/19 is taken, 2024/06/01–2025/05/31 is not.
			If 対象.TryGetValue(adoObj.GetString("FK_利用者"), r) AndAlso 開始 <= 月末 AndAlso Not isNullDate(終了) AndAlso 月初 <= 終了 Then
				取る(r, adoObj)
				' n counts every row taken, including those a later row overwrites, so it can
				' exceed the number of clients.
				n += 1
			End If
			adoObj.MoveNext()
		Loop
		Return n
	End Function

End Class
