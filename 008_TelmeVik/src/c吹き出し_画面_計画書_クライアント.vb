''' <summary>
''' Drives the weekly-plan service dialog. The constructor creates the form and replaces the running
''' client form, keeping the previous one. It lays out the licensed radio buttons, attaches change
''' handlers and wraps a copy of the given schedule record in a data object. On start, the initial
''' display routine fills the controls from the first record, lifts the event-suppression flag and
''' runs the screen-to-data step once. Each later radio, name or time change reruns that step. It
''' checks the inputs and enables OK only when they pass, then writes the values into every record
''' and adds, reuses or removes records so there is one per selected weekday.
''' </summary>
Public Class c吹き出し_画面_計画書_クライアント
    Inherits c吹き出し_画面_計画書_共通


#Region "コントロール"

#End Region
    ''' <summary>
    ''' Handlers are attached explicitly in AddHandler_Sub rather than through Handles clauses;
    ''' クライアントForm_Nothing clears this reference.
    ''' </summary>
    Public WithEvents クライアントForm As f吹き出し_計画書_共通
    ''' <summary>
    ''' Created at the end of the constructor; its record list is what Createサービス種類別スケジュール hands
    ''' back and what InvokeScreen2Data keeps in sync with the screen.
    ''' </summary>
    Public mData As c吹き出し_データ_計画書_共通

    ''' <summary>
    ''' Starts True so that CheckedChanged and TextChanged events raised while controls are being
    ''' filled do not run InvokeScreen2Data on a half-initialised screen; 初期表示処理 clears it, and
    ''' InvokeScreen2Data raises it briefly while blanking the time boxes.
    ''' </summary>
    Dim mIs画面イベント抑止中 As Boolean = True

    Public Sub New(ByRef iスケジュールデータ As c週間DB_計画書, ByRef riyosyaInf As c請求_利用者情報)
        Dim wLogText As String = ""
        ' The log text is only built for a non-null record; otherwise the entry log line carries
        ' no details.
        If iスケジュールデータ IsNot Nothing Then
            wLogText = String.Format("種類={0} 曜日={1} {2} - {3} 名称={4}", iスケジュールデータ.対象_サービス種類, iスケジュールデータ.対象_曜日,
                                     d日付関係.H時M分(iスケジュールデータ.サービス開始日時, False),
                                     d日付関係.H時M分(iスケジュールデータ.サービス終了日時, False),
                                     iスケジュールデータ.対象_サービス事業所名)
        End If
        PropLog.Debug週間計画書Log("週間計画書 サービスダイアログ Enter　▽▽▽▽▽▽▽▽▽▽▽" & wLogText)
        クライアントForm = New f吹き出し_計画書_共通
        ' The form that was current before this dialog is stored so it is not lost when this
        ' dialog's form becomes Run.クライアントForm.
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm


        ' Lays the radio buttons out left to right from Rdo訪問's original position, each starting 2
        ' pixels after the previous one ends; for example, starting at 10 with 60-pixel buttons
        ' gives lefts 10, 72 and 134.
        If Is小規模多機能版_認証済み Then
            Dim wPos As Integer = クライアントForm.Rdo訪問.Left
            Dim wapRdoButton() As System.Windows.Forms.RadioButton = {クライアントForm.Rdo訪問, クライアントForm.Rdo通い, クライアントForm.Rdo宿泊}
            クライアントForm.Rdo看護.Visible = Is複合型サービス版_認証済み
            If Is複合型サービス版_認証済み Then
                wapRdoButton = {クライアントForm.Rdo訪問, クライアントForm.Rdo看護, クライアントForm.Rdo通い, クライアントForm.Rdo宿泊}
                クライアントForm.Rdo訪問.Text = "訪問介護"
            End If
            For Each wControl As RadioButton In wapRdoButton
                wControl.Left = wPos
                '項目同士間隔を2開ける
                wPos = wPos + wControl.Width + 2
            Next
        End If

        ' Handlers are attached while the suppression flag is still True, so events fired during
        ' setup return without doing work.
        Call AddHandler_Sub()

        ' The dialog edits a new instance filled by Clone from the caller's record; this copy
        ' becomes both list element 0 and mOrg週間スケジュール inside mData.
        Dim wスケジュールデータ As New c週間DB_計画書
        wスケジュールデータ.Clone(iスケジュールデータ)
        'アップデート系のデータ 更新キー 最終更新日時 遷移フラグ 特設項目 フィールドプロパティkey1 key1名称 key2 key2名称が落ちている

        wスケジュールデータ.更新キー = iスケジュールデータ.更新キー  'Cloneで一度落ちた更新キーを再コピーする
        '最終更新日時は Changed時セットするからコピー不要
        Dim wControlList1 As List(Of cItemData) = MyBase.CreateControlList
        '請求_利用者info 
        mData = New c吹き出し_データ_計画書_共通(wControlList1, riyosyaInf, wスケジュールデータ)

    End Sub

