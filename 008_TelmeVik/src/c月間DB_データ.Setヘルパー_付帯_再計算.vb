' Fills the derived fields of a monthly schedule record. It copies or clears the helper
' assignment, builds the list of extra non-insurance charges for the record's service type, and
' recalculates the service code and its name. Set付帯サービス情報 takes a charge template from
' mCashManager's initial values and keeps only the registered services that pass the type checks.
' Setサービスコード再計算 looks up the insurance record for the start date and the office's settings for
' that month. It first applies the staff-shortage status from the Shared Set欠員または超過_減算状況, which
' returns its results through ByRef outputs, and then hands each type to Ver4対応_サービスコード.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class c月間DB_データ
	Implements I介護スケジュール_初回加算
	Implements IComparable

	'**データ******************************************


	Public Sub Setヘルパーアサイン情報(ByVal i設定用_月間スケジュール As c月間DB_データ)

		With Me
			' With no source record, the assignment fields are reset to blanks and zero. The
			' initial helper IDs are left as they were here; only the copy branch sets them.
			If i設定用_月間スケジュール Is Nothing Then

				.担当者_ID1 = ""
				.担当者_ID2 = ""
				.担当者_ID3 = ""
				.担当者_ID4 = ""

				.HA_合成単位数 = 0
				.HA_実績フラグ = ""
				.HA_割当メッセージ = ""
				.HA_割当済みフラグ = ""
				.HA_個別展開済みフラグ = ""
				.HA_サービス提供記録簿有り = ""
				.HA_コメント = ""
				.HA_実績管理でデータ更新済 = ""
				.HA_追加サービスフラグ = ""
				.HA_変更直前ヘルパー１id = ""
				.HA_変更直前ヘルパー２id = ""

				.HA_交通費 = 0
				.HA_ヘルパー２id_交通費 = 0
			Else

				.担当者_ID1 = i設定用_月間スケジュール.担当者_ID1
				.担当者_ID2 = i設定用_月間スケジュール.担当者_ID2
				.担当者_ID3 = i設定用_月間スケジュール.担当者_ID3
				.担当者_ID4 = i設定用_月間スケジュール.担当者_ID4

				.HA_合成単位数 = i設定用_月間スケジュール.HA_合成単位数
				.HA_実績フラグ = i設定用_月間スケジュール.HA_実績フラグ
				.HA_割当メッセージ = i設定用_月間スケジュール.HA_割当メッセージ
				.HA_割当済みフラグ = i設定用_月間スケジュール.HA_割当済みフラグ
				.HA_個別展開済みフラグ = i設定用_月間スケジュール.HA_個別展開済みフラグ
				.HA_サービス提供記録簿有り = i設定用_月間スケジュール.HA_サービス提供記録簿有り
				.HA_コメント = i設定用_月間スケジュール.HA_コメント
				.HA_実績管理でデータ更新済 = i設定用_月間スケジュール.HA_実績管理でデータ更新済
				.HA_追加サービスフラグ = i設定用_月間スケジュール.HA_追加サービスフラグ
				.HA_初期ヘルパー１id = i設定用_月間スケジュール.HA_初期ヘルパー１id
				.HA_初期ヘルパー２id = i設定用_月間スケジュール.HA_初期ヘルパー２id
				.HA_変更直前ヘルパー１id = i設定用_月間スケジュール.HA_変更直前ヘルパー１id
				.HA_変更直前ヘルパー２id = i設定用_月間スケジュール.HA_変更直前ヘルパー２id

				.HA_交通費 = i設定用_月間スケジュール.HA_交通費
				.HA_ヘルパー２id_交通費 = i設定用_月間スケジュール.HA_ヘルパー２id_交通費

			End If
		End With
	End Sub


	''' <summary>
	''' Rebuilds 課金情報_リスト from a per-type template, so it must run after 対象_サービス種類 and the 7X
	''' sub-type are set.
	''' </summary>
	Public Sub Set付帯サービス情報()
		Dim i_サービス種類 As Integer
		Dim i課金情報リスト_付帯サービス As String

		With Me
			i_サービス種類 = fc.ToInt(.対象_サービス種類, False)

			' Types not listed below, and type 13 or 76 rows flagged Is地域密着型_7X_減算独立行, keep this
			' empty template and end with an empty charge list.
			i課金情報リスト_付帯サービス = ""

			Select Case i_サービス種類
				Case 11
					i課金情報リスト_付帯サービス = mCashManager.m初期値情報.介護_11_課金情報

				Case 12
					i課金情報リスト_付帯サービス = mCashManager.m初期値情報.入浴_12_課金情報

				Case 13
					If Me.Is地域密着型_7X_減算独立行 = True Then
					Else
						i課金情報リスト_付帯サービス = mCashManager.m初期値情報.看護_13_課金情報
					End If

				Case 14
					i課金情報リスト_付帯サービス = mCashManager.m初期値情報.訪問_14_課金情報

				Case 15
					i課金情報リスト_付帯サービス = mCashManager.m初期値情報.通所_課金情報

				Case 16
					i課金情報リスト_付帯サービス = mCashManager.m初期値情報.通所_16_課金情報

				Case 17
					i課金情報リスト_付帯サービス = mCashManager.m初期値情報.用具_17_課金情報

				Case 71
					i課金情報リスト_付帯サービス = mCashManager.m初期値情報.地域_71_課金情報

				Case 72
					i課金情報リスト_付帯サービス = mCashManager.m初期値情報.通所_72_課金情報

				Case 31
					i課金情報リスト_付帯サービス = mCashManager.m初期値情報.療養_31_課金情報

				' Types 73 and 77 choose a template by 対象_7X_小規模多機能_サービス種別: 3 selects the plain
				' template, 2 the visit one, 1 the 通い one and 6 the 看護 one. Any other value leaves
				' the list empty.
				Case 73, 77
					If 3 = fc.ToInt(Me.対象_7X_小規模多機能_サービス種別, False) Then
						i課金情報リスト_付帯サービス = mCashManager.m初期値情報.地域_73_課金情報
					ElseIf 2 = fc.ToInt(Me.対象_7X_小規模多機能_サービス種別, False) Then
						i課金情報リスト_付帯サービス = mCashManager.m初期値情報.地域_73_課金情報_訪問
					ElseIf 1 = fc.ToInt(Me.対象_7X_小規模多機能_サービス種別, False) Then
						i課金情報リスト_付帯サービス = mCashManager.m初期値情報.地域_73_課金情報_通い
					ElseIf 6 = fc.ToInt(Me.対象_7X_小規模多機能_サービス種別, False) Then
						i課金情報リスト_付帯サービス = mCashManager.m初期値情報.地域_77_課金情報_看護
					End If


				Case 61
					i課金情報リスト_付帯サービス = mCashManager.m初期値情報.介護_61_課金情報

				Case 62
					i課金情報リスト_付帯サービス = mCashManager.m初期値情報.入浴_62_課金情報

				Case 63
					i課金情報リスト_付帯サービス = mCashManager.m初期値情報.看護_63_課金情報

				Case 64
					i課金情報リスト_付帯サービス = mCashManager.m初期値情報.訪問_64_課金情報

				Case 65
					i課金情報リスト_付帯サービス = mCashManager.m初期値情報.通所_65_課金情報

				Case 66
					i課金情報リスト_付帯サービス = mCashManager.m初期値情報.通所_66_課金情報

				Case 67
					i課金情報リスト_付帯サービス = mCashManager.m初期値情報.用具_67_課金情報

				Case 74
					i課金情報リスト_付帯サービス = mCashManager.m初期値情報.通所_74_課金情報

				Case 34
					i課金情報リスト_付帯サービス = mCashManager.m初期値情報.療養_34_課金情報

				' Type 75 uses the same sub-type choice but has no branch for 6.
				Case 75
					If 3 = fc.ToInt(Me.対象_7X_小規模多機能_サービス種別, False) Then
						i課金情報リスト_付帯サービス = mCashManager.m初期値情報.地域_75_課金情報
					ElseIf 2 = fc.ToInt(Me.対象_7X_小規模多機能_サービス種別, False) Then
						i課金情報リスト_付帯サービス = mCashManager.m初期値情報.地域_75_課金情報_訪問
					ElseIf 1 = fc.ToInt(Me.対象_7X_小規模多機能_サービス種別, False) Then
						i課金情報リスト_付帯サービス = mCashManager.m初期値情報.地域_75_課金情報_通い
					End If

				Case 76
					If Me.Is地域密着型_7X_減算独立行 = True Then
					Else
						i課金情報リスト_付帯サービス = mCashManager.m初期値情報.地域_76_課金情報
					End If
			End Select

			Dim i課金情報リスト_データ_付帯サービス As String

			Dim i課金情報リスト_付帯サービス_Ver3() As String

			Dim i課金情報 As String
			Dim i課金情報個別() As String

			Dim i_サービス As cデータ_登録_保険外サービス

			i課金情報リスト_データ_付帯サービス = ""


			' The template separates entries with "&r_" markers, which are turned into vbCr and
			' split. For example, "A<TAB>X&r_B<TAB>Y" becomes two entries.
			i課金情報リスト_付帯サービス_Ver3 = Split(Replace(i課金情報リスト_付帯サービス, "&r_", vbCr), vbCr)

			' The entry array and each split entry are passed through RedimPreserve, so that index
			' 1 can be read for the lookup below.
			i課金情報リスト_付帯サービス_Ver3 = fc.s文字関係.RedimPreserve(i課金情報リスト_付帯サービス_Ver3, 5)

			For Each i課金情報 In i課金情報リスト_付帯サービス_Ver3

				i課金情報個別 = Split(i課金情報, vbTab)
				i課金情報個別 = fc.s文字関係.RedimPreserve(i課金情報個別, 1)

				' Only the second tab field of each entry is used, as the non-insurance service
				' key. The stored line takes 分類 and 課金コード from the registered service itself.
				i_サービス = mCashManager.Get保険外サービス情報(i課金情報個別(1))

				' Entries whose looked-up service has an empty 課金コード are dropped.
				If "" <> i_サービス.課金コード Then

					' Only services with 介護保険サービス種類との関連 equal to 2 are kept. For the day-care
					' pairs 15/65, 16/66 and 72/74, the service must also have the matching type
					' flag set. Other types need no flag.
					If 2 = fc.ToInt(i_サービス.介護保険サービス種類との関連, False) Then

						If (15 = i_サービス種類 Or 65 = i_サービス種類) And i_サービス.種類15_通所介護 = False Then
							Continue For
						End If

						If (16 = i_サービス種類 Or 66 = i_サービス種類) And i_サービス.種類16_通所リハ = False Then
							Continue For
						End If

						If (72 = i_サービス種類 Or 74 = i_サービス種類) And i_サービス.種類72_地域密着通所介護 = False Then
							Continue For
						End If


						' Each kept service appends "分類<TAB>課金コード<CR>", so a non-empty result
						' always ends with vbCr.
						i課金情報リスト_データ_付帯サービス = i課金情報リスト_データ_付帯サービス & i_サービス.分類 & vbTab & i_サービス.課金コード & vbCr
					End If
				End If

			Next

			' The list is assigned even when empty, which clears charges set earlier.
			.課金情報_リスト = i課金情報リスト_データ_付帯サービス

		End With
	End Sub


	''' <summary>
	''' Recomputes 対象_サービスコード and 対象_サービスコード名称 from the care level at the service start, the office
	''' settings for that year-month and the record's own flags.
	''' </summary>
	Public Sub Setサービスコード再計算(ByVal mainData As c請求_月単位情報, ByVal cr As cCashRiyosya)

		Dim i_介護保険 As cCashHokensyo
		Dim i_事業所 As cCashJigyosyo
		Dim i_サービス種類 As Integer
		Dim i_SV_基本コード As String
		Dim isvコードsoeji As String
		Dim i_サービスコード As String

		Dim i_年月 As Integer


		With Me
			i_サービス種類 = fc.ToInt(.対象_サービス種類, False)

			i_介護保険 = cr.GetHokensyoInf(.サービス開始日時, True, "")
			' The year-month integer is passed to every office lookup, so the office settings in
			' force in the start month are used.
			i_年月 = fc.d日付関係.西暦YM_Int(.サービス開始日時)

			i_事業所 = mCashManager.Get_サービス事業所情報_PK_Key(Me.FK_サービス事業所)

			i_SV_基本コード = ""
			isvコードsoeji = ""
			i_サービスコード = ""

			' When no care level is recorded, no per-type calculation runs and i_SV_基本コード stays
			' empty. The current code and name are then left unchanged.
			If "" = i_介護保険.Yokaigodo Then
				'要介護度の記載無し
			Else

				Select Case i_サービス種類
					Case 15
						Dim i欠員超過状態 As String

						i欠員超過状態 = ""
						' This call can rewrite 対象_XX_減算指定 through ByRef. Its month-level output
						' goes into a local that is discarded here, and the same holds for types
						' 72, 74, 16, 73 and 75.
						Set欠員または超過_減算状況(i_サービス種類, Me.FK_サービス事業所, Me.サービス開始日時, Me.対象_XX_減算指定, i欠員超過状態)


						' The second argument is 0 when 対象_通所_日常生活上の世話 is non-empty and does not
						' start with "2", and 1 otherwise. For example, "1…" gives 0, while "" or
						' "2…" gives 1. Only type 15 also passes the office's large-scale flag for
						' the start date.
						Call Ver4対応_サービスコード.Get_15_ServiceCode(Me.対象_XX_減算指定, If(Me.対象_通所_日常生活上の世話 <> "" AndAlso "2" <> Mid(Me.対象_通所_日常生活上の世話, 1, 1), 0, 1), i_介護保険.Yokaigodo, Me.サービス開始日時, Me.サービス終了日時, isvコードsoeji, i_SV_基本コード, i_サービスコード, i_事業所.f_Get事象優先_事業所体制_施設区分(i_サービス種類, i_年月), i_事業所.詳細_通所介護_大規模事業所(Me.サービス開始日時))


					Case 72
						' 地域密着型通所サービス
						Dim i欠員超過状態 As String
						i欠員超過状態 = ""
						Set欠員または超過_減算状況(i_サービス種類, Me.FK_サービス事業所, Me.サービス開始日時, Me.対象_XX_減算指定, i欠員超過状態)


						Call Ver4対応_サービスコード.Get_72_ServiceCode(Me.対象_XX_減算指定, If(Me.対象_通所_日常生活上の世話 <> "" AndAlso "2" <> Mid(Me.対象_通所_日常生活上の世話, 1, 1), 0, 1), i_介護保険.Yokaigodo, Me.サービス開始日時, Me.サービス終了日時, isvコードsoeji, i_SV_基本コード, i_サービスコード, i_事業所.f_Get事象優先_事業所体制_施設区分(i_サービス種類, i_年月))


					Case 74
						Dim i欠員超過状態 As String
						i欠員超過状態 = ""
						Set欠員または超過_減算状況(i_サービス種類, Me.FK_サービス事業所, Me.サービス開始日時, Me.対象_XX_減算指定, i欠員超過状態)

						Call Ver4対応_サービスコード.Get_74_ServiceCode(Me.対象_XX_減算指定, If(Me.対象_通所_日常生活上の世話 <> "" AndAlso "2" <> Mid(Me.対象_通所_日常生活上の世話, 1, 1), 0, 1), i_介護保険.Yokaigodo, Me.サービス開始日時, Me.サービス終了日時, isvコードsoeji, i_SV_基本コード, i_サービスコード, i_事業所.f_Get事象優先_事業所体制_施設区分(i_サービス種類, i_年月))


					Case 16
						Dim i欠員超過状態 As String
						i欠員超過状態 = ""
						Set欠員または超過_減算状況(i_サービス種類, Me.FK_サービス事業所, Me.サービス開始日時, Me.対象_XX_減算指定, i欠員超過状態)


						Call Ver4対応_サービスコード.Get_16_ServiceCode(Me.対象_XX_減算指定, If(Me.対象_通所_日常生活上の世話 <> "" AndAlso "2" <> Mid(Me.対象_通所_日常生活上の世話, 1, 1), 0, 1), i_介護保険.Yokaigodo, Me.サービス開始日時, Me.サービス終了日時, isvコードsoeji, i_SV_基本コード, i_サービスコード, i_事業所.f_Get事象優先_事業所体制_施設区分(i_サービス種類, i_年月), i_事業所.f_Get事象優先_事業所体制_通所リハ_施設区分_病院または老健(i_サービス種類, i_年月))


					Case 65
						' For types 65 and 66, the month-level reduction is kept on the record and
						' copied to mainData, so the monthly billing data carries the same value.
						Set欠員または超過_減算状況(i_サービス種類, Me.FK_サービス事業所, Me.サービス開始日時, Me.対象_XX_減算指定, Me.対象_65_月単位_減算指定)
						mainData.対象_65_減算指定 = Me.対象_65_月単位_減算指定

						' The proration flag is passed as 1 when it is set and Integer.MinValue
						' when it is not.
						Call Ver4対応_サービスコード.Get_65_ServiceCode(i_介護保険.Yokaigodo, Me.対象_65_月単位_減算指定, CInt(IIf(mainData.対象_65_給付単位_日割有無, 1, Integer.MinValue)), Me.サービス開始日時, Me.サービス終了日時, isvコードsoeji, i_SV_基本コード, i_サービスコード)

					Case 66
						Set欠員または超過_減算状況(i_サービス種類, Me.FK_サービス事業所, Me.サービス開始日時, Me.対象_XX_減算指定, Me.対象_66_月単位_減算指定)
						mainData.対象_66_減算指定 = Me.対象_66_月単位_減算指定

						Call Ver4対応_サービスコード.Get_66_ServiceCode(i_介護保険.Yokaigodo, Me.対象_66_月単位_減算指定, CInt(IIf(mainData.対象_66_給付単位_日割有無, 1, Integer.MinValue)), Me.サービス開始日時, Me.サービス終了日時, isvコードsoeji, i_SV_基本コード, i_サービスコード, i_事業所.f_Get事象優先_事業所体制_通所リハ_施設区分_病院または老健(i_サービス種類, i_年月))


					Case 21
						Call Ver4対応_サービスコード.Get_21_ServiceCode(Me.サービス開始日時, Me.対象_短期_居住の種類, Me.対象_XX_減算指定, i_介護保険.Yokaigodo, Me.対象_短期_夜勤勤務条件基準外, Me.対象_短期_ユニットケア体制未整備, isvコードsoeji, i_SV_基本コード, i_サービスコード, i_事業所.f_Get事象優先_事業所体制_施設区分(i_サービス種類, i_年月), i_事業所.f_Get事象優先_事業所体制_短期系_ユニットケア体制(i_サービス種類, i_年月), i_事業所.f_Get事象優先_事業所体制_職員欠員(i_サービス種類, i_年月), i_事業所.f_Get事象優先_事業所体制_短期系_夜間勤務条件(i_サービス種類, i_年月))


					Case 24
						Call Ver4対応_サービスコード.Get_24_ServiceCode(Me.サービス開始日時, Me.対象_短期_居住の種類, Me.対象_XX_減算指定, i_介護保険.Yokaigodo, Me.対象_短期_夜勤勤務条件基準外, Me.対象_短期_ユニットケア体制未整備, isvコードsoeji, i_SV_基本コード, i_サービスコード, i_事業所.f_Get事象優先_事業所体制_施設区分(i_サービス種類, i_年月), i_事業所.f_Get事象優先_事業所体制_短期系_ユニットケア体制(i_サービス種類, i_年月), i_事業所.f_Get事象優先_事業所体制_職員欠員(i_サービス種類, i_年月), i_事業所.f_Get事象優先_事業所体制_短期系_夜間勤務条件(i_サービス種類, i_年月))


					Case 22
						' The day-trip flag is true when 対象_短期_日帰りショート starts with "Y". Types 22
						' and 25 use the month-effective 短期老健_人員区分, while 23 and 26 read the
						' office's fixed staffing fields instead.
						Call Ver4対応_サービスコード.Get_22_ServiceCode(Me.サービス開始日時, Me.対象_短期_居住の種類, Me.対象_XX_減算指定, i_介護保険.Yokaigodo, "Y" = Mid(Me.対象_短期_日帰りショート, 1, 1), "", Me.対象_短期_夜勤勤務条件基準外, Me.対象_短期_ユニットケア体制未整備, isvコードsoeji, i_SV_基本コード, i_サービスコード, i_事業所.f_Get事象優先_事業所体制_施設区分(i_サービス種類, i_年月), i_事業所.f_Get事象優先_事業所体制_短期老健_人員区分(i_サービス種類, i_年月), i_事業所.f_Get事象優先_事業所体制_短期系_ユニットケア体制(i_サービス種類, i_年月), i_事業所.f_Get事象優先_事業所体制_職員欠員(i_サービス種類, i_年月), i_事業所.f_Get事象優先_事業所体制_短期系_夜間勤務条件(i_サービス種類, i_年月))

					Case 25
						Call Ver4対応_サービスコード.Get_25_ServiceCode(Me.サービス開始日時, Me.対象_短期_居住の種類, Me.対象_XX_減算指定, i_介護保険.Yokaigodo, Me.対象_短期_夜勤勤務条件基準外, Me.対象_短期_ユニットケア体制未整備, isvコードsoeji, i_SV_基本コード, i_サービスコード, i_事業所.f_Get事象優先_事業所体制_施設区分(i_サービス種類, i_年月), i_事業所.f_Get事象優先_事業所体制_短期老健_人員区分(i_サービス種類, i_年月), i_事業所.f_Get事象優先_事業所体制_短期系_ユニットケア体制(i_サービス種類, i_年月), i_事業所.f_Get事象優先_事業所体制_職員欠員(i_サービス種類, i_年月), i_事業所.f_Get事象優先_事業所体制_短期系_夜間勤務条件(i_サービス種類, i_年月))


					Case 23
						Call Ver4対応_サービスコード.Get_23_ServiceCode(Me.サービス開始日時, Me.対象_短期_居住の種類, Me.対象_XX_減算指定, i_介護保険.Yokaigodo, "Y" = Mid(Me.対象_短期_日帰りショート, 1, 1), "", Me.対象_短期_夜勤勤務条件基準外, Me.対象_短期_ユニットケア体制未整備, isvコードsoeji, i_SV_基本コード, i_サービスコード, i_事業所.f_Get事象優先_事業所体制_施設区分(i_サービス種類, i_年月), i_事業所.詳細_短期医療_人員区分, i_事業所.f_Get事象優先_事業所体制_短期系_ユニットケア体制(i_サービス種類, i_年月), i_事業所.f_Get事象優先_事業所体制_職員欠員(i_サービス種類, i_年月), i_事業所.f_Get事象優先_事業所体制_短期系_夜間勤務条件(i_サービス種類, i_年月))

					Case 26
						Call Ver4対応_サービスコード.Get_26_ServiceCode(Me.サービス開始日時, Me.対象_短期_居住の種類, Me.対象_XX_減算指定, i_介護保険.Yokaigodo, Me.対象_短期_夜勤勤務条件基準外, Me.対象_短期_ユニットケア体制未整備, isvコードsoeji, i_SV_基本コード, i_サービスコード, i_事業所.f_Get事象優先_事業所体制_施設区分(i_サービス種類, i_年月), i_事業所.詳細_介護予防短期医療_人員区分, i_事業所.f_Get事象優先_事業所体制_短期系_ユニットケア体制(i_サービス種類, i_年月), i_事業所.f_Get事象優先_事業所体制_職員欠員(i_サービス種類, i_年月), i_事業所.f_Get事象優先_事業所体制_短期系_夜間勤務条件(i_サービス種類, i_年月))

					Case 27
						' Type 27 is the only short-stay case here that passes no office settings.
						Call Ver4対応_サービスコード.Get_27_ServiceCode(Me.サービス開始日時, Me.対象_XX_減算指定, i_介護保険.Yokaigodo, isvコードsoeji, i_SV_基本コード, i_サービスコード)

					Case 38
						Call Ver4対応_サービスコード.Get_38_ServiceCode(Me.サービス開始日時, Me.対象_XX_減算指定, i_介護保険.Yokaigodo, Me.対象_短期_夜勤勤務条件基準外, isvコードsoeji, i_SV_基本コード, i_サービスコード, i_事業所.f_Get事象優先_事業所体制_施設区分(i_サービス種類, i_年月))

					Case 39
						Call Ver4対応_サービスコード.Get_39_ServiceCode(Me.サービス開始日時, Me.対象_XX_減算指定, i_介護保険.Yokaigodo, Me.対象_短期_夜勤勤務条件基準外, isvコードsoeji, i_SV_基本コード, i_サービスコード, i_事業所.f_Get事象優先_事業所体制_施設区分(i_サービス種類, i_年月))


					Case 73
						Dim i欠員超過状態 As String
						i欠員超過状態 = ""
						Set欠員または超過_減算状況(i_サービス種類, Me.FK_サービス事業所, Me.サービス開始日時, Me.対象_XX_減算指定, i欠員超過状態)

						' For types 73 and 75, the first argument is true when the sub-type starts
						' with "4". The under-service reduction is true when its flag starts with
						' "2".
						Call Ver4対応_サービスコード.Get_73_ServiceCode("4" = Mid(Me.対象_7X_小規模多機能_サービス種別, 1, 1), i_介護保険.Yokaigodo, Me.対象_XX_減算指定, CInt(IIf(mainData.対象_73_給付単位_日割有無, 1, Integer.MinValue)), Me.サービス開始日時, Me.サービス終了日時, "2" = Mid(Me.対象_7X_小規模多機能_過少サービス減算あり, 1, 1), Me.Is同一建物居住減算, isvコードsoeji, i_SV_基本コード, i_サービスコード)

					Case 75
						Dim i欠員超過状態 As String
						i欠員超過状態 = ""
						Set欠員または超過_減算状況(i_サービス種類, Me.FK_サービス事業所, Me.サービス開始日時, Me.対象_XX_減算指定, i欠員超過状態)

						Call Ver4対応_サービスコード.Get_75_ServiceCode("4" = Mid(Me.対象_7X_小規模多機能_サービス種別, 1, 1), i_介護保険.Yokaigodo, Me.対象_XX_減算指定, CInt(IIf(mainData.対象_75_給付単位_日割有無, 1, Integer.MinValue)), Me.サービス開始日時, Me.サービス終了日時, "2" = Mid(Me.対象_7X_小規模多機能_過少サービス減算あり, 1, 1), Me.Is同一建物居住減算, isvコードsoeji, i_SV_基本コード, i_サービスコード)

					' Type 77 needs a care level for each day rather than one level for the start
					' date, and it resolves the code through the master lookup instead of
					' Ver4対応_サービスコード.
					Case 77
						Dim i_77_Class As New c介護保険_77複合型サービス

						Dim i要介護度() As String
						Dim i日 As Integer
						Dim i_介護保険_日 As cCashHokensyo
						' Indices 1 to 31 hold the days and index 0 is unused. Days without a
						' HihoNo stay Nothing.
						ReDim i要介護度(31)

						' The loop runs to the last day of the start month, for example 30 for a
						' June start.
						For i日 = 1 To fc.d日付関係.日付D_Int(fc.d日付関係.月末(Me.サービス開始日時))

							i_介護保険_日 = cr.GetHokensyoInf(fc.d日付関係.西暦YMD_Date日指定(Me.サービス開始日時, i日), True, "")
							If "" <> i_介護保険_日.HihoNo Then
								i要介護度(i日) = i_介護保険_日.Yokaigodo
							End If

						Next

						' This record is passed as the only schedule in a new list, together with
						' itself and mainData. The code and name are then written directly, and
						' i_SV_基本コード stays empty, so the block below does not overwrite them.
						i_77_Class.s_set月間スケジュール等To介護保険情報(cr.PK_Key, True, i要介護度, New List(Of c月間DB_データ)({Me}), Me, mainData, Nothing)

						Call c介護保険_マスター情報取得.s_Get介護保険情報_コードと名称(i_77_Class)

						Me.対象_サービスコード = i_77_Class.dbMサービスコード
						Me.対象_サービスコード名称 = i_77_Class.dbMサービス名称

				End Select
			End If

			' For the other types, a non-empty base code replaces the stored code and the 添字
			' string becomes the name. The name gets a "30日超" prefix for schedules over 30 days,
			' so "X" becomes "30日超X".
			If "" <> i_SV_基本コード Then
				Me.対象_サービスコード = i_SV_基本コード

				If Me.Is30日超スケジュール = True Then
					Me.対象_サービスコード名称 = "30日超" & isvコードsoeji
				Else
					Me.対象_サービスコード名称 = isvコードsoeji
				End If

			End If

			If 99 = fc.ToInt(Me.対象_サービス種類, False) Then
				Dim i_保険外サービス As cデータ_登録_保険外サービス
				Dim i_保険外サービス名称 As String
				i_保険外サービス = mCashManager.Get保険外サービス情報(Me.対象_99_保険外コード)
				If "" = i_保険外サービス.課金コード Then
					i_保険外サービス名称 = fc.d日付関係.和暦YMDHM(Me.サービス開始日時) & " ～ " & fc.d日付関係.時間HM(Me.サービス終了日時, False)
				End If
			End If

		End With
	End Sub

	''' <summary>
	''' Shared, and works only through its arguments and mCashManager. o月間_情報 is read and written,
	''' and o月単位_情報 is always reset first.
	''' </summary>
	Public Shared Sub Set欠員または超過_減算状況(ByVal iSyurui As Integer, _
	ByVal iFK_事業所 As String, ByVal i対象日 As Date, _
	ByRef o月間_情報 As String, ByRef o月単位_情報 As String)

		o月単位_情報 = ""

		Dim iサービス種類別自社FK_事業所 As String
		Dim i職員欠員 As String

		' An empty own-office key is replaced with vbTab, so it can never match an empty iFK_事業所.
		iサービス種類別自社FK_事業所 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(iSyurui)

		If iサービス種類別自社FK_事業所 = "" Then
			iサービス種類別自社FK_事業所 = vbTab
		End If

		i職員欠員 = ""
		' The actual-records status is consulted only for the own office and the nine day-care,
		' small-scale and combined types listed.
		If iサービス種類別自社FK_事業所 = iFK_事業所 Then
			If 15 = iSyurui OrElse 16 = iSyurui OrElse 65 = iSyurui OrElse 66 = iSyurui OrElse 72 = iSyurui OrElse 74 = iSyurui OrElse 73 = iSyurui OrElse 75 = iSyurui OrElse 77 = iSyurui Then

				i職員欠員 = mCashManager.GetJissekiJisyo_Inf_職員欠員(iSyurui, False, i対象日)

				' If the record value converts to an integer above 1, the monthly value becomes
				' "職員欠員".
				If fc.ToInt(i職員欠員, False) > 1 Then
					o月間_情報 = "職員欠員"
				End If

			End If

		End If

		' An incoming or newly set monthly value other than "" or "なし" wins and is mirrored to the
		' month-level output. The ElseIf branch is reached only when the record value converts to
		' exactly 1, because values above 1 were already handled. In that case both outputs get
		' its text from the third character on.
		If o月間_情報 <> "" AndAlso o月間_情報 <> "なし" Then
			o月単位_情報 = o月間_情報
		ElseIf 1 <= fc.ToInt(i職員欠員, False) Then
			o月間_情報 = Mid(i職員欠員, 3)
			o月単位_情報 = o月間_情報
		Else
			' As a fallback, the office's fixed per-type shortage setting is used. A value above 1
			' sets "職員欠員" in both outputs. Otherwise o月単位_情報 stays "" and o月間_情報 keeps "" or "なし".
			Dim i1事業所情報 As cCashJigyosyo
			Dim i1職員欠員 As String
			i1職員欠員 = ""
			i1事業所情報 = mCashManager.Get_サービス事業所情報_PK_Key(iFK_事業所)

			If 15 = iSyurui Then
				i1職員欠員 = i1事業所情報.詳細_H15_通所介護_職員欠員
			ElseIf 16 = iSyurui Then
				i1職員欠員 = i1事業所情報.詳細_H15_通所リハ_職員欠員
			ElseIf 65 = iSyurui Then
				i1職員欠員 = i1事業所情報.詳細_介護予防通所介護_職員欠員
			ElseIf 66 = iSyurui Then
				i1職員欠員 = i1事業所情報.詳細_介護予防通所リハ_職員欠員
			ElseIf 72 = iSyurui Then
				i1職員欠員 = i1事業所情報.詳細_地域密着通所介護_職員欠員
			ElseIf 74 = iSyurui Then
				i1職員欠員 = i1事業所情報.詳細_介護予防地域密着通所介護_職員欠員
			ElseIf 73 = iSyurui Then
				i1職員欠員 = i1事業所情報.詳細_小規模多機能_職員欠員
			ElseIf 75 = iSyurui Then
				i1職員欠員 = i1事業所情報.詳細_介護予防小規模多機能_職員欠員
			ElseIf 77 = iSyurui Then
				i1職員欠員 = i1事業所情報.詳細_複合型サービス_職員欠員
			End If

			If 1 < fc.ToInt(i1職員欠員, False) Then
				o月間_情報 = "職員欠員"
				o月単位_情報 = o月間_情報
			End If

		End If

	End Sub

End Class
