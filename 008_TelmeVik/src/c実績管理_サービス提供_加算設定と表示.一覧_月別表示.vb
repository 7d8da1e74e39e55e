' Collects addition and reduction entries for the monthly list in two containers: one for each
' service date and one for each user. It also defines a sort order for date-based rows and an enum
' of schedule update modes. Each container keeps 加減算リスト and 加減算件数 as parallel lists, where index i
' of the counts belongs to name i. Both totals skip names equal to "---". Per-user rows are
' created or updated through the shared Add利用者, which merges repeat calls for the same user into a
' single row.
Option Strict Off
Option Explicit On

Imports System.Collections.Generic
Imports TelmeVik.JissekiCode
Imports TelmeVik.JissekiCode.CodeJogai

Partial Public Class c実績管理_サービス提供_加算設定と表示
	Inherits c一覧表示_基本クラス
	
	'要素毎の表示も可能にします。

	Public Class c一覧_実績_加減算_月別表示_日付毎用
		Public サービス年月日 As Date
		Public 利用者リスト As List(Of String)
		
		Public 加減算リスト As List(Of String)
		Public 加減算件数 As List(Of Integer)
		
		''' <summary>
		''' A user ID already in the list is ignored, so the list holds each user of the day once.
		''' </summary>
		Public Sub Add利用者(ByVal iFK_利用者 As String)
			If 利用者リスト Is Nothing Then
				利用者リスト = New List(Of String)
			End If
			
			Dim vS As String
			For Each vS In 利用者リスト
				If iFK_利用者 = vS Then
					Exit Sub
				End If
			Next 
			
			利用者リスト.Add(iFK_利用者)
			
			Exit Sub
		End Sub
		
		
		''' <summary>
		''' Both lists are created together so their indexes stay aligned. An empty name is not
		''' counted, and a repeated name raises its count instead of adding a new entry.
		''' </summary>
		Public Sub Add加減算(ByVal i加減算 As String)
			If 加減算リスト Is Nothing Then
				加減算リスト = New List(Of String)
				加減算件数 = New List(Of Integer)
			End If
			
			If "" = i加減算 Then
				Return 
			End If
			Dim vII As Integer
			For vII = 0 To 加減算リスト.Count - 1
				If 加減算リスト(vII) = i加減算 Then
					加減算件数(vII) += 1
					Return 
				End If
			Next 
			
			加減算リスト.Add(i加減算)
			加減算件数.Add(1)
			
		End Sub
		
		
		''' <summary>
		''' Sums every count except the one under "---". For example, names {A, "---", B} with
		''' counts {2, 1, 3} give 5.
		''' </summary>
		Sub Calc日付単位の合計(ByRef o件数 As Integer)
			o件数 = 0
			Dim v As Integer
			
			For v = 0 To 加減算リスト.Count - 1
				If "---" = 加減算リスト(v) Then
					Continue For
				End If
				o件数 += 加減算件数(v)
			Next 
			
		End Sub
	End Class
	
	
	Partial Public Class c一覧_実績_加減算_月別表示_利用者毎用
		Public FK_利用者 As String
		Public cr As cCashRiyosya
		Public 被保番号 As String
		Public サービス年月_1日 As Date
		Public 利用回数 As Integer
		'実績としての、加算、減算の情報を格納：表示行数などの関係で、１行で表示する表示を目指すため
		Public 加減算リスト As List(Of String)
		Public 加減算件数 As List(Of Integer)
		
		Public 更新キー As String
		
		''' <summary>
		''' Finds the row whose cached user PK_Key matches. A match raises 利用回数 and merges the field
		''' names; otherwise a new row is built and appended. Each field name is cut before its
		''' first comma, so {"A,x", "---", "A,y"} counts A twice.
		''' </summary>
		Public Shared Sub Add利用者(ByRef io月別表示_利用者毎用リスト As List(Of c一覧_実績_加減算_月別表示_利用者毎用), ByVal iサービス年月日 As Date, ByVal iFK_利用者 As String, ByVal i加減算_フィールド名称List() As String, ByVal i更新キー As String)
			Dim v利用者毎 As c一覧_実績_加減算_月別表示_利用者毎用
			
			Dim v As Integer
			Dim v加減算 As String
			
			For Each v利用者毎 In io月別表示_利用者毎用リスト
				If v利用者毎.cr.PK_Key = iFK_利用者 Then
					With v利用者毎
						.利用回数 += 1
						
						v = 0
						v加減算 = ""
						For v = 0 To i加減算_フィールド名称List.Length - 1
							'加算のチェックを行う。
							If "---" = i加減算_フィールド名称List(v) Then
								Continue For
							End If
							v加減算 = fc.s文字関係.Mid_指定文字直前まで(i加減算_フィールド名称List(v), ",")
							
							Dim v追加Chk As Boolean = False
							For v2 As Integer = 0 To v利用者毎.加減算リスト.Count - 1
								If "---" = v利用者毎.加減算リスト(v2) Then
									Continue For
								End If
								If v加減算 = v利用者毎.加減算リスト(v2) Then
									v利用者毎.加減算件数(v2) += 1
									v追加Chk = True
								End If
							Next 
							' A name that is empty after the cut is never added.
							If False = v追加Chk AndAlso "" <> v加減算 Then
								v利用者毎.加減算リスト.Add(v加減算)
								v利用者毎.加減算件数.Add(1)
							End If
						Next 
					End With
					Return 
				End If
			Next 
			
			v利用者毎 = New c一覧_実績_加減算_月別表示_利用者毎用
			With v利用者毎
				.更新キー = i更新キー
				
				.cr = mCashManager.Get利用者情報(iFK_利用者)
				' When the cache returns an empty PK_Key, the method returns without appending any
				' row.
				If "" = .cr.PK_Key Then
					'ないはずだが一応
					Return 
				End If
				
				.FK_利用者 = iFK_利用者
				' The row is keyed to the first day of the service month. The insured number comes
				' from the insurer record valid on that day.
				.サービス年月_1日 = fc.d日付関係.月初(iサービス年月日)
				Dim v保険 As cCashHokensyo = .cr.GetHokensyoInf(.サービス年月_1日, False, "")
				.被保番号 = v保険.HihoNo
				
				.利用回数 = 1
				
				.加減算リスト = New List(Of String)
				.加減算件数 = New List(Of Integer)
				Dim v加減算_フィールド名称 As String
				For Each v加減算_フィールド名称 In i加減算_フィールド名称List
					If "---" = v加減算_フィールド名称 Then
						Continue For
					End If
					v加減算_フィールド名称 = fc.s文字関係.Mid_指定文字直前まで(v加減算_フィールド名称, ",")
					
					Dim v追加Chk As Boolean = False
					' Exit For stops at the first matching name.
					For v = 0 To .加減算リスト.Count - 1
						If .加減算リスト(v) = v加減算_フィールド名称 Then
							.加減算件数(v) += 1
							v追加Chk = True
							Exit For
						End If
					Next 
					If False = v追加Chk AndAlso "" <> v加減算_フィールド名称 Then
						.加減算リスト.Add(v加減算_フィールド名称)
						.加減算件数.Add(1)
					End If
				Next 
			End With
			io月別表示_利用者毎用リスト.Add(v利用者毎)
			
		End Sub
		
		''' <summary>
		''' Rows built by Add利用者 always have 加減算リスト set, so this total can be taken right after
		''' creation.
		''' </summary>
		Sub Calc利用者単位の合計(ByRef o件数 As Integer)
			o件数 = 0
			Dim v As Integer
			
			For v = 0 To 加減算リスト.Count - 1
				If "---" = 加減算リスト(v) Then
					Continue For
				End If
				o件数 += 加減算件数(v)
			Next 
			
		End Sub
	End Class
	
	Private Class cソート_利用者別
		Implements IComparer(Of c一覧_実績_加減算_日付別)
		
		''' <summary>
		''' Nothing sorts before any row. Rows then order by kana surname, kana given name and
		''' service start time, and the result is 0 only when all three tie.
		''' </summary>
		Public Function Compare(ByVal x As c一覧_実績_加減算_日付別, ByVal y As c一覧_実績_加減算_日付別) As Integer Implements IComparer(Of c一覧_実績_加減算_日付別).Compare
			If x Is Nothing AndAlso y Is Nothing Then
				Return 0
			ElseIf x Is Nothing AndAlso y IsNot Nothing Then
				Return -1
			ElseIf x IsNot Nothing AndAlso y Is Nothing Then
				Return 1
			End If
			
			If x.cr.KanaSei < y.cr.KanaSei Then
				Return -1
			ElseIf x.cr.KanaSei > y.cr.KanaSei Then
				Return 1
			End If
			
			If x.cr.KanaMei < y.cr.KanaMei Then
				Return -1
			ElseIf x.cr.KanaMei > y.cr.KanaMei Then
				Return 1
			End If
			
			If x.実績スケジュール.サービス開始日時 < y.実績スケジュール.サービス開始日時 Then
				Return -1
			ElseIf x.実績スケジュール.サービス開始日時 > y.実績スケジュール.サービス開始日時 Then
				Return 1
			End If
			
			Return 0
		End Function
	End Class
	
	Private Enum enスケジュール更新方法
		なし
		実績のみ
		予定と実績の両方
	End Enum
End Class
