' Builds the service-results summary report. It reads one period of monthly results records and
' tallies them into one summary object for each combination of target month, service type and,
' optionally, insurer. It then turns each summary that has users into a page of print cells.
' Callers set the Shared fields first and then call Exec実績集計印刷, which fills
' m印刷処理.PrintDataListOfList with one cell list per page. Inside that method the steps run in a
' fixed order: build the empty groups, read all records once into memory, scan every record for
' each group to raise counters and fill de-duplicating dictionaries, derive totals and
' percentages, then lay out. Home-help groups (type 11) use a layout with hour and visit-count
' tables; every other type uses the day-service layout, which adds time-band tables for types 15,
' 16 and 72.
Option Strict Off
Option Explicit On

''' <summary>
''' The Shared fields below act as the parameter block for one report run. They are read by
''' Exec実績集計印刷 and by both page-layout methods, so they must hold the same values from the start of
''' the run until the last page is built.
''' </summary>
Public Class c印刷_実績集計印刷
    Inherits cデータ_基本


    Public Shared 印刷日付 As Date = Nothing
    ''' <summary>
    ''' Start of the period. It is the lower bound of the SQL date range and the first month of the
    ''' group list. Its year and month also fix the last day of the range and the period text
    ''' printed on each page.
    ''' </summary>
    Public Shared 集計開始年月 As Date
    ''' <summary>
    ''' Only used as a month count below. It sets how many months the SQL range covers and, in
    ''' continuous mode, how many monthly groups are created.
    ''' </summary>
    Public Shared 期間数 As Integer 'YYYYMMまたは集計する「月数」
    ''' <summary>
    ''' Only adds a note line to each printed page; no records are filtered on it in this class.
    ''' </summary>
    Public Shared Is無効検索 As Boolean
    ''' <summary>
    ''' These service flags are copied, in a fixed order, into arrサービス対象 in Exec実績集計印刷. Only the
    ''' twelve flags in that array decide which service-type groups exist. Is短期入所生活介護 and Is保険外サービス
    ''' are not part of it.
    ''' </summary>
    Public Shared Is訪問介護 As Boolean = False
    Public Shared Is訪問入浴 As Boolean = False
    Public Shared Is訪問看護 As Boolean = False
    Public Shared Is訪問リハビリ As Boolean = False
    Public Shared Is通所介護 As Boolean = False
    Public Shared Is通所リハビリ As Boolean = False
    Public Shared Is福祉用具貸与 As Boolean = False
    Public Shared Is居宅療養管理指導 As Boolean = False
    Public Shared Is短期入所生活介護 As Boolean = False
    Public Shared Is認知症対応型通所介護 As Boolean = False
    Public Shared Is小規模多機能 As Boolean = False
    Public Shared Is保険外サービス As Boolean = False
    Public Shared Is定期巡回 As Boolean = False
    Public Shared Is複合型サービス As Boolean = False
    ''' <summary>
    ''' When True, one group is made for each valid insurer in the cache. A record then counts in a
    ''' group only if the insurer number on its insurance record at service start equals the group's
    ''' number.
    ''' </summary>
    Public Shared Is保険者毎 As Boolean 'mobp.CHK2
    Public Shared mソート種類 As Integer
    ''' <summary>
    ''' True makes one group per month of the period, and a record must start in that group's month.
    ''' False makes a single group whose month is the start month. Because the month check is then
    ''' skipped, every record of the whole period falls into that one group.
    ''' </summary>
    Public Shared Is連続して印刷 As Boolean

    ''' <summary>
    ''' Six column headers for care levels 1 to 5 plus total. The print methods build six-slot
    ''' arrays in the same order and index them with the same counter, so the two must stay aligned.
    ''' </summary>
    Private YoukaigoString() As String = {"要介護１", "要介護２", "要介護３", "要介護４", "要介護５", "合計"}
    ''' <summary>
    ''' The fourth entry is blank because, at index 3, the print loops always replace its text with
    ''' a double-width overall-total column.
    ''' </summary>
    Private YousienString() As String = {"要支援１", "要支援２", "合計", ""}

