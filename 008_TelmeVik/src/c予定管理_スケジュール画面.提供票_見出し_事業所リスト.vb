' Handles a click on a header row of the provision sheet by running a chain of checks that can
' each stop with a message, and otherwise builds a c表示用スケジュール_共通 and opens the monthly balloon
' through Show吹き出し_月間スケジュール. The checks and helpers all read the billing state in m請求計算情報,
' choosing between its plan and actual monthly lists. The click handler chooses by its Isプランまたは実績
' argument, while the helpers and the List月間スケジュール property choose by Me.Is実績. Helper functions
' collect service-office keys from the monthly or weekly lists. set吹き出し直前のサービス種類と要介護度決定 decides
' the care level and day range to use before the balloon opens, and may ask the user through a
' dialog.
Imports TelmeVik.fc
Imports TelmeVik.PropIni

Partial Public Class c予定管理_スケジュール画面
    Inherits c画面_基本

#Region " Window Click 提供票_見出し "

    ''' <summary>提供票_見出し クリック</summary>
    ''' <remarks>小規模多機能_通所・宿泊・総計・月間合計スケジュール(【OFF】【ON】)行の日付のブランク列クリック</remarks>
    Private Sub クライアントForm_Click提供票_見出し(ByVal sender As Object, ByVal sd As c請求_基本, ByVal Isプランまたは実績 As en.プランまたは実績)

        '=============================================
        If Me.Is実績 AndAlso sd.Is通所系スケジュール Then

            '通所介護と認知症を含む通所介護については、
            '以下の処理は、通所介護を対象外にする必要
            If (sd.intサービス種類 <> 65 AndAlso sd.intサービス種類 <> 66) Then
                '通所介護と認知症を含む通所介護以外。

                If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(sd.intサービス種類) Then
                    '自社事業所だけ

                    '行全体で必要な行になっているので、
                    '(「月間形式画面」で設定を行うように警告を出す)
                    Dim b加算混在あり As Boolean = False
                    ' Each 混在 flag records which add-on triggers the warning; b加算混在あり is the
                    ' overall stop flag, set together with whichever specific flag applies.
                    Dim b入浴介助加算_混在 As Boolean = False
                    Dim b個別機能訓練加算_混在 As Boolean = False

                    ' Four flags gathered over the whole row: a bathing record exists on some day,
                    ' some closed day has no bathing record, and the split between 未実施 and other
                    ' bathing outcomes.
                    Dim b入浴介助加算が必要な行 As Boolean = False
                    Dim b入浴介助加算が必要な行_定員内 As Boolean = False
                    Dim Is入浴_再入力した方がいい行 As Boolean = False
                    Dim Is入浴_再度入力しなおして欲しい行 As Boolean = False

                    ' Only days that have a value in row 8 of the date list and also have a
                    ' closing record for that date are examined; all other days are ignored.
                    For i = 1 To 31
                        If sd.日付リスト.サービス日(8, i) > 0 Then
                            ' Builds the actual date from the first day of the billing month and
                            ' the loop day. For example, day 12 of a billing month becomes that
                            ' month's 12th.
                            Dim d日付 As Date = fc.d日付関係.西暦YMD_Date日指定(m請求計算情報.請求年月_月初, i)
                            If Nothing IsNot m請求計算情報.f_Findサービス〆記録(d日付) Then

                                Dim t入浴記録 As cデータ_入浴記録 = m請求計算情報.f_Find入浴介助記録(d日付)
                                If Nothing IsNot t入浴記録 Then
                                    b入浴介助加算が必要な行 = True
                                    ' A record whose 入浴実施 is 未実施 and a record with any other value
                                    ' go into separate flags, so that a mix of the two can be
                                    ' detected below.
                                    If "未実施" = t入浴記録.入浴実施 Then
                                        Is入浴_再度入力しなおして欲しい行 = True
                                    Else
                                        Is入浴_再入力した方がいい行 = True
                                    End If
                                Else
                                    ' A closed day with no bathing record at all.
                                    b入浴介助加算が必要な行_定員内 = True
                                End If

                            End If
                        End If
                    Next

                    ' Mixed case one: some closed days have a bathing record and some do not.
                    ' Example: day 3 has a record and day 10 is closed without one, so the row is
                    ' mixed.
                    If b入浴介助加算が必要な行 Then
                        If b入浴介助加算が必要な行_定員内 Then
                            b加算混在あり = True
                            b入浴介助加算_混在 = True
                        End If
                    End If

                    ' Mixed case two: every closed day has a record, but some are 未実施 and others
                    ' are not.
                    If b入浴介助加算が必要な行 Then
                        If Is入浴_再入力した方がいい行 Then
                            If Is入浴_再度入力しなおして欲しい行 Then
                                b加算混在あり = True
                                b入浴介助加算_混在 = True
                            End If
                        End If
                    End If

                    ' The same two-case analysis is repeated for functional-training records,
                    ' using _pIs一件以上の実施あり in place of the 未実施 text.
                    Dim b個別機能訓練加算が必要な行 As Boolean = False
                    Dim b個別機能訓練加算が必要な行_定員内 As Boolean = False
                    Dim Is機能_再入力した方がいい行 As Boolean = False
                    Dim Is機能_再度入力しなおして欲しい行 As Boolean = False

                    For i = 1 To 31
                        If sd.日付リスト.サービス日(8, i) > 0 Then
                            Dim d日付 As Date = fc.d日付関係.西暦YMD_Date日指定(m請求計算情報.請求年月_月初, i)
                            If Nothing IsNot m請求計算情報.f_Findサービス〆記録(d日付) Then
                                ' Looked up by the same date used for the closing-record check, so
                                ' only closed days contribute.
                                Dim t機能訓練 As cデータ_機能訓練記録01_基本 = m請求計算情報.f_Find機能訓練記録(d日付)

                                If Nothing IsNot t機能訓練 Then
                                    b個別機能訓練加算が必要な行 = True
                                    ' Records with at least one session carried out and records
                                    ' with none are kept apart, in the same way as for bathing.
                                    If (t機能訓練._pIs一件以上の実施あり) Then
                                        Is機能_再入力した方がいい行 = True
                                    Else
                                        Is機能_再度入力しなおして欲しい行 = True
                                    End If

                                Else
                                    b個別機能訓練加算が必要な行_定員内 = True
                                End If

                            End If
                        End If

                    Next

                    ' Mixed when some closed days have a training record and others have none.
                    If b個別機能訓練加算が必要な行 Then
                        If b個別機能訓練加算が必要な行_定員内 Then
                            b加算混在あり = True
                            b個別機能訓練加算_混在 = True
                        End If
                    End If

                    ' Mixed when training records exist on every closed day but some have sessions
                    ' and others have none.
                    If b個別機能訓練加算が必要な行 Then
                        If Is機能_再入力した方がいい行 Then
                            If Is機能_再度入力しなおして欲しい行 Then
                                b加算混在あり = True
                                b個別機能訓練加算_混在 = True
                            End If
                        End If
                    End If

                    ' The message names each mixed add-on, joined by a middle dot when both apply,
                    ' and then the handler exits before any balloon is built.
                    If b加算混在あり Then

                        ' Example: when both flags are set, s becomes the bathing name, then the
                        ' dot, then the training name.
                        Dim s As String = ""
                        If b入浴介助加算_混在 Then
                            s &= "「入浴介助加算」"
                        End If
                        If b個別機能訓練加算_混在 Then
                            If s <> "" Then
                                s &= "・"
                            End If
                            s &= "「個別機能訓練加算」"
                        End If

                        MsgBox("行全体で" & s & "が混在しているので「月間形式画面」で設定してください。")
                        Exit Sub

                    End If

                End If

            End If

        End If

        '=============================================

        If sd.Is訪問看護_ターミナルケア本体行 Then
            ' The terminal-care main row cannot be edited from here, so the message names the
            ' caption of the terminal-care button instead.
            MsgBox("訪問看護のターミナルケア加算の設定は、「" & Me.objBtnターミナルケア算定._My文字列 & "」(【提供モード】でのみ表示)ボタンで設定してください。")
            Exit Sub
        End If

        '定期巡回サービスをクリックしたときには、この機能の変更は廃止して、月間形式で修正をしてもらう。
        If sd.intサービス種類 = 76 Then
            ' The value 76 is the type named in the message text; such rows are sent to the
            ' monthly-format screen.
            MsgBox("76.定期巡回サービスは、「月間形式画面」で設定してください。")
            Exit Sub
        End If

        '月単位、日割に関するデータが混在するときには、入力をさせてはいけない仕様になっている。
        If Not Is月単位_日割スケジュールチェック(sd) Then
            ' Is月単位_日割スケジュールチェック returns False for a mix of monthly-unit and per-day data, and
            ' this stops the click.
            MsgBox("月単位と日割のスケジュールは、混在して登録できません。")
            Exit Sub
        End If

        ' Declares indices 0 to 31 so that a day of the month can be used directly as the index;
        ' index 0 is never written.
        Dim iオプション日付(31) As Integer
        ' For welfare equipment, only the start day and the end day are marked with 1. Example: a
        ' service from the 3rd to the 20th sets elements 3 and 20 and leaves all others at 0.
        If sd.Is福祉用具 Then
            iオプション日付(fc.d日付関係.日付D_Int(sd.サービス開始_日時)) = 1
            iオプション日付(fc.d日付関係.日付D_Int(sd.サービス終了_日時)) = 1
        Else
            ' Short-stay rows are refused when more than one monthly record has the same office,
            ' service type and service name, because this screen handles only one period.
            If sd.Is短期系 Then
                ' The plan list is the default and is replaced by the actual list only when the
                ' click came from an actual row.
                Dim l月間データ As List(Of c月間DB_データ) = Me.m請求計算情報.DB月間プラン_リスト

                If Isプランまたは実績 = en.プランまたは実績.実績 Then
                    l月間データ = Me.m請求計算情報.DB月間実績_リスト
                End If

                Dim int短期件数 As Integer = 0
                For Each obj As c月間DB_データ In l月間データ
                    With obj
                        If (.FK_サービス事業所 = sd.FK_事業所) AndAlso (.Intサービス種類 = sd.intサービス種類) AndAlso
                       (.対象_サービスコード名称 = sd.サービス名称) Then
                            int短期件数 += 1
                        End If
                    End With
                Next
                ' One matching record is allowed, and so is zero; two or more records show the
                ' message and stop.
                If 1 < int短期件数 Then
                    MsgBox("２つ以上の期間が存在しているので「月間形式設定」画面で変更して下さい。")
                    Exit Sub
                End If
            End If

            ' For non-equipment rows, the row-8 day values are copied as they stand for days 1 to
            ' 31.
            For i = 1 To 31
                iオプション日付(i) = sd.日付リスト.サービス日(8, i)
            Next
        End If

        Dim clickObj As New c表示用スケジュール_共通

        With clickObj
            .更新キー = sd.更新キー

            ' This block runs only when the ini debug flag is set, and only for the two
            ' visiting-care types 11 and 61. It shows a reminder and scans the monthly data for a
            ' matching record whose 初回加算 value is 2, stopping at the first one. Nothing from the
            ' scan is written to clickObj.
            If PropIni.IsDebug_訪問介護_初回加算_新対応 Then

                If fc.ToInt(sd.サービス種類, False) = 11 OrElse
               fc.ToInt(sd.サービス種類, False) = 61 Then

                    Dim l月間データ As List(Of c月間DB_データ) = Me.m請求計算情報.DB月間プラン_リスト

                    If Isプランまたは実績 = en.プランまたは実績.実績 Then
                        l月間データ = Me.m請求計算情報.DB月間実績_リスト
                    End If

                    If PropIni.IsDebug_訪問介護_初回加算_新対応 Then
                        MsgBox("訪問介護 初回加算 新対応の確認が必要!")

                        ' A record matches when its service type equals the clicked row's type,
                        ' its office equals the row's office, and its 初回加算 value converts to 2.
                        For Each sd2 As c月間DB_データ In l月間データ
                            If (fc.ToInt(sd2.対象_サービス種類, False) = 11 OrElse fc.ToInt(sd2.対象_サービス種類, False) = 61) AndAlso
                       fc.ToInt(sd2.対象_サービス種類, False) = fc.ToInt(sd.サービス種類, False) AndAlso
                       sd2.FK_サービス事業所 = sd.FK_事業所 AndAlso
                       fc.ToInt(sd2.対象_11_初回加算, False) = 2 Then

                                Exit For

                            End If
                        Next
                    End If
                End If
            End If

            ' Dates, service type, office key and per-day range are copied from the clicked row;
            ' the per-day dates are kept separate from the service start and end.
            .サービス開始日時 = sd.サービス開始_日時
            .サービス終了日時 = sd.サービス終了_日時
            .対象_サービス種類 = sd.サービス種類
            .FK_サービス事業所 = sd.FK_事業所
            .日割_開始日付 = sd.日割_サービス開始日付
            .日割_終了日付 = sd.日割_サービス終了日付
            ' A header click always produces a one-by-one balloon cell.
            .width = 1
            .height = 1

            ' Only the first condition that matches sets the field m小規模多機能サービス種別. When none
            ' matches, the field keeps the value it already had.
            If fc.Is小規模多機能版_認証済み Then
                If sd.Is小規模多機能_初期加算の期間_スケジュール Then
                    m小規模多機能サービス種別 = en.小規模多機能サービス種別.初期加算

                ElseIf sd.Is小規模多機能_提供票ビュー用_サービス種別_訪問_介護 Then
                    m小規模多機能サービス種別 = en.小規模多機能サービス種別.訪問

                ElseIf sd.Is小規模多機能_提供票ビュー用_サービス種別_訪問_看護 Then
                    m小規模多機能サービス種別 = en.小規模多機能サービス種別.複合型サービス_訪問看護

                ElseIf sd.Is小規模多機能_提供票ビュー用_サービス種別_通い Then
                    m小規模多機能サービス種別 = en.小規模多機能サービス種別.通所

                ElseIf sd.Is小規模多機能_提供票ビュー用_サービス種別_宿泊 Then
                    m小規模多機能サービス種別 = en.小規模多機能サービス種別.宿泊

                ElseIf sd.Is地域密着型_7X_減算独立行 Then
                    m小規模多機能サービス種別 = en.小規模多機能サービス種別.訪問看護特別指示減算

                End If
            End If

            ' This is checked on clickObj after its fields have been filled above. The existing
            ' comment names the type as visiting nursing.
            If .intサービス種類 = 13 Then
                '訪問看護の場合
                If InStr(sd.サービス名称, "定期巡回") > 0 Then
                    ' Either a service name containing 定期巡回 or an independent reduction row
                    ' selects the same periodic-patrol balloon variant.
                    ._p吹き出し_訪問看護_サービス別 = c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別.定期巡回用
                ElseIf sd.Is地域密着型_7X_減算独立行 Then
                    ._p吹き出し_訪問看護_サービス別 = c表示用スケジュール_共通.en吹き出し_訪問看護_サービス別.定期巡回用
                End If
            End If

        End With

        ' Passes the original sender, the filled object, the per-day array and the plan-or-actual
        ' flag to the balloon.
        Me.Show吹き出し_月間スケジュール(sender, clickObj, iオプション日付, Isプランまたは実績)
    End Sub

