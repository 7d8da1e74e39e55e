' Records which days of a month a billing row is counted on, then turns those day counts into
' per-slot counts and unit amounts. The row's day table has slots 0 to 8 by days 1 to 31, and day
' 0 holds each slot's total. Slots 1 to 7 encode which of three public-expense flags apply to a
' day, and slot 8 keeps a separate count that includes public expense. Both the shared day-walking
' method and the merging method fill that table and then call the private calculation, which reads
' it. The calculation fills 割引後単位数, 公費含む回数 and 公費含むサービス単位数_金額 on the same row.
Option Strict Off
Option Explicit On

Imports System.Collections.Generic

Partial Public Class c請求_基本


	''' <summary>
	''' Walks the days from start to end, skipping the walk if either date is null or start is after
	''' end. For each day it works out the public-expense flags, applies count limits, and adds
	''' counts into the row's day table. It finishes by calling the calculation even when no day was
	''' walked. Because i公費リスト is ByRef, a Nothing argument is replaced by an empty list that the
	''' caller receives.
	''' </summary>
	Public Shared Sub Add明細行_日付リスト(ByRef i明細行 As c請求_基本, ByVal iサービス開始日 As Date, ByVal iサービス終了日 As Date, Optional ByVal i残り最大_回数 As Integer = mAdo.NULL_INT, Optional ByRef i公費リスト As List(Of c請求_公費情報) = Nothing, Optional ByVal is開始終了日時をセットする As Boolean = True, Optional ByVal iAdd回数 As Integer = 1, Optional ByVal Is月n回限定_回数セット可 As Boolean = False, Optional ByVal i送迎加算区分 As en.送迎加算_タイプ = en.送迎加算_タイプ.なし, Optional ByVal i短期老健専用_日付リスト As String = "")
		'多機能で複数回算定を容易に追加できるように　2015. 12月　記

		If i公費リスト Is Nothing Then i公費リスト = New List(Of c請求_公費情報)
		' Keeps the original add count, because the short-stay check below can set iAdd回数 to 0 and
		' must restore it on the next marked day.
		Dim i残り回数 As Integer = iAdd回数

		With i明細行

			If Not (mAdo.isNullDate(iサービス開始日) Or mAdo.isNullDate(iサービス終了日)) AndAlso iサービス開始日 <= iサービス終了日 Then
				Debug.Assert(iサービス開始日 <= iサービス終了日, "請求：オプション行：開始日と終了日が矛盾 開始：" & iサービス開始日 & " 終了：" & iサービス終了日)
				If is開始終了日時をセットする Then
					.サービス開始_日時 = iサービス開始日
					.サービス終了_日時 = iサービス終了日
				End If

				Dim i開始日付 As Integer = d日付関係.日付D_Int(iサービス開始日)
				Dim i終了日付 As Integer = d日付関係.日付D_Int(iサービス終了日)
				' A range that crosses months is cut to its start day, so for example the 30th
				' through the 2nd of the next month walks only day 30.
				If d日付関係.西暦YM_Int(iサービス開始日) <> d日付関係.西暦YM_Int(iサービス終了日) Then i終了日付 = i開始日付 '★隣接月にまたがる場合,開始月のみに有効とする
				If .Is日割タイプ AndAlso .算定単位 = en.スケジュール_算定単位.月1回限度 Then i終了日付 = i開始日付 '月1回算定のサービス（退院..加算等）

				' Set when a daily-rate row's walked range ends before the row's own service start
				' day. The row then still gets its start day marked once in the loop.
				Dim Is日割_開始日以前 As Boolean = False
				If .Is日割タイプ Then
					If i終了日付 < d日付関係.日付D_Int(.サービス開始_日時) Then Is日割_開始日以前 = True
				End If

				Dim i日付 As Integer
				For i日付 = i開始日付 To i終了日付
					' Flags at indices 0, 1 and 2 select the slot the day's count goes to, via the
					' combination table further down.
					Dim b公費対象判定() As Boolean = {False, False, False}
					Dim e算定単位 As en.スケジュール_算定単位 = .算定単位

					' Service types 61, 65, 66, 71, 73, 75, 76 and 77 are treated as per-month
					' when the service name contains "加算", which sends them through the
					' month-level public-expense check.
					If .Is地域密着型_7X_初期加算行 OrElse (0 = InStr(.サービス名称, "医療訪問看護減算") AndAlso .Is地域密着型_7X_減算独立行) Then
						'開始_終了時刻をセットするだけなので単位数計算不要
					ElseIf .intサービス種類 = 61 _
						OrElse .intサービス種類 = 65 _
						OrElse .intサービス種類 = 66 _
						OrElse .intサービス種類 = 71 _
						OrElse .intサービス種類 = 73 _
						OrElse .intサービス種類 = 75 _
						OrElse .intサービス種類 = 76 _
						OrElse .intサービス種類 = 77 Then
						If 0 < InStr(.サービス名称, "加算") Then
							e算定単位 = en.スケジュール_算定単位.一月につき
						End If
					End If

					If e算定単位 = en.スケジュール_算定単位.一月につき AndAlso (.Is特地加算行や中山間地域行 OrElse .Is介護職員処遇改善加算行 OrElse Not .Is福祉用具) Then
						Dim i初期加算_開始 As Integer
						Dim i初期加算_終了 As Integer

						Dim i算定年月日 As Date = Nothing

						' For this add-on, the flags come from the first day on which the parent
						' row has a slot-0 count. The scan covers days 1 to 31, or the parent's
						' daily-rate range when the parent is daily-rate.
						If 0 < InStr(.サービス名称, "退院時共同指導加算") Then
							i初期加算_開始 = 1 : i初期加算_終了 = 31
							If .親データ.Is日割タイプ Then
								i初期加算_開始 = .親データ.日割_サービス開始日付
								i初期加算_終了 = .親データ.日割_サービス終了日付
							End If
							For i = i初期加算_開始 To i初期加算_終了
								If .親データ.日付リスト.サービス日(0, i) > 0 Then
									c請求_公費情報.Get公費対象判定リスト(i公費リスト, fc.ToInt(.サービス種類, False), d日付関係.西暦YMD_Date日指定(iサービス開始日, i), b公費対象判定)

									Exit For
								End If
							Next
						Else
							' The search normally looks at just this day. When the parent is
							' daily-rate and covers this day, it widens to the span from the
							' smaller to the larger of the parent's range and the start day.
							Dim i_日割期間範囲_開始 As Integer = i日付
							Dim i_日割期間範囲_終了 As Integer = i日付

							If (.親データ Is Nothing OrElse Not .親データ.Is日割タイプ) Then
							ElseIf .親データ.日割_サービス開始日付 <= i日付 AndAlso i日付 <= .親データ.日割_サービス終了日付 Then
								i_日割期間範囲_開始 = Math.Min(.親データ.日割_サービス開始日付, d日付関係.日付D_Int(iサービス開始日))
								i_日割期間範囲_終了 = Math.Max(.親データ.日割_サービス終了日付, d日付関係.日付D_Int(iサービス開始日))
							Else
							End If


							' Stops at the first day whose month-level check sets any flag,
							' because the ElseIf continues the loop only when all three flags are
							' false.
							For i = i_日割期間範囲_開始 To i_日割期間範囲_終了
								i算定年月日 = d日付関係.西暦YMD_Date日指定(iサービス開始日, i)

								c請求_公費情報.Get公費対象判定リスト_月単位(i公費リスト, fc.ToInt(.サービス種類, False), i算定年月日, b公費対象判定)
								If b公費対象判定(0) = True OrElse b公費対象判定(1) = True OrElse b公費対象判定(2) = True Then
								ElseIf Not b公費対象判定(0) Then
									Continue For
								End If

								Exit For
							Next i
						End If

					Else

						' Per-day check, using a date built from the start date's year and month
						' plus the current day number.
						c請求_公費情報.Get公費対象判定リスト(i公費リスト, fc.ToInt(.サービス種類, False), DateSerial(d日付関係.西暦Y_Int(iサービス開始日), d日付関係.西暦M_Int(iサービス開始日), i日付), b公費対象判定)

					End If

					' Position i日付+1 of the string decides the count: "1" restores the original
					' count and anything else gives 0. For example, with "0110", day 1 reads
					' position 2 = "1". Days outside 1 to Len−1 keep whatever count the previous
					' day left.
					If "" <> i短期老健専用_日付リスト Then
						If 1 <= i日付 AndAlso i日付 < Len(i短期老健専用_日付リスト) Then
							If Mid(i短期老健専用_日付リスト, i日付 + 1, 1) <> "1" Then
								iAdd回数 = 0
							Else
								iAdd回数 = i残り回数
							End If
						End If
					End If

					Dim iAdd回数_サービス単位用 As Integer = iAdd回数
					Dim iAdd回数_公費含回数用 As Integer = iAdd回数

					' With pickup/drop-off, only the start day (迎え or 送迎) and the end day (送り or
					' 送迎) keep their count. Every other day gets 0 for both counters.
					Select Case i送迎加算区分
						Case en.送迎加算_タイプ.なし
						Case Else
							If (i送迎加算区分 = en.送迎加算_タイプ.迎え OrElse i送迎加算区分 = en.送迎加算_タイプ.送迎) AndAlso i日付 = d日付関係.日付D_Int(iサービス開始日) Then
							ElseIf (i送迎加算区分 = en.送迎加算_タイプ.送り OrElse i送迎加算区分 = en.送迎加算_タイプ.送迎) AndAlso i日付 = d日付関係.日付D_Int(iサービス終了日) Then
							Else
								iAdd回数_サービス単位用 = 0
								iAdd回数_公費含回数用 = 0
							End If
					End Select

					' Only the service-unit count is capped by the remaining maximum. The count
					' that includes public expense is not capped.
					If Not mAdo.isNullInt(i残り最大_回数) Then
						iAdd回数_サービス単位用 = Math.Min(iAdd回数_サービス単位用, i残り最大_回数)
					End If

					' A zero count with no pickup type still adds the uncapped count to slot 8. It
					' then skips the flag slots and the decrement, and the loop goes on only for
					' period schedules.
					If 0 = iAdd回数_サービス単位用 AndAlso i送迎加算区分 = en.送迎加算_タイプ.なし Then
						.日付リスト.サービス日(8, i日付) += iAdd回数_公費含回数用
						If .Is期間あり_スケジュール Then Continue For
						Exit For
					End If

					'★隣接月にまたがる場合,隣接月では算定しないため,　開始月にのみ回数を計上している
					'  区分別合計量,日付リスト計ともに、開始月へ割り当てられる事で統一されている.
					'★隣接月での, 開始月隣接月のどちらで算定するかについては,月で開始を迎える方を採用している
					If .Is日割タイプ AndAlso Not .Is地域密着型_7X_減算独立行 AndAlso Not .Is地域密着型_7X_初期加算行 Then
						' A daily-rate row sets slot 0 to 1 rather than adding to it, so repeated
						' calls mark the row's start day once while slot 8 still accumulates.
						If d日付関係.日付D_Int(.サービス開始_日時) = i日付 Then
							.日付リスト.サービス日(0, i日付) = 1
							.日付リスト.サービス日(8, i日付) += 1
						ElseIf Is日割_開始日以前 Then
							' Clearing the flag makes the out-of-range start day get marked only
							' on the first walked day.
							Is日割_開始日以前 = False
							.日付リスト.サービス日(0, d日付関係.日付D_Int(.サービス開始_日時)) = 1
							.日付リスト.サービス日(8, d日付関係.日付D_Int(.サービス開始_日時)) += 1
						End If
					Else
						.日付リスト.サービス日(0, i日付) += iAdd回数_サービス単位用
						If .Is保険外サービス AndAlso Not .Is保険外_一回単位_スケジュール Then
							' For non-single-unit out-of-insurance services, slot 8 receives the
							' person count from Calc金額 over the row's start/end time, with one
							' actual day assumed.
							Dim w保険外 As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(.保険外コード)

							Dim i金額 As Integer = 0
							Dim i実人数 As Integer = 0
							Dim i実日数 As Integer = 1
							c吹き出し_月間_99_保険外.Calc金額(.サービス開始_日時, .サービス終了_日時, i実日数, w保険外.料金計算単位, w保険外.刻み単位, i金額, i実人数)
							.日付リスト.サービス日(8, i日付) += i実人数

						Else
							'回数とサービス単位を一緒にすることで開始月に公費0円を回避している
							.日付リスト.サービス日(8, i日付) += iAdd回数_公費含回数用
						End If
					End If


					' Flag combinations map to slots: only 0 → 1, only 1 → 2, only 2 → 3, 0+1 → 4,
					' 0+2 → 5, 1+2 → 6, all → 7. No flags adds to no slot.
					If b公費対象判定(0) = True And b公費対象判定(1) = False And b公費対象判定(2) = False Then .日付リスト.サービス日(1, i日付) += iAdd回数_サービス単位用
					If b公費対象判定(0) = True And b公費対象判定(1) = True And b公費対象判定(2) = False Then .日付リスト.サービス日(4, i日付) += iAdd回数_サービス単位用
					If b公費対象判定(0) = True And b公費対象判定(1) = False And b公費対象判定(2) = True Then .日付リスト.サービス日(5, i日付) += iAdd回数_サービス単位用
					If b公費対象判定(0) = True And b公費対象判定(1) = True And b公費対象判定(2) = True Then .日付リスト.サービス日(7, i日付) += iAdd回数_サービス単位用
					If b公費対象判定(0) = False And b公費対象判定(1) = True And b公費対象判定(2) = False Then .日付リスト.サービス日(2, i日付) += iAdd回数_サービス単位用
					If b公費対象判定(0) = False And b公費対象判定(1) = True And b公費対象判定(2) = True Then .日付リスト.サービス日(6, i日付) += iAdd回数_サービス単位用
					If b公費対象判定(0) = False And b公費対象判定(1) = False And b公費対象判定(2) = True Then .日付リスト.サービス日(3, i日付) += iAdd回数_サービス単位用

					' Each walked day that reaches this point uses up one of the remaining
					' maximum, so a maximum of 2 lets two days carry a count.
					If Not mAdo.isNullInt(i残り最大_回数) AndAlso i残り最大_回数 > 0 Then
						i残り最大_回数 -= 1
					End If

					' Rows that are not pickup, period, initial-add-on-period or daily-rate types
					' stop after their first day.
					If i送迎加算区分 = en.送迎加算_タイプ.なし _
							AndAlso Not .Is期間あり_スケジュール _
							AndAlso Not .Is小規模多機能_初期加算の期間_スケジュール _
							AndAlso Not .Is日割タイプ Then
						Exit For
					End If
					If .Is地域密着型_7X_減算独立行 Then Exit For

				Next
			End If

			'===============================================================
			'回数およびサービス単位数金額まで

			If mAdo.isNullInt(i残り最大_回数) Then
				' With no maximum given, the calculation may set counts for month-limited and
				' daily-rate rows.
				Is月n回限定_回数セット可 = True
			End If

			c請求_基本.calc明細行_回数およびサービス単位数金額まで(i明細行, i公費リスト, Is月n回限定_回数セット可)

		End With
	End Sub

	''' <summary>Adds this row's days from iサービス開始日 to iサービス終了日 (see the shared Add明細行_日付リスト).</summary>
	Public Sub Add明細行_日付リスト(ByVal iサービス開始日 As Date, ByVal iサービス終了日 As Date, Optional ByVal i残り最大_回数 As Integer = mAdo.NULL_INT, Optional ByRef i公費リスト As List(Of c請求_公費情報) = Nothing, Optional ByVal is開始終了日時をセットする As Boolean = True)
		' Passes this row with default values for the add count, month-limit flag, pickup type and
		' short-stay string.
		Add明細行_日付リスト(Me, iサービス開始日, iサービス終了日, i残り最大_回数, i公費リスト, is開始終了日時をセットする)
	End Sub

    ''' <summary>
    ''' Merges a whole day table into the row for slots 0 to 8 and days 1 to 31, then recalculates.
    ''' The calculation is called without the month-limit flag, so daily-rate and per-month rows end
    ''' this call with count and amount 0.
    ''' </summary>
    Public Shared Sub Add日付リスト(ByRef i明細行 As c請求_基本, ByRef i日付リスト As c請求_基本.c請求_日付, ByVal i残り最大_回数 As Integer, ByRef i公費リスト As List(Of c請求_公費情報))

        With i明細行
            Dim i保険者 As Integer = 0
            Do
                For i日 = 1 To 31

                    ' Daily-rate rows take positive source values as they are instead of adding
                    ' them. A zero in the source leaves the row's value unchanged.
                    If .Is日割タイプ Then
                        If i日付リスト.サービス日(i保険者, i日) > 0 Then
                            .日付リスト.サービス日(i保険者, i日) = i日付リスト.サービス日(i保険者, i日)
                        End If
                    Else
                        .日付リスト.サービス日(i保険者, i日) += i日付リスト.サービス日(i保険者, i日)
                    End If

                Next i日

                i保険者 += 1
            Loop While i保険者 <= 8

            '===============================================================
            '回数およびサービス単位数金額まで

            Call calc明細行_回数およびサービス単位数金額まで(i明細行, i公費リスト)

        End With

    End Sub
    ''' <summary>
    ''' Derives each slot's count and amount from the day table. It has to run after the table is
    ''' filled, and slot 0 is processed first because later slots compare against its count and
    ''' amount.
    ''' </summary>
    Private Shared Sub calc明細行_回数およびサービス単位数金額まで(ByRef i明細行 As c請求_基本, ByVal i公費リスト As List(Of c請求_公費情報), Optional ByVal Is月n回限定_回数セット可 As Boolean = False)

        With i明細行

            '割引後単位数
            '==================================================
            Dim i種類 As Integer = fc.ToInt(.サービス種類, False)

            ' Discounted units are rounded half up. For example, 125 units at a 10% discount gives
            ' Fix(0.5 + 112.5) = 113.
            If .事業所_割引率 = 0 Then
                .割引後単位数 = .サービス単位数
            Else
                .割引後単位数 = Fix(0.5 + .サービス単位数 * (100 - .事業所_割引率) / 100)
            End If

            Dim i保険者 As Integer = 0


            Do
                Dim i日割計算 As Integer
                If Not (.Is地域密着型_7X_減算独立行) AndAlso .Is日割タイプ Then
                    i日割計算 = 1
                Else
                    i日割計算 = 0
                End If

                ' Day 0 of each slot holds its total. Slot 0 of a daily-rate row uses 日割_日数, and
                ' every other case sums days 1 to 31.
                If i日割計算 = 1 AndAlso i保険者 = 0 Then
                    .日付リスト.サービス日(i保険者, 0) = .日割_日数
                Else
                    .日付リスト.サービス日(i保険者, 0) = 0
                    For i = 1 To 31
                        .日付リスト.サービス日(i保険者, 0) += .日付リスト.サービス日(i保険者, i)
                    Next
                End If

                ' For daily-rate rows, slots 1 to 7 count public-expense days within the
                ' daily-rate range of the start month, capped at slot 0's count.
                If Not (.Is地域密着型_7X_減算独立行) AndAlso .Is日割タイプ AndAlso i保険者 <> 0 AndAlso i保険者 <> 8 Then
                    Dim iDate_取得開始日 As Date = DateSerial(d日付関係.西暦Y_Int(.サービス開始_日時), d日付関係.西暦M_Int(.サービス開始_日時), .日割_サービス開始日付)
                    Dim iDate_取得終了日 As Date = DateSerial(d日付関係.西暦Y_Int(.サービス開始_日時), d日付関係.西暦M_Int(.サービス開始_日時), .日割_サービス終了日付)

                    .公費含む回数(i保険者) = Math.Min(.公費含む回数(0), c請求_公費情報.Get日割用_公費対象日数(i公費リスト, i種類, iDate_取得開始日, iDate_取得終了日, i保険者))
                Else
                    .公費含む回数(i保険者) = .日付リスト.サービス日(i保険者, 0)
                    If .Is保険外サービス AndAlso Not .Is保険外_一回単位_スケジュール Then
                        .公費含む回数(i保険者) = .日付リスト.サービス日(i保険者, 0)
                    End If
                End If


                ' Slot 8 only receives a count, never an amount.
                If 0 < .公費含む回数(i保険者) AndAlso i保険者 <> 8 Then
                    If .Is福祉用具 Then
                        If i保険者 = 0 Then
                            .公費含むサービス単位数_金額(0) = .割引後単位数
                        Else
                            If .公費含む回数(i保険者) <> .公費含む回数(0) Then
                                ' When a slot's count differs from slot 0's, welfare equipment is
                                ' split per count with rounding. For example, 1000 units with
                                ' counts 3 and 2 gives Fix(0.5 + 333.3) × 2 = 666.
                                .公費含むサービス単位数_金額(i保険者) = Fix(0.5 + .割引後単位数 / .公費含む回数(0)) * .公費含む回数(i保険者)
                            Else
                                .公費含むサービス単位数_金額(i保険者) = .割引後単位数
                            End If
                        End If
                        ' Capping at slot 0's amount relies on slot 0 having been set earlier in
                        ' this loop.
                        .公費含むサービス単位数_金額(i保険者) = Math.Min(.公費含むサービス単位数_金額(i保険者), .公費含むサービス単位数_金額(0))
                    Else
                        If Not(.Is地域密着型_7X_減算独立行) AndAlso .Is日割タイプ Then
                            If Is月n回限定_回数セット可 Then
                                .公費含むサービス単位数_金額(i保険者) = .割引後単位数 * .公費含む回数(i保険者)
                            Else
                                .公費含む回数(i保険者) = 0
                                .公費含むサービス単位数_金額(i保険者) = 0
                            End If
                        Else
                            ' Month-limited rows count once when allowed. 退院時共同指導加算 rows keep a
                            ' count above 1. When not allowed, both count and amount are zeroed.
                            If .算定単位 = en.スケジュール_算定単位.月1回限度 OrElse .算定単位 = en.スケジュール_算定単位.一月につき Then
                                If Is月n回限定_回数セット可 Then
                                    If .Is退院時共同指導加算行 Then
                                        .公費含む回数(i保険者) = IIf(1 < .公費含む回数(i保険者), .公費含む回数(i保険者), 1)
                                    Else
                                        .公費含む回数(i保険者) = 1
                                    End If
                                    .公費含むサービス単位数_金額(i保険者) = .割引後単位数 * .公費含む回数(i保険者)
                                Else
                                    .公費含む回数(i保険者) = 0
                                    .公費含むサービス単位数_金額(i保険者) = 0
                                End If
                            Else
                                .公費含むサービス単位数_金額(i保険者) = .割引後単位数 * .公費含む回数(i保険者)
                            End If
                        End If

                    End If

                End If

                i保険者 += 1
            Loop While i保険者 <= 8

            ' With no discount, 割引後単位数 is reset to 0 after use, so it stays nonzero only when a
            ' discount rate applies.
            If .事業所_割引率 = 0 Then .割引後単位数 = 0
            '================================================================================

        End With

    End Sub


End Class
