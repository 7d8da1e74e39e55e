' Batch-prints care-plan usage slips, provision slips and their attached tables (plus optional
' calendars and monthly schedules) for one target month, from either plan or actual records.
' Exec利用提供票_別表印刷 builds a SQL filter from the shared 一括印刷_ fields, counts and loads the monthly
' records, drops records by mode and insurance rules, sorts the rest, and then builds a billing
' calculation for each user. It then calls 個別_オプション指定による印刷処理, which appends pages to the shared
' m印刷処理.PrintDataListOfList, each tagged with a sort-key prefix. The shared fields must be set
' before Exec runs. Exec builds group page indexes from the final page order.
Imports jp.co.calbetor.fc.fcReports


Partial Public Class c印刷_利用提供票_別表

#Region "●クラス変数宣言"

    ''' <summary>一括印刷_Is利用者指定</summary>
    Public Shared 一括印刷_Is利用者指定 As Boolean
    ''' <summary>一括印刷_利用者指定時のKey（FK_利用者）</summary>
    Public Shared 一括印刷_利用者指定時のKey As String
    ''' <summary>一括印刷_Is担当者指定</summary>
    Public Shared 一括印刷_Is担当者指定 As Boolean
    ''' <summary>一括印刷_担当者指定時のCode</summary>
    Public Shared 一括印刷_担当者指定時のCode As String
    ''' <summary>一括印刷_Is包括支援センター指定</summary>
    Public Shared 一括印刷_Is包括支援センター指定 As Boolean
    ''' <summary>一括印刷_包括支援センター指定時のFK_事業所</summary>
    Public Shared 一括印刷_包括支援センター指定時のFK_事業所 As String
    ''' <summary>
    ''' When true, the two flags below filter each loaded record by its insurance IsYobo value: 予防のみ
    ''' drops IsYobo False and 居宅のみ drops IsYobo True, so setting both drops every record.
    ''' </summary>
    Public Shared 一括印刷_Is利用者の限定 As Boolean
    Public Shared 一括印刷_Is利用者_居宅のみ As Boolean
    Public Shared 一括印刷_Is利用者_予防のみ As Boolean

    ''' <summary>
    ''' Converted to a year-month integer for the SQL month column, and used as the reference date
    ''' for the insurance, funding and billing lookups.
    ''' </summary>
    Public Shared 一括印刷_対象年月_YMD As DateTime
    ''' <summary>
    ''' Exec copies 氏名順 or 被保険者番号順 into the shared comparer setting and resets this field to なし at
    ''' the end; the cancel path exits before that reset.
    ''' </summary>
    Public Shared 一括印刷_ソート順 As en.印刷_ソート順
    Public Shared 一括印刷_ソート支援事業所ごと As Boolean
    Public Shared 一括印刷_PDF事業所ごと As Boolean
    ''' <summary>
    ''' Used only in plan runs; records whose XX_状態 is not "確定" are dropped.
    ''' </summary>
    Public Shared 一括印刷_Isプランが暫定は印刷しない As Boolean

    ''' <summary>サービス事業所ごと印刷_Is時間順</summary>
    Public Shared 提供票印刷_事業所_時間順 As Boolean
    Private Shared 印刷オプション_事業所_時間順_事業所番号 As String = ""
    Private Shared 印刷オプション_事業所_時間順_宛先事業所名 As String = ""
    Private Shared 印刷オプション_事業所_時間順_Is自社_事業所 As Boolean = False

    Public Shared 送信票出力 As Boolean
    Public Shared 送信票_送信元事業所情報 As cCashJigyosyo
    Public Shared 送信票_送信元事業所名 As String
    Public Shared 送信票_送信元Is施設 As Boolean
    Public Shared 送信票_送信者名 As String
    Public Shared 送信票_コメント As String
    Public Shared 送信票_明細出力 As Boolean

    ''' <summary>
    ''' Passed to Print利用提供票_別表; in the provision pass it goes through trim特地加算_明細行 and its total
    ''' rows supply the office numbers to print.
    ''' </summary>
    Private m別表_明細行と合計行リスト As List(Of c請求_基本)
    ''' <summary>
    ''' Cleared before the provision-slip pass starts.
    ''' </summary>
    Private m処理対象_事業所番号 As String
    ''' <summary>
    ''' The print calls in 個別_オプション指定による印刷処理 read this field, not the i請求計算情報 parameter, which is
    ''' handed only to make利用票データ.
    ''' </summary>
    Private WithEvents m請求計算情報 As c請求_利用者情報

    ''' <summary>個別・一括印刷での指定事業所のみを印刷する場合にその印刷対象FK・事業所</summary>
    Public Shared 個別印刷での指定事業所のみ印刷_FK_事業所リスト As List(Of String)
    ''' <summary>個別・一括印刷での指定事業所のみを印刷する場合にその印刷対象・事業所番号10桁</summary>
    Public Shared 提供票や別表で指定事業所のみ印刷_事業所番号10桁 As String = ""

#Region "別表では全て自社形式としているので不要（IsPrint送信票_全て自社形式である為）"

    Private m単位数_利用分 As Integer
    Private m単位数_種類支給限度基準を超える単位数 As Integer
    Private m単位数_種類支給限度内 As Integer
    Private m単位数_区分支給限度基準を超える単位数 As Integer
    Private m単位数_区分支給限度内 As Integer
    Private m単位数_区分支給限度対象外単位数 As Integer
    Private m金額_費用総額 As Integer
    Private m金額_保険負担分 As Integer
    Private m金額_公費負担分 As Integer
    Private m金額_利用者負担分 As Integer
    Private m金額_利用者負担_全額自費分 As Integer
    Private m単位数_サービス単位数_金額 As Integer

    Private m単位数_その他事業所分_利用分 As Integer
    Private m単位数_その他事業所分_種類支給限度基準を超える単位数 As Integer
    Private m単位数_その他事業所分_種類支給限度内 As Integer
    Private m単位数_その他事業所分_区分支給限度基準を超える単位数 As Integer
    Private m単位数_その他事業所分_区分支給限度内 As Integer
    Private m単位数_その他事業所分_区分支給限度対象外単位数 As Integer
    Private m金額_その他事業所分_費用総額 As Integer
    Private m金額_その他事業所分_保険負担分 As Integer
    Private m金額_その他事業所分_公費負担分 As Integer
    Private m金額_その他事業所分_利用者負担分 As Integer
    Private m金額_その他事業所分_利用者負担_全額自費分 As Integer

    ''' <summary>
    ''' Assigned on every call to 個別_オプション指定による印刷処理: "他事業所計" and "他事業所計(限度対象外分)".
    ''' </summary>
    Private mConst名称_他事業所計 As String
    Private mConst名称_他事業所計_限度対象外 As String

    Private mIs実績報告欄印刷 As Boolean
