' Exports per-user billing data to CSV in one of two layouts: a detailed record file, with an "01"
' header, "02" data rows and an "03" trailer, or a one-row-per-user summary list. Exec chooses the
' layout, then GetCSVFilePath asks for the save path before either writer runs. Both writers read
' shared state from c印刷_利用者請求書 and cデータ_請求_利用者請求書: the user list, the invoice data list, the
' billing month and the issue date. Both skip users with no invoice rows, and users with a zero
' total when zero-yen printing is off. Unless fc.IsUnitTesting is set, both ask for confirmation
' before cCsvFile.WriteAll writes the line array.
Option Strict Off
Imports VB = Microsoft.VisualBasic

Public Class cCSV_利用者請求データ_詳細
    ''' <summary>
    ''' The detailed export is reachable only when the debug INI flag is on; otherwise the summary
    ''' list is always produced.
    ''' </summary>
    Public Sub Exec()
        If PropIni.IsDebug利用者請求書CSV出力ボタン表示 Then
            Dim frmNewMessage As New Dlg利用者請求csv()
            frmNewMessage.ShowDialog()
            Dim DialogStr As String = ""
            ' Any result other than OK, including closing the dialog, falls through to the summary
            ' list export.
            If (frmNewMessage.DialogResult = System.Windows.Forms.DialogResult.OK) Then
                If GetCSVFilePath(False, DialogStr) Then
                    Exec個別(DialogStr)
                End If
            Else
                If GetCSVFilePath(True, DialogStr) Then
                    Exec一覧(DialogStr)
                End If
            End If
            ' The dialog is disposed only after its DialogResult has been read and the chosen
            ' export has finished.
            frmNewMessage.Dispose() 'フォームを破棄する
        Else
            Dim DialogStr As String = ""
            If GetCSVFilePath(True, DialogStr) Then
                Exec一覧(DialogStr)
            End If

        End If
    End Sub


    ''' <summary>
    ''' Returns True and sets RefFileName only when the user confirms. On Cancel, Exit Function
    ''' returns the default False and RefFileName keeps its incoming value, so callers skip the
    ''' export.
    ''' </summary>
    Public Function GetCSVFilePath(ByVal Is一覧 As Boolean, ByRef RefFileName As String) As Boolean

        Dim Dlg_Save As New System.Windows.Forms.SaveFileDialog

        Dim strInitialDirectory As String = ""

        With Dlg_Save
            .Title = "実績CSVデータを保存するフォルダとファイル名を指定してください。"
            .CheckPathExists = True
            ' The dialog is new, so FileName is always empty here. The default name uses the
            ' billing month formatted as yyyyMM with its first two characters dropped, e.g. month
            ' 202404 gives "利用者請求2404", and the list export appends "一覧".
            If "" = .FileName Then
                .FileName = "利用者請求" & VB.Mid(VB.Format(cデータ_請求_利用者請求書.請求対象年月, "yyyyMM"), 3)
                If Is一覧 Then .FileName &= "一覧"
            End If
            ' The initial directory is an empty string, so the dialog picks its own starting
            ' folder.
            .InitialDirectory = strInitialDirectory
            .Filter = "CSVファイル(*.CSV)|*.CSV|全てのファイル(*.*)|*.*"
            If .ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Dlg_Save.Dispose()
                Exit Function
            End If
            RefFileName = .FileName
        End With
        Dlg_Save.Dispose()
        Return True
    End Function


    ''' <summary>
    ''' Builds, per kept user, one basic-info record, then detail records, then one summary record,
    ''' and writes them between a header and a trailer. 出力日 overrides today's date in the header,
    ''' for example to get repeatable output.
    ''' </summary>
    Public Sub Exec個別(ByVal fullFilePath As String, Optional ByVal 出力日 As Date? = Nothing)


        ' Holds three record types side by side; the write loop below picks the column layout with
        ' TypeOf.
        Dim LIST_CSV As New List(Of Object)

        '件数を調査する
        Dim Sum件数 As Integer = 0
        ' Sum件数 counts kept users, while LIST_CSV.Count counts records; the header reports both.
        For Each 利用者 As c請求_利用者情報 In c印刷_利用者請求書.請求計算結果_利用者リスト
            Dim data As cデータ_請求_利用者請求書 = cデータ_請求_利用者請求書.Find(c印刷_利用者請求書.請求書データ_リスト, 利用者.FK_利用者)
            If data Is Nothing Then Continue For
            '印刷設定として、金額０円も出力を無効にする場合は、印刷出力しない。
            If PropIni.PrintOption利用者請求書_Is請求金額0円でも印刷 = False Then
                If data.合計_請求額 = 0 Then Continue For
            End If
            '請求書データに明細がないときには、出力しない。
            If 0 = data.行ごとの請求データ_リスト.Count Then Continue For
            Sum件数 += 1

            Dim Is医療 As Boolean = False
            Dim ID保険者番号 As String = data.保険者番号
            Dim ID被保険者番号 As String = data.被保険者番号
            Dim 医療保険者番号 As String = ""
            Dim 医療記号番号 As String = ""

            ' Pre-scan: the first medical home-nursing total row marks the user as medical and
            ' supplies the medical insurer numbers used on the basic-info and summary records.
            For Each rowData In data.行ごとの請求データ_リスト
                If (rowData.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_医療訪問看護サービス) AndAlso (rowData.明細または合計 = en.利用者請求書_行区分.合計行) Then
                    Is医療 = True
                    医療保険者番号 = rowData.医療_保険者番号
                    医療記号番号 = rowData.医療_記号_番号
                    Exit For
                End If
            Next

            Dim Object請求_基本情報 As New c利用者請求CSV_基本情報
            Object請求_基本情報.保険者番号 = ID保険者番号
            Object請求_基本情報.被保険者番号 = ID被保険者番号
            ' The basic-info record always uses service section "0" with detail "0".
            Object請求_基本情報.サービス区分 = "0"
            Object請求_基本情報.サービス区分明細 = "0"
            Object請求_基本情報.利用者名 = data.氏名
            Object請求_基本情報.利用者名フリガナ = data.氏名_カナ
            Object請求_基本情報.請求書送付先宛名 = data.請求書送付先_宛名
            Object請求_基本情報.請求書送付先郵便番号 = data.請求書送付先_郵便番号
            ' The two address lines are joined with no separator between them.
            Object請求_基本情報.請求書送付先住所 = data.請求書送付先_住所1 & data.請求書送付先_住所2
            Object請求_基本情報.事業所番号 = cデータ_請求_利用者請求書.サービス提供_事業所番号
            Object請求_基本情報.事業所名 = cデータ_請求_利用者請求書.サービス提供_事業所名称
            Object請求_基本情報.事業所電話番号 = cデータ_請求_利用者請求書.サービス提供_連絡先_電話番号
            Object請求_基本情報.事業所住所 = cデータ_請求_利用者請求書.サービス提供_所在地

            Object請求_基本情報.居宅介護支援事業所番号 = data.支援事業者_事業所番号
            Object請求_基本情報.居宅介護支援事業所名称 = data.支援事業者_事業所名称

            If Is医療 Then
                Object請求_基本情報.Is医療訪問看護 = True
                Object請求_基本情報.医療_保険者番号 = 医療保険者番号
                Object請求_基本情報.医療_記号_番号 = 医療記号番号
            End If


            LIST_CSV.Add(Object請求_基本情報)

            Dim 医療訪問看護_請求額 As Integer = 0
            Dim 公費_請求額 As Integer = 0
            Dim 公費_負担額 As Integer = 0
            Dim 負担額減免額 As Integer = 0
            Dim 医療訪問看護_医療保険者番号 As String = ""
            Dim 有効番号 As Integer = 0
            '介護保険・医療訪問看護・保険外の請求明細を書き出す
            Dim Is付帯済 As Boolean = False
            ' Each row goes into the first matching branch only, so branch order matters. Medical
            ' total rows are tested first so the later "合計" name tests cannot catch them, and rows
            ' that match no branch add nothing.
            For Each rowData In data.行ごとの請求データ_リスト
                Dim object明細 As New c利用者請求CSV_明細

                ' Medical total row becomes section 3/5 and feeds the per-user medical totals.
                ' E.g. public claim 1000 with reduction 200 adds 800 to 公費_請求額 and 200 to 負担額減免額.
                If (rowData.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_医療訪問看護サービス) AndAlso (rowData.明細または合計 = en.利用者請求書_行区分.合計行) Then

                    object明細.医療_保険者番号 = rowData.医療_保険者番号
                    object明細.医療_記号_番号 = rowData.医療_記号_番号
                    '「サービス区分」="3"
                    '「サービス区分明細」="5"
                    '「サービス種類」は空が入る
                    '「サービス名称」は空が入る
                    医療訪問看護_請求額 += rowData.医療_請求額
                    負担額減免額 += rowData.医療_負担額減額
                    公費_請求額 += (rowData.医療_公費請求額 - rowData.医療_負担額減額)
                    公費_負担額 += rowData.医療_公費本人負担額
                    object明細.保険者番号 = data.保険者番号
                    object明細.被保険者番号 = data.被保険者番号
                    object明細.サービス区分 = CStr(3)
                    object明細.サービス区分明細 = CStr(5)
                    object明細.サービス名称 = ""
                    object明細.保険請求額 = rowData.保険請求額
                    object明細.利用者負担額 = rowData.利用者負担額
                    object明細.医療_保険種類 = rowData.医療_保険種類
                    object明細.医療_利用者負担率 = rowData.医療_利用者負担率
                    object明細.医療_公費負担額 = rowData.医療_公費請求額
                    object明細.医療_請求金額 = rowData.医療_請求額
                    LIST_CSV.Add(object明細)

                ElseIf (0 <> rowData.請求単位数) And (0 = InStr(rowData.サービス名称, "合計")) Then
                    object明細.保険者番号 = ID保険者番号
                    object明細.被保険者番号 = ID被保険者番号
                    object明細.サービス区分 = "1" 'ここから介護保険サービス
                    object明細.サービス区分明細 = "1"
                    For Each 利用者別表 In 利用者.実績_別表リスト
                        If rowData.サービス名称 = 利用者別表.サービス名称 Then
                            object明細.サービス種類 = 利用者別表.サービス種類
                            object明細.サービスコード = 利用者別表.サービスコード
                            Exit For
                        End If
                    Next
                    object明細.サービス名称 = rowData.サービス名称
                    object明細.単位 = rowData.単位
                    object明細.回数 = rowData.回数
                    object明細.請求単位数 = rowData.請求単位数
                    object明細.福祉用具貸与_商品コード = rowData.補足情報
                    LIST_CSV.Add(object明細)
                ElseIf (0 <> rowData.請求単位数) And (0 < InStr(rowData.サービス名称, "合計")) OrElse ((0 < InStr(rowData.サービス名称, "合計")) AndAlso (0 < 医療訪問看護_請求額)) Then
                    object明細.保険者番号 = ID保険者番号
                    object明細.被保険者番号 = ID被保険者番号
                    object明細.サービス区分 = "1"   'ここから介護保険サービス
                    object明細.サービス区分明細 = "2"
                    For Each 利用者別表 In 利用者.実績_別表リスト
                        If rowData.サービス名称 = 利用者別表.サービス名称 Then
                            object明細.サービス種類 = 利用者別表.サービス種類
                            Exit For
                        End If
                    Next

                    object明細.請求単位数 = rowData.請求単位数
                    object明細.単位数単価 = rowData.単位数単価
                    object明細.保険請求額 = rowData.保険請求額
                    object明細.利用者負担額 = rowData.利用者負担額
                    LIST_CSV.Add(object明細)
                ElseIf rowData.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_支給限度基準超過分 Then
                    object明細.保険者番号 = ID保険者番号
                    object明細.被保険者番号 = ID被保険者番号
                    object明細.サービス区分 = "2"
                    object明細.サービス区分明細 = "1"
                    object明細.保険外_利用者負担額 = rowData.利用者負担額
                    LIST_CSV.Add(object明細)
                ElseIf rowData.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_医療訪問看護サービス Then

                    object明細.保険者番号 = data.保険者番号
                    object明細.被保険者番号 = data.被保険者番号
                    object明細.医療_保険者番号 = rowData.医療_保険者番号
                    object明細.医療_記号_番号 = rowData.医療_記号_番号
                    object明細.サービス区分 = CStr(3)
                    object明細.サービス区分明細 = CStr(4)
                    object明細.サービス名称 = rowData.サービス名称
                    object明細.医療_サービス単価 = CInt(rowData.単位数単価)
                    object明細.医療_日数または時間数 = rowData.回数
                    If 0 = object明細.医療_日数または時間数 Then
                        object明細.医療_日数または時間数 = 1
                    End If
                    object明細.医療_サービス金額 = object明細.医療_サービス単価 * object明細.医療_日数または時間数
                    LIST_CSV.Add(object明細)
                ElseIf rowData.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_付帯サービス Then
                    If False = Is付帯済 Then
                        For Each 付帯 In data.付帯_保険外サービス_リスト
                            Dim Object付帯 As New c利用者請求CSV_明細
                            Object付帯.保険者番号 = ID保険者番号
                            Object付帯.被保険者番号 = ID被保険者番号
                            Object付帯.サービス区分 = "2"
                            Object付帯.サービス区分明細 = "2"
                            Object付帯.保険外_サービスコード = 付帯.保険外サービスコード
                            Object付帯.保険外_サービス名称 = 付帯.サービス名称
                            Object付帯.保険外_利用者負担額 = 付帯.金額
                            Object付帯.保険外_単価 = 付帯.単価
                            Object付帯.保険外_回数 = 付帯.個数

                            LIST_CSV.Add(Object付帯)
                        Next
                        Is付帯済 = True
                    End If
                ElseIf rowData.見出し明細情報区分 = en.利用者請求書_見出し明細情報区分.明細_保険外サービス Then
                    object明細.保険者番号 = ID保険者番号
                    object明細.被保険者番号 = ID被保険者番号
                    object明細.サービス区分 = "2"
                    object明細.サービス区分明細 = "3"

                    For Each 保険外 In mCashManager.mHokengaiService
                        If 保険外.課金名称 = rowData.サービス名称 Then
                            object明細.保険外_サービスコード = 保険外.課金コード
                            Exit For
                        End If
                    Next

                    object明細.保険外_サービス名称 = rowData.サービス名称
                    object明細.保険外_利用者負担額 = rowData.利用者負担額
                    object明細.保険外_単価 = rowData.単位数単価
                    object明細.保険外_回数 = rowData.回数
                    LIST_CSV.Add(object明細)
                End If
            Next rowData


            ' One summary record 9/0 closes each user's group.
            Dim object集計 As New c利用者請求CSV_集計情報
            object集計.保険者番号 = data.保険者番号
            object集計.被保険者番号 = data.被保険者番号
            object集計.医療_保険者番号 = 医療保険者番号
            object集計.医療_記号_番号 = 医療記号番号
            object集計.サービス区分 = "9"
            object集計.サービス区分明細 = "0"
            ' The reduction adds three invoice reductions plus the medical reductions collected
            ' above, and 公費負担額 adds that total back onto data.公費請求額. E.g. 500 plus 300 of
            ' reductions gives 800.
            object集計.負担額減額 = data.負担軽減額_全サービス種類 + data.負担軽減額_訪問介護 + data.負担軽減額_社会福祉法人 + 負担額減免額
            object集計.公費負担額 = data.公費請求額 + object集計.負担額減額
            object集計.公費本人負担額 = data.公費本人負担額
            object集計.医療_公費負担額 = 公費_請求額
            object集計.医療_公費本人負担額 = 公費_負担額
            object集計.合計_利用者負担額 = data.合計_利用者負担額_保険請求分 + data.合計_利用者_付帯サービス + data.合計_利用者_保険外課金分 + data.合計_利用者負担額_全額自費分
            object集計.Is医療訪問看護 = Is医療

            object集計.請求日 = CStr(c印刷_利用者請求書.請求日)
            object集計.請求領収額 = data.合計_請求額
            object集計.領収額内_医療費控除金額 = data.医療費控除額
            ' When the deduction is not printed on the invoice, the CSV reports 0 as well.
            If c印刷_利用者請求書.Is印刷_医療費控除_金額 = False Then
                object集計.領収額内_医療費控除金額 = 0
            End If

            LIST_CSV.Add(object集計)
        Next

        ' Only confirmation and writing are inside the Try; errors while building the records
        ' above reach the caller directly.
        Try
            If fc.IsUnitTesting = False Then
                ' Answering No discards the records and leaves without creating the file.
                If MsgBox(CStr(Sum件数) & " 件を書き出しますが、よろしいですか？", MsgBoxStyle.YesNo) = vbNo Then
                    LIST_CSV = Nothing
                    Exit Sub
                End If
            End If
            ' VB's upper bound makes Count+2 elements: index 0 header, 1..Count records, Count+1
            ' trailer. E.g. 2 users with 3 details each gives 10 records and 12 lines.
            Dim WriteFile(LIST_CSV.Count + 1) As String   ' + 1：ヘッダー行用。ファイルの行数は１行目がヘッダー行, 請求データ、最後にトレーラー行となる。
            ' Header: "01", output date yyyyMMdd, billing month yyyyMM, record count, user count.
            WriteFile(0) = String.Format("""01"",""{0}"",""{1}"",""{2}"",""{3}""", Format(If(出力日, fc.d日付関係.当日()), "yyyyMMdd"), Format(cデータ_請求_利用者請求書.請求対象年月, "yyyyMM"), LIST_CSV.Count, Sum件数)

            Dim DataCount As Integer = 0   ' + 1：ヘッダー行用。ファイルの行数は１行目がヘッダー行, 請求データ、最後にトレーラー行となる。

            ' Records fill consecutive indexes in list order, so each user's rows stay grouped in
            ' the file.
            For Each csv In LIST_CSV
                DataCount += 1
                If TypeOf csv Is c利用者請求CSV_基本情報 Then
                    Dim DataCsv As c利用者請求CSV_基本情報
                    DataCsv = CType(csv, c利用者請求CSV_基本情報)
                    With DataCsv
                        '請求データに書き換え
                        WriteFile(DataCount) =
                            """02"",""" & .保険者番号 & """,""" & .被保険者番号 &
                            """,""" & .サービス区分 & """,""" & .サービス区分明細 & """,""" &
                            .利用者名 & """,""" & .利用者名フリガナ & """,""" &
                            .請求書送付先宛名 & """,""" & .請求書送付先郵便番号 & """,""" & .請求書送付先住所 &
                            """,""" & .事業所番号 & """,""" & .事業所名 & """,""" & .事業所住所 & """,""" & .事業所電話番号 &
                            """,""" & .居宅介護支援事業所番号 & """,""" & .居宅介護支援事業所名称 & """"
                        ' Two extra columns appear only for medical users, so basic-info rows
                        ' differ in width.
                        If .Is医療訪問看護 = True Then
                            WriteFile(DataCount) += ",""" & .医療_保険者番号 & """,""" & .医療_記号_番号 & """"
                        End If
                    End With
                ElseIf TypeOf csv Is c利用者請求CSV_明細 Then
                    Dim DataCSV As c利用者請求CSV_明細
                    DataCSV = CType(csv, c利用者請求CSV_明細)
                    With DataCSV
                        ' Medical rows 3/4 and 3/5 blank the insurer and user fields, write fixed
                        ' "0" columns, then append five columns for 4 or six for 5.
                        If (.サービス区分明細 = CStr(4)) OrElse (.サービス区分明細 = CStr(5)) Then
                            WriteFile(DataCount) =
                                """02"",""" & "" & """,""" & "" & """,""" & .サービス区分 & """,""" & .サービス区分明細 &
                                """,""" & "" & """,""" & "" & """,""" & .サービス名称 & """,""" & "" &
                                """,""" & "0" & """,""" & "0" & """,""" & "0" & """,""" & "0" & """,""" &
                                .保険請求額 & """,""" & .利用者負担額 & """,""" & "" & """,""" & "" &
                                """,""" & "0" & """,""" & "0" & """,""" & "0" & """"
                            If (.サービス区分明細 = CStr(4)) Then
                                WriteFile(DataCount) += ",""" & .医療_サービス単価 & """,""" & .医療_日数または時間数 & """,""" & .医療_サービス金額 _
                                    & """,""" & .医療_保険者番号 & """,""" & .医療_記号_番号 & """"
                            ElseIf (.サービス区分明細 = CStr(5)) Then
                                WriteFile(DataCount) += ",""" & .医療_保険種類 & """,""" & .医療_利用者負担率 & """,""" & .医療_公費負担額 _
                                     & """,""" & .医療_請求金額 & """,""" & .医療_保険者番号 & """,""" & .医療_記号_番号 & """"
                            End If
                        Else
                            ' All other detail kinds share one column set; fields a branch never
                            ' set are written with their default values.
                            WriteFile(DataCount) =
                                """02"",""" & .保険者番号 & """,""" & .被保険者番号 & """,""" & .サービス区分 & """,""" & .サービス区分明細 &
                                """,""" & .サービス種類 & """,""" & .サービスコード & """,""" & .サービス名称 & """,""" & .福祉用具貸与_商品コード &
                                """,""" & .単位 & """,""" & .回数 & """,""" &
                                .請求単位数 & """,""" & .単位数単価 & """,""" & .保険請求額 & """,""" & .利用者負担額 & """,""" & .保険外_サービスコード &
                                """,""" & .保険外_サービス名称 & """,""" & .保険外_単価 &
                                """,""" & .保険外_回数 & """,""" & .保険外_利用者負担額 & """"
                        End If
                    End With
                ElseIf TypeOf csv Is c利用者請求CSV_集計情報 Then
                    Dim DataCsv As c利用者請求CSV_集計情報
                    DataCsv = CType(csv, c利用者請求CSV_集計情報)
                    With DataCsv
                        ' Summary row columns; the four medical columns are appended only for
                        ' medical users.
                        WriteFile(DataCount) =
                            """02"",""" & .保険者番号 & """,""" & .被保険者番号 & """,""" & .サービス区分 & """,""" & .サービス区分明細 &
                            """,""" & .負担額減額 & """,""" & .公費負担額 & """,""" & .公費本人負担額 & """,""" & .合計_利用者負担額 &
                            """,""" & .請求日 & """,""" & .請求領収額 & """,""" & .領収額内_医療費控除金額 & """"
                        If .Is医療訪問看護 = True Then
                            WriteFile(DataCount) += ",""" & .医療_公費負担額 & """,""" & .医療_公費本人負担額 & """,""" & .医療_保険者番号 & """,""" & .医療_記号_番号 _
                                 & """"
                        End If
                    End With
                End If

            Next

            ' The trailer holds just the record type "03".
            WriteFile(LIST_CSV.Count + 1) = """03"""

            cCsvFile.WriteAll(WriteFile, fullFilePath)
            If fc.IsUnitTesting = False Then
                MsgBox("利用者請求CSVデータのCSV出力が完了しました。")
            End If
            LIST_CSV = Nothing
        Catch ex As Exception
            If fc.IsUnitTesting Then
                Throw
            Else
                MsgBox("CSVファイルの書き出しに失敗しました。" & ex.Message)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Writes one summary line per kept user: a sequence number, name fields, insurer IDs and
    ''' billing totals, under a fixed header row.
    ''' </summary>
    Public Sub Exec一覧(ByVal fullFilePath As String)

        Dim Sum件数 As Integer = 0
        Dim CuntCsvData As Integer = 0
        '実際に印刷を行うデータが何件あるか調べておく
        Dim 印刷データリスト As New List(Of c請求_利用者情報)(c印刷_利用者請求書.請求計算結果_利用者リスト)
        ' Walks backward so RemoveAt does not shift entries not yet visited. Users whose invoice
        ' data is not found are left in the list.
        For 利用者カウンタ As Integer = 印刷データリスト.Count - 1 To 0 Step -1
            Dim 利用者 As c請求_利用者情報 = 印刷データリスト(利用者カウンタ)
            Dim data As cデータ_請求_利用者請求書 = cデータ_請求_利用者請求書.Find(c印刷_利用者請求書.請求書データ_リスト, 利用者.FK_利用者)
            If data Is Nothing Then Continue For
            '印刷設定として、金額０円も出力を無効にする場合は、印刷出力しない。
            If PropIni.PrintOption利用者請求書_Is請求金額0円でも印刷 = False Then
                If data.合計_請求額 = 0 Then
                    印刷データリスト.RemoveAt(利用者カウンタ)
                    Continue For
                End If
            End If
            '請求書データに明細がないときには、出力しない。
            If data.行ごとの請求データ_リスト.Count = 0 Then
                印刷データリスト.RemoveAt(利用者カウンタ)
                Continue For
            End If
        Next

        If fc.IsUnitTesting = False Then
            If MsgBox(CStr(印刷データリスト.Count) & " 件を書き出しますが、よろしいですか？", MsgBoxStyle.YesNo) = vbNo Then
                Exit Sub
            End If
        End If
        Dim WriteFile(印刷データリスト.Count + 1) As String   ' + 1：ヘッダー行用。ファイルの行数は１行目がヘッダー行, 請求データ、最後にトレーラー行となる。
        CuntCsvData = 0
        ' The first header column is blank, above the sequence numbers.
        WriteFile(0) = """ "",""氏名カナ"",""氏名"",""保険者番号"",""被保険者番号"",""保険請求額"",""保険対象分"",""保険対象外"",""付帯サービス"",""請求額"",""お支払方法"""
        For Each 利用者 In 印刷データリスト
            Dim data As cデータ_請求_利用者請求書 = cデータ_請求_利用者請求書.Find(c印刷_利用者請求書.請求書データ_リスト, 利用者.FK_利用者)
            If data Is Nothing Then Continue For

            ' CuntCsvData is both the array index and the 1-based sequence number written in the
            ' first column.
            CuntCsvData += 1
            '請求データに書き換え
            With data
                ' + binds tighter than &, so the 保険対象外 column is the numeric sum of self-pay and
                ' non-insured charges, e.g. 1000 and 500 written as "1500".
                WriteFile(CuntCsvData) =
                    """" & CuntCsvData &
                    """,""" & .氏名_カナ & """,""" & .氏名 &
                    """,""" & .保険者番号 & """,""" & .被保険者番号 &
                    """,""" & .合計_国保連請求額 & """,""" & .合計_利用者負担額_保険請求分 & """,""" & .合計_利用者負担額_全額自費分 + .合計_利用者_保険外課金分 &
                    """,""" & .合計_利用者_付帯サービス & """,""" & .合計_請求額 & """,""" & .請求_お支払い方法 & """"
            End With
        Next
        ' No Try surrounds this write, so file errors propagate to the caller.
        cCsvFile.WriteAll(WriteFile, fullFilePath)
        If fc.IsUnitTesting = False Then
            MsgBox("利用者請求CSVデータのCSV出力が完了しました。")
        End If

    End Sub

End Class
