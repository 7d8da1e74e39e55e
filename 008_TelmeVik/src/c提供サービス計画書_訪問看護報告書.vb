' Runs the visiting-nurse report screen: it creates the form, ties its controls to a report record
' and overrides the base screen's hooks for listing, loading, clearing, checking, saving and
' printing. Each report has one insurance category (care, medical or psychiatric). It is set from
' the instruction when a record is created, or from 保険区分 when one is loaded, and after that the
' selectors are disabled and a text label stands in for them. The category sets the group
' captions, the mark legend, the labels on the two visit calendars and which schedule import fills
' them. The flag mIsH26年度版様式で作成 is copied between screen and record and turns on the longer layout
' with sections 5 and 6. Section positions are recomputed from text box sizes, but not while the
' base clear or load is running.
Imports System
Imports System.Collections.Generic
Imports System.Linq
Imports System.Windows.Forms

''' <summary>
''' 報告書
''' </summary>
Public Class c提供サービス計画書_訪問看護報告書 : Inherits c提供サービス計画_訪問看護Renew_画面_基本Class

    ''' <summary>
    ''' Holds Nothing until Create印刷処理クラスインスタンス runs, so 印刷処理クラス returns Nothing before that call.
    ''' </summary>
    Private m印刷処理クラス As Abstract提供サービス計画書_印刷_訪問看護_指示書以降
    ''' <summary>
    ''' A typed copy of mViewList, built only so the print class can be given an array of report
    ''' records.
    ''' </summary>
    Private MyList As New List(Of cデータ_提供サービス計画書_訪問看護報告書)
    Private WithEvents クライアントForm As f提供サービス計画書_訪問看護報告書

    ''' <summary>
    ''' Rebuilds the printer each time from the current list, selection and record. MyList is
    ''' cleared first so that repeated calls do not add the same reports again.
    ''' </summary>
    Protected Overrides Sub Create印刷処理クラスインスタンス()
        MyList.Clear()
        For Each d As cデータ_基本 In mViewList
            MyList.Add(d)
        Next

        ' The printer gets the form, the selected user, the base list, the selected index, the
        ' current record with its report number, the title, the instruction list, the report array
        ' and the remembered report key.
        m印刷処理クラス = New c提供サービス計画書_印刷_訪問看護_指示書以降_報告書(クライアントForm,
                                           mFirstCare_共通情報.Selected利用者Key,
                                           mKihonList, mSelIndex,
                                           mData, mData.報告書番号, "訪問看護報告書", mShizisyoList, MyList.ToArray,
                                           mTelriviaModule.m提供計画書_報告書SelectedKey)
    End Sub

    ''' <summary>
    ''' Exposes the printer created above to the base class.
    ''' </summary>
    Protected Overrides ReadOnly Property 印刷処理クラス As I印刷_計画書系_基本
        Get
            Return m印刷処理クラス
        End Get
    End Property

    ''' <summary>
    ''' This report needs no extra work when the print dialog loads.
    ''' </summary>
    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    ''' <summary>
    ''' After this runs, every 画面_ property below that reads a control through クライアントForm fails, so
    ''' it must come last in teardown.
    ''' </summary>
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides ReadOnly Property 画面_提供_Form As Form
        Get
            Return クライアントForm
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_提供_利用者パネル As My利用者パネル
        Get
            ' These properties give the base class the form's shared controls: user panel,
            ' report-date list, page buttons, month combo and labels.
            Return クライアントForm.My利用者パネル1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_提供_DataSelectList As ComboBox
        Get
            Return クライアントForm.cmb報告書作成日
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_提供_Pagebuttons As My提供サービス計画書ページ切り替え_訪問看護
        Get
            Return クライアントForm.My提供サービス計画書ページ切り替え_訪問看護1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_cmb対象年月 As ComboBox
        Get
            Return クライアントForm.cmb対象年月
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_指示期間ラベル As Label
        Get
            Return クライアントForm.lbl指示期間_表示用
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_指示書種類ラベル As Label
        Get
            Return クライアントForm.lbl指示書種類_表示用
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_区分ラベル As Label
        Get
            Return クライアントForm.lbl区分
        End Get
    End Property

    ''' <summary>
    ''' Order matters here: the form and the ignore list must exist before handlers are attached and
    ''' the control list is built, and mData is created from that control list.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' New records default to the longer layout; a loaded record overrides this in
        ' InvokeLoadData and InvokeData2Screen.
        mIsH26年度版様式で作成 = True
        ' Restores the report index chosen last time, which is saved again in
        ' クライアントForm_DataListSelected.
        mSelIndex = mBrivariaModule.m提供計画書_報告書SelectedIndex
        クライアントForm = New f提供サービス計画書_訪問看護報告書
        クライアントForm.PictureBox1.Image = My.Resources.背景_2_計画
        ' The page buttons are the one control placed in the ignore list that is passed on to the
        ' base class.
        ReDim m無視するコントロール(0)
        m無視するコントロール(0) = 画面_提供_Pagebuttons
        With クライアントForm
            ' On a fresh form, a ticked psychiatric box disables the care option and forces the
            ' medical option on.
            If .chk精神_報告書.Checked Then
                .rdo介護_報告書区分.Enabled = False
                .rdo医療_報告書区分.Checked = True
            Else
                If .rdo介護_報告書区分.Checked OrElse .rdo医療_報告書区分.Checked Then
                Else
                End If
            End If
        End With

        AddHandler_Sub()
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        ' Builds the list of data-bound items from the form; it is used both for the context menu
        ' and to construct the record.
        Dim i As List(Of cItemData) = MyBase.CreateControlList()
        bcInitCombo(クライアントForm.cmb対象年月)

        mBrivariaModule.SetContextMenu(DB_TBL_NAME, i, "")

        ' mData is the single record object that the screen loads into and saves from for the
        ' whole life of this instance.
        mData = New cデータ_提供サービス計画書_訪問看護報告書(i, DB_TBL_NAME)

        クライアントForm.My提供サービス計画書ページ切り替え_訪問看護1.タブシート_番号 = Run.MinorNo

        ' Disables the selectors and hides their group; the category label is hidden again below
        ' until a record sets its text.
        s_Disable区分s()

        クライアントForm.lbl区分.Visible = False
        クライアントForm.lbl記号説明.Visible = False
    End Sub

    ''' <summary>
    ''' Table used by the list query, the context menu and the record object.
    ''' </summary>
    Public Const DB_TBL_NAME As String = "T_サービス計画_提供_訪問看護報告書"

    Private mData As cデータ_提供サービス計画書_訪問看護報告書
    Public Overrides ReadOnly Property PropData As cデータ_基本
        Get
            Return mData
        End Get
    End Property

    ''' <summary>
    ''' Set while the base class loads a selected record, so that category handlers fired by
    ''' programmatic changes do nothing.
    ''' </summary>
    Private mIsDataSelecting As Boolean = False

    Public Overrides Sub AddHandler_Sub()
        ' The base class wires value-change events on every component; this adds size, calendar
        ' and category events.
        MyBase.AddHandler_Sub()

        With クライアントForm

            '値変更のイベントは、すべてMYBASE_AddHandlerでComponents全体に設定される
            '以下、サイズ変更等の項目について追記する
            AddHandler .tb1.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left
            ' When any text box grows, the layout handler runs again so the following group boxes
            ' move down.
            AddHandler .tb2.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left
            AddHandler .tb3.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left
            AddHandler .tb4.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left

            '実施日区分
            AddHandler .My訪問看護報告書_訪問日1._IsH26年度新様式, AddressOf evIsH26年度新様式
            ' The calendar controls ask through this event which layout is active, and get the
            ' answer through a ByRef argument.
            AddHandler .My訪問看護報告書_訪問日2._IsH26年度新様式, AddressOf evIsH26年度新様式

            AddHandler .My訪問看護報告書_訪問日1._Mycahnge, AddressOf Event_値変更
            AddHandler .My訪問看護報告書_訪問日2._Mycahnge, AddressOf Event_値変更
            AddHandler .btnカレンダー1クリア.Click, AddressOf btnカレンダー1クリア_Click
            AddHandler .btnカレンダー1訪問日取得.Click, AddressOf クライアントForm_btnカレンダー1_訪問日取得_Click
            AddHandler .btnカレンダー2クリア.Click, AddressOf btnカレンダー2クリア_Click
            AddHandler .btnカレンダー2訪問日取得.Click, AddressOf クライアントForm_btnカレンダー2_訪問日取得_Click
            AddHandler .btnカレンダー1.Click, AddressOf btnカレンダー1_Click
            AddHandler .btnカレンダー2.Click, AddressOf btnカレンダー2_Click

            'イベント処理
            '　－－報告書区分－－
            AddHandler .rdo介護_報告書区分.Click, AddressOf クライアントForm_報告書区分Changing
            ' The radios use Click and the check box uses CheckedChanged, so setting a radio's
            ' Checked in code does not come back here, but setting the check box does.
            AddHandler .rdo医療_報告書区分.Click, AddressOf クライアントForm_報告書区分Changing
            AddHandler .chk精神_報告書.CheckedChanged, AddressOf クライアントForm_報告書区分Changing
            '　－－画面クリック時、フォーカス移動－－
            AddHandler .pnl報告書.Click, AddressOf クライアントForm_BaseFocus

            '自動サイズ変更　衛生材料等の名称、使用及び交換頻度、使用量
            AddHandler .Ttxt5_1衛生材料等の名称.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left
            ' The section 5 and 6 text boxes also trigger a relayout, because their heights set
            ' the height of those sections.
            AddHandler .Ttxt5_2使用及び交換頻度.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left
            AddHandler .Ttxt5_3使用量.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left
            AddHandler .Ttxt6_2変更内容.SizeChanged, AddressOf クライアントForm_TextSizeChanged_Left

        End With

    End Sub

    ''' <summary>
    ''' Clicking empty panel space moves focus to the panel itself.
    ''' </summary>
    Private Sub クライアントForm_BaseFocus(ByVal sender As Object, ByVal e As EventArgs)
        クライアントForm.pnl報告書.Focus()
    End Sub

    Public Overrides Sub bcInitCombo(combo As System.Windows.Forms.ComboBox)
        MyBase.bcInitCombo(combo)


    End Sub

    ''' <summary>
    ''' The first item is blank so that no manager can be chosen. Staff entries that are Nothing or
    ''' not valid are skipped, and only those with the manager duty are added, using "Sei Mei" as
    ''' both text and value.
    ''' </summary>
    Private Sub s_Init管理者コンボ()
        Dim cb = クライアントForm.cmb管理者
        cb.Items.Clear()

        cb.Items.Add(New cComboData("", ""))
        For Each d As cデータ_ログイン In mCashManager.mSyokuinJoho
            If d Is Nothing Then Continue For
            If d.IsYuko = False Then Continue For

            If d.担当業務13_管理者 Then
                cb.Items.Add(New cComboData(d.Sei & " " & d.Mei, d.Sei & " " & d.Mei))
            End If
        Next
    End Sub


    '//////////////////////////////////////////////////////////////////////////////////////////////
    Public Overrides Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), ByVal isEnabled As Boolean)
        MyBase.InvokeEnabledControls(itemList, isEnabled)
    End Sub

    ''' <summary>
    ''' Handlers are detached while the category is applied, because 報告書区分Changed sets Checked on
    ''' these controls and would otherwise call back into this method.
    ''' </summary>
    Private Sub クライアントForm_報告書区分Changing(ByVal sender As Object, ByVal e As EventArgs)
        ' Record loading sets the selectors itself, so it must not be treated as a user change.
        If mIsDataSelecting Then Exit Sub
        Dim isDataNew As Boolean = False

        With クライアントForm
            RemoveHandler .rdo介護_報告書区分.Click, AddressOf クライアントForm_報告書区分Changing
            RemoveHandler .rdo医療_報告書区分.Click, AddressOf クライアントForm_報告書区分Changing
            RemoveHandler .chk精神_報告書.CheckedChanged, AddressOf クライアントForm_報告書区分Changing
        End With
        isDataNew = True


        If isDataNew Then
            クライアントForm_報告書区分Changed(sender)
            ' After the category changes, the visit calendar group is enabled or disabled to
            ' match.
            s_Check区分_カレンダー用(sender, e)
        Else
            If TypeOf (sender) Is CheckBox Then
                Select Case CType(sender, CheckBox).CheckState
                    Case CheckState.Checked
                        CType(sender, CheckBox).CheckState = CheckState.Unchecked
                    Case CheckState.Unchecked
                        CType(sender, CheckBox).CheckState = CheckState.Checked
                End Select
            ElseIf TypeOf (sender) Is RadioButton Then
                With クライアントForm
                    .rdo医療_報告書区分.Checked = .rdo介護_報告書区分.Checked
                    .rdo介護_報告書区分.Checked = Not .rdo医療_報告書区分.Checked
                End With
            End If
        End If

        With クライアントForm
            ' The handlers are attached again whichever branch ran, so the controls respond to the
            ' next user change.
            AddHandler .rdo介護_報告書区分.Click, AddressOf クライアントForm_報告書区分Changing
            AddHandler .rdo医療_報告書区分.Click, AddressOf クライアントForm_報告書区分Changing
            AddHandler .chk精神_報告書.CheckedChanged, AddressOf クライアントForm_報告書区分Changing
        End With

    End Sub

    ''' <summary>
    ''' Works out the new category from the current controls and sender. Example: psychiatric is
    ''' ticked and the user clicks the radio whose name contains "介護" (InStr &gt; 0); psychiatric is
    ''' then cleared and disabled and the category becomes care. When sender is Nothing, as from
    ''' InvokeLoadData, a ticked psychiatric box always gives the psychiatric category.
    ''' </summary>
    Private Sub クライアントForm_報告書区分Changed(ByVal sender As Object)

        Dim 新区分 As My訪問看護報告書_訪問日.en訪問看護報告書区分 = Nothing
        With クライアントForm
            If .chk精神_報告書.Checked Then
                ' InStr is 1-based and returns 0 when the text is not found, so 0 < InStr means
                ' the radio's name contains "介護".
                If TypeOf sender Is RadioButton AndAlso 0 < InStr(CType(sender, RadioButton).Name, "介護") Then
                    .chk精神_報告書.Checked = False
                    新区分 = My訪問看護報告書_訪問日.en訪問看護報告書区分.介護
                    mData.en区分 = My訪問看護報告書_訪問日.en訪問看護報告書区分.介護
                    .chk精神_報告書.Enabled = False
                Else
                    新区分 = My訪問看護報告書_訪問日.en訪問看護報告書区分.精神
                    mData.en区分 = My訪問看護報告書_訪問日.en訪問看護報告書区分.精神
                    ' The psychiatric category is always billed as medical, so the medical radio
                    ' is forced on and groups 3 and 4 get psychiatric captions.
                    .rdo介護_報告書区分.Checked = False
                    .rdo医療_報告書区分.Checked = True
                    .grp3看護リハの目標.Text = "３．看護の内容"
                    .grp4家庭での介護の状況.Text = "４．家族等との関係"
                End If
            Else
                If .rdo介護_報告書区分.Checked Then
                    新区分 = My訪問看護報告書_訪問日.en訪問看護報告書区分.介護
                    mData.en区分 = My訪問看護報告書_訪問日.en訪問看護報告書区分.介護
                    ' The psychiatric option is available only while the medical category is
                    ' chosen.
                    .chk精神_報告書.Enabled = False
                Else
                    新区分 = My訪問看護報告書_訪問日.en訪問看護報告書区分.医療
                    mData.en区分 = My訪問看護報告書_訪問日.en訪問看護報告書区分.医療
                    .chk精神_報告書.Enabled = True
                End If
                .grp3看護リハの目標.Text = "３．看護・リハビリテーションの内容"
                .grp4家庭での介護の状況.Text = "４．家庭での介護の状況"
            End If

            ' Both calendars receive the category so their mark labels match it.
            .My訪問看護報告書_訪問日1.m_SetLabelList(新区分)
            .My訪問看護報告書_訪問日2.m_SetLabelList(新区分)
            .pnl報告書.Focus()
        End With
    End Sub

    ''' <summary>
    ''' Stacks the sections inside the scrolling panel. Each group's height is its text box's bottom
    ''' plus 10. Example: tb1 at Top 20 with Height 100 gives group 2 a height of 130, and group 3
    ''' starts 10 below that.
    ''' </summary>
    Private Sub クライアントForm_TextSizeChanged_Left(ByVal sender As Object, ByVal e As EventArgs)
        ' Skipped during the base clear and load, which change many sizes at once;
        ' InvokeData2Screen calls this once at its end.
        If mIsInvokeClearDataの処理中 OrElse mIsInvokeData2Screenの処理中 Then Exit Sub

        Dim isH26年度様式 = mIsH26年度版様式で作成

        With クライアントForm
            ' Positions are in panel coordinates, so the scroll offset is subtracted. Example: a
            ' scroll value of 100 puts the first group at 8 - 100 = -92.
            .grp訪問日.Top = 8 - .pnl報告書.VerticalScroll.Value
            .grp2病状の経過.Top = .grp訪問日.Top + .grp訪問日.Height
            .grp2病状の経過.Height = .tb1.Top + .tb1.Height + 10
            .grp3看護リハの目標.Top = .grp2病状の経過.Top + .grp2病状の経過.Height + 10
            .grp3看護リハの目標.Height = .tb2.Top + .tb2.Height + 10
            ' Group 4 shares group 2's Top, so the two sit side by side rather than stacked.
            .grp4家庭での介護の状況.Top = .grp2病状の経過.Top
            .grp4家庭での介護の状況.Height = .tb3.Top + .tb3.Height + 10
            If isH26年度様式 Then
                .grb5衛生材料等の使用量および使用状況.Visible = True
                .grb6衛生材料等の種類_量の変更内容.Visible = True
                .Ttxt5_2使用及び交換頻度.Top = .Ttxt5_1衛生材料等の名称.Top + .Ttxt5_1衛生材料等の名称.Height + 4
                .lbl5_2使用及び交換頻度.Top = .Ttxt5_2使用及び交換頻度.Top
                .Ttxt5_3使用量.Top = .Ttxt5_2使用及び交換頻度.Top + .Ttxt5_2使用及び交換頻度.Height + 4
                .lbl5_3使用量.Top = .Ttxt5_3使用量.Top
                ' Section 5 starts below group 4 only, so group 4 must be the lower one for
                ' nothing to overlap.
                .grb5衛生材料等の使用量および使用状況.Top = .grp4家庭での介護の状況.Top + .grp4家庭での介護の状況.Height + 10
                .grb5衛生材料等の使用量および使用状況.Height = .Ttxt5_3使用量.Top + .Ttxt5_3使用量.Height + 10
                .grb6衛生材料等の種類_量の変更内容.Top = .grb5衛生材料等の使用量および使用状況.Top + .grb5衛生材料等の使用量および使用状況.Height + 10
                .grb6衛生材料等の種類_量の変更内容.Height = .Ttxt6_2変更内容.Top + .Ttxt6_2変更内容.Height + 10
                .grb5特記すべき事項.Top = .grb6衛生材料等の種類_量の変更内容.Top + .grb6衛生材料等の種類_量の変更内容.Height + 10
                .grb5特記すべき事項.Height = .tb4.Top + .tb4.Height + 10
                ' Mid(text, 2) keeps everything after the first character, so only the leading
                ' section number changes: "７" with sections 5 and 6 shown, "５" without them.
                .grb5特記すべき事項.Text = "７" & Mid(.grb5特記すべき事項.Text, 2)
            Else
                .grb5衛生材料等の使用量および使用状況.Visible = False
                .grb6衛生材料等の種類_量の変更内容.Visible = False
                .grb5特記すべき事項.Top = .grp4家庭での介護の状況.Top + .grp4家庭での介護の状況.Height + 10
                .grb5特記すべき事項.Height = .tb4.Top + .tb4.Height + 10
                .grb5特記すべき事項.Text = "５" & Mid(.grb5特記すべき事項.Text, 2)
            End If

        End With
    End Sub


    '===================================================================================================
    'クリア
    '===================================================================================================
    Public Overrides Function InvokeClearData() As Boolean
        ' Always reports success; the calendars and legend hint are cleared before the base clear
        ' runs.
        InvokeClearData = True
        With クライアントForm
            .My訪問看護報告書_訪問日1.ClearData()
            .My訪問看護報告書_訪問日2.ClearData()

            .lbl実績取得の記号_優先説明.Text = ""

        End With
        IsUpdate = False
        MyBase.InvokeClearData()
        ' After the base clear, the record takes the screen's current layout flag so the cleared
        ' record keeps that layout.
        mData.IsH26年度版様式 = mIsH26年度版様式で作成

    End Function

    '2016(H28年4月改訂版)
    Private Sub evIsH26年度新様式(sender As Object, ByRef isH26年度新様式 As Boolean)
        ' Answers the calendars' query with the screen's flag, so they follow the layout of the
        ' record being shown.
        isH26年度新様式 = mIsH26年度版様式で作成
    End Sub




    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()
        With クライアントForm
            ' The stored record decides the layout before the calendars are filled, because they
            ' ask for it through evIsH26年度新様式.
            mIsH26年度版様式で作成 = mData.IsH26年度版様式 '2016(H28年4月改訂版)

            ' Empty dates default to now for calendar 1, and for calendar 2 to the result of
            ' 翌月または前月 with offset 1; the defaults are written back into mData.
            If mAdo.isNullDate(mData.カレンダー日付1) Then mData.カレンダー日付1 = Now
            .My訪問看護報告書_訪問日1._Myデフォルト年月 = mData.カレンダー日付1
            .My訪問看護報告書_訪問日1.Data2Screen(mData.訪問日1)
            If mAdo.isNullDate(mData.カレンダー日付2) Then mData.カレンダー日付2 = fc.d日付関係.翌月または前月(Now, 1)
            .My訪問看護報告書_訪問日2._Myデフォルト年月 = mData.カレンダー日付2
            .My訪問看護報告書_訪問日2.Data2Screen(mData.訪問日2)
            .MyDate1._My日付 = mData.カレンダー日付1
            .MyDate2._My日付 = mData.カレンダー日付2

            ' The combo is rebuilt on every load so that it reflects the current staff list.
            s_Init管理者コンボ()

            If "" <> mData.管理者 Then
                For Each cd As cComboData In .cmb管理者.Items
                    If mData.管理者 = cd.ToString Then
                        .cmb管理者.SelectedItem = cd
                        Exit For
                    End If
                Next
                ' If the stored manager is not in the list (for example, no longer valid or no
                ' longer holding the duty), the name is added as an extra item and selected, so
                ' the saved value is kept.
                If .cmb管理者.SelectedItem Is Nothing Then
                    .cmb管理者.Items.Add(New cComboData(mData.管理者, mData.管理者))
                    .cmb管理者.SelectedIndex = .cmb管理者.Items.Count - 1
                End If
            End If
        End With

        クライアントForm_TextSizeChanged_Left(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Runs only after the base check passes and only for the longer layout. With "change" chosen
    ''' but no change text, or "no change" chosen with text, the user is asked whether to continue,
    ''' and answering No returns False.
    ''' </summary>
    Public Overloads Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        '=========================================
        '書面提出確認処理
        '=========================================
        IsDataOK = MyBase.IsDataOK(isNew)
        If IsDataOK = False Then Exit Function
        If mData.IsH26年度版様式 Then
            Dim s変更の有無 As String = クライアントForm.grb6衛生材料等の種類_量の変更内容.Text
            ' If neither radio is chosen, no prompt appears.
            If クライアントForm.RadioButton1.Checked OrElse クライアントForm.RadioButton2.Checked Then
                If クライアントForm.RadioButton1.Checked Then
                    '「変更の有」の場合
                    If "" = mData.変更内容 Then
                        If MsgBoxResult.No = MsgBox("「" & s変更の有無 & "」が《" & クライアントForm.RadioButton1.Text &
                                                     "》ですが「" & クライアントForm.lbl6_2変更内容.Text &
                                                     "」が登録されていません。" & vbCr & vbCr & "続行しますか？",
                                                     MsgBoxStyle.YesNo Or MsgBoxStyle.Information) Then Return False
                    End If
                ElseIf クライアントForm.RadioButton2.Checked Then
                    '「変更の無」の場合
                    If "" <> mData.変更内容 Then
                        If MsgBoxResult.No = MsgBox("「" & s変更の有無 & "」が《" & クライアントForm.RadioButton2.Text &
                                                     "》のため「" & クライアントForm.lbl6_2変更内容.Text &
                                                     "」は印刷されません。" & vbCr & vbCr & "続行しますか？",
                                                     MsgBoxStyle.YesNo Or MsgBoxStyle.Information) Then Return False
                    End If
                End If
            End If
        End If
        Return IsDataOK
    End Function

    Public Overrides Function InvokeScreen2Data() As Boolean
        With クライアントForm
            ' Each calendar's marks and month are copied into TextBox1/TextBox2 and
            ' MyDate1/MyDate2 before the base method reads the screen into the record.
            .TextBox1.Text = .My訪問看護報告書_訪問日1.Screen2Data()
            .MyDate1._My日付 = .My訪問看護報告書_訪問日1._Myデフォルト年月
            .TextBox2.Text = .My訪問看護報告書_訪問日2.Screen2Data()
            .MyDate2._My日付 = .My訪問看護報告書_訪問日2._Myデフォルト年月
        End With
        Return MyBase.InvokeScreen2Data()
    End Function


    'ボタンで年月Changing 前月(-=前) 翌月(+=次)
    Private Sub btnカレンダー1_Click(ByVal sender As Object, ByVal e As EventArgs)
        With クライアントForm
            ' Calendar 2 is moved by -1 from its own date, and calendar 1 is then taken from
            ' calendar 2's new date, so the two stay one step apart. Both calendars are then
            ' refilled from the schedule and the screen is marked as changed.
            .My訪問看護報告書_訪問日2._Myデフォルト年月 = fc.d日付関係.翌月または前月(.MyDate2._My日付, -1)
            .MyDate2._My日付 = .My訪問看護報告書_訪問日2._Myデフォルト年月
            .My訪問看護報告書_訪問日1._Myデフォルト年月 = fc.d日付関係.翌月または前月(.MyDate2._My日付, -1)
            .MyDate1._My日付 = .My訪問看護報告書_訪問日1._Myデフォルト年月
        End With

        load訪問看護スケジュールat訪問看護報告書()
        Event_値変更(sender, e)


    End Sub

    Private Sub btnカレンダー2_Click(ByVal sender As Object, ByVal e As EventArgs)
        With クライアントForm
            ' This mirrors the button above in the other direction: calendar 1 moves by +1 and
            ' calendar 2 follows it by +1.
            .My訪問看護報告書_訪問日1._Myデフォルト年月 = fc.d日付関係.翌月または前月(.MyDate1._My日付, 1)
            .MyDate1._My日付 = .My訪問看護報告書_訪問日1._Myデフォルト年月
            .My訪問看護報告書_訪問日2._Myデフォルト年月 = fc.d日付関係.翌月または前月(.MyDate1._My日付, 1)
            .MyDate2._My日付 = .My訪問看護報告書_訪問日2._Myデフォルト年月
        End With

        load訪問看護スケジュールat訪問看護報告書()
        Event_値変更(sender, e)


    End Sub

    Public Overrides Sub クライアントForm_DataListSelected(ByVal sender As Object, ByVal e As EventArgs)

        ' The flag is set only around the base load, so category handlers fired while controls are
        ' set stay inactive.
        mIsDataSelecting = True
        MyBase.クライアントForm_DataListSelected(sender, e)
        mIsDataSelecting = False
        ' Remembers the index, and the key for both the report and delete operations, so they
        ' outlast this screen; IsUpdate is reset because loading is not an edit.
        mBrivariaModule.m提供計画書_報告書SelectedIndex = mSelIndex
        If 画面_DataSelectList.SelectedItem IsNot Nothing Then
            mTelriviaModule.m提供計画書_報告書SelectedKey = CType(画面_DataSelectList.SelectedItem, cComboData).内部キー
            mTelriviaModule.m提供計画書_削除用SelectedKey = mTelriviaModule.m提供計画書_報告書SelectedKey
        End If
        IsUpdate = False

    End Sub

    '///////////////////////////////////////////////////////
    '一覧用のリストを作成する 
    '　２　ListをComboに追記する
    Public Overrides Sub InvokeMakeList(Optional findStr As String = "", Optional key1 As String = "", Optional key2 As String = "", Optional key3 As String = "", Optional key4 As String = "", Optional orderStr As String = "")
        '一覧リストコンボ　…　報告書は、カレンダーの「報告書作成日付」で抽出

        Dim searchStr1 As String = String.Format("[FK_利用者] = '{0}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''"))

        ' A non-empty findStr is read as a year-month integer and limits カレンダー日付1 to the range
        ' between the two dates returned by the helpers.
        If findStr IsNot Nothing AndAlso "" <> findStr Then
            searchStr1 &= String.Format("and [カレンダー日付1] BETWEEN '{0}' and '{1}'",
            fc.d日付関係.西暦YM_Int2Date月初(fc.ToInt(findStr, False)),
            fc.d日付関係.西暦YM_Int2Date月末(fc.ToInt(findStr, False)))
        End If

        ' Sorted by instruction key, then report number, both descending.
        mViewList = cデータ_基本.MakeList(Of cデータ_提供サービス計画書_訪問看護報告書)(DB_TBL_NAME, searchStr1, "[FK_指示書基準] desc, [報告書番号] desc", "")

        '指示書が作成されたものを再取得
        Dim a As cデータ_基本() = mViewList
        ' The list is rebuilt in the order of mShizisyoList. Only reports whose FK_指示書基準 matches a
        ' listed instruction are kept, and within one instruction they stay in query order.
        ReDim mViewList(-1)
        Dim j As Integer = 0
        For Each sd As cデータ_提供サービス計画書_訪問看護指示書 In mShizisyoList

            For Each d As cデータ_提供サービス計画書_訪問看護報告書 In a
                If sd.PK_指示書基準 = d.FK_指示書基準 Then
                    ReDim Preserve mViewList(j)
                    mViewList(j) = d
                    j += 1
                End If
            Next
        Next

        ' Trims the array to the j entries found; with j = 0 this gives ReDim Preserve
        ' mViewList(-1), an empty array, and with j = 3 it keeps indices 0 to 2.
        ReDim Preserve mViewList(j - 1)
        MyBase.List2MySelectList()

    End Sub

    Public Overrides Sub InvokeLoadData(Optional findStr As String = "")

        ' The previous selection is read before the base load replaces it.
        Dim oldData As cComboData = クライアントForm.cmb報告書作成日.SelectedItem
        MyBase.InvokeLoadData(findStr)
        With クライアントForm

            ' The layout flag is taken from the record before the category and legend are set,
            ' because s_Set記号Label reads the layout from mData.
            mIsH26年度版様式で作成 = mData.IsH26年度版様式 '2016(H28年4月改訂版)

            ' 介護, 医療 and 精神 are matched here. The psychiatric type is told apart by 精神 or by
            ' Is精神.
            If "介護" = mData.保険区分 Then
                .rdo介護_報告書区分.Checked = True
                .chk精神_報告書.Checked = False
                クライアントForm_報告書区分Changed(Nothing)
                s_Disable区分s()
                .lbl区分.Text = "報告書（介護保険）"
            ElseIf "医療" = mData.保険区分 OrElse "精神" = mData.保険区分 Then
                .rdo医療_報告書区分.Checked = True
                If mData.Is精神 OrElse "精神" = mData.保険区分 Then
                    .chk精神_報告書.Checked = True
                    クライアントForm_報告書区分Changed(Nothing)
                    s_Disable区分s()
                    .lbl区分.Text = "精神報告書"
                Else
                    .rdo医療_報告書区分.Checked = True
                    .chk精神_報告書.Checked = False
                    クライアントForm_報告書区分Changed(Nothing)
                    s_Disable区分s()
                    .lbl区分.Text = "報告書（医療保険）"
                End If
            End If

            ' The legend depends on lbl区分.Text, so it must run after the label text is set above.
            s_Set記号Label()
            s_Set指示期間Label(mData.FK_指示書基準, False, False)

            ' Switching AutoScroll off and on again makes the panel lay out its scroll area afresh
            ' for the loaded content.
            .pnl報告書.AutoScroll = False
            .pnl報告書.AutoScroll = True
            .pnl報告書.Focus()
        End With

    End Sub

    ''' <summary>
    ''' Returns the report keys whose calendar-1 month, as text, equals iStr対象年月. If the list has
    ''' not been built yet, it is built without a month filter, loading the base list first if
    ''' needed.
    ''' </summary>
    Public Function f_GetDataBelong対象年月(ByVal iStr対象年月 As String) As Integer()
        If mViewList Is Nothing Then
            If mKihonList Is Nothing Then m_LoadKihonList()
            Me.InvokeMakeList("", "", "", "", "", "")
        End If

        Dim ll As New List(Of Integer)

        For Each c As cデータ_基本 In mViewList
            If TypeOf (c) Is cデータ_提供サービス計画書_訪問看護報告書 Then
                Dim d As cデータ_提供サービス計画書_訪問看護報告書 = CType(c, cデータ_提供サービス計画書_訪問看護報告書)
                ' The argument must match the text form of the integer that 西暦YM_Int returns; a
                ' different format matches nothing and gives an empty array.
                If CStr(fc.d日付関係.西暦YM_Int(d.カレンダー日付1)) = iStr対象年月 Then
                    Call ll.Add(d.PK_報告書基準)
                End If
            End If
        Next
        Return ll.ToArray()
    End Function

    Public Overrides Sub 初期状態_コントロール全有効化(ByVal isEnable As Boolean, Optional i無視するコントロールリスト() As Control = Nothing)
        ' After the base enabling, only RadioButton1 keeps a tab stop, so Tab enters the change
        ' radio pair once.
        MyBase.初期状態_コントロール全有効化(isEnable, i無視するコントロールリスト)
        クライアントForm.RadioButton1.TabStop = True
        クライアントForm.RadioButton2.TabStop = False
    End Sub

    ''' <summary>
    ''' The calendar group is enabled when any of care, medical or psychiatric is chosen, and
    ''' disabled otherwise.
    ''' </summary>
    Private Sub s_Check区分_カレンダー用(ByVal sender As Object, ByVal e As EventArgs)

        With クライアントForm

            If .rdo医療_報告書区分.Checked OrElse .rdo介護_報告書区分.Checked Then
            ElseIf .chk精神_報告書.Checked Then
            Else
                .grp訪問日.Enabled = False
                Exit Sub
            End If

            .grp訪問日.Enabled = True
        End With

    End Sub

    ''' <summary>
    ''' A new record takes its category from the selected instruction. A regular instruction gives
    ''' medical or care from its 保険区分. A special instruction uses m新規作成時の区分指定: "1" gives medical,
    ''' "2" gives psychiatric, and any other value sets no category. Every other instruction type
    ''' gives psychiatric.
    ''' </summary>
    Public Overrides Sub Invoke新規ボタンクリック後の処理()
        MyBase.Invoke新規ボタンクリック後の処理()
        '新規の場合初期化　2015訪問看護強化
        mData.IsH26年度版様式 = mIsH26年度版様式で作成

        クライアントForm.DateS計画変更日._My日付 = Today
        ' Attached before the category is chosen, because the legend and period label below read
        ' from it.
        mData._pBase指示書情報 = pBase指示書情報

        With クライアントForm
            '訪問日
            If My訪問看護指示期間.en訪問看護指示書区分.通常指示書 = pBase指示書情報._m指示書区分 Then
                If "医療" = pBase指示書情報.保険区分 Then
                    .rdo医療_報告書区分.Checked = True
                    クライアントForm_報告書区分Changing(.rdo医療_報告書区分, Nothing)
                    s_Disable区分s()
                    .lbl区分.Text = "報告書（医療保険）"
                    mData.保険区分 = "医療"
                Else
                    .rdo介護_報告書区分.Checked = True
                    クライアントForm_報告書区分Changing(.rdo介護_報告書区分, Nothing)

                    s_Disable区分s()

                    .lbl区分.Text = "報告書（介護保険）"
                    mData.保険区分 = "介護"
                End If
            ElseIf My訪問看護指示期間.en訪問看護指示書区分.特別指示書 = pBase指示書情報._m指示書区分 Then
                ' Only "1" and "2" are handled; for any other value the selectors stay enabled and
                ' 保険区分 is not set.
                Dim str728日付改定 As String = m新規作成時の区分指定

                If str728日付改定 = "1" Then
                    .rdo医療_報告書区分.Checked = True
                    クライアントForm_報告書区分Changing(.rdo医療_報告書区分, Nothing)
                    s_Disable区分s()
                    .lbl区分.Text = "報告書（医療保険）"
                    mData.保険区分 = "医療"
                ElseIf str728日付改定 = "2" Then
                    .chk精神_報告書.Checked = True
                    クライアントForm_報告書区分Changing(.chk精神_報告書, Nothing)

                    s_Disable区分s()

                    .lbl区分.Text = "精神報告書"
                    mData.保険区分 = "精神"
                End If
            Else
                .chk精神_報告書.Checked = True
                クライアントForm_報告書区分Changing(.chk精神_報告書, Nothing)
                s_Disable区分s()
                .lbl区分.Text = "精神報告書"
                mData.保険区分 = "精神"
            End If

            s_Set記号Label()
            s_Set指示期間Label(mData._pBase指示書情報.PK_指示書基準, False, False)

            .pnl報告書.Focus()
        End With

        ' The calendars are filled from the schedule only after 保険区分 is set, because that value
        ' picks the care or medical import.
        load訪問看護スケジュールat訪問看護報告書()
        クライアントForm_TextSizeChanged_Left(Nothing, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Locks the category once chosen: the selectors are disabled, their group is hidden, and the
    ''' text label is shown and repainted at once.
    ''' </summary>
    Private Sub s_Disable区分s()
        With クライアントForm
            .rdo介護_報告書区分.Enabled = False
            .rdo医療_報告書区分.Enabled = False
            .chk精神_報告書.Enabled = False
            .grp保険区分.Visible = False
            .lbl区分.Visible = True
            .lbl区分.Refresh()
        End With

    End Sub



    Public Overrides Sub クライアントform_対象年月MouseUp(sender As Object, e As EventArgs)

        With クライアントForm
            Dim s = "報告対象年月(カレンダー左の年月)" & vbCrLf &
"を対象に絞り込みます"
            ' The tooltip stays for 10000 ms, that is 10 seconds.
            .ToolTip1.Show(s, 画面_cmb対象年月, 10000)
        End With
    End Sub

    ''' <summary>
    ''' Chooses the legend texts from lbl区分.Text, with extra marks for the longer layout. The layout
    ''' defaults to the longer one when there is no record. For any other label text it returns
    ''' before lbl記号説明 is made visible, so the legend stays hidden.
    ''' </summary>
    Public Sub s_Set記号Label()

        Dim isH26年度様式 As Boolean = True
        If mData IsNot Nothing Then isH26年度様式 = mData.IsH26年度版様式

        Dim s追加 As String = ""
        Dim s追加1段目 As String = ""
        Dim str事例説明1 As String = ""

        If isH26年度様式 Then
            s追加 = vbCrLf & "特別訪問看護指示書に基づく訪問看護を実施した場合は△で囲んでください。"
        End If
        Dim s追加_30分未満 As String = vbCrLf & "30分未満の訪問看護を実施した日は◎で囲んでください。"
        If isH26年度様式 Then
            s追加_30分未満 = vbCrLf & _
                    "１日に２回以上訪問した日は◎で、長時間訪問看護加算を算定した日を□で囲んでください。" & vbCrLf & _
                    "30分未満の訪問看護を実施した日は✔で囲んでください。"
        End If

        s追加1段目 = ""
        If isH26年度様式 Then
            s追加1段目 = "→△（特別指示書）"
        End If
        str事例説明1 = "△（特別指示書）→◎（30分未満）→○（訪問日）"
        If isH26年度様式 Then
            str事例説明1 = "◎（２回以上） →□（長時間） →△（特別指示書） →✔（30分未満） →○（訪問日）"
        End If

        With クライアントForm
            Select Case .lbl区分.Text
                Case "報告書（介護保険）"

                    .lbl記号説明.Text = "カレンダーの日付をクリックすると、記号が表示されます。" & vbCrLf & _
                        "訪問日を○で囲んでください。" & vbCrLf & _
                        "特別訪問看護指示書に基づく訪問看護を実施した日は△で囲みます。" & vbCrLf & _
                        "緊急時訪問を行った日は×印をつけます。" & vbCrLf & _
                        "右カレンダーは訪問日が２月にわたる場合に使用してください。"

                    .lbl実績取得の記号_優先説明.Text = _
                    "△（特別指示書）→○（訪問日）" & vbCrLf & _
                    vbCrLf & _
                    "※緊急時訪問　×印　は反映されません。" & vbCrLf & _
                    "※特別指示期間以外の医療保険のスケジュールは反映されません。"

                    ' The care and medical priority texts use a fixed-width font; the psychiatric
                    ' text uses the proportional one.
                    .lbl実績取得の記号_優先説明.Font = New System.Drawing.Font("ＭＳ ゴシック", 9)
                Case "報告書（医療保険）"

                    .lbl記号説明.Text = "カレンダーの日付をクリックすると、記号が表示されます。" & vbCrLf & _
                        "訪問日を○で囲んでください。" & s追加 & vbCrLf & _
                        "１日に２回以上訪問した日は◎で囲みます。" & vbCrLf & _
                        "長時間訪問を行った日は□で囲みます。" & vbCrLf & _
                        "右カレンダーは訪問日が２月にわたる場合に使用してください。"

                    .lbl実績取得の記号_優先説明.Text = _
                    "◎（2回以上訪問）→□（長時間訪問）" & s追加1段目 & "→○（訪問日）" & vbCrLf & _
                    vbCrLf & _
                    "※介護保険のスケジュールは反映されません。"
                    .lbl実績取得の記号_優先説明.Font = New System.Drawing.Font("ＭＳ ゴシック", 9)

                Case "精神報告書"

                    .lbl記号説明.Text = "カレンダーの日付をクリックすると、記号が表示されます。" & vbCrLf & _
                        "訪問日を○で囲んでください。" & vbCrLf & _
                        "精神科特別訪問看護指示書に基づく訪問看護を実施した日は△で囲んでください。" & _
                        s追加_30分未満 & vbCrLf & _
                        "右カレンダーは訪問日が２月にわたる場合に使用してください。"
                    .lbl実績取得の記号_優先説明.Text = _
                    str事例説明1 & vbCrLf & _
                    vbCrLf & _
                    "※介護保険のスケジュールは反映されません。"
                    .lbl実績取得の記号_優先説明.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9)

                Case Else
                    Exit Sub
            End Select

            .lbl記号説明.Visible = True
        End With

    End Sub

    ''' <summary>
    ''' In VB, Not binds more loosely than =, so the panel is enabled only when mSelIndex is not -1,
    ''' that is, when a report is selected.
    ''' </summary>
    Public Overrides Sub クライアントform_年月SelectedChanged(sender As Object, e As EventArgs)
        MyBase.クライアントform_年月SelectedChanged(sender, e)
        クライアントForm.pnl報告書.Enabled = Not -1 = Me.mSelIndex
    End Sub

    Private Sub clearカレンダー()
        クライアントForm.My訪問看護報告書_訪問日1.ClearData()
        クライアントForm.My訪問看護報告書_訪問日2.ClearData()
    End Sub

    Private Sub btnカレンダー1クリア_Click(ByVal sender As Object, ByVal e As EventArgs)
        クライアントForm.My訪問看護報告書_訪問日1.ClearData()
        Event_値変更(sender, e)
    End Sub

    Private Sub btnカレンダー2クリア_Click(ByVal sender As Object, ByVal e As EventArgs)
        クライアントForm.My訪問看護報告書_訪問日2.ClearData()
        Event_値変更(sender, e)
    End Sub

    Private Sub クライアントForm_btnカレンダー1_訪問日取得_Click(ByVal sender As Object, ByVal e As EventArgs)
        クライアントForm.My訪問看護報告書_訪問日1.ClearData()
        setValuesTo訪問日カレンダー(クライアントForm.My訪問看護報告書_訪問日1)
        Event_値変更(sender, e)
    End Sub

    Private Sub クライアントForm_btnカレンダー2_訪問日取得_Click(ByVal sender As Object, ByVal e As EventArgs)
        クライアントForm.My訪問看護報告書_訪問日2.ClearData()
        setValuesTo訪問日カレンダー(クライアントForm.My訪問看護報告書_訪問日2)
        Event_値変更(sender, e)
    End Sub

    Private Sub load訪問看護スケジュールat訪問看護報告書()
        ' Clears both calendars, then fills each from the schedule for its own month.
        clearカレンダー()
        setValuesTo訪問日カレンダー(クライアントForm.My訪問看護報告書_訪問日1)
        setValuesTo訪問日カレンダー(クライアントForm.My訪問看護報告書_訪問日2)
    End Sub

    ''' <summary>
    ''' Imports the schedule into one calendar. The layout defaults to the longer one when there is
    ''' no record. The psychiatric flag comes from mData.en区分, and 保険区分 "介護" runs the care import
    ''' while any other value, including "精神" or an empty one, runs the medical import.
    ''' </summary>
    Private Sub setValuesTo訪問日カレンダー(calender As My訪問看護報告書_訪問日)
        Dim isH26年度様式 = True
        If mData IsNot Nothing Then isH26年度様式 = mData.IsH26年度版様式

        Dim manager = New 訪問看護報告書_実施日取得Manager(
            isH26年度様式,
            mFirstCare_共通情報.Selected利用者Key,
            mData.en区分 = My訪問看護報告書_訪問日.en訪問看護報告書区分.精神,
            calender)

        If mData.保険区分 = "介護" Then
            manager.execute_介護()
        Else
            manager.execute_医療()
        End If
    End Sub
End Class
