' Drives the billing screen that registers billing jobs for a target year-month and sets up their
' output options. The constructor builds the form, derives three permission flags from user rights
' and edition checks, prepares the user-list control and month combo, and leaves event handling
' suppressed until クライアントForm_Myプログラム開始 shows the registration page and clears the ignore flags.
' Choosing a job in lst請求JOB or a month in cmb請求対象年月 reloads mData and rebuilds the per-user
' lists, then disp給付_計画_提供_件数 recounts selected users per form type. mData, m請求JOBリスト and
' m全体_利用者リスト are shared by all handlers, and the mIsIgnore* flags stop programmatic control
' changes from re-triggering handlers.
Partial Public Class c画面_国保連or包括
    Inherits c画面_基本
    Public Const DB_TBL_NAME As String = "T_請求管理_請求手順_定義"
    '================================================================================

    Private WithEvents クライアントForm As f請求_国保連or包括

    Private mFindStr As String = "[更新キー] Is Not Null"
    Private mKey1 As String = ""
    Private mKey2 As String = ""
    Private mKey3 As String = ""
    Private mKey4 As String = ""
    Private mOrderStr As String = "Order By [対象年月]"
    ''' <summary>
    ''' Currently loaded job definition; its 請求区分 flags, 対象年月 and 請求JOB_利用者List drive the
    ''' checkboxes, the combo selection and the counts.
    ''' </summary>
    Private mData As cデータ_請求手順定義
    ''' <summary>
    ''' Jobs in the same order as the rows of lst請求JOB: the month-combo handler sets
    ''' lst請求JOB.ListIndex to an index into this array, so the two must stay aligned.
    ''' </summary>
    Private m請求JOBリスト() As cデータ_請求手順定義
    Private mYYYYMM As Integer

    Public Sub New()
        MyBase.New()

        クライアントForm = New f請求_国保連or包括

        ' The form is registered with Run before mData and the controls are built.
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        mData = New cデータ_請求手順定義(MyBase.CreateControlList, DB_TBL_NAME)
        ' The tab number alone decides whether this instance runs the comprehensive-support output
        ' variant, which later turns off the provision-fee form.
        mIs包括支援_データ出力 = (Run.MinorNo = en.タブシート_番号.請求_包括支援_データ出力)
        mIs請求_提供費権限あり = PropRes.IsUser権限_請求_サービス提供あり
        mIs請求_給付管理権限あり = PropRes.IsUser権限_請求_給付管理あり
        ' Worked case: with the give-management right and without the small-scale edition, plan
        ' fee is allowed; in the small-scale edition it is always off.
        mIs請求_計画費権限あり = Not fc.Is小規模多機能版_認証済み AndAlso mIs請求_給付管理権限あり '小規模多機能版は「計画費なし」
        ' Edition checks override the user rights: supply-only editions lose give-management and
        ' plan fee, and the comprehensive-support variant loses provision fee.
        If fc.Is居宅介護支援のみ OrElse mIs包括支援_データ出力 Then
            mIs請求_提供費権限あり = False
        End If
        If fc.Isサービス提供のみ Then
            mIs請求_給付管理権限あり = False
            mIs請求_計画費権限あり = False
        End If

        ' Empty arrays, not Nothing, so loops over Length run zero times before any job is loaded.
        Dim objNo(-1) As cデータ_請求手順定義 : m請求JOBリスト = objNo
        Dim objNo2(-1) As cデータ_請求手順_利用者別 : mData.請求JOB_利用者List = objNo2

        ' Clearing data sets control values, so change handlers are muted only for this call.
        mIsIgnoreValueChangeEvent = True : InvokeClearData() : mIsIgnoreValueChangeEvent = False

        initControls()
        AddHandler_Sub()

        ' Both flags stay True after construction; only the normal branch of クライアントForm_Myプログラム開始
        ' clears them.
        mIsIgnoreValueChangeEvent = True
        mIsIgnoreComboEvent = True

    End Sub
    ''' <summary>
    ''' Every control disabled through setDisabledControl is recorded here; the list is created on
    ''' first use and the same control can be added more than once, as dispページ re-disables controls.
    ''' </summary>
    Private mDisabledList As List(Of Control)
    Private Sub setDisabledControl(ByVal ctl As Control)
        If Me.mDisabledList Is Nothing Then
            Me.mDisabledList = New List(Of Control)
        End If
        Me.mDisabledList.Add(ctl)
        ctl.Enabled = False
    End Sub
    Private Sub initControls()

        With クライアントForm

            .btn給付管理票の結合.Visible = False
            mコントロール_利用者一覧リスト = New cObj国保連請求_利用者一覧(.base対象者リスト.Parent, .base対象者リスト, .scrl対象者リスト, .ToolTip1, .lbl氏名01, .lbl被保番号01, .radio新規01.Parent, .radio新規01, .radio修正01, .radio取消01, .radioなし01, .chk計画費01, .chk提供費01)

            Dim dt値 As Date = fc.d日付関係.当日

            ' Early in the month the default combo month is the previous one: on the 5th it moves
            ' to the 1st of last month, on the 11th it stays. DateSerial rolls month 0 back to
            ' December of the prior year.
            If fc.d日付関係.日付D_Int(dt値) <= 10 Then
                dt値 = DateSerial(fc.d日付関係.西暦Y_Int(dt値), fc.d日付関係.西暦M_Int(dt値) - 1, 1)
            End If
            c統計情報.MakeCombo基準年月(.cmb請求対象年月, fc.d日付関係.西暦YM_Int(dt値))
            .cmb請求対象年月.DropDownHeight += 6

            ' Index into the service-type provider list checked first; the comprehensive-support
            ' variant uses 46 instead of 43.
            Dim int先頭試行開始 As Integer = 43
            If mIs包括支援_データ出力 Then int先頭試行開始 = 46

            Dim obj自社 As cデータ_登録_自社情報
            obj自社 = mCashManager.Get自社情報

            With obj自社

                ' A non-empty provider key at that index turns on forms 11 and 7.
                If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(int先頭試行開始) Then
                    mData.請求区分_様式１１ = True
                    mData.請求区分_様式７ = True
                End If
                ' In the non-46 path, the loop over 11 to 98 (skipping 43 and 46) looks for any
                ' other provider, and after it the three form flags take their final values from
                ' the permission flags.
                If int先頭試行開始 = 43 Then
                    For int先頭試行開始 = 11 To 98
                        If int先頭試行開始 = 43 OrElse int先頭試行開始 = 46 Then
                        ElseIf "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(int先頭試行開始) Then
                            mData.請求区分_様式２_３ = True
                            Exit For
                        End If
                    Next
                    mData.請求区分_様式２_３ = mIs請求_提供費権限あり
                    mData.請求区分_様式７ = mIs請求_計画費権限あり
                    mData.請求区分_様式１１ = mIs請求_給付管理権限あり

                End If

            End With

            ' When form 11 is off, forms 11 and 7 are unchecked and disabled, together with the
            ' 委託先 omission checkbox.
            If mData.請求区分_様式１１ Then
                .chk様式11.Checked = True
                .chk様式7.Checked = True
            Else
                .chk様式11.Checked = False
                .chk様式7.Checked = False
                setDisabledControl(.chk様式11)
                setDisabledControl(.chk様式7)
                setDisabledControl(.chk委託先専門員番号の省略)
            End If
            If mData.請求区分_様式２_３ Then
                .chk様式2_3_6_8.Checked = True
            Else
                .chk様式2_3_6_8.Checked = False
                setDisabledControl(.chk様式2_3_6_8)
            End If

            If "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(43) AndAlso "" = mCashManager.認証適用後のサービス種類別自社FK_事業所List(46) Then
                .btn給付管理票の結合.Visible = False
            End If

            .radio一括.Checked = True
            .MySelectYomi1.Enabled = False

            .lst請求JOB.Refresh()
            .lst国保連ファイル.Refresh()
            .lstフォルダ内容.Refresh()

            .lbl選択利用者数.Text = " "
            .lbl給付数.Text = " "
            .lbl計画数.Text = " "
            .lbl提供数.Text = " "
            .lbl表示利用者数.Text = " "

            'オプション
            If Not m認証.Is包括支援版 AndAlso Run.MinorNo = en.タブシート_番号.請求_包括支援_データ出力 Then
                .radioMOフロッピィ.Checked = True
                .radio国保連伝送ソフトへ引継ぎ.Enabled = False
                .radio国保連伝送ソフトへ引継ぎ_インターネット請求.Enabled = False
                .radioでんそう君ソフトへ引き継ぎ.Enabled = False
            Else
                .radio国保連伝送ソフトへ引継ぎ.Checked = PropIni.請求オプション_伝送による請求
                .radio国保連伝送ソフトへ引継ぎ_インターネット請求.Checked = PropIni.請求オプション_インターネット請求
                .radioでんそう君ソフトへ引き継ぎ.Checked = PropIni.請求オプション_でんそう君へ引継ぎ
                Dim strでんそう君フォルダ As String = "（" & Me.getでんそう君フォルダ名 & "）"
                ' A folder label wider than 54 bytes is rebuilt: split on backslashes, a line
                ' break inserted before the fourth segment, and each segment cut to 46 half-width
                ' characters (10 * 4 + 6).
                If fc.s文字関係.LenB(strでんそう君フォルダ) > 54 Then
                    Dim ary() As String = Split(strでんそう君フォルダ, "\")
                    strでんそう君フォルダ = ""
                    Dim i As Integer
                    For i = 0 To ary.Length - 1
                        If i = 3 Then strでんそう君フォルダ &= ControlChars.Cr
                        If "" <> strでんそう君フォルダ Then strでんそう君フォルダ &= "\"
                        strでんそう君フォルダ &= fc.s文字関係.Mid_半角文字数指定(ary(i), 10 * 4 + 6, False)
                    Next
                End If
                ' Keeps the radio text up to its first full-width parenthesis and appends the
                ' folder on a new line, so the designer text is expected to contain that
                ' parenthesis.
                .radioでんそう君ソフトへ引き継ぎ.Text = Mid(.radioでんそう君ソフトへ引き継ぎ.Text _
                    , 1, InStr(.radioでんそう君ソフトへ引き継ぎ.Text, "（") - 1) _
                        & ControlChars.Cr & strでんそう君フォルダ

                ' MO/floppy is the fallback, selected only when none of the three transfer options
                ' came back checked from the ini settings.
                .radioMOフロッピィ.Checked = Not (.radio国保連伝送ソフトへ引継ぎ.Checked OrElse .radio国保連伝送ソフトへ引継ぎ_インターネット請求.Checked OrElse .radioでんそう君ソフトへ引き継ぎ.Checked)
            End If
            .radioCD_R用データ作成.Checked = PropIni.請求オプション_CD_Rに出力
            .btnでんそう君状態確認.Parent.BringToFront()
            ' Outside the comprehensive-support tab the omission checkbox is hidden and the three
            ' form checkboxes are moved up to close the gap.
            If Run.MinorNo = en.タブシート_番号.請求_包括支援_データ出力 Then
                .chk委託先専門員番号の省略.Checked = (Not PropIni.請求オプション_委託先専門員番号の省略方法は空文字列)
            Else
                .chk委託先専門員番号の省略.Visible = False
                .chk様式11.Top += 2
                .chk様式7.Top -= 13
                .chk様式2_3_6_8.Top -= 8
            End If

            .chkMOに出力.Visible = Run.MinorNo = en.タブシート_番号.請求_国保連_データ出力
            .chkMOに出力.Checked = PropIni.請求オプション_MOに出力
        End With
        Me.初期処理前_コントロール非表示()
    End Sub
#Region " 初期処理前のコントロール設定 "

    Public Overrides Sub クライアントForm_Myプログラム開始()
        Dim listToAdd As List(Of Control) = Nothing
        Me.初期処理前_コントロール全表示(listToAdd)

        ' In the restricted debug build the main groups are disabled and the ignore flags are left
        ' True, so combo and value handlers keep doing nothing.
        If PropIni.IsDebugVer4請求画面制限中 Then
            MsgBox("現在、請求計算はできません。" & ControlChars.Cr _
               & "平成21年4月下旬頃にバージョンアップすると" & ControlChars.Cr _
               & "使用可能になります。")
            With クライアントForm
                .grp請求計算対象の登録と計算.Enabled = False
                .grpデータ出力先の選択.Enabled = False
                .btn請求計算対象の登録と計算.Enabled = False
                .btn請求データ保存先の指定と出力.Enabled = False
            End With

        Else
            Me.dispページ(en.請求_画面ページ番号.請求データ登録)
            mIsIgnoreComboEvent = False
            mIsIgnoreValueChangeEvent = False
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Only the registration page is handled: output-side controls are disabled, and on the first
    ''' display the stored jobs are cleared before defaults are applied. With Shift held or in debug
    ''' the clear asks first; under unit testing it clears without asking.
    ''' </summary>
    Private Sub dispページ(ByVal iPageNo As en.請求_画面ページ番号)
        mページ番号 = iPageNo
        With クライアントForm
            Select Case iPageNo
                Case en.請求_画面ページ番号.請求データ登録
                    setDisabledControl(.btn請求計算)
                    setDisabledControl(.btn請求データ印刷_様式)
                    setDisabledControl(.btn請求データ印刷_一覧)
                    setDisabledControl(.lst国保連ファイル)
                    setDisabledControl(.grpデータ出力先の選択)
                    setDisabledControl(.grp請求データ出力先の状態)
                    If mIs起動_初回 Then
                        If My.Computer.Keyboard.ShiftKeyDown OrElse fc._IsDebug() Then
                            If fc.IsUnitTesting OrElse MsgBox("請求リストをクリアしますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                cleanup請求データ()
                            End If
                        Else
                            cleanup請求データ()
                        End If
                        mIs起動_初回 = False
                        mIsIgnoreValueChangeEvent = True
                        defaultコントロール表示()
                        mIsIgnoreValueChangeEvent = False
                    End If
                    ' The registration button is disabled but given its selected-state colours, so
                    ' it reads as the current step while the output button is drawn greyed.
                    With .btn請求計算対象の登録と計算
                        .Enabled = False
                        ._My無効_文字色 = ._My選択中_文字色
                        ._My無効_表面色 = ._My選択中_表面色
                        ._My無効_左上枠色 = ._My選択中_左上枠色
                        ._My通常_右下枠色 = ._My選択中_右下枠色
                        .Refresh()
                    End With
                    With .btn請求データ保存先の指定と出力
                        .Enabled = False
                        ._My無効_文字色 = Color.FromArgb(200, 200, 200)
                        ._My無効_表面色 = Color.White
                        ._My無効_左上枠色 = ._My通常_左上枠色
                        ._My通常_右下枠色 = ._My通常_右下枠色
                        .Refresh()
                    End With
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Returns the DeleteAllJob result; the callers shown ignore it.
    ''' </summary>
    Private Function cleanup請求データ() As Boolean
        Dim isOK As Boolean = mData.DeleteAllJob()
        Return isOK
    End Function

    ''' <summary>
    ''' True when any service index from 11 to 98, other than 43 and 46, has a provider key after
    ''' licensing is applied.
    ''' </summary>
    Private Function is提供サービスあり() As Boolean
        Dim i As Integer
        For i = 11 To 98
            If i = 43 OrElse i = 46 Then
            ElseIf "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(i) Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Resets controls from the permission flags. Form 2/3/6/8 is checked only outside
    ''' comprehensive support, with a provision service present and the provision-fee right, and it
    ''' stays enabled only when checked.
    ''' </summary>
    Private Sub defaultコントロール表示()
        With クライアントForm
            .radio一括.Checked = True
            .chk様式11.Checked = mIs請求_給付管理権限あり
            .chk様式11.Enabled = mIs請求_給付管理権限あり
            .chk様式7.Checked = mIs請求_計画費権限あり
            .chk様式7.Enabled = mIs請求_計画費権限あり
            Dim is様式2 As Boolean = Not mIs包括支援_データ出力
            If Not mIs包括支援_データ出力 Then is様式2 = is提供サービスあり()
            If is様式2 Then is様式2 = mIs請求_提供費権限あり
            .chk様式2_3_6_8.Checked = is様式2
            .chk様式2_3_6_8.Enabled = .chk様式2_3_6_8.Checked

            Dim list年月() As cComboData = makeCmb対象年月()
            ' Defaults to last month's year-month until the 11th, then the current month: the 11th
            ' gives last month, the 12th the current one. Values below the lower bound are raised
            ' to it.
            Dim int対象年月 As Integer = fc.d日付関係.西暦YM_Int(fc.d日付関係.翌月または前月(fc.d日付関係.当日, -1))
            If fc.d日付関係.日付D_Int(fc.d日付関係.当日) > 11 Then
                int対象年月 = fc.d日付関係.西暦YM_Int(fc.d日付関係.月初(fc.d日付関係.当日))
            End If
            If int対象年月 < 200904 Then int対象年月 = 200904

            Dim sel年月 As cComboData = Nothing
            ' The combo is refilled from makeCmb対象年月; if no item matches the computed month, sel年月
            ' stays Nothing and no job or user list is loaded.
            With .cmb請求対象年月.Items
                .Clear()
                For Each obj年月 As cComboData In list年月
                    .Add(obj年月)
                    If fc.ToInt(obj年月.内部キー, False) = int対象年月 Then sel年月 = obj年月
                Next
            End With
            .cmb請求対象年月.SelectedItem = sel年月
            If sel年月 IsNot Nothing Then
                make請求JOBリスト("", "", "", "", "", "")
                disp請求JOBリスト(True, fc.ToInt(sel年月.内部キー, False))
                ' If a job exists for the month it is opened as if clicked; otherwise a new user
                ' list is built with everyone selected.
                If .lst請求JOB.ListIndex >= 0 Then
                    Me.クライアントForm_My請求JOBリストClick(.lst請求JOB.ListIndex, .lst請求JOB.List(.lst請求JOB.ListIndex))
                    disp給付_計画_提供_件数()
                Else
                    make初期_利用者リスト(Nothing)
                    make利用者リスト(-1)
                    selectAllList()
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Recounts from m全体_利用者リスト. Each selected user adds to the selected count; give-management and
    ''' plan counts skip other-office users and terminal-care-only users and, outside the
    ''' small-scale edition, prevention users unless in comprehensive support; the provision count
    ''' requires non-comprehensive output, a provision service and the form-2 flag.
    ''' </summary>
    Private Sub disp給付_計画_提供_件数()
        With クライアントForm
            ' Without the user-list control the labels and register button keep their previous
            ' state.
            If mコントロール_利用者一覧リスト Is Nothing Then Exit Sub

            With mData
                .選択中の利用者数 = 0
                .管理_対象者数 = 0
                .計画_対象者数 = 0
                .提供_対象者数 = 0
                For Each obj利用者 As cデータ_請求手順_利用者別 In m全体_利用者リスト
                    With obj利用者
                        If .Is選択済み Then
                            mData.選択中の利用者数 += 1
                            If fc.Is小規模多機能版_認証済み Then
                                If Not .Is他事業所 AndAlso .様式11_タイプ <> en.請求_利用者JOB_様式11.なし AndAlso Not ._ターミナルケアのみ算定 Then
                                    mData.管理_対象者数 += 1
                                End If
                            Else
                                If mIs包括支援_データ出力 OrElse Not .Is予防 Then
                                    If Not .Is他事業所 AndAlso .様式11_タイプ <> en.請求_利用者JOB_様式11.なし AndAlso Not ._ターミナルケアのみ算定 Then
                                        mData.管理_対象者数 += 1
                                    End If
                                End If
                            End If
                            If mIs包括支援_データ出力 OrElse Not .Is予防 Then
                                If Not .Is他事業所 AndAlso .請求区分_様式７_区分 AndAlso Not ._ターミナルケアのみ算定 Then
                                    mData.計画_対象者数 += 1
                                End If
                            End If
                            ' is提供サービスあり is evaluated again for each selected user, scanning the
                            ' provider list every time.
                            If Not mIs包括支援_データ出力 AndAlso is提供サービスあり() AndAlso .請求区分_様式２_区分 AndAlso Not ._他事業所のみのスケジュールのため提供費なし Then
                                mData.提供_対象者数 += 1
                            End If
                        End If
                    End With
                Next
            End With

            .lbl選択利用者数.Text = " " & mData.選択中の利用者数 & "名"
            .lbl給付数.Text = " " & mData.管理_対象者数 & "名"
            .lbl計画数.Text = " " & mData.計画_対象者数 & "名"
            .lbl提供数.Text = " " & mData.提供_対象者数 & "名"
            .lbl表示利用者数.Text = " " & m全体_利用者リスト.Count & "名"
            ' Registering needs at least one selected user.
            .btn請求対象として登録.Enabled = mData.選択中の利用者数 > 0
        End With
    End Sub

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function

    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function

    ''' <summary>
    ''' No validation is done here; every save is accepted.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function

    Private mページ番号 As en.請求_画面ページ番号

    Private mIs包括支援_データ出力 As Boolean

    ''' <summary>
    ''' Consumed by dispページ so the job cleanup and default display happen once per screen instance.
    ''' </summary>
    Private mIs起動_初回 As Boolean = True
    Private mIs請求データ登録_初回 As Boolean = False
    Private mIsIgnoreComboEvent As Boolean = False
    Private mIsIgnoreValueChangeEvent As Boolean = False
    Private mIsIgnoreListEvent As Boolean = False
    Private mIsInitDone As Boolean = False
    Private mIsNoUpdateStatus As Boolean = False
    Private mOldCmb対象年月 As cComboData
    Private mIs利用者選択中のイベント As Boolean = False

    Private mIs請求計算可能 As Boolean = False
    Private mIsデータ出力可能 As Boolean = False
    Private mIsデータ出力先_選択_国保連 As Boolean = False
    Private mIsデータ出力_伝送ソフト As Boolean = False

    Private m請求計算結果_利用者リスト As New List(Of c請求_利用者情報)
    Private m請求計算エラー_利用者リスト As List(Of cデータ_請求手順_利用者別)

    ''' <summary>
    ''' Shared across all instances of this screen, so error messages outlive a single form.
    ''' </summary>
    Public Shared 請求計算エラーメッセージ_リスト As List(Of String)
    Public Shared 給付費明細書専用の請求計算エラーメッセージ_リスト As List(Of String)
    Public Shared 給付管理票専用の請求計算エラーメッセージ_リスト As List(Of String)
    Private m国保連データ_リスト As New List(Of cデータ_請求_国保連)
    Private m伝送データ_リスト As New List(Of c伝送データ_フォーマット)


    Private mIs請求_提供費権限あり As Boolean
    Private mIs請求_給付管理権限あり As Boolean
    Private mIs請求_計画費権限あり As Boolean

    Private mCD_R用の年月Folder As String

    Private mIs請求データ出力可能 As Boolean

    Private mIs画面切替え直前 As Boolean = False '画面切り替えを行う直前。

    ''' <summary>
    ''' Showing the form shows the category common list and hiding it hides the list; a form already
    ''' released is ignored.
    ''' </summary>
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)

        If クライアントForm Is Nothing Then Exit Sub
        If クライアントForm.Visible Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If
    End Sub

    Private Sub クライアントForm_My請求JOBリストClicking(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData)
        カテゴリ別共通リスト_Clicking(isCancel)
    End Sub

    ''' <summary>
    ''' Finds the job whose 更新キー equals the clicked item's key and exits if none matches. It then
    ''' loads that job, loads its per-user rows by 作成番号, and syncs radios, combo and user lists. The
    ''' ignore flags are restored to their earlier values, not to False, so suppression set by a
    ''' caller survives.
    ''' </summary>
    Private Sub クライアントForm_My請求JOBリストClick(ByVal Index As Integer, ByRef obj As cComboData)
        Dim objJob As cデータ_請求手順定義 = Nothing
        Dim i As Integer
        For i = 0 To m請求JOBリスト.Length - 1
            If m請求JOBリスト(i).更新キー = obj.内部キー Then
                objJob = m請求JOBリスト(i)
                Exit For
            End If
        Next
        If objJob Is Nothing Then Exit Sub

        InvokeLoadData("[更新キー] = '{0}'", objJob.更新キー, "", "", "", "")
        With クライアントForm
            Dim isOldIgnoreValue As Boolean = mIsIgnoreValueChangeEvent
            mIsIgnoreValueChangeEvent = True
            mData.請求JOB_利用者List = cデータ_基本.MakeList(Of cデータ_請求手順_利用者別)("T_請求管理_請求手順_利用者別", String.Format("[作成番号] = '{0}'", mData.作成番号), "", "")
            ' Any value other than "一括" is shown as individual selection.
            If "一括" = mData.一括または特定 Then
                .radio一括.Checked = True
            Else
                .radio個別.Checked = True
            End If
            .MySelectYomi1.Enabled = .radio個別.Checked

            Dim isOldIgnoreCombo As Boolean = mIsIgnoreComboEvent
            mIsIgnoreComboEvent = True
            Dim obj年月 As cComboData
            Dim j As Integer
            ' Selects the combo item for the job's month with the combo handler muted, so it does
            ' not reload the job.
            For j = 0 To .cmb請求対象年月.Items.Count - 1
                obj年月 = CType(.cmb請求対象年月.Items(j), cComboData)
                If fc.ToInt(obj年月.内部キー, False) = mData.対象年月 Then
                    .cmb請求対象年月.SelectedItem = obj年月
                    Exit For
                End If
            Next
            mIsIgnoreComboEvent = isOldIgnoreCombo

            make初期_利用者リスト(mData.請求JOB_利用者List)
            make利用者リスト(-1)
            disp給付_計画_提供_件数()
            mIsIgnoreValueChangeEvent = isOldIgnoreValue
        End With
    End Sub

    ''' <summary>
    ''' Selects everyone both in the control and in the data list, the data side limited by the
    ''' three permission flags, then refreshes the counts.
    ''' </summary>
    Private Sub selectAllList()
        mコントロール_利用者一覧リスト.SelectAll()
        cデータ_請求手順_利用者別.SelectAll利用者(m全体_利用者リスト, mIs請求_給付管理権限あり, mIs請求_計画費権限あり, mIs請求_提供費権限あり)
        disp給付_計画_提供_件数()
    End Sub

    Private Sub selectClear()
        mコントロール_利用者一覧リスト.SelectClear()
        cデータ_請求手順_利用者別.SelectClear利用者(m全体_利用者リスト)
        disp給付_計画_提供_件数()
    End Sub

    ''' <summary>
    ''' Handles a month change. A cancelled common-list click restores the previous month when one
    ''' is known. If a job already exists for the month, that job row is selected and the user list
    ''' is rebuilt; otherwise an unsaved job is started with an empty key, all users selected and
    ''' the form checkboxes reset from permissions.
    ''' </summary>
    Private Sub クライアントForm_cmb請求対象年月_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If mIsIgnoreComboEvent Then Exit Sub

        If Not mIsNoUpdateStatus Then
            Dim isCancel As Boolean = False
            カテゴリ別共通リスト_Clicking(isCancel)
            If isCancel Then
                If mOldCmb対象年月 IsNot Nothing Then
                    mIsIgnoreComboEvent = True
                    クライアントForm.cmb請求対象年月.SelectedItem = mOldCmb対象年月
                    mIsIgnoreComboEvent = False
                    Exit Sub
                End If
            End If
        End If
        ' The cancelled path falls through to here when no previous month was stored.
        If CType(sender, ComboBox).SelectedItem Is Nothing Then Exit Sub

        mOldCmb対象年月 = CType(クライアントForm.cmb請求対象年月.SelectedItem, cComboData)
        クライアントForm.base1.Focus()
        mIsIgnoreValueChangeEvent = True
        クライアントForm.radio一括.Checked = True
        クライアントForm.MySelectYomi1.SelectYomi(1)
        クライアントForm.MySelectYomi1.Enabled = False
        mIsIgnoreValueChangeEvent = False

        Dim i As Integer
        For i = 0 To m請求JOBリスト.Length - 1
            With m請求JOBリスト(i)
                ' Job month and combo key are compared as strings, so the key must be the plain
                ' year-month number.
                If CStr(.対象年月) = CType(CType(sender, ComboBox).SelectedItem, cComboData).内部キー Then
                    With クライアントForm
                        mIsIgnoreComboEvent = True
                        .lst請求JOB.ListIndex = i
                        mIsIgnoreComboEvent = False
                        mData.対象年月 = fc.ToInt(mOldCmb対象年月.内部キー, False)
                        make利用者リスト(-1)
                        disp給付_計画_提供_件数()
                        .lst請求JOB.Refresh()
                    End With
                    Exit Sub
                End If
            End With
        Next

        With クライアントForm
            Dim objNo(-1) As cデータ_請求手順_利用者別 : mData.請求JOB_利用者List = objNo
            mData.更新キー = ""
            mData.対象年月 = fc.ToInt(mOldCmb対象年月.内部キー, False)
            make初期_利用者リスト(Nothing)
            make利用者リスト(1)
            selectAllList()
            .lst請求JOB.ListIndex = -1
            .chk様式11.Enabled = mIs請求_給付管理権限あり
            .chk様式11.Checked = mIs請求_給付管理権限あり
            .chk様式7.Enabled = mIs請求_計画費権限あり
            .chk様式7.Checked = mIs請求_計画費権限あり
            .chk様式2_3_6_8.Checked = mIs請求_提供費権限あり AndAlso Not mIs包括支援_データ出力
            .chk様式2_3_6_8.Enabled = mIs請求_提供費権限あり AndAlso Not mIs包括支援_データ出力
        End With
    End Sub

    ''' <summary>
    ''' After deleting all jobs the start routine runs again; mIs起動_初回 is already False, so dispページ
    ''' only re-disables controls and does not rerun the cleanup or the defaults.
    ''' </summary>
    Private Sub クライアントForm_btn全JOBクリアClick(ByVal sender As Object, ByVal e As System.EventArgs)
        If MsgBox("登録分を消去しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        mData.DeleteAllJob()
        クライアントForm_Myプログラム開始()
    End Sub

    Private WithEvents mコントロール_利用者一覧リスト As cObj国保連請求_利用者一覧

    ''' <summary>
    ''' Every user for the current month with selection state; the counts and the select-all/clear
    ''' helpers work on this list.
    ''' </summary>
    Private m全体_利用者リスト As New List(Of cデータ_請求手順_利用者別)
    Private m利用者リスト As New List(Of cデータ_請求手順_利用者別)

    Private mIsよみ_強制リフレッシュ As Boolean = True
    Private mOldYomiIndex As Integer = -1
    Private mIs給付管理マージ後の出力 As Boolean
End Class
