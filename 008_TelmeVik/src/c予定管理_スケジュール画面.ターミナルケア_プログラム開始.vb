' Holds the schedule screen's startup routine, its terminal care addition button and the enabling
' of its controls. Startup takes the target month from the shared base YYYYMM, checks whether the
' newly chosen user may be shown in the current mode, resets the controls and rebuilds the list
' and the billing calculation. The button handler picks the own office (service type 77, 76 or 13)
' that may claim terminal care and checks whether the month already holds a claim. It then writes
' the dialog result into the plan or actual monthly info, recalculates and sets IsUpdate. Setting
' IsUpdate to True demotes a confirmed plan month to provisional. The month combo's handler is
' removed around programmatic changes to the combo so they do not fire its selection logic.
Option Strict Off
Option Explicit On

Imports System.Linq
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms
Imports Microsoft.VisualBasic
Imports TelmeVik.fc
Imports TelmeVik.fc.WinAPI

Partial Public Class c予定管理_スケジュール画面
    Inherits c画面_基本

    ''' <summary>
    ''' Returns the first own office whose terminal care setting is 2 for the screen's base month
    ''' and writes its service type back through the ByRef argument. A nonzero argument tests only
    ''' that type. Zero tries 77, then 76 (whose category must also be 1), then 13. Nothing means
    ''' none qualified, and the argument is then left unchanged.
    ''' </summary>
    Private Function f_getターミナル算定可能事業所(ByRef oターミナルケア算定_サービス種類 As Integer) As cCashJigyosyo
        Dim strサービス種類 As Integer = oターミナルケア算定_サービス種類
        ' Zero means "search": type 77 is tried first. The original argument stays 0, so the
        ' fallback block below still runs.
        If strサービス種類 = 0 Then
            strサービス種類 = 77
        End If
        Dim s年月 As Integer = fc.d日付関係.西暦YM_Int(f_get画面_基準_対象年月())

        Dim objJigyosyo As cCashJigyosyo =
            mCashManager.Get_サービス事業所情報_PK_Key(
                mCashManager.認証適用後のサービス種類別自社FK_事業所List(strサービス種類))
        If fc.ToInt(objJigyosyo.f_Get事象優先_事業所体制_訪問看護_ターミナルケア体制(strサービス種類, s年月), False) = 2 Then
            oターミナルケア算定_サービス種類 = strサービス種類
            Return objJigyosyo
        End If

        ' The fallbacks run only for a zero argument; a caller who asked for a specific type gets
        ' Nothing when it fails.
        If oターミナルケア算定_サービス種類 = 0 Then
            strサービス種類 = 76
            objJigyosyo =
            mCashManager.Get_サービス事業所情報_PK_Key(
                mCashManager.認証適用後のサービス種類別自社FK_事業所List(strサービス種類))

            ' The category is read with month 0, unlike the terminal care setting, which uses the
            ' base month.
            If fc.ToInt(objJigyosyo.f_Get事象優先_事業所体制_施設区分(strサービス種類, 0), False) = 1 AndAlso
                fc.ToInt(objJigyosyo.f_Get事象優先_事業所体制_訪問看護_ターミナルケア体制(strサービス種類, s年月), False) = 2 Then
                oターミナルケア算定_サービス種類 = strサービス種類
                Return objJigyosyo
            End If

            strサービス種類 = 13
            objJigyosyo =
            mCashManager.Get_サービス事業所情報_PK_Key(
                mCashManager.認証適用後のサービス種類別自社FK_事業所List(strサービス種類))

            If fc.ToInt(objJigyosyo.f_Get事象優先_事業所体制_訪問看護_ターミナルケア体制(strサービス種類, s年月), False) = 2 Then
                oターミナルケア算定_サービス種類 = strサービス種類
                Return objJigyosyo
            End If
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Validates the user, then chooses the service type (s種類) and office that will claim terminal
    ''' care. It refuses or warns when the month already has a claim and shows the dialog. The
    ''' result is stored in the plan or actual monthly info, followed by a recalculation and a
    ''' redraw.
    ''' </summary>
    Private Sub クライアントForm_btnターミナルケアClick(sender As Object, e As EventArgs)
        If "" = mSelected利用者Key Then
            MsgBox("利用者を選択してください。")
            Exit Sub
        End If
        If m請求計算情報.Is保険証期限切れ Then
            MsgBox("利用者の被保険者証が存在しません。")
            Exit Sub
        End If
        ' 複合型があれば、訪問看護、定期巡回の有無は問わない。
        If m請求計算情報.保険証情報.Is予防 Then
            MsgBox("予防の利用者には設定できません。")
            Exit Sub
        End If

        ' is訪問看護I shows the dialog's "claim with home nursing" checkbox; is訪問看護 is its initial
        ' checked state.
        Dim is訪問看護I = False
        Dim is訪問看護 As Boolean = False
        ' Type 76 is the default; the branches below may switch to 77 or 13 or abort with a
        ' message.
        Dim s種類 As Integer = 76
        Dim jigyosyo As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(s種類))

        ' When the compound service edition is authenticated, only type 77 is considered and the
        ' 76/13 checks are skipped.
        If Is複合型サービス版_認証済み Then
            s種類 = 77
            jigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(s種類))
            If "" = jigyosyo.PK_サービス事業者 Then
                MsgBox("自社は「複合型サービス」のサービス提供事業所ではありません。")
                Exit Sub
            End If
            If cVal.Isなし(jigyosyo.詳細_複合型サービス_ターミナルケア体制) Then
                MsgBox("自社の複合型サービスの「ターミナルケア体制」が 2.あり ではありません。")
                Exit Sub
            End If
        Else
            ' With no type 76 office registered, the claim falls to type 13, whose terminal care
            ' setting must be 2 for the billing month.
            If "" = jigyosyo.PK_サービス事業者 Then
                s種類 = 13
                jigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(s種類))
                If "" = jigyosyo.PK_サービス事業者 Then
                    MsgBox("自社は「訪問看護」のサービス提供事業所ではありません。")
                    Exit Sub
                End If
                If 2 <> fc.ToInt(jigyosyo.f_Get事象優先_事業所体制_訪問看護_ターミナルケア体制(s種類, fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初)), False) Then
                    MsgBox("自社の訪問看護の「ターミナルケア体制」が 2.あり ではありません。")
                    Exit Sub
                End If
            Else


                ' The type 76 office is unusable here when its category is 2 or its terminal
                ' care is not 2. The claim then moves to type 13 when a type 13 office is registered.
                If 2 = fc.ToInt(jigyosyo.f_Get事象優先_事業所体制_施設区分(s種類, fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初)), False) _
                        OrElse 2 <> fc.ToInt(jigyosyo.f_Get事象優先_事業所体制_訪問看護_ターミナルケア体制(s種類, fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初)), False) Then


                    ' An empty key means no type 13 office is registered. The claim then stays on
                    ' type 76 with no message, even though the 76 office failed the check above.
                    Dim temp事業所ID = mCashManager.認証適用後のサービス種類別自社FK_事業所List(13)
                    If "" <> temp事業所ID Then '未登録ならチェックしない。
                        s種類 = 13

                        jigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(temp事業所ID)
                        If 2 <> fc.ToInt(jigyosyo.f_Get事象優先_事業所体制_訪問看護_ターミナルケア体制(s種類, fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初)), False) Then
                            MsgBox("自社の定期巡回の「ターミナルケア体制」が 2.あり ではありません。")
                            Exit Sub
                        End If
                        ' The claim is forced to 13 here, yet the checkbox stays hidden because
                        ' is訪問看護I remains False.
                        is訪問看護 = True
                    End If
                Else

                    ' The type 76 office is usable. If a type 13 office with terminal care 2 also
                    ' exists, the user may choose 13 through the checkbox. It starts checked only
                    ' when the actual monthly info already records type 13.
                    jigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(13))

                    If Not ("" = jigyosyo.PK_サービス事業者) Then
                        If 2 = fc.ToInt(jigyosyo.f_Get事象優先_事業所体制_訪問看護_ターミナルケア体制(13, fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初)), False) Then
                            is訪問看護I = True
                            If 13 = fc.ToInt(m請求計算情報.DB月単位情報_実績.ターミナルケア算定_サービス種類, False) Then
                                is訪問看護 = True
                            End If
                        End If
                    End If
                End If
            End If
        End If

        Dim dataは算定済み As Boolean = False


        ' A stored office key for type 13, 76 or 77 in the monthly DB data counts as already
        ' claimed.
        If (Not "" = m請求計算情報._p予定または実績_月単位情報DBデータ._pターミナルケア加算_FK_事業所(13)) _
        OrElse (Not "" = m請求計算情報._p予定または実績_月単位情報DBデータ._pターミナルケア加算_FK_事業所(76)) Then
            'ターミナルケアをすでに算定していないかチェックする。
            dataは算定済み = True
        ElseIf Not "" = m請求計算情報._p予定または実績_月単位情報DBデータ._pターミナルケア加算_FK_事業所(77) Then
            dataは算定済み = True
        End If

        Dim obj月間データ As c月間DB_データ
        ' Also scans the month's actual records. A type 76 record counts only with fee category 2
        ' and the nursing service flag; a type 13 or 77 record always counts. In both cases the
        ' record counts when the terminal care field starts with "Y" or "2".
        For Each obj月間データ In m請求計算情報.DB月間実績_リスト
            If 76 = obj月間データ.Intサービス種類 Then
                If 2 = fc.ToInt(obj月間データ.対象_76_訪問介護看護_訪問介護看護費区分, False) AndAlso obj月間データ.対象_76_訪問介護看護_看護サービス Then
                    If "Y" = Mid(obj月間データ.対象_13_ターミナルケア, 1, 1) OrElse "2" = Mid(obj月間データ.対象_13_ターミナルケア, 1, 1) Then
                        dataは算定済み = True
                        Exit For
                    End If
                End If
            End If
            If 13 = obj月間データ.Intサービス種類 OrElse 77 = obj月間データ.Intサービス種類 Then
                If "Y" = Mid(obj月間データ.対象_13_ターミナルケア, 1, 1) OrElse "2" = Mid(obj月間データ.対象_13_ターミナルケア, 1, 1) Then
                    dataは算定済み = True
                    Exit For
                End If
            End If
        Next

        If dataは算定済み Then
            MsgBox("月間スケジュールで「ターミナルケア加算」を算定済みです。")
            ' Holding Shift while confirming the message lets the user go on to the dialog despite
            ' an existing claim.
            If My.Computer.Keyboard.ShiftKeyDown = False Then
                Exit Sub
            End If
        End If

        Dim objDlg As dlgターミナルケア算定
        objDlg = New dlgターミナルケア算定
        objDlg._対象年月_月初 = m請求計算情報.請求年月_月初
        objDlg._月単位情報 = m請求計算情報.DB月単位情報_プラン
        ' The dialog edits the plan monthly info by default and the actual one in actual mode; the
        ' fields set below are written straight into that object.
        If Is実績 Then
            objDlg._月単位情報 = m請求計算情報.DB月単位情報_実績
        End If
        objDlg.chk訪問看護で算定.Visible = is訪問看護I
        objDlg.chk訪問看護で算定.Checked = is訪問看護


        ' Cancel leaves the monthly info untouched and skips the recalculation.
        If DialogResult.Cancel = objDlg.ShowDialog(クライアントForm) Then
            Exit Sub
        End If
        ' The dialog's cancel-claim choice clears the claimed type, office and date of death.
        If objDlg._Is取り消し Then
            objDlg._月単位情報.ターミナルケア算定_サービス種類 = ""
            objDlg._月単位情報.ターミナルケア算定_FK_事業所 = ""
            objDlg._月単位情報.ターミナルケア_摘要_死亡日 = Nothing
        Else
            ' A checked box overrides the type chosen above with 13, even when the box was hidden
            ' and only pre-checked.
            If objDlg.chk訪問看護で算定.Checked Then
                s種類 = 13
            End If


            jigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(s種類))

            ' The office is looked up again so that its key matches the final s種類. The per-type
            ' 13/76/77 terminal flags are cleared so that the recalculation derives them anew.
            objDlg._月単位情報.ターミナルケア算定_サービス種類 = s種類
            objDlg._月単位情報.ターミナルケア算定_FK_事業所 = jigyosyo.PK_サービス事業者
            objDlg._月単位情報.対象_13_ターミナル = ""
            objDlg._月単位情報.対象_76_ターミナル = ""
            objDlg._月単位情報.対象_77_ターミナル = ""
        End If
        dispBtnターミナルケア算定()

        objDlg = Nothing
        ' Only the side being edited (plan or actual) is flagged for recalculation before calc請求計算
        ' runs.
        If Isプラン Then
            mIsNeed請求計算_プラン = True
        Else
            mIsNeed請求計算_実績 = True
        End If
        Me.calc請求計算(True)
        mIsNeedRefreshView = True
        dispViewMain()
        ' Setting IsUpdate enables saving and may demote a confirmed plan month to provisional
        ' (see the property).
        IsUpdate = True
    End Sub
    ''' <summary>
    ''' Recolours the terminal care button: pink with white text when the current monthly info (plan
    ''' or actual by mode) holds a claiming office, pale with black text otherwise.
    ''' </summary>
    Private Sub dispBtnターミナルケア算定()
        If objBtnターミナルケア算定 Is Nothing Then
            Exit Sub
        End If
        Dim obj算定_月単位情報 As c請求_月単位情報
        obj算定_月単位情報 = m請求計算情報.DB月単位情報_プラン
        If Is実績 Then
            obj算定_月単位情報 = m請求計算情報.DB月単位情報_実績
        End If
        With objBtnターミナルケア算定
            If "" <> obj算定_月単位情報.ターミナルケア算定_FK_事業所 Then

                ._My通常_表面色 = Color.FromArgb(255, 128, 128)
                ._My通常_左上枠色 = Color.FromArgb(247, 247, 225)
                ._My通常_右下枠色 = Color.FromArgb(172, 172, 45)
                ._My通常_文字色 = Color.White '文字色
                ._My無効_表面色 = Color.White '表面色
                ._My無効_左上枠色 = Color.White '左上枠色
                ._My無効_右下枠色 = Color.DarkGray '右下枠色
                ._My無効_文字色 = Color.LightGray '文字色
                ' The selected state swaps the normal border colours so that the button looks
                ' pressed.
                ._My選択中_表面色 = ._My通常_表面色
                ._My選択中_左上枠色 = ._My通常_右下枠色
                ._My選択中_右下枠色 = ._My通常_左上枠色
                ._My選択中_文字色 = Color.Black
                ._Myフォーカス_表面色 = ._My通常_表面色
                ._Myフォーカス_左上枠色 = Color.DarkOrange
                ._Myフォーカス_右下枠色 = Color.DarkOrange
                ._Myフォーカス_文字色 = Color.White '文字色
            Else
                ._My通常_表面色 = Color.FromArgb(255, 238, 213)
                ._My通常_左上枠色 = Color.FromArgb(247, 247, 225)
                ._My通常_右下枠色 = Color.FromArgb(172, 172, 45)
                ._My通常_文字色 = Color.Black '文字色
                ._My無効_表面色 = Color.White '表面色
                ._My無効_左上枠色 = Color.White '左上枠色
                ._My無効_右下枠色 = Color.DarkGray '右下枠色
                ._My無効_文字色 = Color.LightGray '文字色
                ._My選択中_表面色 = ._My通常_表面色
                ._My選択中_左上枠色 = ._My通常_右下枠色
                ._My選択中_右下枠色 = ._My通常_左上枠色
                ._My選択中_文字色 = Color.Black
                ._Myフォーカス_表面色 = ._My通常_表面色
                ._Myフォーカス_左上枠色 = Color.DarkOrange
                ._Myフォーカス_右下枠色 = Color.DarkOrange
                ._Myフォーカス_文字色 = Color.Black
            End If
        End With
        objBtnターミナルケア算定.Refresh()
    End Sub

    ''' <summary>
    ''' Runs when the screen starts or is re-entered. A wait cursor is shown for the whole body and
    ''' the month combo handler is detached until the end.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        Using objWait As New cWaitカーソル(クライアントForm, True)
            クライアントForm.btn確定ロック中.Visible = False


            RemoveHanlder_cmb対象年月()

            ' Splits the shared YYYYMM integer. "/" yields a Double whose fraction is at most
            ' 0.12, so CInt gives the year. Mod 100 gives the month, so a value ending in 07
            ' yields day 1 of month 7.
            m請求計算情報.請求年月_月初 = DateSerial(CInt(mFirstCare_共通情報.Selected基準年月 / 100), mFirstCare_共通情報.Selected基準年月 Mod 100, 1)
            If Not mIsInit Then
                mIsInit = True
                With クライアントForm
                    .Refresh()
                End With
            End If
            mIsNeedRefreshView = True
            bcShow利用者パネル("")
            dispボタン_View表示形式()
            クライアントForm.btn印刷.Enabled = False
            クライアントForm.btn実績からプラン.Enabled = False

            ' The eligibility checks run only when the shared selection differs from this screen's
            ' current user.
            If mSelected利用者Key <> mFirstCare_共通情報.Selected利用者Key Then
                Dim objRiyosyaInf As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
                Dim b他種保険 As Boolean = False
                ' Other (medical) insurance is detected only under the debug setting: either a
                ' medical insurance card for the month or a public expense entry whose first payer
                ' number is non-empty.
                If mWelnolio_PropIni.IsDebug_訪問看護_医療保険 Then
                    If 0 < objRiyosyaInf.GetHokensyoInf_IryoN(m請求計算情報.請求年月_月初).Count Then
                        b他種保険 = True
                    Else
                        Dim m公選ナンバー情報 = objRiyosyaInf.Get医療公費_n件分リスト(m請求計算情報.請求年月_月初, Nothing)
                        If Not (m公選ナンバー情報.Count = 0) _
                            AndAlso Not ("" = m公選ナンバー情報(0).公費負担者番号) Then
                            b他種保険 = True
                        End If
                    End If
                End If

                Dim objHokensyoInf As cCashHokensyo = objRiyosyaInf.GetHokensyoInf(m請求計算情報.請求年月_月初, False, "")
                Dim is対象外利用者 As Boolean = False
                If Isプラン Then
                    ' プランの場合、当月の保険証情報がないときは、
                    If "" = objHokensyoInf.HihoNo Then
                        ' With no card for the month, the search starts six months after today's
                        ' month and steps back one month at a time. It stops at the first month
                        ' that has a card or once it passes the fixed cutoff date, in which case
                        ' the card may still be empty.
                        Dim d前月 As Date = fc.d日付関係.月初(fc.d日付関係.翌月または前月(fc.d日付関係.当日(), 6))
                        Do While True
                            objHokensyoInf = objRiyosyaInf.GetHokensyoInf(d前月, False, "")
                            If "" <> objHokensyoInf.HihoNo Then
                                Exit Do
                            End If
                            d前月 = fc.d日付関係.翌月または前月(d前月, -1)
                            If d前月 < CDate("平成18年4月1日") Then
                                Exit Do
                            End If
                        Loop
                    End If

                    ' In home care support mode, a plan user is excluded without a card or when
                    ' the card belongs to another office.
                    If Is居宅支援モード Then
                        ' 居宅支援モードの場合、被保険者情報があっても他事業所の場合は対象外
                        If "" = objHokensyoInf.HihoNo _
                            OrElse objHokensyoInf.IsTajigyosyo Then
                            is対象外利用者 = True
                        End If
                    Else
                        ' In the other mode, a card held by this office always excludes the user,
                        ' as does having no card and no other insurance. Only a card marked as
                        ' another office's keeps the user.
                        If "" = objHokensyoInf.HihoNo _
                            OrElse Not objHokensyoInf.IsTajigyosyo Then
                            If Not ("" = objHokensyoInf.HihoNo) Then
                                If Not objHokensyoInf.IsTajigyosyo _
                                Then

                                    If Not b他種保険 _
                                        OrElse Not objHokensyoInf.IsTajigyosyo Then
                                        is対象外利用者 = True
                                    End If
                                End If
                            Else
                                If Not b他種保険 Then
                                    is対象外利用者 = True

                                End If
                            End If
                        End If
                    End If
                Else
                    ' 過去実績は、被保険者情報があれば表示する
                    ' ただし、居宅支援モードの場合、被保険者情報なし、もしくは他事業所の場合は対象外
                    If Is居宅支援モード Then
                        ' For actual records, only home care support mode excludes users, namely
                        ' those without a card or with another office's card.
                        If True <> objHokensyoInf.IsTajigyosyo AndAlso "" <> objHokensyoInf.HihoNo Then
                        Else
                            is対象外利用者 = True
                        End If
                    End If
                End If

                If is対象外利用者 Then
                    ' The message is shown only when a user was already selected. mSelected利用者Key
                    ' keeps that previous user, and the list selection is cleared.
                    If "" <> mSelected利用者Key Then

                        If Is居宅支援モード Then
                            If b他種保険 Then
                                MsgBox("医療保険のみ持つ利用者は、スケジュールの作成を【居宅提供モード】で行ってください。")
                            Else
                                PropMsg.Show("7342", MsgBoxStyle.OkOnly, "")
                            End If
                        Else
                            If Not b他種保険 Then
                                PropMsg.Show("7341", MsgBoxStyle.OkOnly, "")

                            End If
                        End If
                    End If
                    m利用者リスト.UnSelectRiyosyaList()
                Else
                    mIsNeedRefreshView = True
                    mSelected利用者Key = mFirstCare_共通情報.Selected利用者Key
                End If
            End If

            Me.InvokeClearData()

            bcShow利用者パネル(mSelected利用者Key)


            ' The flag is False only on the first start, so the category lists are refreshed once
            ' per screen lifetime.
            If Not mIs開始時_1回のみ Then
                Me.Notifyカテゴリ別共通リスト_Refresh()
            End If

            ' Controls are enabled only when a user is selected after the checks above.
            Me.enabledControls(Not "" = mSelected利用者Key)

            dispボタン_View表示形式()
            disp利用者_プラン情報()
            With クライアントForm
                .btnプランの一括削除.Visible = Is居宅支援モード OrElse Isプラン
                .btn印刷.Visible = True
                .btn保存.Visible = True
            End With
            fc._DoEvents()
            mIs開始時_1回のみ = True

            ' The handler is re-attached last, after every programmatic change to the month combo.
            AddHandler_cmb対象年月()
        End Using
    End Sub
    ''' <summary>
    ''' １人でも利用者を選択していたら、Trueという感じでenabled制御。
    ''' </summary>
    ''' <param name="isEnabled"></param>
    ''' <remarks></remarks>
    Private Sub enabledControls(ByVal isEnabled As Boolean)

        ' Besides enabling, this always clears the unit list and hides the priority, limit and
        ' done-check controls. Done checkboxes are also unchecked.
        With クライアントForm
            .chk計画書参照.Enabled = (isEnabled)
            .btn種類_11.Enabled = (isEnabled)
            .btn種類_12.Enabled = (isEnabled)
            .btn種類_13.Enabled = (isEnabled)
            .btn種類_14.Enabled = (isEnabled)
            .btn種類_15.Enabled = (isEnabled)
            .btn種類_16.Enabled = (isEnabled)
            .btn種類_17.Enabled = (isEnabled)
            .btn種類_21.Enabled = (isEnabled)
            .btn種類_22.Enabled = (isEnabled)
            .btn種類_23.Enabled = (isEnabled)
            .btn種類_38.Enabled = (isEnabled)
            .btn種類_31.Enabled = (isEnabled)
            .btn種類_72.Enabled = (isEnabled)
            .btn種類_71.Enabled = (isEnabled)
            .btn種類_76.Enabled = (isEnabled)
            .btn種類_73.Enabled = (isEnabled)

            .btn種類_99.Enabled = (isEnabled)
            .cmb対象年月.Enabled = (isEnabled)
            .btn状態_確定.Enabled = (isEnabled)
            .btn状態_暫定.Enabled = (isEnabled)
            .btn状態_試算.Enabled = (isEnabled)
            .btn表示形式_週間.Enabled = (isEnabled)
            .btn表示形式_月間.Enabled = (isEnabled)
            .btn表示形式_カレンダー.Enabled = (isEnabled)
            .btn表示形式_提供票.Enabled = (isEnabled)

            With .lst事業所別_単位数
                .ListClear()
                .Refresh()
            End With

            Dim objBtn優先ボタン As MyButton
            For Each objBtn優先ボタン In m優先ボタン_List
                objBtn優先ボタン.Visible = False
            Next

            Dim objBtn制限給付ボタン As MyButton
            For Each objBtn制限給付ボタン In m制限給付ボタン_List
                objBtn制限給付ボタン.Visible = False
            Next
            Dim objChk実施チェックボックス As CheckBox
            For Each objChk実施チェックボックス In m実施チェックボックス_List
                objChk実施チェックボックス.Visible = False
                objChk実施チェックボックス.Checked = False
            Next
            .btn自費優先順位のクリア.Enabled = (isEnabled)
            m担当者コンボ.Enabled = (isEnabled)

            ' Resets the update flag, which also disables the save button through the property
            ' setter.
            IsUpdate = False
            .btn印刷.Enabled = isEnabled AndAlso "" <> mSelected利用者Key
            ' Copying actual records to the plan is offered only in actual mode.
            .btn実績からプラン.Enabled = isEnabled AndAlso Is実績 AndAlso "" <> mSelected利用者Key
            .btnプランの一括削除.Enabled = (isEnabled)
            .btnスケジュール情報を反映.Enabled = (isEnabled)
            .btn_療養費明細情報.Enabled = isEnabled

            If objChk請求対象外 IsNot Nothing Then
                objChk請求対象外.Enabled = (isEnabled)
            End If

            ' 2018/02/09 ターミナルケア
            If objBtnターミナルケア算定 IsNot Nothing Then
                objBtnターミナルケア算定.Enabled = (isEnabled)
            End If
        End With
    End Sub

    ''' <summary>
    ''' The setter also drives the save button and the plan month's confirmed/provisional state.
    ''' </summary>
    Public Overrides Property IsUpdate() As Boolean
        Get
            Return MyBase.IsUpdate
        End Get
        Set(ByVal Value As Boolean)
            MyBase.IsUpdate = Value
            With クライアントForm
                If Value Then


                    ' 更新可能となったとき、状態を変更するターゲットを決定する。
                    Dim cmb対象年月 As ComboBox = .cmb対象年月
                    Dim curr対象年月 As cComboData = cmb対象年月.SelectedItem
                    If Not curr対象年月 Is Nothing Then

                        ' 確定になっていれば、
                        Dim obj月単位情報 As c請求_月単位情報 = c請求_月単位情報.Find(mCmb対象年月リスト, curr対象年月.内部キー)

                        If Not obj月単位情報 Is Nothing Then
                            With obj月単位情報
                                ' Only plans are demoted. A "確定" month becomes "暫定", and the combo
                                ' row is rebuilt and remembered as the previous selection.
                                If Isプラン Then
                                    If "確定" = .XX_状態 Then

                                        ' 次の更新が、未確定なら「暫定」に変更し、コンボ再表示する。
                                        .XX_状態 = "暫定"
                                        curr対象年月 = .MakeCombo行情報()
                                        mOldSelected_Cmb対象年月 = curr対象年月
                                    End If
                                End If
                            End With
                            ' The row is replaced in place with the handler detached. Replacing
                            ' the item would otherwise trigger a selection change. This runs
                            ' whenever the month info is found, even without a status change.
                            RemoveHanlder_cmb対象年月()
                            Dim n As Integer = cmb対象年月.SelectedIndex
                            cmb対象年月.Items(n) = curr対象年月
                            AddHandler_cmb対象年月()
                            dispボタン_プラン状態()

                        End If
                    End If
                End If
                ' The save button follows the flag in both directions.
                .btn保存.Enabled = Value
            End With
        End Set
    End Property

    ''' <summary>
    ''' Loads the selected user's data through a filter string with the user key, then refreshes the
    ''' buttons, month combo and plan status. The billing calculation is initialised and run before
    ''' the main view is drawn from its result.
    ''' </summary>
    Private Sub disp利用者_プラン情報()
        InvokeMakeList("[FK_利用者] = '{0}'", mSelected利用者Key, "", "", "", "")
        dispボタン_View表示形式()
        dispコンボ_対象年月()
        dispボタン_プラン状態()

        ' 2013/05/10 請求計算と、画面表示の分離
        calcInit請求計算(False)
        calc請求計算(True)

        dispViewMain()

        Dim c算定理由 As String = ""
        Dim col123 As Color
        With クライアントForm
            c請求_月単位情報.Make加算減算_文字列(m請求計算情報.DB月単位情報_実績.居宅介護支援_初回加算, m請求計算情報.DB月単位情報_実績.H15_43_運営基準減算, c算定理由, col123)
        End With
        initボタン(Nothing, False)
    End Sub

End Class
