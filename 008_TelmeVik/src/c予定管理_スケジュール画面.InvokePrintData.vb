' Part of the schedule screen class that handles printing, showing a chosen user, refreshing after
' a save, and merging record-based entries into a monthly actual schedule. Printing reads the
' selected target month and the billing calculation info m請求計算情報, takes options from a dialog,
' then fills m印刷処理.PrintDataListOfList and opens a landscape preview of every page in it. After a
' save, the user list is reloaded and the month combo entry selected earlier is rebuilt in place.
' The merge function returns True when any of its steps changed the schedule list.
Imports TelmeVik.c画面_基本
Imports TelmeVik.c画面共用

Partial Public Class c予定管理_スケジュール画面
    Inherits c画面_基本


    '---- VIEW  PART                                        
    Public Overrides Function InvokePrintData() As Boolean
        Dim Fkey As String
        ' With no target month selected, nothing is printed and the function returns False.
        If (クライアントForm.cmb対象年月.SelectedItem Is Nothing) Then Return False
        PropRes.isJisseki = Is実績

        ' The shared office list is filled from the unit records so the option dialog works with
        ' these offices only, and it is set back to Nothing once the dialog is accepted.
        c印刷_利用提供票_別表.個別印刷での指定事業所のみ印刷_FK_事業所リスト = New List(Of String)
        With m請求計算情報
            ' Is実績 chooses the actual unit records over the plan ones.
            Dim mDB = If(Is実績, .DB単位数管理実績_リスト, .DB単位数管理プラン_リスト)
            For Each mDB単位数管理 In mDB
                c印刷_利用提供票_別表.個別印刷での指定事業所のみ印刷_FK_事業所リスト.Add(mDB単位数管理.FK_サービス提供事業所番号)
            Next

            Dim frm As New dlg利用提供票別表印刷
            With frm
                .InitControls(False)
                If (.ShowDialog = System.Windows.Forms.DialogResult.Cancel) Then Return False
            End With
            c印刷_利用提供票_別表.個別印刷での指定事業所のみ印刷_FK_事業所リスト = Nothing

            Using New cWaitカーソル(クライアントForm, True)
                Dim mMargedDB As New List(Of c請求_利用者情報.提供票_予定と実績_マージ後の１行)
                Dim プランまたは実績 As en.プランまたは実績 = en.プランまたは実績.プラン
                If Is実績 Then プランまたは実績 = en.プランまたは実績.実績

                PropRes.DlgPrintTaisyoNengetu = .請求年月_月初

                ' The month entry is looked up by the combo item's internal key, and its state is
                ' handed to the print settings.
                Dim m = c請求_月単位情報.Find(mCmb対象年月リスト, DirectCast(クライアントForm.cmb対象年月.SelectedItem, cComboData).内部キー)
                PropRes.DlgPrintTaisyoPlanJotai = m.XX_状態

                Try
                    m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
                    Dim mTitle = "利用提供票・別表など"
                    ' In care-management mode, or when a plan is shown, the usage sheet and annex
                    ' are printed sorted by name; otherwise the actual-report sheet is printed
                    ' under its own title.
                    If (fc.Is居宅支援モード) OrElse Isプラン Then



                        Dim my予定または実績 As en.プランまたは実績
                            my予定または実績 = en.プランまたは実績.プラン
                            If Is実績 Then my予定または実績 = en.プランまたは実績.実績
                            Dim mC印刷_利用提供票_別表 = New c印刷_利用提供票_別表
                            mC印刷_利用提供票_別表.個別_オプション指定による印刷処理(my予定または実績, en.印刷_ソート順.氏名順, Me.m請求計算情報, Nothing)
                    Else
                        mTitle = "提供票（実績報告）"
                        Dim m印刷_提供票_実績報告 = New c印刷_提供票_実績報告
                        m印刷_提供票_実績報告.個別_提供票_実績報告_印刷処理(m請求計算情報)
                    End If
                    Dim frmPrint As New c印刷プレビュー(en.印刷_方向.よこ, mTitle)
                    ' The preview covers page lists 0 through Count - 1, so it shows every page
                    ' the print routine added.
                    frmPrint.Show(0, m印刷処理.PrintDataListOfList.Count - 1)
                    Return True
                Catch ex As Exception
                    ' Any failure shows the message with its stack trace, and the function then
                    ' ends returning the default False.
                    MsgBox("印刷でエラーが発生しました - " & ex.Message & vbCr & ex.StackTrace)
                End Try


            End Using
        End With
    End Function
    ' 施設側個別画面で利用者を変更した時の処理を行う関数
    ''' <summary>
    ''' これから表示する利用者の対象年月(mCombo対象年月_SelectedItem)をもとに、Cashの内容をコントロールへ移す
    ''' </summary>
    Public Overrides Sub bcShow利用者パネル(ByVal PK_Key As String)
        ' The panel is filled from the cached data for PK_Key, dated by the billing month start.
        Dim mc請求利用者 = mCashManager.Get利用者情報(PK_Key)
        With クライアントForm
            m利用者パネル情報.Set利用者パネル情報(.My利用者パネル1, mc請求利用者, m請求計算情報.請求年月_月初)
            dispBtnターミナルケア算定()
        End With
    End Sub

    Public Overrides Sub bc保存成功()
        ' 利用者変更が必要　かもしれないので、リスト再設定。
        m利用者リスト.RefreshRiyosyaList()

        ' Only the earlier month entry whose first display text contains なし is rebuilt; with no
        ' entry or no matching month, nothing more happens.
        Dim mOldSelectedItem = mOldSelected_Cmb対象年月
        If mOldSelectedItem Is Nothing Then Return
        If InStr(mOldSelectedItem.表示テキスト情報(0).表示テキスト, "なし") > 0 Then
            Dim m請求月 = c請求_月単位情報.Find(mCmb対象年月リスト, mOldSelectedItem.内部キー)
            If m請求月 Is Nothing Then Return
            Dim mNewdata = pEdit_Selected_Cmb対象年月(m請求月, m請求月.XX_状態)

            With クライアントForm.cmb対象年月
                ' The combo is hidden while the item with the same internal key is replaced, and
                ' only the first match is replaced.
                .Visible = False
                For Ix As Integer = 0 To .Items.Count - 1
                    Dim mTmp_Selected As cComboData = DirectCast(.Items(Ix), cComboData)
                    If mTmp_Selected.内部キー = mNewdata.内部キー Then
                        .Items(Ix) = mNewdata
                        Exit For
                    End If
                Next
                .Visible = True
            End With

        End If

    End Sub

    ''' <summary>
    ''' Each existing entry whose start time has a service closing record replaces the first listed
    ''' entry with the same service kind, office and calendar day, if the entry is a day-service
    ''' one; the entry is appended even when nothing matched.
    ''' </summary>
    Private Function f_update記録による実績スケジュールの更新(ByVal io月間実績スケジュール_リスト As List(Of c月間DB_データ), _
                                                  ByVal i既存の月間実績スケジュール_リスト As List(Of c月間DB_データ), _
                                                  Optional ByVal isメッセージを表示する As Boolean = True) As Boolean
        Dim ret = False

        If i既存の月間実績スケジュール_リスト IsNot Nothing Then
            For Each io月間実績スケジュール_記録 As c月間DB_データ In i既存の月間実績スケジュール_リスト
                If Me.m請求計算情報.f_Findサービス〆記録(io月間実績スケジュール_記録.サービス開始日時) Is Nothing Then
                    Continue For
                End If

                For Each io月間実績スケジュール As c月間DB_データ In io月間実績スケジュール_リスト
                    If io月間実績スケジュール_記録.Is通所系スケジュール AndAlso _
                   io月間実績スケジュール_記録.Intサービス種類 = io月間実績スケジュール.Intサービス種類 AndAlso _
                   io月間実績スケジュール_記録.FK_サービス事業所 = io月間実績スケジュール.FK_サービス事業所 AndAlso _
                   fc.d日付関係.西暦YMD(io月間実績スケジュール_記録.サービス開始日時) = fc.d日付関係.西暦YMD(io月間実績スケジュール.サービス開始日時) Then
                        ' Exit For follows the removal, so the loop does not go on over the
                        ' changed list.
                        io月間実績スケジュール_リスト.Remove(io月間実績スケジュール)
                        Exit For
                    End If
                Next
                ret = True
                io月間実績スケジュール_リスト.Add(io月間実績スケジュール_記録)
            Next
        End If

        ' All four steps always run in this order, each on the list left by the one before.
        If Me.m請求計算情報.f_Remove月間スケジュール_リストByサービス開始終了_記録データ(io月間実績スケジュール_リスト, isメッセージを表示する) Then
            ret = True
        End If
        If Me.m請求計算情報.f_Set月間スケジュール_リストBy入浴介助記録データ(io月間実績スケジュール_リスト, isメッセージを表示する) Then
            ret = True
        End If
        If Me.m請求計算情報.f_Set月間スケジュール_リストBy機能訓練記録データ(io月間実績スケジュール_リスト, isメッセージを表示する) Then
            ret = True
        End If

        If Me.m請求計算情報.f_Change月間スケジュール開始終了時間_リストByサービス開始終了_記録データ(io月間実績スケジュール_リスト, isメッセージを表示する) Then
            ret = True
        End If

        Return ret
    End Function

  
End Class
