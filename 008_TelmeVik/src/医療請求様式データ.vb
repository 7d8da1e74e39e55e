''' <summary>
''' Accumulates medical billing totals: 医療請求様式データ holds one row of counts, days, amounts and
''' burdens, and 医療請求_集計 fills arrays of these rows from billing records, bucketed by insurer- or
''' public-expense-number prefix. 集計_社保 distributes each record into a bucket, after which the
''' shared helpers merge chosen buckets into subtotals and totals. 集計_国保 and 集計_後期 publish
''' references to their row fields into indexed arrays, and the clear methods reset those same
''' objects in place. 保険者番号でソート orders records by a numeric key built from two insurer numbers.
''' </summary>
Public Class 医療請求様式データ
    Public 件数 As Integer
    Public 日数 As Integer
    Public 金額 As Integer
    Public 負担金額 As Integer          '患者負担額
    Public 公費自己負担額 As Integer

    Public Overrides Function ToString() As String
        Dim tmp As String = MyBase.ToString()
        Return tmp & String.Format(" 件数:{0} 日数:{1} 金額:{2} 負担金額:{3} 公費自己負担金額:{4}", _
                件数, 日数, 金額, 負担金額, 公費自己負担額)
    End Function

    ''' <summary>
    ''' Each call counts one record; a record whose amount is 0 or Integer.MinValue is ignored
    ''' entirely, so its days and burden are not added either.
    ''' </summary>
    Public Sub add(ByVal 日数 As Integer, ByVal 金額 As Integer, ByVal 負担 As Integer)
        If 金額 = 0 OrElse 金額 = Integer.MinValue Then
            Return
        End If
        件数 += 1
        Me.日数 += 日数
        Me.金額 += 金額
        負担金額 += 負担
    End Sub
    ''' <summary>
    ''' Unlike add, this has no zero-amount check and accumulates into 公費自己負担額 rather than 負担金額.
    ''' </summary>
    Public Sub add公費(ByVal 日数 As Integer, ByVal 金額 As Integer, ByVal 自己負担額 As Integer)
        件数 += 1
        Me.日数 += 日数
        Me.金額 += 金額
        公費自己負担額 += 自己負担額
    End Sub
    ''' <summary>
    ''' Merges another row's totals; 公費自己負担額 is never merged, and 負担金額 is skipped when the flag is
    ''' False.
    ''' </summary>
    Public Sub add(ByVal data As 医療請求様式データ, Optional ByVal iIs負担金額も集計する As Boolean = True)
        件数 += data.件数
        日数 += data.日数
        金額 += data.金額
        If iIs負担金額も集計する Then
            負担金額 += data.負担金額
        End If
    End Sub
    ''' <summary>
    ''' Index 102 is where 集計_社保 puts records whose insurer number starts with 02 and carries a
    ''' 職務上の理由 flag (2 + 100), so this sums the plain and flagged rows for that prefix.
    ''' </summary>
    Public Shared Function get小計_船(ByVal myData() As 医療請求様式データ) As 医療請求様式データ
        Dim ret As New 医療請求様式データ
        ret.add(myData(2))
        ret.add(myData(102))
        Return ret
    End Function
    Public Shared Function get小計_共済_一般(ByVal myData() As 医療請求様式データ) As 医療請求様式データ
        Dim ret As New 医療請求様式データ
        ret.add(myData(31))
        ret.add(myData(32))
        ret.add(myData(33))
        ret.add(myData(34))
        Return ret
    End Function
    Public Shared Function get小計_共済_下船3月(ByVal myData() As 医療請求様式データ) As 医療請求様式データ
        Dim ret As New 医療請求様式データ
        ret.add(myData(131))
        ret.add(myData(132))
        ret.add(myData(133))
        ret.add(myData(134))
        Return ret
    End Function
    Public Shared Function get小計_退職者(ByVal myData() As 医療請求様式データ) As 医療請求様式データ
        Dim ret As New 医療請求様式データ
        ret.add(myData(63))
        ret.add(myData(72))
        ret.add(myData(73))
        ret.add(myData(74))
        ret.add(myData(75))
        Return ret
    End Function
    ''' <summary>
    ''' Starts at 1, so index 0 is left out; 集計_社保 routes the insurance part of records that also
    ''' carry a public-expense number there. Indices above 150 are also excluded.
    ''' </summary>
    Public Shared Function get小計(ByVal myData() As 医療請求様式データ) As 医療請求様式データ
        Dim ret As New 医療請求様式データ
        For i As Integer = 1 To 150
            ret.add(myData(i))
        Next
        Return ret
    End Function
    ''' <summary>
    ''' Unlike get小計, index 0 is included; only 件数 and 金額 are summed, and each array must have at
    ''' least 151 elements.
    ''' </summary>
    Public Shared Function get合計_医保(ByVal d1() As 医療請求様式データ _
            , ByVal d2() As 医療請求様式データ _
            , ByVal d3() As 医療請求様式データ _
            , ByVal d4() As 医療請求様式データ _
            , ByVal d5() As 医療請求様式データ) As 医療請求様式データ
        Dim ret As New 医療請求様式データ
        For i As Integer = 0 To 150
            ret.件数 += d1(i).件数 + d2(i).件数 + d3(i).件数 + d4(i).件数 + d5(i).件数
            ret.金額 += d1(i).金額 + d2(i).金額 + d3(i).金額 + d4(i).金額 + d5(i).金額
        Next
        Return ret
    End Function
    ''' <summary>
    ''' Loops 0 To 100, matching the 101 elements of the public-expense arrays; days and burdens are
    ''' not totalled.
    ''' </summary>
    Public Shared Function get合計_公費(ByVal d1() As 医療請求様式データ _
            , ByVal d2() As 医療請求様式データ _
            , ByVal d3() As 医療請求様式データ) As 医療請求様式データ
        Dim ret As New 医療請求様式データ
        For i As Integer = 0 To 100
            ret.件数 += d1(i).件数 + d2(i).件数 + d3(i).件数
            ret.金額 += d1(i).金額 + d2(i).金額 + d3(i).金額
        Next
        Return ret
    End Function
    Public Shared Function get合計_公費分金額(ByVal d1() As 医療請求様式データ _
            , ByVal d2() As 医療請求様式データ) As Integer
        Dim ret As Integer
        For i As Integer = 0 To 100
            ret += d1(i).金額 + d2(i).金額
        Next
        Return ret
    End Function
    Public Sub New()
        Me.New(0, 0, 0, 0)
    End Sub
    ''' <summary>
    ''' 負担金額 is not a parameter and stays 0.
    ''' </summary>
    Public Sub New(ByVal kensu As Integer _
                    , ByVal nissu As Integer _
                    , ByVal kingaku As Integer _
                    , ByVal ziko As Integer)
        件数 = kensu
        日数 = nissu
        金額 = kingaku
        公費自己負担額 = ziko
    End Sub
    Public Sub clear()
        件数 = 0
        日数 = 0
        金額 = 0
        負担金額 = 0
        公費自己負担額 = 0
    End Sub
