' Handles a click on a weekly-schedule cell for the selected user and ends in one of two ways: a
' cancel, or a service-type balloon. It first checks the insurance certificate and the
' billing-month rules, and rewrites the clicked service-type code when the 小規模多機能 or 複合型 edition
' is licensed. It then copies the matching stored weekly plan record, or starts a blank one, into
' a working record and fills defaults and add-on values from the company's own office. From that
' record it builds the monthly schedule object for the service code and passes it, inside a weekly
' balloon, to Run.Showサービス種類吹き出し. Every rejection sets Run.サービス種類吹き出し_戻り値 to Cancel and picks an
' after-cancel action. It then calls サービス種類吹き出し_Closed with a blank c請求_基本, with m吹き出し表示用データ
' holding the click object only for the length of that call.
Option Strict Off
Option Explicit On

Partial Public Class c予定管理_スケジュール画面
	Inherits c画面_基本

	'************************************************************************************************
	'機能          : 週単位の各サービス種類の吹き出しを表示させる
	'
	'返り値        : なし
	'
	'機能説明      : 利用者のキーを基に、介護保険情報, 週間情報, 月間情報を取得し、対象サービスの吹き出しを表示する
	'************************************************************************************************
	Private Sub Show吹き出し_週間スケジュール(ByVal sender As Object, ByVal clickObj As c表示用スケジュール_共通) '予定も実績も同じ

		' Stored on Run so that the 73, 75 and 77 branches further down overwrite the small-multi
		' service kind only for a balloon opened from a service-type button, and keep the saved
		' kind otherwise.
		Run.吹き出し表示直前の_スケジュールは新規吹き出し = clickObj.Isサービス種類ボタンのクリックによる新規作成

		Dim blnサービス種類吹き出し表示 As Boolean

		'----------------------------------------------------
		'訪看――>自費訪看
		'----------------------------------------------------
		Dim is自費訪問看護燃料 As Boolean = False

		' Set only for codes 13 and 63 and otherwise left as Nothing. It is passed on to
		' Show吹き出し_週間スケジュールExtractedFor医療 together with the self-pay flag computed below.
		Dim objサービス事業別訪問看護 As cCashJigyosyo = Nothing

		' The self-pay nursing flag goes True only when four things hold: the company office
		' registered under code 13 exists, it has a non-empty PK, it has a non-empty 特別地域 detail,
		' and the medical billing data reports a medical certificate within the month. The lookup
		' uses key 13 even when the click is for 63.
		If 13 = fc.ToInt(clickObj.対象_サービス種類, False) _
			OrElse 63 = fc.ToInt(clickObj.対象_サービス種類, False) _
			Then

			If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(13) Then

				objサービス事業別訪問看護 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(13))

				If "" <> objサービス事業別訪問看護.PK_サービス事業者 Then
					If "" <> objサービス事業別訪問看護.詳細_訪問看護_医療_特別地域 Then
						If m請求計算情報_医療.Is医療保険証が存在_一ヶ月間 Then
							is自費訪問看護燃料 = True
						End If
					End If
				End If
			End If
		End If

		' Starts True and is cleared at three points: when no previous service type is found, and
		' when a 13 or 63 balloon is the medical-insurance variant. In this method it is only read
		' where it is handed to Show吹き出し_週間スケジュールExtractedFor医療.
		blnサービス種類吹き出し表示 = True


		' The month chosen in the target-month combo. It supplies the day scan below and the
		' monthly add-on values that cases 13, 14, 16, 61, 63, 64, 73, 75 and 76 read.
		Dim objCmb月間 As c請求_月単位情報 = c請求_月単位情報.Find(mCmb対象年月リスト, Me.propSelected_Cmb対象年月.内部キー)

		Dim i吹き出しで選択したサービス種類の要介護度 As Integer
		Dim str吹き出し直前のサービス種類 As String = ""

		'吹き出し起動時の曜日(１～３１)
		Dim int吹き出し起動時の曜日 As Integer = 1
		Dim i吹き出し直前のサービス種類の要介護度 As Integer

		' Finds the first day of that month whose weekday string equals the clicked weekday.
		' Example: if the 1st is a Wednesday and Monday was clicked, days 1 to 5 fail and the
		' result is 6. Days 1 to 7 cover each weekday once, so a match normally comes early. With
		' no match the value stays 1.
		For i_between_date As Integer = 1 To 31
			If fc.d日付関係.曜日_String(fc.d日付関係.西暦YM_Int2Date日指定(objCmb月間.XX_対象年月, i_between_date)) = clickObj.対象_曜日 Then
				int吹き出し起動時の曜日 = i_between_date
				Exit For
			End If
		Next

		' Reset before the call below. Of its outputs, only str吹き出し直前のサービス種類 is read again: an
		' empty value there means no usable certificate for this weekday, and several monthly
		' objects below receive it.
		i吹き出し直前のサービス種類の要介護度 = 0
		i吹き出しで選択したサービス種類の要介護度 = 0

		set吹き出し直前のサービス種類と要介護度決定(int吹き出し起動時の曜日, clickObj, str吹き出し直前のサービス種類, i吹き出し直前のサービス種類の要介護度, i吹き出しで選択したサービス種類の要介護度)

		'----------------------------------------------------
		'保険証情報の確認
		'-----------------------------------------------------

		If "" = str吹き出し直前のサービス種類 Then

			' The certificate check is skipped in two cases. The first is code 99. The second is
			' when the self-pay nursing flag is set and the balloon is not the care-insurance
			' variant. In either case processing goes on with the balloon flag cleared, instead of
			' cancelling.
			If is自費訪問看護燃料 = False OrElse clickObj._p吹き出し_訪問看護_サービス別 = c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別.介護保険用 Then
				If 99 <> fc.ToInt(clickObj.対象_サービス種類, False) Then

					Dim kuri1 As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
					Dim objHokensyoInf As cCashHokensyo = kuri1.GetHokensyoInf(objCmb月間.XX_対象年月_Date, False, "")

					' With an insured number present but a null designation date, the message
					' shows the latest start date on record, trying field 3, then 2, then 1. Any
					' other state shows message 7306 with the user's name.
					If "" <> objHokensyoInf.HihoNo AndAlso mAdo.isNullDate(objHokensyoInf.SiteiJigyosyoNo43_KaisiBi) Then '事業所指定日
						Dim dt開始日 As Date
						dt開始日 = objHokensyoInf.JigyosyoNo43_KaisiBi_3
						If mAdo.isNullDate(dt開始日) Then
							dt開始日 = objHokensyoInf.JigyosyoNo43_KaisiBi_2
							If mAdo.isNullDate(dt開始日) Then
								dt開始日 = objHokensyoInf.JigyosyoNo43_KaisiBi_1
							End If
						End If
						MsgBox("被保険者証の届出年月日が当月ではありません。" & vbCr & "届出年月日：" & fc.d日付関係.和暦YMD(dt開始日, False))
					Else
						PropMsg.Show("7306", MsgBoxStyle.OkOnly, m請求計算情報.氏名)
					End If

					' The after-cancel action depends on whether the item had a prior weekday.
					' With one, nothing further happens; with an empty 更新直前_曜日, the item was only
					' just placed, so it is deleted.
					Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.Cancel
					Me.m吹き出しキャンセル後の処理 = en.定義_吹き出しキャンセル後の処理.何もしない
					If "" = clickObj.更新直前_曜日 Then
						Me.m吹き出しキャンセル後の処理 = en.定義_吹き出しキャンセル後の処理.削除する
					End If

					' A blank billing object carrying only the service type reports the cancel.
					' m吹き出し表示用データ is pointed at the click for the close handler and cleared
					' afterwards, and the same pattern repeats at every cancel below.
					Dim objCancel As New c請求_基本("", "", "", "", "", "", "", "", "", "", "", "", 0, "", False, False, False, "", False, "", False, False, "", clickObj.対象_サービス種類)

					Me.m吹き出し表示用データ = clickObj
					Me.サービス種類吹き出し_Closed(objCancel)
					Me.m吹き出し表示用データ = Nothing

					Exit Sub

				End If
			End If

			blnサービス種類吹き出し表示 = False
		End If

		'----------------------------------------------------
		'小規模多機能 選択時に再選択
		'----------------------------------------------------
		If fc.Is小規模多機能版_認証済み Then
			' Runs only when an edition kind has been chosen. It rewrites codes 11, 15 and 21 to
			' "73.小規模多機能" and codes 61, 65 and 24 to "75.予防小規模多機能". The new string is what every
			' later numeric test sees.
			If en.小規模多機能サービス種別.未定義 <> Me.m小規模多機能サービス種別 Then

				If 11 = fc.ToInt(clickObj.対象_サービス種類, False) OrElse 61 = fc.ToInt(clickObj.対象_サービス種類, False) Then
					If 11 = fc.ToInt(clickObj.対象_サービス種類, False) Then
						clickObj.対象_サービス種類 = "73.小規模多機能"
					Else
						clickObj.対象_サービス種類 = "75.予防小規模多機能"
					End If
				ElseIf 15 = fc.ToInt(clickObj.対象_サービス種類, False) OrElse 65 = fc.ToInt(clickObj.対象_サービス種類, False) Then
					If 15 = fc.ToInt(clickObj.対象_サービス種類, False) Then
						clickObj.対象_サービス種類 = "73.小規模多機能"
					Else
						clickObj.対象_サービス種類 = "75.予防小規模多機能"
					End If
				ElseIf 21 = fc.ToInt(clickObj.対象_サービス種類, False) OrElse 24 = fc.ToInt(clickObj.対象_サービス種類, False) Then
					If 21 = fc.ToInt(clickObj.対象_サービス種類, False) Then
						clickObj.対象_サービス種類 = "73.小規模多機能"
					Else
						clickObj.対象_サービス種類 = "75.予防小規模多機能"
					End If
				End If
			End If
		End If

		' Maps 11, 61, 15, 65, 21, 24, 13 and 63 to the numbered name of code 77. It also maps 73
		' and 75, so a code that the block above has just turned into 73 or 75 ends up as 77 when
		' both editions are licensed.
		If fc.Is複合型サービス版_認証済み Then
			If 11 = fc.ToInt(clickObj.対象_サービス種類, False) OrElse 61 = fc.ToInt(clickObj.対象_サービス種類, False) _
				OrElse 15 = fc.ToInt(clickObj.対象_サービス種類, False) OrElse 65 = fc.ToInt(clickObj.対象_サービス種類, False) _
				OrElse 21 = fc.ToInt(clickObj.対象_サービス種類, False) OrElse 24 = fc.ToInt(clickObj.対象_サービス種類, False) _
				OrElse 13 = fc.ToInt(clickObj.対象_サービス種類, False) OrElse 63 = fc.ToInt(clickObj.対象_サービス種類, False) Then
				clickObj.対象_サービス種類 = c請求_基本.Getサービス種類名称(77, en.Getサービス種類名称_オプション.番号つき)
			Else
				If 73 = fc.ToInt(clickObj.対象_サービス種類, False) OrElse 75 = fc.ToInt(clickObj.対象_サービス種類, False) Then
					clickObj.対象_サービス種類 = c請求_基本.Getサービス種類名称(77, en.Getサービス種類名称_オプション.番号つき)
				End If
			End If

		End If


		'----------------------------------------------------
		'自費介護を選択時は、すぐに起動する
		'----------------------------------------------------
		If clickObj.Is保険外 Then

		Else
			' Out-of-insurance items skip this block entirely. For the rest, the value is False
			' only for self-pay nursing shown in a non-care-insurance variant, which skips the
			' mid-month check below.
			Dim bln保険証情報が選択されているときのみ保険外を起動できる As Boolean


			If is自費訪問看護燃料 AndAlso clickObj._p吹き出し_訪問看護_サービス別 <> c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別.介護保険用 Then
				bln保険証情報が選択されているときのみ保険外を起動できる = False
			Else
				bln保険証情報が選択されているときのみ保険外を起動できる = True
			End If

			If bln保険証情報が選択されているときのみ保険外を起動できる Then
				'----------------------------------------------------
				'月途中で居宅と予防が変更されている場合、エラー
				'----------------------------------------------------
				If m請求計算情報.保険証情報.Is月途中_居宅_予防 OrElse m請求計算情報.保険証情報.Is月途中_予防_居宅 Then
					If bln保険証情報が選択されているときのみ保険外を起動できる Then
						Dim s請求区分_変更前 As String = "介護給付"
						Dim sv_請求区分_変更後 As String = "予防給付"

						If m請求計算情報.保険証情報.Is月途中_予防_居宅 Then
							s請求区分_変更前 = "予防給付"
							sv_請求区分_変更後 = "介護給付"
						End If

						PropMsg.Show("7307", MsgBoxStyle.OkOnly, s請求区分_変更前 & " → " & sv_請求区分_変更後)

						Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.Cancel
						Me.m吹き出しキャンセル後の処理 = en.定義_吹き出しキャンセル後の処理.削除する

						Dim objCancel As New c請求_基本("", "", "", "", "", "", "", "", "", "", "", "", 0, "", False, False, False, "", False, "", False, False, "", clickObj.対象_サービス種類)

						Me.m吹き出し表示用データ = clickObj
						Me.サービス種類吹き出し_Closed(objCancel)
						Me.m吹き出し表示用データ = Nothing

						Exit Sub

					Else
						blnサービス種類吹き出し表示 = False
					End If
				End If

			End If
		End If


		'-----------------------------------
		'介護予防の利用者はスケジュールできないサービス
		'-----------------------------------
		If 71 = fc.ToInt(clickObj.対象_サービス種類, False) _
			OrElse 76 = fc.ToInt(clickObj.対象_サービス種類, False) _
			OrElse 77 = fc.ToInt(clickObj.対象_サービス種類, False) _
			Then

			' Codes 71, 76 and 77 cannot be scheduled for a 予防 certificate unless the month
			' switches from 居宅 to 予防. The test uses the code after remapping, so under the 複合型
			' licence a clicked 11 reaches this check as 77.
			If m請求計算情報.保険証情報.Is予防 AndAlso (m請求計算情報.保険証情報.Is月途中_居宅_予防 = False) Then

				Dim sv_予防のサービス名 As String = c請求_基本.Getサービス種類名称(fc.ToInt(clickObj.対象_サービス種類, False), en.Getサービス種類名称_オプション.番号つき)

				MsgBox("介護予防の利用者は、" & sv_予防のサービス名 & "をスケジュールできません。")

				Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.Cancel
				Me.m吹き出しキャンセル後の処理 = en.定義_吹き出しキャンセル後の処理.削除する

				Dim objCancel As New c請求_基本("", "", "", "", "", "", "", "", "", "", "", "", 0, "", False, False, False, "", False, "", False, False, "", clickObj.対象_サービス種類)

				Me.m吹き出し表示用データ = clickObj
				Me.サービス種類吹き出し_Closed(objCancel)
				Me.m吹き出し表示用データ = Nothing

				Exit Sub

			End If
		End If

		' Unlike the cancel paths, the balloon path leaves m吹き出し表示用データ pointing at the click when
		' the method returns.
		With クライアントForm
		Me.m吹き出し表示用データ = clickObj
		With clickObj

		Dim is新規 As Boolean = False

		Dim objTmp週間_予定さらに詳細 As c週間DB_データ = Nothing

		'----------------------------------------------------
		'■週間(DB)情報
		'-----------------------------------------------------
		Dim objTmp週間 As c週間DB_データ

		' Looks up the stored plan record by 更新キー and stamps the billing month onto that stored
		' record itself. With no hit, objTmp週間_予定さらに詳細 stays Nothing, and every "new record"
		' default below keys off that.
		For Each objTmp As c週間DB_データ In m請求計算情報.DB週間プラン_リスト
			If objTmp.更新キー = clickObj.更新キー Then
				objTmp._対象年月 = fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初)
				objTmp週間_予定さらに詳細 = objTmp
				Exit For
			End If
		Next

		' The working record starts blank with the billing month, is cloned from the stored record
		' when one was found, and is then given the click's 更新キー.
		objTmp週間 = New c週間DB_データ
		objTmp週間._対象年月 = fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初)
		If Not objTmp週間_予定さらに詳細 Is Nothing Then
			objTmp週間.Clone(objTmp週間_予定さらに詳細)
		End If

		is新規 = objTmp週間_予定さらに詳細 Is Nothing

		objTmp週間.更新キー = clickObj.更新キー

		'------------------------------------------------------------------------------------------------------------------
		'吹き出しの起動の度に、クリックしたサービス種類を選択したものとする
		'------------------------------------------------------------------------------------------------------------------
		With objTmp週間
			' Taking the type and code name from the click each time lets a remapped code above
			' replace the type held in a stored record.
			.対象_サービス種類 = clickObj.対象_サービス種類
			.対象_サービスコード名称 = clickObj.サービスコード名称

			Dim int事業所別加算種類_事業所マスタ用 As Integer

			Dim objサービス事業所 As cCashJigyosyo = Nothing
			' This numeric code drives every branch from here on, including the office lookups and
			' all the Select Case blocks.
			int事業所別加算種類_事業所マスタ用 = fc.ToInt(.対象_サービス種類, False)

			'-----------------------------------------
			'事業所がセットされていない時、自社事業所をセット
			'-----------------------------------------
			If (fc.Is居宅支援モード = False AndAlso ("" = .FK_サービス事業所)) _
				OrElse (fc.Is小規模多機能版_認証済み AndAlso (73 = int事業所別加算種類_事業所マスタ用 OrElse 75 = int事業所別加算種類_事業所マスタ用 OrElse 77 = int事業所別加算種類_事業所マスタ用)) Then

				' The own office for the code is forced in two situations: outside 居宅支援 mode when
				' no office is set, and for 73, 75 or 77 under the small-multi licence even if an
				' office is set. When the company has no office for the code, the click is
				' cancelled and the item deleted.
				.FK_サービス事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(int事業所別加算種類_事業所マスタ用)

				If "" = .FK_サービス事業所 Then
					MsgBox("自社で、" & "「" & c請求_基本.Getサービス種類名称(int事業所別加算種類_事業所マスタ用, en.Getサービス種類名称_オプション.番号つき) & "」のサービス提供を行っていないのでスケジュールできません。")

					Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.Cancel
					Me.m吹き出しキャンセル後の処理 = en.定義_吹き出しキャンセル後の処理.削除する

					Dim objCancel As New c請求_基本("", "", "", "", "", "", "", "", "", "", "", "", 0, "", False, False, False, "", False, "", False, False, "", clickObj.対象_サービス種類)

					Me.m吹き出し表示用データ = clickObj
					Me.サービス種類吹き出し_Closed(objCancel)
					Me.m吹き出し表示用データ = Nothing

					Exit Sub
				End If

				' Fixed times of 9:00 to 17:00 are the fallback for the day-service codes handled
				' just below.
				objサービス事業所 = mCashManager.Get_サービス事業所情報_PK_Key(.FK_サービス事業所)

				Dim strNew開始時刻 As String = "9:00"
				Dim strNew終了時刻 As String = "17:00"

				'-----------------------
				'開始、終了時刻をその事業所の時刻にする
				'-----------------------
				If 15 = int事業所別加算種類_事業所マスタ用 Then
					' For codes 15, 16, 65, 66, 72 and 74, each of the office's start and end
					' times replaces the default on its own, and only when it is not null.
					' Example: start 8:30 with a null end gives 8:30 to 17:00.
					If Not mAdo.isNullDate(objサービス事業所.詳細_通所介護_開始時間) Then
						strNew開始時刻 = fc.d日付関係.時間HM(objサービス事業所.詳細_通所介護_開始時間, False)
					End If
					If Not mAdo.isNullDate(objサービス事業所.詳細_通所介護_終了時間) Then
						strNew終了時刻 = fc.d日付関係.時間HM(objサービス事業所.詳細_通所介護_終了時間, False)
					End If

				ElseIf 16 = int事業所別加算種類_事業所マスタ用 Then
					If Not mAdo.isNullDate(objサービス事業所.詳細_通所リハ_開始時間) Then
						strNew開始時刻 = fc.d日付関係.時間HM(objサービス事業所.詳細_通所リハ_開始時間, False)
					End If
					If Not mAdo.isNullDate(objサービス事業所.詳細_通所リハ_終了時間) Then
						strNew終了時刻 = fc.d日付関係.時間HM(objサービス事業所.詳細_通所リハ_終了時間, False)
					End If

				ElseIf 65 = int事業所別加算種類_事業所マスタ用 Then
					If Not mAdo.isNullDate(objサービス事業所.詳細_介護予防通所介護_開始時間) Then
						strNew開始時刻 = fc.d日付関係.時間HM(objサービス事業所.詳細_介護予防通所介護_開始時間, False)
					End If
					If Not mAdo.isNullDate(objサービス事業所.詳細_介護予防通所介護_終了時間) Then
						strNew終了時刻 = fc.d日付関係.時間HM(objサービス事業所.詳細_介護予防通所介護_終了時間, False)
					End If

				ElseIf 66 = int事業所別加算種類_事業所マスタ用 Then
					If Not mAdo.isNullDate(objサービス事業所.詳細_介護予防通所リハ_開始時間) Then
						strNew開始時刻 = fc.d日付関係.時間HM(objサービス事業所.詳細_介護予防通所リハ_開始時間, False)
					End If
					If Not mAdo.isNullDate(objサービス事業所.詳細_介護予防通所リハ_終了時間) Then
						strNew終了時刻 = fc.d日付関係.時間HM(objサービス事業所.詳細_介護予防通所リハ_終了時間, False)
					End If

				ElseIf 72 = int事業所別加算種類_事業所マスタ用 Then
					If Not mAdo.isNullDate(objサービス事業所.詳細_地域密着通所介護_開始時間) Then
						strNew開始時刻 = fc.d日付関係.時間HM(objサービス事業所.詳細_地域密着通所介護_開始時間, False)
					End If
					If Not mAdo.isNullDate(objサービス事業所.詳細_地域密着通所介護_終了時間) Then
						strNew終了時刻 = fc.d日付関係.時間HM(objサービス事業所.詳細_地域密着通所介護_終了時間, False)
					End If

				ElseIf 74 = int事業所別加算種類_事業所マスタ用 Then
					If Not mAdo.isNullDate(objサービス事業所.詳細_介護予防地域密着通所介護_開始時間) Then
						strNew開始時刻 = fc.d日付関係.時間HM(objサービス事業所.詳細_介護予防地域密着通所介護_開始時間, False)
					End If
					If Not mAdo.isNullDate(objサービス事業所.詳細_介護予防地域密着通所介護_終了時間) Then
						strNew終了時刻 = fc.d日付関係.時間HM(objサービス事業所.詳細_介護予防地域密着通所介護_終了時間, False)
					End If

				End If

				If 15 = int事業所別加算種類_事業所マスタ用 OrElse 16 = int事業所別加算種類_事業所マスタ用 _
				OrElse 65 = int事業所別加算種類_事業所マスタ用 OrElse 66 = int事業所別加算種類_事業所マスタ用 _
				OrElse 72 = int事業所別加算種類_事業所マスタ用 OrElse 74 = int事業所別加算種類_事業所マスタ用 Then
					' For those day-service codes, the click's times are replaced whether or not
					' it already had a start. The date is fixed at 2099-01-01, so only the time of
					' day carries meaning.
					If mAdo.isNullDate(clickObj.サービス開始日時) Then

						clickObj.サービス開始日時 = CDate("2099-01-01 " & strNew開始時刻)
						clickObj.サービス終了日時 = CDate("2099-01-01 " & strNew終了時刻)

					Else
						clickObj.サービス開始日時 = CDate("2099-01-01 " & strNew開始時刻)
						clickObj.サービス終了日時 = CDate("2099-01-01 " & strNew終了時刻)

					End If

				End If

				' The municipal add-on is read from the office settings for the billing month only
				' while it is still 0, so a saved value is kept.
				If 71 = int事業所別加算種類_事業所マスタ用 Then
					If 0 = .対象_71_夜間訪問_市町村独自加算 Then
						.対象_71_夜間訪問_市町村独自加算 = fc.ToInt(objサービス事業所.f_Get事象優先_事業所体制_地域密着_市町村独自加算(int事業所別加算種類_事業所マスタ用, fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初)), False)
					End If
				End If

				' Uses the same keep-if-set rule for the 7X municipal add-on of codes 73, 76 and
				' 77.
				If 73 = int事業所別加算種類_事業所マスタ用 _
					OrElse 76 = int事業所別加算種類_事業所マスタ用 _
					OrElse 77 = int事業所別加算種類_事業所マスタ用 _
					Then

					If 0 = .対象_7X_小規模多機能_市町村独自加算 Then
						'新規の時に取得するものとする
						.対象_7X_小規模多機能_市町村独自加算 = _
						fc.ToInt(objサービス事業所.f_Get事象優先_事業所体制_地域密着_市町村独自加算(int事業所別加算種類_事業所マスタ用, fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初)), False)
					End If
				End If

			Else
				' When no own office is forced, the office is looked up from the record's existing
				' key. In 居宅支援 mode that key may be empty.
				objサービス事業所 = mCashManager.Get_サービス事業所情報_PK_Key(.FK_サービス事業所)
			End If


			' Compares the record's stored times with the click's times, which may have been
			' replaced just above. For 通院乗降 only the start is compared. Example: stored 10:00 to
			' 11:00 and clicked 10:00 to 11:30 gives True. Only case 11 reads the result.
			Dim isスケジュールされた時刻は事業所から希望された時刻 As Boolean = False

			If Not mAdo.isNullDate(.サービス開始日時) Then

				If .Is通院乗降 Then
					If .サービス開始日時 <> clickObj.サービス開始日時 Then
						isスケジュールされた時刻は事業所から希望された時刻 = True
					End If
				Else
					If .サービス開始日時 <> clickObj.サービス開始日時 _
					OrElse .サービス終了日時 <> clickObj.サービス終了日時 Then

						isスケジュールされた時刻は事業所から希望された時刻 = True

					End If
				End If
			End If


			' The click's times and weekday are copied in only after the comparison above, because
			' copying first would make the comparison always equal.
			.サービス開始日時 = clickObj.サービス開始日時
			.サービス終了日時 = clickObj.サービス終了日時
			.対象_曜日 = clickObj.対象_曜日

			' The four lists are built once per click for this code and handed to whichever
			' balloon constructor below takes them.
			Dim list中山間地域事業所リスト As List(Of String) = make週間_中山間地域事業所リスト(int事業所別加算種類_事業所マスタ用)
			Dim list中山間地域利用者リスト As List(Of String) = make週間_中山間地域利用者リスト(int事業所別加算種類_事業所マスタ用)
			Dim listスケジュールされているサービス事業所 As List(Of String) = make週間_スケジュール事業所リスト(int事業所別加算種類_事業所マスタ用)
			Dim list月間対象_事業所 As List(Of String) = make月間スケジュール事業所リスト(int事業所別加算種類_事業所マスタ用)

			Dim s対象_件数_欠陥_減額状況_FK_事業所 As String = ""
			Dim s対象_加算_欠陥時介護 As String = ""

			Dim s対象_サービス提供体制強化加算 As String = ""
			Dim s対象_中山間加算 As String = ""
			Dim is中山間加算 As Boolean = False
			Dim is中山間利用者加算 As Boolean = False


			'-------------------------------------------------------------------------------------------
			'まだ値が取得されていない時に取得する
			'-------------------------------------------------------------------------------------------
			If "" = .対象_XX_介護職員処遇改善加算 AndAlso "" <> .FK_サービス事業所 AndAlso .FK_サービス事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(.Intサービス種類) Then
				' Fetched from the office for the billing month only when empty and when the
				' record's office is the company's own office for .Intサービス種類. Otherwise the stored
				' value is kept.
				.対象_XX_介護職員処遇改善加算 = objサービス事業所.f_Get事象優先_事業所体制_介護職員処遇改善加算(int事業所別加算種類_事業所マスタ用, fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初))
			End If


			Select Case int事業所別加算種類_事業所マスタ用
				Case 11, 61, _
					12, _
					62, _
					13, _
					63, _
					76
					'----------------------------------------------------------------
					'中山間地域等における小規模事業所加算
					'----------------------------------------------------------------
					is中山間加算 = .Is中山間地域事業所

					' The stored flag is kept unless the field is empty and the office is the
					' company's own. In that case the recorded value decides: 2 means True, and 0
					' falls back to the office setting compared with 2. Example: a recorded "1"
					' gives False with no fallback.
					If ("" = .対象_XX_中山間地域事業所加算 AndAlso ("" <> .FK_サービス事業所)) _
							AndAlso (.FK_サービス事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(int事業所別加算種類_事業所マスタ用)) Then
						s対象_中山間加算 = mCashManager.GetJissekiJisyo_Inf_中山間事業所(int事業所別加算種類_事業所マスタ用, False, m請求計算情報.請求年月_月初)

						is中山間加算 = fc.ToInt(s対象_中山間加算, False) = 2

						If fc.ToInt(s対象_中山間加算, False) = 0 Then
							is中山間加算 = fc.ToInt(objサービス事業所.f_Get事象優先_事業所体制_中山間小規模事業所加算(int事業所別加算種類_事業所マスタ用, fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初)), False) = 2 '小規模事業所
						End If
					End If

			End Select

			Select Case int事業所別加算種類_事業所マスタ用
				Case 11, 61, _
					12, 62, _
					13, 63, _
					14, 64, _
					15, 65, _
					16, 66, _
					76

					'中山間地域等に居住する者へのサービス提供加算
					is中山間利用者加算 = .Is中山間地域利用者

					' Only switched on, never off. It needs all of the following: the stored flag
					' is False, the office is the company's own, the user list is empty, the user
					' lives in a 中山間 area, and the office's service area does not contain the
					' user's address.
					If "" <> .FK_サービス事業所 AndAlso .FK_サービス事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(int事業所別加算種類_事業所マスタ用) Then
						If is中山間利用者加算 = False Then
							If list中山間地域利用者リスト.Count = 0 Then
								If m請求計算情報.Is中山間地域に居住 Then
									If objサービス事業所.Isサービス提供地域内(m請求計算情報.住所) = False Then

										is中山間利用者加算 = True

									End If
								End If
							End If
						End If
					End If
			End Select

			'----------------------------------------
			'サービス提供体制強化加算
			'----------------------------------------
			Select Case int事業所別加算種類_事業所マスタ用
				Case 12, 62, _
					13, 63, _
					14, 64, _
					15, 65, _
					16, 66, _
					72, 74, _
					71, _
					73, 75, _
					76, 77

					' Starts from the stored value and falls back to the office setting for the
					' billing month only when that value is empty and the office is the company's
					' own.
					s対象_サービス提供体制強化加算 = .対象_XX_サービス提供体制強化加算

					If ("" = .対象_XX_サービス提供体制強化加算) _
							AndAlso ("" <> .FK_サービス事業所) _
							AndAlso (.FK_サービス事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(int事業所別加算種類_事業所マスタ用)) Then

						s対象_サービス提供体制強化加算 = _
						objサービス事業所.f_Get事象優先_事業所体制_サービス提供体制加算(int事業所別加算種類_事業所マスタ用, fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初))

					End If

			End Select

			'サービス提供体制強化加算 END
			'----------------------------------------
			Select Case int事業所別加算種類_事業所マスタ用
				Case 15, 65, _
					16, 66, _
					72, 74, _
					73, 75, 77

					' Set欠員または超過_減算状況 is consulted only when no service code name is set and the
					' office is the company's own. It receives the 減算 string together with the
					' count and status string.
					s対象_加算_欠陥時介護 = .対象_XX_減算指定
					If "" = .対象_サービスコード名称 Then

						If "" <> .FK_サービス事業所 AndAlso .FK_サービス事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(int事業所別加算種類_事業所マスタ用) Then
							c月間DB_データ.Set欠員または超過_減算状況(int事業所別加算種類_事業所マスタ用, .FK_サービス事業所, m請求計算情報.請求年月_月初, s対象_加算_欠陥時介護, s対象_件数_欠陥_減額状況_FK_事業所)
						End If
					End If

			End Select


			'-----------------------------
			'サービス種類別の吹き出し
			'-----------------------------
			Select Case int事業所別加算種類_事業所マスタ用

				Case 11

					' For a new record, the content category comes from the initial defaults. The
					' 事業所加算 comes from the recorded data for the own office, falling back to the
					' office detail when that is 0. For another office, the office detail is used
					' when the value is 1 or less.
					Dim s対象_事業所加算 As String = .対象_11_事業所加算
					Dim strdefault_介護内容区分 As String = .対象_11_介護内容区分
					If objTmp週間_予定さらに詳細 Is Nothing Then
						'初期値 作成時
						strdefault_介護内容区分 = mCashManager.m初期値情報.val対象_11_介護内容区分
						If "" <> .FK_サービス事業所 AndAlso .FK_サービス事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(int事業所別加算種類_事業所マスタ用) Then
							s対象_事業所加算 = mCashManager.GetJissekiJisyo_Inf_11_特定事業所加算(m請求計算情報.請求年月_月初)
							If fc.ToInt(s対象_事業所加算, False) = 0 Then
								s対象_事業所加算 = objサービス事業所.詳細_訪問介護_事業所加算
							End If
						Else
							If fc.ToInt(s対象_事業所加算, False) <= 1 Then
								s対象_事業所加算 = objサービス事業所.詳細_訪問介護_事業所加算
							End If
						End If
					End If

					' A new record takes the 責任者減算 from the office setting for the billing month,
					' and an existing one keeps its stored value.
					Dim s対象_サービス責任者減算 As String = .対象_11_サービス提供責任者減算
					If objTmp週間_予定さらに詳細 Is Nothing Then
						'初期値 作成時
						s対象_サービス責任者減算 = objサービス事業所.f_Get事象優先_事業所体制_訪問介護_サービス提供責任者体制(int事業所別加算種類_事業所マスタ用, fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初))
					End If

					Dim objHouMap訪問介護 As New c月間スケジュール11_訪問介護(fc.ToInt(.対象_サービス種類, False), True, .更新キー, objサービス事業所, m請求計算情報.公費リスト _
						, .サービス開始日時, .サービス終了日時, .対象_サービスコード, strdefault_介護内容区分 _
						, s対象_事業所加算, .対象_11_二人訪問, "", .対象_11_初回加算 _
					 , .対象_11_実サービス時間数 _
					 , s対象_サービス責任者減算 _
					 , .対象_11_生活機能向上連携加算, is中山間加算, is中山間利用者加算, .対象_XX_介護職員処遇改善加算, .Is同一建物居住減算)

					' Captured before the monthly object's code may be cleared. When the times
					' changed, the blank code makes the balloon work from the times, while this
					' copy still passes the previous code to it.
					Dim s対象_サービスコード As String = .対象_サービスコード

					If isスケジュールされた時刻は事業所から希望された時刻 Then
						objHouMap訪問介護.サービスコード = ""
					End If

					Debug.Print("クライアントForm_DoubleClick週間スケジュール：直前のサービスコード名称をセットすること!!!!!")

					Dim objWeek訪問介護 As New c吹き出し_週間_11_訪問介護(.対象_曜日, objHouMap訪問介護, m請求計算情報, s対象_サービスコード, make週間_訪問介護_訪問看護_初回加算事業所リスト(int事業所別加算種類_事業所マスタ用) _
					, list中山間地域事業所リスト _
					, list中山間地域利用者リスト _
					, listスケジュールされているサービス事業所 _
					, m請求計算情報.DB週間プラン_リスト _
					)
					Run.Showサービス種類吹き出し(objWeek訪問介護)


				Case 12

					' For a new record, both options come from the initial defaults, and an
					' existing record keeps its stored values.
					Dim s対象_取っ手 As String = .対象_12_清拭又は部分浴
					Dim s対象_2か4 As String = .対象_12_介護職員3人

					If objTmp週間_予定さらに詳細 Is Nothing Then
						s対象_取っ手 = mCashManager.m初期値情報.val対象_12_清拭又は部分浴
						s対象_2か4 = mCashManager.m初期値情報.val対象_12_介護職員３人
					End If

					Dim c月間_訪問入浴12 As New c月間スケジュール12_訪問入浴(fc.ToInt(.対象_サービス種類, False), True, .更新キー, objサービス事業所, m請求計算情報.公費リスト _
					, .サービス開始日時, .サービス終了日時 _
					, s対象_取っ手 _
					, s対象_2か4 _
					, s対象_サービス提供体制強化加算, is中山間加算 _
					, is中山間利用者加算, .対象_XX_介護職員処遇改善加算 _
					, .Is同一建物居住減算)

					Dim objWeek訪問入浴 As New c吹き出し_週間_12_訪問入浴(.対象_曜日, c月間_訪問入浴12, m請求計算情報, list中山間地域事業所リスト, list中山間地域利用者リスト, listスケジュールされているサービス事業所)
					Run.Showサービス種類吹き出し(objWeek訪問入浴)

				Case 62

					' The stored bath option is read from the 12 field, while the defaults for a
					' new record come from the 62 entries.
					Dim s対象_取っ手 As String = .対象_12_清拭又は部分浴
					Dim s対象_2か4 As String = .対象_62_介護職員２人

					If objTmp週間_予定さらに詳細 Is Nothing Then
						s対象_取っ手 = mCashManager.m初期値情報.val対象_62_清拭又は部分浴
						s対象_2か4 = mCashManager.m初期値情報.val対象_62_介護職員２人
					End If

					Dim c月間_予防訪問入浴62 As New c月間スケジュール62_予防訪問入浴(fc.ToInt(.対象_サービス種類, False), True, .更新キー, objサービス事業所, m請求計算情報.公費リスト _
					, .サービス開始日時, .サービス終了日時 _
					, s対象_取っ手 _
					, s対象_2か4 _
					, s対象_サービス提供体制強化加算, is中山間加算 _
					, is中山間利用者加算, .対象_XX_介護職員処遇改善加算 _
					, .Is同一建物居住減算)

					Dim objWeek予防訪問入浴 As New c吹き出し_週間_62_予防訪問入浴(.対象_曜日, c月間_予防訪問入浴62, m請求計算情報, list中山間地域事業所リスト, list中山間地域利用者リスト, listスケジュールされているサービス事業所)
					Run.Showサービス種類吹き出し(objWeek予防訪問入浴)

				Case 13 '訪問看護
					' For a new record, the qualification category comes from the code 13 initial
					' default.
					Dim s区分1 As String = .対象_13_資格者区分
					If objTmp週間_予定さらに詳細 Is Nothing Then
						s区分1 = mCashManager.m初期値情報.val対象_13_資格者区分
					End If

					'---------------------------------------------------------------------------
					'月単位の緊急時訪問看護加算、特別管理加算
					'---------------------------------------------------------------------------
					Dim s加算_緊急時 As String = ""
					Dim s加算_特別管理 As String = ""
					Dim obj月間 As c請求_月単位情報 = objCmb月間

					' The once-a-month field is cleared and then set to this record's office key
					' only when the monthly value is "該当" or equals that key. Example: monthly
					' "A", record office "A" gives both "A". With record office "B", the field
					' stays empty and s加算_緊急時 keeps "A".
					objTmp週間.対象_13_月１回_緊急時訪問 = ""
					If "" <> obj月間.対象_13_緊急時訪問 Then
						s加算_緊急時 = obj月間.対象_13_緊急時訪問
						If "該当" = s加算_緊急時 OrElse objTmp週間.FK_サービス事業所 = s加算_緊急時 Then
							objTmp週間.対象_13_月１回_緊急時訪問 = objTmp週間.FK_サービス事業所
							s加算_緊急時 = objTmp週間.FK_サービス事業所
						End If
					End If

					' Applies the same rule as the emergency add-on above to special management.
					objTmp週間.対象_13_月１回_特別管理 = ""
					If "" <> obj月間.対象_13_特別管理 Then
						s加算_特別管理 = obj月間.対象_13_特別管理
						If "該当" = s加算_特別管理 OrElse objTmp週間.FK_サービス事業所 = s加算_特別管理 Then
							objTmp週間.対象_13_月１回_特別管理 = objTmp週間.FK_サービス事業所
							s加算_特別管理 = objTmp週間.FK_サービス事業所
						End If
					End If
					obj月間 = Nothing

					Dim objHou訪問 As c月間スケジュール13_訪問看護

					' There are three paths. 定期巡回用 builds a c介護保険_13訪問看護_定期巡回 from the plan and
					' fixes its kind unless that kind is 通常の訪問看護. The other paths build a monthly
					' nursing object and show the care-insurance balloon when obj医療月間DB is still
					' Nothing, and the medical factory balloon otherwise.
					If clickObj._p吹き出し_訪問看護_サービス別 = c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別.定期巡回用 Then

						Dim objWeek定期巡回看護 As New c介護保険_13訪問看護_定期巡回

						With objWeek定期巡回看護
							.s_set週間スケジュール等To介護保険情報(mSelected利用者Key, is新規, m請求計算情報.保険証情報.要介護リスト, m請求計算情報.DB週間プラン_リスト, objTmp週間, m請求計算情報._p予定または実績_月単位情報DBデータ)

							._pIs吹き出し_サービス種別固定化 = Not (en.訪問看護_定期巡回用サービス種別.通常の訪問看護 = ._t訪問看護_サービス種別)

						End With

						Dim objWeek訪問看護 As New c吹き出し_週間_13_訪問看護_定期巡回(objWeek定期巡回看護, m請求計算情報)

						Run.Showサービス種類吹き出し(objWeek訪問看護)

					Else

						If clickObj._p吹き出し_訪問看護_サービス別 = c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別.医療保険用 Then

							' Marks the medical-insurance variant before the medical helper runs,
							' so that the helper receives the cleared flag.
							blnサービス種類吹き出し表示 = False

						End If

						Dim obj医療月間DB As c医療_月間DB_データ = Nothing
						Show吹き出し_週間スケジュールExtractedFor医療(obj医療月間DB, clickObj, objTmp週間, objTmp週間_予定さらに詳細, blnサービス種類吹き出し表示, is自費訪問看護燃料, objサービス事業所, objサービス事業別訪問看護)

						' The IIf yields "2.該当" only when the once-a-month field is set and does
						' not contain "非該当". Because that field was just set to this office's key
						' or "", the result shows whether this office holds the emergency add-on.
						objHou訪問 = New c月間スケジュール13_訪問看護(fc.ToInt(.対象_サービス種類, False), True, .更新キー, objサービス事業所, m請求計算情報.公費リスト _
								  , .サービス開始日時, .サービス終了日時 _
								  , s区分1 _
							, "1.非該当", "1.非該当" _
							, Date.MinValue _
							, .対象_13_二人訪問, .対象_13_二人訪問_複１ _
					  , .対象_13_時間延長 _
								  , IIf("" = .対象_13_月１回_緊急時訪問 OrElse 0 <> InStr(.対象_13_月１回_緊急時訪問, "非該当"), "1.非該当", "2.該当") _
								  , .対象_13_区分_特別管理 _
								  , .対象_13_夜朝_深夜加算 _
								  , s加算_緊急時, s加算_特別管理 _
								  , objCmb月間.対象_13_特別管理加算区分 _
								  , objCmb月間.対象_XX_退院時共同指導加算_FK_事業所_1回目, objCmb月間.対象_XX_退院時共同指導加算_サービス種類_1回目, objCmb月間.対象_XX_退院時共同指導加算_摘要_指導日_1回目 _
								  , objCmb月間.対象_XX_退院時共同指導加算_FK_事業所_2回目, objCmb月間.対象_XX_退院時共同指導加算_サービス種類_2回目, objCmb月間.対象_XX_退院時共同指導加算_摘要_指導日_2回目 _
								  , "" _
								  , s対象_サービス提供体制強化加算, is中山間加算, is中山間利用者加算 _
								  , .対象_13_初回加算, .hi, .対象_13_一日での２回超, .対象_13_強制でリハビリ2超 _
								  , .Is同一建物居住減算 _
								  , .対象_13_介護連携強化加算_出席日 _
								  , obj医療月間DB _
								  )

						' obj医療月間DB starts as Nothing and is passed through the helper and the
						' constructor. A non-Nothing value at this point selects the medical
						' balloon from the factory.
						If obj医療月間DB Is Nothing Then

							Dim objWeek訪問看護 As New c吹き出し_週間_13_訪問看護(.対象_曜日, objHou訪問, m請求計算情報, list中山間地域事業所リスト, list中山間地域利用者リスト, make週間_訪問介護_訪問看護_初回加算事業所リスト(int事業所別加算種類_事業所マスタ用), listスケジュールされているサービス事業所, m請求計算情報_医療, List月間スケジュール, m請求計算情報.DB週間プラン_リスト)

							Run.Showサービス種類吹き出し(objWeek訪問看護)

						Else
							'医療保険用に作成する
							Dim objWeek医療訪問看護 As c吹き出し_画面_共通
							objWeek医療訪問看護 = c吹き出し_画面クラス_医療訪問看護_Factory.createInstance週間(.対象_曜日, objHou訪問, m請求計算情報, list中山間地域事業所リスト, list中山間地域利用者リスト, make週間_訪問介護_訪問看護_初回加算事業所リスト(int事業所別加算種類_事業所マスタ用), listスケジュールされているサービス事業所, m請求計算情報_医療, List月間スケジュール, m請求計算情報.DB週間プラン_リスト)

							Run.Showサービス種類吹き出し(objWeek医療訪問看護)

						End If
					End If

				Case 63
					' The stored qualification category is read from the 13 field, while the
					' default for a new record comes from the 63 entry. The emergency and special
					' add-ons follow the same holder rule as case 13, but use the 63 fields.
					Dim s区分1 As String = .対象_13_資格者区分
					If objTmp週間_予定さらに詳細 Is Nothing Then
						s区分1 = mCashManager.m初期値情報.val対象_63_資格者区分
					End If

					Dim s加算_緊急時 As String = ""
					Dim s加算_特別管理 As String = ""
					Dim obj月間 As c請求_月単位情報 = objCmb月間

					objTmp週間.対象_63_月１回_緊急時訪問 = ""
					If "" <> obj月間.対象_63_緊急時訪問 Then
						s加算_緊急時 = obj月間.対象_63_緊急時訪問
						If "該当" = s加算_緊急時 OrElse objTmp週間.FK_サービス事業所 = s加算_緊急時 Then
							objTmp週間.対象_63_月１回_緊急時訪問 = objTmp週間.FK_サービス事業所
							s加算_緊急時 = objTmp週間.FK_サービス事業所
						End If
					End If

					objTmp週間.対象_63_月１回_特別管理 = ""
					If "" <> obj月間.対象_63_特別管理 Then
						s加算_特別管理 = obj月間.対象_63_特別管理
						If "該当" = s加算_特別管理 OrElse objTmp週間.FK_サービス事業所 = s加算_特別管理 Then
							objTmp週間.対象_63_月１回_特別管理 = objTmp週間.FK_サービス事業所
							s加算_特別管理 = objTmp週間.FK_サービス事業所
						End If
					End If
					obj月間 = Nothing

					' Code 63 has no 定期巡回 path. Only the medical-insurance variant clears the
					' balloon flag.
					If clickObj._p吹き出し_訪問看護_サービス別 = c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別.医療保険用 Then

						blnサービス種類吹き出し表示 = False

					End If

					Dim obj医療月間DB As c医療_月間DB_データ = Nothing
					Show吹き出し_週間スケジュールExtractedFor医療(obj医療月間DB, clickObj, objTmp週間, objTmp週間_予定さらに詳細, blnサービス種類吹き出し表示, is自費訪問看護燃料, objサービス事業所, objサービス事業別訪問看護)

					Dim objHou予防訪問 As c月間スケジュール63_予防訪問看護
					objHou予防訪問 = New c月間スケジュール63_予防訪問看護(fc.ToInt(.対象_サービス種類, False), True, .更新キー, objサービス事業所, m請求計算情報.公費リスト _
					, .サービス開始日時, .サービス終了日時 _
				, s区分1 _
				, .対象_13_二人訪問, .対象_13_二人訪問_複１ _
				, .対象_13_時間延長 _
				, IIf("" = .対象_63_月１回_緊急時訪問 OrElse 0 <> InStr(.対象_63_月１回_緊急時訪問, "非該当"), "1.非該当", "2.該当") _
				, .対象_63_区分_特別管理 _
				, .対象_13_夜朝_深夜加算 _
				, s加算_緊急時, s加算_特別管理 _
				, objCmb月間.対象_63_特別管理加算区分 _
				, "", 0, Date.MinValue _
				, "", 0, Date.MinValue _
				, s対象_サービス提供体制強化加算, is中山間加算, is中山間利用者加算, .対象_13_初回加算 _
				, .対象_13_一日での２回超, .対象_13_強制でリハビリ2超 _
				, .Is同一建物居住減算 _
				, obj医療月間DB _
				)

					' The medical path passes the 63 object, through a c月間スケジュール13_訪問看護 variable,
					' to the same factory that case 13 uses.
					If obj医療月間DB Is Nothing Then

						Dim objWeek予防訪問看護 As New c吹き出し_週間_63_予防訪問看護(.対象_曜日, objHou予防訪問, m請求計算情報, list中山間地域事業所リスト, list中山間地域利用者リスト, make週間_訪問介護_訪問看護_初回加算事業所リスト(int事業所別加算種類_事業所マスタ用), listスケジュールされているサービス事業所, m請求計算情報_医療, List月間スケジュール)

						Run.Showサービス種類吹き出し(objWeek予防訪問看護)
					Else
						Dim objHou訪問 As c月間スケジュール13_訪問看護 = objHou予防訪問
						Dim objWeek医療訪問看護 As c吹き出し_画面_共通
						objWeek医療訪問看護 = c吹き出し_画面クラス_医療訪問看護_Factory.createInstance週間(.対象_曜日, objHou訪問, m請求計算情報, list中山間地域事業所リスト, list中山間地域利用者リスト, make週間_訪問介護_訪問看護_初回加算事業所リスト(int事業所別加算種類_事業所マスタ用), listスケジュールされているサービス事業所, m請求計算情報_医療, List月間スケジュール, m請求計算情報.DB週間プラン_リスト)

						Run.Showサービス種類吹き出し(objWeek医療訪問看護)
					End If
				Case 14
					' There are no initial defaults for this code. The 連携加算 becomes a Boolean that
					' is True only when its number is 2, and the discharge date comes from the
					' monthly combo.
					Dim c月間_訪問リハ14 As New c月間スケジュール14_訪問リハ(fc.ToInt(.対象_サービス種類, False), True, .更新キー, objサービス事業所, m請求計算情報.公費リスト _
						, .サービス開始日時, .サービス終了日時 _
						, .対象_14_短期集中 _
						, objCmb月間.対象_14_退院日 _
						, s対象_サービス提供体制強化加算, is中山間利用者加算, 2 = fc.ToInt(.対象_14_訪問介護連携加算, False) _
					, .Is同一建物居住減算)

					Dim objWeek訪問リハ As New c吹き出し_週間_14_訪問リハ(.対象_曜日, c月間_訪問リハ14, m請求計算情報, list中山間地域利用者リスト, listスケジュールされているサービス事業所, m請求計算情報.DB週間プラン_リスト)
					Run.Showサービス種類吹き出し(objWeek訪問リハ)

				Case 64
					' Mirrors code 14 with the 64 fields, again with no new-record defaults.
					Dim c月間_訪問リハ64 As New c月間スケジュール64_予防訪問リハ(fc.ToInt(.対象_サービス種類, False), True, .更新キー, objサービス事業所, m請求計算情報.公費リスト _
							, .サービス開始日時, .サービス終了日時 _
							, .対象_64_集中リハビリ _
											, objCmb月間.対象_64_退院日 _
											, s対象_サービス提供体制強化加算, is中山間利用者加算, 2 = fc.ToInt(.対象_64_訪問介護連携加算, False) _
						 , .Is同一建物居住減算 _
			 )

					Dim objWeek予防訪問リハ As New c吹き出し_週間_64_予防訪問リハ(.対象_曜日, c月間_訪問リハ64, m請求計算情報, list中山間地域利用者リスト, listスケジュールされているサービス事業所, m請求計算情報.DB週間プラン_リスト)
					Run.Showサービス種類吹き出し(objWeek予防訪問リハ)

				Case 15

					Dim s対象_通所_入浴 As String = .対象_通所_入浴
					Dim s対象_通所_機能訓練加算 As String = .対象_15_機能訓練
					Dim s対象_通所_栄養改善 As String = .対象_通所_栄養改善サービス
					Dim s対象_通所_口腔機能向上 As String = .対象_通所_口腔機能向上
					Dim is若年性認知症受入加算 As Boolean = .Is若年性認知症受入加算

					' A new record takes all five options from the code 15 initial defaults.
					If objTmp週間_予定さらに詳細 Is Nothing Then
						s対象_通所_入浴 = mCashManager.m初期値情報.val対象_15_入浴介助加算
						s対象_通所_機能訓練加算 = mCashManager.m初期値情報.val対象_15_個別機能訓練加算
						s対象_通所_栄養改善 = mCashManager.m初期値情報.val対象_15_栄養改善加算
						s対象_通所_口腔機能向上 = mCashManager.m初期値情報.val対象_15_口腔機能向上
						is若年性認知症受入加算 = mCashManager.m初期値情報.val対象_15_若年性認知症利用者受入加算
					End If

					' Defaults to "2.あり" and keeps a non-empty stored value, for both new and
					' existing records.
					Dim s日常生活上の世話 As String = "2.あり"
					If "" <> .対象_通所_日常生活上の世話 Then
						s日常生活上の世話 = .対象_通所_日常生活上の世話
					End If


					Dim c月間_通所15 As New c月間スケジュール15_通所介護(fc.ToInt(.対象_サービス種類, False), True, .更新キー, objサービス事業所, m請求計算情報.公費リスト _
								 , .サービス開始日時, .サービス終了日時 _
								  , str吹き出し直前のサービス種類 _
								  , s日常生活上の世話 _
								  , s対象_通所_入浴 _
								  , s対象_通所_機能訓練加算 _
								  , s対象_通所_栄養改善 _
								  , s対象_通所_口腔機能向上 _
									, s対象_加算_欠陥時介護 _
									 , s対象_サービス提供体制強化加算, is中山間利用者加算 _
									 , is若年性認知症受入加算 _
									 , .対象_XX_通所_送迎減算 _
									 , .対象_XX_介護職員処遇改善加算 _
											)

					' The last argument tells the balloon whether the record is new, that is,
					' whether no stored plan matched.
					Dim objWeek通所 As New c吹き出し_週間_15_通所介護(.対象_曜日, c月間_通所15, m請求計算情報, list中山間地域利用者リスト, listスケジュールされているサービス事業所, objTmp週間_予定さらに詳細 Is Nothing)

					Run.Showサービス種類吹き出し(objWeek通所)

				Case 72

					' The stored 機能訓練 value is read from the 15 field, while the defaults for a
					' new record come from the 72 entries.
					Dim s対象_通所_入浴 As String = .対象_通所_入浴
					Dim s対象_通所_機能訓練加算 As String = .対象_15_機能訓練
					Dim s対象_通所_栄養改善 As String = .対象_通所_栄養改善サービス
					Dim s対象_通所_口腔機能向上 As String = .対象_通所_口腔機能向上
					Dim is若年性認知症受入加算 As Boolean = .Is若年性認知症受入加算

					If objTmp週間_予定さらに詳細 Is Nothing Then
						s対象_通所_入浴 = mCashManager.m初期値情報.val対象_72_入浴
						s対象_通所_機能訓練加算 = mCashManager.m初期値情報.val対象_72_機能訓練
						s対象_通所_栄養改善 = mCashManager.m初期値情報.val対象_72_栄養改善加算
						s対象_通所_口腔機能向上 = mCashManager.m初期値情報.val対象_72_口腔機能向上
						is若年性認知症受入加算 = mCashManager.m初期値情報.val対象_72_若年性認知症利用者受入加算

					End If

					Dim s日常生活上の世話 As String = "2.あり"
					If "" <> .対象_通所_日常生活上の世話 Then
						s日常生活上の世話 = .対象_通所_日常生活上の世話
					End If

					Dim c月間_地域密着通所12 As New c月間スケジュール72_認知症通所介護(fc.ToInt(.対象_サービス種類, False), True, .更新キー, objサービス事業所, m請求計算情報.公費リスト _
				  , str吹き出し直前のサービス種類 _
				 , s日常生活上の世話 _
				  , .サービス開始日時, .サービス終了日時 _
				  , s対象_加算_欠陥時介護 _
				, s対象_通所_入浴 _
				  , s対象_通所_機能訓練加算 _
				  , s対象_通所_栄養改善 _
				  , s対象_通所_口腔機能向上 _
				, s対象_サービス提供体制強化加算 _
				, is若年性認知症受入加算 _
				  , .対象_XX_通所_送迎減算 _
									 , .対象_XX_介護職員処遇改善加算 _
				 )

					Dim obj週間_認知症通所 As New c吹き出し_週間_72_認知症通所介護(.対象_曜日, c月間_地域密着通所12, m請求計算情報, objTmp週間_予定さらに詳細 Is Nothing)

					Run.Showサービス種類吹き出し(obj週間_認知症通所)

				Case 74

					' Follows code 72, with the new-record defaults taken from the 74 entries.
					Dim s対象_通所_入浴 As String = .対象_通所_入浴
					Dim s対象_通所_機能訓練加算 As String = .対象_15_機能訓練
					Dim s対象_通所_栄養改善 As String = .対象_通所_栄養改善サービス
					Dim s対象_通所_口腔機能向上 As String = .対象_通所_口腔機能向上
					Dim is若年性認知症受入加算 As Boolean = .Is若年性認知症受入加算

					If objTmp週間_予定さらに詳細 Is Nothing Then
						s対象_通所_入浴 = mCashManager.m初期値情報.val対象_74_入浴
						s対象_通所_機能訓練加算 = mCashManager.m初期値情報.val対象_74_機能訓練
						s対象_通所_栄養改善 = mCashManager.m初期値情報.val対象_74_栄養改善加算
						s対象_通所_口腔機能向上 = mCashManager.m初期値情報.val対象_74_口腔機能向上
						is若年性認知症受入加算 = mCashManager.m初期値情報.val対象_74_若年性認知症利用者受入加算

					End If

					Dim s日常生活上の世話 As String = "2.あり"
					If "" <> .対象_通所_日常生活上の世話 Then
						s日常生活上の世話 = .対象_通所_日常生活上の世話
					End If

					Dim c月間_地域密着通所14 As New c月間スケジュール74_予防認知症通所介護(fc.ToInt(.対象_サービス種類, False), True, .更新キー, objサービス事業所, m請求計算情報.公費リスト _
				  , str吹き出し直前のサービス種類 _
				 , s日常生活上の世話 _
				  , .サービス開始日時, .サービス終了日時 _
				  , s対象_加算_欠陥時介護 _
				, s対象_通所_入浴 _
				  , s対象_通所_機能訓練加算 _
				  , s対象_通所_栄養改善 _
				  , s対象_通所_口腔機能向上 _
				, s対象_サービス提供体制強化加算 _
				, is若年性認知症受入加算 _
				  , .対象_XX_通所_送迎減算 _
									 , .対象_XX_介護職員処遇改善加算 _
				 )

					Dim obj週間_地域密着通所 As New c吹き出し_週間_74_予防認知症通所介護(.対象_曜日, c月間_地域密着通所14, m請求計算情報, objTmp週間_予定さらに詳細 Is Nothing)

					Run.Showサービス種類吹き出し(obj週間_地域密着通所)


				Case 16
					Dim s対象_16_リハビリマネジメント As String = .対象_16_リハビリマネジメント
					Dim s対象_16_個別リハ As String = .対象_16_個別リハ
					Dim s対象_16_認知症短期集中リハ As String = .対象_16_認知症短期集中リハ

					Dim s対象_通所_入浴 As String = .対象_通所_入浴
					Dim s対象_通所_栄養改善 As String = .対象_通所_栄養改善サービス
					Dim s対象_通所_口腔機能向上 As String = .対象_通所_口腔機能向上
					Dim is若年性認知症受入加算 As Boolean = .Is若年性認知症受入加算

					' A new record takes all seven options from the code 16 initial defaults.
					If objTmp週間_予定さらに詳細 Is Nothing Then
						s対象_16_リハビリマネジメント = mCashManager.m初期値情報.val対象_16_リハビリ管理
						s対象_16_個別リハ = mCashManager.m初期値情報.val対象_16_個別リハビリ実施加算
						s対象_16_認知症短期集中リハ = mCashManager.m初期値情報.val対象_16_認知症短期集中リハビリ加算
						s対象_通所_入浴 = mCashManager.m初期値情報.val対象_16_入浴介助加算
						s対象_通所_栄養改善 = mCashManager.m初期値情報.val対象_16_栄養改善加算
						s対象_通所_口腔機能向上 = mCashManager.m初期値情報.val対象_16_口腔機能向上
						is若年性認知症受入加算 = mCashManager.m初期値情報.val対象_16_若年性認知症利用者受入加算
					End If

					'------------------------------------------------------------
					'月単位の訪問指導
					'------------------------------------------------------------
					Dim s加算_訪問指導 As String = ""

					Dim obj月間 As c請求_月単位情報 = objCmb月間

					' Unlike the nursing add-ons, "該当" does not count here. Only a monthly value
					' equal to this office's key marks the record, while s加算_訪問指導 keeps the
					' monthly value either way.
					objTmp週間.対象_16_月１回_訪問指導 = ""
					If "" <> obj月間.対象_16_訪問指導 Then
						s加算_訪問指導 = obj月間.対象_16_訪問指導
						If objTmp週間.FK_サービス事業所 = s加算_訪問指導 Then
							objTmp週間.対象_16_月１回_訪問指導 = objTmp週間.FK_サービス事業所
						End If
					End If
					obj月間 = Nothing

					Dim s日常生活上の世話 As String = "2.あり"

					If "" <> .対象_通所_日常生活上の世話 Then
						s日常生活上の世話 = .対象_通所_日常生活上の世話
					End If

					Dim c月間_通所16 As New c月間スケジュール16_通所リハ(fc.ToInt(.対象_サービス種類, False), True, .更新キー, objサービス事業所, m請求計算情報.公費リスト _
							, .サービス開始日時, .サービス終了日時 _
				  , str吹き出し直前のサービス種類 _
				  , s日常生活上の世話 _
						   , IIf("" = .対象_16_月１回_訪問指導 OrElse 0 <> InStr(.対象_16_月１回_訪問指導, "非該当"), "1.非該当", "2.該当") _
						 , s対象_通所_入浴, s対象_16_リハビリマネジメント _
							   , .対象_16_短期集中リハ _
			 , s対象_通所_栄養改善, s対象_通所_口腔機能向上 _
					 , s対象_加算_欠陥時介護 _
					 , objCmb月間.対象_16_退院日, s加算_訪問指導 _
						 , s対象_16_認知症短期集中リハ _
					 , s対象_16_個別リハ _
						 , .対象_16_療法士体制強化, s対象_サービス提供体制強化加算 _
						 , is中山間利用者加算, is若年性認知症受入加算 _
						 , .対象_16_重度療養管理加算 _
						 , .対象_XX_通所_送迎減算 _
									 , .対象_XX_介護職員処遇改善加算 _
															, .対象_16_重度療養加算_摘要_利用者の状態 _
											)

					Dim objWeek通所リハ As New c吹き出し_週間_16_通所リハ(.対象_曜日, c月間_通所16, m請求計算情報, list中山間地域利用者リスト, listスケジュールされているサービス事業所, objTmp週間_予定さらに詳細 Is Nothing)

					Run.Showサービス種類吹き出し(objWeek通所リハ)

				Case 61
					' An empty stored category falls back to the monthly combo. A new record then
					' takes the initial default anyway, so the combo fallback only matters for
					' existing records.
					Dim strdefault_予防介護費区分 As String = .対象_61_予防訪問介護_介護費区分
					If "" = strdefault_予防介護費区分 Then
						strdefault_予防介護費区分 = objCmb月間.対象_61_訪問介護費区分
					End If

					If objTmp週間_予定さらに詳細 Is Nothing Then
						strdefault_予防介護費区分 = mCashManager.m初期値情報.val対象_61_予防訪問介護費区分
					End If

					Dim s対象_サービス責任者減算 As String = .対象_11_サービス提供責任者減算

					If objTmp週間_予定さらに詳細 Is Nothing Then

						'初期値 作成時
						s対象_サービス責任者減算 = objサービス事業所.f_Get事象優先_事業所体制_訪問介護_サービス提供責任者体制(int事業所別加算種類_事業所マスタ用, fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初))
					End If

					Dim obj月間予防訪問介護 As New c月間スケジュール61_予防訪問介護(fc.ToInt(.対象_サービス種類, False), True, .更新キー, objサービス事業所, m請求計算情報.公費リスト _
						, str吹き出し直前のサービス種類 _
								   , .サービス開始日時, .サービス終了日時 _
								   , strdefault_予防介護費区分 _
										, .対象_11_初回加算, False, 0, 0 _
								   , Nothing _
								   , is中山間加算, is中山間利用者加算 _
								   , s対象_サービス責任者減算 _
								 , .対象_11_生活機能向上連携加算 _
								 , .対象_XX_介護職員処遇改善加算 _
								 , .Is同一建物居住減算)

					Dim obj週間_予防訪問介護 As New c吹き出し_週間_61_予防訪問介護(.対象_曜日, obj月間予防訪問介護, m請求計算情報 _
						, make週間_訪問介護_訪問看護_初回加算事業所リスト(int事業所別加算種類_事業所マスタ用) _
					, list中山間地域事業所リスト _
					, list中山間地域利用者リスト _
					, listスケジュールされているサービス事業所 _
					, m請求計算情報.DB週間プラン_リスト _
					)

					Run.Showサービス種類吹き出し(obj週間_予防訪問介護)


				Case 65

					' A new record takes these six options from the code 65 initial defaults. The
					' constructor gets fixed False, 0, 0 and Nothing arguments.
					Dim s対象_運動器機能 As String = .対象_6X_運動器機能
					Dim s対象_栄養改善 As String = .対象_6X_栄養改善
					Dim s対象_口腔機能向上 As String = .対象_6X_口腔機能向上
					Dim is若年性認知症受入加算 As Boolean = .Is若年性認知症受入加算
					Dim s対象_事業所評価 As String = .対象_6X_事業所評価
					Dim s対象_グループ活動 As String = .対象_65_生活機能向上グループ活動加算

					If objTmp週間_予定さらに詳細 Is Nothing Then

						s対象_運動器機能 = mCashManager.m初期値情報.val対象_65_運動器機能向上
						s対象_栄養改善 = mCashManager.m初期値情報.val対象_65_栄養改善加算
						s対象_口腔機能向上 = mCashManager.m初期値情報.val対象_65_口腔機能向上
						is若年性認知症受入加算 = mCashManager.m初期値情報.val対象_65_若年性認知症利用者受入加算
						s対象_事業所評価 = mCashManager.m初期値情報.val対象_65_事業所評価
						s対象_グループ活動 = mCashManager.m初期値情報.val対象_65_グループ活動加算
					End If

					Dim obj月間予防通所 As New c月間スケジュール65_予防通所介護(fc.ToInt(.対象_サービス種類, False), True, .更新キー, objサービス事業所, m請求計算情報.公費リスト _
				   , str吹き出し直前のサービス種類 _
					 , .サービス開始日時, .サービス終了日時 _
					 , s対象_加算_欠陥時介護 _
					 , s対象_運動器機能 _
					 , s対象_栄養改善 _
					 , s対象_口腔機能向上 _
					 , s対象_事業所評価 _
					 , False, 0, 0 _
					 , Nothing _
					 , is中山間利用者加算, s対象_サービス提供体制強化加算 _
					 , is若年性認知症受入加算 _
					 , s対象_グループ活動 _
					 , .対象_6X_選択的サービス複数実施加算 _
					, .対象_XX_通所_送迎減算 _
									 , .対象_XX_介護職員処遇改善加算 _
					 )

					Dim obj週間通所 As New c吹き出し_週間_65_予防通所介護(.対象_曜日, obj月間予防通所, m請求計算情報 _
						, list中山間地域利用者リスト _
					, listスケジュールされているサービス事業所 _
					)

					Run.Showサービス種類吹き出し(obj週間通所)

				Case 66

					' Follows code 65 with the 66 defaults. There is no group activity option
					' here.
					Dim s対象_運動器機能 As String = .対象_6X_運動器機能
					Dim s対象_栄養改善 As String = .対象_6X_栄養改善
					Dim s対象_口腔機能向上 As String = .対象_6X_口腔機能向上
					Dim is若年性認知症受入加算 As Boolean = .Is若年性認知症受入加算
					Dim s対象_事業所評価 As String = .対象_6X_事業所評価

					If objTmp週間_予定さらに詳細 Is Nothing Then
						s対象_運動器機能 = mCashManager.m初期値情報.val対象_66_運動器機能向上
						s対象_栄養改善 = mCashManager.m初期値情報.val対象_66_栄養改善加算
						s対象_口腔機能向上 = mCashManager.m初期値情報.val対象_66_口腔機能向上
						is若年性認知症受入加算 = mCashManager.m初期値情報.val対象_66_若年性認知症利用者受入加算
						s対象_事業所評価 = mCashManager.m初期値情報.val対象_66_事業所評価
					End If

					Dim obj月間通所66 As New c月間スケジュール66_予防通所リハ(fc.ToInt(.対象_サービス種類, False), True, .更新キー, objサービス事業所, m請求計算情報.公費リスト _
				   , str吹き出し直前のサービス種類 _
					 , .サービス開始日時, .サービス終了日時 _
					 , s対象_加算_欠陥時介護 _
					 , s対象_運動器機能 _
					 , s対象_栄養改善 _
					 , s対象_口腔機能向上 _
					 , s対象_事業所評価 _
					 , False, 0, 0 _
					 , Nothing _
					 , is中山間利用者加算, s対象_サービス提供体制強化加算 _
					 , is若年性認知症受入加算 _
					 , .対象_6X_選択的サービス複数実施加算 _
					, .対象_XX_通所_送迎減算 _
									 , .対象_XX_介護職員処遇改善加算 _
					)

					Dim obj週間予防通所リハ As New c吹き出し_週間_66_予防通所リハ(.対象_曜日, obj月間通所66, m請求計算情報 _
						, list中山間地域利用者リスト _
					, listスケジュールされているサービス事業所 _
					)

					Run.Showサービス種類吹き出し(obj週間予防通所リハ)


				Case 31
					' Only the qualification category gets a default for a new record, and the
					' other 療養管理 options always come from the record.
					Dim s対象_区分 As String = .対象_3X_療養管理_資格者区分
					If objTmp週間_予定さらに詳細 Is Nothing Then
						s対象_区分 = mCashManager.m初期値情報.療養_資格者区分
					End If

					Dim c月間_訪問看護31 As New c月間スケジュール31_療養指導(fc.ToInt(.対象_サービス種類, False), True, .更新キー, objサービス事業所, m請求計算情報.公費リスト _
				   , .サービス開始日時, .サービス終了日時 _
											, s対象_区分 _
											, .対象_3X_療養管理_指導費区分 _
											, .対象_3X_療養管理_薬学的管理指導 _
											, .対象_3X_療養管理_がん患者 _
											, .対象_3X_療養管理_医療機関または薬局の薬剤師 _
											, .対象_3X_療養管理_准看護師 _
									   , .Is同一建物居住減算 _
									   )

					Dim objWeek訪問看護31 As New c吹き出し_週間_31_療養指導(.対象_曜日, c月間_訪問看護31, m請求計算情報)

					Run.Showサービス種類吹き出し(objWeek訪問看護31)

				Case 34
					' Follows code 31, taking the default from the 34 entry.
					Dim s対象_区分 As String = .対象_3X_療養管理_資格者区分
					If objTmp週間_予定さらに詳細 Is Nothing Then
						s対象_区分 = mCashManager.m初期値情報.療養_34_資格者区分
					End If

					Dim c月間_予防療養指導34 As New c月間スケジュール34_予防療養指導(fc.ToInt(.対象_サービス種類, False), True, .更新キー, objサービス事業所, m請求計算情報.公費リスト _
				   , .サービス開始日時, .サービス終了日時 _
											, s対象_区分 _
											, .対象_3X_療養管理_指導費区分 _
											, .対象_3X_療養管理_薬学的管理指導 _
											, .対象_3X_療養管理_がん患者 _
											, .対象_3X_療養管理_医療機関または薬局の薬剤師 _
											, .対象_3X_療養管理_准看護師 _
									   , .Is同一建物居住減算 _
									   )

					Dim objWeek予防療養指導 As New c吹き出し_週間_34_予防療養指導(.対象_曜日, c月間_予防療養指導34, m請求計算情報)

					Run.Showサービス種類吹き出し(objWeek予防療養指導)

				Case 76

					'月単位の緊急時訪問看護加算、特別管理加算
					'---------------------------------------------------------------------------
					Dim s加算_緊急時 As String = ""
					Dim s加算_特別管理 As String = ""
					Dim obj月間 As c請求_月単位情報 = objCmb月間

					' A new record takes the 費区分 default before the monthly object reads that
					' field.
					If objTmp週間_予定さらに詳細 Is Nothing Then
						objTmp週間.対象_76_訪問介護看護_訪問介護看護費区分 = mCashManager.m初期値情報.定期巡回_76_訪問介護看護費区分
					End If

					' The emergency and special add-ons follow the same holder rule as code 13.
					' The constructor then gives "2.該当", or passes the stored special category,
					' only when this record's office key equals the once-a-month field.
					objTmp週間.対象_7X_月１回_緊急時訪問 = ""
					If "" <> obj月間.対象_76_緊急時訪問 Then
						s加算_緊急時 = obj月間.対象_76_緊急時訪問
						If "該当" = s加算_緊急時 OrElse objTmp週間.FK_サービス事業所 = s加算_緊急時 Then
							objTmp週間.対象_7X_月１回_緊急時訪問 = objTmp週間.FK_サービス事業所
							s加算_緊急時 = objTmp週間.FK_サービス事業所
						End If
					End If

					objTmp週間.対象_7X_月１回_特別管理 = ""
					If "" <> obj月間.対象_76_特別管理 Then
						s加算_特別管理 = obj月間.対象_76_特別管理
						If "該当" = s加算_特別管理 OrElse objTmp週間.FK_サービス事業所 = s加算_特別管理 Then
							objTmp週間.対象_7X_月１回_特別管理 = objTmp週間.FK_サービス事業所
							s加算_特別管理 = objTmp週間.FK_サービス事業所
						End If
					End If
					obj月間 = Nothing

					Dim obj定期巡回訪問看護 As New c月間スケジュール76_定期巡回随時訪問介護看護(fc.ToInt(.対象_サービス種類, False), True, .更新キー, objサービス事業所, m請求計算情報.公費リスト, str吹き出し直前のサービス種類 _
			  , .サービス開始日時, .サービス終了日時 _
			  , .対象_76_訪問介護看護_訪問介護看護費区分 _
			  , fc.ToInt(.対象_7X_小規模多機能_サービス種別, False) _
			  , .対象_76_訪問介護看護_看護サービス _
			  , .対象_76_訪問介護看護_資格者区分 _
			  , "1.なし", "1.非該当", Date.MinValue _
			  , IIf(.FK_サービス事業所 = .対象_7X_月１回_緊急時訪問, "2.該当", "1.非該当") _
			  , IIf(.FK_サービス事業所 = .対象_7X_月１回_特別管理, .対象_7X_区分_特別管理, "1.なし") _
					   , s加算_緊急時 _
					   , s加算_特別管理 _
					   , objCmb月間.対象_76_特別管理加算区分 _
					 , "", 0, Date.MinValue _
					 , "", 0, Date.MinValue _
					 , "", False, 0, 0 _
					 , Nothing _
					 , .対象_7X_小規模多機能_市町村独自加算 _
					 , .対象_76_訪問介護看護_通所利用減算 _
					 , is中山間加算, is中山間利用者加算 _
					 , .対象_76_施設区分 _
					 , s対象_サービス提供体制強化加算 _
					 , .対象_XX_介護職員処遇改善加算 _
			   )

					Dim obj週間スケジュール76 As New c吹き出し_週間_76_定期巡回随時訪問介護看護(.対象_曜日, obj定期巡回訪問看護, m請求計算情報)

					Run.Showサービス種類吹き出し(obj週間スケジュール76)

				Case 77 '複合型サービス

					Dim objHou小規模多機能仮最小限 As New c介護保険_77複合型サービス

					' The 複合型 object is filled from the plan list and the working record. When an
					' edition kind is chosen, a new balloon gets that kind written in, and the
					' kind is shown as fixed.
					objHou小規模多機能仮最小限.s_set週間スケジュール等To介護保険情報(mSelected利用者Key, is新規, m請求計算情報.保険証情報.要介護リスト, m請求計算情報.DB週間プラン_リスト, objTmp週間, m請求計算情報._p予定または実績_月単位情報DBデータ)

					If en.小規模多機能サービス種別.未定義 = Me.m小規模多機能サービス種別 Then
					Else
						If True = Run.吹き出し表示直前の_スケジュールは新規吹き出し Then
							objHou小規模多機能仮最小限.dbサービス種別 = en.enumToString(Me.m小規模多機能サービス種別, True)
						End If
					End If
					objHou小規模多機能仮最小限._pIs吹き出し_サービス種別固定化 = Not (en.小規模多機能サービス種別.未定義 = Me.m小規模多機能サービス種別)


					'--------------------------------
					'吹き出し複合型サービス
					'--------------------------------
					Dim objWeek複合型 As c介護保険_77複合型サービス = objHou小規模多機能仮最小限
					Dim objWeek小規模多機能仮最小限 As New c吹き出し_週間_77_複合型サービス(objWeek複合型, m請求計算情報)
					Run.Showサービス種類吹き出し(objWeek小規模多機能仮最小限)


				Case 73 '小規模

					Dim s対象_小規模多機能_認知症加算 As String
					Dim s対象_小規模多機能_事業開始時支援加算 As String
					Dim s対象_小規模多機能_看護職員配置加算 As String
					Dim s対象_小規模多機能_過少サービス減算 As String

					s対象_小規模多機能_認知症加算 = .対象_7X_小規模多機能_認知症加算
					s対象_小規模多機能_過少サービス減算 = .対象_7X_小規模多機能_過少サービス減算あり
					s対象_小規模多機能_事業開始時支援加算 = .対象_7X_小規模多機能_事業開始時支援加算
					s対象_小規模多機能_看護職員配置加算 = .対象_7X_小規模多機能_看護職員配置加算


					' A new record gets 認知症加算 "1.なし" and the 過少 default. It gets the 事業開始時支援
					' default only when the office setting for the billing month is 2, and takes
					' the 看護職員配置 value from the office detail.
					If objTmp週間_予定さらに詳細 Is Nothing Then
						s対象_小規模多機能_認知症加算 = "1.なし"
						s対象_小規模多機能_過少サービス減算 = mCashManager.m初期値情報.val対象_73_過少サービス減算

						If 2 = fc.ToInt(objサービス事業所.f_Get事象優先_事業所体制_小規模多機能_事業開始時支援加算(int事業所別加算種類_事業所マスタ用, fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初)), False) Then
							s対象_小規模多機能_事業開始時支援加算 = mCashManager.m初期値情報.val対象_73_事業開始時支援加算
						End If
						s対象_小規模多機能_看護職員配置加算 = objサービス事業所.詳細_小規模多機能_看護職員配置加算
					End If

					Dim is小規模多機能_サービス種別は選択によって更新された項目である As Boolean = False
					' A chosen edition kind sets the selection flag passed to the monthly object,
					' and it overwrites the stored kind name only for a new balloon.
					If en.小規模多機能サービス種別.未定義 <> Me.m小規模多機能サービス種別 Then

						is小規模多機能_サービス種別は選択によって更新された項目である = True

						If True = Run.吹き出し表示直前の_スケジュールは新規吹き出し Then
							.対象_7X_小規模多機能_サービス種別 = c共通_各サービス.小規模多機能.Get小規模多機能サービス名(Me.m小規模多機能サービス種別)
						End If

					End If


					' The 過少 argument is True when the first character of the string is "2".
					' Example: "2.あり" gives True.
					Dim c月間_小規模多機能 As New c月間スケジュール73_小規模多機能(fc.ToInt(.対象_サービス種類, False), True, .更新キー, objサービス事業所, m請求計算情報.公費リスト _
																								, str吹き出し直前のサービス種類 _
																								, .サービス開始日時, .サービス終了日時 _
																								, s対象_加算_欠陥時介護 _
																								, .対象_7X_小規模多機能_サービス種別 _
																								, False, 0, 0 _
																								, Nothing _
																								, "2" = Mid(s対象_小規模多機能_過少サービス減算, 1, 1) _
																								, s対象_小規模多機能_認知症加算 _
																								, s対象_小規模多機能_看護職員配置加算 _
																								, s対象_小規模多機能_事業開始時支援加算 _
																								, objサービス事業所.詳細_小規模多機能_事業開始日 _
																								, .対象_7X_小規模多機能_市町村独自加算 _
																								, s対象_サービス提供体制強化加算 _
																								, .対象_XX_介護職員処遇改善加算 _
																							   , .Is同一建物居住減算 _
																								, is小規模多機能_サービス種別は選択によって更新された項目である _
																								 )

					Dim obj週間小規模多機能 As New c吹き出し_週間_73_小規模多機能(.対象_曜日, c月間_小規模多機能, m請求計算情報, objTmp週間_予定さらに詳細 Is Nothing)
					Run.Showサービス種類吹き出し(obj週間小規模多機能)

				Case 75 '予防小規模多機能サービス

					' Follows code 73, minus the 認知症 and 看護職員 options, with the defaults from the
					' 75 entries.
					Dim s対象_小規模多機能_過少サービス減算 As String
					Dim s対象_小規模多機能_事業開始時支援加算 As String

					s対象_小規模多機能_過少サービス減算 = .対象_7X_小規模多機能_過少サービス減算あり
					s対象_小規模多機能_事業開始時支援加算 = .対象_7X_小規模多機能_事業開始時支援加算


					If objTmp週間_予定さらに詳細 Is Nothing Then

						s対象_小規模多機能_過少サービス減算 = mCashManager.m初期値情報.val対象_75_過少サービス減算

						If 2 = fc.ToInt(objサービス事業所.f_Get事象優先_事業所体制_小規模多機能_事業開始時支援加算(int事業所別加算種類_事業所マスタ用, fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初)), False) Then
							s対象_小規模多機能_事業開始時支援加算 = mCashManager.m初期値情報.val対象_75_事業開始時支援加算
						End If
					End If

					Dim is小規模多機能_サービス種別は選択によって更新された項目である As Boolean = False

					If en.小規模多機能サービス種別.未定義 <> Me.m小規模多機能サービス種別 Then
						is小規模多機能_サービス種別は選択によって更新された項目である = True

						If True = Run.吹き出し表示直前の_スケジュールは新規吹き出し Then
							.対象_7X_小規模多機能_サービス種別 = c共通_各サービス.小規模多機能.Get小規模多機能サービス名(Me.m小規模多機能サービス種別)
						End If
					End If


					Dim c月間_予防小規模多機能 As New c月間スケジュール75_予防小規模多機能(fc.ToInt(.対象_サービス種類, False), True, .更新キー, objサービス事業所, m請求計算情報.公費リスト _
							, str吹き出し直前のサービス種類 _
							 , .サービス開始日時, .サービス終了日時 _
							 , s対象_加算_欠陥時介護 _
							 , .対象_7X_小規模多機能_サービス種別 _
							 , False, 0, 0 _
							 , Nothing _
											, "2" = Mid(s対象_小規模多機能_過少サービス減算, 1, 1) _
											, s対象_小規模多機能_事業開始時支援加算 _
					   , objサービス事業所.詳細_介護予防小規模多機能_事業開始日 _
					  , s対象_サービス提供体制強化加算 _
					  , .対象_XX_介護職員処遇改善加算 _
					  , .Is同一建物居住減算 _
					 , is小規模多機能_サービス種別は選択によって更新された項目である _
					 )


					Dim obj週間予防小規模多機能 As New c吹き出し_週間_75_予防小規模多機能(.対象_曜日, c月間_予防小規模多機能, m請求計算情報, objTmp週間_予定さらに詳細 Is Nothing)
					Run.Showサービス種類吹き出し(obj週間予防小規模多機能)

				Case 71

					' This code has no new-record defaults. The balloon instead receives is新規
					' directly.
					Dim objC月間 As New c月間スケジュール71_夜間訪問介護(fc.ToInt(.対象_サービス種類, False), True, .更新キー, objサービス事業所, m請求計算情報.公費リスト _
							, .サービス開始日時, .サービス終了日時 _
								, .対象_71_夜間訪問_介護費区分 _
								, .対象_71_夜間訪問_サービス区分 _
								, .対象_71_夜間訪問_２４時間通報対応加算 _
								, .対象_71_夜間訪問_市町村独自加算 _
								, False, 0, 0 _
								, Nothing _
								, s対象_サービス提供体制強化加算, .対象_XX_介護職員処遇改善加算 _
							   , .Is同一建物居住減算 _
							   )

					Dim obj月間週間 As New c吹き出し_週間_71_夜間訪問介護(.対象_曜日, objC月間, m請求計算情報, is新規)

					Run.Showサービス種類吹き出し(obj月間週間)

				Case 99
					' A value that does not start with "1" becomes "2.あり" when a start time
					' exists. Example: an empty value with a 10:00 start becomes "2.あり", while a
					' value starting with "1" is kept. Codes with no Case here show nothing and
					' return normally.
					Dim s99_時間指定区分 As String = .対象_99_時間指定区分
					If "1" <> Mid(.対象_99_時間指定区分, 1, 1) Then
						If Not mAdo.isNullDate(.サービス開始日時) Then
							s99_時間指定区分 = "2.あり"
						End If
					End If

					Dim c月間_自費99 As New c月間スケジュール99_保険外(fc.ToInt(.対象_サービス種類, False), True, .更新キー, objサービス事業所, m請求計算情報.公費リスト _
					, .サービス開始日時, .サービス終了日時 _
						, .対象_99_保険外コード _
						, .対象_99_サービス単位 _
						, s99_時間指定区分 _
						, .対象_99_時間重複チェック _
						, .対象_99_単価 _
						, .対象_99_保険外事業所名 _
					  )

					Dim objWeek自費 As New c吹き出し_週間_99_保険外(.対象_曜日, c月間_自費99, m請求計算情報)

					Run.Showサービス種類吹き出し(objWeek自費)

			End Select

		End With

		End With
		End With

	End Sub

End Class
