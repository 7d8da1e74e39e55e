''' <summary>
''' Drives the visiting-nursing instruction screen. It owns the form and mirrors a single data
''' object, mData, to and from its controls. One form hosts three layouts (normal, special and
''' psychiatric), and the visible one follows mData._m指示書区分; shared controls such as the period
''' picker, the diagnosis block, the medication group and the doctor group are moved between the
''' three panels when the type changes. The overrides plug into the base screen's list, load, clear,
''' save, new and delete steps. Medication rows live in mData._pCls薬剤リスト, are edited through a
''' dialog and are mirrored into a fixed-width list box; removed rows are moved to
''' _pClsDELETE_薬剤リスト, and _New薬剤cnt hands out PK_薬剤 numbers. Size-changed handlers restack the
''' group boxes of each column whenever a growing text box changes height, and a shared helper
''' writes a user's latest instruction period back to M_利用者_個人.
''' </summary>
Public Class c提供サービス計画書_訪問看護指示書
    Inherits c提供サービス計画_訪問看護Renew_画面_基本Class

    ''' <summary>
    ''' Holds Nothing until Create印刷処理クラスインスタンス runs; the 印刷処理クラス property hands this instance out.
    ''' </summary>
    Dim m印刷処理クラス As Abstract提供サービス計画書_印刷_訪問看護_指示書以降
    ''' <summary>
    ''' Rebuilt from mViewList on each print-instance creation. The DirectCast there throws if
    ''' mViewList holds any other data type.
    ''' </summary>
    Dim MyList As New List(Of cデータ_提供サービス計画書_訪問看護指示書)
    ''' <summary>
    ''' The same table name feeds the list query, the context menu, the data object and the shared
    ''' period helper s_Set最新指示書期間.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "T_サービス計画_提供_訪問看護指示書"

#Region "変数"

    ''' <summary>
    ''' Created in the constructor and set to Nothing by クライアントForm_Nothing. Every 画面_* property
    ''' below dereferences it, so those properties fail once it has been cleared.
    ''' </summary>
    Private WithEvents クライアントForm As f提供サービス計画書_訪問看護指示書
    ''' <summary>
    ''' A single instance is created in the constructor and reused for every instruction the user
    ''' selects. Its two medication lists must exist before InvokeClearData calls Clear on them.
    ''' </summary>
    Dim mData As cデータ_提供サービス計画書_訪問看護指示書

    ''' <summary>
    ''' Next PK_薬剤 value to assign. It is reset to 0 on clear, on a user change and on a list
    ''' selection, and is raised past the highest existing key before a row is added.
    ''' </summary>
    Dim mNew薬剤cnt As Integer
    Dim mStr薬剤リスト As List(Of String)


#End Region

#Region "印刷"
    ''' <summary>
    ''' Copies mViewList into MyList and then builds the print object. mData.指示書番号 is read at this
    ''' moment, so the print targets whichever instruction is loaded when this runs, together with
    ''' the instruction list mShizisyoList.
    ''' </summary>
    Protected Overrides Sub Create印刷処理クラスインスタンス()
        MyList.Clear()
        For Each Data As cデータ_基本 In mViewList
            MyList.Add(DirectCast(Data, cデータ_提供サービス計画書_訪問看護指示書))
        Next
        m印刷処理クラス = New c提供サービス計画書_印刷_訪問看護_指示書以降_指示書(クライアントForm _
                                                                           , mFirstCare_共通情報.Selected利用者Key _
                                                                           , mKihonList _
                                                                           , mSelIndex _
                                                                           , mData _
                                                                           , mData.指示書番号 _
                                                                           , "訪問看護指示書" _
                                                                           , mShizisyoList)

    End Sub
    Protected Overrides ReadOnly Property 印刷処理クラス As I印刷_計画書系_基本
        Get
            Return m印刷処理クラス
        End Get
    End Property

    ''' <summary>
    ''' Left empty, so opening the print dialog triggers no extra work on this screen.
    ''' </summary>
    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(sender As Object, e As System.EventArgs)

    End Sub

