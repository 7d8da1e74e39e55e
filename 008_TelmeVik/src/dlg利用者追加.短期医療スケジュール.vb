' Creates one test client for each allowed combination of short-term medical stay type, care
' level, deficiency factor and unit factor, using service type 23, or 26 when is予防 is set. Each
' client gets insured-card data, a monthly plan header and a set of monthly schedule rows. Nested
' loops over string arrays build each client's given name and kana from the array items and their
' indexes, and InStr rules skip the combinations that are not allowed. Inner loops over the ⅰ/ⅱ
' and night-shift factors write one schedule row per pair, and each row's service code is looked
' up from a service name composed from the same items. A row counter, the ByRef base number and
' the progress dialog are shared across all iterations.
Option Strict Off
Option Explicit On

Partial Public Class dlg利用者追加
	Inherits System.Windows.Forms.Form


	'*******************************************************************
	'* 機能      : 短期医療サービス計画CMの作成
	'*
	'* 戻り値    :
	'*
	'* 機能説明  :
	'*
	'* 備考      : 【医療系短期サービスの置き換えについて】
	'*
	'*             入院形態別に必要なサービスを作成した方が将来楽だが、
	'*             以下のような問題が起こる。
	'*             ①.療養型では別の入院が入る場合がある。
	'*             ②.認知症では利用者が受入れ精神をﾕﾆｯﾄに変更する場合がある。
	'*
	'*             管理者の modOrder.sブロック_短期医療 でスケジュールを管理しており、
	'*             スケジュールの自動計画で開始時間をずらしている。
	'*
	'*             モードを限定し対応すれば置き換え可能かもしれないが、
	'*             ①通常の通所系の短期を置き換え使用した場合の動作
	'*              や、
	'*             ②予実間の計上位置の動作
	'*              検証を要する。手っ取り早く作った場合の影響が大き過ぎ作成断念
	'*
	'* 作成日時  : 2017/09/04(月) 12:15:51
	'*
	'* 履歴      : 検討の結果断念した
	'*******************************************************************
	Private Sub create23_26短期医療スケジュール(ByVal adoObj As cAdo, ByVal i作成年月 As Integer, _
					ByVal i事業所情報List() As cデータ_登録_事業所, ByRef io利用者連続登録時の基数 As Integer, _
					ByVal i居宅介護支援事業所キャッシュ As cCashJigyosyo, _
					ByVal is予防 As Boolean, ByVal i姓 As String, ByVal i姓_カナ As String, ByVal dlg As d請求計算_進行状況)

		' Holds 18 stay types. The index into this array also selects the matching abbreviation in
		' 基本情報_略 and the matching office in i事業所情報List, so all three must stay in the same order.
		Dim 療養_経過型 As String() = New String() {"病院療養短期Ⅰ", "病院療養短期Ⅱ", "病院療養短期Ⅲ", "ユ病院療養短期", _
												 "病院経過短期Ⅰ", "病院経過短期Ⅱ", "ユ病院経過短期", _
												 "診療所短期Ⅰ", "診療所短期Ⅱ", "ユ診療所短期", _
												 "認知症型短期Ⅰ", "認知症型短期Ⅱ", "認知症型短期Ⅲ", "認知症型短期Ⅳ", "認知症型短期Ⅴ", "ユ認知症型短期Ⅰ", "ユ認知症型短期Ⅱ", _
												 "認知症経過型短期"}

		' Selects the first or second schedule slot: ⅱ moves the row's day forward by 14.
		Dim 因子_Ⅰⅱ As String() = New String() {"ⅰ", "ⅱ"}

		Dim 因子_1から5 As String() = New String() {"１", "２", "３", "４", "５"}
		If is予防 Then
			因子_1から5 = New String() {"１", "２"}
		End If

		' The first item is blank and means no deficiency. Only the non-blank items take part in
		' the skip rules and the name suffixes.
		Dim 因子_A欠 As String() = New String() {"", "定超", "欠１", "欠３", "欠４", "欠５"}

		Dim 因子_Aa As String() = New String() {"", "夜勤減", "夜勤Ⅰ", "夜勤Ⅱ", "夜勤Ⅲ", "夜勤Ⅳ"}

		Dim 因子_Ab As String() = New String() {"", "未"}

		Dim 基本情報_略 As String() = New String() {"療Ⅰ", "療Ⅱ", "療Ⅲ", "ユ療", "経Ⅰ", "経Ⅱ", "ユ経", "診Ⅰ", "診Ⅱ", "ユ診", _
			"認Ⅰ", "認Ⅱ", "認Ⅲ", "認Ⅳ", "認Ⅴ", "ユⅠ", "ユⅡ", "認過"}

		' Maps each 因子_A欠 index to a one-letter marker for the client's given name: 定超→超, 欠１→欠,
		' 欠３→a, 欠４→b, 欠５→c.
		Dim 記号前 As String() = New String() {"", "超", "欠", "a", "b", "c"}


		'## 2012/11/14 C#から移植 #################################
		If dlg IsNot Nothing Then
			dlg.pbar進行状況.Value = 0
			' The total multiplies five array lengths before any skip, so it is larger than the
			' number of clients actually created. For non-preventive runs it is 18*2*5*6*6 = 6480.
			dlg.Total利用者数 = 療養_経過型.Length * 因子_Ⅰⅱ.Length * 因子_1から5.Length * 因子_A欠.Length * 因子_Aa.Length
			dlg.pbar進行状況.Maximum = dlg.Total利用者数
		End If
		'###########################################################

		Dim サービス種類 As Integer = 23
		' Combined with f1 later to give the care level passed to the insured card, for example
		' "要介護３".
		Dim 要介護 As String = "要介護"
		If is予防 Then
			サービス種類 = 26
			要介護 = "要支援"
		End If

		Dim サービス種類名称 As String = c請求_基本.Getサービス種類名称(サービス種類, en.Getサービス種類名称_オプション.番号つき)

		' Counts schedule rows across the whole run and is never reset, so each row's key suffix
		' ("0000", "0001", …) keeps rising from client to client.
		Dim 単位_区分_要介護 As Integer = 0
		' Amount added to the caller's base number for each client created. Because the base is
		' ByRef, the caller sees the total.
		Dim 利用者連続登録時の加算数 As Integer = 13

		' cFor exposes _pInt処理中Index, the position of the current item, which the name, kana and
		' office lookups use.
		Dim 療養_経過型For As New cFor(Of String)(療養_経過型, cFor(Of String).en処理順.先頭から)
		For Each f0 As String In 療養_経過型For
			Dim 因子_1から5For As New cFor(Of String)(因子_1から5, cFor(Of String).en処理順.先頭から)
			For Each f1 As String In 因子_1から5For
				Dim 因子_A欠For As New cFor(Of String)(因子_A欠, cFor(Of String).en処理順.先頭から)
				For Each f2 As String In 因子_A欠For
					' Any deficiency factor other than 定超 skips every 診療所 type.
					If 0 < InStr(f2, "欠") Then
						If 0 < InStr(f0, "診療所") Then _
							Continue For
					End If

					' 欠１ is kept only for: 病院経過 types other than Ⅰ, 病院療養 Ⅲ and its ユ type, ユ認知症
					' types, and 認知症型 Ⅰ, Ⅳ and Ⅴ.
					If 0 < InStr(f2, "欠１") Then
						If 0 < InStr(f0, "病院") Then
							If 0 < InStr(f0, "経") Then
								If 0 < InStr(f0, "Ⅰ") Then
									Continue For
								End If
							Else
								If 0 < InStr(f0, "Ⅰ") OrElse 0 < InStr(f0, "Ⅱ") Then
									Continue For
								End If
							End If
						Else
							If 0 < InStr(f0, "ユ") Then
							Else
								If 0 < InStr(f0, "Ⅰ") OrElse 0 < InStr(f0, "Ⅳ") Then
								ElseIf Not 0 < InStr(f0, "Ⅴ") Then
									Continue For
								End If
							End If
						End If
					End If

					' 欠３/欠５ are kept only for: 病院経過Ⅱ, 病院療養Ⅲ, ユ認知症 types, 認知症経過型, and 認知症型 Ⅰ, Ⅳ and
					' Ⅴ.
					If 0 < InStr(f2, "欠３") OrElse 0 < InStr(f2, "欠５") Then
						If 0 < InStr(f0, "病院") Then
							If 0 < InStr(f0, "経") Then
								If 0 < InStr(f0, "Ⅱ") Then
								Else
									Continue For
								End If
							Else
								If 0 < InStr(f0, "Ⅲ") Then
								Else
									Continue For
								End If
							End If
						Else
							If 0 < InStr(f0, "ユ") OrElse 0 < InStr(f0, "経") Then
							Else
								If 0 < InStr(f0, "Ⅰ") OrElse 0 < InStr(f0, "Ⅳ") Then
								ElseIf Not 0 < InStr(f0, "Ⅴ") Then
									Continue For
								End If
							End If
						End If
					End If

					Dim 因子_AbFor As New cFor(Of String)(因子_Ab, cFor(Of String).en処理順.先頭から)
					For Each f3 As String In 因子_AbFor
						' The unit factor 未 applies only to ユ types. Every other type gets only
						' the blank pass.
						If "" <> f3 Then
							If 0 < InStr(f0, "ユ") Then
							Else
								Continue For
							End If
						End If

						Dim 単位_再計算_短期_療養_経過_ユニット_欠_夜勤_未 As String = ""
						Dim 単位_区分_療養_経過_ユニット As String = ""

						単位_区分_療養_経過_ユニット &= Format(療養_経過型For._pInt処理中Index, "00")
						単位_区分_療養_経過_ユニット &= "ｹﾞﾝ" & 因子_A欠For._pInt処理中Index
						単位_区分_療養_経過_ユニット &= "ﾕ" & 因子_AbFor._pInt処理中Index
						単位_区分_療養_経過_ユニット &= "ｶ" & 因子_1から5For._pInt処理中Index

						単位_再計算_短期_療養_経過_ユニット_欠_夜勤_未 &= 基本情報_略(療養_経過型For._pInt処理中Index)

						単位_再計算_短期_療養_経過_ユニット_欠_夜勤_未 &= 因子_1から5(因子_1から5For._pInt処理中Index)

						If "" <> f2 Then
							単位_再計算_短期_療養_経過_ユニット_欠_夜勤_未 &= 記号前(因子_A欠For._pInt処理中Index)
						End If

						If "" <> f3 Then
							単位_再計算_短期_療養_経過_ユニット_欠_夜勤_未 &= 因子_Ab(因子_AbFor._pInt処理中Index)
						End If

						Dim i後登録利用者 As cデータ_利用者_基本 = Nothing

						' A client with the same surname and given name raises an assertion, and
						' all of that client's records are skipped.
						If Me.find利用者By氏名(i姓, 単位_再計算_短期_療養_経過_ユニット_欠_夜勤_未) Is Nothing Then
							i後登録利用者 = New cデータ_利用者_基本

							With i後登録利用者
								.姓 = i姓
								.名 = 単位_再計算_短期_療養_経過_ユニット_欠_夜勤_未
								.姓_ﾌﾘｶﾞﾅ = i姓_カナ
								.名_ﾌﾘｶﾞﾅ = 単位_区分_療養_経過_ユニット
								.性別 = "女性"
								.生年月日 = "昭和5年6月1日"
								.担当者コード_利用者 = Me.mデータ_職員.SyokuinCode
								' Passes the first day of the creation month with -1 to 翌月または前月 to
								' set the service start date.
								.サービス開始日 = fc.d日付関係.翌月または前月(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), -1)
							End With

							Me.s_create利用者基本情報(adoObj, i後登録利用者)

							io利用者連続登録時の基数 += 利用者連続登録時の加算数

							Me.s_create被保険者証情報(adoObj, i後登録利用者.PK_利用者, _
										False, 要介護 & f1, i居宅介護支援事業所キャッシュ, _
										False, False, io利用者連続登録時の基数, False, False)

							' After the loops end, this field holds the key of the last client
							' created.
							mFK_利用者_新規追加後 = i後登録利用者.PK_利用者

							'##  C#から移植 #############################
							If dlg IsNot Nothing Then
								With dlg
									' Advances the bar only while it stays within the maximum;
									' past that point the code raises an assertion instead.
									If .pbar進行状況.Value + 1 <= .pbar進行状況.Maximum Then
										.pbar進行状況.Value += 1
									Else
										'# ASSERT
										fc._Assert(False, "利用者カウンタ オーバー？")
									End If

									.Refresh()
									.lblMsg.Text = サービス種類名称 & "　" & i後登録利用者.姓 & " " & i後登録利用者.名 & " を作成中..."
									.lblMsg.Refresh()
									fc._DoEvents()
								End With
							End If
							'############################################

						Else
							fc._Assert(False, "同一利用者が存在 - " & i姓 & " " & 単位_再計算_短期_療養_経過_ユニット_欠_夜勤_未)
							Continue For
						End If

						Dim c_月単位 = New c請求_月単位情報(i後登録利用者.PK_利用者, i作成年月)
						With c_月単位
							' Key format is client key_creation month_0. Each schedule row below
							' repeats it as its FK_XXメイン.
							.PK_XXメイン = i後登録利用者.PK_利用者 & "_" & i作成年月 & "_" & "0"
							.XX_状態 = "暫定"

							.ケアプラン_担当者コード = Me.mデータ_職員.SyokuinCode
							.ケアプラン_担当者名 = Me.mデータ_職員.氏名
							.ケアプラン_専門員番号 = Me.mデータ_職員.SenmonCode

							For Each adoR As cAdo In New SelectAppend("T_予定管理_月単位情報", adoObj)
								adoR.Append()
								.SaveData_Ado(adoObj, en.プランまたは実績.プラン)
							Next
						End With

						Dim 因子_ⅠⅱFor As New cFor(Of String)(因子_Ⅰⅱ, cFor(Of String).en処理順.先頭から)
						For Each f4 As String In 因子_ⅠⅱFor
							Dim 因子_AaFor As New cFor(Of String)(因子_Aa, cFor(Of String).en処理順.先頭から)
							For Each f5 As String In 因子_AaFor
								' Night-shift factors apply only to 病院 types. They are shortened
								' to 夜… when the run is preventive or a deficiency factor is set.
								If "" <> f5 Then
									If 0 < InStr(f0, "病院") Then
									Else
										Continue For
									End If

									If is予防 OrElse "" <> f2 Then
										f5 = Replace(f5, "夜勤", "夜")
									End If
								End If

								Dim c_月間 = New c月間DB_データ

								With c_月間
									.更新キー = System.Guid.NewGuid.ToString
									.FK_XXメイン = i後登録利用者.PK_利用者 & "_" & i作成年月 & "_" & "0"
									.PK_XX居宅月間 = .FK_XXメイン & "_" & Format(単位_区分_要介護, "0000")
									単位_区分_要介護 += 1
									.FK_利用者 = i後登録利用者.PK_利用者
									' Needs at least 18 entries in i事業所情報List, in the same order
									' as 療養_経過型.
									.FK_サービス事業所 = i事業所情報List(療養_経過型For._pInt処理中Index).PK_サービス事業者

									If is予防 Then
										.対象_XX_サービス提供体制強化加算 = i事業所情報List(療養_経過型For._pInt処理中Index).詳細_介護予防短期医療_サービス提供体制強化加算
										.対象_XX_介護職員処遇改善加算 = i事業所情報List(療養_経過型For._pInt処理中Index).詳細_介護予防短期医療_介護職員処遇改善加算
									Else
										.対象_XX_サービス提供体制強化加算 = i事業所情報List(療養_経過型For._pInt処理中Index).詳細_短期医療_サービス提供体制強化加算
										.対象_XX_介護職員処遇改善加算 = i事業所情報List(療養_経過型For._pInt処理中Index).詳細_短期医療_介護職員処遇改善加算
									End If

									.対象_サービス種類 = サービス種類名称

									Dim サービス開始位置 As Integer = 1
									Dim サービス終了位置 As Integer = 1

									' The row's day is 1, plus 14 for ⅱ, plus 2/4/6/8/10 for
									' 減/Ⅰ/Ⅱ/Ⅲ/Ⅳ. For example, ⅱ with 夜勤Ⅲ gives day 23. Start and
									' end fall on the same day, and the end time is 23:59:59.
									If 1 = 因子_ⅠⅱFor._pInt処理中Index Then
										サービス開始位置 += 14
										サービス終了位置 += 14
									End If

									If 0 < InStr(f5, "減") Then
										サービス開始位置 += 2
										サービス終了位置 += 2
									ElseIf 0 < InStr(f5, "Ⅰ") Then
										サービス開始位置 += 4
										サービス終了位置 += 4
									ElseIf 0 < InStr(f5, "Ⅱ") Then
										サービス開始位置 += 6
										サービス終了位置 += 6
									ElseIf 0 < InStr(f5, "Ⅲ") Then
										サービス開始位置 += 8
										サービス終了位置 += 8
									ElseIf 0 < InStr(f5, "Ⅳ") Then
										サービス開始位置 += 10
										サービス終了位置 += 10
									End If

									' ユ types and 認知症経過型 take uppercase Ⅰ/Ⅱ in the service name.
									' ユ認知症型 keeps the lowercase form.
									If 0 < InStr(f0, "ユ") OrElse 0 < InStr(f0, "認知症経過型") Then
										If 0 < InStr(f0, "ユ認知症型") Then
										Else
											f4 = Replace(f4, "ⅰ", "Ⅰ")
											f4 = Replace(f4, "ⅱ", "Ⅱ")
										End If
									End If

									' Name order is type, ⅰ/ⅱ factor, level, then suffixes. For
									' example, 病院療養短期Ⅲ, ⅰ, １ with 欠３ and 夜勤Ⅰ becomes
									' "病院療短Ⅲⅰ１・欠３・夜Ⅰ".
									.対象_サービスコード名称 = f0 & _
										f4 & _
										f1

									If is予防 Then
										.対象_サービスコード名称 = "予" & .対象_サービスコード名称
									Else
										.対象_サービスコード名称 = Replace(.対象_サービスコード名称, "ユ", "ユ型")
									End If

									If "" <> f2 Then
										.対象_サービスコード名称 = Replace(.対象_サービスコード名称, "療養短期", "療短")
										.対象_サービスコード名称 = Replace(.対象_サービスコード名称, "経過短期", "経短")
									End If

									' A 減 night factor is placed before the deficiency and unit
									' suffixes, while Ⅰ–Ⅳ night factors are placed after them.
									If "" <> f5 Then
										If 0 < InStr(f5, "減") Then
											.対象_サービスコード名称 &= "・" & f5
										End If
									End If
									If "" <> f2 Then
										.対象_サービスコード名称 &= "・" & f2
									End If
									If "" <> f3 Then
										.対象_サービスコード名称 &= "・" & f3
									End If
									If "" <> f5 Then
										If 0 < InStr(f5, "減") Then
										Else
											.対象_サービスコード名称 &= "・" & f5
										End If
									End If

									.サービス開始日時 = fc.d日付関係.西暦YM_Int2Date日指定(i作成年月, サービス開始位置)
									.サービス終了日時 = set指定日を23時59分59秒付きにする( _
										fc.d日付関係.西暦YM_Int2Date日指定(i作成年月, サービス終了位置))

									'###サービスコード作成
									.対象_サービスコード = Ver4対応_サービスコード.Getサービス名称からサービスコード(fc.d日付関係.西暦YM_Int2Date月初(i作成年月), fc.ToInt(.対象_サービス種類, False), .対象_サービスコード名称)
									If "" = .対象_サービスコード Then
										fc._Assert(False, .対象_サービス種類 & "　" & "サービスコード取得不可 - " & .対象_サービスコード名称)
									End If

									.対象_短期_送迎 = cVal._1なし
									.対象_短期_緊急短期入所受入加算 = cVal._1なし
									.対象_短期_認知症行動心理症状緊急対応 = cVal._1なし
									.対象_短期_夜勤職員配置 = cVal._1なし
									.対象_短期_療養食 = cVal._1なし

									' Appends and updates one schedule row for each ⅰ/ⅱ and
									' night-factor pair that was not skipped.
									For Each adoObj2 As cAdo In New SelectAppend("T_予定管理_居宅月間", adoObj)
										adoObj2.Append()
										.SaveData_Ado(adoObj2, en.プランまたは実績.プラン)

										adoObj2.Update()

									Next
								End With
							Next
						Next
					Next
				Next
			Next
		Next
	End Sub



End Class
