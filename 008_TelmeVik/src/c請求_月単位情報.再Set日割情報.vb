' Rebuilds, for one service type per call, the up to three day-proration periods (start day, end
' day) that a monthly billing record keeps, using the month's schedule rows. Each service type has
' its own branch, and only the branch whose constant equals iサービス種類 runs. Types 73, 75 and 13
' reset their slots to Integer.MinValue and refill them from the rows, inserting each new period
' by start day. Type 77 first checks the slots it already holds against the rows, clears those
' that no row matches, then fills free slots; type 76 hands clearing and appending to
' c日割フィールド対応情報.
Option Strict Off
Option Explicit On

Imports System.Collections.Generic

Partial Public Class c請求_月単位情報

#Region "変数"
#Region "FC等設定後に必要な分"
    ''' <summary>
    ''' Two discharge joint-guidance entries, each a facility key, service type and guidance date;
    ''' the 77 and 13 branches clear an entry (type 0, key "", date Nothing) only when its recorded
    ''' service type is the one being processed.
    ''' </summary>
    Public 対象_XX_退院時共同指導加算_FK_事業所_1回目 As String
    Public 対象_XX_退院時共同指導加算_FK_事業所_2回目 As String
    Public 対象_XX_退院時共同指導加算_サービス種類_1回目 As Integer
    Public 対象_XX_退院時共同指導加算_サービス種類_2回目 As Integer
    Public 対象_XX_退院時共同指導加算_摘要_指導日_1回目 As Date
    Public 対象_XX_退院時共同指導加算_摘要_指導日_2回目 As Date

#Region "日割関連"

    ''' <summary>
    ''' Set False at the start of the 13 branch and True once any kept schedule row of that type has
    ''' a positive proration start.
    ''' </summary>
    Public 対象_13_給付単位_日割有無 As Boolean

    '*************************************************************************
    '上記フラグ=1とき0を除く
    '*************************************************************************
    Public 対象_13_給付単位_日割1_開始日 As Integer
    ''' <summary>
    ''' After the 13 branch runs, Integer.MinValue marks an unused slot, and slot 1 always holds the
    ''' earliest start among the periods kept.
    ''' </summary>
    Public 対象_13_給付単位_日割1_終了日 As Integer

    Public 対象_13_給付単位_日割2_開始日 As Integer
    Public 対象_13_給付単位_日割2_終了日 As Integer

    ''' <summary>
    ''' Slot 3 is the last slot, so a fourth distinct period either overwrites it or pushes its old
    ''' contents out when it is inserted ahead of slot 1 or slot 2.
    ''' </summary>
    Public 対象_13_給付単位_日割3_開始日 As Integer
    Public 対象_13_給付単位_日割3_終了日 As Integer
    '*************************************************************************
    '上記フラグ=1とき0を除く
    '*************************************************************************

    '*************************************************************************
    '上記フラグ=1とき0を除く
    '*************************************************************************

    '*************************************************************************
    '上記フラグ=1とき0を除く
    '*************************************************************************


    '*************************************************************************
    '上記フラグ=1とき0を除く
    '*************************************************************************

    '*************************************************************************
    '上記フラグ=1とき0を除く
    '*************************************************************************


    '****************************************************************
    '追加準備
    '2006年10月18日(水)
    Public 対象_77_ターミナル As String
    '****************************************************************


    '*************************************************************************
    '上記フラグ=1とき0を除く
    '*************************************************************************

    '*************************************************************************
    '上記フラグ=1とき0を除く
    '*************************************************************************


    Public 対象_77_医療訪問看護減算 As String
    ''' <summary>
    ''' Per-slot values for the 77 periods; this method only ever resets them to cVal._1なし(), and it
    ''' does so whenever it clears the matching slot's dates.
    ''' </summary>
    Public 対象_77_医療訪問看護減算_日割1 As String
    Public 対象_77_医療訪問看護減算_日割2 As String
    Public 対象_77_医療訪問看護減算_日割3 As String


#End Region
#End Region
#End Region
#Region "メソッド"

    ''' <summary>
    ''' i月間スケジュール_リスト is the month's schedule rows for this record; each branch picks out only the
    ''' rows of its own service type, so rows of other types are harmless.
    ''' </summary>
    Public Sub s_再Set日割情報(ByVal iサービス種類 As Integer, ByVal i月間スケジュール_リスト As List(Of c月間DB_データ))

        ' Type 76: all periods are cleared first, then one append is made per qualifying row, so
        ' the result depends only on the current rows and their order.
        If 76 = iサービス種類 Then '地域密着型_ｻｰﾋﾞｽ使用料
            '****************************************************************
            c日割フィールド対応情報.f_clearAll日割期間(Me, iサービス種類)
            '****************************************************************

            Dim b日割関連 As Boolean
            For Each wk月間DBデータ As c月間DB_データ In i月間スケジュール_リスト
                ' InStr returns 0 when "日割" does not occur in the service code name, so a positive
                ' result means the name contains it; this is worked out for every row, including
                ' rows of other types.
                b日割関連 = (0 < InStr(wk月間DBデータ.サービスコード名称, "日割"))

                If wk月間DBデータ.Intサービス種類 = iサービス種類 Then
                    ' Initial add-on rows are left out even when their name contains "日割".
                    If wk月間DBデータ.Is地域密着型_7X_初期加算行 Then
                        '適用対象外
                    Else
                        If (b日割関連) Then
                            '****************************************************************
                            c日割フィールド対応情報.f_append日割期間(Me, iサービス種類, wk月間DBデータ.対象_XX_日割開始日, wk月間DBデータ.対象_XX_日割終了日)
                            '****************************************************************
                        End If
                    End If
                End If
            Next

        End If
        If 73 = iサービス種類 Then '認知症対応型
            ' Reset before refilling so that periods left by an earlier call cannot survive when
            ' the rows no longer contain them.
            Me.対象_73_給付単位_日割有無 = False
            Me.対象_73_給付単位_日割1_開始日 = Integer.MinValue
            Me.対象_73_給付単位_日割1_終了日 = Integer.MinValue
            Me.対象_73_給付単位_日割2_開始日 = Integer.MinValue
            Me.対象_73_給付単位_日割2_終了日 = Integer.MinValue
            Me.対象_73_給付単位_日割3_開始日 = Integer.MinValue
            Me.対象_73_給付単位_日割3_終了日 = Integer.MinValue

            ' Only rows of type 73 are collected; the empty-list test below just skips the loop,
            ' leaving every slot at Integer.MinValue and the flag False.
            Dim l各日の内容対象のみ As List(Of c月間DB_データ) = New List(Of c月間DB_データ)

            For Each w月間スケジュール As c月間DB_データ In i月間スケジュール_リスト
                If 73 = w月間スケジュール.Intサービス種類 Then
                    l各日の内容対象のみ.Add(w月間スケジュール)
                End If
            Next

            If 0 = l各日の内容対象のみ.Count Then
            Else
                For Each w月間スケジュール As c月間DB_データ In l各日の内容対象のみ
                    ' Rows whose proration start is 0 or less are not prorated and change neither
                    ' the flag nor the slots.
                    If 0 < w月間スケジュール.対象_XX_日割開始日 Then
                        Me.対象_73_給付単位_日割有無 = True

                        ' The first qualifying row always lands in slot 1.
                        If Integer.MinValue = Me.対象_73_給付単位_日割1_開始日 Then
                            Me.対象_73_給付単位_日割1_開始日 = w月間スケジュール.対象_XX_日割開始日
                            Me.対象_73_給付単位_日割1_終了日 = w月間スケジュール.対象_XX_日割終了日
                        Else
                            ' A start/end pair equal to any slot is skipped, so the same period
                            ' repeated on many days is stored once; an empty slot holds
                            ' Integer.MinValue and never equals a positive start.
                            If Me.対象_73_給付単位_日割1_開始日 = w月間スケジュール.対象_XX_日割開始日 AndAlso Me.対象_73_給付単位_日割1_終了日 = w月間スケジュール.対象_XX_日割終了日 Then
                            ElseIf (Me.対象_73_給付単位_日割2_開始日 = w月間スケジュール.対象_XX_日割開始日 AndAlso Me.対象_73_給付単位_日割2_終了日 = w月間スケジュール.対象_XX_日割終了日) Then
                            ElseIf (Me.対象_73_給付単位_日割3_開始日 = w月間スケジュール.対象_XX_日割開始日 AndAlso Me.対象_73_給付単位_日割3_終了日 = w月間スケジュール.対象_XX_日割終了日) Then
                            Else '上記以外なら
                                ' Example: rows (10,20), (1,9), (21,31) in that order give (10,20)
                                ' in slot 1, then (1,9) shifts it to slot 2 and takes slot 1, then
                                ' (21,31) is not earlier than 1 or 10 and goes to slot 3.
                                If w月間スケジュール.対象_XX_日割開始日 < Me.対象_73_給付単位_日割1_開始日 Then
                                    Me.対象_73_給付単位_日割3_開始日 = Me.対象_73_給付単位_日割2_開始日
                                    Me.対象_73_給付単位_日割3_終了日 = Me.対象_73_給付単位_日割2_終了日

                                    Me.対象_73_給付単位_日割2_開始日 = Me.対象_73_給付単位_日割1_開始日
                                    Me.対象_73_給付単位_日割2_終了日 = Me.対象_73_給付単位_日割1_終了日

                                    Me.対象_73_給付単位_日割1_開始日 = w月間スケジュール.対象_XX_日割開始日
                                    Me.対象_73_給付単位_日割1_終了日 = w月間スケジュール.対象_XX_日割終了日
                                Else
                                    ' The new start is not earlier than slot 1, so it fills slot 2
                                    ' if that is still empty.
                                    If Integer.MinValue = Me.対象_73_給付単位_日割2_開始日 Then
                                        Me.対象_73_給付単位_日割2_開始日 = w月間スケジュール.対象_XX_日割開始日
                                        Me.対象_73_給付単位_日割2_終了日 = w月間スケジュール.対象_XX_日割終了日
                                    Else
                                        ' An earlier start than slot 2 pushes slot 2 down to slot
                                        ' 3, and the old slot 3 is lost.
                                        If w月間スケジュール.対象_XX_日割開始日 < Me.対象_73_給付単位_日割2_開始日 Then
                                            Me.対象_73_給付単位_日割3_開始日 = Me.対象_73_給付単位_日割2_開始日
                                            Me.対象_73_給付単位_日割3_終了日 = Me.対象_73_給付単位_日割2_終了日

                                            Me.対象_73_給付単位_日割2_開始日 = w月間スケジュール.対象_XX_日割開始日
                                            Me.対象_73_給付単位_日割2_終了日 = w月間スケジュール.対象_XX_日割終了日
                                        Else
                                            ' Otherwise the period is written to slot 3, replacing
                                            ' whatever was there.
                                            Me.対象_73_給付単位_日割3_開始日 = w月間スケジュール.対象_XX_日割開始日
                                            Me.対象_73_給付単位_日割3_終了日 = w月間スケジュール.対象_XX_日割終了日
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next
            End If
        End If
        If 75 = iサービス種類 Then '複特
            ' Type 75 uses the same reset, filter and insertion-by-start-day steps as type 73,
            ' applied to the 75 fields.
            Me.対象_75_給付単位_日割有無 = False
            Me.対象_75_給付単位_日割1_開始日 = Integer.MinValue
            Me.対象_75_給付単位_日割1_終了日 = Integer.MinValue
            Me.対象_75_給付単位_日割2_開始日 = Integer.MinValue
            Me.対象_75_給付単位_日割2_終了日 = Integer.MinValue
            Me.対象_75_給付単位_日割3_開始日 = Integer.MinValue
            Me.対象_75_給付単位_日割3_終了日 = Integer.MinValue

            Dim l各日の内容対象のみ As List(Of c月間DB_データ) = New List(Of c月間DB_データ)

            For Each w月間スケジュール As c月間DB_データ In i月間スケジュール_リスト
                If 75 = w月間スケジュール.Intサービス種類 Then
                    l各日の内容対象のみ.Add(w月間スケジュール)
                End If
            Next

            If 0 = l各日の内容対象のみ.Count Then
            Else
                For Each w月間スケジュール As c月間DB_データ In l各日の内容対象のみ
                    ' Rows with a non-positive proration start are ignored, exactly as in the 73
                    ' branch.
                    If 0 < w月間スケジュール.対象_XX_日割開始日 Then
                        Me.対象_75_給付単位_日割有無 = True

                        If Integer.MinValue = Me.対象_75_給付単位_日割1_開始日 Then
                            Me.対象_75_給付単位_日割1_開始日 = w月間スケジュール.対象_XX_日割開始日
                            Me.対象_75_給付単位_日割1_終了日 = w月間スケジュール.対象_XX_日割終了日
                        Else
                            If Me.対象_75_給付単位_日割1_開始日 = w月間スケジュール.対象_XX_日割開始日 AndAlso Me.対象_75_給付単位_日割1_終了日 = w月間スケジュール.対象_XX_日割終了日 Then
                            ElseIf (Me.対象_75_給付単位_日割2_開始日 = w月間スケジュール.対象_XX_日割開始日 AndAlso Me.対象_75_給付単位_日割2_終了日 = w月間スケジュール.対象_XX_日割終了日) Then
                            ElseIf (Me.対象_75_給付単位_日割3_開始日 = w月間スケジュール.対象_XX_日割開始日 AndAlso Me.対象_75_給付単位_日割3_終了日 = w月間スケジュール.対象_XX_日割終了日) Then
                            Else '上記以外なら
                                If w月間スケジュール.対象_XX_日割開始日 < Me.対象_75_給付単位_日割1_開始日 Then
                                    Me.対象_75_給付単位_日割3_開始日 = Me.対象_75_給付単位_日割2_開始日
                                    Me.対象_75_給付単位_日割3_終了日 = Me.対象_75_給付単位_日割2_終了日

                                    Me.対象_75_給付単位_日割2_開始日 = Me.対象_75_給付単位_日割1_開始日
                                    Me.対象_75_給付単位_日割2_終了日 = Me.対象_75_給付単位_日割1_終了日

                                    Me.対象_75_給付単位_日割1_開始日 = w月間スケジュール.対象_XX_日割開始日
                                    Me.対象_75_給付単位_日割1_終了日 = w月間スケジュール.対象_XX_日割終了日
                                Else
                                    If Integer.MinValue = Me.対象_75_給付単位_日割2_開始日 Then
                                        Me.対象_75_給付単位_日割2_開始日 = w月間スケジュール.対象_XX_日割開始日
                                        Me.対象_75_給付単位_日割2_終了日 = w月間スケジュール.対象_XX_日割終了日
                                    Else
                                        If w月間スケジュール.対象_XX_日割開始日 < Me.対象_75_給付単位_日割2_開始日 Then
                                            Me.対象_75_給付単位_日割3_開始日 = Me.対象_75_給付単位_日割2_開始日
                                            Me.対象_75_給付単位_日割3_終了日 = Me.対象_75_給付単位_日割2_終了日

                                            Me.対象_75_給付単位_日割2_開始日 = w月間スケジュール.対象_XX_日割開始日
                                            Me.対象_75_給付単位_日割2_終了日 = w月間スケジュール.対象_XX_日割終了日
                                        Else
                                            Me.対象_75_給付単位_日割3_開始日 = w月間スケジュール.対象_XX_日割開始日
                                            Me.対象_75_給付単位_日割3_終了日 = w月間スケジュール.対象_XX_日割終了日
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next
            End If
        End If

        If 77 = iサービス種類 Then '小規模・看護複合
            ' Unlike 73 and 75, the 77 slots are not reset up front: their current values are
            ' checked against the rows below and kept when a row still matches.
            Dim l各日の内容対象のみ As List(Of c月間DB_データ) = New List(Of c月間DB_データ)

            For Each w月間スケジュール As c月間DB_データ In i月間スケジュール_リスト
                If 77 = w月間スケジュール.Intサービス種類 Then
                    '20071212追加開始
                    '初期加算は包含される（77炭素行にsch超え項目が積まれてしまうのを防ぐ）
                    Select Case CType(fc.ToInt(w月間スケジュール.対象_7X_小規模多機能_サービス種別, False), en.小規模多機能サービス種別)
                        Case en.小規模多機能サービス種別.初期加算, en.小規模多機能サービス種別.訪問看護特別指示減算
                            Continue For
                        Case Else
                            l各日の内容対象のみ.Add(w月間スケジュール)
                    End Select
                    '20071212追加完了
                End If
            Next

            ' With no usable 77 rows, every 77 proration field, the reduction values and the
            ' terminal value are reset, and guidance entries recorded under 77 are dropped.
            If 0 = l各日の内容対象のみ.Count Then
                Me.対象_77_給付単位_日割有無 = False
                Me.対象_77_給付単位_日割1_開始日 = Integer.MinValue
                Me.対象_77_給付単位_日割1_終了日 = Integer.MinValue
                Me.対象_77_給付単位_日割2_開始日 = Integer.MinValue
                Me.対象_77_給付単位_日割2_終了日 = Integer.MinValue
                Me.対象_77_給付単位_日割3_開始日 = Integer.MinValue
                Me.対象_77_給付単位_日割3_終了日 = Integer.MinValue
                Me.対象_77_医療訪問看護減算 = cVal._1なし()
                Me.対象_77_医療訪問看護減算_日割1 = cVal._1なし()
                Me.対象_77_医療訪問看護減算_日割2 = cVal._1なし()
                Me.対象_77_医療訪問看護減算_日割3 = cVal._1なし()
                '****************************************************************
                Me.対象_77_ターミナル = cVal._1なし()
                '****************************************************************

                If 77 = Me.対象_XX_退院時共同指導加算_サービス種類_1回目 Then
                    Me.対象_XX_退院時共同指導加算_サービス種類_1回目 = 0
                    Me.対象_XX_退院時共同指導加算_FK_事業所_1回目 = ""
                    Me.対象_XX_退院時共同指導加算_摘要_指導日_1回目 = Nothing
                End If
                If 77 = Me.対象_XX_退院時共同指導加算_サービス種類_2回目 Then
                    Me.対象_XX_退院時共同指導加算_サービス種類_2回目 = 0
                    Me.対象_XX_退院時共同指導加算_FK_事業所_2回目 = ""
                    Me.対象_XX_退院時共同指導加算_摘要_指導日_2回目 = Nothing
                End If
            Else
                '一ヶ月に同一サービスで二件以上日割月額のあるとき
                '~~~~~~~~~~~~~~~~~~~~~~~~~~~~
                Dim bDB_給付単位_日割1_開始日_確定済 As Boolean(), iDB_給付単位_日割開始日 As Integer(), iDB_給付単位_日割終了日 As Integer()
                ' ReDim with upper bound 3 gives four elements; only indices 0 to 2 are ever set
                ' True by the matching loop below.
                ReDim bDB_給付単位_日割1_開始日_確定済(3)
                '開始日・終了日からは日にちが入っているかしか判別できない(0給付区分や私的契約区分の場合,値がFalse)
                '因子になるケースの大まかな分類は「給付区分(支給限度内か,地域-サ種の場合支給限度内か否か)」と「請求行にそもそも償還区分の値に紐付いて作成されているか」ではないか

                ReDim iDB_給付単位_日割開始日(2)
                ' Snapshot the current slot values so the matching pass below reads the slots as
                ' they were before any clearing.
                iDB_給付単位_日割開始日(0) = Me.対象_77_給付単位_日割1_開始日
                iDB_給付単位_日割開始日(1) = Me.対象_77_給付単位_日割2_開始日
                iDB_給付単位_日割開始日(2) = Me.対象_77_給付単位_日割3_開始日
                ReDim iDB_給付単位_日割終了日(2)
                iDB_給付単位_日割終了日(0) = Me.対象_77_給付単位_日割1_終了日
                iDB_給付単位_日割終了日(1) = Me.対象_77_給付単位_日割2_終了日
                iDB_給付単位_日割終了日(2) = Me.対象_77_給付単位_日割3_終了日
                Dim s医療訪問看護減算_日割_上限3行(2) As String
                s医療訪問看護減算_日割_上限3行(0) = Me.対象_77_医療訪問看護減算_日割1
                s医療訪問看護減算_日割_上限3行(1) = Me.対象_77_医療訪問看護減算_日割2
                s医療訪問看護減算_日割_上限3行(2) = Me.対象_77_医療訪問看護減算_日割3

                Dim i1から三 As Integer
                Dim i日割開始日 As Integer, i日割終了日 As Integer
                '上のフェーズ
                '68ﾜﾝｽﾄｯﾌﾟ~~~~~~~~~~~~~~~~~
                For i1から三 = 0 To iDB_給付単位_日割開始日.Length - 1

                    i日割開始日 = iDB_給付単位_日割開始日(i1から三)
                    i日割終了日 = iDB_給付単位_日割終了日(i1から三)

                    ' A slot whose start reads as 0 through mAdo.Null2Int is not matched and stays
                    ' unconfirmed.
                    If 0 = mAdo.Null2Int(i日割開始日) Then '開始日が0(漏れが無いようになっている前提)なら終了日(これも同じ1か要素1か)も0なのでこの条件分岐は守るべきデータ行をコメントアウトするので汚くここに置く
                        Continue For
                    End If

                    For Each w月間スケジュール As c月間DB_データ In l各日の内容対象のみ
                        If w月間スケジュール.対象_XX_日割開始日 = i日割開始日 AndAlso w月間スケジュール.対象_XX_日割終了日 = i日割終了日 Then
                            bDB_給付単位_日割1_開始日_確定済(i1から三) = True
                            Exit For
                        End If
                    Next
                Next
                'コードベースで吐いた一群に該当する行があるとき(漏れなしの前提で)
                If bDB_給付単位_日割1_開始日_確定済(0) OrElse bDB_給付単位_日割1_開始日_確定済(1) OrElse bDB_給付単位_日割1_開始日_確定済(2) Then
                    '~~~~~~~~~~~~~~~~~

                    '日割開始日と日割終了日の組み合わせがコードベースの並びのどこにも無い行について、その行のデータを消去する
                    '68ﾜﾝｽﾄｯﾌﾟ~~~~~~~~~~~~~~~~~
                    For i1から三 = 0 To bDB_給付単位_日割1_開始日_確定済.Length - 1
                        ' A confirmed slot keeps its dates and its reduction value.
                        If bDB_給付単位_日割1_開始日_確定済(i1から三) Then '以降の計算から除外するので
                        Else
                            If 0 = i1から三 Then
                                Me.対象_77_給付単位_日割1_開始日 = Integer.MinValue
                                Me.対象_77_給付単位_日割1_終了日 = Integer.MinValue
                                Me.対象_77_医療訪問看護減算_日割1 = cVal._1なし()
                            ElseIf 1 = i1から三 Then
                                Me.対象_77_給付単位_日割2_開始日 = Integer.MinValue
                                Me.対象_77_給付単位_日割2_終了日 = Integer.MinValue
                                Me.対象_77_医療訪問看護減算_日割2 = cVal._1なし()
                            ElseIf 2 = i1から三 Then
                                Me.対象_77_給付単位_日割3_開始日 = Integer.MinValue
                                Me.対象_77_給付単位_日割3_終了日 = Integer.MinValue
                                Me.対象_77_医療訪問看護減算_日割3 = cVal._1なし()
                            End If
                        End If
                    Next
                Else
                    ' No held period matches any row, so every slot and per-slot reduction is
                    ' reset; the overall reduction and terminal values are left as they are.
                    Me.対象_77_給付単位_日割有無 = False
                    Me.対象_77_給付単位_日割1_開始日 = Integer.MinValue
                    Me.対象_77_給付単位_日割1_終了日 = Integer.MinValue
                    Me.対象_77_給付単位_日割2_開始日 = Integer.MinValue
                    Me.対象_77_給付単位_日割2_終了日 = Integer.MinValue
                    Me.対象_77_給付単位_日割3_開始日 = Integer.MinValue
                    Me.対象_77_給付単位_日割3_終了日 = Integer.MinValue
                    Me.対象_77_医療訪問看護減算_日割1 = cVal._1なし()
                    Me.対象_77_医療訪問看護減算_日割2 = cVal._1なし()
                    Me.対象_77_医療訪問看護減算_日割3 = cVal._1なし()
                End If

                Dim bDB_給付単位_日割1_開始日_空き As Boolean, bDB_給付単位_日割2_開始日_空き As Boolean, bDB_給付単位_日割3_開始日_空き As Boolean
                ' Second pass: a row period not already in a slot goes into the first slot whose
                ' start reads as 0 through mAdo.Null2Int, without reordering by start day.
                For Each w月間スケジュール As c月間DB_データ In l各日の内容対象のみ
                    If 0 < w月間スケジュール.対象_XX_日割開始日 Then
                        ' Any row with a positive start sets the flag, even if its period is
                        ' already held or there is no room left for it.
                        Me.対象_77_給付単位_日割有無 = True

                        If False Then
                        Else
                            ' A period already held in any slot, whether confirmed above or added
                            ' earlier in this loop, is skipped.
                            If Me.対象_77_給付単位_日割1_開始日 = w月間スケジュール.対象_XX_日割開始日 AndAlso Me.対象_77_給付単位_日割1_終了日 = w月間スケジュール.対象_XX_日割終了日 Then
                            ElseIf (Me.対象_77_給付単位_日割2_開始日 = w月間スケジュール.対象_XX_日割開始日 AndAlso Me.対象_77_給付単位_日割2_終了日 = w月間スケジュール.対象_XX_日割終了日) Then
                            ElseIf (Me.対象_77_給付単位_日割3_開始日 = w月間スケジュール.対象_XX_日割開始日 AndAlso Me.対象_77_給付単位_日割3_終了日 = w月間スケジュール.対象_XX_日割終了日) Then
                            Else '上記以外なら
                                '68ﾜﾝｽﾄｯﾌﾟ
                                bDB_給付単位_日割1_開始日_空き = (0 = mAdo.Null2Int(Me.対象_77_給付単位_日割1_開始日))
                                ' Emptiness is recomputed for each new row, so slots filled
                                ' earlier in this loop count as taken.
                                bDB_給付単位_日割2_開始日_空き = (0 = mAdo.Null2Int(Me.対象_77_給付単位_日割2_開始日))
                                bDB_給付単位_日割3_開始日_空き = (0 = mAdo.Null2Int(Me.対象_77_給付単位_日割3_開始日))
                                ' Slots are filled in order 1, 2, 3; once all three are taken,
                                ' further periods are dropped and no per-slot reduction value is
                                ' set for a newly added period.
                                If bDB_給付単位_日割1_開始日_空き Then
                                    Me.対象_77_給付単位_日割1_開始日 = w月間スケジュール.対象_XX_日割開始日
                                    Me.対象_77_給付単位_日割1_終了日 = w月間スケジュール.対象_XX_日割終了日
                                ElseIf bDB_給付単位_日割2_開始日_空き Then
                                    Me.対象_77_給付単位_日割2_開始日 = w月間スケジュール.対象_XX_日割開始日
                                    Me.対象_77_給付単位_日割2_終了日 = w月間スケジュール.対象_XX_日割終了日
                                ElseIf bDB_給付単位_日割3_開始日_空き Then
                                    Me.対象_77_給付単位_日割3_開始日 = w月間スケジュール.対象_XX_日割開始日
                                    Me.対象_77_給付単位_日割3_終了日 = w月間スケジュール.対象_XX_日割終了日
                                Else
                                    '無し
                                End If
                            End If
                        End If
                    End If
                Next
            End If
        End If

        If 13 = iサービス種類 Then
            ' Type 13 resets its flag and slots the same way as 73 and 75 before refilling them.
            Me.対象_13_給付単位_日割有無 = False
            Me.対象_13_給付単位_日割1_開始日 = Integer.MinValue
            Me.対象_13_給付単位_日割1_終了日 = Integer.MinValue
            Me.対象_13_給付単位_日割2_開始日 = Integer.MinValue
            Me.対象_13_給付単位_日割2_終了日 = Integer.MinValue
            Me.対象_13_給付単位_日割3_開始日 = Integer.MinValue
            Me.対象_13_給付単位_日割3_終了日 = Integer.MinValue

            Dim l各日の内容対象のみ As List(Of c月間DB_データ) = New List(Of c月間DB_データ)


            For Each w月間スケジュール As c月間DB_データ In i月間スケジュール_リスト
                If 13 = w月間スケジュール.Intサービス種類 Then
                    ' Rows whose 13 service kind converts to 0 are left out, so they never create
                    ' a period.
                    If 0 = fc.ToInt(w月間スケジュール.対象_13_サービス種別, False) Then
                        '13初期加算の場合は対象にしない
                    Else
                        l各日の内容対象のみ.Add(w月間スケジュール)
                    End If
                End If
            Next

            ' Guidance entries recorded under 13 are cleared only when the whole input list is
            ' empty, not when the filtered 13 list is empty.
            If 0 = i月間スケジュール_リスト.Count Then
                If 13 = Me.対象_XX_退院時共同指導加算_サービス種類_1回目 Then
                    Me.対象_XX_退院時共同指導加算_サービス種類_1回目 = 0
                    Me.対象_XX_退院時共同指導加算_FK_事業所_1回目 = ""
                    Me.対象_XX_退院時共同指導加算_摘要_指導日_1回目 = Nothing
                End If
                If 13 = Me.対象_XX_退院時共同指導加算_サービス種類_2回目 Then
                    Me.対象_XX_退院時共同指導加算_サービス種類_2回目 = 0
                    Me.対象_XX_退院時共同指導加算_FK_事業所_2回目 = ""
                    Me.対象_XX_退院時共同指導加算_摘要_指導日_2回目 = Nothing
                End If
            End If

            ' The filling below uses the same insertion by start day as the 73 branch, so slot 1
            ' always ends up with the earliest kept start.
            If 0 < l各日の内容対象のみ.Count Then
                For Each w月間スケジュール As c月間DB_データ In l各日の内容対象のみ
                    If 0 < w月間スケジュール.対象_XX_日割開始日 Then
                        Me.対象_13_給付単位_日割有無 = True

                        If Integer.MinValue = Me.対象_13_給付単位_日割1_開始日 Then
                            Me.対象_13_給付単位_日割1_開始日 = w月間スケジュール.対象_XX_日割開始日
                            Me.対象_13_給付単位_日割1_終了日 = w月間スケジュール.対象_XX_日割終了日
                        Else
                            If Me.対象_13_給付単位_日割1_開始日 = w月間スケジュール.対象_XX_日割開始日 AndAlso Me.対象_13_給付単位_日割1_終了日 = w月間スケジュール.対象_XX_日割終了日 Then
                            ElseIf (Me.対象_13_給付単位_日割2_開始日 = w月間スケジュール.対象_XX_日割開始日 AndAlso Me.対象_13_給付単位_日割2_終了日 = w月間スケジュール.対象_XX_日割終了日) Then
                            ElseIf (Me.対象_13_給付単位_日割3_開始日 = w月間スケジュール.対象_XX_日割開始日 AndAlso Me.対象_13_給付単位_日割3_終了日 = w月間スケジュール.対象_XX_日割終了日) Then
                            Else '上記以外なら
                                ' Example: with slot 1 (5,10) and slot 2 (12,15) held, a row (3,4)
                                ' moves (12,15) to slot 3 and (5,10) to slot 2, and takes slot 1.
                                If w月間スケジュール.対象_XX_日割開始日 < Me.対象_13_給付単位_日割1_開始日 Then
                                    Me.対象_13_給付単位_日割3_開始日 = Me.対象_13_給付単位_日割2_開始日
                                    Me.対象_13_給付単位_日割3_終了日 = Me.対象_13_給付単位_日割2_終了日

                                    Me.対象_13_給付単位_日割2_開始日 = Me.対象_13_給付単位_日割1_開始日
                                    Me.対象_13_給付単位_日割2_終了日 = Me.対象_13_給付単位_日割1_終了日

                                    Me.対象_13_給付単位_日割1_開始日 = w月間スケジュール.対象_XX_日割開始日
                                    Me.対象_13_給付単位_日割1_終了日 = w月間スケジュール.対象_XX_日割終了日
                                Else
                                    If Integer.MinValue = Me.対象_13_給付単位_日割2_開始日 Then
                                        Me.対象_13_給付単位_日割2_開始日 = w月間スケジュール.対象_XX_日割開始日
                                        Me.対象_13_給付単位_日割2_終了日 = w月間スケジュール.対象_XX_日割終了日
                                    Else
                                        ' Example: with slots (5,10) and (12,15), a row (11,11)
                                        ' moves (12,15) to slot 3 and takes slot 2, while a row
                                        ' (20,25) would instead go straight to slot 3.
                                        If w月間スケジュール.対象_XX_日割開始日 < Me.対象_13_給付単位_日割2_開始日 Then
                                            Me.対象_13_給付単位_日割3_開始日 = Me.対象_13_給付単位_日割2_開始日
                                            Me.対象_13_給付単位_日割3_終了日 = Me.対象_13_給付単位_日割2_終了日

                                            Me.対象_13_給付単位_日割2_開始日 = w月間スケジュール.対象_XX_日割開始日
                                            Me.対象_13_給付単位_日割2_終了日 = w月間スケジュール.対象_XX_日割終了日
                                        Else
                                            Me.対象_13_給付単位_日割3_開始日 = w月間スケジュール.対象_XX_日割開始日
                                            Me.対象_13_給付単位_日割3_終了日 = w月間スケジュール.対象_XX_日割終了日
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next
            End If
        End If
    End Sub
#End Region
End Class