#Region " ダミー関数 "
    ''' <summary>
    ''' Returns the runtime type of this instance to satisfy the base class contract; the report
    ''' logic does not use it.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType()
    End Function
#End Region

    ''' <summary>
    ''' Runs the whole report. formx supplies the cancel flag, and lblMsg and pBar show progress.
    ''' The only output is m印刷処理.PrintDataListOfList. A cancel returns at once and builds no pages.
    ''' </summary>
    Public Sub Exec実績集計印刷(ByVal formx As d印刷中, ByVal lblMsg As Label, ByVal pBar As ProgressBar)
        ' The page list is replaced before any work is done, so a cancelled run leaves it empty
        ' rather than holding pages from an earlier run.
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))

        ' Starts as an empty array and grows by one slot per group through ReDim Preserve; idx is
        ' always the next free slot.
        Dim mlistGroup(-1) As i集計データ
        Dim idx As Integer = 0

        Dim mlist対象Table As New List(Of Integer)
        Dim ix As Integer = 0
        Dim mCnt As Integer = 期間数
        ' In single mode only one month entry is wanted, even though the SQL range below still
        ' covers all 期間数 months.
        If Is連続して印刷 = False Then
            mCnt = 1
        End If
        ' The DateDiff between the start and the start plus mCnt months is exactly mCnt, so iy
        ' runs 0 to mCnt-1. With mCnt = 3 this adds three YYYYMM integers for the start month and
        ' the next two months.
        For iy As Long = 0 To DateDiff(DateInterval.Month, 集計開始年月, 集計開始年月.AddMonths(mCnt)) - 1
            mlist対象Table.Add(fc.d日付関係.西暦YM_Int(集計開始年月.AddMonths(CInt(iy))))
        Next

        Dim mlistサービス対象 As New List(Of Integer)
        ' This array and arrサービス種類 are parallel: position ix in one matches position ix in the
        ' other. Reordering either one would attach a flag to the wrong service code.
        Dim arrサービス対象() As Boolean = {Is訪問介護, Is訪問入浴, Is訪問看護, Is訪問リハビリ, Is通所介護, Is通所リハビリ,
                                            Is福祉用具貸与, Is居宅療養管理指導, Is認知症対応型通所介護, Is小規模多機能,
                                            Is複合型サービス, Is定期巡回}
        ' 複合型サービス maps to 77 and 定期巡回 to 76. This matches the RSv branches further down, which map
        ' the first two digits of each record's type onto these same codes.
        Dim arrサービス種類() As Integer = {11, 12, 13, 14, 15, 16, 17, 31, 72, 73, 77, 76}
        For ix = 0 To arrサービス対象.Length - 1
            If arrサービス対象(ix) Then mlistサービス対象.Add(arrサービス種類(ix))
        Next

        ' Groups are the cross product of months, chosen service types and, in per-insurer mode,
        ' valid insurers. For example, 2 months × 3 services × 4 valid insurers gives 24 groups.
        For Each m対象年月 As Integer In mlist対象Table
            For Each mサービス年月 As Integer In mlistサービス対象
                If Is保険者毎 Then
                    For Each hデータ As cデータ_保険者 In mCashManager.mHokensyaJoho
                        ' Null or invalid cache entries get no group, so records for such insurers
                        ' cannot match any group in per-insurer mode.
                        If hデータ Is Nothing Then Continue For
                        If hデータ.IsYuko = False Then Continue For

                        Dim mTタイトル As New i集計データ
                        mTタイトル._保険者番号 = hデータ.保険者番号
                        mTタイトル._サービス種類 = mサービス年月
                        mTタイトル._対象年月 = m対象年月
                        ReDim Preserve mlistGroup(idx)
                        mlistGroup(idx) = mTタイトル
                        idx += 1
                    Next
                Else
                    ' Without per-insurer mode, _保険者番号 is left unset. The print methods test it
                    ' for Nothing to print "すべて" as the insurer.
                    Dim mTタイトル As New i集計データ
                    mTタイトル._サービス種類 = mサービス年月
                    mTタイトル._対象年月 = m対象年月
                    ReDim Preserve mlistGroup(idx)
                    mlistGroup(idx) = mTタイトル
                    idx += 1
                End If
            Next
        Next

        'ここで実績を集める
        Dim c As cAdo = fc.AdoObj_Upd
        Dim ret As Integer
        Dim cpw As New c請求_月単位情報("", 0)
        Dim strTableName As String = "T_実績管理_居宅_月間"
        Dim mlistDB As New List(Of c月間DB_データ)
        ' Day 0 of a month rolls back to the last day of the previous month. So a start in month 4
        ' with 期間数 = 3 gives day 0 of month 7, which is the last day of month 6, and 23:59:59 is
        ' appended to cover that whole day.
        Dim mDate As DateTime = CType(CStr(DateSerial(Year(集計開始年月), Month(集計開始年月) + 期間数, 0)) + " 23:59:59", Date)
        ' Records are chosen by their service end time lying inside the period, with both ends
        ' included by Between.
        Dim strWhere As String = String.Format("And P.[サービス終了日時] Between '{0}' And '{1}'", 集計開始年月, mDate)
        ' Only month rows whose main record has no deletion marker and no 請求外 flag are joined in.
        ' The extra condition from AdoMakeSqlWhere is applied on alias P, and the last format
        ' argument is empty, so {6} adds nothing to the select list.
        Dim strSql As String = String.Format("Select P.* {6} From [{0}] P Inner Join [{1}] M On M.[レコード削除情報] Is Null And M.[請求外フラグ] Is Null And M.[{2}] = P.[{3}] {4} {5}", strTableName, "T_実績管理_月単位情報", "PK_実績_メイン", "FK_実績_メイン", mAdo.AdoMakeSqlWhere("P", True), strWhere, "")
        c.GetRs(strSql)
        ' The record count sets the progress bar maximum, so the Value set inside the loop, which
        ' runs from 1 up to ret, never exceeds it.
        ret = c.RecordCount
        With pBar
            .Value = 0
            .Maximum = ret
        End With
        Dim mCnt2 As Integer = 1
        ' Each pass loads one row, may recompute its codes, keeps it only if the own company
        ' provides that service, then moves on. The DoEvents call lets the dialog process clicks
        ' so the cancel flag can become True during the read.
        Do Until c.EOF
            '画面ロック。ただし割り込み。
            fc._DoEvents()

            'ユーザーキャンセルを調べる
            If formx.Isキャンセル Then Return

            ' The label and the progress bar are refreshed together and only when a label is
            ' passed; without one, the bar keeps its initial value of 0.
            If lblMsg IsNot Nothing Then
                With lblMsg '印刷中ダイアログのラベル。「・・・」や、「*件目」とか表示用。
                    .Text = "実績データを集計中です... (" & CStr(mCnt2) & "/" & CStr(ret) & ")"
                    .Refresh()
                End With
                With pBar '印刷中ダイアログのプログレスバー。
                    .Value = mCnt2 '＋＝で進行中を伺える
                    .Refresh()
                End With
            End If
            mCnt2 += 1


            Dim mパネル As New c月間DB_データ
            ' Loads the current recordset row as a results record; the fields used later, such as
            ' start and end times, service type, code names and the user key, all come from this
            ' load.
            mパネル.LoadData_Ado(c, en.プランまたは実績.実績) '実績データを読み込む

            ' For types 15, 16, 72 and 74 the service code is recalculated with the user's cached
            ' data. This happens before the record is stored, so the code names later read for
            ' time bands reflect the recalculation.
            If mパネル.Intサービス種類 = 15 OrElse mパネル.Intサービス種類 = 16 OrElse mパネル.Intサービス種類 = 72 OrElse mパネル.Intサービス種類 = 74 Then
                Dim cRiySya As cCashRiyosya = mCashManager.Get利用者情報(mパネル.FK_利用者)
                mパネル.Setサービスコード再計算(Nothing, cRiySya)
            End If

            '自社が提供したサービスか一応判別
            If mCashManager.Get自社情報().Is自社_サービス提供事業所(fc.ToInt(mパネル.対象_サービス種類, False), mパネル.FK_サービス事業所) = False Then
            Else
                ' Only records that the own-company check accepts for this service type and office
                ' are kept; all others are dropped before any counting.
                mlistDB.Add(mパネル)
            End If

            ' Without MoveNext the EOF test would never become True.
            c.MoveNext()
        Loop

        ' The ordering comes from i集計データ's own comparison and decides the page order, because
        ' pages are built in this array order.
        Array.Sort(mlistGroup)
        idx = 1
        ' Every group scans every kept record. A record counts in a group only if the month fits
        ' (continuous mode), the insurer fits (per-insurer mode) and its mapped service type
        ' equals the group's type. After the scan, the group's totals and percentages are derived.
        For Each kh As i集計データ In mlistGroup
            For Each mパネル As c月間DB_データ In mlistDB
                If Is連続して印刷 = True Then
                    ' The record's start month, as a YYYYMM integer, must equal the group's month;
                    ' records in other months are skipped for this group.
                    If kh._対象年月 <> fc.d日付関係.西暦YM_Int(mパネル.サービス開始日時) Then
                        Continue For
                    End If
                End If

                Dim cRiySya As cCashRiyosya = mCashManager.Get利用者情報(mパネル.FK_利用者)
                '初期加算は平均を求める時にマイナスされてしまう。よって算定した場合も数えない
                If (Val(mパネル.対象_サービス種類) = 73 Or Val(mパネル.対象_サービス種類) = 75) And InStr(mパネル.対象_サービスコード名称, "初期加算") > 0 Then Continue For

                ' This insurance record, looked up at the service start, supplies both the insurer
                ' number for matching and the care level used for the 延べ人数, hours and count
                ' buckets.
                Dim m保険 As cCashHokensyo = cRiySya.GetHokensyoInf(mパネル.サービス開始日時, True, "")
                Dim b對象者 As Boolean = False

                ' When not in per-insurer mode every record qualifies here. Otherwise the insurer
                ' number must equal the group's number exactly.
                If Is保険者毎 = False OrElse m保険.HokensyaNo = kh._保険者番号 Then
                    b對象者 = True
                End If

                If b對象者 Then

                    Dim is算定済 As Boolean = False
                    ' Only the first two characters of the record's type are compared. Each care
                    ' code and its preventive partner map to the same group type, for example 11
                    ' or 61 to 11, 31 or 34 to 31, 72 or 74 to 72, and 73 or 75 to 73.
                    Dim RSv As String = Left(mパネル.対象_サービス種類, 2)

                    If RSv = "11" OrElse RSv = "61" Then '訪問介護
                        If kh._サービス種類 = 11 Then is算定済 = True
                    ElseIf RSv = "12" OrElse RSv = "62" Then '訪問入浴
                        If kh._サービス種類 = 12 Then is算定済 = True
                    ElseIf RSv = "13" OrElse RSv = "63" Then '訪問看護
                        If kh._サービス種類 = 13 Then is算定済 = True
                    ElseIf RSv = "14" OrElse RSv = "64" Then '訪問リハビリ
                        If kh._サービス種類 = 14 Then is算定済 = True
                    ElseIf RSv = "15" OrElse RSv = "65" Then '通所介護
                        If kh._サービス種類 = 15 Then is算定済 = True
                    ElseIf RSv = "16" OrElse RSv = "66" Then '通所リハビリ
                        If kh._サービス種類 = 16 Then is算定済 = True
                    ElseIf RSv = "17" OrElse RSv = "67" Then '福祉用具貸与
                        If kh._サービス種類 = 17 Then is算定済 = True
                    ElseIf RSv = "31" OrElse RSv = "34" Then '居宅療養管理指導
                        If kh._サービス種類 = 31 Then is算定済 = True
                    ElseIf RSv = "72" OrElse RSv = "74" Then '認知症対応型通所介護
                        If kh._サービス種類 = 72 Then is算定済 = True
                    ElseIf RSv = "73" OrElse RSv = "75" Then '小規模多機能
                        If kh._サービス種類 = 73 Then is算定済 = True
                    ElseIf RSv = "76" Then '定期巡回
                        If 76 = kh._サービス種類 Then is算定済 = True
                    ElseIf RSv = "77" Then '複合型サービス
                        If 77 = kh._サービス種類 Then is算定済 = True
                    End If

                    If is算定済 Then
                        ' 延べ人数 rises by one per qualifying record, so a user with 8 visits adds 8.
                        ' A care level that matches none of these seven strings adds nothing.
                        Select Case m保険.Yokaigodo

                            Case "要支援１"
                                kh.予防_延べ人数_要支援1 += 1
                            Case "要支援２"
                                kh.予防_延べ人数_要支援2 += 1

                            Case "要介護１"
                                kh.介護_延べ人数_要介護1 += 1
                            Case "要介護２"
                                kh.介護_延べ人数_要介護2 += 1
                            Case "要介護３"
                                kh.介護_延べ人数_要介護3 += 1
                            Case "要介護４"
                                kh.介護_延べ人数_要介護4 += 1
                            Case "要介護５"
                                kh.介護_延べ人数_要介護5 += 1
                        End Select


                        ' Only home-help groups collect hours and counts. Support levels add one
                        ' count and the raw duration, while care levels are split by service kind
                        ' in Calc訪問介護_回数_時間. For example, a visit from 10:00 to 11:30 adds 1.5
                        ' hours.
                        If kh._サービス種類 = 11 Then '訪問介護
                            Dim mTime As TimeSpan = mパネル.サービス終了日時.Subtract(mパネル.サービス開始日時)
                            Select Case m保険.Yokaigodo
                                Case "要支援１"
                                    kh.予防_回数_要支援1 += 1
                                    kh.予防_時間数_要支援1 += mTime.TotalHours
                                Case "要支援２"
                                    kh.予防_回数_要支援2 += 1
                                    kh.予防_時間数_要支援2 += mTime.TotalHours

                                Case "要介護１"
                                    ' The counters are passed ByRef. If they are properties, VB
                                    ' copies the value in and writes the result back after the
                                    ' call, so the increments still reach kh.
                                    Calc訪問介護_回数_時間(mパネル, kh.身体生活_回数_要介護1, kh.身体介護_回数_要介護1, kh.生活援助_回数_要介護1, kh.乗降介助_回数_要介護1, kh.身体生活_時間数_要介護1, kh.身体介護_時間数_要介護1, kh.生活援助_時間数_要介護1)

                                Case "要介護２"
                                    Calc訪問介護_回数_時間(mパネル, kh.身体生活_回数_要介護2, kh.身体介護_回数_要介護2, kh.生活援助_回数_要介護2, kh.乗降介助_回数_要介護2, kh.身体生活_時間数_要介護2, kh.身体介護_時間数_要介護2, kh.生活援助_時間数_要介護2)

                                Case "要介護３"
                                    Calc訪問介護_回数_時間(mパネル, kh.身体生活_回数_要介護3, kh.身体介護_回数_要介護3, kh.生活援助_回数_要介護3, kh.乗降介助_回数_要介護3, kh.身体生活_時間数_要介護3, kh.身体介護_時間数_要介護3, kh.生活援助_時間数_要介護3)

                                Case "要介護４"
                                    Calc訪問介護_回数_時間(mパネル, kh.身体生活_回数_要介護4, kh.身体介護_回数_要介護4, kh.生活援助_回数_要介護4, kh.乗降介助_回数_要介護4, kh.身体生活_時間数_要介護4, kh.身体介護_時間数_要介護4, kh.生活援助_時間数_要介護4)

                                Case "要介護５"
                                    Calc訪問介護_回数_時間(mパネル, kh.身体生活_回数_要介護5, kh.身体介護_回数_要介護5, kh.生活援助_回数_要介護5, kh.乗降介助_回数_要介護5, kh.身体生活_時間数_要介護5, kh.身体介護_時間数_要介護5, kh.生活援助_時間数_要介護5)
                            End Select
                        End If

                        '通所介護時間帯
                        Dim t分数int As Long = DateDiff(DateInterval.Minute, mパネル.サービス開始日時, mパネル.サービス終了日時)
                        ' Group types come only from arrサービス種類, so in practice only 15, 16 and 72
                        ' groups reach this block. Inside it, the record's own type picks the
                        ' tally: 15 or 72 use the day-service bands, 74 the preventive dementia
                        ' bands, 16 the rehab bands, and 65 or 66 the three preventive bands
                        ' below.
                        If kh._サービス種類 = 15 OrElse kh._サービス種類 = 65 OrElse kh._サービス種類 = 16 OrElse kh._サービス種類 = 66 OrElse kh._サービス種類 = 72 OrElse kh._サービス種類 = 74 Then
                            If Val(mパネル.対象_サービス種類) = 15 OrElse Val(mパネル.対象_サービス種類) = 72 Then
                                Make通所系サービス時間帯(mパネル, kh)
                            ElseIf Val(mパネル.対象_サービス種類) = 74 Then
                                Make予防認知通所サービス時間帯(mパネル, kh)
                            ElseIf Val(mパネル.対象_サービス種類) = 16 Then
                                make通所リハビリ集計データ(mパネル, kh, cRiySya, m保険)
                            ElseIf Val(mパネル.対象_サービス種類) = 65 OrElse Val(mパネル.対象_サービス種類) = 66 OrElse Val(mパネル.対象_サービス種類) = 74 Then
                                Dim t分数int2 As Integer = Ver4対応_サービスコード.Get時間分数_未満か以上(mパネル.Intサービス種類, mパネル.サービス開始日時, mパネル.サービス終了日時)
                                ' Minutes are compared against 240 and 360, which are 4 and 6
                                ' hours. For example, 300 minutes counts in the 4-to-6-hour band,
                                ' and exactly 240 also goes there because the lower bound is
                                ' inclusive.
                                If t分数int2 < 240 Then
                                    kh.通所予防_4時間未満 += 1
                                ElseIf 240 <= t分数int2 AndAlso t分数int2 < 360 Then
                                    kh.通所予防_4時間以上6時間未満 += 1
                                ElseIf 360 <= t分数int2 Then
                                    kh.通所予防_6時間以上 += 1
                                End If
                            End If
                        End If

                        ' Is集計済み利用者 is called for its side effect: it adds the user to the list
                        ' for that fee class only the first time. The lists' Count values are the
                        ' case counts printed in the home-help page's last table.
                        Select Case mパネル.対象_61_予防訪問介護_介護費区分
                            Case "(Ⅰ)"
                                If Is集計済み利用者(cRiySya, kh.予防訪問介護Ⅰ_算定件数リスト) Then

                                End If
                            Case "(Ⅱ)"
                                If Is集計済み利用者(cRiySya, kh.予防訪問介護Ⅱ_算定件数リスト) Then

                                End If
                            Case "(Ⅲ)"
                                If Is集計済み利用者(cRiySya, kh.予防訪問介護Ⅲ_算定件数リスト) Then

                                End If
                        End Select


                        '実人数。しかし資料をみると、実人数とは重複が省かれてる数とは違うようだ
                        Dim cRiySya実人数 As cCashRiyosya = cRiySya
                        ' The same lookup as before is repeated with the same arguments, so the
                        ' level used for 実人数 matches the one used above.
                        m保険 = cRiySya実人数.GetHokensyoInf(mパネル.サービス開始日時, True, "")
                        ' Each dictionary is keyed by user, so a user seen many times in a level
                        ' counts once; only each dictionary's Count is read later. A user whose
                        ' level differs between records can appear in more than one level's
                        ' dictionary.
                        Select Case m保険.Yokaigodo
                            Case "要支援１"
                                If kh.Dic要支援1実人数.TryGetValue(mパネル.FK_利用者, cRiySya実人数) = False Then
                                    kh.Dic要支援1実人数.Add(mパネル.FK_利用者, cRiySya実人数)
                                End If
                            Case "要支援２"
                                If kh.Dic要支援2実人数.TryGetValue(mパネル.FK_利用者, cRiySya実人数) = False Then
                                    kh.Dic要支援2実人数.Add(mパネル.FK_利用者, cRiySya実人数)
                                End If

                            Case "要介護１"
                                If kh.Dic要介護1実人数.TryGetValue(mパネル.FK_利用者, cRiySya実人数) = False Then
                                    kh.Dic要介護1実人数.Add(mパネル.FK_利用者, cRiySya実人数)
                                End If
                            Case "要介護２"
                                If kh.Dic要介護2実人数.TryGetValue(mパネル.FK_利用者, cRiySya実人数) = False Then
                                    kh.Dic要介護2実人数.Add(mパネル.FK_利用者, cRiySya実人数)
                                End If
                            Case "要介護３"
                                If kh.Dic要介護3実人数.TryGetValue(mパネル.FK_利用者, cRiySya実人数) = False Then
                                    kh.Dic要介護3実人数.Add(mパネル.FK_利用者, cRiySya実人数)
                                End If
                            Case "要介護４"
                                If kh.Dic要介護4実人数.TryGetValue(mパネル.FK_利用者, cRiySya実人数) = False Then
                                    kh.Dic要介護4実人数.Add(mパネル.FK_利用者, cRiySya実人数)
                                End If
                            Case "要介護５"
                                If kh.Dic要介護5実人数.TryGetValue(mパネル.FK_利用者, cRiySya実人数) = False Then
                                    kh.Dic要介護5実人数.Add(mパネル.FK_利用者, cRiySya実人数)
                                End If
                        End Select

                        '一覧の人数と比較してみる
                        Dim cRiySya一覧 As cCashRiyosya = cRiySya
                        ' This second lookup passes False instead of True. Its result feeds the
                        ' parenthesized figures, which the printed note describes as counted by
                        ' the care level at month end.
                        m保険 = cRiySya一覧.GetHokensyoInf(mパネル.サービス開始日時, False, "")
                        ' Any level string containing 要支援 goes to the support dictionary;
                        ' everything else, including an empty or unrecognized level, goes to the
                        ' care dictionary.
                        If InStr(m保険.Yokaigodo, "要支援") > 0 Then
                            If kh.Dic要支援_一覧人数.TryGetValue(mパネル.FK_利用者, cRiySya一覧) = False Then
                                kh.Dic要支援_一覧人数.Add(mパネル.FK_利用者, cRiySya一覧)
                            End If
                        Else
                            If kh.Dic要介護_一覧人数.TryGetValue(mパネル.FK_利用者, cRiySya一覧) = False Then
                                kh.Dic要介護_一覧人数.Add(mパネル.FK_利用者, cRiySya一覧)
                            End If
                        End If
                    End If
                End If
            Next

            '実人数合計
            kh.介護_実人数_要介護1 = kh.Dic要介護1実人数.Count()
            kh.介護_実人数_要介護2 = kh.Dic要介護2実人数.Count()
            kh.介護_実人数_要介護3 = kh.Dic要介護3実人数.Count()
            kh.介護_実人数_要介護4 = kh.Dic要介護4実人数.Count()
            kh.介護_実人数_要介護5 = kh.Dic要介護5実人数.Count()
            kh.予防_実人数_要支援1 = kh.Dic要支援1実人数.Count()
            kh.予防_実人数_要支援2 = kh.Dic要支援2実人数.Count()

            ' The overall total adds care and support users. A user present in both a care and a
            ' support dictionary is therefore counted twice here.
            kh.介護_実人数_合計 = kh.介護_実人数_要介護1 + kh.介護_実人数_要介護2 + kh.介護_実人数_要介護3 + kh.介護_実人数_要介護4 + kh.介護_実人数_要介護5
            kh.予防_実人数_合計 = kh.予防_実人数_要支援1 + kh.予防_実人数_要支援2
            kh.実人数_総合計 = kh.介護_実人数_合計 + kh.予防_実人数_合計

            '実人数割合
            kh.介護_実人数割合_要介護1 = Calc割合(kh.介護_実人数_要介護1, kh.実人数_総合計)
            kh.介護_実人数割合_要介護2 = Calc割合(kh.介護_実人数_要介護2, kh.実人数_総合計)
            kh.介護_実人数割合_要介護3 = Calc割合(kh.介護_実人数_要介護3, kh.実人数_総合計)
            kh.介護_実人数割合_要介護4 = Calc割合(kh.介護_実人数_要介護4, kh.実人数_総合計)
            kh.介護_実人数割合_要介護5 = Calc割合(kh.介護_実人数_要介護5, kh.実人数_総合計)
            kh.介護_実人数割合_合計 = Calc割合(kh.介護_実人数_合計, kh.実人数_総合計)

            kh.予防_実人数割合_要支援1 = Calc割合(kh.予防_実人数_要支援1, kh.実人数_総合計)
            kh.予防_実人数割合_要支援2 = Calc割合(kh.予防_実人数_要支援2, kh.実人数_総合計)
            kh.予防_実人数割合_合計 = Calc割合(kh.予防_実人数_合計, kh.実人数_総合計)

            '延べ人数合計
            kh.介護_延べ人数_合計 = kh.介護_延べ人数_要介護1 + kh.介護_延べ人数_要介護2 + kh.介護_延べ人数_要介護3 + kh.介護_延べ人数_要介護4 + kh.介護_延べ人数_要介護5
            kh.予防_延べ人数_合計 = kh.予防_延べ人数_要支援1 + kh.予防_延べ人数_要支援2
            ' 延べ人数 ratios likewise share one denominator, the combined care and support visit
            ' total.
            kh.延べ人数_総合計 = kh.介護_延べ人数_合計 + kh.予防_延べ人数_合計
            '延べ人数割合
            kh.介護_延べ人数割合_要介護1 = Calc割合(kh.介護_延べ人数_要介護1, kh.延べ人数_総合計)
            kh.介護_延べ人数割合_要介護2 = Calc割合(kh.介護_延べ人数_要介護2, kh.延べ人数_総合計)
            kh.介護_延べ人数割合_要介護3 = Calc割合(kh.介護_延べ人数_要介護3, kh.延べ人数_総合計)
            kh.介護_延べ人数割合_要介護4 = Calc割合(kh.介護_延べ人数_要介護4, kh.延べ人数_総合計)
            kh.介護_延べ人数割合_要介護5 = Calc割合(kh.介護_延べ人数_要介護5, kh.延べ人数_総合計)
            kh.介護_延べ人数割合_合計 = Calc割合(kh.介護_延べ人数_合計, kh.延べ人数_総合計)

            kh.予防_延べ人数割合_要支援1 = Calc割合(kh.予防_延べ人数_要支援1, kh.延べ人数_総合計)
            kh.予防_延べ人数割合_要支援2 = Calc割合(kh.予防_延べ人数_要支援2, kh.延べ人数_総合計)
            kh.予防_延べ人数割合_合計 = Calc割合(kh.予防_延べ人数_合計, kh.延べ人数_総合計)

            '時間数
            '合計
            kh.身体介護_時間数_合計 = kh.身体介護_時間数_要介護1 + kh.身体介護_時間数_要介護2 + kh.身体介護_時間数_要介護3 + kh.身体介護_時間数_要介護4 + kh.身体介護_時間数_要介護5
            kh.生活援助_時間数_合計 = kh.生活援助_時間数_要介護1 + kh.生活援助_時間数_要介護2 + kh.生活援助_時間数_要介護3 + kh.生活援助_時間数_要介護4 + kh.生活援助_時間数_要介護5
            kh.身体生活_時間数_合計 = kh.身体生活_時間数_要介護1 + kh.身体生活_時間数_要介護2 + kh.身体生活_時間数_要介護3 + kh.身体生活_時間数_要介護4 + kh.身体生活_時間数_要介護5
            kh.時間数_合計_要介護1 = kh.身体介護_時間数_要介護1 + kh.生活援助_時間数_要介護1 + kh.身体生活_時間数_要介護1
            kh.時間数_合計_要介護2 = kh.身体介護_時間数_要介護2 + kh.生活援助_時間数_要介護2 + kh.身体生活_時間数_要介護2
            kh.時間数_合計_要介護3 = kh.身体介護_時間数_要介護3 + kh.生活援助_時間数_要介護3 + kh.身体生活_時間数_要介護3
            kh.時間数_合計_要介護4 = kh.身体介護_時間数_要介護4 + kh.生活援助_時間数_要介護4 + kh.身体生活_時間数_要介護4
            kh.時間数_合計_要介護5 = kh.身体介護_時間数_要介護5 + kh.生活援助_時間数_要介護5 + kh.身体生活_時間数_要介護5
            kh.介護_時間数_総合計 = kh.身体介護_時間数_合計 + kh.生活援助_時間数_合計 + kh.身体生活_時間数_合計
            kh.予防_時間数_合計 = kh.予防_時間数_要支援1 + kh.予防_時間数_要支援2

            ' サービス時間総合計 is the denominator for every hour ratio below, so care kinds and support
            ' levels are all shares of one grand total.
            kh.サービス時間総合計 = kh.介護_時間数_総合計 + kh.予防_時間数_合計

            '割合
            kh.身体介護_時間数割合_要介護1 = Calc割合(kh.身体介護_時間数_要介護1, kh.サービス時間総合計)
            kh.身体介護_時間数割合_要介護2 = Calc割合(kh.身体介護_時間数_要介護2, kh.サービス時間総合計)
            kh.身体介護_時間数割合_要介護3 = Calc割合(kh.身体介護_時間数_要介護3, kh.サービス時間総合計)
            kh.身体介護_時間数割合_要介護4 = Calc割合(kh.身体介護_時間数_要介護4, kh.サービス時間総合計)
            kh.身体介護_時間数割合_要介護5 = Calc割合(kh.身体介護_時間数_要介護5, kh.サービス時間総合計)
            kh.身体介護_時間数割合_合計 = Calc割合(kh.身体介護_時間数_合計, kh.サービス時間総合計)

            kh.生活援助_時間数割合_要介護1 = Calc割合(kh.生活援助_時間数_要介護1, kh.サービス時間総合計)
            kh.生活援助_時間数割合_要介護2 = Calc割合(kh.生活援助_時間数_要介護2, kh.サービス時間総合計)
            kh.生活援助_時間数割合_要介護3 = Calc割合(kh.生活援助_時間数_要介護3, kh.サービス時間総合計)
            kh.生活援助_時間数割合_要介護4 = Calc割合(kh.生活援助_時間数_要介護4, kh.サービス時間総合計)
            kh.生活援助_時間数割合_要介護5 = Calc割合(kh.生活援助_時間数_要介護5, kh.サービス時間総合計)
            kh.生活援助_時間数割合_合計 = Calc割合(kh.生活援助_時間数_合計, kh.サービス時間総合計)

            kh.身体生活_時間数割合_要介護1 = Calc割合(kh.身体生活_時間数_要介護1, kh.サービス時間総合計)
            kh.身体生活_時間数割合_要介護2 = Calc割合(kh.身体生活_時間数_要介護2, kh.サービス時間総合計)
            kh.身体生活_時間数割合_要介護3 = Calc割合(kh.身体生活_時間数_要介護3, kh.サービス時間総合計)
            kh.身体生活_時間数割合_要介護4 = Calc割合(kh.身体生活_時間数_要介護4, kh.サービス時間総合計)
            kh.身体生活_時間数割合_要介護5 = Calc割合(kh.身体生活_時間数_要介護5, kh.サービス時間総合計)
            kh.身体生活_時間数割合_合計 = Calc割合(kh.身体生活_時間数_合計, kh.サービス時間総合計)

            kh.時間数割合_合計_要介護1 = Calc割合(kh.時間数_合計_要介護1, kh.サービス時間総合計)
            kh.時間数割合_合計_要介護2 = Calc割合(kh.時間数_合計_要介護2, kh.サービス時間総合計)
            kh.時間数割合_合計_要介護3 = Calc割合(kh.時間数_合計_要介護3, kh.サービス時間総合計)
            kh.時間数割合_合計_要介護4 = Calc割合(kh.時間数_合計_要介護4, kh.サービス時間総合計)
            kh.時間数割合_合計_要介護5 = Calc割合(kh.時間数_合計_要介護5, kh.サービス時間総合計)
            kh.時間数割合_合計 = Calc割合(kh.介護_時間数_総合計, kh.サービス時間総合計)

            kh.予防_時間数割合_要支援1 = Calc割合(kh.予防_時間数_要支援1, kh.サービス時間総合計)
            kh.予防_時間数割合_要支援2 = Calc割合(kh.予防_時間数_要支援2, kh.サービス時間総合計)
            kh.予防_時間数割合_合計 = Calc割合(kh.予防_時間数_合計, kh.サービス時間総合計)

            '回数_合計
            kh.身体介護_回数_合計 = kh.身体介護_回数_要介護1 + kh.身体介護_回数_要介護2 + kh.身体介護_回数_要介護3 + kh.身体介護_回数_要介護4 + kh.身体介護_回数_要介護5
            kh.生活援助_回数_合計 = kh.生活援助_回数_要介護1 + kh.生活援助_回数_要介護2 + kh.生活援助_回数_要介護3 + kh.生活援助_回数_要介護4 + kh.生活援助_回数_要介護5
            kh.身体生活_回数_合計 = kh.身体生活_回数_要介護1 + kh.身体生活_回数_要介護2 + kh.身体生活_回数_要介護3 + kh.身体生活_回数_要介護4 + kh.身体生活_回数_要介護5
            kh.乗降介助_回数_合計 = kh.乗降介助_回数_要介護1 + kh.乗降介助_回数_要介護2 + kh.乗降介助_回数_要介護3 + kh.乗降介助_回数_要介護4 + kh.乗降介助_回数_要介護5

            kh.回数_合計_要介護1 = kh.身体介護_回数_要介護1 + kh.生活援助_回数_要介護1 + kh.身体生活_回数_要介護1 + kh.乗降介助_回数_要介護1
            kh.回数_合計_要介護2 = kh.身体介護_回数_要介護2 + kh.生活援助_回数_要介護2 + kh.身体生活_回数_要介護2 + kh.乗降介助_回数_要介護2
            kh.回数_合計_要介護3 = kh.身体介護_回数_要介護3 + kh.生活援助_回数_要介護3 + kh.身体生活_回数_要介護3 + kh.乗降介助_回数_要介護3
            kh.回数_合計_要介護4 = kh.身体介護_回数_要介護4 + kh.生活援助_回数_要介護4 + kh.身体生活_回数_要介護4 + kh.乗降介助_回数_要介護4
            kh.回数_合計_要介護5 = kh.身体介護_回数_要介護5 + kh.生活援助_回数_要介護5 + kh.身体生活_回数_要介護5 + kh.乗降介助_回数_要介護5

            kh.介護_回数_総合計 = kh.身体介護_回数_合計 + kh.生活援助_回数_合計 + kh.身体生活_回数_合計 + kh.乗降介助_回数_合計
            kh.予防_回数_合計 = kh.予防_回数_要支援1 + kh.予防_回数_要支援2

            ' Denominator for every count ratio below, covering care counts of all four kinds plus
            ' support counts.
            kh.サービス回数総合計 = kh.介護_回数_総合計 + kh.予防_回数_合計

            '回数_割合
            kh.身体介護_回数割合_要介護1 = Calc割合(kh.身体介護_回数_要介護1, kh.サービス回数総合計)
            kh.身体介護_回数割合_要介護2 = Calc割合(kh.身体介護_回数_要介護2, kh.サービス回数総合計)
            kh.身体介護_回数割合_要介護3 = Calc割合(kh.身体介護_回数_要介護3, kh.サービス回数総合計)
            kh.身体介護_回数割合_要介護4 = Calc割合(kh.身体介護_回数_要介護4, kh.サービス回数総合計)
            kh.身体介護_回数割合_要介護5 = Calc割合(kh.身体介護_回数_要介護5, kh.サービス回数総合計)
            kh.身体介護_回数割合_合計 = Calc割合(kh.身体介護_回数_合計, kh.サービス回数総合計)

            kh.生活援助_回数割合_要介護1 = Calc割合(kh.生活援助_回数_要介護1, kh.サービス回数総合計)
            kh.生活援助_回数割合_要介護2 = Calc割合(kh.生活援助_回数_要介護2, kh.サービス回数総合計)
            kh.生活援助_回数割合_要介護3 = Calc割合(kh.生活援助_回数_要介護3, kh.サービス回数総合計)
            kh.生活援助_回数割合_要介護4 = Calc割合(kh.生活援助_回数_要介護4, kh.サービス回数総合計)
            kh.生活援助_回数割合_要介護5 = Calc割合(kh.生活援助_回数_要介護5, kh.サービス回数総合計)
            kh.生活援助_回数割合_合計 = Calc割合(kh.生活援助_回数_合計, kh.サービス回数総合計)

            kh.身体生活_回数割合_要介護1 = Calc割合(kh.身体生活_回数_要介護1, kh.サービス回数総合計)
            kh.身体生活_回数割合_要介護2 = Calc割合(kh.身体生活_回数_要介護2, kh.サービス回数総合計)
            kh.身体生活_回数割合_要介護3 = Calc割合(kh.身体生活_回数_要介護3, kh.サービス回数総合計)
            kh.身体生活_回数割合_要介護4 = Calc割合(kh.身体生活_回数_要介護4, kh.サービス回数総合計)
            kh.身体生活_回数割合_要介護5 = Calc割合(kh.身体生活_回数_要介護5, kh.サービス回数総合計)
            kh.身体生活_回数割合_合計 = Calc割合(kh.身体生活_回数_合計, kh.サービス回数総合計)

            kh.乗降介助_回数割合_要介護1 = Calc割合(kh.乗降介助_回数_要介護1, kh.サービス回数総合計)
            kh.乗降介助_回数割合_要介護2 = Calc割合(kh.乗降介助_回数_要介護2, kh.サービス回数総合計)
            kh.乗降介助_回数割合_要介護3 = Calc割合(kh.乗降介助_回数_要介護3, kh.サービス回数総合計)
            kh.乗降介助_回数割合_要介護4 = Calc割合(kh.乗降介助_回数_要介護4, kh.サービス回数総合計)
            kh.乗降介助_回数割合_要介護5 = Calc割合(kh.乗降介助_回数_要介護5, kh.サービス回数総合計)
            kh.乗降介助_回数割合_合計 = Calc割合(kh.乗降介助_回数_合計, kh.サービス回数総合計)


            kh.回数割合_合計_要介護1 = Calc割合(kh.回数_合計_要介護1, kh.サービス回数総合計)
            kh.回数割合_合計_要介護2 = Calc割合(kh.回数_合計_要介護2, kh.サービス回数総合計)
            kh.回数割合_合計_要介護3 = Calc割合(kh.回数_合計_要介護3, kh.サービス回数総合計)
            kh.回数割合_合計_要介護4 = Calc割合(kh.回数_合計_要介護4, kh.サービス回数総合計)
            kh.回数割合_合計_要介護5 = Calc割合(kh.回数_合計_要介護5, kh.サービス回数総合計)
            kh.回数割合_合計 = Calc割合(kh.介護_回数_総合計, kh.サービス回数総合計)

            kh.予防_回数割合_要支援1 = Calc割合(kh.予防_回数_要支援1, kh.サービス回数総合計)
            kh.予防_回数割合_要支援2 = Calc割合(kh.予防_回数_要支援2, kh.サービス回数総合計)
            kh.予防_回数割合_合計 = Calc割合(kh.予防_回数_合計, kh.サービス回数総合計)
        Next

        ' Slot 0 is left empty on purpose. ix is raised before each store, so the first kept group
        ' lands at index 1, and the print loop starts from 1 to match.
        Dim mlistGroup2(0) As i集計データ
        ix = 0
        'populateができてないsvがあれば、消す
        For Each kh As i集計データ In mlistGroup
            ' Groups with no distinct users at all get no page, for example a service that had no
            ' records in a given month or insurer.
            If kh.実人数_総合計 <> 0 Then
                ix += 1
                ReDim Preserve mlistGroup2(ix)
                mlistGroup2(ix) = kh
            End If
        Next


        Dim printWidth As Integer = m印刷処理.PrintableSize.Width
        Dim mlistCells As New List(Of c印刷_Cell)
        ' Each kept group becomes a separate cell list, which means one printed page per group.
        For index As Integer = 1 To mlistGroup2.Length - 1
            mlistCells = New List(Of c印刷_Cell)
            ' Type 11 uses the home-help layout; every other type, including visit-based ones such
            ' as 12 or 17, goes through the day-service layout.
            Select Case mlistGroup2(index)._サービス種類
                Case 11 '訪問介護
                    print実績集計表_訪問介護(mlistGroup2(index), mlistCells, printWidth)
                Case Else
                    print実績集計表_通所介護(mlistGroup2(index)._サービス種類, mlistGroup2(index), mlistCells, printWidth)
            End Select
            m印刷処理.PrintDataListOfList.Add(mlistCells)
        Next
    End Sub

    ''' <summary>
    ''' Returns True and appends the user when no entry in the list has the same PK_Key, and returns
    ''' False otherwise. The list therefore holds each user at most once, found by a linear scan.
    ''' </summary>
    Private Function Is集計済み利用者(ByVal iCr As cCashRiyosya, ByVal iリスト As List(Of cCashRiyosya)) As Boolean
        Dim is集計対象 As Boolean = True
        For Each cCr As cCashRiyosya In iリスト
            If cCr.PK_Key = iCr.PK_Key Then
                is集計対象 = False
                Exit For
            End If
        Next
        If is集計対象 Then
            iリスト.Add(iCr)
        End If

        Return is集計対象
    End Function

    ''' <summary>
    ''' Same pattern keyed on 更新キー: returns True and appends the insurance record only when no entry
    ''' shares that key.
    ''' </summary>
    Private Function Is集計済み利用者_要介護度(ByVal ihd As cCashHokensyo, ByVal iリスト As List(Of cCashHokensyo)) As Boolean
        Dim is集計対象 As Boolean = True
        For Each ch As cCashHokensyo In iリスト
            If ch.更新キー = ihd.更新キー Then
                is集計対象 = False
                Exit For
            End If
        Next
        If is集計対象 Then
            iリスト.Add(ihd)
        End If

        Return is集計対象
    End Function

    ''' <summary>
    ''' Running total of hours over every Calc訪問介護_回数_時間 call on this instance; it is not reset
    ''' inside Exec実績集計印刷.
    ''' </summary>
    Dim SumTimeSpan As Double
    ''' <summary>
    ''' Percentage rounded to one decimal place, with halves rounded away from zero. For example, 1
    ''' of 3 gives 33.333..., which becomes 33.3, and 1 of 8 gives 12.5.
    ''' </summary>
    Private Function Calc割合(ByVal d対象数 As Integer, ByVal d全体数 As Integer) As Double
        Return Math.Round(d対象数 / d全体数 * 100, 1, MidpointRounding.AwayFromZero)
    End Function
    ''' <summary>
    ''' Double overload used for hour shares. For example, 2.5 hours of 7.5 gives 33.3.
    ''' </summary>
    Private Function Calc割合(ByVal d対象時間 As Double, ByVal d全体数 As Double) As Double
        Return Math.Round(d対象時間 / d全体数 * 100, 1, MidpointRounding.AwayFromZero)
    End Function

    ''' <summary>
    ''' Sorts one home-help visit by the characters in its service code name and adds to the ByRef
    ''' counters for the caller's care level. Duration is end time minus start time, in hours.
    ''' </summary>
    Private Sub Calc訪問介護_回数_時間(ByVal mp As c月間DB_データ, ByRef i身体生活_回数 As Integer, ByRef i身体_回数 As Integer, ByRef i生活_回数 As Integer, ByRef i乗降_回数 As Integer, ByRef i身体生活_時間 As Double, ByRef i身体_時間 As Double, ByRef i生活_時間 As Double)
        Dim mTime As TimeSpan = mp.サービス終了日時.Subtract(mp.サービス開始日時)
        Dim a As String = mTime.ToString
        SumTimeSpan += mTime.TotalHours
        ' The combined check must come first. A name containing both 身 and 生 would otherwise be
        ' caught by the 身-only branch and counted as body care.
        If InStr(mp.サービスコード名称, "身") > 0 And InStr(mp.サービスコード名称, "生") > 0 Then
            i身体生活_回数 += 1
            i身体生活_時間 += mTime.TotalHours
        ElseIf InStr(mp.サービスコード名称, "身") > 0 Then
            i身体_回数 += 1
            i身体_時間 += mTime.TotalHours
        ElseIf InStr(mp.サービスコード名称, "生") > 0 Then
            i生活_回数 += 1
            i生活_時間 += mTime.TotalHours
        ElseIf InStr(mp.サービスコード名称, "通院") > 0 Then
            i乗降_回数 += 1
        End If
    End Sub

    ''' <summary>
    ''' Lays out one home-help page into pageDataList. It places header cells, then tables for
    ''' users, hours and counts, each split into care and preventive parts, then the fee-class case
    ''' counts and the office name. Each new cell is made by CellCopy from the cell before it in the
    ''' direction shown, so positions build on each other.
    ''' </summary>
    Private Sub print実績集計表_訪問介護(ByVal id As i集計データ, ByRef pageDataList As List(Of c印刷_Cell), ByVal printWidth As Integer)
        ' Assigning the division result to an Integer rounds it; eight columns of this width
        ' roughly span the printable width.
        Dim col_width As Integer = printWidth / 8
        Dim head_height As Integer = 45

        Dim Cell As New c印刷_Cell
        pageDataList.Add(Cell)
        Dim mTop As Integer
        With Cell
            ' 最初は必ず明示する
            .NoFrame = True

            ' When no print date is set, the format string contains no date specifiers, so it
            ' prints as a blank fill-in template instead of a date.
            If mAdo.isNullDate(PropRes.DlgPrintDate) Then
                .Text1 = Format(PropRes.DlgPrintDate, "平成　　年   月   日")
            Else
                .Text1 = fc.d日付関係.和暦YMD(PropRes.DlgPrintDate, False)
            End If
            .Text1 = "印刷日：" & .Text1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            ' With left at the printable width and width 0, the right-aligned text is anchored to
            ' the right margin.
            .left = printWidth
            .top = 80
            mTop = .top
            .width = 0
            .height = 50
        End With
        Cell = New c印刷_Cell
        pageDataList.Add(Cell)
        With Cell
            ' 最初は必ず明示する
            Dim a As String = ""
            ' Continuous mode shows the group's own month, read as a four-digit year followed by a
            ' two-digit month. Otherwise it shows the start month, or a range up to the last day
            ' of the final month, using the same day-0 expression as the SQL range.
            If Is連続して印刷 Then
                a = fc.d日付関係.和暦YM(DateSerial(CInt(Mid(id._対象年月, 1, 4)), CInt(Mid(id._対象年月, 5, 2)), 1), False)
            Else
                If 期間数 <= 1 Then
                    a = fc.d日付関係.和暦YM(集計開始年月, False)
                Else
                    a = fc.d日付関係.和暦YM(集計開始年月, False) & "～" & fc.d日付関係.和暦YM(CType(CStr(DateSerial(Year(集計開始年月), Month(集計開始年月) + 期間数, 0)) + " 23:59:59", Date), False)
                End If
            End If
            .Text1 = "対象年月：" & a
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = 10
            .top = mTop
            .width = 0
            .height = 50
        End With


        Cell = Cell.CellCopy(Cell, pageDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            ' 最初は必ず明示する
            .height = 40
            Dim a2 As String = ""
            ' Without per-insurer mode the group has no insurer number, and the page says "すべて".
            If id._保険者番号 Is Nothing Then
                a2 = "すべて"
            Else
                a2 = mCashManager.Get保険者情報(id._保険者番号).保険者番号 & "　" & mCashManager.Get保険者情報(id._保険者番号).保険者名
            End If
            .Text1 = "保険者：" & a2

        End With
        ' The cell below the insurer line gets the excluded-users note only when Is無効検索 is True.
        Dim Cell無効 As c印刷_Cell = Cell.CellCopy(Cell, pageDataList, en.印刷セル_コピー方向.下, 1)
        If Is無効検索 Then Cell無効.Text1 = "※無効の利用者分は集計していない"

        ' The title cell spans the full width and is centered. Its text is the group's service
        ' type name followed by 実績集計表.
        Cell = Cell.CellCopy(Cell, pageDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            ' 最初は必ず明示する
            .width = printWidth
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Fontsize = 14
            .top += 10
            .Text1 = c請求_基本.Getサービス種類名称(id._サービス種類, en.Getサービス種類名称_オプション.番号なし)
            .Text1 &= "実績集計表"
        End With

        Cell = Cell.CellCopy(Cell, pageDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            ' 最初は必ず明示する
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top += 80
            .left = 0
            .Fontsize = 11
            .Text1 = "介護サービス利用者数"
        End With
        ' The fixed left of 420 places the note beside the section heading.
        Dim Cell2 As c印刷_Cell = Cell.CellCopy(Cell, pageDataList, en.印刷セル_コピー方向.右, 1)
        With Cell2
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Fontsize = 8
            .left = 420
            .Text1 = "※実人数は算定上の人数。()内は月末時点での要介護度で計算した人数です。"
        End With

        '右に並べる場合、一度ヘッダーを作って、それを使いまわす
        Dim Cell3 As c印刷_Cell = Cell.CellCopy(Cell, pageDataList, en.印刷セル_コピー方向.下, 1)
        ' Cell3 becomes the template header cell. Each care-level column is copied to the right
        ' from it, and the value cells are copied down from each column header.
        With Cell3
            .Fontsize = 9
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .height = head_height
            .width = col_width
            .NoFrame = False
        End With
        ' The leftmost column holds the row labels, and the data columns line up to its right.
        Dim CellRow As c印刷_Cell = Cell3.CellCopy(Cell3, pageDataList, en.印刷セル_コピー方向.下, 1)
        With CellRow
            .Text1 = "利用者実人数"
        End With
        CellRow = CellRow.CellCopy(CellRow, pageDataList, en.印刷セル_コピー方向.下, 1)
        With CellRow
            .Text1 = "割合"
        End With
        ' mTop1 records the bottom of this table so the next section heading can start 50 units
        ' below it.
        Dim mTop1 As Integer = CellRow.top + CellRow.height

        Dim SaBiTu() As Integer = {id.介護_実人数_要介護1, id.介護_実人数_要介護2, id.介護_実人数_要介護3, id.介護_実人数_要介護4, id.介護_実人数_要介護5, id.介護_実人数_合計}
        Dim mポーセントList() As Double = {id.介護_実人数割合_要介護1, id.介護_実人数割合_要介護2, id.介護_実人数割合_要介護3, id.介護_実人数割合_要介護4, id.介護_実人数割合_要介護5, id.介護_実人数割合_合計}
        Dim index As Integer = 0
        For Each Str As String In YoukaigoString
            Cell3 = Cell3.CellCopy(Cell3, pageDataList, en.印刷セル_コピー方向.右, 1)
            With Cell3
                .Text1 = Str
            End With

            CellRow = Cell3.CellCopy(Cell3, pageDataList, en.印刷セル_コピー方向.下, 1)
            With CellRow
                .Text1 = SaBiTu(index)
                ' Only the last column (合計) adds, in parentheses, the distinct-user count from the
                ' second insurance lookup.
                If index = SaBiTu.Length - 1 Then
                    .Text1 &= "(" & id.Dic要介護_一覧人数.Count & ")"
                End If
            End With

            CellRow = CellRow.CellCopy(CellRow, pageDataList, en.印刷セル_コピー方向.下, 1)
            With CellRow
                .Text1 = mポーセントList(index) & "%"
            End With
            index += 1
        Next

        ' Positioned from mTop1 rather than from the last cell, so the gap between tables stays
        ' fixed.
        Cell = Cell.CellCopy(Cell, pageDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = mTop1 + 50
            .left = 0
            .Fontsize = 11
            .Text1 = "介護予防サービス利用者数"
        End With
        Cell3 = Cell.CellCopy(Cell, pageDataList, en.印刷セル_コピー方向.下, 1)
        With Cell3
            .Fontsize = 9
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .height = head_height
            .width = col_width
            .NoFrame = False
        End With
        CellRow = Cell3.CellCopy(Cell3, pageDataList, en.印刷セル_コピー方向.下, 1)
        With CellRow
            .Text1 = "利用者実人数"
        End With
        CellRow = CellRow.CellCopy(CellRow, pageDataList, en.印刷セル_コピー方向.下, 1)
        With CellRow
            .Text1 = "割合"
        End With
        mTop1 = CellRow.top + CellRow.height
        SaBiTu = New Integer() {id.予防_実人数_要支援1, id.予防_実人数_要支援2, id.予防_実人数_合計, id.実人数_総合計}
        Dim mポーセントList2() As Double = {id.予防_実人数割合_要支援1, id.予防_実人数割合_要支援2, id.予防_実人数割合_合計, 0}
        index = 0
        ' Four columns: two support levels, the support total, and at index 3 a double-width
        ' column for care plus support users.
        For Each Str As String In YousienString
            Cell3 = Cell3.CellCopy(Cell3, pageDataList, en.印刷セル_コピー方向.右, 1)
            With Cell3
                .Text1 = Str
                If index = 3 Then
                    .Text1 = "訪問介護利用者実人数"
                    ' After the width doubles, left moves right by that new width. This leaves a
                    ' gap between the 合計 column and the overall column.
                    .width = .width * 2
                    .left += .width
                End If
            End With

            CellRow = Cell3.CellCopy(Cell3, pageDataList, en.印刷セル_コピー方向.下, 1)
            With CellRow
                .Text1 = SaBiTu(index)
                If index = 2 Then
                    .Text1 &= "(" & id.Dic要支援_一覧人数.Count & ")"
                ElseIf index = 3 Then
                    ' The overall column shows the total of distinct users, with the sum of both
                    ' second-lookup dictionaries in parentheses.
                    .Text1 &= "(" & (id.Dic要介護_一覧人数.Count + id.Dic要支援_一覧人数.Count) & ")"
                End If
            End With

            ' The overall column has no percentage cell; slot 3 of mポーセントList2 is never printed.
            If index < 3 Then
                CellRow = CellRow.CellCopy(CellRow, pageDataList, en.印刷セル_コピー方向.下, 1)
                With CellRow
                    .Text1 = mポーセントList2(index) & "%"
                End With
            End If
            index += 1
        Next

        'テーブル終了。

        'ここからテーブル２：時間数

        Cell = Cell.CellCopy(Cell, pageDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = mTop1 + 50
            .left = 0
            .Fontsize = 11
            .Text1 = "介護サービス時間数"
        End With
        Cell3 = Cell.CellCopy(Cell, pageDataList, en.印刷セル_コピー方向.下, 1)
        With Cell3
            .Fontsize = 9
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .height = head_height
            .width = col_width
            .NoFrame = False
        End With
        CellRow = Cell3
        Dim Header1() As String = New String() {"身体介護", "割合", "生活援助", "割合", "身体+生活", "割合", "合計", "割合"}
        ' Eight label rows in four pairs, each pair a value and its share. A thin spacer row of
        ' height 5 spanning seven columns is inserted after pairs 1 to 3 but not after the last
        ' pair.
        For index = 0 To 7
            CellRow = CellRow.CellCopy(CellRow, pageDataList, en.印刷セル_コピー方向.下, 1)
            With CellRow
                .width = col_width
                .Text1 = Header1(index)
                .height = head_height
            End With
            ' True for index 1, 3 and 5, so exactly three spacers are inserted.
            If index Mod 2 = 1 And index <> 7 Then
                CellRow = CellRow.CellCopy(CellRow, pageDataList, en.印刷セル_コピー方向.下, 1)
                With CellRow
                    .width = col_width * 7
                    .height = 5
                End With
            End If
        Next

        mTop1 = CellRow.top + CellRow.height
        Dim SaBiTu2() As Double = {id.身体介護_時間数_要介護1, id.身体介護_時間数_要介護2, id.身体介護_時間数_要介護3, id.身体介護_時間数_要介護4, id.身体介護_時間数_要介護5, id.身体介護_時間数_合計}
        Dim SaBiTu3() As Double = {id.生活援助_時間数_要介護1, id.生活援助_時間数_要介護2, id.生活援助_時間数_要介護3, id.生活援助_時間数_要介護4, id.生活援助_時間数_要介護5, id.生活援助_時間数_合計}
        Dim SaBiTu4() As Double = {id.身体生活_時間数_要介護1, id.身体生活_時間数_要介護2, id.身体生活_時間数_要介護3, id.身体生活_時間数_要介護4, id.身体生活_時間数_要介護5, id.身体生活_時間数_合計}
        Dim SaBiTu5() As Double = {id.時間数_合計_要介護1, id.時間数_合計_要介護2, id.時間数_合計_要介護3, id.時間数_合計_要介護4, id.時間数_合計_要介護5, id.介護_時間数_総合計}
        Dim mポーセントList3() As Double = {id.身体介護_時間数割合_要介護1, id.身体介護_時間数割合_要介護2, id.身体介護_時間数割合_要介護3, id.身体介護_時間数割合_要介護4, id.身体介護_時間数割合_要介護5, id.身体介護_時間数割合_合計}
        Dim mポーセントList4() As Double = {id.生活援助_時間数割合_要介護1, id.生活援助_時間数割合_要介護2, id.生活援助_時間数割合_要介護3, id.生活援助_時間数割合_要介護4, id.生活援助_時間数割合_要介護5, id.生活援助_時間数割合_合計}
        Dim mポーセントList5() As Double = {id.身体生活_時間数割合_要介護1, id.身体生活_時間数割合_要介護2, id.身体生活_時間数割合_要介護3, id.身体生活_時間数割合_要介護4, id.身体生活_時間数割合_要介護5, id.身体生活_時間数割合_合計}
        Dim mポーセントList6() As Double = {id.時間数割合_合計_要介護1, id.時間数割合_合計_要介護2, id.時間数割合_合計_要介護3, id.時間数割合_合計_要介護4, id.時間数割合_合計_要介護5, id.時間数割合_合計}
        index = 0
        ' Each care-level column prints four value-and-share pairs top to bottom. The top += 5 at
        ' the start of pairs 2 to 4 matches the spacer rows in the label column.
        For Each Str As String In YoukaigoString
            Cell3 = Cell3.CellCopy(Cell3, pageDataList, en.印刷セル_コピー方向.右, 1)
            With Cell3
                .Text1 = Str
            End With

            CellRow = Cell3.CellCopy(Cell3, pageDataList, en.印刷セル_コピー方向.下, 1)
            With CellRow
                ' Hours are shown as hours and minutes rather than decimals; see Change時間数to時分表示.
                .Text1 = Change時間数to時分表示(SaBiTu2(index))
            End With
            CellRow = CellRow.CellCopy(CellRow, pageDataList, en.印刷セル_コピー方向.下, 1)
            With CellRow
                .Text1 = mポーセントList3(index) & "%"
            End With

            CellRow = CellRow.CellCopy(CellRow, pageDataList, en.印刷セル_コピー方向.下, 1)
            With CellRow
                .top += 5
                .Text1 = Change時間数to時分表示(SaBiTu3(index))
            End With
            CellRow = CellRow.CellCopy(CellRow, pageDataList, en.印刷セル_コピー方向.下, 1)
            With CellRow
                .Text1 = mポーセントList4(index) & "%"
            End With

            CellRow = CellRow.CellCopy(CellRow, pageDataList, en.印刷セル_コピー方向.下, 1)
            With CellRow
                .top += 5
                .Text1 = Change時間数to時分表示(SaBiTu4(index))
            End With
            CellRow = CellRow.CellCopy(CellRow, pageDataList, en.印刷セル_コピー方向.下, 1)
            With CellRow
                .Text1 = mポーセントList5(index) & "%"
            End With

            CellRow = CellRow.CellCopy(CellRow, pageDataList, en.印刷セル_コピー方向.下, 1)
            With CellRow
                .top += 5
                .Text1 = Change時間数to時分表示(SaBiTu5(index))
            End With
            CellRow = CellRow.CellCopy(CellRow, pageDataList, en.印刷セル_コピー方向.下, 1)
            With CellRow
                .Text1 = mポーセントList6(index) & "%"
            End With
            index += 1
        Next



        Cell = Cell.CellCopy(Cell, pageDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = mTop1 + 50
            .left = 0
            .Fontsize = 11
            .Text1 = "介護予防サービス時間数"
        End With
        Cell3 = Cell.CellCopy(Cell, pageDataList, en.印刷セル_コピー方向.下, 1)
        With Cell3
            .Fontsize = 9
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .height = head_height
            .width = col_width
            .NoFrame = False
        End With
        CellRow = Cell3
        CellRow = Cell3.CellCopy(Cell3, pageDataList, en.印刷セル_コピー方向.下, 1)
        With CellRow
            .Text1 = "時間数"
        End With
        CellRow = CellRow.CellCopy(CellRow, pageDataList, en.印刷セル_コピー方向.下, 1)
        With CellRow
            .Text1 = "割合"
        End With
        mTop1 = CellRow.top + CellRow.height
        ' Slot 3 is the grand total of care and support hours. It shows under the wide overall
        ' column without a share.
        SaBiTu2 = New Double() {id.予防_時間数_要支援1, id.予防_時間数_要支援2, id.予防_時間数_合計, id.サービス時間総合計}
        ' Slot 3 repeats the grand total only to keep the array length at four; it is skipped
        ' because index 3 gets no percentage row.
        mポーセントList3 = New Double() {id.予防_時間数割合_要支援1, id.予防_時間数割合_要支援2, id.予防_時間数割合_合計, id.サービス時間総合計}
        index = 0
        For Each Str As String In YousienString
            Cell3 = Cell3.CellCopy(Cell3, pageDataList, en.印刷セル_コピー方向.右, 1)
            With Cell3
                .Text1 = Str
                If index = 3 Then
                    .Text1 = "訪問介護サービス時間数合計"
                    .width = .width * 2
                    .left += .width
                End If
            End With
            CellRow = Cell3.CellCopy(Cell3, pageDataList, en.印刷セル_コピー方向.下, 1)
            With CellRow
                .Text1 = Change時間数to時分表示(SaBiTu2(index))
            End With

            If index <> 3 Then
                CellRow = CellRow.CellCopy(CellRow, pageDataList, en.印刷セル_コピー方向.下, 1)
                With CellRow
                    .Text1 = mポーセントList3(index) & "%"
                End With
            End If
            index += 1
        Next
        'テーブル終了。

        'ここから表３：回数
        Cell = Cell.CellCopy(Cell, pageDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = mTop1 + 50
            .left = 0
            .Fontsize = 11
            .Text1 = "介護サービス回数"
        End With
        Cell3 = Cell.CellCopy(Cell, pageDataList, en.印刷セル_コピー方向.下, 1)
        With Cell3
            .Fontsize = 9
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .height = head_height
            .width = col_width
            .NoFrame = False
        End With
        CellRow = Cell3
        ' Ten label rows in five pairs. 通院乗降 sits between 身体+生活 and 合計, and four spacers follow
        ' index 1, 3, 5 and 7.
        Header1 = New String() {"身体介護", "割合", "生活援助", "割合", "身体+生活", "割合", "通院乗降", "割合", "合計", "割合"}
        For index = 0 To 9
            CellRow = CellRow.CellCopy(CellRow, pageDataList, en.印刷セル_コピー方向.下, 1)
            With CellRow
                .width = col_width
                .height = head_height
                .Text1 = Header1(index)
            End With
            If index Mod 2 = 1 And index <> 9 Then
                CellRow = CellRow.CellCopy(CellRow, pageDataList, en.印刷セル_コピー方向.下, 1)
                With CellRow
                    .width = col_width * 7
                    .height = 5
                End With
            End If
        Next

        mTop1 = CellRow.top + CellRow.height
        ' Counts are placed in Double arrays so one variable type can serve both the hours and
        ' counts tables; they print as whole numbers.
        SaBiTu2 = New Double() {id.身体介護_回数_要介護1, id.身体介護_回数_要介護2, id.身体介護_回数_要介護3, id.身体介護_回数_要介護4, id.身体介護_回数_要介護5, id.身体介護_回数_合計}
        SaBiTu3 = New Double() {id.生活援助_回数_要介護1, id.生活援助_回数_要介護2, id.生活援助_回数_要介護3, id.生活援助_回数_要介護4, id.生活援助_回数_要介護5, id.生活援助_回数_合計}
        SaBiTu4 = New Double() {id.身体生活_回数_要介護1, id.身体生活_回数_要介護2, id.身体生活_回数_要介護3, id.身体生活_回数_要介護4, id.身体生活_回数_要介護5, id.身体生活_回数_合計}
        SaBiTu5 = New Double() {id.乗降介助_回数_要介護1, id.乗降介助_回数_要介護2, id.乗降介助_回数_要介護3, id.乗降介助_回数_要介護4, id.乗降介助_回数_要介護5, id.乗降介助_回数_合計}
        Dim SaBiTu6() As Double = {id.回数_合計_要介護1, id.回数_合計_要介護2, id.回数_合計_要介護3, id.回数_合計_要介護4, id.回数_合計_要介護5, id.介護_回数_総合計}
        mポーセントList3 = New Double() {id.身体介護_回数割合_要介護1, id.身体介護_回数割合_要介護2, id.身体介護_回数割合_要介護3, id.身体介護_回数割合_要介護4, id.身体介護_回数割合_要介護5, id.身体介護_回数割合_合計}
        mポーセントList4 = New Double() {id.生活援助_回数割合_要介護1, id.生活援助_回数割合_要介護2, id.生活援助_回数割合_要介護3, id.生活援助_回数割合_要介護4, id.生活援助_回数割合_要介護5, id.生活援助_回数割合_合計}
        mポーセントList5 = New Double() {id.身体生活_回数割合_要介護1, id.身体生活_回数割合_要介護2, id.身体生活_回数割合_要介護3, id.身体生活_回数割合_要介護4, id.身体生活_回数割合_要介護5, id.身体生活_回数割合_合計}
        Dim mポーセントList7() As Double = {id.乗降介助_回数割合_要介護1, id.乗降介助_回数割合_要介護2, id.乗降介助_回数割合_要介護3, id.乗降介助_回数割合_要介護4, id.乗降介助_回数割合_要介護5, id.乗降介助_回数割合_合計}
        Dim mポーセントList8() As Double = {id.回数割合_合計_要介護1, id.回数割合_合計_要介護2, id.回数割合_合計_要介護3, id.回数割合_合計_要介護4, id.回数割合_合計_要介護5, id.回数割合_合計}
        index = 0
        For Each Str As String In YoukaigoString
            Cell3 = Cell3.CellCopy(Cell3, pageDataList, en.印刷セル_コピー方向.右, 1)
            With Cell3
                .Text1 = Str
            End With

            CellRow = Cell3.CellCopy(Cell3, pageDataList, en.印刷セル_コピー方向.下, 1)
            With CellRow
                .Text1 = SaBiTu2(index)
            End With
            CellRow = CellRow.CellCopy(CellRow, pageDataList, en.印刷セル_コピー方向.下, 1)
            With CellRow
                .Text1 = mポーセントList3(index) & "%"
            End With

            CellRow = CellRow.CellCopy(CellRow, pageDataList, en.印刷セル_コピー方向.下, 1)
            With CellRow
                .top += 5
                .Text1 = SaBiTu3(index)
            End With
            CellRow = CellRow.CellCopy(CellRow, pageDataList, en.印刷セル_コピー方向.下, 1)
            With CellRow
                .Text1 = mポーセントList4(index) & "%"
            End With

            CellRow = CellRow.CellCopy(CellRow, pageDataList, en.印刷セル_コピー方向.下, 1)
            With CellRow
                .top += 5
                .Text1 = SaBiTu4(index)
            End With
            CellRow = CellRow.CellCopy(CellRow, pageDataList, en.印刷セル_コピー方向.下, 1)
            With CellRow
                .Text1 = mポーセントList5(index) & "%"
            End With

            CellRow = CellRow.CellCopy(CellRow, pageDataList, en.印刷セル_コピー方向.下, 1)
            With CellRow
                .top += 5
                .Text1 = SaBiTu5(index)
            End With
            CellRow = CellRow.CellCopy(CellRow, pageDataList, en.印刷セル_コピー方向.下, 1)
            With CellRow
                .Text1 = mポーセントList7(index) & "%"
            End With

            CellRow = CellRow.CellCopy(CellRow, pageDataList, en.印刷セル_コピー方向.下, 1)
            With CellRow
                .top += 5
                .Text1 = SaBiTu6(index)
            End With
            CellRow = CellRow.CellCopy(CellRow, pageDataList, en.印刷セル_コピー方向.下, 1)
            With CellRow
                .Text1 = mポーセントList8(index) & "%"
            End With
            index += 1
        Next


        Cell = Cell.CellCopy(Cell, pageDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = mTop1 + 50
            .left = 0
            .Fontsize = 11
            .Text1 = "介護予防サービス回数"
        End With
        Cell3 = Cell.CellCopy(Cell, pageDataList, en.印刷セル_コピー方向.下, 1)
        With Cell3
            .Fontsize = 9
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .height = head_height
            .width = col_width
            .NoFrame = False
        End With
        CellRow = Cell3
        CellRow = Cell3.CellCopy(Cell3, pageDataList, en.印刷セル_コピー方向.下, 1)
        With CellRow
            .Text1 = "回数"
        End With
        CellRow = CellRow.CellCopy(CellRow, pageDataList, en.印刷セル_コピー方向.下, 1)
        With CellRow
            .Text1 = "割合"
        End With
        mTop1 = CellRow.top + CellRow.height
        SaBiTu2 = New Double() {id.予防_回数_要支援1, id.予防_回数_要支援2, id.予防_回数_合計, id.サービス回数総合計}
        mポーセントList3 = New Double() {id.予防_回数割合_要支援1, id.予防_回数割合_要支援2, id.予防_回数割合_合計, id.サービス回数総合計}
        index = 0
        For Each Str As String In YousienString
            Cell3 = Cell3.CellCopy(Cell3, pageDataList, en.印刷セル_コピー方向.右, 1)
            With Cell3
                .Text1 = Str
                If index = 3 Then
                    .Text1 = "訪問介護サービス回数合計"
                    .width = .width * 2
                    .left += .width
                End If
            End With
            CellRow = Cell3.CellCopy(Cell3, pageDataList, en.印刷セル_コピー方向.下, 1)
            With CellRow
                .Text1 = SaBiTu2(index)
            End With

            If index <> 3 Then
                CellRow = CellRow.CellCopy(CellRow, pageDataList, en.印刷セル_コピー方向.下, 1)
                With CellRow
                    .Text1 = mポーセントList3(index) & "%"
                End With
            End If
            index += 1
        Next
        'テーブル終了。

        'ここからテーブル４：回数（）
        Cell = Cell.CellCopy(Cell, pageDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = mTop1 + 50
            .left = 0
            .Fontsize = 11
            .Text1 = "介護予防サービス算定件数"
        End With
        Cell3 = Cell.CellCopy(Cell, pageDataList, en.印刷セル_コピー方向.下, 1)
        With Cell3
            .Fontsize = 9
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .height = head_height
            .width = col_width
            .NoFrame = False
        End With
        CellRow = Cell3
        CellRow = Cell3.CellCopy(Cell3, pageDataList, en.印刷セル_コピー方向.下, 1)
        With CellRow
            .Text1 = "件数"
        End With
        mTop1 = CellRow.top + CellRow.height
        ' Table 4 shows how many distinct users fell into each preventive home-help fee class,
        ' plus their sum.
        Dim Header2() As String = New String() {"訪問介護費（Ⅰ）", "訪問介護費（Ⅱ）", "訪問介護費（Ⅲ）", "合計"}

        ' The sum adds the three list counts, so a user who appears in two fee classes is counted
        ' twice in it.
        SaBiTu2 = New Double() {id.予防訪問介護Ⅰ_算定件数リスト.Count, id.予防訪問介護Ⅱ_算定件数リスト.Count, _
                                id.予防訪問介護Ⅲ_算定件数リスト.Count, _
                                id.予防訪問介護Ⅰ_算定件数リスト.Count + id.予防訪問介護Ⅱ_算定件数リスト.Count + id.予防訪問介護Ⅲ_算定件数リスト.Count}
        index = 0
        For Each Str As String In Header2
            Cell3 = Cell3.CellCopy(Cell3, pageDataList, en.印刷セル_コピー方向.右, 1)
            With Cell3
                .Text1 = Str
                ' These columns are 50 units wider than the standard column so the longer
                ' fee-class labels fit.
                .width = col_width + 50
            End With

            CellRow = Cell3.CellCopy(Cell3, pageDataList, en.印刷セル_コピー方向.下, 1)
            With CellRow
                .Text1 = SaBiTu2(index)
            End With
            index += 1
        Next

        Cell = Cell.CellCopy(Cell, pageDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = mTop1 + 50
            .left = 0
            .Fontsize = 11
            ' The office code and name are looked up with the fixed key 11, because this layout is
            ' used only for home-help groups.
            .Text1 = "事業所名：" & mCashManager.Get自社情報()(11) & "　" & mCashManager.Get自社情報().自己_事業所名称リスト(11)
        End With

    End Sub
    ''' <summary>
    ''' Lays out the page for every service type other than 11. It shows 実人数 and 延べ人数 tables for
    ''' care and preventive users, and for types 15, 16 and 72 it adds time-band tables. Type 16
    ''' also gets a rehab-management table, and the office name is looked up by iサービス種類.
    ''' </summary>
    Private Sub print実績集計表_通所介護(ByVal iサービス種類 As Integer, ByVal id As i集計データ, ByRef pageDataList As List(Of c印刷_Cell), ByVal printWidth As Integer)

        Dim col_width As Integer = printWidth / 8
        Dim head_height As Integer = 45

        Dim Cell As New c印刷_Cell
        pageDataList.Add(Cell)
        Dim mTop As Integer
        With Cell
            ' 最初は必ず明示する
            .NoFrame = True

            If mAdo.isNullDate(PropRes.DlgPrintDate) Then
                .Text1 = Format(PropRes.DlgPrintDate, "平成　　年   月   日")
            Else
                .Text1 = fc.d日付関係.和暦YMD(PropRes.DlgPrintDate, False)
            End If
            .Text1 = "印刷日：" & .Text1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = printWidth
            .top = 80
            mTop = .top
            .width = 0
            .height = 50
        End With
        Cell = New c印刷_Cell
        pageDataList.Add(Cell)
        With Cell
            ' 最初は必ず明示する
            Dim a As String = ""
            If Is連続して印刷 Then
                a = fc.d日付関係.和暦YM(DateSerial(CInt(Mid(id._対象年月, 1, 4)), CInt(Mid(id._対象年月, 5, 2)), 1), False)
            Else
                If 期間数 <= 1 Then
                    a = fc.d日付関係.和暦YM(集計開始年月, False)
                Else
                    a = fc.d日付関係.和暦YM(集計開始年月, False) & "～" & fc.d日付関係.和暦YM(CType(CStr(DateSerial(Year(集計開始年月), Month(集計開始年月) + 期間数, 0)) & " 23:59:59", Date), False)
                End If
            End If
            .Text1 = "対象年月：" & a
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = 10
            .top = mTop
            .width = 0
            .height = 50
        End With


        Cell = Cell.CellCopy(Cell, pageDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            ' 最初は必ず明示する
            .height = 40
            Dim a2 As String = ""
            If id._保険者番号 Is Nothing Then
                a2 = "すべて"
            Else
                a2 = mCashManager.Get保険者情報(id._保険者番号).保険者番号 & "　" & mCashManager.Get保険者情報(id._保険者番号).保険者名
            End If
            .Text1 = "保険者：" & a2

        End With
        Dim Cell無効 As c印刷_Cell = Cell.CellCopy(Cell, pageDataList, en.印刷セル_コピー方向.下, 1)
        If Is無効検索 Then Cell無効.Text1 = "※無効の利用者分は集計していない"

        Cell = Cell.CellCopy(Cell, pageDataList, en.印刷セル_コピー方向.右, 1)
        With Cell
            ' 最初は必ず明示する
            .width = printWidth
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .Fontsize = 14
            .top += 10
            .Text1 = c請求_基本.Getサービス種類名称(id._サービス種類, en.Getサービス種類名称_オプション.番号なし)
            .Text1 &= "実績集計表"
        End With

        Cell = Cell.CellCopy(Cell, pageDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            ' 最初は必ず明示する
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top += 80
            .left = 0
            .Fontsize = 11
            .Text1 = "介護サービス利用者数・延べ人数"
        End With
        Dim Cell2 As c印刷_Cell = Cell.CellCopy(Cell, pageDataList, en.印刷セル_コピー方向.右, 1)
        With Cell2
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Fontsize = 8
            ' Placed further right than on the home-help page because this section heading is
            ' longer.
            .left = 620
            .Text1 = "※実人数は算定上の人数。()内は月末時点での要介護度で計算した人数です。"
        End With

        '右に並べる場合、一度ヘッダーを作って、それを使いまわす
        Dim Cell3 As c印刷_Cell = Cell.CellCopy(Cell, pageDataList, en.印刷セル_コピー方向.下, 1)
        With Cell3
            .Fontsize = 9
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .height = head_height
            .width = col_width
            .NoFrame = False
        End With
        Dim CellRow As c印刷_Cell = Cell3

        ' Four label rows, 実人数 and its share and then 延べ人数 and its share; a single spacer follows
        ' index 1.
        Dim Header1() As String = New String() {"利用者実人数", "割合", "延べ人数", "割合"}
        For indexH As Integer = 0 To 3
            CellRow = CellRow.CellCopy(CellRow, pageDataList, en.印刷セル_コピー方向.下, 1)
            With CellRow
                .width = col_width
                .Text1 = Header1(indexH)
                .height = head_height
            End With
            If indexH Mod 2 = 1 And indexH <> 3 Then
                CellRow = CellRow.CellCopy(CellRow, pageDataList, en.印刷セル_コピー方向.下, 1)
                With CellRow
                    .width = col_width * 7
                    .height = 5
                End With
            End If
        Next
        ' mTop1 is the bottom of the label column and is used to position the preventive section
        ' that follows.
        Dim mTop1 As Integer = CellRow.top + CellRow.height
        Dim SaBiTu() As Integer = {id.介護_実人数_要介護1, id.介護_実人数_要介護2, id.介護_実人数_要介護3, id.介護_実人数_要介護4, id.介護_実人数_要介護5, id.介護_実人数_合計}
        Dim mポーセントList() As Double = {id.介護_実人数割合_要介護1, id.介護_実人数割合_要介護2, id.介護_実人数割合_要介護3, id.介護_実人数割合_要介護4, id.介護_実人数割合_要介護5, id.介護_実人数割合_合計}

        Dim SaBiTu2() As Integer = {id.介護_延べ人数_要介護1, id.介護_延べ人数_要介護2, id.介護_延べ人数_要介護3, id.介護_延べ人数_要介護4, id.介護_延べ人数_要介護5, id.介護_延べ人数_合計}
        Dim mポーセントList2() As Double = {id.介護_延べ人数割合_要介護1, id.介護_延べ人数割合_要介護2, id.介護_延べ人数割合_要介護3, id.介護_延べ人数割合_要介護4, id.介護_延べ人数割合_要介護5, id.介護_延べ人数割合_合計}

        Dim index As Integer = 0
        For Each Str As String In YoukaigoString
            Cell3 = Cell3.CellCopy(Cell3, pageDataList, en.印刷セル_コピー方向.右, 1)
            With Cell3
                .Text1 = Str
            End With

            CellRow = Cell3.CellCopy(Cell3, pageDataList, en.印刷セル_コピー方向.下, 1)
            With CellRow
                .Text1 = SaBiTu(index)
                If index = SaBiTu.Length - 1 Then
                    .Text1 &= "(" & id.Dic要介護_一覧人数.Count & ")"
                End If
            End With

            CellRow = CellRow.CellCopy(CellRow, pageDataList, en.印刷セル_コピー方向.下, 1)
            With CellRow
                .Text1 = mポーセントList(index) & "%"
            End With

            ' The extra 5 matches the spacer row in the label column, so the 延べ人数 pair lines up
            ' with its labels.
            CellRow = CellRow.CellCopy(CellRow, pageDataList, en.印刷セル_コピー方向.下, 1)
            With CellRow
                .top += 5
                .Text1 = SaBiTu2(index)
            End With
            CellRow = CellRow.CellCopy(CellRow, pageDataList, en.印刷セル_コピー方向.下, 1)
            With CellRow
                .Text1 = mポーセントList2(index) & "%"
            End With
            index += 1
        Next
        Cell = Cell.CellCopy(Cell, pageDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top = mTop1 + 50
            .left = 0
            .Fontsize = 11
            .Text1 = "介護予防サービス利用者数・延べ人数"
        End With

        Cell3 = Cell.CellCopy(Cell, pageDataList, en.印刷セル_コピー方向.下, 1)
        With Cell3
            .Fontsize = 9
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.センター
            .height = head_height
            .width = col_width
            .NoFrame = False
        End With
        CellRow = Cell3

        For indexH As Integer = 0 To 3
            CellRow = CellRow.CellCopy(CellRow, pageDataList, en.印刷セル_コピー方向.下, 1)
            With CellRow
                .width = col_width
                .Text1 = Header1(indexH)
                .height = head_height
            End With
            If indexH Mod 2 = 1 And indexH <> 3 Then
                CellRow = CellRow.CellCopy(CellRow, pageDataList, en.印刷セル_コピー方向.下, 1)
                With CellRow
                    ' The spacer here spans four columns rather than seven, matching the narrower
                    ' preventive table.
                    .width = col_width * 4
                    .height = 5
                End With
            End If
        Next
        mTop1 = CellRow.top + CellRow.height

        SaBiTu = New Integer() {id.予防_実人数_要支援1, id.予防_実人数_要支援2, id.予防_実人数_合計, id.実人数_総合計}
        ' Slot 3 of this array is not a percentage. It holds the overall 延べ人数 total and is printed
        ' as a plain number beside the "延べ人数" label in the overall column.
        mポーセントList = New Double() {id.予防_実人数割合_要支援1, id.予防_実人数割合_要支援2, id.予防_実人数割合_合計, id.延べ人数_総合計}

        ' The zeros in slot 3 are never printed, because the 延べ人数 rows are skipped for index 3.
        SaBiTu2 = New Integer() {id.予防_延べ人数_要支援1, id.予防_延べ人数_要支援2, id.予防_延べ人数_合計, 0}
        mポーセントList2 = New Double() {id.予防_延べ人数割合_要支援1, id.予防_延べ人数割合_要支援2, id.予防_延べ人数割合_合計, 0}

        index = 0
        For Each Str As String In YousienString
            Cell3 = Cell3.CellCopy(Cell3, pageDataList, en.印刷セル_コピー方向.右, 1)
            With Cell3
                .Text1 = Str
                If index = 3 Then
                    .Text1 = "利用者数合計"
                    .width = .width * 2
                    .left += .width
                End If
            End With
            Dim CellData As c印刷_Cell = Cell3.CellCopy(Cell3, pageDataList, en.印刷セル_コピー方向.下, 1)
            With CellData
                ' At index 3 the double-width column is split into a label half and a value half.
                ' The value half shows overall 実人数 with the combined second-lookup count in
                ' parentheses.
                If index = 3 Then
                    .width = .width / 2
                    .Text1 = "実人数"
                    Cell = CellData.CellCopy(CellData, pageDataList, en.印刷セル_コピー方向.右, 1)
                    Cell.Text1 = SaBiTu(index)
                    Cell.Text1 &= "(" & (id.Dic要介護_一覧人数.Count + id.Dic要支援_一覧人数.Count) & ")"
                Else
                    .Text1 = SaBiTu(index)
                    If index = 2 Then
                        .Text1 &= "(" & id.Dic要支援_一覧人数.Count & ")"
                    End If
                End If

            End With
            CellData = CellData.CellCopy(CellData, pageDataList, en.印刷セル_コピー方向.下, 1)
            With CellData
                If index = 3 Then
                    .Text1 = "延べ人数"
                    Cell = CellData.CellCopy(CellData, pageDataList, en.印刷セル_コピー方向.右, 1)
                    ' No % sign here, because this cell shows the overall 延べ人数 total taken from
                    ' slot 3.
                    Cell.Text1 = mポーセントList(index)
                Else
                    .Text1 = mポーセントList(index) & "%"
                End If
            End With

            If index <> 3 Then
                CellData = CellData.CellCopy(CellData, pageDataList, en.印刷セル_コピー方向.下, 1)
                With CellData
                    .top += 5
                    .Text1 = SaBiTu2(index)
                End With
                CellData = CellData.CellCopy(CellData, pageDataList, en.印刷セル_コピー方向.下, 1)
                With CellData
                    .Text1 = mポーセントList2(index) & "%"
                End With
            End If
            index += 1
        Next

        ' Time bands exist only for day service (15), day rehab (16) and dementia day service
        ' (72); other types go straight to the office-name line.
        If iサービス種類 = 15 Or iサービス種類 = 16 Or iサービス種類 = 72 Then

            ' The two-argument CellCopy derives from CellRow, the last cell of the preventive
            ' label column, so these sections sit below that column.
            Cell = CellRow.CellCopy(pageDataList, en.印刷セル_コピー方向.下)
            With Cell
                ' 最初は必ず明示する
                .NoFrame = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .top += 50
                .left = 0
                .Fontsize = 11
                .Text1 = "介護サービス・提供時間別延べ人数"
            End With

            Dim aタイトルList() As String = New String() {""}
            Dim a時間帯List() As Double = New Double() {}
            ' Both the band labels and the counters differ by type. Types 15 and 72 share the
            ' 2-to-12-hour bands, while 16 uses the 1-to-10-hour bands filled by make通所リハビリ集計データ.
            Select Case iサービス種類
                Case 15, 72
                    aタイトルList = {"2時間以上3時間未満", "3時間以上5時間未満", "5時間以上7時間未満", "7時間以上9時間未満", "9時間以上10時間未満", "10時間以上11時間未満", "11時間以上12時間未満"}
                    a時間帯List = {id.通所_2時間以上3時間未満, id.通所_3時間以上5時間未満, id.通所_5時間以上7時間未満, id.通所_7時間以上9時間未満, id.通所_9時間以上10時間未満, id.通所_10時間以上11時間未満, id.通所_11時間以上12時間未満}
                Case 16
                    aタイトルList = {"1時間以上2時間未満", "2時間以上3時間未満", "3時間以上4時間未満", "4時間以上6時間未満", "6時間以上8時間未満", "8時間以上9時間未満", "9時間以上10時間未満"}
                    a時間帯List = {id.通所_1時間以上2時間未満, id.通所_2時間以上3時間未満, id.通所_3時間以上4時間未満, id.通所_4時間以上6時間未満, id.通所_6時間以上8時間未満, id.通所_8時間以上9時間未満, id.通所_9時間以上10時間未満}

            End Select
            print実績集計表_通所系_提供時間別延べ人数(pageDataList, Cell, aタイトルList, a時間帯List)

            ' This heading is also placed from CellRow, 250 lower, to clear the care band table
            ' (two rows of 50) plus a gap.
            Cell = CellRow.CellCopy(pageDataList, en.印刷セル_コピー方向.下)
            With Cell
                ' 最初は必ず明示する
                .NoFrame = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .top += 250
                .left = 0
                .Fontsize = 11
                .Text1 = "介護予防サービス・提供時間別延べ人数"
            End With

            ' Type 72 uses the preventive dementia counters with the same seven bands. Types 15
            ' and 16 use three bands that come from the preventive codes 65 and 66 in the tally
            ' step.
            If iサービス種類 = 72 Then
                aタイトルList = {"2時間以上3時間未満", "3時間以上5時間未満", "5時間以上7時間未満", "7時間以上9時間未満", "9時間以上10時間未満", "10時間以上11時間未満", "11時間以上12時間未満"}
                a時間帯List = {id.予防認知通所_2時間以上3時間未満, id.予防認知通所_3時間以上5時間未満, id.予防認知通所_5時間以上7時間未満, id.予防認知通所_7時間以上9時間未満, id.予防認知通所_9時間以上10時間未満, id.予防認知通所_10時間以上11時間未満, id.予防認知通所_11時間以上12時間未満}
                print実績集計表_通所系_提供時間別延べ人数(pageDataList, Cell, aタイトルList, a時間帯List)
            Else
                aタイトルList = {"4時間未満", "4時間以上6時間未満", "6時間以上"}
                a時間帯List = {id.通所予防_4時間未満, id.通所予防_4時間以上6時間未満, id.通所予防_6時間以上}
                For index3 As Integer = 0 To aタイトルList.Length - 1
                    If index3 = 0 Then
                        Cell = Cell.CellCopy(pageDataList, en.印刷セル_コピー方向.下)
                    Else
                        Cell = Cell.CellCopy(pageDataList, en.印刷セル_コピー方向.右)
                    End If
                    With Cell
                        .NoFrame = False
                        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                        .Text1 = aタイトルList(index3)
                        .Fontsize = 9
                        ' Each of the three band cells is a quarter of the printable width.
                        .width = m印刷処理.PrintableSize.Width / 4
                        .height = 50
                    End With
                    Dim CellSub As c印刷_Cell = Cell.CellCopy(pageDataList, en.印刷セル_コピー方向.下)
                    With CellSub
                        .height = 50
                        .Text1 = a時間帯List(index3)
                    End With
                Next
            End If

            ' Only day rehab adds this table, which shows per care level how often rehab
            ' management was applied and to how many distinct users.
            If iサービス種類 = 16 Then
                Cell = Cell.CellCopy(pageDataList, en.印刷セル_コピー方向.下)
                With Cell
                    ' 最初は必ず明示する
                    .NoFrame = True
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .top += 100
                    .left = 0
                    .Fontsize = 11
                    .Text1 = "リハビリマネジメント加算　実施人数"
                End With

                Dim ia() As Double = {id.リハマネ実施_延_要介護1, id.リハマネ実施_延_要介護2, id.リハマネ実施_延_要介護3, id.リハマネ実施_延_要介護4, id.リハマネ実施_延_要介護5}
                Dim ib() As Double = {id.Dicリハマネ実施_実_要介護1.Count, id.Dicリハマネ実施_実_要介護2.Count, id.Dicリハマネ実施_実_要介護3.Count, id.Dicリハマネ実施_実_要介護4.Count, id.Dicリハマネ実施_実_要介護5.Count}

                ' Six columns: a label column at index 0, then care levels 1 to 5 taken from
                ' YoukaigoString at index-1. The "合計" entry is not used.
                For indexX As Integer = 0 To 5
                    If indexX = 0 Then
                        Cell = Cell.CellCopy(pageDataList, en.印刷セル_コピー方向.下)
                    Else
                        Cell = Cell.CellCopy(pageDataList, en.印刷セル_コピー方向.右)
                    End If
                    With Cell
                        .NoFrame = False
                        .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                        If indexX = 0 Then
                            .Text1 = ""
                        Else
                            .Text1 = YoukaigoString(indexX - 1)
                        End If
                        .Fontsize = 9
                        .width = m印刷処理.PrintableSize.Width / 6
                        .height = 50
                    End With
                    Dim CellSub As c印刷_Cell = Cell.CellCopy(pageDataList, en.印刷セル_コピー方向.下)
                    With CellSub
                        .height = 50
                        If indexX = 0 Then
                            .Text1 = "延べ人数"
                        Else
                            .Text1 = ia(indexX - 1)
                        End If
                    End With
                    Dim CellSub2 As c印刷_Cell = CellSub.CellCopy(pageDataList, en.印刷セル_コピー方向.下)
                    With CellSub2
                        If indexX = 0 Then
                            .Text1 = "実人数"
                        Else
                            .Text1 = ib(indexX - 1)
                        End If
                    End With
                Next
            End If
        End If

        ' This cell is copied from whichever cell was made last, so its vertical position depends
        ' on which optional tables were drawn above.
        Cell = Cell.CellCopy(Cell, pageDataList, en.印刷セル_コピー方向.下, 1)
        With Cell
            ' 最初は必ず明示する
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .top += 150
            .left = 0
            .Fontsize = 11
            ' The office code and name are looked up by the page's service type, so each service
            ' prints its own office.
            .Text1 = "事業所名：" & mCashManager.Get自社情報()(iサービス種類) & "　" & mCashManager.Get自社情報().自己_事業所名称リスト(iサービス種類)
        End With

    End Sub

    ''' <summary>
    ''' Draws one row of band headers from left to right, each with its count cell below, starting
    ''' below pCell. pCell is a ByVal parameter, so the caller's Cell is not moved by this method.
    ''' </summary>
    Private Sub print実績集計表_通所系_提供時間別延べ人数(ByRef pageDataList As List(Of c印刷_Cell), ByVal pCell As c印刷_Cell, ByVal aタイトル() As String, ByVal a時間() As Double)
        Dim base As Integer = 0
        For index3 As Integer = base To aタイトル.Length - 1
            If index3 = 0 Then
                pCell = pCell.CellCopy(pageDataList, en.印刷セル_コピー方向.下)
            Else
                pCell = pCell.CellCopy(pageDataList, en.印刷セル_コピー方向.右)
            End If
            With pCell
                .NoFrame = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .Text1 = aタイトル(index3)
                .Fontsize = 7
                ' Seven columns of one seventh of the printable width, matching the seven bands
                ' each caller passes.
                .width = m印刷処理.PrintableSize.Width / 7
                .height = 50
            End With
            Dim CellSub As c印刷_Cell = pCell.CellCopy(pageDataList, en.印刷セル_コピー方向.下)
            With CellSub
                .Fontsize = 9
                .height = 50
                .Text1 = a時間(index3)
            End With
        Next
    End Sub

    '時間数を時分表示に変更
    Private Function Change時間数to時分表示(ByVal mTime As Double) As String
        ' Splits decimal hours into whole hours and a fraction. For example, 2.75 gives a fraction
        ' of 0.75, which becomes 45 minutes, so the output is "2時間45分".
        Dim mMinites As Double = mTime - Fix(mTime)
        ' Assigning to an Integer rounds to the nearest minute, with halves going to the even
        ' value. A fraction of 0.999 becomes 59.94, which rounds up to 60.
        Dim mNum As Integer = 60 * mMinites
        ' The carry turns 60 rounded minutes into an extra hour. For example, 1.999 prints as
        ' "2時間00分", not "1時間60分", and the two-digit format pads minutes such as 5 to "05".
        Dim mHours As Double = Fix(mTime) + mNum \ 60
        Return mHours & "時間" & Format(mNum Mod 60, "0#") & "分"
    End Function

    ''' <summary>
    ''' Reads the band's lower hour from the code name of a type 15 or 72 record and raises the
    ''' matching day-service counter. Other types return without counting.
    ''' </summary>
    Private Sub Make通所系サービス時間帯(ByVal mp As c月間DB_データ, ByVal id As i集計データ)
        Dim t時間, t分 As Integer
        Select Case mp.Intサービス種類
            Case 15
                Ver4対応_サービスコード.s_Get_15_プロパティ(mp.Intサービス種類, mp.対象_サービスコード名称, "", "", t時間, t分)
            Case 72
                Ver4対応_サービスコード.s_Get_72_74_プロパティ(mp.Intサービス種類, mp.対象_サービスコード名称, "", "", t時間, t分)
            Case Else
                Return
        End Select
        ' t時間 is the lower bound of the band. For example, 3 means 3 to under 5 hours. A value not
        ' listed here, such as 4, changes no counter.
        Select Case t時間
            Case 2
                id.通所_2時間以上3時間未満 += 1
            Case 3
                id.通所_3時間以上5時間未満 += 1
            Case 5
                id.通所_5時間以上7時間未満 += 1
            Case 7
                id.通所_7時間以上9時間未満 += 1
            Case 9
                id.通所_9時間以上10時間未満 += 1
            Case 10
                id.通所_10時間以上11時間未満 += 1
            Case 11
                id.通所_11時間以上12時間未満 += 1
        End Select
    End Sub

    ''' <summary>
    ''' Same mapping as Make通所系サービス時間帯, but it raises the preventive dementia counters. It always
    ''' uses the 72/74 reader regardless of the record's type.
    ''' </summary>
    Private Sub Make予防認知通所サービス時間帯(ByVal mp As c月間DB_データ, ByVal id As i集計データ)
        Dim t時間, t分 As Integer
        Ver4対応_サービスコード.s_Get_72_74_プロパティ(mp.Intサービス種類, mp.対象_サービスコード名称, "", "", t時間, t分)
        Select Case t時間
            Case 2
                id.予防認知通所_2時間以上3時間未満 += 1
            Case 3
                id.予防認知通所_3時間以上5時間未満 += 1
            Case 5
                id.予防認知通所_5時間以上7時間未満 += 1
            Case 7
                id.予防認知通所_7時間以上9時間未満 += 1
            Case 9
                id.予防認知通所_9時間以上10時間未満 += 1
            Case 10
                id.予防認知通所_10時間以上11時間未満 += 1
            Case 11
                id.予防認知通所_11時間以上12時間未満 += 1
        End Select
    End Sub

    ''' <summary>
    ''' Tallies one day-rehab record. It raises the band counter for the lower hour read from its
    ''' code name, and it may also record rehab management against the care level from hd.
    ''' </summary>
    Private Sub make通所リハビリ集計データ(ByVal mp As c月間DB_データ, ByVal id As i集計データ, ByVal cr As cCashRiyosya, ByVal hd As cCashHokensyo)
        Dim t時間, t分 As Integer
        Ver4対応_サービスコード.s_Get_16_プロパティ(mp.Intサービス種類, mp.対象_サービスコード名称, "", "", t時間, t分)
        ' Day-rehab bands have uneven widths, so 4 stands for 4 to under 6 hours and 6 for 6 to
        ' under 8. Other hour values are not counted.
        Select Case t時間
            Case 1
                id.通所_1時間以上2時間未満 += 1
            Case 2
                id.通所_2時間以上3時間未満 += 1
            Case 3
                id.通所_3時間以上4時間未満 += 1
            Case 4
                id.通所_4時間以上6時間未満 += 1
            Case 6
                id.通所_6時間以上8時間未満 += 1
            Case 8
                id.通所_8時間以上9時間未満 += 1
            Case 9
                id.通所_9時間以上10時間未満 += 1
        End Select

        '利用者実人数以外の項を計算する
        If Mid$(mp.対象_16_リハビリマネジメント, 1, 1) = "2" Then
            ' Runs only when the first character of 対象_16_リハビリマネジメント is "2". Each such record adds
            ' one to the 延 counter for its care level and adds its user once to that level's 実
            ' dictionary. Support levels are not counted.
            Select Case hd.Yokaigodo

                Case "要介護１"
                    id.リハマネ実施_延_要介護1 += 1
                    If (id.Dicリハマネ実施_実_要介護1.TryGetValue(mp.FK_利用者, cr) = False) Then
                        id.Dicリハマネ実施_実_要介護1.Add(mp.FK_利用者, cr)
                    End If
                Case "要介護２"
                    id.リハマネ実施_延_要介護2 += 1
                    If (id.Dicリハマネ実施_実_要介護2.TryGetValue(mp.FK_利用者, cr) = False) Then
                        id.Dicリハマネ実施_実_要介護2.Add(mp.FK_利用者, cr)
                    End If
                Case "要介護３"
                    id.リハマネ実施_延_要介護3 += 1
                    If (id.Dicリハマネ実施_実_要介護3.TryGetValue(mp.FK_利用者, cr) = False) Then
                        id.Dicリハマネ実施_実_要介護3.Add(mp.FK_利用者, cr)
                    End If
                Case "要介護４"
                    id.リハマネ実施_延_要介護4 += 1
                    If (id.Dicリハマネ実施_実_要介護4.TryGetValue(mp.FK_利用者, cr) = False) Then
                        id.Dicリハマネ実施_実_要介護4.Add(mp.FK_利用者, cr)
                    End If
                Case "要介護５"
                    id.リハマネ実施_延_要介護5 += 1
                    If (id.Dicリハマネ実施_実_要介護5.TryGetValue(mp.FK_利用者, cr) = False) Then
                        id.Dicリハマネ実施_実_要介護5.Add(mp.FK_利用者, cr)
                    End If
            End Select
        End If

    End Sub
End Class
