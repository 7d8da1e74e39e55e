''' <summary>
''' Connects the entry form for this service type to its monthly schedule record. The constructor
''' creates the form, makes it current, wires four checkboxes, and copies the per-day 要介護度 and the
''' first and last 提供票 days. 初期表示処理 loads the 事業所 defaults when FK_事業所 is set, restores two
''' checkboxes from the record, then clears mIsScreen2Dataの処理中 and syncs once. After that, checkbox,
''' time and calendar changes call InvokeScreen2Data, which writes the two flags into the record and
''' replaces it with a rebuilt schedule. The checkbox handler also warns about departures from the
''' defaults and keeps two dementia checkboxes exclusive.
''' </summary>
Public Class c吹き出し_月間_38_GH短期
    Inherits c吹き出し_画面_共通
#Region " メンバー変数 "
    Public WithEvents クライアントForm As f吹き出し_38_GH短期
    Public mData As c吹き出し_データ_共通
    ''' <summary>
    ''' 要介護度 per day. The constructor fills indexes 1 to 31 from 保険証情報.要介護リスト, and the value for the
    ''' start date is looked up when a schedule is built.
    ''' </summary>
    Dim m要介護度リスト(31) As String
    ''' <summary>
    ''' 提供票 day flags by day number. As the constructor builds it, it holds at most the first and
    ''' last supplied days as True.
    ''' </summary>
    Dim m提供票日付リスト() As Boolean
    Private mIsScreen2Dataの処理中 As Boolean = True '初期化処理中はTrue　処理が完了した時にFalse
    Dim m認知症専門ケア加算_デフォルト値 As String
    ''' <summary>
    ''' These defaults are stored by クライアントForm_事業所選択後のデフォルト値を設定. The 医療連携 and 夜間ケア values are
    ''' compared in the checkbox handler to decide whether to warn.
    ''' </summary>
    Dim m医療連携_デフォルト値 As String
    Dim m夜間ケア加算_デフォルト値 As String
#End Region
    ''' <summary>
    ''' The form is created and registered before AddHandler_Sub wires its checkboxes. riyosyaInf is
    ''' read for every day, so it must not be Nothing.
    ''' </summary>
    Public Sub New(ByRef iスケジュールデータ As c月間スケジュール38_GH短期, _
                   ByRef riyosyaInf As c請求_利用者情報, _
                   ByRef i提供票_日付リスト() As Boolean)
        m事業所リスト.JigyosyoListOptionFukidasiSyurui = iスケジュールデータ.サービス種類.ToInt

        クライアントForm = New f吹き出し_38_GH短期
        Run.SaveクライアントForm = Run.クライアントForm
        Run.クライアントForm = クライアントForm
        AddHandler_Sub()
        mData = New c吹き出し_データ_共通(MyBase.CreateControlList, riyosyaInf, iスケジュールデータ)
        ReDim m提供票日付リスト(31)
        ' Only the first and last supplied days are copied: the forward loop stops after the first
        ' True day and the backward loop after the last. Example: True on days 5, 6 and 20 gives
        ' True on days 5 and 20 only, with day 6 left False. With no True day, both loops copy all
        ' 31 False values.
        If i提供票_日付リスト IsNot Nothing Then
            クライアントForm.dateカレンダー.Enabled = True
            For n As Integer = 1 To 31
                m提供票日付リスト(n) = i提供票_日付リスト(n)
                If i提供票_日付リスト(n) Then Exit For
            Next
            For n As Integer = 31 To 1 Step -1
                m提供票日付リスト(n) = i提供票_日付リスト(n)
                If i提供票_日付リスト(n) Then Exit For
            Next
        End If
        ' Runs whether or not a day list was given; 要介護リスト must reach index 31.
        For n As Integer = 1 To 31
            m要介護度リスト(n) = riyosyaInf.保険証情報.要介護リスト(n)
        Next n
    End Sub
#Region " 抽象メンバー実装 "
    Public Overrides ReadOnly Property 画面_base背景 As System.Windows.Forms.PictureBox
        Get
            Return クライアントForm.base背景
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_picタイトル As System.Windows.Forms.PictureBox
        Get
            Return クライアントForm.picタイトル
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lblサービス種類タイトル As System.Windows.Forms.Label
        Get
            Return クライアントForm.lblサービス種類タイトル
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_dateカレンダー As MyCalendar
        Get
            Return クライアントForm.dateカレンダー
        End Get
    End Property
    ''' <summary>
    ''' Returns Nothing; this screen uses the period start and end panels below rather than time
    ''' fields.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_text開始時間 As MyTime
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_text終了時間 As MyTime
        Get
            Return Nothing
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl時間間隔 As System.Windows.Forms.Label
        Get
            Return クライアントForm.lblDuration
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl開始日 As My3Dパネル
        Get
            Return クライアントForm.lbl期間_開始日
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl終了日 As My3Dパネル
        Get
            Return クライアントForm.lbl期間_終了日
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lblMsg As System.Windows.Forms.Label
        Get
            Return クライアントForm.lblMsg
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl単位数 As System.Windows.Forms.Label
        Get
            Return クライアントForm.lbl単位数
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_lbl事業所名称 As System.Windows.Forms.Label
        Get
            Return クライアントForm.lbl事業所名称
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_OK_ボタン As System.Windows.Forms.Button
        Get
            Return クライアントForm.btnOK
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_Cancel_ボタン As System.Windows.Forms.Button
        Get
            Return クライアントForm.btnCancel
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_削除_ボタン As System.Windows.Forms.Button
        Get
            Return クライアントForm.btn削除
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_ツールチップ As System.Windows.Forms.ToolTip
        Get
            Return クライアントForm.ToolTip1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_短期_認知症緊急対応加算() As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.chk認知症緊急対応加算
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_若年性認知症利用者受入加算() As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.chk若年性認知症ケア加算
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_減算指定_なし() As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.radio減算_なし
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_減算指定_定員超過 As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.radio減算_定員超過
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_減算指定_職員欠員 As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.radio減算_職員欠員
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_短期_夜勤職員の勤務条件_基準型() As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton5
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_短期_夜勤職員の勤務条件_減算型() As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton6
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_短期_30日超スケジュール() As System.Windows.Forms.CheckBox
        Get
            Return クライアントForm.chk30日超過スケジュール
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_事業所提供地域 As System.Windows.Forms.Panel
        Get
            Return クライアントForm.Panel4
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_なし() As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton4
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅰ() As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton3
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅱ() As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton2
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_サービス提供強化加算_Ⅲ() As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_なし() As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton13
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅰ() As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton12
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅱ() As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton11
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_介護職員処遇改善加算_Ⅲ() As System.Windows.Forms.RadioButton
        Get
            Return クライアントForm.RadioButton10
        End Get
    End Property
    ''' <summary>
    ''' Returns Nothing, so this screen provides no weekday string.
    ''' </summary>
    Public Overrides ReadOnly Property 週間データ用_曜日() As String
        Get
            Return Nothing
        End Get
    End Property
    ''' <summary>
    ''' 要介護度 is taken from m要介護度リスト at the index fc.d日付関係.日付D_Int gives for the start time, which
    ''' must fall in 0 to 31. The other arguments are the current record's addition and reduction
    ''' settings, the 公費リスト of the user info, and the base class's 加算_介護職員処遇改善加算.
    ''' </summary>
    Public Overrides Function Createサービス種類別スケジュール(ByVal サービス開始日時 As Date, _
                   ByVal サービス終了日時 As Date, _
                   ByVal jjV2 As cCashJigyosyo) As c請求_基本
        Dim mData2 As c月間スケジュール38_GH短期 = Nothing
        Dim 要介護度 As String
        With CType(mData.スケジュールデータ, c月間スケジュール38_GH短期)
            要介護度 = m要介護度リスト(fc.d日付関係.日付D_Int(サービス開始日時))
            mData2 = New c月間スケジュール38_GH短期(.サービス種類.ToInt, True, .更新キー, jjV2, mData.請求_利用者情報.公費リスト, サービス開始日時, サービス終了日時, 要介護度, .医療連携体制加算, .夜間ケア加算, .認知症行動心理症状緊急対応, .有無_30日超過, .対象_XX_減算指定, .夜勤勤務条件基準外, .対象_XX_サービス提供体制強化, .Is若年性認知症利用者受入加算, 加算_介護職員処遇改善加算)
        End With
        Return mData2
    End Function
    ''' <summary>
    ''' Always shows the calendar, since there is no weekly branch; 初期表示処理 runs after base
    ''' initialization.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            InitContorols()
            .dateカレンダー.Visible = True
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
    ''' Always returns True regardless of isNew.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Asserts that a cache was given, resets errItems to an empty list and returns True without
    ''' checking any property.
    ''' </summary>
    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo, ByRef errItems As List(Of String)) As Boolean
        fc._Assert(iキャッシュ_データ IsNot Nothing, "プロパティ確認：事業所情報がNothing")
        errItems = New List(Of String)
        Dim ret As Boolean = True
        Dim err_msg As String = "減算指定"
        With CType(mData.スケジュールデータ, c月間スケジュール38_GH短期)
            With iキャッシュ_データ
            End With
        End With
        Return ret
    End Function