#End Region



    ''' <summary>  　自身をクライアントフォームから消去　</summary>
    ''' 
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    ''' <summary>クライアント画面　取得 </summary>

    Public Overrides ReadOnly Property 画面_提供_Form() As Form
        Get
            Return クライアントForm

        End Get

    End Property

    Public Overrides ReadOnly Property 画面_提供_利用者パネル() As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_提供_DataSelectList() As ComboBox
        Get
            Return クライアントForm.cmb指示書リスト
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_提供_Pagebuttons() As My提供サービス計画書ページ切り替え_訪問看護
        Get
            Return クライアントForm.My提供サービス計画書ページ切り替え_訪問看護1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_cmb対象年月() As ComboBox
        Get
            Return クライアントForm.cmb対象年月
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing, so callers of this property must cope with a missing label on this screen.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_指示期間ラベル() As Label
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing as well; callers must cope with a missing label.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_指示書種類ラベル() As Label
        Get
            Return Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_区分ラベル() As Label
        Get
            Return クライアントForm.lbl区分
        End Get
    End Property

    ''' <summary>
    ''' Private wrapper over mNew薬剤cnt with no range check. It can go back to 0 at any reset.
    ''' </summary>
    Private Property _New薬剤cnt() As Integer
        Get
            Return mNew薬剤cnt
        End Get
        Set(value As Integer)
            mNew薬剤cnt = value
        End Set
    End Property

    ''' <summary>
    ''' The order of steps matters here. The form must exist before 画面_提供_Pagebuttons is read, the
    ''' control list must exist before the data object, and handlers are attached only after the
    ''' medication group has been re-parented.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        ' Restores the instruction index kept at module level. クライアントForm_DataListSelected writes
        ' it back, so reopening the screen returns to the same entry.
        mSelIndex = mBrivariaModule.m提供計画書_指示書SelectedIndex

        クライアントForm = New f提供サービス計画書_訪問看護指示書
        ReDim m無視するコントロール(0)  'フォームのコントロールをロックするときに無視するコントロール.
        ' This property reads クライアントForm, so this line has to follow the form's creation above.
        m無視するコントロール(0) = Me.画面_提供_Pagebuttons


        ' Registers the new form with Run and flags its load as complete before any data is bound.
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        ' A single control list is passed both to SetContextMenu and to the data constructor, so
        ' the menu and mData bind to the same controls.
        Dim controlList As List(Of cItemData) = MyBase.CreateControlList()
        クライアントForm.cmb対象年月.Tag = ""

        bcInitCombo(クライアントForm.cmb対象年月)


        mBrivariaModule.SetContextMenu(DB_TBL_NAME, controlList, "")
        ' mData is built against controlList and DB_TBL_NAME; the data mapping for the controls
        ' comes from here.
        mData = New cデータ_提供サービス計画書_訪問看護指示書(controlList, DB_TBL_NAME)

        With クライアントForm

            ' The page-switch control receives its tab number from Run.MinorNo.
            .My提供サービス計画書ページ切り替え_訪問看護1.タブシート_番号 = Run.MinorNo
            .My医療主たる傷病_指示書.grp主たる傷病名.Text = "２．主たる傷病名"

            ' Starts the medication group inside the normal layout's current-state group. The
            ' psychiatric switch handler later moves it into grp精神_現在の状況, and the normal handler
            ' moves it back.
            .grp通常_現在の状況.Controls.Add(.grp4薬剤情報)
            .grp4薬剤情報.Parent = .grp通常_現在の状況
            .List登録済_薬剤情報.Items.Clear()
            If fc._IsDebug Then PropLog.Debugログ出力("訪問看護指示書＞画面クラス薬剤リストクリア(new)：" & mData.FK_利用者 & "(" & mData.利用者_氏名 & ") PK_指示書：" & mData.PK_指示書基準)

            .List登録済_薬剤情報.Refresh()

            ' Both oxygen inputs accept at most 5 characters.
            .MyNum酸素療法_値.TextBox1.MaxLength = 5
            .MyNum酸素療法_値_範囲終了.TextBox1.MaxLength = 5
            .RadioButton32.TabStop = True

        End With
        ' s_Disable区分s shows lbl区分, and the next line hides it again. On a fresh screen, neither
        ' the type buttons nor the label are visible until a record is loaded or created.
        Me.AddHandler_Sub()
        Me.s_Disable区分s()
        クライアントForm.lbl区分.Visible = False

        ' No medication rows belong to this screen yet, so numbering starts from 0.
        _New薬剤cnt = 0
    End Sub

    ''' <summary>
    ''' Exposes mData through the base data type for the base class's shared logic.
    ''' </summary>
    Public Overrides ReadOnly Property PropData As cデータ_基本
        Get
            Return mData
        End Get
    End Property


    ''' <summary>
    ''' Calls the base wiring first and then adds this screen's handlers. Each call attaches every
    ''' handler again, so the method has to run once per form; running it twice would fire each
    ''' handler twice.
    ''' </summary>
    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        With クライアントForm
            ' The three type buttons switch layouts. Once s_Disable区分s has run they are disabled
            ' and hidden.
            AddHandler .btn通常指示書._MyClick, AddressOf クライアントForm_通常指示書Click
            AddHandler .btn特別指示書._MyClick, AddressOf クライアントForm_特別指示書Click
            AddHandler .btn精神指示書._MyClick, AddressOf クライアントForm_精神指示書Click


            ' Left-column text boxes of the normal layout. Any height change restacks the whole
            ' column through クライアントForm_TextSizeChanged_Left.
            AddHandler .Ttxt3病状治療状態.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left
            AddHandler .Ttxt4_1用量.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left
            AddHandler .Ttxt4_2用法.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left
            AddHandler .Ttxt4_3期間.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left
            AddHandler .Ttxt4_4備考.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left

            ' Right-column text boxes of the normal layout, restacked by
            ' クライアントForm_TextSizeChanged_Right, which also places the doctor group.
            AddHandler .Ttxt8留意事項_療養生活指導上.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right
            AddHandler .Ttxt8留意事項_リハビリテーション.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right
            AddHandler .Ttxt8留意事項_褥瘡の処置.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right
            AddHandler .Ttxt8留意事項_医療機器等の操作援助など.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right
            AddHandler .Ttxt8留意事項_その他.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right
            AddHandler .Ttxt9在宅患者点滴注射に関する指示.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right
            AddHandler .Ttxt10緊急時の連絡法.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right
            AddHandler .Ttxt11不在時の対処法.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right
            AddHandler .Ttxt12特記すべき留意事項_指示書.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right
            AddHandler .Ttxt13他のステーション名.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right
            AddHandler .Ttxt訪問介護事業所名.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right

            ' The special layout's left and right columns each have their own restack routine.
            AddHandler .Ttxt特別2_病状主訴.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left_特別
            AddHandler .Ttxt特別3_留意事項及び指示事項.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left_特別

            AddHandler .Ttxt特別4_点滴注射指示内容.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right_特別
            AddHandler .Ttxt特別5_緊急時の連絡先等.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right_特別

            ' Psychiatric layout columns. The normal Left routine also redirects here when the
            ' type is psychiatric.
            AddHandler .Ttxt精神3_病状治療状態.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left_精神
            AddHandler .Ttxt精神5_病識.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left_精神

            AddHandler .Ttxt精神7_治療の目標.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right_精神
            AddHandler .Ttxt精神8_1_生活習慣リズム.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right_精神
            AddHandler .Ttxt精神8_2_生活技術等.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right_精神
            AddHandler .Ttxt精神8_3_対人関係.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right_精神
            AddHandler .Ttxt精神8_4_社会資源活用.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right_精神
            AddHandler .TTxt精神8_5_薬物療法継続への援助.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right_精神
            AddHandler .TTxt精神8_6_身体合併症の発症悪化の防止.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right_精神
            AddHandler .Ttxt精神8_7_その他.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right_精神
            AddHandler .Ttxt精神9_緊急時の連絡先.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right_精神
            AddHandler .Ttxt精神10_不在時の対応法.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right_精神
            AddHandler .Ttxt精神11_特記すべき留意事項.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Right_精神


            ' The period and diagnosis controls raise custom events. Small wrappers route these
            ' into Event_値変更, which flags the change and locks the month combo.
            AddHandler .My訪問看護指示期間._MyValueChanded, AddressOf クライアントForm_My指示書期間Changed

            AddHandler .My医療主たる傷病_指示書._MyValueChanged, AddressOf クライアントForm_My主たる傷病Changed

            AddHandler .btn登録_薬剤情報.Click, AddressOf クライアントForm_薬剤_登録Click
            AddHandler .btn編集_薬剤情報.Click, AddressOf クライアントForm_薬剤_編集Click
            AddHandler .btn削除_薬剤情報.Click, AddressOf クライアントForm_薬剤_削除Click
            AddHandler .List登録済_薬剤情報.SelectedIndexChanged, AddressOf クライアントForm_薬剤_SelectChanged

            AddHandler .btn主治医情報取得.Click, AddressOf クライアントForm_主治医情報取得Click
            ' Changing either oxygen value counts as a data change.
            AddHandler .MyNum酸素療法_値.TextBox1.TextChanged, AddressOf Event_値変更
            AddHandler .MyNum酸素療法_値_範囲終了.TextBox1.TextChanged, AddressOf Event_値変更

            ' The oxygen boxes also feed s_changed医療機器, so each oxygen TextChanged runs two
            ' handlers: the change flag first, then the checkbox sync.
            AddHandler .MyNum酸素療法_値.TextBox1.TextChanged, AddressOf s_changed医療機器
            AddHandler .MyNum酸素療法_値_範囲終了.TextBox1.TextChanged, AddressOf s_changed医療機器
            ' Each field below implies a device checkbox or an "有り" radio. s_changed医療機器 ticks or
            ' clears that box from the field contents.
            AddHandler .rdo胃瘻_経管栄養.CheckedChanged, AddressOf s_changed医療機器
            AddHandler .txt経管栄養_サイズ.TextChanged, AddressOf s_changed医療機器
            AddHandler .MyNum経管栄養_値.TextBox1.TextChanged, AddressOf s_changed医療機器
            AddHandler .txt留置カテーテル_サイズ.TextChanged, AddressOf s_changed医療機器
            AddHandler .MyNum留置カテーテル_交換頻度.TextBox1.TextChanged, AddressOf s_changed医療機器
            AddHandler .rdo陰圧式_人工呼吸器.CheckedChanged, AddressOf s_changed医療機器
            AddHandler .txt人工呼吸器_設定.TextChanged, AddressOf s_changed医療機器
            AddHandler .txt器官カニューレ_サイズ.TextChanged, AddressOf s_changed医療機器
            AddHandler .txtドレーン_部位.TextChanged, AddressOf s_changed医療機器
            AddHandler .txtその他_医療機器.TextChanged, AddressOf s_changed医療機器
            ' The two name fields below drive the "有り" radios for another station and a care
            ' office rather than a device checkbox.
            AddHandler .Ttxt13他のステーション名.TextChanged, AddressOf s_changed医療機器
            AddHandler .Ttxt訪問介護事業所名.TextChanged, AddressOf s_changed医療機器

        End With

    End Sub

    ''' <summary>
    ''' Works out which device group changed from the sender's name, then recomputes that group's
    ''' checkbox from all of its detail fields. It does nothing while _IsMyプログラム開始中 is set, so
    ''' loading data does not rewrite the stored checkboxes.
    ''' </summary>
    Private Sub s_changed医療機器(sender As Object, e As System.EventArgs)

        If Me._IsMyプログラム開始中 Then Exit Sub
        ' Placeholder controls keep .Name at "" instead of Nothing when the sender is of the other
        ' type. InStr on "" returns 0, so those branches simply fail to match.
        Dim sndTextBox As New TextBox
        Dim s2 As String = ""
        Dim SNDradio As New RadioButton
        With クライアントForm

            If TypeOf (sender) Is TextBox Then
                sndTextBox = DirectCast(sender, TextBox)
                s2 = sndTextBox.Name
                ' Numeric inputs raise the event from their inner "TextBox1". The parent's name
                ' (for example MyNum酸素療法_値) is used instead, so the keyword tests below can match.
                If s2 = "TextBox1" Then
                    s2 = sndTextBox.Parent.Name
                End If

            ElseIf TypeOf (sender) Is RadioButton Then
                SNDradio = DirectCast(sender, RadioButton)
            End If


            ' Branches are tested in order and the first keyword found wins. A radio sender leaves
            ' s2 at "", so only the SNDradio.Name tests can match it. For example, txtその他_医療機器
            ' fails every earlier keyword and lands in the "その他" branch.
            If InStr(s2, "酸素療法") > 0 Then
                ' Oxygen stays ticked while either the start value or the range end has text.
                ' Clearing both unticks it.
                .chk酸素療法.Checked = If(.MyNum酸素療法_値.TextBox1.Text = "" AndAlso .MyNum酸素療法_値_範囲終了.TextBox1.Text = "", False, True)

            ElseIf InStr(s2, "カテーテル") > 0 OrElse InStr(s2, "ドレーン") > 0 Then
                ' The drain site shares the catheter checkbox. It is ticked when the size, the
                ' drain site or the exchange frequency is non-empty.
                .chk留置カテーテル.Checked = If(.txt留置カテーテル_サイズ.Text = "" AndAlso .txtドレーン_部位.Text = "", If(.MyNum留置カテーテル_交換頻度.TextBox1.Text = "", False, True), True)

            ElseIf InStr(s2, "経管栄養") > 0 OrElse InStr(SNDradio.Name, "経管栄養") > 0 Then
                ' Tube feeding is ticked when either route radio is on. Otherwise it is ticked if
                ' the size text or the numeric value is non-empty.
                .chk経管栄養.Checked = If(.rdo経鼻_経管栄養.Checked OrElse .rdo胃瘻_経管栄養.Checked, True, If(.txt経管栄養_サイズ.Text = "", If(.MyNum経管栄養_値.TextBox1.Text = "", False, True), True))


            ElseIf InStr(s2, "人工呼吸器") > 0 OrElse InStr(SNDradio.Name, "人工呼吸器") > 0 Then
                ' The ventilator is ticked when either pressure radio is on, or otherwise when the
                ' settings text is non-empty.
                .chk人工呼吸器.Checked = If(.rdo陽圧式_人工呼吸器.Checked OrElse .rdo陰圧式_人工呼吸器.Checked, True, If(.txt人工呼吸器_設定.Text = "", False, True))

            ElseIf InStr(s2, "器官カニューレ") > 0 Then
                .chk器官カニューレ.Checked = If(.txt器官カニューレ_サイズ.Text = "", False, True)

            ElseIf InStr(s2, "その他") > 0 Then
                .chkその他_医療機器.Checked = If(.txtその他_医療機器.Text = "", False, True)

            ElseIf InStr(s2, "他のステーション") > 0 Then
                ' Reads _MyText from the custom text box; an empty string clears the "有り" radio.
                .rdo有り_他のステーション.Checked = If(.Ttxt13他のステーション名._MyText = "", False, True)

            ElseIf InStr(s2, "介護事業所") > 0 Then
                .rdo有り_介護事業所.Checked = If(.Ttxt訪問介護事業所名._MyText = "", False, True)
            End If

        End With
    End Sub

    ''' <summary>
    ''' Copies the attending doctor's details from the basic-information record this instruction is
    ''' linked to. If FK_計画基準 is still Integer.MinValue, it is first taken from pBase基本情報 when that
    ''' is set. If no record in mKihonList matches, the form is left unchanged.
    ''' </summary>
    Private Sub クライアントForm_主治医情報取得Click(sender As Object, e As System.EventArgs)
        If Integer.MinValue = mData.FK_計画基準 Then
            If pBase基本情報 IsNot Nothing Then mData.FK_計画基準 = pBase基本情報.PK_計画基準
        End If

        ' The typed loop variable converts each element of mKihonList, so any element of another
        ' type would throw here.
        For Each d As cデータ_提供サービス計画書_基本情報_訪問看護 In mKihonList
            If d.PK_計画基準 = mData.FK_計画基準 Then
                With Me.クライアントForm
                    .hist指示医師_病院名._Myデータ取得または設定 = d.主治医_病院名1
                    .txt指示医師_病院名２.Text = d.主治医_病院名2
                    .hist指示医師名._Myデータ取得または設定 = d.主治医_医師名
                    .tel指示医師._My電話番号 = d.主治医_TEL
                    .fax指示医師._My電話番号 = d.主治医_FAX
                    .zip主治医._My郵便番号 = d.主治医住所_郵便番号
                    .hist都道府県_主治医._Myデータ取得または設定 = d.主治医住所_都道府県
                    .hist市区町村_主治医._Myデータ取得または設定 = d.主治医住所_市区町村
                    .txt指示医師_住所その他.Text = d.主治医住所_その他
                End With
                ' Stops at the first matching record; later duplicates of the same PK_計画基準 are
                ' ignored.
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Makes sure both medication lists exist before the base start-up runs, because
    ''' InvokeClearData calls Clear on both. The delete list is created only together with the main
    ''' list.
    ''' </summary>
    Public Overrides Sub クライアントForm_Myプログラム開始()
        If mData._pCls薬剤リスト Is Nothing Then
            mData._pCls薬剤リスト = New List(Of cデータ_提供サービス計画書_訪問看護指示書_薬剤)
            mData._pClsDELETE_薬剤リスト = New List(Of cデータ_提供サービス計画書_訪問看護指示書_薬剤)
        End If
        MyBase.クライアントForm_Myプログラム開始()
    End Sub

#Region "データリスト"

    ''' <summary>
    ''' Loads the current user's instructions into mViewList and fills the selection combo through
    ''' the base class. Quotes in the user key are doubled before being embedded in SQL.
    ''' </summary>
    Public Overloads Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "" _
                                         , Optional ByVal key1 As String = "" _
                                         , Optional ByVal key2 As String = "" _
                                         , Optional ByVal key3 As String = "" _
                                         , Optional ByVal key4 As String = "" _
                                         , Optional ByVal orderStr As String = "")

        Dim WhereText As String = String.Format("[FK_利用者] = '{0}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''"))
        ' When findStr holds a year-month, a record is kept if its instruction period or its drip
        ' period overlaps that month: the period starts on or before the month's last day and ends
        ' on or after its first day. So a period that runs from the previous month into the chosen
        ' month is kept.
        If findStr IsNot Nothing AndAlso "" <> findStr Then
            WhereText &= String.Format("and (([指示書期間_開始] <= '{0}' and  [指示書期間_終了] >= '{1}') or ([点滴期間_開始] <= '{2}' and [点滴期間_終了] >= '{3}'))", fc.d日付関係.西暦YM_Int2Date月末(fc.ToInt(findStr, False)), fc.d日付関係.西暦YM_Int2Date月初(fc.ToInt(findStr, False)), fc.d日付関係.西暦YM_Int2Date月末(fc.ToInt(findStr, False)), fc.d日付関係.西暦YM_Int2Date月初(fc.ToInt(findStr, False)))
        End If
        PropLog.Debugログ出力(" 画面クラス＞InvokeMakeList ： MakeList")
        ' The newest plan number comes first, and within a plan the newest instruction number. The
        ' result replaces mViewList entirely.
        mViewList = cデータ_基本.MakeList(Of cデータ_提供サービス計画書_訪問看護指示書)(DB_TBL_NAME, WhereText, "[計画書番号] desc, [指示書番号] desc", "")
        MyBase.List2MySelectList()

    End Sub

    ''' <summary>
    ''' Runs the base change handling, then disables the month filter so the list cannot be reloaded
    ''' under unsaved edits.
    ''' </summary>
    Public Overrides Sub Event_値変更(ByVal sender As Object, ByVal e As EventArgs)
        MyBase.Event_値変更(sender, e)
        Me.画面_cmb対象年月.Enabled = False

    End Sub

    ''' <summary>１・４しためのプロパティ</summary>
    Public Function f_GetDataBelong対象年月(ByVal iStr対象年月 As String) As Integer()
        If mViewList Is Nothing Then
            If mKihonList Is Nothing Then m_LoadKihonList()
            Me.InvokeMakeList()
        End If
        Dim retv As New List(Of Integer)
        For Each Item As cデータ_基本 In mViewList
            ' Items of any other data type in mViewList are skipped rather than cast.
            If TypeOf (Item) Is cデータ_提供サービス計画書_訪問看護指示書 Then
                Dim Data As cデータ_提供サービス計画書_訪問看護指示書 = DirectCast(Item, cデータ_提供サービス計画書_訪問看護指示書)
                ' These are string comparisons of the converted year-month numbers. They follow
                ' numeric order only while both sides have the same number of digits.
                If CStr(fc.d日付関係.西暦YM_Int(Data.指示書期間_開始)) <= iStr対象年月 AndAlso iStr対象年月 <= CStr(fc.d日付関係.西暦YM_Int(Data.指示書期間_終了)) Then
                    retv.Add(Data.PK_指示書基準)
                ElseIf CStr(fc.d日付関係.西暦YM_Int(Data.点滴期間_開始)) <= iStr対象年月 AndAlso iStr対象年月 <= CStr(fc.d日付関係.西暦YM_Int(Data.点滴期間_終了)) Then
                    retv.Add(Data.PK_指示書基準)
                End If
            End If
        Next
        Return retv.ToArray
    End Function

    ''' <summary>
    ''' Unless a copy is in progress, empties the medication list box and preview and resets
    ''' numbering before the base class loads the newly selected record. During a copy, the copied
    ''' rows stay on screen. Afterwards the index and key are stored at module level for the next
    ''' opening of the screen and for deletion.
    ''' </summary>
    Public Overrides Sub クライアントForm_DataListSelected(sender As Object, e As System.EventArgs)
        If Is複写 Then
        Else
            With クライアントForm
                If .List登録済_薬剤情報 IsNot Nothing Then
                    .List登録済_薬剤情報.Items.Clear()
                    If fc._IsDebug Then PropLog.Debugログ出力("訪問看護指示書＞画面クラス薬剤リストクリア(DataListSelected)：" & mData.FK_利用者 & "(" & mData.利用者_氏名 & ") PK_指示書：" & mData.PK_指示書基準)

                    .txt4_0薬剤名.Text = ""
                    .lbl4_1容量.Text = ""
                    .lbl4_2用法.Text = ""
                    .lbl4_3期間.Text = ""
                    .lbl4_4備考.Text = ""
                    .List登録済_薬剤情報.Refresh()
                End If
            End With
            _New薬剤cnt = 0
        End If
        Call MyBase.クライアントForm_DataListSelected(sender, e)
        mBrivariaModule.m提供計画書_指示書SelectedIndex = mSelIndex

        If Me.画面_DataSelectList.SelectedItem IsNot Nothing Then
            ' The selected key also becomes the deletion key, so a delete issued from elsewhere
            ' targets the record shown here.
            mTelriviaModule.m提供計画書_指示書SelectedKey = DirectCast(Me.画面_DataSelectList.SelectedItem, cComboData).内部キー
            mTelriviaModule.m提供計画書_削除用SelectedKey = mTelriviaModule.m提供計画書_指示書SelectedKey
        End If

    End Sub

