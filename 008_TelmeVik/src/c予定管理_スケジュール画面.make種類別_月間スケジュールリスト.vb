' Builds the schedule screen's reference combo list and fills the per-service-kind count and unit
' labels under the kind buttons. It also shows the month's unit and charge totals, and applies a
' staff combo choice to the monthly plan or actual record. The combo list groups the month's
' schedules by service kind in button order. Each group has a header line with the kind's schedule
' count and units, then one line per schedule, keyed by its 更新キー. All three methods read and write
' shared screen state: クライアントForm, m請求計算情報, mサービス種類別単位数リスト and the member labels that mirror the
' form labels. Each method runs on its own, and none depends on another having run first.
Imports TelmeVik.Interface

Partial Public Class c予定管理_スケジュール画面 : Inherits c画面_基本

	'====================================================
	' 事業所毎のスケジュール一覧を作成 
	' スケジュール参照用のコンボボックス用のリストを作成する
	'====================================================
	Private Sub make種類別_月間スケジュールリスト(ByRef monthList As List(Of c月間DB_データ), ByRef oList As List(Of cComboData))

		' temp holds the schedules that pass the mode filter, and both the counting pass and the
		' per-kind listing below read only temp, so the filter applies to both.
		Dim temp As List(Of c月間DB_データ)
		temp = New List(Of c月間DB_データ)

		Dim tmpS As c月間DB_データ
		' In service-provision mode a schedule is dropped unless its office is one of this
		' company's offices for that schedule's service kind; in other modes every schedule is
		' kept.
		For Each tmpS In monthList
			'サービス提供モードの時はこの事業所のスケジュールでないと除外
			If (fc.Isサービス提供モード) AndAlso (Not mCashManager.Get自社情報.Is自社_サービス提供事業所(fc.ToInt(tmpS.対象_サービス種類, False), tmpS.FK_サービス事業所)) Then
				Continue For
			End If
			temp.Add(tmpS)
		Next

		'====================================================
		' サービス種類毎のスケジュール件数を算定 
		'NOTE:予定実績問わず、有効なスケジュールの件数をカウント 
		'====================================================
		Dim oCombo_List As List(Of cComboData)
		oCombo_List = New List(Of cComboData)
		Dim iTMLine As Integer = 0				  ' .m月間スケジュールデータ指標 
		' Counts are indexed directly by the numeric service-kind code, so codes from 0 to 99 each
		' have their own slot.
		Dim i種類件数(99) As Integer
		Dim iUKind As Integer

		' Day totals per small-scale multi-function sub-type, indexed by 対象_7X_小規模多機能_サービス種別;
		' kinds 73 and 77 add into the first array, kind 75 into the nursing array.
		Dim i7X_小規模多機能_件数(6) As Integer
		Dim i7X_看護_小規模多機能_件数(6) As Integer

		For Each tmpTm As c月間DB_データ In temp
			iUKind = fc.ToInt(tmpTm.対象_サービス種類, False)

			i種類件数(iUKind) += 1
			iTMLine += 1

			If fc.Is小規模多機能版_認証済み Then
				Dim i日数a As Integer
				' Days are counted inclusively from the day-of-month fields, so a schedule
				' starting on the 3rd and ending on the 5th adds 3.
				i日数a = (tmpTm.サービス終了日時.Day - tmpTm.サービス開始日時.Day) + 1
				If iUKind = 73 Then
					i7X_小規模多機能_件数(fc.ToInt(tmpTm.対象_7X_小規模多機能_サービス種別, False)) += i日数a
				ElseIf iUKind = 75 Then
					i7X_看護_小規模多機能_件数(fc.ToInt(tmpTm.対象_7X_小規模多機能_サービス種別, False)) += i日数a
				ElseIf 77 = iUKind Then
					i7X_小規模多機能_件数(fc.ToInt(tmpTm.対象_7X_小規模多機能_サービス種別, False)) += i日数a
				End If
			End If

		Next

		'==============================================================
		'一旦、種類別単位数(ボタンの下に表示される単位数)をクリア
		'何も月間DBスケジュールが無い場合は、前のままの表示だったため対応
		'==============================================================
		With クライアントForm
			Dim i単位数情報クリアーの為のラベル As Label
			For Each i単位数情報クリアーの為のラベル In New Label() _
				{.lbl単位数_11, .lbl単位数_12, .lbl単位数_13, .lbl単位数_14, .lbl単位数_15, .lbl単位数_16, .lbl単位数_17,
				 .lbl単位数_21, .lbl単位数_22, .lbl単位数_23, .lbl単位数_38, .lbl単位数_31, .lbl単位数_72, .lbl単位数_71,
				 .lbl単位数_73, .lbl単位数_99, .lbl単位数_73_73, .lbl単位数_73_11, .lbl単位数_73_15, .lbl単位数_73_21}
				i単位数情報クリアーの為のラベル.Text = ""
			Next
			If fc.Is複合型サービス版_認証済み Then
				.lbl単位数_73_13.Text = ""
			End If
		End With

		' 商品表示cnt starts at -1 so the first kept kind lands at index 0 after ReDim Preserve grows
		' the array by one.
		Dim 商品表示順種類配列() As Integer = New Integer() {}
		Dim 商品表示cnt As Integer = -1
		'ボタンの配置順にソートした配列
		Dim vu() As Integer = New Integer() {11, 61, 71, 12, 62, 13, 63, 14, 64, 15, 65, 72, 74,
		16, 66, 73, 75,
		31, 34,
		21, 24, 22, 25, 23, 26, 38, 39, 27, 28,
		76, 77,
		17, 67,
		99}
		Dim j00ムム As Integer
		' Keeps only kinds with at least one schedule, in vu's button order; for example, if only
		' 61 and 11 have schedules, the result is {11, 61}.
		For j00ムム = 0 To vu.Length - 1
			If 0 < i種類件数(vu(j00ムム)) Then
				商品表示cnt += 1
				ReDim Preserve 商品表示順種類配列(商品表示cnt)
				商品表示順種類配列(商品表示cnt) = vu(j00ムム)
			End If
		Next
		' 商品表示cnt is reused here as the loop index over the kept kinds.
		For 商品表示cnt = 0 To 商品表示順種類配列.Length - 1
			iUKind = CType(商品表示順種類配列(商品表示cnt), Integer)
			Dim iC As Integer = 0		'同一サービス種類の事業所が複数の場合用
			Dim i単位数合計 As Integer = 0
			Dim s事業所名 As String
			s事業所名 = c請求_基本.Getサービス種類名称(iUKind, en.Getサービス種類名称_オプション.短縮名)
			If 76 = iUKind Then
				s事業所名 = "定期巡回・随時対応型訪問介護看護"
			End If
			' Full-width spaces are appended and the name is cut to 7 characters, so every header
			' name has the same width for the column layout below.
			s事業所名 = Mid(s事業所名 & "　　　　　　", 1, 7)

			'------------------------------------------------------------------------------------------------
			'    ・サービス種別(選択範囲)       xx件  単位数
			'------------------------------------------------------------------------------------------------
			Dim s文字列 As String
			' Header layout is the name left-aligned in 7, the count right-aligned in 3 plus 件,
			' and the units right-aligned in 5 with thousands separators; with the #,### pattern a
			' zero unit total prints as blanks.
			s文字列 = String.Format(" {0,-7} {1,3}件 {2,5:#,###}", s事業所名, i種類件数(iUKind), mサービス種類別単位数リスト(iUKind))

			Dim oData As cComboData = New cComboData(s文字列, "")
			oCombo_List.Add(oData)
			' Button label text is units followed by the count in brackets, for example 1,200(4).
			Dim s単位数件数 As String = "{0,5:#,###}({1})"
			If 0 < iC Then
				s単位数件数 = "{0,5:#,###}({1})"
			End If
			'各種類ボタン下のテキスト--------------------------------------

			'---------------------------------------------------------
			' 予防分と介護分を加算する 
			'---------------------------------------------------------
			Select Case iUKind
				' Care and prevention codes share the care button's label. The care pass writes
				' only the care figures, while the prevention pass writes both summed. Because vu
				' puts each care code before its prevention partner, the label ends up with the
				' sum: for example, 11 at 500 units over 2 schedules and 61 at 200 over 1 first
				' writes 500(2), then 700(3).
				Case 11, 61
					iC += i種類件数(11)
					i単位数合計 += mサービス種類別単位数リスト(11)
					If (61 = iUKind) Then
						iC += i種類件数(iUKind)
						i単位数合計 += mサービス種類別単位数リスト(iUKind)
					End If
					クライアントForm.lbl単位数_11.Text = String.Format(s単位数件数, i単位数合計, iC)
					'  ２００７の画面で、なぜか充分なスペースがあるのに表示されなかった
					クライアントForm.lbl単位数_11.Visible = クライアントForm.btn種類_11.Visible
				Case 12, 62
					iC += i種類件数(12)
					i単位数合計 += mサービス種類別単位数リスト(12)
					If (62 = iUKind) Then
						iC += i種類件数(iUKind)
						i単位数合計 += mサービス種類別単位数リスト(iUKind)
					End If
					クライアントForm.lbl単位数_12.Text = String.Format(s単位数件数, i単位数合計, iC)
					クライアントForm.lbl単位数_12.Visible = クライアントForm.btn種類_12.Visible
				Case 13, 63
					iC += i種類件数(13)
					i単位数合計 += mサービス種類別単位数リスト(13)
					If (63 = iUKind) Then
						iC += i種類件数(iUKind)
						i単位数合計 += mサービス種類別単位数リスト(iUKind)
					End If
					クライアントForm.lbl単位数_13.Text = String.Format(s単位数件数, i単位数合計, iC)
					クライアントForm.lbl単位数_13.Visible = クライアントForm.btn種類_13.Visible
				Case 14, 64
					iC += i種類件数(14)
					i単位数合計 += mサービス種類別単位数リスト(14)
					If (64 = iUKind) Then
						iC += i種類件数(iUKind)
						i単位数合計 += mサービス種類別単位数リスト(iUKind)
					End If
					クライアントForm.lbl単位数_14.Text = String.Format(s単位数件数, i単位数合計, iC)
					クライアントForm.lbl単位数_14.Visible = クライアントForm.btn種類_14.Visible
				Case 15, 65
					iC += i種類件数(15)
					i単位数合計 += mサービス種類別単位数リスト(15)
					If (65 = iUKind) Then
						iC += i種類件数(iUKind)
						i単位数合計 += mサービス種類別単位数リスト(iUKind)
					End If
					クライアントForm.lbl単位数_15.Text = String.Format(s単位数件数, i単位数合計, iC)
					クライアントForm.lbl単位数_15.Visible = クライアントForm.btn種類_15.Visible
				Case 16, 66
					iC += i種類件数(16)
					i単位数合計 += mサービス種類別単位数リスト(16)
					If (66 = iUKind) Then
						iC += i種類件数(iUKind)
						i単位数合計 += mサービス種類別単位数リスト(iUKind)
					End If
					クライアントForm.lbl単位数_16.Text = String.Format(s単位数件数, i単位数合計, iC)
					クライアントForm.lbl単位数_16.Visible = クライアントForm.btn種類_16.Visible
				Case 17, 67
					iC += i種類件数(17)
					i単位数合計 += mサービス種類別単位数リスト(17)
					If (67 = iUKind) Then
						iC += i種類件数(iUKind)
						i単位数合計 += mサービス種類別単位数リスト(iUKind)
					End If
					クライアントForm.lbl単位数_17.Text = String.Format(s単位数件数, i単位数合計, iC)
					クライアントForm.lbl単位数_17.Visible = クライアントForm.btn種類_17.Visible

				Case 21, 24
					iC += i種類件数(21)
					i単位数合計 += mサービス種類別単位数リスト(21)
					If (24 = iUKind) Then
						iC += i種類件数(iUKind)
						i単位数合計 += mサービス種類別単位数リスト(iUKind)
					End If
					クライアントForm.lbl単位数_21.Text = String.Format(s単位数件数, i単位数合計, iC)
					クライアントForm.lbl単位数_21.Visible = クライアントForm.btn種類_21.Visible
				Case 22, 25
					iC += i種類件数(22)
					i単位数合計 += mサービス種類別単位数リスト(22)
					If (25 = iUKind) Then
						iC += i種類件数(iUKind)
						i単位数合計 += mサービス種類別単位数リスト(iUKind)
					End If
					クライアントForm.lbl単位数_22.Text = String.Format(s単位数件数, i単位数合計, iC)
					クライアントForm.lbl単位数_22.Visible = クライアントForm.btn種類_22.Visible
				Case 23, 26
					iC += i種類件数(23)
					i単位数合計 += mサービス種類別単位数リスト(23)
					If (26 = iUKind) Then
						iC += i種類件数(iUKind)
						i単位数合計 += mサービス種類別単位数リスト(iUKind)
					End If
					クライアントForm.lbl単位数_23.Text = String.Format(s単位数件数, i単位数合計, iC)
					クライアントForm.lbl単位数_23.Visible = クライアントForm.btn種類_23.Visible

				' Kinds 38, 39, 27 and 28 are always summed together into the 38 label, whichever
				' of them triggered this pass.
				Case 27, 28, 38, 39
					iC += i種類件数(38)
					i単位数合計 += mサービス種類別単位数リスト(38)
					If (0 < i種類件数(39)) Then
						iC += i種類件数(39)
						i単位数合計 += mサービス種類別単位数リスト(39)
					End If
					iC += i種類件数(27)
					i単位数合計 += mサービス種類別単位数リスト(27)
					iC += i種類件数(28)
					i単位数合計 += mサービス種類別単位数リスト(28)
					クライアントForm.lbl単位数_38.Text = String.Format(s単位数件数, i単位数合計, iC)
					クライアントForm.lbl単位数_38.Visible = クライアントForm.btn種類_38.Visible
				Case 31, 34
					iC += i種類件数(31)
					i単位数合計 += mサービス種類別単位数リスト(31)
					If (34 = iUKind) Then
						iC += i種類件数(iUKind)
						i単位数合計 += mサービス種類別単位数リスト(iUKind)
					End If
					クライアントForm.lbl単位数_31.Text = String.Format(s単位数件数, i単位数合計, iC)
					クライアントForm.lbl単位数_31.Visible = クライアントForm.btn種類_31.Visible

				' Every 7X kind is summed into the 73 label, and the 71 and 72 labels are hidden.
				' Each 7X pass recomputes the same full sum.
				Case 71, 72, 73, 74, 75, 76, 77
					'小規模多機能　介護１種類に、介護予防を組み入れる
					'----------------------------------------------------------
					iC += i種類件数(73)
					i単位数合計 += mサービス種類別単位数リスト(73)
					If (0 < i種類件数(75)) Then
						iC += i種類件数(75)
						i単位数合計 += mサービス種類別単位数リスト(75)
					End If
					iC += i種類件数(72)
					i単位数合計 += mサービス種類別単位数リスト(72)
					If (0 < i種類件数(74)) Then
						iC += i種類件数(74)
						i単位数合計 += mサービス種類別単位数リスト(74)
					End If
					iC += i種類件数(71)
					i単位数合計 += mサービス種類別単位数リスト(71)
					iC += i種類件数(76)
					i単位数合計 += mサービス種類別単位数リスト(76)
					iC += i種類件数(77)
					i単位数合計 += mサービス種類別単位数リスト(77)

					クライアントForm.lbl単位数_71.Visible = False
					クライアントForm.lbl単位数_72.Visible = False
					クライアントForm.lbl単位数_73.Text = String.Format(s単位数件数, i単位数合計, iC)
					クライアントForm.lbl単位数_73.Visible = クライアントForm.btn種類_73.Visible
					If (fc.Isサービス提供モード) Then
						'----------------------------------------------------------------------
						'サービス提供の時は、この事業所がやっているいづれかのサービスがあれば表示する
						'----------------------------------------------------------------------
						If ("" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(72)) _
							OrElse ("" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(74)) _
							OrElse ("" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(71)) _
							OrElse ("" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(76)) Then
							クライアントForm.lbl単位数_73.Visible = True
						End If
					End If
					' With the small-scale multi-function edition, the 73 label shows units only.
					' The sub-type labels show day totals from both arrays: sub-type 2 goes to
					' 73_11, 6 to 73_13, 1 to 73_15, 3 to 73_21 and 4 to 73_73. A label is only
					' written when its total is above zero.
					If fc.Is小規模多機能版_認証済み Then
						クライアントForm.lbl単位数_73.Text = String.Format("{0,5:#,###}", i単位数合計)

						Dim iTMP種類 As Integer
						iTMP種類 = 2
						If 0 < (i7X_小規模多機能_件数(iTMP種類) + i7X_看護_小規模多機能_件数(iTMP種類)) Then
							クライアントForm.lbl単位数_73_11.Text = "(" & (i7X_小規模多機能_件数(iTMP種類) + i7X_看護_小規模多機能_件数(iTMP種類)).ToString("#") & ")"
						End If
						iTMP種類 = 6
						If 0 < (i7X_小規模多機能_件数(iTMP種類) + i7X_看護_小規模多機能_件数(iTMP種類)) Then
							クライアントForm.lbl単位数_73_13.Text = "(" & (i7X_小規模多機能_件数(iTMP種類) + i7X_看護_小規模多機能_件数(iTMP種類)).ToString("#") & ")"
						End If
						iTMP種類 = 1
						If 0 < (i7X_小規模多機能_件数(iTMP種類) + i7X_看護_小規模多機能_件数(iTMP種類)) Then
							クライアントForm.lbl単位数_73_15.Text = "(" & (i7X_小規模多機能_件数(iTMP種類) + i7X_看護_小規模多機能_件数(iTMP種類)).ToString("#") & ")"
						End If
						iTMP種類 = 3
						If 0 < (i7X_小規模多機能_件数(iTMP種類) + i7X_看護_小規模多機能_件数(iTMP種類)) Then
							クライアントForm.lbl単位数_73_21.Text = "(" & (i7X_小規模多機能_件数(iTMP種類) + i7X_看護_小規模多機能_件数(iTMP種類)).ToString("#") & ")"
						End If

						iTMP種類 = 4
						If 0 < (i7X_小規模多機能_件数(iTMP種類) + i7X_看護_小規模多機能_件数(iTMP種類)) Then
							クライアントForm.lbl単位数_73_73.Text = "(" & (i7X_小規模多機能_件数(iTMP種類) + i7X_看護_小規模多機能_件数(iTMP種類)).ToString("#") & ")"
						End If

						クライアントForm.lbl単位数_73_11.Visible = クライアントForm.btn種類_73.Visible
						クライアントForm.lbl単位数_73_13.Visible = クライアントForm.btn種類_73.Visible
						クライアントForm.lbl単位数_73_15.Visible = クライアントForm.btn種類_73.Visible
						クライアントForm.lbl単位数_73_21.Visible = クライアントForm.btn種類_73.Visible
						クライアントForm.lbl単位数_73_73.Visible = クライアントForm.btn種類_73.Visible

					End If

				Case 99
					If (0 = i種類件数(99)) Then
						クライアントForm.lbl単位数_99.Text = ""
						クライアントForm.lbl単位数_99.Visible = クライアントForm.btn種類_99.Visible
					Else
						クライアントForm.lbl単位数_99.Text = String.Format("\" & s単位数件数, mサービス種類別単位数リスト(99), i種類件数(99))
						クライアントForm.lbl単位数_99.Visible = クライアントForm.btn種類_99.Visible
					End If
			End Select

			'同一サービス種類のスケジュールを抽出する 
			For Each tmpTm As c月間DB_データ In temp
				Dim tmS As c月間DB_データ
				tmS = tmpTm
				'同一サービス種類のスケジュールのみ
				If fc.ToInt(tmS.対象_サービス種類, False) <> iUKind Then
					Continue For
				End If
				' time_Fin holds the start time and time_Start the separator, so the assembled
				' text reads start, dash, end. For 通院乗降 the separator becomes a blank and the end
				' becomes (通乗).
				Dim time_Start As String = "-"
				Dim time_Fin As String = fc.d日付関係.時間HM(tmS.サービス開始日時, False)
				Dim time_Max_Fin As String = fc.d日付関係.時間HM(tmS.サービス終了日時, False)
				If tmS.Is通院乗降 Then
					time_Start = " "
					time_Max_Fin = "(通乗)"
				End If

				Dim Is医療_連続チェック As Boolean = False
				Dim b福祉用具 As Boolean = False		'福祉用具であるか

				' Period schedules, welfare equipment and the two medical cost schedules count as
				' continuous. Their time text becomes ～ followed by the end date's day and
				' abbreviated weekday.
				If (tmS.Is期間あり_スケジュール OrElse tmS.Is福祉用具 _
					OrElse mAdo_Welnolio.Is医療_情報提供療養費スケジュール(tmS.対象_サービスコード) _
					OrElse mAdo_Welnolio.Is医療_ターミナルケア療養費スケジュール(tmS.対象_サービスコード)) Then

					Is医療_連続チェック = True
				End If
				If tmS.Is福祉用具 Then
					b福祉用具 = True
				End If
				If Is医療_連続チェック Then
					time_Fin = "～"
					time_Start = " "
					time_Max_Fin = String.Format("{0}日({1})", Format(tmS.サービス終了日時, "dd"), Format(tmS.サービス終了日時, "ddd"))
				End If

				'--------------------------------------------------------------
				'当該スケジュールに対応する別表単位数 
				'--------------------------------------------------------------
				Dim d開始日時 As Date = tmS.サービス開始日時
				Dim d終了日時 As Date = tmS.サービス終了日時
				Dim s事業所ID As String = tmS.FK_サービス事業所
				Dim i連番 As Integer = tmS.対象_17_連番
				Dim i貸与品の価格 As Integer = tmS.対象_17_貸与品の価格
				Dim i単位数 As Integer = 0
				'-----------------------------------------------------------------------
				'加算への対応
				'-----------------------------------------------------------------------
				With m請求計算情報
					' Finds the billing detail line for this schedule among lines of the same kind
					' and office. A total line matches on kind and office alone. Equipment must
					' also match price and serial number. Continuous schedules match on kind and
					' office. Any other schedule needs the same HH:mm start and end.
					For Each c請求 As c請求_基本 In m別表_明細行と合計行リスト
						With c請求
							If Not .Is明細行 Then Continue For
							Dim b見つかった As Boolean = False
							If (fc.ToInt(.サービス種類, False) = iUKind) Then
								If (.FK_事業所 = s事業所ID) Then
									If (.Is合計行) Then
										b見つかった = True
									ElseIf (b福祉用具) Then
										'同一商品の場合見つけてよい
										If (i貸与品の価格 = .福祉用具用_単価) AndAlso (i連番 = .福祉用具用_連番) Then
											b見つかった = True
										End If
									ElseIf (Is医療_連続チェック) Then
										b見つかった = True
									ElseIf ((fc.d日付関係.時間HM(.サービス開始_日時, False) = fc.d日付関係.時間HM(d開始日時, False)) AndAlso (fc.d日付関係.時間HM(.サービス終了_日時, False) = fc.d日付関係.時間HM(d終了日時, False))) Then
										'同一時間の場合見つけてよい
										b見つかった = True
									End If
								End If
							End If
							If b見つかった Then
								'期間のあるスケジュールは日数を乗じる
								Dim i回数 As Integer = 1
								' Continuous non-equipment schedules multiply by the inclusive day
								' span; for example, start on the 3rd and end on the 7th gives
								' DateDiff 4 + 1 = 5.
								If (Is医療_連続チェック And Not b福祉用具) Then
									i回数 = DateDiff(DateInterval.Day, CType(fc.d日付関係.西暦YMD(d開始日時), Date), CType(fc.d日付関係.西暦YMD(d終了日時), Date)) + 1
								End If
								i単位数 = .サービス単位数 * i回数

								b見つかった = False
								' Adds option lines of the same kind and office whose calculation
								' unit is per time or per day, matched by the same rules as the
								' base line. Their count comes from calc請求可能な実回数 for the
								' schedule's start and end.
								For Each c請求オプション As c請求_基本 In m別表_明細行と合計行リスト
									With c請求オプション
										If (fc.ToInt(.サービス種類, False) = iUKind) Then
											If (.FK_事業所 = s事業所ID) Then
												If Not .Isオプション行 Then
													Continue For
												End If
												If (.算定単位 <> en.スケジュール_算定単位.一回につき AndAlso .算定単位 <> en.スケジュール_算定単位.一日につき) Then
													Continue For
												End If
												b見つかった = False
												If (b福祉用具) Then
													'同一商品の場合見つけてよい
													If (i貸与品の価格 = .福祉用具用_単価) AndAlso (i連番 = .福祉用具用_連番) Then
														b見つかった = True
													End If
												ElseIf (Is医療_連続チェック) Then
													b見つかった = True
												ElseIf ((fc.d日付関係.時間HM(.サービス開始_日時, False) = fc.d日付関係.時間HM(d開始日時, False)) AndAlso (fc.d日付関係.時間HM(.サービス終了_日時, False) = fc.d日付関係.時間HM(d終了日時, False))) Then
													'同一時間の場合見つけてよい
													b見つかった = True
												End If
												If b見つかった Then

													'日付　及び回数　の取り扱い
													i回数 = calc請求可能な実回数(c請求オプション, d開始日時, d終了日時)
													i単位数 += .サービス単位数 * i回数
												End If
											End If
										End If
									End With
								Next
								' Stops after the first matching base line, so base units and
								' options are added only once per schedule.
								Exit For			'サービス開始単位数は１度きり
							End If
						End With
					Next
				End With
				'-----------------------------------------------------------------------
				'別表単位数 	End
				'-----------------------------------------------------------------------

				'--------------------------------------------------------------
				'サービス実施時間 
				'--------------------------------------------------------------
				Dim time_System As String = ""
				' Equipment shows 月初 or 月末 unless it starts after day 1 or ends before month end.
				' For example, a stay from day 1 to day 20 of a 30-day month shows 月初-20日.
				If (b福祉用具) Then
					'-------------------------------------------------------------
					'福祉用具は月初～月末
					'-------------------------------------------------------------
					Dim s月初 As String = "月初"
					If (1 <> fc.d日付関係.日付D_Int(tmS.サービス開始日時)) Then
						s月初 = String.Format("{0:00}日", fc.d日付関係.日付D_Int(tmS.サービス開始日時))
					End If
					Dim s月末 As String = "月末"
					If (fc.d日付関係.日付D_Int(fc.d日付関係.月末(tmS.サービス終了日時)) <> fc.d日付関係.日付D_Int(tmS.サービス終了日時)) Then
						s月末 = String.Format("{0:00}日", fc.d日付関係.日付D_Int(tmS.サービス終了日時))
					End If
					time_System = String.Format("{0}-{1} {2, -5} {3}", s月初, s月末, Mid(tmS.サービスコード名称, 1, 5), tmS.表示用_事業所名_略称)

				ElseIf tmS.Is保険外_スケジュール OrElse tmS.Is小規模多機能_宿泊スケジュール Then
					'保険外の場合、終日なら日付(曜日)と事業所のみを表示する
					If ("00:00" = fc.d日付関係.時間HM(tmS.サービス開始日時, False) AndAlso "23:59" = fc.d日付関係.時間HM(tmS.サービス終了日時, False)) Then

						time_System = String.Format("{0}日({1})             {2}", Format(tmS.サービス開始日時, "dd"), Format(tmS.サービス開始日時, "ddd"), tmS.表示用_事業所名_略称)
					Else
						time_System = String.Format("{0}日({1}) {2}{3}{4} {5}", Format(tmS.サービス開始日時, "dd"), Format(tmS.サービス開始日時, "ddd"), time_Fin, time_Start, time_Max_Fin, tmS.表示用_事業所名_略称)
					End If
				Else
					time_System = String.Format("{0}日({1}) {2}{3}{4} {5}", Format(tmS.サービス開始日時, "dd"), Format(tmS.サービス開始日時, "ddd"), time_Fin, time_Start, time_Max_Fin, tmS.表示用_事業所名_略称)
				End If

				' Schedule lines carry 更新キー as their key, while header lines carry an empty key.
				oData = New cComboData(time_System, tmS.更新キー)
				oCombo_List.Add(oData)

			Next
		Next
		' oList is ByRef, so the caller receives the newly built list in place of the one it
		' passed.
		oList = oCombo_List

	End Sub

	'=================================================================================================
	'単位数情報や負担金額を表示 
	'---------------------------------------------------------------------
	'i単位数_利用分
	'i単位数_区分支給限度基準外
	'i単位数_区分支給限度基準内
	'i単位数_超過分
	'---------------------------------------------------------------------
	Private Sub dispGrp単位数情報や負担金額(i単位数_利用分 As Integer, i単位数_区分支給限度基準外 As Integer, i単位数_区分支給限度基準内 As Integer, i単位数_超過分 As Integer)
		Dim iX As Integer
		With Me.クライアントForm
			Dim i超過分 As Integer = i単位数_超過分
			.単位数_利用分.Text = Format(i単位数_利用分, "##,##0") & " 単位"
			' Each form label's text is copied into a matching member label, so both displays show
			' the same figures.
			Me.mLbl単位数情報_予定または実績分_数値.Text = .単位数_利用分.Text
			.Label4.Text = Format(i単位数_区分支給限度基準外, "##,##0") & " 単位"
			Me.mLbl単位数情報_限度対象外_数値.Text = .Label4.Text
			' Within-limit units default to used minus outside-limit units. Service-provision mode
			' uses the passed within-limit value instead. Home-support mode caps it at the monthly
			' limit: for example, 20,000 used minus 1,500 outside gives 18,500, which becomes
			' 17,000 under a 17,000 limit.
			iX = i単位数_利用分 - i単位数_区分支給限度基準外
			If (fc.Isサービス提供モード) Then
				iX = i単位数_区分支給限度基準内
			ElseIf fc.Is居宅支援モード Then
				'　居宅支援では、他社の支給限度額内単位数はわからないため、限度額で頭打ちにする
				If iX > m請求計算情報.保険証情報.月内_最高支給限度額 Then
					iX = m請求計算情報.保険証情報.月内_最高支給限度額
				End If
			End If


			.Label13.Text = Format(iX, "##,##0") & " 単位"
			Me.mLbl単位数情報_限度内_数値.Text = .Label13.Text
			.Label13.ForeColor = Color.Black
			' The within-limit figure turns red only when it exceeds the monthly limit. After the
			' cap, that cannot happen in home-support mode.
			If (iX > m請求計算情報.保険証情報.月内_最高支給限度額) Then
				.Label13.ForeColor = Drawing.Color.FromArgb(192, 0, 0)
			End If
			Me.mLbl単位数情報_限度内_数値.ForeColor = .Label13.ForeColor


			' A monthly limit of 0 is shown as --.
			.単位数_限度額.Text = CStr(IIf(0 = m請求計算情報.保険証情報.月内_最高支給限度額, "--", Format(m請求計算情報.保険証情報.月内_最高支給限度額, "##,###"))) & " 単位"
			Me.mLbl単位数情報_支給限度単位数_数値.Text = .単位数_限度額.Text
			.金額_保険分.Text = Format(m金額_保険負担分_介護, "##,##0") & " 円"
			Me.mLbl負担額情報_保険負担額_金額.Text = .金額_保険分.Text
			.金額_公費分.Text = Format(m金額_公費負担分_介護, "##,##0") & " 円"
			Me.mLbl負担額情報_公費負担額_金額.Text = .金額_公費分.Text
			' For insured numbers starting with H, the stored user charge is shown, floored at 0.
			' Otherwise the public-expense share is subtracted and written back into m金額_利用者負担分_介護
			' itself, so each call reduces the stored value again.
			If ("H" = Mid(m請求計算情報.保険証情報.被保険者番号, 1, 1)) Then
				.金額_利用者負担分.Text = Format(Math.Max(0, m金額_利用者負担分_介護), "##,##0") & " 円"
			Else
				'従来型
				m金額_利用者負担分_介護 = Math.Max(0, m金額_利用者負担分_介護 - m金額_公費負担分_介護)
				.金額_利用者負担分.Text = Format(Math.Max(0, m金額_利用者負担分_介護), "##,##0") & " 円"
			End If
			Me.mLbl負担額情報_利用者負担額_数値.Text = .金額_利用者負担分.Text
			.Label19.Text = Format(i超過分, "##,##0") & " 単位"
			Me.mLbl単位数情報_超過分_数値.Text = .Label19.Text
			.Label19.ForeColor = Color.Black
			' The excess figure turns red whenever it is above zero.
			If 0 < i超過分 Then
				.Label19.ForeColor = Drawing.Color.FromArgb(192, 0, 0)
			End If
			Me.mLbl単位数情報_超過分_数値.ForeColor = .Label19.ForeColor
		End With

	End Sub

	'-------------------------------------------------------------------
	' 担当者更新 
	'-------------------------------------------------------------------
	Private Sub クライアントForm_担当者コンボClick(sender As Object, e As System.EventArgs)
		'ケアプラン_専門員番号
		Dim cb請求 As c請求_月単位情報
		' Edits the actual-results monthly record when Is実績 is set, and the plan record otherwise.
		cb請求 = m請求計算情報.DB月単位情報_プラン
		If Is実績 Then
			cb請求 = m請求計算情報.DB月単位情報_実績
		End If
		If Not cb請求 Is Nothing Then
			'--------------------------------------------------------------
			' 変更後データを読取 
			'--------------------------------------------------------------
			Dim cc As cComboData = CType(Me.m担当者コンボ.SelectedItem, cComboData)
			' The selected combo item's 内部キー is the staff lookup key.
			Dim cL As cデータ_ログイン = mCashManager.Get職員情報(cc.内部キー)
			' A staff member with a code copies code, full name as Sei plus space plus Mei, and
			' specialist number into both the monthly record and the calculation info.
			If ("" <> cL.SyokuinCode) Then
				cb請求.ケアプラン_担当者コード = cL.SyokuinCode
				cb請求.ケアプラン_担当者名 = cL.Sei & " " & cL.Mei
				cb請求.ケアプラン_専門員番号 = cL.SenmonCode
				m請求計算情報.ケアマネージャ_氏名 = cb請求.ケアプラン_担当者名
				m請求計算情報.ケアマネージャ_専門員番号 = cb請求.ケアプラン_専門員番号
			Else
				' An empty key clears the assignment. This is refused with a message for users of
				' the company's own support office, and that path exits before IsUpdate is set.
				If "" = cc.内部キー Then
					If m請求計算情報.保険証情報.Is自社の利用者 Then
						MsgBox("自社支援事業所の利用者は、担当者欄をクリアできません")
						Exit Sub
					End If
					cb請求.ケアプラン_担当者コード = ""
					cb請求.ケアプラン_担当者名 = ""
					cb請求.ケアプラン_専門員番号 = ""
					m請求計算情報.ケアマネージャ_氏名 = ""
					m請求計算情報.ケアマネージャ_専門員番号 = ""
				End If
			End If
		End If

		' IsUpdate is set on every other path, including when no monthly record exists or when the
		' lookup returns no staff code for a non-empty key.
		IsUpdate = True
	End Sub
End Class