#End Region

    ''' <summary>
    ''' The flag is still True here, so the default-setting call below only stores the three
    ''' defaults and leaves the checkboxes alone. The boxes are then set from the record itself.
    ''' </summary>
    Public Sub 初期表示処理()
        Dim mDat As c月間スケジュール38_GH短期
        Dim cCash As cCashJigyosyo
        With クライアントForm
            '1.データ引渡し -------------------------------------------------
            mDat = CType(mData.スケジュールデータ, c月間スケジュール38_GH短期)
            If "" <> mDat.FK_事業所 Then
                cCash = mCashManager.Get_サービス事業所情報_PK_Key(mDat.FK_事業所)
                クライアントForm_事業所選択後のデフォルト値を設定(cCash)
            End If
            ' A stored value beginning with "2", such as "2.あり", checks the box; "1.なし" or an
            ' empty string clears it.
            .chk医療連携体制加算.Checked = ("2" = Mid(mDat.医療連携体制加算, 1, 1))
            .chk夜間ケア加算.Checked = ("2" = Mid(mDat.夜間ケア加算, 1, 1))

            '初期表示_共通
            初期表示_共通(m提供票日付リスト)
            ' Clearing the flag here lets the single explicit sync build the record from the
            ' finished screen; the checkbox writes above raised no sync.
            mIsScreen2Dataの処理中 = False
            InvokeScreen2Data()
        End With
        m事業所リスト.RefreshJigyosyoList()
    End Sub
