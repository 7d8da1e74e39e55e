' Turns one monthly plan or actual-result record into the billing item class for its service type
' and appends it to the user's plan or actual schedule list, so repeated calls build that list one
' record at a time. Each case reads the record, the month-unit data and the user's insurance card.
' Several cases write back into the record before the item's constructor reads it: the deduction
' state for the day-care and small multi-function types, and the prorated day range for types 61,
' 65, 66, 71, 73, 75, 76 and 77. Types 76 and 77 also look at items already in the list, either
' removing a per-month item or dropping a deduction, so their result depends on what earlier calls
' added. Type 76 can add a second, generated per-month item and split the month data into two
' prorated periods.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports ProjectData = Microsoft.VisualBasic.CompilerServices.ProjectData
Imports System.Collections.Generic


Partial Public Class c請求_利用者情報
	
	
	''' <summary>
	''' Builds the billing item for one scheduled service according to its service type and
	''' appends it to the plan list or the actual-result list. Prorated cases may write their
	''' day range back into iスケジュールObj and, for type 76, into the month data. The result is
	''' always True.
	''' </summary>
	Public Function Makeサービス種類別スケジュール_リスト追加(ByVal i月単位Obj As c請求_月単位情報, ByVal iスケジュールObj As c月間DB_データ, ByVal isプランor実績 As en.プランまたは実績) As Boolean
		
		' --------------------------------------------------------------------------------------------------------
		' 同じサービス種類のスケジュール_リストを返す
		'  このメソッドは、c請求_利用者情報.m_Generate_スケジュール_計画CLASSにより呼ばれる
		' --------------------------------------------------------------------------------------------------------
		Dim intサービス種類 As Integer
		' Passed as the update key to each item built for the record itself. The generated type 76
		' per-month item gets a fresh Guid instead.
		Dim str更新キー As String
		Dim str事業所ID As String
		' Office settings from the cache, keyed by the record's office. Besides going to each
		' constructor, it supplies the facility class for types 23 and 26, the business start date
		' for 73 and 75, and for 76 the facility class and nursing flag by year and month.
		Dim c事業所情報 As cCashJigyosyo
		' Start and end date-times of the record. The start also fixes the care level and, for the
		' type 76 per-month item, the year and month used to read office settings.
		Dim d開始日 As Date
		Dim d終了日 As Date
		Dim Str要介護区分 As String
		' Day of the month of the start, used as the index into the insurance card's care-level
		' list.
		Dim index開始日 As Integer
		Dim strサービスコード As String
		' Working prorate range, where 0 means no range has been computed. Get日割_範囲日付 supplies
		' both days for the prorated types, and the type 76 per-month branch reloads them from the
		' record.
		Dim intwk日割開始日 As Integer
		Dim intwk日割終了日 As Integer
		' Refers to the user's own plan or actual list, so each Add and Remove below changes that
		' list directly.
		Dim List_サービス情報 As List(Of c請求_基本)
		
           ' A value that matches no case below leaves objスケジュール as Nothing, so the call appends
           ' nothing and still returns True.
           intサービス種類 = ToInt(iスケジュールObj.対象_サービス種類, False)
           str更新キー = iスケジュールObj.更新キー
		
		' サービス事業所CLASSを取得
		str事業所ID = iスケジュールObj.FK_サービス事業所
		c事業所情報 = mCashManager.Get_サービス事業所情報_PK_Key(str事業所ID)
		
		' 対象範囲　開始日 と 終了日
		d開始日 = iスケジュールObj.サービス開始日時
		d終了日 = iスケジュールObj.サービス終了日時
		strサービスコード = iスケジュールObj.対象_サービスコード
		
		' 日割り情報の初期化
		intwk日割開始日 = 0
		' These zeros stay in place for any type that does not prorate; only the prorate branches
		' overwrite them.
		intwk日割終了日 = 0
		' 月初・月末日時
		
		index開始日 = d日付関係.日付D_Int(d開始日)
		' The care level is the one in force on the service start date, looked up by that date
		' converted with 日付D_Int.
		Str要介護区分 = Me.保険証情報.要介護リスト(index開始日)
		
		Dim List月間DB As List(Of c月間DB_データ)
		List月間DB = Me.DB月間プラン_リスト
		' Plan and actual results each keep their own monthly DB list, so prorate and
		' first-visit checks only look at records of the same kind.
		If isプランor実績 = en.プランまたは実績.実績 Then List月間DB = Me.DB月間実績_リスト
		
		' Items built here go to the list of the same kind as the DB records read above, so plan
		' records never land in the actual list.
		If isプランor実績 = en.プランまたは実績.プラン Then
			List_サービス情報 = Me.予定_月間スケジュールリスト ' プラン
		Else
			List_サービス情報 = Me.実績_月間スケジュールリスト  ' 実績
		End If
		
		' The final check relies on this staying Nothing when no case builds an item, so that
		' nothing is appended.
		Dim objスケジュール As c請求_基本 = Nothing
		
		' Each case builds one item from per-record fields of iスケジュールObj and per-month fields of
		' i月単位Obj. Constructor argument order differs between classes, so an edit to one case must
		' match that class's parameter list position by position.
		Select Case intサービス種類
			
			Case en.サービス種類.訪問介護 ' 11
                   ' Type 11 takes no care level. The first-visit add-on comes from
                   ' get初回加算_初日以外はなしにする, which is given the same-kind DB list chosen above.
                   objスケジュール = New c月間スケジュール11_訪問介護(intサービス種類, False, str更新キー, c事業所情報, Me.公費リスト, d開始日, d終了日, strサービスコード, iスケジュールObj.対象_11_介護内容区分, iスケジュールObj.対象_11_事業所加算, iスケジュールObj.対象_11_二人訪問, iスケジュールObj.対象_11_緊急時訪問加算, Me.get初回加算_初日以外はなしにする(intサービス種類, iスケジュールObj, List月間DB), iスケジュールObj.対象_11_実サービス時間数, iスケジュールObj.対象_11_サービス提供責任者減算, iスケジュールObj.対象_11_生活機能向上連携加算, iスケジュールObj.Is中山間地域事業所, iスケジュールObj.Is中山間地域利用者, iスケジュールObj.対象_XX_介護職員処遇改善加算, iスケジュールObj.Is同一建物居住減算)
			Case en.サービス種類.介護予防訪問介護 ' 61
				' Prorating runs only when the month data marks type 61 as prorated. Otherwise the
				' record's own 対象_XX_日割開始日 and 対象_XX_日割終了日 reach the constructor unchanged.
				If i月単位Obj.対象_61_給付単位_日割有無 = True Then
					' 日割情報を得る
                       Me.保険証情報.Get日割_範囲日付(d開始日, Str要介護区分, True, intwk日割開始日, intwk日割終了日, str事業所ID, intサービス種類, List月間DB)
                       ' A range already stored on the schedule is kept; only an empty start day
                       ' is filled from the insurance-card range.
                       If isNullInt(iスケジュールObj.対象_XX_日割開始日) = True Then
                           ' With range 10..31 (22 days) and 日割日数 = 15, 15 < 22, so the end
                           ' becomes 10 + 15 - 1 = 24. A null day count or one of 22 or more
                           ' keeps the whole range.
                           If isNullInt(i月単位Obj.対象_61_給付単位_日割日数) = False AndAlso i月単位Obj.対象_61_給付単位_日割日数 < (intwk日割終了日 - intwk日割開始日 + 1) Then
                               iスケジュールObj.対象_XX_日割開始日 = intwk日割開始日
                               iスケジュールObj.対象_XX_日割終了日 = intwk日割開始日 + i月単位Obj.対象_61_給付単位_日割日数 - 1
                           Else
                               ' With no usable day count the whole range from the insurance card
                               ' is stored; for example 10 to 31 stays 10 to 31.
                               iスケジュールObj.対象_XX_日割開始日 = intwk日割開始日
                               iスケジュールObj.対象_XX_日割終了日 = intwk日割終了日
                           End If
                       End If
                   End If

                   ' 32 elements (indices 0 to 31), all Nothing when passed to the constructor.
                   Dim str予防訪問介護_異動情報(0 To 31) As String
                   Dim strTmp1 As String = iスケジュールObj.対象_61_予防訪問介護_介護費区分
                   ' An empty class on the schedule falls back to the class held in the month
                   ' data.
                   If "" = strTmp1 Then
                       strTmp1 = i月単位Obj.対象_61_訪問介護費区分
                   End If

                   ' The day range passed here is the one possibly just written into iスケジュールObj.
                   ' The first-visit add-on is decided the same way as for type 11.
                   objスケジュール = New c月間スケジュール61_予防訪問介護(intサービス種類, False, str更新キー, c事業所情報, Me.公費リスト, Str要介護区分, d開始日, d終了日, strTmp1, Me.get初回加算_初日以外はなしにする(intサービス種類, iスケジュールObj, List月間DB), i月単位Obj.対象_61_給付単位_日割有無, iスケジュールObj.対象_XX_日割開始日, iスケジュールObj.対象_XX_日割終了日, str予防訪問介護_異動情報, iスケジュールObj.Is中山間地域事業所, iスケジュールObj.Is中山間地域利用者, iスケジュールObj.対象_11_サービス提供責任者減算, iスケジュールObj.対象_11_生活機能向上連携加算, iスケジュールObj.対象_XX_介護職員処遇改善加算, iスケジュールObj.Is同一建物居住減算)
				
			Case en.サービス種類.訪問入浴 ' 12
				' Bathing takes the 清拭又は部分浴 and three-staff flags from the record, and no care
				' level.
				objスケジュール = New c月間スケジュール12_訪問入浴(intサービス種類, False, str更新キー, c事業所情報, Me.公費リスト, d開始日, d終了日, iスケジュールObj.対象_12_清拭又は部分浴, iスケジュールObj.対象_12_介護職員3人, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.Is中山間地域事業所, iスケジュールObj.Is中山間地域利用者, iスケジュールObj.対象_XX_介護職員処遇改善加算, iスケジュールObj.Is同一建物居住減算)
				
			Case en.サービス種類.訪問看護 ' 13
				' The 緊急時訪問 argument is derived from the month data: any non-empty 対象_13_緊急時訪問
				' gives "2.該当" and an empty one gives "1.非該当". The argument after ターミナルケア is
				' always the literal "1.非該当".
				objスケジュール = New c月間スケジュール13_訪問看護(intサービス種類, False, str更新キー, c事業所情報, Me.公費リスト, d開始日, d終了日, iスケジュールObj.対象_13_資格者区分, iスケジュールObj.対象_13_ターミナルケア, "1.非該当", iスケジュールObj.対象_13_死亡日, iスケジュールObj.対象_13_二人訪問, iスケジュールObj.対象_13_二人訪問_複１, iスケジュールObj.対象_13_時間延長, IIf(i月単位Obj.対象_13_緊急時訪問 <> "", "2.該当", "1.非該当"), iスケジュールObj.対象_13_区分_特別管理, iスケジュールObj.対象_13_夜朝_深夜加算, i月単位Obj.対象_13_緊急時訪問, i月単位Obj.対象_13_特別管理, i月単位Obj.対象_13_特別管理加算区分, i月単位Obj.対象_XX_退院時共同指導加算_FK_事業所_1回目, i月単位Obj.対象_XX_退院時共同指導加算_サービス種類_1回目, i月単位Obj.対象_XX_退院時共同指導加算_摘要_指導日_1回目, i月単位Obj.対象_XX_退院時共同指導加算_FK_事業所_2回目, i月単位Obj.対象_XX_退院時共同指導加算_サービス種類_2回目, i月単位Obj.対象_XX_退院時共同指導加算_摘要_指導日_2回目, i月単位Obj.対象_13_ターミナル, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.Is中山間地域事業所, iスケジュールObj.Is中山間地域利用者, Me.get初回加算_初日以外はなしにする(intサービス種類, iスケジュールObj, List月間DB), iスケジュールObj.hh, iスケジュールObj.対象_13_一日での２回超, iスケジュールObj.対象_13_強制でリハビリ2超, iスケジュールObj.Is同一建物居住減算, iスケジュールObj.対象_13_介護連携強化加算_出席日, iスケジュールObj._医療_月間DB_データ)
                   ' A value of 0 keeps the general 訪問看護 item built above. Any other value
                   ' replaces it with the 定期巡回 variant, built from the insurance data.
                   If 0 = ToInt(iスケジュールObj.対象_13_サービス種別, False) Then
                       ' 介護保険
                   Else
                       ' 13訪問看護_定期巡回
                       Dim A13介護保険 As New c介護保険_13訪問看護_定期巡回
                       ' The 定期巡回 variant gets its inputs through A13介護保険: the whole care-level
                       ' list, the same-kind DB list, the record and the month data, with False as
                       ' the second argument and Nothing as the last.
                       A13介護保険.s_set月間スケジュール等To介護保険情報(iスケジュールObj.FK_利用者,
                                                                    False,
                                                                    保険証情報.要介護リスト,
                                                                    List月間DB,
                                                                    iスケジュールObj,
                                                                    i月単位Obj,
                                                                    Nothing)
                       ' The general item built above is discarded; only this one reaches the
                       ' final append.
                       objスケジュール = New c月間スケジュール13_訪問看護_定期巡回(False, str更新キー, Me.公費リスト, A13介護保険)
                   End If
				
			Case en.サービス種類.訪問リハ ' 14
				' The collaboration add-on is passed as True only when the stored value
				' converts to 2.
				objスケジュール = New c月間スケジュール14_訪問リハ(intサービス種類, False, str更新キー, c事業所情報, Me.公費リスト, d開始日, d終了日, iスケジュールObj.対象_14_短期集中, i月単位Obj.対象_14_退院日, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.Is中山間地域利用者, 2 = ToInt(iスケジュールObj.対象_14_訪問介護連携加算, False), iスケジュールObj.Is同一建物居住減算)
				
			Case en.サービス種類.通所介護 ' 15
				' This local empty string is the last argument of Set欠員または超過_減算状況, where types 65,
				' 66, 73 and 75 pass the month data's 減算指定 instead. The local is not read again
				' afterwards.
				Dim str通所介護_異動情報 As String = ""
				' This runs before the constructor, which reads 対象_XX_減算指定 from the same
				' schedule, so any deduction state set here is already in place.
				iスケジュールObj.Set欠員または超過_減算状況(intサービス種類, iスケジュールObj.FK_サービス事業所, iスケジュールObj.サービス開始日時, iスケジュールObj.対象_XX_減算指定, str通所介護_異動情報)
				objスケジュール = New c月間スケジュール15_通所介護(intサービス種類, False, str更新キー, c事業所情報, Me.公費リスト, d開始日, d終了日, Str要介護区分, iスケジュールObj.対象_通所_日常生活上の世話, iスケジュールObj.対象_通所_入浴, iスケジュールObj.対象_15_機能訓練, iスケジュールObj.対象_通所_栄養改善サービス, iスケジュールObj.対象_通所_口腔機能向上, iスケジュールObj.対象_XX_減算指定, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.Is中山間地域利用者, iスケジュールObj.Is若年性認知症受入加算, iスケジュールObj.対象_XX_通所_送迎減算, iスケジュールObj.対象_XX_介護職員処遇改善加算)
				
			Case en.サービス種類.通所リハ '16
				Dim str通所リハ_異動情報 As String = ""
				' Same deduction step as type 15, run before the 通所リハ constructor reads
				' 対象_XX_減算指定.
				iスケジュールObj.Set欠員または超過_減算状況(intサービス種類, iスケジュールObj.FK_サービス事業所, iスケジュールObj.サービス開始日時, iスケジュールObj.対象_XX_減算指定, str通所リハ_異動情報)
				' 訪問指導 is passed twice: once turned into "2.該当" or "1.非該当" depending on whether
				' the month value is empty, and once as the raw month value. The discharge date
				' also comes from the month data.
				objスケジュール = New c月間スケジュール16_通所リハ(intサービス種類, False, str更新キー, c事業所情報, Me.公費リスト, d開始日, d終了日, Str要介護区分, iスケジュールObj.対象_通所_日常生活上の世話, IIf((i月単位Obj.対象_16_訪問指導 <> ""), "2.該当", "1.非該当"), iスケジュールObj.対象_通所_入浴, iスケジュールObj.対象_16_リハビリマネジメント, iスケジュールObj.対象_16_短期集中リハ, iスケジュールObj.対象_通所_栄養改善サービス, iスケジュールObj.対象_通所_口腔機能向上, iスケジュールObj.対象_XX_減算指定, i月単位Obj.対象_16_退院日, i月単位Obj.対象_16_訪問指導, iスケジュールObj.対象_16_認知症短期集中, iスケジュールObj.対象_16_個別リハ, iスケジュールObj.対象_16_療法士体制強化, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.Is中山間地域利用者, iスケジュールObj.Is若年性認知症受入加算, iスケジュールObj.対象_16_重度療養管理加算, iスケジュールObj.対象_XX_通所_送迎減算, iスケジュールObj.対象_XX_介護職員処遇改善加算, iスケジュールObj.対象_16_重度療養加算_摘要_利用者の状態)
				
			Case en.サービス種類.福祉用具 ' 17
				' Price and transport fee go through Null2Int so a missing value reaches the
				' constructor as a number.
				objスケジュール = New c月間スケジュール17_福祉用具(intサービス種類, False, str更新キー, c事業所情報, Me.公費リスト, d開始日, d終了日, Str要介護区分, strサービスコード, iスケジュールObj.対象_17_貸与品の種類, Null2Int(iスケジュールObj.対象_17_貸与品の価格), Null2Int(iスケジュールObj.課金_17_運搬費), iスケジュールObj.対象_17_商品コード, iスケジュールObj.対象_17_連番, iスケジュールObj.Is中山間地域事業所, iスケジュールObj.Is中山間地域利用者, iスケジュールObj.対象_17_登録コード)
				
			Case en.サービス種類.短期生活 ' 21
				' Short-stay types take the care level on the start day and the 30-day-over flag
				' from the record. Type 21 has no per-month data input.
				objスケジュール = New c月間スケジュール21_短期生活(intサービス種類, False, str更新キー, c事業所情報, Me.公費リスト, d開始日, d終了日, Str要介護区分, iスケジュールObj.対象_短期_居住の種類, iスケジュールObj.対象_21_機能訓練, iスケジュールObj.対象_21_在宅中重度者受入, iスケジュールObj.対象_短期_療養食, iスケジュールObj.対象_短期_送迎, iスケジュールObj.対象_21_看護体制1, iスケジュールObj.対象_21_看護体制2, iスケジュールObj.対象_短期_夜勤職員配置, iスケジュールObj.対象_短期_認知症行動心理症状緊急対応, iスケジュールObj.対象_短期_30日超過フラグ, iスケジュールObj.対象_XX_減算指定, iスケジュールObj.対象_短期_夜勤勤務条件基準外, iスケジュールObj.対象_短期_ユニットケア体制未整備, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.Is若年性認知症受入加算, iスケジュールObj.対象_短期_緊急短期入所受入加算, iスケジュールObj.対象_21_緊急短期入所体制確保加算, iスケジュールObj.対象_XX_介護職員処遇改善加算)
				
			Case en.サービス種類.短期老健 ' 22
				' Individual rehab is passed both as a flag and as 対象_短期老健_個別リハ日付情報 from the
				' record.
				objスケジュール = New cNew月間スケジュール22_短期老健(intサービス種類, False, str更新キー, c事業所情報, Me.公費リスト, d開始日, d終了日, Str要介護区分, iスケジュールObj.対象_短期_居住の種類, iスケジュールObj.対象_22_リハ機能強化, iスケジュールObj.対象_22_個別リハ, iスケジュールObj.対象_短期老健_個別リハ日付情報, iスケジュールObj.対象_22_認知症ケア, iスケジュールObj.対象_短期_日帰りショート, iスケジュールObj.対象_短期_療養食, iスケジュールObj.対象_短期_送迎, iスケジュールObj.対象_短期_夜勤職員配置, iスケジュールObj.対象_短期_認知症行動心理症状緊急対応, iスケジュールObj.対象_短期_30日超過フラグ, iスケジュールObj.対象_XX_減算指定, iスケジュールObj.対象_短期_夜勤勤務条件基準外, iスケジュールObj.対象_短期_ユニットケア体制未整備, iスケジュールObj.対象_22_体制維持, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.Is若年性認知症受入加算, iスケジュールObj.対象_短期_緊急短期入所受入加算, iスケジュールObj.対象_22_重度療養管理加算, iスケジュールObj.対象_XX_介護職員処遇改善加算)
				
			Case en.サービス種類.短期医療 ' 23
				' Type 23 reads its facility class from the office settings, so the class follows
				' the office, not the record.
				objスケジュール = New c月間スケジュール23_短期医療(intサービス種類, False, str更新キー, c事業所情報, Me.公費リスト, c事業所情報.詳細_短期医療_施設区分, d開始日, d終了日, Str要介護区分, iスケジュールObj.対象_短期_居住の種類, iスケジュールObj.対象_短期_認知症行動心理症状緊急対応, iスケジュールObj.対象_短期_日帰りショート, iスケジュールObj.対象_短期_療養食, iスケジュールObj.対象_短期_送迎, iスケジュールObj.対象_短期_30日超過フラグ, iスケジュールObj.対象_XX_減算指定, iスケジュールObj.対象_短期_夜勤勤務条件基準外, iスケジュールObj.対象_短期_ユニットケア体制未整備, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.Is若年性認知症受入加算, iスケジュールObj.対象_短期_緊急短期入所受入加算, iスケジュールObj.対象_XX_介護職員処遇改善加算)
				
			Case en.サービス種類.介護予防短期入所生活介護 ' 24
				' The preventive short stay reuses the type 21 機能訓練 field of the record.
				objスケジュール = New c月間スケジュール24_予防短期生活(intサービス種類, False, str更新キー, c事業所情報, Me.公費リスト, d開始日, d終了日, Str要介護区分, iスケジュールObj.対象_短期_居住の種類, iスケジュールObj.対象_21_機能訓練, iスケジュールObj.対象_短期_療養食, iスケジュールObj.対象_短期_送迎, iスケジュールObj.対象_短期_認知症行動心理症状緊急対応, iスケジュールObj.対象_短期_30日超過フラグ, iスケジュールObj.対象_XX_減算指定, iスケジュールObj.対象_短期_夜勤勤務条件基準外, iスケジュールObj.対象_短期_ユニットケア体制未整備, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.Is若年性認知症受入加算, iスケジュールObj.対象_XX_介護職員処遇改善加算)
				
			Case en.サービス種類.介護予防短期入所療養介護_老健 ' 25
				' Type 25 reuses the type 22 rehab and 体制維持 fields of the record.
				objスケジュール = New cNew月間スケジュール25_予防短期老健(intサービス種類, False, str更新キー, c事業所情報, Me.公費リスト, d開始日, d終了日, Str要介護区分, iスケジュールObj.対象_短期_居住の種類, iスケジュールObj.対象_22_リハ機能強化, iスケジュールObj.対象_22_個別リハ, iスケジュールObj.対象_短期老健_個別リハ日付情報, iスケジュールObj.対象_短期_療養食, iスケジュールObj.対象_短期_送迎, iスケジュールObj.対象_短期_夜勤職員配置, iスケジュールObj.対象_短期_認知症行動心理症状緊急対応, iスケジュールObj.対象_短期_30日超過フラグ, iスケジュールObj.対象_XX_減算指定, iスケジュールObj.対象_短期_夜勤勤務条件基準外, iスケジュールObj.対象_短期_ユニットケア体制未整備, iスケジュールObj.対象_22_体制維持, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.Is若年性認知症受入加算, iスケジュールObj.対象_XX_介護職員処遇改善加算)
				
			Case en.サービス種類.介護予防短期入所療養介護_医療 ' 26
				' As with type 23, the facility class comes from the office, here from its 介護予防
				' detail field.
				objスケジュール = New c月間スケジュール26_予防短期医療(intサービス種類, False, str更新キー, c事業所情報, Me.公費リスト, c事業所情報.詳細_介護予防短期医療_施設区分, d開始日, d終了日, Str要介護区分, iスケジュールObj.対象_短期_居住の種類, iスケジュールObj.対象_短期_認知症行動心理症状緊急対応, iスケジュールObj.対象_短期_療養食, iスケジュールObj.対象_短期_送迎, iスケジュールObj.対象_短期_30日超過フラグ, iスケジュールObj.対象_XX_減算指定, iスケジュールObj.対象_短期_夜勤勤務条件基準外, iスケジュールObj.対象_短期_ユニットケア体制未整備, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.Is若年性認知症受入加算, iスケジュールObj.対象_XX_介護職員処遇改善加算)
				
			Case en.サービス種類.特定施設入所者生活介護 ' 27
				objスケジュール = New c月間スケジュール27_特定施設短期(intサービス種類, False, str更新キー, c事業所情報, Me.公費リスト, d開始日, d終了日, Str要介護区分, iスケジュールObj.対象_27_夜間看護体制加算, iスケジュールObj.対象_短期_30日超過フラグ, iスケジュールObj.対象_XX_減算指定, iスケジュールObj.対象_XX_介護職員処遇改善加算)
				
			Case en.サービス種類.地域密着特定施設入所者生活介護 ' 28
				' Types 27 and 28 share 対象_27_夜間看護体制加算 and take no per-month data.
				objスケジュール = New c月間スケジュール28_地域密着特定施設短期(intサービス種類, False, str更新キー, c事業所情報, Me.公費リスト, d開始日, d終了日, Str要介護区分, iスケジュールObj.対象_27_夜間看護体制加算, iスケジュールObj.対象_短期_30日超過フラグ, iスケジュールObj.対象_XX_減算指定, iスケジュールObj.対象_XX_介護職員処遇改善加算)
				
			Case en.サービス種類.認知症対応型共同生活介護 ' 38
				' GH
				objスケジュール = New c月間スケジュール38_GH短期(intサービス種類, False, str更新キー, c事業所情報, Me.公費リスト, d開始日, d終了日, Str要介護区分, iスケジュールObj.対象_3X_医療連携, iスケジュールObj.対象_3X_夜間ケア加算, iスケジュールObj.対象_短期_認知症行動心理症状緊急対応, iスケジュールObj.対象_短期_30日超過フラグ, iスケジュールObj.対象_XX_減算指定, iスケジュールObj.対象_短期_夜勤勤務条件基準外, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.Is若年性認知症受入加算, iスケジュールObj.対象_XX_介護職員処遇改善加算)
				
			Case en.サービス種類.予防認知症対応型共同生活介護 ' 39
				' The preventive group home omits the 医療連携 argument that type 38 passes.
				objスケジュール = New c月間スケジュール39_予防GH短期(intサービス種類, False, str更新キー, c事業所情報, Me.公費リスト, d開始日, d終了日, Str要介護区分, iスケジュールObj.対象_3X_夜間ケア加算, iスケジュールObj.対象_短期_認知症行動心理症状緊急対応, iスケジュールObj.対象_短期_30日超過フラグ, iスケジュールObj.対象_XX_減算指定, iスケジュールObj.対象_短期_夜勤勤務条件基準外, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.Is若年性認知症受入加算, iスケジュールObj.対象_XX_介護職員処遇改善加算)
				
			Case en.サービス種類.療養指導 ' 31
				' Types 31 and 34 take the same seven record fields in the same order, with no
				' care level.
				objスケジュール = New c月間スケジュール31_療養指導(intサービス種類, False, str更新キー, c事業所情報, Me.公費リスト, d開始日, d終了日, iスケジュールObj.対象_3X_療養管理_資格者区分, iスケジュールObj.対象_3X_療養管理_指導費区分, iスケジュールObj.対象_3X_療養管理_薬学的管理指導, iスケジュールObj.対象_3X_療養管理_がん患者, iスケジュールObj.対象_3X_療養管理_医療機関または薬局の薬剤師, iスケジュールObj.対象_3X_療養管理_准看護師, iスケジュールObj.Is同一建物居住減算)
				
			Case en.サービス種類.介護予防居宅療養管理指導費_医師 ' 34
				objスケジュール = New c月間スケジュール34_予防療養指導(intサービス種類, False, str更新キー, c事業所情報, Me.公費リスト, d開始日, d終了日, iスケジュールObj.対象_3X_療養管理_資格者区分, iスケジュールObj.対象_3X_療養管理_指導費区分, iスケジュールObj.対象_3X_療養管理_薬学的管理指導, iスケジュールObj.対象_3X_療養管理_がん患者, iスケジュールObj.対象_3X_療養管理_医療機関または薬局の薬剤師, iスケジュールObj.対象_3X_療養管理_准看護師, iスケジュールObj.Is同一建物居住減算)

               Case en.サービス種類.介護予防訪問入浴 ' 62
                   ' Reuses the type 12 清拭又は部分浴 field; staffing comes from the type 62 two-staff
                   ' field.
                   objスケジュール = New c月間スケジュール62_予防訪問入浴(intサービス種類, False, str更新キー, c事業所情報, Me.公費リスト, d開始日, d終了日, iスケジュールObj.対象_12_清拭又は部分浴, iスケジュールObj.対象_62_介護職員２人, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.Is中山間地域事業所, iスケジュールObj.Is中山間地域利用者, iスケジュールObj.対象_XX_介護職員処遇改善加算, iスケジュールObj.Is同一建物居住減算) ' 事業所、利用者情報に「中山間」関連項目追加
				
			' Type 63 reuses the type 13 record fields but its own month-data 緊急時訪問 and 特別管理
			' fields. It passes Nothing as the final argument where type 13 passes the record's
			' medical data.
			Case en.サービス種類.介護予防訪問看護 ' 63
				' 介護予防訪問看護 2年改正 Ver.0.0.0.2
				objスケジュール = New c月間スケジュール63_予防訪問看護(intサービス種類, False, str更新キー, c事業所情報, Me.公費リスト, d開始日, d終了日, iスケジュールObj.対象_13_資格者区分, iスケジュールObj.対象_13_二人訪問, iスケジュールObj.対象_13_二人訪問_複１, iスケジュールObj.対象_13_時間延長, IIf((i月単位Obj.対象_63_緊急時訪問 <> ""), "2.該当", "1.非該当"), iスケジュールObj.対象_63_区分_特別管理, iスケジュールObj.対象_13_夜朝_深夜加算, i月単位Obj.対象_63_緊急時訪問, i月単位Obj.対象_63_特別管理, i月単位Obj.対象_63_特別管理加算区分, i月単位Obj.対象_XX_退院時共同指導加算_FK_事業所_1回目, i月単位Obj.対象_XX_退院時共同指導加算_サービス種類_1回目, i月単位Obj.対象_XX_退院時共同指導加算_摘要_指導日_1回目, i月単位Obj.対象_XX_退院時共同指導加算_FK_事業所_2回目, i月単位Obj.対象_XX_退院時共同指導加算_サービス種類_2回目, i月単位Obj.対象_XX_退院時共同指導加算_摘要_指導日_2回目, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.Is中山間地域事業所, iスケジュールObj.Is中山間地域利用者, Me.get初回加算_初日以外はなしにする(intサービス種類, iスケジュールObj, List月間DB), iスケジュールObj.対象_13_一日での２回超, iスケジュールObj.対象_13_強制でリハビリ2超, iスケジュールObj.Is同一建物居住減算, Nothing)
				
			Case en.サービス種類.介護予防訪問リハ ' 64
				' The collaboration add-on follows the same value-2 rule as type 14.
				objスケジュール = New c月間スケジュール64_予防訪問リハ(intサービス種類, False, str更新キー, c事業所情報, Me.公費リスト, d開始日, d終了日, iスケジュールObj.対象_64_集中リハビリ, i月単位Obj.対象_64_退院日, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.Is中山間地域利用者, 2 = ToInt(iスケジュールObj.対象_64_訪問介護連携加算, False), iスケジュールObj.Is同一建物居住減算)
				
			Case en.サービス種類.介護予防通所介護 ' 65
				
				' For types 65, 66, 73 and 75 the month data's own 減算指定 is the last argument. This
				' runs before the prorate step and the constructor.
				iスケジュールObj.Set欠員または超過_減算状況(intサービス種類, iスケジュールObj.FK_サービス事業所, iスケジュールObj.サービス開始日時, iスケジュールObj.対象_XX_減算指定, i月単位Obj.対象_65_減算指定)
				
				' Prorate clipping works as in type 61, using the type 65 month fields.
				If i月単位Obj.対象_65_給付単位_日割有無 = True Then
					' 日割情報を得る
                       Me.保険証情報.Get日割_範囲日付(d開始日, Str要介護区分, True, intwk日割開始日, intwk日割終了日, str事業所ID, intサービス種類, List月間DB)
                       If isNullInt(iスケジュールObj.対象_XX_日割開始日) = True Then
                           If isNullInt(i月単位Obj.対象_65_給付単位_日割日数) = False AndAlso i月単位Obj.対象_65_給付単位_日割日数 < (intwk日割終了日 - intwk日割開始日 + 1) Then
                               iスケジュールObj.対象_XX_日割開始日 = intwk日割開始日
                               iスケジュールObj.対象_XX_日割終了日 = intwk日割開始日 + i月単位Obj.対象_65_給付単位_日割日数 - 1
                           Else
                               iスケジュールObj.対象_XX_日割開始日 = intwk日割開始日
                               iスケジュールObj.対象_XX_日割終了日 = intwk日割終了日
                           End If
                       End If
                   End If

                   Dim str介護予防通所介護_異動情報(0 To 31) As String

                   ' The care level is read again from the card by the start date. This gives the
                   ' same value as Str要介護区分, since d開始日 is that same start time.
                   objスケジュール = New c月間スケジュール65_予防通所介護(intサービス種類, False, str更新キー, c事業所情報, Me.公費リスト, Me.保険証情報.要介護リスト(d日付関係.日付D_Int(iスケジュールObj.サービス開始日時)), d開始日, d終了日, iスケジュールObj.対象_XX_減算指定, iスケジュールObj.対象_6X_運動器機能, iスケジュールObj.対象_6X_栄養改善, iスケジュールObj.対象_6X_口腔機能向上, iスケジュールObj.対象_6X_事業所評価, i月単位Obj.対象_65_給付単位_日割有無, iスケジュールObj.対象_XX_日割開始日, iスケジュールObj.対象_XX_日割終了日, str介護予防通所介護_異動情報, iスケジュールObj.Is中山間地域利用者, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.Is若年性認知症受入加算, iスケジュールObj.対象_65_生活機能向上グループ活動加算, iスケジュールObj.対象_6X_選択的サービス複数実施加算, iスケジュールObj.対象_XX_通所_送迎減算, iスケジュールObj.対象_XX_介護職員処遇改善加算)

               Case en.サービス種類.介護予防通所リハ ' 66

                   iスケジュールObj.Set欠員または超過_減算状況(intサービス種類, iスケジュールObj.FK_サービス事業所, iスケジュールObj.サービス開始日時, iスケジュールObj.対象_XX_減算指定, i月単位Obj.対象_66_減算指定)

                   ' Same prorate clipping, with the type 66 month fields.
                   If i月単位Obj.対象_66_給付単位_日割有無 = True Then
                       ' 日割情報を得る
                       Me.保険証情報.Get日割_範囲日付(d開始日, Str要介護区分, True, intwk日割開始日, intwk日割終了日, str事業所ID, intサービス種類, List月間DB)
                       If isNullInt(iスケジュールObj.対象_XX_日割開始日) = True Then
                           If isNullInt(i月単位Obj.対象_66_給付単位_日割日数) = False AndAlso i月単位Obj.対象_66_給付単位_日割日数 < (intwk日割終了日 - intwk日割開始日 + 1) Then
                               iスケジュールObj.対象_XX_日割開始日 = intwk日割開始日
                               iスケジュールObj.対象_XX_日割終了日 = intwk日割開始日 + i月単位Obj.対象_66_給付単位_日割日数 - 1
                           Else
                               iスケジュールObj.対象_XX_日割開始日 = intwk日割開始日
                               iスケジュールObj.対象_XX_日割終了日 = intwk日割終了日
                           End If
                       End If
                   End If

                   Dim str介護予防通所リハ_異動情報(0 To 31) As String
                   ' Unlike type 65, type 66 passes no 生活機能向上グループ活動加算.
                   objスケジュール = New c月間スケジュール66_予防通所リハ(intサービス種類, False, str更新キー, c事業所情報, Me.公費リスト, Me.保険証情報.要介護リスト(d日付関係.日付D_Int(iスケジュールObj.サービス開始日時)), d開始日, d終了日, iスケジュールObj.対象_XX_減算指定, iスケジュールObj.対象_6X_運動器機能, iスケジュールObj.対象_6X_栄養改善, iスケジュールObj.対象_6X_口腔機能向上, iスケジュールObj.対象_6X_事業所評価, i月単位Obj.対象_66_給付単位_日割有無, iスケジュールObj.対象_XX_日割開始日, iスケジュールObj.対象_XX_日割終了日, str介護予防通所リハ_異動情報, iスケジュールObj.Is中山間地域利用者, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.Is若年性認知症受入加算, iスケジュールObj.対象_6X_選択的サービス複数実施加算, iスケジュールObj.対象_XX_通所_送迎減算, iスケジュールObj.対象_XX_介護職員処遇改善加算)

               Case en.サービス種類.介護予防福祉用具貸与 '67
                   ' Uses the type 17 rental fields, with the same Null2Int conversion of price
                   ' and transport fee.
                   objスケジュール = New c月間スケジュール67_予防福祉用具(intサービス種類, False, str更新キー, c事業所情報, Me.公費リスト, d開始日, d終了日, Str要介護区分, strサービスコード, iスケジュールObj.対象_17_貸与品の種類, Null2Int(iスケジュールObj.対象_17_貸与品の価格), Null2Int(iスケジュールObj.課金_17_運搬費), iスケジュールObj.対象_17_商品コード, iスケジュールObj.対象_17_連番, iスケジュールObj.Is中山間地域事業所, iスケジュールObj.Is中山間地域利用者, iスケジュールObj.対象_17_登録コード)

               Case en.サービス種類.夜間訪問 ' 71
                   ' Type 71 prorates with its own month fields; its constructor takes no care
                   ' level.
                   If i月単位Obj.対象_71_給付単位_日割有無 = True Then
                       ' 日割情報を得る
                       Me.保険証情報.Get日割_範囲日付(d開始日, Str要介護区分, True, intwk日割開始日, intwk日割終了日, str事業所ID, intサービス種類, List月間DB)
                       If isNullInt(iスケジュールObj.対象_XX_日割開始日) = True Then
                           If isNullInt(i月単位Obj.対象_71_給付単位_日割日数) = False AndAlso i月単位Obj.対象_71_給付単位_日割日数 < (intwk日割終了日 - intwk日割開始日 + 1) Then
                               iスケジュールObj.対象_XX_日割開始日 = intwk日割開始日
                               iスケジュールObj.対象_XX_日割終了日 = intwk日割開始日 + i月単位Obj.対象_71_給付単位_日割日数 - 1
                           Else
                               iスケジュールObj.対象_XX_日割開始日 = intwk日割開始日
                               iスケジュールObj.対象_XX_日割終了日 = intwk日割終了日
                           End If
                       End If
                   End If

                   Dim str夜間訪問介護_異動情報(0 To 31) As String
                   objスケジュール = New c月間スケジュール71_夜間訪問介護(intサービス種類, False, str更新キー, c事業所情報, Me.公費リスト, d開始日, d終了日, iスケジュールObj.対象_71_夜間訪問_介護費区分, iスケジュールObj.対象_71_夜間訪問_サービス区分, iスケジュールObj.対象_71_夜間訪問_２４時間通報対応加算, iスケジュールObj.対象_71_夜間訪問_市町村独自加算, i月単位Obj.対象_71_給付単位_日割有無, iスケジュールObj.対象_XX_日割開始日, iスケジュールObj.対象_XX_日割終了日, str夜間訪問介護_異動情報, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.対象_XX_介護職員処遇改善加算, iスケジュールObj.Is同一建物居住減算)
				
			Case en.サービス種類.認知通所 ' 72
				
				Dim str認知症対応型通所介護_異動情報 As String = ""
				' Same deduction step as type 15, again with a local empty string.
				iスケジュールObj.Set欠員または超過_減算状況(intサービス種類, iスケジュールObj.FK_サービス事業所, iスケジュールObj.サービス開始日時, iスケジュールObj.対象_XX_減算指定, str認知症対応型通所介護_異動情報)
				
				' Here the care level and 日常生活上の世話 come before the dates, unlike in the type 15
				' constructor.
				objスケジュール = New c月間スケジュール72_認知症通所介護(intサービス種類, False, str更新キー, c事業所情報, Me.公費リスト, Str要介護区分, iスケジュールObj.対象_通所_日常生活上の世話, d開始日, d終了日, iスケジュールObj.対象_XX_減算指定, iスケジュールObj.対象_通所_入浴, iスケジュールObj.対象_15_機能訓練, iスケジュールObj.対象_通所_栄養改善サービス, iスケジュールObj.対象_通所_口腔機能向上, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.Is若年性認知症受入加算, iスケジュールObj.対象_XX_通所_送迎減算, iスケジュールObj.対象_XX_介護職員処遇改善加算)
				
			Case en.サービス種類.予防認知症対応型通所介護 ' 74
				
				Dim str予防認知症対応型通所介護_異動情報 As String = ""
				iスケジュールObj.Set欠員または超過_減算状況(intサービス種類, iスケジュールObj.FK_サービス事業所, iスケジュールObj.サービス開始日時, iスケジュールObj.対象_XX_減算指定, str予防認知症対応型通所介護_異動情報)
				
				' Type 74 uses the same argument list as type 72.
				objスケジュール = New c月間スケジュール74_予防認知症通所介護(intサービス種類, False, str更新キー, c事業所情報, Me.公費リスト, Str要介護区分, iスケジュールObj.対象_通所_日常生活上の世話, d開始日, d終了日, iスケジュールObj.対象_XX_減算指定, iスケジュールObj.対象_通所_入浴, iスケジュールObj.対象_15_機能訓練, iスケジュールObj.対象_通所_栄養改善サービス, iスケジュールObj.対象_通所_口腔機能向上, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.Is若年性認知症受入加算, iスケジュールObj.対象_XX_通所_送迎減算, iスケジュールObj.対象_XX_介護職員処遇改善加算)
				
			Case en.サービス種類.定期巡回 ' 76

				' The same 対象_7X_小規模多機能_サービス種別 value serves both the 定期巡回 and the 複合 cases; it
				' is read here as a 定期巡回 kind.
				Dim 定期巡回随時訪問介護看護_サービス種別 As en.定期巡回随時訪問介護看護サービス種別 = ToInt(iスケジュールObj.対象_7X_小規模多機能_サービス種別, False) ' applies to 定期巡回 n 複合

				' The prorate range is written to the record before the 76 constructor reads it,
				' and the per-month branch below may read it back.
				If i月単位Obj.対象_76_給付単位_日割有無 = True Then
					' 日割情報を得る
                       Me.保険証情報.Get日割_範囲日付(d開始日, Str要介護区分, True, intwk日割開始日, intwk日割終了日, str事業所ID, intサービス種類, List月間DB)
                       If isNullInt(iスケジュールObj.対象_XX_日割開始日) = True Then
                           ' Same clipping as the other prorated types: the end day becomes start
                           ' + 日割日数 - 1 when the day count is shorter than the range.
                           If isNullInt(i月単位Obj.対象_76_給付単位_日割日数) = False AndAlso i月単位Obj.対象_76_給付単位_日割日数 < (intwk日割終了日 - intwk日割開始日 + 1) Then
                               iスケジュールObj.対象_XX_日割開始日 = intwk日割開始日
                               iスケジュールObj.対象_XX_日割終了日 = intwk日割開始日 + i月単位Obj.対象_76_給付単位_日割日数 - 1
                           Else
                               iスケジュールObj.対象_XX_日割開始日 = intwk日割開始日
                               iスケジュールObj.対象_XX_日割終了日 = intwk日割終了日
                           End If
                       End If
                   End If

                   Dim str定期巡回随時訪問介護看護_施設区分 As String
                   ' Facility class and nursing flag come from the service-code name. Below, they
                   ' may be replaced by office data taken at the service month.
                   str定期巡回随時訪問介護看護_施設区分 = c月間DB_データ.f_Get定期巡回随時訪問介護看護_施設区分(iスケジュールObj.対象_サービスコード名称)
                   ' 8.予防訪問看護・訪問看護サービスを行う
                   ' 6.訪問看護・訪問看護サービスを行う
                   Dim is定期巡回随時訪問介護看護_訪問看護サービスをcheck行うFlag As Boolean
                   is定期巡回随時訪問介護看護_訪問看護サービスをcheck行うFlag = c月間DB_データ.f_Is定期巡回随時訪問介護看護_訪問看護サービスを行う(iスケジュールObj.対象_サービスコード名称)

                   ' The 准看護師 information depends on the record's qualification class, the office
                   ' and the same-kind DB list.
                   Dim 定期巡回随時訪問介護看護_准看護師情報 As String
                   定期巡回随時訪問介護看護_准看護師情報 = c月間DB_データ.f_Get76_訪問介護看護_准看護師情報(iスケジュールObj.対象_76_訪問介護看護_資格者区分, iスケジュールObj.FK_サービス事業所, List月間DB)

                   ' An array of 32 Nothing entries, shared by both type 76 items built in this
                   ' case.
                   Dim 定期巡回随時訪問介護看護_異動情報(0 To 31) As String

                   ' The service kind is converted again with ToInt and passed directly. The
                   ' record's prorate range and the month data's prorate flag come after the
                   ' 退院時共同指導 fields.
                   objスケジュール = New c月間スケジュール76_定期巡回随時訪問介護看護(intサービス種類, False, str更新キー, c事業所情報, Me.公費リスト, Me.保険証情報.要介護リスト(d日付関係.日付D_Int(iスケジュールObj.サービス開始日時)), d開始日, d終了日,
                   iスケジュールObj.対象_76_訪問介護看護_訪問介護看護費区分, _
                   ToInt(iスケジュールObj.対象_7X_小規模多機能_サービス種別, False), _
                   iスケジュールObj.対象_76_訪問介護看護_看護サービス, _
                   定期巡回随時訪問介護看護_准看護師情報, _
                   iスケジュールObj.対象_7X_ターミナルケア, _
                   "1.非該当", iスケジュールObj.対象_7X_死亡日, IIf((i月単位Obj.対象_76_緊急時訪問 <> ""), "2.該当", "1.非該当"), iスケジュールObj.対象_7X_区分_特別管理, i月単位Obj.対象_76_緊急時訪問, i月単位Obj.対象_76_特別管理, i月単位Obj.対象_76_特別管理加算区分, i月単位Obj.対象_XX_退院時共同指導加算_FK_事業所_1回目, i月単位Obj.対象_XX_退院時共同指導加算_サービス種類_1回目, i月単位Obj.対象_XX_退院時共同指導加算_摘要_指導日_1回目, i月単位Obj.対象_XX_退院時共同指導加算_FK_事業所_2回目, i月単位Obj.対象_XX_退院時共同指導加算_サービス種類_2回目, i月単位Obj.対象_XX_退院時共同指導加算_摘要_指導日_2回目, i月単位Obj.対象_76_ターミナル, i月単位Obj.対象_76_給付単位_日割有無, iスケジュールObj.対象_XX_日割開始日, iスケジュールObj.対象_XX_日割終了日,
                   定期巡回随時訪問介護看護_異動情報, iスケジュールObj.対象_7X_小規模多機能_市町村独自加算, iスケジュールObj.対象_76_訪問介護看護_通所利用減算, iスケジュールObj.Is中山間地域事業所, iスケジュールObj.Is中山間地域利用者,
                   str定期巡回随時訪問介護看護_施設区分, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.対象_XX_介護職員処遇改善加算)

				' A 通所利用減算 record needs a 定期巡回, 随時訪問 or 随時対応 record of the same type and
				' office in the same month list.
				If 定期巡回随時訪問介護看護_サービス種別 = en.定期巡回随時訪問介護看護サービス種別.通所利用減算 Then
					' 76の場合は、他のスケジュールの「サービス種別」にその状況があるかを確認する
					Dim bln別スケジュールflag As Boolean = False
					' Picks the same plan or actual DB list as List月間DB. The sibling search reads
					' stored records, not built items, so it does not depend on which records
					' earlier calls processed.
					Dim List月間DB2 As List(Of c月間DB_データ)
					List月間DB2 = Me.DB月間プラン_リスト
					If isプランor実績 = en.プランまたは実績.実績 Then List月間DB2 = Me.DB月間実績_リスト
					For Each 月間DB As c月間DB_データ In List月間DB2
						' Only records with the same service type and the same office count as
						' a sibling.
						If iスケジュールObj.Intサービス種類 = 月間DB.Intサービス種類 AndAlso iスケジュールObj.FK_サービス事業所 = 月間DB.FK_サービス事業所 Then
							' The sibling's kind is converted from the same field the current
							' record uses.
							Dim enサービス種別 As en.定期巡回随時訪問介護看護サービス種別
							enサービス種別 = ToInt(月間DB.対象_7X_小規模多機能_サービス種別, False)
							' 定期巡回 and 随時対応 match through the empty branch, as does 随時訪問;
							' every other kind is skipped.
							If en.定期巡回随時訪問介護看護サービス種別.定期巡回 = enサービス種別 OrElse en.定期巡回随時訪問介護看護サービス種別.随時対応 = enサービス種別 Then
							ElseIf en.定期巡回随時訪問介護看護サービス種別.随時訪問 <> enサービス種別 Then
								Continue For
							End If
							' One match is enough; the flag only decides whether the per-month
							' item below is added.
							bln別スケジュールflag = True
							Exit For
						End If
					Next
					' With no sibling found, a separate per-month 随時対応 item is added below, so
					' the deduction has a base item to apply to.
					If Not bln別スケジュールflag Then
                           ' The facility class is taken from the office's settings for the year
                           ' and month of the service start.
                           str定期巡回随時訪問介護看護_施設区分 = c事業所情報.f_Get事象優先_事業所体制_施設区分(iスケジュールObj.Intサービス種類, d日付関係.西暦YM_Int(iスケジュールObj.サービス開始日時))
                           is定期巡回随時訪問介護看護_訪問看護サービスをcheck行うFlag = c事業所情報.Is施設区分_定期巡回随時訪問介護看護_訪問看護サービスを行う(d日付関係.西暦YM_Int(iスケジュールObj.サービス開始日時))

                           ' Starts from the record's own prorate flag and range, which the
                           ' prorate step above may already have written.
                           Dim is日割りflag As Boolean = iスケジュールObj.対象_7X_月単位_給付単位_日割有無
                           intwk日割開始日 = iスケジュールObj.対象_XX_日割開始日
                           intwk日割終了日 = iスケジュールObj.対象_XX_日割終了日
                           ' Prorating is only worked out here when the schedule is not already
                           ' marked as prorated.
                           If is日割りflag = False Then
                               ' Recomputes the range from the service start date into the two
                               ' working days.
                               s_set日割情報(iスケジュールObj.サービス開始日時, intwk日割開始日, intwk日割終了日)
                               ' A null start leaves the flag False and stores nothing, so the
                               ' item below is built without prorating.
                               If isNullInt(intwk日割開始日) = True Then
                                   ' 日割対象となった
                               Else
                                   ' A non-null start from s_set日割情報 marks the item as prorated
                                   ' and stores the range on the schedule.
                                   is日割りflag = True
                                   iスケジュールObj.対象_7X_月単位_給付単位_日割有無 = is日割りflag
                                   iスケジュールObj.対象_XX_日割開始日 = intwk日割開始日
                                   iスケジュールObj.対象_XX_日割終了日 = intwk日割終了日

                                   ' The month data comes from Me for plan or actual, not from the
                                   ' i月単位Obj argument.
                                   Dim dbdb74 As c請求_月単位情報 = Me.DB月単位情報_プラン
                                   If isプランor実績 = en.プランまたは実績.実績 Then dbdb74 = Me.DB月単位情報_実績

                                   ' The month data is split into two periods only once. A later
                                   ' call finds the flag already True and leaves the stored
                                   ' periods unchanged.
                                   If dbdb74.対象_76_給付単位_日割有無 = False Then
                                       dbdb74.対象_76_給付単位_日割有無 = True

                                       ' When the prorated range starts on the card's mid-month
                                       ' change day, the part before it becomes period 1 and the
                                       ' prorated range becomes period 2. Otherwise the prorated
                                       ' range is period 1 and the part from the change day to
                                       ' month end is period 2.
                                       If 保険証情報.月途中_変更日 = intwk日割開始日 Then
                                           ' --------------------------------------------------------------------------
                                           ' 76_定期巡回随時訪問介護看護は変更日から開始
                                           ' --------------------------------------------------------------------------
                                           dbdb74.対象_76_給付単位_日割1_開始日 = d日付関係.日付D_Int(請求年月_月初)
                                           ' With change day 15, period 1 is the 1st to the 14th
                                           ' and period 2 is the prorated range starting on the
                                           ' 15th.
                                           dbdb74.対象_76_給付単位_日割1_終了日 = 保険証情報.月途中_変更日 - 1

                                           dbdb74.対象_76_給付単位_日割2_開始日 = intwk日割開始日
                                           dbdb74.対象_76_給付単位_日割2_終了日 = intwk日割終了日
                                       Else
                                           ' --------------------------------------------------------------------------
                                           dbdb74.対象_76_給付単位_日割1_開始日 = intwk日割開始日
                                           dbdb74.対象_76_給付単位_日割1_終了日 = intwk日割終了日

                                           ' For example, a prorated range of 1 to 14 with change
                                           ' day 15 in a 30-day month gives period 1 as 1 to 14
                                           ' and period 2 as 15 to 30.
                                           dbdb74.対象_76_給付単位_日割2_開始日 = 保険証情報.月途中_変更日
                                           dbdb74.対象_76_給付単位_日割2_終了日 = d日付関係.日付D_Int(請求年月_月末)
                                       End If
                                   End If
                               End If
                           End If

                           ' A new Guid is used as the update key, so this generated item never
                           ' shares a key with the schedule it came from.
                           Dim ci1 As c月間スケジュール76_定期巡回随時訪問介護看護 = New c月間スケジュール76_定期巡回随時訪問介護看護(
                               intサービス種類, False, System.Guid.NewGuid().ToString(), c事業所情報, Me.公費リスト, Me.保険証情報.要介護リスト(d日付関係.日付D_Int(iスケジュールObj.サービス開始日時)), d開始日, d終了日,
                               iスケジュールObj.対象_76_訪問介護看護_訪問介護看護費区分,
                               en.定期巡回随時訪問介護看護サービス種別.随時対応,
                               False,
                               "00.正看護師",
                               "1.なし",
                               "1.非該当",
                               Nothing,
                               "1.非該当",
                               "1.なし",
                               "", "", "", "", 0, Nothing, "", 0, Nothing, "",
                               is日割りflag,
                               intwk日割開始日,
                               intwk日割終了日,
                               定期巡回随時訪問介護看護_異動情報, iスケジュールObj.対象_7X_小規模多機能_市町村独自加算,
                               "1.なし",
                                       iスケジュールObj.Is中山間地域事業所, iスケジュールObj.Is中山間地域利用者,
                                       str定期巡回随時訪問介護看護_施設区分, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.対象_XX_介護職員処遇改善加算)
                           With ci1
                               ' Marked as counted once per month, not per visit.
                               .算定単位 = en.スケジュール_算定単位.一月につき
                           End With

                           ' The generated item is appended at once. With objスケジュール appended at
                           ' the end, this record adds two items to the list.
                           List_サービス情報.Add(ci1)

                       End If
				ElseIf 定期巡回随時訪問介護看護_サービス種別 = en.定期巡回随時訪問介護看護サービス種別.定期巡回 Then
					' Removes at most one per-month 定期巡回 item of the same type and office.
					For Each schedule0 As c請求_基本 In List_サービス情報
						' Matches built items of the current record's type and office through
						' their intサービス種類 and FK_事業所 fields.
						If iスケジュールObj.Intサービス種類 = schedule0.intサービス種類 AndAlso iスケジュールObj.FK_サービス事業所 = schedule0.FK_事業所 Then
							' Each matching item is cast to the type 76 class. Only one whose kind
							' is 定期巡回 and whose unit is per month is removed, and the current
							' record's item is still appended at the end.
							If en.定期巡回随時訪問介護看護サービス種別.定期巡回 = CType(schedule0, c月間スケジュール76_定期巡回随時訪問介護看護).サービス種別 AndAlso schedule0.算定単位 = en.スケジュール_算定単位.一月につき Then
								List_サービス情報.Remove(schedule0)
								' Leaving the loop right after Remove is required; continuing
								' a For Each over a list changed by Remove throws
								' InvalidOperationException.
								Exit For
							End If
						End If
					Next
				End If
				
			Case en.サービス種類.複合型サービス ' 77
				Dim int小規模ホーム_区分 As en.小規模多機能サービス種別
				' The same サービス種別 field read for type 76 is read here as a 小規模多機能サービス種別.
				int小規模ホーム_区分 = ToInt(iスケジュールObj.対象_7X_小規模多機能_サービス種別, False)
				' Prorate clipping as in type 61, with the type 77 month fields. The written range
				' reaches the item only through c複合 below.
				If i月単位Obj.対象_77_給付単位_日割有無 = True Then
					' 日割情報を得る
                       Me.保険証情報.Get日割_範囲日付(d開始日, Str要介護区分, True, intwk日割開始日, intwk日割終了日, str事業所ID, intサービス種類, List月間DB)
                       If isNullInt(iスケジュールObj.対象_XX_日割開始日) = True Then
                           If isNullInt(i月単位Obj.対象_77_給付単位_日割日数) = False AndAlso i月単位Obj.対象_77_給付単位_日割日数 < (intwk日割終了日 - intwk日割開始日 + 1) Then
                               iスケジュールObj.対象_XX_日割開始日 = intwk日割開始日
                               iスケジュールObj.対象_XX_日割終了日 = intwk日割開始日 + i月単位Obj.対象_77_給付単位_日割日数 - 1
                           Else
                               iスケジュールObj.対象_XX_日割開始日 = intwk日割開始日
                               iスケジュールObj.対象_XX_日割終了日 = intwk日割終了日
                           End If
                       End If
                   End If

                   Dim str認知症対応型通所介護_異動情報(0 To 31) As String

                   Dim c複合 As New c介護保険_77複合型サービス() ' c複合型サービス2012.複合型サービス新規内容
                   ' Passed as the second argument of s_set月間スケジュール等To介護保険情報, the same position
                   ' where the type 13 定期巡回 path passes False.
                   Dim inis初回加算はじめてじゃダメflag As Boolean = False


                   ' Same plan-or-actual choice as List月間DB, held in its own variable.
                   Dim List月間DB77 As List(Of c月間DB_データ)
                   List月間DB77 = Me.DB月間プラン_リスト
                   If isプランor実績 = en.プランまたは実績.実績 Then List月間DB77 = Me.DB月間実績_リスト
                   ' Everything the 複合型 item needs, including the prorate range, is passed
                   ' through c複合 rather than as constructor arguments.
                   c複合.s_set月間スケジュール等To介護保険情報(iスケジュールObj.FK_利用者,
                                                        inis初回加算はじめてじゃダメflag,
                                                        Me.保険証情報.要介護リスト,
                                                        List月間DB77,
                                                        iスケジュールObj,
                                                        i月単位Obj,
                                                        str認知症対応型通所介護_異動情報)

                   ' Built before the kind checks below, so the deduction check can still discard
                   ' it.
                   objスケジュール = New c月間スケジュール77_複合型サービス(False, iスケジュールObj.更新キー, Me.公費リスト, c複合)
                   ' For a 訪問看護特別指示減算 record, the list is searched for a main 訪問/通所-type item of
                   ' the same type and office.
                   If int小規模ホーム_区分 = en.小規模多機能サービス種別.訪問看護特別指示減算 Then
					' A deduction is kept only when a main item of the same type and office was
					' added by an earlier call. If the main record is processed later, this
					' deduction is not listed.
					Dim bln訪問看護flag As Boolean = False
					For Each schedule0 As c請求_基本 In List_サービス情報
						If iスケジュールObj.Intサービス種類 = schedule0.intサービス種類 AndAlso iスケジュールObj.FK_サービス事業所 = schedule0.FK_事業所 Then
							Dim c6 As c月間スケジュール77_複合型サービス
							' Items of the same type and office are treated as the 77 class by
							' this cast.
							c6 = CType(schedule0, c月間スケジュール77_複合型サービス)
							If c6.Is複合型サービス_訪問など本体スケジュール = True Then
								bln訪問看護flag = True
								Exit For
							End If
						End If
					Next
					' Returns before the append, so the item built above is dropped; the result is
					' still True.
					If bln訪問看護flag = False Then
						' 訪問など本体が存在していない場合は減算をつけない
						Return True
					End If
				ElseIf int小規模ホーム_区分 = en.小規模多機能サービス種別.訪問 OrElse int小規模ホーム_区分 = en.小規模多機能サービス種別.通所 OrElse int小規模ホーム_区分 = en.小規模多機能サービス種別.宿泊 OrElse int小規模ホーム_区分 = en.小規模多機能サービス種別.複合型サービス_訪問看護 Then
					' A 訪問, 通所, 宿泊 or 訪問看護 record removes one existing per-month main item of
					' the same type and office.
					For Each schedule0 As c請求_基本 In List_サービス情報
						' Uses the same type-and-office test as the deduction check.
						If iスケジュールObj.Intサービス種類 = schedule0.intサービス種類 AndAlso iスケジュールObj.FK_サービス事業所 = schedule0.FK_事業所 Then
							Dim c6 As c月間スケジュール77_複合型サービス
							c6 = CType(schedule0, c月間スケジュール77_複合型サービス)
							If c6.Is複合型サービス_訪問など本体スケジュール = True Then
								' Only a main item counted per month is removed. Per-visit main
								' items stay, and the current record's item is appended at the
								' end.
								If schedule0.算定単位 = en.スケジュール_算定単位.一月につき Then ' 複合型サービス_認知症加算　同様
									List_サービス情報.Remove(schedule0)
									' Exit For right after Remove for the same reason as in
									' the 76 case.
									Exit For
								End If
							End If
						End If
					Next
				End If
				
			Case en.サービス種類.小規模多 ' 73
				' The deduction state is set before the constructor reads 対象_XX_減算指定.
				iスケジュールObj.Set欠員または超過_減算状況(intサービス種類, iスケジュールObj.FK_サービス事業所, iスケジュールObj.サービス開始日時, iスケジュールObj.対象_XX_減算指定, i月単位Obj.対象_73_減算指定)
				
				' Prorate clipping with the type 73 month fields; a range already on the record
				' wins, as for the other prorated types.
				If i月単位Obj.対象_73_給付単位_日割有無 = True Then
					' 日割情報を得る
                       Me.保険証情報.Get日割_範囲日付(d開始日, Str要介護区分, True, intwk日割開始日, intwk日割終了日, str事業所ID, intサービス種類, List月間DB)
                       If isNullInt(iスケジュールObj.対象_XX_日割開始日) = True Then
                           If isNullInt(i月単位Obj.対象_73_給付単位_日割日数) = False AndAlso i月単位Obj.対象_73_給付単位_日割日数 < (intwk日割終了日 - intwk日割開始日 + 1) Then
                               iスケジュールObj.対象_XX_日割開始日 = intwk日割開始日
                               iスケジュールObj.対象_XX_日割終了日 = intwk日割開始日 + i月単位Obj.対象_73_給付単位_日割日数 - 1
                           Else
                               iスケジュールObj.対象_XX_日割開始日 = intwk日割開始日
                               iスケジュールObj.対象_XX_日割終了日 = intwk日割終了日
                           End If
                       End If
                   End If

                   Dim str小規模多機能_異動情報(0 To 31) As String

                   ' The under-service deduction applies when the stored value starts with "2".
                   objスケジュール = New c月間スケジュール73_小規模多機能(intサービス種類, False, str更新キー, c事業所情報, Me.公費リスト, Me.保険証情報.要介護リスト(d日付関係.日付D_Int(iスケジュールObj.サービス開始日時)), d開始日, d終了日, iスケジュールObj.対象_XX_減算指定, iスケジュールObj.対象_7X_小規模多機能_サービス種別, i月単位Obj.対象_73_給付単位_日割有無, iスケジュールObj.対象_XX_日割開始日, iスケジュールObj.対象_XX_日割終了日, str小規模多機能_異動情報, "2" = Mid(iスケジュールObj.対象_7X_小規模多機能_過少サービス減算あり, 1, 1), iスケジュールObj.対象_7X_小規模多機能_認知症加算, iスケジュールObj.対象_7X_小規模多機能_看護職員配置加算, iスケジュールObj.対象_7X_小規模多機能_事業開始時支援加算, c事業所情報.詳細_小規模多機能_事業開始日, iスケジュールObj.対象_7X_小規模多機能_市町村独自加算, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.対象_XX_介護職員処遇改善加算, iスケジュールObj.Is同一建物居住減算, False)
				
			Case en.サービス種類.予防小規模多機能 ' 75
				' Type 75 follows the type 73 order: deduction state, then prorating, then the
				' constructor.
				iスケジュールObj.Set欠員または超過_減算状況(intサービス種類, iスケジュールObj.FK_サービス事業所, iスケジュールObj.サービス開始日時, iスケジュールObj.対象_XX_減算指定, i月単位Obj.対象_75_減算指定)
				
				If i月単位Obj.対象_75_給付単位_日割有無 = True Then
					' 日割情報を得る
                       Me.保険証情報.Get日割_範囲日付(d開始日, Str要介護区分, True, intwk日割開始日, intwk日割終了日, str事業所ID, intサービス種類, List月間DB)
                       If isNullInt(iスケジュールObj.対象_XX_日割開始日) = True Then
                           If isNullInt(i月単位Obj.対象_75_給付単位_日割日数) = False AndAlso i月単位Obj.対象_75_給付単位_日割日数 < (intwk日割終了日 - intwk日割開始日 + 1) Then
                               iスケジュールObj.対象_XX_日割開始日 = intwk日割開始日
                               iスケジュールObj.対象_XX_日割終了日 = intwk日割開始日 + i月単位Obj.対象_75_給付単位_日割日数 - 1
                           Else
                               iスケジュールObj.対象_XX_日割開始日 = intwk日割開始日
                               iスケジュールObj.対象_XX_日割終了日 = intwk日割終了日
                           End If
                       End If
                   End If

                   Dim str介護予防小規模多機能_異動情報(0 To 31) As String
                   ' Type 75 passes no 認知症 or 看護職員配置 add-ons and takes the business start date
                   ' from the office's 介護予防 detail field. The under-service rule is the same
                   ' first-character test as type 73.
                   objスケジュール = New c月間スケジュール75_予防小規模多機能(intサービス種類, False, str更新キー, c事業所情報, Me.公費リスト, Me.保険証情報.要介護リスト(d日付関係.日付D_Int(iスケジュールObj.サービス開始日時)), d開始日, d終了日, iスケジュールObj.対象_XX_減算指定, iスケジュールObj.対象_7X_小規模多機能_サービス種別, i月単位Obj.対象_75_給付単位_日割有無, iスケジュールObj.対象_XX_日割開始日, iスケジュールObj.対象_XX_日割終了日, str介護予防小規模多機能_異動情報, "2" = Mid(iスケジュールObj.対象_7X_小規模多機能_過少サービス減算あり, 1, 1), iスケジュールObj.対象_7X_小規模多機能_事業開始時支援加算, c事業所情報.詳細_介護予防小規模多機能_事業開始日, iスケジュールObj.対象_XX_サービス提供体制強化加算, iスケジュールObj.対象_XX_介護職員処遇改善加算, iスケジュールObj.Is同一建物居住減算, False)
				
			Case en.サービス種類.保険外 ' 99

                   ' The non-insurance item takes its own code, unit, time options, unit price and
                   ' office name from the record, with no care level.
                   objスケジュール = New c月間スケジュール99_保険外(intサービス種類, False, str更新キー, c事業所情報, Me.公費リスト, d開始日, d終了日, iスケジュールObj.対象_99_保険外コード, iスケジュールObj.対象_99_サービス単位, iスケジュールObj.対象_99_時間指定区分, iスケジュールObj.対象_99_時間重複チェック, iスケジュールObj.対象_99_単価, iスケジュールObj.対象_99_保険外事業所名)
				
			Case en.サービス種類.認知症対応型共同生活介護の短期利用共同生活介護 ' 32
				fc._Assert(False, "32.グループホーム 作成中！！！")
				
			Case en.サービス種類.介護予防認知症対応型共同生活介護_短期利用 ' 37
				fc._Assert(False, "37.予防グループホーム 作成中！！！")
				
			Case 33 ' 33.特定施設入所者生活介護の短期利用
				fc._Assert(False, "33.特定施設 作成中！！！")
				
			Case 35 ' 35.介護予防特定施設入所者生活介護の短期利用
				fc._Assert(False, "35.予防特定施設 作成中！！！")
				
			Case en.サービス種類.日常生活支援総合事業の短期利用総合事業 ' 51
				fc._Assert(False, "51.福祉施設 作成中！！！")
				
		End Select
		
		' The item built in the matching case is appended to the plan or actual list chosen
		' above.
		If objスケジュール IsNot Nothing Then
			Call List_サービス情報.Add(objスケジュール)
		End If

		' This return and the early return in type 77 both give True, so callers cannot tell from
		' the result whether an item was added.
		Return True

       End Function
	

End Class
