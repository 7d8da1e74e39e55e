''' <summary>
''' Counts the other visits that share a day with one weekly or monthly plan entry, splitting them
''' into mental-health fee classes and all other classes. It then uses those counts to set or clear
''' the two multiple-visit flags on a medical schedule record. calculate週間 and calculate月間 each
''' reset both counters, fill them through count回数, and pass them to change複数回訪問加算_初期値, which may
''' create that record through the ByRef argument. The counters are instance state, so each
''' calculate call replaces the previous result. ToString reports those counters together with 対象年月,
''' which also decides whether the mental-health flag is touched at all.
''' </summary>
Public Class c医療_複数回訪問加算_初期値計算
    Private 対象年月 As Integer


    Private count療養費 As Integer = 0
    Private count精神 As Integer = 0

    Public Overrides Function ToString() As String
        Return String.Format("対象年月:{0} 基本:{1} 精神:{2}", 対象年月, count療養費, count精神)
    End Function
    Public Sub New(ByVal arg対象年月 As Integer)
        対象年月 = arg対象年月
    End Sub

    Public Sub calculate週間(ByVal wWeekPlan As c週間DB_データ, ByVal wスケジュールリスト As List(Of c医療_週間DB_データ), ByRef w医療_訪問看護スケジュール As c医療_月間DB_データ)
        count療養費 = 0
        count精神 = 0
        For Each w As c医療_週間DB_データ In wスケジュールリスト
            ' The null check runs for every entry, so a plan with no start time counts nothing and
            ' both flags end up cleared on an existing record.
            If mAdo.isNullDate(wWeekPlan.サービス開始日時) = False Then
                ' An entry counts only when it falls on the same weekday but differs in both start
                ' time and update key, which keeps the plan entry itself out of the count.
                If w.曜日 = wWeekPlan.対象_曜日 _
                        AndAlso w.サービス開始日時 <> wWeekPlan.サービス開始日時 _
                        AndAlso w.更新キー <> wWeekPlan.更新キー Then
                    count回数(w._療養費区分)
                End If
            End If
        Next
        change複数回訪問加算_初期値(wWeekPlan.FK_利用者, wWeekPlan.FK_プラン_メイン, w医療_訪問看護スケジュール)
    End Sub
    Public Sub calculate月間(ByVal wMonthPlan As c月間DB_データ, ByVal wスケジュールリスト As List(Of c医療_月間DB_データ), ByRef w医療_訪問看護スケジュール As c医療_月間DB_データ)
        count療養費 = 0
        count精神 = 0
        For Each w As c医療_月間DB_データ In wスケジュールリスト
            If mAdo.isNullDate(wMonthPlan.サービス開始日時) = False Then
                ' Monthly entries match on the same calendar date through 西暦YMD rather than the
                ' weekday, and still need a different start time and update key.
                If w.サービス開始日時 <> wMonthPlan.サービス開始日時 _
                            AndAlso w.更新キー <> wMonthPlan.更新キー _
                            AndAlso fc.d日付関係.西暦YMD(wMonthPlan.サービス開始日時) = fc.d日付関係.西暦YMD(w.サービス開始日時) Then
                    count回数(w._療養費区分)
                End If
            End If

        Next
        change複数回訪問加算_初期値(wMonthPlan.FK_利用者, wMonthPlan.FK_XXメイン, w医療_訪問看護スケジュール)
    End Sub

    Private Sub count回数(ByVal target療養費区分 As c医療_月間DB_データ.en療養費区分)
        Select Case target療養費区分
            ' Only the classes in the second case count as mental-health. The first case and Case
            ' Else both add to count療養費, so for example 精神療養費Ⅱ raises count精神 while any unlisted
            ' class raises count療養費.
            Case c医療_月間DB_データ.en療養費区分.情報提供療養費, c医療_月間DB_データ.en療養費区分.療養費Ⅱ３人以上
                count療養費 += 1
                Exit Select
            Case c医療_月間DB_データ.en療養費区分.精神療養費Ⅰ, c医療_月間DB_データ.en療養費区分.精神療養費Ⅱ, c医療_月間DB_データ.en療養費区分.精神療養費Ⅲ, c医療_月間DB_データ.en療養費区分.精神療養費Ⅳ, c医療_月間DB_データ.en療養費区分.精神療養費Ⅲ３人以上
                count精神 += 1
                Exit Select
            Case Else
                count療養費 += 1
                Exit Select
        End Select

    End Sub
    Private Sub change複数回訪問加算_初期値(ByVal FK_利用者 As String, _
                                ByVal FK_プラン_メイン As String, _
                                ByRef w医療_訪問看護スケジュール As c医療_月間DB_データ)
        ' A record is created only to set a flag to True. With a zero count and no record, the
        ' caller's variable stays Nothing.
        If count療養費 > 0 Then
            If w医療_訪問看護スケジュール Is Nothing Then
                w医療_訪問看護スケジュール = New c医療_月間DB_データ(FK_利用者, FK_プラン_メイン)
            End If
            w医療_訪問看護スケジュール.難病複数回訪問加算 = True
        Else
            If w医療_訪問看護スケジュール IsNot Nothing Then
                w医療_訪問看護スケジュール.難病複数回訪問加算 = False
            End If
        End If

        ' When 対象年月 is below 201404, the mental-health flag keeps whatever value it had, whatever
        ' count精神 holds.
        If 対象年月 >= 201404 Then
            If count精神 > 0 Then
                If w医療_訪問看護スケジュール Is Nothing Then
                    w医療_訪問看護スケジュール = New c医療_月間DB_データ(FK_利用者, FK_プラン_メイン)
                End If
                w医療_訪問看護スケジュール.精神科複数回訪問加算 = True
            Else
                If w医療_訪問看護スケジュール IsNot Nothing Then
                    w医療_訪問看護スケジュール.精神科複数回訪問加算 = False
                End If
            End If
        End If
    End Sub


End Class
