' Builds monthly service-record list printouts, one set of pages per service type, as lists of
' c印刷_Cell objects appended to m印刷処理.PrintDataListOfList. Exec実績一覧印刷 reads the selected month's
' record rows, turns each kept row into an i利用者_一覧データ and files it into a bucket list chosen by
' the first two characters of its service type. After the loop it calls PrintItiran for each
' bucket whose shared Is… flag is set. PrintItiran sorts and groups a bucket and, for each group,
' lays out pages through printHeader, one of the printDetail_* row builders and
' printDetail_KakinGoukei. The page counter, rows per page, layout tops and the running totals are
' instance fields that PrintItiran resets per group, the row builders add to and the total builder
' reads, so these calls must keep that order.
Imports System.Reflection
Imports TelmeVik.fc.s文字関係
Imports System.Drawing
Imports TelmeVik.mAdo
Imports TelmeVik.mFirstCare_共通情報
Imports TelmeVik.fc.d日付関係

''' <summary>
''' Inherits cデータ_基本 and overrides only GetDataClassType. An instance holds the bucket lists and the
''' page state for one run. Nothing in the class clears the buckets, so a second Exec実績一覧印刷 call on
''' the same instance appends to what the first call left behind and prints those rows again.
''' </summary>
Public Class c印刷_実績一覧印刷
    Inherits cデータ_基本
    ''' <summary>
    ''' An empty string means every user. Any other value is matched against P.[FK_利用者] in the
    ''' query, with single quotes doubled before the value is embedded in the SQL text.
    ''' </summary>
    Public Shared 選択利用者Key As String = ""
    ''' <summary>
    ''' Values assigned to mソート種類. PrintItiran chooses 支援事業所番号 for equipment buckets in the 実績報告
    ''' layout and FK_利用者and日付 for all other buckets.
    ''' </summary>
    Public Enum ソート種類
        日付 = 0
        FK_利用者and日付 = 1
        支援事業所番号 = 2
    End Enum
    ''' <summary>
    ''' Declared as Integer rather than as the enum, and shared by all instances. PrintItiran
    ''' assigns it immediately before each DataList.Sort(), so it always reflects the bucket that is
    ''' being sorted at that moment.
    ''' </summary>
    Public Shared mソート種類 As Integer
    Public Shared Isソート順_氏名 As Boolean = True
    Public Shared 印刷日付 As Date = #12:00:00 AM#

    ''' <summary>
    ''' Service selection flags, read only after the data loop. Most flags enable a care bucket and
    ''' its preventive bucket together; for example, Is訪問介護 prints the 11 and 61 lists. 定期巡回, 複合型
    ''' and 保険外 enable the single buckets 76, 77 and 99. Every bucket is filled whatever the flags
    ''' say; the flags only decide which buckets are printed.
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
    Public Shared Is複合型サービス As Boolean = False
    Public Shared Is認知症対応型通所介護 As Boolean = False
    Public Shared Is小規模多機能 As Boolean = False
    Public Shared Is保険外サービス As Boolean = False
    Public Shared Is定期巡回 As Boolean = False
    Public Shared Isソート名前順 As Boolean = False
    Public Shared Is用具貸与_実績報告 As Boolean = False

    ''' <summary>
    ''' One bucket per service-type code, named after the two leading characters of 対象_サービス種類 that
    ''' the Select Case in Exec実績一覧印刷 routes into it. Rows are appended in recordset order.
    ''' PrintItiran later sorts each list in place, so after printing the lists no longer hold rows
    ''' in recordset order.
    ''' </summary>
    Public m一覧_11_データ_リスト As New System.Collections.Generic.List(Of i利用者_一覧データ)
    Public m一覧_61_データ_リスト As New System.Collections.Generic.List(Of i利用者_一覧データ)
    Public m一覧_12_データ_リスト As New System.Collections.Generic.List(Of i利用者_一覧データ)
    Public m一覧_62_データ_リスト As New System.Collections.Generic.List(Of i利用者_一覧データ)
    Public m一覧_13_データ_リスト As New System.Collections.Generic.List(Of i利用者_一覧データ)
    Public m一覧_63_データ_リスト As New System.Collections.Generic.List(Of i利用者_一覧データ)
    Public m一覧_14_データ_リスト As New System.Collections.Generic.List(Of i利用者_一覧データ)
    Public m一覧_64_データ_リスト As New System.Collections.Generic.List(Of i利用者_一覧データ)
    Public m一覧_15_データ_リスト As New System.Collections.Generic.List(Of i利用者_一覧データ)
    Public m一覧_65_データ_リスト As New System.Collections.Generic.List(Of i利用者_一覧データ)
    Public m一覧_16_データ_リスト As New System.Collections.Generic.List(Of i利用者_一覧データ)
    Public m一覧_66_データ_リスト As New System.Collections.Generic.List(Of i利用者_一覧データ)
    Public m一覧_17_データ_リスト As New System.Collections.Generic.List(Of i利用者_一覧データ)
    Public m一覧_67_データ_リスト As New System.Collections.Generic.List(Of i利用者_一覧データ)
    Public m一覧_31_データ_リスト As New System.Collections.Generic.List(Of i利用者_一覧データ)
    Public m一覧_34_データ_リスト As New System.Collections.Generic.List(Of i利用者_一覧データ)
    Public m一覧_72_データ_リスト As New System.Collections.Generic.List(Of i利用者_一覧データ)
    Public m一覧_74_データ_リスト As New System.Collections.Generic.List(Of i利用者_一覧データ)
    Public m一覧_73_データ_リスト As New System.Collections.Generic.List(Of i利用者_一覧データ)
    Public m一覧_75_データ_リスト As New System.Collections.Generic.List(Of i利用者_一覧データ)
    Public m一覧_76_データ_リスト As New System.Collections.Generic.List(Of i利用者_一覧データ)
    Public m一覧_77_データ_リスト As New System.Collections.Generic.List(Of i利用者_一覧データ)
    Public m一覧_99_データ_リスト As New System.Collections.Generic.List(Of i利用者_一覧データ)

    Private mIsPrintCancel As Boolean
    ''' <summary>
    ''' Running yen total of charges for the current group: slots 1 to 9 plus the transport/pickup
    ''' fee, and for type 99 also the service amount. PrintItiran zeroes it at the start of each
    ''' group, every printDetail_* row builder adds to it, and printDetail_KakinGoukei prints it.
    ''' </summary>
    Private mGokeiKakin As Long
    ''' <summary>
    ''' Page number within the current group, starting at 1. printHeader prints it, so PrintItiran
    ''' increments it before calling printHeader for each new page.
    ''' </summary>
    Private mPage As Integer
    ''' <summary>
    ''' Number of data rows per page; every branch sets it to 35. In the non-equipment loop,
    ''' pageGyoNo wraps back to 1 once it passes this value.
    ''' </summary>
    Private mMaxGyo As Integer
    ''' <summary>
    ''' Top of the column-header row. Data rows are placed at multiples of 40 below it, and
    ''' printHeader puts the page number just above it.
    ''' </summary>
    Private mDetailTop As Integer
    ''' <summary>
    ''' Top of the footer rule drawn by printHeader. printDetail_KakinGoukei uses the literal 1700
    ''' rather than this field, so changing one of them requires changing the other to keep the
    ''' total line directly above the footer.
    ''' </summary>
    Private mFootTop As Integer
    Private mCommentMeisyo As String
    Private mRiyosyaTotal As Integer
    ''' <summary>
    ''' Sum of 商品価格 over the equipment rows that printDetail_17 has printed in the current group. It
    ''' is reset per group and printed by printDetail_KakinGoukei when Is17 is set.
    ''' </summary>
    Private m合計_用具貸与金額 As Long

    ''' <summary>
    ''' Orders cached user records for printing. Nothing sorts before any record. Records are then
    ''' ordered either by adjusted kana full name or by the combined insurer and insured number key.
    ''' The choice between the two reads c印刷_利用者台帳.Isソート順_氏名, not the flag of the same name declared
    ''' in this class.
    ''' </summary>
    Private Class cソート_利用者データ
        Implements System.Collections.Generic.IComparer(Of cCashRiyosya)
        Public Function Compare(ByVal x As cCashRiyosya, ByVal y As cCashRiyosya) As Integer Implements System.Collections.Generic.IComparer(Of cCashRiyosya).Compare
            ' The Nothing cases are handled first, so the property reads below never run on
            ' Nothing. Two Nothing values compare as equal.
            If x Is Nothing AndAlso y Is Nothing Then Return 0
            If x Is Nothing AndAlso y IsNot Nothing Then Return -1
            If x IsNot Nothing AndAlso y Is Nothing Then Return 1

            If c印刷_利用者台帳.Isソート順_氏名 Then

                ' Surname and given name in kana are joined with one space and passed through
                ' f_Adjustソート用_姓名. The results are then compared with VB's =, < and > string
                ' operators, whose behaviour follows the Option Compare setting in force.
                Dim strx As String = cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(x.KanaSei + " " + x.KanaMei)
                Dim stry As String = cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(y.KanaSei + " " + y.KanaMei)
                If strx = stry Then
                    Return 0
                ElseIf strx < stry Then
                    Return -1
                ElseIf strx > stry Then
                    Return 1
                End If
            Else
                ' makeRiyosyaList fills this key as insurer number immediately followed by insured
                ' number. When insurer numbers all have the same length, records therefore compare
                ' by insurer first and by insured number second, as plain strings.
                Dim strx As String = x.印刷ソート用_保険者_被保番号
                Dim stry As String = y.印刷ソート用_保険者_被保番号
                If strx = stry Then
                    Return 0
                ElseIf strx < stry Then
                    Return -1
                ElseIf strx > stry Then
                    Return 1
                End If
            End If
            ' Reached only if none of =, < and > held. It makes every path return a value.
            Return 0
        End Function
    End Class

    ''' <summary>
    ''' One printable group: the rows of a bucket that share ソートキー (a user key, a support-office
    ''' number, or unset when the whole bucket forms one group), plus a numeric service type taken
    ''' from the rows added to it.
    ''' </summary>
    Private Class 印刷用データList
        Public ソートキー As String
        Public サービス種類 As Integer
        Public 利用者_一覧データ As New System.Collections.Generic.List(Of i利用者_一覧データ)
    End Class

    ''' <summary>
    ''' Returns the runtime type of the instance, so a derived class reports itself rather than
    ''' c印刷_実績一覧印刷.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function
    ''' <summary>
    ''' Entry point. formx supplies the cancel flag, which is polled once per record, and pBar is
    ''' sized to the record count. Every kept record is bucketed first and printing starts only
    ''' after the loop ends, so a cancel returns before anything has been printed by this call.
    ''' </summary>
    Public Sub Exec実績一覧印刷(ByVal formx As d印刷中, ByVal lblMsg As System.Windows.Forms.Label, ByVal pBar As System.Windows.Forms.ProgressBar)

        ' The shared ADO object holds the recordset for the whole loop. Both LoadData_Ado calls
        ' read the row under its cursor, so the cursor position is state shared by every step of
        ' the loop body.
        Dim c As cAdo = AdoObj_Upd
        Dim i As Integer
        Dim sql, pWhere, mWhere As String
        Dim mRiyosyaIdx As Integer
        ' Placeholder only. A fresh instance replaces it for every record inside the loop.
        Dim mJisseki As New c請求_月単位情報("", 0)
        Dim Gyomu月間srv_list As New List(Of c月間DB_データ)
        pWhere = ""
        ' Single quotes are doubled before the key is embedded, so a key such as A'B is written
        ' into the SQL as 'A''B'.
        If 選択利用者Key <> "" Then pWhere = String.Format("And  P.[FK_利用者] = '{0}'", Replace(選択利用者Key, "'", "''"))

        ' Limits the joined monthly-unit rows to the selected base month (Selected基準年月) and drops
        ' rows in the 試算 state. This condition and the optional user filter both start with And,
        ' because they are appended after the fragment built by adoMakeSqlWhere.
        mWhere = String.Format("And M.[実績_対象年月] = '{0}' And M.[実績_状態] <> '試算'", mFirstCare_共通情報.Selected基準年月)

        ' Placeholders: {0} and {1} are the monthly-record table (alias P) and the monthly-unit
        ' table (alias M). {2} and {3} are the join key columns, {4} is the fragment from
        ' adoMakeSqlWhere for P, {5} holds the extra And filters, and {6} is an extra select-list
        ' slot that is passed empty. M rows that carry a deletion marker never join.
        sql = "Select * {6} " _
            & "From " _
            & "[{0}] P Left Join [{1}] M On M.[レコード削除情報] Is Null  And M.[{2}] = P.[{3}] {4} {5}"
        Dim sqlu As String

        sqlu = String.Format(sql, _
                                "T_実績管理_居宅_月間", "T_実績管理_月単位情報", _
                                                "PK_実績_メイン", "FK_実績_メイン", _
                                             adoMakeSqlWhere("P", True), _
                                            mWhere & pWhere, _
                                           "")

        c.GetRs(sqlu)
        ' RecordCount sets the progress bar maximum before the loop starts.
        i = c.RecordCount

        With pBar
            .Value = 0
            .Maximum = i
        End With
        ' mRiyosyaIdx only numbers records for the debug message about providers that are not the
        ' own company. It is incremented before use, so the first record reports 2.
        mRiyosyaIdx = 1
        While Not c.EOF
            ' _DoEvents lets the dialog process input while the loop runs, which is how
            ' formx.Isキャンセル can change during the loop. The cancel check exits before any printing
            ' takes place.
            _DoEvents()
            If formx.Isキャンセル Then Exit Sub
            mRiyosyaIdx = mRiyosyaIdx + 1

            ' Both objects read the same current row, so both must be loaded before MoveNext.
            ' mJisseki is constructed with the FK_利用者 of a record that has not yet been loaded,
            ' and its own LoadData_Ado then fills it from the row.
            Dim GyomudbRec As New c月間DB_データ
            mJisseki = New c請求_月単位情報(GyomudbRec.FK_利用者, mFirstCare_共通情報.Selected基準年月)
            mJisseki.LoadData_Ado(c, en.プランまたは実績.実績)

            With GyomudbRec
                .LoadData_Ado(c, en.プランまたは実績.実績)
            End With
            ' Every early exit from this loop body calls c.MoveNext first. A Continue While
            ' without it would read the same row again and never reach EOF.
            If GyomudbRec.対象_7X_初期加算 Then
                c.MoveNext()
                Continue While
            End If

            ' This test uses the numeric Intサービス種類, while the routing further down uses the string
            ' 対象_サービス種類.
            If GyomudbRec.Intサービス種類 = 13 OrElse _
                 GyomudbRec.Intサービス種類 = 76 OrElse _
                 GyomudbRec.Intサービス種類 = 77 Then
                '訪問看護('13 )訪問看護Ⅱ(76),訪問看護Ⅲ(77)は減算時は記録しない
                If 0 < InStr(GyomudbRec.対象_サービスコード名称, "減算") Then
                    c.MoveNext()
                    Continue While
                End If
            End If
            '[実績一覧表】訪問看護の初期加算と緊急時訪問看護加算は利用者単位で出力する]
            ' 1予約レコードの時はサービスコード再計算しないと金額が取れない
            GyomudbRec.Setサービスコード再計算(mJisseki, mCashManager.Get利用者情報(GyomudbRec.FK_利用者))

            ' Rows for which Is自社_サービス提供事業所 returns False are only written to the debug output.
            ' They are then skipped by the MoveNext at the bottom of the loop.
            If mCashManager.Get自社情報().Is自社_サービス提供事業所(Val(GyomudbRec.対象_サービス種類), GyomudbRec.FK_サービス事業所) = False Then
                System.Diagnostics.Debug.Print("自社ではない " & mRiyosyaIdx)
            Else

                Dim Gyomu月間srv As i利用者_一覧データ = New i利用者_一覧データ

                Dim riy As cCashRiyosya
                Dim Hokensyo As cCashHokensyo


                riy = mCashManager.Get利用者情報(GyomudbRec.FK_利用者)
                ' Users that are not IsYuko are skipped, even though Setサービスコード再計算 has already run
                ' for their row.
                If riy.IsYuko = False Then
                    c.MoveNext()
                    Continue While
                End If
                ' Insurance data is taken as of the last day of the selected month. If the insurer
                ' changes during the month, the list shows the insurer valid at month end.
                Hokensyo = riy.GetHokensyoInf(fc.d日付関係.西暦YM_Int2Date月末(mFirstCare_共通情報.Selected基準年月), False, "")
                Gyomu月間srv.FK_利用者 = riy.PK_Key
                Gyomu月間srv.利用者名 = riy.simei
                Gyomu月間srv.状態 = mJisseki.XX_状態
                Gyomu月間srv.保険者番号 = Hokensyo.HokensyaNo
                Gyomu月間srv.被保険者番号 = Hokensyo.HihoNo
                Gyomu月間srv.住所 = riy.jusyo
                Gyomu月間srv.TEL = riy.TEL

                ' Support-office number from that insurance record. In the 実績報告 layout PrintItiran
                ' groups equipment rows by it, and printHeader looks the office up by it.
                Gyomu月間srv.支援事業所番号 = Hokensyo.SiteiJigyosyoNo43_Jno


                Gyomu月間srv.開始時間 = GyomudbRec.サービス開始日時
                Gyomu月間srv.終了時間 = GyomudbRec.サービス終了日時


                Gyomu月間srv.サービス種類 = GyomudbRec.対象_サービス種類
                Gyomu月間srv.サービスコード = GyomudbRec.対象_サービスコード
                ' Type 99 rows are non-insurance services. Their name, step unit and price come
                ' from the non-insurance master, keyed by the service code.
                If Val(GyomudbRec.対象_サービス種類) = 99 Then
                    Dim 課金ObjHoken As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(GyomudbRec.対象_サービスコード)
                    Gyomu月間srv.サービス名称 = 課金ObjHoken.課金名称
                    Gyomu月間srv.保険外_刻み単位 = 課金ObjHoken.刻み単位
                    ' A 時間指定区分 of 2 marks a time-based charge. Every other value, including an
                    ' empty one (Val gives 0), marks a per-occasion charge, and the row printers
                    ' leave the time column blank for per-occasion charges.
                    If Val(GyomudbRec.対象_99_時間指定区分) = 2 Then
                        Gyomu月間srv.Is保険外_1回単位 = False
                    Else
                        Gyomu月間srv.Is保険外_1回単位 = True
                    End If
                    ' Calculation units 1 and 2 take the master price. Unit 3 takes the unit price
                    ' stored on the record and flags it as a per-occasion amount. Any other unit
                    ' leaves 保険外_金額 at its default; the printers then compute time-based amounts
                    ' through c吹き出し_月間_99_保険外.Calc金額.
                    Select Case Val(課金ObjHoken.料金計算単位)
                        Case 1, 2
                            Gyomu月間srv.保険外_金額 = 課金ObjHoken.金額
                        Case 3
                            Gyomu月間srv.保険外_金額 = GyomudbRec.対象_99_単価
                            Gyomu月間srv.Is保険外_都度金額 = True

                    End Select
                Else
                    Gyomu月間srv.サービス名称 = GyomudbRec.サービスコード名称
                End If
                ' Common add-on values are copied for every type first. The Select Case below
                ' overrides them for 65 and 66 and adds type-specific fields. 認知症 is set to empty
                ' here, which the day-care printers render as 非該当 because its first character is
                ' not 2.
                Gyomu月間srv.訓練 = GyomudbRec.対象_15_機能訓練
                Gyomu月間srv.入浴 = GyomudbRec.対象_通所_入浴
                Gyomu月間srv.リハビリ = GyomudbRec.対象_16_個別リハ
                Gyomu月間srv.短期14 = GyomudbRec.対象_14_短期集中
                Gyomu月間srv.短期16 = GyomudbRec.対象_16_短期集中リハ
                Gyomu月間srv.認知症 = ""
                Gyomu月間srv.栄養加算 = GyomudbRec.対象_通所_栄養改善サービス
                Gyomu月間srv.口腔機能 = GyomudbRec.対象_通所_口腔機能向上
                ' Only the first two characters of 対象_サービス種類 are matched, so a longer code string
                ' still falls into its two-digit case.
                Select Case Left(GyomudbRec.対象_サービス種類, 2)
                    Case "65", "66"
                        Gyomu月間srv.運動器 = GyomudbRec.対象_6X_運動器機能
                        Gyomu月間srv.栄養加算 = GyomudbRec.対象_6X_栄養改善
                        Gyomu月間srv.口腔機能 = GyomudbRec.対象_通所_口腔機能向上
                        Gyomu月間srv.アクティビティ = GyomudbRec.対象_65_生活機能向上グループ活動加算
                        Gyomu月間srv.事業所評価 = GyomudbRec.対象_6X_事業所評価
                    Case "72"
                        Gyomu月間srv.訓練 = GyomudbRec.対象_15_機能訓練
                        Gyomu月間srv.入浴 = GyomudbRec.対象_通所_入浴
                        Gyomu月間srv.栄養加算 = GyomudbRec.対象_通所_栄養改善サービス
                        Gyomu月間srv.口腔機能 = GyomudbRec.対象_通所_口腔機能向上
                    Case "74"
                        Gyomu月間srv.訓練 = GyomudbRec.対象_15_機能訓練
                        Gyomu月間srv.入浴 = GyomudbRec.対象_通所_入浴
                        Gyomu月間srv.栄養加算 = GyomudbRec.対象_通所_栄養改善サービス
                        Gyomu月間srv.口腔機能 = GyomudbRec.対象_通所_口腔機能向上
                    Case "73", "75", "77" 'サービス種別のみ
                        '-------------------------------------------------------------------------------------
                        Gyomu月間srv.S7X_小規模多機能_サービス種別 = GyomudbRec.対象_7X_小規模多機能_サービス種別
                        Gyomu月間srv.S7X_小規模多機能_過少サービス減算あり = GyomudbRec.対象_7X_小規模多機能_過少サービス減算あり
                        Gyomu月間srv.S7X_小規模多機能_看護職員配置加算 = GyomudbRec.対象_7X_小規模多機能_看護職員配置加算
                        Gyomu月間srv.S7X_小規模多機能_市町村独自加算 = GyomudbRec.対象_7X_小規模多機能_市町村独自加算
                        Gyomu月間srv.S7X_小規模多機能_事業開始時支援加算 = GyomudbRec.対象_7X_小規模多機能_事業開始時支援加算
                        Gyomu月間srv.S7X_小規模多機能_初期加算 = GyomudbRec.対象_7X_小規模多機能_初期加算
                        Gyomu月間srv.S7X_小規模多機能_認知症加算 = GyomudbRec.対象_7X_小規模多機能_認知症加算
                    ' Equipment fields that printDetail_17 later reads for the kind, monthly
                    ' price, product code and product name columns.
                    Case "17", "67"
                        Gyomu月間srv.商品種類 = GyomudbRec.対象_17_貸与品の種類
                        Gyomu月間srv.商品価格 = GyomudbRec.対象_17_貸与品の価格
                        Gyomu月間srv.商品コード = GyomudbRec.対象_17_商品コード
                        Gyomu月間srv.商品名 = GyomudbRec.対象_17_商品名
                End Select

                ' ReDim gives indices 0 to 4. Slots 1 to 4 are filled and slot 0 stays Nothing.
                ' Each entry is Sei, a space and Mei, so a staff record whose two parts are both
                ' empty yields exactly one space. That single space is the value the row printers
                ' test for when they omit the second and third names.
                ReDim Gyomu月間srv.担当者名(4)
                Gyomu月間srv.担当者名(1) = mCashManager.Get職員情報(GyomudbRec.担当者_ID1).Sei + " " + mCashManager.Get職員情報(GyomudbRec.担当者_ID1).Mei
                Gyomu月間srv.担当者名(2) = mCashManager.Get職員情報(GyomudbRec.担当者_ID2).Sei + " " + mCashManager.Get職員情報(GyomudbRec.担当者_ID2).Mei
                Gyomu月間srv.担当者名(3) = mCashManager.Get職員情報(GyomudbRec.担当者_ID3).Sei + " " + mCashManager.Get職員情報(GyomudbRec.担当者_ID3).Mei
                Gyomu月間srv.担当者名(4) = mCashManager.Get職員情報(GyomudbRec.担当者_ID4).Sei + " " + mCashManager.Get職員情報(GyomudbRec.担当者_ID4).Mei
                Dim buf() As String
                ' The charge list separates entries with &r_ and separates the fields inside each
                ' entry with a tab; the master key is the second field. The leading vbCr makes
                ' element 0 empty, so real entries start at index 1, matching gl. Example:
                ' 'x<tab>K1&r_y<tab>K2' splits into '', 'x<tab>K1' and 'y<tab>K2'.
                buf = Split(vbCr & Replace(GyomudbRec.課金情報_リスト, "&r_", vbCr), vbCr)
                buf = fc.s文字関係.RedimPreserve(buf, 9)
                ' Fresh arrays with indices 0 to 9 for each record. Slot 0 is never written, and
                ' the row printers read slots 1 to 9.
                Gyomu月間srv.課金名称リスト = New String(9) {}
                Gyomu月間srv.課金金額リスト = New Long(9) {}
                ' gl advances only for entries that pass the master test. Qualifying charges are
                ' therefore packed into consecutive slots starting at 1, and skipped entries leave
                ' no gaps.
                Dim gl As Integer = 1
                For Each key As String In buf
                    Dim keybuf() As String
                    keybuf = Split(key, vbTab)
                    ' After RedimPreserve to bound 1, an entry without a tab can still be indexed
                    ' at 1. Whether that slot is empty or Nothing, VB's <> treats it as an empty
                    ' string, so such an entry is skipped.
                    keybuf = fc.s文字関係.RedimPreserve(keybuf, 1)
                    If keybuf(1) <> "" Then
                        If Val(mCashManager.Get保険外サービス情報(keybuf(1)).介護保険サービス種類との関連) = 2 Then  'M_保険外サービス" の" 介護保険サービス種類との関連 で保険外サービスか付帯サービスか見ている
                            Gyomu月間srv.課金名称リスト(gl) = mCashManager.Get保険外サービス情報(keybuf(1)).課金名称
                            Gyomu月間srv.課金金額リスト(gl) = mCashManager.Get保険外サービス情報(keybuf(1)).金額
                            gl = gl + 1
                        Else
                            System.Diagnostics.Debug.Print(String.Format("月間実績一覧表：付帯サービスではない>{0}:{1}", mCashManager.Get保険外サービス情報(keybuf(1)).課金名称, keybuf(1)))
                        End If
                    End If
                Next



                ' Out-of-area travel fee for home-visit services plus out-of-area pickup fee for
                ' day services. Each is read through Null2Int, so a missing value counts as 0.
                Gyomu月間srv.交通費送迎費 = Null2Int(GyomudbRec.課金_訪用_地域外交通費) + Null2Int(GyomudbRec.課金_通所_地域外送迎費)
                ' Routes the row to its bucket and resolves the provider's name for that type
                ' code. Codes without a Case, such as 21 or 24, are fully built but stored in no
                ' bucket.
                Select Case Left(GyomudbRec.対象_サービス種類, 2)
                    Case "11"
                        Gyomu月間srv.事業所名 = mCashManager.Get_サービス事業所情報_PK_Key(GyomudbRec.FK_サービス事業所).GetKobetuMeisyo(11)
                        m一覧_11_データ_リスト.Add(Gyomu月間srv)
                    Case "61"
                        Gyomu月間srv.事業所名 = mCashManager.Get_サービス事業所情報_PK_Key(GyomudbRec.FK_サービス事業所).GetKobetuMeisyo(61)
                        m一覧_61_データ_リスト.Add(Gyomu月間srv)
                    Case "12"
                        Gyomu月間srv.事業所名 = mCashManager.Get_サービス事業所情報_PK_Key(GyomudbRec.FK_サービス事業所).GetKobetuMeisyo(12)
                        m一覧_12_データ_リスト.Add(Gyomu月間srv)
                    Case "62"
                        Gyomu月間srv.事業所名 = mCashManager.Get_サービス事業所情報_PK_Key(GyomudbRec.FK_サービス事業所).GetKobetuMeisyo(62)
                        m一覧_62_データ_リスト.Add(Gyomu月間srv)
                    Case "13"
                        Gyomu月間srv.事業所名 = mCashManager.Get_サービス事業所情報_PK_Key(GyomudbRec.FK_サービス事業所).GetKobetuMeisyo(13)
                        m一覧_13_データ_リスト.Add(Gyomu月間srv)
                    Case "63"
                        Gyomu月間srv.事業所名 = mCashManager.Get_サービス事業所情報_PK_Key(GyomudbRec.FK_サービス事業所).GetKobetuMeisyo(63)
                        m一覧_63_データ_リスト.Add(Gyomu月間srv)
                    Case "14"
                        Gyomu月間srv.事業所名 = mCashManager.Get_サービス事業所情報_PK_Key(GyomudbRec.FK_サービス事業所).GetKobetuMeisyo(14)
                        m一覧_14_データ_リスト.Add(Gyomu月間srv)
                    Case "64"
                        Gyomu月間srv.事業所名 = mCashManager.Get_サービス事業所情報_PK_Key(GyomudbRec.FK_サービス事業所).GetKobetuMeisyo(64)
                        m一覧_64_データ_リスト.Add(Gyomu月間srv)
                    Case "15"
                        Gyomu月間srv.事業所名 = mCashManager.Get_サービス事業所情報_PK_Key(GyomudbRec.FK_サービス事業所).GetKobetuMeisyo(15)
                        m一覧_15_データ_リスト.Add(Gyomu月間srv)
                    Case "65"
                        Gyomu月間srv.事業所名 = mCashManager.Get_サービス事業所情報_PK_Key(GyomudbRec.FK_サービス事業所).GetKobetuMeisyo(65)
                        m一覧_65_データ_リスト.Add(Gyomu月間srv)
                    Case "16"
                        Gyomu月間srv.事業所名 = mCashManager.Get_サービス事業所情報_PK_Key(GyomudbRec.FK_サービス事業所).GetKobetuMeisyo(16)
                        m一覧_16_データ_リスト.Add(Gyomu月間srv)
                    Case "66"
                        Gyomu月間srv.事業所名 = mCashManager.Get_サービス事業所情報_PK_Key(GyomudbRec.FK_サービス事業所).GetKobetuMeisyo(66)
                        m一覧_66_データ_リスト.Add(Gyomu月間srv)
                    Case "17"
                        Gyomu月間srv.事業所名 = mCashManager.Get_サービス事業所情報_PK_Key(GyomudbRec.FK_サービス事業所).GetKobetuMeisyo(17)
                        m一覧_17_データ_リスト.Add(Gyomu月間srv)
                    Case "67"
                        Gyomu月間srv.事業所名 = mCashManager.Get_サービス事業所情報_PK_Key(GyomudbRec.FK_サービス事業所).GetKobetuMeisyo(67)
                        m一覧_67_データ_リスト.Add(Gyomu月間srv)
                    Case "31"
                        Gyomu月間srv.事業所名 = mCashManager.Get_サービス事業所情報_PK_Key(GyomudbRec.FK_サービス事業所).GetKobetuMeisyo(31)
                        m一覧_31_データ_リスト.Add(Gyomu月間srv)
                    Case "34"
                        Gyomu月間srv.事業所名 = mCashManager.Get_サービス事業所情報_PK_Key(GyomudbRec.FK_サービス事業所).GetKobetuMeisyo(34)
                        m一覧_34_データ_リスト.Add(Gyomu月間srv)
                    Case "71"
                        Gyomu月間srv.事業所名 = mCashManager.Get_サービス事業所情報_PK_Key(GyomudbRec.FK_サービス事業所).GetKobetuMeisyo(71)
                        m一覧_77_データ_リスト.Add(Gyomu月間srv)
                    Case "72"
                        Gyomu月間srv.事業所名 = mCashManager.Get_サービス事業所情報_PK_Key(GyomudbRec.FK_サービス事業所).GetKobetuMeisyo(72)
                        m一覧_72_データ_リスト.Add(Gyomu月間srv)
                    Case "74"
                        Gyomu月間srv.事業所名 = mCashManager.Get_サービス事業所情報_PK_Key(GyomudbRec.FK_サービス事業所).GetKobetuMeisyo(74)
                        m一覧_74_データ_リスト.Add(Gyomu月間srv)
                    Case "73"
                        Gyomu月間srv.事業所名 = mCashManager.Get_サービス事業所情報_PK_Key(GyomudbRec.FK_サービス事業所).GetKobetuMeisyo(73)
                        m一覧_73_データ_リスト.Add(Gyomu月間srv)

                    Case "75"
                        Gyomu月間srv.事業所名 = mCashManager.Get_サービス事業所情報_PK_Key(GyomudbRec.FK_サービス事業所).GetKobetuMeisyo(75)
                        m一覧_75_データ_リスト.Add(Gyomu月間srv)
                    Case "76"
                        ' For 76 and 77 the code passed to GetKobetuMeisyo is the integer form of
                        ' the full 対象_サービス種類 rather than a literal.
                        Gyomu月間srv.事業所名 = mCashManager.Get_サービス事業所情報_PK_Key(GyomudbRec.FK_サービス事業所).GetKobetuMeisyo(ToInt(GyomudbRec.対象_サービス種類))
                        m一覧_76_データ_リスト.Add(Gyomu月間srv)
                        ' 【実績一覧表】訪問看護・訪問介護の初期加算は、利用者単位で出力する ・・・１人の利用者に対して、１行／１日～月末の初期加算は毎日出力される
                        If 0 < InStr(GyomudbRec.対象_サービスコード名称, "初期") Then
                            ' Expands a multi-day initial-addition row into one row per day. The
                            ' stored row keeps the start day, and each later day up to the end day
                            ' gets a copy. Example: a start on the 10th and an end on the 31st
                            ' adds copies for days 11 to 31, which is 21 extra rows and 22 rows in
                            ' all.
                            For dx As Integer = fc.d日付関係.日付D_Int(GyomudbRec.サービス開始日時) + 1 To fc.d日付関係.日付D_Int(GyomudbRec.サービス終了日時)
                                Dim Gyomu月間srv追加 As New i利用者_一覧データ
                                ' Reflection copies the value of every public field. Array fields
                                ' such as 担当者名 and the charge lists are copied as references, so
                                ' each copy shares those arrays with the original row. Properties
                                ' are not copied.
                                For Each f As System.Reflection.FieldInfo In Gyomu月間srv.GetType.GetFields
                                    f.SetValue(Gyomu月間srv追加, f.GetValue(Gyomu月間srv))
                                Next
                                Gyomu月間srv追加.開始時間 = fc.d日付関係.西暦YMD_Date日指定(GyomudbRec.サービス開始日時, dx)
                                Gyomu月間srv追加.終了時間 = fc.d日付関係.西暦YMD(Gyomu月間srv.開始時間) + " 23:59:59"
                                m一覧_76_データ_リスト.Add(Gyomu月間srv追加)
                            Next
                        End If
                    Case "77"
                        Gyomu月間srv.事業所名 = mCashManager.Get_サービス事業所情報_PK_Key(GyomudbRec.FK_サービス事業所).GetKobetuMeisyo(ToInt(GyomudbRec.対象_サービス種類))
                        m一覧_77_データ_リスト.Add(Gyomu月間srv)


                    Case "99"
                        Gyomu月間srv.事業所名 = mCashManager.Get_サービス事業所情報_PK_Key(GyomudbRec.FK_サービス事業所).GetKobetuMeisyo(99)
                        m一覧_99_データ_リスト.Add(Gyomu月間srv)
                End Select
            End If
            c.MoveNext()

        End While

        ' Printing starts only after every record has been bucketed. Each PrintItiran call appends
        ' its own pages to m印刷処理.PrintDataListOfList, so pages are appended in the order of these
        ' blocks.
        If Is訪問介護 Then
            PrintItiran(m一覧_11_データ_リスト)
            PrintItiran(m一覧_61_データ_リスト)
        End If
        If Is訪問入浴 Then
            PrintItiran(m一覧_12_データ_リスト)
            PrintItiran(m一覧_62_データ_リスト)
        End If
        If Is訪問看護 Then
            PrintItiran(m一覧_13_データ_リスト)
            PrintItiran(m一覧_63_データ_リスト)
        End If
        If Is訪問リハビリ Then
            PrintItiran(m一覧_14_データ_リスト)
            PrintItiran(m一覧_64_データ_リスト)
        End If
        If Is通所介護 Then
            PrintItiran(m一覧_15_データ_リスト)
            PrintItiran(m一覧_65_データ_リスト)
        End If
        If Is通所リハビリ Then
            PrintItiran(m一覧_16_データ_リスト)
            PrintItiran(m一覧_66_データ_リスト)
        End If
        If Is福祉用具貸与 Then
            ' Only the equipment buckets pass True. That value selects the equipment layout in
            ' PrintItiran and the equipment totals in printDetail_KakinGoukei.
            PrintItiran(m一覧_17_データ_リスト, True)
            PrintItiran(m一覧_67_データ_リスト, True)
        End If
        If Is居宅療養管理指導 Then
            PrintItiran(m一覧_31_データ_リスト)
            PrintItiran(m一覧_34_データ_リスト)
        End If
        If Is認知症対応型通所介護 Then
            PrintItiran(m一覧_72_データ_リスト)
            PrintItiran(m一覧_74_データ_リスト)

        End If
        If Is小規模多機能 Then
            PrintItiran(m一覧_73_データ_リスト)
            PrintItiran(m一覧_75_データ_リスト)

        End If

        If Is定期巡回 Then
            PrintItiran(m一覧_76_データ_リスト)

        End If

        If Is複合型サービス Then
            PrintItiran(m一覧_77_データ_リスト)

        End If

        If Is保険外サービス Then
            PrintItiran(m一覧_99_データ_リスト)

        End If

    End Sub

    ''' <summary>
    ''' With a key, returns a one-element list holding whatever Get利用者情報 returns for that key, with
    ''' no validity test. With an empty key, returns every cached user that is not Nothing, has a
    ''' key and is IsYuko. In the second case it also writes 印刷ソート用_保険者_被保番号 onto each shared cached
    ''' user for cソート_利用者データ to read. The list itself is returned unsorted.
    ''' </summary>
    Public Shared Function makeRiyosyaList(ByVal PK_Key As String) As List(Of cCashRiyosya)
        Dim mRiyosya As cCashRiyosya
        Dim RiyosyaList As New List(Of cCashRiyosya)
        mRiyosya = mCashManager.Get利用者情報(PK_Key)
        If "" <> PK_Key Then
            RiyosyaList.Add(mRiyosya)
        Else
            For Each mRiyosya In mCashManager.mRiyosya
                With mRiyosya
                    If mRiyosya Is Nothing OrElse "" = mRiyosya.PK_Key Then Continue For
                    If .IsYuko = False Then Continue For

                    Dim Hokensyo As cCashHokensyo
                    ' Insurance is looked up at a far-future date literal, so the record in force
                    ' at that date supplies the sort key.
                    Hokensyo = mRiyosya.GetHokensyoInf(#12/31/2099#, False, "")
                    mRiyosya.印刷ソート用_保険者_被保番号 = Hokensyo.HokensyaNo & Hokensyo.HihoNo


                    RiyosyaList.Add(mRiyosya)
                End With
            Next
        End If
        Return RiyosyaList

    End Function


    ''' <summary>
    ''' Prints one bucket: sets the sort kind, sorts DataList in place, splits it into 印刷用データList
    ''' groups, then lays out each group on fresh pages. Equipment types go through a line-counted
    ''' block with a subtotal per insured person; all other types go through a row loop that
    ''' dispatches on service type. Every new page is a new cell list appended to
    ''' PrintDataListOfList, and its header is added before any row. An empty DataList adds no page.
    ''' </summary>
    Private Sub PrintItiran(ByVal DataList As List(Of i利用者_一覧データ), Optional ByVal Is17 As Boolean = False)

        Dim pdIdx As Integer
        Dim tablewidth As Integer
        Dim RiyosyaNo As String = ""
        Dim pdList As New List(Of c印刷_Cell)


        ' Printable width in layout units. Every row builder sizes its last column as this width
        ' minus its left, so all rows end on the same right edge.
        tablewidth = 2773

        ' Both branches set the same values: 35 rows, header top 185 and footer top 1700.
        If Not PropRes.DlgJissekiRenzokuPrt And Not (Is17) Then
            mMaxGyo = 35
            mDetailTop = 185
            mFootTop = 1700
        Else
            mMaxGyo = 35
            mDetailTop = 185
            mFootTop = 1700
        End If
        Dim pageGyoNo As Integer = 1
        Dim recCount As Integer
        recCount = DataList.Count
        ' The sort kind is set before Sort, so it is in place when the list is ordered. The
        ' equipment block further down compares each row only with the row before it, so it relies
        ' on the rows of one insured person being adjacent after the sort.
        If Is17 And PropRes.DlgPrintJissekiItiran17 Then
            mソート種類 = ソート種類.支援事業所番号
        Else
            mソート種類 = ソート種類.FK_利用者and日付
        End If

        DataList.Sort() '支援事業所番号でソートし直し始まりと終りを探す 
        ' Totals and the page number are reset here, and again at the start of every group.
        mGokeiKakin = 0
        m合計_用具貸与金額 = 0
        mPage = 1

        Dim printデータList As New List(Of 印刷用データList)
        ' Three grouping modes. Equipment in the 実績報告 layout is grouped by support-office number.
        ' Other equipment runs and continuous printing (DlgJissekiRenzokuPrt) put the whole bucket
        ' into a single group. Everything else gets one group per FK_利用者. Groups keep the order in
        ' which their first row appears in the sorted list.
        If Is17 Or PropRes.DlgJissekiRenzokuPrt Then
            If Is17 And PropRes.DlgPrintJissekiItiran17 Then
                ' The inner scan sets addFLG: True when a group with the same office number takes
                ' the row (the scan stops there), False when the last group compared differs.
                ' Before any group exists the scan does not run, and the initial False stands, so
                ' the first row always opens a group.
                Dim addFLG As Boolean = False
                For Each mPrint As i利用者_一覧データ In DataList
                    For Each addprint As 印刷用データList In printデータList
                        If addprint.ソートキー = mPrint.支援事業所番号 Then
                            addprint.利用者_一覧データ.Add(mPrint)
                            addFLG = True
                            Exit For
                        Else
                            addFLG = False
                        End If
                    Next
                    If addFLG = False Then
                        Dim pr As New 印刷用データList
                        pr.サービス種類 = Val(mPrint.サービス種類)
                        pr.ソートキー = mPrint.支援事業所番号
                        pr.利用者_一覧データ.Add(mPrint)
                        printデータList.Add(pr)
                    End If
                Next
            Else
                ' One group is created even for an empty bucket. Its サービス種類 ends up as the type of
                ' the last row added, and its ソートキー stays unset.
                Dim pr As New 印刷用データList
                For Each mPrint As i利用者_一覧データ In DataList
                    pr.サービス種類 = Val(mPrint.サービス種類)
                    pr.利用者_一覧データ.Add(mPrint)
                Next
                printデータList.Add(pr)
            End If
        Else
            ' Is17 is False in this branch, so the 支援事業所番号 tests below never pass and grouping is
            ' by FK_利用者 alone. The inner scan does not stop at a match, but group keys are unique,
            ' so a row joins at most one group.
            For Each mPrint As i利用者_一覧データ In DataList
                Dim mSyurui As Integer = Val(mPrint.サービス種類)
                Dim addFLG As Boolean = False
                For Each addprint As 印刷用データList In printデータList
                    If Is17 And PropRes.DlgPrintJissekiItiran17 Then
                        If addprint.ソートキー = mPrint.支援事業所番号 Then
                            addprint.利用者_一覧データ.Add(mPrint)
                            addFLG = True
                        End If

                    Else
                        If addprint.ソートキー = mPrint.FK_利用者 Then
                            addprint.利用者_一覧データ.Add(mPrint)
                            addFLG = True
                        End If
                    End If
                Next
                If addFLG = False Then
                    Dim pr As New 印刷用データList
                    If Is17 And PropRes.DlgPrintJissekiItiran17 Then
                        pr.ソートキー = mPrint.支援事業所番号
                    Else
                        pr.ソートキー = mPrint.FK_利用者
                    End If

                    pr.サービス種類 = Val(mPrint.サービス種類)
                    pr.利用者_一覧データ.Add(mPrint)
                    printデータList.Add(pr)
                End If
            Next
        End If
        Dim PrevKey As String = ""
        Dim PrevReccnt As Integer = 0
        Dim hokenbango_Adj As Long = 0
        ' Each group starts its own page sequence. The row counter, totals, page number and
        ' equipment subtotal state are all reset here, so page numbers and totals restart for
        ' every user or office.
        For Each key As 印刷用データList In printデータList


            pageGyoNo = 1
            mGokeiKakin = 0
            m合計_用具貸与金額 = 0
            mPage = 1
            PrevReccnt = 0
            hokenbango_Adj = 0
            PrevKey = ""


            If key.利用者_一覧データ.Count > 0 Then
                ' Equipment layout, first pass: consecutive rows with the same 被保険者番号 form one
                ' sublist, and a change of number closes the current sublist. Example: numbers A,
                ' A, B give the sublists [A, A] and [B].
                Select Case CInt(Val(key.利用者_一覧データ(0).サービス種類))
                    Case 17, 67
                        Dim jj As Integer = 0
                        Dim ll As Integer = 0
                        Dim liMaxGyo As Integer = 35
                        Dim GyoumuList As List(Of List(Of i利用者_一覧データ)) = New List(Of List(Of i利用者_一覧データ))
                        Dim giList As List(Of i利用者_一覧データ) = New List(Of i利用者_一覧データ)
                        For dx As Integer = 0 To key.利用者_一覧データ.Count - 1
                            If dx = 0 Then
                                giList.Add(key.利用者_一覧データ(dx))
                                jj += 1
                            ElseIf PrevKey = key.利用者_一覧データ(dx).被保険者番号 Then
                                giList.Add(key.利用者_一覧データ(dx))
                                jj += 1

                            Else
                                GyoumuList.Add(giList)
                                giList = New List(Of i利用者_一覧データ)
                                giList.Add(key.利用者_一覧データ(dx))
                                jj += 2

                            End If
                            PrevKey = key.利用者_一覧データ(dx).被保険者番号
                        Next
                        GyoumuList.Add(giList)
                        jj += 1
                        ll = 1

                        ' Second pass: sublists are laid out with ll as the next row number on the
                        ' page. A sublist that would not fit together with its subtotal row starts
                        ' a new page. Example: with ll at 30 and 5 rows, 30 + 5 + 1 = 36 > 35, so
                        ' a fresh page and header come first. A sublist longer than a page is
                        ' split by the check inside the row loop.
                        For dx As Integer = 0 To GyoumuList.Count - 1
                            If ll = 1 Then
                                mMaxGyo = liMaxGyo
                                mDetailTop = 185
                                mFootTop = 1700
                                pdList = New List(Of c印刷_Cell)
                                m印刷処理.PrintDataListOfList.Add(pdList)
                                printHeader(pdList, tablewidth, GyoumuList(dx)(0))
                            Else
                                If (ll + GyoumuList(dx).Count + 1) > liMaxGyo Then
                                    pdList = New List(Of c印刷_Cell)
                                    m印刷処理.PrintDataListOfList.Add(pdList)

                                    ll = 1
                                    mPage = mPage + 1
                                    printHeader(pdList, tablewidth, GyoumuList(dx)(0))
                                End If
                            End If
                            Dim WorkService As Integer = 0

                            WorkService = Val(GyoumuList(dx)(0).サービス種類)
                            For ddx As Integer = 0 To GyoumuList(dx).Count - 1

                                ' Name and insurance numbers print only on the first row of a
                                ' sublist, and again on the first row after a page break, so a
                                ' block that continues onto a new page still shows whose rows they
                                ' are.
                                Dim printHokenedit As Boolean = True
                                If ddx = 0 Then
                                    printHokenedit = True
                                Else
                                    printHokenedit = False
                                End If
                                ' Page break for rows that run past liMaxGyo inside one sublist.
                                ' The new header is built from the current row's data.
                                If ll > liMaxGyo Then
                                    pdList = New List(Of c印刷_Cell)
                                    m印刷処理.PrintDataListOfList.Add(pdList)
                                    ll = 1
                                    mPage = mPage + 1
                                    printHeader(pdList, tablewidth, GyoumuList(dx)(ddx))
                                    printHokenedit = True
                                End If
                                printDetail_17(pdList, GyoumuList(dx)(ddx), tablewidth, WorkService, ll, printHokenedit)

                                PrevReccnt = PrevReccnt + 1
                                ' hokenbango_Adj accumulates the 商品価格 of the sublist, and
                                ' printDetail_17_SUM prints it as the amount; PrevReccnt counts
                                ' the rows.
                                hokenbango_Adj = hokenbango_Adj + GyoumuList(dx)(ddx).商品価格
                                ll = ll + 1

                            Next
                            ' The subtotal row occupies row ll, and ll then moves past it, so the
                            ' next sublist starts below the subtotal. Both counters are cleared
                            ' for the next sublist.
                            printDetail_17_SUM(pdList, PrevReccnt, hokenbango_Adj, tablewidth, ll)
                            PrevReccnt = 0
                            hokenbango_Adj = 0
                            ll = ll + 1

                        Next
                        ' The group total goes onto the last page of the group. Zeros fill the
                        ' row-index arguments.
                        printDetail_KakinGoukei(pdList, tablewidth, key.サービス種類, 0, 0, Is17)

                End Select
            End If

            ' Row-by-row layout for non-equipment buckets. pageGyoNo is the row number on the
            ' current page and is passed ByRef as stIdx; a value of 1 makes the row builder draw
            ' the column header as well. After 35 rows it wraps to 1 and mPage advances, so the
            ' 36th row opens a new page with a new header.
            If Is17 = False Then
                For Each GyoumuTemp As i利用者_一覧データ In key.利用者_一覧データ
                    Dim SyuruiX As Integer = 0
                    SyuruiX = Val(GyoumuTemp.サービス種類)
                    If pageGyoNo = 1 Then
                        '明細一覧ヘッダー
                        pdList = New List(Of c印刷_Cell)
                        m印刷処理.PrintDataListOfList.Add(pdList)
                        printHeader(pdList, tablewidth, GyoumuTemp)
                    End If
                    ' Types in the first Case share the general builder, or its continuous
                    ' variant. Types 61 to 66 use their own builder. Types with an empty Case or
                    ' no Case add no cells but still advance pageGyoNo.
                    Select Case SyuruiX
                        Case 11, 12, 13, 14, 15, 16, 31, 34, 71, 72, 73, 74, 75, 76, 77, 99

                            If PropRes.DlgJissekiRenzokuPrt Then
                                printDetail_11_12_13_14_15_16_31_71_72_Renzoku(pdList, GyoumuTemp, tablewidth, SyuruiX, pageGyoNo, recCount)
                            Else
                                printDetail_11_12_13_14_15_16_31_71_72(pdList, GyoumuTemp, tablewidth, SyuruiX, pageGyoNo, recCount)
                            End If

                        Case 21, 24
                        Case 32, 37 '32(精神)ではなく37 (精神（ 遠隔 ）) 
                        Case 33, 35 '訪問栄養士
                        Case 51
                        Case 61, 62, 63, 64, 65, 66 '介護予防訪問介護
                            printDetail_61_66(pdList, GyoumuTemp, tablewidth, SyuruiX, pageGyoNo, recCount)
                    End Select
                    pageGyoNo = pageGyoNo + 1
                    If pageGyoNo > mMaxGyo Then
                        pageGyoNo = 1
                        mPage = mPage + 1
                    End If
                Next


                ' The total is added to the page list that is current after the last row. If that
                ' row filled its page exactly, pageGyoNo is already back at 1, but the total still
                ' goes onto the filled page.
                printDetail_KakinGoukei(pdList, tablewidth, key.サービス種類, pageGyoNo, recCount, Is17)
            End If

        Next

    End Sub
    ''' <summary>
    ''' Adds the page frame to pageDataList: print date and year-month at the top, the state
    ''' warning, the service-type and report titles with a gray rule, a recipient block (support
    ''' office for the equipment report, the user otherwise), the page number, and a footer with the
    ''' own office's name, phone and fax for the row's type. Each step sets only the properties that
    ''' differ and relies on CellCopy to carry the rest over from the source cell.
    ''' </summary>
    Private Sub printHeader(ByVal pageDataList As List(Of c印刷_Cell), ByVal printWidth As Integer, ByVal id As i利用者_一覧データ)
        Dim pdX As New c印刷_Cell
        Dim St(0) As String
        Dim brushColor As Color = mBrivariaModule.mPrintBackColor_Gray
        Dim TitleY As Integer
        Dim TitleGyo As Integer
        Dim BrivariaImgTop As Integer = 10
        Dim SmallTitleY As Integer
        Dim Small表題 As Integer
        Dim TitleX As Integer
        Dim todayWork As String
        Dim pageText As String = ""
        Dim Syurui As Integer
        Dim RiyousyaNo As String = ""
        Dim BrivariaName As String = ""
        Dim PrintedBy As String = ""
        Dim Hokensyo As String = ""
        Dim Cjz As New cCashJigyosyo
        Dim ServiceName As String = ""

        todayWork = ""
        Syurui = Val(id.サービス種類)

        pdX = New c印刷_Cell
        pageDataList.Add(pdX)
        With pdX
            .Copies = 1
            .NoFrame = True
            ' The pattern contains no format specifiers. A date for which isNullDate holds
            ' therefore prints as a literal blank era form with spaces for handwriting; any other
            ' date prints in Japanese-era form.
            If isNullDate(PropRes.DlgPrintDate) Then
                .Text1 = Format(PropRes.DlgPrintDate, "平成　　年　　月　　日")
            Else
                .Text1 = fc.d日付関係.和暦YMD(PropRes.DlgPrintDate)
            End If
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = printWidth
            .top = 70
            ' TitleY keeps the other title-line cells on the same line as the print date.
            TitleY = .top
            .width = 0
            .height = 0
        End With
        pdX = New c印刷_Cell
        pageDataList.Add(pdX)
        With pdX
            ' Year and month of the selected base month, in Japanese-era form, at the left edge.
            .Text1 = fc.d日付関係.和暦YM(fc.d日付関係.西暦YM_Int2Date月初(mFirstCare_共通情報.Selected基準年月))
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
            .left = 10
            .top = TitleY
            .width = 0
            .height = 0
        End With

        ' The state cells are skipped for type 17 only; type 67 still gets them.
        If Syurui <> 17 Then
            pdX = pdX.CellCopy(pdX, pageDataList, en.印刷セル_コピー方向.右, 1)
            With pdX
                .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
                .Fontsize = 9
                If PropRes.DlgJissekiRenzokuPrt = False Then
                Else
                    .Text1 = ""
                End If
                .left = 200
                .width = 220
            End With
            pdX = pdX.CellCopy(pdX, pageDataList, en.印刷セル_コピー方向.右, 1)
            With pdX
                .Fontsize = 10
                .FontColor = Color.Red
                If PropRes.DlgJissekiRenzokuPrt = False Then
                    ' Any state other than 確定 prints the red 【請求対象外】 warning. The check is skipped
                    ' in continuous printing.
                    Select Case id.状態
                        Case "確定"

                        Case Else
                            .Text1 = "【請求対象外】"
                    End Select
                Else
                End If
            End With
        End If
        ' Service-type title. Code 24 is matched by its literal value rather than through the
        ' enum.
        pdX = pdX.CellCopy(pdX, pageDataList, en.印刷セル_コピー方向.右, 1)
        With pdX
            .NoFrame = True
            .Fontsize = 14
            .FontBold = True
            .FontColor = Color.Black
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            Select Case Syurui
                Case en.介護保険サービス種類.訪問介護
                    .Text1 = "訪問介護"
                Case en.介護保険サービス種類.訪問入浴介護
                    .Text1 = "訪問入浴介護"
                Case en.介護保険サービス種類.訪問看護
                    .Text1 = "訪問看護"
                Case en.介護保険サービス種類.訪問リハビリ
                    .Text1 = "訪問リハビリ"
                Case en.介護保険サービス種類.通所介護
                    .Text1 = "通所介護"
                Case en.介護保険サービス種類.通所リハビリ
                    .Text1 = "通所リハビリ"
                Case en.介護保険サービス種類.福祉用具貸与
                    .Text1 = "福祉用具貸与"
                Case en.介護保険サービス種類.短期入所生活
                    .Text1 = "短期入所生活"
                Case en.介護保険サービス種類.介護予防訪問介護
                    .Text1 = "介護予防 訪問介護"
                Case en.介護保険サービス種類.介護予防訪問入浴介護
                    .Text1 = "介護予防 訪問入浴介護"
                Case en.介護保険サービス種類.介護予防訪問看護
                    .Text1 = "介護予防 訪問看護"
                Case en.介護保険サービス種類.介護予防訪問リハビリ
                    .Text1 = "介護予防 訪問リハビリ"
                Case en.介護保険サービス種類.介護予防通所介護
                    .Text1 = "介護予防 通所介護"
                Case en.介護保険サービス種類.介護予防通所リハビリ
                    .Text1 = "介護予防 通所リハビリ"
                Case en.介護保険サービス種類.介護予防福祉用具貸与
                    .Text1 = "介護予防 福祉用具貸与"
                Case 24
                    .Text1 = "介護予防 短期入所生活"
                Case en.介護保険サービス種類.認知症対応型通所介護
                    .Text1 = "認知症対応型通所介護"
                Case en.介護保険サービス種類.介護予防認知症対応型通所介護
                    .Text1 = "介護予防 認知症対応型通所介護"
                Case en.介護保険サービス種類.居宅療養管理指導
                    .Text1 = "居宅療養管理指導"
                Case en.介護保険サービス種類.介護予防居宅療養管理指導
                    .Text1 = "介護予防 居宅療養管理指導"
                Case en.介護保険サービス種類.夜間対応型訪問介護
                    .Text1 = "夜間対応型訪問介護"
                Case en.介護保険サービス種類.小規模多機能型居宅介護
                    .Text1 = "小規模多機能型居宅介護"
                Case en.介護保険サービス種類.介護予防小規模多機能型居宅介護
                    .Text1 = "介護予防 小規模多機能型居宅介護"
                Case en.介護保険サービス種類.定期巡回
                    .Text1 = "定期巡回"
                Case en.介護保険サービス種類.複合型サービス
                    .Text1 = "複合型サービス"
                Case 99
                    .Text1 = "保険外"
            End Select
            .left = 1300
            .width = 0
        End With
        pdX = New c印刷_Cell
        pageDataList.Add(pdX)
        With pdX
            .NoFrame = True
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .FontBold = True
            .Text1 = "月間実績一覧表"
            ' Non-equipment lists get the prefix 利用者. Equipment lists keep the plain title and, in
            ' the 実績報告 layout, add (実績報告).
            If Syurui <> en.介護保険サービス種類.福祉用具貸与 And Syurui <> en.介護保険サービス種類.介護予防福祉用具貸与 Then
                .Text1 = "利用者" & .Text1
            Else
                If PropRes.DlgPrintJissekiItiran17 Then
                    .Text1 = .Text1 & "  (実績報告)"
                End If
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ

            .left = 500
            .width = printWidth - .left
            .height = 0
            .top = TitleY
        End With
        ' A gray rule 20 units high, placed 10 below the title and spanning the full width.
        pdX = pdX.CellCopy(pdX, pageDataList, en.印刷セル_コピー方向.下, 1)
        With pdX
            .BackColor = brushColor
            .NoFrame = True
            .left = BrivariaImgTop
            .height = 20
            .top = .top + 10
            .width = printWidth
        End With
        ' Only the equipment 実績報告 layout names a recipient office. Plain equipment lists get no
        ' recipient block at all.
        If Syurui = en.介護保険サービス種類.福祉用具貸与 Or Syurui = en.介護保険サービス種類.介護予防福祉用具貸与 Then

            If PropRes.DlgPrintJissekiItiran17 Then
                ' Preventive equipment uses the 介護用品以外 code instead of 43 for the office lookup by
                ' 支援事業所番号. BrivariaName is passed to that lookup and then printed, so the lookup
                ' is its only source.
                Dim Mcode As Integer = 43
                If Syurui = en.介護保険サービス種類.介護予防福祉用具貸与 Then
                    Mcode = en.介護保険サービス種類.介護用品以外
                End If
                mCashManager.Get_サービス事業所情報_JigyosyoNo(Mcode, id.支援事業所番号, mCashManager.GetShisetPrimaryKey, BrivariaName)
                Cjz = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.GetShisetPrimaryKey)
                pdX = pdX.CellCopy(pdX, pageDataList, en.印刷セル_コピー方向.下, 1)
                With pdX
                    .BackColor = Color.White
                    .FontName = "ＭＳ ゴシック"
                    ' BrivariaName is read after the lookup. If it is still Nothing it becomes
                    ' empty, so the length tests below do not fail.
                    If BrivariaName = Nothing Then BrivariaName = ""
                    ' Names of 20 or more characters drop to font size 10. From 25 characters the
                    ' name is split by MakeSentence at 25 and printed on two lines, with the
                    ' honorific on the second line.
                    If BrivariaName.Length >= 20 Then
                        .Fontsize = 10
                    Else
                        .Fontsize = 13
                    End If
                    .FontBold = True
                    .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                    .TextAlignV = en.印刷セル_テキスト印刷位置.センター
                    If BrivariaName.Length >= 25 Then
                        St = m印刷処理.MakeSentence(BrivariaName, 25, vbCrLf)
                        ' ReDim Preserve guarantees that St(2) exists even when MakeSentence
                        ' returns fewer parts. Indices 1 and 2 are the two printed lines.
                        ReDim Preserve St(2)
                        .Text1 = St(1)
                        .Text2 = St(2) & " 様"
                    Else
                        .Text1 = " " & BrivariaName & " 様" '会社名
                    End If


                    .width = 1000
                    .height = 70
                End With

                pdX = pdX.CellCopy(pdX, pageDataList, en.印刷セル_コピー方向.右, 1)

                With pdX
                    .Fontsize = 9
                    .FontBold = False
                    ' Office number and phone come from the record for GetShisetPrimaryKey, not
                    ' from the support office that was looked up above.
                    .Text1 = "事業所番号：" & Cjz.事業所番号 & "  　　ＴＥＬ：" & Cjz.TEL
                    .height = .height / 2
                    .top = .top + 10
                End With
                pdX = pdX.CellCopy(pdX, pageDataList, en.印刷セル_コピー方向.下, 1)
                With pdX
                    .Text1 = "住所："
                    If Cjz.住所_郵便番号 <> "" Then .Text1 = .Text1 & "〒" & Cjz.住所_郵便番号 & " "
                    ' The address parts are concatenated and cut to 45 characters with Mid.
                    .Text1 = .Text1 & Mid(Cjz.住所_都道府県 & Cjz.住所_市区町村 & Cjz.住所_その他 & Cjz.住所_その他2, 1, 45)

                End With
            End If

            '保険者情報入力
        Else
            pdX = pdX.CellCopy(pdX, pageDataList, en.印刷セル_コピー方向.下, 1)
            With pdX
                .BackColor = Color.White
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 13
                .FontBold = True
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                ' In continuous printing the name and number texts are left unset and the block
                ' moves up 70; the row builders print each user's name in its own column instead.
                If PropRes.DlgJissekiRenzokuPrt = False Then
                    .Text1 = " " & id.利用者名 & " 様"
                Else
                    .top = .top - 70
                End If
                .width = 500
                .height = 70
            End With

            pdX = pdX.CellCopy(pdX, pageDataList, en.印刷セル_コピー方向.右, 1)

            With pdX
                .Fontsize = 9
                .FontBold = False
                If PropRes.DlgJissekiRenzokuPrt = False Then
                    .Text1 = "保険者番号：" & id.保険者番号 & "  被保険者番号：" & id.被保険者番号
                Else
                End If
                .height = .height / 2
                .top = .top + 10
            End With
            pdX = pdX.CellCopy(pdX, pageDataList, en.印刷セル_コピー方向.下, 1)
            With pdX
                If PropRes.DlgJissekiRenzokuPrt = False Then
                    .Text1 = "住所：" & id.住所 & "  ＴＥＬ：" & id.TEL
                Else
                End If
            End With
        End If

        pdX = New c印刷_Cell
        pageDataList.Add(pdX)
        With pdX
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .NoFrame = True
            .Text1 = mPage & "ページ"
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .left = printWidth
            .width = 0
            If (Syurui = 17 Or Syurui = 67) And Not PropRes.DlgPrintJissekiItiran17 Then '福祉用具の時は 支援事業所番号セルも書くのでトップを押し上げる
                .top = mDetailTop - 60
            Else
                .top = mDetailTop - 20 '一行上げる　
            End If
        End With
        pdX = New c印刷_Cell
        pageDataList.Add(pdX)
        With pdX
            .BackColor = brushColor
            .NoFrame = True
            .top = mFootTop
            .left = 10
            .width = printWidth - .left
            .height = 20

        End With

        pdX = pdX.CellCopy(pdX, pageDataList, en.印刷セル_コピー方向.下, 1)
        With pdX

            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .BackColor = Color.White
            .left = .left + 50
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .Text1 = mCashManager.Get自社情報().自己_事業所名称リスト(Syurui)
            .top = .top + 10
            .height = 30
            .width = 170
        End With
        ' Footer office details are indexed by the numeric service type, through the own-company
        ' name list and provider-key list.
        Cjz = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get自社情報().自己_PK_事業者リスト(Syurui))
        pdX = pdX.CellCopy(pdX, pageDataList, en.印刷セル_コピー方向.右, 1)
        With pdX
            .Fontsize = 9
            .Text1 = mCashManager.Get自社情報().自己_事業所名称リスト(Syurui) & " TEL:" & Cjz.TEL & " FAX:" & Cjz.FAX
        End With
        pdX = pdX.CellCopy(pdX, pageDataList, en.印刷セル_コピー方向.右, 1)

        With pdX
            .Fontsize = 8
            .Text1 = PrintedBy
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            .left = printWidth
            .width = 0
        End With

    End Sub

    ''' <summary>
    ''' Adds one detail row, plus the column header when stIdx is 1. The column set depends on the
    ''' type: day care shows training, dementia care and bathing; day rehab shows dementia care,
    ''' bathing and individual rehab; 73, 75 and 77 widen the service column and add a kind column;
    ''' 99 shows the amount and step unit. The parameter syurui and the name Syurui in the body are
    ''' the same variable, because VB names are case-insensitive.
    ''' </summary>
    Private Sub printDetail_11_12_13_14_15_16_31_71_72(ByVal pdList As System.Collections.Generic.List(Of c印刷_Cell), ByVal ItiranData As i利用者_一覧データ, ByVal printWidth As Integer, ByVal syurui As Integer, ByRef stIdx As Integer, ByRef edIdx As Integer)
        Dim pdX As New c印刷_Cell
        Dim pdY As c印刷_Cell
        Dim St(0) As String
        Dim W1 As Integer = 150
        Dim W2 As Integer = 210
        Dim W6 As Integer = 340
        Dim W7 As Integer = 110
        Dim W11 As Integer = 538
        Dim W3 As Integer = 462
        ' 462 / 3 = 154 exactly, so W4night and W494 are both 154.
        Dim W4night As Integer = (W3 / 3)
        Dim W494 As Integer = W4night
        ' Type 12 drops the third charge column, which is 340 wide, and the staff column absorbs
        ' that width: 462 + 340 = 802.
        If syurui = 12 Then W3 = W3 + W6
        Dim W5 As Integer = 160

        ' H1 is the header row top. Data row n is shifted by Ht1 × (n - 1) from the first data
        ' row, so rows are 40 units apart.
        Dim H1 As Integer = mDetailTop
        Dim Lf As Integer = 10
        Dim Ht1 As Integer = 40
        Dim calcC As Long
        Dim printKangei As Boolean
        Dim sameBtm As Integer
        Dim sameHeight As Integer
        Dim sameTopIdx As Integer
        Dim calc金額 As Integer
        Dim DctUnitCount As Integer

        ' Row 1 of a page draws the column header. Its first cell is kept in pdY so the date cell
        ' can be placed under it.
        If stIdx = 1 Then
            pdX = New c印刷_Cell
            pdList.Add(pdX)
            With pdX
                .Text1 = "日付"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .left = Lf
                .top = H1
                .width = W1
                .height = Ht1
            End With
            pdY = pdX
            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                .Text1 = "時間"
                .width = W2
            End With
            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                .Text1 = "サービス内容"
                If Syurui = en.介護保険サービス種類.小規模多機能型居宅介護 OrElse _
                        Syurui = en.介護保険サービス種類.介護予防小規模多機能型居宅介護 OrElse _
                        Syurui = en.介護保険サービス種類.複合型サービス Then
                    .width = W11 + W494 * 2
                Else
                    .width = W11
                End If
            End With
            If Syurui = en.介護保険サービス種類.通所介護 Or _
                Syurui = en.介護保険サービス種類.認知症対応型通所介護 Or _
               Syurui = en.介護保険サービス種類.介護予防認知症対応型通所介護 Then
                pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
                With pdX
                    .Text1 = "機能訓練"
                    .width = W4night
                End With
                pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
                With pdX
                    .Text1 = "認知症ｹｱ"
                End With
                pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
                With pdX
                    .Text1 = "入浴介助"
                End With

            ElseIf Syurui = en.介護保険サービス種類.通所リハビリ Then

                pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
                With pdX
                    .Text1 = "認知症ｹｱ"
                    .width = W4night
                End With
                pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
                With pdX
                    .Text1 = "入浴介助"
                End With
                pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
                With pdX
                    .Text1 = "個別ﾘﾊﾋﾞﾘ"
                End With
            Else

                If Syurui = 99 Then
                    pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
                    With pdX
                        .Text1 = "金額"
                        .width = 400
                    End With
                ElseIf Syurui = en.介護保険サービス種類.小規模多機能型居宅介護 OrElse _
                        Syurui = en.介護保険サービス種類.介護予防小規模多機能型居宅介護 OrElse _
                        Syurui = en.介護保険サービス種類.複合型サービス Then

                    pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
                    With pdX
                        .Text1 = "ｻｰﾋﾞｽ種別"
                        .width = W494
                    End With

                Else
                    pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
                    With pdX
                        .Text1 = "実施担当者"
                        .width = W3
                        If Syurui <> 99 Then .width = .width + W5
                    End With
                End If

            End If

            If Syurui = 99 Then
                pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
                With pdX
                    .Text1 = "計算単位"
                    .width = W5
                End With
            End If
            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                .Text1 = "課金項目１"
                .width = W6

            End With
            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                .Text1 = "課金項目２"
                .width = W6
            End With
            If Syurui <> 12 Then
                pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
                With pdX
                    .Text1 = "課金項目３"
                    .width = W6
                End With
            End If

            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                .Text1 = "他の課金"
                .width = printWidth - .left
            End With

            ' A cell at the position of the header's first cell, widened to the full row with
            ' FrameBold 6, draws the bold frame around the header row.
            pdX = pdX.CellCopy(pdY, pdList, en.印刷セル_コピー方向.同位置, 1)

            With pdX
                .FrameBold = 6
                .width = printWidth - .left
            End With
        Else
            ' On later rows, an invisible empty anchor cell sits at the header position. The date
            ' cell copied below it lands on row 1 and is then moved down by stIdx - 1 rows.
            ' Example: stIdx 4 moves it 3 × 40 = 120 further down.
            pdY = New c印刷_Cell
            pdList.Add(pdY)
            With pdY

                .NoFrame = True
                .Text1 = ""
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .left = Lf
                .top = H1
                .width = W1
                .height = Ht1
            End With
        End If

        '日付の部分

        pdX = pdX.CellCopy(pdY, pdList, en.印刷セル_コピー方向.下, 1)

        With pdX
            .NoFrame = False
            .Fontsize = 9
            .Text1 = fc.d日付関係.日付D(ItiranData.開始時間) & "日" & fc.d日付関係.曜日_カッコつき1文字(ItiranData.開始時間)
            .height = Ht1
            If stIdx > 1 Then
                .top = .top + Ht1 * (stIdx - 1)
            End If
        End With

        ' On the first row of a page, the date cell opens the first date block: its top, its
        ' height and the list position after it are remembered as the block start.
        If stIdx = 1 Then
            sameBtm = pdX.top
            sameHeight = pdX.height
            sameTopIdx = pdList.Count
        Else

            ' When the date text differs from pdY's text, a hidden full-width cell with FrameBold
            ' 4 is added at the previous block's top and height, and the block start moves to this
            ' row. When the texts are equal, the date cell is merged by CellMerge over the range
            ' that starts at sameTopIdx.
            If pdY.Text1 <> pdX.Text1 Then
                '=========================================================
                pdY = New c印刷_Cell
                pdList.Add(pdY)
                With pdY


                    .noShow = True
                    .FrameBold = 4
                    .left = Lf
                    .top = sameBtm
                    .width = printWidth - .left
                    .height = sameHeight
                End With

                sameBtm = pdX.top
                sameHeight = pdX.height
                sameTopIdx = pdList.Count - 1
                '==========================================================
            Else
                pdX = pdX.CellMerge(pdList, sameTopIdx, pdList.Count)
                sameHeight = pdX.height

            End If
        End If
        ' pdY now points at the date cell. The time cell uses its bottom edge when a merge has
        ' made the block taller.
        pdY = pdX
        pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
        With pdX
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            Dim SyuruiX As Integer = ToInt(ItiranData.サービス種類)
            Dim S7Xcd As en.小規模多機能サービス種別 = ToInt(ItiranData.S7X_小規模多機能_サービス種別)
            ' printKangei decides whether a time range prints at all. The cases that suppress it
            ' are: stays, visiting-nurse special-instruction reductions and initial additions for
            ' 73, 75 and 77; initial and 通所利用 rows for 定期巡回; and night visits with an undefined
            ' service kind.
            printKangei = True

            If SyuruiX = en.介護保険サービス種類.小規模多機能型居宅介護 OrElse SyuruiX = en.介護保険サービス種類.介護予防小規模多機能型居宅介護 OrElse SyuruiX = en.介護保険サービス種類.複合型サービス Then
                If S7Xcd = en.小規模多機能サービス種別.宿泊 OrElse S7Xcd = en.小規模多機能サービス種別.訪問看護特別指示減算 OrElse S7Xcd = en.小規模多機能サービス種別.初期加算 Then '初期(初期加算をのぞく）,訪問看護特別指示,宿泊は時間を表示しない
                    printKangei = False
                End If
            ElseIf SyuruiX = en.介護保険サービス種類.定期巡回 Then
                If 0 < InStr(ItiranData.サービス名称, "初期") OrElse 0 < InStr(ItiranData.サービス名称, "通所利用") Then '初期加算は時間部分を表示しない
                    printKangei = False
                End If
            ElseIf SyuruiX = en.介護保険サービス種類.夜間対応型訪問介護 Then
                If S7Xcd = en.小規模多機能サービス種別.未定義 Then
                    printKangei = False
                End If
            End If

            ' 初期加算の分はさんで複数行になっている場合のために 初期分以外は枠線をつける
            If printKangei Then
                .Text1 = fc.d日付関係.時間HM(ItiranData.開始時間)
                ' Names containing 乗降 print only the start time. All other names print start～end
                ' in hour-minute form.
                If InStr(ItiranData.サービス名称, "乗降") = 0 Then
                    .Text1 = .Text1 & "～" & fc.d日付関係.時間HM(ItiranData.終了時間)
                End If
            End If
            ' Per-occasion non-insurance rows clear the time, even when it was set above.
            If Val(ItiranData.サービス種類) = 99 And ItiranData.Is保険外_1回単位 Then .Text1 = ""
            .width = W2
            ' If the copied cell inherited a merged height, it is moved to the bottom row of the
            ' merged block and cut back to one row height.
            If .height > Ht1 Then
                .top = pdY.top + pdY.height - Ht1
            End If
            .height = Ht1
        End With


        pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
        With pdX
            .FontName = "ＭＳ Ｐゴシック"
            .Text1 = ItiranData.サービスコード & " " & ItiranData.サービス名称
            If Syurui = en.介護保険サービス種類.小規模多機能型居宅介護 OrElse _
                Syurui = en.介護保険サービス種類.介護予防小規模多機能型居宅介護 OrElse _
                 Syurui = en.介護保険サービス種類.複合型サービス Then
                .width = W11 + W494 * 2
            Else

                .width = W11
            End If
        End With
        If Syurui = 15 Or Syurui = en.介護保険サービス種類.認知症対応型通所介護 Or _
             Syurui = en.介護保険サービス種類.介護予防認知症対応型通所介護 Then

            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)

            With pdX
                .Fontsize = 8
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .Text1 = ItiranData.通所_機能訓練_印字_値
                .width = W4night

            End With
            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                ' Only the first character matters. A 2 prints 該当; any other value, including
                ' empty, prints 非該当. 入浴 follows the same rule, printing あり or なし.
                If Mid(ItiranData.認知症, 1, 1) = "2" Then
                    .Text1 = "該当"
                Else
                    .Text1 = "非該当"
                End If
            End With
            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                If Mid(ItiranData.入浴, 1, 1) = "2" Then
                    .Text1 = "あり"
                Else
                    .Text1 = "なし"
                End If
            End With
        ElseIf Syurui = en.介護保険サービス種類.通所リハビリ Then

            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                .Fontsize = 8
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                If Mid(ItiranData.認知症, 1, 1) = "2" Then
                    .Text1 = "該当"
                Else
                    .Text1 = "非該当"
                End If
                .width = W4night
            End With
            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                If Mid(ItiranData.入浴, 1, 1) = "2" Then
                    .Text1 = "あり"
                Else
                    .Text1 = "なし"
                End If
            End With
            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                If Mid(ItiranData.リハビリ, 1, 1) = "2" Then
                    .Text1 = "該当"
                Else
                    .Text1 = "非該当"
                End If
            End With
        Else

            If Syurui = en.介護保険サービス種類.小規模多機能型居宅介護 OrElse _
                     Syurui = en.介護保険サービス種類.介護予防小規模多機能型居宅介護 OrElse _
                     Syurui = en.介護保険サービス種類.複合型サービス Then
                pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
                With pdX
                    .Fontsize = 8
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター

                    ' Service kind by its first character: 1 prints 通所; 2 prints 訪問, or 訪問介護 when
                    ' fc.Is複合型サービス版_認証済み is set; 3 prints 宿泊. A whole value of 6 prints 訪問看護.
                    ' Other values set no text here.
                    If Mid(ItiranData.S7X_小規模多機能_サービス種別, 1, 1) = "1" Then
                        .Text1 = "通所"
                    ElseIf Mid(ItiranData.S7X_小規模多機能_サービス種別, 1, 1) = "2" Then
                        If fc.Is複合型サービス版_認証済み Then
                            .Text1 = "訪問介護"
                        Else
                            .Text1 = "訪問"
                        End If
                    ElseIf Mid(ItiranData.S7X_小規模多機能_サービス種別, 1, 1) = "3" Then
                        .Text1 = "宿泊"
                    ElseIf ToInt(ItiranData.S7X_小規模多機能_サービス種別) = 6 Then
                        .Text1 = "訪問看護"
                    End If

                    .width = W494
                End With

            Else
                If Syurui = 99 Then
                    pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
                    With pdX
                        .Fontsize = 8
                        .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                        If ItiranData.Is保険外_1回単位 = True Or ItiranData.Is保険外_都度金額 = True Then
                            .Text1 = ItiranData.保険外_金額 & " 円"
                            mGokeiKakin = mGokeiKakin + ItiranData.保険外_金額
                        Else
                            Call c吹き出し_月間_99_保険外.Calc金額(ItiranData.開始時間, ItiranData.終了時間, ItiranData.サービスコード, calc金額, DctUnitCount)


                            .Text1 = Val(calc金額) & " 円　"
                            If DctUnitCount <> 1 Then
                                .Text1 = .Text1 & "（ " & ItiranData.保険外_金額 & "　円　× " & DctUnitCount & "）"
                            End If
                            mGokeiKakin = mGokeiKakin + calc金額
                        End If
                        .width = 400
                    End With
                Else
                    pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
                    With pdX
                        .Fontsize = 7
                        ' Up to three staff names are joined with commas. The fourth slot is
                        ' filled by Exec実績一覧印刷 but is not printed.
                        .Text1 = ItiranData.担当者名(1)
                        If ItiranData.担当者名(2) <> " " Then .Text1 = .Text1 & "," & ItiranData.担当者名(2)
                        If ItiranData.担当者名(3) <> " " Then .Text1 = .Text1 & "," & ItiranData.担当者名(3)
                        .width = W3
                        If Syurui <> 99 Then .width = .width + W5
                    End With
                End If
            End If
        End If
        If Syurui = 99 Then
            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター

                ' Step unit in minutes. The cell stays blank when the master has no step unit.
                If ItiranData.保険外_刻み単位 <> "" Then .Text1 = ItiranData.保険外_刻み単位 & "分"
                .width = W5
            End With
        End If
        pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
        With pdX
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = ItiranData.課金名称リスト(1)
            .width = W6
        End With
        pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
        With pdX
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            ' Amounts are cut from the right to 6 characters. 1,500 becomes \1,500, exactly 6
            ' characters, while 12,345 becomes 12,345 and loses the yen sign. Zero prints nothing.
            If ItiranData.課金金額リスト(1) <> 0 Then .Text1 = Right(Space(6) + "\" + Format(ItiranData.課金金額リスト(1), "#,###"), 6)
            ' The amount cell is pulled back by W7 so that it overlaps the right end of the
            ' item-name cell and shares that column.
            .left = .left - W7
            .width = W7
        End With
        pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
        With pdX
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7
            .Text1 = ItiranData.課金名称リスト(2)
            .width = W6
        End With
        pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
        With pdX
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            If ItiranData.課金金額リスト(2) <> 0 Then .Text1 = Right(Space(6) + "\" + Format(ItiranData.課金金額リスト(2), "#,###"), 6)
            .left = .left - W7
            .width = W7
        End With
        If Syurui <> 12 Then
            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 7
                .Text1 = ItiranData.課金名称リスト(3)
                .width = W6
            End With
            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                If ItiranData.課金金額リスト(3) <> 0 Then .Text1 = Right(Space(6) + "\" + Format(ItiranData.課金金額リスト(3), "#,###"), 6)
                .left = .left - W7
                .width = W7
            End With
        End If

        pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
        With pdX
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            Dim jj As Integer

            ' 他の課金 sums the slots that have no column of their own: 3 to 9 for type 12, which has
            ' two item columns, and 4 to 9 otherwise. Example: 200 in slot 4 and 300 in slot 5
            ' print \500.
            If Syurui = 12 Then
                For jj = 3 To 9
                    calcC = calcC + ItiranData.課金金額リスト(jj)
                Next
            Else
                For jj = 4 To 9
                    calcC = calcC + ItiranData.課金金額リスト(jj)
                Next

            End If
            If calcC <> 0 Then .Text1 = Right(Space(7) + "\" + Format(calcC, "##,###"), 7) & " "
            .width = printWidth - .left

        End With
        ' The group total adds all nine slots plus the transport/pickup fee, whichever columns
        ' displayed them. For type 99 this comes on top of the service amount already added above.
        calcC = 0
        For jj As Integer = 1 To 9
            calcC = calcC + ItiranData.課金金額リスト(jj)
        Next
        calcC = calcC + Null2Long(ItiranData.交通費送迎費)
        mGokeiKakin = mGokeiKakin + calcC
    End Sub
    ''' <summary>
    ''' Row builder for preventive types 61 to 66. It uses the same grid as the general builder but
    ''' has no type-specific columns. In continuous printing, a 300-wide user column comes first
    ''' with the user's name taken from the cache, the date moves to the second column, the third
    ''' charge item is dropped, and 他の課金 sums slots 3 to 9.
    ''' </summary>
    Private Sub printDetail_61_66(ByVal pdList As System.Collections.Generic.List(Of c印刷_Cell), ByVal ItiranData As i利用者_一覧データ, ByVal printWidth As Integer, ByVal syurui As Integer, ByRef stIdx As Integer, ByRef edIdx As Integer)
        Dim pdX As New c印刷_Cell
        Dim pdY As c印刷_Cell
        Dim St(0) As String
        Dim W0 As Integer = 300
        Dim W1 As Integer = 150
        Dim W2 As Integer = 210
        Dim W6 As Integer = 340
        Dim W7 As Integer = 110
        Dim W11 As Integer = 538
        Dim W3 As Integer = 462
        Dim W4night As Integer = (W3 / 3)
        Dim W5 As Integer = 160

        Dim H1 As Integer = mDetailTop
        Dim Lf As Integer = 10
        Dim Ht1 As Integer = 40
        Dim sameBtm As Integer
        Dim sameHeight As Integer
        Dim sameTopIdx As Integer

        If stIdx = 1 Then
            If PropRes.DlgJissekiRenzokuPrt Then
                pdX = New c印刷_Cell
                pdList.Add(pdX)
                With pdX
                    .Text1 = "利用者"
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 9
                    .FontBold = False
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .left = Lf
                    .top = H1
                    .width = W0
                    .height = Ht1
                End With
                pdY = pdX
                pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
                With pdX
                    .Text1 = "日付"
                    .width = W1
                End With
            Else
                pdX = New c印刷_Cell
                pdList.Add(pdX)
                With pdX
                    .Text1 = "日付"
                    .FontName = "ＭＳ ゴシック"
                    .Fontsize = 9
                    .FontBold = False
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                    .left = Lf
                    .top = H1
                    .width = W1
                    .height = Ht1
                End With
                pdY = pdX

            End If
            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                .Text1 = "時間"
                .width = W2
            End With
            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                .Text1 = "サービス内容"
                .width = W11
            End With
            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                .Text1 = "実施担当者"
                .width = W3 + W5
            End With

            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                .Text1 = "課金項目１"

                .width = W6

            End With
            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                .Text1 = "課金項目２"
                .width = W6
            End With
            If Syurui <> 12 And PropRes.DlgJissekiRenzokuPrt = False Then
                pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
                With pdX
                    .Text1 = "課金項目３"
                    .width = W6
                End With
            End If

            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                .Text1 = "他の課金"
                .width = printWidth - .left
            End With

            pdX = pdX.CellCopy(pdY, pdList, en.印刷セル_コピー方向.同位置, 1)

            With pdX
                .FrameBold = 6
                .width = printWidth - .left
            End With
        Else
            pdY = New c印刷_Cell
            pdList.Add(pdY)
            With pdY

                .NoFrame = True
                .Text1 = ""
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .left = Lf
                .top = H1
                .width = W1
                .height = Ht1
            End With
        End If

        ' The first data cell holds the user name in continuous printing and the date otherwise.
        ' Either way, it is the cell that the block logic below compares with pdY.
        pdX = pdX.CellCopy(pdY, pdList, en.印刷セル_コピー方向.下, 1)
        With pdX
            .NoFrame = False
            .Fontsize = 9
            If PropRes.DlgJissekiRenzokuPrt Then
                .Text1 = mCashManager.Get利用者情報(ItiranData.FK_利用者).simei
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .width = W0
            Else
                .Text1 = fc.d日付関係.日付D(ItiranData.開始時間) & "日" & fc.d日付関係.曜日_カッコつき1文字(ItiranData.開始時間)
                .width = W1
            End If
            .height = Ht1
            If stIdx > 1 Then
                .top = .top + Ht1 * (stIdx - 1)
            End If
        End With

        If stIdx = 1 Then
            sameBtm = pdX.top
            sameHeight = pdX.height
            sameTopIdx = pdList.Count
        Else
            If pdY.Text1 <> pdX.Text1 Then
                '=========================================================
                pdY = New c印刷_Cell
                pdList.Add(pdY)
                With pdY
                    .noShow = True
                    .FrameBold = 4
                    .left = Lf
                    .top = sameBtm
                    .width = printWidth - .left
                    .height = sameHeight
                End With
                sameBtm = pdX.top
                sameHeight = pdX.height
                sameTopIdx = pdList.Count - 1
                '==========================================================

            Else
                pdX = pdX.CellMerge(pdList, sameTopIdx, pdList.Count)
                sameHeight = pdX.height
            End If
        End If
        pdY = pdX
        '-------------------------------------------------------------------
        If PropRes.DlgJissekiRenzokuPrt Then
            ' In continuous printing the date follows the name cell and is pinned to one row
            ' height at the bottom of a merged block, as the time cell is in the other layout.
            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)

            With pdX
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .Text1 = fc.d日付関係.日付D(ItiranData.開始時間) & "日" & fc.d日付関係.曜日_カッコつき1文字(ItiranData.開始時間)
                .width = W1
                If .height > Ht1 Then
                    .top = pdY.top + pdY.height - Ht1
                End If
                .height = Ht1
            End With
        End If
        '--------------------------------------------------------------------
        pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
        With pdX
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = fc.d日付関係.時間HM(ItiranData.開始時間)
            If InStr(ItiranData.サービス名称, "乗降") = 0 Then
                .Text1 = .Text1 & "～" & fc.d日付関係.時間HM(ItiranData.終了時間)
            End If
            .width = W2
            ' Only the non-continuous layout pins the time cell to one row. In continuous printing
            ' the time cell keeps the height copied from the date cell.
            If PropRes.DlgJissekiRenzokuPrt = False Then
                .width = W2
                If .height > Ht1 Then
                    .top = pdY.top + pdY.height - Ht1
                End If
                .height = Ht1
            End If
        End With
        '--------------------------------------------------------------------
        pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
        With pdX
            .FontName = "ＭＳ Ｐゴシック"
            .Text1 = ItiranData.サービスコード & " " & ItiranData.サービス名称
            .width = W11

        End With
        pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
        With pdX
            .Fontsize = 7
            .Text1 = ItiranData.担当者名(1)
            If ItiranData.担当者名(2) <> " " Then .Text1 = .Text1 & "," & ItiranData.担当者名(2)
            If ItiranData.担当者名(3) <> " " Then .Text1 = .Text1 & "," & ItiranData.担当者名(3)
            .width = W3 + W5
        End With

        pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
        With pdX
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = ItiranData.課金名称リスト(1)
            .width = W6
        End With
        pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
        With pdX
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            If ItiranData.課金金額リスト(1) <> 0 Then .Text1 = Right(Space(6) + "\" + Format(ItiranData.課金金額リスト(1), "#,###"), 6)
            .left = .left - W7
            .width = W7
        End With
        pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
        With pdX
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7
            .Text1 = ItiranData.課金名称リスト(2)
            .width = W6
        End With
        pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
        With pdX
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            If ItiranData.課金金額リスト(2) <> 0 Then .Text1 = Right(Space(6) + "\" + Format(ItiranData.課金金額リスト(2), "#,###"), 6)
            .left = .left - W7
            .width = W7
        End With
        If Syurui <> 12 And PropRes.DlgJissekiRenzokuPrt = False Then
            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 7
                .Text1 = ItiranData.課金名称リスト(3)
                .width = W6
            End With
            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                If ItiranData.課金金額リスト(3) <> 0 Then .Text1 = Right(Space(6) + "\" + Format(ItiranData.課金金額リスト(3), "#,###"), 6)
                .left = .left - W7
                .width = W7
            End With
        End If

        pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
        With pdX
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            Dim jj As Integer
            Dim calcC As Long
            ' The slot range mirrors the columns shown: 4 to 9 when item 3 is printed, 3 to 9 when
            ' it is not.
            If Syurui <> 12 And PropRes.DlgJissekiRenzokuPrt = False Then
                For jj = 4 To 9
                    calcC = calcC + ItiranData.課金金額リスト(jj)
                Next
            Else
                For jj = 3 To 9
                    calcC = calcC + ItiranData.課金金額リスト(jj)
                Next

            End If
            If calcC <> 0 Then .Text1 = Right(Space(7) + "\" + Format(calcC, "##,###"), 7) & " "
            .width = printWidth - .left

            Dim calcC1 As Long

            ' calcC1 adds all nine slots and the transport/pickup fee to the group total, whatever
            ' columns were shown.
            For jj = 1 To 9
                calcC1 = calcC1 + ItiranData.課金金額リスト(jj)
            Next
            calcC1 = calcC1 + Null2Long(ItiranData.交通費送迎費)
            mGokeiKakin = mGokeiKakin + calcC1
        End With
    End Sub

    ''' <summary>
    ''' Adds the subtotal row after one insured person's equipment rows: a blank lead cell, then the
    ''' item count and the price sum. stIdx is the row number the caller has reached, and the row
    ''' sits at H1 + 40 × stIdx. Example: with mDetailTop 185 and stIdx 4, the row's top is 345.
    ''' </summary>
    Private Sub printDetail_17_SUM(ByVal pdList As System.Collections.Generic.List(Of c印刷_Cell), ByVal cnt福祉用具 As Integer, ByVal sum福祉用具 As Long, ByVal printWidth As Integer, ByRef stIdx As Integer)

        Dim pdX As New c印刷_Cell
        Dim St(0) As String
        Dim W28 As Integer = 230
        Dim W8 As Integer = 320
        Dim W9 As Integer = 130
        Dim W11 As Integer = 230
        Dim W12 As Integer = 90
        Dim W8x As Integer = 270

        Dim W9x As Integer = 150
        Dim W10x As Integer = 360
        Dim WxX2 As Integer = 340
        Dim WxX1 As Integer = 110
        Dim W5 As Integer = 160
        Dim WXL1 As Integer = 770
        Dim H1 As Integer = mDetailTop
        Dim Lf As Integer = 10
        Dim Ht1 As Integer = 40

        pdX = New c印刷_Cell
        pdList.Add(pdX)
        With pdX

            .NoFrame = True
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = ""
            ' 230 + 320 + 230 = 780, so the blank cell spans the name, number and period columns
            ' and the count starts under the days column.
            .width = W28 + W8 + W11
            .left = Lf
            .top = H1 + Ht1 * (stIdx)
            .height = Ht1
        End With
        pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
        With pdX
            .Text1 = "計 " & fc.s文字関係.To文字列_半角文字数桁固定(cnt福祉用具.ToString, 2) & "品目"
            ' 90 + 270 - 150 = 210 units for the item count.
            .width = W12 + W8x - 150
            .height = Ht1
        End With
        pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
        With pdX
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            ' ToString("C") applies the current culture's currency symbol and group separators
            ' before the text is fixed to 8 characters. The cell is 150 + 134 = 284 wide.
            .Text1 = "計 " & fc.s文字関係.To文字列_半角文字数桁固定(sum福祉用具.ToString("C"), 8)
            .width = W9x + 134 '計の分
        End With
    End Sub
    ''' <summary>
    ''' Adds one equipment row, plus the column header when stIdx is 1. Columns: name, insurer and
    ''' insured numbers, rental period, day count, item kind, monthly price, product code and
    ''' product name; outside the 実績報告 layout the first charge item is added as well. NameVisible
    ''' controls whether the name and numbers print. Each row adds its price to m合計_用具貸与金額 and its
    ''' charges to mGokeiKakin.
    ''' </summary>
    Private Sub printDetail_17(ByVal pdList As System.Collections.Generic.List(Of c印刷_Cell), ByVal ItiranData As i利用者_一覧データ, ByVal printWidth As Integer, ByVal syurui As Integer, ByRef stIdx As Integer, ByRef NameVisible As Boolean)
        Dim pdX As New c印刷_Cell
        Dim pdY As c印刷_Cell
        Dim St(0) As String
        Dim W28 As Integer = 230
        Dim W8 As Integer = 320
        Dim W9 As Integer = 130
        Dim W11 As Integer = 230
        Dim W12 As Integer = 90
        Dim W8x As Integer = 270

        Dim W9x As Integer = 150
        Dim W10x As Integer = 360
        Dim WxX2 As Integer = 340
        Dim WxX1 As Integer = 110
        Dim W5 As Integer = 160
        Dim WXL1 As Integer = 770
        Dim H1 As Integer = mDetailTop
        Dim Lf As Integer = 10
        Dim Ht1 As Integer = 40
        Dim TopWork As Integer
        Dim sameTop As Integer
        Dim sameHeight As Integer
        Dim sameTopIdx As Integer
        Dim Fld71 As Integer
        Dim Fld29 As Integer
        Dim blnMerge As Boolean

        If stIdx = 1 Then
            pdX = New c印刷_Cell
            pdList.Add(pdX)
            With pdX
                .Text1 = "氏名"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .left = Lf
                .top = H1
                .width = W28
                .height = Ht1
            End With

            pdY = pdX
            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                .Text1 = "保険者・被保険者番号"
                .width = W8
            End With
            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                .Text1 = "貸与期間"
                .width = W11
            End With
            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                .Text1 = "日数"
                .width = W12
            End With
            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                .Text1 = "貸与品種類"
                .width = W8x
            End With
            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                .Text1 = "月額価格"
                .width = W9x
            End With
            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                .Text1 = "商品コード"
                .width = W10x
            End With
            ' In the 実績報告 layout the product name runs to the right edge, and there is no charge
            ' column.
            If PropRes.DlgPrintJissekiItiran17 Then
                pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
                With pdX
                    .Text1 = "商品名"
                    .width = printWidth - .left

                End With
            Else
                pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
                With pdX
                    .Text1 = "商品名"
                    .width = WXL1

                End With
                pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
                With pdX
                    .Text1 = "課金項目１"
                    .width = printWidth - .left

                End With
            End If

            pdX = pdX.CellCopy(pdY, pdList, en.印刷セル_コピー方向.同位置, 1)

            With pdX
                .FrameBold = 6
                .width = printWidth - .left

            End With
        Else
            pdY = New c印刷_Cell
            pdList.Add(pdY)
            With pdY


                .NoFrame = True
                .Text1 = ""
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .left = Lf
                .top = H1
                .width = W28
                .height = Ht1
            End With

        End If


        Dim strTempB As String = ""
        Dim strTempD As String = ""
        pdX = pdX.CellCopy(pdY, pdList, en.印刷セル_コピー方向.下, 1)

        With pdX
            .NoFrame = False
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .Fontsize = 9
            If NameVisible Then
                .Text1 = ItiranData.利用者名
            End If
            .height = Ht1
            If stIdx > 1 Then
                .top = .top + Ht1 * (stIdx - 1)
            End If
            TopWork = .top

        End With

        If stIdx = 1 Then
            sameTop = pdX.top
            sameHeight = pdX.height
            sameTopIdx = pdList.Count
        Else
            blnMerge = False

            ' A name that differs from pdY's text starts a new block and adds a hidden full-width
            ' cell with FrameBold 4 at the previous block's top. An equal name merges the name
            ' cell into the block, and the insurer and insured cells are then merged too when
            ' their text repeats.
            If pdY.Text1 <> ItiranData.利用者名 Then
                strTempB = ""
                strTempD = ""
                Dim pdU As New c印刷_Cell
                pdList.Add(pdU)


                With pdU


                    .noShow = True
                    .FrameBold = 4
                    .left = Lf
                    .top = sameTop
                    .width = printWidth - .left
                    .height = sameHeight
                End With


                sameTop = pdX.top
                sameHeight = pdX.height
                sameTopIdx = pdList.Count - 1

            Else
                blnMerge = True
                pdX = pdX.CellMerge(pdList, sameTopIdx, pdList.Count)

                sameHeight = pdX.height
            End If
        End If

        pdY = pdX
        pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
        With pdX
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            ' The 320-wide number column is split: 130 for the insurer number and the remaining
            ' 190 for the insured number.
            If NameVisible Then .Text1 = ItiranData.保険者番号
            .width = W9
            .top = TopWork
            .height = Ht1
            If blnMerge = True And .Text1 = strTempB Then
                pdX = pdX.CellMerge(pdList, Fld71, pdList.Count)
            Else
                Fld71 = pdList.Count
                strTempB = .Text1
            End If
        End With
        pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
        With pdX

            If NameVisible Then .Text1 = ItiranData.被保険者番号
            .width = W8 - W9
            .top = TopWork
            .height = Ht1
            If blnMerge = True And .Text1 = strTempD Then
                pdX = pdX.CellMerge(pdList, Fld29, pdList.Count)
            Else
                Fld29 = pdList.Count
                strTempD = .Text1
            End If
        End With
        pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
        With pdX


            .Text1 = Format(ItiranData.開始時間, "MM/dd") & "～"
            ' An end equal to fc.d日付関係.月末 of itself prints as MM/末; any other end prints as MM/dd.
            If fc.d日付関係.月末(ItiranData.終了時間) = ItiranData.終了時間 Then
                .Text1 = .Text1 & Format(ItiranData.終了時間, "MM") & "/末"
            Else
                .Text1 = .Text1 & Format(ItiranData.終了時間, "MM/dd")
            End If
            .width = W11
            If .height > Ht1 Then
                .top = pdY.top + pdY.height - Ht1
            End If
            .height = Ht1
        End With

        pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
        With pdX


            ' Inclusive day count. For a rental from the 1st to the 30th, DateDiff gives 29, and
            ' adding 1 gives 30 days.
            .Text1 = (DateDiff("d", ItiranData.開始時間, ItiranData.終了時間) + 1) & "日"

            .width = W12

        End With
        pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
        With pdX
            ' Only the text after the first dot is printed; a value such as A.B prints B. A value
            ' without a dot prints whole.
            If InStr(ItiranData.商品種類, ".") > 0 Then
                .Text1 = Mid(ItiranData.商品種類, InStr(ItiranData.商品種類, ".") + 1)
            Else
                .Text1 = ItiranData.商品種類
            End If
            .width = W8x
        End With
        pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
        With pdX
            ' The price is cut from the right to 8 characters using ###,##0. Amounts up to 999,999
            ' keep the yen sign within that width, and zero prints as \0.
            .Text1 = Right(Space(8) + "\" + Format(ItiranData.商品価格, "###,##0"), 8)
            m合計_用具貸与金額 = m合計_用具貸与金額 + ItiranData.商品価格
            .width = W9x

        End With
        pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
        With pdX
            .Text1 = ItiranData.商品コード
            .width = W10x
        End With
        If PropRes.DlgPrintJissekiItiran17 Then
            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                .Fontsize = 7
                ' Product names are cut to 44 characters in the 実績報告 layout and to 30 otherwise,
                ' matching the narrower column next to the charge item.
                .Text1 = Left(ItiranData.商品名, 44)
                .width = printWidth - .left
            End With
        Else
            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                .Fontsize = 7
                .Text1 = Left(ItiranData.商品名, 30)
                .width = WXL1
            End With
            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                .Text1 = ItiranData.課金名称リスト(1)
                .width = printWidth - .left
            End With

            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX

                ' Only a positive first charge amount prints here. Its cell is pulled back by 110
                ' so it overlaps the item-name cell.
                If ItiranData.課金金額リスト(1) > 0 Then .Text1 = Right(Space(6) + "\" + Format(ItiranData.課金金額リスト(1), "#,###"), 6)
                .left = .left - WxX1
                .width = printWidth - .left

            End With
        End If
        ' Charges count toward mGokeiKakin even in the 実績報告 layout, where they are not shown on
        ' the row.
        Dim calcC As Long = 0
        For jj As Integer = 1 To 9
            calcC = calcC + ItiranData.課金金額リスト(jj)
        Next

        calcC = calcC + Null2Long(ItiranData.交通費送迎費)
        mGokeiKakin = mGokeiKakin + calcC
    End Sub


    ''' <summary>
    ''' Adds the total line directly above the footer: right-aligned in a cell running from x 0 to
    ''' 2600, with its top at 1700 - 40 = 1660. Equipment in the 実績報告 layout shows the equipment
    ''' price total. Type 99 shows the charge total. Other equipment shows both the equipment total
    ''' and the charge total on two lines. All other types show the charge total.
    ''' </summary>
    Private Sub printDetail_KakinGoukei(ByVal pdList As System.Collections.Generic.List(Of c印刷_Cell), ByVal printWidth As Integer, ByVal syurui As Integer, ByRef stIdx As Integer, ByRef edIdx As Integer, ByVal Is17 As Boolean)
        Dim pdX As New c印刷_Cell

        pdX = New c印刷_Cell
        pdList.Add(pdX)

        With pdX
            .NoFrame = True
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9

            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            If Is17 And PropRes.DlgPrintJissekiItiran17 Then
                .Text1 = "金額合計　\" & Format(m合計_用具貸与金額, "###,##0")
            Else
                If syurui = 99 Then
                    .Text1 = "　　金額合計　\" & Format(mGokeiKakin, "###,##0")
                Else
                    If Is17 Then
                        .TextAlignV = en.印刷セル_テキスト印刷位置.下寄せ
                        .Text1 = "　　金額合計　\" & Format(m合計_用具貸与金額, "###,##0")
                        .Text2 = "課金金額合計　\" & Format(mGokeiKakin, "###,##0")
                    Else
                        .Text1 = "課金金額合計　\" & Format(mGokeiKakin, "###,##0")
                    End If


                End If
            End If

            .left = 0
            .width = 2600
            .height = 40
            .top = 1700 - .height
        End With
    End Sub

    ''' <summary>
    ''' Continuous-print variant of the general row builder. Every row starts with the user's name
    ''' in a 300-wide column, followed by date, time, service and type-specific columns. Only one
    ''' charge-item column is printed, so 他の課金 sums slots 2 to 9. The total follows the general
    ''' rule: all nine slots plus the transport/pickup fee, and for type 99 also the service amount.
    ''' </summary>
    Private Sub printDetail_11_12_13_14_15_16_31_71_72_Renzoku(ByVal pdList As System.Collections.Generic.List(Of c印刷_Cell), ByVal ItiranData As i利用者_一覧データ, ByVal printWidth As Integer, ByVal syurui As Integer, ByRef stIdx As Integer, ByRef edIdx As Integer)
        Dim pdX As New c印刷_Cell
        Dim pdY As c印刷_Cell
        Dim St(0) As String
        Dim W1 As Integer = 300
        Dim W2 As Integer = 150
        Dim W6 As Integer = 210
        Dim W7 As Integer = 340
        Dim W8 As Integer = 110
        Dim W12 As Integer = 538
        Dim W3 As Integer = 462
        Dim W4niTime As Integer = (W3 / 3)
        Dim W4day As Integer = W4niTime
        ' Type 12 widens the staff column by the charge column width: 462 + 340 = 802.
        If syurui = 12 Then W3 = W3 + W7
        Dim W5 As Integer = 160

        Dim H1 As Integer = mDetailTop
        Dim Lf As Integer = 10
        Dim Ht1 As Integer = 40
        Dim calcC As Long
        Dim printKangei As Boolean
        Dim sameBtm As Integer
        Dim sameHeight As Integer
        Dim sameTopIdx As Integer
        Dim calc金額 As Integer
        Dim DctUnitCount As Integer

        If stIdx = 1 Then
            pdX = New c印刷_Cell
            pdList.Add(pdX)
            With pdX
                .Text1 = "利用者"
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .left = Lf
                .top = H1
                .width = W1
                .height = Ht1
            End With
            pdY = pdX
            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                .Text1 = "日付"
                .width = W2
            End With
            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                .Text1 = "時間"
                .width = W6
            End With
            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                .Text1 = "サービス内容"
                If syurui = en.介護保険サービス種類.小規模多機能型居宅介護 OrElse _
                                syurui = en.介護保険サービス種類.介護予防小規模多機能型居宅介護 OrElse _
                                syurui = en.介護保険サービス種類.複合型サービス Then
                    .width = W12 + W4day * 2
                Else
                    .width = W12
                End If
            End With
            If syurui = en.介護保険サービス種類.通所介護 OrElse _
                syurui = en.介護保険サービス種類.認知症対応型通所介護 OrElse _
                syurui = en.介護保険サービス種類.介護予防認知症対応型通所介護 Then
                pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
                With pdX
                    .Text1 = "機能訓練"
                    .width = W4niTime
                End With
                pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
                With pdX
                    .Text1 = "認知症ｹｱ"
                End With
                pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
                With pdX
                    .Text1 = "入浴介助"
                End With

            ElseIf syurui = en.介護保険サービス種類.通所リハビリ Then

                pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
                With pdX
                    .Text1 = "認知症ｹｱ"
                    .width = W4niTime
                End With
                pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
                With pdX
                    .Text1 = "入浴介助"
                End With
                pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
                With pdX
                    .Text1 = "個別ﾘﾊﾋﾞﾘ"
                End With

            Else


                If syurui = 99 Then
                    pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
                    With pdX
                        .Text1 = "金額"
                        .width = 400
                    End With
                ElseIf syurui = en.介護保険サービス種類.小規模多機能型居宅介護 OrElse _
                          syurui = en.介護保険サービス種類.介護予防小規模多機能型居宅介護 OrElse _
                        syurui = en.介護保険サービス種類.複合型サービス Then

                    pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
                    With pdX
                        .Text1 = "ｻｰﾋﾞｽ種別"
                        .width = W4day
                    End With

                Else


                    pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
                    With pdX
                        .Text1 = "実施担当者"
                        .width = W3
                        If syurui <> 99 Then .width = .width + W5
                    End With

                End If

            End If

            If syurui = 99 Then
                pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
                With pdX
                    .Text1 = "計算単位"
                    .width = W5
                End With
            End If
            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                .Text1 = "課金項目１"
                .width = W7

            End With

            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                .Text1 = "他の課金"
                .width = printWidth - .left
            End With

            pdX = pdX.CellCopy(pdY, pdList, en.印刷セル_コピー方向.同位置, 1)

            With pdX
                .FrameBold = 6
                .width = printWidth - .left
            End With
        Else
            ' On later rows an invisible empty anchor sits at the header position. The name cell
            ' copied below it lands on row 1 and then moves down by stIdx - 1 rows.
            pdY = New c印刷_Cell
            pdList.Add(pdY)
            With pdY

                .NoFrame = True
                .Text1 = ""
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 9
                .FontBold = False
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .left = Lf
                .top = H1
                .width = W2
                .height = Ht1
            End With
        End If

        '利用者名の部分
        pdX = pdX.CellCopy(pdY, pdList, en.印刷セル_コピー方向.下, 1)
        With pdX
            .NoFrame = False
            .Fontsize = 9
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ

            .Text1 = ItiranData.利用者名
            .height = Ht1
            If stIdx > 1 Then
                .top = .top + Ht1 * (stIdx - 1)
            End If
            .width = W1
        End With


        '日付の部分
        pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)

        With pdX
            .TextAlignH = en.印刷セル_テキスト印刷位置.センター
            ' The weekday is the first character of 曜日_String, wrapped in half-width parentheses.
            ' The other builders use the 曜日_カッコつき1文字 form instead.
            .Text1 = fc.d日付関係.日付D(ItiranData.開始時間) & "日(" & Left(fc.d日付関係.曜日_String(ItiranData.開始時間), 1) & ")"
            .width = W2
        End With
        If stIdx = 1 Then
            sameBtm = pdX.top
            sameHeight = pdX.height
            sameTopIdx = pdList.Count
        Else

            ' The date cell is compared with pdY. A difference opens a new block with a hidden
            ' full-width FrameBold 4 cell of one row height; equal text merges the date cell into
            ' the current block with CellMerge.
            If pdY.Text1 <> pdX.Text1 Then
                pdY = New c印刷_Cell
                pdList.Add(pdY)
                With pdY
                    .NoFrame = True

                    .FrameBold = 4
                    .left = Lf
                    .top = sameBtm
                    .width = printWidth - .left
                    .height = Ht1
                End With

                sameBtm = pdX.top
                sameHeight = pdX.height
                sameTopIdx = pdList.Count - 1

            Else
                pdX = pdX.CellMerge(pdList, sameTopIdx, pdList.Count)
                sameHeight = pdX.height
            End If
        End If
        pdY = pdX
        pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
        With pdX
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            Dim SyuruiX As Integer = ToInt(ItiranData.サービス種類)
            Dim S7Xcd As en.小規模多機能サービス種別 = ToInt(ItiranData.S7X_小規模多機能_サービス種別)
            printKangei = True

            If SyuruiX = en.介護保険サービス種類.小規模多機能型居宅介護 OrElse SyuruiX = en.介護保険サービス種類.介護予防小規模多機能型居宅介護 OrElse SyuruiX = en.介護保険サービス種類.複合型サービス Then
                If S7Xcd = en.小規模多機能サービス種別.宿泊 OrElse S7Xcd = en.小規模多機能サービス種別.訪問看護特別指示減算 OrElse S7Xcd = en.小規模多機能サービス種別.初期加算 Then '初期(初期加算をのぞく）,訪問看護特別指示,宿泊は時間を表示しない
                    printKangei = False
                End If
            ElseIf SyuruiX = en.介護保険サービス種類.定期巡回 Then
                If 0 < InStr(ItiranData.サービス名称, "初期") OrElse 0 < InStr(ItiranData.サービス名称, "通所利用") Then '初期加算は時間部分を表示しない
                    printKangei = False
                End If
            ElseIf SyuruiX = en.介護保険サービス種類.夜間対応型訪問介護 Then
                If S7Xcd = en.小規模多機能サービス種別.未定義 Then
                    printKangei = False
                End If
            End If

            ' 初期加算の分はさんで複数行になっている場合のために 初期分以外は枠線をつける
            If printKangei Then
                .Text1 = fc.d日付関係.時間HM(ItiranData.開始時間)
                If InStr(ItiranData.サービス名称, "乗降") = 0 Then .Text1 = .Text1 & "～" & fc.d日付関係.時間HM(ItiranData.終了時間)
                ' In this variant the per-occasion blank applies only when a time would otherwise
                ' print.
                If Val(ItiranData.サービス種類) = 99 And ItiranData.Is保険外_1回単位 Then .Text1 = ""
            End If

            .width = W6
            If .height > Ht1 Then
                .top = pdY.top + pdY.height - Ht1
            End If
            .height = Ht1
        End With


        pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
        With pdX
            .FontName = "ＭＳ Ｐゴシック"
            .Text1 = ItiranData.サービスコード & " " & ItiranData.サービス名称
            If syurui = en.介護保険サービス種類.小規模多機能型居宅介護 OrElse _
                            syurui = en.介護保険サービス種類.介護予防小規模多機能型居宅介護 OrElse _
                            syurui = en.介護保険サービス種類.複合型サービス Then
                .width = W12 + W4day * 2
            Else
                .width = W12
            End If
        End With


        If syurui = 15 Or syurui = en.介護保険サービス種類.認知症対応型通所介護 Or _
         syurui = en.介護保険サービス種類.介護予防認知症対応型通所介護 Then

            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)

            With pdX
                .Fontsize = 8
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                .Text1 = ItiranData.通所_機能訓練_印字_値
                .width = W4niTime
            End With
            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                If Mid(ItiranData.認知症, 1, 1) = "2" Then
                    .Text1 = "該当"
                Else
                    .Text1 = "非該当"
                End If
            End With
            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                If Mid(ItiranData.入浴, 1, 1) = "2" Then
                    .Text1 = "あり"
                Else
                    .Text1 = "なし"
                End If
            End With
        ElseIf syurui = en.介護保険サービス種類.通所リハビリ Then

            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                .Fontsize = 8
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター
                If Mid(ItiranData.認知症, 1, 1) = "2" Then
                    .Text1 = "該当"
                Else
                    .Text1 = "非該当"
                End If
                .width = W4niTime
            End With
            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                If Mid(ItiranData.入浴, 1, 1) = "2" Then
                    .Text1 = "あり"
                Else
                    .Text1 = "なし"
                End If
            End With
            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                If Mid(ItiranData.リハビリ, 1, 1) = "2" Then
                    .Text1 = "該当"
                Else
                    .Text1 = "非該当"
                End If
            End With
        Else

            If syurui = en.介護保険サービス種類.小規模多機能型居宅介護 OrElse _
                      syurui = en.介護保険サービス種類.介護予防小規模多機能型居宅介護 OrElse _
                    syurui = en.介護保険サービス種類.複合型サービス Then
                pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
                With pdX
                    .Fontsize = 8
                    .TextAlignH = en.印刷セル_テキスト印刷位置.センター

                    If Mid(ItiranData.S7X_小規模多機能_サービス種別, 1, 1) = "1" Then
                        .Text1 = "通所"
                    ElseIf Mid(ItiranData.S7X_小規模多機能_サービス種別, 1, 1) = "2" Then
                        If fc.Is複合型サービス版_認証済み Then
                            .Text1 = "訪問介護"
                        Else
                            .Text1 = "訪問"
                        End If

                    ElseIf Mid(ItiranData.S7X_小規模多機能_サービス種別, 1, 1) = "3" Then
                        .Text1 = "宿泊"
                    ElseIf ToInt(ItiranData.S7X_小規模多機能_サービス種別) = 6 Then
                        .Text1 = "訪問看護"
                    End If
                    .width = W4day
                End With
            Else
                If syurui = 99 Then
                    pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
                    With pdX
                        .Fontsize = 8
                        .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
                        If ItiranData.Is保険外_1回単位 = True Or ItiranData.Is保険外_都度金額 = True Then
                            .Text1 = ItiranData.保険外_金額 & " 円"
                            mGokeiKakin = mGokeiKakin + ItiranData.保険外_金額
                        Else
                            Call c吹き出し_月間_99_保険外.Calc金額(ItiranData.開始時間, ItiranData.終了時間, ItiranData.サービスコード, calc金額, DctUnitCount)


                            .Text1 = calc金額 & " 円　"
                            If DctUnitCount <> 1 Then
                                .Text1 = .Text1 & "（ " & ItiranData.保険外_金額 & "　円　× " & DctUnitCount & "）"
                            End If
                            mGokeiKakin = mGokeiKakin + calc金額
                        End If
                        .width = 400
                    End With
                Else
                    pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
                    With pdX
                        .Fontsize = 7
                        .Text1 = ItiranData.担当者名(1)
                        If ItiranData.担当者名(2) <> " " Then .Text1 = .Text1 & "," & ItiranData.担当者名(2)
                        If ItiranData.担当者名(3) <> " " Then .Text1 = .Text1 & "," & ItiranData.担当者名(3)
                        .width = W3
                        If syurui <> 99 Then .width = .width + W5
                    End With
                End If
            End If

        End If

        If syurui = 99 Then
            pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
            With pdX
                .FontName = "ＭＳ ゴシック"
                .Fontsize = 8
                .TextAlignH = en.印刷セル_テキスト印刷位置.センター

                If ItiranData.保険外_刻み単位 <> "" Then .Text1 = ItiranData.保険外_刻み単位 & "分"
                .width = W5
            End With
        End If
        pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
        With pdX
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 7
            .TextAlignH = en.印刷セル_テキスト印刷位置.左寄せ
            .Text1 = ItiranData.課金名称リスト(1)
            .width = W7
        End With
        pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
        With pdX
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            If ItiranData.課金金額リスト(1) <> 0 Then .Text1 = Right(Space(6) + "\" + Format(ItiranData.課金金額リスト(1), "#,###"), 6)
            .left = .left - W8
            .width = W8
        End With
        pdX = pdX.CellCopy(pdX, pdList, en.印刷セル_コピー方向.右, 1)
        With pdX
            .TextAlignH = en.印刷セル_テキスト印刷位置.右寄せ
            Dim jj As Integer
            ' Only slot 1 has its own column, so 他の課金 collects slots 2 to 9. Example: 100 in slot
            ' 2 and 250 in slot 5 print \350.
            For jj = 2 To 9
                calcC = calcC + ItiranData.課金金額リスト(jj)
            Next
            If calcC <> 0 Then .Text1 = Right(Space(7) + "\" + Format(calcC, "##,###"), 7) & " "
            .width = printWidth - .left
        End With

        ' calcC1 adds all nine slots and the transport/pickup fee to the group total, separately
        ' from the displayed 他の課金 value.
        Dim calcC1 As Long
        For jj As Integer = 1 To 9
            calcC1 = calcC1 + ItiranData.課金金額リスト(jj)
        Next
        calcC1 = calcC1 + Null2Long(ItiranData.交通費送迎費)
        mGokeiKakin = mGokeiKakin + calcC1
    End Sub

End Class
