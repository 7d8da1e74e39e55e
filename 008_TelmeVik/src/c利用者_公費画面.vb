''' <summary>
''' 利用者情報・公費情報画面クラス
''' </summary>
''' <remarks></remarks>
Public Class c利用者_公費画面
    Inherits c画面_基本

    ''' <summary>
    ''' The form this controller drives. It is created in the constructor and wired up in
    ''' AddHandler_Sub. クライアントForm_Nothing sets it to Nothing when the form closes, which is why
    ''' クライアントForm_最小化 checks it before use.
    ''' </summary>
    Private WithEvents クライアントForm As f利用者_公費画面
    ''' <summary>
    ''' Table name used in two places: it is passed to the record object in the constructor, and it
    ''' is built into the raw duplicate-check query in bc保存時に二重登録の可否確認.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "M_利用者情報_公費"
    ''' <summary>
    ''' Composite format string whose placeholders {0} to {3} are filled from mKey1 to mKey4.
    ''' InvokeMakeList and InvokeLoadData replace it whenever they receive a non-empty findStr, so
    ''' after a row click it holds the 更新キー pattern until the next list build.
    ''' </summary>
    Private mFindStr As String = "[FK_利用者] = '{0}'"
    ''' <summary>
    ''' Remembered search keys. An empty argument to InvokeMakeList or InvokeLoadData leaves the
    ''' stored key unchanged, so a later call that omits keys still formats the previously stored
    ''' ones.
    ''' </summary>
    Private mKey1 As String = ""
    Private mKey2 As String = ""
    Private mKey3 As String = ""
    Private mKey4 As String = ""
    Private mOrderStr As String = "Order By [有効期間_開始] desc, [有効期間_終了] desc"
    ''' <summary>
    ''' The single record being edited. Its fields are bound to the form controls through the base
    ''' class control list, and Getデータ_基本 hands it to the base class for save, clear and copy.
    ''' </summary>
    Private mData As cデータ_利用者_公費
    ''' <summary>
    ''' Records currently shown in lst公費, in the same order as the list rows, so row index i maps to
    ''' mViewList(i). The Clicking handler relies on this when writing saved data back, and the
    ''' three combo builders read their candidates from it.
    ''' </summary>
    Private mViewList() As cデータ_利用者_公費
    ''' <summary>
    ''' Lookup table indexed directly by the numeric service-type code, so element n holds the label
    ''' for type n. It is filled in クライアントForm_Myプログラム開始. Codes with no label are Nothing, and
    ''' several codes share one label.
    ''' </summary>
    Private mLblサービス種類リスト() As Label
    Private m公費_日割チェック用List() As c公費_日割チェック用

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        ' The base part is initialised first, so that CreateControlList and the other base helpers
        ' used below are ready.
        MyBase.New()
        ' The form has to exist before the next two calls, because both hide or hook controls on
        ' it.
        Me.クライアントForm = New f利用者_公費画面
        初期処理前_コントロール非表示()
        AddHandler_Sub()
        ' Publishes the form on the shared Run object. s_Calc請求計算 later uses Run.クライアントForm as the
        ' owner of its message dialogs.
        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True
        ' The record object is built from the control list the base class creates, which ties each
        ' field to its on-screen control for the base data-transfer routines.
        mData = New cデータ_利用者_公費(MyBase.CreateControlList, DB_TBL_NAME)
    End Sub

    ''' <summary>
    ''' フォーム起動直後の処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        ' Index equals service-type code. Slots 0–10 are Nothing and 11–17 are the 11_ to 17_
        ' labels. Slots 24–26 reuse the 21–23 labels, slot 34 reuses 31, and slot 39 reuses 38.
        ' Slots 61–67 reuse the 11–17 labels, 74 reuses 72, and 75 reuses 73. The array ends at
        ' index 77, so service codes read from it are expected to fall within 0 to 77. It is built
        ' before s_clear公費情報 runs below, because that method iterates it.
        Me.mLblサービス種類リスト = New Label() {Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
        Me.クライアントForm.lblサービス種類_11_訪問介護, Me.クライアントForm.lblサービス種類_12_訪問入浴, Me.クライアントForm.lblサービス種類_13_訪問看護, _
        Me.クライアントForm.lblサービス種類_14_訪問リハ, Me.クライアントForm.lblサービス種類_15_通所介護, Me.クライアントForm.lblサービス種類_16_通所リハ, _
        Me.クライアントForm.lblサービス種類_17_福祉用具, Nothing, Nothing, Nothing, Me.クライアントForm.lblサービス種類_21_短期生活, Me.クライアントForm.lblサービス種類_22_短期老健, _
        Me.クライアントForm.lblサービス種類_23_短期医療, Me.クライアントForm.lblサービス種類_21_短期生活, Me.クライアントForm.lblサービス種類_22_短期老健, Me.クライアントForm.lblサービス種類_23_短期医療, _
        Me.クライアントForm.lblサービス種類_27_特定施設短期, Me.クライアントForm.lblサービス種類_28_地域特定施期, Nothing, Nothing, Me.クライアントForm.lblサービス種類_31_療養指導, Me.クライアントForm.lblサービス種類_32_共同生活, _
        Me.クライアントForm.lblサービス種類_33_特定施設, Me.クライアントForm.lblサービス種類_31_療養指導, Nothing, Nothing, Nothing, Me.クライアントForm.lblサービス種類_38_GH短期利用, Me.クライアントForm.lblサービス種類_38_GH短期利用, _
        Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
        Me.クライアントForm.lblサービス種類_51_福祉施設, Me.クライアントForm.lblサービス種類_52_保健施設, Me.クライアントForm.lblサービス種類_53_医療施設, _
        Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, _
        Me.クライアントForm.lblサービス種類_11_訪問介護, Me.クライアントForm.lblサービス種類_12_訪問入浴, Me.クライアントForm.lblサービス種類_13_訪問看護, Me.クライアントForm.lblサービス種類_14_訪問リハ, Me.クライアントForm.lblサービス種類_15_通所介護, _
        Me.クライアントForm.lblサービス種類_16_通所リハ, Me.クライアントForm.lblサービス種類_17_福祉用具, Nothing, Nothing, Nothing, Me.クライアントForm.lblサービス種類_71_夜間訪問介護, Me.クライアントForm.lblサービス種類_72_認知通所, Me.クライアントForm.lblサービス種類_73_小規模多, Me.クライアントForm.lblサービス種類_72_認知通所, Me.クライアントForm.lblサービス種類_73_小規模多, Me.クライアントForm.lblサービス種類_76_訪問介護看護, Me.クライアントForm.lblサービス種類_77_複合型}

        ' Clears the bound controls through the base routine before anything is reloaded for the
        ' selected user.
        MyBase.InvokeClearData()

        ' Deselecting the list makes Is新規作成時のダイアログで複写を有効にする report False until a row is clicked
        ' again.
        Me.クライアントForm.lst公費.ListIndex = -1
        s_clear公費情報()

        ' Bound controls are enabled only when a user is selected; an empty Selected利用者Key leaves
        ' them disabled.
        Me.InvokeEnabledControls(mData.ItemList, "" <> mFirstCare_共通情報.Selected利用者Key)

        ' Rebuilds the list for the selected user, latest end date first, then latest start date.
        ' The user key is stored in mKey1 so later rebuilds without arguments reuse it.
        Me.InvokeMakeList(FindStr:="[FK_利用者] = '{0}'", _
             key1:=mFirstCare_共通情報.Selected利用者Key, orderStr:="[有効期間_終了] Desc, [有効期間_開始] Desc")
        ' Ties the (blank) record to the current user so that a newly created record is saved
        ' under that user.
        Me.mData.FK_利用者 = mFirstCare_共通情報.Selected利用者Key

        初期処理前_コントロール全表示()
        ' Both insurer combo containers stay hidden on this screen. The insurer number is still
        ' filled in by InvokeData2Screen.
        Me.クライアントForm.cmb保険者番号.Parent.Visible = False
        Me.クライアントForm.cmb被保険者番号.Parent.Visible = False
        ' Inputs stay disabled until a row is clicked; クライアントForm_My公費リストClick re-enables them
        ' with True.
        MyBase.初期状態_コントロール全有効化(False)
        ' The list panel is disabled when the user has no 公費 records, so an empty list cannot be
        ' clicked.
        Me.クライアントForm.lst公費.Parent.Enabled = (Me.クライアントForm.lst公費.List.Count > 0)

        Me.bcShow利用者パネル(mFirstCare_共通情報.Selected利用者Key)
        Notifyカテゴリ別共通リスト_Refresh()

    End Sub
    Public Overrides ReadOnly Property Is新規作成時の複写あり() As Boolean
        Get
            ' Tells the base new-record flow to copy the current record into the new one.
            Return True
        End Get
    End Property
    Public Overrides Sub Click_新規ボタン(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The base routine runs the new-record dialog and sets m新規作成ダイアログ_Closeステータス, which is
        ' checked next.
        MyBase.Click_新規ボタン(sender, e)
        If m新規作成ダイアログ_Closeステータス = en.保存ボタン_ステータス.成功 Then
            ' After a successful new-record dialog the delete button is turned off while the
            ' unsaved new record is on screen.
            Me.SetForm削除ボタン(False)
        End If
    End Sub
    Public Overrides ReadOnly Property Is新規作成時のダイアログで複写を有効にする() As Boolean
        Get
            ' Copying is offered only when a row is selected, because the copy source is the
            ' record loaded by that row's click.
            Return Me.クライアントForm.lst公費.ListIndex >= 0
        End Get
    End Property
    ''' <summary>
    ''' クライアントForm.Closingイベントのより実行
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub クライアントForm_Nothing()
        ' Called as the form closes. Handlers that may still fire afterwards test this reference
        ' for Nothing.
        Me.クライアントForm = Nothing
    End Sub
    ''' <summary>
    ''' データオブジェクトの取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function Getデータ_基本() As cデータ_基本
        ' Gives the base class the shared record object, not a new one.
        Return Me.mData
    End Function
    ''' <summary>
    ''' クライアントFormの取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function Getフォーム_クライアント() As Form
        Return Me.クライアントForm
    End Function

    ''' <summary>
    ''' Runs checks in a fixed order. The first failing check shows its message, usually moves focus
    ''' to the offending control, and returns False. True is returned only after the field checks,
    ''' the date checks and the plan/actual schedule scan all pass.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        With Me.mData
            ' Emptiness is tested before format, so a blank field gets the required-field message
            ' rather than the format message.
            If .公費負担者番号 = "" Then
                PropMsg.Show("6201", , "公費負担者番号") : Me.クライアントForm.cmb負担者番号.Focus() : Return False
            End If
            ' Must be numeric and exactly 8 characters long; for example "12345678" passes and
            ' "1234567" fails.
            If fc.s文字関係.Is数値(.公費負担者番号, True, True) = False OrElse Len(.公費負担者番号) <> 8 Then
                PropMsg.Show("7033") : Me.クライアントForm.cmb負担者番号.Focus() : Return False
            End If
            If .公費受給者番号 = "" Then
                PropMsg.Show("6201", , "公費受給者番号") : Me.クライアントForm.cmb受給者番号.Focus() : Return False
            End If
            ' Same rule as the payer number, but with a length of exactly 7.
            If fc.s文字関係.Is数値(.公費受給者番号, True, True) = False OrElse Len(.公費受給者番号) <> 7 Then
                PropMsg.Show("7034") : Me.クライアントForm.cmb受給者番号.Focus() : Return False
            End If
            If .制度 = "" Then
                ' No control is focused for this failure; only the message is shown.
                PropMsg.Show("6202", , "制度") : Return False
            End If
            ' The first two characters of the payer number must equal the first two of the 制度
            ' value. A payer number beginning "54" therefore needs a 制度 beginning "54".
            If Mid(.公費負担者番号, 1, 2) <> Mid(.制度, 1, 2) Then
                PropMsg.Show("3361") : Me.クライアントForm.cmb負担者番号.Focus() : Return False
            End If
            If mAdo.isNullDate(.有効期間_開始) Then
                PropMsg.Show("6201", , "有効期間(開始)") : Me.クライアントForm.date有効期間_開始.Focus() : Return False
            End If
            If mAdo.isNullDate(.有効期間_終了) Then
                PropMsg.Show("6201", , "有効期間(終了)") : Me.クライアントForm.date有効期間_終了.Focus() : Return False
            End If
            ' Equal start and end dates are allowed; only a start strictly after the end is
            ' rejected.
            If .有効期間_開始 > .有効期間_終了 Then
                PropMsg.Show("7031") : Me.クライアントForm.date有効期間_終了.Focus() : Return False
            End If
            ' Compares the end date's day-of-month with the day-of-month of its month's last day.
            ' An end on day 20 of a 30-day month compares 20 with 30, so the user is asked whether
            ' to continue; answering No refocuses the end date.
            If fc.d日付関係.日付D_Int(fc.d日付関係.月末(.有効期間_終了)) <> fc.d日付関係.日付D_Int(.有効期間_終了) Then
                If MsgBox("有効期間の終了日付が月末(" & fc.d日付関係.日付D_Int(fc.d日付関係.月末(.有効期間_終了)) & "日)ではありませんが、続行しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Me.クライアントForm.date有効期間_終了.Focus() : Return False
                End If
            End If
            '難病法
            If "54" = Mid(.制度, 1, 2) Then
                Dim 難病施行日 As Date = #1/1/2015#
                If .有効期間_開始 < 難病施行日 Then
                    MsgBox("「難病法」公費の開始日には 『" & fc.d日付関係.和暦YMD(難病施行日) & "』 以降を指定してください。")
                    Return False
                End If
            End If
            '難病法　旧法から新法　大幅変更　ここまで

            If c医療_請求_公費情報.is有効期間開始before難病法公費_施行日(.制度, .有効期間_開始) Then
                Return False
            End If

            ' i月初 and i月末 hold the mid-month start and end dates. Each keeps its default value
            ' when that boundary falls on a month edge, and s_show公費月途中エラーメッセージ uses that to pick
            ' its wording.
            Dim i月初 As Date
            Dim i月末 As Date
            ' Year-month integers of the months where the 公費 period begins or ends mid-month. Only
            ' these months are scanned for schedules that are not pro-rated.
            Dim arrIntMonth As New List(Of Integer)

            '2015.11.4 Modify begin 月の途中で追加または終了する場合に前回１回はメッセージを案内する。
            If fc.d日付関係.日付D_Int(.有効期間_開始) <> 1 Then
                arrIntMonth.Add(fc.d日付関係.西暦YM_Int(.有効期間_開始))
                i月初 = .有効期間_開始
            End If
            ' An end on any day other than month-end marks its month. When start and end are both
            ' mid-month in the same month, that month is added twice and scanned twice.
            If fc.d日付関係.日付D_Int(fc.d日付関係.月末(.有効期間_終了)) <> fc.d日付関係.日付D_Int(.有効期間_終了) Then
                arrIntMonth.Add(fc.d日付関係.西暦YM_Int(.有効期間_終了))
                i月末 = .有効期間_終了
            End If

            ' With no mid-month boundary the whole schedule scan is skipped. Otherwise plans are
            ' scanned first and actuals second, for each marked month.
            If 0 < arrIntMonth.Count Then
                Dim Prg As en.プランまたは実績() = New en.プランまたは実績() {en.プランまたは実績.プラン, en.プランまたは実績.実績}
                For Each vPrgOrJisseki As en.プランまたは実績 In Prg
                    Dim sTBL名 As String = "T_予定管理_月単位情報"
                    ' Plans and actuals live in parallel tables with different year-month column
                    ' names. The next lines switch both names together.
                    If vPrgOrJisseki = en.プランまたは実績.実績 Then sTBL名 = "T_実績管理_月単位情報"

                    Dim s対象年月 As String = "ケアプラン_対象年月"
                    If vPrgOrJisseki = en.プランまたは実績.実績 Then s対象年月 = "実績_対象年月"

                    For Each vTempI月 As Integer In arrIntMonth
                        Dim sSql_Where As String = String.Format("[FK_利用者] = '{0}' And [{1}] = '{2}'", Me.mData.FK_利用者, s対象年月, vTempI月)
                        ' Plans in the 試算 state are excluded, so only plans in other states can
                        ' block the save.
                        If vPrgOrJisseki = en.プランまたは実績.プラン Then sSql_Where = sSql_Where & " And [ケアプラン_状態] <> '試算'"
                        Dim t月単位情報 As New c請求_月単位情報("", 0)
                        For Each ado As cAdo In New SelectAll(sTBL名, sSql_Where, "", fc.AdoObj_Seq)
                            ' Each matching monthly row is loaded into the same object in turn.
                            t月単位情報.LoadData_Ado(ado, vPrgOrJisseki)
                        Next ado
                        ' An FK_利用者 that is still empty means no monthly record was found for that
                        ' month, so there is nothing to check.
                        If "" = t月単位情報.FK_利用者 Then
                            'なにもしない
                        Else
                            sSql_Where = String.Format("[FK_プラン_メイン] = '{0}'", t月単位情報.PK_XXメイン)
                            ' Daily schedule rows hang off the monthly record's primary key, and
                            ' the foreign-key column name differs between plan and actual.
                            If vPrgOrJisseki = en.プランまたは実績.実績 Then sSql_Where = String.Format("[FK_実績_メイン] = '{0}'", t月単位情報.PK_XXメイン)

                            Dim GetScheduleArray As New List(Of c月間DB_データ)
                            For Each ado As cAdo In New SelectAll(c月間DB_データ._TBL名(vPrgOrJisseki), sSql_Where, "", fc.AdoObj_Seq)
                                Dim _データ As New c月間DB_データ
                                _データ.LoadData_Ado(ado, vPrgOrJisseki)
                                GetScheduleArray.Add(_データ)
                            Next
                            If t月単位情報.対象_13_給付単位_日割有無 Then
                                '初期加算の日割りは問わない
                            Else
                                '2020.5.26 他区分における減算を認めない。初期加算を検索
                                For Each data As c月間DB_データ In GetScheduleArray
                                Next
                            End If
                            For Each sData As c月間DB_データ In GetScheduleArray
                                ' Only rows whose service-code name contains one of these four
                                ' words can block the save; every other row is ignored.
                                If 0 < InStr(sData.サービスコード名称, "初期加算") OrElse 0 < InStr(sData.サービスコード名称, "ターミナルケア加算") OrElse 0 < InStr(sData.サービスコード名称, "看取り介護加算") OrElse 0 < InStr(sData.サービスコード名称, "減算") Then
                                    'メッセージ表示対象

                                    '2020.5.26 日割り給付単位の確認データの取り方を変える。
                                    If 13 = sData.Intサービス種類 AndAlso 0 >= InStr(sData.対象_サービスコード名称, "定期巡回") Then
                                        Continue For
                                    End If
                                    ' Type 71 rows are skipped only when the target name contains
                                    ' neither 基本 nor Ⅱ.
                                    If 71 = sData.Intサービス種類 AndAlso 0 >= InStr(sData.対象_サービスコード名称, "基本") AndAlso 0 >= InStr(sData.対象_サービスコード名称, "Ⅱ") Then
                                        Continue For
                                    End If
                                    ' Any other type is checked only if it is one of 61, 65, 66,
                                    ' 73, 75, 76 or 77.
                                    If 13 <> sData.Intサービス種類 AndAlso 71 <> sData.Intサービス種類 AndAlso ありGenericList(New Integer() {61, 65, 66, 73, 75, 76, 77}, sData.Intサービス種類) = False Then
                                        Continue For
                                    End If

                                    ' Pro-rating flags indexed by service type (0–100). Types not
                                    ' set below stay False, so for them any matching row fails.
                                    Dim is日割_有無(100) As Boolean
                                    is日割_有無(13) = t月単位情報.対象_13_給付単位_日割有無 '定期巡回は大丈夫かも
                                    is日割_有無(61) = t月単位情報.対象_61_給付単位_日割有無
                                    ' A forced monthly-unit setting overrides type 61's flag. A
                                    ' type 61 row in such a month is therefore treated as not
                                    ' pro-rated and blocks the save.
                                    If t月単位情報.対象_61_有無_強制月単位 = True Then is日割_有無(61) = False
                                    is日割_有無(65) = t月単位情報.対象_65_給付単位_日割有無
                                    is日割_有無(66) = t月単位情報.対象_66_給付単位_日割有無
                                    is日割_有無(71) = t月単位情報.対象_71_給付単位_日割有無
                                    is日割_有無(73) = t月単位情報.対象_73_給付単位_日割有無
                                    is日割_有無(75) = t月単位情報.対象_75_給付単位_日割有無
                                    is日割_有無(76) = t月単位情報.対象_76_給付単位_日割有無
                                    is日割_有無(77) = t月単位情報.対象_77_給付単位_日割有無

                                    If is日割_有無(sData.Intサービス種類) Then
                                        '日割りデータが 日割り契約なのでOK
                                    Else
                                        ' Stops at the first offending row. A start date is passed
                                        ' only when the scanned month is the start month;
                                        ' otherwise a null date is passed, which makes the message
                                        ' describe the mid-month end instead.
                                        s_show公費月途中エラーメッセージ(vPrgOrJisseki, If(vTempI月 = fc.d日付関係.西暦YM_Int(.有効期間_開始), i月初, CType(Nothing, Date)), i月末, sData)
                                        Return False
                                    End If
                                End If
                            Next
                        End If

                    Next
                Next vPrgOrJisseki
            End If
            '2015.11.4 Modify end
        End With

        Return True
    End Function

    ''' <summary>
    ''' Builds and shows a critical message. Placeholder {0} describes the mid-month start or end,
    ''' and {1} names 予定 or 実績. The schedule's time range and service code follow on a new line.
    ''' </summary>
    Private Sub s_show公費月途中エラーメッセージ(ByVal i予定または実績 As en.プランまたは実績, ByVal i月途中_開始日 As Date, ByVal i月途中_終了日 As Date, ByVal i月間スケジュール As c月間DB_データ)
        Dim s予定または実績 As String = "予定"
        If i予定または実績 = en.プランまたは実績.実績 Then s予定または実績 = "実績"

        Dim s為 As String = "公費が月途中{0}ですがスケジュールが日割ではありません。" & vbCr & _
                            " 【{1}スケジュール】"
        ' A non-null start date selects the "starts mid-month" wording; otherwise the end date is
        ' reported.
        If Not mAdo.isNullDate(i月途中_開始日) Then
            s為 = String.Format(s為, "から開始(" & fc.d日付関係.和暦YMD(i月途中_開始日) & ")", s予定または実績)
        Else
            s為 = String.Format(s為, "に終了(" & fc.d日付関係.和暦YMD(i月途中_終了日) & ")", s予定または実績)
        End If

        ' The start appears as full date and time, but the end only as hour and minute, since both
        ' are expected on the same day. The service type number and code are concatenated with no
        ' separator.
        s為 = s為 & fc.d日付関係.和暦YMDHM(i月間スケジュール.サービス開始日時) & " ～ " _
                  & fc.d日付関係.H時M分(i月間スケジュール.サービス終了日時) & vbCr _
                  & i月間スケジュール.Intサービス種類 & i月間スケジュール.対象_サービスコード & " " & i月間スケジュール.対象_サービスコード名称
        MsgBox(s為, MsgBoxStyle.Critical)

    End Sub

    ''' <summary>
    ''' 「最小化」が呼ばれたタイミングで、クリックイベントを起動する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
        ' VisibleChanged can still arrive after the form reference has been released on close.
        If Me.クライアントForm Is Nothing Then Return

        ' Keeps the shared category list in step with the form: shown while the form is visible,
        ' hidden otherwise.
        If Me.クライアントForm.Visible = True Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If
    End Sub

    ''' <summary>
    ''' 公費情報Clickでのラベルオンオフ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub クライアントForm_Click制度(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The sender must be a RadioButton. Besides the click events, InvokeData2Screen and the
        ' start-date handler call this directly with a radio button.
        Dim obj As RadioButton = CType(sender, RadioButton)
        Dim data As New m公費情報.KOHI_INF
        ' Looks up the scheme named by the radio button's caption as of today, fetching title-type
        ' information into data.
        Call m公費情報.GetKohiSeido(obj.Text, fc.d日付関係.当日, data, en.公費情報取得タイプ.タイトル)
        ' An empty key means the lookup found nothing. The labels are then left as they were, but
        ' the warnings below still run.
        If "" <> data.key Then
            Dim Form As f利用者_公費画面 = Me.クライアントForm
            With Form
                '法別番号
                .lbl法別番号._My文字列 = data.hobetu
                .lbl法別番号.Refresh()
                '資格証明等
                .lbl資格証明等._My文字列 = data.ryakusyo
                .lbl資格証明等.Refresh()
                '公費の給付率
                .lbl公費の給付率._My文字列 = data.percent
                .lbl公費の給付率.Refresh()
            End With

            ' All service labels are greyed first, then those listed in data.service turn black.
            ' For example, service 61 blackens the shared lblサービス種類_11_訪問介護 label.
            For vCnt As Integer = 0 To mLblサービス種類リスト.Length - 1
                Dim vLbl As Label = mLblサービス種類リスト(vCnt)
                If vLbl IsNot Nothing Then vLbl.ForeColor = Color.Gray
            Next
            For vCnt As Integer = 0 To data.service.Length - 1
                Dim win_index As Integer = data.service(vCnt)
                Dim vLbl As Label = mLblサービス種類リスト(win_index)
                If vLbl IsNot Nothing Then vLbl.ForeColor = Color.Black
            Next
        End If
        ' Caption-based warnings run independently of the lookup, whenever the clicked caption
        ' contains the text.
        If InStr(obj.Text, "2.結核") > 0 Then
            MsgBox("結核予防法「従業禁止、命令入所者の医療」は、平成19年4月以降、廃止になりました")
        End If
        If InStr(obj.Text, "13.特別対策") > 0 _
            AndAlso CDate("平成20年7月1日") <= fc.d日付関係.当日 Then
            MsgBox("特別対策(障害者施策)「経過措置」は、平成20年7月以降、廃止になりました")
        End If
    End Sub
    ''' <summary>
    ''' 公費情報ClickでのClear
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub s_clear公費情報()
        ' Resets the three scheme labels and greys all service labels, but leaves the list
        ' selection alone.
        With Me.クライアントForm
            '法別番号
            .lbl法別番号._My文字列 = ""
            .lbl法別番号.Refresh()
            '略称（資格証明等）
            .lbl資格証明等._My文字列 = ""
            .lbl資格証明等.Refresh()
            '公費の給付率
            .lbl公費の給付率._My文字列 = ""
            .lbl公費の給付率.Refresh()
        End With
        For vCnt As Integer = 0 To mLblサービス種類リスト.Length - 1
            Dim vLbl As Label = mLblサービス種類リスト(vCnt)
            If vLbl IsNot Nothing Then vLbl.ForeColor = Color.Gray
        Next
    End Sub

    ''' <summary>
    ''' My公費リスト_Clicking Handles
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="isCancel"></param>
    ''' <param name="obj"></param>
    ''' <remarks></remarks>
    Private Sub クライアントForm_My公費リストClicking(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData)
        ' Raised before the list selection moves. The base routine deals with unsaved edits and
        ' may cancel the move. The flag stays True during that call so that bc保存成功 does not
        ' rebuild the whole screen in the middle of a click.
        With Me.クライアントForm
            mIs画面切替え直前 = True
            MyBase.カテゴリ別共通リスト_Clicking(isCancel)
            mIs画面切替え直前 = False

            '画面への反映
            If mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功 Then
                ' At this point ListIndex still points at the row being left, which is the row the
                ' saved data belongs to.
                If .lst公費.ListIndex >= 0 Then
                    cデータ_基本.CopyTo(Me.mData, Me.mViewList(.lst公費.ListIndex))
                    .lst公費.List(.lst公費.ListIndex) = editLine(Me.mData)
                End If
            End If
            .lst公費.Refresh()

        End With
    End Sub

    Private Sub クライアントForm_My公費リストClick(ByVal Index As Integer, ByRef obj As cComboData)
        With Me.クライアントForm
            '選択されたデータをロード
            Me.InvokeLoadData(FindStr:="[更新キー] = '{0}'", key1:=obj.内部キー)
            Me.InvokeData2Screen()
            ' Inputs become editable only once a real record has been loaded.
            MyBase.初期状態_コントロール全有効化(True)
        End With
    End Sub
    Public Overrides Sub 新規作成のデータ複写後の処理()
        With Me.クライアントForm
            ' After data is copied into a new record, the list is deselected so the Clicking
            ' handler cannot write the new data back over the source row.
            .lst公費.ListIndex = -1
        End With
    End Sub

    ''' <summary>
    ''' AddHandler
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AddHandler_Sub()

        ' The minimise handler reacts to visibility changes, not to window-state changes.
        AddHandler クライアントForm.VisibleChanged, AddressOf クライアントForm_最小化
        ' Clicking fires before Click, so unsaved-edit handling happens before the next record
        ' loads.
        AddHandler クライアントForm.lst公費._MyListClicking, AddressOf クライアントForm_My公費リストClicking
        AddHandler クライアントForm.lst公費._MyListClick, AddressOf クライアントForm_My公費リストClick
        ' Every scheme radio button shares one handler, which reads the scheme from the button's
        ' caption.
        AddHandler クライアントForm.RadioButton1.Click, AddressOf クライアントForm_Click制度
        AddHandler クライアントForm.radio結核予防_廃止.Click, AddressOf クライアントForm_Click制度
        AddHandler クライアントForm.RadioButton3.Click, AddressOf クライアントForm_Click制度
        AddHandler クライアントForm.RadioButton4.Click, AddressOf クライアントForm_Click制度
        AddHandler クライアントForm.RadioButton5.Click, AddressOf クライアントForm_Click制度
        AddHandler クライアントForm.RadioButton6.Click, AddressOf クライアントForm_Click制度
        AddHandler クライアントForm.RadioButton7.Click, AddressOf クライアントForm_Click制度
        AddHandler クライアントForm.RadioButton8.Click, AddressOf クライアントForm_Click制度
        AddHandler クライアントForm.RadioButton9.Click, AddressOf クライアントForm_Click制度
        AddHandler クライアントForm.RadioButton10.Click, AddressOf クライアントForm_Click制度
        AddHandler クライアントForm.RadioButton11.Click, AddressOf クライアントForm_Click制度
        AddHandler クライアントForm.RadioButton12.Click, AddressOf クライアントForm_Click制度
        AddHandler クライアントForm.RadioButton13.Click, AddressOf クライアントForm_Click制度
        AddHandler クライアントForm.RadioButton14.Click, AddressOf クライアントForm_Click制度
        AddHandler クライアントForm.RadioButton15.Click, AddressOf クライアントForm_Click制度
        AddHandler クライアントForm.RadioButton16.Click, AddressOf クライアントForm_Click制度
        AddHandler クライアントForm.RadioButton17.Click, AddressOf クライアントForm_Click制度
        AddHandler クライアントForm.RadioButton18.Click, AddressOf クライアントForm_Click制度
        ' RadioButton2 is hooked only when the ini option is on.
        If PropIni.Is公費_中国残留邦人 Then
            AddHandler クライアントForm.RadioButton2.Click, AddressOf クライアントForm_Click制度
        End If
        ' The start-date handler can fill the end date; see クライアントForm_有効期間開始Changed.
        AddHandler クライアントForm.date有効期間_開始._MyTextChanged, AddressOf クライアントForm_有効期間開始Changed
        ' Detached and reattached in InvokeData2Screen so the amount combo's enabling rule is not
        ' run part-way through screen loading.
        AddHandler クライアントForm.cmb支払い額.TextChanged, AddressOf クライアントForm_cmb支払い額Changed

    End Sub

    Public Overrides Sub bcInitCombo(combo As System.Windows.Forms.ComboBox)
        ' Combos without a Tag are left untouched.
        If combo Is Nothing OrElse combo.Tag Is Nothing Then Return
        Dim sTag As String = combo.Tag
        Dim aryTemp() As String = Nothing
        With combo
            '保険者
            If "保険者" = Mid(sTag, 1, 3) Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                For Each vHokensya As cデータ_保険者 In mCashManager.mHokensyaJoho
                    If vHokensya Is Nothing Then Continue For
                    If False = vHokensya.IsYuko Then Continue For
                    .Items.Add(New cComboData(vHokensya.保険者番号 & " " & vHokensya.保険者名, vHokensya.保険者番号))
                Next vHokensya
                Return
            End If
        End With
    End Sub

    ''' <summary>
    ''' 保険者連動作成
    ''' </summary>
    ''' <remarks></remarks>
    Private Function makeCmb被保険者番号() As cComboData()
        ' Fixed buffer of 101 slots, so at most 101 distinct numbers can be collected. ix is the
        ' index of the last filled slot, with -1 meaning none.
        Dim list(100) As cComboData
        Dim ix As Integer = -1
        Dim vRiyosya As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
        ' With no cached user, an empty array is returned.
        If "" = vRiyosya.PK_Key Then
            ReDim list(-1)
            Return list
        End If
        Dim sNo As String
        For Each hoken As cCashHokensyo In vRiyosya.hokensyoData
            If hoken Is Nothing Then Continue For
            sNo = hoken.HihoNo
            Dim i As Integer = 0
            ' After a miss this loop leaves i at ix + 1, which is exactly the next free slot used
            ' below.
            For i = 0 To ix
                If list(i).内部キー = sNo Then Exit For
            Next
            If i > ix Then
                'データ追加,表示用にも追加
                ix += 1
                list(i) = New cComboData(sNo, sNo)
            End If
        Next hoken

        ' Trims the buffer to the filled part; with no cards, ix of -1 yields an empty array.
        ReDim Preserve list(ix)
        Return list

    End Function


    ''' <summary>
    ''' 公費負担者番号を追加
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub makeCmb公費負担者番号(ByVal No As String)
        ' Collects distinct non-empty payer numbers from mViewList in first-seen order. For
        ' example, rows A, B, A give {A, B}. mViewList must already be built, so InvokeMakeList
        ' calls this only after MakeList.
        Dim list As String() = New String() {}
        Dim ix As Integer

        For Each temp As cデータ_利用者_公費 In Me.mViewList
            If temp Is Nothing Then Continue For
            If "" = temp.公費負担者番号 Then Continue For
            ' Linear search. A miss leaves ix equal to list.Length, which is the index the array
            ' is grown to below.
            For ix = 0 To list.Length - 1
                If list(ix) = temp.公費負担者番号 Then Exit For
            Next
            If ix >= list.Length Then
                'データ追加,表示用にも追加
                ReDim Preserve list(ix)
                list(ix) = temp.公費負担者番号
            End If
        Next
        With Me.クライアントForm.cmb負担者番号
            .Items.Clear()
            ' A blank entry comes first so the user can clear the field.
            .Items.Add("")
            For Each obj As String In list
                .Items.Add(obj)
            Next obj
        End With

    End Sub

    ''' <summary>
    ''' 公費受給者番号を追加
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub makeCmb公費受給者番号(ByVal No As String)
        ' Same distinct-value collection as the payer-number combo, but over 受給者番号.
        Dim list As String() = New String() {}
        Dim ix As Integer

        For Each temp As cデータ_利用者_公費 In Me.mViewList
            If temp Is Nothing Then Continue For
            If "" = temp.公費受給者番号 Then Continue For
            For ix = 0 To list.Length - 1
                If list(ix) = temp.公費受給者番号 Then Exit For
            Next
            If ix >= list.Length Then
                'データ追加,表示用にも追加
                ReDim Preserve list(ix)
                list(ix) = temp.公費受給者番号
            End If
        Next
        With Me.クライアントForm.cmb受給者番号
            .Items.Clear()
            .Items.Add("")
            For Each obj As String In list
                .Items.Add(obj)
            Next obj
        End With

    End Sub

    ''' <summary>
    ''' 利用者負担額を追加
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub makeCmb支払い額(ByVal No As Integer)
        ' Collects distinct non-zero amounts. Zero amounts never appear, and values are compared
        ' after converting the stored strings back to integers.
        Dim list As String() = New String() {}
        Dim ix As Integer

        For Each temp As cデータ_利用者_公費 In Me.mViewList
            If temp Is Nothing Then Continue For
            If 0 = temp.利用者負担額 Then Continue For
            For ix = 0 To list.Length - 1
                If fc.ToInt(list(ix)) = temp.利用者負担額 Then Exit For
            Next
            If ix >= list.Length Then
                'データ追加,表示用にも追加
                ReDim Preserve list(ix)
                ' The integer amount is converted to text when it is stored in the string list.
                list(ix) = temp.利用者負担額
            End If
        Next
        With Me.クライアントForm.cmb支払い額
            .Items.Clear()
            .Items.Add("")
            For Each obj As String In list
                .Items.Add(obj)
            Next obj
        End With

    End Sub

    ''' <summary>
    ''' 保険者名追加
    ''' </summary>
    ''' <param name="combo"></param>
    ''' <param name="iHokensyaNo">配列番号</param>
    ''' <remarks></remarks>
    Private Sub addCombo保険者(ByVal combo As ComboBox, ByVal iHokensyaNo As String)
        ' An empty insurer number leaves the combo unchanged.
        If iHokensyaNo = "" Then Exit Sub

        Dim isFound As Boolean = False

        For Each ComboDATA As cComboData In combo.Items
            If ComboDATA.内部キー = iHokensyaNo Then
                ' An existing entry is matched on its internal key and selected.
                combo.SelectedItem = ComboDATA
                isFound = True
                Exit For
            End If
        Next

        If isFound = False Then
            '保険者名が取れないとき
            Dim hokenObj As cデータ_保険者 = mCashManager.Get保険者情報(iHokensyaNo)
            ' When no entry matches, an entry with the number and the first 10 characters of the
            ' cached insurer name is appended; it is not selected here.
            combo.Items.Add(New cComboData(iHokensyaNo & " " & Mid(hokenObj.保険者名, 1, 10), iHokensyaNo))
        End If

    End Sub

    ''' <summary>
    ''' フォームの初期設定(DBデータの更新キーも同時に渡して定義すること)
    ''' </summary>
    ''' <param name="findStr"></param>
    ''' <param name="key1"></param>
    ''' <param name="key2"></param>
    ''' <param name="key3"></param>
    ''' <param name="key4"></param>
    ''' <param name="orderStr"></param>
    ''' <remarks></remarks>
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")

        '検索文字列などを保存
        If findStr <> "" Then mFindStr = findStr
        ' Empty arguments keep the previously stored search values, so calls may pass only what
        ' changes.
        If key1 <> "" Then mKey1 = key1
        If key2 <> "" Then mKey2 = key2
        If key3 <> "" Then mKey3 = key3
        If key4 <> "" Then mKey4 = key4
        If orderStr <> "" Then mOrderStr = orderStr

        'リスト作成
        Dim Cond As String = ""
        Dim Order As String = ""
        Dim Join As String = ""
        Cond = mFindStr
        Order = ""
        Join = ""
        Join = ""
        ' The WHERE text is mFindStr formatted with the stored keys, and no join is used.
        Me.mViewList = cデータ_基本.MakeList(Of cデータ_利用者_公費)(Me.mData.SQL_TblName, String.Format(mFindStr, mKey1, mKey2, mKey3, mKey4), orderStr, Join)

        '画面に展開
        List2MySelectList()
        Me.makeCmb公費負担者番号("")
        Me.makeCmb公費受給者番号("")
        Me.makeCmb支払い額(Nothing)
    End Sub

    ''' <summary>
    ''' 行編集
    ''' </summary>
    ''' <param name="data"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function editLine(ByVal data As cデータ_利用者_公費) As cComboData
        ' Builds a list row with seven text columns. iPos1 to iPos6 are the horizontal positions
        ' of columns two to seven, and the record's 更新キー becomes the row's internal key, which the
        ' row click uses for loading.
        Dim ret As cComboData
        Dim sKey As String = ""
        Dim iPos1 As Integer = 280, iPos2 As Integer = 352, iPos3 As Integer = 408
        Dim iPos4 As Integer = 510, iPos5 As Integer = 585, iPos6 As Integer = 660
        Dim sData1 As String = ""
        Dim sData2 As String = ""
        Dim sData3 As String = ""
        Dim sData4 As String = ""
        Dim sData5 As String = ""
        Dim sData6 As String = ""
        Dim sData7 As String = ""
        With data

            Dim sKohi As New m公費情報.KOHI_INF
            ' The scheme is looked up as of the record's end date, keyed by 制度, so the row shows
            ' the scheme in force at the end of the period.
            Call m公費情報.GetKohiSeido(.制度, .有効期間_終了, sKohi, en.公費情報取得タイプ.制度キー)

            sData1 = "   " & fc.d日付関係.和暦YMD(.有効期間_開始) & " ～ " & fc.d日付関係.和暦YMD(.有効期間_終了)
            ' Code and rate are padded to fixed widths of 2 and 3 half-width characters, keeping
            ' the columns aligned.
            sData2 = fc.s文字関係.To文字列_半角文字数桁固定(sKohi.hobetu, 2, True)

            '公費の給付率
            sData3 = fc.s文字関係.To文字列_半角文字数桁固定(sKohi.percent & "%", 3)
            '支払い額
            sData4 = fc.s文字関係.To文字列_半角文字数桁固定(Format(.利用者負担額, "###,##0") & "円", 7)

            sData5 = .公費負担者番号
            sData6 = .公費受給者番号
            sData7 = sKohi.caption
            sKey = .更新キー
        End With
        ret = New cComboData(sData1, sData2, iPos1, sData3, iPos2, sData4, iPos3, sData5, iPos4, sData6, iPos5, sData7, iPos6, sKey)
        Return ret
    End Function

    ''' <summary>
    ''' List2MySelectList
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub List2MySelectList()

        Dim sList As String = ""
        Dim i As Integer

        ' The list is cleared and refilled so that row i always corresponds to mViewList(i).
        With Me.クライアントForm.lst公費
            .ListClear()
            For i = 0 To Me.mViewList.Length - 1
                .ListAdd(editLine(Me.mViewList(i)))
            Next
            .Refresh()
        End With

    End Sub

    ''' <summary>
    ''' データベースよりデータをロード
    ''' </summary>
    ''' <param name="findStr">NULL指定可</param>
    ''' <param name="key1">NULL指定可</param>
    ''' <param name="key2">NULL指定可</param>
    ''' <param name="key3">NULL指定可</param>
    ''' <param name="key4">NULL指定可</param>
    ''' <param name="orderStr">NULL指定可</param>
    ''' <remarks></remarks>
    Public Sub InvokeLoadData(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")

        '検索文字列などを保存
        If findStr <> "" Then mFindStr = findStr
        ' The keys are stored for later list rebuilds. The query below formats mFindStr with the
        ' key arguments of this call.
        If key1 <> "" Then mKey1 = key1
        If key2 <> "" Then mKey2 = key2
        If key3 <> "" Then mKey3 = key3
        If key4 <> "" Then mKey4 = key4
        If orderStr <> "" Then mOrderStr = orderStr

        '最新のデータをロード
        Me.mData.LoadData(, String.Format(mFindStr, key1, key2, key3, key4))
    End Sub

    ''' <summary>
    ''' データを画面に書き出す
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub InvokeData2Screen()
        ' Detached while values are written to the screen, then reattached and run once by hand so
        ' the checkbox state matches the loaded amount.
        RemoveHandler Me.クライアントForm.cmb支払い額.TextChanged, AddressOf クライアントForm_cmb支払い額Changed
        With Me.クライアントForm
            '保険者情報が取得できなかったケースの対応
            If "" = Me.mData.保険者番号 Then
                Dim vData As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
                Dim vHoken As cCashHokensyo = vData.GetHokensyoInf(#12/31/2099#)
                Me.mData.保険者番号 = vHoken.HokensyaNo : Me.mData.被保険者番号 = vHoken.HihoNo
            End If
            ' Runs before the base screen write, so the insurer combo already holds a matching
            ' entry when the value is set.
            Me.addCombo保険者(Me.クライアントForm.cmb保険者番号, Me.mData.保険者番号)


        End With

        MyBase.InvokeData2Screen()
        With Me.クライアントForm
            ' Reapplies the label highlighting for whichever scheme radio button the loaded record
            ' checked; only the first checked button is used.
            For Each radio As RadioButton In New RadioButton() {.RadioButton1, .radio結核予防_廃止, .RadioButton3, .RadioButton4, .RadioButton5, .RadioButton6, .RadioButton18, .RadioButton7, .RadioButton8, .RadioButton9, .RadioButton10, .RadioButton11, .RadioButton12, .RadioButton13, .RadioButton14, .RadioButton15, .RadioButton16, .RadioButton17}
                If radio.Checked Then
                    クライアントForm_Click制度(radio, Nothing)
                    Exit For
                End If
            Next
        End With

        AddHandler Me.クライアントForm.cmb支払い額.TextChanged, AddressOf クライアントForm_cmb支払い額Changed
        クライアントForm_cmb支払い額Changed(Me.クライアントForm.cmb支払い額, System.EventArgs.Empty)

    End Sub

    ''' <summary>
    ''' 利用者情報パネル設定
    ''' </summary>
    ''' <param name="PK_Key">利用者情報PK</param>
    ''' <remarks></remarks>
    Public Overrides Sub bcShow利用者パネル(ByVal PK_Key As String)
        ' Refreshes the user panel from cached user data.
        Dim vRiyosya As cCashRiyosya = mCashManager.Get利用者情報(PK_Key)
        Call m利用者パネル情報.Set利用者パネル情報(Me.クライアントForm.My利用者パネル1, vRiyosya)
    End Sub

    ''' <summary>
    ''' 保存成功時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub bc保存成功()
        With Me.mData
            ' After a save, the whole screen is rebuilt, unless the save happened inside a list or
            ' category switch, where the switch itself loads the next data.
            If mIs画面切替え直前 = False Then Me.クライアントForm_Myプログラム開始()
        End With
    End Sub

    ''' <summary>
    ''' 保存時の二重登録の確認
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function bc保存時に二重登録の可否確認() As Boolean
        With Me.mData
            ' A sequential-access connection object is used for this read-only lookup.
            Dim ado As cAdo = fc.AdoObj_Seq
            'DBファイルにシーケンシャルアクセス
            ado.GetRs(String.Format("select * From {0} {1} ([FK_利用者] <> '{2}' And [公費負担者番号] = '{3}' And [公費受給者番号] = '{4}')", DB_TBL_NAME, mAdo.AdoMakeSqlWhere, Replace(.FK_利用者, "'", "''"), Replace(.公費負担者番号, "'", "''"), Replace(.公費受給者番号, "'", "''")))
            If Not ado.EOF Then
                ' On a hit, the user confirms with the current user's name shown. Answering No
                ' stops the save.
                If PropMsg.Show("7032", MsgBoxStyle.YesNo, Me.クライアントForm.My利用者パネル1._My氏名_姓 & " " & Me.クライアントForm.My利用者パネル1._My氏名_名) = MsgBoxResult.No Then
                    Return False
                End If
            End If
        End With
        Return True
    End Function
    ''' <summary>
    ''' 画面入力項目をデータオブジェクトに転送する（最終チェックを含む）
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function InvokeScreen2Data() As Boolean

        '// リターン
        If MyBase.InvokeScreen2Data = False Then Return False

        ' All transfer and checks are done by the base routine; only its result is passed on.
        Return True

    End Function
    ''' <summary>
    ''' データの保存
    ''' </summary>
    ''' <param name="isNew"></param>
    ''' <remarks>重複レコードの確認は事前にする</remarks>
    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        Dim rtn As Boolean = MyBase.InvokeSaveData(isNew)
        If rtn Then
            ' In debug mode the billing recalculation after a save is skipped.
            If fc._IsDebug Then Return rtn
            変更後の請求再計算処理(Me.mData.FK_利用者)
        End If
        Return rtn
    End Function

    ''' <summary>
    ''' データの削除
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function InvokeDeleteData() As Boolean
        Dim rtn As Boolean = MyBase.InvokeDeleteData()
        If rtn Then
            If fc._IsDebug Then
                ' The screen is rebuilt after a delete in both branches, so the deleted row
                ' disappears from the list.
                Me.クライアントForm_Myプログラム開始()
                Return rtn
            End If
            変更後の請求再計算処理(Me.mData.FK_利用者)
            Me.クライアントForm_Myプログラム開始()
        End If
        Return rtn
    End Function
    ''' <summary>
    ''' クリアされているControlリストのうちクリアしたいアイテムを選択し処理を行う
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function InvokeClearData() As Boolean

        MyBase.InvokeClearData()
        ' Re-links the cleared record to the selected user, so a record entered after clearing
        ' belongs to that user.
        Me.mData.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        With Me.クライアントForm
            For vCnt As Integer = 0 To mLblサービス種類リスト.Length - 1
                Dim vLbl As Label = mLblサービス種類リスト(vCnt)
                If vLbl IsNot Nothing Then vLbl.ForeColor = Color.Gray
            Next
            '法別番号
            .lbl法別番号._My文字列 = ""
            .lbl法別番号.Refresh()
            '略称（資格証明等）
            .lbl資格証明等._My文字列 = ""
            .lbl資格証明等.Refresh()
            '公費の給付率
            .lbl公費の給付率._My文字列 = ""
            .lbl公費の給付率.Refresh()
            ' Deselecting the list also turns off copying in the new-record dialog.
            .lst公費.ListIndex = -1
            .lst公費.Refresh()
        End With
        Return True
    End Function

    ''' <summary>
    ''' カテゴリ別共通項目リスト_Refresh()から呼ばれる「OverrideメソッドBC」
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
        MyBase.bcカテゴリ別共通リスト_Refresh()
        ' Refreshes the shared category list the same way the startup routine does.
        Me.Notifyカテゴリ別共通リスト_Refresh()
    End Sub
    ''' <summary>
    ''' [Clicking]発生　★カテゴリ別共通リスト排他制御あり
    ''' </summary>
    ''' <param name="isCancel"></param>
    ''' <remarks></remarks>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        ' The flag is set only for the duration of the base call, so bc保存成功 skips its full reload
        ' while the switch is in progress.
        mIs画面切替え直前 = True
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        mIs画面切替え直前 = False

    End Sub
    ''' <summary>
    ''' True only while a Clicking call is in progress. bc保存成功 reads it.
    ''' </summary>
    Dim mIs画面切替え直前 As Boolean = False
    ''' <summary>
    ''' The user key whose selection last rebuilt the screen. Clicking the same user again does not
    ''' reload.
    ''' </summary>
    Dim mOld_PK_Riyosya As String = ""
    ''' <summary>
    ''' [Click]発生
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Riyosya As String)
        ' An empty user key is ignored, and the screen is left as it is.
        If PK_Riyosya = "" Then Exit Sub
        If mOld_PK_Riyosya = PK_Riyosya Then
            'OldPK_Riyosya!に代入しない
        Else
            mOld_PK_Riyosya = PK_Riyosya
            Me.クライアントForm_Myプログラム開始()
        End If

    End Sub
    ''' <summary>
    ''' 有効期間(開始)のChanged
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub クライアントForm_有効期間開始Changed(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With Me.クライアントForm
            ' Runs only while the end date is empty and Shift is held. The end date is then set to
            ' the last day of the start date's month, because vAdd月 stays 0. For example, a start
            ' on day 10 of a 30-day month gives an end on day 30 of that month.
            If mAdo.isNullDate(.date有効期間_終了._My日付) Then
                Dim vAdd月 As Integer = 0
                If My.Computer.Keyboard.ShiftKeyDown Then
                    .date有効期間_終了._My日付 = fc.d日付関係.月末(fc.d日付関係.翌月または前月(fc.d日付関係.月初(CType(fc.d日付関係.西暦YMD(.date有効期間_開始._My日付), Date)), vAdd月))
                    .date有効期間_終了.Refresh()
                    ' Also selects RadioButton17 and applies its highlighting directly, since
                    ' setting Checked from code does not raise Click.
                    .RadioButton17.Checked = True
                    クライアントForm_Click制度(.RadioButton17, System.EventArgs.Empty)
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' 給付制限等変更後の請求再計算処理
    ''' </summary>
    ''' <param name="iFK_利用者">必須パラメータです</param>
    ''' <param name="i開始年月日">省略で、全月計算</param>
    ''' <param name="i終了年月日">省略で、全月計算</param>
    ''' <remarks></remarks>
    Public Shared Function 変更後の請求再計算処理(ByVal iFK_利用者 As String, _
                                     Optional ByVal i開始年月日 As Date = Nothing, _
                                     Optional ByVal i終了年月日 As Date = Nothing) As Boolean


        ' Recalculation runs only when the ini option is on. With the option off, True is returned
        ' immediately and nothing is recalculated. With it on, a notice is shown, and holding
        ' Shift as it closes skips the work.
        If PropIni.IsDebug請求_再計算あり Then
            Dim data As cCashRiyosya = mCashManager.Get利用者情報(iFK_利用者)
            MsgBox(data.simei & " さんの単位数・利用者負担額などの再計算を行います。")
            If My.Computer.Keyboard.ShiftKeyDown Then Return True
        Else
            Return True
        End If

        Dim rtn As Boolean = False
        Dim dlg As d請求計算_進行状況 = Nothing
        Try
            ' The wait cursor is shown on the main frame for the whole run.
            Using wait As New cWaitカーソル(Run.メインフレームForm, True)
                ' The shared cancel flag is reset before a new progress dialog is opened, so an
                ' earlier cancellation does not stop this run.
                d請求計算_進行状況.Is強制終了 = False
                dlg = New d請求計算_進行状況()
                dlg.Show()
                ' Omitted bounds fall back to fixed months. Given dates are moved to the first of
                ' their month, so the month difference below is measured between month starts.
                If mAdo.isNullDate(i開始年月日) Then
                    i開始年月日 = #4/1/2012#
                Else
                    i開始年月日 = fc.d日付関係.月初(i開始年月日)
                End If
                If mAdo.isNullDate(i終了年月日) Then
                    '月初としないことが重要。何時間かかるか分からない。
                    i終了年月日 = fc.d日付関係.月初(#4/30/2017#)
                Else
                    i終了年月日 = fc.d日付関係.月初(i終了年月日)
                End If

                Dim t対象年 As Date = i開始年月日
                Dim t対象月 As Integer
                'プログレスバー
                With dlg
                    .pbar進行状況.Value = 0
                    ' Inclusive count of months; start and end three months apart give a Maximum
                    ' of 4.
                    .pbar進行状況.Maximum = DateDiff(DateInterval.Month, i開始年月日, i終了年月日) + 1
                    .pbar進行状況.Refresh()
                End With

                ' Each pass first shows progress and exits once the value equals Maximum. With
                ' Maximum 4, months for t = 0 to 3 are computed, and t + 1 is passed as the
                ' running count for the label.
                For t対象月 = 0 To dlg.pbar進行状況.Maximum
                    dlg.pbar進行状況.Value = t対象月
                    fc._DoEvents()
                    If dlg.pbar進行状況.Value = dlg.pbar進行状況.Maximum Then Exit For

                    s_Calc請求計算(New String() {iFK_利用者}, t対象年, t対象月 + 1, dlg)
                    ' The target month moves forward one month after each computation.
                    t対象年 = fc.d日付関係.翌月または前月(t対象年, 1)
                    ' A cancel request is confirmed. Answering No clears the flag and the run
                    ' continues.
                    If dlg.Is強制終了 Then
                        If MsgBox("請求計算をキャンセルしますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                            Exit For
                        Else
                            dlg.Is強制終了 = False
                        End If
                    End If
                Next
                If dlg.Is強制終了 Then
                    MsgBox("請求計算をキャンセルしました")
                    '20140927 要望520起票テストで検出
                    d請求計算_進行状況.Is強制終了 = False
                Else
                    MsgBox("請求再計算が終了しました")
                End If
                rtn = True
            End Using
        Catch ex As Exception
            ' Any exception is shown with its stack trace and the method returns False.
            MsgBox("請求再計算でエラーが発生しました。 - " & ex.Message & vbCr & ex.StackTrace)
        Finally
            dlg.Close()
        End Try
        Return rtn
    End Function
    ''' <summary>
    ''' 処理(「表示」期間すべて)
    ''' </summary>
    ''' <param name="iFK_利用者List">計算したい利用者FK</param>
    ''' <param name="i対象年月_1日">対象年月日（日にち指定するとその月のみ）</param>
    ''' <remarks></remarks>
    Public Shared Sub s_Calc請求計算(ByVal iFK_利用者List() As String, ByVal i対象年月_1日 As Date, ByVal msgCount As Integer, ByVal dlg As d請求計算_進行状況, _
                               Optional i月展開モード_予定または両方 As Integer = -1, _
                                Optional iメンテナンスからのlblMsg As Label = Nothing, _
                                Optional iメンテナンスからのpbar進行状況 As ProgressBar = Nothing _
                                )
        ' Month label shared by every user's progress message.
        Dim msg対象年月 As String = fc.d日付関係.和暦YM(i対象年月_1日) & "分"

        If dlg IsNot Nothing Then
            dlg.lblMsg.Text = ""
            dlg.lblMsg.Refresh()
        End If
        ' Running position of the user, used in progress when msgCount is negative.
        Dim iNo As Integer = 0
        For Each strFK_利用者 As String In iFK_利用者List
            iNo += 1

            '年度初めは月単位情報を作る必要がある

            Dim Info As New c請求_利用者情報(en.請求計算方式.利用提供票別表_方式)
            Dim Riyosya As cCashRiyosya = mCashManager.Get利用者情報(strFK_利用者)
            Dim Hoken被 As cCashHokensyo = Riyosya.GetHokensyoInf(i対象年月_1日)

            '一人ごとの表示
            If dlg IsNot Nothing Then
                ' Cancellation is checked before each user, so a user already in progress is
                ' finished first.
                If dlg.Is強制終了 = True Then Exit For
                Dim msgCnt As Integer = msgCount
                If msgCnt < 0 Then msgCnt = iNo
                dlg.lblMsg.Text = msg対象年月 & " (" _
                                & fc.s文字関係.To文字列_半角文字数桁固定(msgCnt, 3) & "/" _
                                & fc.s文字関係.To文字列_半角文字数桁固定(dlg.pbar進行状況.Maximum, 3) & ")  " _
                                & Riyosya.simei & " さんを計算中です..."
                dlg.lblMsg.Refresh()
                ' Progress is clamped to Maximum so a large count cannot exceed the bar's range.
                dlg.pbar進行状況.Value = Math.Min(msgCnt, dlg.pbar進行状況.Maximum)
                dlg.pbar進行状況.Refresh()
                fc._DoEvents()
            ElseIf iメンテナンスからのlblMsg IsNot Nothing AndAlso iメンテナンスからのpbar進行状況 IsNot Nothing Then
                Dim msgCnt As Integer = msgCount
                If msgCnt < 0 Then msgCnt = iNo
                iメンテナンスからのlblMsg.Text = msg対象年月 & " (" _
                                & fc.s文字関係.To文字列_半角文字数桁固定(msgCnt, 3) & "/" _
                                & fc.s文字関係.To文字列_半角文字数桁固定(iメンテナンスからのpbar進行状況.Maximum, 3) & ")  " _
                                & Riyosya.simei & " さんを計算中です..."
                iメンテナンスからのlblMsg.Refresh()
                iメンテナンスからのpbar進行状況.Value = Math.Min(msgCnt, iメンテナンスからのpbar進行状況.Maximum)
                iメンテナンスからのpbar進行状況.Refresh()
                fc._DoEvents()
            End If

            Info.請求年月_月初 = i対象年月_1日
            ' Loads all provisional and confirmed data of the month for the user, then builds 公費
            ' and reduction information as of month end.
            Info.InitLoad(strFK_利用者, Info.請求年月_月初, en.請求_初期DB読込み_オプション.暫定または確定の全てのデータ)
            Info.Make公費情報(Info.請求年月_月末)
            Info.Make負担額減額(Info.請求年月_月末)

            'ここでチェック
            Dim isRetry As Boolean = False
            ' Checks each monthly service type. On the insured-card tab every type is checked with
            ' a start of 0. On the 公費 tab types are checked only when a 公費 starts mid-month, using
            ' that day. Plans are checked before actuals, and actuals only when plans pass.
            For Each vサービス種類 As Object In [Enum].GetValues(GetType(en.月単位_サービス種類))
                Dim w_I_サービス種類 As Integer = vサービス種類

                Dim s_err As String = fc.d日付関係.和暦YM(Info.請求年月_月初) & "分 【" & c請求_基本.Getサービス種類名称(w_I_サービス種類, en.Getサービス種類名称_オプション.番号つき) & "】" & vbCr & vbCr

                If en.タブシート_番号.利用者情報_被保 = Run.MinorNo Then
                    Dim arrEr As List(Of String)
                    arrEr = Info.DB月単位情報_プラン.f_Check日割期間_月単位サービス(w_I_サービス種類, Info.DB月間プラン_リスト, Info.保険証情報, 0, c請求_月単位情報.enチェックオプション_月単位サービス.被保険者証タブ画面でのチェック)
                    If 0 < arrEr.Count Then
                        ' The first error message is shown in a dialog owned by the client form.
                        Dim msgDlg As New MsgBox_FC("【予定】" & s_err & arrEr(0), MsgBoxStyle.OkOnly, "請求計算", , , "閉じる", True)
                        msgDlg.ShowDialog(Run.クライアントForm)
                        isRetry = True
                    Else
                        arrEr = Info.DB月単位情報_実績.f_Check日割期間_月単位サービス(w_I_サービス種類, Info.DB月間実績_リスト, Info.保険証情報, 0, c請求_月単位情報.enチェックオプション_月単位サービス.被保険者証タブ画面でのチェック)
                        If 0 < arrEr.Count Then
                            Dim msgDlg As New MsgBox_FC("【実績】" & s_err & arrEr(0), MsgBoxStyle.OkOnly, "請求計算", , , "閉じる", True)
                            msgDlg.ShowDialog(Run.クライアントForm)
                            isRetry = True
                        End If
                    End If
                End If
                If en.タブシート_番号.利用者情報_公費 = Run.MinorNo Then
                    Dim i公費日割開始 As Integer = c請求_公費情報.f_Get公費月途中_日付(Info.公費リスト, Info.請求年月_月初)
                    Dim arrEr As List(Of String)
                    If 0 < i公費日割開始 Then
                        arrEr = Info.DB月単位情報_プラン.f_Check日割期間_月単位サービス(w_I_サービス種類, Info.DB月間プラン_リスト, Info.保険証情報, i公費日割開始, c請求_月単位情報.enチェックオプション_月単位サービス.公費情報タブ画面でのチェック)
                        If 0 < arrEr.Count Then
                            Dim msgDlg As New MsgBox_FC("【予定】" & s_err & arrEr(0), MsgBoxStyle.OkOnly, "請求計算", , , "閉じる", True)
                            msgDlg.ShowDialog(Run.クライアントForm)
                            isRetry = True
                        Else
                            arrEr = Info.DB月単位情報_実績.f_Check日割期間_月単位サービス(w_I_サービス種類, Info.DB月間実績_リスト, Info.保険証情報, i公費日割開始, c請求_月単位情報.enチェックオプション_月単位サービス.公費情報タブ画面でのチェック)
                            If 0 < arrEr.Count Then
                                Dim msgDlg As New MsgBox_FC("【実績】" & s_err & arrEr(0), MsgBoxStyle.OkOnly, "請求計算", , , "閉じる", True)
                                msgDlg.ShowDialog(Run.クライアントForm)
                                isRetry = True
                            End If
                        End If
                    End If
                End If

                ' The first error stops checking further service types. The calculation below
                ' still runs for this user.
                If isRetry Then Exit For
            Next

            Dim arrList月単位_プラン実績 As New List(Of en.プランまたは実績)
            Dim arrList月間_プラン実績集 As New List(Of List(Of c月間DB_データ))
            Dim arrList月単位_DB集 As New List(Of c請求_月単位情報)
            Dim arrSql_Tbl As New List(Of String)
            Dim arrList単位数_プラン集 As New List(Of List(Of c単位数管理DB_データ))
            Dim arrSql単位数管理TBL As New List(Of String)

            ' Modes -1, 0 and 1 include plans; modes -1, 1 and 2 include actuals. For example,
            ' mode 2 processes actuals only and mode 0 plans only. The lists filled here are kept
            ' parallel by index.
            If 1 = i月展開モード_予定または両方 OrElse -1 = i月展開モード_予定または両方 OrElse 0 = i月展開モード_予定または両方 Then
                arrSql単位数管理TBL.Add("T_予定管理_単位数管理")
                arrList月単位_プラン実績.Add(en.プランまたは実績.プラン)
                arrList月間_プラン実績集.Add(Info.DB月間プラン_リスト)
                arrList月単位_DB集.Add(Info.DB月単位情報_プラン)
                arrSql_Tbl.Add("T_予定管理_月単位情報")
                arrList単位数_プラン集.Add(Info.DB単位数管理プラン_リスト)
            End If
            If 1 = i月展開モード_予定または両方 OrElse -1 = i月展開モード_予定または両方 OrElse 2 = i月展開モード_予定または両方 Then
                ''Infoは実績を元にした計算で単位数を作るのみ
                arrSql単位数管理TBL.Add("T_実績管理_単位数管理")
                arrList月単位_プラン実績.Add(en.プランまたは実績.実績)
                arrList月間_プラン実績集.Add(Info.DB月間実績_リスト)
                arrList月単位_DB集.Add(Info.DB月単位情報_実績)
                arrSql_Tbl.Add("T_実績管理_月単位情報")
                arrList単位数_プラン集.Add(Info.DB単位数管理実績_リスト)
            End If

            ' Iterates the unit tables from first to last. _pInt処理中Index is the shared position in
            ' every parallel list.
            Dim forTbl As New cFor(Of String)(arrSql単位数管理TBL, cFor(Of String).en処理順.先頭から)
            For Each sTbl As String In forTbl
                ' Each daily row of the current plan or actual list is added to the per-service
                ' schedule lists before the unit lists are initialised.
                For Each 月間 As c月間DB_データ In arrList月間_プラン実績集(forTbl._pInt処理中Index)
                    '単位数計算処理
                    Info.Makeサービス種類別スケジュール_リスト追加(arrList月単位_DB集(forTbl._pInt処理中Index), 月間, arrList月単位_プラン実績(forTbl._pInt処理中Index))
                Next
                Dim c実績ソートキーも使う = False
                Info.Makeサービス種類別単位数リスト初期化(arrList月間_プラン実績集(forTbl._pInt処理中Index), arrList月単位_DB集(forTbl._pInt処理中Index), arrList単位数_プラン集(forTbl._pInt処理中Index))
                '提供票リストを作成
                Info.Make提供票リスト(en.ソート_請求_基本.印刷用_事業所別_時間順_短期系_用具_特地加算, arrList月単位_プラン実績(forTbl._pInt処理中Index))
                '別表リストを作成
                Dim arrList別表 As List(Of c請求_基本) = Info.Make別表リスト(arrList月単位_プラン実績(forTbl._pInt処理中Index), c実績ソートキーも使う)

                Dim 単位数_令和3年前除外額 As Integer = 0
                Dim 単位数_実績有 As Integer = 0
                Dim 金額_介護保険単位数計 As Integer = 0
                Dim 単位数_減算_Ⅰ As Integer = 0
                Dim 単位数_減算_Ⅱ As Integer = 0
                Dim 単位数_その他 As Integer = 0
                Dim 単位数_合計 As Integer = 0
                Dim 金額_自己負担額 As Integer = 0
                Dim 月の度数実績計 As Integer = 0
                Dim 月の度数実績計_日割居宅 As Integer = 0
                Dim 金額_短期入所合計 As Integer = 0
                ' Per-service-type units, indexed by type code 0–99.
                Dim arr_サービス種類別単位数 As Integer() = New Integer(99) {}
                Dim list単位数 As List(Of c単位数管理DB_データ) = arrList単位数_プラン集(forTbl._pInt処理中Index)
                Info.Sum単位数_金額(arrList別表, arr_サービス種類別単位数, list単位数, 単位数_令和3年前除外額, 単位数_実績有, 金額_介護保険単位数計, _
                                    単位数_減算_Ⅰ, 単位数_減算_Ⅱ, 単位数_その他, 単位数_合計, 金額_自己負担額, _
                                    月の度数実績計, 月の度数実績計_日割居宅, _
                                   金額_短期入所合計, False _
                                    )

                Info.実績_別表リスト = arrList別表

                '更新キーが取れないとき(新規)
                Dim updKeys As New cSqlString
                ' Collects the keys of the unit rows to select existing records for updating.
                For Each vData As c単位数管理DB_データ In list単位数
                    updKeys.Add(vData.更新キー, "'", ",")
                Next vData

                ' Modes -1 and 2 update the existing rows whose 更新キー matches a computed row. Modes
                ' 0 and 1 append every computed row as a new record.
                If -1 = i月展開モード_予定または両方 OrElse 2 = i月展開モード_予定または両方 Then
                    For Each ado As cAdo In New SelectUpdate(sTbl, updKeys.Text("更新キー", False), fc.AdoObj_Upd)
                        For Each vData As c単位数管理DB_データ In list単位数
                            If ado.GetString("更新キー") = vData.更新キー Then
                                vData.SaveData_Ado(ado)
                                ado.Update()
                                Exit For
                            End If
                        Next vData
                    Next ado
                Else
                    For Each ado As cAdo In New SelectAppend(sTbl, fc.AdoObj_Upd)
                        For Each vData As c単位数管理DB_データ In list単位数
                            ado.Append()
                            vData.SaveData_Ado(ado)
                            ado.Update()
                        Next vData
                    Next ado
                End If

                ' When there are unit rows, each monthly record that has a key gets its 更新キー
                ' written back unchanged. Monthly records with an empty key are skipped.
                If 0 < list単位数.Count Then
                    For i As Integer = 0 To arrList月単位_DB集.Count - 1
                        If "" = arrList月単位_DB集(i).更新キー Then Continue For '新規書き込みの場合更新キーがない
                        For Each ado As cAdo In New SelectUpdate(arrSql_Tbl(i), "[更新キー] = '" & arrList月単位_DB集(i).更新キー & "'", fc.AdoObj_Upd)
                            ado.SetString("更新キー", arrList月単位_DB集(i).更新キー)
                            ado.Update()
                        Next
                    Next i
                End If
            Next

        Next
    End Sub

    ''' <summary>
    ''' カテゴリ別共通リストタイプ
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
        Return en.XXリスト表示.利用者情報リスト
    End Function

    Private Sub クライアントForm_cmb支払い額Changed(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim cmb支払い額 As ComboBox = CType(sender, ComboBox)
        ' An amount that is zero, or reads as zero through ToInt, unticks and disables CheckBox1;
        ' any other amount enables it without changing its tick.
        If fc.ToInt(cmb支払い額.Text) = 0 Then
            Me.クライアントForm.CheckBox1.Checked = False
            Me.クライアントForm.CheckBox1.Enabled = False
        Else
            Me.クライアントForm.CheckBox1.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' 公費の日割チェック用
    ''' </summary>
    ''' <remarks></remarks>
    Private Class c公費_日割チェック用
        ''' <summary>
        ''' Pro-rating flag for one service type.
        ''' </summary>
        Public is日割_有無 As Boolean

        Private Sub New()
        End Sub

        ''' <summary>
        ''' Creates the 101-slot array when it is Nothing. It then stores a separate instance, made
        ''' with the private constructor, at the service-type index, and sets that instance's flag.
        ''' </summary>
        Public Sub New(ByRef io日割チェック用List() As c公費_日割チェック用, ByVal intサービス種類 As Integer, ByVal is日割_有無 As Boolean)
            If io日割チェック用List Is Nothing Then ReDim io日割チェック用List(100)
            io日割チェック用List(intサービス種類) = New c公費_日割チェック用()
            With io日割チェック用List(intサービス種類)
                .is日割_有無 = is日割_有無
            End With
        End Sub
    End Class
End Class
