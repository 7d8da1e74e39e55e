''' <summary>
''' Drives the home-visit nursing plan screen by binding one plan record (mData) to the controls of
''' f提供サービス計画書_訪問看護計画書 and keeping two child lists editable: problem/solution entries and treatment
''' entries. InvokeMakeList loads the user's plans and reorders them to follow the instruction list,
''' and InvokeData2Screen fills the form, converting old single-field problem/solution text into
''' child entries. The add, edit and delete handlers change a child list, set IsUpdate and call the
''' matching _Added method, which sorts, numbers, relists and re-lays-out the page and warns when
''' the print line limit is exceeded. Two counters supply internal keys for new child items and are
''' reset whenever the screen is cleared or another record or user is chosen. The print object is
''' built on demand from the current view list.
''' </summary>
Public Class c提供サービス計画書_訪問看護計画書
    Inherits c提供サービス計画_訪問看護Renew_画面_基本Class

    '**********************************************************************
    '計画書関連用クラス 
    '**********************************************************************

    '************************************************************************
    '★印刷用クラス　メンバー (この名前が変わると**全てのこのクラスの使用部分を書き換えないと
    '実行エラーとコンパイルエラー**になります)
    '************************************************************************
    Private m印刷処理クラス As Abstract提供サービス計画書_印刷_訪問看護_指示書以降  '目的の印刷クラス型のクラス(印刷系コマンドボタンをクリックした時にインスタンスを作成)  
    ''' <summary>
    ''' Typed copy of mViewList, rebuilt on every print request; it is passed to the print class as
    ''' an array.
    ''' </summary>
    Private MyList As New List(Of cデータ_提供サービス計画書_訪問看護計画書)

    '** 呼び出し側のフォームで、オーバーライドしてインスタンスを作成してください**
    Protected Overrides Sub Create印刷処理クラスインスタンス()

        '*****************************************************************
        'この文でインスタンスを作成
        '*****************************************************************
        Me.MyList.Clear()
        ' Every element is DirectCast to the plan type, so an element of any other type raises
        ' InvalidCastException here instead of being skipped.
        For Each dt As cデータ_基本 In Me.mViewList '※マスターデータをキャストする
            Me.MyList.Add(DirectCast(dt, cデータ_提供サービス計画書_訪問看護計画書))
        Next

        ' The print object receives the form, the selected user key, the base and instruction
        ' lists, the selected index, the current record with its plan number, the title string,
        ' the typed plan array and the plan key stored by クライアントForm_DataListSelected.
        m印刷処理クラス = New c提供サービス計画書_印刷_訪問看護_指示書以降_計画書(Me.クライアントForm, mFirstCare_共通情報.Selected利用者Key, _
                                                                                        Me.mKihonList, Me.mSelIndex, Me.mData, Me.mData.計画書番号Renew, "訪問看護計画書", _
                                                                            Me.mShizisyoList, MyList.ToArray(), mTelriviaModule.m提供計画書_計画書SelectedKey)
    End Sub

    ''' <summary>
    ''' Returns Nothing until Create印刷処理クラスインスタンス has run.
    ''' </summary>
    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return Me.m印刷処理クラス
        End Get
    End Property

    '＊＊＊＊　計画書でなかったとき、ユーザーコントロールによる指示書選択ダイアログを、画面上
    '　　　　　にロードする
    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    '************************************************************************

    Private WithEvents クライアントForm As f提供サービス計画書_訪問看護計画書

    ''' <summary>
    ''' Table used for loading the plan list, for the context menu and for the record object built
    ''' in the constructor.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "T_サービス計画_提供_訪問看護計画書"

    ''' <summary>
    ''' The single plan record shown on the screen; it is created in the constructor, and the load,
    ''' clear and copy methods all read and write it.
    ''' </summary>
    Private mData As cデータ_提供サービス計画書_訪問看護計画書

    ''' <summary>
    ''' Releases the form reference; every screen accessor below reads through this field.
    ''' </summary>
    Public Overrides Sub クライアントForm_Nothing()
        Me.クライアントForm = Nothing
    End Sub

    '****　基本セクション　通常は変更の必要なし
    '============================================================= 
    Public Overrides ReadOnly Property 画面_提供_Form() As Form
        Get
            ' The 画面_ properties map the base class's abstract screen parts onto this form's own
            ' controls.
            Return Me.クライアントForm
        End Get
    End Property

    '============================================================= 
    Public Overrides ReadOnly Property 画面_提供_利用者パネル() As My利用者パネル
        Get
            Return Me.クライアントForm.My利用者パネル1
        End Get
    End Property

    '============================================================= 
    Public Overrides ReadOnly Property 画面_提供_DataSelectList() As System.Windows.Forms.ComboBox
        Get
            Return Me.クライアントForm.cmb計画書作成日
        End Get
    End Property

    '============================================================= 
    Public Overrides ReadOnly Property 画面_提供_Pagebuttons() As My提供サービス計画書ページ切り替え_訪問看護
        Get
            Return Me.クライアントForm.My提供サービス計画書ページ切り替え_訪問看護1
        End Get
    End Property

    '計画書関連用クラス 
    Public Overrides ReadOnly Property 画面_cmb対象年月() As System.Windows.Forms.ComboBox
        Get
            Return Me.クライアントForm.cmb対象年月
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_指示期間ラベル() As System.Windows.Forms.Label
        Get
            Return Me.クライアントForm.lbl指示期間_表示用
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_指示書種類ラベル() As System.Windows.Forms.Label
        Get
            Return Me.クライアントForm.lbl指示書種類_表示用
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_区分ラベル() As System.Windows.Forms.Label
        Get
            Return Me.クライアントForm.lbl区分
        End Get
    End Property

    '============================================================= 
    Private Property _New問題cnt() As Integer
        Get
            ' Wrapper over mNew問題cnt, the next internal key for a new problem/solution item.
            Return Me.mNew問題cnt
        End Get
        Set(ByVal value As Integer)
            Me.mNew問題cnt = value
        End Set
    End Property
    ''' <summary>
    ''' Reset to 0 on clear, on list selection, on user change and after a load. The register
    ''' handler raises it past the largest existing PK before it uses it, so a reset never produces
    ''' a duplicate key.
    ''' </summary>
    Dim mNew問題cnt As Integer

    '新処置内容の内容cnt
    Private Property _New処置の内容cnt As Integer

    Private mStr問題点解決策リスト As List(Of String)
    Private mStr処置の内容リスト As List(Of String)

    ''************************************************************************
    ''********* テンプレート
    ''************************************************************************
    Public Sub New()
        ''この文を変更してインスタンスを作成してください。
        Me.クライアントForm = New f提供サービス計画書_訪問看護計画書()

        ' New records take this flag in Invoke新規ボタンクリック後の処理 and InvokeClearData, so records
        ' created here are in the H26 format; loading a record overwrites the flag with the stored
        ' value.
        mIsH26年度版様式で作成 = True
        '前の画面の選択されていた計画書の開始
        Me.mSelIndex = mBrivariaModule.m提供計画書_計画書SelectedIndex

        ' An array declared as Control(0) holds exactly one element: the page-switch buttons are
        ' the only control the base class ignores.
        MyBase.m無視するコントロール = New Control(0) {}
        MyBase.m無視するコントロール(0) = Me.画面_提供_Pagebuttons

        ' Handlers are hooked before the form is handed to Run, so layout and click events are
        ' live from the first load.
        Me.AddHandler_Sub()

        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True

        'リスト作成
        Dim list As List(Of cItemData) = MyBase.CreateControlList()

        '年月コンボ初期化
        Me.bcInitCombo(Me.クライアントForm.cmb対象年月)

        'メニューセット
        mBrivariaModule.SetContextMenu(DB_TBL_NAME, list, "")

        ' Must follow CreateControlList, because the record is built from that control list and
        ' the table name.
        Me.mData = New cデータ_提供サービス計画書_訪問看護計画書(list, DB_TBL_NAME)

        ' Selects the tab sheet that matches Run.MinorNo.
        Me.クライアントForm.My提供サービス計画書ページ切り替え_訪問看護1.タブシート_番号 = Run.MinorNo

        ' The preview text boxes are read-only with black text: problem/solution entries are
        ' changed only through the dialogs, and these fields just mirror the selected list item.
        With Me.クライアントForm
            .Ttxt2_1問題点.TextBox1.ReadOnly = True
            .Ttxt2_2解決策.TextBox1.ReadOnly = True
            .Ttxt2_3評価.TextBox1.ReadOnly = True
            .Ttxt2_1問題点.ForeColor = Color.Black
            .Ttxt2_2解決策.ForeColor = Color.Black
            .Ttxt2_3評価.ForeColor = Color.Black
            .List登録済_問題点解決策.Refresh()
            Call s_Disable区分s()
            .lbl区分.Visible = False

            ' Starts key generation from 0; the register handler raises the counter past existing
            ' keys before adding.
            Me._New問題cnt = 0 'リストの最大内部キー初期化

            .MyD2日付_問題点解決策.TextBox1.ReadOnly = True
        End With

        ' The treatment preview fields follow the same read-only rule as the problem/solution
        ' fields.
        With Me.クライアントForm
            .Ttxt4_1処置の内容.TextBox1.ReadOnly = True
            .Ttxt4_2衛生材料等.TextBox1.ReadOnly = True
            .Ttxt4_3必要量.TextBox1.ReadOnly = True
            .Ttxt4_1処置の内容.ForeColor = Color.Black
            .Ttxt4_2衛生材料等.ForeColor = Color.Black
            .Ttxt4_3必要量.ForeColor = Color.Black


            .List登録済_処置の内容.Refresh()
            Me._New処置の内容cnt = 0 'リストの最大内部キー初期化
        End With
    End Sub

    ''' <summary>
    ''' Exposes the record to the base class as cデータ_基本.
    ''' </summary>
    Public Overrides ReadOnly Property PropData() As cデータ_基本
        Get
            Return Me.mData
        End Get
    End Property

    ''' <summary>
    ''' イベントの登録画面により異なる
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub AddHandler_Sub()
        ' The base handlers are registered first, then the handlers specific to this form.
        MyBase.AddHandler_Sub()
        With Me.クライアントForm
            ' Resizing any of these text boxes re-runs the layout of the goal, problem/solution
            ' and notes groups.
            AddHandler .Ttxt1看護リハ目標.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left
            AddHandler .Ttxt2_2解決策.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left
            AddHandler .Ttxt2_1問題点.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left
            AddHandler .Ttxt3備考.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left

            AddHandler .btn登録_問題点解決策.Click, AddressOf クライアントForm_問題点解決策_登録Click
            AddHandler .btn編集_問題点解決策.Click, AddressOf クライアントForm_問題点解決策_編集Click
            AddHandler .btn削除_問題点解決策.Click, AddressOf クライアントForm_問題点解決策_削除Click
            AddHandler .List登録済_問題点解決策.SelectedIndexChanged, AddressOf クライアントForm_問題点解決策_SelectChanged
            ' Toggling the psychiatric box rewrites the record flag and the goal group caption.
            AddHandler .chk精神_計画書.CheckedChanged, AddressOf クライアントForm_精神ChecedChanged

            ' Changes to either year-month combo raise Event_値変更.
            AddHandler .cmb対象年月data.TextChanged, AddressOf Me.Event_値変更
            AddHandler .cmb対象年月.TextChanged, AddressOf Me.Event_値変更
            ' Clicking blank panel space moves focus to the panel, taking it out of any text box.
            AddHandler .pnl計画書.Click, AddressOf クライアントForm_BaseFocus

            AddHandler .btn登録_処置の内容.Click, AddressOf クライアントForm_処置の内容_登録Click
            AddHandler .btn編集_処置の内容.Click, AddressOf クライアントForm_処置の内容_編集Click
            AddHandler .btn削除_処置の内容.Click, AddressOf クライアントForm_処置の内容_削除Click

            AddHandler .List登録済_処置の内容.SelectedIndexChanged, AddressOf クライアントForm_処置の内容_SelectChanged

            ' Resizing a treatment text box re-runs the treatment section layout, which also
            ' places the notes group.
            AddHandler .Ttxt4_1処置の内容.SizeChanged, AddressOf クライアントForm_処置の内容_TextSizeChanged_Left
            AddHandler .Ttxt4_2衛生材料等.SizeChanged, AddressOf クライアントForm_処置の内容_TextSizeChanged_Left
            AddHandler .Ttxt4_3必要量.SizeChanged, AddressOf クライアントForm_処置の内容_TextSizeChanged_Left
        End With
    End Sub


    ''' <summary>
    ''' Gives focus to the scrolling panel itself.
    ''' </summary>
    Private Sub クライアントForm_BaseFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.クライアントForm.pnl計画書.Focus()
    End Sub

    ''============================================================= 
    Public Overrides Sub bcInitCombo(ByVal combo As System.Windows.Forms.ComboBox)
        ' Passes straight through to the base initialisation.
        MyBase.bcInitCombo(combo)
    End Sub

    '============================================================= 
    Private Sub s_Init管理者コンボ()
        ' Rebuilds the manager combo: a blank item first, then each cached staff entry that is
        ' non-null, valid and has the manager duty. Both display text and key are the surname and
        ' given name joined by a single space, which is the form InvokeData2Screen matches against
        ' the stored 管理者.
        With Me.クライアントForm.cmb管理者
            .Items.Clear()
            .Items.Add(New cComboData("", ""))
            For Each dtLogin As cデータ_ログイン In mCashManager.mSyokuinJoho
                If dtLogin Is Nothing Then Continue For
                If dtLogin.IsYuko = False Then Continue For
                If dtLogin.担当業務13_管理者 = False Then Continue For
                .Items.Add(New cComboData(dtLogin.Sei & " " & dtLogin.Mei, dtLogin.Sei & " " & dtLogin.Mei))
            Next
        End With
    End Sub

    '============================================================= 
    Public Overrides Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), ByVal isEnabled As Boolean)
        ' Adds nothing to the base behaviour.
        MyBase.InvokeEnabledControls(itemList, isEnabled)
    End Sub

    ''' <summary>
    ''' Also called directly with a Nothing argument from the load and new-record paths to bring the
    ''' record flag and caption in line with the checkbox.
    ''' </summary>
    Private Sub クライアントForm_精神ChecedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.クライアントForm.chk精神_計画書.Checked = True Then
            Me.mData.Is精神計画書 = True
            Me.クライアントForm.grp1看護リハビリの目標.Text = "１．看護の目標"
        Else
            Me.mData.Is精神計画書 = False
            Me.クライアントForm.grp1看護リハビリの目標.Text = "１．看護・リハビリテーションの目標"
        End If
    End Sub

    ''***** 正規データならば、Trueを返す *****************************************
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        ' The extra checks run only when the base validation passed and the record is H26 format.
        ' The category name is Label3's text with "の有無" removed. RadioButton1 with no treatment
        ' entries, or RadioButton2 with one or more entries (which then are not printed), asks the
        ' user to continue; answering No returns False. With neither button checked, no prompt is
        ' shown.
        Dim ret As Boolean = MyBase.IsDataOK(isNew)
        If ret = True Then
            If Me.mData.IsH26年度版様式 Then
                Dim strCategory As String = Replace(Me.クライアントForm.Label3.Text, "の有無", "")
                If Me.クライアントForm.RadioButton1.Checked = True Then
                    If 0 = Me.mData._pCls処置の内容リスト.Count Then
                        If MsgBox("「" & strCategory & "」が《" & Me.クライアントForm.RadioButton1.Text & _
                                  "》ですが「" & Me.クライアントForm.grp4処置の内容.Text & "」が登録されていません。" & Chr(13) & Chr(13) & "続行しますか？" _
                                  , MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.No Then
                            ret = False
                        End If
                    End If
                ElseIf Me.クライアントForm.RadioButton2.Checked = True Then
                    If 0 < Me.mData._pCls処置の内容リスト.Count Then
                        If MsgBox("「" & strCategory & "」が《" & Me.クライアントForm.RadioButton2.Text & _
                                       "》のため「" & Me.クライアントForm.grp4処置の内容.Text & "」は印刷されません。" & Chr(13) & Chr(13) & "続行しますか？" _
                                       , MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.No Then
                            ret = False
                        End If
                    End If
                Else
                End If
            End If
        End If

        Return ret
    End Function

    ''' <summary>
    ''' Copies the chosen year-month key into the record as an integer before the base copies the
    ''' other controls; with nothing selected the record keeps its previous value.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        Dim comboItem As cComboData
        comboItem = DirectCast(Me.クライアントForm.cmb対象年月data.SelectedItem, cComboData)
        If comboItem IsNot Nothing Then
            Me.mData.対象年月_計画書 = ToInt(comboItem.内部キー, False)
        End If

        Return MyBase.InvokeScreen2Data
    End Function

    '★★★テンプレートのまま使用
    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", _
                Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")

        ' Filters by the selected user, with single quotes doubled for the SQL literal. A
        ' non-empty findStr adds a target year-month condition using ToInt of findStr.
        Dim whereStr As String = _
            String.Format("[FK_利用者] = '{0}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''"))
        If findStr IsNot Nothing AndAlso "" <> findStr Then _
            whereStr += String.Format("and [対象年月_計画書] = '{0}'", ToInt(findStr, False))

        ' Loaded newest instruction first, and within an instruction, highest plan number first.
        Me.mViewList = cデータ_基本.MakeList(Of cデータ_提供サービス計画書_訪問看護計画書) _
            (DB_TBL_NAME, whereStr, "[FK_指示書基準] desc, [計画書番号Renew] desc", "")

        'リストを指示書基準に合わせて並べ替え　例：登録されている計画書の指示書が期の新しい順番になっていない場合
        Dim saveList() As cデータ_基本 = Me.mViewList '直前リストを取得
        ' Rebuilds the view in the order of mShizisyoList: for each instruction, every plan whose
        ' FK_指示書基準 matches is appended, keeping the plan-number order above. Plans whose key
        ' matches no instruction are left out. Example: instructions [B, A] and loaded plans A1,
        ' B2, B1 give B2, B1, A1.
        Me.mViewList = New cデータ_基本() {}
        Dim ret As Integer = 0
        For Each ShizisyoItem As cデータ_提供サービス計画書_訪問看護指示書 In Me.mShizisyoList '指示書リストをインポートし計画書リストの順番と合わせる
            For Each saveDt As cデータ_基本 In saveList
                Dim Keikaku As cデータ_提供サービス計画書_訪問看護計画書 = DirectCast(saveDt, cデータ_提供サービス計画書_訪問看護計画書)
                If ShizisyoItem.PK_指示書基準 = Keikaku.FK_指示書基準 Then
                    ' Grows the array by one slot for each match while keeping the earlier
                    ' elements.
                    ReDim Preserve Me.mViewList(ret)
                    Me.mViewList(ret) = Keikaku
                    ret += 1
                End If
            Next
        Next
        ' When no plan matched, ret is 0 and ReDim to -1 leaves an empty array.
        ReDim Preserve Me.mViewList(ret - 1) '不要化したデータがあればカット
        '選択リストボックスへの振り分け
        Call MyBase.List2MySelectList()

    End Sub

    ''' <summary>
    ''' The base loads the record first; the rest brings the screen-only state in line with the
    ''' loaded values.
    ''' </summary>
    Public Overrides Sub InvokeLoadData(Optional ByVal findStr As String = "")

        Dim combo日付Item As cComboData = DirectCast(Me.クライアントForm.cmb計画書作成日.SelectedItem, cComboData)


        MyBase.InvokeLoadData(findStr)

        With Me.クライアントForm
            '==================================================================
            'IsH26年度版様式で作成を連想
            Me.mIsH26年度版様式で作成 = Me.mData.IsH26年度版様式
            ' The kind is shown as label text only; s_Disable区分s hides the checkbox after it has
            ' been set.
            If Me.mData.Is精神計画書 = True Then
                .chk精神_計画書.Checked = True
                Call クライアントForm_精神ChecedChanged(.chk精神_計画書, Nothing)
                Call s_Disable区分s()
                .lbl区分.Text = "精神計画書"
            Else
                .chk精神_計画書.Checked = False
                Call クライアントForm_精神ChecedChanged(.chk精神_計画書, Nothing)
                Call s_Disable区分s()
                .lbl区分.Text = "計画書"
            End If
            '==================================================================
            Call s_Set指示期間Label(Me.mData.FK_指示書基準, False, True)
            If 0 < InStr(Me.画面_指示書種類ラベル.Text, "特別") Then
                Me.画面_区分ラベル.Visible = True
            Else
                Me.画面_区分ラベル.Visible = False
            End If

            ' Turning AutoScroll off and back on makes the panel recompute its scroll area after
            ' the groups have moved.
            .pnl計画書.AutoScroll = False
            .pnl計画書.AutoScroll = True
            .pnl計画書.Focus()
        End With

    End Sub


    ''' <summary>
    ''' Returns the PK_計画書基準 of every plan whose target year-month equals ToInt of the argument, in
    ''' view-list order. If the view list has not been built yet, the base list is loaded when
    ''' missing and the list is made unfiltered. Example: three plans, two with a matching month,
    ''' give a two-element array; no match gives an empty array.
    ''' </summary>
    Public Function f_GetDataBelong対象年月(ByVal iStr対象年月 As String) As Integer()
        If Me.mViewList Is Nothing Then
            If Me.mKihonList Is Nothing Then Call m_LoadKihonList()
            Me.InvokeMakeList()
        End If

        Dim ret As New List(Of Integer)
        For Each itemData As cデータ_基本 In Me.mViewList
            ' Items of any other type are skipped instead of cast.
            If TypeOf itemData Is cデータ_提供サービス計画書_訪問看護計画書 Then
                Dim itemデータ_計画書 As cデータ_提供サービス計画書_訪問看護計画書 = DirectCast(itemData, cデータ_提供サービス計画書_訪問看護計画書)
                If itemデータ_計画書.対象年月_計画書 = ToInt(iStr対象年月, False) Then
                    ret.Add(itemデータ_計画書.PK_計画書基準)
                End If
            End If
        Next
        Return ret.ToArray
    End Function

    '★★★テンプレートのまま使用
    Public Overrides Function InvokeClearData() As Boolean

        ' Clears the preview fields, both list boxes and both child lists, resets both key
        ' counters and the line-count labels, then lets the base clear the record.
        With Me.クライアントForm
            .cmb対象年月data.SelectedIndex = -1
            .List登録済_問題点解決策.Items.Clear()
            .MyD2日付_問題点解決策._My日付 = Nothing
            .Ttxt2_1問題点._MyText = ""
            .Ttxt2_2解決策._MyText = ""
            .Ttxt2_3評価._MyText = ""

            .List登録済_問題点解決策.Refresh()
        End With
        Me.mData._pCls問題点解決策リスト.Clear()
        Me._New問題cnt = 0

        With Me.クライアントForm
            .List登録済_処置の内容.Items.Clear()
            .Ttxt4_1処置の内容._MyText = ""
            .Ttxt4_2衛生材料等._MyText = ""
            .Ttxt4_3必要量._MyText = ""
            .List登録済_処置の内容.Refresh()
        End With
        Me.mData._pCls処置の内容リスト.Clear()
        Me._New処置の内容cnt = 0
        Me.クライアントForm.lbl問題点と解決策_行数.Text = "-- 行"
        Me.クライアントForm.lbl処置の内容_行数.Text = "-- 行"

        ' IsUpdate is cleared before the base clear. If the base clear fails, the method returns
        ' False without copying the H26 flag into the record.
        IsUpdate = False
        If MyBase.InvokeClearData = False Then Return False
        '==================================================================
        'IsH26年度版様式で作成を連想
        Me.mData.IsH26年度版様式 = Me.mIsH26年度版様式で作成
        Return True
    End Function


    ''' <summary>
    ''' Creates each child list together with its delete list only when the child list is missing,
    ''' so the add and delete handlers have lists to work on.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        If Me.mData._pCls問題点解決策リスト Is Nothing Then
            Me.mData._pCls問題点解決策リスト = New List(Of cデータ_提供サービス計画書_訪問看護計画書_問題点解決策)
            Me.mData._pCls_DELETE_問題点解決策リスト = New List(Of cデータ_提供サービス計画書_訪問看護計画書_問題点解決策)
        End If

        If Me.mData._pCls処置の内容リスト Is Nothing Then
            Me.mData._pCls処置の内容リスト = New List(Of cデータ_提供サービス計画書_訪問看護計画書_処置の内容)
            Me.mData._pCls_DELETE処置の内容リスト = New List(Of cデータ_提供サービス計画書_訪問看護計画書_処置の内容)
        End If

        MyBase.クライアントForm_Myプログラム開始()
        ' The same "特別" rule as in InvokeLoadData decides whether the classification label is
        ' visible.
        If 0 < InStr(Me.画面_指示書種類ラベル.Text, "特別") Then
            Me.画面_区分ラベル.Visible = True
        Else
            Me.画面_区分ラベル.Visible = False
        End If
    End Sub

    '★★★テンプレートは共通の処理
    Public Overrides Sub クライアントForm_DataListSelected(ByVal sender As Object, ByVal e As System.EventArgs)

        ' When copying into a new record, the screen lists are kept so the copied child items
        ' survive.
        If Me.Is複写 = True Then
            '新規作成のデータ複写の場合は以下を実行せず、クリアもしない。

        Else

            With Me.クライアントForm
                If .List登録済_問題点解決策 IsNot Nothing Then
                    .List登録済_問題点解決策.Items.Clear()
                    .MyD2日付_問題点解決策._My日付 = Nothing
                    .List登録済_問題点解決策.Refresh()
                End If
                .Ttxt2_1問題点._MyText = ""
                .Ttxt2_2解決策._MyText = ""
                .Ttxt2_3評価._MyText = ""
            End With
            Me._New問題cnt = 0

            With Me.クライアントForm
                If .List登録済_処置の内容 IsNot Nothing Then
                    .List登録済_処置の内容.Items.Clear()
                    .List登録済_処置の内容.Refresh()
                End If
                .Ttxt4_1処置の内容._MyText = ""
                .Ttxt4_2衛生材料等._MyText = ""
                .Ttxt4_3必要量._MyText = ""
            End With
            Me._New処置の内容cnt = 0
        End If

        MyBase.クライアントForm_DataListSelected(sender, e)

        '２画面目にて開いた計画書 保存
        mBrivariaModule.m提供計画書_計画書SelectedIndex = Me.mSelIndex

        ' With a plan selected, its key is stored both as the plan to open on the second screen
        ' and as the key for deletion.
        If Me.画面_DataSelectList.SelectedItem IsNot Nothing Then
            '２画面目にて開く計画書 保存
            mTelriviaModule.m提供計画書_計画書SelectedKey = DirectCast(Me.画面_DataSelectList.SelectedItem, cComboData).内部キー

            '計画書削除用キー
            mTelriviaModule.m提供計画書_削除用SelectedKey = mTelriviaModule.m提供計画書_計画書SelectedKey
        End If
        ' After an old-format conversion IsUpdate stays True, so the converted data is still
        ' marked as needing a save.
        If Me._Is旧バージョン読み込みあり = False Then IsUpdate = False
    End Sub

    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()
        With Me.クライアントForm
            '管理者コンボボックス初期化
            Call s_Init管理者コンボ()

            Dim findItem As cComboData
            ' A stored manager who is no longer in the list is appended and selected, so the saved
            ' name is still shown rather than lost.
            If "" <> Me.mData.管理者 Then
                For Each findItem In .cmb管理者.Items
                    If Me.mData.管理者 = findItem.ToString() Then .cmb管理者.SelectedItem = findItem : Exit For
                Next
                If .cmb管理者.SelectedItem Is Nothing Then
                    .cmb管理者.Items.Add(New cComboData(Me.mData.管理者, Me.mData.管理者))
                    .cmb管理者.SelectedIndex = .cmb管理者.Items.Count - 1
                End If
            End If
        End With

        'To Screen　=========================================
        With Me.mData
            '==================================================================
            'IsH26年度版様式で作成を連想
            Me.mIsH26年度版様式で作成 = .IsH26年度版様式

            '問題点解決策　旧→新
            .s_Load問題点解決策()
            ' Without a problem/solution list the method ends here, skipping the treatment list
            ' and the year-month combo as well.
            If ._pCls問題点解決策リスト Is Nothing Then Return
            ' Old records keep their dates and problem/solution text in two flat fields; these are
            ' split into child entries.
            If "" <> Me.mData.年月日 OrElse "" <> .問題点解決策 Then
                '問題点解決策の旧バージョンのデータ読み込み
                Dim strA() As String = m印刷処理.MakeSentence(.年月日, 23, vbCrLf, False)
                Dim strB() As String = m印刷処理.MakeSentence(fc.s文字関係.DecodeChar(.問題点解決策, True), 23, vbCrLf, False)
                Dim ShowCnt As Integer = UBound(strA)
                If UBound(strA) < UBound(strB) Then
                    ShowCnt = UBound(strB)
                End If

                Dim newStr日付 As String = ""
                Dim newStr問題点解決策 As String = ""
                Dim b_OK As Boolean = False
                ' A non-empty date line closes the pending entry and starts a new one, while an
                ' empty date line appends its text line, after a CR LF, to the pending text.
                ' Example: date lines d1, "", d2 with text lines t1, t1b, t2 give two entries,
                ' (d1, "t1" CR LF "t1b") and (d2, "t2").
                For i As Integer = 1 To ShowCnt
                    If 1 = i Then
                        newStr日付 = strA(i)
                        newStr問題点解決策 = strB(i)
                    Else
                        If i <= UBound(strA) AndAlso "" <> strA(i) Then '他の項目のデータであれば
                            ' A pending date that cannot be parsed is settled through dlg日付Select.
                            ' The loop reopens the dialog until the user presses OK, so cancelling
                            ' is not possible here.
                            If IsDate(newStr日付) Then
                                m_Set問題点解決策_旧バージョン対応(CDate(newStr日付), newStr問題点解決策)
                            Else
                                Do Until b_OK = True
                                    Dim dlg As New dlg日付Select
                                    dlg.m_Set日付等(newStr日付, newStr問題点解決策)
                                    If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                        m_Set問題点解決策_旧バージョン対応(dlg.myDNew_日付._My日付, newStr問題点解決策)
                                        b_OK = True
                                    End If
                                Loop
                            End If
                            newStr日付 = strA(i)
                            ' When the text lines run out before the date lines, the new entry
                            ' starts with empty text.
                            If i <= UBound(strB) Then newStr問題点解決策 = strB(i) Else newStr問題点解決策 = ""
                            ' Reset so the next entry with an unreadable date prompts again.
                            b_OK = False
                        Else
                            If i <= UBound(strB) AndAlso "" <> strB(i) Then '他の項目のデータであれば
                                newStr問題点解決策 &= Chr(13) & Chr(10) & strB(i)
                            End If
                        End If
                    End If
                Next
                ' Saves the last pending entry. When both split results are empty the loop never
                ' runs, the empty date is not a date, and the dialog is shown.
                If IsDate(newStr日付) Then
                    m_Set問題点解決策_旧バージョン対応(CDate(newStr日付), newStr問題点解決策)
                Else
                    Do Until b_OK = True
                        Dim dlg As New dlg日付Select
                        dlg.m_Set日付等(newStr日付, newStr問題点解決策)
                        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            m_Set問題点解決策_旧バージョン対応(dlg.myDNew_日付._My日付, newStr問題点解決策)
                            b_OK = True
                        End If
                    Loop
                End If
                ' The old values are written to the log before they are cleared.
                PropLog.SqlLogPut(Me.mData.利用者_氏名 & " さんの訪問看護計画書から、年月日(" & _
                    Me.mData.年月日 & ")と問題点解決策(" & Me.mData.問題点解決策 & ")を新バージョンに読み替え、削除します", False)
                ' Emptying the old fields means a later load does not convert them a second time.
                Me.mData.年月日 = ""
                Me.mData.問題点解決策 = ""
                MsgBox("旧バージョンの訪問看護計画書から問題点と解決策を読み込みました。" & Chr(13) & Chr(10) & "必要に応じて、修正してください")
                Me.IsUpdate = True
                Me._Is旧バージョン読み込みあり = True
            End If
        End With

        ' The _Added methods sort, number and display the list; with an empty list only the size
        ' and layout need refreshing.
        If 0 < Me.mData._pCls問題点解決策リスト.Count Then
            ' Restarting at 0 is harmless, because the register handler raises the counter past
            ' the loaded keys before adding.
            Me._New問題cnt = 0 'クラス内　内部キー生成 Counter
            Call クライアントForm_問題点解決策_Added()
        Else
            Call クライアントForm_問題点解決策_ResizeList()   '確定時リサイズ
        End If

        '処置の内容　旧→新
        Me.mData.s_Load処置の内容()
        If 0 < Me.mData._pCls処置の内容リスト.Count Then
            Me._New処置の内容cnt = 0
            Call クライアントForm_処置の内容_Added()
        Else
            Call クライアントForm_処置の内容_ResizeList()
        End If

        '対象年月コンボ
        Dim oldFlag As Boolean = Me.IsUpdate
        With Me.クライアントForm.cmb対象年月data
            .Items.Clear()
            .Items.Add(New cComboData("", ""))
            ' A blank item comes first. The entry whose key equals the record's target year-month
            ' is selected; if none matches, nothing is selected.
            For Each combo As cComboData In Me._nengetuList
                .Items.Add(combo)
                If ToInt(combo.内部キー, False) = Me.mData.対象年月_計画書 Then .SelectedItem = combo
            Next
        End With
        Me.IsUpdate = oldFlag
    End Sub

    ''' <summary>
    ''' Builds one converted entry with a new GUID as update key. The whole combined text goes into
    ''' the problem field, solution and evaluation stay empty, the current counter becomes the PK,
    ''' and the entry is marked for update.
    ''' </summary>
    Private Sub m_Set問題点解決策_旧バージョン対応(ByVal i日付 As Date, ByVal i問題点解決策 As String)
        With Me.mData
            Dim newItem問題点解決策 As New cデータ_提供サービス計画書_訪問看護計画書_問題点解決策( _
                System.Guid.NewGuid().ToString, i日付, i問題点解決策, "", "", Me._New問題cnt)
            newItem問題点解決策._IsUpdate = True
            ._pCls問題点解決策リスト.Add(newItem問題点解決策)
            Me._New問題cnt += 1 '内部キー生成 Counter
        End With
    End Sub

    ''' <summary>
    ''' Lays out the goal, problem/solution and notes groups; it does nothing while the base is
    ''' clearing the screen or copying data to it.
    ''' </summary>
    Private Sub クライアントForm_TextSizeChanged_Left(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.mIsInvokeClearDataの処理中 OrElse _
                Me.mIsInvokeData2Screenの処理中 Then Return

        With Me.クライアントForm
            ' Child Top values are in scrolled client coordinates, so subtracting the scroll
            ' offset keeps the group 8 pixels below the panel's true top. Example: scroll value
            ' 120 gives Top -112.
            .grp1看護リハビリの目標.Top = 8 - .pnl計画書.VerticalScroll.Value
            '===============================
            .grp1看護リハビリの目標.Height = .Ttxt1看護リハ目標.Top + .Ttxt1看護リハ目標.Height + 10
            .grp2問題点解決策.Top = .grp1看護リハビリの目標.Top + .grp1看護リハビリの目標.Height + 10
            ' The buttons sit 5 pixels below the list box and the date row 30 pixels below it, so
            ' a taller list pushes them down.
            .btn削除_問題点解決策.Top = .List登録済_問題点解決策.Top + .List登録済_問題点解決策.Height + 5
            .btn編集_問題点解決策.Top = .List登録済_問題点解決策.Top + .List登録済_問題点解決策.Height + 5
            .btn登録_問題点解決策.Top = .List登録済_問題点解決策.Top + .List登録済_問題点解決策.Height + 5
            .lbl年月日_問題点解決策.Top = .List登録済_問題点解決策.Top + .List登録済_問題点解決策.Height + 30
            .MyD2日付_問題点解決策.Top = .List登録済_問題点解決策.Top + .List登録済_問題点解決策.Height + 30
            .grp3備考.Height = .Ttxt3備考.Top + .Ttxt3備考.Height + 10
            .TableLayoutPanel1.Top = .MyD2日付_問題点解決策.Top + 35
            .lbl問題点と解決策_行数.Top = .btn登録_問題点解決策.Top
            .lbl問題点と解決策_最大行数.Top = .lbl問題点と解決策_行数.Top

            ' The line-count label shows the printed line count with width 2 next to the maximum,
            ' and turns dark red when the count is over the maximum. Example: maximum 20 and count
            ' 23 show "23 行" in dark red.
            Dim 最大_印刷可能行数 As Integer = Me.mData._p最大_印刷可能行数 - 0
            .lbl問題点と解決策_最大行数.Text = "/ 最大 " & CType(最大_印刷可能行数, String) & " 行"
            .lbl問題点と解決策_行数.ForeColor = Color.Black
            If Me.mData._pCls問題点解決策リスト Is Nothing OrElse 0 = Me.mData._pCls問題点解決策リスト.Count Then
                .lbl問題点と解決策_行数.Text = "-- 行"
            Else
                Dim 行数 As Integer = mData.f_Count問題点と解決策_印刷行数(Me.mData._pCls問題点解決策リスト)
                .lbl問題点と解決策_行数.Text = String.Format("{0,2}", 行数) + " 行"
                If 最大_印刷可能行数 < 行数 Then .lbl問題点と解決策_行数.ForeColor = Color.DarkRed
            End If
        End With
        '===============================
    End Sub

    ''' <summary>
    ''' Ensures the list exists, then raises the counter to one past the largest PK. Example: PKs 0,
    ''' 3, 1 with the counter at 0 move it to 1, then 4, then leave it at 4.
    ''' </summary>
    Private Sub クライアントForm_問題点解決策_登録Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.mData._pCls問題点解決策リスト Is Nothing Then Me.mData._pCls問題点解決策リスト = New List(Of cデータ_提供サービス計画書_訪問看護計画書_問題点解決策)
        For Each item問題点解決策 As cデータ_提供サービス計画書_訪問看護計画書_問題点解決策 In Me.mData._pCls問題点解決策リスト
            If item問題点解決策.PK_問題点解決策 < Me._New問題cnt Then Continue For
            Me._New問題cnt = item問題点解決策.PK_問題点解決策 + 1
        Next
        Dim dlg As New dlg訪問看護計画書_問題点解決策
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' A new item gets a new GUID as update key, the dialog date, the encoded texts and the
            ' counter as PK.
            Dim newItem問題点解決策 As New cデータ_提供サービス計画書_訪問看護計画書_問題点解決策( _
                System.Guid.NewGuid().ToString, dlg.MyD日付_問題点解決策._My日付, fc.s文字関係.EncodeChar(dlg.Ttxt問題点.Text, True), fc.s文字関係.EncodeChar(dlg.Ttxt解決策.Text, True), fc.s文字関係.EncodeChar(dlg.Ttxt評価.Text, True), Me._New問題cnt)
            ' Marks the new item so the record save writes it.
            newItem問題点解決策._IsUpdate = True '新規追加の場合のみ呼び出し
            Me.mData._pCls問題点解決策リスト.Add(newItem問題点解決策)
            Me._New問題cnt += 1 '内部キー生成 Counter

            Me.IsUpdate = True
            Call クライアントForm_問題点解決策_Added()
        End If
    End Sub

    ''' <summary>
    ''' Up to four items use a fixed height of 52; beyond four the list box grows to its preferred
    ''' height so every row is visible, and the page is then re-laid-out.
    ''' </summary>
    Private Sub クライアントForm_問題点解決策_ResizeList()
        With Me.クライアントForm
            If 4 < .List登録済_問題点解決策.Items.Count Then
                .List登録済_問題点解決策.Height = .List登録済_問題点解決策.PreferredHeight
            Else
                .List登録済_問題点解決策.Height = 52
            End If
        End With
        Call クライアントForm_TextSizeChanged_Left(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Sorts the items with cCashComparer in ascending order and stores the sorted copy back in the
    ''' record, so display order and stored order agree.
    ''' </summary>
    Private Sub クライアントForm_問題点解決策_Added()
        With Me.クライアントForm
            .List登録済_問題点解決策.Items.Clear()
            '問題点解決策データのソート
            Dim ary問題点解決策() As cデータ_提供サービス計画書_訪問看護計画書_問題点解決策 = Me.mData._pCls問題点解決策リスト.ToArray
            Array.Sort(ary問題点解決策, New cCashComparer(Of cデータ_提供サービス計画書_訪問看護計画書_問題点解決策)(en.ソート順.昇順))
            Me.mData._pCls問題点解決策リスト = New List(Of cデータ_提供サービス計画書_訪問看護計画書_問題点解決策)(ary問題点解決策)

            Dim i番号 As Integer = 0
            For Each item問題点解決策 As cデータ_提供サービス計画書_訪問看護計画書_問題点解決策 In Me.mData._pCls問題点解決策リスト
                i番号 += 1
                ' Row text is the number padded to three characters, the Japanese-era date, two
                ' spaces, then three fixed-width columns from dispListView for problem, solution
                ' and evaluation.
                Dim strメニュー As String _
                        = CType(i番号, String) _
                         & fc.s文字関係.RepeatString(3 - Len(CType(i番号, String)), " ") _
                         & fc.d日付関係.和暦YMD(item問題点解決策.p日付, False) _
                         & "  " _
                         & Me.dispListView(item問題点解決策.p問題点) _
                         & Me.dispListView(item問題点解決策.p解決策) _
                         & Me.dispListView(item問題点解決策.p評価)

                ' Each row keeps the item's update key as its combo key; the select, edit and
                ' delete handlers find the item by that key.
                If .List登録済_問題点解決策.Items.Contains(strメニュー) = False Then _
                        .List登録済_問題点解決策.Items.Add(New cComboData(strメニュー, item問題点解決策.更新キー))

                ' pNo is set to the item's 1-based position in the sorted list.
                item問題点解決策.pNo = i番号
            Next
            Call クライアントForm_問題点解決策_ResizeList()

            .MyD2日付_問題点解決策._My日付 = Nothing
            .Ttxt2_1問題点.Refresh()
            .Ttxt2_2解決策.Refresh()
            .Ttxt2_3評価.Refresh()
            .List登録済_問題点解決策.Refresh()

            ' Once the list is shown, the target year-month combo is locked.
            Me.画面_cmb対象年月.Enabled = False

            Dim 行数 As Integer = mData.f_Count問題点と解決策_印刷行数(Me.mData._pCls問題点解決策リスト)
            Dim 最大_印刷可能行数 As Integer = Me.mData._p最大_印刷可能行数 - 0


            ' Warns with the excess line count. Example: maximum 20 and count 23 ask for 3 fewer
            ' lines.
            If 最大_印刷可能行数 < 行数 Then
                MsgBox("行数が多すぎるため、正しく印刷できません。" & Chr(13) & Chr(10) _
                & "「" & Me.クライアントForm.grp2問題点解決策.Text & "」の行数を " _
                            & CType(行数 - 最大_印刷可能行数, String) & " 行減らしてください。")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Makes one fixed-width column: only the first split line is kept, and ReDim Preserve to index
    ''' 1 ensures that index exists, empty if there is no text. That line is cut with a count of 15,
    ''' padded with spaces up to 16 as measured by ByteLengthFromString, and a trailing space is
    ''' added. Example: a 10-unit value gets 6 spaces plus the final space.
    ''' </summary>
    Private Function dispListView(ByVal argValue As String) As String
        Dim strA() As String = m印刷処理.MakeSentence(argValue, 15, vbCrLf, False)
        ReDim Preserve strA(1)
        Dim ret As String = fc.s文字関係.Mid_半角文字数指定(strA(1), 16 - 1, True)
        Dim addCnt As Integer = 16 - fc.s文字関係.ByteLengthFromString(ret)
        If 0 < addCnt Then ret &= fc.s文字関係.RepeatString(addCnt, " ")
        Return ret + " "
    End Function

    ''' <summary>
    ''' Copies the decoded date and texts of the selected item into the read-only preview fields; a
    ''' selection that is not a cComboData changes nothing.
    ''' </summary>
    Private Sub クライアントForm_問題点解決策_SelectChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim selItem As cComboData
        With Me.クライアントForm
            If TypeOf .List登録済_問題点解決策.SelectedItem Is cComboData Then
                selItem = DirectCast(.List登録済_問題点解決策.SelectedItem, cComboData)
                For Each item問題点解決策 As cデータ_提供サービス計画書_訪問看護計画書_問題点解決策 In Me.mData._pCls問題点解決策リスト
                    If item問題点解決策.更新キー = selItem.内部キー Then
                        .MyD2日付_問題点解決策._My日付 = CDate(fc.d日付関係.__和暦YMD_MyDate内部用(item問題点解決策.p日付, ""))
                        .Ttxt2_1問題点._MyText = fc.s文字関係.DecodeChar(item問題点解決策.p問題点, True)
                        .Ttxt2_2解決策._MyText = fc.s文字関係.DecodeChar(item問題点解決策.p解決策, True)
                        .Ttxt2_3評価._MyText = fc.s文字関係.DecodeChar(item問題点解決策.p評価, True)
                        .Ttxt2_1問題点.Refresh()
                        .Ttxt2_2解決策.Refresh()
                        .Ttxt2_3評価.Refresh()
                        Exit Sub
                    End If
                Next
            End If
        End With
    End Sub


    ''' <summary>
    ''' The dialog is prefilled from the preview fields, which the select handler loaded from the
    ''' item.
    ''' </summary>
    Private Sub クライアントForm_問題点解決策_編集Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim dlg As dlg訪問看護計画書_問題点解決策
        With Me.クライアントForm
            If .List登録済_問題点解決策.SelectedItem IsNot Nothing Then
                dlg = New dlg訪問看護計画書_問題点解決策
                dlg.m_SetData(.MyD2日付_問題点解決策._My日付, .Ttxt2_1問題点._MyText, .Ttxt2_2解決策._MyText, .Ttxt2_3評価._MyText)
                If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    If TypeOf .List登録済_問題点解決策.SelectedItem Is cComboData Then
                        Dim selItem As cComboData = DirectCast(.List登録済_問題点解決策.SelectedItem, cComboData)
                        For Each item問題点解決策 As cデータ_提供サービス計画書_訪問看護計画書_問題点解決策 In Me.mData._pCls問題点解決策リスト
                            If item問題点解決策.更新キー <> selItem.内部キー Then Continue For
                            With item問題点解決策
                                ' Int32.MinValue marks an item without a key, which then takes the
                                ' next counter value.
                                If .PK_問題点解決策 = Int32.MinValue Then
                                    .PK_問題点解決策 = Me._New問題cnt
                                    Me._New問題cnt += 1
                                End If
                                .p日付 = dlg.MyD日付_問題点解決策._My日付
                                .p問題点 = dlg.Ttxt問題点.Text
                                .p解決策 = dlg.Ttxt解決策.Text
                                .p評価 = dlg.Ttxt評価.Text
                                ._IsUpdate = True
                            End With
                        Next
                        ' The list is rebuilt so the sorting and numbering reflect the edited
                        ' date.
                        Me.IsUpdate = True
                        Call クライアントForm_問題点解決策_Added()
                    End If
                End If
            Else
                MsgBox("編集する問題点と解決策を選択してください")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Creates the delete list if needed. After confirmation the selected item is moved from the
    ''' active list to the delete list rather than discarded.
    ''' </summary>
    Private Sub クライアントForm_問題点解決策_削除Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.mData._pCls_DELETE_問題点解決策リスト Is Nothing Then Me.mData._pCls_DELETE_問題点解決策リスト = New List(Of cデータ_提供サービス計画書_訪問看護計画書_問題点解決策)
        With Me.クライアントForm
            If .List登録済_問題点解決策.SelectedItem IsNot Nothing Then
                If MsgBox("選択した問題点・解決策を削除してよろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    If TypeOf .List登録済_問題点解決策.SelectedItem Is cComboData Then
                        Dim selItem As cComboData = DirectCast(.List登録済_問題点解決策.SelectedItem, cComboData)
                        For Each item問題点解決策 As cデータ_提供サービス計画書_訪問看護計画書_問題点解決策 In Me.mData._pCls問題点解決策リスト
                            If item問題点解決策.更新キー = selItem.内部キー Then
                                Me.mData._pCls問題点解決策リスト.Remove(item問題点解決策)
                                Me.mData._pCls_DELETE_問題点解決策リスト.Add(item問題点解決策)
                                ' Leaving the loop right after Remove is required, because the
                                ' List enumerator throws on the next step once the list has
                                ' changed.
                                Exit For
                            End If
                        Next
                        Me.IsUpdate = True
                        Call クライアントForm_問題点解決策_Added()
                    End If
                Else
                    Exit Sub
                End If

            Else
                MsgBox("削除する問題点と解決策を選択してください")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Runs after the base has copied a record for a new plan. Child items loaded for the record
    ''' are saved under a new plan key and given new PKs and GUIDs, so they are written as new rows.
    ''' </summary>
    Public Overrides Sub 新規作成のデータ複写後の処理()
        MyBase.新規作成のデータ複写後の処理()

        ' Keeps the key present right after the base copy; the treatment items are loaded under
        ' this key.
        Dim mOldPK_計画書基準 As Integer = Me.mData.PK_計画書基準
        Dim mKeikaku_計画書基準 As Integer = Me.mData.PK_計画書基準
        '========================================================
        '問題点と解決策
        Me.mData.s_Load問題点解決策()
        If 0 < Me.mData._pCls問題点解決策リスト.Count Then
            ' The record is saved first so that PK_計画書基準, read on the next line, is available for
            ' the children.
            Me.mData.SaveData_Lock直後(New cAdo(False), True)
            mKeikaku_計画書基準 = Me.mData.PK_計画書基準
            For Each dt As cデータ_提供サービス計画書_訪問看護計画書_問題点解決策 In Me.mData._pCls問題点解決策リスト
                dt.FK_計画基準 = Me.mData.PK_計画書基準
                dt.PK_問題点解決策 = Me._New問題cnt
                Me._New問題cnt += 1
                dt.更新キー = System.Guid.NewGuid.ToString
                dt._IsUpdate = True
            Next
        End If
        Call クライアントForm_問題点解決策_Added()

        '========================================================
        '処置の内容
        If Me.mIsH26年度版様式で作成 Then
            ' s_Load処置の内容 runs under the key from right after the copy, and the key is then put
            ' back. If no problem/solution items were found, both keys are equal.
            Me.mData.PK_計画書基準 = mOldPK_計画書基準
            Me.mData.s_Load処置の内容()
            Me.mData.PK_計画書基準 = mKeikaku_計画書基準

            If 0 < Me.mData._pCls処置の内容リスト.Count Then
                Me.mData.SaveData_Lock直後(New cAdo(False), True)
                For Each dt As cデータ_提供サービス計画書_訪問看護計画書_処置の内容 In Me.mData._pCls処置の内容リスト
                    dt.FK_計画基準 = Me.mData.PK_計画書基準
                    dt.PK_処置の内容 = Me._New処置の内容cnt
                    Me._New処置の内容cnt += 1
                    dt.更新キー = System.Guid.NewGuid.ToString
                    dt._IsUpdate = True
                Next
            End If
        Else
            ' Non-H26 records carry no treatment section, so the copied list and its yes/no field
            ' are cleared.
            Me.mData._pCls処置の内容リスト.Clear()
            Me.mData.衛生材料等が必要な処置の有無 = ""
        End If
        Call クライアントForm_処置の内容_Added()

    End Sub

    ''' <summary>
    ''' Prepares a new record: H26 flag, today's date as plan change date, and the base instruction
    ''' info.
    ''' </summary>
    Public Overrides Sub Invoke新規ボタンクリック後の処理()
        MyBase.Invoke新規ボタンクリック後の処理()
        '==================================================================
        'IsH26年度版様式で作成を連想
        Me.mData.IsH26年度版様式 = Me.mIsH26年度版様式で作成

        Me.クライアントForm.DateS計画変更日._My日付 = Today


        Me.mData._pBase指示書情報 = Me.pBase指示書情報

        Dim blIs精神指示書 As Boolean
        With Me.クライアントForm
            blIs精神指示書 = False
            ' The instruction kind decides psychiatric versus normal; for any other kind,
            ' m新規作成時の区分指定 "1" means psychiatric and "0" or any other value means normal.
            If Me.pBase指示書情報._m指示書区分 = My訪問看護指示期間.en訪問看護指示書区分.精神指示書 Then
                blIs精神指示書 = True
            ElseIf Me.pBase指示書情報._m指示書区分 = My訪問看護指示期間.en訪問看護指示書区分.通常指示書 Then
                blIs精神指示書 = False
            Else
                Select Case Me.m新規作成時の区分指定
                    Case CStr(0)
                        blIs精神指示書 = False
                    Case CStr(1)
                        blIs精神指示書 = True
                End Select
            End If


            If blIs精神指示書 = True Then
                .chk精神_計画書.Checked = True
                Call クライアントForm_精神ChecedChanged(.chk精神_計画書, Nothing)
                Call s_Disable区分s()
                .lbl区分.Text = "精神計画書"
            Else
                .chk精神_計画書.Checked = False
                Call クライアントForm_精神ChecedChanged(.chk精神_計画書, Nothing)
                Call s_Disable区分s()
                .lbl区分.Text = "計画書"
            End If
            ' Sets the instruction period label from the new record's instruction key.
            Call s_Set指示期間Label(Me.mData._pBase指示書情報.PK_指示書基準, False, True)

            If 0 < InStr(Me.画面_指示書種類ラベル.Text, "特別") Then
                Me.画面_区分ラベル.Visible = True
            Else
                Me.画面_区分ラベル.Visible = False
            End If
            .pnl計画書.Focus()
        End With
    End Sub

    ''' <summary>
    ''' Disables and hides the psychiatric checkbox, so the kind can't be changed by hand and is
    ''' shown only as label text.
    ''' </summary>
    Private Sub s_Disable区分s()
        With Me.クライアントForm
            .chk精神_計画書.Enabled = False
            .chk精神_計画書.Visible = False
            .lbl区分.Refresh()
        End With
    End Sub


    ''' <summary>
    ''' After the base user change, both child list boxes, the year-month selection and both key
    ''' counters are cleared.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click後_利用者Change()
        MyBase.カテゴリ別共通リスト_Click後_利用者Change()
        With Me.クライアントForm
            .List登録済_問題点解決策.Items.Clear()
            .List登録済_問題点解決策.Refresh()
            .cmb対象年月data.SelectedIndex = -1
        End With

        Me._New問題cnt = 0 'クラス内　内部キー生成 Counter

        With Me.クライアントForm
            .List登録済_処置の内容.Items.Clear()
            .List登録済_処置の内容.Refresh()
        End With
        Me._New処置の内容cnt = 0
    End Sub

    ''************************************************************************
    ''********* テンプレート
    ''************************************************************************
    Public Overrides Sub クライアントform_対象年月MouseUp(ByVal sender As Object, ByVal e As System.EventArgs)
        With Me.クライアントForm
            Dim openStr As String = "計画対象年月" & Chr(13) & Chr(10) & _
                "を対象に絞り込みます"
            ' Shows the tooltip for 10000 ms, that is 10 seconds.
            .ToolTip1.Show(openStr, Me.画面_cmb対象年月, 10000)
        End With
    End Sub

    ''' <summary>
    ''' The panel stays disabled when no plan is selected, meaning mSelIndex is -1.
    ''' </summary>
    Public Overrides Sub クライアントform_年月SelectedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.クライアントform_年月SelectedChanged(sender, e)
        '選択中の計画書なしの場合は未編集
        Me.クライアントForm.pnl計画書.Enabled = (-1 <> Me.mSelIndex)
    End Sub

#Region "処置の内容"
    ''' <summary>
    ''' Mirrors the problem/solution register handler: the counter is raised past the largest
    ''' existing key, then a confirmed dialog adds an encoded item with a new GUID.
    ''' </summary>
    Private Sub クライアントForm_処置の内容_登録Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.mData._pCls処置の内容リスト Is Nothing Then Me.mData._pCls処置の内容リスト = New List(Of cデータ_提供サービス計画書_訪問看護計画書_処置の内容)
        For Each dt処置の内容 As cデータ_提供サービス計画書_訪問看護計画書_処置の内容 In Me.mData._pCls処置の内容リスト
            If dt処置の内容.PK_処置の内容 < Me._New処置の内容cnt Then Continue For
            Me._New処置の内容cnt = dt処置の内容.PK_処置の内容 + 1
        Next
        Dim dlg As New dlg訪問看護計画書_処置の内容
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim new処置の内容 As New cデータ_提供サービス計画書_訪問看護計画書_処置の内容( _
                System.Guid.NewGuid().ToString, fc.s文字関係.EncodeChar(dlg.Ttxt処置の内容.Text, True), fc.s文字関係.EncodeChar(dlg.Ttxt衛生材料等.Text, True), fc.s文字関係.EncodeChar(dlg.Ttxt必要量.Text, True), Me._New処置の内容cnt)
            new処置の内容._IsUpdate = True '新規追加の場合のみ呼び出し
            Me.mData._pCls処置の内容リスト.Add(new処置の内容)
            Me._New処置の内容cnt += 1 '内部キー生成 Counter

            Me.IsUpdate = True
            Call クライアントForm_処置の内容_Added()
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the problem/solution edit, without a date; an item whose PK is Int32.MinValue
    ''' takes the next counter value.
    ''' </summary>
    Private Sub クライアントForm_処置の内容_編集Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim dlg As dlg訪問看護計画書_処置の内容
        With Me.クライアントForm
            If .List登録済_処置の内容.SelectedItem IsNot Nothing Then
                dlg = New dlg訪問看護計画書_処置の内容
                dlg.m_SetData(.Ttxt4_1処置の内容._MyText, .Ttxt4_2衛生材料等._MyText, .Ttxt4_3必要量._MyText)
                If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    If TypeOf .List登録済_処置の内容.SelectedItem Is cComboData Then
                        Dim selItem As cComboData = DirectCast(.List登録済_処置の内容.SelectedItem, cComboData)
                        For Each item処置の内容 As cデータ_提供サービス計画書_訪問看護計画書_処置の内容 In Me.mData._pCls処置の内容リスト
                            If item処置の内容.更新キー <> selItem.内部キー Then Continue For
                            With item処置の内容
                                If .PK_処置の内容 = Int32.MinValue Then
                                    .PK_処置の内容 = Me._New処置の内容cnt
                                    Me._New処置の内容cnt += 1
                                End If
                                .p処置の内容 = dlg.Ttxt処置の内容.Text
                                .p衛生材料等 = dlg.Ttxt衛生材料等.Text
                                .p必要量 = dlg.Ttxt必要量.Text
                                ._IsUpdate = True
                            End With
                        Next
                        Me.IsUpdate = True
                        Call クライアントForm_処置の内容_Added()
                    End If
                End If
            Else
                MsgBox("編集する処置の内容を選択してください")
            End If
        End With
    End Sub


    ''' <summary>
    ''' Same sizing rule as the problem/solution list: up to four items use the fixed height of 52.
    ''' </summary>
    Private Sub クライアントForm_処置の内容_ResizeList()
        With Me.クライアントForm
            'リストボックスの表示されるリストアイテム数　標準4　
            If 4 < .List登録済_処置の内容.Items.Count Then
                .List登録済_処置の内容.Height = .List登録済_処置の内容.PreferredHeight
            Else
                .List登録済_処置の内容.Height = 52
            End If
        End With
        Call クライアントForm_処置の内容_TextSizeChanged_Left(Nothing, Nothing)
    End Sub

    Private Sub クライアントForm_処置の内容_Added()
        With Me.クライアントForm
            .List登録済_処置の内容.Items.Clear()
            Dim ary処置の内容() As cデータ_提供サービス計画書_訪問看護計画書_処置の内容 = Me.mData._pCls処置の内容リスト.ToArray
            Array.Sort(ary処置の内容, New cCashComparer(Of cデータ_提供サービス計画書_訪問看護計画書_処置の内容)(en.ソート順.昇順))
            Me.mData._pCls処置の内容リスト = New List(Of cデータ_提供サービス計画書_訪問看護計画書_処置の内容)(ary処置の内容)
            Dim i番号 As Integer = 0
            For Each item処置の内容 As cデータ_提供サービス計画書_訪問看護計画書_処置の内容 In Me.mData._pCls処置の内容リスト
                i番号 += 1
                ' Row text is the number padded to three characters, the treatment and materials
                ' columns, fourteen spaces, then the amount column.
                Dim strメニュー As String _
                        = CType(i番号, String) _
                         & fc.s文字関係.RepeatString(3 - Len(CType(i番号, String)), " ") _
                        & Me.dispListView(item処置の内容.p処置の内容) _
                         & Me.dispListView(item処置の内容.p衛生材料等) _
                         & "              " _
                         & Me.dispListView(item処置の内容.p必要量)
                If .List登録済_処置の内容.Items.Contains(strメニュー) = False Then _
                        .List登録済_処置の内容.Items.Add(New cComboData(strメニュー, item処置の内容.更新キー))

                item処置の内容.pNo = i番号
            Next
            Call クライアントForm_処置の内容_ResizeList()

            .Ttxt4_1処置の内容.Refresh()
            .Ttxt4_2衛生材料等.Refresh()
            .Ttxt4_3必要量.Refresh()
            .List登録済_処置の内容.Refresh()

            ' As with the problem/solution list, showing items locks the target year-month combo.
            Me.画面_cmb対象年月.Enabled = False
        End With

        ' The warning appears after the list has been rebuilt and uses the same maximum as the
        ' problem/solution section.
        Dim 行数 As Integer = mData.f_Count処置の内容_印刷行数(Me.mData._pCls処置の内容リスト)
        Dim 最大_印刷可能行数 As Integer = Me.mData._p最大_印刷可能行数 - 0

        If 最大_印刷可能行数 < 行数 Then
            MsgBox("行数が多すぎるため、正しく印刷できません。" & Chr(13) & Chr(10) _
                & "「" & Me.クライアントForm.grp4処置の内容.Text & "」の行数を " _
                        & CType(行数 - 最大_印刷可能行数, String) & " 行減らしてください。")
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the problem/solution delete: after confirmation the selected item moves to the
    ''' delete list.
    ''' </summary>
    Private Sub クライアントForm_処置の内容_削除Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.mData._pCls_DELETE処置の内容リスト Is Nothing Then Me.mData._pCls_DELETE処置の内容リスト = New List(Of cデータ_提供サービス計画書_訪問看護計画書_処置の内容)
        With Me.クライアントForm
            If .List登録済_処置の内容.SelectedItem IsNot Nothing Then
                If MsgBox("選択した処置の内容を削除してよろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    If TypeOf .List登録済_処置の内容.SelectedItem Is cComboData Then
                        Dim selItem As cComboData = DirectCast(.List登録済_処置の内容.SelectedItem, cComboData)
                        For Each item処置の内容 As cデータ_提供サービス計画書_訪問看護計画書_処置の内容 In Me.mData._pCls処置の内容リスト
                            If item処置の内容.更新キー = selItem.内部キー Then
                                Me.mData._pCls処置の内容リスト.Remove(item処置の内容)
                                Me.mData._pCls_DELETE処置の内容リスト.Add(item処置の内容)
                                ' Leaving right after Remove keeps the List enumerator from
                                ' throwing on the next step.
                                Exit For
                            End If
                        Next
                        Me.IsUpdate = True
                        Call クライアントForm_処置の内容_Added()
                    End If
                Else
                    Exit Sub
                End If

            Else
                MsgBox("削除する処置の内容を選択してください")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Copies the decoded fields of the selected treatment item into the read-only preview fields.
    ''' </summary>
    Private Sub クライアントForm_処置の内容_SelectChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim selItem As cComboData
        With Me.クライアントForm
            If TypeOf .List登録済_処置の内容.SelectedItem Is cComboData Then
                selItem = DirectCast(.List登録済_処置の内容.SelectedItem, cComboData)
                For Each item処置の内容 As cデータ_提供サービス計画書_訪問看護計画書_処置の内容 In Me.mData._pCls処置の内容リスト
                    If item処置の内容.更新キー = selItem.内部キー Then
                        .Ttxt4_1処置の内容._MyText = fc.s文字関係.DecodeChar(item処置の内容.p処置の内容, True)
                        .Ttxt4_2衛生材料等._MyText = fc.s文字関係.DecodeChar(item処置の内容.p衛生材料等, True)
                        .Ttxt4_3必要量._MyText = fc.s文字関係.DecodeChar(item処置の内容.p必要量, True)
                        .Ttxt4_1処置の内容.Refresh()
                        .Ttxt4_2衛生材料等.Refresh()
                        .Ttxt4_3必要量.Refresh()
                        Exit Sub
                    End If
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Places the treatment and notes groups; it does nothing while the base is clearing the screen
    ''' or copying data to it.
    ''' </summary>
    Private Sub クライアントForm_処置の内容_TextSizeChanged_Left(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.mIsInvokeClearDataの処理中 OrElse _
                 Me.mIsInvokeData2Screenの処理中 Then Return

        Dim Is_H26年度版様式で作成 As Boolean = Me.mIsH26年度版様式で作成
        With Me.クライアントForm
            ' H26 records show groups 3 and 4 and put the treatment yes/no group at the same Top
            ' as the goal group. Other formats hide both groups and move notes up to the goal
            ' group's Top.
            If Is_H26年度版様式で作成 Then
                .grp3衛生材料が必要な処置の有無.Visible = True
                .grp4処置の内容.Visible = True
                .grp3衛生材料が必要な処置の有無.Top = .grp1看護リハビリの目標.Top
                .grp4処置の内容.Top = .grp3衛生材料が必要な処置の有無.Top + .grp3衛生材料が必要な処置の有無.Height + 10
                .btn削除_処置の内容.Top = .List登録済_処置の内容.Top + .List登録済_処置の内容.Height + 5
                .btn編集_処置の内容.Top = .btn削除_処置の内容.Top
                .btn登録_処置の内容.Top = .btn削除_処置の内容.Top
                .TableLayoutPanel2.Top = .btn登録_処置の内容.Top + 35
                ' The tallest of the three treatment text boxes sets how far below the table the
                ' notes group must start.
                Dim intTaxt_bottomIchi As Integer = Math.Max(.Ttxt4_1処置の内容.Height, .Ttxt4_2衛生材料等.Height)
                intTaxt_bottomIchi = Math.Max(intTaxt_bottomIchi, .Ttxt4_3必要量.Height)
                ' Example: treatment group Top 300, table Top 120 and tallest box 60 give 300 +
                ' (120 + 60 + 36) + 30 = 546.
                .grp3備考.Top = (.grp4処置の内容.Top) + (.TableLayoutPanel2.Top + intTaxt_bottomIchi + 36) + 30 '2行開けて
                ' Only the first character of the notes caption is replaced, so the section number
                ' follows the format while the rest of the caption stays unchanged.
                .grp3備考.Text = "５" & Mid(.grp3備考.Text, 2)
            Else
                .grp3衛生材料が必要な処置の有無.Visible = False
                .grp4処置の内容.Visible = False
                .grp3備考.Top = .grp1看護リハビリの目標.Top
                .grp3備考.Text = "３" & Mid(.grp3備考.Text, 2)
            End If

            .lbl処置の内容_行数.Top = .btn登録_処置の内容.Top
            .lbl処置の内容_最大行数.Top = .lbl処置の内容_行数.Top
            Dim 最大_印刷可能行数 As Integer = Me.mData._p最大_印刷可能行数 - 0
            .lbl処置の内容_最大行数.Text = "/ 最大 " & CType(最大_印刷可能行数, String) & " 行"
            .lbl処置の内容_行数.ForeColor = Color.Black
            If Me.mData._pCls処置の内容リスト Is Nothing OrElse 0 = Me.mData._pCls処置の内容リスト.Count Then
                .lbl処置の内容_行数.Text = "-- 行"
            Else
                Dim 行数 As Integer = mData.f_Count処置の内容_印刷行数(Me.mData._pCls処置の内容リスト)
                .lbl処置の内容_行数.Text = String.Format("{0,2}", 行数) + " 行"
                If 最大_印刷可能行数 < 行数 Then .lbl処置の内容_行数.ForeColor = Color.DarkRed
            End If
        End With
    End Sub
#End Region
End Class
