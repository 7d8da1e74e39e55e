' Computes the month's billing figures for the schedule screen, once for the plan and once for the
' actual records, and hands the merged provision rows to the client form's view. calc請求計算 drives
' the shared m請求計算情報 object through a fixed order: clear, optional medical-insurance
' reconciliation, per-month info, provision lists, appendix lists, surcharge unit copying, merge,
' preferred-office ordering and a one-time proration warning. While that object builds total rows
' it raises Notify合計行作成完了, which disp請求計算後の単位数_金額表示 handles to sum units and amounts and refresh
' office lists, buttons and short-stay day counters. InvokeLoadData keeps non-empty filter keys
' and reloads data with them.
Option Strict Off
Option Explicit On

Imports TelmeVik.c請求_特地加算

Partial Public Class c予定管理_スケジュール画面
    Inherits c画面_基本


    '2010/07/15

    Private Sub calc請求計算(Optional ByVal isメッセージ表示可能 As Boolean = True)

        '----------------------------------------------------
        Dim iプラン_別表_明細行と合計行リスト As New List(Of c請求_基本)
        Dim i実績_別表_明細行と合計行リスト As New List(Of c請求_基本)
        '----------------------------------------------------
        With m請求計算情報

            ' With no user key nothing is computed and the screen keeps whatever it showed before.
            If "" = .FK_利用者 Then Exit Sub

            ' Runs before any list below is filled, so rows from an earlier call cannot mix into
            ' this one.
            .Clearスケジュール情報()

            '---------------------------------------------------

            If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then

                ' IIf returns Object; with Option Strict Off it is converted back to the enum, so
                ' the medical calculation follows the mode the screen is showing.
                m請求計算情報_医療.Calc医療_請求計算_利用者請求書など(IIf(Me.Is実績, en.プランまたは実績.実績, en.プランまたは実績.プラン))

                m請求計算情報_医療.make予定スケジュール画面_指示期間表示_開始終了日(Me.Is実績)

                ' Both plan and actual lists are reconciled, whatever mode the screen is in.
                For Each iプランまたは実績 In New en.プランまたは実績() {en.プランまたは実績.プラン, en.プランまたは実績.実績}
                    Dim i月間DB_データ_List = m請求計算情報.DB月間プラン_リスト
                    If iプランまたは実績 = en.プランまたは実績.実績 Then i月間DB_データ_List = m請求計算情報.DB月間実績_リスト

                    Dim i医療_月間DB_データ_リスト = m請求計算情報_医療.DB月間予定_リスト
                    If iプランまたは実績 = en.プランまたは実績.実績 Then i医療_月間DB_データ_リスト = m請求計算情報_医療.DB月間実績_リスト

                    ' Walks backwards so RemoveAt(i) does not shift the indexes of rows not yet
                    ' visited.
                    For i = i月間DB_データ_List.Count - 1 To 0 Step -1

                        Dim mIsSatis更新キーあり As Boolean = False
                        ' Only rows already linked to a medical record are checked; rows whose
                        ' link is Nothing stay untouched.
                        If Not i月間DB_データ_List(i)._医療_月間DB_データ Is Nothing Then
                            Dim iData = i月間DB_データ_List(i)
                            For Each iDara In i医療_月間DB_データ_リスト
                                ' Medical rows with an empty key are skipped, so two empty keys
                                ' never count as a match.
                                If "" = iDara.更新キー Then Continue For
                                If iDara.更新キー = iData.更新キー Then
                                    ' The link is replaced by the freshly calculated medical row
                                    ' with the same key; the first match wins.
                                    i月間DB_データ_List(i)._医療_月間DB_データ = iDara
                                    mIsSatis更新キーあり = True
                                    Exit For
                                End If
                            Next

                            ' A linked row with no matching medical row is dropped. Example: plan
                            ' rows 3, row 2 linked under key A, no medical row has key A: the list
                            ' shrinks to 2 rows.
                            If mIsSatis更新キーあり = False Then
                                i月間DB_データ_List.RemoveAt(i)
                            End If

                        End If
                    Next
                Next
            End If

            ' Both flags are set unconditionally, so both the plan and the actual branches below
            ' run on every call; each branch resets its own flag to False.
            Me.mIsNeed請求計算_実績 = True
            Me.mIsNeed請求計算_プラン = True
            ' New Integer(99) gives 100 zeroed slots (0 to 99), fresh on every call; the event
            ' handler passes it to Sum単位数_金額.
            mサービス種類別単位数リスト = New Integer(99) {}

            If Me.mIsNeed請求計算_プラン Then

            End If

            If Me.mIsNeed請求計算_実績 Then

            End If

            ' Set only by the plan pass, so the actual pass runs its own check only when the plan
            ' pass did not set it.
            Dim mIsCheck居宅療養ⅠorⅡの回数 As Boolean = False

            '---------------------------------------------------------------
            If mIsNeed請求計算_プラン Then
                mIsNeed請求計算_プラン = False

                ' The plan pass marks both weekly and monthly plan lists; the actual pass below
                ' marks only the monthly list.
                c請求_月単位情報.s_Set訪問看護_２回超スケジュール(.DB週間プラン_リスト)
                c請求_月単位情報.s_Set訪問看護_２回超スケジュール(.DB月間プラン_リスト)

                ' Proration data must exist before rows are added to the per-service-type
                ' schedules.
                .Make初期_日割情報(.DB月間プラン_リスト, .DB月単位情報_プラン)


                For Each iData As c月間DB_データ In .DB月間プラン_リスト
                    .Makeサービス種類別スケジュール_リスト追加(.DB月単位情報_プラン, iData, en.プランまたは実績.プラン)
                Next
                ' Copies each resolved service code and name back onto the monthly DB row with the
                ' same 更新キー; the first match wins, and rows with no match keep their earlier
                ' values.
                For Each i予定_月間スケジュール As c請求_基本 In m請求計算情報.予定_月間スケジュールリスト
                    For Each iData As c月間DB_データ In .DB月間プラン_リスト
                        If i予定_月間スケジュール.更新キー = iData.更新キー Then
                            iData.対象_サービスコード = i予定_月間スケジュール.サービスコード
                            iData.対象_サービスコード名称 = i予定_月間スケジュール.サービス名称
                            Exit For
                        End If
                    Next
                Next

                If Me.check居宅療養ⅠorⅡの回数(.DB月間プラン_リスト) Then
                    '2009/08/04
                    'ショートステイの居宅療養Ⅰ！！
                    mIsCheck居宅療養ⅠorⅡの回数 = True
                End If

                Dim iIsカラ = False
                If Me.Is実績 = True Then
                Else
                End If

                ' Month info and the unit list are rebuilt from the current rows before Make提供票リスト
                ' reads them.
                .DB月単位情報_プラン.Set月単位情報_再設定(.DB月間プラン_リスト)
                .Makeサービス種類別単位数リスト初期化(.DB月間プラン_リスト, .DB月単位情報_プラン, .DB単位数管理プラン_リスト)


                .Make提供票リスト(en.ソート_請求_基本.画面表示用_時間順_短期系_用具_特地加算, en.プランまたは実績.プラン, fc.Is小規模多機能版_認証済み)
                ' The medical insurance count is taken from the provision list just built.
                c画面_請求_医療保険請求.Calc_医療_本体の保険分回数(Me.m請求計算情報.予定_提供票リスト, .DB月単位情報_プラン)

                ' Reset here; disp請求計算後の単位数_金額表示 assigns it whenever m請求計算情報 raises Notify合計行作成完了.
                Me.m別表_明細行と合計行リスト = Nothing
                iプラン_別表_明細行と合計行リスト = .Make別表リスト(en.プランまたは実績.プラン, iIsカラ, False)

                ' Each surcharge provision row (special-area, hilly-area office or user,
                ' staff-treatment improvement) takes over-limit units from the first appendix
                ' total row with the same service type, office and surcharge kind. Example: a
                ' provision row with 0 units matched to a total row holding 120 over-limit units
                ' ends with 120.
                For Each iプラン_提供票 In .予定_提供票リスト

                    '特別な利用料（特地)の1つ1つを、利用票で取得した、特地合計行の単位データから差し込む
                    If iプラン_提供票.Is特地加算行や中山間地域行 OrElse
                                        iプラン_提供票.Is介護職員処遇改善加算行 Then
                        For Each i別表_明細 In iプラン_別表_明細行と合計行リスト
                            If i別表_明細.Is合計行 = False Then Continue For
                            ' Service types are compared as numbers through fc.ToInt rather than
                            ' as text.
                            If fc.ToInt(iプラン_提供票.サービス種類, False) <> fc.ToInt(i別表_明細.サービス種類, False) Then Continue For
                            If iプラン_提供票.FK_事業所 <> i別表_明細.FK_事業所 Then Continue For

                            ' The empty branches mean the surcharge kinds agree on both sides; any
                            ' other pairing falls to Else and is skipped.
                            If iプラン_提供票.Is特地加算行 AndAlso
                                i別表_明細.Is特地加算行 Then
                            ElseIf iプラン_提供票.Is中山間地域_事業所加算行 AndAlso
                                i別表_明細.Is中山間地域_事業所加算行 Then
                            ElseIf iプラン_提供票.Is中山間地域_利用者加算行 AndAlso
                                i別表_明細.Is中山間地域_利用者加算行 Then
                            ElseIf iプラン_提供票.Is介護職員処遇改善加算行 AndAlso
                                i別表_明細.Is介護職員処遇改善加算行 Then
                            Else
                                Continue For
                            End If

                            ' Rows flagged as beyond 30 days get no units added here; they are
                            ' handled in the later pass that copies unit amounts.
                            If iプラン_提供票.Is30日超スケジュール Then
                            Else
                                iプラン_提供票.区分支給限度基準を超える単位数 += i別表_明細.区分支給限度基準を超える単位数
                            End If

                            Exit For
                        Next
                    End If
                Next

                If Not Me.m別表_明細行と合計行リスト Is Nothing Then
                End If

            End If

            ' Mirrors the plan pass for actual records, but Make別表リスト receives whether the screen
            ' is in plan mode instead of iIsカラ.
            If mIsNeed請求計算_実績 Then
                mIsNeed請求計算_実績 = False

                c請求_月単位情報.s_Set訪問看護_２回超スケジュール(.DB月間実績_リスト)

                .Make初期_日割情報(.DB月間実績_リスト, .DB月単位情報_実績)


                For Each iData As c月間DB_データ In .DB月間実績_リスト
                    .Makeサービス種類別スケジュール_リスト追加(.DB月単位情報_実績, iData, en.プランまたは実績.実績)
                Next

                For Each i実績_月間スケジュール As c請求_基本 In .実績_月間スケジュールリスト
                    For Each iData As c月間DB_データ In .DB月間実績_リスト
                        If i実績_月間スケジュール.更新キー = iData.更新キー Then
                            iData.対象_サービスコード = i実績_月間スケジュール.サービスコード
                            iData.対象_サービスコード名称 = i実績_月間スケジュール.サービス名称
                            Exit For
                        End If
                    Next
                Next

                If mIsCheck居宅療養ⅠorⅡの回数 = False Then
                    If Me.check居宅療養ⅠorⅡの回数(.DB月間実績_リスト) Then
                    End If
                End If

                ' True only when the screen is in plan mode.
                Dim iIsプランあり As Boolean = False
                If Me.Isプラン = True Then
                    iIsプランあり = True
                Else
                End If

                .DB月単位情報_実績.Set月単位情報_再設定(.DB月間実績_リスト)
                .Makeサービス種類別単位数リスト初期化(.DB月間実績_リスト, .DB月単位情報_実績, .DB単位数管理実績_リスト)


                .Make提供票リスト(en.ソート_請求_基本.画面表示用_時間順_短期系_用具_特地加算, en.プランまたは実績.実績, fc.Is小規模多機能版_認証済み)
                m請求計算情報.実績_提供票リスト = Me.m請求計算情報.実績_提供票リスト
                c画面_請求_医療保険請求.Calc_医療_本体の保険分回数(Me.m請求計算情報.実績_提供票リスト, .DB月単位情報_実績)

                i実績_別表_明細行と合計行リスト = .Make別表リスト(en.プランまたは実績.実績, iIsプランあり, False)

                For Each i実績_提供票 In .実績_提供票リスト

                    '特別な利用料（特地)の1つ1つを、利用票で取得した、特地合計行の単位データから差し込む
                    If i実績_提供票.Is特地加算行や中山間地域行 OrElse
                        i実績_提供票.Is介護職員処遇改善加算行 Then
                        For Each i別表_明細 In i実績_別表_明細行と合計行リスト
                            If i別表_明細.Is合計行 = False Then Continue For
                            If fc.ToInt(i実績_提供票.サービス種類, False) <> fc.ToInt(i別表_明細.サービス種類, False) Then Continue For
                            If i実績_提供票.FK_事業所 <> i別表_明細.FK_事業所 Then Continue For

                            If i実績_提供票.Is特地加算行 AndAlso
                                i別表_明細.Is特地加算行 Then
                            ElseIf i実績_提供票.Is中山間地域_事業所加算行 AndAlso
                                i別表_明細.Is中山間地域_事業所加算行 Then
                            ElseIf i実績_提供票.Is中山間地域_利用者加算行 AndAlso
                                i別表_明細.Is中山間地域_利用者加算行 Then
                            ElseIf i実績_提供票.Is介護職員処遇改善加算行 AndAlso
                                i別表_明細.Is介護職員処遇改善加算行 Then
                            Else
                                Continue For
                            End If

                            If i実績_提供票.Is30日超スケジュール Then
                            Else
                                i実績_提供票.区分支給限度基準を超える単位数 += i別表_明細.区分支給限度基準を超える単位数
                            End If
                            Exit For
                        Next
                    End If
                Next

                If Not Me.m別表_明細行と合計行リスト Is Nothing Then
                End If
            End If

            ' Runs after both provision lists exist; it fills 表示印刷用_提供票リスト, which the steps below
            ' reorder and display.
            .提供票データリスト_マージ()


            ' Index 0 pairs the plan provision rows with the plan appendix, index 1 pairs the
            ' actual rows with the actual appendix, so x picks one pair.
            Dim i予定_実績_提供票Lst = New List(Of c請求_基本)() {.予定_提供票リスト, .実績_提供票リスト}
            Dim i予定_実績_別表リスト = New List(Of c請求_基本)() {iプラン_別表_明細行と合計行リスト, i実績_別表_明細行と合計行リスト}
            ' Sets the first unit amount of each surcharge row, welfare equipment excluded, from
            ' the matching appendix total row. Unlike the earlier loop, the beyond-30-days flag
            ' must also agree, and for such rows the over-limit units overwrite it. Example: a
            ' flagged row matched to a total row with 45 over-limit units ends with 45.
            For x = 0 To i予定_実績_提供票Lst.Length - 1
                For Each i別表_合計行 In i予定_実績_提供票Lst(x)
                    Dim iMeisai = i別表_合計行
                    If iMeisai.Is特地加算行や中山間地域行 OrElse
                        iMeisai.Is介護職員処遇改善加算行 Then

                        If iMeisai.Is福祉用具 Then Continue For
                        For Each i別表_明細 In i予定_実績_別表リスト(x)
                            If iMeisai.Is特地加算行 AndAlso
                                i別表_明細.Is特地加算行 Then
                            ElseIf iMeisai.Is中山間地域_事業所加算行 AndAlso
                                i別表_明細.Is中山間地域_事業所加算行 Then
                            ElseIf iMeisai.Is中山間地域_利用者加算行 AndAlso
                                i別表_明細.Is中山間地域_利用者加算行 Then
                            ElseIf iMeisai.Is介護職員処遇改善加算行 AndAlso
                                i別表_明細.Is介護職員処遇改善加算行 Then
                            Else
                                Continue For
                            End If

                            If i別表_明細.Is合計行 = False Then Continue For
                            If fc.ToInt(i別表_明細.サービス種類, False) <> fc.ToInt(iMeisai.サービス種類, False) Then Continue For
                            If i別表_明細.FK_事業所 <> iMeisai.FK_事業所 Then Continue For
                            If i別表_明細.Is30日超スケジュール <> iMeisai.Is30日超スケジュール Then Continue For
                            iMeisai.公費含むサービス単位数_金額(0) = i別表_明細.公費含むサービス単位数_金額(0)
                            If iMeisai.Is30日超スケジュール Then
                                iMeisai.公費含むサービス単位数_金額(0) = i別表_明細.区分支給限度基準を超える単位数
                            End If
                            Exit For
                        Next

                    End If
                Next
            Next


            ' Two passes form a stable split: rows of the preferred office first, then the rest,
            ' each in original order. Example: offices A, B, A with A preferred become A, A, B.
            If PropIni.IsDebug提供票画面_指定事業所優先表示 Then


                Dim i表示印刷用_提供票リスト = New List(Of c請求_利用者情報.提供票_予定と実績_マージ後の１行)
                '指定事業所提供票を先頭に
                For Each i提供票_マージ済み In .表示印刷用_提供票リスト
                    ' The office code comes from the plan row, then from the actual row, else it
                    ' stays empty, so rows without any code land in the second group unless the
                    ' preferred code is also empty.
                    Dim i事業所コード As String = ""
                    If i提供票_マージ済み.予定_提供票 IsNot Nothing AndAlso _
                            "" <> i提供票_マージ済み.予定_提供票.FK_事業所 Then
                        i事業所コード = i提供票_マージ済み.予定_提供票.FK_事業所
                    ElseIf i提供票_マージ済み.実績_提供票 IsNot Nothing AndAlso _
                            "" <> i提供票_マージ済み.実績_提供票.FK_事業所 Then
                        i事業所コード = i提供票_マージ済み.実績_提供票.FK_事業所
                    End If
                    If Me.m提供票_指定表示優先事業所_FK_事業所 = i事業所コード Then
                        i表示印刷用_提供票リスト.Add(i提供票_マージ済み)
                    End If
                Next
                For Each i提供票_マージ済み In .表示印刷用_提供票リスト
                    Dim i事業所コード As String = ""
                    If i提供票_マージ済み.予定_提供票 IsNot Nothing AndAlso _
                        "" <> i提供票_マージ済み.予定_提供票.FK_事業所 Then
                        i事業所コード = i提供票_マージ済み.予定_提供票.FK_事業所
                    ElseIf i提供票_マージ済み.実績_提供票 IsNot Nothing AndAlso _
                        "" <> i提供票_マージ済み.実績_提供票.FK_事業所 Then
                        i事業所コード = i提供票_マージ済み.実績_提供票.FK_事業所
                    End If
                    If Me.m提供票_指定表示優先事業所_FK_事業所 <> i事業所コード Then
                        i表示印刷用_提供票リスト.Add(i提供票_マージ済み)
                    End If
                Next
                .表示印刷用_提供票リスト = i表示印刷用_提供票リスト
            End If


            ' Shown at most once per screen instance: the flag is set after the loop even when no
            ' message appeared or dialogs were not allowed.
            If Me.mIs日割警告メッセージ表示済み = False Then

                For Each i単位数 In System.Enum.GetValues(GetType(en.月単位_サービス種類))

                    ' Every value of the monthly service-type enum is checked as an Integer
                    ' against the month's rows, insurance card and mid-month public-fund date.
                    Dim iサービス種類メッセ = m請求計算情報._p予定または実績_月単位情報DBデータ.f_Check日割期間_月単位サービス(CType(i単位数, Integer), m請求計算情報._p予定または実績_月間DBデータ_リスト, m請求計算情報.保険証情報, _
                        c請求_公費情報.f_Get公費月途中_日付(m請求計算情報.公費リスト, m請求計算情報.請求年月_月初), _
                        c請求_月単位情報.enチェックオプション_月単位サービス.全てをチェック, Nothing)

                    ' Only the first service type with messages is reported, and only its first
                    ' message, because the loop exits after the dialog.
                    If 0 < iサービス種類メッセ.Count Then
                        If isメッセージ表示可能 = True Then
                            Dim msg As New MsgBox_FC(fc.d日付関係.和暦YM(m請求計算情報.請求年月_月初, False) _
                                             & "分 【" & c請求_基本.Getサービス種類名称(CType(i単位数, Integer), en.Getサービス種類名称_オプション.番号つき) & "】" _
                                             & vbCr & iサービス種類メッセ(0), _
                                             vbOKOnly, "月間個人予定(実績)", "", "", "閉じる", True)
                            msg.ShowDialog(クライアントForm)
                            Exit For
                        End If
                    End If
                Next
                Me.mIs日割警告メッセージ表示済み = True
            End If

            ' The list is reshaped one last time before the view receives it.
            .表示印刷用_提供票リスト = m請求計算情報.f_do市町村加算行スリム化や通所利用減算行や初期加算行の移動(True, .表示印刷用_提供票リスト)
            クライアントForm.Myビュー_提供票1.利用提供票_予定と実績マージ済み_リスト = .表示印刷用_提供票リスト

        End With



    End Sub
    ''' <summary>
    ''' Counts monthly rows of service type 31 or 34 whose service code is 1101, 1111 or 1112; the
    ''' type is compared as a number through fc.ToInt.
    ''' </summary>
    Private Function check居宅療養ⅠorⅡの回数(ByVal iリスト As List(Of c月間DB_データ)) As Boolean

        Dim iCnt = 0
        For Each i月間data In iリスト
            If 31 <> fc.ToInt(i月間data.対象_サービス種類, False) AndAlso _
               34 <> fc.ToInt(i月間data.対象_サービス種類, False) Then Continue For

            If "1101" = i月間data.対象_サービスコード OrElse _
                "1111" = i月間data.対象_サービスコード OrElse _
                "1112" = i月間data.対象_サービスコード Then
            Else
                Continue For
            End If

            iCnt += 1
        Next


        Return False
    End Function

    ''' <summary>
    ''' Handles Notify合計行作成完了 from m請求計算情報. It keeps the total rows for this screen, sums units and
    ''' amounts into the locals below, then updates the limit warning, the office unit list,
    ''' per-office buttons, amount labels and the short-stay day labels.
    ''' </summary>
    Private Sub disp請求計算後の単位数_金額表示(ByVal is予定または実績 As en.プランまたは実績, _
                ByRef i別表_合計行リスト As List(Of c請求_基本), ByRef i公費リスト As List(Of c請求_公費情報), _
                ByRef io単位数管理DB_リスト As List(Of c単位数管理DB_データ), _
                ByVal is提供票別表 As Boolean) Handles m請求計算情報.Notify合計行作成完了

        m別表_明細行と合計行リスト = i別表_合計行リスト

        Dim i対象サービス合計単位数 = 0

        Dim i保険給付対象額 As Integer
        Dim i対象サービス合計金額 As Integer
        Dim i公費額合計 As Integer
        Dim i給付管理単位数 As Integer
        Dim i利用者負担額 As Integer
        Dim i保険者請求分 As Integer
        Dim i公費_利用者請求分 As Integer
        Dim i利用者負担額_公費超過分 As Integer

        クライアントForm.lbl単位数_99.BringToFront()


        With m請求計算情報

            ' The locals go into Sum単位数_金額 along with the shared per-type array, and are read back
            ' afterwards for display.
            .Sum単位数_金額(i別表_合計行リスト, _
                 mサービス種類別単位数リスト, io単位数管理DB_リスト, _
                 i対象サービス合計単位数, i保険給付対象額, i対象サービス合計金額, _
                 i公費額合計, i給付管理単位数, i利用者負担額, i保険者請求分, _
                 m金額_保険負担分_介護, m金額_公費負担分_介護, m金額_利用者負担分_介護, i公費_利用者請求分, False, _
                 i利用者負担額_公費超過分)

            With クライアントForm

                '2011/04/28
                If fc.Isサービス提供モード Then

                    ' The limit check applies only when at least one total row is not a medical
                    ' home-nursing service.
                    Dim i対象外サービスあり = False
                    For Each i対象 In i別表_合計行リスト
                        If mAdo_Welnolio.Is医療訪問看護_サービスコード(i対象.サービス種類) = False Then
                            i対象外サービスあり = True
                            Exit For
                        End If
                    Next

                    If i対象外サービスあり Then
                        ' Warns only when the mode matches the tab: plan on the monthly plan tab,
                        ' actual on the monthly actual tab; otherwise the GoTo skips it. Example:
                        ' limit 16,765 and 17,000 units gives 235 units over.
                        If m請求計算情報.保険証情報.月内_最高支給限度額 < i給付管理単位数 Then
                            If Run.MinorNo = en.タブシート_番号.予定管理_月間個人予定 AndAlso _
                                                      is予定または実績 = en.プランまたは実績.プラン Then

                            ElseIf Run.MinorNo = en.タブシート_番号.実績管理_月間個人実績 AndAlso _
                                           is予定または実績 = en.プランまたは実績.実績 Then
                            Else
                                GoTo Lbl_最大限度超え対象外
                            End If

                            Dim i対象サービス合計単位数超過額 = i給付管理単位数 - m請求計算情報.保険証情報.月内_最高支給限度額

                            ' No dialog is shown while cAdo.Isロック中 is True.
                            If cAdo.Isロック中 = False Then
                                MsgBox("給付管理単位数が限度(" & Format(m請求計算情報.保険証情報.月内_最高支給限度額, "#,##0") & ")を、" _
                                 & Format(i対象サービス合計単位数超過額, "#,##0") & " 単位オーバーしています。" & vbCr & vbCr _
                                 & "画面下部のサービス種類・事業所別リストの「給付管理ボタン」をクリック" & vbCr _
                                 & "して限度を超えないように設定してください。")
                            End If
                        End If
Lbl_最大限度超え対象外:
                    End If


                End If

                '事業所別_表示用単位数リスト

                Me.m事業所別_表示用単位数リスト = c表示用_事業所別単位数.Make表示用事業所_サービス種類別リスト(io単位数管理DB_リスト)
                ' Same stable split as for the provision rows: preferred office first, then the
                ' others, turned back into an array.
                If PropIni.IsDebug提供票画面_指定事業所優先表示 Then
                    Dim i事業所コードLst As New List(Of c表示用_事業所別単位数)
                    '指定事業所提供票を先頭に
                    For Each iData In m事業所別_表示用単位数リスト
                        If iData.FK_事業所番号 = m提供票_指定表示優先事業所_FK_事業所 Then
                            i事業所コードLst.Add(iData)
                        End If
                    Next

                    For Each iData In m事業所別_表示用単位数リスト
                        If iData.FK_事業所番号 <> m提供票_指定表示優先事業所_FK_事業所 Then
                            i事業所コードLst.Add(iData)
                        End If
                    Next
                    m事業所別_表示用単位数リスト = i事業所コードLst.ToArray
                End If

                ' Rebuilt with one entry per office; each value is the office's index as text with
                ' an empty display name.
                With .lst事業所別_単位数
                    Dim i優先事業所選択比 = -1
                    .ListClear()
                    For i = 0 To Me.m事業所別_表示用単位数リスト.Length - 1
                        .ListAdd(New cComboData("", CStr(i)))
                        If m提供票_指定表示優先事業所_FK_事業所 = m事業所別_表示用単位数リスト(i).FK_事業所番号 Then
                            i優先事業所選択比 = i
                        End If

                    Next
                    If 0 <= i優先事業所選択比 Then
                    End If

                    .Refresh()
                End With



                ' Each button slot x matches office entry x; slots past the end of the list hide
                ' their limit button and checkbox. The loop length follows m優先ボタン_List, so the
                ' other button lists are indexed up to that length.
                For x = 0 To m優先ボタン_List.Length - 1
                    Dim i福祉用品Taiou = False
                    If x < m事業所別_表示用単位数リスト.Length Then
                        If CInt(31) = m事業所別_表示用単位数リスト(x).サービス種類 OrElse _
                            CInt(34) = m事業所別_表示用単位数リスト(x).サービス種類 Then

                            i福祉用品Taiou = True
                        End If
                    End If

                    m優先ボタン_List(x).Visible = False


                    ' The limit button shows only for users outside the own company, on a filled
                    ' slot whose service type is neither 31 nor 34.
                    m制限給付ボタン_List(x).Visible = Not (m請求計算情報.保険証情報.Is自社の利用者 OrElse _
                                x >= m事業所別_表示用単位数リスト.Length OrElse _
                                i福祉用品Taiou = True)
                    ' The checkbox appears only in actual mode and only on filled slots.
                    m実施チェックボックス_List(x).Visible = (Me.Is実績 AndAlso _
                                                                    x < m事業所別_表示用単位数リスト.Length)


                Next


                ' The user's share is shown net of the public-fund excess, and the amount is the
                ' insurance-covered sum plus the public-fund total.
                dispGrp単位数情報や負担金額(i対象サービス合計単位数, i利用者負担額 - i利用者負担額_公費超過分, _
                                 i給付管理単位数, i公費額合計 + i保険給付対象額)


                ' Calling the toggle handler directly redraws the amounts according to the
                ' toggle's current state.
                Call クライアントForm_btn利用者負担額トグルボタンClick(m利用者負担額トグル_ボタン, Nothing)

            End With

        End With

        With クライアントForm


            .日数_前月末までの連続利用分.Text = m請求計算情報.短期系日数_前月末時点の連続利用日数 & " 日"
            .日数_当月初からの連続利用分.Text = m請求計算情報.短期系日数_当月初からの連続利用日数 & " 日"

            ' Continuous days are this month's days, plus last month's end-of-month run when the
            ' service types agree numerically, or when nothing started this month but a run was
            ' open at month end. Example: 10 days then 25 days of the same type give 35.
            Dim i継続利用日数 = m請求計算情報.短期系日数_当月初からの連続利用日数
            If "" <> m請求計算情報.短期系日数_当月初からのサービス種類 AndAlso _
                fc.ToInt(m請求計算情報.短期系日数_前月末時点のサービス種類, False) = fc.ToInt(m請求計算情報.短期系日数_当月初からのサービス種類, False) Then
                '同じサービス種類の場合
                i継続利用日数 += m請求計算情報.短期系日数_前月末時点の連続利用日数
            ElseIf "" = m請求計算情報.短期系日数_当月初からのサービス種類 AndAlso _
               "" <> m請求計算情報.短期系日数_前月末時点のサービス種類 Then
                i継続利用日数 += m請求計算情報.短期系日数_前月末時点の連続利用日数
            End If
            .日数_継続利用分.Text = i継続利用日数 & " 日"
            .日数_継続利用分.ForeColor = Color.Black

            If Run.MajorNo <> en.タブボタン_番号.TOP画面 Then
                '30日超えている場合警告表示
                If 30 < i継続利用日数 AndAlso fc.Is居宅支援モード = True Then
                    If cAdo.Isロック中 = False Then
                        MsgBox("ショートステイの連続日数が３０日を超えています。")

                    End If
                    .日数_継続利用分.ForeColor = Color.FromArgb(192, 0, 0)
                End If

            End If

            ' The screen's own labels copy the client form's text and colour so both show the same
            ' values.
            mLblショート日数_前月末連続利用分_数値.Text = .日数_前月末までの連続利用分.Text
            mLblショート日数_当月初連続利用分_数値.Text = .日数_当月初からの連続利用分.Text
            mLblショート日数_継続利用分_数値.Text = .日数_継続利用分.Text
            mLblショート日数_継続利用分_数値.ForeColor = .日数_継続利用分.ForeColor

            ' Label14 turns dark red as soon as any office has over-limit units, and black
            ' otherwise.
            .Label14.ForeColor = Color.Black
            For Each i単位数情報 In Me.m事業所別_表示用単位数リスト
                If 0 < i単位数情報.単位数_超過分 Then
                    .Label14.ForeColor = Color.FromArgb(192, 0, 0)
                    Exit For
                End If
            Next

        End With

    End Sub

    ''' <summary>
    ''' Empty arguments keep the earlier values, so a call with no arguments reloads with the last
    ''' filter; mFindStr acts as a format string whose slots 0 to 3 take keys 1 to 4.
    ''' </summary>
    Public Overloads Sub InvokeLoadData(Optional ByVal findStr As String = "", _
            Optional ByVal key1 As String = "", _
            Optional ByVal key2 As String = "", _
            Optional ByVal key3 As String = "", _
            Optional ByVal key4 As String = "", _
            Optional ByVal orderStr As String = "")

        '----------------------------------------

        If findStr <> "" Then mFindStr = findStr
        If key1 <> "" Then mKey1 = key1
        If key2 <> "" Then mKey2 = key2
        If key3 <> "" Then mKey3 = key3
        If key4 <> "" Then mKey4 = key4
        If orderStr <> "" Then mOrderStr = orderStr

        '------------------------
        Me.mData.LoadData("", String.Format(mFindStr, mKey1, mKey2, mKey3, mKey4), "")

    End Sub
End Class
