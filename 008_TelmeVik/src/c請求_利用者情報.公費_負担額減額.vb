' Loads a user's public-expense (公費) and burden-reduction (負担額減額) entries for a target month, and
' derives short-stay day counts and a per-service-type office list from the schedule tables.
' Make公費情報 and Make負担額減額 each rebuild their instance list from rows whose validity overlaps the
' month and hand each row to a shared Add routine. They also copy the values of the last row read
' into the cached user record. Make負担額減額 then adjusts flags and rates across its entries, and the
' Get社福 getters and s_Set負担減額認定証情報 read the result. The short-stay and office methods first reset
' their fields and return early when 保険証情報 is missing or has no certification start.
Option Strict Off
Option Explicit On

Partial Public Class c請求_利用者情報

    ''' <summary>
    ''' Picks the plan-creation label. The all-nines office number is tested first, so a preventive
    ''' user with that number still gets "2.". Otherwise a preventive user gets "3.", and every
    ''' other case keeps "1.".
    ''' </summary>
    Public Shared Function Set作成区分(ByVal i事業所番号 As String, ByVal iIs予防 As Boolean) As String
        Dim R As String = "1. 居宅介護支援事業所作成"
        '☆2.依頼受付_62
        If "9999999999" = i事業所番号 Then
            R = "2. 被保険者自己作成"
        ElseIf iIs予防 Then
            R = "3. 介護予防支援事業者作成"
        End If
        Return R
    End Function
    '****************************************
    '利用者情報
    '****************************************

    '■基本情報

    '■公費情報

    Public Sub Make公費情報(ByVal i対象年月日 As DateTime, Optional ByVal adoObj As cAdo = Nothing)

        ' These month bounds feed the overlap test below, so a record counts if its validity
        ' touches any day of the month.
        Dim FromYMD As String = fc.d日付関係.西暦YMD(fc.d日付関係.月初(i対象年月日))
        Dim ToYMD As String = fc.d日付関係.西暦YMD(fc.d日付関係.月末(i対象年月日))

        Dim cashR利用者情報 As cCashRiyosya = mCashManager.Get利用者情報(Me.FK_利用者)
        ''2009/11/11:「2009/10/31以前」と「2009/10/31」の判断を容易にするため初期クリア
        If cashR利用者情報.PK_Key <> "" Then
            cashR利用者情報.プラン対象年月_KohiSeido = ""
            cashR利用者情報.プラン対象年月_KohiFutansyaNo = ""
            cashR利用者情報.プラン対象年月_KohiJukyusyaNo = ""
            cashR利用者情報.プラン対象年月_KohiKaisiBi = Nothing
            cashR利用者情報.プラン対象年月_KohiSyuryoBi = Nothing
        End If
        Me.公費リスト = New List(Of c請求_公費情報)()

        ' The overlap test is start <= month end and month start <= end. For example, a record
        ' running from the 15th of the prior month to the 3rd of this month qualifies. Single
        ' quotes in the user key are doubled before it is embedded.
        Dim Sql_Where As String = String.Format("[FK_利用者] = '{0}' And ([有効期間_開始] <= '{1}') And ('{2}' <= [有効期間_終了])", Replace(Me.FK_利用者, "'", "''"), ToYMD, FromYMD)
        If adoObj Is Nothing Then adoObj = fc.AdoObj_Seq
        ' While a lock is in progress, the update connection is used even if the caller passed an
        ' adoObj.
        If cAdo.Isロック中 Then adoObj = fc.AdoObj_Upd
        adoObj.GetRs_SelectAll("M_利用者情報_公費", Sql_Where, "")
        While adoObj.EOF = False
            Dim i項番 As Integer = 0
            Dim stKohi_InfX As c請求_公費情報.KOHI_INFX = New c請求_公費情報.KOHI_INFX
            ' Holds 100 flags indexed by service type code, which Get公費制度情報 fills for the 制度 as of
            ' the month-end date.
            Dim bytKoufu As Boolean() = New Boolean(99) {}
            c請求_公費情報.Get公費制度情報(adoObj.GetString("制度"), CDate(ToYMD), stKohi_InfX, bytKoufu)

            ' When hobetu is 10, every flag is cleared, so the entry is added with no covered
            ' service type.
            If stKohi_InfX.hobetu = 10 Then
                For i As Integer = 0 To bytKoufu.Length - 1
                    bytKoufu(i) = False
                Next
            End If
            Call Me.Add公費情報(i対象年月日, stKohi_InfX.hyojiIndex, adoObj.GetString("公費負担者番号"), adoObj.GetString("公費受給者番号"), adoObj.GetString("制度"), adoObj.GetDate("有効期間_開始"), adoObj.GetDate("有効期間_終了"), stKohi_InfX.percent, stKohi_InfX.IsHokenKyufuritu, Null2Int(adoObj.GetInt("利用者負担額")), adoObj.GetBoolean("支払い額は自社を優先する"), bytKoufu)

            ''2009/11/11:「2009/10/31以前」と「2009/10/31」の判断を容易にするため行う
            If cashR利用者情報.PK_Key <> "" Then
                cashR利用者情報.プラン対象年月_KohiSeido = adoObj.GetString("制度")
                cashR利用者情報.プラン対象年月_KohiFutansyaNo = adoObj.GetString("公費負担者番号")
                cashR利用者情報.プラン対象年月_KohiJukyusyaNo = adoObj.GetString("公費受給者番号")
                cashR利用者情報.プラン対象年月_KohiKaisiBi = adoObj.GetDate("有効期間_開始")
                cashR利用者情報.プラン対象年月_KohiSyuryoBi = adoObj.GetDate("有効期間_終了")
            End If
            adoObj.MoveNext()
        End While

    End Sub

    Public Sub Add公費情報(ByVal i対象年月 As DateTime, ByVal i項番 As Integer, ByVal i公費負担者番号 As String, ByVal i公費受給者番号 As String, ByVal i制度 As String, ByVal i有効期間_開始 As DateTime, ByVal i有効期間_終了 As DateTime, ByVal i公費の給付率 As Integer, ByVal iIs保険給付率考慮 As Boolean, ByVal i本人負担額 As Integer, ByVal is本人負担額は自社を優先する As Boolean, ByRef iサービス種類リスト() As Boolean)
        ' Appends to this instance's 公費リスト, which Make公費情報 recreates on each call.
        c請求_公費情報.Add(Me.公費リスト, i対象年月, i項番, i公費負担者番号, i公費受給者番号, i制度, i有効期間_開始, i有効期間_終了, i公費の給付率, iIs保険給付率考慮, i本人負担額, is本人負担額は自社を優先する, iサービス種類リスト)
    End Sub

    Public Sub Adj公費情報()
        c請求_公費情報.公費テーブル調整(Me.公費リスト)
    End Sub

    Public Sub Make負担額減額(ByVal i対象年月日 As DateTime, Optional ByVal adoObj As cAdo = Nothing)

        Dim FromYMD As String = fc.d日付関係.西暦YMD(fc.d日付関係.月初(i対象年月日))
        Dim ToYMD As String = fc.d日付関係.西暦YMD(fc.d日付関係.月末(i対象年月日))

        Dim cashR利用者情報 As cCashRiyosya = mCashManager.Get利用者情報(Me.FK_利用者)
        ''2009/11/11:「2009/10/31以前」と「2009/10/31」の判断を容易にするため初期クリア
        If cashR利用者情報.PK_Key <> "" Then
            cashR利用者情報.プラン対象年月_FutanSeido = ""
            cashR利用者情報.プラン対象年月_FutanKaisiBi = Nothing
            cashR利用者情報.プラン対象年月_FutanSyuryoBi = Nothing
        End If
        Me.負担額減額リスト = New List(Of c請求_負担額減額)()

        ' Datas and Datas2 are parallel arrays. A checked column sets its own two-digit code and
        ' also the code at the same position in Datas2, so both arrays must stay aligned.
        Dim Datas() As String = {"種類11_訪問介護", "種類12_訪問入浴", "種類13_訪問看護", "種類14_訪問リハ", "種類15_通所介護", "種類16_通所リハ", "種類17_用具貸与", "種類21_短期生活", "種類22_短期老健", "種類23_短期医療", "種類31_療養指導", "種類32_痴呆共同", "種類33_特定施設", "種類51_老人福祉施設", "種類71_地域密着夜間対応訪問介護", "種類72_地域密着通所介護", "種類73_小規模多機能", "種類38_短期痴呆共同", "種類77_複合型サービス", "種類76_定期巡回随時訪問介護看護"}
        Dim Datas2() As Integer = {61, 62, 63, 64, 65, 66, 67, 24, 25, 26, 34, 37, 35, 54, 71, 74, 75, 39, 77, 76}

        Dim Sql_Where As String = String.Format("[FK_利用者] = '{0}' And ([有効期間_開始] <= '{1}') And ('{2}' <= [有効期間_終了])", Replace(Me.FK_利用者, "'", "''"), ToYMD, FromYMD)
        If adoObj Is Nothing Then adoObj = fc.AdoObj_Seq
        If cAdo.Isロック中 Then adoObj = fc.AdoObj_Upd
        adoObj.GetRs_SelectAll("T_利用者情報_負担額", Sql_Where, "")
        While adoObj.EOF = False
            Dim Data = New Boolean(99) {}
            Dim iIndex As Integer
            For iIndex = 0 To Datas.Length - 1
                Dim item = Datas(iIndex)
                Dim isChecked = adoObj.GetBoolean(item)
                If isChecked Then
                    ' Mid is 1-based, so characters 3–4 of the column name give the code.
                    ' "種類11_訪問介護" yields 11, and together with Datas2(0)=61 it sets flags 11 and
                    ' 61.
                    Dim edaban = ToInt(Mid(item, 3, 2), False)
                    Data(edaban) = True
                    Data(Datas2(iIndex)) = True
                End If
            Next
            ' The rate stays 0 unless the text is numeric, in which case Val parses it.
            Dim sRate = adoObj.GetString("利用者負担割合_小数点付き")
            Dim Rate As Double = 0
            If (IsNumeric(sRate)) Then
                Rate = Val(sRate)
            End If
            Call Me.Add負担額減額(i対象年月日,
                              adoObj.GetString("制度"),
                              adoObj.GetDate("有効期間_開始"),
                              adoObj.GetDate("有効期間_終了"),
                              adoObj.GetString("助成費の支給方法"),
                              adoObj.GetDate("交付年月日"),
                              Rate,
                              Data,
                              adoObj.GetString("小数点以下の調整方法"),
                              Null2Int(adoObj.GetInt("社福_食費のみ_軽減率")),
                              Null2Int(adoObj.GetInt("社福_居住費のみ_軽減率")),
                              adoObj.GetString("軽減額の算定方法")
                              )

            If cashR利用者情報.PK_Key <> "" Then
                cashR利用者情報.プラン対象年月_FutanSeido = adoObj.GetString("制度")
                cashR利用者情報.プラン対象年月_FutanKaisiBi = adoObj.GetDate("有効期間_開始")
                cashR利用者情報.プラン対象年月_FutanSyuryoBi = adoObj.GetDate("有効期間_終了")
            End If

            adoObj.MoveNext()
        End While

        ' Runs only after every row is loaded. If any 制度 1 entry exists, the first 制度 2 entry
        ' loses flags 11, 61 and 71.
        For Each F社福 As c請求_負担額減額 In 負担額減額リスト
            If 1 = ToInt(F社福.制度, False) Then
                For Each F助成 As c請求_負担額減額 In 負担額減額リスト
                    If 2 = ToInt(F助成.制度, False) Then
                        F助成.減額対象_サービス種類リスト(11) = False
                        F助成.減額対象_サービス種類リスト(61) = False
                        F助成.減額対象_サービス種類リスト(71) = False
                        Exit For
                    End If
                Next
            End If

            ' For a 制度 3 entry, when the insurance limited benefit rate is 70, the rate becomes 70
            ' + (率 − 90) × 3. So 95 becomes 85, 90 becomes 70, and 100 stays 100.
            If 3 = ToInt(F社福.制度, False) Then
                If Me.保険証情報.制限給付率 = 70 Then
                    F社福.率 = 70 + (F社福.率 - 90) * 3
                End If
            End If
        Next
    End Sub

    Public Sub Add負担額減額(ByVal i対象年月日 As DateTime, ByVal i制度 As String, ByVal i有効期間_開始 As DateTime, ByVal i有効期間_終了 As DateTime, ByVal i助成費の支給方法 As String, ByVal i交付年月日 As DateTime _
    , ByVal i率 As Double, ByRef iサービス種類リスト() As Boolean _
   , ByVal i小数点以下の調整方法 As String, ByVal i社福_食費のみ_軽減率 As Integer, ByVal i社福_居住費のみ_軽減率 As Integer _
   , ByVal i軽減額の算定方法 As String)

        Call c請求_負担額減額.Add(Me.負担額減額リスト, i対象年月日, i制度, i有効期間_開始, i有効期間_終了, i助成費の支給方法, i交付年月日, i率, iサービス種類リスト, i小数点以下の調整方法, i社福_食費のみ_軽減率, i社福_居住費のみ_軽減率, i軽減額の算定方法)
    End Sub

    ''' <summary>
    ''' Returns the value from the first 制度 2 entry, or 0 when there is none. The two getters below
    ''' follow the same rule.
    ''' </summary>
    Public Function Get社福_小数点以下調整値() As Double
        For Each cSHN As c請求_負担額減額 In 負担額減額リスト
            If 2 = ToInt(cSHN.制度, False) Then Return cSHN._p小数点以下調整値
        Next
        Return 0
    End Function

    Public Function Get社福_食費のみ_軽減率() As Integer
        For Each cSHN As c請求_負担額減額 In 負担額減額リスト
            If 2 = ToInt(cSHN.制度, False) Then Return cSHN.社福_食費のみ_軽減率
        Next
        Return 0
    End Function

    Public Function Get社福_居住費のみ_軽減率() As Integer
        For Each cSHN As c請求_負担額減額 In 負担額減額リスト
            If 2 = ToInt(cSHN.制度, False) Then Return cSHN.社福_居住費のみ_軽減率
        Next
        Return 0
    End Function


    ''' <summary>
    ''' Copies 制度 2 entries into the 社福軽減 fields and 制度 3 entries into the 減額認定 fields. If several
    ''' entries share a 制度, the last one wins.
    ''' </summary>
    Public Sub s_Set負担減額認定証情報(ByVal i請求書データ As cデータ_請求_利用者請求書)
        For Each c負減 As c請求_負担額減額 In 負担額減額リスト

            With i請求書データ
                If 2 = ToInt(c負減.制度, False) Then
                    ' CInt rounds the Double rate to the nearest integer, with ties going to even.
                    .社福軽減_利用者負担分_軽減率 = CInt(c負減.率)
                    .社福軽減_居住費のみ_軽減率 = c負減.社福_居住費のみ_軽減率
                    .社福軽減_食費のみ_軽減率 = c負減.社福_食費のみ_軽減率

                    ' Only indices from 11 upward are copied, so target slots 0–10 keep their
                    ' previous contents.
                    For Ind As Integer = 11 To c負減.減額対象_サービス種類リスト.Length - 1
                        .社福軽減_利用者負担分_対象サービス種類(Ind) = c負減.減額対象_サービス種類リスト(Ind)
                    Next
                End If

                If 3 = ToInt(c負減.制度, False) Then
                    .減額認定_利用者負担助成_軽減率 = CInt(c負減.率)

                    For Ind As Integer = 11 To c負減.減額対象_サービス種類リスト.Length - 1
                        .減額認定_利用者負担助成_対象サービス種類(Ind) = c負減.減額対象_サービス種類リスト(Ind)
                    Next
                End If

            End With
        Next
    End Sub

    '-----------------------------------------------------------------------------------
    '[124-147] 表示内容の数値：【前月までの　日数】欄に対する算入
    '-----------------------------------------------------------------------------------


    Public Sub Set前月までのサービス種類別利用事業所情報(ByVal i対象年月日 As DateTime, ByVal isPlanOrJisseki As en.プランまたは実績)
        ''2009/12/29分科会
        ReDim m事業所リスト.優先JigyosyoList(99)
        ' The ReDim above has already emptied all 100 per-type lists, so an early exit leaves no
        ' offices listed.
        If Me.保険証情報 Is Nothing OrElse IsNullDate(Me.保険証情報.認定有効期間_開始) Then Exit Sub

        Dim R As String
        ' This is the last day of the previous month. Plans are selected whose target month is on
        ' or before it and whose state is not '試算'.
        Dim 前月の月末 As Date = fc.d日付関係.月末(fc.d日付関係.翌月または前月(i対象年月日, -1))

        ''スケジュールデータの抽出
        Const sSqlGet_PlanMain As String = "Select [PK_プラン_メイン] From [{0}] {1} [FK_利用者] = '{2}' And [ケアプラン_状態] <> '試算' And [ケアプラン_対象年月] <= '{3}'"
        R = String.Format(sSqlGet_PlanMain, "T_予定管理_月単位情報", mAdo.AdoMakeSqlWhere("", False), Replace(Me.FK_利用者, "'", "''"), CStr(fc.d日付関係.西暦YM_Int(前月の月末)))

        Dim cAdoObj As cAdo = fc.AdoObj_Seq

        cAdoObj.GetRs(R)
        ' Turns the selected plan keys into the condition text placed after the WHERE prefix,
        ' matched against FK_メイン. An empty result means no plan qualified.
        Dim 所属の偶然対象PlanString As String = New cSqlString().AddText_Ado(cAdoObj, "PK_プラン_メイン", "FK_メイン", False, "'", ",")
        If "" = 所属の偶然対象PlanString Then
            Exit Sub
        End If

        ''単位数管理(予定)
        Dim TableName As String = "T_予定管理_単位数管理"
        If isPlanOrJisseki = en.プランまたは実績.実績 Then
            TableName = "T_実績管理_単位数管理"
        End If
        Const sSqlGet_ScheduleTopT As String = "Select * From [{0}] {1} {2}"
        ' Reads the unit-management rows of those plans from the plan or result table chosen
        ' above.
        R = String.Format(sSqlGet_ScheduleTopT, TableName, mAdo.AdoMakeSqlWhere("", False), 所属の偶然対象PlanString, fc.d日付関係.西暦YM_Int(前月の月末), mAdo.AdoMakeSqlWhere("", False), Me.FK_利用者)
        cAdoObj.GetRs(R)
        ''サービス種類ごとに事業所を3つまで設定する
        '----------------------------------------------------------------------------------------


        Dim iSvType As Integer
        Dim iData_FK_事業所 As String
        While Not cAdoObj.EOF
            ' The service type code indexes the 100-slot array, so it must fall within 0–99.
            iSvType = ToInt(cAdoObj.GetString("サービス種類コード"), False)
            iData_FK_事業所 = cAdoObj.GetString("FK_サービス提供事業所番号")

            If Mid(iData_FK_事業所, 1, 4) = "3030" Then
                iData_FK_事業所 = iData_FK_事業所
            End If

            If m事業所リスト.優先JigyosyoList(iSvType) Is Nothing Then
                m事業所リスト.優先JigyosyoList(iSvType) = New List(Of cCashJigyosyo)()
            End If
            With m事業所リスト.優先JigyosyoList(iSvType)

                ' Each service type keeps at most 3 offices, in the order they are first met in
                ' the rows.
                If .Count < 3 Then
                    Dim i As Integer = 0
                    For i = 0 To .Count - 1
                        If m事業所リスト.優先JigyosyoList(iSvType)(i).PK_サービス事業者 = iData_FK_事業所 Then
                            Exit For
                        End If
                    Next
                    ' After a full pass with no match, the loop variable equals .Count, so this
                    ' test means the office is not yet listed. With an empty list the loop never
                    ' runs, and i=0 > -1 still passes.
                    If i > .Count - 1 Then
                        Dim cJigyousyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(iData_FK_事業所)
                        fc._Assert("" <> cJigyousyo.PK_サービス事業者, "FK_事業所が見つからない - " & iData_FK_事業所)
                        ' The office is added only when the cache lookup returns it with a
                        ' non-empty 有効フラグ. An office that is not found is skipped here.
                        If "" <> cJigyousyo.PK_サービス事業者 AndAlso "" <> cJigyousyo.有効フラグ Then
                            .Add(cJigyousyo)
                        End If
                    End If

                End If

            End With
            cAdoObj.MoveNext()
        End While
    End Sub


    Private Sub calc短期系_印刷用_前月までの利用日数()
        短期系日数_前月までの利用日数 = 制度改正直前の短期入所利用_日数
        ' The baseline from 制度改正直前の短期入所利用_日数 set above is what remains when there is no insurance
        ' data.
        If Me.保険証情報 Is Nothing OrElse IsNullDate(Me.保険証情報.認定有効期間_開始) Then Exit Sub

        Dim 認定開始_YMD As Date = Me.保険証情報.認定有効期間_開始

        ' This is the last moment of the day before the billing month starts, so the whole
        ' previous month is covered.
        Dim 前月末_YMD As Date = fc.d日付関係.月末_最終時間(fc.d日付関係.翌日または前日(Me.請求年月_月初, -1))
        ' Selects result rows from the certification start through the previous month's end whose
        ' service type begins with 2 or with 38 or 39.
        For Each cAdoObj As cAdo In New SelectAll("T_実績管理_居宅_月間",
        String.Format("[FK_利用者] = '{0}' And [サービス開始日時] Between '{1}' And '{2}' And ('2' = SubString([対象_サービス種類], 1, 1) Or '38' = SubString([対象_サービス種類], 1, 2) Or '39' = SubString([対象_サービス種類], 1, 2))", Replace(Me.FK_利用者, "'", "''"), 認定開始_YMD, 前月末_YMD), "", fc.AdoObj_Seq)
            Dim c月間DB As New c月間DB_データ
            ' Each stay that is not over 30 days adds the whole days from start to end plus one.
            ' For example, the 5th at 10:00 to the 7th at 10:00 adds 3.
            c月間DB.LoadData_Ado(cAdoObj, en.プランまたは実績.実績)
            ''2009/10/29分科会 30日を超えるスケジュールは日数カウントをはずす
            If c月間DB.Is30日超スケジュール Then Continue For

            短期系日数_前月までの利用日数 += DateDiff(DateInterval.Day, c月間DB.サービス開始日時, c月間DB.サービス終了日時) + 1
        Next
    End Sub

    '前月末時点の日数情報
    Public Sub Calc前月までの短期利用日数情報(ByVal isプランまたは実績 As en.プランまたは実績, ByVal i対象年月日 As DateTime)
        短期系日数_前月末時点の連続利用日数 = 0
        短期系日数_前月末時点のサービス種類 = ""
        If Me.保険証情報 Is Nothing OrElse IsNullDate(Me.保険証情報.認定有効期間_開始) Then Exit Sub
        ''スケジュールデータの抽出

        Dim 前月の月末 As Date = fc.d日付関係.月末(fc.d日付関係.翌月または前月(i対象年月日, -1))
        ' Start of a 30-day window ending at the previous month's last day. Stays starting earlier
        ' are clipped to it further down.
        Dim 前月の月末から30の前日 As Date = fc.d日付関係.翌日または前日(前月の月末, -30)
        ' The plan names set here are replaced just below with the 実績 names, so the 実績 tables are
        ' the ones queried.
        Dim 月単位 As String = "T_予定管理_月単位情報"
        Dim 居宅月間 As String = "T_予定管理_居宅月間"
        Dim 月単位PK As String = "PK_プラン_メイン"
        Dim 居宅月間FK As String = "FK_プラン_メイン"
        Dim 月単位AND As String = "[ケアプラン_状態] = '確定'"
        Dim 月単位対象年月 As String = "ケアプラン_対象年月"
        月単位 = "T_実績管理_月単位情報"
        居宅月間 = "T_実績管理_居宅_月間"
        月単位PK = "PK_実績_メイン"
        居宅月間FK = "FK_実績_メイン"
        月単位AND = "[実績_状態] Is Not Null"
        月単位対象年月 = "実績_対象年月"

        ' Selects result months for the user, from the window start's month through the previous
        ' month, whose 実績_状態 is set.
        Dim sSqlGet_DateBlock As String = "Select [" & 月単位PK & "] From [{0}] {1} [FK_利用者] = '{2}' And " & 月単位AND & " And [" & 月単位対象年月 & "] Between '{3}' And '{4}'"
        Dim Sql_GetPK_Plan_Main As String = String.Format(sSqlGet_DateBlock, 月単位, mAdo.AdoMakeSqlWhere("", False), Replace(Me.FK_利用者, "'", "''"), CStr(fc.d日付関係.西暦YM_Int(前月の月末から30の前日)), CStr(fc.d日付関係.西暦YM_Int(前月の月末)))

        Dim cAdoObj As cAdo = fc.AdoObj_Seq
        cAdoObj.GetRs(Sql_GetPK_Plan_Main)

        Dim 所属の偶然対象PlanString As String = New cSqlString().AddText_Ado(cAdoObj, 月単位PK, 居宅月間FK, False, "'", ",")
        ' With no result months, the consecutive count stays 0 and only the cumulative total up to
        ' last month is computed.
        If "" = 所属の偶然対象PlanString Then
            短期系日数_前月までの利用日数 = 制度改正直前の短期入所利用_日数

            calc短期系_印刷用_前月までの利用日数()
            Exit Sub
        End If

        ' Keeps stays whose start or end falls in the window and whose type is 2x, 38 or 39,
        ' excluding service names that begin with "30日超".
        Const sSqlGet_Sche As String = "Select * From [{0}] {1} {2} And ([サービス開始日時] Between '{3}' And '{4}' Or  [サービス終了日時] Between '{3}' And '{4}') And ((Substring([対象_サービス種類], 1, 1) = '2' And (SubString([対象_サービスコード名称], 1, 4) <> '30日超')) Or ((Substring([対象_サービス種類], 1, 2) = '38' Or Substring([対象_サービス種類], 1, 2) = '39') And (SubString([対象_サービスコード名称], 1, 4) <> '30日超')))"
        Dim Sql_Sche As String = String.Format(sSqlGet_Sche, 居宅月間,
        mAdo.AdoMakeSqlWhere("", False), 所属の偶然対象PlanString _
        , fc.d日付関係.西暦YMDHMS(前月の月末から30の前日) _
        , fc.d日付関係.西暦YMD(前月の月末) & " 23:59:59" _
        , mAdo.AdoMakeSqlWhere("P", False) _
         , Me.FK_利用者
        )
        cAdoObj.GetRs(Sql_Sche)

        Dim day日付 As Integer()
        ' Each slot is an offset back from the previous month's last day: 0 is that day, 1 the day
        ' before, and so on up to 60. day連続 counts how many rows hit a slot with the same type.
        ReDim day日付(60)
        Dim day連続 As Integer()
        ReDim day連続(UBound(day日付))

        While Not cAdoObj.EOF
            Dim data開始 As Date = cAdoObj.GetDate("サービス開始日時")
            Dim data終了 As Date = cAdoObj.GetDate("サービス終了日時")
            If data開始 < 前月の月末から30の前日 Then data開始 = 前月の月末から30の前日
            ' A stay ending on the previous month's last day sets the reported service type. If
            ' several do, the last row read wins.
            If fc.d日付関係.西暦YMD(data終了) = fc.d日付関係.西暦YMD(前月の月末) Then
                短期系日数_前月末時点のサービス種類 = cAdoObj.GetString("対象_サービス種類")
            End If

            ' Data日数 is the clipped start's offset and data前月からのすう is the end date's offset, and
            ' the loop fills slots from the first down to the second. A stay starting 4 days
            ' before month end and ending on it fills slots 4 to 0.
            Dim Data日数 As Integer = DateDiff(DateInterval.Day, data開始, 前月の月末)
            If Data日数 < 40 Then
                Dim data前月からのすう As Integer = DateDiff(DateInterval.Day, CDate(fc.d日付関係.西暦YMD(data終了)), 前月の月末)
                For index As Integer = Data日数 To data前月からのすう Step -1
                    Dim dataSvType As Integer = ToInt(cAdoObj.GetString("対象_サービス種類"), False)
                    ' A slot already holding the same type has its count raised. A different type
                    ' replaces it and the count restarts at 1.
                    If 0 < day日付(index) AndAlso day日付(index) = dataSvType Then
                        day連続(index) += 1
                    Else
                        day日付(index) = dataSvType
                        day連続(index) = 1
                    End If
                Next
            End If
            cAdoObj.MoveNext()
        End While

        ' Walks back from the previous month's last day, adding counts while the type matches slot
        ' 0. An empty slot 0 means no stay reached the month end, so the result is 0.
        For index As Integer = 0 To day日付.Length - 1
            If day日付(index) = 0 OrElse day日付(index) <> day日付(0) Then
                Exit For
            End If
            短期系日数_前月末時点の連続利用日数 += day連続(index)
        Next
        ' The cumulative total up to last month is computed in both branches.
        calc短期系_印刷用_前月までの利用日数()
    End Sub

    Public Sub Calc当月分短期利用日数(ByRef i月間スケジュールリスト As List(Of c月間DB_データ))
        短期系日数_当月初からの連続利用日数 = 0
        短期系日数_当月初からのサービス種類 = ""
        短期系日数_当月の利用日数 = 0
        If Me.保険証情報 Is Nothing OrElse IsNullDate(Me.保険証情報.認定有効期間_開始) Then Exit Sub

        ' Slots are indexed by the values 日付D_Int returns, and slot 1 is treated as the month's
        ' first day.
        Dim Data種類(40) As Integer
        Dim Data連続(UBound(Data種類)) As Integer
        For Each 月間情報 As c月間DB_データ In i月間スケジュールリスト
            With 月間情報
                Dim dataSvType As Integer = ToInt(.対象_サービス種類, False)
                ' Schedules that are not short-stay, or that run past 30 days, add nothing.
                If False = .Is短期系 Then Continue For
                If .Is30日超スケジュール Then Continue For
                Dim Start As Integer = fc.d日付関係.日付D_Int(.サービス開始日時)
                Dim Endd As Integer = fc.d日付関係.日付D_Int(.サービス終了日時)
                ' Every day of every qualifying schedule adds 1 to the month total, including days
                ' where stays overlap.
                For day As Integer = Start To Endd
                    If 0 < Data種類(day) AndAlso Data種類(day) = dataSvType Then
                        Data連続(day) += 1
                    Else
                        ' On a type clash, the slot takes the new type only if it is empty or the
                        ' type matches day 1. Otherwise the earlier type stays, but the count
                        ' still restarts at 1.
                        If 0 = Data種類(day) OrElse (dataSvType = Data種類(1)) Then
                            ''初日はサービス種類を優先する
                            Data種類(day) = dataSvType
                        End If

                        Data連続(day) = 1
                    End If
                    短期系日数_当月の利用日数 += 1
                Next
            End With
        Next
        If Data種類(1) > 0 Then
            短期系日数_当月初からのサービス種類 = CStr(Data種類(1))
        End If
        ' Adds up counts from day 1 forward while the type matches day 1, stopping at the first
        ' gap or change. A month that does not start with a stay gives 0.
        For day As Integer = 1 To Data種類.Length - 1
            If Data種類(day) > 0 AndAlso Data種類(day) = Data種類(1) Then
                短期系日数_当月初からの連続利用日数 += Data連続(day)
            Else
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Resets the schedule lists and the current-month counters. The previous-month counters keep
    ''' their values.
    ''' </summary>
    Public Sub Clearスケジュール情報()

        予定_月間スケジュールリスト = New List(Of c請求_基本)()
        実績_月間スケジュールリスト = New List(Of c請求_基本)()

        予定_提供票リスト = New List(Of c請求_基本)()
        実績_提供票リスト = New List(Of c請求_基本)()

        予定_別表リスト = New List(Of c請求_基本)()
        実績_別表リスト = New List(Of c請求_基本)()

        表示印刷用_提供票リスト = New List(Of 提供票_予定と実績_マージ後の１行)()

        短期系日数_当月初からのサービス種類 = ""
        短期系日数_当月初からの連続利用日数 = 0
        短期系日数_当月の利用日数 = 0

    End Sub

    ''' <summary>
    ''' Clears only the plan lists or only the result lists, as isプランor実績 selects. It then passes
    ''' each row into Makeサービス種類別スケジュール_リスト追加 and builds the provision sheet list with the print
    ''' sort, returning True when it finishes.
    ''' </summary>
    Public Function Makeスケジュールリスト_Ado(ByVal adoObj As cAdo, ByRef i月単位情報 As c請求_月単位情報, ByVal isプランor実績 As en.プランまたは実績) As Boolean
        Dim MainList As List(Of c請求_基本) = New List(Of c請求_基本)()
        Dim 別表_地密_定期巡回 As List(Of c請求_基本) = New List(Of c請求_基本)()

        With Me
            If en.プランまたは実績.プラン = isプランor実績 Then
                .予定_月間スケジュールリスト.Clear()
                .予定_提供票リスト.Clear()
            Else
                .実績_月間スケジュールリスト.Clear()
                .実績_提供票リスト.Clear()
            End If


            While adoObj.EOF = False
                '-----------------------------------------------------------------------------------------
                Dim iスケジュールObj As c月間DB_データ = New c月間DB_データ
                ' Loads the current row. The loop reads the recordset through to EOF, so the
                ' caller should pass it positioned at the first row.
                Call iスケジュールObj.LoadData_Ado(adoObj, isプランor実績)

                Call Makeサービス種類別スケジュール_リスト追加(i月単位情報, iスケジュールObj, isプランor実績)

                adoObj.MoveNext()
            End While

            For Ind As Integer = 0 To MainList.Count - 1
                If en.プランまたは実績.プラン = isプランor実績 Then
                    .予定_月間スケジュールリスト.Insert(0, MainList(Ind))
                Else
                    .実績_月間スケジュールリスト.Insert(0, MainList(Ind))
                End If
            Next
            For Ind As Integer = 0 To 別表_地密_定期巡回.Count - 1
                If en.プランまたは実績.プラン = isプランor実績 Then
                    Continue For
                End If
            Next
            Call Make提供票リスト(en.ソート_請求_基本.印刷用_事業所別_時間順_短期系_用具_特地加算, isプランor実績, False)
        End With
        Return True
    End Function

    ''' <summary>
    ''' Finds the earliest-starting schedule with the same service type number and office. On ties
    ''' the first in list order is kept, because only a strictly earlier start replaces it.
    ''' </summary>
    Private Function get初回加算_初日以外はなしにする(ByVal サービス番号 As Integer, ByVal iスケジュールObj As c月間DB_データ, ByVal w月間DBリスト As List(Of c月間DB_データ)) As String
        ''同じサービス種類且つ同じ事業所の中で最も早いスケジュールを探す

        Dim R As String
        Dim data初回年月 As Date
        Dim data初回Obj As c月間DB_データ = Nothing
        data初回年月 = Nothing

        For Each iObj As c月間DB_データ In w月間DBリスト

            If サービス番号 = ToInt(iObj.対象_サービス種類, False) AndAlso iスケジュールObj.FK_サービス事業所 = iObj.FK_サービス事業所 Then
                If IsNullDate(data初回年月) Then
                    data初回年月 = iObj.サービス開始日時
                    data初回Obj = iObj
                ElseIf iObj.サービス開始日時 < data初回年月 Then
                    data初回年月 = iObj.サービス開始日時
                    data初回Obj = iObj
                End If
            End If
        Next

        ''初日以外のスケジュールは初回加算を「1.なし」にする
        R = iスケジュールObj.I初回加算用_get初回加算_値_byサービス番号(サービス番号)
        If iスケジュールObj.Equals(data初回Obj) = False Then
            R = "1.なし"
        End If
        Return R
    End Function
End Class
