' Reacts to the billing calculation's notice that total rows are ready. It builds the row list for
' the provision-slip attachment table and fills the unit and amount fields that printing reads.
' Rows are filtered, summed by Sum単位数_金額 into member fields, then corrected by subtracting add-on
' and limit-exempt rows. When a target office number is set, the same summing runs for the total
' rows of every other office. In home-support mode those figures are folded into one synthetic
' other-office row, plus a limit-exempt row when needed. A helper joins the flagged service types
' of total rows into a string.
Imports TelmeVik.c請求ロジック
Imports FcReports
Imports TelmeVik.cFormPrintData

Imports FcFaxProvider
Imports TelmeVik.c提供票別表FAX


Partial Public Class c印刷_利用提供票_別表

#Region "インスタンス等"

#End Region

#Region "保持変数_編集などを行う可能性のある値"

    '単位数---------------------------------

    '金額-----------------------------------

    '単位数---------------------------------
    '単位数_その他事業所分_種類支給限度基準を超える単位数 
    '単位数_その他事業所分_種類支給限度内単位数
    '単位数_その他事業所分_区分支給限度基準を超える単位数 
    '単位数_その他事業所分_区分支給限度内（単位数）
    '単位数_その他事業所分_区分支給限度対象外単位数

    '金額-----------------------------------

    '定数-----------------------------------
    'A 他事業所計
    'B 他事業所限度対象外

#End Region


