''' <summary>
''' Turns one month's medical-insurance claim records into summary CSV forms one to three and
''' per-list detail files for form four. The public entry method sorts the records into three lists
''' by 保険種類 and builds the shared header and the file-name prefix from the first record month it
''' finds. It then hands one 医療請求_集計 aggregator to the form builders, which fill its buckets, read
''' its totals and clear them between insurer groups. Forms two and three walk records sorted by
''' insurer number and write a block of rows whenever the insurer changes, and again after the last
''' record. All output goes through writeCSV.
''' </summary>
Public Class CsvCreatorOf医療請求
    Const m医療_請求Tempフォルダ名 As String = "請求temp_医療"
    Const m医療_請求CSVファイル名 As String = "医療保険請求データ"
#Region "プロパティ"
    ''' <summary>
    ''' When True, form four leaves out every column whose name checkH26年改正時追加フィールド matches. Set it
    ''' before calling the entry method, because the header and the values are both filtered while
    ''' the files are built.
    ''' </summary>
    Public hideH26年改正時追加フィールド As Boolean = False
#End Region
#Region "--------メソッド-------"
    '======================================================================================
    '  処理概要：　医療保険請求データのＣＳＶ（様式一～四）を作成する
    '  関数名：    _do医療請求CSVデータ作成
    '  引数：      i請求データ 請求データ一覧、seikyuPath 出力先フォルダ
    '  戻り値：    Boolean     作成 OK ? True : False
    '======================================================================================
    Public Function _do医療請求CSVデータ作成(ByVal i請求データ As List(Of cデータ_医療_保険請求), ByVal seikyuPath As String) As Boolean
        '-----------
        '******************************************************
        '  項目の配列 
        '******************************************************
        Dim itemDic As New Dictionary(Of Integer, String)
        ' Keys must run without gaps from 1 to 15, because the loop below reads itemDic(1) to
        ' itemDic(Count) by key, and a gap would throw KeyNotFoundException. The key order is the
        ' column order of forms one to three.
        itemDic.Add(1, "国保_保険者番号")
        itemDic.Add(2, "国保_保険者名")
        itemDic.Add(3, "区分")
        itemDic.Add(4, "保険種類")
        itemDic.Add(5, "公費種類")
        itemDic.Add(6, "法別番号")
        itemDic.Add(7, "法別略称")
        itemDic.Add(8, "種類詳細")
        itemDic.Add(9, "件数")
        itemDic.Add(10, "日数")
        itemDic.Add(11, "金額")
        itemDic.Add(12, "負担金額")
        itemDic.Add(13, "控除額")
        itemDic.Add(14, "精神等各法負担金額")
        itemDic.Add(15, "基本利用料")
        '******************************************************
        '  項目の配列 end
        '******************************************************
        '中項目
        Dim houDic As New Dictionary(Of String, String)
        ' Keys are 法別 codes as text: two digits zero-padded below 10, plain digits from 100 up.
        ' Form one writes a row only for array indices whose key appears here. Keys 102 and
        ' 131–134 are reached only when an aggregate array is longer than those indices.
        houDic.Add("00", "公費併用")
        houDic.Add("01", "政")
        houDic.Add("02", "船")
        houDic.Add("102", "船")
        houDic.Add("03", "日雇")
        houDic.Add("04", "日雇特別")
        houDic.Add("06", "組合")
        houDic.Add("07", "自衛")
        houDic.Add("31", "国家公務員共済")
        houDic.Add("32", "地方公務員共済")
        houDic.Add("33", "警察共済")
        houDic.Add("34", "学校共済")
        houDic.Add("131", "国家公務員共済")
        houDic.Add("132", "地方公務員共済")
        houDic.Add("133", "警察共済")
        houDic.Add("134", "学校共済")
        houDic.Add("63", "退職(特定健保)")
        houDic.Add("72", "退職(国家公務員)")
        houDic.Add("73", "退職(地方公務員)")
        houDic.Add("74", "退職(警察)")
        houDic.Add("75", "退職(学校)")

        ' Null or empty input ends here with True and writes no file, including form four.
        If i請求データ Is Nothing OrElse 0 = i請求データ.Count Then Return True

        Dim colList As New List(Of String)
        For i As Integer = 1 To itemDic.Count
            colList.Add(itemDic(i))
        Next
        '保険種別だけで分離
        Dim syaho_請求データ As New List(Of cデータ_医療_保険請求)
        Dim taisyoku_請求データ As New List(Of cデータ_医療_保険請求)
        Dim kokho_請求データ As New List(Of cデータ_医療_保険請求)

        ' wNengetu keeps the first non-zero 出力対象年月 met in input order. Later records are not
        ' compared with it.
        Dim wNengetu As Integer = 0
        For Each data As cデータ_医療_保険請求 In i請求データ
            With data
                If 0 = wNengetu Then wNengetu = .出力対象年月
                ' Case Else puts any unlisted kind in the 社保 list. The 国保 and 退職者 kinds share one
                ' list, and 後期 gets its own.
                Select Case .保険種類
                    Case "社保", "社保・公"
                        syaho_請求データ.Add(data)
                    Case "国保", "退職者", "国保・公", "退職者・公"
                        taisyoku_請求データ.Add(data)
                    Case "後期", "後期・公"
                        kokho_請求データ.Add(data)
                    Case Else
                        syaho_請求データ.Add(data)
                End Select
            End With
        Next
        Dim ファイル名 As String = ""
        ' If no record carries a month, ファイル名 stays empty and forms one to three are written as
        ' "_様式一.csv" and so on, directly in seikyuPath.
        If 0 < wNengetu Then ファイル名 = fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(wNengetu), False) & "分_医療保険請求データ"

        Dim cate様式一() As String = { _
                "医保(70以上一般・低所得)", "医保(70以上7割)", _
                "医保(本人)", "医保(家族)", "医保(六歳)", _
                "公費と医保の併用", "公費と公費の併用", _
                "公費単独"}
        Dim cate国保() As String = { _
                "一般被保険者(70以上一般・低所得)", "一般被保険者(70以上7割)", _
                "一般被保険者", "一般被保険者(六歳)", _
                "退職者(本人)", "退職者(被扶養者)", "退職者(六歳)"}
        Dim cate後期() As String = { _
                "後期高齢9割", "後期高齢7割"}
        ' Form one reads only categolies(0). The 国保 and 後期 arrays are passed separately to forms
        ' two and three.
        Dim categolies()() As String = {cate様式一, cate国保, cate後期}
        ' A single aggregator is shared by all three builders, so each builder clears the buckets
        ' it fills before the next group or form uses them. The call order is 一, 二, 三.
        Dim myData As New 医療請求_集計

        If syaho_請求データ.Count > 0 Then MakeCsv様式第一(myData, houDic, syaho_請求データ, seikyuPath, colList, ファイル名, categolies)
        If taisyoku_請求データ.Count > 0 Then MakeCsv様式第二(myData, taisyoku_請求データ, cate国保, seikyuPath, colList, ファイル名)
        If kokho_請求データ.Count > 0 Then MakeCsv様式三(myData, kokho_請求データ, cate後期, seikyuPath, colList, ファイル名)

        ' Form four is called whatever the list sizes are. It writes one detail file per non-empty
        ' list.
        MakeCsv様式四(wNengetu, syaho_請求データ, taisyoku_請求データ, kokho_請求データ, seikyuPath)
        ' Returns True on every path that reaches the end. Exceptions from aggregation or file
        ' writing propagate to the caller.
        Return True
    End Function

    ''' <summary>
    ''' Builds form one from the 社保 records. 集計_社保 fills eight arrays indexed by 法別 code. Each array
    ''' yields one row per code present in houDic with a non-zero count, and the five 医保 categories
    ''' also get a subtotal row.
    ''' </summary>
    Private Sub MakeCsv様式第一(ByVal myData As 医療請求_集計, ByVal houDic As Dictionary(Of String, String), ByVal 対象年月別_医療_csv様式一 As List(Of cデータ_医療_保険請求), ByVal seikyuPath As String, ByVal colList As List(Of String), ByVal fn As String, ByVal categolies()() As String)
        Dim 様式データ一 As List(Of List(Of String)) = New List(Of List(Of String))
        Dim valList As List(Of String) = New List(Of String)
        Dim cate位置 As Integer = 0 '保険種類のカテゴリー

        myData.集計_社保(対象年月別_医療_csv様式一)

        ' The order here must match cate様式一, because cate位置 counts through these arrays to pick
        ' the category label.
        Dim myTargetDatas As New List(Of 医療請求様式データ())
        myTargetDatas.Add(myData.医保_高齢一般)
        myTargetDatas.Add(myData.医保_高齢七割)
        myTargetDatas.Add(myData.医保_本人)
        myTargetDatas.Add(myData.医保_家族)
        myTargetDatas.Add(myData.医保_六歳)
        myTargetDatas.Add(myData.公費と医保)
        myTargetDatas.Add(myData.公費と公費)
        myTargetDatas.Add(myData.公費単独)

        For Each getDatas As 医療請求様式データ() In myTargetDatas
            For ha As Integer = 0 To getDatas.Length - 1
                ' Builds the houDic key from the array index: ha 0 gives "00", ha 6 gives "06", ha
                ' 102 gives "102".
                Dim houKey As String = "0"
                If 10 > ha Then
                    houKey += ha.ToString
                Else
                    houKey = ha.ToString
                End If
                If houDic.ContainsKey(houKey.ToString) Then
                    valList.Add(" ")
                    valList.Add(" ")
                    ' 区分 column: for an array longer than 100, index 0 is written as 公費負担 and
                    ' every other index as 医療保険. Shorter arrays write 公費負担 for every row.
                    If getDatas.Length > 100 AndAlso 0 = ha Then
                        valList.Add("公費負担")
                    ElseIf getDatas.Length > 100 Then
                        valList.Add("医療保険")
                    Else
                        valList.Add("公費負担")
                    End If
                    valList.Add(categolies(0)(cate位置))
                    ' 公費種類 column: for the first five categories, only index 0 (key "00", 公費併用)
                    ' repeats the category and other codes get a blank. The 公費 categories always
                    ' repeat it.
                    If cate位置 < 5 AndAlso 0 = ha Then
                        valList.Add(categolies(0)(cate位置))
                    ElseIf cate位置 < 5 Then
                        valList.Add(" ")
                    Else
                        valList.Add(categolies(0)(cate位置))
                    End If
                    valList.Add(houKey) '法別番号
                    '法別略称
                    If cate位置 < 5 Then
                        valList.Add(houDic(houKey))
                    Else
                        valList.Add(" ")
                    End If
                    '種類詳細
                    If 102 = ha Then '船員
                        valList.Add("1.職上")
                    ElseIf 131 <= ha AndAlso 134 >= ha Then
                        valList.Add("2.下３")
                    Else
                        valList.Add(" ")
                    End If
                    valList.Add(getDatas(ha).件数.ToString) '件数
                    valList.Add(getDatas(ha).日数.ToString) '日数
                    valList.Add(getDatas(ha).金額.ToString) '金額
                    valList.Add(getDatas(ha).負担金額.ToString) '負担金額

                    valList.Add(" ") '控除額
                    valList.Add(" ") '精神等各法負担金額
                    valList.Add(" ") '基本利用料
                    ' valList(8) is the ninth, zero-based column, 件数, so rows whose count is zero
                    ' are dropped here.
                    If 0 < fc.ToInt(valList(8), False) Then
                        様式データ一.Add(valList)
                    End If
                    ' A fresh list is needed after each row because 様式データ一 holds a reference to
                    ' the list just added. Reusing it would change stored rows.
                    valList = New List(Of String)
                End If
            Next
            If cate位置 < 5 Then
                ' Subtotal row: it writes "小計" in the 法別番号 column, keeps the 件数, 日数 and 金額 totals,
                ' and leaves 負担金額 blank. It is added only when the total count is non-zero.
                Dim sumData As 医療請求様式データ = 医療請求様式データ.get小計(getDatas)
                If 0 <> sumData.件数 Then
                    valList.AddRange( _
                        New String() {" ", " ", _
                         "医療保険", categolies(0)(cate位置), _
                                " ", _
                                "小計", " ", " ", _
                                sumData.件数.ToString, sumData.日数.ToString, sumData.金額.ToString, _
                                " ", _
                                " ", _
                                " ", " " _
                    })
                    様式データ一.Add(valList)
                End If
            End If
            ' Advances to the next category label for each array, whether or not that array
            ' produced rows.
            cate位置 += 1
            valList = New List(Of String)
        Next

        ' Output is "<prefix>_様式一.csv" inside seikyuPath.
        Dim csvFullPath As String = seikyuPath & "\" & fn & "_様式一.csv"
        writeCSV(csvFullPath, colList, 様式データ一)
        様式データ一.Clear()
    End Sub
    ''' <summary>
    ''' Builds form two from the 国保 and 退職者 records. It groups them by insurer, sums each group into
    ''' the aggregator's 国保 buckets and 公費 array, then writes category rows and 公費 rows per group
    ''' before clearing.
    ''' </summary>
    Private Sub MakeCsv様式第二(ByVal myData As 医療請求_集計, ByVal 対象年月別_医療_csv様式二 As List(Of cデータ_医療_保険請求), ByVal cate様式二() As String, ByVal seikyuPath As String, ByVal colList As List(Of String), ByVal fn As String)
        ' Grouping only works if records of one insurer are adjacent, which this sort provides.
        Dim wTaisyokushaData As List(Of cデータ_医療_保険請求) = 医療請求_集計.保険者番号でソート(対象年月別_医療_csv様式二)
        Dim ha As Integer = 0
        ' beforeSya starts as an empty record. It is only read once ha > 0, and by then it has
        ' been set from the previous record.
        Dim beforeSya As cデータ_医療_保険請求 = New cデータ_医療_保険請求
        Dim beforeSyaNo As String = ""
        Dim sya As String = ""
        Dim 様式データ As List(Of List(Of String)) = New List(Of List(Of String))
        Dim valList As List(Of String) = New List(Of String)

        For Each getData1 As cデータ_医療_保険請求 In wTaisyokushaData
            ' InStr looks for 保険種類 inside the literal "退職者", not the other way round, so this is
            ' true only when 保険種類 is part of that text. The checks further down search the other
            ' way round.
            If 0 < InStr("退職者", getData1.保険種類) Then
                ' Mid(…, 3) drops the first two characters, so "AB1234" becomes "1234" for the
                ' group comparison.
                sya = Mid(getData1.保険者番号, 3)
            Else
                sya = getData1.保険者番号
            End If
            '保険者番号変わる・・個人から本体へ書き込み
            If ha <> 0 AndAlso beforeSyaNo <> sya Then
                myData.集計_国保()
                '国保
                For kokho As Integer = 0 To cate様式二.Length - 1
                    ' The indices 4 to 6 of cate国保 are the 退職者 categories. Their rows get "67"
                    ' prefixed to the insurer number, so "123456" becomes "67123456".
                    If kokho = 4 OrElse kokho = 5 Then
                        valList.Add("67" & beforeSya.保険者番号)
                    ElseIf kokho = 6 Then
                        valList.Add("67" & beforeSya.保険者番号)
                    Else
                        valList.Add(beforeSya.保険者番号)
                    End If
                    valList.Add(beforeSya.保険者名)
                    valList.Add("医療保険")
                    valList.Add(cate様式二(kokho))
                    valList.Add(" ")
                    valList.Add(" ")
                    valList.Add(" ")
                    valList.Add(" ")
                    valList.Add(myData.データ_国保_保険者別(kokho).件数.ToString)
                    valList.Add(myData.データ_国保_保険者別(kokho).日数.ToString)
                    valList.Add(myData.データ_国保_保険者別(kokho).金額.ToString)
                    valList.Add(myData.データ_国保_保険者別(kokho).負担金額.ToString)

                    valList.Add(" ")
                    valList.Add(" ")
                    valList.Add(" ")
                    If 0 < fc.ToInt(valList(8), False) Then
                        様式データ.Add(valList)
                    End If
                    valList = New List(Of String)
                Next
                '公費
                For kouFu As Integer = 0 To UBound(myData.公費)
                    Dim keyValue As String = "0"
                    If 10 > kouFu Then
                        keyValue += kouFu.ToString
                    Else
                        keyValue = kouFu.ToString
                    End If
                    If kouFu = 4 OrElse kouFu = 5 Then
                        valList.Add("67" & beforeSya.保険者番号)
                    ElseIf kouFu = 6 Then
                        valList.Add("67" & beforeSya.保険者番号)
                    Else
                        valList.Add(beforeSya.保険者番号)
                    End If
                    valList.Add(beforeSya.保険者名)
                    valList.Add("公費負担")
                    valList.Add("公費負担医療")
                    valList.Add(" ")
                    valList.Add(keyValue)
                    valList.Add(" ")
                    valList.Add(" ")
                    valList.Add(myData.公費(kouFu).件数.ToString)
                    valList.Add(myData.公費(kouFu).日数.ToString)
                    valList.Add(myData.公費(kouFu).金額.ToString)
                    valList.Add(myData.公費(kouFu).負担金額.ToString)
                    valList.Add(" ")
                    valList.Add(" ")
                    valList.Add(" ")
                    If 0 < fc.ToInt(valList(8), False) Then
                        様式データ.Add(valList)
                    End If
                    valList = New List(Of String)
                Next
                ' Resets the group buckets so the next insurer starts from zero.
                myData.clear_国保()
            End If
            'もし、公費負担者番号があるなら
            '公費共通減免で保持しとく
            If "" <> getData1.公費負担者番号(0) Then
                Dim houbetu As Integer = fc.ToInt(Mid(getData1.公費負担者番号(0), 1, 2), False)
                myData.公費(houbetu).add(getData1.実日数_公費１, getData1.請求金額_公費１, getData1.負担金額_公費１)
                If "" <> getData1.公費負担者番号(1) Then
                    houbetu = fc.ToInt(Mid(getData1.公費負担者番号(1), 1, 2), False)
                    myData.公費(houbetu).add(getData1.実日数_公費２, getData1.請求金額_公費２, getData1.負担金額_公費２)
                End If
            End If
            ' Here InStr looks for "国保" inside 保険種類, so "国保・公" also matches. A record whose 本人_家族
            ' fits no case adds nothing to the insurance buckets, but its 公費 amounts were already
            ' added above.
            If 0 < InStr(getData1.保険種類, "国保") Then
                Select Case getData1.本人_家族
                    Case "高齢" : myData.国保_高齢一般.add(getData1.実日数_保険, getData1.請求金額_保険, getData1.様式記載用_負担額)
                    Case "高齢７" : myData.国保_高齢７割.add(getData1.実日数_保険, getData1.請求金額_保険, getData1.様式記載用_負担額)
                    Case "本人", "家族" : myData.国保_本人家族.add(getData1.実日数_保険, getData1.請求金額_保険, getData1.様式記載用_負担額)
                    Case "６歳" : myData.国保_６歳.add(getData1.実日数_保険, getData1.請求金額_保険, getData1.様式記載用_負担額)
                End Select
            ElseIf 0 < InStr(getData1.保険種類, "退職者") Then
                Select Case getData1.本人_家族
                    Case "本人" : myData.退職者_本人.add(getData1.実日数_保険, getData1.請求金額_保険, getData1.様式記載用_負担額)
                    Case "家族" : myData.退職者_家族.add(getData1.実日数_保険, getData1.請求金額_保険, getData1.様式記載用_負担額)
                    Case "６歳" : myData.退職者_６歳.add(getData1.実日数_保険, getData1.請求金額_保険, getData1.様式記載用_負担額)
                End Select
            End If
            ha += 1
            ' After the last record, its own group is written with getData1 as the insurer. A
            ' one-record list is written only here.
            If ha = wTaisyokushaData.Count Then

                myData.集計_国保()
                For kokho As Integer = 0 To UBound(cate様式二)
                    If kokho = 4 OrElse kokho = 5 Then
                        valList.Add("67" & getData1.保険者番号)
                    ElseIf kokho = 6 Then
                        valList.Add("67" & getData1.保険者番号)
                    Else
                        valList.Add(getData1.保険者番号)
                    End If
                    valList.Add(getData1.保険者名)
                    valList.Add("医療保険")
                    valList.Add(cate様式二(kokho))
                    valList.Add(" ")
                    valList.Add(" ")
                    valList.Add(" ")
                    valList.Add(" ")
                    valList.Add(myData.データ_国保_保険者別(kokho).件数.ToString)
                    valList.Add(myData.データ_国保_保険者別(kokho).日数.ToString)
                    valList.Add(myData.データ_国保_保険者別(kokho).金額.ToString)
                    valList.Add(myData.データ_国保_保険者別(kokho).負担金額.ToString)

                    valList.Add(" ")
                    valList.Add(" ")
                    valList.Add(" ")
                    If 0 < fc.ToInt(valList(8), False) Then
                        様式データ.Add(valList)
                    End If
                    valList = New List(Of String)
                Next
                For kouFu As Integer = 0 To UBound(myData.公費)
                    Dim keyValue As String = "0"
                    If 10 > kouFu Then
                        keyValue += kouFu.ToString
                    Else
                        keyValue = kouFu.ToString
                    End If
                    If kouFu = 4 OrElse kouFu = 5 Then
                        valList.Add("67" & getData1.保険者番号)
                    ElseIf kouFu = 6 Then
                        valList.Add("67" & getData1.保険者番号)
                    Else
                        valList.Add(getData1.保険者番号)
                    End If
                    valList.Add(getData1.保険者名)
                    valList.Add("公費負担")
                    valList.Add("公費負担医療")
                    valList.Add(" ")
                    valList.Add(keyValue)
                    valList.Add(" ")
                    valList.Add(" ")
                    valList.Add(myData.公費(kouFu).件数.ToString)
                    valList.Add(myData.公費(kouFu).日数.ToString)
                    valList.Add(myData.公費(kouFu).金額.ToString)
                    valList.Add(myData.公費(kouFu).負担金額.ToString)
                    valList.Add(" ")
                    valList.Add(" ")
                    valList.Add(" ")
                    If 0 < fc.ToInt(valList(8), False) Then
                        様式データ.Add(valList)
                    End If
                    valList = New List(Of String)
                Next
                myData.clear_国保()
            Else
                ' The previous-record values are updated only when more records follow.
                beforeSyaNo = sya
                beforeSya = getData1
            End If
        Next
        ' Output is "<prefix>_様式二.csv".
        Dim csvFullPath As String = seikyuPath & "\" & fn & "_様式二.csv"
        writeCSV(csvFullPath, colList, 様式データ)
        様式データ.Clear()
    End Sub
    ''' <summary>
    ''' Builds form three from the 後期 records, in the same group-and-flush pattern as form two. It
    ''' groups by the full 保険者番号 and leaves the insurer number and name columns blank.
    ''' </summary>
    Private Sub MakeCsv様式三(ByVal myData As 医療請求_集計, ByVal 対象年月別_医療_csv様式三 As List(Of cデータ_医療_保険請求), ByVal cate様式三() As String, ByVal seikyuPath As String, ByVal colList As List(Of String), ByVal fileName As String)

        Dim ha As Integer = 0
        Dim wkouki As List(Of cデータ_医療_保険請求) = 医療請求_集計.保険者番号でソート(対象年月別_医療_csv様式三)
        Dim beforeHokenjya As cデータ_医療_保険請求 = New cデータ_医療_保険請求

        Dim 様式データ As List(Of List(Of String)) = New List(Of List(Of String))
        Dim valList As List(Of String) = New List(Of String)
        For Each getData1 As cデータ_医療_保険請求 In wkouki
            '保険者番号変わる・・
            If ha <> 0 AndAlso beforeHokenjya.保険者番号 <> getData1.保険者番号 Then
                myData.集計_後期()

                For kokho As Integer = 0 To UBound(cate様式三)
                    valList.Add(" ")
                    valList.Add(" ")
                    valList.Add("医療保険")
                    valList.Add(cate様式三(kokho))
                    valList.Add(" ")
                    valList.Add(" ")
                    valList.Add(" ")
                    valList.Add(" ")
                    valList.Add(myData.データ_後期高齢_保険者別(kokho).件数.ToString)
                    valList.Add(myData.データ_後期高齢_保険者別(kokho).日数.ToString)
                    valList.Add(myData.データ_後期高齢_保険者別(kokho).金額.ToString)
                    valList.Add(myData.データ_後期高齢_保険者別(kokho).負担金額.ToString)
                    valList.Add(" ")
                    valList.Add(" ")
                    valList.Add(" ")
                    If 0 < fc.ToInt(valList(8), False) Then
                        様式データ.Add(valList)
                    End If
                    valList = New List(Of String)
                Next

                For kouFu As Integer = 0 To UBound(myData.公費)
                    valList.Add(" ")
                    valList.Add(" ")
                    valList.Add("公費負担")
                    valList.Add("公費負担医療")
                    valList.Add(" ")
                    ' 法別番号 is written unpadded here, so index 5 gives "5", not "05" as in forms
                    ' one and two.
                    valList.Add(kouFu.ToString)
                    valList.Add(" ")
                    valList.Add(" ")
                    valList.Add(myData.公費(kouFu).件数.ToString)
                    valList.Add(myData.公費(kouFu).日数.ToString)
                    valList.Add(myData.公費(kouFu).金額.ToString)
                    valList.Add(myData.公費(kouFu).負担金額.ToString)
                    valList.Add(" ")
                    valList.Add(" ")
                    valList.Add(" ")
                    If 0 < fc.ToInt(valList(8), False) Then
                        様式データ.Add(valList)
                    End If
                    valList = New List(Of String)
                Next

                myData.clear_後期()
            End If
            '公費負担者番号があるなら
            If "" <> getData1.公費負担者番号(0) Then
                Dim houbetu As Integer = fc.ToInt(Mid(getData1.公費負担者番号(0), 1, 2), False)
                myData.公費(houbetu).add(getData1.実日数_公費１, getData1.請求金額_公費１, getData1.負担金額_公費１)
                If "" <> getData1.公費負担者番号(1) Then
                    houbetu = fc.ToInt(Mid(getData1.公費負担者番号(1), 1, 2), False)
                    myData.公費(houbetu).add(getData1.実日数_公費２, getData1.請求金額_公費２, getData1.負担金額_公費２)
                End If
            End If

            ' Only 高齢 and 高齢７ feed the insurance buckets. Other 本人_家族 values contribute only their
            ' 公費 amounts.
            If getData1.本人_家族 = "高齢" Then
                myData.後期_高齢一般.add(getData1.実日数_保険, getData1.請求金額_保険, getData1.様式記載用_負担額)

            ElseIf getData1.本人_家族 = "高齢７" Then
                myData.後期_高齢７割.add(getData1.実日数_保険, getData1.請求金額_保険, getData1.様式記載用_負担額)

            End If
            ha = ha + 1
            ' The final group is written once the last record has been added.
            If ha = wkouki.Count Then
                'ループ終わり
                myData.集計_後期()

                For kokho As Integer = 0 To UBound(cate様式三)
                    valList.Add(" ")
                    valList.Add(" ")
                    valList.Add("医療保険")
                    valList.Add(cate様式三(kokho))
                    valList.Add(" ")
                    valList.Add(" ")
                    valList.Add(" ")
                    valList.Add(" ")
                    valList.Add(myData.データ_後期高齢_保険者別(kokho).件数.ToString)
                    valList.Add(myData.データ_後期高齢_保険者別(kokho).日数.ToString)
                    valList.Add(myData.データ_後期高齢_保険者別(kokho).金額.ToString)
                    valList.Add(myData.データ_後期高齢_保険者別(kokho).負担金額.ToString)
                    valList.Add(" ")
                    valList.Add(" ")
                    valList.Add(" ")
                    If 0 < fc.ToInt(valList(8), False) Then
                        様式データ.Add(valList)
                    End If
                    valList = New List(Of String)
                Next

                For kouFu As Integer = 0 To UBound(myData.公費)
                    valList.Add(" ")
                    valList.Add(" ")
                    valList.Add("公費負担")
                    valList.Add("公費負担医療")
                    valList.Add(" ")
                    valList.Add(kouFu.ToString)
                    valList.Add(" ")
                    valList.Add(" ")
                    valList.Add(myData.公費(kouFu).件数.ToString)
                    valList.Add(myData.公費(kouFu).日数.ToString)
                    valList.Add(myData.公費(kouFu).金額.ToString)
                    valList.Add(myData.公費(kouFu).負担金額.ToString)
                    valList.Add(" ")
                    valList.Add(" ")
                    valList.Add(" ")
                    If 0 < fc.ToInt(valList(8), False) Then
                        様式データ.Add(valList)
                    End If
                    valList = New List(Of String)
                Next

            Else
                beforeHokenjya = getData1
            End If
        Next

        ' Output is "<prefix>_様式三.csv".
        Dim csvFullPath As String = seikyuPath & "\" & fileName & "_様式三.csv"
        writeCSV(csvFullPath, colList, 様式データ)
        様式データ.Clear()
    End Sub
    ''' <summary>
    ''' Returns True, meaning hide the field, only while hideH26年改正時追加フィールド is set and the name
    ''' contains one of the listed fragments or equals one of the two exact names. Otherwise the
    ''' function ends without a Return and yields False.
    ''' </summary>
    Private Function checkH26年改正時追加フィールド(ByVal name As String) As Boolean
        If hideH26年改正時追加フィールド Then
            If InStr(name, "３人以上") > 0 Then Return True
            If InStr(name, "精神指示期間") > 0 Then Return True
            If InStr(name, "精神特別指示") > 0 Then Return True
            If InStr(name, "精神科複数回訪問加算") > 0 Then Return True
            If InStr(name, "精神科重症患者早期集中支援管理連携加算") > 0 Then Return True
            If "訪問した住所" = name Then Return True
            If "特記事項７_同一日" = name Then Return True
            If InStr(name, "_フィールド") > 0 Then Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Writes every field of every record as a detail file, one file per input list. The file is
    ''' named with that list's month and 保険種類.
    ''' </summary>
    Private Sub MakeCsv様式四(ByVal wNengetu As Integer, ByVal 対象年月別_医療_csv様式一 As List(Of cデータ_医療_保険請求), ByVal 対象年月別_医療_csv様式二 As List(Of cデータ_医療_保険請求), ByVal 対象年月別_医療_csv様式三 As List(Of cデータ_医療_保険請求), ByVal seikyuPath As String)
        Dim colList As New List(Of String)
        ' Column names come from MyPublicFields with the same filter as the value loop below, so
        ' headers and values stay aligned only while both loops use the same order and the same
        ' check.
        For Each getField As System.Reflection.FieldInfo In cデータ_医療_保険請求.MyPublicFields
            If checkH26年改正時追加フィールド(getField.Name) Then Continue For
            colList.Add(getField.Name)
        Next

        Dim 様式データ As List(Of List(Of String)) = New List(Of List(Of String))
        Dim valList As List(Of String) = New List(Of String)
        Dim val As String = "" '保険種類

        ' The lists are handled in the fixed order 社保, 国保/退職者, 後期.
        Dim 請求データ As New List(Of List(Of cデータ_医療_保険請求))
        請求データ.AddRange(New List(Of cデータ_医療_保険請求)() _
                         {対象年月別_医療_csv様式一, 対象年月別_医療_csv様式二, 対象年月別_医療_csv様式三}
                        )
        For Each getLst As List(Of cデータ_医療_保険請求) In 請求データ

            For Each getData As cデータ_医療_保険請求 In getLst
                With getData
                    ' The label is taken from the list's first record, and replaced while it is
                    ' still "公費". The wNengetu parameter is overwritten with that record's month,
                    ' so each file's month follows its records.
                    If "" = val OrElse "公費" = val Then '保険種別があれば設定なし
                        val = .保険種類
                        wNengetu = .出力対象年月
                    End If

                    valList = New List(Of String)
                    For Each fInfo As System.Reflection.FieldInfo In cデータ_医療_保険請求.MyPublicFields
                        If checkH26年改正時追加フィールド(fInfo.Name) Then Continue For
                        Dim insertData As String = ""
                        If Not fInfo.GetValue(getData) Is Nothing Then
                            insertData = fInfo.GetValue(getData).ToString
                            ' An unset DateTime prints as this text and is written as an empty
                            ' value.
                            If "0001/01/01 0:00:00" = insertData Then insertData = ""

                            ' Array fields are joined with "^" and quoted: {1,2,3} builds
                            ' "1^2^3^", which is trimmed to "1^2^3" and written as "1^2^3" in
                            ' quotes.
                            If "Int32[]" = fInfo.FieldType.Name Then
                                Dim insertArry() As Integer = fInfo.GetValue(getData)
                                insertData = ""
                                For Each checkValue As Integer In insertArry
                                    insertData &= checkValue & "^"
                                Next
                                ' Removes the trailing caret. {5} gives "5^" and then "5". An
                                ' empty array leaves "", which becomes two quote marks.
                                If 1 < Len(insertData) Then insertData = Mid(insertData, 1, Len(insertData) - 1)
                                insertData = """" & insertData & """"
                            ElseIf "String[]" = fInfo.FieldType.Name Then
                                Dim insertArry() As String = fInfo.GetValue(getData)
                                insertData = ""
                                For Each checkValue As String In insertArry
                                    insertData &= checkValue & "^"
                                Next
                                If 1 < Len(insertData) Then insertData = Mid(insertData, 1, Len(insertData) - 1)
                                insertData = """" & insertData & """"
                            End If
                        End If
                        ' String fields are always quoted, and a Nothing string becomes two quote
                        ' marks. Numbers, dates and other types stay unquoted.
                        If "String" = fInfo.FieldType.Name Then insertData = """" & insertData & """"
                        valList.Add(insertData)
                    Next
                    様式データ.Add(valList)
                End With
            Next
            ' A file is written only if the list had records, because val is set only inside the
            ' record loop. Its name is like "<和暦YM>分_医療保険請求データ_様式四(社保)_明細.csv".
            If "" <> val Then
                Dim 保険種類 As String = fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(wNengetu), False) & "分_医療保険請求データ_様式四(" & val & ")_明細.csv"
                Dim csvFullPath As String = seikyuPath & "\" & 保険種類
                writeCSV(csvFullPath, colList, 様式データ)
                様式データ.Clear()
                ' Clearing val lets the next list take its own label and month.
                val = ""
            End If
        Next

    End Sub
    ''' <summary>
    ''' List(Of List(of String))をCSVに変換
    ''' </summary>
    ''' <param name="csvFullPath">csvパス</param>
    ''' <param name="colList">列名のList</param>
    ''' <param name="valListOfList">行データのList</param>
    '''**************************************************
    Private Shared Sub writeCSV(ByVal csvFullPath As String, ByVal colList As List(Of String), ByVal valListOfList As List(Of List(Of String)))
        Dim insertLine As String = ""
        Dim oneRowString As String = ""

        For Each valName As String In colList
            ' A comma goes before each value except the first of the line.
            If "" <> oneRowString Then oneRowString &= ","
            oneRowString &= """" & valName & """"
        Next
        insertLine &= oneRowString

        For Each valList As List(Of String) In valListOfList
            oneRowString = ""
            For Each val As String In valList
                If "" <> oneRowString Then oneRowString &= ","
                oneRowString &= val
            Next
            ' Rows are joined with CRLF here and split back into lines for WriteAllLines, which
            ' replaces any existing file at the path.
            insertLine &= vbCrLf & oneRowString
        Next
        '出力をシステム既定の文字コード（Shift JIS）で実行
        System.IO.File.WriteAllLines(csvFullPath, Split(insertLine, vbCrLf), System.Text.Encoding.Default)
    End Sub
#End Region
End Class
