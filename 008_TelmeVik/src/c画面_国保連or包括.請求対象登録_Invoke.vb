' Lets the user pick which users to bill, register them as a billing job and list the saved jobs
' by billing month. AddHandler_Sub connects the form's controls to the handlers in this file.
' Changes to the option buttons and check boxes copy the chosen form types into the user lists and
' the list rows. The register button gathers the selected users into mData.請求JOB_利用者List, saves,
' and then redraws the job list through make請求JOBリスト and disp請求JOBリスト. The overridden load, save,
' delete and screen hooks keep the month combo, the creation number and the job list in step with
' mData.
Imports TelmeVik.cDbUtil.cDbSelect
Imports TelmeVik.cDbUtil.cDbAdo

Imports TelmeVik.cUtil

Imports TelmeVik.en

Imports TelmeVik.cDbUtil

Imports TelmeVik.cFcError
Imports TelmeVik.cFile
Imports TelmeVik.cPDF
Imports TelmeVik.cExcel


Partial Public Class c画面_国保連or包括
    Inherits c画面_基本

    '----------------------------------------------------------------------------------------------------------------------------
    Private Sub クライアントForm_btn請求対象として登録_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim cnt As Integer
        'まず物理として有る配列を確保する
        Dim aryData() As cデータ_請求手順_利用者別
        ' The array is sized to the whole user list so that every selected user fits, then cut to
        ' the filled count after the loop. For example, 10 users with 3 qualifying gives indexes
        ' 0..9 here and 0..2 after ReDim Preserve.
        ReDim aryData(m全体_利用者リスト.Count - 1)
        ' The array is attached to mData before it is filled, so the writes through
        ' mData.請求JOB_利用者List(cnt) fill this same array.
        mData.請求JOB_利用者List = aryData

        Dim b請求計算が可能な選択がある As Boolean = False
        Dim b請求を選択 As Boolean = False

        cnt = -1
        For Each dataX As cデータ_請求手順_利用者別 In m全体_利用者リスト
            With dataX
                If .Is選択済み = False Then
                    '何もしない
                Else
                    ' For these users the form 11 type is forced to なし, so they qualify only when
                    ' the 様式7 or 様式2 flag is set.
                    If .Is少規模多機能で月途中で居宅支援事業者 Then
                        .様式11_タイプ = en.請求_利用者JOB_様式11.なし
                    End If

                    ' This is set before the billing-type check so the two messages below can tell
                    ' "nothing selected" apart from "selected but no type chosen".
                    b請求計算が可能な選択がある = True
                    If .様式11_タイプ <> en.請求_利用者JOB_様式11.なし _
                        OrElse .請求区分_様式７_区分 _
                        OrElse .請求区分_様式２_区分 Then
                    Else
                        ' A selected user with no form 11 type and neither form flag is skipped
                        ' and never added to the job list.
                        Continue For
                    End If

                    b請求を選択 = True

                    'OK 請求する
                    cnt = cnt + 1
                    mData.請求JOB_利用者List(cnt) = dataX

                End If
            End With
        Next
        If b請求計算が可能な選択がある = False Then
            MsgBox("請求計算が可能な利用者を選択してください")
            Exit Sub
        End If
        If b請求を選択 = False Then
            MsgBox("選択された利用者の給付管理区分(新規・修正・取消)まはた請求区分(計画費・提供費)を選択してください")
            Exit Sub
        End If

        ' The screen is marked as changed just before the save below.
        IsUpdate = True

        With mData
            '最後に物理配列を実値と同数に削る(再確保)
            ReDim Preserve .請求JOB_利用者List(cnt)
        End With

        ' Saving comes first so that the rebuilt job list contains the new job. The month from the
        ' combo is then passed in so that disp請求JOBリスト highlights that job's row.
        Call Click_保存ボタン(sender, e)
        Call make請求JOBリスト()
        Call disp請求JOBリスト(True, fc.ToInt(CType(Me.クライアントForm.cmb請求対象年月.SelectedItem, cComboData).内部キー, False))
        If Me.クライアントForm.btn請求計算.Enabled = True Then
            Call Me.クライアントForm.btn請求計算.Focus()
        End If
    End Sub

    Private Sub クライアントForm_Value_Changed(ByVal sender As Object, ByVal e As System.EventArgs)

        If Me.mIsIgnoreValueChangeEvent = True Then
            Exit Sub
        End If

        If TypeOf (sender) Is RadioButton Then
            Dim myRadio As RadioButton = sender
            ' A radio switch raises CheckedChanged on both the button being unchecked and the one
            ' being checked. Only the checked one goes on, so each switch is handled once.
            If myRadio.Checked = False Then
                Exit Sub
            End If
        End If

        Me.クライアントForm.btn請求対象として登録.Enabled = True

        With Me.クライアントForm
            ' Individual mode turns off the form check boxes, drops the collected user array and
            ' enables the reading selector so users can be picked one by one.
            If sender.Equals(.radio個別) Then
                .chk様式11.Enabled = False
                .chk様式7.Enabled = .chk様式11.Enabled
                .chk様式2_3_6_8.Enabled = .chk様式11.Enabled

                mData.請求JOB_利用者List = Nothing
                Call selectClear()

                Me.クライアントForm.MySelectYomi1.Enabled = True
            ElseIf sender.Equals(.radio一括) Then
                .chk様式11.Enabled = True
                .chk様式7.Enabled = .chk様式11.Enabled
                .chk様式2_3_6_8.Enabled = .chk様式11.Enabled

                .MySelectYomi1.SelectYomi(1)
                Call MySelectYomi1_MySelectYomi(1)
                Call selectAllList()

                Me.クライアントForm.MySelectYomi1.Enabled = False
            ElseIf sender.Equals(.chk様式11) _
                OrElse sender.Equals(.chk様式7) _
                OrElse sender.Equals(.chk様式2_3_6_8) Then


                '全体の m全体_利用者リスト をチェックした後にコントロール側をチェックする
                Dim x様式11 As en.請求_利用者JOB_様式11
                ' The form 11 type can only become なし or 新規, depending on the 様式11 check box.
                x様式11 = en.請求_利用者JOB_様式11.なし
                If Me.クライアントForm.chk様式11.Checked = True Then
                    x様式11 = en.請求_利用者JOB_様式11.新規
                End If

                '（1）参照：全体のリストを最新状態にする　新規または破棄するとことから
                '(2) 新規に読み込み：全体のリストに新規に含める
                For Each data As cデータ_請求手順_利用者別 In Me.m利用者リスト
                    ' The currently shown user list takes the check box values first.
                    With data
                        .様式11_タイプ = x様式11
                        .請求区分_様式７_区分 = Me.クライアントForm.chk様式7.Checked
                        .請求区分_様式２_区分 = Me.クライアントForm.chk様式2_3_6_8.Checked
                    End With
                Next

                If .radio個別.Checked = True Then
                    ' In individual mode the users already collected take the same values, so a
                    ' later registration uses the current choice.
                    For Each data As cデータ_請求手順_利用者別 In mData.請求JOB_利用者List   '(3)を参照
                        With data
                            .様式11_タイプ = x様式11
                            .請求区分_様式７_区分 = Me.クライアントForm.chk様式7.Checked
                            .請求区分_様式２_区分 = Me.クライアントForm.chk様式2_3_6_8.Checked
                        End With
                    Next
                End If

                '(3) 新規モードの場合、コントロールを参照する
                For Each item As cObj国保連請求_利用者一覧.ObjListData In mコントロール_利用者一覧リスト.Items
                    With item
                        .列3様式11_区分 = x様式11
                        .列7様式7 = Me.クライアントForm.chk様式7.Checked
                        .列8様式2_3 = Me.クライアントForm.chk様式2_3_6_8.Checked

                        ' For users of another office with no error, form 11 and form 7 are
                        ' cleared. The 様式2 flag alone then decides the row's selection and the
                        ' matching entry in m全体_利用者リスト.
                        If .Is他事業所 AndAlso .エラー要因 = en.請求_利用者JOB_定義.エラー_なし Then
                            .列3様式11_区分 = en.請求_利用者JOB_様式11.なし
                            .列7様式7 = False

                            .Is選択行 = .列8様式2_3

                            For Each 別利用者 As cデータ_請求手順_利用者別 In m全体_利用者リスト
                                If .FK_利用者 = 別利用者.FK_利用者 Then
                                    '名前の重複は不許可なので１件目（'該当）
                                    別利用者.Is選択済み = .列8様式2_3
                                    ' Only the first entry with the same FK_利用者 is updated.
                                    Exit For
                                End If
                            Next
                        ' Prevention users on the data-output tab with no error get the same
                        ' treatment, but only when the small multi-function version is not
                        ' certified. Otherwise their rows are left as set above.
                        ElseIf .Is予防 _
                            AndAlso Run.MinorNo = en.タブシート_番号.請求_国保連_データ出力 _
                            AndAlso .エラー要因 = en.請求_利用者JOB_定義.エラー_なし Then

                            If fc.Is小規模多機能版_認証済み = True Then
                                '何もしない
                            Else
                                '（方針B－２）請求なしをOKI

                                .Is選択行 = .列8様式2_3

                                For Each 別利用者 As cデータ_請求手順_利用者別 In m全体_利用者リスト
                                    If .FK_利用者 = 別利用者.FK_利用者 Then
                                        '名前の重複は不許可なので１件目（'該当）
                                        別利用者.Is選択済み = .列8様式2_3
                                        Exit For
                                    End If
                                Next
                            End If
                        End If

                    End With
                Next
                mコントロール_利用者一覧リスト.Refresh()
                Call disp給付_計画_提供_件数()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Each call adds another subscription to every event, so the handlers run once per call made.
    ''' </summary>
    Private Sub AddHandler_Sub()
        AddHandler Me.クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化

        '↓請求JOBリスト
        AddHandler Me.クライアントForm.lst請求JOB._MyListClicking, AddressOf クライアントForm_My請求JOBリストClicking
        AddHandler Me.クライアントForm.lst請求JOB._MyListClick, AddressOf クライアントForm_My請求JOBリストClick
        '↓利用者読み込み
        AddHandler Me.クライアントForm.MySelectYomi1.Load, AddressOf MySelectYomi1_Load
        AddHandler Me.クライアントForm.MySelectYomi1._MySelectYomi, AddressOf MySelectYomi1_MySelectYomi
        '↓請求計算
        AddHandler Me.クライアントForm.btn請求計算対象の登録と計算._MyClick, AddressOf クライアントForm_btn請求計算対象の登録と計算Click
        AddHandler Me.クライアントForm.cmb請求対象年月.SelectedIndexChanged, AddressOf クライアントForm_cmb請求対象年月_Click '安易なSelected_Changedだと１回目の選択時だけイベントが発生する
        AddHandler Me.クライアントForm.chk様式11.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler Me.クライアントForm.chk様式7.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler Me.クライアントForm.chk様式2_3_6_8.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler Me.クライアントForm.radio一括.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler Me.クライアントForm.radio個別.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler Me.クライアントForm.btn請求対象として登録.Click, AddressOf クライアントForm_btn請求対象として登録_Click
        AddHandler Me.クライアントForm.btn請求計算.Click, AddressOf クライアントForm_btn請求計算Click
        '↑請求計算

        AddHandler Me.クライアントForm.btn請求データ印刷_様式.Click, AddressOf クライアントForm_btn請求データ印刷_様式Click
        AddHandler Me.クライアントForm.btn請求データ印刷_一覧.Click, AddressOf クライアントForm_btn請求データ印刷_一覧Click

        AddHandler Me.クライアントForm.cmb事業所番号.SelectedIndexChanged, AddressOf クライアントForm_cmb事業所番号_Click

        '国保連請求送付書
        Dim commonEventHandler As System.EventHandler = AddressOf クライアントForm_radio国保連伝送ソフトへ引継ぎ_Click
        AddHandler Me.クライアントForm.radio国保連伝送ソフトへ引継ぎ.Click, commonEventHandler
        AddHandler Me.クライアントForm.radio国保連伝送ソフトへ引継ぎ_インターネット請求.Click, commonEventHandler
        AddHandler Me.クライアントForm.radioMOフロッピィ.Click, commonEventHandler
        AddHandler Me.クライアントForm.radioCD_R用データ作成.Click, commonEventHandler
        AddHandler Me.クライアントForm.radioでんそう君ソフトへ引き継ぎ.Click, commonEventHandler
        AddHandler Me.クライアントForm.cmbドライブ_国保連.SelectedIndexChanged, commonEventHandler
        AddHandler Me.クライアントForm.btn選択先へ出力.Click, AddressOf クライアントForm_btn選択先へ出力_Click


        AddHandler Me.クライアントForm.lstフォルダ内容._MyListClick, AddressOf クライアントForm_MyフォルダリストClick
        AddHandler Me.クライアントForm.btnファイル削除.Click, AddressOf クライアントForm_btnファイル削除_Click
        AddHandler Me.クライアントForm.btnドライブ再表示.Click, AddressOf クライアントForm_btn再表示_Click
        AddHandler Me.クライアントForm.btnMO_フロッピィ再表示.Click, AddressOf クライアントForm_btnドライブ再表示_Click

        AddHandler Me.クライアントForm.btnでんそう君状態確認.Click, AddressOf クライアントForm_でんそう君状態確認_Click

        AddHandler Me.クライアントForm.btn給付管理票の結合.Click, AddressOf クライアントForm_btn給付管理票の結合_Click
    End Sub

    ''' <summary>
    ''' Builds the billing-month combo items newest first. It starts i差 months after the current
    ''' month and steps back one month at a time until it passes the lower bound, with at most 100
    ''' items.
    ''' </summary>
    Private Function makeCmb対象年月() As cComboData()
        Dim aryData(100) As cComboData    'm年度(種類)＊定数に応じて十分確保
        Dim d起算日 As Date

        Dim cnt As Integer
        cnt = -1

        Dim i差 As Integer = 3

        If PropIni.IsDebugVer4請求対象年月6月分 = True Then
            ' The start offset is 3 months normally and 6 months with this debug flag.
            i差 = 6
        End If

        ' DateSerial carries an overflowing month into the next year. For example, November plus 3
        ' gives month 14, which becomes February of the following year.
        d起算日 = DateSerial(fc.d日付関係.西暦Y_Int(fc.d日付関係.当日()), fc.d日付関係.西暦M_Int(fc.d日付関係.当日()) + i差, 1)
        If PropIni.IsDebug_各種年月コンボ延長月数 <> 0 Then
            d起算日 = fc.d日付関係.翌月または前月(d起算日, PropIni.IsDebug_各種年月コンボ延長月数)
        End If

        If m認証.Is認証期限切れ_機能制限中 = True Then
            ' While the certification is expired and functions are limited, the start month is
            ' instead derived from the certification expiry date, shifted by one month.
            d起算日 = fc.d日付関係.翌月または前月(PropDB.FC_認証期限日付, 1)
        ElseIf fc.Is体験版モード = True AndAlso fc.Is期間限定の体験版 = True Then
        End If


        Dim d過去範囲年月 As DateTime
        d過去範囲年月 = New DateTime(634688352000000000)          '平成24年4月
        ' The debug flag moves the lower bound earlier, so more past months appear.
        If PropIni.IsDebug_平成24年1月から表示 = True Then
            d過去範囲年月 = New DateTime(634294368000000000)        '平成23年1月
        End If


        cnt = 0
        Do
            Dim xy請求対象年月 As New cComboData(fc.d日付関係.和暦YM(d起算日, False), fc.d日付関係.西暦YM_Int(d起算日))
            aryData(cnt) = xy請求対象年月
            d起算日 = DateSerial(fc.d日付関係.西暦Y_Int(d起算日), fc.d日付関係.西暦M_Int(d起算日) - 1, 1)
            ' The month is added before this check, so the bound month itself is still listed. A
            ' start month already below the bound still yields one item.
            If Date.Compare(d過去範囲年月, d起算日) > 0 Then
                Exit Do
            End If
            cnt = cnt + 1
            ' The array has slots 0..100. Leaving at cnt = 100 means slots 0..99 were filled, and
            ' Math.Min trims the array to those 100 items.
            If cnt > 99 Then
                '無限ループ避け
                Exit Do
            End If
        Loop
        ReDim Preserve aryData(Math.Min(cnt, 99)) 'Do文を抜けた段階で cntはarrayMax indexで有る

        Return aryData
    End Function

    ''' <summary>
    ''' Sets the filter to jobs with a non-null 更新キー. Keys and order are stored only when non-empty,
    ''' so earlier values carry over. The filter has no placeholders, so String.Format returns it
    ''' unchanged.
    ''' </summary>
    Public Sub make請求JOBリスト(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        mFindStr = "[更新キー] Is Not Null"

        If key1 <> "" Then
            mKey1 = key1
        End If
        If key2 <> "" Then
            mKey2 = key2
        End If
        If key3 <> "" Then
            mKey3 = key3
        End If
        If key4 <> "" Then
            mKey4 = key4
        End If
        If orderStr <> "" Then
            mOrderStr = orderStr
        End If

        Dim myFieldStr As String = ""

        Dim SortStr As String = ""
        Dim BroadStr As String = ""

        BroadStr = ""

        With Me
            .m請求JOBリスト = cデータ_基本.MakeList(Of cデータ_請求手順定義)(mData.SQL_TblName, String.Format(mFindStr, mKey1, mKey2, mKey3, mKey4), orderStr, SortStr)
        End With
    End Sub

    ''' <summary>
    ''' With isリスト新規作成 True the rows are rebuilt. Otherwise rows are overwritten by index, which
    ''' needs the list to already hold at least as many rows as m請求JOBリスト.
    ''' </summary>
    Private Sub disp請求JOBリスト(ByVal isリスト新規作成 As Boolean, ByVal i請求対象年月_YYYYMM As Integer)

        ' This stays -1 when no job has the given month, so the list ends up with no row selected.
        Dim selected_index As Integer = -1 '選択が行われていない状態
        Dim xData As cComboData

        With クライアントForm.lst請求JOB
            If isリスト新規作成 = True Then
                .ListClear()
            End If

            For blCnt As Integer = 0 To m請求JOBリスト.Length - 1

                Dim name請求対象年月 As Integer
                Dim name一括 As Integer

                name請求対象年月 = 82
                name一括 = 110
                '↓読み込みデータＤＢから構成される情報（IDによる）
                Dim s請求対象年月 As String = ""
                Dim s一括 As String = ""
                Dim i利用者_介護数 As Integer
                Dim i利用者_介予数 As Integer
                Dim i利用者_予防数 As Integer

                Dim s更新キー As String = ""

                With m請求JOBリスト(blCnt)
                    Dim d対象年月 As Date
                    ' 対象年月 is in YYYYMM form. For 202412, dividing by 100 gives 2024.12 and CInt
                    ' gives 2024, while Mod 100 gives 12. The fraction never reaches .5, so CInt
                    ' never rounds up to the next year.
                    d対象年月 = DateSerial(CInt(.対象年月 / 100), .対象年月 Mod 100, 1)
                    s請求対象年月 = s請求対象年月 & fc.d日付関係.和暦YM(d対象年月, False)
                    s一括 = .一括または特定	 'DBvarChar 3または4固定なので
                    ' The stored value "特定" is shown as "個別" to match the option button's label.
                    If s一括 = "特定" Then
                        s一括 = "個別"
                    End If

                    ' Null2Int turns DB nulls in the three counts into integers for display.
                    i利用者_介護数 = mAdo.Null2Int(.管理_対象者数)
                    i利用者_介予数 = mAdo.Null2Int(.計画_対象者数)
                    i利用者_予防数 = mAdo.Null2Int(.提供_対象者数)

                    s更新キー = .更新キー
                    If .対象年月 = i請求対象年月_YYYYMM Then
                        ' When several jobs share the month, the last one wins.
                        selected_index = blCnt
                    End If
                End With

                xData = make請求JOB_行データ(s請求対象年月, s一括, i利用者_介護数, i利用者_介予数, i利用者_予防数, s更新キー)

                If isリスト新規作成 = True Then
                    .ListAdd(xData)
                Else
                    .List(blCnt) = xData
                End If
            Next

            Call .Refresh()

            ' Setting the index last applies the selection after the rows have been refreshed.
            .ListIndex = selected_index

            クライアントForm.btn請求計算.Enabled = .List.Count > 0
            クライアントForm.btn削除.Enabled = .List.Count > 0
        End With
    End Sub

    ''' <summary>
    ''' Non-empty arguments replace the stored filter, keys and order. The load itself formats the
    ''' filter with the passed keys.
    ''' </summary>
    Public Sub InvokeLoadData(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")

        If findStr <> "" Then
            mFindStr = findStr
        End If

        If key1 <> "" Then
            mKey1 = key1
        End If
        If key2 <> "" Then
            mKey2 = key2
        End If
        If key3 <> "" Then
            mKey3 = key3
        End If
        If key4 <> "" Then
            mKey4 = key4
        End If
        If orderStr <> "" Then
            mOrderStr = orderStr
        End If

        With mData
            .LoadData("", String.Format(mFindStr, key1, key2, key3, key4), "")
        End With
    End Sub

    Public Overrides Sub InvokeData2Screen()
        With Me.クライアントForm
            For Each data As cComboData In .cmb請求対象年月.Items
                ' Selects the combo item whose internal key equals mData.対象年月. If none matches,
                ' the selection is left as it was.
                If fc.ToInt(data.内部キー, False) = mData.対象年月 Then
                    ' This flag is raised while the item is selected from code.
                    Me.mIsIgnoreComboEvent = True

                    .cmb請求対象年月.SelectedItem = data

                    Me.mIsIgnoreComboEvent = False
                    Exit For
                End If
            Next
        End With

        MyBase.InvokeData2Screen()
    End Sub
    Public Overrides Sub bc保存成功()
        With mData
            ' Just before a screen switch, neither the page redraw nor the clearing of IsUpdate is
            ' done.
            If Me.mIs画面切替え直前 = False Then
                Call Me.dispページ(mページ番号)
                IsUpdate = False
            End If
        End With
    End Sub
    Public Overrides Function InvokeScreen2Data() As Boolean

        If MyBase.InvokeScreen2Data() = False Then
            Return False
        End If

        ' The billing month always comes from the combo, which must have a selected item here.
        mData.対象年月 = fc.ToInt(CType(Me.クライアントForm.cmb請求対象年月.SelectedItem, cComboData).内部キー, False)

        Dim is既に存在する作成番号である As Boolean = False
        Dim maxNo As Integer = 0

        ' The loop finds the highest creation number over all jobs and checks whether any job
        ' already has this month.
        For Each dataX As cデータ_請求手順定義 In m請求JOBリスト
            If maxNo < dataX.作成番号 Then
                maxNo = dataX.作成番号
            End If
            If dataX.対象年月 = mData.対象年月 Then
                is既に存在する作成番号である = True
            End If
        Next
        ' A new number is given only for a month with no job, as max + 1. For example, jobs
        ' numbered 1, 2 and 5 give 6. For an existing month, mData.作成番号 keeps its value.
        If is既に存在する作成番号である = False Then
            maxNo = maxNo + 1
            mData.作成番号 = maxNo
        End If
        Return True
    End Function

    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        Dim bRet As Boolean
        bRet = MyBase.InvokeSaveData(isNew)

        If bRet = True Then
            With Me.クライアントForm
                ' When no job row is selected after saving, the row whose first display text
                ' matches the combo's first display text is selected.
                If .lst請求JOB.ListIndex < 0 Then
                    Dim sCheck As String = CType(.cmb請求対象年月.SelectedItem, cComboData).表示テキスト情報(0).表示テキスト
                    For cnt As Integer = 0 To .lst請求JOB.List.Count - 1
                        Dim xData As cComboData = CType(.lst請求JOB.List(cnt), cComboData)
                        If sCheck = xData.表示テキスト情報(0).表示テキスト Then
                            .lst請求JOB.ListIndex = cnt
                            Exit For
                        End If
                    Next
                End If

            End With
        End If

        ' The program-start routine runs after every save, successful or not, with
        ' mIsNoUpdateStatus raised while it runs.
        mIsNoUpdateStatus = True
        Call クライアントForm_Myプログラム開始()
        mIsNoUpdateStatus = False

        Return bRet
    End Function
    Public Overrides Function InvokeDeleteData() As Boolean
        Dim bRet As Boolean
        bRet = MyBase.InvokeDeleteData()

        If bRet = True Then
            ' After a successful delete the update key is cleared, then the job list is rebuilt
            ' and redrawn with no row selected.
            Call InvokeClearData()
            mIsNoUpdateStatus = True

            クライアントForm.lst請求JOB.ListIndex = -1

            make請求JOBリスト()
            ' The month stays 0 when the combo has no selection. No job has month 0, so no row
            ' gets highlighted.
            Dim i対象年月 As Integer = 0
            If クライアントForm.cmb請求対象年月.SelectedItem IsNot Nothing Then 'この前提が必要だったりする
                i対象年月 = fc.ToInt(CType(クライアントForm.cmb請求対象年月.SelectedItem, cComboData).内部キー, False)
            End If
            disp請求JOBリスト(True, i対象年月)

            ' In individual mode every user's selection is cleared, since the deleted job no
            ' longer holds them.
            If クライアントForm.radio個別.Checked = True Then
                For Each 別利用者 As cデータ_請求手順_利用者別 In m全体_利用者リスト
                    別利用者.Is選択済み = False
                Next
            End If


            mData.対象年月 = i対象年月  'Key更新

            ' The user list is rebuilt with index -1 and the form counts are redrawn.
            Call make利用者リスト(-1)
            Call disp給付_計画_提供_件数()
            mIsNoUpdateStatus = False
        End If
        Return bRet
    End Function

    Public Overrides Function InvokeClearData() As Boolean
        ' Clearing 更新キー is the only work done. It always returns True.
        mData.更新キー = ""
        Return True
    End Function
    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
    End Sub
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        Me.mIs画面切替え直前 = True
        Me.mIs画面切替え直前 = False
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Riyosya As String)
    End Sub

    Private Sub MySelectYomi1_MySelectYomi(ByVal Index As Integer)
        ' The chosen reading index is passed straight to make利用者リスト, which rebuilds the user list
        ' for that index.
        Call make利用者リスト(Index)
    End Sub

    ''' <summary>
    ''' On load the reading selector starts at index 0.
    ''' </summary>
    Private Sub MySelectYomi1_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        クライアントForm.MySelectYomi1.SelectYomi(0) '全て
    End Sub
End Class