#End Region '別表では全て自社形式としているので不要

#End Region  'クラス変数宣言


#Region "●利用提供票_別表印刷プラン または 実績"

    ''' <summary>画面設定と現在の対象月の記録に基づいて印刷する</summary>
    Public Sub Exec利用提供票_別表印刷(ByVal isプランまたは実績 As en.プランまたは実績, _
                            ByVal formx As d印刷中, _
                            ByVal lblMsg As Label, ByVal pBar As ProgressBar, _
                            Optional ByRef pageIndexesByGroupKey As PairList(Of GroupKey, Integer()) = Nothing)

        ' Defaults point at the plan table and plan month column; actual runs switch both to the
        ' actual-side names.
        Dim ii月間予定OR月間実績 As String = "T_予定管理_月単位情報"
        Dim iサービス予定OR実績年月 As String = "ケアプラン_対象年月"
        If isプランまたは実績 = en.プランまたは実績.実績 Then
            ii月間予定OR月間実績 = "T_実績管理_月単位情報"
            iサービス予定OR実績年月 = "実績_対象年月"
        End If

        ' The same connection runs the count query and then the row query, so Cnt must be read
        ' before the second GetRs replaces the recordset.
        Dim cn As cAdo = fc.AdoObj_Seq


        ' Filled by the print routines with each page's cell list and its group key; turned into
        ' page index ranges at the end.
        Dim dicPrintData_by利用者 As New Dictionary(Of List(Of c印刷_Cell), GroupKey)


        Dim listDB月単位 As List(Of c請求_月単位情報)
        Dim db月単位 As c請求_月単位情報
        Dim cnt As Integer
        ' Holds the SQL count taken before the in-code exclusions, so the progress label's total
        ' also includes dropped records.
        Dim lngTotalCount As Integer

        ' Placeholders put the month column name ({3}) after the where-prefix and compare it to
        ' the year-month integer ({2}); later filters are appended with And.
        Dim fromWhere As String = _
                 String.Format("From [{0}] {1} [{3}] = '{2}' ", _
                               ii月間予定OR月間実績, _
                               mAdo.AdoMakeSqlWhere("", False), _
                               fc.d日付関係.西暦YM_Int(一括印刷_対象年月_YMD), _
                               iサービス予定OR実績年月)


        ' At most one of the user, staff or support-center filters applies, checked in that order;
        ' an empty key or code adds no condition. Single quotes are doubled so the value stays
        ' inside the SQL literal.
        If 一括印刷_Is利用者指定 Then
            If "" <> 一括印刷_利用者指定時のKey Then
                fromWhere = String.Format("{0} And [FK_利用者] = '{1}'", fromWhere, Replace(一括印刷_利用者指定時のKey, "'", "''"))
            End If
        ElseIf 一括印刷_Is担当者指定 Then
            If "" <> 一括印刷_担当者指定時のCode Then
                ' Rows with a null staff code pass the SQL; the loop later drops them when the
                ' user's own TantosyaId differs from the code.
                fromWhere = String.Format("{0} And ([ケアプラン_担当者コード] Is Null Or [ケアプラン_担当者コード] = '{1}')", fromWhere, Replace(一括印刷_担当者指定時のCode, "'", "''"))
            End If
        ElseIf 一括印刷_Is包括支援センター指定 Then
            ' For the support-center filter, matching user keys are gathered from the cached user
            ' list and turned into an FK_利用者 condition by cSqlStr.Text.
            Dim cSqlStr As New cSqlString

            For Each cRiyo As cCashRiyosya In mCashManager.mRiyosya
                If cRiyo Is Nothing Then
                    Continue For
                End If
                Dim cHoken As cCashHokensyo = cRiyo.GetHokensyoInf(一括印刷_対象年月_YMD, False, "")
                ' The center defaults to the insurance's HokatuJigyosyoNo. In the 包括支援版 edition it
                ' is replaced by the office resolved from SiteiJigyosyoNo43_Jno when that office
                ' is own-company or marked as a delegation target.
                Dim fk_事業所 As String = cHoken.HokatuJigyosyoNo
                If m認証.Is包括支援版 Then
                    Dim cJigyosyo As cCashJigyosyo
                    Dim fk_事業所番号 As String = ""
                    Dim 事業所名 As String = ""
                    mCashManager.Get_サービス事業所情報_JigyosyoNo(46, cHoken.SiteiJigyosyoNo43_Jno, fk_事業所番号, 事業所名, False, "", "")
                    cJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(fk_事業所番号)
                    If cCashJigyosyo.Is自社_FK_事業所(46, cJigyosyo.PK_サービス事業者) OrElse cJigyosyo.詳細_介護予防居宅介護支援_委託先 Then
                        fk_事業所 = cJigyosyo.PK_サービス事業者
                    End If
                End If

                ' With a center key, users whose resolved center equals it are kept; with an empty
                ' key, every user whose insurance IsYobo is kept.
                If "" <> 一括印刷_包括支援センター指定時のFK_事業所 Then
                    If 一括印刷_包括支援センター指定時のFK_事業所 = fk_事業所 Then
                        cSqlStr.Add(cRiyo.PK_Key, "'", ",", "")
                    End If
                ElseIf "" = 一括印刷_包括支援センター指定時のFK_事業所 Then
                    If cHoken.IsYobo Then
                        cSqlStr.Add(cRiyo.PK_Key, "'", ",", "")
                    End If
                End If
            Next
            ' When no user matched, a [更新キー] Is Null test is appended in place of a user-list
            ' condition.
            If 0 < cSqlStr.List.Length Then
                fromWhere = String.Format("{0} {1}", fromWhere, cSqlStr.Text("FK_利用者", True, False))
            Else
                fromWhere = String.Format("{0} And [更新キー] Is Null", fromWhere)
            End If

        End If


        ' Plan runs exclude rows in the 試算 state at the SQL level.
        If isプランまたは実績 = en.プランまたは実績.プラン Then
            fromWhere = String.Format("{0} And [ケアプラン_状態] <> '試算'", fromWhere)
        End If


        cn.GetRs("Select Count(*) As Cnt " & fromWhere)
        lngTotalCount = cn.GetInt("Cnt")
        ' The progress bar maximum is the pre-exclusion count, so the bar may stop short of full.
        If pBar IsNot Nothing Then
            With pBar
                .Value = 0
                .Maximum = lngTotalCount
            End With
        End If
        cnt = 0

        listDB月単位 = New List(Of c請求_月単位情報)

        cn.GetRs("Select * " & fromWhere)

        ' Each row is loaded and checked against the rules; the exclusion path calls MoveNext
        ' itself because Continue While skips the MoveNext at the loop end.
        While Not (cn.EOF)

            db月単位 = New c請求_月単位情報("", 0)
            With db月単位
                .LoadData_Ado(cn, isプランまたは実績)

                Dim c利用者 As cCashRiyosya = mCashManager.Get利用者情報(.FK_利用者)
                Dim c保険 As cCashHokensyo = c利用者.GetHokensyoInf(一括印刷_対象年月_YMD, False, "")
                Dim _Is除外 As Boolean = False

                ' In service-provision mode, inactive users are dropped unless a specific user was
                ' requested.
                If fc.Isサービス提供モード And 一括印刷_Is利用者指定 = False And c利用者.IsYuko = False Then
                    _Is除外 = True
                End If
                If 一括印刷_Is担当者指定 And "" <> 一括印刷_担当者指定時のCode Then
                    If "" = .ケアプラン_担当者コード Then
                        If c利用者.TantosyaId <> 一括印刷_担当者指定時のCode Then
                            _Is除外 = True
                        End If
                    End If
                End If
                If 一括印刷_Is利用者の限定 Then     '予防・居宅 に 限定している場合
                    If 一括印刷_Is利用者_予防のみ Then     '包括・予防
                        If c保険.IsYobo = False Then
                            _Is除外 = True
                        End If
                    End If
                    If 一括印刷_Is利用者_居宅のみ Then     '居宅・介護
                        If c保険.IsYobo = True Then
                            _Is除外 = True
                        End If
                    End If
                End If

                If isプランまたは実績 = en.プランまたは実績.プラン Then
                    If fc.Isサービス提供モード Then
                        ' In plan runs, service-provision mode keeps only IsTajigyosyo users and
                        ' care-management mode keeps only the others.
                        If c保険.IsTajigyosyo = False Then
                            _Is除外 = True
                        End If
                    End If

                    If fc.Is居宅支援モード Then
                        If c保険.IsTajigyosyo = True Then
                            _Is除外 = True
                        End If
                    End If

                    ' In care-management mode a blank HihoNo always excludes the record. Otherwise
                    ' an already-excluded record with a blank HihoNo is restored if the user has
                    ' medical insurance, or failing that medical public funding, for the month.
                    ' This reset also clears exclusions set earlier in the same pass; only the 確定
                    ' check runs after it.
                    If fc.Is居宅支援モード AndAlso "" = c保険.HihoNo Then
                        _Is除外 = True
                    ElseIf _Is除外 = True AndAlso "" = c保険.HihoNo Then
                        '訪問看護モード 要支援の場合
                        Dim listHoken_IryoN As List(Of cデータ_利用者_医療保険_被保) = c利用者.GetHokensyoInf_IryoN(一括印刷_対象年月_YMD)
                        If 0 < listHoken_IryoN.Count Then
                            _Is除外 = False
                        Else
                            Dim listKohi_IryoN As List(Of cデータ_利用者_医療保険_公費)
                            ' Nothing and 190001 are passed as given to the public funding lookup.
                            listKohi_IryoN = c利用者.GetKohiInf_IryoN(一括印刷_対象年月_YMD, Nothing, 190001)
                            If listKohi_IryoN IsNot Nothing AndAlso 0 < listKohi_IryoN.Count Then
                                _Is除外 = False
                            End If
                        End If
                    End If

                    If 一括印刷_Isプランが暫定は印刷しない Then
                        If db月単位.XX_状態 <> "確定" Then
                            _Is除外 = True
                        End If
                    End If
                Else    '実績の処理
                    ' Actual runs drop only IsTajigyosyo users, and only in care-management mode.
                    If fc.Is居宅支援モード Then
                        If c保険.IsTajigyosyo = True Then
                            _Is除外 = True
                        End If
                    End If
                End If

                If _Is除外 Then
                    cn.MoveNext()
                    Continue While
                End If

                'ソート用の並び順データの作成
                .印刷ソート用_氏名カナ = c利用者.KanaSei & " " & c利用者.KanaMei
                .印刷ソート用_被保険者番号 = c保険.HokensyaNo & "_" & c保険.HihoNo

            End With
            listDB月単位.Add(db月単位)
            cn.MoveNext()
        End While

        ' By-office printing skips this sort because the whole page list is sorted by office after
        ' all users are processed.
        If PropRes.DlgPrintByJigyosyo Then
            'サービス事業所印刷の場合はソートしない
        Else
            ' Other sort values leave the shared comparer setting as it was, yet the list is still
            ' sorted with it.
            If 一括印刷_ソート順 = en.印刷_ソート順.氏名順 Then
                c請求_月単位情報.印刷ソート順 = en.印刷_ソート順.氏名順
            ElseIf 一括印刷_ソート順 = en.印刷_ソート順.被保険者番号順 Then
                c請求_月単位情報.印刷ソート順 = en.印刷_ソート順.被保険者番号順
            End If
            listDB月単位.Sort(New c請求_月単位情報.印刷用_ソート)
        End If

        For Each db月単位 In listDB月単位
            fc._DoEvents()

            ' Cancel returns at once; pages already added stay in PrintDataListOfList,
            ' pageIndexesByGroupKey is not rebuilt and the sort order is not reset.
            If formx.Isキャンセル Then
                Exit Sub
            End If

            cnt += 1
            ' The progress bar updates only inside this block, so it needs a label to be present.
            If lblMsg IsNot Nothing Then
                Dim csr As cCashRiyosya = mCashManager.Get利用者情報(db月単位.FK_利用者)
                With lblMsg
                    .Text = "[ " & csr.simei & " ] さんを計算中です... (" & cnt & "/" & lngTotalCount & ")"
                    .Refresh()
                End With
                If pBar IsNot Nothing Then
                    With pBar
                        .Value = cnt
                        .Refresh()
                    End With
                End If
            End If

            ' Plan runs load only provisional or confirmed plans; actual runs load all provisional
            ' or confirmed data.
            Dim inputOption As en.請求_初期DB読込み_オプション = en.請求_初期DB読込み_オプション.暫定または確定のプランのみ
            If isプランまたは実績 = en.プランまたは実績.実績 Then
                inputOption = en.請求_初期DB読込み_オプション.暫定または確定の全てのデータ
            End If
            ' A new calculation object is made for each user. InitLoad must come first, then
            ' public funding, burden reduction and short-stay days up to the prior month.
            Dim cSeikyu As New c請求_利用者情報(en.請求計算方式.利用提供票別表_方式)

            With cSeikyu
                .InitLoad(db月単位.FK_利用者, 一括印刷_対象年月_YMD, inputOption, False)
                .Make公費情報(一括印刷_対象年月_YMD, Nothing)
                .Make負担額減額(一括印刷_対象年月_YMD, Nothing)
                ' Short-stay days are counted from the plan side even in actual runs.
                .Calc前月までの短期利用日数情報(en.プランまたは実績.プラン, .請求年月_月初)

                Dim cSeikyu_Iryo As New c医療_請求_利用者情報
                ' The medical calculation is keyed by the care calculation's plan and actual main
                ' keys. In plan runs, its weekly plans, monthly plans and monthly actuals are
                ' merged into the care lists so they print together.
                cSeikyu_Iryo.InitLoad(db月単位.FK_利用者, 一括印刷_対象年月_YMD, inputOption, cSeikyu.DB月単位情報_プラン.PK_XXメイン, cSeikyu.DB月単位情報_実績.PK_XXメイン, False)
                If isプランまたは実績 = en.プランまたは実績.プラン Then
                    c医療_週間DB_データ.ReadDB_介護スケジュールリストへ追加(cSeikyu_Iryo.DB週間予定_リスト, cSeikyu.DB週間プラン_リスト)
                    c医療_月間DB_データ.ReadDB_介護スケジュールリストへ追加(cSeikyu_Iryo.DB月間予定_リスト, cSeikyu.DB月間プラン_リスト)
                    c医療_月間DB_データ.ReadDB_介護スケジュールリストへ追加(cSeikyu_Iryo.DB月間実績_リスト, cSeikyu.DB月間実績_リスト)
                End If

                'あらかじめプロパティへ設定
                PropRes.DlgPrintTaisyoNengetu = .請求年月_月初

                ' A user with no monthly plan and no monthly actual entries produces no pages.
                If cSeikyu.DB月間プラン_リスト.Count > 0 _
                    OrElse cSeikyu.DB月間実績_リスト.Count > 0 Then
                    ' Name order is the default and 被保険者番号順 is used when requested; the
                    ' support-center filter turns either one into its 包括支援センター優先 form, e.g. center
                    ' filter plus number order gives 包括支援センター優先_被保険者番号順.
                    Dim ソート順 As en.印刷_ソート順 = en.印刷_ソート順.氏名順
                    If 一括印刷_Is包括支援センター指定 Then
                        ソート順 = en.印刷_ソート順.包括支援センター優先_氏名順
                    End If
                    If 一括印刷_ソート順 = en.印刷_ソート順.被保険者番号順 Then
                        If 一括印刷_Is包括支援センター指定 Then
                            ソート順 = en.印刷_ソート順.包括支援センター優先_被保険者番号順
                        Else
                            ソート順 = en.印刷_ソート順.被保険者番号順
                        End If
                    End If
                    個別_オプション指定による印刷処理(isプランまたは実績, ソート順, cSeikyu, dicPrintData_by利用者)

                End If


            End With

        Next

        ' Sorting once after all users groups pages by the office-number prefix in each page's
        ' first-cell key.
        If PropRes.DlgPrintByJigyosyo Then
            m印刷処理.PrintDataListOfList.Sort(New cソート用_印刷データ_事業所ごと順)
        End If

        ' Must come after the sort, because the indexes reflect the final page order.
        pageIndexesByGroupKey = GroupKey.BuildPageIndexesByGroupKey(m印刷処理.PrintDataListOfList, dicPrintData_by利用者)

        一括印刷_ソート順 = en.印刷_ソート順.なし

    End Sub

    ''' <summary>事業所ごと印刷プランまたは実績</summary>
    Public Sub 個別_オプション指定による印刷処理(ByVal iプランまたは実績 As en.プランまたは実績, _
                            ByVal iソート順 As en.印刷_ソート順, _
                            ByVal i請求計算情報 As c請求_利用者情報, _
                            ByVal groupKeysBy印刷CellList As Dictionary(Of List(Of c印刷_Cell), GroupKey))

        Dim cnt As Integer
        Try
            ' A shared flag on c請求_基本 marks the calculation for this printing; Finally clears it
            ' even when printing throws.
            c請求_基本._p利用票別表印刷のための計算中 = True

            mConst名称_他事業所計 = "他事業所計"
            mConst名称_他事業所計_限度対象外 = mConst名称_他事業所計 & "(限度対象外分)"

            'オプションで指定された 請求情報 をメモリ上に展開する
            '   ＰＤＦモード時・・・ PDF用テンポラリテーブルが作成されている
            make利用票データ(iプランまたは実績, en.利用票または提供票.利用票, PropRes.DlgPrintSyurui99, i請求計算情報)

            ' Calendar and monthly schedule print only in plan runs. Afterwards the first cell of
            ' the last page list gets a new prefix: ten zeros in by-office mode, then the user
            ' sort key, "_010_" and the list count, e.g. 7 lists gives "…_010_007".
            If (PropRes.DlgPrintCalendar AndAlso iプランまたは実績 = en.プランまたは実績.プラン) Then
                'カレンダ印刷
                Dim cCal As New c印刷_カレンダ
                cCal.printカレンダ(Me.m請求計算情報, m印刷処理.PrintDataListOfList, groupKeysBy印刷CellList)
                If 0 < PrintDataListOfList.Count Then
                    Dim Cel As c印刷_Cell = PrintDataListOfList(PrintDataListOfList.Count - 1)(0)
                    Cel.prefix = ""
                    If PropRes.DlgPrintByJigyosyo Then
                        Cel.prefix = "0000000000"
                    End If
                    Cel.prefix &= Me.m請求計算情報.Get利用提供票印刷時ソートキー(iソート順) & "_010_" & Format(PrintDataListOfList.Count, "000")
                End If
            End If


            If (PropRes.DlgPrint月間予定表 AndAlso iプランまたは実績 = en.プランまたは実績.プラン) Then
                Dim cMonthly As New c印刷_利用者月間予定表
                cMonthly.Print月間予定表(Me.m請求計算情報, PropRes.DlgPrintSyurui99, m印刷処理.PrintDataListOfList, groupKeysBy印刷CellList)
                If 0 < PrintDataListOfList.Count Then
                    Dim Cel As c印刷_Cell = PrintDataListOfList(PrintDataListOfList.Count - 1)(0)
                    Cel.prefix = ""
                    If PropRes.DlgPrintByJigyosyo Then
                        Cel.prefix = "0000000000"
                    End If
                    ' "_015_" places the monthly schedule after the calendar ("_010_") under the
                    ' same user key.
                    Cel.prefix &= Me.m請求計算情報.Get利用提供票印刷時ソートキー(iソート順) & "_015_" & Format(PrintDataListOfList.Count, "000")
                End If
            End If
            Dim idx As String = ""
            ' At least one copy prints even if the setting is 0 or negative. Because + binds
            ' tighter than &, each copy gets section codes 20+cnt*2 for the slip and one more for
            ' the table: copy 0 gives "_020_"/"_021_", copy 1 gives "_022_"/"_023_".
            For cnt = 0 To Math.Max(1, PropRes.DlgPrint利用提供票別表_印刷部数) - 1
                If (PropRes.DlgPrintRiyohyo) Then
                    idx = ""
                    If PropRes.DlgPrintByJigyosyo Then
                        idx = "0000000000"
                    End If
                    idx &= Me.m請求計算情報.Get利用提供票印刷時ソートキー(iソート順) & "_0" & 20 + cnt * 2 + 0 & "_"

                    '利用票
                    Me.Print利用提供票(en.利用票または提供票.利用票, iプランまたは実績, PropRes.DlgPrintSyurui99, Me.m請求計算情報, m印刷処理.PrintDataListOfList, idx, _
                                                            False, "", New List(Of String), _
                                                            groupKeysBy印刷CellList)
                End If
                If (PropRes.DlgPrintRiyoBepyo) Then

                    idx = ""
                    If PropRes.DlgPrintByJigyosyo Then
                        idx = "0000000000"
                    End If
                    idx &= Me.m請求計算情報.Get利用提供票印刷時ソートキー(iソート順) & "_0" & 20 + cnt * 2 + 1 & "_"

                    '利用票..別表部分
                    Me.Print利用提供票_別表(en.利用票または提供票.利用票, iプランまたは実績, PropRes.DlgPrintSyurui99, Me.m請求計算情報, Me.m別表_明細行と合計行リスト, m印刷処理.PrintDataListOfList, idx, "", _
                                         False, "", New List(Of String), groupKeysBy印刷CellList)
                End If
            Next


            ' The provision pass rebuilds the data in provision-slip form and prints per office;
            ' "_040_" and "_050_" sort these pages after the usage-slip sections.
            If PropRes.DlgPrintTeikyohyo OrElse PropRes.DlgPrintTeikyoBepyo Then

                Me.m処理対象_事業所番号 = ""

                '提供票
                Me.make利用票データ(iプランまたは実績, en.利用票または提供票.提供票, PropRes.DlgPrintSyurui99, Me.m請求計算情報)

                ' Special-area addition detail rows are trimmed (argument False) before offices
                ' are collected.
                Me.m別表_明細行と合計行リスト = trim特地加算_明細行(Me.m別表_明細行と合計行リスト, False)

                Dim cSql As New cSqlString
                ' Only total rows give office numbers; service type 99 rows are skipped when
                ' DlgPrintSyurui99 is set.
                For Each c請求明細 As c請求_基本 In m別表_明細行と合計行リスト
                    If c請求明細.Is合計行 = False Then
                        Continue For
                    End If
                    If PropRes.DlgPrintSyurui99 Then
                        If 99 = fc.ToInt(c請求明細.サービス種類, False) Then
                            Continue For
                        End If
                    End If

                    Dim eachJigyoNo As String = c請求明細.事業所番号
                    cSql.Add(eachJigyoNo, True, "", ",", "")
                Next

                ' In actual runs with no office found in the totals, offices come from the
                ' plan-side provision list instead.
                If iプランまたは実績 = en.プランまたは実績.実績 Then
                    If cSql.List.Length = 0 Then
                        '提供票があれば、それを適用する
                        Dim listTeikyohyoKiroku As List(Of c請求_基本) = Me.m請求計算情報.予定_提供票リスト
                        For Each Kiroku As c請求_基本 In listTeikyohyoKiroku
                            If PropRes.DlgPrintSyurui99 Then
                                If 99 = fc.ToInt(Kiroku.サービス種類, False) Then
                                    Continue For
                                End If
                            End If

                            Dim eachJigyoNo As String = Kiroku.事業所番号
                            cSql.Add(eachJigyoNo, True, "", ",", "")
                        Next
                    End If
                End If


                ' With per-office printing and no one-copy option, the provision slip prints for
                ' each office. Otherwise it prints once, for the first office that passes the
                ' office filter, and in one-copy mode ten zeros replace the office number in the
                ' key.
                Dim isPrint提供票 As Boolean = True

                For Each 事業所番号 As String In cSql.List

                    ' A non-empty ten-digit office setting skips every other office, for both the
                    ' slip and the table.
                    If "" <> 提供票や別表で指定事業所のみ印刷_事業所番号10桁 Then
                        If 提供票や別表で指定事業所のみ印刷_事業所番号10桁 <> 事業所番号 Then
                            Continue For
                        End If
                    End If

                    If PropRes.DlgPrintTeikyohyo Then
                        If isPrint提供票 Then
                            idx = ""
                            If PropRes.DlgPrintByJigyosyo Then
                                Dim idx_事業所番号 As String = 事業所番号
                                If PropRes.DlgPrintBy1CopyByJigyosyo Then
                                    idx_事業所番号 = "0000000000"
                                End If
                                idx = idx_事業所番号
                            End If
                            idx &= Me.m請求計算情報.Get利用提供票印刷時ソートキー(iソート順) & "_040_"
                            Me.Print利用提供票(en.利用票または提供票.提供票, iプランまたは実績, PropRes.DlgPrintSyurui99, Me.m請求計算情報, m印刷処理.PrintDataListOfList, idx, _
                                               False, "", New List(Of String), _
                                              groupKeysBy印刷CellList)
                        End If
                        If Not PropRes.DlgPrintByJigyosyo OrElse PropRes.DlgPrintBy1CopyByJigyosyo Then isPrint提供票 = False
                    End If

                    ' The attached table prints for each listed office and receives its office
                    ' number; in by-office mode that number heads the key even when the one-copy
                    ' option is on.
                    If PropRes.DlgPrintTeikyoBepyo Then

                        idx = ""

                        If PropRes.DlgPrintByJigyosyo Then
                            idx = 事業所番号
                        End If
                        idx &= Me.m請求計算情報.Get利用提供票印刷時ソートキー(iソート順) & "_050_"

                        Print利用提供票_別表(en.利用票または提供票.提供票, iプランまたは実績, PropRes.DlgPrintSyurui99, Me.m請求計算情報, Me.m別表_明細行と合計行リスト, m印刷処理.PrintDataListOfList, idx, 事業所番号, _
                                             False, "", New List(Of String), _
                                             groupKeysBy印刷CellList)
                    End If
                Next

            End If

        Catch ex As Exception
            ' The error message ends printing for this user only; Exec carries on with the next
            ' user because the exception does not propagate.
            MsgBox("利用・提供票／別表 印刷でエラーが発生しました。 - " & ex.Message)
        Finally
            c請求_基本._p利用票別表印刷のための計算中 = False
        End Try

    End Sub

#End Region

End Class