End Class
Public Class 医療請求_集計
    ''' <summary>
    ''' Declared with upper bound 205, so each array has 206 slots, enough for two-digit prefixes
    ''' plus the 100 offset.
    ''' </summary>
    Public 医保_高齢一般(205) As 医療請求様式データ
    Public 医保_高齢七割(205) As 医療請求様式データ
    Public 医保_本人(205) As 医療請求様式データ
    Public 医保_家族(205) As 医療請求様式データ
    Public 医保_六歳(205) As 医療請求様式データ

    Public 公費と医保(100) As 医療請求様式データ
    Public 公費と公費(100) As 医療請求様式データ
    Public 公費単独(100) As 医療請求様式データ

    ' 国保
    Public 国保_高齢一般 As 医療請求様式データ
    Public 国保_高齢７割 As 医療請求様式データ
    Public 国保_本人家族 As 医療請求様式データ
    Public 国保_６歳 As 医療請求様式データ
    Public 退職者_本人 As 医療請求様式データ
    Public 退職者_家族 As 医療請求様式データ
    Public 退職者_６歳 As 医療請求様式データ

    ''' <summary>
    ''' Upper bound 7 gives eight slots; 集計_国保 fills only 0 to 6.
    ''' </summary>
    Public データ_国保_保険者別(7) As 医療請求様式データ

    ' 後期
    Public 後期_高齢一般 As 医療請求様式データ
    Public 後期_高齢７割 As 医療請求様式データ
    Public データ_後期高齢_保険者別(2) As 医療請求様式データ

    Public 公費(100) As 医療請求様式データ

    ''' <summary>
    ''' Every slot gets an instance so that add can be called on any bucket without a Nothing check.
    ''' </summary>
    Public Sub New()
        For i As Integer = 0 To 医保_高齢一般.Length - 1
            医保_高齢一般(i) = New 医療請求様式データ
            医保_高齢七割(i) = New 医療請求様式データ
            医保_本人(i) = New 医療請求様式データ
            医保_家族(i) = New 医療請求様式データ
            医保_六歳(i) = New 医療請求様式データ
        Next
        For i As Integer = 0 To 公費と医保.Length - 1
            公費と医保(i) = New 医療請求様式データ
            公費と公費(i) = New 医療請求様式データ
            公費単独(i) = New 医療請求様式データ
            公費(i) = New 医療請求様式データ
        Next
        国保_高齢一般 = New 医療請求様式データ
        国保_高齢７割 = New 医療請求様式データ
        国保_本人家族 = New 医療請求様式データ
        国保_６歳 = New 医療請求様式データ
        退職者_本人 = New 医療請求様式データ
        退職者_家族 = New 医療請求様式データ
        退職者_６歳 = New 医療請求様式データ
        後期_高齢一般 = New 医療請求様式データ
        後期_高齢７割 = New 医療請求様式データ
    End Sub

    ''' <summary>
    ''' Re-creates the insurance and public-expense buckets, but not 公費, so each call starts these
    ''' totals from zero.
    ''' </summary>
    Public Sub 集計_社保(ByVal myData As List(Of cデータ_医療_保険請求))
        Dim ins医保 As Integer
        For i As Integer = 0 To 医保_高齢一般.Length - 1
            医保_高齢一般(i) = New 医療請求様式データ
            医保_高齢七割(i) = New 医療請求様式データ
            医保_本人(i) = New 医療請求様式データ
            医保_家族(i) = New 医療請求様式データ
            医保_六歳(i) = New 医療請求様式データ
        Next
        For i As Integer = 0 To 公費と医保.Length - 1
            公費と医保(i) = New 医療請求様式データ
            公費と公費(i) = New 医療請求様式データ
            公費単独(i) = New 医療請求様式データ
        Next
        Dim c As Integer = 0
        For Each data As cデータ_医療_保険請求 In myData
            Dim ins公費 As Integer = 0
            ins医保 = 0
            Select Case data.保険種類
                Case "社保", "社保・公"
                    ' The bucket is the integer of the first two characters of 保険者番号, which
                    ' therefore needs at least two characters for Substring. For example, 06… with
                    ' reason 1.職上 lands in bucket 106.
                    ins医保 = fc.ToInt(data.保険者番号.Substring(0, 2), False)
                    If data.職務上の理由 = "1.職上" Then ins医保 += 100
                    If data.職務上の理由 = "2.下３" Then ins医保 += 100

                    If data.公費負担者番号(0) <> "" Then
                        ' Once a public-expense number is present, the insurance portion is moved
                        ' to bucket 0, which get小計 skips.
                        ins医保 = 0
                        ins公費 = fc.ToInt(Mid(data.公費負担者番号(0), 1, 2), False)
                        公費と医保(ins公費).add(data.実日数_公費１, data.請求金額_公費１, data.負担金額_公費１)

                        If data.公費負担者番号(1) <> "" Then
                            ins公費 = fc.ToInt(Mid(data.公費負担者番号(1), 1, 2), False)
                            公費と医保(ins公費).add(data.実日数_公費２, data.請求金額_公費２, data.負担金額_公費２)
                        End If
                    End If
                    Select Case data.本人_家族
                        Case "高齢"
                            医保_高齢一般(ins医保).add(data.実日数_保険, data.請求金額_保険, data.様式記載用_負担額)
                        Case "高齢７"
                            医保_高齢七割(ins医保).add(data.実日数_保険, data.請求金額_保険, data.様式記載用_負担額)
                        Case "本人"
                            医保_本人(ins医保).add(data.実日数_保険, data.請求金額_保険, data.様式記載用_負担額)
                        Case "家族"
                            医保_家族(ins医保).add(data.実日数_保険, data.請求金額_保険, data.様式記載用_負担額)
                        Case "６歳"
                            医保_六歳(ins医保).add(data.実日数_保険, data.請求金額_保険, data.様式記載用_負担額)
                    End Select
                ' These kinds are deliberately left out of this tally; their rows are filled
                ' elsewhere and published through 集計_国保 and 集計_後期.
                Case "国保", "退職者", "後期"
                Case Else
                    ' Records of any other kind are public-expense only: the first number goes to
                    ' 公費単独 and the second to 公費と公費.
                    If data.公費負担者番号(0) <> "" Then
                        ins公費 = fc.ToInt(Mid(data.公費負担者番号(0), 1, 2), False)
                        公費単独(ins公費).add(data.実日数_公費１, data.請求金額_公費１, data.負担金額_公費１)
                        If data.公費負担者番号(1) <> "" Then
                            ins公費 = fc.ToInt(Mid(data.公費負担者番号(1), 1, 2), False)
                            公費と公費(ins公費).add(data.実日数_公費２, data.請求金額_公費２, data.負担金額_公費２)
                        End If
                    End If
            End Select
            c += 1
        Next
    End Sub
    ''' <summary>
    ''' Stores references, not copies, so later changes to the source fields, including clear_国保,
    ''' show through this array.
    ''' </summary>
    Public Sub 集計_国保()
        データ_国保_保険者別(0) = 国保_高齢一般
        データ_国保_保険者別(1) = 国保_高齢７割
        データ_国保_保険者別(2) = 国保_本人家族
        データ_国保_保険者別(3) = 国保_６歳
        データ_国保_保険者別(4) = 退職者_本人
        データ_国保_保険者別(5) = 退職者_家族
        データ_国保_保険者別(6) = 退職者_６歳
    End Sub
    ''' <summary>
    ''' The rows are cleared in place, so references held in データ_国保_保険者別 see the zeros. 公費, by
    ''' contrast, is replaced with new instances.
    ''' </summary>
    Public Sub clear_国保()
        国保_高齢一般.clear()
        国保_高齢７割.clear()
        国保_本人家族.clear()
        国保_６歳.clear()
        退職者_本人.clear()
        退職者_家族.clear()
        退職者_６歳.clear()
        For i As Integer = 0 To 公費.Length - 1
            公費(i) = New 医療請求様式データ
        Next
    End Sub

    Public Sub 集計_後期()
        データ_後期高齢_保険者別(0) = 後期_高齢一般
        データ_後期高齢_保険者別(1) = 後期_高齢７割
    End Sub
    Public Sub clear_後期()
        後期_高齢一般.clear()
        後期_高齢７割.clear()
        For i As Integer = 0 To 公費.Length - 1
            公費(i) = New 医療請求様式データ
        Next
    End Sub
    ''' <summary>
    ''' The list is new, but the record objects are shared with the caller and their 保険者番号 is
    ''' changed along the way.
    ''' </summary>
    Public Shared Function 保険者番号でソート(ByVal myData As List(Of cデータ_医療_保険請求)) As List(Of cデータ_医療_保険請求)
        Dim d() As cデータ_医療_保険請求 = myData.ToArray
        For Each data As cデータ_医療_保険請求 In d
            ' The test is true when 保険種類 occurs within "退職者". For those records the first two
            ' characters are dropped so the sort key uses only the remainder.
            If 0 < InStr("退職者", data.保険種類) Then
                data.保険者番号 = Mid(data.保険者番号, 3)
            End If
        Next
        Dim index As Integer = -1
        Dim key(d.Length - 1) As String
        For Each data As cデータ_医療_保険請求 In d
            index += 1
            ' The key is both numbers zero-padded to eight digits and joined by "_", so string
            ' order matches numeric order. For example, 1234 and 130012 give "00001234_00130012".
            key(index) = Format(fc.ToInt(data._代表保険者番号_政令指定都市, False), "00000000") & "_" & Format(fc.ToInt(data.保険者番号, False), "00000000")
        Next
        ' Sorts the records array in step with the key array.
        Array.Sort(Of String, cデータ_医療_保険請求)(key, d)
        Dim ret As List(Of cデータ_医療_保険請求)
        ret = New List(Of cデータ_医療_保険請求)(d)
        For Each data As cデータ_医療_保険請求 In ret
            If 0 < InStr("退職者", data.保険種類) Then
                ' Re-prefixes the trimmed numbers with "67", whatever their original leading two
                ' characters were.
                Dim s As String = "67"
                s &= data.保険者番号
                data.保険者番号 = s
            End If
        Next
        Return ret
    End Function
End Class
