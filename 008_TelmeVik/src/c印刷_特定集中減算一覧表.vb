' Produces print data for a per-office usage list and two summary reports. Exec特定集中減算一覧表_印刷 first
' calls Calc請求計算_対象年月_利用者別, which queries monthly records and runs each selected user's billing
' calculation. Calc then counts users per month, service code and office into 運営状況_リスト and
' 件数_テーブル, gives each office its 法人事業所名 group total and sorts the list. Exec walks that list one
' month-and-service group at a time, adding pages of header, office and subtotal rows and filling
' the report tables that print_報告書 and print_報告書_サービス種類別統計情報 read. The Shared fields must be set
' before Exec runs.
Option Strict Off
Option Explicit On

Public Class c印刷_特定集中減算一覧表
    ''' <summary>
    ''' Comma-separated service codes used whenever サービス種類 is empty. In debug mode its entry count
    ''' also sizes the report tables, and Exec splits its first eight characters to pick the
    ''' sections of the combined report.
    ''' </summary>
    Public Shared 全サービス種類リスト As String
    ''' <summary>
    ''' Codes that the report methods iterate. Exec reassigns it several times (from サービス種類, from
    ''' 全サービス種類リスト, from fixed lists), so each report reads whatever it holds when called; in debug
    ''' mode Calc also reads its length to size 運営状況_リスト.
    ''' </summary>
    Public Shared 印刷対象_全サービス種類List() As String
    ''' <summary>
    ''' Service code filter: one code or a comma list, empty meaning every code in 全サービス種類リスト.
    ''' Outside debug mode Calc compares fc.ToInt of it with 0, 11, 15 and 17 to decide which codes
    ''' count.
    ''' </summary>
    Public Shared サービス種類 As String
    ''' <summary>
    ''' First month of the period printed as 判定期間. Every month index (月Idx, ij, the report columns)
    ''' is the DateDiff in months from it, and the count tables hold six months, indexes 0 to 5.
    ''' </summary>
    Public Shared 開始年月_1日 As Date
    ''' <summary>
    ''' Number of months in the period. It sets the query's end month, the size of 運営状況_リスト and the
    ''' printed period end, while the count tables stay fixed at six months.
    ''' </summary>
    Public Shared 期間数 As Integer
    Public Shared Is申請中も対象 As Boolean
    ''' <summary>
    ''' When True, Exec builds print_報告書 and inserts it as the first page list.
    ''' </summary>
    Public Shared Is一括印刷 As Boolean
    ''' <summary>
    ''' Set of distinct (month, user, service code, 法人事業所名) keys, so Count can return the number of
    ''' different users per month, code and 法人事業所名 rather than the number of rows.
    ''' </summary>
    Private Class 利用者_サービス種類_法人事業者別
        Public 対象年月_1日 As Date
        Public FK_利用者 As String
        Public サービス種類 As Integer
        Public 法人サービス事業所名 As String

        ''' <summary>
        ''' Appends the key unless an identical one exists, returning False for a duplicate and True
        ''' when added. The scan is linear, and the array must already be allocated: ClearData makes
        ''' it empty, UBound then gives -1, so the first add goes to index 0.
        ''' </summary>
        Public Shared Function Add(ByRef iList() As 利用者_サービス種類_法人事業者別, ByVal i対象年月_1日 As Date, ByVal iFK_利用者 As String, ByVal iサービス種類 As Integer, ByVal i法人名 As String) As Boolean
            For Each dd As 利用者_サービス種類_法人事業者別 In iList
                With dd
                    If .対象年月_1日 = i対象年月_1日 AndAlso .FK_利用者 = iFK_利用者 AndAlso .サービス種類 = iサービス種類 AndAlso .法人サービス事業所名 = i法人名 Then
                        Return False
                    End If
                End With
            Next

            ReDim Preserve iList(UBound(iList) + 1)
            Dim d As New 利用者_サービス種類_法人事業者別
            iList(UBound(iList)) = d
            With d
                .対象年月_1日 = i対象年月_1日
                .FK_利用者 = iFK_利用者
                .サービス種類 = iサービス種類
                .法人サービス事業所名 = i法人名
            End With
            Add = True

        End Function

        ''' <summary>
        ''' Counts entries with the given month, service code and 法人事業所名. Because Add never stores a
        ''' duplicate key, each user adds at most one; a user seen at two offices with the same
        ''' 法人事業所名 in one month counts once.
        ''' </summary>
        Public Shared Function Count(ByRef iList() As 利用者_サービス種類_法人事業者別 _
                , ByVal i対象年月_1日 As Date, ByVal iサービス種類 As Integer _
                , ByVal i法人名 As String) As Integer

            Count = 0
            For Each dd As 利用者_サービス種類_法人事業者別 In iList
                With dd
                    If .対象年月_1日 = i対象年月_1日 AndAlso .サービス種類 = iサービス種類 AndAlso .法人サービス事業所名 = i法人名 Then
                        Count = Count + 1
                    End If
                End With
            Next
        End Function
    End Class

    ''' <summary>
    ''' One office's tally for a month and service code. The same shape also serves as a group total
    ''' in 運営状況_合計_リスト and as the input row for c報告書用_法人事業所情報.Add.
    ''' </summary>
    Private Class 運営状況_データ
        Public 対象年月_1日 As Date
        Public サービス種類 As Integer
        Public 事業所番号 As String
        Public PK_事業所 As String
        Public 事業所名 As String
        Public 法人事業所名 As String
        ''' <summary>
        ''' Number of times Calc matched a user's total row to this office in this month and code.
        ''' </summary>
        Public 件数 As Integer
        ''' <summary>
        ''' Distinct users of the whole 法人事業所名 group, from Count; Exec sets it only on the last row
        ''' of each group, just before using it.
        ''' </summary>
        Public 利用者_件数 As Integer

        ''' <summary>
        ''' Sum of 件数 over all offices sharing month, code and 法人事業所名, copied in by Calc after the
        ''' totals loop. Every stored office has 件数 of at least 1, so 件数 equal to 合計 means the
        ''' office is its group's only member.
        ''' </summary>
        Public 合計 As Integer
        Public 単位数 As Integer
        ''' <summary>
        ''' Orders by month, then service code ascending, then 合計 descending, 法人事業所名 ascending, 件数
        ''' descending and 事業所名 ascending. All offices of one 法人事業所名 share 合計, so each group stays
        ''' contiguous with its busiest office first; the printing loop and its walk back to a
        ''' group's first row rely on this.
        ''' </summary>
        Public Class 運営状況_データ_ソート
            Implements System.Collections.Generic.IComparer(Of 運営状況_データ)
            Public Function Compare(ByVal x As 運営状況_データ,
                                    ByVal y As 運営状況_データ) As Integer _
                                Implements System.Collections.Generic.IComparer(Of 運営状況_データ).Compare
                ' Nothing sorts before any instance, and two Nothing values compare equal.
                If (x Is Nothing) AndAlso (y Is Nothing) Then Return 0
                If (x Is Nothing) AndAlso (y IsNot Nothing) Then Return -1
                If (x IsNot Nothing) AndAlso (y Is Nothing) Then Return 1
                If x.対象年月_1日 > y.対象年月_1日 Then Return 1
                If x.対象年月_1日 < y.対象年月_1日 Then Return -1
                If x.サービス種類 > y.サービス種類 Then Return 1
                If x.サービス種類 < y.サービス種類 Then Return -1

                If x.合計 < y.合計 Then Return 1
                If x.合計 > y.合計 Then Return -1

                If x.法人事業所名 > y.法人事業所名 Then Return 1
                If x.法人事業所名 < y.法人事業所名 Then Return -1


                If x.件数 < y.件数 Then Return 1
                If x.件数 > y.件数 Then Return -1
                If x.事業所名 > y.事業所名 Then Return 1
                If x.事業所名 < y.事業所名 Then Return -1

                Return 0
            End Function
        End Class

    End Class


    ''' <summary>
    ''' Distinct user keys built by Calc, then counted per 法人事業所名 group by Exec and
    ''' Print_一覧表_Detail.
    ''' </summary>
    Private 利用者_サービス種類_法人事業者別_リスト() As 利用者_サービス種類_法人事業者別

    ''' <summary>
    ''' One entry per month returned by the query, each holding the users selected for that month;
    ''' Calc returns it.
    ''' </summary>
    Private 請求JOB_対象年月別_リスト() As cデータ_請求手順定義
    ''' <summary>
    ''' Billing calculation objects for the month being processed, filled in the order of that
    ''' month's user list; an entry becomes Nothing when 利用者負担計 plus 切捨後1割負担額 is 0.
    ''' </summary>
    Private 請求計算データ_リスト() As c請求_利用者情報
    ''' <summary>
    ''' Users per month index (0 to 5) and service code (0 to 99). Each user adds at most 1 per code
    ''' per month, and the value becomes the denominator of the list's percentages and the (A)
    ''' figures.
    ''' </summary>
    Private 件数_テーブル(,) As Integer
    ''' <summary>
    ''' Office tallies. Sized generously during Calc, filled from index 0 without gaps, then trimmed
    ''' to the used count and sorted.
    ''' </summary>
    Private 運営状況_リスト() As 運営状況_データ
    ''' <summary>
    ''' Totals of 件数 per month, service code and 法人事業所名, used to fill each office's 合計.
    ''' </summary>
    Private 運営状況_合計_リスト() As 運営状況_データ

    ''' <summary>
    ''' Distinct users per report row and month. Exec re-dimensions it with one extra last row that
    ''' holds the per-month counts returned through Calc's ByRef argument.
    ''' </summary>
    Private 報告書用_サービス種類別_月別_件数List(3, 5) As Integer
    ''' <summary>
    ''' Per report row, the 法人事業所名 groups with their monthly distinct-user counts; the reports pick
    ''' the group with the largest six-month total from these.
    ''' </summary>
    Private 報告書用_サービス種類別_月別_最高法人事業所List(3) As List(Of c報告書用_法人事業所情報)

    Private mIsClear As Boolean = False

    ''' <summary>
    ''' Entry point. Resolves the service list and runs Calc. Each month-and-service group of the
    ''' sorted 運営状況_リスト then becomes page lists in m印刷処理.PrintDataListOfList, with subtotal rows
    ''' added and the report tables fed, and the optional reports come last. formx supplies the
    ''' progress bar and message label.
    ''' </summary>
    Public Sub Exec特定集中減算一覧表_印刷(ByVal formx As d印刷中, ByVal lblMsg As Label, pBar As ProgressBar)

        ' Number of report-table rows outside debug mode: one each for codes 11, 15 and 17.
        Dim サービスSu As Integer = 3

        印刷対象_全サービス種類List = Split(サービス種類, ",")
        If "" = サービス種類 Then 印刷対象_全サービス種類List = Split(全サービス種類リスト, ",")

        ' Debug mode sizes the tables from the full code list; otherwise the printed services are
        ' fixed to 11, 15 and 17 whatever サービス種類 held.
        If PropIni.IsDebug_新特定事業所集中減算表作成 Then
            サービスSu = Split(全サービス種類リスト, ",").Length
        Else
            印刷対象_全サービス種類List = Split("11,15,17", ",")

        End If

        ' Rows 0 to サービスSu-1 hold per-service counts and row サービスSu the overall monthly counts;
        ' columns 0 to 5 are months.
        ReDim 報告書用_サービス種類別_月別_件数List(サービスSu, 5)
        ReDim 報告書用_サービス種類別_月別_最高法人事業所List(サービスSu - 1)

        Dim i, j As Integer
        ' Each row needs an empty list before c報告書用_法人事業所情報.Add can append to it.
        For i = 0 To UBound(報告書用_サービス種類別_月別_最高法人事業所List)
            報告書用_サービス種類別_月別_最高法人事業所List(i) = New List(Of c報告書用_法人事業所情報)
        Next

        ' Calc fills this, per month index, with the users that had a code from its 国保連_特別対象サービス種類
        ' list; it is then copied into the extra last row.
        Dim 期間サービス別件数(5) As Integer
        請求JOB_対象年月別_リスト = Calc請求計算_対象年月_利用者別(formx, en.プランまたは実績.実績, False, 期間サービス別件数)
        For jj As Integer = 0 To 期間サービス別件数.Length - 1
            報告書用_サービス種類別_月別_件数List(サービスSu, jj) = 期間サービス別件数(jj)
        Next

        ' Replaces any earlier page lists, so each run starts from an empty print job.
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
        Dim mPrintData As New List(Of c印刷_Cell)
        ' Page width in print units; header and detail cells stretch their last column up to it.
        Dim print幅 As Integer = 1780
        Dim Is制限あり As Boolean = False
        Dim pageCnt As Integer = 0

        Dim m印刷方向 As en.印刷_方向 = en.印刷_方向.たて

        Using New cWaitカーソル(Run.クライアントForm, True)

            formx.InitContors("印刷データを作成中です...", "印刷準備をしています...")
            With formx.pbar進行状況
                .Value = 0
                ' Calc has already filled 運営状況_リスト at this point, so its length bounds the
                ' progress bar.
                .Maximum = 運営状況_リスト.Length
            End With
            fc._DoEvents()

            ' Index of the last row of the group being printed; each search for a group's end
            ' starts just past it.
            Dim lastKI As Integer = -1

            Dim endOfTop As Integer = 0
            Dim 月Idx As Integer = 0
            Dim サービス利用者数 As Integer = 0
            ' Anchor cells for the five columns. The header sets them, and each detail row copies
            ' them downward and replaces them, so rows stack under the header.
            Dim pほげ As c印刷_Cell = Nothing
            Dim pふが As c印刷_Cell = Nothing
            Dim pぼべ As c印刷_Cell = Nothing
            Dim pイク As c印刷_Cell = Nothing
            Dim pパセ As c印刷_Cell = Nothing
            For 運営状況_index As Integer = 0 To 運営状況_リスト.Length - 1
                With formx.pbar進行状況
                    .Value = 運営状況_index
                    .Refresh()
                End With
                With formx.lblMsg
                    .Text = " (" & 運営状況_index & "/" & 運営状況_リスト.Length & ")"
                    .Refresh()
                End With
                fc._DoEvents()

                Dim kx As Integer = 0
                ' Finds the end of the run sharing this row's month and code; the sort keeps such
                ' rows adjacent. Example: rows 0-2 form one group and row 3 starts another, so kx
                ' stops at 3 and lastKI becomes 2.
                For kx = lastKI + 1 To 運営状況_リスト.Length - 1
                    If 運営状況_リスト(kx).対象年月_1日 <> 運営状況_リスト(運営状況_index).対象年月_1日 OrElse
                        運営状況_リスト(kx).サービス種類 <> 運営状況_リスト(運営状況_index).サービス種類 Then Exit For
                Next
                ' When the loop runs to the end, kx is one past the last index, so lastKI is still
                ' the group's last row. The outer loop later sets 運営状況_index to lastKI, so its
                ' Next moves to the following group.
                lastKI = kx - 1

                ' Index 0 is a blank placeholder and indexes 1..n copy the group, so j - 1 can be
                ' read at j = 1. Example: group rows 4 to 6 give an array of 4 entries, with slots
                ' 1-3 holding rows 4-6.
                Dim 単一表示運営状況_リスト(lastKI - 運営状況_index + 1) As 運営状況_データ
                単一表示運営状況_リスト(0) = New 運営状況_データ
                For jc As Integer = 1 To 単一表示運営状況_リスト.Length - 1
                    単一表示運営状況_リスト(jc) = 運営状況_リスト(運営状況_index + jc - 1)
                Next

                Dim 合計 As Integer = 0
                Dim 利用者_件数 As Integer = 0
                Dim k件数 As Integer = 0
                Dim k法人内 As Integer = 0

                Dim is改ページ As Boolean = True

                Dim サービス種類番号 As Integer = 0


                For j = 1 To 単一表示運営状況_リスト.Length - 1
                    If 単一表示運営状況_リスト(j) Is Nothing Then Continue For

                    サービス種類番号 = 単一表示運営状況_リスト(j).サービス種類
                    ' A page holds 48 counted rows, office and subtotal rows alike; after that the
                    ' header repeats on a new page list.
                    If k件数 >= 48 Then is改ページ = True

                    If is改ページ Then

                        ' A group's first header runs with k件数 still 0, so nothing is added; on an
                        ' overflow break the filled page list is added before a new one starts.
                        ' The group's last page list is added after the loop.
                        If 1 < k件数 Then
                            m印刷処理.PrintDataListOfList.Add(mPrintData)
                        End If
                        mPrintData = New List(Of c印刷_Cell)
                        is改ページ = False

                        ' 月Idx is the month offset from 開始年月_1日 (0 for the first month). It picks
                        ' the 件数_テーブル value used as the percentage denominator for every row of
                        ' this page.
                        k件数 = 0
                        月Idx = CInt(DateDiff(DateInterval.Month, 開始年月_1日, 単一表示運営状況_リスト(j).対象年月_1日))
                        サービス利用者数 = 件数_テーブル(月Idx, 単一表示運営状況_リスト(j).サービス種類)

                        ' Only pages of codes 11, 15 and 17 are numbered, matching the rule below
                        ' that only those groups are added to the print job.
                        If 11 = サービス種類番号 OrElse 15 = サービス種類番号 OrElse 17 = サービス種類番号 Then
                            pageCnt = pageCnt + 1
                        End If
                        print_一覧表_Header(mPrintData, print幅, pageCnt, endOfTop, 単一表示運営状況_リスト(j).対象年月_1日, 単一表示運営状況_リスト(j).サービス種類, サービス利用者数, pほげ, pふが, pぼべ, pイク, pパセ)
                    End If

                    ' Running number for the No column; it continues across page breaks within a
                    ' group and restarts with the next group.
                    k法人内 = k法人内 + 1
                    Print_一覧表_Detail(mPrintData, 単一表示運営状況_リスト(j), 0, print幅, endOfTop, k法人内, サービス利用者数, pほげ, pふが, pぼべ, pイク, pパセ)
                    k件数 = k件数 + 1

                    Dim is合計 As Boolean = False
                    ' A row closes its 法人事業所名 group when it is the last of the month-and-code
                    ' group, when its name is blank (each such office stands alone), or when the
                    ' next row has another name.
                    If j = 単一表示運営状況_リスト.Length - 1 Then
                        is合計 = True
                    ElseIf Trim(単一表示運営状況_リスト(j).法人事業所名) = "" Then
                        is合計 = True
                    ElseIf j < UBound(単一表示運営状況_リスト) And _
                            単一表示運営状況_リスト(j).法人事業所名 <> 単一表示運営状況_リスト(j + 1).法人事業所名 Then
                        is合計 = True
                    End If
                    ' At each group end, the distinct user count comes from the key list and is
                    ' written into the row, so both the subtotal row and the report tables see it.
                    If is合計 Then
                        合計 = (単一表示運営状況_リスト(j).合計 + 合計)
                        単一表示運営状況_リスト(j).利用者_件数 = 利用者_サービス種類_法人事業者別.Count(利用者_サービス種類_法人事業者別_リスト _
                            , 単一表示運営状況_リスト(j).対象年月_1日, 単一表示運営状況_リスト(j).サービス種類, 単一表示運営状況_リスト(j).法人事業所名)
                        利用者_件数 = (単一表示運営状況_リスト(j).利用者_件数 + 利用者_件数)
                        ' Outside debug mode codes 11, 15 and 17 map to report rows 0, 1 and 2. In
                        ' debug mode the row is the code's position in 印刷対象_全サービス種類List, and the
                        ' earlier value stays when the code is absent.
                        Dim サービス種類_index As Integer = 0
                        If 15 = 単一表示運営状況_リスト(j).サービス種類 Then
                            サービス種類_index = 1
                        ElseIf 17 = 単一表示運営状況_リスト(j).サービス種類 Then
                            サービス種類_index = 2
                        End If


                        If PropIni.IsDebug_新特定事業所集中減算表作成 Then
                            For kk As Integer = 0 To 印刷対象_全サービス種類List.Length - 1
                                If fc.ToInt(印刷対象_全サービス種類List(kk), False) = 単一表示運営状況_リスト(j).サービス種類 Then
                                    サービス種類_index = kk : Exit For
                                End If
                            Next
                        End If

                        報告書用_サービス種類別_月別_件数List(サービス種類_index, 月Idx) = 報告書用_サービス種類別_月別_件数List(サービス種類_index, 月Idx) + 単一表示運営状況_リスト(j).利用者_件数
                        ' The corporation's distinct users are added to the report's
                        ' per-corporation monthly counts.
                        ' The office number and name come from the corporation's first row here,
                        ' its busiest office.
                        Dim j先頭 As Integer = j
                        ' Walks back over rows with the same non-blank 法人事業所名 and stops at index
                        ' 1, the first real row. Example: rows 2, 3 and 4 share a name and j is 4,
                        ' so j先頭 ends at 2.
                        Do While j先頭 > 1 AndAlso Trim(単一表示運営状況_リスト(j).法人事業所名) <> "" AndAlso
                                単一表示運営状況_リスト(j先頭 - 1).法人事業所名 = 単一表示運営状況_リスト(j).法人事業所名
                            j先頭 = j先頭 - 1
                        Loop
                        Dim 報告用データ As New 運営状況_データ
                        With 報告用データ
                            .事業所番号 = 単一表示運営状況_リスト(j先頭).事業所番号
                            .事業所名 = 単一表示運営状況_リスト(j先頭).事業所名
                            .法人事業所名 = 単一表示運営状況_リスト(j).法人事業所名
                            .利用者_件数 = 単一表示運営状況_リスト(j).利用者_件数
                        End With
                        ' Merges by 法人事業所名 into this report row's list, adding the distinct users
                        ' to month 月Idx. The office number and name stay as they were the first
                        ' time the name was added.
                        c報告書用_法人事業所情報.Add(報告書用_サービス種類別_月別_最高法人事業所List(サービス種類_index), 月Idx, 報告用データ)

                        ' A subtotal row (mode 1) follows only when the previous row shares the
                        ' name, that is when the group has two or more offices; a single office
                        ' prints only its own row.
                        If (UBound(単一表示運営状況_リスト) > 1) And (単一表示運営状況_リスト(j).法人事業所名 = 単一表示運営状況_リスト(j - 1).法人事業所名) Then
                            Print_一覧表_Detail(mPrintData, 単一表示運営状況_リスト(j), 1, print幅, endOfTop, k法人内, サービス利用者数, pほげ, pふが, pぼべ, pイク, pパセ)
                            k件数 = k件数 + 1
                        End If
                    End If
                Next

                ' Only groups for codes 11, 15 and 17 reach the print job. Rows of other codes are
                ' built and still feed the report tables, but their page list is not added.
                If 11 = サービス種類番号 OrElse 15 = サービス種類番号 OrElse 17 = サービス種類番号 Then
                    m印刷処理.PrintDataListOfList.Add(mPrintData)
                End If
                運営状況_index = lastKI
            Next
            ' The combined report takes its section list from the first eight characters of
            ' 全サービス種類リスト and is inserted at index 0, so it prints before the list pages.
            If Is一括印刷 Then
                mPrintData = New List(Of c印刷_Cell)
                印刷対象_全サービス種類List = Split(Mid(全サービス種類リスト, 1, 8), ",")

                print_報告書(mPrintData, print幅)
                m印刷処理.PrintDataListOfList.Insert(0, mPrintData)
            End If

            ' Debug mode appends the per-service statistics page over a fixed list of 33 codes.
            If PropIni.IsDebug_新特定事業所集中減算表作成 Then
                mPrintData = New List(Of c印刷_Cell)
                印刷対象_全サービス種類List = Split("11,12,13,14,15,16,17,21,22,23,31,27,61,62,63,64,65,66,67,24,25,26,34,71,72,73,38,76,77,28,74,39,75", ",")
                print_報告書_サービス種類別統計情報(mPrintData, print幅)
                m印刷処理.PrintDataListOfList.Add(mPrintData)
            End If

        End Using
    End Sub

    ''' <summary>
    ''' Reads the period's monthly records, keeps the users allowed by their insurance card and runs
    ''' each one's billing calculation. From the calculated total rows it fills 件数_テーブル, 運営状況_リスト,
    ''' the distinct-user keys and o月別_給付管理件数List, which must already have a slot for every month
    ''' index. Returns the per-month user jobs; on cancel it clears all working data and returns an
    ''' empty array.
    ''' </summary>
    Public Function Calc請求計算_対象年月_利用者別(ByVal formx As d印刷中, ByVal isプランまたは実績 As en.プランまたは実績 _
                , ByVal is連携実績送信 As Boolean _
                , ByRef o月別_給付管理件数List() As Integer) As cデータ_請求手順定義()

        Dim ic As Integer
        Dim kaFoundKI As Integer
        Dim kaFound As Boolean
        Dim fs自社情報 As cデータ_登録_自社情報

        Dim 迄テーブル名 As String
        Dim サービステーブル名 As String
        Dim PK_プラン_メイン As String
        Dim FK_プラン_メイン As String
        Dim ケアプラン対象年月 As String
        Dim ケアプラン状態 As String


        迄テーブル名 = "T_予定管理_月単位情報"
        サービステーブル名 = "T_予定管理_居宅月間"
        PK_プラン_メイン = "PK_プラン_メイン"
        FK_プラン_メイン = "FK_プラン_メイン"
        ケアプラン対象年月 = "ケアプラン_対象年月"
        ケアプラン状態 = "ケアプラン_状態"

        ' Actual mode switches to the 実績 tables and columns; the query template below is the same
        ' in both modes.
        If isプランまたは実績 = en.プランまたは実績.実績 Then
            迄テーブル名 = "T_実績管理_月単位情報"
            サービステーブル名 = "T_実績管理_居宅_月間"
            PK_プラン_メイン = "PK_実績_メイン"
            FK_プラン_メイン = "FK_実績_メイン"
            ケアプラン対象年月 = "実績_対象年月"
            ケアプラン状態 = "実績_状態"
        End If

        ' When this is 0, the non-debug filter further down accepts codes 11, 15 and 17 together.
        Dim サービス種類_int As Integer = fc.ToInt(サービス種類, False)
        fs自社情報 = mCashManager.Get自社情報()
        ' A forced clear also empties 運営状況_リスト, so repeated runs do not mix tallies.
        Me.ClearData(True)

        ' User and office counts from the cache manager size the per-month user arrays and
        ' 運営状況_リスト.
        Dim 利用者数 As Integer = mCashManager.mDicRiyosya.Count - 1 + 1
        Dim 事業所数 As Integer = mCashManager.mDicJigyosyo.Count - 1 + 1
        Dim サービス数_1 As Integer = 3

        If サービス種類_int <> 0 Then
            サービス数_1 = 1
        End If
        Dim サービス数_2 As Integer = サービス数_1
        If PropIni.IsDebug_新特定事業所集中減算表作成 Then
            サービス数_2 = 印刷対象_全サービス種類List.Length
        End If
        ' Upper bound is 期間数 × offices × services, and the array is trimmed to 運営状況数 later.
        ' Example: 6 months, 40 offices and 3 codes give indexes 0 to 720.
        ReDim 運営状況_リスト(期間数 * 事業所数 * サービス数_2)

        Dim 運営状況数 As Integer = 0
        ' There are never more totals than office tallies, so the same bound is enough.
        ReDim 運営状況_合計_リスト(UBound(運営状況_リスト))

        Dim is有効状態のみ As Boolean = False
        Dim is申請中含む As Boolean = PropIni.Is特定集中減算_申請中を含む

        ' Template for distinct record key, month, status and user from the monthly table, joined
        ' to service-table rows not marked deleted; the columns and tables come from the mode
        ' chosen above.
        Dim cimsform As String = "Select Distinct [{0}],[{1}],[{2}], M.[FK_利用者] " & _
            "From [{3}] M " & _
            "Inner Join [{4}] J On J.[レコード削除情報] Is Null And M.[{0}] = J.[{5}] "

        Dim ksql As String = String.Format(cimsform, PK_プラン_メイン, ケアプラン対象年月, ケアプラン状態, 迄テーブル名, サービステーブル名, FK_プラン_メイン)
        ' Actual mode takes only records with status '確定'; plan mode takes every status except
        ' '試算'.
        If isプランまたは実績 = en.プランまたは実績.実績 Then
            ksql = ksql & mAdo.AdoMakeSqlWhere("M", False) & "[" & ケアプラン状態 & "] = '確定' "
        Else
            ksql = ksql & mAdo.AdoMakeSqlWhere("M", False) & "[" & ケアプラン状態 & "] <> '試算' "
        End If

        Dim period対象期間終了年月_1日 As Date
        ' Last day of the final month, at 23:59:59; DateSerial day 0 rolls back to the previous
        ' month's end. Example: a start in month 4 with 期間数 6 gives day 0 of month 10, the last
        ' day of month 9.
        period対象期間終了年月_1日 = CDate(DateSerial(fc.d日付関係.西暦Y_Int(開始年月_1日), fc.d日付関係.西暦M_Int(開始年月_1日) + 期間数, 0) & " 23:59:59")

        ' Compares the month column with the start and end as year-month integers from 西暦YM_Int.
        ksql = String.Format("{0} And ([{1}] Between '{2}' And '{3}')" _
                        , ksql, ケアプラン対象年月 _
                        , fc.d日付関係.西暦YM_Int(開始年月_1日), fc.d日付関係.西暦YM_Int(period対象期間終了年月_1日))


        ' Month order is required, because the loop below starts a new month job whenever the
        ' month changes and trims the previous one at that moment.
        ksql = String.Format("{0} Order By [{1}]", ksql, ケアプラン対象年月)

        kaFound = False
        ic = -1
        kaFoundKI = 0

        Dim clsAdo As cAdo = fc.AdoObj_Seq
        With clsAdo
            .GetRs(ksql)
            While .EOF = False
                Dim 対象年月_int As Integer
                対象年月_int = .GetInt(ケアプラン対象年月)
                '同対象年月はひとまとめに印刷
                kaFound = False
                ' Looks for a job with this month. After the loop kaFoundKI is either its index
                ' or, when none matches, the array length, which is where the new job goes.
                For kaFoundKI = 0 To 請求JOB_対象年月別_リスト.Length - 1
                    With 請求JOB_対象年月別_リスト(kaFoundKI)
                        If 対象年月_int = .対象年月 Then
                            kaFound = True
                            Exit For
                        End If
                    End With
                Next

                If Not kaFound Then
                    ' Before a new month starts, the previous job's user array is cut to the ic +
                    ' 1 users actually stored; with ic = -1 it becomes empty.
                    If kaFoundKI > 0 Then
                        With 請求JOB_対象年月別_リスト(kaFoundKI - 1)
                            ReDim Preserve .請求JOB_利用者List(ic)
                        End With
                    End If
                    ic = -1
                    ReDim Preserve 請求JOB_対象年月別_リスト(kaFoundKI)
                    請求JOB_対象年月別_リスト(kaFoundKI) = New cデータ_請求手順定義

                    With 請求JOB_対象年月別_リスト(kaFoundKI)
                        ' Pre-sized for every cached user, so ic can index it directly.
                        ReDim .請求JOB_利用者List(利用者数 - 1)

                    End With

                End If

                Dim pk_key As String
                Dim FK_利用者 As String

                pk_key = .GetString(PK_プラン_メイン)
                FK_利用者 = .GetString("FK_利用者")
                請求JOB_対象年月別_リスト(kaFoundKI).対象年月 = 対象年月_int
                Dim 状態 As String = .GetString(ケアプラン状態)

                Dim 利用者 As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)

                ' Rows without a cached user, a key or a valid month add no user, although their
                ' month job has already been created above.
                If 利用者 IsNot Nothing And pk_key <> "" And 対象年月_int > 0 Then

                    Dim 対象年月_月末 As Date = fc.d日付関係.西暦YM_Int2Date月末(対象年月_int)

                    ' The card returned for the month's last day decides whether the user counts;
                    ' with no card the user is skipped.
                    Dim li被保険者証 As cCashHokensyo = 利用者.GetHokensyoInf(対象年月_月末, False, "")

                    If li被保険者証 Is Nothing Then
                    ElseIf isプランまたは実績 = en.プランまたは実績.プラン Then


                        ' Plan mode takes only users whose card has IsTajigyosyo False.
                        If li被保険者証.IsTajigyosyo = False Then


                            ic = ic + 1
                            Dim 様式11 As New cデータ_請求手順_利用者別
                            With 様式11
                                .FK_利用者 = 利用者.PK_Key
                                .氏名 = 利用者.simei
                                .氏名_フリガナ = 利用者.KanaSei & " " & 利用者.KanaMei
                                .様式11_タイプ = en.請求_利用者JOB_様式11.新規
                                .請求区分_様式７_区分 = False
                                .請求区分_様式２_区分 = False


                                .保険者番号 = li被保険者証.HokensyaNo
                                .被保険者番号 = li被保険者証.HihoNo
                                .Is予防 = li被保険者証.IsYobo
                                .Is他事業所 = li被保険者証.IsTajigyosyo

                            End With

                            請求JOB_対象年月別_リスト(kaFoundKI).請求JOB_利用者List(ic) = 様式11
                        End If

                    Else
                        ' Actual mode: with is連携実績送信, only IsTajigyosyo cards count; without it,
                        ' only non-IsTajigyosyo cards whose SinseiKubun qualifies.
                        Dim is有効データ As Boolean = False
                        If li被保険者証.IsTajigyosyo Then
                            If is連携実績送信 Then
                                is有効データ = True
                            Else
                                is有効データ = False
                            End If
                        Else
                            If is連携実績送信 Then
                                is有効データ = False
                            Else
                                ' SinseiKubun 4 or 5 qualifies in both branches; with is申請中含む set,
                                ' any value from 1 to 5 qualifies. Example: 2 counts only when the
                                ' setting is on.
                                If is申請中含む And (1 <= fc.ToInt(li被保険者証.SinseiKubun, False) And fc.ToInt(li被保険者証.SinseiKubun, False) <= 5) Then
                                    is有効データ = True
                                ElseIf fc.ToInt(li被保険者証.SinseiKubun, False) = 4 Or fc.ToInt(li被保険者証.SinseiKubun, False) = 5 Then
                                    is有効データ = True
                                Else
                                    is有効データ = False
                                End If
                            End If
                        End If


                        If is有効データ Then
                            ic = ic + 1
                            Dim 様式11 As New cデータ_請求手順_利用者別
                            With 様式11
                                .FK_利用者 = 利用者.PK_Key
                                .氏名 = 利用者.simei
                                .氏名_フリガナ = 利用者.KanaSei & " " & 利用者.KanaMei
                                .様式11_タイプ = en.請求_利用者JOB_様式11.新規
                                .請求区分_様式７_区分 = False
                                .請求区分_様式２_区分 = False

                                .保険者番号 = li被保険者証.HokensyaNo
                                .被保険者番号 = li被保険者証.HihoNo
                                .Is予防 = li被保険者証.IsYobo
                                .Is他事業所 = li被保険者証.IsTajigyosyo

                            End With
                            請求JOB_対象年月別_リスト(kaFoundKI).請求JOB_利用者List(ic) = 様式11
                        End If
                    End If
                End If

                .MoveNext()


                fc._DoEvents()
            End While
        End With

        ' Trims the last month's user array, which no later month change trimmed.
        If (kaFoundKI >= 0) AndAlso (ic >= 0) Then

            With 請求JOB_対象年月別_リスト(kaFoundKI)
                ReDim Preserve .請求JOB_利用者List(ic)
            End With

        End If

        ' Total users over all months, used as the progress bar maximum.
        Dim 全体数 As Integer = 0
        For Each c As cデータ_請求手順定義 In 請求JOB_対象年月別_リスト
            全体数 += c.請求JOB_利用者List.Length
        Next
        If formx IsNot Nothing Then
            With formx.lblMsg
                .Text = "計算準備中です..."
                .Refresh()
            End With
            With formx.pbar進行状況
                .Value = 0
                .Maximum = 全体数
                .Refresh()
            End With
            fc._DoEvents()
        End If

        ' Running count across all months for progress; index restarts with each month.
        Dim objIdx As Integer = -1

        For Each jobx As cデータ_請求手順定義 In 請求JOB_対象年月別_リスト
            Dim index As Integer = -1
            ReDim 請求計算データ_リスト(jobx.請求JOB_利用者List.Length - 1)
            For Each 利用者jobx As cデータ_請求手順_利用者別 In jobx.請求JOB_利用者List
                If 利用者jobx Is Nothing Then Continue For
                objIdx = objIdx + 1
                index = index + 1
                Dim 個人 As New c請求_利用者情報(en.請求計算方式.国保連請求_方式)
                請求計算データ_リスト(index) = 個人

                With 個人
                    If formx IsNot Nothing Then
                        ' Cancel clears every working array, including the job list, so the caller
                        ' gets an empty array and 運営状況_リスト is empty, leaving no list pages.
                        If formx.Isキャンセル Then
                            ClearData(True)
                            Return 請求JOB_対象年月別_リスト
                        End If

                        With formx.pbar進行状況
                            .Value = Math.Min(objIdx, .Maximum)
                            .Refresh()
                        End With

                        With formx.lblMsg
                            .Text = String.Format("{0}分を計算中です...({2,-3:##0}/{3,-3:##0}) [ {1} ]さん" _
                                                  , fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(jobx.対象年月), False) _
                                                  , 利用者jobx.氏名, objIdx + 1, 全体数)
                            .Refresh()

                        End With
                        fc._DoEvents()

                    End If

                    ' Runs the calculation calls on 個人 in a fixed sequence, ending with 実績_別表リスト,
                    ' whose total rows the second pass reads.
                    .請求年月_月初 = fc.d日付関係.西暦YM_Int2Date月初(jobx.対象年月)

                    .InitLoad(利用者jobx.FK_利用者, .請求年月_月初, en.請求_初期DB読込み_オプション.暫定または確定の実績のみ, True)

                    .Make公費情報(.請求年月_月末, Nothing)

                    .Make負担額減額(.請求年月_月末, Nothing)
                    For Each 月間データ As c月間DB_データ In .DB月間実績_リスト
                        .Makeサービス種類別スケジュール_リスト追加(.DB月単位情報_実績, 月間データ, en.プランまたは実績.実績)
                    Next
                    Dim is請求別表印刷_最終ページ時のみ As Boolean = False

                    .Makeサービス種類別単位数リスト初期化(.DB月間実績_リスト, .DB月単位情報_実績, .DB単位数管理実績_リスト)
                    .Make提供票リスト(en.ソート_請求_基本.印刷用_事業所別_時間順_短期系_用具_特地加算, en.プランまたは実績.実績, False)

                    Dim 別表リスト As List(Of c請求_基本) = .Make別表リスト(en.プランまたは実績.実績, is請求別表印刷_最終ページ時のみ, False)
                    別表リスト = .Remake特地加算行_国保連用(別表リスト)


                    Dim 回数 As Integer = 0
                    Dim 介護保険給付計 As Integer = 0
                    Dim 一部事業対象額 As Integer = 0
                    Dim 利用者負担額 As Integer = 0
                    Dim 公費対象額計 As Integer = 0
                    Dim 他人にて借入計 As Integer = 0
                    Dim 請求計 As Integer = 0
                    Dim 利用者負担計 As Integer = 0
                    Dim 切捨後1割負担額 As Integer = 0
                    Dim 公費請求計 As Integer = 0
                    Dim 公費本人負担計 As Integer = 0
                    Dim 請求額(99) As Integer
                    Dim 単位数管理リスト As List(Of c単位数管理DB_データ) = Nothing
                    ' Sums the 別表 rows into the ByRef totals; of these, only 利用者負担計 and 切捨後1割負担額
                    ' are read afterwards.
                    .Sum単位数_金額(別表リスト, 請求額, 単位数管理リスト, 回数, 介護保険給付計, 一部事業対象額, 利用者負担額, 公費対象額計, 他人にて借入計, 請求計, 利用者負担計, 切捨後1割負担額, 公費請求計, 公費本人負担計, False, Integer.MinValue)
                    .実績_別表リスト = 別表リスト

                    ' A user whose two burden totals add up to 0 is dropped from all counting.
                    If 0 = 利用者負担計 + 切捨後1割負担額 Then
                        請求計算データ_リスト(index) = Nothing
                    End If
                End With
            Next

            ' Second pass over the same month counts each remaining user's services. index here is
            ' the position in the user list, which matches the order in which the first pass
            ' filled 請求計算データ_リスト.
            For index = 0 To jobx.請求JOB_利用者List.Length - 1
                Dim 利用者jobx As cデータ_請求手順_利用者別 = jobx.請求JOB_利用者List(index)
                If 利用者jobx Is Nothing Then Continue For

                With 利用者jobx
                    ' Users flagged Is他事業所 are skipped, and Is予防 users are skipped too unless in
                    ' debug mode.
                    If .様式11_タイプ = en.請求_利用者JOB_様式11.なし Then Continue For
                    If .Is他事業所 Then Continue For

                    If .Is予防 Then
                        If PropIni.IsDebug_新特定事業所集中減算表作成 Then
                        Else
                            Continue For
                        End If
                    End If

                End With
                Dim サービス種類index As Integer = 0

                Dim i利用者 As c請求_利用者情報 = 請求計算データ_リスト(index)
                If i利用者 Is Nothing Then Continue For
                Dim 印刷対象List() As String = Split(サービス種類, ",")
                If "" = サービス種類 Then 印刷対象List = Split(全サービス種類リスト, ",")
                ' Per-code flags for this user, indexed by service code. A code is set to 1
                ' however many total rows it has, so the user adds at most 1 per code per month.
                Dim 件数() As Integer = New Integer(99) {} '1-99
                Dim is見つかった As Boolean = False

                ' Codes whose presence makes the user count once in the month's o月別_給付管理件数List.
                Dim 国保連_特別対象サービス種類 As Integer() = {11, 12, 13, 14, 15, 16, 17, 21, 22, 23, 27, 28, 31, _
                71, 72, 73 _
                , 76 _
                , 77 _
                }

                ' Outside debug mode only 11, 15 and 17 are flagged, each at most once.
                Dim 件数X1 As Integer = 0
                Dim 件数X5 As Integer = 0
                Dim 件数X7 As Integer = 0

                For Each m As c請求_基本 In i利用者.実績_別表リスト
                    With m
                        ' Only total rows count; rows flagged Is特地加算行や中山間地域行 or Is介護職員処遇改善加算行 are
                        ' left out.
                        If .Is合計行 = False OrElse .Is特地加算行や中山間地域行 OrElse .Is介護職員処遇改善加算行 Then Continue For

                        サービス種類index = fc.ToInt(.サービス種類, False)
                        Dim is国保連_共通サービス種類 As Boolean = False
                        ' In debug mode a code is accepted when it appears in 印刷対象List.
                        If PropIni.IsDebug_新特定事業所集中減算表作成 Then
                            件数(サービス種類index) = 1

                            For Each S As String In 印刷対象List
                                If サービス種類index = fc.ToInt(S, False) Then is国保連_共通サービス種類 = True : Exit For
                            Next
                        Else
                            If 11 = サービス種類index Then
                                件数X1 = 1
                            End If
                            If 15 = サービス種類index Then
                                件数X5 = 1
                            End If
                            If 17 = サービス種類index Then
                                件数X7 = 1
                            End If

                            ' Non-debug filter: サービス種類 0 accepts 11, 15 and 17; 11, 15 or 17
                            ' accepts only that code; any other value accepts nothing.
                            If 0 = fc.ToInt(サービス種類, False) Then
                                If 11 = サービス種類index OrElse 15 = サービス種類index OrElse 17 = サービス種類index Then
                                    is国保連_共通サービス種類 = True
                                End If
                            ElseIf (11 = fc.ToInt(サービス種類, False) AndAlso 11 = サービス種類index) Then
                                is国保連_共通サービス種類 = True
                            ElseIf (15 = fc.ToInt(サービス種類, False) AndAlso 15 = サービス種類index) Then
                                is国保連_共通サービス種類 = True
                            ElseIf (17 = fc.ToInt(サービス種類, False) AndAlso 17 = サービス種類index) Then
                                is国保連_共通サービス種類 = True
                            End If

                        End If
                        For Each sx As Integer In 国保連_特別対象サービス種類
                            If サービス種類index = sx Then
                                is見つかった = True
                                Exit For
                            End If
                        Next

                        ' Accepted rows update the tally for the month of the row's サービス開始_日時,
                        ' taken as that month's first day.
                        If is国保連_共通サービス種類 Then

                            Dim pp As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(m.FK_事業所)
                            ' Offices are grouped by the trimmed 正式名称, falling back to 名称 when it
                            ' is blank.
                            Dim 法人事業所名 As String = Trim(pp.正式名称)
                            If "" = 法人事業所名 Then 法人事業所名 = Trim(pp.名称)

                            Dim 見つかった As Boolean = False
                            Dim index2 As Integer

                            ' The list is filled from index 0 without gaps, so the first Nothing
                            ' marks its end and leaves index2 at the next free slot. Every entry
                            ' with the same month and code records the user key along the way, and
                            ' Add ignores the repeats.
                            For index2 = 0 To 運営状況_リスト.Length - 1
                                If 運営状況_リスト(index2) Is Nothing Then Exit For
                                With 運営状況_リスト(index2)
                                    If .対象年月_1日 = fc.d日付関係.月初(m.サービス開始_日時) AndAlso .サービス種類 = サービス種類index Then
                                        利用者_サービス種類_法人事業者別.Add(利用者_サービス種類_法人事業者別_リスト, .対象年月_1日, 利用者jobx.FK_利用者, サービス種類index, 法人事業所名)
                                        If .PK_事業所 = m.FK_事業所 Then
                                            見つかった = True
                                            With 運営状況_リスト(index2)
                                                .件数 = .件数 + 1
                                            End With
                                            Exit For
                                        End If
                                    End If
                                End With
                            Next
                            ' This office has no tally yet: a new entry goes into the free slot
                            ' starting at 1, and 運営状況数 moves to one past it.
                            If 見つかった = False Then
                                運営状況_リスト(index2) = New 運営状況_データ
                                With 運営状況_リスト(index2)
                                    .対象年月_1日 = fc.d日付関係.月初(m.サービス開始_日時)
                                    .サービス種類 = サービス種類index
                                    .PK_事業所 = pp.PK_サービス事業者
                                    .事業所番号 = pp.事業所番号
                                    .事業所名 = pp.名称
                                    .法人事業所名 = 法人事業所名
                                    .件数 = 1
                                    利用者_サービス種類_法人事業者別.Add(利用者_サービス種類_法人事業者別_リスト, .対象年月_1日, 利用者jobx.FK_利用者, サービス種類index, 法人事業所名)
                                    運営状況数 = index2 + 1
                                End With
                            End If
                        End If
                    End With

                Next

                ' Month index of this job from 開始年月_1日; it must fall in 0 to 5 for 件数_テーブル and the
                ' ByRef array.
                Dim ij As Integer = CInt(DateDiff(DateInterval.Month, 開始年月_1日, fc.d日付関係.西暦YM_Int2Date月初(jobx.対象年月)))

                ' Debug mode adds every flagged code from 11 to 98; otherwise only the three
                ' default codes are added.
                If PropIni.IsDebug_新特定事業所集中減算表作成 Then
                    For jj As Integer = 11 To 98
                        件数_テーブル(ij, jj) = 件数_テーブル(ij, jj) + 件数(jj)
                    Next
                Else
                    件数_テーブル(ij, 11) = 件数_テーブル(ij, 11) + 件数X1
                    件数_テーブル(ij, 15) = 件数_テーブル(ij, 15) + 件数X5
                    件数_テーブル(ij, 17) = 件数_テーブル(ij, 17) + 件数X7

                End If

                ' The user counts once for the month if any total row had a code from
                ' 国保連_特別対象サービス種類, whether or not that code passed the filter.
                If is見つかった Then
                    o月別_給付管理件数List(ij) = o月別_給付管理件数List(ij) + 1
                End If

            Next
        Next

        ' Cuts the list to the used entries; with none it becomes an empty array.
        ReDim Preserve 運営状況_リスト(運営状況数 - 1)

        Dim tt As Integer = 0

        ' Builds one total per month, service and corporation name. A slot at or past tt counts
        ' as free. tt ends one past the last
        ' slot used.
        For k As Integer = 0 To 運営状況数 - 1
            ' Example: entries X 3, X 2 and Y 1 with one month and code give slot 0 = X 5 and slot
            ' 1 = Y 1, leaving tt at 2.
            For j As Integer = 0 To 運営状況_合計_リスト.Length - 1
                If 運営状況_合計_リスト(j) Is Nothing Then 運営状況_合計_リスト(j) = New 運営状況_データ

                With 運営状況_合計_リスト(j)
                    If j >= tt Then
                        .対象年月_1日 = 運営状況_リスト(k).対象年月_1日
                        .サービス種類 = 運営状況_リスト(k).サービス種類
                        .法人事業所名 = 運営状況_リスト(k).法人事業所名
                        .件数 = 運営状況_リスト(k).件数
                        tt = j + 1
                        Exit For
                    Else
                        If .対象年月_1日 = 運営状況_リスト(k).対象年月_1日 And
                             .サービス種類 = 運営状況_リスト(k).サービス種類 And
                             .法人事業所名 = 運営状況_リスト(k).法人事業所名 Then
                            .件数 = .件数 + 運営状況_リスト(k).件数
                            Exit For
                        End If
                    End If
                End With
            Next
        Next

        ' Drops unused slots; with no entries tt stays 0 and the array becomes empty.
        ReDim Preserve 運営状況_合計_リスト(tt - 1)

        ' Copies each group total into its offices' 合計, which the sort and the printed percentages
        ' use.
        For Each xxx As 運営状況_データ In 運営状況_リスト
            For Each ggg As 運営状況_データ In 運営状況_合計_リスト
                With ggg
                    If .対象年月_1日 = xxx.対象年月_1日 AndAlso
                        .サービス種類 = xxx.サービス種類 AndAlso
                        .法人事業所名 = xxx.法人事業所名 Then
                        xxx.合計 = .件数
                        Exit For
                    End If
                End With
            Next

        Next


        ' Sorting has to come after 合計 is filled, because 合計 is one of the sort keys.
        Array.Sort(運営状況_リスト, New 運営状況_データ.運営状況_データ_ソート)

        Return 請求JOB_対象年月別_リスト

    End Function

    ''' <summary>
    ''' Resets the working arrays to empty and 件数_テーブル to zeros sized 6 months by codes 0 to 99.
    ''' 運営状況_リスト is emptied only when is強制セットあり is True.
    ''' </summary>
    Private Sub ClearData(Optional ByVal is強制セットあり As Boolean = False)

        ReDim 請求JOB_対象年月別_リスト(-1)
        ReDim 請求計算データ_リスト(-1)
        ReDim 件数_テーブル(5, 99)
        ReDim 運営状況_合計_リスト(-1)
        If is強制セットあり Then
            ReDim 運営状況_リスト(-1)

        End If

        ReDim 利用者_サービス種類_法人事業者別_リスト(-1)
        mIsClear = True
    End Sub
    ''' <summary>
    ''' Turns a service code into a label. Paired codes share a base name, and the second code of a
    ''' pair adds the 予防 prefix. Example: 65 gives 予防通所介護, 24 gives 予防短期生活 (24 &gt; 23), and an
    ''' unlisted code gives ？？？？.
    ''' </summary>
    Private Function getサービス種類名(ByVal syurui As Integer) As String

        If 11 = syurui OrElse 61 = syurui Then
            Return IIf(60 < syurui, "予防", "") & "訪問介護"
        ElseIf 12 = syurui OrElse 62 = syurui Then
            Return IIf(60 < syurui, "予防", "") & "訪問入浴"
        ElseIf 13 = syurui OrElse 63 = syurui Then
            Return IIf(60 < syurui, "予防", "") & "訪問看護"
        ElseIf 14 = syurui OrElse 64 = syurui Then
            Return IIf(60 < syurui, "予防", "") & "訪問リハビリ"
        ElseIf 15 = syurui OrElse 65 = syurui Then
            Return IIf(60 < syurui, "予防", "") & "通所介護"
        ElseIf 16 = syurui OrElse 66 = syurui Then
            Return IIf(60 < syurui, "予防", "") & "通所リハビリ"
        ElseIf 17 = syurui OrElse 67 = syurui Then
            Return IIf(60 < syurui, "予防", "") & "福祉用具貸与"
        ElseIf 21 = syurui OrElse 24 = syurui Then
            Return IIf(23 < syurui, "予防", "") & "短期生活"
        ElseIf 22 = syurui OrElse 25 = syurui Then
            Return IIf(23 < syurui, "予防", "") & "短期老健"
        ElseIf 23 = syurui OrElse 26 = syurui Then
            Return IIf(23 < syurui, "予防", "") & "短期医療"
        ElseIf 31 = syurui OrElse 34 = syurui Then
            Return IIf(34 = syurui, "予防", "") & "療養管理指導"
        ElseIf 27 = syurui Then
            Return "特定(短期)"
        ElseIf 38 = syurui OrElse 39 = syurui Then
            Return IIf(39 = syurui, "予防", "") & "GH(短期)"
        ElseIf 71 = syurui Then
            Return "夜間対応訪問介護"
        ElseIf 72 = syurui OrElse 74 = syurui Then
            Return IIf(74 = syurui, "予防", "") & "認知症対応通所介護"
        ElseIf 73 = syurui OrElse 75 = syurui Then
            Return IIf(75 = syurui, "予防", "") & "小規模多機能"
        ElseIf 76 = syurui Then
            Return "定期巡回"
        ElseIf 77 = syurui Then
            Return "複合型サービス"

        ElseIf 28 = syurui Then
            Return "地域密着型特定(短期)"
        Else
            Return "？？？？"
        End If
    End Function

    ''' <summary>
    ''' Adds one page's header cells to pdList: title, month, creation date, page number, user count
    ''' line and the five column headings. Each heading is also copied in place into the matching
    ''' ByRef anchor, and endOfTop gets the bottom of the heading row.
    ''' </summary>
    Private Sub print_一覧表_Header(ByVal pdList As List(Of c印刷_Cell) _
                            , ByVal printWidth As Integer, ByVal pageCnt As Integer, ByRef endOfTop As Integer _
                            , ByVal yyyymm01 As Date _
                            , ByVal serviceSyurui As Integer _
                            , ByVal serviceRiyosyaKensu As Integer _
                            , ByRef pNoCell As c印刷_Cell _
                            , ByRef pJigyosyoCell As c印刷_Cell _
                            , ByRef pHojinCell As c印刷_Cell _
                            , ByRef pRiyosyaSuCell As c印刷_Cell, ByRef pPercentCell As c印刷_Cell)

        Dim 地の色 As Color
        Dim download(0) As String

        地の色 = Color.FromArgb(212, 212, 212)

        Dim w枠幅 As Integer = 10

        Dim top As Integer = 30


        Dim p As c印刷_Cell

        Dim サービス種類名 As String = ""
        サービス種類名 = getサービス種類名(serviceSyurui)


        p = New c印刷_Cell
        pdList.Add(p)
        With p
            .Copies = 1
            .Text1 = サービス種類名 & "　特定事業所集中減算用一覧表"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 12
            .FontBold = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True

            .left = w枠幅 + 300
            .top = top + 50
            top = .top + 50
            .width = 0
        End With

        p = New c印刷_Cell
        pdList.Add(p)
        With p
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .left = w枠幅
            .top = top
            .width = 350

            .Text1 = "" & fc.d日付関係.和暦YM(yyyymm01, False) & "分"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
        End With


        p = New c印刷_Cell
        pdList.Add(p)
        With p
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8

            .top = top
            .width = 0
            .left = printWidth - .width - 200
            .Text1 = fc.d日付関係.__和暦YMD_印刷用_年号の後に空白無し(fc.d日付関係.当日(), "作成年月日：", "平成  年  月  日")
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ

        End With

        ' The page number cell starts as a copy of the date cell and is moved to the right edge.
        p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右, 1)
        With p
            .left = printWidth
            .Text1 = "ページ：" & pageCnt
        End With

        ' The user count line is a copy of the page cell, moved back to the left margin and 50
        ' units lower; its top becomes the base for the heading row.
        p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.下, 1)
        With p
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = w枠幅

            .top = .top + 50
            top = .top
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = True
            .Text1 = サービス種類名
            ' The count is right-aligned in six characters: 123 becomes three spaces then 123, and
            ' 1234 becomes a space then 1,234.
            .Text1 = .Text1 & "利用者数：" & Right(Space(6) & Format(serviceRiyosyaKensu, "##,##0"), 6) & "名"

        End With

        p = New c印刷_Cell
        pdList.Add(p)


        With p
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .height = 50
            .top = top + 20
            .left = w枠幅
            .width = 60


            .Text1 = "No"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FrameBold = 3
            ' The copy left at the same position becomes the No anchor that the first detail row
            ' copies downward; the other headings do the same for their columns.
            pNoCell = p.CellCopy(p, pdList, en.印刷セル_コピー方向.同位置, 1)

        End With

        p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右, 1)
        With p
            .width = 730
            .Text1 = サービス種類名 & "事業所名"
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .FrameBold = 3
            pJigyosyoCell = p.CellCopy(p, pdList, en.印刷セル_コピー方向.同位置, 1)

        End With

        p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右, 1)
        With p
            .width = 680
            .Text1 = "開設法人名"
            pHojinCell = p.CellCopy(p, pdList, en.印刷セル_コピー方向.同位置, 1)
        End With

        p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右, 1)
        With p
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .width = 160
            .Text1 = "利用者数"
            pRiyosyaSuCell = p.CellCopy(p, pdList, en.印刷セル_コピー方向.同位置, 1)
        End With

        p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右, 1)
        With p
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            ' The last heading stretches to printWidth, so the row ends at the page edge.
            .width = printWidth - .left
            .Text1 = "紹介率(%)"
            pPercentCell = p.CellCopy(p, pdList, en.印刷セル_コピー方向.同位置, 1)
        End With

        ' Detail rows start from here.
        endOfTop = p.top + p.height + 0
    End Sub


    ''' <summary>
    ''' Adds one table row under the current anchors and moves the anchors to it. IsGokeiGyo 0
    ''' prints an office row, 1 a 法人事業所名 subtotal and 2 a 合計 row; the callers here pass 0 or 1.
    ''' seqNo fills the No column, and serviceRiyosyaKensu is the percentage denominator.
    ''' </summary>
    Private Sub Print_一覧表_Detail(ByVal pdList As List(Of c印刷_Cell), ByVal ud As 運営状況_データ, ByVal IsGokeiGyo As Integer _
                            , ByVal printWidth As Integer, ByRef endOfTop As Integer, ByVal seqNo As Integer _
                            , ByVal serviceRiyosyaKensu As Integer _
                            , ByRef pNoCell As c印刷_Cell, ByRef pJigyosyoCell As c印刷_Cell _
                            , ByRef pHojinCell As c印刷_Cell, ByRef pRiyosyaSuCell As c印刷_Cell _
                            , ByRef pPercentCell As c印刷_Cell)

        Dim 地の色 As Color
        Dim download(0) As String

        地の色 = Color.FromArgb(212, 212, 212)

        pNoCell = pNoCell.CellCopy(pNoCell, pdList, en.印刷セル_コピー方向.下, 1)
        With pNoCell
            ' Subtotal rows leave the No column empty.
            If IsGokeiGyo = 0 Then
                .Text1 = CStr(seqNo)
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .FrameLeftBold = 3
                .FrameBold = 3
            Else
                .FrameBold = 3
            End If
        End With

        pJigyosyoCell = pJigyosyoCell.CellCopy(pJigyosyoCell, pdList, en.印刷セル_コピー方向.下, 1)

        With pJigyosyoCell
            .FrameBold = 3
            If IsGokeiGyo = 1 Then
                .Text1 = ""
                .FrameBold = 3
            ElseIf IsGokeiGyo = 2 Then
                .Text1 = "合　　計"
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .FrameBold = 3
            Else
                ' Office names longer than 12 characters keep the first 12 plus ..., and the
                ' office number is put in front. Example: a 15-character name prints as the
                ' number, a space, its first 12 characters and ....
                If Len(ud.事業所名) > 12 Then
                    .Text1 = Mid(ud.事業所名, 1, 12) & "..."
                Else
                    .Text1 = ud.事業所名
                End If

                .Text1 = ud.事業所番号 & " " & .Text1
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .FrameLeftBold = 3
            End If
        End With

        Dim p2 As c印刷_Cell

        ' Subtotal rows get one more cell at the same place, with AttrLine set, a negated height
        ' and no frame.
        If IsGokeiGyo = 1 Then
            p2 = pJigyosyoCell.CellCopy(pJigyosyoCell, pdList, en.印刷セル_コピー方向.同位置, 1)
            With p2
                .AttrLine = True
                .height = -.height
                .NoFrame = True
            End With

        End If


        p2 = pJigyosyoCell.CellCopy(pJigyosyoCell, pdList, en.印刷セル_コピー方向.同位置, 1)
        pHojinCell = pHojinCell.CellCopy(pHojinCell, pdList, en.印刷セル_コピー方向.下, 1)

        With pHojinCell
            .FrameBold = 3
            If IsGokeiGyo = 2 Then
                .FrameBold = 3
            Else

                ' Names longer than 18 characters keep 17 plus ...; a subtotal then cuts to 15
                ' plus ... and appends 計. Example: a 20-character name becomes 17 + ... (20
                ' characters), which the subtotal turns into 15 + ... + 計.
                If Len(ud.法人事業所名) > 18 Then
                    .Text1 = Mid(ud.法人事業所名, 1, 17) & "..."
                Else
                    .Text1 = ud.法人事業所名
                End If

                If IsGokeiGyo = 1 Then
                    If Len(.Text1) > 15 Then
                        .Text1 = Mid(.Text1, 1, 15) & "..."
                    End If
                    .Text1 = .Text1 & " " & "計"
                    .FrameBold = 3
                Else
                    .FrameLeftBold = 3
                End If

            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
        End With

        Dim 地の色_利用者数 As Color

        地の色_利用者数 = Color.White
        ' Office rows whose 件数 differs from 合計, meaning other offices share the name, get a grey
        ' background in the last two columns.
        If (ud.件数 <> ud.合計) AndAlso (0 = IsGokeiGyo) Then
            地の色_利用者数 = Color.FromArgb(230, 230, 230)
        End If

        pRiyosyaSuCell = pRiyosyaSuCell.CellCopy(pRiyosyaSuCell, pdList, en.印刷セル_コピー方向.下, 1)

        With pRiyosyaSuCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FrameBold = 3
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .BackColor = 地の色_利用者数
            ' Subtotals print the distinct users followed by the summed 件数 in parentheses; office
            ' rows print only (件数).
            If IsGokeiGyo > 0 Then
                If IsGokeiGyo = 1 Then
                    ' Writes the name and its distinct-user count to the debug output only.
                    System.Diagnostics.Debug.Print("★☆★☆法人名：" & ud.法人事業所名 & " " & 利用者_サービス種類_法人事業者別.Count(利用者_サービス種類_法人事業者別_リスト, ud.対象年月_1日, ud.サービス種類, ud.法人事業所名) & "名")
                End If
                .Text1 = "" & Format(ud.利用者_件数, "##,##0") & " (" & Format(ud.合計, "##,##0") & ") "
                .FrameBold = 3
            Else
                .Text1 = "(" & Format(ud.件数, "##,##0") & ") "
                .FrameLeftBold = 3
            End If


        End With


        pPercentCell = pPercentCell.CellCopy(pPercentCell, pdList, en.印刷セル_コピー方向.下, 1)
        With pPercentCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FrameBold = 3
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .BackColor = 地の色_利用者数

            ' A percentage appears for subtotals and for offices that alone make up their group;
            ' other office rows leave it blank. Single offices use 合計; subtotals, whose last row's
            ' 件数 is always below 合計, use the distinct users.
            If (ud.件数 = ud.合計) Or IsGokeiGyo = 1 Then
                If ud.件数 = ud.合計 Then
                    ' Rounds half up to one decimal. Example: 7 of 30 users is 23.333; adding 0.05
                    ' gives 23.383, times 10 truncates to 233, shown as 23.3%.
                    .Text1 = Format(CInt(Fix(((ud.合計 * 100.0 / serviceRiyosyaKensu) + 0.05) * 10)) / 10, "#0.0") & "% "
                Else
                    .Text1 = Format(CInt(Fix((((ud.利用者_件数 * 100) / serviceRiyosyaKensu) + 0.05) * 10)) / 10, "#0.0") & "% "
                End If
                .FrameLeftBold = 3

            Else
                .FrameBold = 3

            End If
        End With

        ' A zero-width bold-framed cell is placed right of the percentage column, then duplicated
        ' in place.
        p2 = pPercentCell.CellCopy(pPercentCell, pdList, en.印刷セル_コピー方向.右, 1)
        With p2
            .width = 0
            .FrameBold = 3
        End With

        p2 = p2.CellCopy(p2, pdList, en.印刷セル_コピー方向.同位置, 1)

        ' endOfTop reports the bottom of the row just added.
        endOfTop = pRiyosyaSuCell.top + pRiyosyaSuCell.height + 0
    End Sub

    Private Sub print_一覧表_Footer(ByVal pdList As List(Of c印刷_Cell), ByVal printWidth As Integer _
                                    , ByVal isEOD As Boolean)

    End Sub
    ''' <summary>
    ''' Debug statistics page with one row per code in 印刷対象_全サービス種類List: (A) users over six months,
    ''' (B) the top 法人事業所名 group's users, their rounded-up percentage and the group's office. It
    ''' first reorders the first seven report rows, so both report tables need at least seven rows.
    ''' </summary>
    Private Sub print_報告書_サービス種類別統計情報(ByVal pdList As List(Of c印刷_Cell) _
                            , ByVal printWidth As Integer)

        ' New row i takes old row 0, 3, 4, 5, 1, 6, 2 for i = 0 to 6, in both the group lists and
        ' the counts; for example, new row 1 is old row 3.
        Dim tmp月別_最高法人事業所List(6) As List(Of c報告書用_法人事業所情報)
        tmp月別_最高法人事業所List(0) = 報告書用_サービス種類別_月別_最高法人事業所List(0)
        tmp月別_最高法人事業所List(1) = 報告書用_サービス種類別_月別_最高法人事業所List(3)
        tmp月別_最高法人事業所List(2) = 報告書用_サービス種類別_月別_最高法人事業所List(4)
        tmp月別_最高法人事業所List(3) = 報告書用_サービス種類別_月別_最高法人事業所List(5)

        tmp月別_最高法人事業所List(4) = 報告書用_サービス種類別_月別_最高法人事業所List(1)
        tmp月別_最高法人事業所List(5) = 報告書用_サービス種類別_月別_最高法人事業所List(6)
        tmp月別_最高法人事業所List(6) = 報告書用_サービス種類別_月別_最高法人事業所List(2)

        Dim 月別件数テーブル(6, 5) As Integer

        For i As Integer = 0 To 5
            月別件数テーブル(0, i) = 報告書用_サービス種類別_月別_件数List(0, i)
        Next
        For i As Integer = 0 To 5
            月別件数テーブル(1, i) = 報告書用_サービス種類別_月別_件数List(3, i)
        Next
        For i As Integer = 0 To 5
            月別件数テーブル(2, i) = 報告書用_サービス種類別_月別_件数List(4, i)
        Next
        For i As Integer = 0 To 5
            月別件数テーブル(3, i) = 報告書用_サービス種類別_月別_件数List(5, i)
        Next
        For i As Integer = 0 To 5
            月別件数テーブル(4, i) = 報告書用_サービス種類別_月別_件数List(1, i)
        Next
        For i As Integer = 0 To 5
            月別件数テーブル(5, i) = 報告書用_サービス種類別_月別_件数List(6, i)
        Next
        For i As Integer = 0 To 5
            月別件数テーブル(6, i) = 報告書用_サービス種類別_月別_件数List(2, i)
        Next
        ' Writes the reordered rows back into the shared tables, so the new order stays for
        ' anything that reads them later.
        For i As Integer = 0 To tmp月別_最高法人事業所List.Length - 1
            報告書用_サービス種類別_月別_最高法人事業所List(i) = tmp月別_最高法人事業所List(i)
            For j As Integer = 0 To 5
                報告書用_サービス種類別_月別_件数List(i, j) = 月別件数テーブル(i, j)
            Next
        Next

        Dim 地の色 As Color
        Dim download(0) As String

        地の色 = Color.FromArgb(212, 212, 212)

        Dim w説明文 As Integer = 300
        Dim 列幅ID As Integer = 100
        Dim top As Integer = 30
        Dim p年 As c印刷_Cell = Nothing

        Dim p As New c印刷_Cell
        pdList.Add(p)

        With p
            .Copies = 1
            .WithUnderLine = 4
            .Text1 = " 特定事業所集中減算の適用状況に係る報告書 "
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 12
            .FontBold = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = 0
            .top = top + 50
            top = .top + 50

            .width = printWidth
        End With

        p = New c印刷_Cell
        pdList.Add(p)


        With p
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8

            .top = top
            .width = 0
            .left = printWidth - .width

            .Text1 = fc.d日付関係.__和暦YMD_印刷用_年号の後に空白無し(fc.d日付関係.当日(), "作成年月日：", "平成  年  月  日")
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ

        End With
        p = New c印刷_Cell
        pdList.Add(p)
        With p
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10

            .top = top
            .width = 0
            .left = 列幅ID
            .height = 50
            ' The end label uses the same day-0 DateSerial as Calc, so it shows the period's last
            ' month.
            .Text1 = "判定期間：" & fc.d日付関係.__和暦YM_印刷用_年号の後に空白無し(開始年月_1日, "", "平成  年  月  日") & " ～ " & _
                fc.d日付関係.__和暦YM_印刷用_年号の後に空白無し(DateSerial(fc.d日付関係.西暦Y_Int(開始年月_1日), fc.d日付関係.西暦M_Int(開始年月_1日) + 期間数, 0), "", "平成  年  月  日")
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
        End With

        Dim p_月 As c印刷_Cell
        p_月 = p

        Dim w数字 As Integer = 0
        Dim w列幅コード As Integer = 50
        Dim w列幅サービス名 As Integer = 300
        Dim w列幅A As Integer = 130
        Dim w列幅B As Integer = w列幅A
        Dim w列幅割合 As Integer = w列幅A
        Dim w列幅法人名 As Integer = 400
        Dim w列幅事業所番号 As Integer = 140
        Dim w列幅事業所名 As Integer = 430
        Dim h行 As Integer = 40

        Dim サービス種類名 As String
        For j As Integer = 0 To 印刷対象_全サービス種類List.Length - 1
            ' Codes 11, 61, 71 and 74 begin a section: a category label followed by the column
            ' heading row.
            If 11 = fc.ToInt(印刷対象_全サービス種類List(j), False) OrElse 61 = fc.ToInt(印刷対象_全サービス種類List(j), False) _
                    OrElse 71 = fc.ToInt(印刷対象_全サービス種類List(j), False) OrElse 74 = fc.ToInt(印刷対象_全サービス種類List(j), False) Then
                top = p.top + p.height + 50
                p = New c印刷_Cell
                pdList.Add(p)
                With p
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 7
                    .top = top
                    .height = h行 + 10
                    .left = 列幅ID
                    .width = 1
                    .NoFrame = True
                    .Text1 = "介護給付サービス"
                    If 61 = fc.ToInt(印刷対象_全サービス種類List(j), False) Then
                        .Text1 = "介護予防サービス"
                    ElseIf 71 = fc.ToInt(印刷対象_全サービス種類List(j), False) Then
                        .Text1 = "地域密着型サービス"
                    ElseIf 74 = fc.ToInt(印刷対象_全サービス種類List(j), False) Then
                        .Text1 = "介護予防地域密着型サービス"
                    End If
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                End With

                p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.下, 1)
                With p
                    .NoFrame = False
                    .FrameBold = 4
                    .width = w列幅コード + w列幅サービス名
                    .BackColor = 地の色
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .Text1 = "サービス種類コード・名称"
                End With

                p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右, 1)
                With p
                    .width = w列幅A
                    .Text1 = "（Ａ）"
                End With

                p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右, 1)
                With p
                    .width = w列幅B
                    .Text1 = "（Ｂ）"
                End With

                p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右, 1)
                With p
                    .width = w列幅割合
                    .Text1 = "割合"
                End With

                p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右, 1)
                With p
                    .width = w列幅法人名
                    .Text1 = "紹介率最高法人名称"
                End With

                p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右, 1)
                With p
                    .width = w列幅事業所番号
                    .Text1 = "事業所番号"
                End With

                p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右, 1)
                With p
                    .width = w列幅事業所名
                    .Text1 = "事業所名"
                End With

                top = top + (p.height + 50)
            End If

            p = New c印刷_Cell
            pdList.Add(p)
            With p
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 7
                .FrameBold = 4
                .top = top
                .height = h行
                .left = 列幅ID
                .width = w列幅コード
                .Text1 = 印刷対象_全サービス種類List(j)
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            End With
            サービス種類名 = getサービス種類名(fc.ToInt(印刷対象_全サービス種類List(j), False))

            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右, 1)
            With p
                .width = w列幅サービス名
                サービス種類名 = getサービス種類名(fc.ToInt(印刷対象_全サービス種類List(j), False))
                .Text1 = サービス種類名
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            End With

            ' (A) sums 件数_テーブル over month indexes 0 to 5 for this code.
            w数字 = 0
            For k As Integer = 0 To 5
                w数字 = w数字 + 件数_テーブル(k, fc.ToInt(印刷対象_全サービス種類List(j), False))
            Next

            ' (B) is the six-month total of the group with the most distinct users in report row
            ' j.
            Dim w最高法人件数 As Integer = 0
            Dim _報告書用_法人事業所情報List As New List(Of c報告書用_法人事業所情報)
            ' Copies each group of row j. 事業所名 comes from the first 運営状況_リスト entry with this code
            ' and name, and stays Nothing when no entry matches.
            For Each xxx As c報告書用_法人事業所情報 In 報告書用_サービス種類別_月別_最高法人事業所List(j)
                Dim vvd As New c報告書用_法人事業所情報
                With vvd
                    .法人_事業所名称 = xxx.法人_事業所名称
                    .法人_事業所番号 = xxx.法人_事業所番号
                    Dim サービス種類index As Integer = fc.ToInt(印刷対象_全サービス種類List(j), False)

                    Dim jotai As 運営状況_データ
                    For Each jotai In 運営状況_リスト
                        If jotai.サービス種類 = サービス種類index AndAlso
                            jotai.法人事業所名 = xxx.法人_事業所名称 Then
                            .事業所名 = jotai.事業所名
                            Exit For
                        End If
                    Next

                    ReDim .月別_件数(xxx.月別_件数.Length - 1)
                    For i_m As Integer = 0 To .月別_件数.Length - 1
                        .月別_件数(i_m) = xxx.月別_件数(i_m)
                    Next
                End With

                _報告書用_法人事業所情報List.Add(vvd)
            Next

            ' Max returns an empty object with zero months when the list is empty, so (B) is then
            ' 0 and the name fields are Nothing.
            Dim 最高法人 As c報告書用_法人事業所情報 = c報告書用_法人事業所情報.Max(_報告書用_法人事業所情報List)
            For m As Integer = 0 To 5
                w最高法人件数 = w最高法人件数 + 最高法人.月別_件数(m)
            Next

            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右, 1)
            With p
                .width = w列幅A
                .Text1 = Format(w数字, "##, ##0") & "件 "
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            End With

            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右, 1)
            With p
                .width = w列幅B
                .Text1 = Format(w最高法人件数, "##, ##0") & "件 "
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            End With

            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右, 1)
            With p
                .width = w列幅割合
                .Text1 = ""
                .BackColor = Color.White
                Dim 割合 As Double = 0
                ' The percentage is rounded up, and the cell turns grey above 90. Example: (B) 37
                ' of (A) 40 is 92.5, shown as 93% on grey.
                If w数字 > 0 Then
                    割合 = Math.Ceiling(w最高法人件数 * 100.0 / w数字)
                    If 90 < 割合 Then .BackColor = 地の色
                End If
                .Text1 = CStr(割合) & "％ "
                .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            End With

            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右, 1)
            With p
                .BackColor = Color.White
                .width = w列幅法人名
                ' The 法人 name is cut with Mid_半角文字数指定 to 30, and the office name below to 34.
                .Text1 = fc.s文字関係.Mid_半角文字数指定(最高法人.法人_事業所名称, 30, False)
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            End With

            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右, 1)
            With p
                .width = w列幅事業所番号
                .Text1 = 最高法人.法人_事業所番号
            End With

            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右, 1)
            With p
                .width = w列幅事業所名
                .Text1 = fc.s文字関係.Mid_半角文字数指定(最高法人.事業所名, 34, False)
            End With

            top = top + p.height
        Next

        p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.下, 1)
        With p
            .left = 列幅ID
            .top = .top + 100
            .height = 60
            .NoFrame = True
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .Text1 = "（Ａ）：居宅サービス計画数の合計"
        End With

        p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.下, 1)
        With p
            .Text1 = "（Ｂ）：紹介率最高法人の位置付けた居宅サービス計画数の合計"
        End With

        p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.下, 1)
        With p
            .Text1 = "割合の算定方法：（Ｂ）÷（Ａ）×１００"
        End With

    End Sub

    ''' <summary>
    ''' Combined report: overall monthly counts, then for each code in 印刷対象_全サービス種類List the monthly
    ''' users (A), the top 法人事業所名 group's monthly users (B), its name and office, and the B ÷ A
    ''' percentage.
    ''' </summary>
    Private Sub print_報告書(ByVal pdList As List(Of c印刷_Cell) _
                            , ByVal printWidth As Integer)

        Dim 地の色 As Color
        Dim download(0) As String

        地の色 = Color.FromArgb(212, 212, 212)

        Dim w枠幅 As Integer = 9
        Dim w説明文 As Integer = 300
        Dim 列幅ID As Integer = 100
        Dim top As Integer = 30

        Dim p As c印刷_Cell

        p = New c印刷_Cell
        pdList.Add(p)

        With p
            .Copies = 1
            .Text1 = "特定事業所集中減算の適用状況に係る報告書"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 12
            .FontBold = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .NoFrame = True
            .left = 0
            .top = top + 50
            top = .top + 50

            .width = printWidth
        End With

        p = New c印刷_Cell
        pdList.Add(p)


        With p
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8

            .top = top
            .width = 0
            .left = printWidth - .width - 200

            .Text1 = fc.d日付関係.__和暦YMD_印刷用_年号の後に空白無し(fc.d日付関係.当日(), "作成年月日：", "平成  年  月  日")
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ

        End With
        p = New c印刷_Cell
        With p
            pdList.Add(p)
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10

            .top = top
            .width = 0
            .left = 列幅ID
            .height = 50
            .Text1 = "判定期間：" & fc.d日付関係.__和暦YM_印刷用_年号の後に空白無し(開始年月_1日, "", "平成  年  月  日") & " ～ " & _
                fc.d日付関係.__和暦YM_印刷用_年号の後に空白無し(DateSerial(fc.d日付関係.西暦Y_Int(開始年月_1日), fc.d日付関係.西暦M_Int(開始年月_1日) + 期間数, 0), "", "平成  年  月  日")
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .NoFrame = True
        End With

        ' The caption copy sits under the period line and marks where the month grid begins.
        p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.下, 1)

        With p
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .Text1 = "当該月に作成した居宅サービス計画数"
            .top = .top + 20
            top = .top
        End With

        Dim p_月 As c印刷_Cell
        p_月 = p

        Dim w数字 As Integer = 0
        Dim w列幅 As Integer = 180

        top = top + 80
        ' Seven columns: months 0 to 5 and a total. Each heading is copied right from the previous
        ' heading (p_月), and its value cell is copied down from that heading.
        For j As Integer = 0 To 6
            If 0 = j Then
                p = New c印刷_Cell
                pdList.Add(p)

                With p
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = w枠幅
                    .top = top
                    .left = w説明文
                    .height = 40
                    .width = w列幅
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                End With
                w数字 = 0

            Else
                p = p.CellCopy(p_月, pdList, en.印刷セル_コピー方向.右, 1)
            End If
            With p
                If 6 = j Then
                    .Text1 = "合計"
                Else
                    ' Month number of the start month plus j; DateSerial rolls over the year.
                    ' Example: a start in month 11 with j = 2 gives month 13, which prints as 1月.
                    .Text1 = fc.d日付関係.西暦M_Int(DateSerial(fc.d日付関係.西暦Y_Int(開始年月_1日), fc.d日付関係.西暦M_Int(開始年月_1日) + j, 1)) & "月"
                End If
            End With

            p_月 = p
            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.下, 1)
            With p
                If 6 = j Then
                    .Text1 = Format(w数字, "#,##0") & "件"
                Else
                    ' Reads table row vv数. Exec fills row サービスSu with the overall counts, so the
                    ' two values must agree for the overall figures to show.
                    Dim vv数 As Integer = 印刷対象_全サービス種類List.Length
                    If PropIni.IsDebug_新特定事業所集中減算表作成 Then
                        vv数 = Split(全サービス種類リスト, ",").Length
                    End If
                    .Text1 = Format(報告書用_サービス種類別_月別_件数List(vv数, j), "#,##0") & "件"
                    w数字 = w数字 + 報告書用_サービス種類別_月別_件数List(vv数, j)
                End If
            End With
        Next

        top = p.top + 100


        ' Band width is seven 180-unit columns plus the label width.
        Dim w印刷総幅 As Integer = w列幅 * 7
        Dim h2 As Integer = 35
        Dim w事業所名 As Integer = 200
        Dim w最高事業所 As Integer = 70
        Dim w最高割合 As Integer = 100

        Dim サービス種類名 As String
        For j As Integer = 0 To 印刷対象_全サービス種類List.Length - 1
            p = New c印刷_Cell
            pdList.Add(p)

            With p
                .top = top
                .height = h2
                .left = 100
                .width = w印刷総幅 + w事業所名
                .NoFrame = True
                .BackColor = 地の色
            End With
            サービス種類名 = getサービス種類名(fc.ToInt(印刷対象_全サービス種類List(j), False))

            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.同位置, 1)
            With p
                .BackColor = Color.FromArgb(254, 254, 254)

                .left = .left + 50
                .width = w事業所名
                ' The third section's label cell is wider by w最高事業所.
                If 2 = j Then
                    .width = .width + w最高事業所
                End If

                .height = h2

                If PropIni.IsDebug_新特定事業所集中減算表作成 Then
                    サービス種類名 = getサービス種類名(fc.ToInt(印刷対象_全サービス種類List(j), False))
                End If

                .Text1 = "【" & サービス種類名 & "】"
            End With

            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.下, 1)
            With p
                .BackColor = Color.White
                .top = .top + 60
                top = .top
                .left = 列幅ID + w最高割合
                .Text1 = "当該月に" & サービス種類名 & "を位置づけた居宅サービス計画数"

            End With

            p_月 = p

            w数字 = 0
            Dim w月別件数 As Integer

            top = top + 60
            For k As Integer = 0 To 6
                If 0 = k Then
                    p = New c印刷_Cell
                    pdList.Add(p)
                    With p
                        .FontName = "ＭＳ ゴシック"
                        .Fontsize = w枠幅
                        .top = top
                        .left = w説明文
                        .height = 40
                        .width = w列幅
                        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    End With
                    w数字 = 0

                Else
                    p = p.CellCopy(p_月, pdList, en.印刷セル_コピー方向.右, 1)
                End If
                With p

                    If 6 = k Then
                        .Text1 = "合計(Ａ)"
                    Else
                        .Text1 = fc.d日付関係.西暦M_Int(DateSerial(fc.d日付関係.西暦Y_Int(開始年月_1日), fc.d日付関係.西暦M_Int(開始年月_1日) + k, 1)) & "月"
                    End If
                End With

                p_月 = p
                p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.下, 1)
                With p
                    If 6 = k Then
                        .Text1 = Format(w数字, "#,##0") & "件"
                    Else

                        w月別件数 = 0

                        ' Outside debug mode sections 0, 1 and 2 read codes 11, 15 and 17; in
                        ' debug mode each section reads its own code.
                        If PropIni.IsDebug_新特定事業所集中減算表作成 Then
                            w月別件数 = 件数_テーブル(k, fc.ToInt(印刷対象_全サービス種類List(j), False))
                        Else

                            If 0 = j Then
                                w月別件数 = 件数_テーブル(k, 11)
                            End If
                            If 1 = j Then
                                w月別件数 = 件数_テーブル(k, 15)
                            End If
                            If 2 = j Then
                                w月別件数 = 件数_テーブル(k, 17)
                            End If

                        End If
                        .Text1 = Format(w月別件数, "#,##0") & "件"

                        w数字 = w数字 + w月別件数
                    End If
                End With
            Next
            top = top + 150
            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.下, 1)
            With p
                .NoFrame = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

                .top = .top + 60
                top = .top
                .left = 列幅ID + w最高割合
                .Text1 = "当該月に" & サービス種類名 & "で紹介率最高法人を位置づけた居宅サービス計画数"

            End With


            p_月 = p
            Dim w_年別最高法人件数 As Integer = 0
            Dim _報告書用_法人事業所情報List As New List(Of c報告書用_法人事業所情報)
            For Each xxx As c報告書用_法人事業所情報 In 報告書用_サービス種類別_月別_最高法人事業所List(j)
                Dim vvd As New c報告書用_法人事業所情報
                With vvd
                    .法人_事業所名称 = xxx.法人_事業所名称

                    .法人_事業所番号 = xxx.法人_事業所番号
                    ' The office name lookup uses the same 0/1/2 to 11/15/17 mapping; any other
                    ' section looks under 11.
                    Dim サービス種類index As Integer = 11

                    If 1 = j Then
                        サービス種類index = 15
                    ElseIf 2 = j Then
                        サービス種類index = 17
                    End If
                    Dim jotai As 運営状況_データ
                    For Each jotai In 運営状況_リスト
                        If jotai.サービス種類 = サービス種類index AndAlso
                            jotai.法人事業所名 = xxx.法人_事業所名称 Then
                            .事業所名 = jotai.事業所名
                            Exit For
                        End If
                    Next

                    ReDim .月別_件数(xxx.月別_件数.Length - 1)
                    For i_m As Integer = 0 To .月別_件数.Length - 1
                        .月別_件数(i_m) = xxx.月別_件数(i_m)
                    Next
                End With

                _報告書用_法人事業所情報List.Add(vvd)
            Next

            ' As on the statistics page, an empty list gives a blank group with zero months.
            Dim 最高法人 As c報告書用_法人事業所情報 = c報告書用_法人事業所情報.Max(_報告書用_法人事業所情報List)

            top = top + 60
            For m As Integer = 0 To 6
                If 0 = m Then
                    p = New c印刷_Cell
                    pdList.Add(p)
                    With p
                        .FontName = "ＭＳ ゴシック"
                        .Fontsize = w枠幅
                        .top = top
                        .left = w説明文
                        .height = 40
                        .width = w列幅
                        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    End With
                    w_年別最高法人件数 = 0

                Else
                    p = p.CellCopy(p_月, pdList, en.印刷セル_コピー方向.右, 1)
                End If
                With p

                    If 6 = m Then
                        .Text1 = "合計(Ｂ)"
                    Else
                        .Text1 = fc.d日付関係.西暦M_Int(DateSerial(fc.d日付関係.西暦Y_Int(開始年月_1日), fc.d日付関係.西暦M_Int(開始年月_1日) + m, 1)) & "月"
                    End If
                End With

                p_月 = p
                p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.下, 1)
                With p
                    If 6 = m Then
                        .Text1 = Format(w_年別最高法人件数, "#,##0") & "件"
                    Else
                        .Text1 = Format(最高法人.月別_件数(m), "#,##0") & "件"
                        w_年別最高法人件数 = w_年別最高法人件数 + 最高法人.月別_件数(m)
                    End If
                End With
            Next
            top = top + 150
            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.下, 1)

            With p
                .NoFrame = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

                .top = .top + 40
                top = .top
                .left = 列幅ID + w最高割合
                .Text1 = "紹介率最高法人の名称：" & 最高法人.法人_事業所名称

            End With

            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.下, 1)
            With p
                .top = .top + 0
                top = .top
                .Text1 = "主な事業所番号：" & 最高法人.法人_事業所番号
            End With

            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.右, 1)
            With p
                .left = .left + 300
                ' The office name is cut to 42 half-width units.
                .Text1 = "主な事業所名：" & fc.s文字関係.Mid_半角文字数指定(最高法人.事業所名, 42, True)
            End With

            top = top + 150
            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.下, 1)
            With p
                .NoFrame = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

                .top = .top + 40
                top = .top
                .left = 列幅ID + w最高割合
                .Text1 = "紹介率最高法人のサービスごとに占める割合の算定（小数点以下切り上げ）"
            End With


            p = p.CellCopy(p, pdList, en.印刷セル_コピー方向.下, 1)
            With p
                .NoFrame = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

                .top = .top + 40
                top = .top
                .left = 列幅ID + w最高割合 + 50
                Dim 割合 As String = "0"
                ' Rounded up to a whole percent, as the label states. w数字 is (A) from the loop above.
                If w数字 > 0 Then
                    割合 = CStr(Math.Ceiling(w_年別最高法人件数 * 100.0 / w数字))
                End If
                ' The counts and the percentage pass through To全角ひらがな before joining the B ÷ A ×
                ' 100 line.
                .Text1 = "Ｂ：" & fc.s文字関係.To全角ひらがな(CStr(w_年別最高法人件数)) & _
                    "件 ÷ Ａ：" & fc.s文字関係.To全角ひらがな(CStr(w数字)) & "件" & _
                    " × １００ ＝ " & fc.s文字関係.To全角ひらがな(割合) & "％"
            End With

            top = top + 150

        Next

    End Sub

    ''' <summary>
    ''' Report entry per 法人事業所名: the office number and name fixed at the first add, plus six monthly
    ''' distinct-user counts.
    ''' </summary>
    Private Class c報告書用_法人事業所情報
        Public 法人_事業所番号 As String
        Public 法人_事業所名称 As String
        Public 事業所名 As String

        ''' <summary>
        ''' Sum of the six monthly counts, the value Max compares.
        ''' </summary>
        Public ReadOnly Property 法人_事業所件数_6か月分() As Integer
            Get
                法人_事業所件数_6か月分 = 0
                For i As Integer = 0 To 月別_件数.Length - 1
                    法人_事業所件数_6か月分 = 法人_事業所件数_6か月分 + 月別_件数(i)
                Next
            End Get
        End Property
        ''' <summary>
        ''' Adds iData.利用者_件数 to month i月Idx of the entry with the same 法人事業所名, or appends a new
        ''' entry that takes its number and names from iData. i月Idx must be 0 to 5.
        ''' </summary>
        Public Shared Sub Add(ByVal ioリスト As List(Of c報告書用_法人事業所情報) _
                                                       , ByVal i月Idx As Integer, ByVal iData As 運営状況_データ)
            For Each i As c報告書用_法人事業所情報 In ioリスト
                With i
                    If .法人_事業所名称 = iData.法人事業所名 Then
                        .月別_件数(i月Idx) = .月別_件数(i月Idx) + iData.利用者_件数
                        Return
                    End If
                End With
            Next
            Dim p As New c報告書用_法人事業所情報
            With p
                .法人_事業所番号 = iData.事業所番号
                .法人_事業所名称 = iData.法人事業所名
                .事業所名 = iData.事業所名

                .月別_件数(i月Idx) = .月別_件数(i月Idx) + iData.利用者_件数
            End With
            ioリスト.Add(p)


        End Sub
        ''' <summary>
        ''' Returns the entry with the largest six-month sum; on ties the earlier entry wins. When
        ''' the list is empty or every sum is 0, a new empty entry comes back, never Nothing.
        ''' </summary>
        Public Shared Function Max(ByVal ioリスト As List(Of c報告書用_法人事業所情報)) As c報告書用_法人事業所情報

            Dim p As New c報告書用_法人事業所情報
            For Each i As c報告書用_法人事業所情報 In ioリスト
                If p.法人_事業所件数_6か月分 < i.法人_事業所件数_6か月分 Then

                    p = i
                End If
            Next
            Return p
        End Function
        ''' <summary>
        ''' Six months, index 0 to 5, matching the month indexes used everywhere else.
        ''' </summary>
        Public 月別_件数(5) As Integer
        Private m内部用_法人内_最高利用者件数 As Integer

    End Class
End Class
