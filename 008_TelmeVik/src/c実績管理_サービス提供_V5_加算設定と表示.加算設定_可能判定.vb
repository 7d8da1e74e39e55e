' Decides whether an addition or reduction item may be set to a given value on one row of the
' service-provision list, and explains any refusal either by writing it to oMsg or by showing a
' message box. The checks run in a fixed order: service-type-76 and type-13 restrictions, then
' bath and training consistency with the office setup and the care records, then a short path for
' clearing values, and finally 予防/居宅 eligibility and per-service-type rules. It reads the row's
' schedule, monthly info, insurance and record data, the cached office data and the list's
' currently selected service type, and it sets the class field mIs短期集中リハ加算_三ヶ月以内を強制で選択する as a side
' result. Option Strict Off is relied on for the late-bound conversions of reflected property
' values and IIf results.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Imports jigyosyo = TelmeVik.c月間DB_データ.c事業所依存.c実績.E提供日
Imports fc = FC.Convert
Imports FC

Imports TelmeVik.en
Imports TelmeVik.od.ExcelOleDb

Partial Public Class c実績管理_サービス提供_V5_加算設定と表示
    Inherits c一覧表示_基本クラス


    ''' <summary>
    ''' Returns True when the value may be set. When oMsg is passed as a non-Nothing string, each
    ''' refusal message is written there instead of being shown, so a caller can validate without a
    ''' dialog; when oMsg is omitted a MsgBox is shown. Some checks return at the first failure and
    ''' others only record it and keep going, so with oMsg the last message written wins.
    ''' </summary>
    Private Function f_is加算設定_可能(ByVal i一覧行データ As c一覧表示_データクラス, ByVal i列_加減算_項目 As c加減算_項目,
                               Optional ByRef oMsg As String = Nothing, Optional ByVal value As String = Nothing) As Boolean


        ' Cleared on every call; only the short-term intensive rehab branch below sets it to True,
        ' so its value always reflects the latest check.
        mIs短期集中リハ加算_三ヶ月以内を強制で選択する = False

        Dim is設定可能 As Boolean = True

        ' Subject used in every message: on page 0 it is the user's name with さん, and on other
        ' pages it is the era month/day of the service start.
        Dim SimeiAndSSHM As String = IIf(0 = Run.PageNo, i一覧行データ.利用者キャッシュデータ.simei & " さん",
                                         fc.d日付関係.和暦MD(i一覧行データ.月間スケジュール.サービス開始日時, False) & "")

        ' In VB string comparison Nothing equals "", so an omitted value also skips the type-76
        ' checks.
        If "" = value Then
            '選択場所がドロップダウン中である場合にはメッセージを表示しない。
        Else
            Select Case i一覧行データ.月間スケジュール.Intサービス種類
                Case 76

                    Dim 設定不能Key As String = ""

                    ' Three conditions for service type 76 are checked in turn: the fee class must
                    ' be 2, the service kind must be 1 or 3, and the nursing-service flag must be
                    ' set. The first one that fails returns False at once, so 設定不能Key only ever
                    ' holds one reason.
                    If fc.ToInt(i一覧行データ.月間スケジュール.対象_76_訪問介護看護_訪問介護看護費区分, False) = 2 Then
                    Else
                        設定不能Key &= "訪問介護看護費区分が <Ⅰ（２）> でない"
                        Dim msg = SimeiAndSSHM & "の「" & i列_加減算_項目.見出し列名 & "」は、" & 設定不能Key & "ため設定できません。"
                        ' A non-Nothing oMsg means the caller wants the text back instead of a
                        ' dialog; the same branch is repeated after every check below.
                        If Not oMsg Is Nothing Then
                            oMsg = msg
                        Else
                            MsgBox(msg, MsgBoxStyle.Exclamation)
                        End If
                        Return False
                    End If

                    ' A failing kind is converted to its 定期巡回随時訪問介護看護サービス種別 enum name for the
                    ' message.
                    If fc.ToInt(i一覧行データ.月間スケジュール.対象_7X_小規模多機能_サービス種別, False) = 3 OrElse
                       fc.ToInt(i一覧行データ.月間スケジュール.対象_7X_小規模多機能_サービス種別, False) = 1 Then
                    Else
                        設定不能Key &= " サービスの種別が <" & enumToString(CType(fc.ToInt(i一覧行データ.月間スケジュール.対象_7X_小規模多機能_サービス種別, False), 定期巡回随時訪問介護看護サービス種別), False) & "> の"
                        Dim msg = SimeiAndSSHM & "の「" & i列_加減算_項目.見出し列名 & "」は、" & 設定不能Key & "ため設定できません。"

                        If Not oMsg Is Nothing Then
                            oMsg = msg
                        Else
                            MsgBox(msg, MsgBoxStyle.Exclamation)
                        End If
                        Return False
                    End If

                    If i一覧行データ.月間スケジュール.対象_76_訪問介護看護_看護サービス Then
                    Else
                        設定不能Key &= "サービス内容が <看護サービス> でない"

                        Dim msg = SimeiAndSSHM & "の「" & i列_加減算_項目.見出し列名 & "」は、" & 設定不能Key & "ため設定できません。"

                        If Not oMsg Is Nothing Then
                            oMsg = msg
                        Else
                            MsgBox(msg, MsgBoxStyle.Exclamation)
                        End If
                        Return False
                    End If


            End Select
        End If

        ' For service type 13 with a nonzero 対象_13_サービス種別, columns whose heading contains 居住減算 or
        ' 複数名訪問 are refused whatever the value.
        If 13 = i一覧行データ.月間スケジュール.Intサービス種類 Then
            If 0 <> fc.ToInt(i一覧行データ.月間スケジュール.対象_13_サービス種別, False) Then
                If 0 < InStr(i列_加減算_項目.見出し列名, "居住減算") Then
                    Dim 設定不能Key = "「定期巡回の訪問看護サービス」"
                    Dim msg = SimeiAndSSHM & "の「" & i列_加減算_項目.見出し列名 & "」は、" & 設定不能Key & "のため設定できません。"

                    If Not oMsg Is Nothing Then
                        oMsg = msg
                    Else
                        MsgBox(msg, MsgBoxStyle.Exclamation)
                    End If
                    Return False
                End If
                If 0 < InStr(i列_加減算_項目.見出し列名, "複数名訪問") Then
                    Dim 設定不能Key = "「定期巡回の訪問看護サービス」"
                    Dim msg = SimeiAndSSHM & "の「" & i列_加減算_項目.見出し列名 & "」は、" & 設定不能Key & "のため設定できません。"

                    If Not oMsg Is Nothing Then
                        oMsg = msg
                    Else
                        MsgBox(msg, MsgBoxStyle.Exclamation)
                    End If
                    Return False
                End If
            End If
        End If

        ' Bath column: checked only when the list's selected service type (not the row's) is 15,
        ' 72 or 16; any other selected type jumps past it to the training check.
        If 0 < InStr(i列_加減算_項目.見出し列名, "入浴") Then
            Select Case f_get選択中_サービス種類()
                Case 15, 72
                Case 16
                Case Else
                    GoTo L_入浴以外
            End Select

            ' Rows of service type 65 or 66 are exempt from the bath consistency check.
            If 65 = i一覧行データ.月間スケジュール.Intサービス種類 Then
            ElseIf 66 = i一覧行データ.月間スケジュール.Intサービス種類 Then
            Else
                ' Value 2 means setting the bath item to あり; any other value is treated as setting
                ' it to なし.
                If fc.ToInt(value, False) = 2 Then
                    Dim 事業所体制なし As Boolean = False

                    Dim jigyosyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(i一覧行データ.月間スケジュール.FK_サービス事業所)

                    ' The office counts as lacking the bath setup unless its setting for the row's
                    ' service type and the service start year-month is 2.
                    If 2 <> fc.ToInt(jigyosyo.f_Get事象優先_事業所体制_通所系_入浴介助体制(i一覧行データ.月間スケジュール.Intサービス種類, fc.d日付関係.西暦YM_Int(i一覧行データ.月間スケジュール.サービス開始日時), False), False) Then 事業所体制なし = True

                    ' あり is allowed when there is no bath record at all, or when the office has
                    ' the setup and the record says 実施. When both the office and the record fail,
                    ' the message names the office reason, because 事業所体制なし overwrites the record
                    ' text.
                    If i一覧行データ.入浴記録データ Is Nothing OrElse (事業所体制なし = False AndAlso "実施" = i一覧行データ.入浴記録データ.入浴実施) Then
                    Else
                        Dim 設定不能Key = "記録「" & i一覧行データ.入浴記録データ.入浴実施 & "」"
                        If 事業所体制なし Then
                            設定不能Key = "事業所体制「なし」"
                        End If

                        Dim msg = SimeiAndSSHM & "の「" & i列_加減算_項目.見出し列名 & "」は、" & 設定不能Key & "のため、<あり>に設定できません。"

                        If Not oMsg Is Nothing Then
                            oMsg = msg
                        Else
                            MsgBox(msg, MsgBoxStyle.Exclamation)
                        End If
                        Return False
                    End If
                Else
                    ' なし is allowed only when there is no bath record or the record says 未実施; for
                    ' example, a record of 実施 refuses なし.
                    If i一覧行データ.入浴記録データ Is Nothing OrElse "未実施" = i一覧行データ.入浴記録データ.入浴実施 Then
                    Else
                        Dim msg = SimeiAndSSHM & "の「" & i列_加減算_項目.見出し列名 & "」は、記録「" & i一覧行データ.入浴記録データ.入浴実施 & "」のため、<なし>に設定できません。"

                        If Not oMsg Is Nothing Then
                            oMsg = msg
                        Else
                            MsgBox(msg, MsgBoxStyle.Exclamation)
                        End If
                        Return False
                    End If
                End If
            End If
        End If
L_入浴以外:
        ' Training column: checked only when the selected service type is 15 or 72, again skipping
        ' rows of type 65 or 66.
        If 0 < InStr(i列_加減算_項目.見出し列名, "訓練") Then
            Select Case f_get選択中_サービス種類()
                Case 15, 72
                Case Else
                    GoTo L_訓練以外
            End Select

            If 65 = i一覧行データ.月間スケジュール.Intサービス種類 Then
            ElseIf 66 = i一覧行データ.月間スケジュール.Intサービス種類 Then
            Else
                ' Values of 2 or more set the training item. The office lacks the setup when its
                ' individual-function-training setting is 1 or less.
                If 2 <= fc.ToInt(value, False) Then

                    Dim 事業所体制なし As Boolean = False

                    Dim jigyosyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(i一覧行データ.月間スケジュール.FK_サービス事業所)

                    If 1 >= fc.ToInt(jigyosyo.f_Get事象優先_事業所体制_通所介護_個別機能訓練体制(i一覧行データ.月間スケジュール.Intサービス種類, fc.d日付関係.西暦YM_Int(i一覧行データ.月間スケジュール.サービス開始日時), False), False) Then 事業所体制なし = True

                    Dim メッセージ As String = ""
                    ' With no training record nothing is refused, even without the office setup.
                    ' With a record, a missing setup refuses first; otherwise the value must equal
                    ' the record's 機能訓練加算を算定, so a record of 3 with a value of 2 is refused.
                    If i一覧行データ.訓練記録データ Is Nothing Then
                    ElseIf True = 事業所体制なし Then
                        メッセージ = "事業所体制「なし」のため、<なし以外>に設定できません。"
                    Else
                        If fc.ToInt(value, False) <> fc.ToInt(i一覧行データ.訓練記録データ.機能訓練加算を算定, False) Then
                            メッセージ = "記録「" & i一覧行データ.訓練記録データ.機能訓練加算を算定 & "」と同じ値のみ設定できます。"
                        End If
                    End If

                    If "" <> メッセージ Then
                        Dim msg = SimeiAndSSHM & "の「" & i列_加減算_項目.見出し列名 & "」は、" & メッセージ

                        If Not oMsg Is Nothing Then
                            oMsg = msg
                        Else
                            MsgBox(msg, MsgBoxStyle.Exclamation)
                        End If
                        Return False
                    End If

                Else
                    ' Clearing (value 1 or less) is refused only when a record exists and its
                    ' 機能訓練加算を算定 is above 1.
                    If i一覧行データ.訓練記録データ Is Nothing OrElse 1 >= fc.ToInt(i一覧行データ.訓練記録データ.機能訓練加算を算定, False) Then
                    Else
                        Dim msg = SimeiAndSSHM & "の「" & i列_加減算_項目.見出し列名 & "」は、記録「" & i一覧行データ.訓練記録データ.機能訓練加算を算定 & "」のため、<なし>に設定できません。"

                        If Not oMsg Is Nothing Then
                            oMsg = msg
                        Else
                            MsgBox(msg, MsgBoxStyle.Exclamation)
                        End If
                        Return False
                    End If
                End If

            End If
        End If
L_訓練以外:
        ' Values of 1 or less are clear/none requests and end here with True unless the one guard
        ' below applies. As a result, the eligibility and service-type checks further down only
        ' ever see values of 2 or more.
        If 1 >= fc.ToInt(value, False) Then
            '削除ができなのか？
            If 11 = i列_加減算_項目.サービス種類_居宅 AndAlso
               0 < InStr(i列_加減算_項目.見出し列名, "緊急") AndAlso
               0 < InStr(i一覧行データ.月間スケジュール.対象_サービスコード名称, "０") AndAlso
               0 < InStr(i一覧行データ.月間スケジュール.対象_サービスコード名称, "生") Then
                ' For a home-visit type 11 emergency column on a schedule whose service code name
                ' contains both ０ and 生, the current value of the column's schedule property is
                ' read by reflection, by name. If it is 2, the item cannot be cleared.
                Dim p = i一覧行データ.月間スケジュール.GetType.GetProperty(i列_加減算_項目.スケジュール_プロパティ名)
                Dim val As String = p.GetValue(i一覧行データ.月間スケジュール, Nothing)
                If 2 = fc.ToInt(val, False) Then
                    Dim msg = "" & SimeiAndSSHM & "の『" & fc.d日付関係.時間HM(i一覧行データ.月間スケジュール.サービス開始日時, False) & "-" & fc.d日付関係.時間HM(i一覧行データ.月間スケジュール.サービス終了日時, False) & " " & i一覧行データ.月間スケジュール.対象_サービスコード名称 & "』の「" & i列_加減算_項目.見出し列名 & "」を解除できません。"

                    If Not oMsg Is Nothing Then
                        oMsg = msg
                    Else
                        MsgBox(msg)
                    End If
                    Return False
                End If
            End If
            Return True
        End If

        ' Clears any text the caller passed in, so oMsg stays empty unless a later check writes a
        ' message. With Shift held, a message can be written while the result stays True.
        If oMsg IsNot Nothing Then
            oMsg = ""
        End If

        ' An item whose 予防 service type is 0 is not for 予防 users, so it is refused when the
        ' insured card is 予防.
        If 0 = i列_加減算_項目.サービス種類_予防 Then
            If i一覧行データ.被保険者証データ.IsYobo Then
                Dim msg = "予防の" & SimeiAndSSHM & "に対しては「" & i列_加減算_項目.見出し列名 & "」を設定できません。"

                If Not oMsg Is Nothing Then
                    oMsg = msg
                Else
                    MsgBox(msg)
                End If
                is設定可能 = False
            End If

        End If

        ' An item whose 居宅 service type is 0 is only for 予防 users; the insurance info in effect on
        ' the service start date decides. Both this check and the previous one run before
        ' returning, so with oMsg the second message replaces the first.
        If 0 = i列_加減算_項目.サービス種類_居宅 Then
            If Not i一覧行データ.利用者キャッシュデータ.GetHokensyoInf(i一覧行データ.月間スケジュール.サービス開始日時, True, "").IsYobo Then
                Dim msg = "居宅の" & SimeiAndSSHM & "に対しては「" & i列_加減算_項目.見出し列名 & "」を設定できません。"

                If Not oMsg Is Nothing Then
                    oMsg = msg
                Else
                    MsgBox(msg)
                End If
                is設定可能 = False
            End If
        End If

        ' Stops here so that the per-service-type rules below run only for eligible rows.
        If Not is設定可能 Then
            Return is設定可能
        End If

        ' The branches below form one chain. A selected type of 11, or of 13/63, takes its own
        ' branch; only otherwise are the 短期集中, 個別リハ and 15/16 combination rules tested, in that
        ' order. For type 11, a 二人 property cannot go on a 通院乗降 schedule.
        If 11 = f_get選択中_サービス種類() Then
            If (i一覧行データ.月間スケジュール.Is通院乗降) Then
                If 0 < InStr(i列_加減算_項目.スケジュール_プロパティ名, "二人") Then
                    Dim msg = "" & SimeiAndSSHM & "の通院乗降のスケジュールには設定できません。"

                    If Not oMsg Is Nothing Then
                        oMsg = msg
                    Else
                        MsgBox(msg)
                    End If
                    is設定可能 = False
                End If
            End If

            ' An emergency property needs a service code name containing 身; otherwise the message
            ' calls the schedule 通院乗降 or 生活援助のみ depending on Is通院乗降. Both type-11 checks run and
            ' can both fail.
            If 0 < InStr(i列_加減算_項目.スケジュール_プロパティ名, "緊急") Then
                If 0 >= InStr(i一覧行データ.月間スケジュール.対象_サービスコード名称, "身") Then
                    Dim msg = "" & SimeiAndSSHM & "の" & CStr(IIf(i一覧行データ.月間スケジュール.Is通院乗降, "通院乗降", "生活援助のみ")) & "のスケジュールには設定できません。"

                    If Not oMsg Is Nothing Then
                        oMsg = msg
                    Else
                        MsgBox(msg)
                    End If
                    is設定可能 = False
                End If
            End If
        ElseIf 13 = f_get選択中_サービス種類() OrElse
               63 = f_get選択中_サービス種類() Then

            ' For types 13 and 63, a 資格者区分 value containing 准 is refused when the schedule's
            ' qualification holder contains 療法士.
            If 0 < InStr(i列_加減算_項目.スケジュール_プロパティ名, "資格者区分") _
                AndAlso 0 < InStr(value, "准") Then
                If 0 < InStr(i一覧行データ.月間スケジュール.対象_13_資格者区分, "療法士") Then


                    Dim msg = "" & SimeiAndSSHM & "の「理学療法士等」のスケジュールには設定できません。"

                    If Not oMsg Is Nothing Then
                        oMsg = msg
                    Else
                        MsgBox(msg)
                    End If
                    is設定可能 = False
                End If

            End If

            ' The multi-person check runs only if the qualification check passed.
            If is設定可能 Then

                If 0 < InStr(i列_加減算_項目.スケジュール_プロパティ名, "複数名") AndAlso
                   0 < InStr(value, "以上") Then
                    ' A multi-person value containing 以上 needs the service to last at least 30
                    ' minutes, as computed by Get時間分数_未満か以上 from the row's service type and its
                    ' start and end times; a 25-minute service is refused.
                    Dim 時間分数 As Integer = Ver4対応_サービスコード.Get時間分数_未満か以上(i一覧行データ.月間スケジュール.Intサービス種類, i一覧行データ.月間スケジュール.サービス開始日時, i一覧行データ.月間スケジュール.サービス終了日時)

                    If 30 <= 時間分数 Then
                    Else
                        Dim SHM_S As String = fc.d日付関係.H時M分(i一覧行データ.月間スケジュール.サービス開始日時, False)
                        Dim SHM_E As String = fc.d日付関係.H時M分(i一覧行データ.月間スケジュール.サービス終了日時, False)
                        ' The message shows the chosen value from its third character onward.
                        Dim msg = "" & SimeiAndSSHM & "の「３０分未満(" & SHM_S & "～" & SHM_E & ")」のスケジュールに<" & Mid(value, 3) & ">は設定できません。"

                        If Not oMsg Is Nothing Then
                            oMsg = msg
                        Else
                            MsgBox(msg)
                        End If
                        is設定可能 = False
                    End If
                End If
            End If

        ElseIf 0 < InStr(i列_加減算_項目.スケジュール_プロパティ名, "_短期集中") Then

            ' Short-term intensive rehab is checked only when the selected service type is 14 or
            ' 16; other selected types let the value through here.
            If 14 = f_get選択中_サービス種類() OrElse
               16 = f_get選択中_サービス種類() Then

                Dim メッセージ As String = ""

                ' The start date comes from the month info for the selected type, 14 or 16, but a
                ' row of service type 64 always uses the type-64 date.
                Dim 退院日 As Date = IIf(14 = f_get選択中_サービス種類(), i一覧行データ.月単位情報.対象_14_退院日, i一覧行データ.月単位情報.対象_16_退院日)
                If 64 = i一覧行データ.月間スケジュール.Intサービス種類 Then 退院日 = i一覧行データ.月単位情報.対象_64_退院日

                ' The first matching case sets the message: no start date, then a 予防 row of type
                ' 66, then the one-month and three-month limits from the start date as computed by
                ' the date helpers.
                If mAdo.isNullDate(退院日) Then
                    メッセージ = mConstリハビリ起算日_名 & "が未設定"
                ElseIf 66 = i一覧行データ.月間スケジュール.Intサービス種類 Then
                    メッセージ = "<予防>の利用者"
                ElseIf 64 <> i一覧行データ.月間スケジュール.Intサービス種類 AndAlso
                       2 = fc.ToInt(value, False) AndAlso
                       fc.d日付関係.一ヶ月後の前日(退院日) < CDate(fc.d日付関係.西暦YMD(i一覧行データ.月間スケジュール.サービス開始日時)) Then

                    ' This case covers value 2 on a non-64 row past the one-month limit. If the
                    ' row is also past the three-month limit, it is refused as over one month;
                    ' otherwise it is accepted and the flag is set. For example, a service date
                    ' between the two limits with value 2 gives no message, the flag True and the
                    ' result True.
                    If fc.d日付関係.三ヶ月後の前日(退院日) < CDate(fc.d日付関係.西暦YMD(i一覧行データ.月間スケジュール.サービス開始日時)) Then
                        メッセージ = mConstリハビリ起算日_名 & "<" & fc.d日付関係.和暦YMD(退院日, False) & ">から１月超"
                    Else
                        mIs短期集中リハ加算_三ヶ月以内を強制で選択する = True
                    End If
                ElseIf fc.d日付関係.三ヶ月後の前日(退院日) < CDate(fc.d日付関係.西暦YMD(i一覧行データ.月間スケジュール.サービス開始日時)) Then
                    メッセージ = mConstリハビリ起算日_名 & "<" & fc.d日付関係.和暦YMD(退院日, False) & ">から３月超"
                End If

                If "" <> メッセージ Then
                    Dim msg = "" & SimeiAndSSHM & "は、" & メッセージ & "なので、「" & i列_加減算_項目.見出し列名 & "」を設定できません。"

                    If Not oMsg Is Nothing Then
                        oMsg = msg
                    Else
                        MsgBox(msg)
                    End If
                    ' Holding Shift overrides the refusal: the message is still shown or returned,
                    ' but the result stays True. The same override is used for individual rehab
                    ' and for conflicting combinations below.
                    If Not My.Computer.Keyboard.ShiftKeyDown Then
                        is設定可能 = False
                    End If

                End If
            End If

        ElseIf 0 < InStr(i列_加減算_項目.スケジュール_プロパティ名, "_個別リハ") Then
            Dim sc = i一覧行データ.月間スケジュール
            ' Individual rehab limits apply only to services of 120 minutes or more; shorter
            ' services pass.
            Dim 時間分数 As Integer = Ver4対応_サービスコード.Get時間分数_未満か以上(sc.Intサービス種類, sc.サービス開始日時, sc.サービス終了日時)
            If 120 <= 時間分数 Then
                Dim msg As String = ""
                ' The count in the message is the value minus 1. So value 3 means twice and is
                ' allowed only when 対象_16_短期集中リハ is 2. Value 4 or more is always refused; for
                ' example, value 4 reports ３回 after StrConv widens the digit.
                If 3 = fc.ToInt(value, False) AndAlso 2 <> fc.ToInt(sc.対象_16_短期集中リハ, False) Then
                    msg = "" & SimeiAndSSHM & "は短期集中リハビリ実施加算が「一月以内」でないので「" & i列_加減算_項目.見出し列名 & "」を２回設定できません。"
                ElseIf 4 <= fc.ToInt(value, False) Then
                    msg = "" & SimeiAndSSHM & "は２時間以上のサービスなので「" & i列_加減算_項目.見出し列名 & "」を" & StrConv(CStr(fc.ToInt(value, False) - 1), VbStrConv.Wide) & "回設定できません。"
                End If
                If "" <> msg Then
                    If Not oMsg Is Nothing Then
                        oMsg = msg
                    Else
                        MsgBox(msg)
                    End If
                    If Not My.Computer.Keyboard.ShiftKeyDown Then
                        is設定可能 = False
                    End If
                End If
            End If

        ElseIf 15 = f_get選択中_サービス種類() OrElse 16 = f_get選択中_サービス種類() AndAlso 2 <= fc.ToInt(value, False) Then

            ' Only nutrition, oral, motor-function, activity and selective columns take part in
            ' the combination rule.
            If 0 < InStr(i列_加減算_項目.スケジュール_プロパティ名, "栄養") OrElse
                0 < InStr(i列_加減算_項目.スケジュール_プロパティ名, "口腔") OrElse
                0 < InStr(i列_加減算_項目.スケジュール_プロパティ名, "運動器") OrElse
                0 < InStr(i列_加減算_項目.スケジュール_プロパティ名, "活動") OrElse
                0 < InStr(i列_加減算_項目.スケジュール_プロパティ名, "選択的") Then

                ' The item list for the selected service type is scanned for the item of each
                ' kind. A later item with the same keyword replaces an earlier one, and an item
                ' matching several keywords counts under the first in the ElseIf order.
                Dim 加減算_項目List = f_get加減算_項目List(f_get選択中_サービス種類()) '重複加算探査してる

                Dim 栄養_加減算 As c加減算_項目 = Nothing
                Dim 口腔_加減算 As c加減算_項目 = Nothing
                Dim 運動器_加減算 As c加減算_項目 = Nothing
                Dim 活動_加減算 As c加減算_項目 = Nothing
                Dim 選択的_加減算 As c加減算_項目 = Nothing

                For Each i As c実績管理_サービス提供_V5_加算設定と表示.c加減算_項目 In 加減算_項目List
                    If 0 < InStr(i.スケジュール_プロパティ名, "栄養") Then
                        栄養_加減算 = i
                    ElseIf 0 < InStr(i.スケジュール_プロパティ名, "口腔") Then
                        口腔_加減算 = i
                    ElseIf 0 < InStr(i.スケジュール_プロパティ名, "運動器") Then
                        運動器_加減算 = i
                    ElseIf 0 < InStr(i.スケジュール_プロパティ名, "活動") Then
                        活動_加減算 = i
                    ElseIf 0 < InStr(i.スケジュール_プロパティ名, "選択的") Then
                        選択的_加減算 = i
                    End If
                Next i
                Dim sc = i一覧行データ.月間スケジュール

                Dim i同時には重複しない_加減算_項目List As c加減算_項目() = New c加減算_項目() {}

                ' Each kind lists the kinds it cannot be combined with: 栄養, 口腔 or 運動器 exclude 活動
                ' and 選択的; 選択的 excludes the other four; 活動 excludes 栄養, 口腔, 運動器 and 選択的. For
                ' selected type 16 these groups become 選択的; 栄養, 口腔 and 運動器; and 栄養, 口腔 and 運動器
                ' respectively. A column matching none of them leaves the list empty.
                If 0 < InStr(i列_加減算_項目.スケジュール_プロパティ名, 栄養_加減算.スケジュール_プロパティ名) OrElse
                       0 < InStr(i列_加減算_項目.スケジュール_プロパティ名, 口腔_加減算.スケジュール_プロパティ名) OrElse
                       0 < InStr(i列_加減算_項目.スケジュール_プロパティ名, 運動器_加減算.スケジュール_プロパティ名) Then
                    i同時には重複しない_加減算_項目List = New c加減算_項目() {活動_加減算, 選択的_加減算}
                    If 16 = f_get選択中_サービス種類() Then
                        i同時には重複しない_加減算_項目List = New c加減算_項目() {選択的_加減算}
                    End If

                ElseIf (0 < InStr(i列_加減算_項目.スケジュール_プロパティ名, 選択的_加減算.スケジュール_プロパティ名)) Then
                    i同時には重複しない_加減算_項目List = New c加減算_項目() {栄養_加減算, 口腔_加減算, 運動器_加減算, 活動_加減算}

                    If 16 = f_get選択中_サービス種類() Then
                        i同時には重複しない_加減算_項目List = New c加減算_項目() {栄養_加減算, 口腔_加減算, 運動器_加減算}
                    End If

                ElseIf 0 < InStr(i列_加減算_項目.スケジュール_プロパティ名, 活動_加減算.スケジュール_プロパティ名) Then
                    i同時には重複しない_加減算_項目List = New c加減算_項目() {栄養_加減算, 口腔_加減算, 運動器_加減算, 選択的_加減算}

                    If 16 = f_get選択中_サービス種類() Then
                        i同時には重複しない_加減算_項目List = New c加減算_項目() {栄養_加減算, 口腔_加減算, 運動器_加減算}
                    End If
                End If

                ' The column's own item is skipped. For each other item, the schedule property
                ' named by it is read by reflection, and a value of 2 or more means it is already
                ' set and conflicts.
                For Each i As c加減算_項目 In i同時には重複しない_加減算_項目List

                    If i.スケジュール_プロパティ名 = i列_加減算_項目.スケジュール_プロパティ名 Then
                        '自分は除外

                    Else
                        Dim p = i一覧行データ.月間スケジュール.GetType.GetProperty(i.スケジュール_プロパティ名)
                        Dim val As String = p.GetValue(i一覧行データ.月間スケジュール, Nothing)

                        If 2 <= fc.ToInt(val, False) Then
                            Dim msg = SimeiAndSSHM & "の「" & i列_加減算_項目.見出し列名 & "」は「" & i.見出し列名 & "」と同時に設定できません。"

                            If Not oMsg Is Nothing Then
                                oMsg = msg
                            Else
                                MsgBox(msg)
                            End If
                            ' Without Shift, the first conflict returns False; with Shift, the
                            ' loop goes on and a later conflict's message replaces the earlier one
                            ' in oMsg.
                            If Not My.Computer.Keyboard.ShiftKeyDown Then
                                Return False
                            End If

                        End If
                    End If
                Next

            End If


        End If


        ' True unless an eligibility or service-type check above cleared is設定可能.
        Return is設定可能
    End Function

End Class
