''' <summary>
''' Builds display rows of unit counts per office and service type from unit-management rows, and
''' provides lookup and formatting for them. Make表示用事業所_サービス種類別リスト filters the rows, derives each
''' row's claim, benefit-management and excess units, and appends the results to an array. It then
''' sorts that array by the text that ToString returns, so ToString is both the display line and the
''' sort key. Find looks up an entry by office foreign key and service type.
''' </summary>
Public Class c表示用_事業所別単位数
    Public 事業所番号 As String
    Public FK_事業所番号 As String
    Public 事業所名 As String
    Public サービス種類 As Integer
    Public 短縮_サービス種類名 As String
    Public 単位数_予定分または実績分 As Integer
    Public 単位数_国保請求 As Integer
    Public 単位数_給付管理 As Integer
    Public 単位数_超過分 As Integer
    Public 単位数_超過分_限度対象外 As Integer
    Public 自費_優先順位 As Integer
    Public 実施チェック As Boolean  ' 世帯の 実績回収 の値をフィードする
    Public サービス提供_実績確認 As Boolean  ' 世帯の サービス提供_実績回収 の値をフィードする
    ''' <summary>
    ''' Set from the row's プラン受取 field.
    ''' </summary>
    Public 受取チェック As Boolean

    ''' <summary>
    ''' 単位数管理リストから 表示用事業所別単位数[] のリストを作成する
    ''' 但し、制限給付値がNullのものは、全額給付（公費優先）とみなす
    '''           制限中のものは、国保対象外単位数(単位数_超過分_限度対象外) として扱うこと
    ''' </summary>
    ''' <param name="iDB単位数管理_リスト"></param>
    ''' <returns></returns>
    Public Shared Function Make表示用事業所_サービス種類別リスト(ByRef iDB単位数管理_リスト As List(Of c単位数管理DB_データ)) As c表示用_事業所別単位数()
        Dim ADB0132_単位数管理_事業所別 As c表示用_事業所別単位数()
        ' Starts as an empty array, so UBound is -1 and the first ReDim Preserve yields length 1.
        ADB0132_単位数管理_事業所別 = {}

        For Each db In iDB単位数管理_リスト
            With db
                'サービス提供事業所が未設定の場合は処理しない
                If .FK_サービス提供事業所番号 = "" Then
                    Continue For
                End If

                If (.訪通_当月単位数 = 0) Then Continue For '単位数ゼロは捨てる

                'サービス提供を行っている事業所でしか表示しない(Iifは全てのパラメータを評価するので)
                If fc.Isサービス提供モード AndAlso Not mCashManager.Get自社情報().Is自社_サービス提供事業所(fc.ToInt(.サービス種類コード, False), .FK_サービス提供事業所番号) Then Continue For

                Dim t表示用 As c表示用_事業所別単位数 = New c表示用_事業所別単位数()
                Dim t表示 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(db.FK_サービス提供事業所番号)

                t表示用.FK_事業所番号 = .FK_サービス提供事業所番号
                t表示用.事業所番号 = t表示.事業所番号
                t表示用.サービス種類 = fc.ToInt(.サービス種類コード, False)
                t表示用.事業所名 = t表示.GetKobetuMeisyo(t表示用.サービス種類)
                t表示用.短縮_サービス種類名 = c請求_基本.Getサービス種類名称(t表示用.サービス種類, en.Getサービス種類名称_オプション.短縮名)
                ' A short name such as 予防訪問介護 becomes 訪問介護(予).
                If InStr(t表示用.短縮_サービス種類名, "予防") > 0 Then
                    t表示用.短縮_サービス種類名 = Replace(t表示用.短縮_サービス種類名, "予防", "") & "(予)"
                End If

                ' Type 76 always gets this fixed label, overriding the name set just above.
                If 76 = t表示用.サービス種類 Then t表示用.短縮_サービス種類名 = "定期巡回・随時"

                ''★ 当月の割り振りに元に、各事業所の単位数を作成する
                t表示用.単位数_予定分または実績分 = .訪通_当月単位数
                ' On this branch 単位数_超過分_限度対象外 is never assigned and keeps its default of 0.
                If mAdo.isNullInt(.制限給付値) Then
                    '給付が全額給付(公費優先）などの場合、国保請求単位数・給付管理単位数 は同じものとする
                    t表示用.単位数_国保請求 = t表示用.単位数_予定分または実績分
                    t表示用.単位数_給付管理 = .単位数_支給限度内単位数
                    t表示用.単位数_超過分 = 0  '全額給付は超過なし
                Else
                    '医療系の特別加算などを支給限度単位数には含めない　ADD 2011/05/02
                    t表示用.単位数_給付管理 = Math.Min(.制限給付値, .単位数_支給限度内単位数)
                    t表示用.単位数_国保請求 = .単位数_支給限度内単位数
                    t表示用.単位数_国保請求 += .単位数_特地加算や療養指導など
                    t表示用.単位数_超過分 = t表示用.単位数_予定分または実績分 - t表示用.単位数_国保請求
                    '***全額自費として扱う 国保請求外 単位数
                    t表示用.単位数_超過分_限度対象外 = db.単位数_限度対象外_超過分
                End If
                t表示用.自費_優先順位 = .自費_優先順位

                ' Only the text "1" gives True; any other value gives False.
                t表示用.実施チェック = IIf("1" = .実績回収, True, False)
                t表示用.サービス提供_実績確認 = IIf("1" = .サービス提供_実績回収, True, False)
                t表示用.受取チェック = IIf("1" = .プラン受取, True, False)

                ' The array grows by one element for each row that passes the filters above.
                ReDim Preserve ADB0132_単位数管理_事業所別(UBound(ADB0132_単位数管理_事業所別) + 1)
                ADB0132_単位数管理_事業所別(UBound(ADB0132_単位数管理_事業所別)) = t表示用
            End With
        Next

        'ソート
        Dim ss(UBound(ADB0132_単位数管理_事業所別)) As String
        Dim i As Integer
        ' Builds one key per element at the same index, taken from ToString.
        For i = 0 To ADB0132_単位数管理_事業所別.Length - 1
            ss(i) = ADB0132_単位数管理_事業所別(i).ToString
        Next
        ' Reorders the elements in step with their keys, so the output order follows the key text.
        Array.Sort(ss, ADB0132_単位数管理_事業所別)

        Return ADB0132_単位数管理_事業所別
    End Function
    ''' <summary>
    ''' Does a linear scan and returns the first entry that matches both the office key and the
    ''' service type, or Nothing if none matches.
    ''' </summary>
    Public Shared Function Find(ByRef iList As c表示用_事業所別単位数(), ByVal iFK_事業所 As String, ByVal iサービス種類 As Integer) As c表示用_事業所別単位数
        Dim d As c表示用_事業所別単位数
        For Each d In iList
            With d
                If .サービス種類 = iサービス種類 AndAlso
                    .FK_事業所番号 = iFK_事業所 Then
                    Return d
                End If
            End With
        Next d
        Return Nothing
    End Function

    ''' <summary>
    ''' ソートキーに使われる
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function ToString() As String
        Dim s As String = ""
        Dim サービス種類 As Integer = Me.サービス種類
        ' Remaps the type for sorting only. 61–66 become 11–16, so 63 sorts as 13. 17 and 67
        ' become 417, and 31 and 34 become 331. 21–23 become 521–523, and 24–26 also become
        ' 521–523. Other types stay unchanged.
        If 11 <= Me.サービス種類 AndAlso Me.サービス種類 <= 16 Then
            サービス種類 = Me.サービス種類
        ElseIf 61 <= Me.サービス種類 AndAlso Me.サービス種類 <= 66 Then
            サービス種類 = Me.サービス種類 - 50
        ElseIf 71 = Me.サービス種類 Then
            サービス種類 = Me.サービス種類
        ElseIf 72 = Me.サービス種類 OrElse 74 = Me.サービス種類 Then
            サービス種類 = Me.サービス種類
        ElseIf 17 = Me.サービス種類 OrElse 67 = Me.サービス種類 Then
            サービス種類 = 417
        ElseIf 31 = Me.サービス種類 OrElse 34 = Me.サービス種類 Then
            サービス種類 = 331
        ElseIf 21 <= Me.サービス種類 AndAlso Me.サービス種類 <= 23 Then
            サービス種類 = 500 + Me.サービス種類
        ElseIf 24 <= Me.サービス種類 AndAlso Me.サービス種類 <= 26 Then
            サービス種類 = 500 + Me.サービス種類 - 3
        End If

        ' The mapped type is padded to three digits and the office number follows it. Ties
        ' therefore sort by office, then by the formatted counts as text.
        Dim f As String = "{0,3:000}.{1,-10} 全({2, -5}) 国({3,-5}) 給({4,-5}) 超({5,-5}) ★順{6}★ ●実 {7}●"
        Dim p() As Object = {
            サービス種類,
            Me.事業所番号,
            Format(Me.単位数_予定分または実績分, "#,##0"),
            Format(Me.単位数_国保請求, "#,##0"),
            Format(Me.単位数_給付管理, "#,##0"),
            Format(Me.単位数_超過分, "#,##0"),
            Me.自費_優先順位,
            CStr(IIf(Me.実施チェック, "済", "　"))
        }
        s = String.Format(f, p)
        Return s
    End Function

End Class