#End Region

    ''' <summary>
    ''' Builds the list of offices with 初回加算 set from the monthly actual data, or from the monthly
    ''' plan data when not in actual mode.
    ''' </summary>
    Private Function make月間_訪問介護_訪問看護_初回加算事業所リスト(syurui As Integer) As List(Of String)
        '訪問介護、訪問看護

        Dim l月間データ As List(Of c月間DB_データ) = Me.m請求計算情報.DB月間プラン_リスト

        If Me.Is実績 Then
            l月間データ = Me.m請求計算情報.DB月間実績_リスト
        End If

        Return Me.make初回加算スケジュール実施事業所リスト(Of c月間DB_データ)(l月間データ, syurui)

    End Function

    ''' <summary>
    ''' The weekly version always reads the weekly plan list; there is no actual-mode switch here.
    ''' </summary>
    Private Function make週間_訪問介護_訪問看護_初回加算事業所リスト(syurui As Integer) As List(Of String)

        Return Me.make初回加算スケジュール実施事業所リスト(Of c週間DB_データ)(m請求計算情報.DB週間プラン_リスト, syurui)

    End Function

    ''' <summary>
    ''' Each element of the list is treated as I介護スケジュール_初回加算 in the loop. A T that does not
    ''' implement that interface therefore fails with an InvalidCastException at runtime, not at
    ''' compile time.
    ''' </summary>
    Private Function make初回加算スケジュール実施事業所リスト(Of T)(listスケジュール As List(Of T), syurui As Integer) As List(Of String)
        Dim sb機能訓練以外 As New cSqlString()

        For Each item As I介護スケジュール_初回加算 In listスケジュール
            ' Only items whose target service type converts to the requested syurui are
            ' considered.
            If syurui = fc.ToInt(item.I初回加算用_対象_サービス種類, False) Then

                Dim s初回加算 As String = ""

                ' Types 11 and 61 read the home-care 初回加算 field, and types 13 and 63 read the
                ' nursing field. Any other syurui leaves s初回加算 empty, so no office is added for
                ' it.
                Select Case syurui
                    Case 11, 61 '訪問介護
                        s初回加算 = item.I初回加算用_訪問介護_初回加算
                    Case 13, 63 '訪問看護
                        s初回加算 = item.I初回加算用_訪問看護_初回加算
                End Select

                ' An office is collected only when the value converts to 2.
                If 2 = fc.ToInt(s初回加算, False) Then
                    sb機能訓練以外.Add(item.I初回加算用_FK_サービス事業所, True, "", ",", "")
                End If
            End If
        Next

        ' Empty entries from the collector's List are dropped, so the result holds only non-empty
        ' office keys.
        Dim ret As List(Of String) = New List(Of String)
        For Each item As String In sb機能訓練以外.List
            If "" <> item Then
                ret.Add(item)
            End If
        Next
        Return ret
    End Function

    ''' <summary>
    ''' Collects the offices whose 中山間地域事業所加算 converts to 2 for the requested service type, using
    ''' the actual or plan monthly list according to Is実績.
    ''' </summary>
    Private Function make中山間地域事業所リスト(syurui As Integer) As List(Of String)
        Dim ret As List(Of String) = New List(Of String)

        Dim l月間データ As List(Of c月間DB_データ) = Me.m請求計算情報.DB月間プラン_リスト

        If Me.Is実績 Then
            l月間データ = Me.m請求計算情報.DB月間実績_リスト
        End If

        Dim sb機能訓練以外 As New cSqlString()

        For Each item As c月間DB_データ In l月間データ
            With item
                ' Both the service-type match and the add-on value 2 are required before an office
                ' key is added.
                If syurui = fc.ToInt(.対象_サービス種類, False) Then
                    If 2 = fc.ToInt(.対象_XX_中山間地域事業所加算, False) Then
                        sb機能訓練以外.Add(.FK_サービス事業所, True, "", ",", "")
                    End If
                End If
            End With
        Next

        ' Only non-empty keys are copied out of the collector.
        For Each item As String In sb機能訓練以外.List
            If "" <> item Then
                ret.Add(item)
            End If
        Next

        Return ret

    End Function

    ''' <summary>
    ''' Same approach as the office version, but the test is on 中山間地域利用者加算 and the office key is
    ''' still what gets collected.
    ''' </summary>
    Private Function make中山間地域利用者リスト(syurui As Integer) As List(Of String)
        Dim ret As List(Of String) = New List(Of String)

        Dim l月間データ As List(Of c月間DB_データ) = Me.m請求計算情報.DB月間プラン_リスト

        If Me.Is実績 Then
            l月間データ = Me.m請求計算情報.DB月間実績_リスト
        End If

        Dim sb機能訓練以外 As New cSqlString()

        For Each item As c月間DB_データ In l月間データ
            With item
                If syurui = fc.ToInt(.対象_サービス種類, False) Then
                    ' An office is added only when the user-side add-on value converts to 2.
                    If 2 = fc.ToInt(.対象_XX_中山間地域利用者加算, False) Then
                        sb機能訓練以外.Add(.FK_サービス事業所, True, "", ",", "")
                    End If
                End If
            End With
        Next

        For Each item As String In sb機能訓練以外.List
            If "" <> item Then
                ret.Add(item)
            End If
        Next

        Return ret

    End Function

    ''' <summary>
    ''' Collects every office appearing in the monthly data for the given service type, with no
    ''' add-on condition.
    ''' </summary>
    Private Function make月間スケジュール事業所リスト(syurui As Integer) As List(Of String)
        Dim ret As List(Of String) = New List(Of String)

        Dim l月間データ As List(Of c月間DB_データ) = Me.m請求計算情報.DB月間プラン_リスト

        If Me.Is実績 Then
            l月間データ = Me.m請求計算情報.DB月間実績_リスト
        End If

        Dim sb機能訓練以外 As New cSqlString()

        For Each item As c月間DB_データ In l月間データ
            With item
                If syurui = fc.ToInt(.対象_サービス種類, False) Then
                    ' An office is added whenever the service type matches.
                    sb機能訓練以外.Add(.FK_サービス事業所, True, "", ",", "")
                End If
            End With
        Next

        ' Empty keys are dropped.
        For Each item As String In sb機能訓練以外.List
            If "" <> item Then
                ret.Add(item)
            End If
        Next

        Return ret

    End Function

    ''' <summary>
    ''' Sets o要介護度 and may narrow o開始日付 and o終了日付 to one side of a mid-month care-level change. It
    ''' also converts clickObj's target service type when the chosen level is a support level. Range
    ''' outputs that no branch touches keep the values the caller passed in.
    ''' </summary>
    Private Sub set吹き出し直前のサービス種類と要介護度決定(ByVal i週間のとき最初の日付 As Integer,
                                                      ByVal clickObj As c表示用スケジュール_共通, ByRef o要介護度 As String,
                                                      ByRef o開始日付 As Integer, ByRef o終了日付 As Integer)

        With clickObj

            ' The month-end care level is the default; later branches may replace it.
            o要介護度 = m請求計算情報.保険証情報.月末の要介護度

            '週間のとき
            If 0 < i週間のとき最初の日付 OrElse Not mAdo.isNullDate(.サービス開始日時) Then
                If 0 < i週間のとき最初の日付 Then
                    o要介護度 = m請求計算情報.保険証情報.要介護リスト(i週間のとき最初の日付)
                Else
                    o要介護度 = m請求計算情報.保険証情報.要介護リスト(fc.d日付関係.日付D_Int(.サービス開始日時))
                End If

                '要介護度月途中変更対応
                If 0 < m請求計算情報.保険証情報.月途中_変更日 Then
                    ' This holds the first day of the month that has any care level. It is used as
                    ' the start of the range before the change day.
                    Dim int要介護度最初開始日付のつもり As Integer = 0
                    Dim END日付 As Integer = fc.d日付関係.日付D_Int(m請求計算情報.請求年月_月末)
                    For i As Integer = 1 To 31

                        If "" <> m請求計算情報.保険証情報.要介護リスト(i) Then
                            If 0 = int要介護度最初開始日付のつもり Then
                                ' The variable is set only once, at the first non-empty day.
                                int要介護度最初開始日付のつもり = i
                            End If
                        End If

                        ' The first day whose level equals the chosen level decides the side. A
                        ' day before 月途中_変更日 gives the first non-empty day to the change day minus
                        ' 1; any other day gives the change day to the month end. Example: change
                        ' day 15, chosen level found on day 5, gives 1 to 14.
                        If o要介護度 = m請求計算情報.保険証情報.要介護リスト(i) Then
                            If 1 <= i AndAlso i < m請求計算情報.保険証情報.月途中_変更日 Then
                                o開始日付 = int要介護度最初開始日付のつもり
                                o終了日付 = m請求計算情報.保険証情報.月途中_変更日 - 1
                            Else
                                o開始日付 = m請求計算情報.保険証情報.月途中_変更日
                                o終了日付 = END日付
                            End If

                            Exit For

                        End If
                    Next

                End If
            Else

                '[(新)提供票提供モード・予定管理用]

                If .intサービス種類 <> 71 Then

                    '介護保険と予防保険を持っているか
                    Dim f総計枠に2つの保険証あり As Boolean = False

                    ' For 73, 75 and 77, f総計枠に2つの保険証あり is set when the mid-month change stays
                    ' within the same insurance kind, either care to care or support to support.
                    If clickObj.intサービス種類 = 73 OrElse
                        clickObj.intサービス種類 = 75 OrElse
                        clickObj.intサービス種類 = 77 Then
                        '総計枠を含む

                        If m請求計算情報.保険証情報.Is月途中_居宅_居宅 OrElse
                            m請求計算情報.保険証情報.Is月途中_予防_予防 Then
                            '介護保険と予防保険を持っていないときは、変更を行わない
                            f総計枠に2つの保険証あり = True
                        End If
                    End If

                    '小規模多機能関連にも地域密着型で保険証が２つあるケースも含める
                    If fc.Is小規模多機能版_認証済み Then
                        ' AndAlso binds tighter than OrElse, so the composite-edition check
                        ' applies only to type 13. Types 11, 15 and 21 qualify whenever the
                        ' small-scale multi-function edition is authenticated.
                        If fc.Is複合型サービス版_認証済み AndAlso 13 = clickObj.intサービス種類 OrElse
                            11 = clickObj.intサービス種類 OrElse
                            15 = clickObj.intサービス種類 OrElse
                            21 = clickObj.intサービス種類 Then

                            If m請求計算情報.保険証情報.Is月途中_居宅_居宅 OrElse
                               m請求計算情報.保険証情報.Is月途中_予防_予防 Then
                                f総計枠に2つの保険証あり = True
                            End If

                        End If
                    End If

                    ' For 76 and 77, this flag follows only the care-to-care mid-month case.
                    Dim is総計1240_1270_共通サービス種類 As Boolean = False
                    If clickObj.intサービス種類 = 76 OrElse
                        clickObj.intサービス種類 = 77 Then
                        is総計1240_1270_共通サービス種類 = m請求計算情報.保険証情報.Is月途中_居宅_居宅
                    End If

                    ' Starts as True and is cleared for the listed types when the change stays
                    ' within one insurance kind, and for the initial add-on and
                    ' special-instruction reduction kinds of types 73, 75 and 77.
                    Dim Is月途中期間を持っている As Boolean = True

                    If m請求計算情報.保険証情報.Is月途中_居宅_居宅 OrElse
                        m請求計算情報.保険証情報.Is月途中_予防_予防 Then

                        ' The check on 13 here applies only when the composite edition is not
                        ' authenticated; the other listed types are unconditional.
                        If clickObj.intサービス種類 = 12 OrElse
                            clickObj.intサービス種類 = 62 OrElse
                            Not fc.Is複合型サービス版_認証済み AndAlso clickObj.intサービス種類 = 13 OrElse
                            clickObj.intサービス種類 = 63 OrElse
                            clickObj.intサービス種類 = 14 OrElse
                            clickObj.intサービス種類 = 64 OrElse
                            clickObj.intサービス種類 = 17 OrElse
                            clickObj.intサービス種類 = 67 OrElse
                            clickObj.intサービス種類 = 31 OrElse
                            clickObj.intサービス種類 = 34 OrElse
                            clickObj.intサービス種類 = 71 OrElse
                            clickObj.intサービス種類 = 72 OrElse
                            clickObj.intサービス種類 = 74 Then

                            Is月途中期間を持っている = False

                        End If

                    End If

                    If clickObj.intサービス種類 = 73 OrElse
                        clickObj.intサービス種類 = 75 OrElse
                        clickObj.intサービス種類 = 77 Then
                        '総計枠を含む

                        If clickObj.小規模多機能_サービス種別 = en.小規模多機能サービス種別.初期加算 OrElse
                            clickObj.小規模多機能_サービス種別 = en.小規模多機能サービス種別.訪問看護特別指示減算 Then
                            Is月途中期間を持っている = False
                        End If
                    End If

                    ' These flags are used only for type 13 users who are periodic-patrol users,
                    ' to detect a month that spans different care-level groups.
                    Dim f定期巡回の加算の中で要支援要介護が区別がある行である_スペシャル As Boolean = False
                    Dim f要支援を含んでいる As Boolean = False
                    Dim f要介護を含んでいる As Boolean = False
                    Dim f要介護５を含んでいる As Boolean = False

                    If clickObj.intサービス種類 = 13 Then
                        Dim tccr As cCashRiyosya = mCashManager.Get利用者情報(mSelected利用者Key)
                        If tccr.Is定期巡回の利用者 Then
                            For i24510 As Integer = 1 To 31
                                ' 要介護５ is tested before the plain 要介護 text, because that text is
                                ' contained in it and would otherwise catch level 5.
                                If InStr(m請求計算情報.保険証情報.要介護リスト(i24510), "要支援") > 0 Then
                                    f要支援を含んでいる = True
                                ElseIf InStr(m請求計算情報.保険証情報.要介護リスト(i24510), "要介護５") > 0 Then
                                    f要介護５を含んでいる = True
                                ElseIf InStr(m請求計算情報.保険証情報.要介護リスト(i24510), "要介護") > 0 Then
                                    f要介護を含んでいる = True
                                End If
                            Next

                            ' Counts how many of the three groups occur. Example: 要支援2 on some
                            ' days and 要介護3 on others gives 2, which forces range selection on.
                            Dim i要介護度リスト種類 As Integer = 0
                            i要介護度リスト種類 += CInt(IIf(f要支援を含んでいる, 1, 0))
                            i要介護度リスト種類 += CInt(IIf(f要介護を含んでいる, 1, 0))
                            i要介護度リスト種類 += CInt(IIf(f要介護５を含んでいる, 1, 0))

                            If 2 <= i要介護度リスト種類 Then
                                Is月途中期間を持っている = True
                                f定期巡回の加算の中で要支援要介護が区別がある行である_スペシャル = True
                            End If
                        End If

                    End If

                    ' Range selection happens only when mid-month periods apply and at least one
                    ' listed condition holds: an insurance-kind change, support to support, or one
                    ' of the special flags.
                    If Is月途中期間を持っている Then
                        If m請求計算情報.保険証情報.Is月途中_居宅_予防 OrElse
                            m請求計算情報.保険証情報.Is月途中_予防_居宅 OrElse
                            m請求計算情報.保険証情報.Is月途中_予防_予防 OrElse
                            f総計枠に2つの保険証あり OrElse
                            is総計1240_1270_共通サービス種類 OrElse
                            f定期巡回の加算の中で要支援要介護が区別がある行である_スペシャル Then

                            ' Finds the first day with any care level and that level. It serves as
                            ' the first-half option.
                            Dim s要支援側の要介護度 As String = ""
                            Dim i要介護度開始日付 As Integer = 0
                            For i As Integer = 1 To 31
                                If "" <> m請求計算情報.保険証情報.要介護リスト(i) Then
                                    i要介護度開始日付 = i
                                    s要支援側の要介護度 = m請求計算情報.保険証情報.要介護リスト(i)
                                    Exit For
                                End If
                            Next

                            ' For 71, 76 and 77 with a change between care and support, the side
                            ' is chosen without asking. Care to support takes the first-half level
                            ' and range; support to care keeps the current level and takes the
                            ' change day to the month end.
                            If (clickObj.intサービス種類 = 71 OrElse
                                clickObj.intサービス種類 = 76 OrElse
                                clickObj.intサービス種類 = 77) AndAlso
                               (m請求計算情報.保険証情報.Is月途中_居宅_予防 OrElse
                                m請求計算情報.保険証情報.Is月途中_予防_居宅) Then
                                '介護保険と予防保険を持っているなら

                                If m請求計算情報.保険証情報.Is月途中_居宅_予防 Then
                                    o要介護度 = s要支援側の要介護度
                                    o開始日付 = i要介護度開始日付
                                    o終了日付 = m請求計算情報.保険証情報.月途中_変更日 - 1
                                ElseIf m請求計算情報.保険証情報.Is月途中_予防_居宅 Then
                                    o開始日付 = m請求計算情報.保険証情報.月途中_変更日
                                    o終了日付 = fc.d日付関係.日付D_Int(m請求計算情報.請求年月_月末)
                                End If

                            ElseIf clickObj.intサービス種類 = 27 OrElse clickObj.intサービス種類 = 28 Then
                                ' For 27 and 28, only a support-to-care change has any effect. It
                                ' takes the second half and reads the level at the month-end day.
                                If m請求計算情報.保険証情報.Is月途中_予防_居宅 Then

                                    o開始日付 = m請求計算情報.保険証情報.月途中_変更日
                                    o終了日付 = fc.d日付関係.日付D_Int(m請求計算情報.請求年月_月末)
                                    o要介護度 = m請求計算情報.保険証情報.要介護リスト(o終了日付)
                                End If

                            Else

                                ' Other types ask the user, with the second half selected by
                                ' default. Example: first level from day 1 and change day 15 show
                                ' 1日～14日 and 15日～月末. Cancelling leaves all outputs as they were
                                ' before the dialog.
                                Using dlg As dlg要介護度確認 = New dlg要介護度確認()

                                With dlg
                                    .RadioButton1.Text = s要支援側の要介護度 & " (" & i要介護度開始日付 & "日～" & m請求計算情報.保険証情報.月途中_変更日 - 1 & "日)"
                                    .RadioButton2.Text = o要介護度 & " (" & m請求計算情報.保険証情報.月途中_変更日 & "日～月末)"
                                    .RadioButton2.Checked = True
                                    If .ShowDialog() = DialogResult.OK Then
                                        If .RadioButton1.Checked Then
                                            o要介護度 = s要支援側の要介護度
                                            o開始日付 = i要介護度開始日付
                                            o終了日付 = m請求計算情報.保険証情報.月途中_変更日 - 1
                                        Else
                                            o開始日付 = m請求計算情報.保険証情報.月途中_変更日
                                            o終了日付 = fc.d日付関係.日付D_Int(m請求計算情報.請求年月_月末)
                                        End If
                                    End If
                                End With
                                End Using

                            End If
                        End If
                    End If
                End If
            End If

            ' When the final level contains 支援, the target service type is converted through
            ' c請求_基本.Get居宅To予防_サービス種類. An empty level leaves the type unchanged.
            If "" <> o要介護度 Then
                If InStr(o要介護度, "支援") > 0 Then
                    .対象_サービス種類 = c請求_基本.Get居宅To予防_サービス種類(fc.ToInt(.対象_サービス種類, False))
                End If
            End If
        End With
    End Sub

    ''' <summary>月間スケジュールリスト</summary>
    Private ReadOnly Property List月間スケジュール() As List(Of c月間DB_データ)
        Get
            ' Uses the same plan-or-actual choice as the helper functions: the actual list when
            ' Is実績 is set, and the plan list otherwise.
            If Me.Is実績 Then
                Return m請求計算情報.DB月間実績_リスト
            Else
                Return m請求計算情報.DB月間プラン_リスト
            End If
        End Get
    End Property

End Class