#Region "記録管理to請求用"

    ''' <summary>
    ''' 合計行の作成完了時に、別表の明細行と合計行リストを作成し、単位数と金額を集計する。
    ''' </summary>
    ''' <param name="i別表_合計行リスト">別表の合計行リスト</param>
    Private Sub m請求計算情報_Notify合計行作成完了(ByVal is予定または実績 As en.プランまたは実績, ByRef i別表_合計行リスト As List(Of c請求_基本), ByRef i公費リスト As List(Of c請求_公費情報), ByRef i単位数管理DB_リスト As List(Of c単位数管理DB_データ), ByVal is提供票別表 As Boolean) Handles m請求計算情報.Notify合計行作成完了

        ' The list is recreated on each notification, so rows from an earlier run are not carried
        ' into this one.
        m別表_明細行と合計行リスト = New List(Of c請求_基本)
        For Each r合計行 As c請求_基本 In i別表_合計行リスト
            'サービス提供モードであるか
            If Isサービス提供モード AndAlso Not (mCashManager.Get自社情報().Is自社_サービス提供事業所(ToInt(r合計行.サービス種類, False), r合計行.FK_事業所)) Then
                Continue For
            End If

            ' Detail rows for area add-ons or care-worker improvement add-ons are dropped;
            ' non-detail or total rows of those kinds stay and are handled by the subtraction loop
            ' below.
            If r合計行.Is合計行 = False AndAlso
                r合計行.Is明細行 = True AndAlso
                (r合計行.Is特地加算行や中山間地域行 OrElse r合計行.Is介護職員処遇改善加算行) Then
                Continue For
            End If
            m別表_明細行と合計行リスト.Add(r合計行)
        Next
        'チェック済 合計行作成
        Dim i利用者負担分 As Integer()
        ' Sum単位数_金額 takes these as buffers; the user-share array has 100 slots and the DB list
        ' starts as Nothing.
        i利用者負担分 = New Integer(99) {}
        Dim w単位数管理DB_リスト As List(Of c単位数管理DB_データ)
        w単位数管理DB_リスト = Nothing

        Dim w請求計算情報 As c請求_利用者情報 = m請求計算情報

        Dim i全サービス As List(Of c請求_基本)
        i全サービス = m別表_明細行と合計行リスト

        Dim is未作成の行がある As Boolean
        is未作成の行がある = False

        'サービスの計算結果を「請求」に集計
        w請求計算情報.Sum単位数_金額(i全サービス, i利用者負担分, w単位数管理DB_リスト, m単位数_利用分, m単位数_種類支給限度基準を超える単位数, m単位数_種類支給限度内, m単位数_区分支給限度基準を超える単位数, m単位数_区分支給限度内, m単位数_区分支給限度対象外単位数,
                      m金額_費用総額, m金額_保険負担分, m金額_公費負担分, m金額_利用者負担分, m金額_利用者負担_全額自費分, is未作成の行がある)


        ' Starts from the used units; the loop below removes rows that should not count as service
        ' units.
        m単位数_サービス単位数_金額 = m単位数_利用分

        '提供票別表送信票印刷用
        If is提供票別表 Then
            ' With no target office number, the per-office slip figures are left as they are.
            If Not String.IsNullOrEmpty(m処理対象_事業所番号) Then
                ' Existing entries for the office are removed first so Add does not fail on a
                ' duplicate key; the latest run for an office replaces the earlier one.
                If m請求計算情報.提供票別表送信票印刷用_予定単位数By事業所番号.ContainsKey(m処理対象_事業所番号) Then
                    m請求計算情報.提供票別表送信票印刷用_予定単位数By事業所番号.Remove(m処理対象_事業所番号)
                    m請求計算情報.提供票別表送信票印刷用_国保請求単位数By事業所番号.Remove(m処理対象_事業所番号)
                    m請求計算情報.提供票別表送信票印刷用_超過単位数By事業所番号.Remove(m処理対象_事業所番号)
                End If
                m請求計算情報.提供票別表送信票印刷用_予定単位数By事業所番号.Add(m処理対象_事業所番号, m単位数_利用分)
                m請求計算情報.提供票別表送信票印刷用_超過単位数By事業所番号.Add(m処理対象_事業所番号, m単位数_区分支給限度基準を超える単位数)
                ' National-insurance claim units are used units minus the excess over the category
                ' limit, e.g. 1200 used with 200 over gives 1000.
                m請求計算情報.提供票別表送信票印刷用_国保請求単位数By事業所番号.Add(m処理対象_事業所番号, m単位数_利用分 - m単位数_区分支給限度基準を超える単位数)
            End If
        End If


        For Each r請求 As c請求_基本 In m別表_明細行と合計行リスト
            With r請求
                ' Only add-on rows, limit-exempt detail rows and home medical management total
                ' rows pass; every other row is skipped.
                If .Is特地加算行や中山間地域行 OrElse .Is介護職員処遇改善加算行 Then
                ElseIf .Is明細行の限度基準対象外サービス = True Then
                ElseIf .Is居宅療養管理指導行 AndAlso .Is合計行 Then
                Else
                    Continue For
                End If
                ' Rows for schedules beyond 30 days stay in the list but are not subtracted.
                If .Is30日超スケジュール Then
                    Continue For
                End If

                ' Example: 1000 used units and one add-on row with 50 units and 0 excess leave
                ' service units at 950, with the excess total unchanged.
                m単位数_サービス単位数_金額 -= .公費含むサービス単位数_金額(0)
                m単位数_サービス単位数_金額 -= .区分支給限度基準を超える単位数
                m単位数_区分支給限度基準を超える単位数 -= .区分支給限度基準を超える単位数

            End With
        Next