#Region " スケジュール登録ウィンドウが隠されるとき、クライアントフォーム(画面)の情報を元に[Data]情報を更新する。"
    ''' <summary>
    ''' Skipped while the flag is set. Otherwise it runs the base sync, writes only the two checkbox
    ''' flags into the record, and replaces the record with the rebuilt schedule. Always returns
    ''' True.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        If mIsScreen2Dataの処理中 Then
            Return True
        End If
        mIsScreen2Dataの処理中 = True

        MyBase.InvokeScreen2Data()

        Dim mDat As c月間スケジュール38_GH短期

        'データ引渡し -------------------------------------------------
        mDat = CType(mData.スケジュールデータ, c月間スケジュール38_GH短期)

        ' Defaults are "1.なし". A checked box turns its value into "2.あり", the form that 初期表示処理
        ' reads back as checked.
        Dim s医療連携体制加算 As String = "1.なし"
        Dim s夜間ケア加算 As String = "1.なし"

        Dim sエラーメッセージ As String = ""
        Dim サービスコード As String = ""

        With クライアントForm
            ' OK is disabled at the start of every sync; nothing in this method enables it again.
            .btnOK.Enabled = False

            If .chk医療連携体制加算.Checked Then s医療連携体制加算 = "2.あり"
            If .chk夜間ケア加算.Checked Then s夜間ケア加算 = "2.あり"

        End With

        With mDat
            .医療連携体制加算 = s医療連携体制加算
            .夜間ケア加算 = s夜間ケア加算

            ' The service code is reset to an empty string before the rebuild.
            .サービスコード = サービスコード

            'クライアントから[mDat]へのデータ入れ込み処理の中でエラーが発生した時の処理
            sエラーメッセージ = ""
            If sエラーメッセージ <> "" Then
                'エラー情報はデータクラスにコピー
                .ErrMsg = sエラーメッセージ
                With クライアントForm
                    .lblMsg.Text = sエラーメッセージ
                    .lbl単位数.Text = ""
                    .picタイトル.Refresh()
                End With
            Else
                '一回スケジュールデータ再作成
                mData.スケジュールデータ = クライアントForm_スケジュール再作成と単位数計算()
            End If
        End With

        ' Cleared only after the record is replaced, so control events raised up to here are
        ' ignored.
        mIsScreen2Dataの処理中 = False
        Return True
    End Function
