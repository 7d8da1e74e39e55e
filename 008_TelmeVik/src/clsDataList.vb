' Caches data records in a dictionary keyed by each record's Key and answers lookups over it.
' Lookups run by exact key, by a wildcard pattern matched against the upper-cased keys, and by a
' user key plus year and month, which builds such a pattern. cCashData wraps one cデータ_基本 and
' supplies the key and the two sort keys that the nested comparers use. Sort_固有 and Sort_フリガナ
' first drop 居住利用 records and 有料サービス master records whose service type fails the given filter,
' then sort what is left. The dictionary is created lazily, and every public member calls
' createDic before touching it.
Option Explicit On
Option Strict On

''' <summary>
''' Subclasses decide the dictionary key and both sort keys; mData is the payload returned by the
''' list queries and examined by the service-type filters and Get最新更新日.
''' </summary>
Public MustInherit Class cCashData
	Public mData As cデータ_基本

	Public MustOverride ReadOnly Property Key() As String

       Public MustOverride ReadOnly Property SortKey_固有() As String

       Public MustOverride ReadOnly Property SortKey_フリガナ() As String

   End Class

Public Class cCashList

	''' <summary>
	''' Stays Nothing until the first member call; createDic returns early once it exists, so every
	''' entry point can call it unconditionally.
	''' </summary>
	Private mDicList As Dictionary(Of String, cCashData)

	Private Sub createDic()
		If mDicList IsNot Nothing Then
			Return
		End If

		mDicList = New Dictionary(Of String, cCashData)
	End Sub

	''' <summary>
	''' 全て削除する
	''' </summary>
	Public Sub Clear()
		createDic()
		mDicList.Clear()
	End Sub

	''' <summary>
	''' 数を返す
	''' </summary>
	Public ReadOnly Property Count() As Integer
		Get
			createDic()
			Return mDicList.Count
		End Get
	End Property

	''' <summary>
	''' The key is read from iData.Key once at insertion, so changing what Key returns afterwards
	''' leaves the entry under its old key. With is置き換え False, a duplicate leaves the existing entry
	''' in place and iData is not stored.
	''' </summary>
	Public Sub Add(ByVal iData As cCashData, Optional ByVal is置き換え As Boolean = True)
		createDic()
		Dim oData As cCashData = Nothing
		If mDicList.TryGetValue(iData.Key, oData) = False Then
			'新規
			mDicList.Add(iData.Key, iData)
		Else
			If is置き換え Then
				'２重登録による置き換え
				mDicList(iData.Key) = iData
			Else
				'エラー規定
				If fc._IsDebug() Then
					fc._Assert(True, "2重登録？")
				End If
			End If
		End If
	End Sub

	''' <summary>
	''' Looks for the entry whose value's Key equals iKey, then removes by iKey; it exits right
	''' after Remove, so the dictionary is not enumerated again after it changes. An unknown key
	''' does nothing.
	''' </summary>
	Public Sub Del(ByVal iKey As String)
		createDic()
		Dim oData As cCashData = Nothing
		Dim kvp As KeyValuePair(Of String, cCashData)
		For Each kvp In mDicList
			oData = kvp.Value
			If iKey = oData.Key Then
				mDicList.Remove(iKey)
				Exit Sub
			End If
		Next
	End Sub

	''' <summary>
	''' Keys are upper-cased before the Like test but the pattern is not, so callers pass an
	''' upper-case pattern, as f_DoFK_利用者と年月でデータを抽出する does. Returns False on an empty cache.
	''' </summary>
	Public Function IsExist(ByVal iKeyのワイルドカード As String) As Boolean
		createDic()
		Dim kvp As KeyValuePair(Of String, cCashData)
		For Each kvp In mDicList
			If UCase(kvp.Key) Like iKeyのワイルドカード Then
				Return True
			End If
		Next
		Return False
	End Function

	''' <summary>
	''' Cashデータリストを取得する
	''' </summary>
	Public Function f_DoFK_利用者と年月でデータを抽出する(ByVal iFK_利用者 As String, ByVal i年月YYYYMM_Int As Integer) As List(Of cデータ_基本)
		Dim iKeyのワイルドカード As String
		' The year and month placed in the pattern are both read back from d.
		Dim d As Date = fc.d日付関係.西暦YM_Int2Date月初(i年月YYYYMM_Int)
		' Builds "FK_year-MM-*" with the month padded to two digits. For example, FK "A01",
		' year 2024 and month 3 give "A01_2024-03-*". iFK_利用者 is upper-cased here.
		iKeyのワイルドカード = String.Format("{0}_{1}-{2:D2}-*", UCase(iFK_利用者), fc.d日付関係.西暦Y_Int(d), fc.d日付関係.西暦M_Int(d))
		Return GetCashデータ_リスト(iKeyのワイルドカード)
	End Function

	Public Function f_DoFK_利用者と年月かつ指定サービス種類でデータを抽出する(ByVal iFK_利用者 As String, ByVal i年月YYYYMM_Int As Integer, ByVal iサービス種類による絞り込み条件 As cデータ_登録_有料サービス.enサービス種類による絞込み) As List(Of cデータ_基本)
		' Only cデータ_居住利用 records can pass; every other record type in the month's list is dropped
		' whatever the filter, even 全てが対象.
		Dim lst0102 As List(Of cデータ_基本) = f_DoFK_利用者と年月でデータを抽出する(iFK_利用者, i年月YYYYMM_Int)
		Dim lstAns As New List(Of cデータ_基本)
		Dim kv As cデータ_基本
		For Each kv In lst0102
			Dim o居住利用データ = TryCast(kv, cデータ_居住利用)
			If o居住利用データ IsNot Nothing Then
				If is居住割当てデータのサービス種類指定による絞込み(iサービス種類による絞り込み条件, o居住利用データ) Then
					lstAns.Add(kv)
				End If
			End If
		Next
		Return lstAns
	End Function

	''' <summary>
	''' Returns the mData of each matching entry in dictionary enumeration order, unsorted, or an
	''' empty list when nothing matches.
	''' </summary>
	Public Function GetCashデータ_リスト(ByVal iKeyのワイルドカード As String) As List(Of cデータ_基本)
		createDic()
		Dim lstAns As New List(Of cデータ_基本)
		Dim kvp As KeyValuePair(Of String, cCashData)
		For Each kvp In mDicList
			If UCase(kvp.Key) Like iKeyのワイルドカード Then
				lstAns.Add(kvp.Value.mData)
			End If
		Next
		Return lstAns
	End Function

	''' <summary>
	''' Exact, case-sensitive dictionary lookup, unlike the wildcard queries; returns Nothing when
	''' the key is absent.
	''' </summary>
	Public Function Find(ByVal iKey As String) As cCashData
		createDic()
		Dim oData As cCashData = Nothing
		If mDicList.TryGetValue(iKey, oData) Then
			Return oData
		End If
		Return Nothing
	End Function

	''' <summary>
	''' 最終更新日を返す
	''' </summary>
	Public Function Get最新更新日() As Date
		createDic()
		Dim iAns As Date
		' Nothing on a Date gives Date.MinValue, so an empty cache returns Date.MinValue and any
		' later 最終更新日 replaces it.
		iAns = Nothing
           Dim kvp As KeyValuePair(Of String, cCashData)
           For Each kvp In mDicList
			Dim data As cデータ_基本 = kvp.Value.mData
			If iAns < data.最終更新日 Then
				iAns = data.最終更新日
			End If
           Next
           Return iAns
       End Function
	''' <summary>
       ''' 指定サービス種類でサービス種類による絞込み条件に一致するものを返す
       ''' </summary>
	Private Shared Function isサービス種類による絞込みの対象(ByVal iサービス種類による絞り込み条件 As cデータ_登録_有料サービス.enサービス種類による絞込み, ByVal int対象_サービス種類 As Integer) As Boolean
           ' 全てが対象 accepts every service type. Otherwise code 0 matches filters naming 無指定, 5
           ' matches filters naming 高齢者住宅, and any other code matches filters naming 介護保険サービス種類.
           ' For example, filter 無指定と高齢者住宅 with code 3 reaches Case Else, matches neither
           ' condition and returns False.
           If iサービス種類による絞り込み条件 = cデータ_登録_有料サービス.enサービス種類による絞込み.全てが対象 Then
               Return True
           End If
           Select Case int対象_サービス種類
               Case 0
                   If iサービス種類による絞り込み条件 = cデータ_登録_有料サービス.enサービス種類による絞込み.無指定のみ OrElse _
                       iサービス種類による絞り込み条件 = cデータ_登録_有料サービス.enサービス種類による絞込み.無指定と高齢者住宅 Then
                       Return True
                   End If
                   If iサービス種類による絞り込み条件 = cデータ_登録_有料サービス.enサービス種類による絞込み.無指定と介護保険サービス種類 Then
                       Return True
                   End If
               Case 5
                   If iサービス種類による絞り込み条件 = cデータ_登録_有料サービス.enサービス種類による絞込み.高齢者住宅のみ OrElse _
                       iサービス種類による絞り込み条件 = cデータ_登録_有料サービス.enサービス種類による絞込み.無指定と高齢者住宅 Then
                       Return True
                   End If
                   If iサービス種類による絞り込み条件 = cデータ_登録_有料サービス.enサービス種類による絞込み.高齢者住宅と介護保険サービス種類 Then
                       Return True
                   End If
               Case Else
                   If iサービス種類による絞り込み条件 = cデータ_登録_有料サービス.enサービス種類による絞込み.介護保険サービス種類のみ OrElse _
                       iサービス種類による絞り込み条件 = cデータ_登録_有料サービス.enサービス種類による絞込み.無指定と介護保険サービス種類 Then
                       Return True
                   End If
                   If iサービス種類による絞り込み条件 = cデータ_登録_有料サービス.enサービス種類による絞込み.高齢者住宅と介護保険サービス種類 Then
                       Return True
                   End If
           End Select
           Return False
       End Function
       Private Shared Function is居住マスターのサービス種類指定による絞込み(ByVal iサービス種類による絞り込み条件 As cデータ_登録_有料サービス.enサービス種類による絞込み, ByVal i居住マスター As cデータ_登録_有料サービス) As Boolean
           ' The master's 対象_サービス種類 goes through fc.ToInt before the shared rule is applied,
           ' whereas the allocation record supplies an integer directly.
           Dim int対象_サービス種類 As Integer = fc.ToInt(i居住マスター.対象_サービス種類, False)
           Return isサービス種類による絞込みの対象(iサービス種類による絞り込み条件, int対象_サービス種類)
       End Function
       Private Shared Function is居住割当てデータのサービス種類指定による絞込み(ByVal iサービス種類による絞り込み条件 As cデータ_登録_有料サービス.enサービス種類による絞込み, ByVal i居住データ As cデータ_居住利用) As Boolean
           Dim int対象_サービス種類 As Integer = i居住データ._最新_マスター登録時のサービス種類
           Return isサービス種類による絞込みの対象(iサービス種類による絞り込み条件, int対象_サービス種類)
       End Function
       ''' <summary>
       ''' 固有キーで昇順に並び替えた配列を返す
       ''' </summary>
	Public Function Sort_固有(ByVal i居住サービスの場合はサービス種類による絞り込み条件 As cデータ_登録_有料サービス.enサービス種類による絞込み) As List(Of cCashData)
           createDic()
           Dim lst As New List(Of cCashData)
           Dim kvp As KeyValuePair(Of String, cCashData)
           For Each kvp In mDicList
               ' Records that are neither 居住利用 nor 有料サービス masters skip filtering and are always
               ' kept.
               If TypeOf kvp.Value.mData Is cデータ_居住利用 Then
                   If is居住割当てデータのサービス種類指定による絞込み(i居住サービスの場合はサービス種類による絞り込み条件, DirectCast(kvp.Value.mData, cデータ_居住利用)) Then
                   Else
                       Continue For
                   End If
               ElseIf TypeOf kvp.Value.mData Is cデータ_登録_有料サービス Then
                   If is居住マスターのサービス種類指定による絞込み(i居住サービスの場合はサービス種類による絞り込み条件, DirectCast(kvp.Value.mData, cデータ_登録_有料サービス)) Then
                   Else
                       Continue For
                   End If
               End If
               lst.Add(kvp.Value)
           Next
           ' Sorting happens after filtering, on a new list, so the dictionary itself is
           ' untouched.
           lst.Sort(New cSort_固有)
           Return lst
       End Function

       Private Class cSort_固有
           Implements System.Collections.Generic.IComparer(Of cCashData)

           Public Function Compare(ByVal x As cCashData, ByVal y As cCashData) As Integer Implements System.Collections.Generic.IComparer(Of cCashData).Compare
               ' Nothing sorts before any item; otherwise the VB string operators on SortKey_固有
               ' decide, and equal keys compare as 0, so List.Sort may leave them in any order.
               If x Is Nothing AndAlso y Is Nothing Then
                   Return 0
               ElseIf x IsNot Nothing AndAlso y Is Nothing Then
                   Return 1
               ElseIf x Is Nothing AndAlso y IsNot Nothing Then
                   Return -1
               Else
                   If x.SortKey_固有 > y.SortKey_固有 Then
                       Return 1
                   ElseIf x.SortKey_固有 < y.SortKey_固有 Then
                       Return -1
                   Else
                       Return 0
                   End If
               End If
           End Function
	End Class
	''' <summary>
	''' フリガナの昇順に並び替えた配列を返す
	''' </summary>
       Public Function Sort_フリガナ(ByVal i居住サービスの場合はサービス種類による絞り込み条件 As cデータ_登録_有料サービス.enサービス種類による絞込み) As List(Of cCashData)
           createDic()
           Dim lst As New List(Of cCashData)
           Dim kvp As KeyValuePair(Of String, cCashData)
           For Each kvp In mDicList
               If TypeOf kvp.Value.mData Is cデータ_居住利用 Then
                   If is居住割当てデータのサービス種類指定による絞込み(i居住サービスの場合はサービス種類による絞り込み条件, DirectCast(kvp.Value.mData, cデータ_居住利用)) Then
                   Else
                       Continue For
                   End If
               ElseIf TypeOf kvp.Value.mData Is cデータ_登録_有料サービス Then
                   If is居住マスターのサービス種類指定による絞込み(i居住サービスの場合はサービス種類による絞り込み条件, DirectCast(kvp.Value.mData, cデータ_登録_有料サービス)) Then
                   Else
                       Continue For
                   End If
               End If
               lst.Add(kvp.Value)
           Next
           ' Same filtering as Sort_固有; only the comparer differs.
           lst.Sort(New cSort_フリガナ)
           Return lst
       End Function

       Private Class cSort_フリガナ
           Implements System.Collections.Generic.IComparer(Of cCashData)

           Public Function Compare(ByVal x As cCashData, ByVal y As cCashData) As Integer Implements System.Collections.Generic.IComparer(Of cCashData).Compare
               ' Same ordering rules as cSort_固有, applied to SortKey_フリガナ.
               If x Is Nothing AndAlso y Is Nothing Then
                   Return 0
               ElseIf x IsNot Nothing AndAlso y Is Nothing Then
                   Return 1
               ElseIf x Is Nothing AndAlso y IsNot Nothing Then
                   Return -1
               Else
                   If x.SortKey_フリガナ > y.SortKey_フリガナ Then
                       Return 1
                   ElseIf x.SortKey_フリガナ < y.SortKey_フリガナ Then
                       Return -1
                   Else
                       Return 0
                   End If
               End If
           End Function
       End Class
End Class
