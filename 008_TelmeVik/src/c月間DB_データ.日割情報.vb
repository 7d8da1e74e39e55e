' Works out pro-rated (日割) day ranges for one monthly schedule entry of service types 61, 65, 66,
' 71, 73, 75, 76, 77 or 13. It stores those ranges on the entry and on the shared monthly
' settings, and fills a day-indexed table naming which entry's 更新キー covers each day. Make日割情報
' reads up to three ranges from io月単位情報, overrides them from mid-month insurance or care-level
' changes and an optional caller range, then picks the range that holds the entry's start day.
' When io月単位情報 had no ranges for the type, the computed ones are written back, so the first call
' for a type fixes the ranges that later calls start from. The rest shares an existing entry's
' charge list, prints loaded rows as assignment text for debugging, and orders entries by service
' start time.
Option Strict On
Imports System.Reflection
Partial Public Class c月間DB_データ
    Implements IComparable, I介護スケジュール_初回加算


    ''' <summary>
    ''' Results come back only through ByRef arguments: o日割_月間テーブル, the range fields on ioスケジュール,
    ''' and the per-type fields on io月単位情報. Day numbers are days of the billing month and are used
    ''' directly as table indices. Each of the three slots is a start/end pair. The call returns
    ''' early, leaving the table all Nothing, in three cases: the type is not handled, no split
    ''' applies, or the entry already has its own range while the type is split.
    ''' </summary>
    Shared Sub Make日割情報(ByVal isメッセージあり As Boolean, ByVal i請求_利用者情報 As c請求_利用者情報 _
             , ByRef ioスケジュール As c月間DB_データ, ByRef i月間DBリスト As List(Of c月間DB_データ) _
             , ByRef o日割_月間テーブル() As String _
             , ByRef io月単位情報 As c請求_月単位情報 _
             , ByVal i呼び元指定の日割り開始日 As Integer _
             , ByVal i呼び元指定の日割り終了日 As Integer)

        ' These hold the range laid into the table for ioスケジュール itself; 0 means it has not been
        ' found in the list yet.
        Dim Org日割開始日 As Integer = 0
        Dim Org日割終了日 As Integer = 0
        ' This runs before any early exit, so callers always get a 32-element array (0 to 31)
        ' indexed by day of month, with index 0 lying outside the month.
        ReDim o日割_月間テーブル(31)

#Region "特別給付している可能性のある場合"
        With ioスケジュール
            Dim サービス種類 As Integer
            サービス種類 = fc.ToInt(.対象_サービス種類, False)
            ' Only these service types, or type 13 with a non-zero sub-kind, can be split; any
            ' other type leaves the table empty.
            If 61 = サービス種類 OrElse 65 = サービス種類 OrElse 66 = サービス種類 OrElse 71 = サービス種類 _
                OrElse 73 = サービス種類 OrElse 75 = サービス種類 OrElse 76 = サービス種類 OrElse 77 = サービス種類 _
                OrElse (13 = サービス種類 AndAlso 0 <> fc.ToInt(ioスケジュール.対象_13_サービス種別, False)) Then
            Else
                Exit Sub
            End If


#Region "介護度 変更がある人 月単位　強制の処理"

            Dim Is介護度_月途中_変更 As Boolean = False
            Dim 介護度_月途中_から5への変更_介護度は1から4へ As Integer = 0
            Dim 介護度_月途中_から5への変更_介護度は5へ As Integer = 0

            ' For type 13 only, this finds the first day at level 要介護５ and the first day at any
            ' other 要介護 level; list entries not starting with 要介護 are ignored.
            If サービス種類 = 13 Then
                For i As Integer = 1 To 31
                    If "要介護" = Mid(i請求_利用者情報.保険証情報.要介護リスト(i), 1, 3) Then
                        ' Mid from position 4 takes everything after the three-character prefix,
                        ' so only a remainder of exactly the full-width ５ counts as level 5.
                        If "５" = Mid(i請求_利用者情報.保険証情報.要介護リスト(i), 4) Then

                            ' Only the first day of each kind is kept; 0 means that kind was not
                            ' seen this month.
                            If 0 = 介護度_月途中_から5への変更_介護度は5へ Then
                                介護度_月途中_から5への変更_介護度は5へ = i
                            End If
                        Else

                            If 0 = 介護度_月途中_から5への変更_介護度は1から4へ Then
                                介護度_月途中_から5への変更_介護度は1から4へ = i
                            End If
                        End If
                    End If
                Next
                ' Finding both days means the level moved between 5 and another 要介護 level within
                ' the month, e.g. ３ first on day 1 and ５ first on day 10.
                If 0 < 介護度_月途中_から5への変更_介護度は1から4へ AndAlso 0 < 介護度_月途中_から5への変更_介護度は5へ Then
                    Is介護度_月途中_変更 = True
                End If
            End If
#End Region


            Dim Is日割り対象 As Boolean = False

            ' Integer.MinValue marks an unset slot; later steps test for it to tell a computed end
            ' from a missing one.
            Dim 対象日_開始日() As Integer = {Integer.MinValue, Integer.MinValue, Integer.MinValue}
            Dim 対象日_終了日() As Integer = {Integer.MinValue, Integer.MinValue, Integer.MinValue}

            ' This is True when the monthly settings hold no slot start for this type, meaning the
            ' month is one unit unless a change below forces a split.
            Dim 月単位指定あり As Boolean = False
            If 61 = サービス種類 Then
                If 0 <> mAdo.Null2Int(io月単位情報.対象_61_給付単位_日割1_開始日) _
                    OrElse 0 <> mAdo.Null2Int(io月単位情報.対象_61_給付単位_日割2_開始日) _
                    OrElse 0 <> mAdo.Null2Int(io月単位情報.対象_61_給付単位_日割3_開始日) Then
                    月単位指定あり = False
                Else
                    月単位指定あり = True
                End If
            ElseIf 65 = サービス種類 Then
                If 0 <> mAdo.Null2Int(io月単位情報.対象_65_給付単位_日割1_開始日) _
                    OrElse 0 <> mAdo.Null2Int(io月単位情報.対象_65_給付単位_日割2_開始日) _
                    OrElse 0 <> mAdo.Null2Int(io月単位情報.対象_65_給付単位_日割3_開始日) Then
                    月単位指定あり = False
                Else
                    月単位指定あり = True
                End If
            ElseIf 66 = サービス種類 Then
                If 0 <> mAdo.Null2Int(io月単位情報.対象_66_給付単位_日割1_開始日) _
                    OrElse 0 <> mAdo.Null2Int(io月単位情報.対象_66_給付単位_日割2_開始日) _
                    OrElse 0 <> mAdo.Null2Int(io月単位情報.対象_66_給付単位_日割3_開始日) Then
                    月単位指定あり = False
                Else
                    月単位指定あり = True
                End If
            ElseIf 71 = サービス種類 Then

                ' Service code 1112 turns on splitting for type 71 before the empty-slot check
                ' below runs.
                If "1112" = ioスケジュール.対象_サービスコード Then

                    io月単位情報.対象_71_給付単位_日割有無 = True  'これは月単位での指定の場合エラーとする

                End If
                If 0 <> mAdo.Null2Int(io月単位情報.対象_71_給付単位_日割1_開始日) _
                    OrElse 0 <> mAdo.Null2Int(io月単位情報.対象_71_給付単位_日割2_開始日) _
                    OrElse 0 <> mAdo.Null2Int(io月単位情報.対象_71_給付単位_日割3_開始日) Then
                    月単位指定あり = False
                Else
                    月単位指定あり = True
                End If
            ElseIf 73 = サービス種類 Then
                If 0 <> mAdo.Null2Int(io月単位情報.対象_73_給付単位_日割1_開始日) _
                    OrElse 0 <> mAdo.Null2Int(io月単位情報.対象_73_給付単位_日割2_開始日) _
                    OrElse 0 <> mAdo.Null2Int(io月単位情報.対象_73_給付単位_日割3_開始日) Then
                    月単位指定あり = False
                Else
                    月単位指定あり = True
                End If
            ElseIf 75 = サービス種類 Then
                If 0 <> mAdo.Null2Int(io月単位情報.対象_75_給付単位_日割1_開始日) _
                    OrElse 0 <> mAdo.Null2Int(io月単位情報.対象_75_給付単位_日割2_開始日) _
                    OrElse 0 <> mAdo.Null2Int(io月単位情報.対象_75_給付単位_日割3_開始日) Then
                    月単位指定あり = False
                Else
                    月単位指定あり = True
                End If
            ElseIf 76 = サービス種類 Then
                If 0 <> mAdo.Null2Int(io月単位情報.対象_76_給付単位_日割1_開始日) _
                    OrElse 0 <> mAdo.Null2Int(io月単位情報.対象_76_給付単位_日割2_開始日) _
                    OrElse 0 <> mAdo.Null2Int(io月単位情報.対象_76_給付単位_日割3_開始日) Then
                    月単位指定あり = False
                Else
                    月単位指定あり = True
                End If
            ElseIf 77 = サービス種類 Then
                If 0 <> mAdo.Null2Int(io月単位情報.対象_77_給付単位_日割1_開始日) _
                    OrElse 0 <> mAdo.Null2Int(io月単位情報.対象_77_給付単位_日割2_開始日) _
                    OrElse 0 <> mAdo.Null2Int(io月単位情報.対象_77_給付単位_日割3_開始日) Then
                    月単位指定あり = False
                Else
                    月単位指定あり = True
                End If
            ElseIf 13 = サービス種類 Then
                If 0 <> mAdo.Null2Int(io月単位情報.対象_13_給付単位_日割1_開始日) _
                    OrElse 0 <> mAdo.Null2Int(io月単位情報.対象_13_給付単位_日割2_開始日) _
                    OrElse 0 <> mAdo.Null2Int(io月単位情報.対象_13_給付単位_日割3_開始日) Then
                    月単位指定あり = False
                Else
                    月単位指定あり = True
                End If
            End If
            ' AndAlso binds tighter than OrElse, so the service-type test applies only to the
            ' 居宅_居宅 case, and the other three insurance changes keep processing for any type. The
            ' empty branches continue on. The last branch returns when nothing forces a split and
            ' the type's split flag is off.
            If 月単位指定あり Then
                If (73 = サービス種類 OrElse 76 = サービス種類 OrElse 77 = サービス種類) AndAlso i請求_利用者情報.保険証情報.Is月途中_居宅_居宅 _
                    OrElse i請求_利用者情報.保険証情報.Is月途中_居宅_予防 _
                    OrElse i請求_利用者情報.保険証情報.Is月途中_予防_居宅 OrElse i請求_利用者情報.保険証情報.Is月途中_予防_予防 Then

                ElseIf 13 = サービス種類 AndAlso (i請求_利用者情報.保険証情報.Is月途中_居宅_予防 OrElse i請求_利用者情報.保険証情報.Is月途中_予防_居宅 _
                    OrElse Is介護度_月途中_変更) Then

                ElseIf 61 = サービス種類 AndAlso Not io月単位情報.対象_61_給付単位_日割有無 _
                    OrElse 65 = サービス種類 AndAlso Not io月単位情報.対象_65_給付単位_日割有無 _
                    OrElse 66 = サービス種類 AndAlso Not io月単位情報.対象_66_給付単位_日割有無 _
                    OrElse 71 = サービス種類 AndAlso Not io月単位情報.対象_71_給付単位_日割有無 _
                    OrElse 73 = サービス種類 AndAlso Not io月単位情報.対象_73_給付単位_日割有無 _
                    OrElse 75 = サービス種類 AndAlso Not io月単位情報.対象_75_給付単位_日割有無 _
                    OrElse 76 = サービス種類 AndAlso Not io月単位情報.対象_76_給付単位_日割有無 _
                    OrElse 77 = サービス種類 AndAlso Not io月単位情報.対象_77_給付単位_日割有無 _
                    OrElse 13 = サービス種類 AndAlso Not io月単位情報.対象_13_給付単位_日割有無 Then
                    ' Nothing to split: the month stays a single unit and the table stays empty.
                    Return
                End If
            End If
#End Region

            ' When the type's split flag is on, the three slots are seeded from the stored monthly
            ' ranges; at most one of these blocks runs because サービス種類 has a single value.
            If 61 = サービス種類 AndAlso io月単位情報.対象_61_給付単位_日割有無 Then
                Is日割り対象 = True
                対象日_開始日(0) = io月単位情報.対象_61_給付単位_日割1_開始日
                対象日_終了日(0) = io月単位情報.対象_61_給付単位_日割1_終了日
                対象日_開始日(1) = io月単位情報.対象_61_給付単位_日割2_開始日
                対象日_終了日(1) = io月単位情報.対象_61_給付単位_日割2_終了日
                対象日_開始日(2) = io月単位情報.対象_61_給付単位_日割3_開始日
                対象日_終了日(2) = io月単位情報.対象_61_給付単位_日割3_終了日


            End If
            If 65 = サービス種類 AndAlso io月単位情報.対象_65_給付単位_日割有無 Then
                Is日割り対象 = True
                対象日_開始日(0) = io月単位情報.対象_65_給付単位_日割1_開始日
                対象日_終了日(0) = io月単位情報.対象_65_給付単位_日割1_終了日
                対象日_開始日(1) = io月単位情報.対象_65_給付単位_日割2_開始日
                対象日_終了日(1) = io月単位情報.対象_65_給付単位_日割2_終了日
                対象日_開始日(2) = io月単位情報.対象_65_給付単位_日割3_開始日
                対象日_終了日(2) = io月単位情報.対象_65_給付単位_日割3_終了日
            End If
            If 66 = サービス種類 AndAlso io月単位情報.対象_66_給付単位_日割有無 Then
                Is日割り対象 = True
                対象日_開始日(0) = io月単位情報.対象_66_給付単位_日割1_開始日
                対象日_終了日(0) = io月単位情報.対象_66_給付単位_日割1_終了日
                対象日_開始日(1) = io月単位情報.対象_66_給付単位_日割2_開始日
                対象日_終了日(1) = io月単位情報.対象_66_給付単位_日割2_終了日
                対象日_開始日(2) = io月単位情報.対象_66_給付単位_日割3_開始日
                対象日_終了日(2) = io月単位情報.対象_66_給付単位_日割3_終了日
            End If
            If 71 = サービス種類 AndAlso io月単位情報.対象_71_給付単位_日割有無 Then
                Is日割り対象 = True
                対象日_開始日(0) = io月単位情報.対象_71_給付単位_日割1_開始日
                対象日_終了日(0) = io月単位情報.対象_71_給付単位_日割1_終了日
                対象日_開始日(1) = io月単位情報.対象_71_給付単位_日割2_開始日
                対象日_終了日(1) = io月単位情報.対象_71_給付単位_日割2_終了日
                対象日_開始日(2) = io月単位情報.対象_71_給付単位_日割3_開始日
                対象日_終了日(2) = io月単位情報.対象_71_給付単位_日割3_終了日
            End If
            If 73 = サービス種類 AndAlso io月単位情報.対象_73_給付単位_日割有無 Then
                Is日割り対象 = True
                対象日_開始日(0) = io月単位情報.対象_73_給付単位_日割1_開始日
                対象日_終了日(0) = io月単位情報.対象_73_給付単位_日割1_終了日
                対象日_開始日(1) = io月単位情報.対象_73_給付単位_日割2_開始日
                対象日_終了日(1) = io月単位情報.対象_73_給付単位_日割2_終了日
                対象日_開始日(2) = io月単位情報.対象_73_給付単位_日割3_開始日
                対象日_終了日(2) = io月単位情報.対象_73_給付単位_日割3_終了日
            End If
            If 75 = サービス種類 AndAlso io月単位情報.対象_75_給付単位_日割有無 Then
                Is日割り対象 = True
                対象日_開始日(0) = io月単位情報.対象_75_給付単位_日割1_開始日
                対象日_終了日(0) = io月単位情報.対象_75_給付単位_日割1_終了日
                対象日_開始日(1) = io月単位情報.対象_75_給付単位_日割2_開始日
                対象日_終了日(1) = io月単位情報.対象_75_給付単位_日割2_終了日
                対象日_開始日(2) = io月単位情報.対象_75_給付単位_日割3_開始日
                対象日_終了日(2) = io月単位情報.対象_75_給付単位_日割3_終了日
            End If
            If 76 = サービス種類 AndAlso io月単位情報.対象_76_給付単位_日割有無 Then
                Is日割り対象 = True
                対象日_開始日(0) = io月単位情報.対象_76_給付単位_日割1_開始日
                対象日_終了日(0) = io月単位情報.対象_76_給付単位_日割1_終了日
                対象日_開始日(1) = io月単位情報.対象_76_給付単位_日割2_開始日
                対象日_終了日(1) = io月単位情報.対象_76_給付単位_日割2_終了日
                対象日_開始日(2) = io月単位情報.対象_76_給付単位_日割3_開始日
                対象日_終了日(2) = io月単位情報.対象_76_給付単位_日割3_終了日
            End If
            If 77 = サービス種類 AndAlso io月単位情報.対象_77_給付単位_日割有無 Then
                Is日割り対象 = True
                対象日_開始日(0) = io月単位情報.対象_77_給付単位_日割1_開始日
                対象日_終了日(0) = io月単位情報.対象_77_給付単位_日割1_終了日
                対象日_開始日(1) = io月単位情報.対象_77_給付単位_日割2_開始日
                対象日_終了日(1) = io月単位情報.対象_77_給付単位_日割2_終了日
                対象日_開始日(2) = io月単位情報.対象_77_給付単位_日割3_開始日
                対象日_終了日(2) = io月単位情報.対象_77_給付単位_日割3_終了日
            End If
            If 13 = サービス種類 AndAlso io月単位情報.対象_13_給付単位_日割有無 Then
                Is日割り対象 = True
                対象日_開始日(0) = io月単位情報.対象_13_給付単位_日割1_開始日
                対象日_終了日(0) = io月単位情報.対象_13_給付単位_日割1_終了日
                対象日_開始日(1) = io月単位情報.対象_13_給付単位_日割2_開始日
                対象日_終了日(1) = io月単位情報.対象_13_給付単位_日割2_終了日
                対象日_開始日(2) = io月単位情報.対象_13_給付単位_日割3_開始日
                対象日_終了日(2) = io月単位情報.対象_13_給付単位_日割3_終了日
            End If

            ' An entry that already carries its own range start keeps it, so nothing is recomputed
            ' and the table is not filled.
            If Is日割り対象 Then
                If 0 < mAdo.Null2Int(ioスケジュール.対象_XX_日割開始日) Then
                    Return
                End If
            End If

            ' Only the insurance-change branches set this; it later triggers the day-by-day rescan
            ' of 要介護リスト that redraws slot boundaries.
            Dim Is介護度変更_日割り対象はじめの日 As Boolean = False
            ' These values replace any slots seeded above. For example, a change day of 15 gives
            ' slot 0 from the month's first day to 14 and slot 1 from 15 to the month's last day.
            If (73 = サービス種類 OrElse 76 = サービス種類 OrElse 77 = サービス種類) _
                AndAlso i請求_利用者情報.保険証情報.Is月途中_居宅_居宅 Then
                '要介護度_変更日 を日割り対象開始日にする
                '要介護度_変更日 -1 が終了日
                '月末が日割り終了日
                Is日割り対象 = True
                Is介護度変更_日割り対象はじめの日 = True
                対象日_開始日(0) = fc.d日付関係.日付D_Int(i請求_利用者情報.請求年月_月初)
                対象日_終了日(0) = i請求_利用者情報.保険証情報.月途中_変更日 - 1
                対象日_開始日(1) = 対象日_終了日(0) + 1
                対象日_終了日(1) = fc.d日付関係.日付D_Int(i請求_利用者情報.請求年月_月末)
            ElseIf i請求_利用者情報.保険証情報.Is月途中_居宅_予防 _
                    OrElse i請求_利用者情報.保険証情報.Is月途中_予防_居宅 OrElse i請求_利用者情報.保険証情報.Is月途中_予防_予防 Then
                Is日割り対象 = True
                Is介護度変更_日割り対象はじめの日 = True
                ' A second, earlier change day gives three slots instead of two. For example,
                ' changes on days 10 and 20 give the first day to 9, then 10 to 19, then 20 to the
                ' last day.
                If 1 < i請求_利用者情報.保険証情報.月途中_変更日_2回以上のときの月初に近い日 Then

                    対象日_開始日(0) = fc.d日付関係.日付D_Int(i請求_利用者情報.請求年月_月初)
                    対象日_終了日(0) = i請求_利用者情報.保険証情報.月途中_変更日_2回以上のときの月初に近い日 - 1
                    対象日_開始日(1) = 対象日_終了日(0) + 1
                    対象日_終了日(1) = i請求_利用者情報.保険証情報.月途中_変更日 - 1
                    対象日_開始日(2) = 対象日_終了日(1) + 1
                    対象日_終了日(2) = fc.d日付関係.日付D_Int(i請求_利用者情報.請求年月_月末)

                Else
                    対象日_開始日(0) = fc.d日付関係.日付D_Int(i請求_利用者情報.請求年月_月初)
                    対象日_終了日(0) = i請求_利用者情報.保険証情報.月途中_変更日 - 1
                    対象日_開始日(1) = 対象日_終了日(0) + 1
                    対象日_終了日(1) = fc.d日付関係.日付D_Int(i請求_利用者情報.請求年月_月末)
                End If

            ElseIf Is介護度_月途中_変更 Then
                ' This is a type 13 level change with no insurance change, and slot 0 starts on
                ' the earlier of the two first days rather than on the month start. For example,
                ' 要介護３ from day 1 and ５ from day 10 give 1–9 and 10 to month end; the reverse
                ' order swaps which level opens slot 0.
                Is日割り対象 = True
                If 介護度_月途中_から5への変更_介護度は1から4へ < 介護度_月途中_から5への変更_介護度は5へ Then
                    対象日_開始日(0) = 介護度_月途中_から5への変更_介護度は1から4へ
                    対象日_終了日(0) = 介護度_月途中_から5への変更_介護度は5へ - 1
                    対象日_開始日(1) = 介護度_月途中_から5への変更_介護度は5へ
                    対象日_終了日(1) = fc.d日付関係.日付D_Int(i請求_利用者情報.請求年月_月末)
                Else
                    対象日_開始日(0) = 介護度_月途中_から5への変更_介護度は5へ
                    対象日_終了日(0) = 介護度_月途中_から5への変更_介護度は1から4へ - 1
                    対象日_開始日(1) = 介護度_月途中_から5への変更_介護度は1から4へ
                    対象日_終了日(1) = fc.d日付関係.日付D_Int(i請求_利用者情報.請求年月_月末)
                End If

            End If



            ' A caller range replaces slot 0 when its start is 0. Otherwise it replaces slot 0 or
            ' slot 1 wherever the period helper reports full containment with that slot; slot 2 is
            ' never touched here.
            If 0 < i呼び元指定の日割り開始日 Then

                ' Only a stored 0 reaches this branch; a slot left unset holds Integer.MinValue,
                ' not 0.
                If 0 = 対象日_開始日(0) Then
                    対象日_開始日(0) = i呼び元指定の日割り開始日
                    対象日_終了日(0) = i呼び元指定の日割り終了日

                Else
                    ' Day numbers are turned into dates of the billing month so the period helper
                    ' can compare them.
                    Dim 比較_開始 As Date = fc.d日付関係.西暦YMD_Date日指定(i請求_利用者情報.請求年月_月初, 対象日_開始日(0))
                    Dim 比較_終了 As Date = fc.d日付関係.西暦YMD_Date日指定(i請求_利用者情報.請求年月_月初, 対象日_終了日(0))
                    Dim 側_開始 As Date = fc.d日付関係.西暦YMD_Date日指定(i請求_利用者情報.請求年月_月初, i呼び元指定の日割り開始日)
                    Dim 側_終了 As Date = fc.d日付関係.西暦YMD_Date日指定(i請求_利用者情報.請求年月_月初, i呼び元指定の日割り終了日)

                    If fc.d日付関係.Is期間の中に完全に含まれる(比較_開始, 比較_終了, 側_開始, 側_終了) Then
                        対象日_開始日(0) = i呼び元指定の日割り開始日
                        対象日_終了日(0) = i呼び元指定の日割り終了日
                    End If

                    比較_開始 = fc.d日付関係.西暦YMD_Date日指定(i請求_利用者情報.請求年月_月初, 対象日_開始日(1))
                    比較_終了 = fc.d日付関係.西暦YMD_Date日指定(i請求_利用者情報.請求年月_月初, 対象日_終了日(1))
                    If fc.d日付関係.Is期間の中に完全に含まれる(比較_開始, 比較_終了, 側_開始, 側_終了) Then
                        対象日_開始日(1) = i呼び元指定の日割り開始日
                        対象日_終了日(1) = i呼び元指定の日割り終了日
                    End If

                End If
            End If

            ' The slots are written back only when the monthly settings had none for this type, so
            ' later calls for the same type start from these stored ranges.
            If 月単位指定あり Then
                If 61 = サービス種類 Then
                    io月単位情報.対象_61_給付単位_日割1_開始日 = 対象日_開始日(0)
                    io月単位情報.対象_61_給付単位_日割1_終了日 = 対象日_終了日(0)
                    io月単位情報.対象_61_給付単位_日割2_開始日 = 対象日_開始日(1)
                    io月単位情報.対象_61_給付単位_日割2_終了日 = 対象日_終了日(1)
                    io月単位情報.対象_61_給付単位_日割3_開始日 = 対象日_開始日(2)
                    io月単位情報.対象_61_給付単位_日割3_終了日 = 対象日_終了日(2)
                ElseIf 65 = サービス種類 Then
                    io月単位情報.対象_65_給付単位_日割1_開始日 = 対象日_開始日(0)
                    io月単位情報.対象_65_給付単位_日割1_終了日 = 対象日_終了日(0)
                    io月単位情報.対象_65_給付単位_日割2_開始日 = 対象日_開始日(1)
                    io月単位情報.対象_65_給付単位_日割2_終了日 = 対象日_終了日(1)
                    io月単位情報.対象_65_給付単位_日割3_開始日 = 対象日_開始日(2)
                    io月単位情報.対象_65_給付単位_日割3_終了日 = 対象日_終了日(2)
                ElseIf 66 = サービス種類 Then
                    io月単位情報.対象_66_給付単位_日割1_開始日 = 対象日_開始日(0)
                    io月単位情報.対象_66_給付単位_日割1_終了日 = 対象日_終了日(0)
                    io月単位情報.対象_66_給付単位_日割2_開始日 = 対象日_開始日(1)
                    io月単位情報.対象_66_給付単位_日割2_終了日 = 対象日_終了日(1)
                    io月単位情報.対象_66_給付単位_日割3_開始日 = 対象日_開始日(2)
                    io月単位情報.対象_66_給付単位_日割3_終了日 = 対象日_終了日(2)
                ElseIf 71 = サービス種類 Then
                    io月単位情報.対象_71_給付単位_日割1_開始日 = 対象日_開始日(0)
                    io月単位情報.対象_71_給付単位_日割1_終了日 = 対象日_終了日(0)
                    io月単位情報.対象_71_給付単位_日割2_開始日 = 対象日_開始日(1)
                    io月単位情報.対象_71_給付単位_日割2_終了日 = 対象日_終了日(1)
                    io月単位情報.対象_71_給付単位_日割3_開始日 = 対象日_開始日(2)
                    io月単位情報.対象_71_給付単位_日割3_終了日 = 対象日_終了日(2)
                ElseIf 73 = サービス種類 Then
                    io月単位情報.対象_73_給付単位_日割1_開始日 = 対象日_開始日(0)
                    io月単位情報.対象_73_給付単位_日割1_終了日 = 対象日_終了日(0)
                    io月単位情報.対象_73_給付単位_日割2_開始日 = 対象日_開始日(1)
                    io月単位情報.対象_73_給付単位_日割2_終了日 = 対象日_終了日(1)
                    io月単位情報.対象_73_給付単位_日割3_開始日 = 対象日_開始日(2)
                    io月単位情報.対象_73_給付単位_日割3_終了日 = 対象日_終了日(2)
                ElseIf 75 = サービス種類 Then
                    io月単位情報.対象_75_給付単位_日割1_開始日 = 対象日_開始日(0)
                    io月単位情報.対象_75_給付単位_日割1_終了日 = 対象日_終了日(0)
                    io月単位情報.対象_75_給付単位_日割2_開始日 = 対象日_開始日(1)
                    io月単位情報.対象_75_給付単位_日割2_終了日 = 対象日_終了日(1)
                    io月単位情報.対象_75_給付単位_日割3_開始日 = 対象日_開始日(2)
                    io月単位情報.対象_75_給付単位_日割3_終了日 = 対象日_終了日(2)
                ElseIf 76 = サービス種類 Then
                    io月単位情報.対象_76_給付単位_日割1_開始日 = 対象日_開始日(0)
                    io月単位情報.対象_76_給付単位_日割1_終了日 = 対象日_終了日(0)
                    io月単位情報.対象_76_給付単位_日割2_開始日 = 対象日_開始日(1)
                    io月単位情報.対象_76_給付単位_日割2_終了日 = 対象日_終了日(1)
                    io月単位情報.対象_76_給付単位_日割3_開始日 = 対象日_開始日(2)
                    io月単位情報.対象_76_給付単位_日割3_終了日 = 対象日_終了日(2)
                ElseIf 77 = サービス種類 Then
                    io月単位情報.対象_77_給付単位_日割1_開始日 = 対象日_開始日(0)
                    io月単位情報.対象_77_給付単位_日割1_終了日 = 対象日_終了日(0)
                    io月単位情報.対象_77_給付単位_日割2_開始日 = 対象日_開始日(1)
                    io月単位情報.対象_77_給付単位_日割2_終了日 = 対象日_終了日(1)
                    io月単位情報.対象_77_給付単位_日割3_開始日 = 対象日_開始日(2)
                    io月単位情報.対象_77_給付単位_日割3_終了日 = 対象日_終了日(2)
                ElseIf 13 = サービス種類 Then
                    io月単位情報.対象_13_給付単位_日割1_開始日 = 対象日_開始日(0)
                    io月単位情報.対象_13_給付単位_日割1_終了日 = 対象日_終了日(0)
                    io月単位情報.対象_13_給付単位_日割2_開始日 = 対象日_開始日(1)
                    io月単位情報.対象_13_給付単位_日割2_終了日 = 対象日_終了日(1)
                    io月単位情報.対象_13_給付単位_日割3_開始日 = 対象日_開始日(2)
                    io月単位情報.対象_13_給付単位_日割3_終了日 = 対象日_終了日(2)
                End If
            End If

            ' This runs after the write-back, so the rescanned boundaries reach ioスケジュール but not
            ' io月単位情報.
            If Is介護度変更_日割り対象はじめの日 Then

                ' If slot 0 is still unset, it starts on the month's first day so the comparison
                ' below has a reference day.
                If mAdo.isNullInt(対象日_開始日(0)) Then
                    対象日_開始日(0) = fc.d日付関係.日付D_Int(i請求_利用者情報.請求年月_月初) 'この場合 ひとつしかない これは休み3とかも勘案されているようだ
                End If
                ' Count is the index of the slot being filled, and it never goes past 2.
                Dim Count As Integer = 0
                For i As Integer = fc.d日付関係.日付D_Int(i請求_利用者情報.請求年月_月初) To fc.d日付関係.日付D_Int(i請求_利用者情報.請求年月_月末)
                    ' Each slot runs while 要介護リスト matches the value on that slot's start day. A
                    ' difference closes the slot on the day before and opens the next one. Only
                    ' the care level is compared, so an insurance change that keeps the same level
                    ' gives no split. Slot 2 is the last slot, so any later distinct run in the
                    ' month stays in it.
                    If Count < 2 AndAlso i請求_利用者情報.保険証情報.要介護リスト(i) <> i請求_利用者情報.保険証情報.要介護リスト(対象日_開始日(Count)) Then
                        対象日_終了日(Count) = i - 1
                        Count += 1
                        対象日_開始日(Count) = i
                    End If
                Next
                ' This closes the last opened slot at month end only if its end is still unset; an
                ' end set by an earlier branch is kept.
                If Integer.MinValue = 対象日_終了日(Count) Then
                    対象日_終了日(Count) = fc.d日付関係.日付D_Int(i請求_利用者情報.請求年月_月末)
                End If
            End If


            ' Marking the type as split lets later calls and the any-type test below see it. Type
            ' 61 is the exception: its flag is turned off instead when 対象_61_有無_強制月単位 is set.
            If Is日割り対象 Then
                If 61 = サービス種類 Then
                    If io月単位情報.対象_61_有無_強制月単位 Then
                        io月単位情報.対象_61_給付単位_日割有無 = False
                    Else
                        io月単位情報.対象_61_給付単位_日割有無 = True
                    End If
                End If
                If 65 = サービス種類 Then
                    io月単位情報.対象_65_給付単位_日割有無 = True
                End If
                If 66 = サービス種類 Then
                    io月単位情報.対象_66_給付単位_日割有無 = True
                End If
                If 71 = サービス種類 Then
                    io月単位情報.対象_71_給付単位_日割有無 = True
                End If
                If 73 = サービス種類 Then
                    io月単位情報.対象_73_給付単位_日割有無 = True
                End If
                If 75 = サービス種類 Then
                    io月単位情報.対象_75_給付単位_日割有無 = True
                End If
                If 76 = サービス種類 Then
                    io月単位情報.対象_76_給付単位_日割有無 = True
                End If
                If 77 = サービス種類 Then
                    io月単位情報.対象_77_給付単位_日割有無 = True
                End If
                If 13 = サービス種類 Then
                    io月単位情報.対象_13_給付単位_日割有無 = True
                End If
            End If


            ' This tests the flags of all nine types, not just this one, so a split recorded for
            ' another type still leads to the table being filled.
            If io月単位情報.対象_61_給付単位_日割有無 OrElse io月単位情報.対象_65_給付単位_日割有無 _
                    OrElse io月単位情報.対象_66_給付単位_日割有無 OrElse io月単位情報.対象_71_給付単位_日割有無 _
                    OrElse io月単位情報.対象_73_給付単位_日割有無 OrElse io月単位情報.対象_75_給付単位_日割有無 _
                    OrElse io月単位情報.対象_76_給付単位_日割有無 OrElse io月単位情報.対象_77_給付単位_日割有無 _
                    OrElse io月単位情報.対象_13_給付単位_日割有無 Then

                ' The entry gets its own range only when this call produced slots.
                If Is日割り対象 Then
                    If 月単位指定あり Then
                        ' A warning that a month-unit setting became day ranges is shown only when
                        ' the caller asked for messages.
                        If isメッセージあり = True Then
                            MsgBox("月単位ではなく、日割単位での指定となります。")
                        End If
                    End If

                    ' This is the day of the entry's start time, used below to find the slot that
                    ' holds it.
                    Dim ピンポイントの日付 As Integer = fc.d日付関係.日付D_Int(.サービス開始日時)

                    ' An entry with no start date takes the caller range unchanged.
                    If mAdo.isNull_YMD_WeekYMD(.サービス開始日時) AndAlso 0 < i呼び元指定の日割り開始日 Then
                        .対象_XX_日割開始日 = i呼び元指定の日割り開始日
                        .対象_XX_日割終了日 = i呼び元指定の日割り終了日

                    ElseIf mAdo.isNullDate(.サービス開始日時) _
                        AndAlso (i請求_利用者情報.保険証情報.Is月途中_予防_居宅 OrElse i請求_利用者情報.保険証情報.Is月途中_居宅_予防) _
                        AndAlso (76 = サービス種類 OrElse 77 = サービス種類 OrElse 71 = サービス種類) Then
                        ' Undated entries of types 71, 76 and 77 get slot 0 on a 居宅_予防 change and
                        ' slot 1 on a 予防_居宅 change.
                        If i請求_利用者情報.保険証情報.Is月途中_居宅_予防 Then
                            .対象_XX_日割開始日 = 対象日_開始日(0)
                            .対象_XX_日割終了日 = 対象日_終了日(0)
                        ElseIf i請求_利用者情報.保険証情報.Is月途中_予防_居宅 Then
                            .対象_XX_日割開始日 = 対象日_開始日(1)
                            .対象_XX_日割終了日 = 対象日_終了日(1)
                        End If
                    Else
                        ' The first slot whose range holds the start day wins. A slot with an
                        ' unset end can never match, and if no slot matches, the entry keeps its
                        ' existing range.
                        If 対象日_開始日(0) <= ピンポイントの日付 AndAlso ピンポイントの日付 <= 対象日_終了日(0) Then
                            .対象_XX_日割開始日 = 対象日_開始日(0)
                            .対象_XX_日割終了日 = 対象日_終了日(0)
                        ElseIf 対象日_開始日(1) <= ピンポイントの日付 AndAlso ピンポイントの日付 <= 対象日_終了日(1) Then
                            .対象_XX_日割開始日 = 対象日_開始日(1)
                            .対象_XX_日割終了日 = 対象日_終了日(1)
                        ElseIf 対象日_開始日(2) <= ピンポイントの日付 AndAlso ピンポイントの日付 <= 対象日_終了日(2) Then
                            .対象_XX_日割開始日 = 対象日_開始日(2)
                            .対象_XX_日割終了日 = 対象日_終了日(2)
                        End If
                    End If

                End If

                Dim 要介護度_月途中変更_該当者の変更前の_在宅なら0サービスなら1_サービス種類 As Integer = 0
                ' This is the range being laid into the table for the current list entry.
                Dim 要介護度_月途中変更_該当者の変更前の_在宅なら0サービスなら1_サービス種類_ch日割開始日 As Integer = 0
                Dim 要介護度_月途中変更_該当者の変更前の_在宅なら0サービスなら1_サービス種類_ch日割終了日 As Integer = 0
                ' Each same-type entry in the list fills its days with its 更新キー, and a later entry
                ' overwrites an earlier one on shared days.
                For Each ch月間 As c月間DB_データ In i月間DBリスト
                    With ch月間
                        If サービス種類 = fc.ToInt(.対象_サービス種類, False) Then


                            ' For the entry being processed, the freshly set range on ioスケジュール is
                            ' used instead of the list item's, and it is remembered for the final
                            ' pass.
                            If .更新キー = ioスケジュール.更新キー Then
                                要介護度_月途中変更_該当者の変更前の_在宅なら0サービスなら1_サービス種類_ch日割開始日 = mAdo.Null2Int(ioスケジュール.対象_XX_日割開始日)
                                要介護度_月途中変更_該当者の変更前の_在宅なら0サービスなら1_サービス種類_ch日割終了日 = mAdo.Null2Int(ioスケジュール.対象_XX_日割終了日)
                                Org日割開始日 = 要介護度_月途中変更_該当者の変更前の_在宅なら0サービスなら1_サービス種類_ch日割開始日
                                Org日割終了日 = 要介護度_月途中変更_該当者の変更前の_在宅なら0サービスなら1_サービス種類_ch日割終了日

                            Else
                                要介護度_月途中変更_該当者の変更前の_在宅なら0サービスなら1_サービス種類_ch日割開始日 = mAdo.Null2Int(.対象_XX_日割開始日)
                                要介護度_月途中変更_該当者の変更前の_在宅なら0サービスなら1_サービス種類_ch日割終了日 = mAdo.Null2Int(.対象_XX_日割終了日)
                            End If

                            要介護度_月途中変更_該当者の変更前の_在宅なら0サービスなら1_サービス種類_ch日割終了日 = Math.Min(fc.d日付関係.日付D_Int(fc.d日付関係.月末(ch月間.サービス開始日時)), 要介護度_月途中変更_該当者の変更前の_在宅なら0サービスなら1_サービス種類_ch日割終了日)

                            ' The end was clamped above to the last day of the entry's start
                            ' month, which keeps the index within the 31-day table.
                            For i As Integer = 要介護度_月途中変更_該当者の変更前の_在宅なら0サービスなら1_サービス種類_ch日割開始日 To 要介護度_月途中変更_該当者の変更前の_在宅なら0サービスなら1_サービス種類_ch日割終了日
                                o日割_月間テーブル(i) = .更新キー
                            Next

                        End If
                    End With
                Next

                ' If ioスケジュール was not found in the list by 更新キー, its own range is taken so it is
                ' still laid into the table.
                If 0 = mAdo.Null2Int(Org日割開始日) Then
                    Org日割開始日 = mAdo.Null2Int(ioスケジュール.対象_XX_日割開始日)
                    Org日割終了日 = mAdo.Null2Int(ioスケジュール.対象_XX_日割終了日)
                End If

                ' The same month-end clamp is applied here. Because this pass runs last, the
                ' processed entry owns its days even where other list entries overlap them.
                Org日割終了日 = Math.Min(fc.d日付関係.日付D_Int(fc.d日付関係.月末(ioスケジュール.サービス開始日時)), Org日割終了日)

                For i As Integer = Org日割開始日 To Org日割終了日
                    o日割_月間テーブル(i) = ioスケジュール.更新キー

                Next

            End If
        End With

    End Sub

    ''' <summary>
    ''' When an entry is passed, its 課金情報_リスト is reused; when Nothing is passed, the list is built
    ''' through Set付帯サービス情報.
    ''' </summary>
    Public Sub Set実績付帯サービス(ByVal iOrg月間スケジュール As c月間DB_データ)

        If Not iOrg月間スケジュール Is Nothing Then
            課金情報_リスト = iOrg月間スケジュール.課金情報_リスト
        Else
            Set付帯サービス情報()
        End If

    End Sub

    ''' <summary>
    ''' Prints each matching plan row of T_予定管理_居宅月間 to the debug output as With-block assignment
    ''' lines.
    ''' </summary>
    Public Sub DebugLoadData(ByVal iFK_Riyosya As String, ByVal iYYYYMM As String, ByVal iSyurui As Integer)
        Dim sql As String
        ' Quotes are doubled so a quote in the input stays inside the literal. The service type is
        ' matched as a prefix, so iSyurui 7 matches 71 through 77.
        sql = "[FK_プラン_メイン] Like '" & Replace(iFK_Riyosya, "'", "''") & "_" & Replace(iYYYYMM, "'", "''") & "_%' " _
            & "And [対象_サービス種類] Like '" & iSyurui & "%'"
        Dim ado As cAdo = fc.AdoObj_Seq

        ado.GetRs_SelectAll("T_予定管理_居宅月間", sql, "")
        While Not ado.EOF
            ' Each row is loaded into Me as plan data, so Me ends up holding the last row read.
            LoadData_Ado(ado, en.プランまたは実績.プラン)
            For Each fld As FieldInfo In mPublicFieldList
                With fld
                    ' Field names are converted from their VB form to the special-character form
                    ' before printing.
                    Dim str As String = cデータ_基本.Convertフィールド名(en.フィールド名_変換モード.VB文字から特殊文字へ変換, .Name)
                    ' Int32 fields that count as null are skipped. DateTime values are wrapped in
                    ' cdate, and every other type is printed in quotes.
                    If .FieldType.Name = "Int32" Then
                        If Not mAdo.isNullInt(CInt(.GetValue(Me))) Then
                            Debug.WriteLine(String.Format(" .{0} = {1}", str, .GetValue(Me)))
                        End If
                    ElseIf .FieldType.Name = "DateTime" Then
                        Debug.WriteLine(String.Format(" .{0} = cdate(""{1}"")", str, .GetValue(Me)))
                    Else
                        Debug.WriteLine(String.Format(" .{0} = ""{1}""", str, .GetValue(Me)))
                    End If

                End With
            Next
            ' Without this MoveNext the While loop would never reach EOF.
            ado.MoveNext()
        End While

    End Sub


    ''' <summary>
    ''' Entries are ordered by サービス開始日時 alone, so any sort using this puts earlier starts first, and
    ''' equal starts compare as 0.
    ''' </summary>
    Public Function CompareTo(ByVal o As Object) As Integer Implements IComparable.CompareTo
        ' Nothing also fails the TypeOf test and throws.
        If Not (TypeOf o Is c月間DB_データ) Then
            Throw New ArgumentException("o must be of type 'MyType'")
        End If
        Dim c As c月間DB_データ = CType(o, c月間DB_データ)

        ' The first matching Case wins; for dates one of the three comparisons always holds, and
        ' Case Else only returns 0 as a fallback.
        Select Case Me.サービス開始日時

            Case c.サービス開始日時
                Return 0
            Case Is < c.サービス開始日時
                Return -1

            Case Is > c.サービス開始日時
                Return +1
            Case Else
                Return 0
        End Select

    End Function

End Class