#End Region
    ''' <summary>
    ''' The three defaults are stored on every call, even during initialization. Once initialization
    ''' is over, the two checkboxes are also set from the defaults; a box that changes state raises
    ''' CheckedChanged, so Value_Changed runs a sync.
    ''' </summary>
    Public Overrides Sub クライアントForm_事業所選択後のデフォルト値を設定(ByRef jjV2 As cCashJigyosyo)
        m認知症専門ケア加算_デフォルト値 = jjV2.詳細_短期痴呆共同_認知症専門ケア加算
        m医療連携_デフォルト値 = jjV2.詳細_短期痴呆共同_医療連携体制
        m夜間ケア加算_デフォルト値 = jjV2.詳細_短期痴呆共同_夜間ケア加算

        If mIsScreen2Dataの処理中 Then Exit Sub
        With クライアントForm
            .chk医療連携体制加算.Checked = ("2" = Mid(m医療連携_デフォルト値, 1, 1))
            .chk夜間ケア加算.Checked = ("2" = Mid(m夜間ケア加算_デフォルト値, 1, 1))
        End With
    End Sub
    ''' <summary>
    ''' Skipped during setup and syncs. Otherwise it may warn or undo a check, then always syncs and
    ''' refreshes the 事業所 list.
    ''' </summary>
    Private Sub クライアントForm_Value_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        If mIsScreen2Dataの処理中 Then Exit Sub

        With クライアントForm
            If sender.Equals(.chk医療連携体制加算) Then
                If .chk医療連携体制加算.Checked Then
                    ' Warns only when the box is turned on, the default does not start with "2"
                    ' and FK_事業所 is non-empty; turning it off never warns. Example: with a default
                    ' of "1.なし", checking the box shows a message quoting "1.なし".
                    If "2" <> Mid(m医療連携_デフォルト値, 1, 1) Then
                        If "" <> mData.スケジュールデータ.FK_事業所 Then
                            ShowMsg("事業所情報の「医療連携体制加算(" & m医療連携_デフォルト値 & ")」と異なる値を設定しました")
                        End If
                    End If
                End If
            End If
            If sender.Equals(.chk夜間ケア加算) Then
                If .chk夜間ケア加算.Checked Then
                    If "2" <> Mid(m夜間ケア加算_デフォルト値, 1, 1) Then
                        If "" <> mData.スケジュールデータ.FK_事業所 Then
                            ShowMsg("事業所情報の「夜間ケア加算(" & m夜間ケア加算_デフォルト値 & ")」と異なる値を設定しました")
                        End If
                    End If
                End If
            End If
            ' The two dementia additions are exclusive: whichever box was just checked is cleared
            ' again when the other is already on. Clearing it re-enters this handler, which only
            ' syncs for an unchecked box, so in that case the sync runs twice.
            If sender.Equals(.chk認知症緊急対応加算) Then
                If .chk認知症緊急対応加算.Checked Then
                    If .chk若年性認知症ケア加算.Checked Then
                        MsgBox("若年性認知症利用者受け入れ加算と、認知症行動・心理症状緊急対応加算は、同時には算定できません。")
                        .chk認知症緊急対応加算.Checked = False
                    End If
                End If
            End If
            If sender.Equals(.chk若年性認知症ケア加算) Then
                If .chk若年性認知症ケア加算.Checked Then
                    If .chk認知症緊急対応加算.Checked Then
                        MsgBox("認知症行動・心理症状緊急対応加算と、若年性認知症利用者受け入れ加算は、同時には算定できません。")
                        .chk若年性認知症ケア加算.Checked = False
                    End If
                End If
            End If

        End With


        '同一ウィンドウ内の他の項目を有効・無効にする。
        InvokeScreen2Data()
        ' Refreshes the 事業所 list after every handled change.
        m事業所リスト.RefreshJigyosyoList()
    End Sub
    ''' <summary>
    ''' Only these four checkboxes are wired to Value_Changed in this class.
    ''' </summary>
    Private Sub AddHandler_Sub()
        With クライアントForm
            AddHandler .chk医療連携体制加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .chk夜間ケア加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .chk認知症緊急対応加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
            AddHandler .chk若年性認知症ケア加算.CheckedChanged, AddressOf クライアントForm_Value_Changed
        End With
    End Sub
    ''' <summary>
    ''' The base handler always runs; the sync is skipped while the flag is set.
    ''' </summary>
    Public Overrides Sub クライアントForm_XX_時間_TextChanged(sender As Object, e As EventArgs)
        MyBase.クライアントForm_XX_時間_TextChanged(sender, e)
        If mIsScreen2Dataの処理中 Then Exit Sub
        InvokeScreen2Data()
    End Sub
    ''' <summary>
    ''' Calendar clicks follow the same pattern: base handling always runs, and the sync runs only
    ''' outside initialization.
    ''' </summary>
    Public Overrides Sub クライアントForm_Clickカレンダー日付(sender As MyCalendar, clickDate As Date, dayList() As Boolean)
        MyBase.クライアントForm_Clickカレンダー日付(sender, clickDate, dayList)
        If mIsScreen2Dataの処理中 Then Exit Sub
        InvokeScreen2Data()
    End Sub
End Class