#Region "変換用プロパティ"
    ''' <summary>
    ''' These overrides hand the shared base class this form's concrete controls, so base logic
    ''' works against f吹き出し_計画書_共通.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_base背景() As System.Windows.Forms.PictureBox
        Get
            Return クライアントForm.base背景
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_picタイトル() As System.Windows.Forms.PictureBox
        Get
            Return クライアントForm.picタイトル
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_lblサービス種類タイトル() As System.Windows.Forms.Label
        Get
            Return クライアントForm.lblサービス種類タイトル
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_text開始時間() As MyTime
        Get
            Return クライアントForm.time開始時間
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_text終了時間() As MyTime
        Get
            Return クライアントForm.time終了時間
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl時間間隔() As Label
        Get
            Return クライアントForm.lblDuration
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lblMsg() As System.Windows.Forms.Label
        Get
            Return クライアントForm.lblMsg
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_OK_ボタン() As System.Windows.Forms.Button
        Get
            Return クライアントForm.btnOK
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_Cancel_ボタン() As System.Windows.Forms.Button
        Get
            Return クライアントForm.btnCancel
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_削除_ボタン() As System.Windows.Forms.Button
        Get
            Return クライアントForm.btn削除
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_radioサービス区分_身体() As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.radioサービス区分_身体
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_radioサービス区分_乗降() As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.radioサービス区分_乗降
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_hist保険外サービス_名称() As MyHistoryCombo
        Get
            Return クライアントForm.hist保険外サービス_名称
        End Get
    End Property


    Public Overrides ReadOnly Property 画面_lbl保険外サービス_名称() As Label
        Get
            ' The name caption for the non-insurance service combo is the form's Label1.
            Return クライアントForm.Label1
        End Get
    End Property

    ''' <summary>
    ''' The index is a position in the record list, not a weekday number; it returns that record's
    ''' weekday text, such as "月曜日".
    ''' </summary>
    Default Public Overrides ReadOnly Property 週間データ用_曜日(ByVal n曜日 As Integer) As String
        Get
            Return mData.スケジュールデータ(n曜日).対象_曜日
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Ignores its arguments and returns the record list as last updated by InvokeScreen2Data.
    ''' </summary>
    Public Overrides Function Createサービス種類別スケジュール(ByVal サービス開始日時 As Date, ByVal サービス終了日時 As Date, ByVal jjV2 As cCashJigyosyo) As List(Of c週間DB_計画書)

        Return mData.スケジュールデータ

    End Function
    ''' <summary>
    ''' Base control setup and weekly setup run before the default prompt is written; 初期表示処理 then
    ''' loads the data and finally enables event handling.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            Call InitContorols()
            Call InitControls_週間()
            .lblMsg.Text = "保険外サービスを指定してください。"

            初期表示処理()
        End With
    End Sub

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function
    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function
    ''' <summary>
    ''' Returns True for any isNew; in this dialog, validity shows as the OK button's enabled state
    ''' set by InvokeScreen2Data.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Fills the form from the first record, then clears mIs画面イベント抑止中 and runs InvokeScreen2Data
    ''' once so the message, OK state and record list match the loaded values.
    ''' </summary>
    Public Sub 初期表示処理()
        With クライアントForm
            PropLog.Debug週間計画書Log("週間計画書 サービスダイアログ (初期表示処理) Enter　▽▽▽▽▽▽▽▽▽▽▽")
            Call 初期表示_共通()
            Dim w0 As c週間DB_計画書 = mData.スケジュールデータ.Item(0) '単一データ1件の筈

            Dim wサービス種類 As Integer = ToInt(w0.対象_サービス種類, False)
            .lblサービス種類タイトル.Text = c請求_基本.Getサービス種類名称(wサービス種類, en.Getサービス種類名称_オプション.番号なし) & "サービス"
            ' If the looked-up type name already ends in サービス, appending サービス gives サービスサービス; this
            ' collapses it, so "Xサービス" plus "サービス" shows as "Xサービス".
            .lblサービス種類タイトル.Text = Replace(.lblサービス種類タイトル.Text, "サービスサービス", "サービス")
            .picタイトル.BackColor = PropIni.SS_FaceColor(wサービス種類, en.定義_透明度.不透明, False)
            If wサービス種類 = en.請求_サービス種類.訪問介護 Then
                ' Reads the first character of the care-content code: "1" checks 身体 and "2" checks
                ' 乗降, matching "1.身体・生活" and "2.通院乗降" as written back by InvokeScreen2Data; any
                ' other value leaves both unchecked.
                .radioサービス区分_身体.Checked = ("1" = Mid(w0.対象_11_介護内容区分, 1, 1))
                .radioサービス区分_乗降.Checked = ("2" = Mid(w0.対象_11_介護内容区分, 1, 1))
            Else
                .grp訪問介護.Visible = False
            End If
            ' The small-scale group takes over the slot of the home-care group, which is hidden
            ' for these types because they are not 訪問介護.
            If Is小規模多機能版_認証済み AndAlso (wサービス種類 = en.請求_サービス種類.小規模多機能型居宅介護 Or wサービス種類 = en.請求_サービス種類.小規模多機能型居宅介護_介護予防 OrElse _
                wサービス種類 = en.請求_サービス種類.複合型サービス) Then
                .grp小規模多機能.Location = .grp訪問介護.Location
                .grp小規模多機能.Visible = True
                .Rdo通い.Checked = (en.小規模多機能サービス種別.通所 = c共通_各サービス.小規模多機能.Cast小規模多機能サービス種別(w0.対象_7X_小規模多機能_サービス種別))
                .Rdo訪問.Checked = (en.小規模多機能サービス種別.訪問 = c共通_各サービス.小規模多機能.Cast小規模多機能サービス種別(w0.対象_7X_小規模多機能_サービス種別))
                .Rdo宿泊.Checked = (en.小規模多機能サービス種別.宿泊 = c共通_各サービス.小規模多機能.Cast小規模多機能サービス種別(w0.対象_7X_小規模多機能_サービス種別))
                .Rdo看護.Checked = (en.小規模多機能サービス種別.複合型サービス_訪問看護 = c共通_各サービス.小規模多機能.Cast小規模多機能サービス種別(w0.対象_7X_小規模多機能_サービス種別))
                ' Stay (宿泊) hides the time panel; InvokeScreen2Data then treats the entry as
                ' covering the whole day.
                .zBase提供時間.Visible = Not .Rdo宿泊.Checked
            Else
                .grp小規模多機能.Visible = False
            End If

            ' There are three cases for the name combo: in debug mode it is a visible office-name
            ' combo; for other insured types it is hidden but still holds the current office name,
            ' so writing back keeps it; for その他自費サービス it shows the text after the first three
            ' characters of the type field, so "99.清掃" shows "清掃".
            If wサービス種類 <> en.請求_サービス種類.その他自費サービス Then
                If PropIni.IsDebug_週間プランから週間計画 Then
                    .grp保険外サービス.Visible = True
                    With .hist保険外サービス_名称
                        ._Myデータ読込み("週間サービス計画書_サービス事業所名")
                        ._MyMax漢字文字数 = 50
                        ._Myデータ取得または設定 = w0.対象_サービス事業所名
                    End With
                    .Label1.Text = "サービス事業所名"
                Else
                    '現状
                    .grp保険外サービス.Visible = False
                    .hist保険外サービス_名称._Myデータ取得または設定 = w0.対象_サービス事業所名
                End If
            Else
                .grp保険外サービス.Visible = True
                .hist保険外サービス_名称._Myデータ取得または設定 = Mid(w0.対象_サービス種類, 4)
            End If
            '事業所情報有効なリストをコンボボックスに設定する
            Call make種類別サービス事業所List(wサービス種類)
            ' The flag must be cleared before the call below; otherwise InvokeScreen2Data returns
            ' at once and the OK state and message stay unset.
            mIs画面イベント抑止中 = False '画面初期化完了
            Call InvokeScreen2Data()
        End With
        PropLog.Debug週間計画書Log("週間計画書 サービスダイアログ (初期表示処理) Exit　△△△△△△△△△△△" & Make週間計画書ログInf())
    End Sub

    ''' <summary>
    ''' Fills the name combo with the per-type name of every cached office that serves this type;
    ''' the array starts empty (upper bound -1) and grows by one per match. For その他自費サービス it returns
    ''' before any list is built.
    ''' </summary>
    Private Sub make種類別サービス事業所List(ByVal syurui As Integer)
        If syurui = en.請求_サービス種類.その他自費サービス Then
            Exit Sub
        End If
        PropLog.Debug週間計画書Log("週間計画書 サービスダイアログ (make種類別サービス事業所)　Enter")
        Dim wList() As String = {} '初期化

        Dim w事業所 As cCashJigyosyo
        For Each w事業所 In mCashManager.mJigyosyoJoho_V2
            If w事業所 Is Nothing Then Continue For
            If w事業所.GetTantoService(syurui) Then
                ReDim Preserve wList(UBound(wList) + 1)
                wList(UBound(wList)) = w事業所.GetKobetuMeisyo(syurui)
            End If
        Next
        クライアントForm.hist保険外サービス_名称._Myデータリスト作成(wList)
        If Is小規模多機能版_認証済み Then
            If Is複合型サービス版_認証済み Then
                If クライアントForm.hist保険外サービス_名称._Myデータ取得または設定 = "" Then
                    ' When the combo is still empty and a licensed own-office key exists for
                    ' composite service, the name defaults to that office's composite-service
                    ' name; this branch does not check syurui.
                    If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(en.請求_サービス種類.複合型サービス) Then

                        Dim w複合 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(en.請求_サービス種類.複合型サービス))
                        クライアントForm.hist保険外サービス_名称._Myデータ取得または設定 = w複合.GetKobetuMeisyo(en.請求_サービス種類.複合型サービス)

                    End If
                End If
            Else
                ' Without the composite licence, only the small-scale types get a default, taken
                ' from the own office registered for 小規模多機能型居宅介護.
                If en.請求_サービス種類.小規模多機能型居宅介護 = syurui OrElse en.請求_サービス種類.小規模多機能型居宅介護_介護予防 = syurui Then
                    If クライアントForm.hist保険外サービス_名称._Myデータ取得または設定 = "" Then

                        If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(en.請求_サービス種類.小規模多機能型居宅介護) Then

                            Dim w小規模多機能型居宅介護 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(en.請求_サービス種類.小規模多機能型居宅介護))
                            クライアントForm.hist保険外サービス_名称._Myデータ取得または設定 = w小規模多機能型居宅介護.GetKobetuMeisyo(en.請求_サービス種類.小規模多機能型居宅介護)

                        End If

                    End If
                End If
            End If

        End If

        PropLog.Debug週間計画書Log("週間計画書 サービスダイアログ (make種類別サービス事業所)　Exit")
    End Sub
    ''' <summary>
    ''' Returns True in every path; the outcome is reported through lblMsg and btnOK.Enabled, and
    ''' the records are only updated when OK ends up enabled.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        If mIs画面イベント抑止中 Then Return True
        PropLog.Debug週間計画書Log("週間計画書 サービスダイアログ (Screen2Data)　Enter")
        MyBase.InvokeScreen2Data()
        With クライアントForm
            Dim w介護内容区分 As String
            w介護内容区分 = ""
            If .radioサービス区分_身体.Checked = True Then w介護内容区分 = "1.身体・生活"
            If .radioサービス区分_乗降.Checked = True Then w介護内容区分 = "2.通院乗降"

            ' The service type is read from the original record, so the type check is not affected
            ' by the list records this method rewrites.
            Dim w0 As c週間DB_計画書 = mData.mOrg週間スケジュール
            Dim wサービス種類 As Integer = ToInt(w0.対象_サービス種類, False)

            Dim w小規模多機能_サービス種別 As String = ""
            If (Is小規模多機能版_認証済み AndAlso (wサービス種類 = en.請求_サービス種類.小規模多機能型居宅介護 Or wサービス種類 = en.請求_サービス種類.小規模多機能型居宅介護_介護予防)) _
                OrElse (Is複合型サービス版_認証済み AndAlso (wサービス種類 = en.請求_サービス種類.複合型サービス)) Then
                If .Rdo通い.Checked Then w小規模多機能_サービス種別 = c共通_各サービス.小規模多機能.Get小規模多機能サービス名(en.小規模多機能サービス種別.通所)
                If .Rdo訪問.Checked Then w小規模多機能_サービス種別 = c共通_各サービス.小規模多機能.Get小規模多機能サービス名(en.小規模多機能サービス種別.訪問)
                If .Rdo宿泊.Checked Then w小規模多機能_サービス種別 = c共通_各サービス.小規模多機能.Get小規模多機能サービス名(en.小規模多機能サービス種別.宿泊)
                If .Rdo看護.Checked Then w小規模多機能_サービス種別 = c共通_各サービス.小規模多機能.Get小規模多機能サービス名(en.小規模多機能サービス種別.複合型サービス_訪問看護)
                ' This holds the panel's visibility before the change. When the panel was hidden
                ' (stay) and becomes visible again, the start and end boxes are blanked under
                ' suppression, so the blanking does not re-enter this method through TextChanged.
                Dim b前回グレーだったか As Boolean = .zBase提供時間.Visible
                .zBase提供時間.Visible = Not .Rdo宿泊.Checked
                If b前回グレーだったか Then
                    '以前はグレー中だったら値は空
                Else
                    'グレーにするブが初回
                    If .zBase提供時間.Visible Then
                        '当初は淡色だった=まだ開始時間未設定だった
                        mIs画面イベント抑止中 = True
                        With クライアントForm
                            .time開始時間.Text = ""
                            .time終了時間.Text = ""
                        End With
                        mIs画面イベント抑止中 = False
                    End If
                End If
            End If

            Dim w保険外サービス_名称 As String
            w保険外サービス_名称 = .hist保険外サービス_名称._Myデータ取得または設定

            Dim w開始時間 As Date
            Dim w終了時間 As Date
            ' Times are pinned to 2099-01-01 so that only hours and minutes count. When the end
            ' text sorts before the start text, the end moves to the next day: 22:00 to 06:00
            ' becomes 22:00 to 2099-01-02 06:00, which is 480 minutes.
            If IsDate(.time開始時間.Text) Then
                w開始時間 = CDate("2099-01-01 " & d日付関係.時間HM(CDate(.time開始時間.Text), False))
            End If
            If .time終了時間.Visible Then
                If IsDate(.time終了時間.Text) Then
                    w終了時間 = CDate("2099-01-01 " & d日付関係.時間HM(CDate(.time終了時間.Text), False))
                    If .time終了時間.Text < .time開始時間.Text Then
                        w終了時間 = DateAdd(DateInterval.Hour, 24, w終了時間)
                    End If
                End If
            End If

            ' For 通院乗降 the end is start plus 30 minutes whatever was typed, so 09:00 gives 09:30.
            If wサービス種類 = en.請求_サービス種類.訪問介護 AndAlso .radioサービス区分_乗降.Checked Then
                ''訪問介護　通院乗降
                If Not mAdo.isNullDate(w開始時間) Then
                    w終了時間 = DateAdd(DateInterval.Minute, 30, w開始時間)
                End If
            End If

            ' OK starts disabled, and each branch below enables it only when its rule passes;
            ' otherwise it leaves a message.
            .lblMsg.Text = ""
            .btnOK.Enabled = False
            ' With the time panel hidden (stay), the span is fixed to 0:00–23:59:59 and OK is
            ' enabled without any time checks.
            If Not .zBase提供時間.Visible Then
                w開始時間 = CDate("2099-01-01 0:00")
                w終了時間 = CDate("2099-01-01 23:59:59")
                .btnOK.Enabled = True
            ElseIf mAdo.isNullDate(w開始時間) OrElse mAdo.isNullDate(w終了時間) Then
                If mAdo.isNullDate(w開始時間) Then
                    .lblMsg.Text = "開始時間を入力してください。"
                Else
                    .lblMsg.Text = "終了時間を入力してください。"
                End If
            ElseIf ToInt(w介護内容区分, False) <> en.請求サービス_12_13_介護内容区分.通院乗降 AndAlso w開始時間 = w終了時間 Then
                .lblMsg.Text = "開始時間と終了時間が同じ時間です。"
            Else
                ' Minimum lengths by type: for 通所介護, 10:00–11:30 is 90 minutes, which is under
                ' 120, so OK stays disabled and the two-hour message shows.
                Dim w時間間隔 As Long = DateDiff(DateInterval.Minute, w開始時間, w終了時間)
                If wサービス種類 = en.請求_サービス種類.通所介護 Then
                    If w時間間隔 < 120 Then
                        .lblMsg.Text = "通所介護は２時間以上です。"
                    Else
                        .btnOK.Enabled = True
                    End If
                ElseIf wサービス種類 = en.請求_サービス種類.通所リハビリテーション Then
                    If w時間間隔 < 60 Then
                        .lblMsg.Text = "通所リハは１時間以上です。"
                    Else
                        .btnOK.Enabled = True
                    End If
                ElseIf wサービス種類 = en.請求_サービス種類.認知症対応型通所介護 OrElse _
                    wサービス種類 = en.請求_サービス種類.介護予防認知症対応型通所介護 Then
                    If w時間間隔 < 120 Then
                        .lblMsg.Text = "認知症対応型通所介護は２時間以上です。"
                    Else
                        .btnOK.Enabled = True
                    End If
                ElseIf wサービス種類 = en.請求_サービス種類.その他自費サービス Then
                    If w保険外サービス_名称 = "" Then
                        .lblMsg.Text = "保険外サービス名称を入力してください。"
                    Else
                        .btnOK.Enabled = True
                    End If
                Else
                    If wサービス種類 = en.請求_サービス種類.訪問介護 AndAlso w介護内容区分 = "" Then
                        .lblMsg.Text = "訪問介護の区分を選択してください。"
                    Else
                        .btnOK.Enabled = True
                    End If
                End If
            End If


            '曜日を選択されているか
            Dim wExistsDayOfWeek As Boolean = False
            ' The weekday check runs last and overrides the earlier result: with no day selected,
            ' OK is disabled even if every time rule passed.
            For i As Integer = 1 To 7
                If 画面_曜日ボタン(i)._MyIs選択状態 Then
                    wExistsDayOfWeek = True
                    Exit For
                End If
            Next
            If Not wExistsDayOfWeek Then
                '曜日が選択されていない
                .lblMsg.Text = "曜日を選択してください。"
                .btnOK.Enabled = False
            End If
            'OKボタンが有効だった場合、バリデーション問題なし
            If .btnOK.Enabled Then
                'スケジュールData()は最新にする 
                For Each w週間DB_計画書 As c週間DB_計画書 In mData.スケジュールデータ
                    ' Each record in the list receives the same care-content code, times,
                    ' small-scale kind and name.
                    With w週間DB_計画書
                        .対象_11_介護内容区分 = w介護内容区分  '必須
                        .サービス開始日時 = w開始時間
                        .サービス終了日時 = w終了時間
                        If (Is小規模多機能版_認証済み AndAlso (wサービス種類 = en.請求_サービス種類.小規模多機能型居宅介護 Or wサービス種類 = en.請求_サービス種類.小規模多機能型居宅介護_介護予防)) Then
                            .対象_7X_小規模多機能_サービス種別 = w小規模多機能_サービス種別  '必須
                        End If
                        If (Is複合型サービス版_認証済み AndAlso (wサービス種類 = en.請求_サービス種類.複合型サービス)) Then
                            .対象_7X_小規模多機能_サービス種別 = w小規模多機能_サービス種別  '必須
                        End If
                        ' For その他自費サービス the name is stored in the type field as "99." plus the
                        ' name, which 初期表示処理 strips back off with Mid(…, 4); other types store the
                        ' combo text as the office name.
                        If wサービス種類 = en.請求_サービス種類.その他自費サービス Then
                            If w保険外サービス_名称 <> "" Then
                                .対象_サービス種類 = "99." & w保険外サービス_名称
                            End If
                        Else
                            .対象_サービス事業所名 = w保険外サービス_名称
                        End If

                    End With
                Next
                '曜日別に含めるか 
                For i As Integer = 1 To 7
                    ' For each selected day, a record whose weekday starts with that day's
                    ' character is kept as is. Otherwise an empty-weekday record is reused, or a
                    ' new one is appended, filled by Clone from mOrg週間スケジュール. mOrg is list element
                    ' 0 from construction, so it received the values written above while it is
                    ' still in the list.
                    Dim w曜日部分は空の要素 As c週間DB_計画書 = Nothing
                    If 画面_曜日ボタン(i)._MyIs選択状態 Then
                        '曜日変更の場合　本来はデータベースの取得しなおさないとだめだが暫定スルー
                        '1．現在ある要素から空のものを探す

                        For Each w1 As c週間DB_計画書 In mData.スケジュールデータ
                            ' The first record with a blank weekday, such as a freshly created
                            ' entry, is reused for the first selected day that has no record.
                            If "" = w1.対象_曜日 Then
                                w曜日部分は空の要素 = w1
                                Exit For
                            End If
                        Next
                        '2．同じ曜日があればそれを選択 なければクローンコピー
                        Dim w同日存在う As Boolean = False
                        For Each w1 As c週間DB_計画書 In mData.スケジュールデータ
                            If 画面_曜日ボタン(i)._My文字列 = Mid(w1.対象_曜日, 1, 1) Then
                                w同日存在う = True
                                Exit For
                            End If
                        Next
                        '時間KEY自社はそのまま継続

                        If Not w同日存在う Then
                            If w曜日部分は空の要素 IsNot Nothing Then '空きがあれば使用
                                ' Example: the list holds "月曜日" and the user also selects 水; 月
                                ' matches and is kept, and 水 gets a clone labelled "水曜日".
                                w曜日部分は空の要素.Clone(mData.mOrg週間スケジュール)
                                w曜日部分は空の要素.対象_曜日 = 画面_曜日ボタン(i)._My文字列 & "曜日"
                            Else
                                Dim w新規週間計画書 As New c週間DB_計画書
                                w新規週間計画書.Clone(mData.mOrg週間スケジュール)
                                w新規週間計画書.対象_曜日 = 画面_曜日ボタン(i)._My文字列 & "曜日"
                                mData.スケジュールデータ.Add(w新規週間計画書)
                            End If
                        End If
                    Else
                        '除外の場合、データリストから削除
                        For Each w2 As c週間DB_計画書 In mData.スケジュールデータ
                            If 画面_曜日ボタン(i)._My文字列 = Mid(w2.対象_曜日, 1, 1) Then
                                ' Only the first record for a deselected day is removed; leaving
                                ' the For Each right after Remove is required, because continuing
                                ' to enumerate a List that has been modified throws
                                ' InvalidOperationException.
                                mData.スケジュールデータ.Remove(w2)
                                Exit For
                            End If
                        Next
                    End If

                Next

            End If
        End With

        PropLog.Debug週間計画書Log("週間計画書 サービスダイアログ (Screen2Data)　Exit OK:" & 画面_OK_ボタン.Enabled.ToString)
        Return True
    End Function
    ''' <summary>
    ''' Shared handler for the radio buttons and the name combo; it does nothing while
    ''' initialisation or time blanking holds the suppression flag.
    ''' </summary>
    Private Sub クライアントForm_Value_Changed(sender As System.Object, e As System.EventArgs)
        If mIs画面イベント抑止中 Then Exit Sub  '抑止中
        PropLog.Debug週間計画書Log("週間計画書 サービスダイアログ ValueChanged " & ctlInf(sender))
        InvokeScreen2Data()

        PropLog.Debug週間計画書Log("週間計画書 サービスダイアログ ValueChanged <Exit> " & Make週間計画書ログInf)
    End Sub
    ''' <summary>
    ''' Builds log text for the changed control: the time text, the radio's checked state, or the
    ''' combo's selected 内部キー ("NS" when nothing is selected). A sender that is not a Control fails
    ''' the cast.
    ''' </summary>
    Private ReadOnly Property ctlInf(ByVal sender As Object) As String
        Get
            Dim wControl As Control
            wControl = CType(sender, Control)
            If TypeOf wControl Is MyTime Then
                Return wControl.Name & " <MyTime> 値[" & CType(wControl, MyTime).Text & "]"
            ElseIf TypeOf wControl Is RadioButton Then
                Return wControl.Name & " <RadioButton> 値[" & CType(wControl, RadioButton).Checked.ToString & "]"
            ElseIf TypeOf wControl Is ComboBox Then
                Dim w As cComboData = CType(CType(wControl, ComboBox).SelectedItem, cComboData)
                Dim w値 As String = " <MyHistCombo> 値["
                If w Is Nothing Then
                    w値 &= "NS"
                Else
                    w値 &= w.内部キー
                End If

                Return wControl.Name & w値 & "]"
            Else
                Return wControl.Name & "?不明なコントロール " & sender.ToString
            End If
        End Get
    End Property
    ''' <summary>
    ''' Radio and name changes route to the shared handler; time text changes arrive through the
    ''' overridden クライアントForm_XX_時間_TextChanged instead.
    ''' </summary>
    Private Sub AddHandler_Sub()
        AddHandler クライアントForm.radioサービス区分_身体.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.radioサービス区分_乗降.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.Rdo訪問.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.Rdo通い.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.Rdo宿泊.CheckedChanged, AddressOf クライアントForm_Value_Changed
        AddHandler クライアントForm.Rdo看護.CheckedChanged, AddressOf クライアントForm_Value_Changed

        AddHandler クライアントForm.hist保険外サービス_名称._MyTextChanged, AddressOf クライアントForm_Value_Changed

        AddHandler クライアントForm.Shown, AddressOf クライアントForm_Form表示完了

    End Sub
    Private Sub クライアントForm_Form表示完了(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PropLog.Debug週間計画書Log("週間計画書 サービスダイアログ フォーム表示完了<FormShown)")
    End Sub
    ''' <summary>
    ''' The base handler runs before the suppression check, so it still runs during setup and time
    ''' blanking; only the revalidation is held back.
    ''' </summary>
    Public Overrides Sub クライアントForm_XX_時間_TextChanged(sender As Object, e As System.EventArgs)
        PropLog.Debug週間計画書Log("週間計画書 サービスダイアログ 時間Text Changed 値[" & CType(sender, TextBox).Text & "]")
        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)
        If mIs画面イベント抑止中 Then Exit Sub  '抑止中

        InvokeScreen2Data()

        PropLog.Debug週間計画書Log("週間計画書 サービスダイアログ 時間Text <Exit> " & Make週間計画書ログInf)
    End Sub
    ''' <summary>
    ''' Category-list clicks are accepted and ignored in this dialog.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
    End Sub

    Public Overrides Sub カテゴリ別共通リスト_Click(PK_Key As String)
    End Sub
End Class
