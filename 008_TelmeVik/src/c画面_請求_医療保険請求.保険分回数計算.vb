' Computes the count kept in 公費含む回数(0) for each medical home-nursing record of a month, and holds
' the helpers for CSV output: they empty the temp folder, group billing data by output month and
' write one CSV per group. Calc_医療_本体の保険分回数 walks the filtered records in list order. Fixed codes
' get a count of 1, and 精神基本療養費Ⅱ records are capped at three service days per week, optionally
' looking back into the previous month's plan data. Codes in the linked-code table count only the
' days that no earlier linked record already used. For CSV output, records are grouped first with
' create対象年月別_全請求データ_リストOfリスト, then each group goes to CsvCreatorOf医療請求 with the temp folder path
' that do医療請求CSVデータ_クリーンアップ also uses.
Option Strict On
Option Explicit On

Partial Public Class c画面_請求_医療保険請求
    Inherits c画面_基本

#Region "クライアントフォーム"

#End Region

    ''' <summary>
    ''' Changes the passed records in place, rewriting 公費含む回数(0) and sometimes clearing entries in
    ''' row 0 of 日付リスト.サービス日. i月単位情報 is needed only to look back into the previous month. When it is
    ''' Nothing, services done before day 1 in a week that starts in the previous month count as
    ''' zero.
    ''' </summary>
    Public Shared Sub Calc_医療_本体の保険分回数(ByVal i当月の提供票リスト As List(Of c請求_基本), Optional ByVal i月単位情報 As c請求_月単位情報 = Nothing)
        Dim Cs_1提供票分 As New List(Of c請求_基本)
        ' 医療レコードを取得
        For Each cs請求書 As c請求_基本 In i当月の提供票リスト
            ' Records that fail this code check are left untouched, and later steps never see
            ' them, not even as earlier records in the overlap count.
            If mAdo_Welnolio.Is医療訪問看護_サービスコード(cs請求書.サービスコード) Then
                Cs_1提供票分.Add(cs請求書)
            End If
        Next
        ' Dates dropped while handling a 精神基本療養費Ⅱ record are kept per parent record, so they
        ' are still present when later records run. A child record only picks them
        ' up if its parent comes earlier in Cs_1提供票分.
        Dim dic減算対象日付 As New Dictionary(Of Object, List(Of Integer))
        ' 回数計算処理
        For Each c1 As c請求_基本 In Cs_1提供票分
            Select Case c1.サービスコード
                Case c月間スケジュール13_訪問看護.Code医療_訪問看護ターミナルケア療養費, _
                     c月間スケジュール13_訪問看護.Code医療_訪問看護情報提供療養費, _
                     c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅰがん看, _
                     c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅰ褥瘡看, _
                     c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅱがん看, _
                     c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅱ褥瘡看
                    ' These codes are billed once per record whatever their days are, so the count
                    ' is forced to 1 and the rest of the loop is skipped.
                    c1.公費含む回数(0) = 1
                    Continue For
                Case c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅲ正看, _
                     c月間スケジュール13_訪問看護.Code医療_基本療養費ⅢＰＴ等, _
                     c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅣＯＴ, _
                     c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅳ正看
                    ' The count is capped at 2, but unlike the case above there is no Continue
                    ' For, so the record still goes through the checks below.
                    If 2 < c1.公費含む回数(0) Then
                        c1.公費含む回数(0) = 2
                    End If
            End Select
            ' Records whose code is in this table take the overlap branch below. The table is
            ' rebuilt for each record, and its order does not matter because it is only searched
            ' for membership.
            Dim cs精神基本療養費IIIcode() As String = { _
                                                        c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅰ准看３, _
                                                        c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅰ准看４, _
                                                        c月間スケジュール13_訪問看護.Code医療_基本療養費ⅠＰＴ等３, _
                                                        c月間スケジュール13_訪問看護.Code医療_基本療養費ⅠＰＴ等４, _
                                                        c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅰ正看３, _
                                                        c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅰ正看４, _
                                                        c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅱ准看３, _
                                                        c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅱ准看４, _
                                                        c月間スケジュール13_訪問看護.Code医療_基本療養費ⅡＰＴ等３, _
                                                        c月間スケジュール13_訪問看護.Code医療_基本療養費ⅡＰＴ等４, _
                                                        c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅱ正看３, _
                                                        c月間スケジュール13_訪問看護.Code医療_基本療養費Ⅱ正看４, _
                                                        "A315", _
                                                        "A316", _
                                                        "A313", _
                                                        "A314", _
                                                        "A311", _
                                                        "A312", _
                                                        c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ准看３_30分未満, _
                                                        c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ准看３_30分以上, _
                                                        c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ准看４_30分未満, _
                                                        c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ准看４_30分以上, _
                                                        c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅠＯＴ３_30分未満, _
                                                        c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅠＯＴ３_30分以上, _
                                                        c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅠＯＴ４_30分未満, _
                                                        c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅠＯＴ４_30分以上, _
                                                        c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ正看３_30分未満, _
                                                        c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ正看３_30分以上, _
                                                        c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ正看４_30分未満, _
                                                        c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅰ正看４_30分以上, _
                                                        c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ准看３_30分未満, _
                                                        c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ准看３_30分以上, _
                                                        c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ准看４_30分未満, _
                                                        c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ准看４_30分以上, _
                                                        c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅢＯＴ３_30分未満, _
                                                        c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅢＯＴ３_30分以上, _
                                                        c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅢＯＴ４_30分未満, _
                                                        c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅢＯＴ４_30分以上, _
                                                        c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ正看３_30分未満, _
                                                        c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ正看３_30分以上, _
                                                        c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ正看４_30分未満, _
                                                        c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅲ正看４_30分以上, _
                                                        "A341", _
                                                        "A342", _
                                                        "A343", _
                                                        "A344", _
                                                        "A331", _
                                                        "A332", _
                                                        "A333", _
                                                        "A334", _
                                                        "A321", _
                                                        "A322", _
                                                        "A323", _
                                                        "A324" _
                                                                    }
            ' b becomes True when c1's code is found in the table.
            Dim b As Boolean = False
            For Each s紐付具体コード As String In cs精神基本療養費IIIcode
                If s紐付具体コード = c1.サービスコード Then
                    b = True
                    Exit For
                End If
            Next
            If b = False Then
                If c1.サービスコード = c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅱ正看 OrElse _
                    c1.サービスコード = c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅡＯＴ Then
                    ' 精神療養費ⅡOT/Ⅱ正看 30分以上 シリーズ
                    '  週に３回まで

                    Dim is_同週 As DateTime = Nothing
                    ' Days already counted in finished weeks of this month are added up here.
                    Dim i同週の初日前に実施した回数 As Integer = 0
                    ' Previous-month services added to the first week's count, taken out again
                    ' after the loop.
                    Dim i精神療養費_２_公費以外レコードに移動した回数 As Integer = 0
                    ' Counted days in the week being scanned, capped at 3.
                    Dim i精神療養費_２_今週実施した回数 As Integer = 0
                    Dim i As Integer = 1
                    Dim cl減算対象日付 As New List(Of Integer)
                    ' The list is stored before the loop, so a child record processed later finds
                    ' an entry even when no day was dropped.
                    dic減算対象日付(c1) = cl減算対象日付
                    Do
                        ' is_同週 starts as Nothing, which for DateTime equals MinValue, so only the
                        ' pass for day 1 takes this branch.
                        If DateTime.MinValue = is_同週 Then
                            ' 初回
                            is_同週 = fc.d日付関係.週初日(fc.d日付関係.西暦YMD_Date日指定(c1.サービス開始_日時, i))
                            ' 本体レコード以前のサービス実施を除外
                            If fc.d日付関係.西暦YM_Int(is_同週) < fc.d日付関係.西暦YM_Int(c1.サービス開始_日時) Then
                                ' This branch runs only when the first week began in the previous
                                ' month.
                                If Not i月単位情報 Is Nothing Then
                                    ' 前月のサービス実施を加味する
                                    Dim li_Ado As cAdo = fc.AdoObj_Seq
                                    Dim i月末 As DateTime = fc.d日付関係.月末(is_同週)
                                    ' The key is the user FK plus "_" and the previous month's
                                    ' year-month, and it is matched below as a LIKE prefix.
                                    Dim is_予定FK_検索_and As String = _
                                        i月単位情報.FK_利用者 & "_" & fc.d日付関係.西暦YM_Int(is_同週)
                                    ' Both table names are taken for plan data, not actual
                                    ' results.
                                    Dim cs_TBL名_請求_月単位情報 As String = c医療_請求_月単位情報.get__TBL名(en.プランまたは実績.プラン)
                                    Dim cs_TBL名_請求_月ごとデータ As String = c医療_月間DB_データ._TBL名(en.プランまたは実績.プラン)
                                    Dim s As String
                                    ' Joins the monthly data rows (B) to monthly info rows (A)
                                    ' whose FK_メイン starts with the key, whose 状態 is not "試算" and
                                    ' that are not deleted. It keeps only B rows from the week's
                                    ' first day to the end of that previous month.
                                    s = String.Format("select B.* FROM [{0}] AS B,(SELECT FK_メイン, 状態 FROM [{1}] " & _
                                                                    "WHERE (FK_メイン LIKE '{2}%') " & "AND (状態 <> '{3}') " & _
                                                                    "AND (レコード削除情報 IS NULL)) " & "AS A " & _
                                                                    "where (B.サービス開始日時 BETWEEN '{4}' AND '{5}') " & "AND (B.FK_メイン = A.FK_メイン) " & _
                                                                    "AND (レコード削除情報 IS NULL)", _
                                                   cs_TBL名_請求_月ごとデータ, _
                                                   cs_TBL名_請求_月単位情報, _
                                                   is_予定FK_検索_and.Replace("'", "''"), _
                                                   "試算", _
                                                   fc.d日付関係.西暦YMD(is_同週) & " 00:00:00", _
                                                   fc.d日付関係.西暦YMD(i月末) & " 23:59:59"
                                                  )

                                    '// 対象レコードを取得
                                    li_Ado.GetRs_SelectAll("", s, "")
                                    ' The rows are read completely into a list before counting,
                                    ' and li_Ado is advanced with MoveNext until EOF.
                                    Dim list As New List(Of c医療_月間DB_データ)
                                    While li_Ado.EOF = False
                                        Dim cs新生医療レコード As New c医療_月間DB_データ
                                        cs新生医療レコード.LoadData_Ado(li_Ado)

                                        list.Add(cs新生医療レコード)
                                        li_Ado.MoveNext()
                                    End While

                                    For Each c_ As c医療_月間DB_データ In list
                                        ' Each previous-month 精神療養費Ⅱ row fills one of the three
                                        ' weekly slots. It is also counted as moved, so it is
                                        ' subtracted from this record's total at the end.
                                        If c_._療養費区分 = c医療_月間DB_データ.en療養費区分.精神療養費Ⅱ Then
                                            i精神療養費_２_今週実施した回数 += 1
                                            i精神療養費_２_公費以外レコードに移動した回数 += 1
                                        End If
                                    Next
                                End If
                            End If
                        Else
                            ' 週・初回以外
                            If is_同週 <> fc.d日付関係.週初日(fc.d日付関係.西暦YMD_Date日指定(c1.サービス開始_日時, i)) Then
                                ' When day i falls in a new week, the finished week's count is
                                ' added to the total and the weekly count starts again from zero.
                                i同週の初日前に実施した回数 += i精神療養費_２_今週実施した回数
                                i精神療養費_２_今週実施した回数 = 0
                                is_同週 = fc.d日付関係.週初日(fc.d日付関係.西暦YMD_Date日指定(c1.サービス開始_日時, i))
                            End If
                        End If
                        ' Row 8 of day i being positive marks a service on that day. Days with no
                        ' service never touch the counters.
                        If 0 < c1.日付リスト.サービス日(8, i) Then
                            ' 今週実施した回数が３回未満
                            If 3 > i精神療養費_２_今週実施した回数 Then
                                i精神療養費_２_今週実施した回数 += 1
                            Else
                                ' i精神療養費_２_今週実施した回数 は貯めていき、
                                ' 週・初回でまとめて同週の初日前に実施した回数 += i精神療養費_２_今週実施した回数
                                cl減算対象日付.Add(i)
                                ' A fourth or later service day in one week is cleared from row 0
                                ' and its day number is recorded, so child records can clear the
                                ' same day.
                                c1.日付リスト.サービス日(0, i) = 0
                                c1.公費含む回数(0) -= 1
                            End If
                        End If
                        i += 1
                    Loop While 31 >= i
                    ' Adds the last week, removes the previous-month rows and overwrites the
                    ' count, which also replaces the decrements made inside the loop. Example: two
                    ' 精神療養費Ⅱ rows in the previous month and services on days 1, 2 and 3 of the
                    ' same week. Day 1 brings the week to 3, days 2 and 3 are dropped, and the
                    ' result is 0 + 3 - 2 = 1.
                    i同週の初日前に実施した回数 += i精神療養費_２_今週実施した回数
                    i同週の初日前に実施した回数 -= i精神療養費_２_公費以外レコードに移動した回数
                    c1.公費含む回数(0) = i同週の初日前に実施した回数
                End If


                ' Runs for every record outside the linked-code table. Only children of a 精神基本療養費Ⅱ
                ' record are affected.
                If Not c1.親データ Is Nothing Then
                    If c1.親データ.サービスコード = c月間スケジュール13_訪問看護.Code医療_精神基本療養費Ⅱ正看 OrElse _
                       c1.親データ.サービスコード = c月間スケジュール13_訪問看護.Code医療_精神基本療養費ⅡＯＴ Then
                        Dim cl減算対象日付 As List(Of Integer) = Nothing
                        ' TryGetValue leaves cl減算対象日付 as Nothing when the parent was never
                        ' processed, and then nothing is changed.
                        dic減算対象日付.TryGetValue(c1.親データ, cl減算対象日付)
                        If Not cl減算対象日付 Is Nothing Then
                            ' For each day dropped from the parent, the child clears the same day
                            ' in row 0. If the child had a service there in row 8, its count is
                            ' lowered by 1.
                            For Each i As Integer In cl減算対象日付
                                If 0 <> i Then
                                    c1.日付リスト.サービス日(0, i) = 0
                                End If
                                If 0 <> c1.日付リスト.サービス日(8, i) Then
                                    c1.公費含む回数(0) -= 1
                                End If
                            Next
                        End If
                    End If
                End If
            Else
                ' ------------------------------------------------------------------------------------------------------
                ' -- 特別 - この指定の単位の他のレコード参照
                ' ------------------------------------------------------------------------------------------------------

                Dim cl特別計算時の他の基本療養費の日付別発生状況 As Integer = 0
                ' Counts the days on which c1 itself has a service in row 8.
                Dim i_ As Integer
                For i_ = 1 To 31
                    If 0 < c1.日付リスト.サービス日(8, i_) Then
                        cl特別計算時の他の基本療養費の日付別発生状況 += 1
                    End If
                Next
                ' A 32-element array indexed by day number 1 to 31. Index 0 is not used, and a day
                ' is set to 1 when any earlier linked record has a service on it.
                Dim cl他の基本療養費の日付別発生状況() As Integer = New Integer(31) {}  ' 1-31
                ' 現在処理中のレコードより前のレコード
                For Each c_ As c請求_基本 In Cs_1提供票分
                    Dim b紐付きコード表のメンバーコード As Boolean = False

                    Select Case c_.サービスコード
                        ' Terminal-care and information-provision records are passed over without
                        ' ending the scan, because their case body is empty.
                        Case c月間スケジュール13_訪問看護.Code医療_訪問看護ターミナルケア療養費, _
                             c月間スケジュール13_訪問看護.Code医療_訪問看護情報提供療養費
                        Case Else
                            ' Only records before c1 in Cs_1提供票分 are considered, so the result
                            ' depends on list order and the first linked record keeps all its
                            ' days.
                            If c1.Equals(c_) Then
                                Exit For
                            End If
                            For Each s紐付具体コード As String In cs精神基本療養費IIIcode
                                If s紐付具体コード = c_.サービスコード Then
                                    b紐付きコード表のメンバーコード = True
                                    Exit For
                                End If
                            Next
                            ' Earlier records whose code is not in the linked-code table do not
                            ' take days away from c1.
                            If Not b紐付きコード表のメンバーコード Then
                                Continue For
                            End If

                            For i__ As Integer = 1 To 31
                                If 0 < c_.日付リスト.サービス日(8, i__) Then
                                    cl他の基本療養費の日付別発生状況(i__) = 1
                                End If
                            Next
                    End Select
                Next
                ' Each day used both by c1 and by an earlier linked record subtracts 1.
                Dim i_重複回数 As Integer = 0
                For i_ = 1 To 31
                    If 0 < cl他の基本療養費の日付別発生状況(i_) AndAlso _
                        0 < c1.日付リスト.サービス日(8, i_) Then
                        i_重複回数 -= 1
                    End If
                Next
                ' Example: c1 has services on days 3, 5 and 10, and an earlier linked record has
                ' days 5, 10 and 12. The count is 3 + (-2) = 1.
                c1.公費含む回数(0) = (i_重複回数 + cl特別計算時の他の基本療養費の日付別発生状況)
            End If
        Next
    End Sub

    ''' <summary>未使用をデフォルトオーバーライド</summary>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        ' This screen reports that it shows no common list for the selected tab and category.
        Return en.XXリスト表示.リスト表示なし
    End Function

#Region "イベント - クライアント イベント"
    ''' <summary>
    ''' Unchecking the public-expense amount box also unchecks the "write even when 0 yen" box. That
    ''' box is enabled only while the amount box is checked.
    ''' </summary>
    Private Sub クライアントForm_chk負担金額_公費_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        With クライアントForm
            If Not .chk負担金額_公費.Checked Then
                .chk負担金額_公費_0円でも記載.Checked = False
            End If
            .chk負担金額_公費_0円でも記載.Enabled = .chk負担金額_公費.Checked
        End With
    End Sub
#End Region
    ''' <summary>
    ''' Folder name under the executable's path, used both by cleanup and as the CSV output
    ''' location.
    ''' </summary>
    Private Shared m医療_請求Tempフォルダ名 As String = "請求temp_医療"
    Private Shared m医療_請求CSVファイル名 As String = "医療保険請求データ"
    Private Shared m医療_excelフォルダ名 As String = "請求temp_医療２excel"
    ''' <summary>
    ''' The name starts with a backslash, so it is joined directly after a folder path.
    ''' </summary>
    Private Shared m医療_excelファイル名 As String = "\4.xlsx"

    ''' <summary>
    '''   データをセットしないでオブジェクトを作成する為のユーティリティ
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub csvWriteTest()
        ' Both objects are created and discarded, and nothing is written.
        Dim cl医療請求レコードs As New List(Of cデータ_医療_保険請求)
        Dim c1 As New cデータ_医療_保険請求
    End Sub
    ''' <summary>
    '''   3_1 Tempフォルダにファイルが残っていたら
    '''   excel出力データtempフォルダをクリーンナップ
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function do医療請求CSVデータ_クリーンアップ() As Boolean
        ' The folder is resolved against the running executable's path and created when missing.
        ' If it cannot be created, the result is False.
        Dim cs_保険請求temp出力ディレクトリ As String = fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成(m医療_請求Tempフォルダ名)
        If Not fc.fファイル関係.Isフォルダが存在(cs_保険請求temp出力ディレクトリ) Then
            If Not fc.fファイル関係.フォルダを作成(cs_保険請求temp出力ディレクトリ) Then
                Return False
            End If
        End If
        ' Only files inside the listed subfolders are deleted. The subfolders themselves stay.
        Dim dirs() As String = fc.fファイル関係.フォルダ名の全取得(cs_保険請求temp出力ディレクトリ, "*.*")
        For Each cs年月ディレクトリ As String In dirs
            Dim files() As String = Nothing
            ' An empty entry makes the method list the temp folder itself rather than a subfolder.
            If "" = cs年月ディレクトリ Then
                files = fc.fファイル関係.ファイル名の全取得(cs_保険請求temp出力ディレクトリ, "*.*")
            Else
                files = fc.fファイル関係.ファイル名の全取得(cs年月ディレクトリ, "*.*")
            End If
            For Each cs_file As String In files
                If "" <> cs_file Then
                    ' The first file that cannot be deleted stops the cleanup with False, and
                    ' later files stay in place.
                    If Not fc.fファイル関係.ファイルを削除(cs_file) Then
                        Return False
                    End If
                End If
            Next
        Next
        Return True
    End Function
    ''' <summary>
    '''   請求データの属する年月(10日支払いの場合は翌月)毎にリストに
    ''' </summary>
    ''' <param name="i請求データ_リストOfList"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function create対象年月別_全請求データ_リストOfリスト(ByVal i請求データ_リストOfList() As List(Of cデータ_医療_保険請求)) As List(Of List(Of cデータ_医療_保険請求))
        ' Groups are kept in the order in which their month first appears. Each group is created
        ' with one record, so reading item (0) is always possible.
        Dim list As New List(Of List(Of cデータ_医療_保険請求))
        For Each cl As List(Of cデータ_医療_保険請求) In i請求データ_リストOfList
            ' Empty input lists are skipped. Records from different input lists join the same
            ' group when their 出力対象年月 is equal.
            If 0 < cl.Count Then
                For Each c1 As cデータ_医療_保険請求 In cl
                    Dim b_ As Boolean = False
                    For Each cl_対象年月別_office As List(Of cデータ_医療_保険請求) In list
                        ' Linear search over existing groups. Example: records with months A, B, A
                        ' from any of the lists give [[A, A], [B]].
                        If cl_対象年月別_office(0).出力対象年月 = c1.出力対象年月 Then
                            cl_対象年月別_office.Add(c1)
                            b_ = True
                            Exit For
                        End If
                    Next
                    If Not b_ Then
                        Dim cl_対象年月1出力対象年月別_office As New List(Of cデータ_医療_保険請求)
                        cl_対象年月1出力対象年月別_office.Add(c1)
                        list.Add(cl_対象年月1出力対象年月別_office)
                    End If
                Next
            End If
        Next
        Return list
    End Function
    ''' <summary>
    '''   請求データリストからCSVデータ作成
    ''' </summary>
    ''' <param name="i請求データ_リストOfList">on(リスト)/off(リストOfリスト)</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function do医療請求CSVデータ作成(ByVal i請求データ_リストOfList() As List(Of cデータ_医療_保険請求)) As Boolean
        Dim return_ As Boolean
        Dim create_return As Boolean = False
        Dim b全月成功 As Boolean = True
        Dim lofl_対象年月別_all請求データ As New List(Of List(Of cデータ_医療_保険請求))
        ' The grouped result replaces the empty list created on the line above.
        lofl_対象年月別_all請求データ = create対象年月別_全請求データ_リストOfリスト(i請求データ_リストOfList)
        ' One creator instance is reused for all month groups, and every group is written under
        ' the same temp folder.
        Dim csvCreator As New CsvCreatorOf医療請求
        Dim s_請求Tempフォルダパス As String = fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成(m医療_請求Tempフォルダ名)
        For Each l As List(Of cデータ_医療_保険請求) In lofl_対象年月別_all請求データ
            ' In debug runs the call has no Try, so an exception reaches the caller unchanged.
            If fc._IsDebug() Then
                create_return = csvCreator._do医療請求CSVデータ作成(l, s_請求Tempフォルダパス)
            Else
                Try
                    create_return = csvCreator._do医療請求CSVデータ作成(l, s_請求Tempフォルダパス)
                Catch ex As Exception
                    ' Outside debug, the first exception shows a message box and returns False
                    ' right away, so later month groups are not written.
                    MsgBox("医療 請求データCSV出力でエラー発生 - " & ex.Message)
                    return_ = False
                    Return return_
                End Try
            End If
            ' A group that returns False does not stop the loop. The remaining months are still
            ' written before the result is computed.
            If Not create_return Then
                b全月成功 = False
            End If
        Next
        ' The result is False if any month fails. With no records the result is False.
        return_ = create_return AndAlso b全月成功
        Return return_
    End Function

End Class
