' Keeps one public-expense entry per 制度 for a billing month and provides shared helpers over a
' list of such entries. Add drops periods outside the target month, merges an overlapping entry of
' the same 制度 into the one already listed, and otherwise inserts by 項番. 公費テーブル調整 then merges
' neighbours with the same 公費負担者番号 and removes entries flagged by Is該当公費. The judging and
' day-counting helpers treat list positions 0, 1 and 2 as three slots and index 公費対象_サービス種類リスト by
' service-type code, so the list is expected to be built through Add first.
Option Explicit On

Imports fc

Public Class c請求_公費情報
	
	Public Structure KOHI_INFX
		Dim hyojiIndex As Integer
		Dim caption As String
		Dim caption_Yosiki_1 As String
		Dim key As String ' fk_mKohi
		Dim ryakusyo As String '0010(C)から取得
		Dim hobetu As Integer '	0020(D)から取得, 優先順を示す, 必ずユニークになる
		Dim percent As Integer '0030(I)から取得
		' ↑ 最初の %が公費の給付率
		Dim service() As String '0050(E)から取得
		''' <summary>
		''' Get公費制度情報 copies elements 11 to 99 of this array into the caller's service-type list, so
		''' it needs at least 100 elements.
		''' </summary>
		Dim serviceBool() As Boolean
		Dim IsHokenKyufuritu As Boolean
	End Structure
	''' <summary>
	''' Removal flag. 公費テーブル調整 deletes every entry carrying it, and sets it on an entry whose data
	''' was merged into the entry before it.
	''' </summary>
	Public Is該当公費 As Boolean
	Public 項番 As Integer
	Public 公費負担者番号 As String
	Public 公費受給者番号 As String
	Public 制度 As String
	Public 有効期間_開始 As Date
	Public 有効期間_終了 As Date
	Public 公費の給付率 As Integer
	Public Is保険給付率摘要 As Boolean
	Public 本人負担額1 As Integer
	''' <summary>請求3割を集計する際の実際の本人負担額</summary>
	Public 計算用_本人負担額 As Integer
	Public 計算用_Debug_直前の本人負担額 As Integer
	Public Is支払い額は自社を優先する As Boolean
	''' <summary>
	''' Indexed directly by service-type code from 0 to 99, so lookups need no translation.
	''' </summary>
	Public 公費対象_サービス種類リスト() As Boolean

	''' <summary>様式第一合算時にのみ意味を持つ数値</summary>
	Public 様式第一計算用_公費請求額と本人負担額の合算集計値 As Integer


	Sub New()
		Dim i As Integer
		Is該当公費 = False
		公費負担者番号 = ""
		公費受給者番号 = ""
		制度 = ""
		有効期間_開始 = Nothing
		有効期間_終了 = Nothing
		公費の給付率 = 0
		Is保険給付率摘要 = False

		本人負担額1 = 0
		計算用_本人負担額 = 0
		計算用_Debug_直前の本人負担額 = 0

		' ReDim with 99 gives 100 elements, indices 0 to 99. Add copies the caller's array element
		' by element, so that array must have no more than 100 elements.
		ReDim 公費対象_サービス種類リスト(99)
		For i = 0 To 公費対象_サービス種類リスト.Length - 1
			公費対象_サービス種類リスト(i) = False
		Next

	End Sub

	Public Shared Sub Add(ByRef io公費リスト As List(Of c請求_公費情報), ByVal i対象年月 As Date, ByVal i項番 As Integer, ByVal i公費負担者番号 As String, ByVal i公費受給者番号 As String, ByVal i制度 As String, _
			ByVal i有効期間_開始 As Date, ByVal i有効期間_終了 As Date, ByVal i公費の給付率 As Integer, ByVal iIs保険給付率摘要 As Boolean, ByVal i本人負担額 As Integer, ByVal is本人負担額は自社を優先する As Boolean, ByRef iサービス種類リスト() As Boolean)
		Dim o As c請求_公費情報
		Dim i As Integer
		Dim d対象年月_月初 As Date
		Dim d対象年月_月末 As Date
		Dim d開始 As Date
		Dim d終了 As Date

		d対象年月_月初 = d日付関係.月初(i対象年月)
		d対象年月_月末 = d日付関係.月末(d対象年月_月初)
		d開始 = DateSerial(d日付関係.西暦Y_Int(i有効期間_開始), d日付関係.西暦M_Int(i有効期間_開始), d日付関係.日付D_Int(i有効期間_開始))
		d終了 = DateSerial(d日付関係.西暦Y_Int(i有効期間_終了), d日付関係.西暦M_Int(i有効期間_終了), d日付関係.日付D_Int(i有効期間_終了))

		' Keeps the entry only if its period overlaps the target month. A period ending on the
		' 10th of the month passes. A period ending the day before the month starts returns here
		' without touching the list.
		If d開始 <= d対象年月_月末 AndAlso d対象年月_月初 <= d終了 Then
		Else
			Return
		End If

		Dim o2 As c請求_公費情報
		For Each o2 In io公費リスト
			' Only an existing entry of the same 制度 whose period overlaps the new one is handled
			' here. A same-制度 entry with a separate period is skipped, so the new period can still
			' be added as its own entry.
			If o2.制度 = i制度 Then
				' Checks whether the new start or the new end falls inside the existing
				' period, or the new period contains the existing one.
				If (o2.有効期間_開始 <= i有効期間_開始 AndAlso i有効期間_開始 <= o2.有効期間_終了) Then
				ElseIf (o2.有効期間_開始 <= i有効期間_終了 AndAlso i有効期間_終了 <= o2.有効期間_終了) Then
				ElseIf (i有効期間_開始 <= o2.有効期間_開始 AndAlso o2.有効期間_終了 <= i有効期間_終了) Then
				Else
					Continue For
				End If
				If o2.制度 = i制度 Then
					'対象年月中に同じ制度が２回以上出現しているので 請求・国保連請求ロジックで処理する
					'2回目以降出現ロジック

					If (i有効期間_開始 <= d対象年月_月初 AndAlso o2.有効期間_開始 <= d対象年月_月初) AndAlso (d対象年月_月末 <= i有効期間_終了 AndAlso d対象年月_月末 <= o2.有効期間_終了) Then
						If o2.有効期間_開始 < i有効期間_開始 Then
							'年月中に２つ以上の制度認定有効がある場合
							o2.公費負担者番号 = i公費負担者番号
							o2.公費受給者番号 = i公費受給者番号
							o2.有効期間_開始 = i有効期間_開始
							o2.有効期間_終了 = i有効期間_終了
							o2.本人負担額1 = i本人負担額
							o2.Is支払い額は自社を優先する = is本人負担額は自社を優先する
							o2.Is保険給付率摘要 = iIs保険給付率摘要
							o2.公費の給付率 = i公費の給付率
						End If
					Else
						' Otherwise the period is widened to the union only if both numbers match.
						' A differing number pair is discarded.
						If o2.公費負担者番号 = i公費負担者番号 AndAlso o2.公費受給者番号 = i公費受給者番号 Then
							If i有効期間_開始 < o2.有効期間_開始 Then
								o2.有効期間_開始 = i有効期間_開始
							End If
							If i有効期間_終了 > o2.有効期間_終了 Then
								o2.有効期間_終了 = i有効期間_終了
							End If
						End If
					End If
					' Every overlapping case ends here, so the new entry is never added as a
					' second item for that 制度.
					Return
				End If
			End If
		Next

		o = New c請求_公費情報()
		With o
			.項番 = i項番
			.公費負担者番号 = i公費負担者番号
			.公費受給者番号 = i公費受給者番号
			.制度 = i制度
			.有効期間_開始 = i有効期間_開始
			.有効期間_終了 = i有効期間_終了
			.公費の給付率 = i公費の給付率
			.Is保険給付率摘要 = iIs保険給付率摘要
			.本人負担額1 = i本人負担額

			.Is支払い額は自社を優先する = is本人負担額は自社を優先する
			For i = 0 To iサービス種類リスト.Length - 1
				.公費対象_サービス種類リスト(i) = iサービス種類リスト(i)
			Next
		End With

		' Ordering by 項番 is checked only against positions 0 and 1. For example, with [2,5] a new
		' 3 is inserted at index 1, giving [2,3,5]. With [2,3,5] a new 4 is appended, giving
		' [2,3,5,4].
		If io公費リスト.Count > 0 Then
			If io公費リスト(0).項番 > o.項番 Then  '先頭項目よりも優先の場合
				io公費リスト.Insert(0, o)
			Else
				If io公費リスト.Count > 1 Then
					If io公費リスト(1).項番 > o.項番 Then   ' 2番目よりも優先の場合
						io公費リスト.Insert(1, o)
					Else
						io公費リスト.Add(o)
					End If
				Else
					io公費リスト.Add(o)
				End If
			End If
		Else
			io公費リスト.Add(o)
		End If

	End Sub
	Public Shared Sub 公費テーブル調整(ByRef io公費テーブル As List(Of c請求_公費情報))
		Dim i As Integer
		Dim iサービス As Integer
		If io公費テーブル.Count = 0 Then
			Return
		End If

		' Clears entries flagged before the call, so the merge pass below starts from unflagged
		' entries.
		For i = io公費テーブル.Count - 1 To 0 Step -1
			If io公費テーブル(i).Is該当公費 Then
				io公費テーブル.RemoveAt(i)
			End If
		Next

		'同一の主体で同じ期間が２回出現してる場合には同一にする
		For i = 0 To io公費テーブル.Count - 1
			' Compares each entry with the one before it. If entry i-1 was merged into i-2 during
			' this pass, it is skipped, so a third same-number entry is not absorbed.
			If i > 0 AndAlso Not io公費テーブル(i - 1).Is該当公費 AndAlso io公費テーブル(i - 1).公費負担者番号 = io公費テーブル(i).公費負担者番号 Then
				With io公費テーブル(i - 1)
					' Merges only when the earlier entry has a zero amount and the later one a
					' positive amount. The earlier entry takes the amount and flag, and its
					' service types become the union of both. Otherwise both entries are kept.
					If .本人負担額1 = 0 And io公費テーブル(i).本人負担額1 > 0 Then
						.本人負担額1 = io公費テーブル(i).本人負担額1
						.Is支払い額は自社を優先する = io公費テーブル(i).Is支払い額は自社を優先する
						For iサービス = 0 To io公費テーブル(i).公費対象_サービス種類リスト.Length - 1
							If Not .公費対象_サービス種類リスト(iサービス) Then
								.公費対象_サービス種類リスト(iサービス) = io公費テーブル(i).公費対象_サービス種類リスト(iサービス)
							End If
						Next
						io公費テーブル(i).Is該当公費 = True
					End If
				End With
			End If
		Next
		' Removes the entries flagged during the merge pass.
		For i = io公費テーブル.Count - 1 To 0 Step -1
			If io公費テーブル(i).Is該当公費 Then
				io公費テーブル.RemoveAt(i)
			End If
		Next
	End Sub

	''' <summary>
	''' サービス日単位で集計し、公費対象判定リスト(0～2)を作成する。
	''' *** 公費制度情報を参照しないので呼出側で取得サービス種類を用意してから呼び出すこと。
	''' </summary>
	''' <param name="i対象日">対象日が公費有効期間に該当するか判定する。</param>
	Public Shared Sub Get公費対象判定リスト(ByRef i公費テーブル As List(Of c請求_公費情報), ByVal iサービス種類 As Integer, ByVal i対象日 As Date, ByRef o判定リスト() As Boolean)
		Dim i070 As Integer

		For i070 = 0 To 2 '一般、障害条例、福祉医療
			o判定リスト(i070) = False
			If 0 < i公費テーブル.Count And i070 < i公費テーブル.Count Then
				With i公費テーブル(i070)
					If .公費対象_サービス種類リスト(iサービス種類) Then
						If .有効期間_開始 <= i対象日 And i対象日 <= .有効期間_終了 Then
							o判定リスト(i070) = True
							' A covering slot with rate 100 ends the loop and leaves later slots
							' False. So slot 0 at 100 yields [True, False, False] even if slot 1
							' also covers the day.
							If 100 = .公費の給付率 Then
								'従来仕様変更  給付率が１００％の場合には　判定するリストはひとつだけとしておく
								Exit For
							End If
						End If
					End If
				End With
			End If
		Next
	End Sub

	''' <summary>
	''' 月単位集計用
	''' </summary>
	''' <param name="i対象日">対象が有効テーブルに存在するか判定する。<br>nullDateの場合には判定しない。（実績以外の場合）</br></param>
	Public Shared Sub Get公費対象判定リスト_月単位(ByRef i公費テーブル As List(Of c請求_公費情報), ByVal iサービス種類 As Integer, ByVal i対象日 As Date, ByRef o判定リスト() As Boolean)
		Dim i070 As Integer

		For i070 = 0 To 2 '一般、障害条例、福祉医療
			o判定リスト(i070) = False
			If 0 < i公費テーブル.Count And i070 < i公費テーブル.Count Then
				With i公費テーブル(i070)
					If .公費対象_サービス種類リスト(iサービス種類) Then
						' When the date is null, the period test is skipped and only the service
						' type decides.
						If isNullDate(i対象日) OrElse (.有効期間_開始 <= i対象日 AndAlso i対象日 <= .有効期間_終了) Then
							o判定リスト(i070) = True
							If 100 = .公費の給付率 Then
								'従来仕様変更  給付率が１００％の場合には　判定するリストはひとつだけとしておく
								Exit For
							End If
						End If
					End If
				End With
			End If
		Next
	End Sub

	''' <param name="n番目">0～2を想定</param>
	''' <param name="i基準日">基準日が開始日より前なら開始日を返す</param>
	Public Shared Function Get公費n_開始日(ByRef i公費テーブル As List(Of c請求_公費情報), ByVal n番目 As Integer, ByVal iサービス種類 As Integer, ByVal i基準日 As Date) As Integer
		' Returns the day of month of slot n's start when the reference date falls before it, for
		' example 15 for a start on the 15th. It returns 1 when the slot exists but has already
		' started, and 0 when there is no slot n.
		If 0 < i公費テーブル.Count And n番目 < i公費テーブル.Count Then
			With i公費テーブル(n番目)
				If i基準日 < .有効期間_開始 Then
					Return d日付関係.日付D_Int(.有効期間_開始)
				End If
			End With
			Return 1
		End If
		Return 0
	End Function

	'''<summary>サービス日単位で集計し、公費対象日数リスト(0～2)を作成する。</summary>
	Public Shared Sub Get公費対象日数リスト(ByRef i公費テーブル As List(Of c請求_公費情報), ByVal iサービス種類 As Integer, ByVal i対象_開始日 As Date, ByVal i対象_終了日 As Date, ByRef o日数リスト() As Integer)
		Dim i070 As Integer, i日付 As Integer, d対象日 As Date
		Dim b全日 As Boolean

		For i070 = 0 To 2 '一般、障害条例、福祉医療
			o日数リスト(i070) = 0
			b全日 = True
			If 0 < i公費テーブル.Count And i070 < i公費テーブル.Count Then
				With i公費テーブル(i070)
					If .公費対象_サービス種類リスト(iサービス種類) Then
						' Counts across the whole month of i対象_開始日, from day 1 to its last day.
						For i日付 = 1 To d日付関係.日付D_Int(d日付関係.月末(i対象_開始日))
							d対象日 = DateSerial(d日付関係.西暦Y_Int(i対象_開始日), d日付関係.西暦M_Int(i対象_開始日), i日付)
							If .有効期間_開始 <= d対象日 And d対象日 <= .有効期間_終了 Then
								o日数リスト(i070) += 1
							Else
								b全日 = False
							End If
						Next
						' When every day of the month is within the period, 99 replaces the count,
						' so a fully covered 30-day month returns 99 rather than 30. A slot that
						' does not cover the service type stays 0.
						If b全日 Then
							'月の全日が有効期間内の場合、チェック画面のサービス内容にて集計すると領収書発効日数が返されるため、全日を示す 99 をもたせる
							o日数リスト(i070) = 99
						End If
					End If
				End With
			End If
		Next
	End Sub
	''' <summary>
	''' 日割計算用
	''' </summary>
	Public Shared Function Get日割用_公費対象日数(ByRef i公費リスト As List(Of c請求_公費情報), ByVal i対象_サービス種類 As Integer, ByVal i対象年月_開始日 As Date, ByVal i対象年月_終了日 As Date, ByVal i公費タイプ As Integer) As Integer
		' One row per list position and one column per day of month 1 to 31. Column 0 is not set.
		Dim hoBizi(2, 31) As Boolean
		Dim iInd As Integer
		Dim i公費ループ As Integer
		Dim iStart As Integer  '対象年月の何日からの適用か
		Dim iEnd As Integer '対象年月の何日までの適用か
		Dim i日付 As Integer

		' Start is clamped to day 1 when the period began before the month. End is clamped to the
		' month end when the period runs past it.
		For i公費ループ = 0 To i公費リスト.Count - 1
			With i公費リスト(i公費ループ)
				If .公費対象_サービス種類リスト(i対象_サービス種類) Then
				Else
					Continue For
				End If
				iStart = d日付関係.日付D_Int(.有効期間_開始)
				If .有効期間_開始 < d日付関係.月初(i対象年月_開始日) Then
					'最初から対象
					iStart = 1
				End If
				iEnd = d日付関係.日付D_Int(.有効期間_終了)
				If d日付関係.月末(i対象年月_開始日) < .有効期間_終了 Then
					iEnd = d日付関係.日付D_Int(d日付関係.月末(i対象年月_開始日))
				End If
				For i日付 = iStart To iEnd
					hoBizi(i公費ループ, i日付) = True
				Next
			End With
		Next

		iInd = 0
		' Counts days whose slot combination matches i公費タイプ exactly. For example, type 4 counts
		' days with slots 0 and 1 set and slot 2 clear. Any type outside 1 to 7 returns 0.
		For i日付 = d日付関係.日付D_Int(i対象年月_開始日) To d日付関係.日付D_Int(i対象年月_終了日)
			Select Case i公費タイプ
				Case 1 '一般のみ
					If hoBizi(0, i日付) Then
						If Not hoBizi(1, i日付) AndAlso Not hoBizi(2, i日付) Then
							iInd += 1
						End If
					End If
				Case 2 '条例のみ
					If Not hoBizi(0, i日付) Then
						If hoBizi(1, i日付) AndAlso Not hoBizi(2, i日付) Then
							iInd += 1
						End If
					End If
				Case 3 '福祉のみ
					If Not hoBizi(0, i日付) Then
						If Not hoBizi(1, i日付) AndAlso hoBizi(2, i日付) Then
							iInd += 1
						End If
					End If
				Case 4 '一般と条例
					If hoBizi(0, i日付) Then
						If hoBizi(1, i日付) AndAlso Not hoBizi(2, i日付) Then
							iInd += 1
						End If
					End If
				Case 5 '一般と福祉
					If hoBizi(0, i日付) Then
						If Not hoBizi(1, i日付) AndAlso hoBizi(2, i日付) Then
							iInd += 1
						End If
					End If
				Case 6 '条例と福祉
					If Not hoBizi(0, i日付) Then
						If hoBizi(1, i日付) AndAlso hoBizi(2, i日付) Then
							iInd += 1
						End If
					End If
				Case 7 '全部なら
					If hoBizi(0, i日付) Then
						If hoBizi(1, i日付) AndAlso hoBizi(2, i日付) Then
							iInd += 1
						End If
					End If
			End Select
		Next
		Return iInd
	End Function

	''' <summary>
	''' Looks up the 制度 by key through GetKohiSeido and copies its fields and arrays into ki.
	''' syuruiList is reallocated to 100 elements, with indices 0 to 10 left False.
	''' </summary>
	Public Shared Sub Get公費制度情報(ByVal iKohiKey As String, ByVal hobetu57SyuryoBi As Date, ByRef ki As KOHI_INFX, ByRef syuruiList() As Boolean)
		Dim oKohi As KOHI_INF
		Dim i As Integer
		oKohi = New KOHI_INF()
		GetKohiSeido(iKohiKey, hobetu57SyuryoBi, oKohi, en.公費情報取得タイプ.制度キー)

		ki.caption = oKohi.caption
		ki.caption_Yosiki_1 = oKohi.caption_Yosiki_1
		ki.hobetu = oKohi.hobetu
		ki.hyojiIndex = oKohi.hyojiIndex
		ki.IsHokenKyufuritu = oKohi.IsHokenKyufuritu
		ki.key = oKohi.key
		ki.percent = oKohi.percent
		ki.ryakusyo = oKohi.ryakusyo

		ReDim ki.service(UBound(oKohi.service))
		For i = 0 To ki.service.Length - 1
			ki.service(i) = oKohi.service(i)
		Next
		ReDim ki.serviceBool(UBound(oKohi.serviceBool))
		For i = 0 To ki.serviceBool.Length - 1
			ki.serviceBool(i) = oKohi.serviceBool(i)
		Next

		ReDim syuruiList(99)
		For i = 11 To 99
			syuruiList(i) = ki.serviceBool(i)
		Next

	End Sub

	''' <summary>公費境目の日付を求めるが結果は対象月に依存しない(輸送料を除く)</summary>
	''' <param name="i対象年月_月初">月末ではない</param>
	Public Shared Function f_Get公費月途中_日付(ByVal i公費リスト As List(Of c請求_公費情報), ByVal i対象年月_月初 As Date) As Integer
		Dim hoBizi(2, 31) As Boolean
		Dim i公費ループ As Integer
		Dim iStart As Integer  '対象年月の何日からの適用か
		Dim iEnd As Integer '対象年月の何日までの適用か
		Dim i日付 As Integer
		Dim oKohi As c請求_公費情報

		Const MONTHSTART As Integer = 1

		For i公費ループ = 0 To i公費リスト.Count - 1
			oKohi = i公費リスト(i公費ループ)
			iStart = d日付関係.日付D_Int(oKohi.有効期間_開始)
			' The comparison uses i対象年月_月初 as given, so it must be the month's first day.
			If oKohi.有効期間_開始 < i対象年月_月初 Then
				'最初から対象
				iStart = MONTHSTART
			End If
			iEnd = d日付関係.日付D_Int(oKohi.有効期間_終了)
			If d日付関係.月末(i対象年月_月初) < oKohi.有効期間_終了 Then
				iEnd = d日付関係.日付D_Int(d日付関係.月末(i対象年月_月初))
			End If
			For i日付 = iStart To iEnd
				hoBizi(i公費ループ, i日付) = True
			Next
			oKohi = Nothing
		Next

		Dim kaniBizi() As Boolean = {hoBizi(0, MONTHSTART), hoBizi(1, MONTHSTART), hoBizi(2, MONTHSTART)}
		For i日付 = MONTHSTART To d日付関係.日付D_Int(d日付関係.月末(i対象年月_月初))
			If hoBizi(0, i日付) <> kaniBizi(0) OrElse hoBizi(1, i日付) <> kaniBizi(1) OrElse hoBizi(2, i日付) <> kaniBizi(2) Then
				Return i日付
			End If
		Next
		Return 0
	End Function

End Class
