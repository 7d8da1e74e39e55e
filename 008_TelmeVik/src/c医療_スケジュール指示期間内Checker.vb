    ''' <summary>
    ''' 特定のスケジュールが指示期間内にあるかを判定するクラス
    ''' </summary>
Public Class c医療_スケジュール指示期間内Checker
    ''' <summary>
    ''' These ranges are written only by check月展開後の月に指示期間存在 and read by isスケジュールが指示期間内, so the check
    ''' must run first; until then every range has the default Date value at both ends.
    ''' </summary>
    Private w指示_開始, w指示_終了 As Date
    Private w指示２_開始, w指示２_終了 As Date
    Private w特指示_開始, w特指示_終了 As Date
    Private w特指示２_開始, w特指示２_終了 As Date
    Private w指示期間Reset As c医療_指示期間Reset = New c医療_指示期間Reset
    ''' <summary>
    ''' 対象月に指示期間が存在するかを判定する
    ''' </summary>
    ''' <param name="w当月_月初">対象月の月初</param>
    ''' <param name="w当月_月末">対象月の月末</param>
    ''' <param name="i指示期間_開始">指示期間開始</param>
    ''' <param name="i指示期間_終了">指示期間終了</param>
    ''' <param name="i指示期間２_開始">指示期間２開始</param>
    ''' <param name="i指示期間２_終了">指示期間２終了</param>
    ''' <param name="i特別指示１_開始">特別指示期間開始</param>
    ''' <param name="i特別指示１_終了">特別指示期間終了</param>
    ''' <param name="i特別指示２_開始">特別指示期間２開始</param>
    ''' <param name="i特別指示２_終了">特別指示期間２終了</param>
    Public Function check月展開後の月に指示期間存在(ByVal w当月_月初 As Date, ByVal w当月_月末 As Date, _
                                        ByVal i指示期間_開始 As Date, ByVal i指示期間_終了 As Date, _
                                        ByVal i指示期間２_開始 As Date, ByVal i指示期間２_終了 As Date, _
                                        ByVal i特別指示１_開始 As Date, ByVal i特別指示１_終了 As Date, _
                                        ByVal i特別指示２_開始 As Date, ByVal i特別指示２_終了 As Date) As Boolean
        ' The parameters are copied into the fields only after this call returns.
        w指示期間Reset.reset指示期間(w当月_月初, w当月_月末, i指示期間_開始, i指示期間_終了, i指示期間２_開始, i指示期間２_終了, _
                                                             i特別指示１_開始, i特別指示１_終了, i特別指示２_開始, i特別指示２_終了)
        w指示_開始 = i指示期間_開始
        w指示_終了 = i指示期間_終了
        w指示２_開始 = i指示期間２_開始
        w指示２_終了 = i指示期間２_終了
        w特指示_開始 = i特別指示１_開始
        w特指示_終了 = i特別指示１_終了
        w特指示２_開始 = i特別指示２_開始
        w特指示２_終了 = i特別指示２_終了
        ' True when at least one of the four periods overlaps the month; for example, an
        ' instruction period from 3/20 to 4/10 checked against April 1–30 overlaps, so the result
        ' is True even if the other three miss.
        If d日付関係.Isお互いの期間が重なっている(w指示_開始, w指示_終了, w当月_月初, w当月_月末, True) OrElse _
            d日付関係.Isお互いの期間が重なっている(w指示２_開始, w指示２_終了, w当月_月初, w当月_月末, True) OrElse _
            d日付関係.Isお互いの期間が重なっている(w特指示_開始, w特指示_終了, w当月_月初, w当月_月末, True) OrElse _
            d日付関係.Isお互いの期間が重なっている(w特指示２_開始, w特指示２_終了, w当月_月初, w当月_月末, True) Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' 特定のスケジュールの日付が指示期間内にあるか
    ''' </summary>
    ''' <param name="item_day">スケジュールの日付</param>
    Public Function isスケジュールが指示期間内(ByVal item_day As Date) As Boolean
        ' Each range is inclusive at both ends, and the empty branches fall through to Return
        ' True. The comparisons include the time of day, so with an end of 4/10 00:00, an item_day
        ' of 4/10 09:00 falls outside that range.
        If w指示_開始 <= item_day AndAlso item_day <= w指示_終了 Then
        ElseIf w指示２_開始 <= item_day AndAlso item_day <= w指示２_終了 Then
        ElseIf w特指示_開始 <= item_day AndAlso item_day <= w特指示_終了 Then
        ElseIf w特指示２_開始 <= item_day AndAlso item_day <= w特指示２_終了 Then
        Else
            Return False
        End If
        Return True
    End Function
End Class
