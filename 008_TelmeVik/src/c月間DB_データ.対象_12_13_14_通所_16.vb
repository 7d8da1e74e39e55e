' Exposes the per-service-type fields of a monthly schedule record. Most properties keep a value
' in one of the shared 個別項目 slots behind a text label such as "資格：", and read it back by stripping
' that label, so which meaning a slot carries depends on Intサービス種類. Other properties derive yes/no
' codes by searching 対象_サービスコード名称 for "・"-separated fragments. The nursing qualification and
' two-person-visit setters rebuild that name as a segment list and hand it to
' s_setサービスコード名称_リストから. s_Set対象_13_一日での２回超 asks Ver4対応_サービスコード for a fresh code and name for types
' 13 and 63.
Option Strict Off
Option Explicit On

Partial Public Class c月間DB_データ
	Implements IComparable
#Region "インターフェース"
	Implements I介護スケジュール_初回加算

#End Region

	Public Property 対象_加減算M_13看護_資格者区分() As String
		Get
			' Any stored qualification beginning with "01." reports "2.准看"; anything else,
			' including an empty slot, reports "1.なし".
			Return IIf("01." = Mid(対象_13_資格者区分, 1, 3), "2.准看", "1.なし")
		End Get
		Set(ByVal value As String)
			' The setter edits the service name as a list of "・" segments and only changes
			' 対象_13_資格者区分 when the name is actually rebuilt.
			Dim サービス名() As String = Split(対象_サービスコード名称, "・")
			' ReDim Preserve keeps the existing segments and resizes the array to 11 entries.
			' Extra entries are Nothing and are carried into 変更後名. A name with more than 11
			' segments loses its tail.
			ReDim Preserve サービス名(10)
			Dim 変更後名 As New List(Of String)(サービス名)
			Dim str正准 As String

			' Names containing "訪看Ⅰ５" are left untouched, and so is the stored qualification.
			If InStr(対象_サービスコード名称, "訪看Ⅰ５") > 0 Then
			Else
				' For values up to 1, only the first segment containing "准" is removed. Exit For
				' right after Remove is needed because changing a List while For Each continues
				' over it raises an exception.
				If fc.ToInt(value, False) <= 1 Then					'正のサービス名にセット
					For Each str正准 In 変更後名
						If InStr(str正准, "准") > 0 Then
							変更後名.Remove(str正准)
							Exit For
						End If
					Next
					対象_13_資格者区分 = "00.正看護師"
				ElseIf fc.ToInt(value, False) = 2 Then					'准のサービス名にセット
					' A name that already contains "准" is left as it is, with no qualification
					' change.
					If InStr(対象_サービスコード名称, "准") > 0 Then Exit Property
					' The 准 marker goes right after the first segment. For example, "訪看Ⅰ２・長" with
					' service type 0 becomes the list 訪看Ⅰ２, 准, 長, and the Nothing padding follows.
					If fc.ToInt(対象_13_サービス種別, False) = 0 Then
						変更後名.Insert(1, "准")
					Else
						変更後名.Insert(1, "准１")
					End If
					対象_13_資格者区分 = "01.准看護師"
				Else
					' Values other than up to 1 or exactly 2 change nothing.
					Exit Property
				End If
				s_setサービスコード名称_リストから(変更後名, "", 対象_13_資格者区分)
			End If
		End Set
	End Property
	''' <summary>
	''' Slot 01 is shared with 対象_14_短期集中 ("リハ：") and 対象_通所_入浴 ("入浴："), so this text is only
	''' meaningful for the nursing types.
	''' </summary>
	Public Property 対象_13_資格者区分() As String
		Get
			Return Replace(対象_個別項目01, "資格：", "")
		End Get
		Set(ByVal value As String)
			対象_個別項目01 = "資格：" & value
		End Set
	End Property
	Public Property 対象_13_夜朝_深夜加算() As String
		Get
			Return Replace(対象_個別項目02, "夜朝：", "")
		End Get
		Set(ByVal value As String)
			対象_個別項目02 = "夜朝：" & value
		End Set
	End Property
	''' <summary>
	''' Only type 13 keeps a stored kind. Every other type reads the 通常の訪問看護 default, and the setter
	''' ignores them.
	''' </summary>
	Public Property 対象_13_サービス種別() As String
		Get
			Select Case Intサービス種類
				Case 13
					Return Replace(対象_個別項目13, "種別：", "")
				Case Else
					Return en.enumToString(en.訪問看護_定期巡回用サービス種別.通常の訪問看護, True)
			End Select
		End Get
		Set(ByVal value As String)
			Select Case Intサービス種類
				Case 13
					対象_個別項目13 = "種別：" & value
			End Select
		End Set
	End Property
	''' <summary>
	''' Type 13 reads its own monthly field, and every other type falls back to the type 63 field.
	''' Any non-empty text counts as "2.あり".
	''' </summary>
	Public ReadOnly Property 対象_加減算_13看護_月1回_緊急時訪問加算() As String
		Get
			Dim str As String = ""
			Select Case Intサービス種類
				Case 13
					str = 対象_13_月１回_緊急時訪問
				Case Else
					str = 対象_63_月１回_緊急時訪問
			End Select
			Return IIf("" <> str, "2.あり", "1.なし")
		End Get
	End Property
	''' <summary>
	''' Unlike the neighbouring properties, the raw field text is returned without mapping to a
	''' code.
	''' </summary>
	Public ReadOnly Property 対象_加減算_13看護_月1回_特別管理加算ⅠまたはⅡ() As String
		Get
			Dim StrΩ月１回_特別管理 As String = ""
			Select Case Intサービス種類
				Case 13
					StrΩ月１回_特別管理 = 対象_13_月１回_特別管理
				Case Else
					StrΩ月１回_特別管理 = 対象_63_月１回_特別管理
			End Select
			Return StrΩ月１回_特別管理
		End Get
	End Property
	Public ReadOnly Property 対象_加減算_13看護_月1回_退院時共同指導加算() As String
		Get
			Dim str As String = ""
			Select Case Intサービス種類
				Case 13
					str = 対象_13_月１回_退院時共同指導加算_加減算設定
				Case Else
					str = 対象_63_月１回_退院時共同指導加算_加減算設定
			End Select
			Return IIf("" <> str, "2.あり", "1.なし")
		End Get
	End Property
	Public Property 対象_加減算M_13看護_複数名訪問() As String
		Get
			' 複１ is tested first, so a name matching both patterns reports "2.３０分未満".
			If fc.ToInt(対象_13_二人訪問_複１, False) = 2 Then
				Return "2.３０分未満"
			ElseIf fc.ToInt(対象_13_二人訪問_複２, False) = 2 Then
				Return "3.３０分以上"
			Else
				Return "1.なし"
			End If
		End Get
		Set(ByVal value As String)
			Dim サービス名() As String = Split(対象_サービスコード名称, "・")
			Dim 変更後名 As New List(Of String)(サービス名)
			Dim str複１ As String
			' Only the first segment containing "複" is removed, with the same Exit For guard
			' against modifying the list during enumeration.
			For Each 名称 As String In 変更後名		'旧複を除去
				If InStr(名称, "複") > 0 Then
					変更後名.Remove(名称)
					Exit For
				End If
			Next
			' Value 2 adds 複１ and value 3 adds 複２. A value of 1 only removes the old marker.
			If fc.ToInt(value, False) >= 2 Then	'新複セット
				str複１ = "複１"
				If fc.ToInt(value, False) = 3 Then str複１ = "複２"
				' The "長" test reads the original name and inserts before the last segment,
				' assuming 長 is last. For example, "訪看Ⅰ３・長" with value 3 becomes 訪看Ⅰ３, 複２, 長.
				If InStr(対象_サービスコード名称, "長") > 0 Then
					変更後名.Insert(変更後名.Count - 1, str複１)	'「長」の前にセット
				Else
					変更後名.Add(str複１)
				End If
			End If
			' The chosen option value is passed here where the qualification setter passes the
			' qualification.
			s_setサービスコード名称_リストから(変更後名, "", value)
		End Set
	End Property

	Public Property 対象_加減算M_14訪リハ_短期集中() As String
		Get
			' For type 14, only codes 2 and 3 return directly. Any other code falls through and is
			' answered from the type 64 field.
			If Intサービス種類 = 14 Then
				'新加算
				Select Case fc.ToInt(対象_14_短期集中, False)
					Case 2
						Return "2.一月以内"
					Case 3
						Return "3.三月以内"
				End Select
			End If
			'旧加算-訪問リハ
			Select Case fc.ToInt(対象_64_集中リハビリ, False)
				Case 2
					Return "3.三月以内"
				Case Else
					Return "1.なし"
			End Select
		End Get
		Set(ByVal value As String)
			If Intサービス種類 = 14 Then
				対象_14_短期集中 = value
			ElseIf Intサービス種類 = 64 Then
				' Type 64 has a single option, so every value from 2 up is stored as "2.三月以内".
				' Other types are ignored.
				If fc.ToInt(value, False) >= 2 Then
					対象_64_集中リハビリ = "2.三月以内"
				Else
					対象_64_集中リハビリ = value
				End If
			End If
		End Set
	End Property
	Public Property 対象_加減算_通所_送迎減算() As String
		Get
			Return 対象_XX_通所_送迎減算
		End Get
		Set(ByVal value As String)
			対象_XX_通所_送迎減算 = value
		End Set
	End Property
	Public Property 対象_加減算_通所_栄養改善加算と口腔機能向上加算() As String
		Get
			' Two separate slots (02 and 03) are combined into one four-way code. For example,
			' nutrition 2 with oral 1 gives "2.栄養改善".
			Dim str栄養改善 As Boolean = (fc.ToInt(対象_通所_栄養改善サービス, False) = 2)
			Dim str口腔機能向上 As Boolean = (fc.ToInt(対象_通所_口腔機能向上, False) = 2)
			If str栄養改善 AndAlso str口腔機能向上 Then
				Return "4.栄養・口腔"
			ElseIf Not str栄養改善 AndAlso str口腔機能向上 Then
				Return "3.口腔機能"
			ElseIf str栄養改善 AndAlso Not str口腔機能向上 Then
				Return "2.栄養改善"
			Else
				Return "1.なし"
			End If
		End Get
		Set(ByVal value As String)
			' The setter splits the combined code back into the two slots, and any unrecognised
			' value clears both.
			If fc.ToInt(value, False) = 4 Then
				対象_通所_栄養改善サービス = "2.あり"
				対象_通所_口腔機能向上 = "2.あり"
			ElseIf fc.ToInt(value, False) = 3 Then
				対象_通所_栄養改善サービス = "1.なし"
				対象_通所_口腔機能向上 = "2.あり"
			ElseIf fc.ToInt(value, False) = 2 Then
				対象_通所_栄養改善サービス = "2.あり"
				対象_通所_口腔機能向上 = "1.なし"
			Else
				対象_通所_栄養改善サービス = "1.なし"
				対象_通所_口腔機能向上 = "1.なし"
			End If
		End Set
	End Property

	Public Property 対象_加減算_通所_運動器機能向上加算と複数サービス実施加算() As String
		Get
			Dim str運動器機能向上 As Boolean = fc.ToInt(対象_6X_運動器機能, False) = 2
			Dim str複数サービス As Integer = fc.ToInt(対象_6X_選択的サービス複数実施加算, False)
			' The motor-function flag takes precedence, so it hides any stored multi-service code.
			If str運動器機能向上 Then
				Return "2.運動器"
			ElseIf str複数サービス = 2 Then
				Return "3.複数(運動・栄養)"
			ElseIf str複数サービス = 3 Then
				Return "4.複数(運動・口腔)"
			ElseIf str複数サービス = 4 Then
				Return "5.複数(栄養・口腔)"
			ElseIf str複数サービス = 5 Then
				Return "6.複数(全３加算)"
			Else
				Return "1.なし"
			End If
		End Get
		Set(ByVal value As String)
			' The setter keeps the two fields exclusive and shifts codes down by one. For example,
			' 4 stores "3.Ⅰ2", which the getter maps back to "4.複数(運動・口腔)".
			If fc.ToInt(value, False) = 2 Then
				対象_6X_運動器機能 = "2.あり"
				対象_6X_選択的サービス複数実施加算 = "1.なし"
			ElseIf fc.ToInt(value, False) = 3 Then
				対象_6X_運動器機能 = "1.なし"
				対象_6X_選択的サービス複数実施加算 = "2.Ⅰ1"
			ElseIf fc.ToInt(value, False) = 4 Then
				対象_6X_運動器機能 = "1.なし"
				対象_6X_選択的サービス複数実施加算 = "3.Ⅰ2"
			ElseIf fc.ToInt(value, False) = 5 Then
				対象_6X_運動器機能 = "1.なし"
				対象_6X_選択的サービス複数実施加算 = "4.Ⅰ3"
			ElseIf fc.ToInt(value, False) = 6 Then
				対象_6X_運動器機能 = "1.なし"
				対象_6X_選択的サービス複数実施加算 = "5.Ⅱ"
			Else
				対象_6X_運動器機能 = "1.なし"
				対象_6X_選択的サービス複数実施加算 = "1.なし"
			End If
		End Set
	End Property
	''' <summary>
	''' These flags only look for fragments with their "・" separator, so a marker in the first
	''' segment is never matched.
	''' </summary>
	Public ReadOnly Property 対象_12_介護職員3人() As String
		Get
			Return IIf(0 < InStr(対象_サービスコード名称, "・職員のみ"), "2.該当", "1.非該当")
		End Get
	End Property
	Public ReadOnly Property 対象_12_清拭又は部分浴() As String
		Get
			Return IIf(0 < InStr(対象_サービスコード名称, "・部分浴"), "2.該当", "1.非該当")
		End Get
	End Property
	Public ReadOnly Property 対象_13_時間延長() As String
		Get
			Return IIf(0 < InStr(対象_サービスコード名称, "・長"), "2.該当", "1.非該当")
		End Get
	End Property
	Public ReadOnly Property 対象_13_二人訪問() As String
		Get
			' "・複" matches both 複１ and 複２.
			Return IIf(0 < InStr(対象_サービスコード名称, "・複"), "2.該当", "1.非該当")
		End Get
	End Property
	Public ReadOnly Property 対象_13_二人訪問_複１() As String
		Get
			Return IIf(0 < InStr(対象_サービスコード名称, "・複１"), "2.該当", "1.非該当")
		End Get
	End Property
	Public ReadOnly Property 対象_13_二人訪問_複２() As String
		Get
			Return IIf(0 < InStr(対象_サービスコード名称, "・複２"), "2.該当", "1.非該当")
		End Get
	End Property
	Public ReadOnly Property 対象_13_一日での２回超() As String
		Get
			Return IIf(0 < InStr(対象_サービスコード名称, "・２超"), "2.該当", "1.非該当")
		End Get
	End Property
	Public Property 対象_13_強制でリハビリ2超() As String
		Get
			Return Replace(対象_個別項目06, "２超：", "")
		End Get
		Set(ByVal value As String)
			対象_個別項目06 = "２超：" & value
		End Set
	End Property
	Public Sub s_Set対象_13_一日での２回超(ByVal is２回超をセット As Boolean)
		' An empty target name is seeded from サービスコード名称 before anything else. This happens even
		' for service types that then exit.
		If "" = 対象_サービスコード名称 Then 対象_サービスコード名称 = サービスコード名称
		Dim sServiceCode変更後 As String = ""
		Dim sServiceName変更後 As String = ""
		Dim s単位数 As String = ""
		' The night or late-night test reads サービスコード名称, not the target name. Its negation is
		' passed to the code lookup.
		Dim IsIn朝夜 As Boolean = (0 < InStr(サービスコード名称, "夜") OrElse 0 < InStr(サービスコード名称, "深"))
		If Intサービス種類 = 13 Then
			' Each flag is taken from the current target name's markers and the same-building
			' field. Output comes back through the three ByRef strings.
			Ver4対応_サービスコード.Get_13_ServiceCode(対象_13_資格者区分, サービス開始日時, サービス終了日時,
												Not IsIn朝夜, (2 = fc.ToInt(対象_13_二人訪問, False)),
												(2 = fc.ToInt(対象_13_二人訪問_複１, False)),
												(2 = fc.ToInt(対象_13_時間延長, False)),
												(2 = fc.ToInt(対象_XX_同一建物居住減算, False)),
												is２回超をセット,
												sServiceName変更後, sServiceCode変更後, s単位数,
												mCashManager.Get_サービス事業所情報_PK_Key(FK_サービス事業所).f_Get事象優先_事業所体制_施設区分(Intサービス種類, 0))
		ElseIf Intサービス種類 = 63 Then
			Ver4対応_サービスコード.Get_63_ServiceCode(対象_13_資格者区分, サービス開始日時, サービス終了日時,
												Not IsIn朝夜, (2 = fc.ToInt(対象_13_二人訪問, False)),
												(2 = fc.ToInt(対象_13_二人訪問_複１, False)),
												(2 = fc.ToInt(対象_13_時間延長, False)),
												(2 = fc.ToInt(対象_XX_同一建物居住減算, False)),
												is２回超をセット,
												sServiceName変更後,
												sServiceCode変更後,
												s単位数,
												mCashManager.Get_サービス事業所情報_PK_Key(FK_サービス事業所).f_Get事象優先_事業所体制_施設区分(Intサービス種類, 0))
		Else
			Exit Sub
		End If

		' An empty name from the lookup is treated as an error. An empty code alone means not
		' billable, so the current code and name stay.
		fc._Assert(Not "" = sServiceName変更後, "訪問看護 サービス名称取得不可(一日で２回超)")
		If "" = sServiceCode変更後 Then
			'算定なし-何もしない
		Else
			対象_サービスコード = sServiceCode変更後
			対象_サービスコード名称 = sServiceName変更後
		End If
	End Sub

	Public ReadOnly Property 対象_13_准看護士() As String
		Get
			Return IIf(0 < InStr(対象_サービスコード名称, "・准"), "2.該当", "1.非該当")
		End Get
	End Property

	Public Property 対象_13_ターミナルケア() As String
		Get		'Term：
			' Types other than 13, 76 and 77 read "" and ignore writes. Slot 04 also holds 機能 for
			' 15/72/74 and マネ for 16.
			Select Case Intサービス種類
				Case 13, 76, 77
					Return Replace(対象_個別項目04, "Term：", "")
			End Select
			Return ""
		End Get
		Set(ByVal value As String)
			Select Case Intサービス種類
				Case 13, 76, 77
					対象_個別項目04 = "Term：" & value
			End Select
		End Set
	End Property
	Public Property 対象_13_死亡日() As DateTime
		Get		'死亡：
			' Unparseable or empty text yields Nothing, which is DateTime.MinValue, not an error.
			Dim dt As DateTime = Nothing
			Select Case Intサービス種類
				Case 13, 76, 77
					If IsDate(Replace(対象_個別項目05, "死亡：", "")) Then _
				   dt = CType(Replace(対象_個別項目05, "死亡：", ""), DateTime)
			End Select
			Return dt
		End Get
		Set(ByVal value As DateTime)
			Select Case Intサービス種類
				Case 13, 76, 77
					対象_個別項目05 = "死亡：" & fc.d日付関係.西暦YMD(value)
			End Select
		End Set
	End Property

	Public Property hh() As String
		Get		'連携：
			' Only type 13 uses slot 08 here. Slot 08 is also written as 療法 for type 16.
			Select Case Intサービス種類
				Case 13
					Return Replace(対象_個別項目08, "連携：", "")
			End Select
			Return ""
		End Get
		Set(ByVal value As String)
			Select Case Intサービス種類
				Case 13
					対象_個別項目08 = "連携：" & value
			End Select
		End Set
	End Property
	Public Property 対象_13_初回加算() As String
		Get		'初回：
			Select Case Intサービス種類
				Case 13, 63
					Return Replace(対象_個別項目09, "初回：", "")
			End Select
			Return ""
		End Get
		Set(ByVal value As String)
			Select Case Intサービス種類
				Case 13, 63
					対象_個別項目09 = "初回：" & value
			End Select
		End Set
	End Property
	Public Property 対象_13_区分_特別管理() As String
		Get		'特別：
			Select Case Intサービス種類
				Case 13, 63, 76, 77
					Return Replace(対象_個別項目10, "特別：", "")
			End Select
			Return ""
		End Get
		Set(ByVal value As String)
			Select Case Intサービス種類
				Case 13, 63, 76, 77
					対象_個別項目10 = "特別：" & value
			End Select
		End Set
	End Property
	Public Property 対象_13_介護連携強化加算_出席日() As DateTime
		Get		'出席：
			' Slot 11 means an attendance date only for type 13. The same slot holds a death date
			' for 76/77 and 重度 for 16.
			If 13 = Intサービス種類 Then
				Dim dt As DateTime = Nothing
				If IsDate(Replace(対象_個別項目11, "出席：", "")) Then _
			   dt = CType(Replace(対象_個別項目11, "出席：", ""), DateTime)
				Return dt
			Else
				Return Nothing
			End If
		End Get
		Set(ByVal value As DateTime)
			If 13 = Intサービス種類 Then
				対象_個別項目11 = "出席：" & fc.d日付関係.西暦YMD(value)
			End If
		End Set
	End Property
	''' <summary>
	''' Delegates entirely, so the same slot 04 and type filter apply.
	''' </summary>
	Public Property 対象_7X_ターミナルケア() As String
		Get
			Return 対象_13_ターミナルケア
		End Get
		Set(ByVal value As String)
			対象_13_ターミナルケア = value
		End Set
	End Property
	Public Property 対象_7X_死亡日() As DateTime
		Get		'死亡：
			' For 76/77 the death date is read from slot 11, not from the slot 05 that 対象_13_死亡日
			' uses.
			If 76 = Intサービス種類 OrElse 77 = Intサービス種類 Then
				Dim dt As DateTime = Nothing
				If IsDate(Replace(対象_個別項目11, "死亡：", "")) Then _
			   dt = CType(Replace(対象_個別項目11, "死亡：", ""), DateTime)
				Return dt
			Else
				Return Nothing
			End If
		End Get
		Set(ByVal value As DateTime)
			対象_13_死亡日 = value
			' The setter first writes slot 05 through 対象_13_死亡日, so for 76/77 the date ends up in
			' both slots. For other types both writes are skipped.
			If 76 = Intサービス種類 OrElse 77 = Intサービス種類 Then
				対象_個別項目11 = "死亡：" & fc.d日付関係.西暦YMD(value)
			End If
		End Set
	End Property
	''' <summary>
	''' The first and second guidance dates live in slots 12 and 15, under the same type filter.
	''' </summary>
	Public Property 対象_XX_退院時共同指導加算_指導日_1回目() As DateTime
		Get		'指導：
			Select Case Intサービス種類
				Case 13, 63, 76, 77
					Dim dt As DateTime = Nothing
					If IsDate(Replace(対象_個別項目12, "指導：", "")) Then _
				   dt = CType(Replace(対象_個別項目12, "指導：", ""), DateTime)
					Return dt
			End Select
			Return Nothing
		End Get
		Set(ByVal value As DateTime)
			Select Case Intサービス種類
				Case 13, 63, 76, 77
					対象_個別項目12 = "指導：" & fc.d日付関係.西暦YMD(value)
			End Select
		End Set
	End Property
	Public Property 対象_XX_退院時共同指導加算_指導日_2回目() As DateTime
		Get		'退２：
			Select Case Intサービス種類
				Case 13, 63, 76, 77
					Dim dt As DateTime = Nothing
					If IsDate(Replace(対象_個別項目15, "退２：", "")) Then _
				   dt = CType(Replace(対象_個別項目15, "退２：", ""), DateTime)
					Return dt
				Case Else
					Return Nothing
			End Select
		End Get
		Set(ByVal value As DateTime)
			Select Case Intサービス種類
				Case 13, 63, 76, 77
					対象_個別項目15 = "退２：" & fc.d日付関係.西暦YMD(value)
			End Select
		End Set
	End Property
	Public Property 対象_7X_区分_特別管理() As String
		Get
			Return 対象_13_区分_特別管理
		End Get
		Set(ByVal value As String)
			対象_13_区分_特別管理 = value
		End Set
	End Property
	''' <summary>
	''' Type 14 reuses slot 01 with the "リハ：" label, and other types read "1.なし".
	''' </summary>
	Public Property 対象_14_短期集中() As String
		Get
			Select Case Intサービス種類
				Case 14
					Return Replace(対象_個別項目01, "リハ：", "")
				Case Else
					Return "1.なし"
			End Select
		End Get
		Set(ByVal value As String)
			Select Case Intサービス種類
				Case 14
					対象_個別項目01 = "リハ：" & value
			End Select
		End Set
	End Property
	''' <summary>
	''' There is no type filter here, and slot 03 is also written by 対象_通所_口腔機能向上 under "口腔：".
	''' </summary>
	Public Property 対象_14_訪問介護連携加算() As String
		Get		'介護：
			Return Replace(対象_個別項目03, "介護：", "")
		End Get
		Set(ByVal value As String)
			対象_個別項目03 = "介護：" & value
		End Set
	End Property
	Public Property 対象_通所_入浴() As String
		Get
			Select Case Intサービス種類
				Case 15, 16, 72, 74
					Return Replace(対象_個別項目01, "入浴：", "")
			End Select
			Return "1.なし"
		End Get
		Set(ByVal value As String)
			Select Case Intサービス種類
				Case 15, 16, 72, 74
					対象_個別項目01 = "入浴：" & value
			End Select
		End Set
	End Property
	''' <summary>
	''' Like 対象_通所_口腔機能向上, this has no type filter, so any service type reads and writes slot 02
	''' under this label.
	''' </summary>
	Public Property 対象_通所_栄養改善サービス() As String
		Get		'栄養：
			Return Replace(対象_個別項目02, "栄養：", "")
		End Get
		Set(ByVal value As String)
			対象_個別項目02 = "栄養：" & value
		End Set
	End Property
	Public Property 対象_通所_口腔機能向上() As String
		Get		'口腔：
			Return Replace(対象_個別項目03, "口腔：", "")
		End Get
		Set(ByVal value As String)
			対象_個別項目03 = "口腔：" & value
		End Set
	End Property
	Public Property 対象_15_機能訓練() As String
		Get
			Select Case Intサービス種類
				Case 15, 72, 74
					Return Replace(対象_個別項目04, "機能：", "")
			End Select
			Return "1.なし"
		End Get
		Set(ByVal value As String)
			Select Case Intサービス種類
				Case 15, 72, 74
					対象_個別項目04 = "機能：" & value
			End Select
		End Set
	End Property
	Public ReadOnly Property 対象_通所_日常生活上の世話() As String
		Get
			' Any of the 延１, 延２ or 延３ markers gives "2.あり".
			Dim isIn延１ As Boolean = (0 < InStr(対象_サービスコード名称, "・延１") OrElse 0 < InStr(対象_サービスコード名称, "・延２"))
			Dim isIn延３ As Boolean = (0 < InStr(対象_サービスコード名称, "・延３"))
			Return IIf(isIn延１ OrElse isIn延３, "2.あり", "1.なし")
		End Get
	End Property
	Public ReadOnly Property 対象_通所_大規模事業所減算() As String
		Get
			' The type comes from 対象_サービス種類 rather than Intサービス種類. Type 15 counts Ⅲ or Ⅳ in the
			' name, and type 16 counts Ⅱ or Ⅲ.
			If fc.ToInt(対象_サービス種類, False) = 15 Then
				Dim str大規模減１ As Boolean = (0 < InStr(対象_サービスコード名称, "Ⅲ") OrElse 0 < InStr(対象_サービスコード名称, "Ⅳ"))
				Return IIf(str大規模減１, "2.該当", "1.非該当")
			ElseIf fc.ToInt(対象_サービス種類, False) = 16 Then
				Dim str大規模減２ As Boolean = (0 < InStr(対象_サービスコード名称, "Ⅱ") OrElse 0 < InStr(対象_サービスコード名称, "Ⅲ"))
				Return IIf(str大規模減２, "2.該当", "1.非該当")
			Else
				Return "1.非該当"
			End If
		End Get
	End Property
	''' <summary>
	''' The 16 properties below each claim one slot (04 to 08) with their own label. For other types
	''' they read "" and ignore writes.
	''' </summary>
	Public Property 対象_16_リハビリマネジメント() As String
		Get		   'マネ：
			Select Case Intサービス種類
				Case 16
					Return Replace(対象_個別項目04, "マネ：", "")
			End Select
			Return ""
		End Get
		Set(ByVal value As String)
			Select Case Intサービス種類
				Case 16
					対象_個別項目04 = "マネ：" & value
			End Select
		End Set
	End Property
	Public Property 対象_16_短期集中リハ() As String   '短リ：
		Get
			Select Case Intサービス種類
				Case 16
					Return Replace(対象_個別項目05, "短リ：", "")
			End Select
			Return ""
		End Get
		Set(ByVal value As String)
			Select Case Intサービス種類
				Case 16
					対象_個別項目05 = "短リ：" & value
			End Select
		End Set
	End Property
	Public Property 対象_16_個別リハ() As String  ' 個リ
		Get
			Select Case Intサービス種類
				Case 16
					Return Replace(対象_個別項目06, "個リ：", "")
			End Select
			Return ""
		End Get
		Set(ByVal value As String)
			Select Case Intサービス種類
				Case 16
					対象_個別項目06 = "個リ：" & value
			End Select
		End Set
	End Property
	Public Property 対象_16_認知症短期集中() As String   '認リ
		Get
			Select Case Intサービス種類
				Case 16
					Return Replace(対象_個別項目07, "認リ：", "")
			End Select
			Return ""
		End Get
		Set(ByVal value As String)
			Select Case Intサービス種類
				Case 16
					対象_個別項目07 = "認リ：" & value
			End Select
		End Set
	End Property
	Public Property 対象_16_療法士体制強化() As String   '療法
		Get
			Select Case Intサービス種類
				Case 16
					Return Replace(対象_個別項目08, "療法：", "")
			End Select
			Return ""
		End Get
		Set(ByVal value As String)
			Select Case Intサービス種類
				Case 16
					対象_個別項目08 = "療法：" & value
			End Select
		End Set
	End Property
	Public Property 対象_16_重度療養管理加算() As String   ' 重度：
		Get
			Select Case Intサービス種類
				Case 16
					' The label check exists because slot 11 can hold other labelled text. Without
					' it, that text would come back unchanged.
					If InStr(対象_個別項目11, "重度：") > 0 Then
						Return Replace(対象_個別項目11, "重度：", "")
					Else
						Return ""
					End If
			End Select
			Return ""
		End Get
		Set(ByVal value As String)
			Select Case Intサービス種類
				Case 16
					対象_個別項目11 = "重度：" & value
			End Select
		End Set
	End Property
End Class