#Region "他の事業所分"

        ' Other-office figures are computed only when a target office is set, since they are
        ' defined relative to it.
        If m処理対象_事業所番号 <> "" Then
            Dim r他事業所分 As New List(Of c請求_基本)
            Dim i他事業所処理対象以外_利用者負担分 As Integer()
            i他事業所処理対象以外_利用者負担分 = New Integer(100) {}
            Dim i他事業所処理対象以外_単位数管理DB_リスト As New List(Of c単位数管理DB_データ)
            Dim i他事業所処理対象以外利用料_他保険分 As Double = 0
            Dim i他事業所_公費合計 As Integer = 0

            ' Reads the unfiltered input list, so the service-provision and add-on filters above
            ' do not apply here; only total rows of other offices are taken.
            For Each r請求 As c請求_基本 In i別表_合計行リスト
                With r請求
                    If .Is合計行 = False OrElse .事業所番号 = m処理対象_事業所番号 Then
                        Continue For
                    End If

                    ' Units of types 31 and 34 are summed separately and later subtracted from the
                    ' synthetic row's service units.
                    If .intサービス種類 = 31 OrElse
                        .intサービス種類 = 34 Then '₋再掲
                        i他事業所_公費合計 += .公費含むサービス単位数_金額(0)
                    End If

                    r他事業所分.Add(r請求)
                    ' The benefit rate kept is that of the last other-office row in list order.
                    i他事業所処理対象以外利用料_他保険分 = .保険給付率
                End With
            Next

            If r他事業所分.Count > 0 Then


                ' Sums into the other-office member fields with separate buffers, so the target
                ' office's totals above are not overwritten.
                Dim w請求 As c請求_利用者情報 = w請求計算情報

                '単位数
                Dim i他事業所_全サービス As List(Of c請求_基本)
                i他事業所_全サービス = r他事業所分

                Dim is他事業所_未作成の行がある As Boolean
                is他事業所_未作成の行がある = False

                'サービスの計算結果を「請求」に集計
                w請求.Sum単位数_金額(i他事業所_全サービス, i他事業所処理対象以外_利用者負担分, i他事業所処理対象以外_単位数管理DB_リスト,
                                                m単位数_その他事業所分_利用分, m単位数_その他事業所分_種類支給限度基準を超える単位数, m単位数_その他事業所分_種類支給限度内,
                                              m単位数_その他事業所分_区分支給限度基準を超える単位数, m単位数_その他事業所分_区分支給限度内, m単位数_その他事業所分_区分支給限度対象外単位数,
                                              m金額_その他事業所分_費用総額, m金額_その他事業所分_保険負担分, m金額_その他事業所分_公費負担分, m金額_その他事業所分_利用者負担分, m金額_その他事業所分_利用者負担_全額自費分, is他事業所_未作成の行がある)


                For Each r請求 As c請求_基本 In r他事業所分
                    With r請求

                        ' Unlike the target-office pass, only add-on rows are subtracted here;
                        ' limit-exempt and home medical management rows stay counted.
                        If .Is特地加算行や中山間地域行 OrElse .Is介護職員処遇改善加算行 Then
                        Else
                            Continue For
                        End If
                        If .Is30日超スケジュール Then
                            Continue For
                        End If
                        m単位数_その他事業所分_利用分 -= .公費含むサービス単位数_金額(0)
                        m単位数_その他事業所分_区分支給限度基準を超える単位数 -= .区分支給限度基準を超える単位数
                        m単位数_その他事業所分_利用分 -= .区分支給限度基準を超える単位数
                    End With
                Next

                ' Only home-support mode replaces the list with the target office's rows plus
                ' synthetic summary rows; other modes keep the list built above.
                If Is居宅支援モード Then
                    ' A blank row is built with the same constructor arguments as the limit-exempt
                    ' row below, then filled field by field.
                    Dim r介護給付合計分 As New c請求_基本("", "", "", "", "", "", "", "", "", "", "", "", 0, "", False, False, False, "", False, "", False, False, "", "11")
                    With r介護給付合計分
                        .Is合計行 = True
                        .Is明細行 = True
                        .サービス種類 = ""
                        .保険給付率 = i他事業所処理対象以外利用料_他保険分
                        .提供票用_事業所名 = "他事業所"
                        .サービス名称 = mConst名称_他事業所計      '■★

                        ' Example: 800 other-office units, 100 of them from types 31 and 34, give
                        ' 700.
                        .公費含むサービス単位数_金額(0) = m単位数_その他事業所分_利用分 - i他事業所_公費合計
                        .種類支給限度基準を超える単位数 = m単位数_その他事業所分_種類支給限度基準を超える単位数
                        .公費含む種類支給限度基準内単位数(0) = m単位数_その他事業所分_種類支給限度内

                        .区分支給限度基準を超える単位数 = m単位数_その他事業所分_区分支給限度基準を超える単位数
                        .公費含む区分支給限度基準内単位数(0) = m単位数_その他事業所分_区分支給限度内

                        .公費含む区分支給限度対象外_単位数(0) = m単位数_その他事業所分_区分支給限度対象外単位数
                        .費用総額 = m金額_その他事業所分_費用総額
                        .保険給付額 = m金額_その他事業所分_保険負担分
                        .利用者負担額_保険対象分 = m金額_その他事業所分_利用者負担分
                        .利用者負担額_全額自費分 = m金額_その他事業所分_利用者負担_全額自費分

                    End With

                    ' The list is rebuilt from the unfiltered input, keeping every row of the
                    ' target office, detail or total, in input order.
                    m別表_明細行と合計行リスト.Clear()
                    For Each r他事業所 As c請求_基本 In i別表_合計行リスト
                        If r他事業所.事業所番号 <> m処理対象_事業所番号 Then
                            Continue For
                        End If
                        m別表_明細行と合計行リスト.Add(r他事業所)
                    Next

                    m別表_明細行と合計行リスト.Add(r介護給付合計分)

                    ' A second synthetic row is added only when the other offices have
                    ' limit-exempt units.
                    If r介護給付合計分.公費含む区分支給限度対象外_単位数(0) > 0 Then
                        Dim r限度対象外 As New c請求_基本("", "", "", "", "", "", "", "", "", "", "", "", 0, "", False, False, False, "", False, "", False, False, "", "11")
                        With r限度対象外
                            .Is合計行 = True
                            .Is明細行 = True
                            .サービス種類 = ""
                            .保険給付率 = i他事業所処理対象以外利用料_他保険分
                            .提供票用_事業所名 = r介護給付合計分.提供票用_事業所名
                            .サービス名称 = mConst名称_他事業所計_限度対象外  '■★

                            Dim SS As Integer
                            For SS = 0 To 8
                                If SS = 0 Then
                                    ' Fresh nine-element arrays are assigned on the first pass,
                                    ' before indices 0 to 8 are written.
                                    .公費含むサービス単位数_金額 = {0, 0, 0, 0, 0, 0, 0, 0, 0}
                                    .公費含む回数 = {0, 0, 0, 0, 0, 0, 0, 0, 0}
                                    .公費含む区分支給限度基準内単位数 = {0, 0, 0, 0, 0, 0, 0, 0, 0}
                                    .公費含む区分支給限度対象外_単位数 = {0, 0, 0, 0, 0, 0, 0, 0, 0}
                                    .公費含む種類支給限度基準内単位数 = {0, 0, 0, 0, 0, 0, 0, 0, 0}
                                End If
                                ' Limit-exempt units move into the service-unit column with the
                                ' same counts, and all limit columns are zeroed, so this row adds
                                ' nothing to them.
                                .公費含むサービス単位数_金額(SS) = r介護給付合計分.公費含む区分支給限度対象外_単位数(SS)
                                .公費含む回数(SS) = r介護給付合計分.公費含む回数(SS)
                                .公費含む区分支給限度基準内単位数(SS) = 0
                                .公費含む区分支給限度対象外_単位数(SS) = 0
                                .公費含む種類支給限度基準内単位数(SS) = 0
                            Next SS

                            '公費
                            Dim ss公費 As Integer
                            ' Public-expense billing and co-payment are reset to zeroed
                            ' three-element arrays; when the source array is empty the loop does
                            ' not run and the constructed arrays stay.
                            For ss公費 = 0 To r介護給付合計分.公費請求額.Length - 1
                                If ss公費 = 0 Then
                                    .公費請求額 = {0, 0, 0}
                                    .公費本人負担額 = {0, 0, 0}
                                End If
                                .公費請求額(ss公費) = 0
                                .公費本人負担額(ss公費) = 0
                            Next ss公費
                        End With
                        m別表_明細行と合計行リスト.Add(r限度対象外)

                    End If

                End If

            End If

        End If

#End Region

    End Sub
#End Region


    ''' <summary>
    ''' Takes total rows only and adds each service type whose flag is set in kohiSyuruiList,
    ''' indexed by the integer service type. The result is joined by cSqlString, with a comma passed
    ''' as the separator argument.
    ''' </summary>
    Private Function editKohiSyuruiList(ByRef i別表_合計行リスト As List(Of c請求_基本), ByRef kohiSyuruiList As Boolean()) As String
        Dim str公費の種類 = New cSqlString

        For Each r請求 As c請求_基本 In i別表_合計行リスト
            With r請求
                If .Is合計行 = False Then
                    Continue For
                End If

                If kohiSyuruiList(ToInt(.サービス種類, False)) Then
                    str公費の種類.Add(CStr(ToInt(.サービス種類, False)), True, "", ",", "")
                End If

            End With
        Next

        Return str公費の種類.Text("", False, True)


    End Function


End Class
