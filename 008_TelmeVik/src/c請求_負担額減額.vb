''' <summary>
''' Holds one cost-reduction certification and the shared routines that build and query a list of
''' them for one target month. Add drops a certification that does not overlap the month, clips its
''' period into the private in-month start and end, and keeps at most one entry per 制度 value,
''' preferring the earliest original start. The query methods then read that list: by position for a
''' per-service flag array, by 制度 prefix "3" for a replacement rate, and by prefix "2" for the entry
''' covering a date and service type. Add must fill the list before any query, because it sets
''' 有効期間_開始 to the month's first day and keeps the real start in m期間判定用_開始日.
''' </summary>
Public Class c請求_負担額減額

    Public Is該当負担額減額 As Boolean = False  '受給者台帳->国保連資格者保険資格->要支援25変更->利用者負担段階
    Public 制度 As String = ""
    Public 有効期間_開始 As DateTime = Nothing
    Public 有効期間_終了 As DateTime = Nothing
    Private m期間判定用_開始日 As DateTime
    Private m対象年月内での開始日 As DateTime
    Private m対象年月内での終了日 As DateTime
    Public 率 As Double = 0.0
    Public 小数点以下の調整方法 As String  '四捨五入しない,四捨五入,切り上げ,ROUND(X,0.5)

    ''' <summary>
    ''' Maps 小数点以下の調整方法 read as an integer: 3 gives 0.9, 4 gives 0.5, and any other value, including
    ''' text that does not parse, gives 0.0.
    ''' </summary>
    ReadOnly Property _p小数点以下調整値() As Double
        Get
            If (3 = fc.ToInt(小数点以下の調整方法, False)) Then 'round(x,-1)
                Return 0.9
            ElseIf (4 = fc.ToInt(小数点以下の調整方法, False)) Then 'round(x,-2)
                Return 0.5
            Else
                Return 0.0
            End If
        End Get
    End Property
    Public 軽減額の算定方法 As String
    Enum en制度3_軽減額の算定方法 As Integer
        不明 = 0  'fc.ToInt(Nothing)
        費用総額から = 1
        利用者負担額から = 2
    End Enum
    ''' <summary>
    ''' Only 2 selects 利用者負担額から; every other value, including an empty or unparsable string, falls
    ''' back to 費用総額から, so 不明 is never returned.
    ''' </summary>
    ReadOnly Property _p軽減額の算定方法() As en制度3_軽減額の算定方法
        Get
            Select Case fc.ToInt(軽減額の算定方法, False)
                Case 2
                    Return en制度3_軽減額の算定方法.利用者負担額から
                Case Else
                    Return en制度3_軽減額の算定方法.費用総額から
            End Select
        End Get
    End Property

    Public 助成費の支給方法 As String = "" '自治体指定,国保連請求,受領委任払い,など
    Public 交付年月日 As DateTime = Nothing
    Public 社福_食費のみ_軽減率 As Integer
    Public 社福_居住費のみ_軽減率 As Integer

    ''' <summary>
    ''' True when the payment method text contains 受領委任 or 国保連, but forced to False whenever 制度 is
    ''' empty, as it is in the blank instance Get社会福祉法人確認証 returns.
    ''' </summary>
    ReadOnly Property _pIs受領委任払いや国保連による利用者請求書計算の対象() As Boolean
        Get
            Dim p As Boolean = (0 < InStr(助成費の支給方法, "受領委任")) Or (0 < InStr(助成費の支給方法, "国保連"))
            If ("" = 制度) Then p = False

            Return p
        End Get
    End Property
    ''' <summary>
    ''' Bound 99 gives 100 flags, indexed directly by service-type code 0 to 99, so callers must
    ''' pass codes in that range.
    ''' </summary>
    Public 減額対象_サービス種類リスト(99) As Boolean

    Public Sub New()
        For iサービス種類 As Integer = 0 To 減額対象_サービス種類リスト.Length - 1
            減額対象_サービス種類リスト(iサービス種類) = False
        Next
    End Sub

    Public Shared Sub Add(ByRef io減額認定リスト As List(Of c請求_負担額減額), ByVal i対象年月 As DateTime, _
            ByVal i制度 As String, ByVal i有効期間_開始 As DateTime, _
            ByVal i有効期間_終了 As DateTime, _
            ByVal i助成費の支給方法 As String, ByVal i交付年月日 As DateTime, _
            ByVal i率 As Double, _
            ByRef iサービス種類リスト() As Boolean, _
            ByVal i小数点以下の調整方法 As String, _
            ByVal i社福_食費のみ_軽減率 As Integer, ByVal i社福_居住費のみ_軽減率 As Integer, _
            ByVal i軽減額の算定方法 As String)
        Dim i対象年月_開始日 As DateTime = fc.d日付関係.月初(i対象年月)
        Dim i対象年月_終了日 As DateTime = fc.d日付関係.月末(i対象年月_開始日)

        ' Rebuilt from year, month and day so the overlap test compares the dates at midnight.
        Dim i有効期間_開始2 As DateTime = DateSerial(fc.d日付関係.西暦Y_Int(i有効期間_開始), fc.d日付関係.西暦M_Int(i有効期間_開始), fc.d日付関係.日付D_Int(i有効期間_開始))
        Dim i有効期間_終了2 As DateTime = DateSerial(fc.d日付関係.西暦Y_Int(i有効期間_終了), fc.d日付関係.西暦M_Int(i有効期間_終了), fc.d日付関係.日付D_Int(i有効期間_終了))

        ' Standard overlap test: a period from the 20th of the previous month to the 10th of the
        ' target month passes, and below it is clipped to day 1 through day 10 of the target
        ' month.
        If (i有効期間_開始2 <= i対象年月_終了日) And (i対象年月_開始日 <= i有効期間_終了2) Then
            '対象となる期間(対象年月の開始日,有効期間)
        Else
            '対象外
            Return
        End If

        Dim i As New c請求_負担額減額
        With i
            .制度 = i制度
            .有効期間_開始 = i有効期間_開始
            .有効期間_終了 = i有効期間_終了
            .率 = i率
            .助成費の支給方法 = i助成費の支給方法
            .交付年月日 = i交付年月日
            ' Flags are copied by position, so the input array must not be longer than 100
            ' elements.
            For iサービス種類 As Integer = 0 To iサービス種類リスト.Length - 1
                .減額対象_サービス種類リスト(iサービス種類) = iサービス種類リスト(iサービス種類)
            Next
            If (2 = fc.ToInt(i制度, False)) Then
                '社福減額は、施設入所にだけ適用される(短期もだっけ?)
                .減額対象_サービス種類リスト(99) = True
            End If
            .小数点以下の調整方法 = i小数点以下の調整方法
            .社福_食費のみ_軽減率 = i社福_食費のみ_軽減率
            .社福_居住費のみ_軽減率 = i社福_居住費のみ_軽減率

            .m対象年月内での開始日 = .有効期間_開始
            If (.m対象年月内での開始日 < i対象年月_開始日) Then .m対象年月内での開始日 = i対象年月_開始日
            .m対象年月内での終了日 = .有効期間_終了
            If (i対象年月_終了日 < .m対象年月内での終了日) Then .m対象年月内での終了日 = i対象年月_終了日

            .軽減額の算定方法 = i軽減額の算定方法
        End With '.

        '期間が重複した場合の処理(古い方を優先で、それ以外は無視)
        Dim iFor As New cFor(Of c請求_負担額減額)(io減額認定リスト, cFor(Of c請求_負担額減額).en処理順.先頭から)
        ' Only one entry per 制度 is kept: a match always ends the call here, and the new item
        ' replaces the existing one only when the new start is earlier than the existing stored
        ' start.
        For Each 既存 As c請求_負担額減額 In iFor
            ' Entries are matched by 制度 converted to an integer, not by the raw string.
            If (fc.ToInt(既存.制度, False) = fc.ToInt(i.制度, False)) Then
                '期間が重複する場合
                If (i.有効期間_開始 < 既存.m期間判定用_開始日) Then
                    '期間が重複する場合は、古い方を最優先
                    i.m期間判定用_開始日 = i.有効期間_開始
                    ' The replacing entry gets the same month-start clamp as a new entry, while
                    ' its real start stays in m期間判定用_開始日 for later comparisons.
                    i.有効期間_開始 = i対象年月_開始日
                    io減額認定リスト(iFor._pInt処理中Index) = i  '上書き
                End If
                Return
            End If
        Next

        '新規登録
        i.m期間判定用_開始日 = i.有効期間_開始
        ' The query methods therefore test dates from the month's first day up to the real
        ' 有効期間_終了.
        i.有効期間_開始 = i対象年月_開始日

        io減額認定リスト.Add(i)
    End Sub

    Public Shared Sub Get減額認定対象判定リスト(ByRef i減額認定テーブル As List(Of c請求_負担額減額), _
            ByVal iサービス種類 As Integer, _
            ByVal i対象日 As DateTime, ByRef o判定リスト() As Boolean)
        ' Looks only at the first three list entries by position, not by 制度; o判定リスト must hold at
        ' least three elements, and a slot with no entry stays False.
        For i種類 As Integer = 0 To 2  '0,1,2

            o判定リスト(i種類) = False
            If (i減額認定テーブル.Count > 0) And (i種類 < i減額認定テーブル.Count) Then
                Dim j As c請求_負担額減額 = i減額認定テーブル.Item(i種類)

                If (j.減額対象_サービス種類リスト(iサービス種類) = True) Then
                    ' Because Add moved 有効期間_開始 to day 1, a day counts from the month's start
                    ' until the real end date.
                    If (j.有効期間_開始 <= fc.d日付関係.西暦YMD_Date(i対象日)) And (fc.d日付関係.西暦YMD_Date(i対象日) <= j.有効期間_終了) Then
                        o判定リスト(i種類) = True
                    End If
                End If
            End If
        Next

        Return
    End Sub
    Public Shared Function Get負担額減額認定による変更された保険給付率(ByRef i減額認定テーブル As List(Of c請求_負担額減額), ByVal i対象日 As DateTime) As Double
        'サービス種類の概念がないもの
        For Each 変更認定 As c請求_負担額減額 In i減額認定テーブル
            If (変更認定 Is Nothing) Then Continue For

            With 変更認定
                ' The first entry whose 制度 begins with "3", covers the date and whose payment
                ' method mentions 国保 supplies the rate; -1 means none matched, so callers must
                ' test for it.
                If ("3" = Mid(.制度, 1, 1)) Then
                    If (.有効期間_開始 <= fc.d日付関係.西暦YMD_Date(i対象日)) And (fc.d日付関係.西暦YMD_Date(i対象日) <= .有効期間_終了) Then
                        If (0 < InStr(.助成費の支給方法, "国保")) Then
                            Return .率
                        End If
                    End If
                End If
            End With '.
        Next
        Return -1
    End Function
    Public Shared Function Get社会福祉法人確認証(ByRef i減額認定テーブル As List(Of c請求_負担額減額), ByVal i対象日 As DateTime, ByVal iサービス種類 As Integer, ByVal is国保連請求などの月全体が対象 As Boolean) As c請求_負担額減額

        For Each 変更認定 As c請求_負担額減額 In i減額認定テーブル
            If (変更認定 Is Nothing) Then Continue For

            With 変更認定
                Dim b対象 As Boolean = False
                If (is国保連請求などの月全体が対象) Then
                    ' Here any entry whose clipped start falls in the same year and month as i対象日
                    ' qualifies, whatever the day.
                    If (fc.d日付関係.西暦YM_Int(.m対象年月内での開始日) = fc.d日付関係.西暦YM_Int(i対象日)) Then b対象 = True
                Else
                    If (.m対象年月内での開始日 <= fc.d日付関係.西暦YMD_Date(i対象日)) And (fc.d日付関係.西暦YMD_Date(i対象日) <= .m対象年月内での終了日) Then
                        b対象 = True
                    End If
                End If

                If ("2" = Mid(.制度, 1, 1)) Then
                    If (b対象) Then

                        ' Integer.MinValue acts as a wildcard that skips the service-type check.
                        If ((Integer.MinValue = iサービス種類) OrElse (.減額対象_サービス種類リスト(iサービス種類) = True)) Then
                            Return 変更認定
                        End If

                    End If
                End If


            End With '.
        Next

        ' With no match, a blank instance with empty 制度 is returned instead of Nothing, so callers
        ' test its fields rather than for a null reference.
        Return New c請求_負担額減額
    End Function

End Class