#End Region

#Region "データの取扱い"

    ''' <summary>
    ''' Blanks the fields this screen maps itself, empties both medication lists in mData and resets
    ''' numbering and IsUpdate before the base clear runs. Both lists must already exist, which
    ''' クライアントForm_Myプログラム開始 guarantees.
    ''' </summary>
    Public Overrides Function InvokeClearData() As Boolean

        With クライアントForm
            .My訪問看護指示期間.ClearData()
            .My医療主たる傷病_指示書.ClearData()
            .hist精神_施設名._Myデータ取得または設定 = ""
            .MyNum酸素療法_値.TextBox1.Text = ""
            .List登録済_薬剤情報.Items.Clear()
            If fc._IsDebug Then PropLog.Debugログ出力("訪問看護指示書＞画面クラス薬剤リストクリア(InvokeClearData)：" & mData.FK_利用者 & "(" & mData.利用者_氏名 & ") PK_指示書：" & mData.PK_指示書基準)

            ' Resets the preview boxes and labels so no row from the previous record stays
            ' visible.
            Me.s_Reset薬剤プレビューエリア()
            .List登録済_薬剤情報.Refresh()

        End With

        ' Emptying the delete list too means rows removed before the clear are no longer carried
        ' into a later save.
        mData._pCls薬剤リスト.Clear()
        mData._pClsDELETE_薬剤リスト.Clear()
        PropLog.Debugログ出力("データクラス薬剤リストクリア(InvokeClearData)：" & mData.FK_利用者 & "(" & mData.利用者_氏名 & ") PK_指示書：" & mData.PK_指示書基準)


        _New薬剤cnt = 0

        ' Cleared before the base call, so a fresh screen does not count as having unsaved
        ' changes.
        Me.IsUpdate = False

        クライアントForm.RadioButton32.TabStop = True

        Return MyBase.InvokeClearData

    End Function

    ''' <summary>
    ''' Runs the base save first and returns False straight away if it fails, leaving the
    ''' instruction list and the history lists untouched. After a successful save, the diagnosis and
    ''' facility-name histories are stored as well.
    ''' </summary>
    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean

        If False = MyBase.InvokeSaveData(isNew) Then Return False
        ' The print lists the instructions from mShizisyoList, so the one just saved joins it.
        m_LoadShizisyoList()
        With クライアントForm
            .My医療主たる傷病_指示書.SaveData()
            .hist精神_施設名._Myデータ保存("")
        End With


        Return True

    End Function

    ''' <summary>
    ''' After the base load fills mData, switches the layout to the stored type by calling that
    ''' type's click handler directly. It then sets the insurance radios and the fixed label, and
    ''' finally reloads the history combos and the diagnosis block. A type matching none of the
    ''' three disables all three panels.
    ''' </summary>
    Public Overloads Overrides Sub InvokeLoadData(Optional ByVal findStr As String = "")
        PropLog.Debugログ出力(" 画面クラス＞InvokeLoadData")
        Dim oItem As cComboData = DirectCast(クライアントForm.cmb指示書リスト.SelectedItem, cComboData)

        MyBase.InvokeLoadData(findStr)

        With クライアントForm
            If My訪問看護指示期間.en訪問看護指示書区分.通常指示書 = mData._m指示書区分 Then
                クライアントForm_通常指示書Click(.btn通常指示書, Nothing)
                ' Only the exact string "医療" selects medical insurance. Any other value, including
                ' an empty one, shows as care insurance.
                If mData.保険区分 = "医療" Then
                    .rdo介護_訪問看護指示書.Checked = False
                    .rdo医療_訪問看護指示書.Checked = True
                    Me.s_Disable区分s()
                    .lbl区分.Text = "指示書（医療保険）"
                    .lbl区分.Refresh()
                Else
                    .rdo介護_訪問看護指示書.Checked = True
                    .rdo医療_訪問看護指示書.Checked = False
                    Me.s_Disable区分s()
                    .lbl区分.Text = "指示書（介護保険）"
                    .lbl区分.Refresh()

                End If
                .pnl訪問看護指示書.Focus()
            ElseIf My訪問看護指示期間.en訪問看護指示書区分.特別指示書 = mData._m指示書区分 Then

                クライアントForm_特別指示書Click(.btn特別指示書, Nothing)
                .rdo介護_訪問看護指示書.Checked = False
                .rdo医療_訪問看護指示書.Checked = True
                Me.s_Disable区分s()
                .lbl区分.Text = "特別指示書"
                .lbl区分.Refresh()
                .pnl特別訪問看護指示書.Focus()
            ElseIf My訪問看護指示期間.en訪問看護指示書区分.精神指示書 = mData._m指示書区分 Then

                クライアントForm_精神指示書Click(.btn精神指示書, Nothing)
                .rdo介護_訪問看護指示書.Checked = False
                .rdo医療_訪問看護指示書.Checked = True
                Me.s_Disable区分s()
                .lbl区分.Text = "精神指示書"
                .lbl区分.Refresh()
                .pnl精神訪問看護指示書.Focus()
            Else
                クライアントForm.pnl訪問看護指示書.Enabled = False
                クライアントForm.pnl特別訪問看護指示書.Enabled = False
                クライアントForm.pnl精神訪問看護指示書.Enabled = False

            End If


            ' History lists are reloaded after the layout switch, so each combo fills in the panel
            ' where it now sits.
            .hist精神_施設名._Myデータ読込み("")
            .hist指示医師_病院名._Myデータ読込み("")
            .hist指示医師名._Myデータ読込み("")
            .hist都道府県_主治医._Myデータ読込み("")
            .hist市区町村_主治医._Myデータ読込み("")

            .My医療主たる傷病_指示書.s_LoadData()

        End With
    End Sub


    ''' <summary>
    ''' Forwards to Event_値変更 so diagnosis edits mark the record changed and lock the month combo.
    ''' </summary>
    Private Sub クライアントForm_My主たる傷病Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Event_値変更(sender, e)
    End Sub

    Private Sub クライアントForm_My指示書期間Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Event_値変更(sender, e)
    End Sub

    ''' <summary>
    ''' After the base mapping, writes the fields this screen maps itself, loads the medication rows
    ''' and restacks the layout for the current type. It ends by enabling the new button only when a
    ''' user is selected.
    ''' </summary>
    Public Overrides Sub InvokeData2Screen()

        MyBase.InvokeData2Screen()

        With クライアントForm

            .MyNum酸素療法_値.TextBox1.Text = mData.酸素療法_値
            If "" = mData.酸素療法_値_範囲終了 Then
                .MyNum酸素療法_値_範囲終了.TextBox1.Text = ""

            Else
                .MyNum酸素療法_値_範囲終了.TextBox1.Text = mData.酸素療法_値_範囲終了
            End If

            .My訪問看護指示期間.MyD指示期間_開始._My日付 = mData.指示書期間_開始
            .My訪問看護指示期間.MyD指示期間_終了._My日付 = mData.指示書期間_終了
            .My訪問看護指示期間.MyD点滴期間_開始._My日付 = mData.点滴期間_開始
            .My訪問看護指示期間.MyD点滴期間_終了._My日付 = mData.点滴期間_終了
            ' The flag is raised only while the two checkboxes are set and the control's
            ' CheckedChanged handler is invoked explicitly, and lowered again afterwards.
            .My訪問看護指示期間._IsInvokeData2Screen処理中 = True
            ' A stored value containing "2" ticks the box. InvokeScreen2Data writes "2.あり" or
            ' "1.なし", so "2.あり" ticks it and "1.なし" leaves it clear.
            .My訪問看護指示期間.chk訪問看護期間.Checked = InStr(mData.指示期間_看護, "2") > 0
            .My訪問看護指示期間.chk点滴注射期間.Checked = InStr(mData.指示期間_点滴, "2") > 0
            .My訪問看護指示期間.クライアントForm_区分CheckedChanged(Nothing, Nothing)
            .My訪問看護指示期間._IsInvokeData2Screen処理中 = False

            .My医療主たる傷病_指示書.hist主たる傷病名１._Myデータ取得または設定 = mData.主たる傷病名１
            .My医療主たる傷病_指示書.hist主たる傷病名２._Myデータ取得または設定 = mData.主たる傷病名２
            .My医療主たる傷病_指示書.hist主たる傷病名３._Myデータ取得または設定 = mData.主たる傷病名３
            .My医療主たる傷病_指示書.txt主たる傷病名_別途.Text = mData.主たる傷病名他
        End With

        ' Loads the rows for the current record into mData. With rows present, the list box is
        ' rebuilt, which also resizes it. With none, only the resize and the left relayout run.
        mData.s_Load薬剤(Nothing)

        If mData._pCls薬剤リスト.Count > 0 Then
            _New薬剤cnt = 0
            Me.クライアントForm_薬剤_Added()
        Else
            Me.クライアントForm_薬剤_ResizeList()
        End If

        ' When fc.ToInt yields 0 for the shown text, the box is blanked so an unset number does
        ' not appear as 0.
        If 0 = fc.ToInt(クライアントForm.MyNum経管栄養_値.TextBox1.Text, False) Then クライアントForm.MyNum経管栄養_値.TextBox1.Text = ""
        If 0 = fc.ToInt(クライアントForm.MyNum留置カテーテル_交換頻度.TextBox1.Text, False) Then クライアントForm.MyNum留置カテーテル_交換頻度.TextBox1.Text = ""

        ' The special layout has no medication area, so only the normal and psychiatric layouts
        ' reset the preview.
        If My訪問看護指示期間.en訪問看護指示書区分.通常指示書 = mData._m指示書区分 Then
            Me.s_Reset薬剤プレビューエリア()
            Me.クライアントForm_TextSizeChanged_Left(Nothing, Nothing)
            Me.クライアントForm_TextSizeChanged_Right(Nothing, Nothing)
        ElseIf My訪問看護指示期間.en訪問看護指示書区分.特別指示書 = mData._m指示書区分 Then
            Me.クライアントForm_TextSizeChanged_Left_特別(Nothing, Nothing)
            Me.クライアントForm_TextSizeChanged_Right_特別(Nothing, Nothing)
        ElseIf My訪問看護指示期間.en訪問看護指示書区分.精神指示書 = mData._m指示書区分 Then
            Me.s_Reset薬剤プレビューエリア()
            Me.クライアントForm_TextSizeChanged_Left_精神(Nothing, Nothing)
            Me.クライアントForm_TextSizeChanged_Right_精神(Nothing, Nothing)
        End If

        MyBase.SetForm新規ボタン(If("" = mFirstCare_共通情報.Selected利用者Key, False, True))
    End Sub

    ''' <summary>
    ''' Clears the preview and lays each label exactly over the inner area of its text box: one
    ''' pixel in from the top and left, and two pixels smaller in each dimension. For a box at (100,
    ''' 50) sized 200×30, the label sits at (101, 51) sized 198×28.
    ''' </summary>
    Private Sub s_Reset薬剤プレビューエリア()

        With クライアントForm
            .lbl4_1容量.Text = ""
            .lbl4_2用法.Text = ""
            .lbl4_3期間.Text = ""
            .lbl4_4備考.Text = ""
            .txt4_0薬剤名.Text = ""
            .Ttxt4_1用量._MyText = ""
            .Ttxt4_2用法._MyText = ""
            .Ttxt4_3期間._MyText = ""
            .Ttxt4_4備考._MyText = ""

            .lbl4_1容量.Top = .Ttxt4_1用量.Top + 1
            .lbl4_1容量.Left = .Ttxt4_1用量.Left + 1
            .lbl4_1容量.Size = New Size(.Ttxt4_1用量.Width - 2, .Ttxt4_1用量.Height - 2)

            .lbl4_2用法.Top = .Ttxt4_2用法.Top + 1
            .lbl4_2用法.Left = .Ttxt4_2用法.Left + 1
            .lbl4_2用法.Size = New Size(.Ttxt4_2用法.Width - 2, .Ttxt4_2用法.Height - 2)

            .lbl4_3期間.Top = .Ttxt4_3期間.Top + 1
            .lbl4_3期間.Left = .Ttxt4_3期間.Left + 1
            .lbl4_3期間.Size = New Size(.Ttxt4_3期間.Width - 2, .Ttxt4_3期間.Height - 2)

            .lbl4_4備考.Top = .Ttxt4_4備考.Top + 1
            .lbl4_4備考.Left = .Ttxt4_4備考.Left + 1
            .lbl4_4備考.Size = New Size(.Ttxt4_4備考.Width - 2, .Ttxt4_4備考.Height - 2)


            .Ttxt4_1用量.Refresh()
            .Ttxt4_2用法.Refresh()
            .Ttxt4_3期間.Refresh()
            .Ttxt4_4備考.Refresh()

        End With

    End Sub

    ''' <summary>
    ''' Copies the screen-only fields back into mData, stores each period flag as "2.あり" or "1.なし",
    ''' links the current basic information and sets 作成日 from NewDate before the base mapping runs.
    ''' NewDate is set by the new-creation dialog in Click_新規ボタン, so 作成日 is overwritten with it on
    ''' every save.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean

        With クライアントForm

            mData.酸素療法_値 = .MyNum酸素療法_値.TextBox1.Text
            mData.酸素療法_値_範囲終了 = .MyNum酸素療法_値_範囲終了.TextBox1.Text

            mData.指示書期間_開始 = .My訪問看護指示期間.MyD指示期間_開始._My日付
            mData.指示書期間_終了 = .My訪問看護指示期間.MyD指示期間_終了._My日付
            mData.点滴期間_開始 = .My訪問看護指示期間.MyD点滴期間_開始._My日付
            mData.点滴期間_終了 = .My訪問看護指示期間.MyD点滴期間_終了._My日付

            mData.主たる傷病名１ = .My医療主たる傷病_指示書.hist主たる傷病名１._Myデータ取得または設定
            mData.主たる傷病名２ = .My医療主たる傷病_指示書.hist主たる傷病名２._Myデータ取得または設定
            mData.主たる傷病名３ = .My医療主たる傷病_指示書.hist主たる傷病名３._Myデータ取得または設定
            mData.主たる傷病名他 = .My医療主たる傷病_指示書.txt主たる傷病名_別途.Text

            If .My訪問看護指示期間.chk訪問看護期間.Checked Then
                mData.指示期間_看護 = "2.あり"
            Else
                mData.指示期間_看護 = "1.なし"
            End If
            If .My訪問看護指示期間.chk点滴注射期間.Checked Then
                mData.指示期間_点滴 = "2.あり"
            Else
                mData.指示期間_点滴 = "1.なし"
            End If
        End With

        mData._pBase基本情報 = pBase基本情報
        mData.作成日 = NewDate

        Return MyBase.InvokeScreen2Data

    End Function
    ''' <summary>
    ''' Adds nothing to the base combo setup.
    ''' </summary>
    Public Overrides Sub bcInitCombo(ByVal combo As System.Windows.Forms.ComboBox)

        Call MyBase.bcInitCombo(combo)

    End Sub


    ''' <summary>
    ''' Shared start-up for a chosen type: refreshes the period buttons, allows the care-insurance
    ''' radio again and focuses the visible panel.
    ''' </summary>
    Private Sub m_初期表示処理_通常指示書()
        With クライアントForm
            .My訪問看護指示期間.m_Set期間ボタン状態()
            .rdo介護_訪問看護指示書.Enabled = True
            .pnl訪問看護指示書.Focus()
        End With

    End Sub
    Private Sub m_初期表示処理_精神指示書()
        With クライアントForm
            .My訪問看護指示期間.m_Set期間ボタン状態()
            .rdo介護_訪問看護指示書.Enabled = True
            .pnl精神訪問看護指示書.Focus()
        End With
    End Sub
    ''' <summary>
    ''' Special instructions cannot keep a period longer than 14 days. With a start on day 1, an end
    ''' on day 20 gives 19 days and the period is cleared, while an end on day 15 gives 14 days and
    ''' it is kept. The care radio is disabled and medical is forced.
    ''' </summary>
    Private Sub m_初期表示処理_特別指示書()
        With クライアントForm
            .My訪問看護指示期間.m_Set期間ボタン状態()

            If (.My訪問看護指示期間.MyD指示期間_終了._My日付 - .My訪問看護指示期間.MyD指示期間_開始._My日付).Days > 14 Then
                .My訪問看護指示期間.ClearData()
            End If

            .rdo介護_訪問看護指示書.Enabled = False
            .rdo医療_訪問看護指示書.Checked = True
            .pnl特別訪問看護指示書.Focus()
        End With
    End Sub

    ''' <summary>
    ''' Shows only the normal panel and marks only its button as selected. The shared controls are
    ''' moved into it because a control can have just one parent. The drip-period fields hidden by
    ''' the psychiatric layout are restored, and the doctor group is numbered 16. mData's type is
    ''' set after the layout and before the common start-up.
    ''' </summary>
    Private Sub クライアントForm_通常指示書Click(ByVal sender As Object, ByVal e As System.EventArgs)
        With Me.クライアントForm
            .btn通常指示書._MyIs選択状態 = True
            .pnl訪問看護指示書.Visible = True
            .pnl訪問看護指示書.Enabled = True
            .pnl特別訪問看護指示書.Visible = False
            .pnl特別訪問看護指示書.Enabled = False
            .btn特別指示書._MyIs選択状態 = False
            .pnl精神訪問看護指示書.Visible = False
            .pnl精神訪問看護指示書.Enabled = False
            .btn精神指示書._MyIs選択状態 = False

            ' The period control may sit in either of the other panels. It is moved from whichever
            ' one holds it and placed at (7, 8).
            If .pnl特別訪問看護指示書.Controls.Contains(.My訪問看護指示期間) Then
                .pnl特別訪問看護指示書.Controls.Remove(.My訪問看護指示期間)
                .pnl訪問看護指示書.Controls.Add(.My訪問看護指示期間)
                .My訪問看護指示期間.BringToFront()
                .My訪問看護指示期間.Location = New Point(7, 8)
            ElseIf .pnl精神訪問看護指示書.Controls.Contains(.My訪問看護指示期間) Then
                .pnl精神訪問看護指示書.Controls.Remove(.My訪問看護指示期間)
                .pnl訪問看護指示書.Controls.Add(.My訪問看護指示期間)
                .My訪問看護指示期間.BringToFront()
                .My訪問看護指示期間.Location = New Point(7, 8)
            End If

            .My訪問看護指示期間.chk点滴注射期間.Visible = True
            .My訪問看護指示期間.MyD点滴期間_開始.Visible = True
            .My訪問看護指示期間.MyD点滴期間_終了.Visible = True
            .My訪問看護指示期間.Label2.Visible = True
            .My訪問看護指示期間.chk訪問看護期間.Text = "訪問看護指示期間"

            ' The special layout never hosts the diagnosis block, so the only source it is taken
            ' from is the psychiatric panel.
            If .pnl訪問看護指示書.Controls.Contains(.My医療主たる傷病_指示書) Then
            Else
                .pnl精神訪問看護指示書.Controls.Remove(.My医療主たる傷病_指示書)
                .pnl訪問看護指示書.Controls.Add(.My医療主たる傷病_指示書)
                .My医療主たる傷病_指示書.BringToFront()
                .My医療主たる傷病_指示書.Location = New Point(7, 148)
            End If

            If .grp通常_現在の状況.Controls.Contains(.grp4薬剤情報) Then
            Else
                .grp精神_現在の状況.Controls.Remove(.grp4薬剤情報)
                .grp通常_現在の状況.Controls.Add(.grp4薬剤情報)
                .grp4薬剤情報.BringToFront()
            End If

            If .pnl特別訪問看護指示書.Controls.Contains(.grp14指示医師) Then
                .pnl特別訪問看護指示書.Controls.Remove(.grp14指示医師)
                .pnl訪問看護指示書.Controls.Add(.grp14指示医師)

            ElseIf .pnl精神訪問看護指示書.Controls.Contains(.grp14指示医師) Then
                .pnl精神訪問看護指示書.Controls.Remove(.grp14指示医師)
                .pnl訪問看護指示書.Controls.Add(.grp14指示医師)

            End If
            .grp14指示医師.Text = "１６．指示書発行元"
            ' The doctor group is placed 10 pixels below group 13.
            ' クライアントForm_TextSizeChanged_Right later overrides its top to sit below the
            ' care-office group.
            .grp14指示医師.Location = New Point(.grp13他の訪問看護ステーションへの指示.Left _
                                         , .grp13他の訪問看護ステーションへの指示.Top + .grp13他の訪問看護ステーションへの指示.Height + 10)
            .grp14指示医師.BringToFront()

            ' Tells the period control which type it is validating for.
            .My訪問看護指示期間.m指示書区分 = My訪問看護指示期間.en訪問看護指示書区分.通常指示書
            .btn通常指示書.Refresh()
            .btn特別指示書.Refresh()
            .btn精神指示書.Refresh()
        End With
        mData._m指示書区分 = My訪問看護指示期間.en訪問看護指示書区分.通常指示書

        Me.m_初期表示処理_通常指示書()
    End Sub

    ''' <summary>
    ''' Shows only the special panel and places it where the normal panel sits. Only the period
    ''' control and the doctor group move in; the diagnosis and medication groups stay in their
    ''' hidden panel. The doctor group is numbered 6 and placed below special section 5.
    ''' </summary>
    Private Sub クライアントForm_特別指示書Click(ByVal sender As Object, ByVal e As System.EventArgs)
        With Me.クライアントForm
            .btn特別指示書._MyIs選択状態 = True
            .pnl特別訪問看護指示書.Visible = True
            .pnl特別訪問看護指示書.Enabled = True
            .pnl訪問看護指示書.Visible = False
            .pnl訪問看護指示書.Enabled = False
            .btn通常指示書._MyIs選択状態 = False
            .pnl精神訪問看護指示書.Visible = False
            .pnl精神訪問看護指示書.Enabled = False
            .btn精神指示書._MyIs選択状態 = False

            .pnl特別訪問看護指示書.Location = .pnl訪問看護指示書.Location
            If .pnl訪問看護指示書.Controls.Contains(.My訪問看護指示期間) Then
                .pnl訪問看護指示書.Controls.Remove(.My訪問看護指示期間)
                .pnl特別訪問看護指示書.Controls.Add(.My訪問看護指示期間)
                .My訪問看護指示期間.BringToFront()
                .My訪問看護指示期間.Location = New Point(8, 8)
            ElseIf .pnl精神訪問看護指示書.Controls.Contains(.My訪問看護指示期間) Then
                .pnl精神訪問看護指示書.Controls.Remove(.My訪問看護指示期間)
                .pnl特別訪問看護指示書.Controls.Add(.My訪問看護指示期間)
                .My訪問看護指示期間.BringToFront()
                .My訪問看護指示期間.Location = New Point(8, 8)
            End If

            .My訪問看護指示期間.chk点滴注射期間.Visible = True
            .My訪問看護指示期間.MyD点滴期間_開始.Visible = True
            .My訪問看護指示期間.MyD点滴期間_終了.Visible = True
            .My訪問看護指示期間.Label2.Visible = True
            ' Only the label changes here; the drip-period fields stay visible in this layout.
            .My訪問看護指示期間.chk訪問看護期間.Text = "特別看護指示期間"

            If .pnl訪問看護指示書.Controls.Contains(.grp14指示医師) Then
                .pnl訪問看護指示書.Controls.Remove(.grp14指示医師)
                .pnl特別訪問看護指示書.Controls.Add(.grp14指示医師)
            ElseIf .pnl精神訪問看護指示書.Controls.Contains(.grp14指示医師) Then
                .pnl精神訪問看護指示書.Controls.Remove(.grp14指示医師)
                .pnl特別訪問看護指示書.Controls.Add(.grp14指示医師)
            End If

            .grp14指示医師.Location = New Point(.grp特別5_緊急時の連絡先等.Left _
                                 , .grp特別5_緊急時の連絡先等.Top + .grp特別5_緊急時の連絡先等.Height + 10)
            .grp14指示医師.Text = "６．指示書発行元"
            .grp14指示医師.BringToFront()

            .My訪問看護指示期間.m指示書区分 = My訪問看護指示期間.en訪問看護指示書区分.特別指示書
            .btn通常指示書.Refresh()
            .btn特別指示書.Refresh()
            .btn精神指示書.Refresh()
        End With
        ' m_初期表示処理_特別指示書 reads controls only, so running it before mData._m指示書区分 is updated gives
        ' the same result.
        Me.m_初期表示処理_特別指示書()

        mData._m指示書区分 = My訪問看護指示期間.en訪問看護指示書区分.特別指示書

    End Sub

    ''' <summary>
    ''' Shows only the psychiatric panel and hides the drip-period fields and label, because this
    ''' layout has a single period. The diagnosis block and medication group are moved in, and the
    ''' doctor group is numbered 12 and placed below section 11.
    ''' </summary>
    Private Sub クライアントForm_精神指示書Click(ByVal sender As Object, ByVal e As System.EventArgs)
        With Me.クライアントForm
            .btn精神指示書._MyIs選択状態 = True
            .pnl精神訪問看護指示書.Visible = True
            .pnl精神訪問看護指示書.Enabled = True
            .pnl訪問看護指示書.Visible = False
            .pnl訪問看護指示書.Enabled = False
            .btn通常指示書._MyIs選択状態 = False
            .pnl特別訪問看護指示書.Visible = False
            .pnl特別訪問看護指示書.Enabled = False
            .btn特別指示書._MyIs選択状態 = False


            .pnl精神訪問看護指示書.Location = .pnl訪問看護指示書.Location
            If .pnl訪問看護指示書.Controls.Contains(.My訪問看護指示期間) Then
                .pnl訪問看護指示書.Controls.Remove(.My訪問看護指示期間)
                .pnl精神訪問看護指示書.Controls.Add(.My訪問看護指示期間)
                .My訪問看護指示期間.BringToFront()
                .My訪問看護指示期間.Location = New Point(7, 8)
            ElseIf .pnl特別訪問看護指示書.Controls.Contains(.My訪問看護指示期間) Then
                .pnl特別訪問看護指示書.Controls.Remove(.My訪問看護指示期間)
                .pnl精神訪問看護指示書.Controls.Add(.My訪問看護指示期間)
                .My訪問看護指示期間.BringToFront()
                .My訪問看護指示期間.Location = New Point(7, 8)
            End If

            .My訪問看護指示期間.chk点滴注射期間.Visible = False
            .My訪問看護指示期間.MyD点滴期間_開始.Visible = False
            .My訪問看護指示期間.MyD点滴期間_終了.Visible = False
            .My訪問看護指示期間.Label2.Visible = False
            .My訪問看護指示期間.chk訪問看護期間.Text = "　指示期間　"

            If .pnl精神訪問看護指示書.Controls.Contains(.My医療主たる傷病_指示書) Then
            Else
                .pnl訪問看護指示書.Controls.Remove(.My医療主たる傷病_指示書)
                .pnl精神訪問看護指示書.Controls.Add(.My医療主たる傷病_指示書)
                .My医療主たる傷病_指示書.BringToFront()
                .My医療主たる傷病_指示書.Location = New Point(7, 148)
            End If

            If .pnl精神訪問看護指示書.Controls.Contains(.grp4薬剤情報) Then
            Else
                .grp通常_現在の状況.Controls.Remove(.grp4薬剤情報)
                .grp精神_現在の状況.Controls.Add(.grp4薬剤情報)
                .grp4薬剤情報.BringToFront()
            End If


            If .pnl訪問看護指示書.Controls.Contains(.grp14指示医師) Then
                .pnl訪問看護指示書.Controls.Remove(.grp14指示医師)
                .pnl精神訪問看護指示書.Controls.Add(.grp14指示医師)

            ElseIf .pnl特別訪問看護指示書.Controls.Contains(.grp14指示医師) Then

                .pnl特別訪問看護指示書.Controls.Remove(.grp14指示医師)
                .pnl精神訪問看護指示書.Controls.Add(.grp14指示医師)
            End If


            .grp14指示医師.Text = "１２．指示書発行元"
            .grp14指示医師.Location = New Point(.grp精神11_特記すべき留意事項.Left _
                                 , .grp精神11_特記すべき留意事項.Top + .grp精神11_特記すべき留意事項.Height + 10)
            .grp14指示医師.BringToFront()

            .My訪問看護指示期間.m指示書区分 = My訪問看護指示期間.en訪問看護指示書区分.精神指示書
            .btn通常指示書.Refresh()
            .btn特別指示書.Refresh()
            .btn精神指示書.Refresh()

        End With
        mData._m指示書区分 = My訪問看護指示期間.en訪問看護指示書区分.精神指示書

        Me.m_初期表示処理_精神指示書()
    End Sub

    ''' <summary>
    ''' Opens the medication dialog for a new row. Before that, numbering is raised to one past the
    ''' highest existing PK_薬剤, whatever the list order. With keys 0, 4 and 1 and a counter at 0,
    ''' the loop gives 1 and then 5 and skips 1, so the new row gets 5 and the counter ends at 6.
    ''' </summary>
    Private Sub クライアントForm_薬剤_登録Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If mData._pCls薬剤リスト Is Nothing Then mData._pCls薬剤リスト = New List(Of cデータ_提供サービス計画書_訪問看護指示書_薬剤)
        For Each Data As cデータ_提供サービス計画書_訪問看護指示書_薬剤 In mData._pCls薬剤リスト
            If _New薬剤cnt <= Data.PK_薬剤 Then
                _New薬剤cnt = Data.PK_薬剤 + 1
            End If
        Next

        Dim myDig As New dlg訪問看護指示書_薬剤情報
        myDig.AddHandler_sub()
        If myDig.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' A fresh GUID becomes the row's update key. The list box items and the selection and
            ' edit handlers match rows by this key.
            Dim newData As New cデータ_提供サービス計画書_訪問看護指示書_薬剤(System.Guid.NewGuid.ToString _
                                                        , myDig.hist薬剤名_訪問看護指示書._Myデータ取得または設定 _
                                                        , fc.s文字関係.EncodeChar(myDig.Ttxt用量._MyText, True) _
                                                        , fc.s文字関係.EncodeChar(myDig.Ttxt用法._MyText, True) _
                                                        , fc.s文字関係.EncodeChar(myDig.Ttxt期間._MyText, True) _
                                                        , fc.s文字関係.EncodeChar(myDig.Ttxt備考._MyText, True) _
                                                        , _New薬剤cnt)
            ' The row is flagged as changed, and the screen-level IsUpdate is set below, so a
            ' later save or new-button press picks it up.
            newData._IsUpdate = True
            mData._pCls薬剤リスト.Add(newData)
            PropLog.Debugログ出力(vbCrLf & "訪問看護指示書＞画面クラス薬剤リスト　データ追加　：" & mData.FK_利用者 & "(" & mData.利用者_氏名 & ") PK_指示書：" & mData.PK_指示書基準 & "　" & newData.p薬剤名)
            _New薬剤cnt += 1

            IsUpdate = True
            Me.クライアントForm_薬剤_Added()

        End If

    End Sub

    ''' <summary>
    ''' Lists holding more than 4 rows grow to their preferred height; 4 or fewer keep a fixed
    ''' height of 52. The left column is then restacked, because everything below the list moves
    ''' with it.
    ''' </summary>
    Private Sub クライアントForm_薬剤_ResizeList()
        With クライアントForm
            If 4 < .List登録済_薬剤情報.Items.Count Then
                .List登録済_薬剤情報.Height = .List登録済_薬剤情報.PreferredHeight
            Else
                .List登録済_薬剤情報.Height = 52
            End If
        End With
        Me.クライアントForm_TextSizeChanged_Left(Nothing, Nothing)

    End Sub



    ''' <summary>
    ''' Rebuilds the list box from mData._pCls薬剤リスト. The rows are sorted with cCashComparer in
    ''' ascending order, and the list is replaced by a new List instance, so any reference held to
    ''' the old list no longer sees later changes. Each row gets its 1-based display number in pNo.
    ''' Afterwards the preview is blanked and the month combo is locked.
    ''' </summary>
    Private Sub クライアントForm_薬剤_Added()
        With クライアントForm
            .List登録済_薬剤情報.Items.Clear()

            Dim sortedData() As cデータ_提供サービス計画書_訪問看護指示書_薬剤 = mData._pCls薬剤リスト.ToArray()

            Array.Sort(sortedData, New cCashComparer(Of cデータ_提供サービス計画書_訪問看護指示書_薬剤)(en.ソート順.昇順))
            mData._pCls薬剤リスト = New List(Of cデータ_提供サービス計画書_訪問看護指示書_薬剤)(sortedData)
            Dim i As Integer = 0

            For Each Item As cデータ_提供サービス計画書_訪問看護指示書_薬剤 In mData._pCls薬剤リスト
                i += 1

                ' Builds a fixed-width row: the number padded to 3, the name to 20, the dose,
                ' usage and period to 8 each and the note to 10 half-width characters, separated
                ' by two spaces each. Each field is cut, padded with spaces and cut again to exact
                ' width. Row 1 therefore starts "1  ", and a full row is 65 half-width characters
                ' wide.
                Dim myItem As String = CStr(i) _
                                & fc.s文字関係.RepeatString(3 - Len(CStr(i)), " ") _
                                & fc.s文字関係.Mid_半角文字数指定(fc.s文字関係.Mid_半角文字数指定(Item.p薬剤名, 20, True) & fc.s文字関係.RepeatString(20, " "), 20, False) _
                                & "  " _
                                & fc.s文字関係.Mid_半角文字数指定(fc.s文字関係.Mid_半角文字数指定(Item.p用量, 8, True) & fc.s文字関係.RepeatString(8, " "), 8, False) _
                                & "  " _
                                & fc.s文字関係.Mid_半角文字数指定(fc.s文字関係.Mid_半角文字数指定(Item.p用法, 8, True) & fc.s文字関係.RepeatString(8, " "), 8, False) _
                                & "  " _
                                & fc.s文字関係.Mid_半角文字数指定(fc.s文字関係.Mid_半角文字数指定(Item.p期間, 8, True) & fc.s文字関係.RepeatString(8, " "), 8, False) _
                                & "  " _
                                & fc.s文字関係.Mid_半角文字数指定(fc.s文字関係.Mid_半角文字数指定(Item.p備考, 10, True) & fc.s文字関係.RepeatString(10, " "), 10, False)

                ' The item carries the row's update key, which lets the selection, edit and delete
                ' handlers find the matching data row.
                If Not .List登録済_薬剤情報.Items.Contains(myItem) Then .List登録済_薬剤情報.Items.Add(New cComboData(myItem, Item.更新キー))
                Item.pNo = i

            Next
            Me.クライアントForm_薬剤_ResizeList()
            .lbl4_1容量.Text = ""
            .lbl4_2用法.Text = ""
            .lbl4_3期間.Text = ""
            .lbl4_4備考.Text = ""
            .txt4_0薬剤名.Text = ""
            .List登録済_薬剤情報.Refresh()
            画面_cmb対象年月.Enabled = False
        End With

        ' The check only warns; the rows stay and saving is not blocked. If the usable maximum is
        ' 19 lines and the rows need 22, the message asks for 3 fewer lines.
        Dim nInsatu = mData.f_Count薬剤_印刷行数(mData._pCls薬剤リスト)
        Dim nList = mData._p最大_印刷可能行数 - 1
        If nList < nInsatu Then
            MsgBox("行数が多すぎるため、正しく印刷できません。" & vbCrLf & "「" & クライアントForm.grp4薬剤情報.Text & "」の行数を " & (nInsatu - nList) & " 行減らしてください。")
        End If
    End Sub

    ''' <summary>
    ''' Shows the selected row's fields in the preview boxes. Labels laid 1 pixel inside each box,
    ''' as in s_Reset薬剤プレビューエリア, show the same text. With nothing selected, or no row whose update
    ''' key matches, the preview is left as it is.
    ''' </summary>
    Private Sub クライアントForm_薬剤_SelectChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        With クライアントForm
            If .List登録済_薬剤情報.SelectedItem Is Nothing Then

            ElseIf TypeOf .List登録済_薬剤情報.SelectedItem Is cComboData Then
                Dim sndData As cComboData = DirectCast(.List登録済_薬剤情報.SelectedItem, cComboData)
                For Each Data As cデータ_提供サービス計画書_訪問看護指示書_薬剤 In mData._pCls薬剤リスト
                    If Data.更新キー = sndData.内部キー Then
                        .txt4_0薬剤名.Text = Data.p薬剤名
                        .Ttxt4_1用量._MyText = Data.p用量
                        .Ttxt4_2用法._MyText = Data.p用法
                        .Ttxt4_3期間._MyText = Data.p期間
                        .Ttxt4_4備考._MyText = Data.p備考
                        .lbl4_1容量.Visible = True
                        .lbl4_2用法.Visible = True
                        .lbl4_3期間.Visible = True
                        .lbl4_4備考.Visible = True

                        .lbl4_1容量.Top = .Ttxt4_1用量.Top + 1
                        .lbl4_1容量.Left = .Ttxt4_1用量.Left + 1
                        .lbl4_1容量.Size = New Size(.Ttxt4_1用量.Width - 2, .Ttxt4_1用量.Height - 2)

                        .lbl4_2用法.Top = .Ttxt4_2用法.Top + 1
                        .lbl4_2用法.Left = .Ttxt4_2用法.Left + 1
                        .lbl4_2用法.Size = New Size(.Ttxt4_2用法.Width - 2, .Ttxt4_2用法.Height - 2)

                        .lbl4_3期間.Top = .Ttxt4_3期間.Top + 1
                        .lbl4_3期間.Left = .Ttxt4_3期間.Left + 1
                        .lbl4_3期間.Size = New Size(.Ttxt4_3期間.Width - 2, .Ttxt4_3期間.Height - 2)

                        .lbl4_4備考.Top = .Ttxt4_4備考.Top + 1
                        .lbl4_4備考.Left = .Ttxt4_4備考.Left + 1
                        .lbl4_4備考.Size = New Size(.Ttxt4_4備考.Width - 2, .Ttxt4_4備考.Height - 2)


                        .lbl4_1容量.Text = Data.p用量
                        .lbl4_2用法.Text = Data.p用法
                        .lbl4_3期間.Text = Data.p期間
                        .lbl4_4備考.Text = Data.p備考

                        .Ttxt4_1用量.Refresh()
                        .Ttxt4_2用法.Refresh()
                        .Ttxt4_3期間.Refresh()
                        .Ttxt4_4備考.Refresh()
                        Exit Sub
                    End If
                Next
            End If
        End With
    End Sub
    ''' <summary>
    ''' Edits the selected row. The dialog is filled from the preview boxes, which
    ''' クライアントForm_薬剤_SelectChanged filled when the row was selected. With no selection a message is
    ''' shown and nothing changes.
    ''' </summary>
    Private Sub クライアントForm_薬剤_編集Click(ByVal sender As Object, ByVal e As System.EventArgs)
        With クライアントForm
            If .List登録済_薬剤情報.SelectedItem Is Nothing Then
                MsgBox("編集する薬剤情報を選択してください")


            Else
                Dim myDig As New dlg訪問看護指示書_薬剤情報
                myDig.AddHandler_sub()

                myDig.m_SetData(.txt4_0薬剤名.Text _
                                , .Ttxt4_1用量._MyText _
                                , .Ttxt4_2用法._MyText _
                                , .Ttxt4_3期間._MyText _
                                , .Ttxt4_4備考._MyText)

                If myDig.ShowDialog() = DialogResult.OK Then
                    If TypeOf .List登録済_薬剤情報.SelectedItem Is cComboData Then
                        Dim sndData As cComboData = DirectCast(.List登録済_薬剤情報.SelectedItem, cComboData)
                        For Each Data As cデータ_提供サービス計画書_訪問看護指示書_薬剤 In mData._pCls薬剤リスト
                            If Data.更新キー = sndData.内部キー Then
                                With Data
                                    ' A row still holding Integer.MinValue as its key gets the
                                    ' next counter value at this point.
                                    If Integer.MinValue = .PK_薬剤 Then
                                        .PK_薬剤 = _New薬剤cnt
                                        _New薬剤cnt += 1
                                    End If
                                    .p薬剤名 = myDig.hist薬剤名_訪問看護指示書._Myデータ取得または設定
                                    .p用量 = myDig.Ttxt用量._MyText
                                    .p用法 = myDig.Ttxt用法._MyText
                                    .p期間 = myDig.Ttxt期間._MyText
                                    .p備考 = myDig.Ttxt備考._MyText
                                    .[_IsUpdate] = True
                                End With
                                Exit For
                            End If
                        Next
                        IsUpdate = True
                        Me.クライアントForm_薬剤_Added()
                    End If
                End If

            End If
        End With
    End Sub
    ''' <summary>
    ''' Asks for confirmation, then moves the selected row from the active list to the delete list
    ''' and rebuilds the list box. Saying No leaves everything unchanged.
    ''' </summary>
    Private Sub クライアントForm_薬剤_削除Click(ByVal sender As Object, ByVal e As System.EventArgs)
        With クライアントForm
            If mData._pClsDELETE_薬剤リスト Is Nothing Then mData._pClsDELETE_薬剤リスト = New List(Of cデータ_提供サービス計画書_訪問看護指示書_薬剤)

            If .List登録済_薬剤情報.SelectedItem IsNot Nothing Then
                If MsgBox("選択した薬剤情報を削除してよろしいですか？", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
                If TypeOf .List登録済_薬剤情報.SelectedItem Is cComboData Then
                    Dim sndData As cComboData = DirectCast(.List登録済_薬剤情報.SelectedItem, cComboData)
                    For Each Data As cデータ_提供サービス計画書_訪問看護指示書_薬剤 In mData._pCls薬剤リスト
                        If Data.更新キー = sndData.内部キー Then
                            mData._pCls薬剤リスト.Remove(Data)
                            mData._pClsDELETE_薬剤リスト.Add(Data)

                            ' Leaving the loop straight after Remove is required, because
                            ' continuing a For Each over a List that has just been modified
                            ' throws.
                            Exit For
                        End If
                    Next
                    IsUpdate = True
                    Me.クライアントForm_薬剤_Added()
                End If
            Else
                MsgBox("削除する薬剤情報を選択してください")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Shows the print-line count next to the medication buttons. The usable maximum is one less
    ''' than _p最大_印刷可能行数, so a value of 20 shows "/ 最大 19 行". An empty or missing list shows "-- 行",
    ''' and any count above the maximum turns the number dark red.
    ''' </summary>
    Private Sub s_show薬剤_行数情報()
        Dim s最大_印刷可能行数 As Integer
        Dim s印刷行数 As Integer
        With クライアントForm
            .lbl薬剤_行数.Top = .btn登録_薬剤情報.Top
            .lbl薬剤_最大行数.Top = .lbl薬剤_行数.Top
            s最大_印刷可能行数 = mData._p最大_印刷可能行数 - 1
            .lbl薬剤_最大行数.Text = "/ 最大 " & s最大_印刷可能行数 & " 行"
            .lbl薬剤_行数.ForeColor = Drawing.Color.Black
            If mData._pCls薬剤リスト Is Nothing OrElse 0 = mData._pCls薬剤リスト.Count Then
                .lbl薬剤_行数.Text = "-- 行"
            Else
                s印刷行数 = mData.f_Count薬剤_印刷行数(mData._pCls薬剤リスト)
                ' The {0,2} format right-aligns the count in two characters, so 7 shows as " 7 行".
                .lbl薬剤_行数.Text = String.Format("{0,2}", s印刷行数) & " 行"
                If s最大_印刷可能行数 < s印刷行数 Then
                    .lbl薬剤_行数.ForeColor = Drawing.Color.DarkRed
                End If
            End If

        End With
    End Sub

    ''' <summary>
    ''' Restacks the normal layout's left column from the top down; for a psychiatric record it
    ''' hands over to the psychiatric routine instead. The top is 8 minus the panel's vertical
    ''' scroll offset, so the stacking stays correct while the panel is scrolled. Each group sits 10
    ''' pixels below the bottom of the one before it.
    ''' </summary>
    Private Sub クライアントForm_TextSizeChanged_Left(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.mData._m指示書区分 = My訪問看護指示期間.en訪問看護指示書区分.精神指示書 Then

            クライアントForm_TextSizeChanged_Left_精神(sender, e)

        Else
            With クライアントForm
                .My訪問看護指示期間.Top = 8 - .pnl訪問看護指示書.VerticalScroll.Value

                .My医療主たる傷病_指示書.Top = .My訪問看護指示期間.Top + .My訪問看護指示期間.Height + 10
                .grp通常_現在の状況.Top = .My医療主たる傷病_指示書.Top + .My医療主たる傷病_指示書.Height + 10

                .grp3病状治療状態.Height = .Ttxt3病状治療状態.Top + .Ttxt3病状治療状態.Height + 10

                .grp4薬剤情報.Top = .grp3病状治療状態.Bottom + 10


                ' Positions follow from the list box's bottom: the buttons sit 5 pixels below it,
                ' the name row 30 and the sub-groups 60. With the list's top at 20 and height 52,
                ' these give 77, 102 and 132.
                .btn削除_薬剤情報.Top = .List登録済_薬剤情報.Top + .List登録済_薬剤情報.Height + 5
                .btn登録_薬剤情報.Top = .btn削除_薬剤情報.Top
                .btn編集_薬剤情報.Top = .btn削除_薬剤情報.Top

                ' Runs between the button placement and the name row, because it aligns the count
                ' labels to the buttons' new top.
                Me.s_show薬剤_行数情報()

                .txt4_0薬剤名.Top = .List登録済_薬剤情報.Top + .List登録済_薬剤情報.Height + 30
                .lbl4_0薬剤名.Top = .List登録済_薬剤情報.Top + .List登録済_薬剤情報.Height + 30
                .grp4_1用量.Top = .List登録済_薬剤情報.Top + .List登録済_薬剤情報.Height + 60

                .grp4_2用法.Top = .grp4_1用量.Top
                .grp4_3期間.Top = .grp4_1用量.Top
                .grp4_4備考.Top = .grp4_1用量.Top


                .grp4_1用量.Height = .Ttxt4_1用量.Top + .Ttxt4_1用量.Height + 10
                .grp4_2用法.Height = .Ttxt4_2用法.Top + .Ttxt4_2用法.Height + 10
                .grp4_3期間.Height = .Ttxt4_3期間.Top + .Ttxt4_3期間.Height + 10
                .grp4_4備考.Height = .Ttxt4_4備考.Top + .Ttxt4_4備考.Height + 10

                ' The medication group's height follows the tallest of its four side-by-side
                ' sub-groups, plus a 10-pixel margin.
                Dim maxBottom As Integer = .grp4_1用量.Top + .grp4_1用量.Height
                maxBottom = Math.Max(maxBottom, .grp4_2用法.Top + .grp4_2用法.Height)
                maxBottom = Math.Max(maxBottom, .grp4_3期間.Top + .grp4_3期間.Height)
                maxBottom = Math.Max(maxBottom, .grp4_4備考.Top + .grp4_4備考.Height)

                .grp4薬剤情報.Height = maxBottom + 10
                .grp5寝たきり度_指示書.Top = .grp4薬剤情報.Top + .grp4薬剤情報.Height + 10
                .grp6認知障害の状況_指示書.Top = .grp5寝たきり度_指示書.Top + .grp5寝たきり度_指示書.Height + 10
                .grp6to7褥瘡の深さ.Top = .grp6認知障害の状況_指示書.Top + .grp6認知障害の状況_指示書.Height + 10

                .grp7装着使用医療機器等.Top = .grp6to7褥瘡の深さ.Top + .grp6to7褥瘡の深さ.Height + 10

                ' The outer group's height is grp3's top offset plus grp7's top and height. With
                ' grp3 at 15 and grp7 at top 600 and height 120, the height is 735.
                .grp通常_現在の状況.Height = .grp3病状治療状態.Top + .grp7装着使用医療機器等.Top + .grp7装着使用医療機器等.Height


            End With
        End If
    End Sub

    Private Sub クライアントForm_TextSizeChanged_Right(ByVal sender As Object, ByVal e As System.EventArgs)
        With クライアントForm
            .grp8留意事項及び指示事項.Top = 8 - .pnl訪問看護指示書.VerticalScroll.Value

            .grp8I療養生活指導上の留意事項.Top = 15
            .grp8I療養生活指導上の留意事項.Height = .Ttxt8留意事項_療養生活指導上.Top + .Ttxt8留意事項_療養生活指導上.Height + 10

            .grp8Ⅱ全体.Top = .grp8I療養生活指導上の留意事項.Top + .grp8I療養生活指導上の留意事項.Height + 5

            .grp8II_1リハビリテーション.Top = 15
            .grp8II_1リハビリテーション.Height = .Ttxt8留意事項_リハビリテーション.Top + .Ttxt8留意事項_リハビリテーション.Height + 10

            .grp8II_2褥瘡の処置等.Top = .grp8II_1リハビリテーション.Top + .grp8II_1リハビリテーション.Height + 10
            .grp8II_2褥瘡の処置等.Height = .Ttxt8留意事項_褥瘡の処置.Top + .Ttxt8留意事項_褥瘡の処置.Height + 10

            .grp8II_3装着使用医療機器等の操作援助管理.Top = .grp8II_2褥瘡の処置等.Top + .grp8II_2褥瘡の処置等.Height + 10
            .grp8II_3装着使用医療機器等の操作援助管理.Height = .Ttxt8留意事項_医療機器等の操作援助など.Top + .Ttxt8留意事項_医療機器等の操作援助など.Height + 10

            .grp8II_4その他.Top = .grp8II_3装着使用医療機器等の操作援助管理.Top + .grp8II_3装着使用医療機器等の操作援助管理.Height + 10
            .grp8II_4その他.Height = .Ttxt8留意事項_その他.Top + .Ttxt8留意事項_その他.Height + 10

            .grp8Ⅱ全体.Height = .grp8II_1リハビリテーション.Height + .grp8II_2褥瘡の処置等.Height + .grp8II_3装着使用医療機器等の操作援助管理.Height + .grp8II_4その他.Height + 50

            .grp8留意事項及び指示事項.Height = .grp8I療養生活指導上の留意事項.Height + .grp8Ⅱ全体.Height + 30

            .grp9在宅患者点滴注射に関する指示.Top = .grp8留意事項及び指示事項.Top + .grp8留意事項及び指示事項.Height + 10
            .grp9在宅患者点滴注射に関する指示.Height = .Ttxt9在宅患者点滴注射に関する指示.Top + .Ttxt9在宅患者点滴注射に関する指示.Height + 10

            .grp10緊急時の連絡法.Top = .grp9在宅患者点滴注射に関する指示.Top + .grp9在宅患者点滴注射に関する指示.Height + 10
            .grp10緊急時の連絡法.Height = .Ttxt10緊急時の連絡法.Top + .Ttxt10緊急時の連絡法.Height + 10

            .grp11不在時の対応法.Top = .grp10緊急時の連絡法.Top + .grp10緊急時の連絡法.Height + 10
            .grp11不在時の対応法.Height = .Ttxt11不在時の対処法.Top + .Ttxt11不在時の対処法.Height + 10

            .grp12特記すべき留意事項.Top = .grp11不在時の対応法.Top + .grp11不在時の対応法.Height + 10
            .grp12特記すべき留意事項.Height = .Ttxt12特記すべき留意事項_指示書.Top + .Ttxt12特記すべき留意事項_指示書.Height + 10

            .grp13他の訪問看護ステーションへの指示.Top = .grp12特記すべき留意事項.Top + .grp12特記すべき留意事項.Height + 10
            .grp13他のステーション名称.Height = .Ttxt13他のステーション名.Top + .Ttxt13他のステーション名.Height + 10
            .grp13他の訪問看護ステーションへの指示.Height = .grp13他のステーション名称.Top + .grp13他のステーション名称.Height + 10

            .grp訪問介護事業所への指示.Top = .grp13他の訪問看護ステーションへの指示.Top + .grp13他の訪問看護ステーションへの指示.Height + 10
            .grp訪問介護事業所名.Height = .Ttxt訪問介護事業所名.Top + .Ttxt訪問介護事業所名.Height + 10
            .grp訪問介護事業所への指示.Height = .grp訪問介護事業所名.Top + .grp訪問介護事業所名.Height + 10
            .grp14指示医師.Top = .grp訪問介護事業所への指示.Top + .grp訪問介護事業所への指示.Height + 10

        End With

    End Sub

    ''' <summary>
    ''' The special layout's left column places the period control and then sections 2 and 3, each
    ''' 10 pixels apart and each sized to its text box plus 10.
    ''' </summary>
    Private Sub クライアントForm_TextSizeChanged_Left_特別(ByVal sender As Object, ByVal e As System.EventArgs)
        With クライアントForm

            .My訪問看護指示期間.Top = 8 - .pnl特別訪問看護指示書.VerticalScroll.Value
            .grp特別2_病状主訴.Top = .My訪問看護指示期間.Top + .My訪問看護指示期間.Height + 10
            .grp特別2_病状主訴.Height = .Ttxt特別2_病状主訴.Top + .Ttxt特別2_病状主訴.Height + 10
            .grp特別3_留意事項及び指示事項.Top = .grp特別2_病状主訴.Top + .grp特別2_病状主訴.Height + 10
            .grp特別3_留意事項及び指示事項.Height = .Ttxt特別3_留意事項及び指示事項.Top + .Ttxt特別3_留意事項及び指示事項.Height + 10

        End With

    End Sub

    ''' <summary>
    ''' The special right column places sections 4 and 5 and then the doctor group, which in this
    ''' layout is hosted by the special panel.
    ''' </summary>
    Private Sub クライアントForm_TextSizeChanged_Right_特別(ByVal sender As Object, ByVal e As System.EventArgs)
        With クライアントForm

            .grp特別4_点滴注射指示内容.Top = 8 - .pnl特別訪問看護指示書.VerticalScroll.Value

            .grp特別4_点滴注射指示内容.Height = .Ttxt特別4_点滴注射指示内容.Top + .Ttxt特別4_点滴注射指示内容.Height + 10
            .grp特別5_緊急時の連絡先等.Top = .grp特別4_点滴注射指示内容.Top + .grp特別4_点滴注射指示内容.Height + 10

            .grp特別5_緊急時の連絡先等.Height = .Ttxt特別5_緊急時の連絡先等.Top + .Ttxt特別5_緊急時の連絡先等.Height + 10
            .grp14指示医師.Top = .grp特別5_緊急時の連絡先等.Top + .grp特別5_緊急時の連絡先等.Height + 10

        End With

    End Sub

    ''' <summary>
    ''' Mirrors the normal left routine for the psychiatric panel, including the medication area now
    ''' hosted by grp精神_現在の状況. Sections 5 and 6 then stack below it.
    ''' </summary>
    Private Sub クライアントForm_TextSizeChanged_Left_精神(ByVal sender As Object, ByVal e As System.EventArgs)
        With クライアントForm
            .My訪問看護指示期間.Top = 8 - .pnl精神訪問看護指示書.VerticalScroll.Value
            .My医療主たる傷病_指示書.Top = .My訪問看護指示期間.Top + .My訪問看護指示期間.Height + 10
            .grp精神_現在の状況.Top = .My医療主たる傷病_指示書.Top + .My医療主たる傷病_指示書.Height + 10

            .grp精神3_病状治療状態.Height = .Ttxt精神3_病状治療状態.Top + .Ttxt精神3_病状治療状態.Height + 10
            .grp4薬剤情報.Top = .grp精神3_病状治療状態.Top + .grp精神3_病状治療状態.Height + 10

            .btn削除_薬剤情報.Top = .List登録済_薬剤情報.Top + .List登録済_薬剤情報.Height + 5
            .btn登録_薬剤情報.Top = .btn削除_薬剤情報.Top
            .btn編集_薬剤情報.Top = .btn削除_薬剤情報.Top
            Me.s_show薬剤_行数情報()


            .txt4_0薬剤名.Top = .List登録済_薬剤情報.Top + .List登録済_薬剤情報.Height + 30
            .lbl4_0薬剤名.Top = .List登録済_薬剤情報.Top + .List登録済_薬剤情報.Height + 30
            .grp4_1用量.Top = .List登録済_薬剤情報.Top + .List登録済_薬剤情報.Height + 60

            .grp4_2用法.Top = .grp4_1用量.Top
            .grp4_3期間.Top = .grp4_1用量.Top
            .grp4_4備考.Top = .grp4_1用量.Top


            .grp4_1用量.Height = .Ttxt4_1用量.Top + .Ttxt4_1用量.Height + 10
            .grp4_2用法.Height = .Ttxt4_2用法.Top + .Ttxt4_2用法.Height + 10
            .grp4_3期間.Height = .Ttxt4_3期間.Top + .Ttxt4_3期間.Height + 10
            .grp4_4備考.Height = .Ttxt4_4備考.Top + .Ttxt4_4備考.Height + 10

            Dim maxBottom As Integer = .grp4_1用量.Top + .grp4_1用量.Height
            maxBottom = Math.Max(maxBottom, .grp4_2用法.Top + .grp4_2用法.Height)
            maxBottom = Math.Max(maxBottom, .grp4_3期間.Top + .grp4_3期間.Height)
            maxBottom = Math.Max(maxBottom, .grp4_4備考.Top + .grp4_4備考.Height)

            .grp4薬剤情報.Height = maxBottom + 10

            .grp精神5_病識.Top = .grp4薬剤情報.Top + .grp4薬剤情報.Height + 10
            .grp精神5_病識.Height = .Ttxt精神5_病識.Top + .Ttxt精神5_病識.Height + 10
            .grp精神6_日常生活自立度.Top = .grp精神5_病識.Top + .grp精神5_病識.Height + 10

            .grp精神_現在の状況.Height = .grp精神3_病状治療状態.Top + .grp精神6_日常生活自立度.Top + .grp精神6_日常生活自立度.Height

        End With
    End Sub

    ''' <summary>
    ''' The psychiatric right column stacks the facility group, section 7, the seven sub-groups of
    ''' section 8, sections 9 to 11 and finally the doctor group. Section 8's height is the sum of
    ''' its seven sub-groups plus 90.
    ''' </summary>
    Private Sub クライアントForm_TextSizeChanged_Right_精神(ByVal sender As Object, ByVal e As System.EventArgs)
        With クライアントForm
            .grp施設名.Top = 8 - .pnl精神訪問看護指示書.VerticalScroll.Value
            .grp精神7_治療の目標.Top = .grp施設名.Top + .grp施設名.Height + 10
            .grp精神7_治療の目標.Height = .Ttxt精神7_治療の目標.Top + .Ttxt精神7_治療の目標.Height + 10
            .grp精神8_留意事項及び指示事項.Top = .grp精神7_治療の目標.Top + .grp精神7_治療の目標.Height + 5

            .grp精神8_1_生活習慣リズム.Height = .Ttxt精神8_1_生活習慣リズム.Top + .Ttxt精神8_1_生活習慣リズム.Height + 10
            .grp精神8_2_生活技術等.Top = .grp精神8_1_生活習慣リズム.Top + .grp精神8_1_生活習慣リズム.Height + 10
            .grp精神8_2_生活技術等.Height = .Ttxt精神8_2_生活技術等.Top + .Ttxt精神8_2_生活技術等.Height + 10
            .grp精神8_3_対人関係.Top = .grp精神8_2_生活技術等.Top + .grp精神8_2_生活技術等.Height + 10
            .grp精神8_3_対人関係.Height = .Ttxt精神8_3_対人関係.Top + .Ttxt精神8_3_対人関係.Height + 10
            .grp精神8_4_社会資源活用.Top = .grp精神8_3_対人関係.Top + .grp精神8_3_対人関係.Height + 10
            .grp精神8_4_社会資源活用.Height = .Ttxt精神8_4_社会資源活用.Top + .Ttxt精神8_4_社会資源活用.Height + 10
            .grp精神8_5_薬物療法継続への援助.Top = .grp精神8_4_社会資源活用.Top + .grp精神8_4_社会資源活用.Height + 10
            .grp精神8_5_薬物療法継続への援助.Height = .TTxt精神8_5_薬物療法継続への援助.Top + .TTxt精神8_5_薬物療法継続への援助.Height + 10
            .grp精神8_6_身体合併症の発症悪化の防止.Top = .grp精神8_5_薬物療法継続への援助.Top + .grp精神8_5_薬物療法継続への援助.Height + 10
            .grp精神8_6_身体合併症の発症悪化の防止.Height = .TTxt精神8_6_身体合併症の発症悪化の防止.Top + .TTxt精神8_6_身体合併症の発症悪化の防止.Height + 10
            .grp精神8_7_その他.Top = .grp精神8_6_身体合併症の発症悪化の防止.Top + .grp精神8_6_身体合併症の発症悪化の防止.Height + 10
            .grp精神8_7_その他.Height = .Ttxt精神8_7_その他.Top + .Ttxt精神8_7_その他.Height + 10
            .grp精神8_留意事項及び指示事項.Height = .grp精神8_1_生活習慣リズム.Height + .grp精神8_2_生活技術等.Height + .grp精神8_3_対人関係.Height + .grp精神8_4_社会資源活用.Height + .grp精神8_5_薬物療法継続への援助.Height + .grp精神8_6_身体合併症の発症悪化の防止.Height + .grp精神8_7_その他.Height + 60 + 30
            .grp精神9_緊急時の連絡先.Top = .grp精神8_留意事項及び指示事項.Top + .grp精神8_留意事項及び指示事項.Height + 10
            .grp精神9_緊急時の連絡先.Height = .Ttxt精神9_緊急時の連絡先.Top + .Ttxt精神9_緊急時の連絡先.Height + 10
            .grp精神10_不在時の対応法.Top = .grp精神9_緊急時の連絡先.Top + .grp精神9_緊急時の連絡先.Height + 10
            .grp精神10_不在時の対応法.Height = .Ttxt精神10_不在時の対応法.Top + .Ttxt精神10_不在時の対応法.Height + 10
            .grp精神11_特記すべき留意事項.Top = .grp精神10_不在時の対応法.Top + .grp精神10_不在時の対応法.Height + 10
            .grp精神11_特記すべき留意事項.Height = .Ttxt精神11_特記すべき留意事項.Top + .Ttxt精神11_特記すべき留意事項.Height + 10
            .grp14指示医師.Top = .grp精神11_特記すべき留意事項.Top + .grp精神11_特記すべき留意事項.Height + 10

        End With
    End Sub

#End Region

    ''' <summary>
    ''' Starts a new instruction. Any pending changes are saved first, and the method stops unless
    ''' that save succeeded or the user chose to continue. The creation dialog then supplies the
    ''' date, the linked basic information and the type. Leaving its copy box unticked clears the
    ''' screen; ticking it keeps the current contents as a copy.
    ''' </summary>
    Public Overrides Sub Click_新規ボタン(ByVal sender As System.Object, ByVal e As System.EventArgs)

        PropLog.Debugログ出力(vbCrLf & "訪問看護指示書＞画面クラス　新規ボタン押下　：" & mData.FK_利用者 & "(" & mData.利用者_氏名 & ") PK_指示書：" & mData.PK_指示書基準)

        If 新規ボタンClick時_判定() Then
            Exit Sub
        End If
        Me.Is複写 = False

        ' Preset to success, so that when nothing needed saving the status check below passes.
        Me.mClick保存ボタン_ステータス = en.保存ボタン_ステータス.成功
        If Me.IsUpdate Then
            Call Me.Click_保存ボタン(Nothing, Nothing)
        End If

        If Me.mClick保存ボタン_ステータス <> en.保存ボタン_ステータス.ユーザが処理続行 AndAlso Me.mClick保存ボタン_ステータス <> en.保存ボタン_ステータス.成功 Then
            Exit Sub
        End If

        Dim mIsClear As Boolean = True
        ' The dialog receives the number of existing instructions in the selection combo.
        Dim Dig As dlg提供サービス計画_訪問看護_新規作成 = New dlg提供サービス計画_訪問看護_新規作成(Me.画面_DataSelectList.Items.Count, False)
        If Dig.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.NewDate = Dig.p新規作成日
            Me.pBase基本情報 = Dig.p紐付け元_基本情報データ
            Me.m新規作成時の区分指定 = Dig.mSelected区分
            If Dig.btn複写.Checked Then mIsClear = False
        Else
            Exit Sub
        End If

        If mIsClear Then
            '画面をクリア

            Me.InvokeClearData()

            'コントロールの状態を設定

            Me.InvokeData2Screen()

            ' Controls are unlocked except those in m無視するコントロール, and the new, save and delete
            ' buttons are disabled until the first edit.
            Me.初期状態_コントロール全有効化(True, Me.m無視するコントロール)

            Me.SetForm新規ボタン(False)
            Me.SetForm保存ボタン(False)
            Me.SetForm削除ボタン(False)

        Else
            ' In the copy path the update key is blanked, so the copied record no longer carries
            ' the source record's key.
            Me.Is複写 = True
            Me.Getデータ_基本.更新キー = ""

            Me.新規作成のデータ複写後の処理()

            Me.SetForm新規ボタン(False)
            Me.SetForm削除ボタン(False)
        End If
        Me.SetForm印刷ボタン(False)
        Me.画面_DataSelectList.Enabled = False
        ' mIs新規作成中 is raised only while the combo selection is cleared to -1 and is lowered
        ' straight afterwards.
        Me.mIs新規作成中 = True

        Me.画面_DataSelectList.SelectedIndex = -1

        Me.mIs新規作成中 = False

        ' A copy already holds data, so it is flagged as changed at once and the month filter is
        ' locked. A blank record goes through the normal new-record handling instead.
        If Me.Is複写 Then
            Me.IsUpdate = True
            Me.画面_cmb対象年月.Enabled = False
        Else
            Call Me.新規作成時の処理()
        End If


        Me.mSelIndex = 0

        Call Me.Invoke新規ボタンクリック後の処理()

    End Sub

    ''' <summary>
    ''' After the base copy handling, reloads the source's medication rows and re-points each one at
    ''' mData.PK_指示書基準 as it stands after SaveData_Lock直後. Each row also gets a fresh PK_薬剤 and
    ''' update key and is flagged as changed, so none of them shares identity with the source rows.
    ''' </summary>
    Public Overrides Sub 新規作成のデータ複写後の処理()
        Call MyBase.新規作成のデータ複写後の処理()


        mData.s_Load薬剤(Nothing)
        If mData._pCls薬剤リスト.Count > 0 Then

            mData.SaveData_Lock直後(New cAdo(False), True)
            For Each Data As cデータ_提供サービス計画書_訪問看護指示書_薬剤 In mData._pCls薬剤リスト
                Data.FK_指示書基準 = mData.PK_指示書基準
                Data.PK_薬剤 = _New薬剤cnt
                _New薬剤cnt += 1
                Data.更新キー = System.Guid.NewGuid.ToString
                Data.[_IsUpdate] = True
            Next

        End If

        Me.クライアントForm_薬剤_Added()

    End Sub

    ''' <summary>
    ''' Applies the type chosen in the creation dialog: it calls that type's click handler, sets the
    ''' insurance radios and label, locks the type choice and restacks that layout's columns. The
    ''' change date is set to today.
    ''' </summary>
    Public Overrides Sub Invoke新規ボタンクリック後の処理()
        MyBase.Invoke新規ボタンクリック後の処理()
        Me.クライアントForm.DateS計画変更日._My日付 = Today
        With Me.クライアントForm
            Select Case m新規作成時の区分指定
                Case dlg提供サービス計画_訪問看護_新規作成.en指示書種類.通常_介護
                    クライアントForm_通常指示書Click(.btn通常指示書, Nothing)
                    .rdo介護_訪問看護指示書.Checked = True
                    .rdo医療_訪問看護指示書.Checked = False
                    Me.s_Disable区分s()
                    .lbl区分.Text = "指示書（介護保険）"
                    Me.クライアントForm_TextSizeChanged_Left(Nothing, Nothing)
                    Me.クライアントForm_TextSizeChanged_Right(Nothing, Nothing)

                Case dlg提供サービス計画_訪問看護_新規作成.en指示書種類.通常_医療
                    クライアントForm_通常指示書Click(.btn通常指示書, Nothing)
                    .rdo介護_訪問看護指示書.Checked = False
                    .rdo医療_訪問看護指示書.Checked = True
                    Me.s_Disable区分s()
                    .lbl区分.Text = "指示書（医療保険）"
                    Me.クライアントForm_TextSizeChanged_Left(Nothing, Nothing)
                    Me.クライアントForm_TextSizeChanged_Right(Nothing, Nothing)

                Case dlg提供サービス計画_訪問看護_新規作成.en指示書種類.特別
                    クライアントForm_特別指示書Click(.btn特別指示書, Nothing)
                    .rdo介護_訪問看護指示書.Checked = False
                    .rdo医療_訪問看護指示書.Checked = True
                    Me.s_Disable区分s()
                    .lbl区分.Text = "特別指示書"
                    Me.クライアントForm_TextSizeChanged_Left_特別(Nothing, Nothing)
                    Me.クライアントForm_TextSizeChanged_Right_特別(Nothing, Nothing)

                Case dlg提供サービス計画_訪問看護_新規作成.en指示書種類.精神
                    クライアントForm_精神指示書Click(.btn精神指示書, Nothing)
                    .rdo介護_訪問看護指示書.Checked = False
                    .rdo医療_訪問看護指示書.Checked = True
                    Me.s_Disable区分s()
                    .lbl区分.Text = "精神指示書"
                    Me.クライアントForm_TextSizeChanged_Left_精神(Nothing, Nothing)
                    Me.クライアントForm_TextSizeChanged_Right_精神(Nothing, Nothing)

            End Select
        End With


    End Sub

    ''' <summary>
    ''' Locks the type for the loaded or newly created record by disabling and hiding the type
    ''' buttons, the insurance radios and their group. The text label lbl区分 takes their place.
    ''' </summary>
    Private Sub s_Disable区分s()
        With クライアントForm
            .rdo介護_訪問看護指示書.Enabled = False
            .rdo医療_訪問看護指示書.Enabled = False
            .btn通常指示書.Enabled = False
            .btn特別指示書.Enabled = False
            .btn精神指示書.Enabled = False

            .rdo介護_訪問看護指示書.Visible = False
            .rdo医療_訪問看護指示書.Visible = False
            .btn通常指示書.Visible = False
            .btn特別指示書.Visible = False
            .btn精神指示書.Visible = False

            .grp保険区分.Visible = False
            .lbl区分.Visible = True
            .lbl区分.Refresh()
        End With
    End Sub

    ''' <summary>
    ''' After the base handling of a user change, empties the medication list box and resets
    ''' numbering so no rows carry over from the previous user.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Click後_利用者Change()
        MyBase.カテゴリ別共通リスト_Click後_利用者Change()

        With Me.クライアントForm
            .List登録済_薬剤情報.Items.Clear()
            If fc._IsDebug Then PropLog.Debugログ出力("訪問看護指示書＞画面クラス薬剤リストクリア(利用者change)：" & mData.FK_利用者 & "(" & mData.利用者_氏名 & ") PK_指示書：" & mData.PK_指示書基準)
            .List登録済_薬剤情報.Refresh()
        End With
        _New薬剤cnt = 0

    End Sub

    Public Overrides Sub クライアントform_対象年月MouseUp(sender As Object, e As System.EventArgs)
        With クライアントForm
            Dim str As String = "指示期間・点滴指示期間" & vbCrLf & "を対象に絞り込みます"
            ' The tooltip stays for 10000 milliseconds, that is 10 seconds.
            .ToolTip1.Show(str, Me.画面_cmb対象年月, 10000)
        End With
    End Sub

    ''' <summary>
    ''' Writes a user's latest instruction period into M_利用者_個人, using the caller's cAdo; it does
    ''' nothing when that is Nothing. The latest period is the row with the newest start, and then
    ''' the newest end. With Is特別, only special instructions are considered and the special columns
    ''' are written. If no instruction is found, both dates stay at their default value and that
    ''' value is written.
    ''' </summary>
    Public Shared Sub s_Set最新指示書期間(ByVal iLockedAdo As cAdo, ByVal iFK_利用者 As String, Optional Is特別 As Boolean = False)
        Dim myAdo As cAdo
        Dim term_開始 As Date = Nothing
        Dim term_終了 As Date = Nothing
        myAdo = iLockedAdo
        If myAdo Is Nothing Then Exit Sub

        Dim s As String = String.Format("Select Top(1) * From [{0}] {1} [FK_利用者] = '{2}'", DB_TBL_NAME, mAdo.AdoMakeSqlWhere("", False), Replace(iFK_利用者, "'", "''"))

        If Is特別 Then
            ' The type column is matched against the enum member's name as text.
            s &= String.Format(" and [指示書区分] = '{0}'", [Enum].GetName(GetType(My訪問看護指示期間.en訪問看護指示書区分), My訪問看護指示期間.en訪問看護指示書区分.特別指示書))
        End If
        s &= "Order by  指示書期間_開始 desc, 指示書期間_終了 desc"

        myAdo.GetRs(s)

        ' The end date is read first. If it is still Date.MinValue, the start is not read either.
        If Not myAdo.EOF Then
            term_終了 = myAdo.GetDate("指示書期間_終了")
        End If

        If Date.MinValue <> term_終了 Then
            term_開始 = myAdo.GetDate("指示書期間_開始")
        End If

        ' The same cAdo is reused for the master row, which replaces the instruction query's
        ' result.
        myAdo.GetRs_Update("M_利用者_個人", String.Format("[PK_利用者] = '{0}'", Replace(iFK_利用者, "'", "''")))

        If Not myAdo.EOF Then
            If Is特別 Then
                myAdo.SetDate("訪問看護指示書_最新期間_開始日_特別", term_開始)
                myAdo.SetDate("訪問看護指示書_最新期間_終了日_特別", term_終了)
                myAdo.Update()

            Else
                myAdo.SetDate("訪問看護指示書_最新期間_開始日", term_開始)
                myAdo.SetDate("訪問看護指示書_最新期間_終了日", term_終了)
                myAdo.Update()
            End If

        End If

    End Sub

    ''' <summary>
    ''' After the base handling, the three panels are enabled only while an instruction is selected;
    ''' mSelIndex of -1 disables them all.
    ''' </summary>
    Public Overrides Sub クライアントform_年月SelectedChanged(sender As Object, e As System.EventArgs)
        Call MyBase.クライアントform_年月SelectedChanged(sender, e)

        クライアントForm.pnl訪問看護指示書.Enabled = If(-1 = mSelIndex, False, True)
        クライアントForm.pnl特別訪問看護指示書.Enabled = If(-1 = mSelIndex, False, True)
        クライアントForm.pnl精神訪問看護指示書.Enabled = If(-1 = mSelIndex, False, True)

    End Sub

    ''' <summary>
    ''' Returns True to block a new instruction, after showing a message, when no user is selected
    ''' or the user has no basic-information record.
    ''' </summary>
    Public Overrides Function 新規ボタンClick時_判定() As Boolean

        If "" = mFirstCare_共通情報.Selected利用者Key Then
            MsgBox("利用者が選択されていません。")
            Return True
        End If

        If mKihonList.Length = 0 Then
            MsgBox("基本情報が１件も登録されていません。")
            Return True

        End If
        Return False

    End Function

    ''' <summary>
    ''' Validates the periods through the period control. When they pass, the end dates it holds are
    ''' copied into mData. A failing state from the four listed moves focus to the date to correct,
    ''' and any failing state returns False. An oxygen entry that is ticked, has an empty start and
    ''' has a range end is also rejected before the base checks run.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean

        Dim res As My訪問看護指示期間.en看護指示期間状態 = クライアントForm.My訪問看護指示期間.f_Is指示期間OK()
        If res = My訪問看護指示期間.en看護指示期間状態.OK Then
            mData.指示書期間_終了 = クライアントForm.My訪問看護指示期間.MyD指示期間_終了._My日付
            mData.点滴期間_終了 = クライアントForm.My訪問看護指示期間.MyD点滴期間_終了._My日付
        Else
            With クライアントForm.My訪問看護指示期間
                Select Case res
                    Case My訪問看護指示期間.en看護指示期間状態.開始日未入力_看護
                        .MyD指示期間_開始.Focus()
                    Case My訪問看護指示期間.en看護指示期間状態.開始日未入力_点滴
                        .MyD点滴期間_開始.Focus()
                    Case My訪問看護指示期間.en看護指示期間状態.時間逆転_看護
                        .MyD指示期間_終了.Focus()
                    Case My訪問看護指示期間.en看護指示期間状態.時間逆転_点滴
                        .MyD点滴期間_終了.Focus()
                End Select
            End With
            Return False
        End If

        With クライアントForm
            If .chk酸素療法.Checked AndAlso "" = .MyNum酸素療法_値.Text AndAlso "" <> .MyNum酸素療法_値_範囲終了.Text Then
                MsgBox("「" & .grp7装着使用医療機器等.Text & "の" & Replace(.chk酸素療法.Text, "(", "") & "」の開始が未入力です。")
                .MyNum酸素療法_値.Focus()
                Return False
            End If
        End With

        Return MyBase.IsDataOK(isNew)

    End Function

#Region "削除ボタン"

    ''' <summary>
    ''' After confirmation, and after checking that no other PC has updated the record in the
    ''' meantime, deletes the instruction and clears the screen. The confirmation text warns that
    ''' the dependent records listed in it are deleted too. If the conflict check finds another
    ''' update, message 1812 shows that PC's name and time and nothing is deleted.
    ''' </summary>
    Public Overrides Sub Click_削除ボタン(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PropLog.Debugログ出力(vbCrLf & "訪問看護指示書＞画面クラス　削除ボタン押下　：" & mData.FK_利用者 & "(" & mData.利用者_氏名 & ") PK_指示書：" & mData.PK_指示書基準)
        If MsgBoxResult.No = MsgBox("削除しますか？" & vbCrLf _
                & "削除すると、指定の訪問看護指示書に対して作成した以下の記録が全て同時に削除されます。" & vbCrLf _
                & "" & vbCrLf _
                & "・訪問看護計画書" & vbCrLf _
                & "・訪問看護記録書Ⅰ" & vbCrLf _
                & "・訪問看護記録書Ⅱ" & vbCrLf _
                & "・訪問看護報告書" & vbCrLf _
                & "・訪問看護情報提供書" & vbCrLf _
                & "" & vbCrLf _
                & "削除後は元の状態に戻すことはできません。よろしいですか？", MsgBoxStyle.YesNo) Then Exit Sub

        Dim s以外は同時更新中 As Date
        Dim s以外は同時更新中_PC名 As String = ""

        If Me.Is他のユーザにすでに更新されているかのチェック(s以外は同時更新中_PC名, s以外は同時更新中) Then
            PropMsg.Show("1812", MsgBoxStyle.OkOnly, String.Format("更新したPC[ {0} ], 更新時間：{1}", s以外は同時更新中_PC名, fc.d日付関係.和暦YMDHM(s以外は同時更新中)))
            Exit Sub
        End If

        If Me.InvokeDeleteData() Then
            Me.InvokeClearData()
        End If
        ' When nothing is left unsaved, the screen is restarted, the month filter is cleared and
        ' the first remaining entry is selected; with an empty list, nothing is selected.
        If Not Me.IsUpdate Then
            Me.mSelIndex = 0
            クライアントForm_Myプログラム開始()
            Me.画面_cmb対象年月.SelectedIndex = -1
            ' IIf yields 0 when entries remain and -1 otherwise. The boxed value is turned into
            ' text and back into an integer for the index.
            Me.画面_DataSelectList.SelectedIndex = fc.ToInt(IIf(Me.画面_DataSelectList.Items.Count > 0, 0, -1).ToString, True)

        End If

    End Sub


#End Region

End Class
