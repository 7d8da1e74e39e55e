' Builds one monthly billing line, with its add-on lines, for a periodic-visit nursing schedule
' entry from a care-insurance record. The constructor passes office data to the base class and
' fills the shared code strings once. It then checks the entry, looks up the service name and
' units, and registers the dates. Next it builds the aggregation and sort keys and appends an
' option line for each add-on that applies. The insurance record stays in a field, so the later
' weekly and monthly DB methods can write it back out.
Option Strict On
Option Explicit On
'#########################################################
Public Class c月間スケジュール13_訪問看護_定期巡回
	Inherits TelmeVik.c請求_基本

	''' <summary>
	''' 明細行用_コード体系のロード
	''' </summary>
	Public Shared Code特別地域加算２ As String
	''' <summary>
	''' These shared codes are process-wide and are filled by the constructor's reflection copy, so
	''' every instance reads the same values.
	''' </summary>
	Public Shared Code中山間地域事業所加算２ As String
	Public Shared Code中山間地域利用者加算２ As String

	Public Shared Code緊急時訪問看護加算１ As String
	Public Shared Code緊急時訪問看護加算２ As String
	Public Shared Code特別管理加算Ⅰ As String
	Public Shared Code特別管理加算Ⅱ As String
	Public Shared Codeターミナルケア加算 As String
	Public Shared Codeサービス提供体制強化加算２ As String

	Public Shared Code初回加算 As String
	Public Shared Code退院時共同指導加算 As String
	Public Shared Code介護連携強化加算 As String

	Public Shared Code特別地域加算２日割 As String
	Public Shared Code中山間地域事業所加算２日割 As String
	Public Shared Code中山間地域利用者加算２日割 As String

	''' <summary>
	''' 週間データ用_曜日
	''' </summary>
	''' <remarks></remarks>
	Public 週間データ用_曜日 As String = ""

	''' <summary>
	''' オプション行リスト
	''' </summary>
	''' <remarks></remarks>
	Public オプション行リスト As New List(Of c請求_基本)()

	''' <summary>
	''' 介護保険情報
	''' </summary>
	''' <remarks></remarks>
	Public 介護保険情報_13訪問看護_定期巡回 As TelmeVik.c介護保険_13訪問看護_定期巡回

	''' <summary>
	''' コンストラクタ
	''' </summary>
	''' <param name="isErrAssertなし"></param>
	''' <param name="i更新キー"></param>
	''' <param name="i公費リスト"></param>
	''' <param name="i介護保険情報">i介護保険情報 As c介護保険_13訪問看護_定期巡回</param>
	''' <remarks></remarks>
	Sub New(ByVal isErrAssertなし As Boolean, ByVal i更新キー As String,
		ByVal i公費リスト As List(Of c請求_公費情報), ByVal i介護保険情報 As TelmeVik.c介護保険_00基本)
		' The base line is fed from the cached office data. The address is the prefecture, city
		' and two other parts joined, and the discount and special-area values are looked up for
		' this record's service kind.
		MyBase.New(i更新キー, i介護保険情報.dbFK_サービス事業所, i介護保険情報._pCash事業所情報.事業所番号,
		i介護保険情報._pCash事業所情報.地域区分, i介護保険情報._pCash事業所情報.事業区分,
		i介護保険情報._pCash事業所情報.GetMeisyoByService(), i介護保険情報._pCash事業所情報.GetKobetuMeisyo(CType(i介護保険情報._pサービス種類, Integer)),
		i介護保険情報._pCash事業所情報.名称,
		i介護保険情報._pCash事業所情報.住所_郵便番号, i介護保険情報._pCash事業所情報.住所_都道府県 + i介護保険情報._pCash事業所情報.住所_市区町村 + i介護保険情報._pCash事業所情報.住所_その他 + i介護保険情報._pCash事業所情報.住所_その他2,
		i介護保険情報._pCash事業所情報.TEL, i介護保険情報._pCash事業所情報.FAX,
		i介護保険情報._pCash事業所情報.GetKobetuWaribiki(CType(i介護保険情報._pサービス種類, Integer)),
		i介護保険情報.dbM減算区分,
		i介護保険情報._pCash事業所情報.GetKobetuTokutiKasan(CType(i介護保険情報._pサービス種類, Integer)), False, False,
		i介護保険情報.dbサービス提供体制加算, False,
		i介護保険情報.db処遇改善加算,
		False, False, "", CType(i介護保険情報._pサービス種類, String))

		'コード体系のロード
		If ("" = Code特別地域加算２) Then
			' This copy runs only while Code特別地域加算２ is still empty; in VB, Nothing equals "". Each
			' public field of the other class whose name starts with "Code" copies its shared
			' value into the same-named field here. Fields with no namesake stay as they are.
			For Each f元 As System.Reflection.FieldInfo In GetType(c月間スケジュール13_訪問看護).GetFields()
				If ("Code" = Mid(f元.Name, 1, 4)) Then
					For Each f先 As System.Reflection.FieldInfo In Me.GetType().GetFields()
						If (f元.Name = f先.Name) Then
							f先.SetValue(Nothing, f元.GetValue(Nothing))
							Exit For
						End If
					Next
				End If
			Next
		End If

		介護保険情報_13訪問看護_定期巡回 = CType(i介護保険情報, c介護保険_13訪問看護_定期巡回)

		'■日割計算 で使用するため、最初に時間,種別を取得している
		Dim db As c介護保険_13訪問看護_定期巡回 = 介護保険情報_13訪問看護_定期巡回

		Me.サービス開始_日時 = db.dbサービス開始日時
		Me.サービス終了_日時 = db.dbサービス終了日時
		Dim time種別 As en.訪問看護_定期巡回用サービス種別 = db._t訪問看護_サービス種別

		'日割処理 有無
		If (0 < db.dbM日割_開始日付) Then
			Me.Is日割タイプ = True
			Me.日割_サービス開始日付 = db.dbM日割_開始日付
			Me.日割_サービス終了日付 = db.dbM日割_終了日付
			Me.日割_日数 = 0
			If (db._pIs日割タイプ) Then
				' The proration day count is inclusive: start day 10 and end day 20 give 11. It
				' stays 0 when the record is not a proration type.
				Me.日割_日数 = (db.dbM日割_終了日付 - db.dbM日割_開始日付) + 1
			End If
		End If
		' The monthly proration list is copied whether or not proration applies.
		Me.日割_月間リスト = db._p日割_月間スケジュールList

		' The default unit is a monthly limit. Special-instruction reduction changes it below.
		Me.算定単位 = en.スケジュール_算定単位.月1回限度
		Dim i要介護度数 As Integer = 0
		If (db._pM要介護度 <> "") Then
			' The last character of the care level is narrowed and converted, so "要介護３" gives 3.
			i要介護度数 = fc.ToInt(StrConv(Mid(db._pM要介護度, Len(db._pM要介護度)), VbStrConv.Narrow), False)
		End If

		'エラー計算
		'------------------------------------------------------------------------
		ErrMsg = ""
		Dim isエラー_要介護度 As Boolean		'要介護度が入っていない
		' A blank start date never raises this error. Otherwise any level other than 要介護１ to ５
		' does.
		isエラー_要介護度 = ((mAdo.isNullDate(db.dbサービス開始日時) = False) _
		 AndAlso (db._pM要介護度 <> "要介護１") _
		  And (db._pM要介護度 <> "要介護２") _
		   And (db._pM要介護度 <> "要介護３") _
			And (db._pM要介護度 <> "要介護４") _
			 And (db._pM要介護度 <> "要介護５"))


		' This error code is recorded in both modes, before the mode split below.
		If (isエラー_要介護度) Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_要介護度)

		Dim isエラー_事業所 As Boolean = ("" = db._pCash事業所情報.PK_サービス事業者)
		Dim isエラー_開始時間 As Boolean = (mAdo.isNullDate(db.dbサービス開始日時) = True)
		' The end is wrong when it is missing or not after the start, so a start and end both at
		' 10:00 fail.
		Dim isエラー_終了時間 As Boolean = (mAdo.isNullDate(db.dbサービス終了日時) = True _
		   OrElse db.dbサービス開始日時 >= db.dbサービス終了日時)
		' Only these six service types are accepted.
		Dim isエラー_サービス種別 As Boolean = (time種別 <> en.訪問看護_定期巡回用サービス種別.訪問 AndAlso
																		   time種別 <> en.訪問看護_定期巡回用サービス種別.訪問看護特別指示減算 AndAlso
																		   time種別 <> en.訪問看護_定期巡回用サービス種別._看護_看護師介護職員定期巡回型訪問介護看護 AndAlso
																		   time種別 <> en.訪問看護_定期巡回用サービス種別._看護_訪問看護サービスII AndAlso
																		   time種別 <> en.訪問看護_定期巡回用サービス種別._看護_定期巡回時間外対応サービス AndAlso
																		   time種別 <> en.訪問看護_定期巡回用サービス種別._看護_一体_訪問看護)

		Dim isエラーター_ミナルケア加算_死亡日 As Boolean = (False)
		' In assert mode the first failing check sets ErrMsg and leaves the constructor, so the
		' line is only partly built. Otherwise each failure is recorded as an error code and
		' building continues.
		If (isErrAssertなし = True) Then
			If (isエラー_要介護度) Then
				ErrMsg = "指定の日付は、要介護度が異なるため「" & c請求_基本.Getサービス種類名称(CType(db._pサービス種類, Integer), en.Getサービス種類名称_オプション.番号なし) & "」をスケジュールできません"
				Exit Sub
			ElseIf (isエラー_事業所) Then
				ErrMsg = "事業所を指定してください"
				Exit Sub
			ElseIf (isエラー_サービス種別) Then
				ErrMsg = "指定区分を選択し、利用サービスを選択してください"
				Exit Sub
			Else
				' Special-instruction reduction has no time range, so its start and end checks are
				' skipped.
				If (time種別 = en.訪問看護_定期巡回用サービス種別.訪問看護特別指示減算) Then
				Else

					If (isエラー_開始時間) Then
						ErrMsg = "開始時間を指定してください"
						Exit Sub
					ElseIf (isエラー_終了時間) Then
						ErrMsg = "終了時間を指定してください"
						Exit Sub
					ElseIf (isエラーター_ミナルケア加算_死亡日) Then
						ErrMsg = "特別管理加算のⅠかⅡを選択してください"
					End If
				End If
			End If
		Else
			If (isエラー_事業所) Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_事業所未指定)
			If (isエラー_開始時間) Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス開始_日時)
			If (isエラー_終了時間) Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス終了_日時)
			If (isエラー_サービス種別) Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_小規模多_サービス種別)
		End If

		'サービスコードの処理
		'------------------------------------------------------------------------
		Dim sKey_曜日を含まないKey As String
		Dim sName As String = ""
		Dim sErrMsg As String = ""
		Dim i単位数 As Integer = 0

		Call c介護保険_マスター情報取得.s_Get介護保険情報_コードと名称(介護保険情報_13訪問看護_定期巡回)
		If (isErrAssertなし = True And sErrMsg <> "") Then
			ErrMsg = sErrMsg
			Exit Sub
		End If

		' A missing code, name or unit count is recorded but does not stop construction.
		If ("" = db.dbMサービスコード) Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービスコード)
		Me.サービスコード = db.dbMサービスコード
		Me.サービス名称 = db.dbMサービス名称
		' The master lookup key is the service kind followed by the service code, and it is taken
		' at the start date.
		Call Ver4対応_サービスコード.GetKaigoMasterNameAndTanniSu(db.dbサービス開始日時, CType(db._pサービス種類, String) & Me.サービスコード, sName, i単位数)
		If ("" = sName) Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス名称取得不可)
		If (0 = i単位数) Then Set請求_基本_エラーコード(en.請求_基本_エラーコード.エラー_サービス単位数取得不可)

		Me.サービス単位数 = i単位数

		If (db._pCash事業所情報.GetKobetuWaribiki(CType(db._pサービス種類, Integer)) <> 0.0) Then
			' A non-zero office discount is appended to the summary with a percent sign, so 10
			' adds "10%".
			Me.摘要 = Me.摘要 & db._pCash事業所情報.GetKobetuWaribiki(CType(db._pサービス種類, Integer)) & "%"
		End If

		If (time種別 = en.訪問看護_定期巡回用サービス種別.訪問看護特別指示減算) Then
			Me.算定単位 = en.スケジュール_算定単位.一日につき
		End If

		Dim s公費リスト As List(Of c請求_公費情報) = c請求_基本.Adj公費リスト(CType(db._pサービス種類, Integer), i公費リスト)

		Dim d日割_開始日付 As Date = Nothing
		Dim d日割_終了日付 As Date = Nothing
		If (db._pIs日割タイプ = True) Then
			d日割_開始日付 = fc.d日付関係.西暦YMD_Date日指定(db.dbサービス開始日時, db.dbM日割_開始日付)
			d日割_終了日付 = fc.d日付関係.西暦YMD_Date日指定(db.dbサービス終了日時, db.dbM日割_終了日付)
		End If
		' The base line is registered over its full start-to-end range with a count of 1.
		c請求_基本.Add明細行_日付リスト(Me, db.dbサービス開始日時, db.dbサービス終了日時, Integer.MinValue, s公費リスト, False, 1, False, en.送迎加算_タイプ.なし, "")

		'基本部分
		'----------------------------
		sKey_曜日を含まないKey = ".1.1."
		' The reduction key uses ".2.7" rather than ".1.1.", so its totals are grouped apart from
		' normal visits.
		If (time種別 = en.訪問看護_定期巡回用サービス種別.訪問看護特別指示減算) Then sKey_曜日を含まないKey = ".2.7"

		Me.利用提供票用集計キー = db._pCash事業所情報.事業所番号 & sKey_曜日を含まないKey & CType(db._pサービス種類, String) & "." & Me.サービスコード & "." & fc.d日付関係.時間HM(サービス開始_日時, False) & "." & fc.d日付関係.時間HM(サービス終了_日時, False)
		sKey_曜日を含まないKey = "1."
		If (time種別 = en.訪問看護_定期巡回用サービス種別.訪問看護特別指示減算) Then sKey_曜日を含まないKey = "1.23:59."
		' Reduction lines carry "23:59" ahead of their times in the sort key. Other lines go
		' straight to their own start time.
		Me.画面表示用ソートキー = sKey_曜日を含まないKey & fc.d日付関係.時間HM(サービス開始_日時, False) & "." & fc.d日付関係.時間HM(サービス終了_日時, False) & "." & CType(db._intサービス種類, String) & "." & Mid(db.dbサービス種別, 1, 1) & "." & db.dbFK_サービス事業所


		'サービス提供体制強化加算_定期巡回２
		'★重複ありえない・・・等がプログラムでサポートがないため、重複していする
		'　但し、スケジュール時に、事業所が未設定の時は、オプションを登録できないようにしておく
		If (time種別 = en.訪問看護_定期巡回用サービス種別.訪問看護特別指示減算) Then
		Else
			' Option lines use ".1.2." so their aggregation keys never merge with the ".1.1." base
			' key.
			sKey_曜日を含まないKey = ".1.2."
			Dim s As String = ""

			' In terminal-care-only mode no add-on lines are built. The base line moves to the
			' date of death and shows that date in its summary.
			If (db._pIsターミナルケアのみ算定 = True) Then
				'死亡日前14日以内に2日以上訪問した場合で２日目以降に行なった場合
				Me.Isターミナルケア加算のみ算定 = db._pIsターミナルケアのみ算定
				Me.摘要 = fc.d日付関係.__西暦YYYYMMDD_内部用(db._p13看護系_ターミナルケア加算_月単位情報_死亡日)
				Me.サービス開始_日時 = db._p13看護系_ターミナルケア加算_月単位情報_死亡日
				Me.サービス終了_日時 = Me.サービス開始_日時
			Else

				'ターミナルケア加算
				If ("" <> db._p13看護系_ターミナルケア加算_月単位情報_FK_事業所) Then
					' Each monthly add-on is attached only to the line whose office matches the
					' office recorded on that add-on's monthly entry.
					If (FK_事業所 = db._p13看護系_ターミナルケア加算_月単位情報_FK_事業所) Then
						s = Codeターミナルケア加算
						Me.オプション行リスト.Add(New c請求_基本(Me, s, db._pCash事業所情報.事業所番号 & sKey_曜日を含まないKey & CType(db._pサービス種類, String) & "." & s,
													en.スケジュール_算定単位.一月につき))
						' Each option line reuses the base line's date range and public-fund list
						' with a count of 1.
						c請求_基本.Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, s公費リスト, True, 1, False, en.送迎加算_タイプ.なし, "")
					End If
				End If

				' Only the terminal-care line can already be in the list at this point, so Count >
				' 0 means it was added, and the date of death goes on it.
				If (mAdo.isNullDate(db._p13看護系_ターミナルケア加算_月単位情報_死亡日) = False) AndAlso Me.オプション行リスト.Count > 0 Then
					Me.オプション行リスト(Me.オプション行リスト.Count - 1).摘要 = fc.d日付関係.__西暦YYYYMMDD_内部用(db._p13看護系_ターミナルケア加算_月単位情報_死亡日)
				End If


				' The initial add-on is limited to once a month, unlike the per-month units of the
				' others.
				If (cVal.Isあり(db.db初回加算) = True) Then	'初回加算
					s = Code初回加算
					Me.オプション行リスト.Add(New c請求_基本(Me, s, db._pCash事業所情報.事業所番号 & sKey_曜日を含まないKey & CType(db._pサービス種類, String) & "." & s,
												en.スケジュール_算定単位.月1回限度))
					c請求_基本.Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, s公費リスト, True, 1, False, en.送迎加算_タイプ.なし, "")
				End If

				If (cVal.Isあり(db.db介護連携強化加算) = True) Then	'介護連携強化加算
					s = Code介護連携強化加算
					Me.オプション行リスト.Add(New c請求_基本(Me, s, db._pCash事業所情報.事業所番号 & sKey_曜日を含まないKey & CType(db._pサービス種類, String) & "." & s,
												en.スケジュール_算定単位.一月につき))
					Dim o明細行 As c請求_基本 = Me.オプション行リスト(Me.オプション行リスト.Count - 1)
					c請求_基本.Add明細行_日付リスト(o明細行, Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, s公費リスト, True, 1, False, en.送迎加算_タイプ.なし, "")
					'この摘要は自動なので、実装のなかで変更する必要が生じた時のみに摘要を変更する
					o明細行.摘要 = fc.d日付関係.__西暦YYYYMMDD_内部用(db.db出席日)
				End If

				If ("" <> db._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所) Then
					If (FK_事業所 = db._p13看護系_緊急時訪問看護加算_月単位情報_FK_事業所) Then
						s = Code緊急時訪問看護加算１
						' Type 2 is chosen when the office facility category for this service kind
						' converts to 2. Any other value keeps type 1.
						If (2 = fc.ToInt(db._pCash事業所情報.f_Get事象優先_事業所体制_施設区分(db._intサービス種類, 0), False)) Then
							s = Code緊急時訪問看護加算２ '２を選択
						End If
						Me.オプション行リスト.Add(New c請求_基本(Me, s, db._pCash事業所情報.事業所番号 & sKey_曜日を含まないKey & CType(db._pサービス種類, String) & "." & s,
												en.スケジュール_算定単位.一月につき))
						c請求_基本.Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, s公費リスト, True, 1, False, en.送迎加算_タイプ.なし, "")
					End If
				End If

				If ("" <> db._p13看護系_特別管理加算_月単位情報_FK_事業所) Then
					If (FK_事業所 = db._p13看護系_特別管理加算_月単位情報_FK_事業所) Then
						s = Code特別管理加算Ⅰ
						' Category 3 selects Ⅱ, and any other value, such as 1, keeps Ⅰ.
						If (3 = fc.ToInt(db._p13看護系_特別管理加算_区分, False)) Then s = Code特別管理加算Ⅱ
						Me.オプション行リスト.Add(New c請求_基本(Me, s, db._pCash事業所情報.事業所番号 & sKey_曜日を含まないKey & CType(db._pサービス種類, String) & "." & s,
												en.スケジュール_算定単位.一月につき))
						c請求_基本.Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, s公費リスト, True, 1, False, en.送迎加算_タイプ.なし, "")
					End If
				End If

				'----------------------------------------
				'退院時共同指導加算_月単位情報(13看護系)
				'----------------------------------------
				Dim i回数 As Integer = 0
				Dim s摘要 As String = ""	'日付リストに入っているため、指導日は必要ないが、
				'２後日Touch者の場合、摘要は、2回目以降にセット
				Dim isサービス項目である As Boolean = False
				' Each of the two guidance slots counts when both its service kind and its office
				' match this line. If both match, the count is 2 and the summary holds slot 2's
				' date, which overwrites slot 1's.
				If (intサービス種類 = db._p13看護系_退院時共同指導加算_月単位情報_サービス種類1) Then
					If ("" <> db._p13看護系_退院時共同指導加算_月単位情報_FK_事業所1) Then
						If (FK_事業所 = db._p13看護系_退院時共同指導加算_月単位情報_FK_事業所1) Then
							isサービス項目である = True
							i回数 = i回数 + 1
							s摘要 = fc.d日付関係.__西暦MMDD_内部用(db._p13看護系_退院時共同指導加算_月単位情報_指導日1)
						End If
					End If
				End If

				If (intサービス種類 = db._p13看護系_退院時共同指導加算_月単位情報_サービス種類2) Then
					If ("" <> db._p13看護系_退院時共同指導加算_月単位情報_FK_事業所2) Then
						If (FK_事業所 = db._p13看護系_退院時共同指導加算_月単位情報_FK_事業所2) Then
							isサービス項目である = True
							i回数 = i回数 + 1
							s摘要 = fc.d日付関係.__西暦MMDD_内部用(db._p13看護系_退院時共同指導加算_月単位情報_指導日2)
						End If
					End If
				End If

				If (isサービス項目である) Then
					Dim s算定単位 As en.スケジュール_算定単位 = en.スケジュール_算定単位.一月につき
					' An ini setting allows up to two per month. Without it, one per month
					' applies.
					If (PropIni.Is訪問看護_退院時共同指導加算2回 = True) Then
						s算定単位 = en.スケジュール_算定単位.月2回限度
					End If
					s = Code退院時共同指導加算
					Me.オプション行リスト.Add(New c請求_基本(Me, s, db._pCash事業所情報.事業所番号 & sKey_曜日を含まないKey & CType(db._pサービス種類, String) & "." & s,
												   s算定単位))

					Me.オプション行リスト(Me.オプション行リスト.Count - 1).月単位の算定時の回数 = i回数
					' The slot count is passed as the quantity, so two matching slots register two
					' units.
					c請求_基本.Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, s公費リスト, True, i回数, False, en.送迎加算_タイプ.なし, "")
					'この摘要は自動なので、実装のなかで変更する必要が生じた時のみに摘要を変更する
					Me.オプション行リスト(Me.オプション行リスト.Count - 1).摘要 = s摘要
				End If


				If (cVal.Isあり(db.dbサービス提供体制加算) = True) Then
					s = Codeサービス提供体制強化加算２
					Me.オプション行リスト.Add(New c請求_基本(Me, s, db._pCash事業所情報.事業所番号 & sKey_曜日を含まないKey & CType(db._pサービス種類, String) & "." & s,
													en.スケジュール_算定単位.一月につき))
					c請求_基本.Add明細行_日付リスト(Me.オプション行リスト(Me.オプション行リスト.Count - 1), Me.サービス開始_日時, Me.サービス終了_日時, Integer.MinValue, s公費リスト, True, 1, False, en.送迎加算_タイプ.なし, "")
				End If
			End If
		End If

		対象_XX_中山間地域事業所 = db.db中山間事業所加算
		対象_XX_中山間地域利用者 = db.db中山間利用者加算
		' Only the local alias is cleared. The field still holds the record for the DB methods.
		db = Nothing
	End Sub

	''' <summary>
	''' オプション行を取得する
	''' </summary>
	''' <param name="i行番号">行№ 0Base (オプションは、0-0,0-１,0-2・・・このようになっている)</param>
	''' <returns>存在しない時は、Nothing が返る。</returns>
	''' <remarks></remarks>
	Public Overrides Function Getオプション行リスト(ByVal i行番号 As Integer) As c請求_基本
		' The index is zero-based, and anything outside the list, including negatives, returns
		' Nothing.
		If (0 <= i行番号 AndAlso i行番号 < Me.オプション行リスト.Count) Then
			Return Me.オプション行リスト(i行番号)
		End If
		Return Nothing
	End Function

	''' <summary>
	''' スケジュールをもとに等持週間DBデータを新規作成して返す
	''' </summary>
	''' <remarks></remarks>
	Public Overrides Function スケジュールから週間DBデータ設定() As c週間DB_データ
		Dim r As New c週間DB_データ()
		' The assert only checks that the constructor stored the record. The record then fills a
		' new weekly data object.
		Call fc._Assert(介護保険情報_13訪問看護_定期巡回 IsNot Nothing, "<訪問看護<定期巡回>.週間DB設定()>介護保険情報が Nothing")
		介護保険情報_13訪問看護_定期巡回.s_Set介護保険情報To週間スケジュール等(r)
		Return r
	End Function
	Public Overrides Function スケジュールから月間DBデータ設定(ByVal i日付 As Integer) As c月間DB_データ
		Dim r As New c月間DB_データ()
		' Same as the weekly version, but the record fills a new monthly data object.
		Call fc._Assert(介護保険情報_13訪問看護_定期巡回 IsNot Nothing, "<訪問看護<定期巡回>.月間DB設定()>介護保険情報が Nothing")
		介護保険情報_13訪問看護_定期巡回.s_Set介護保険情報To月間スケジュール等(r)
		Return r
	End Function
End Class
