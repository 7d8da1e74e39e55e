''' <summary>
''' Tracks, across the visits of one service day, whether the psychiatric multiple-visit addition
''' has started and which visit count to stamp on each monthly record. check加算有無 is called for each
''' record in turn; once one record carries the addition on a basic psychiatric care fee, the flag
''' stays on and each later record gets count_精神科療養費_1日内の回数, which this class never raises itself.
''' reset回数 then clears that day's stale counts and calls initフラグと回数, so the next day starts from
''' zero.
''' </summary>
Public Class c医療_請求_精神科複数回訪問加算Counter
    '★同日に同一サービスが入っている場合に、「精神科複数回訪問加算」を計上した際の訪問回数を保持しておく
    Public flg_精神科複数回訪問加算 As Boolean = False      ' 精神科複数回訪問加算
    Public count_精神科複数回訪問 As Integer = 0            ' 精神科複数回訪問加算_人日
    Public count_精神科療養費_1日内の回数 As Integer = 0   ' 専門的な精神看護の複数回訪問

    ' 対象サービス開始日を保持しておく
    Public 対象サービス開始日 As DateTime

    Public Overrides Function ToString() As String
        Dim iRet = String.Format("対象日：{0}　加算：{1} 複数回回数：{2} 療養費1日内の回数：{3}",
                                 (fc.d日付関係.和暦簡略Dot表示YMD(Me.対象サービス開始日)),
                                 Me.flg_精神科複数回訪問加算,
                                 Me.count_精神科複数回訪問,
                                 Me.count_精神科療養費_1日内の回数)
        Return iRet
    End Function

    Public Sub New()
        Me.flg_精神科複数回訪問加算 = False
        Me.count_精神科複数回訪問 = 0
        Me.count_精神科療養費_1日内の回数 = 0
    End Sub
    Public Sub initフラグと回数()
        Me.flg_精神科複数回訪問加算 = False
        Me.count_精神科複数回訪問 = 0
        Me.count_精神科療養費_1日内の回数 = 0
    End Sub
    Public Sub reset回数(ByRef fromList As List(Of c医療_月間DB_データ) _
                         , 開始日_前 As Date)
        For Each cData In fromList
            ' fromList must be ordered by start date, because the loop stops at the first record
            ' after the day.
            If cData.サービス開始日時.Date > 開始日_前.Date Then Exit For

            If cData.サービス開始日時.Date = 開始日_前.Date Then
                '回数が一致しない場合
                If (cData._精神科複数回訪問加算_回数 <> Me.count_精神科複数回訪問) Then
                    ' A record keeps its count only if it equals the day's final count; with
                    ' stamped counts 2 and 3 and a final count of 3, the record holding 2 is set
                    ' to 0.
                    cData._精神科複数回訪問加算_回数 = 0
                End If
            End If
        Next
        'まっさらに
        initフラグと回数()

    End Sub
    Public Sub check加算有無(ByVal targetData As c医療_月間DB_データ)
        With targetData
            ._精神科複数回訪問加算_回数 = 0
            If .精神科複数回訪問加算 And targetData.is精神基本療養費 Then
                Me.flg_精神科複数回訪問加算 = True
            End If

            If Me.flg_精神科複数回訪問加算 Then
                'フラグONの間は、ずっとカウント
                Me.count_精神科複数回訪問 = Me.count_精神科療養費_1日内の回数
                ._精神科複数回訪問加算_回数 = count_精神科複数回訪問
            End If
        End With

    End Sub
End Class
