' Drives the screen for one kind of visit-nursing record (記録書Ⅱ) on top of the shared service-plan
' base class, whose overrides call into this class to reach the form's controls and data. The
' constructor builds the form, collects its tagged controls into a list and binds that list to the
' mData record object for table DB_TBL_NAME. InvokeMakeList loads the selected user's records and
' regroups them in the order of the instruction list. The Load, Save, Clear, Data2Screen and
' Screen2Data overrides do the panel-specific work and call the base version for everything else.
' The selected index and key are kept in the shared modules so that a later screen and the print
' class start from the same record.
Option Explicit On
Imports TelmeVik.My訪問看護記録書Ⅱ
Public Class c提供サービス計画書_訪問看護記録書Ⅱ
    Inherits c提供サービス計画_訪問看護Renew_画面_基本Class


#Region " 印刷用 "
    ''' <summary>
    ''' Stays Nothing until Create印刷処理クラスインスタンス runs, and is replaced by a new instance on every
    ''' call to it.
    ''' </summary>
    Private m印刷処理クラス As Abstract提供サービス計画書_印刷_訪問看護_指示書以降
    Protected Overrides Sub Create印刷処理クラスインスタンス()
        ' MyList is cleared first so that repeated print setups do not pile up records from
        ' earlier calls. Each element of mViewList is converted to the record-II type as it is
        ' added, which relies on InvokeMakeList putting only that type into mViewList.
        MyList.Clear()
        For Each buf As cデータ_基本 In mViewList
            MyList.Add(buf)
        Next
        ' The print object gets the current index, the record, its number, the title text, the
        ' instruction list, a snapshot of the filtered records and the key saved by
        ' クライアントForm_DataListSelected.
        m印刷処理クラス = New c提供サービス計画書_印刷_訪問看護_指示書以降_記録書Ⅱ(クライアントForm, mFirstCare_共通情報.Selected利用者Key, mKihonList, mSelIndex, mData, mData.記録書Ⅱ番号, "訪問看護記録書Ⅱ", mShizisyoList, MyList.ToArray(), mTelriviaModule.m提供計画書_記録書ⅡSelectedKey)
    End Sub
    Protected Overrides ReadOnly Property 印刷処理クラス() As I印刷_計画書系_基本
        Get
            Return m印刷処理クラス
        End Get
    End Property
    '---------------------------------------------------------------------------------------------

#End Region

#Region " クライアントForm関係 "
    ''' <summary>
    ''' Created in the constructor and set to Nothing by クライアントForm_Nothing. The 画面_ properties that
    ''' reach into its child controls need it to be set.
    ''' </summary>
    Private WithEvents クライアントForm As f提供サービス計画書_訪問看護記録書Ⅱ
    ''' <summary>
    ''' Overrides the base dialog-load handler with an empty body, so nothing runs here when the
    ''' dialog loads.
    ''' </summary>
    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides ReadOnly Property 画面_提供_Form() As System.Windows.Forms.Form
        Get
            Return クライアントForm
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_提供_利用者パネル() As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_提供_DataSelectList() As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb記録書Ⅱリスト
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_提供_Pagebuttons() As My提供サービス計画書ページ切り替え_訪問看護
        Get
            Return クライアントForm.My提供サービス計画書ページ切り替え_訪問看護1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_cmb対象年月() As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb対象年月
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_指示期間ラベル() As System.Windows.Forms.Label
        Get
            Return クライアントForm.lbl指示期間_表示用
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_指示書種類ラベル() As System.Windows.Forms.Label
        Get
            Return クライアントForm.lbl指示書種類_表示用
        End Get
    End Property


    ''' <summary>
    ''' This screen has no category label, so base code that asks for it receives Nothing.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_区分ラベル() As System.Windows.Forms.Label
        Get
            Return Nothing
        End Get
    End Property
#End Region


#Region " 新規作成 "

    Private MyList As New List(Of cデータ_提供サービス計画書_訪問看護記録書Ⅱ)
    Public Sub New()
        MyBase.New()
        ' Restores the index stored by クライアントForm_DataListSelected, so that reopening the screen
        ' returns to the record last picked.
        mSelIndex = mBrivariaModule.m提供計画書_記録書ⅡSelectedIndex 'm全体一覧表SelectedIndex

        クライアントForm = New f提供サービス計画書_訪問看護記録書Ⅱ


        クライアントForm.My訪問看護記録書Ⅱ_提供S計画.s_InitPanel(My訪問看護記録書Ⅱ.en画面.提供サービス計画)
        '↓ 一覧ボタンが連続クリックされた時に cmb記録書Ⅱリスト_SelectedIndexChanged にて再表示処理が行われないため Macroコントロールを追加にして cmb記録書Ⅱリスト_SelectedIndexChanged処理を実行する。
        ReDim m無視するコントロール(0)  '拡張
        ' The single slot holds the page-switch button control.
        m無視するコントロール(UBound(m無視するコントロール)) = 画面_提供_Pagebuttons


        ' Run is given the form and the load-completed flag before the control list is built.
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        Dim mControlList As List(Of cItemData)
        mControlList = MyBase.CreateControlList()

        bcInitCombo(クライアントForm.cmb対象年月)

        ' Adds every control of the record panel to the base list under its Tag as the field name.
        ' A missing Tag becomes an empty string through Null2String.
        For Each buf As Control In クライアントForm.My訪問看護記録書Ⅱ_提供S計画.f_GetControlList
            Dim tagName As String = fc.s文字関係.Null2String(CStr(buf.Tag))
            AddControl_List(buf, tagName, mControlList)
        Next

        ' The context menus and the data object both use the finished list, so all controls must
        ' be added before this line.
        mBrivariaModule.SetContextMenu(DB_TBL_NAME, mControlList, "")

        ' mData binds to the complete control list together with the table name.
        mData = New cデータ_提供サービス計画書_訪問看護記録書Ⅱ(mControlList, DB_TBL_NAME)

        With クライアントForm
            .My提供サービス計画書ページ切り替え_訪問看護1.タブシート_番号 = Run.MinorNo
            ' Hidden by default. InvokeLoadData shows it only when the loaded record has Is精神 set
            ' to True.
            .My訪問看護記録書Ⅱ_提供S計画.grp施設名.Visible = False
        End With
        ' Runs last, so the handlers are attached only after the form and the data object exist.
        AddHandler_Sub()
    End Sub
#End Region


#Region " Data定義 "
    Public Overrides ReadOnly Property PropData() As cデータ_基本
        Get
            Return mData
        End Get
    End Property
    Private mData As cデータ_提供サービス計画書_訪問看護記録書Ⅱ
    Public Const DB_TBL_NAME As String = "T_サービス計画_提供_訪問看護記録書Ⅱ"
#End Region

#Region " Event処理 "
    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()

        AddHandler クライアントForm.My訪問看護記録書Ⅱ_提供S計画._MyValueChanged, AddressOf s_MyValueChanged
        AddHandler クライアントForm.My提供サービス計画書ページ切り替え_訪問看護1._MyButtonsClicking, AddressOf クライアントForm_ページ切り替えボタンClicking
    End Sub


    Private Sub s_MyValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' After any panel edit, the record is marked as changed and the month combo is locked, so
        ' the month cannot be switched while edits are unsaved. IsUpdate is reset by
        ' InvokeClearData, InvokeData2Screen and f_GetDataBelong対象年月.
        IsUpdate = True
        画面_cmb対象年月.Enabled = False
    End Sub


    Public Overloads Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        ' The query always filters on the selected user. A non-empty findStr additionally limits
        ' 訪問日時 to the first through the last day of the year-month that findStr holds as an
        ' integer.
        Dim findStr024 As String = String.Format("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key)
        If findStr IsNot Nothing AndAlso findStr <> "" Then
            findStr024 &= String.Format("and [訪問日時] BETWEEN '{0}' and '{1}'", _
                    fc.d日付関係.西暦YM_Int2Date月初(fc.ToInt(findStr, False)), _
                    fc.d日付関係.西暦YM_Int2Date月末(fc.ToInt(findStr, False)))
        End If

        ' Records come back ordered by instruction key and then by record number, both descending.
        mViewList = cデータ_基本.MakeList(Of cデータ_提供サービス計画書_訪問看護記録書Ⅱ)(DB_TBL_NAME, findStr024, "[FK_指示書基準] desc, [記録書Ⅱ番号] desc", "")

        Dim buflist As cデータ_基本() = mViewList
        mViewList = New cデータ_基本() {}
        Dim c As Integer = 0

        ' Rebuilds mViewList in the order of mShizisyoList and drops records that belong to no
        ' listed instruction. Example: instructions [A, B] and query result B1, A2, A1 give A2,
        ' A1, B1, so each instruction keeps its descending record order.
        For Each buf As cデータ_提供サービス計画書_訪問看護指示書 In mShizisyoList
            For Each buf2 As cデータ_提供サービス計画書_訪問看護記録書Ⅱ In buflist
                If buf.PK_指示書基準 = buf2.FK_指示書基準 Then
                    ReDim Preserve mViewList(c)
                    mViewList(c) = buf2
                    c += 1
                End If
            Next
        Next
        ' When nothing matched, c is 0, and ReDim to index -1 leaves an empty array rather than
        ' Nothing.
        ReDim Preserve mViewList(c - 1)

        ' Filtering and ordering are already done here, so the base version is called with empty
        ' arguments.
        MyBase.InvokeMakeList("", "", "", "", "", "")
    End Sub
    ''' <summary>
    ''' Returns the PK_記録書Ⅱ基準 values of records whose visit year-month, turned into a string, equals
    ''' iStr対象年月. When the list has not been built yet, the basic list and then the record list are
    ''' loaded first. IsUpdate is cleared afterwards.
    ''' </summary>
    Public Function f_GetDataBelong対象年月(ByVal iStr対象年月 As String) As Integer()
        If mViewList Is Nothing Then
            If mKihonList Is Nothing Then m_LoadKihonList()
            InvokeMakeList()

        End If
        Dim mlist As New List(Of Integer)
        For Each buf2 As cデータ_基本 In mViewList
            If TypeOf buf2 Is cデータ_提供サービス計画書_訪問看護記録書Ⅱ Then
                Dim data As cデータ_提供サービス計画書_訪問看護記録書Ⅱ = buf2
                If CStr(fc.d日付関係.西暦YM_Int(data.訪問日時)) = iStr対象年月 Then
                    mlist.Add(data.PK_記録書Ⅱ基準)
                End If
            End If
        Next
        IsUpdate = False
        Return mlist.ToArray
    End Function
    Public Overrides Sub クライアントForm_DataListSelected(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.クライアントForm_DataListSelected(sender, e)
        ' The index and the selected item's key are saved to the shared modules for the
        ' constructor and the print class. The same key also becomes the delete target.
        mBrivariaModule.m提供計画書_記録書ⅡSelectedIndex = mSelIndex
        If 画面_DataSelectList.SelectedItem IsNot Nothing Then
            mTelriviaModule.m提供計画書_記録書ⅡSelectedKey = CType(画面_DataSelectList.SelectedItem, cComboData).内部キー
            mTelriviaModule.m提供計画書_削除用SelectedKey = mTelriviaModule.m提供計画書_記録書ⅡSelectedKey
        End If
    End Sub
#End Region

#Region " ClearData "
    Public Overrides Function InvokeClearData() As Boolean
        ' Clears the fields this class moves itself: the times, the pain scale, the vital combos
        ' and the vitals link. The base clear handles the rest.
        With クライアントForm.My訪問看護記録書Ⅱ_提供S計画
            .Time訪問日時_開始.Text = ""
            .Time訪問日時_終了.Text = ""

            .time次回訪問予定時間_開始.Text = ""
            .time次回訪問予定時間_終了.Text = ""
            .TrackBarペインスケール.Value = 0
            .cmb血圧_高.SelectedIndex = -1
            .cmb血圧_低.SelectedIndex = -1
            .cmb呼吸.SelectedIndex = -1
            .cmb酸素.SelectedIndex = -1
            .cmb体温.SelectedIndex = -1
            .cmb体重.SelectedIndex = -1
            .cmb体重_小数点第一位.SelectedIndex = -1
            .cmb脈拍.SelectedIndex = -1
            .Ttxtコメント_バイタル._MyText = ""
            .FK_バイタル = ""
        End With
        IsUpdate = False
        クライアントForm.My訪問看護記録書Ⅱ_提供S計画._IsInvokeClear中 = True
        InvokeClearData = MyBase.InvokeClearData()
        クライアントForm.My訪問看護記録書Ⅱ_提供S計画._IsInvokeClear中 = False

    End Function
#End Region

#Region " Save "
    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean

        ' The user key goes to the record and to the panel before the panel saves its vitals.
        mData.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        クライアントForm.My訪問看護記録書Ⅱ_提供S計画.FK_利用者 = mData.FK_利用者

        ' The panel save must succeed and supply FK_バイタル before the base save runs. This way the
        ' main record is written with its link to the vitals, and nothing is saved by the base if
        ' the panel save fails.
        If クライアントForm.My訪問看護記録書Ⅱ_提供S計画.f_SaveData(Nothing) = False Then Return False
        mData.FK_バイタル = クライアントForm.My訪問看護記録書Ⅱ_提供S計画.FK_バイタル

        If MyBase.InvokeSaveData(isNew) = False Then Return False
        Return True
    End Function
#End Region

#Region " Load "
    Public Overrides Sub InvokeLoadData(Optional ByVal findStr As String = "")

        ' The selected item is taken before the base load runs, and its key is used afterwards to
        ' load the panel.
        Dim cData As cComboData = CType(クライアントForm.cmb記録書Ⅱリスト.SelectedItem, cComboData)

        MyBase.InvokeLoadData(findStr)

        クライアントForm.My訪問看護記録書Ⅱ_提供S計画.grp施設名.Visible = mData.Is精神
        クライアントForm.My訪問看護記録書Ⅱ_提供S計画.s_LoadData(Nothing, cData.内部キー, mData.FK_バイタル)
        クライアントForm.My訪問看護記録書Ⅱ_提供S計画.s_SetHokenKubun(mData.保険区分, mData.Is精神)
        s_Set指示期間Label(mData.FK_指示書基準, True, False) '戻り値不要のため

    End Sub
#End Region

#Region " Myプログラム開始 "
    Public Overrides Sub クライアントForm_Myプログラム開始()
        クライアントForm.My訪問看護記録書Ⅱ_提供S計画._IsMyプログラム開始中 = True
        MyBase.クライアントForm_Myプログラム開始()
        クライアントForm.My訪問看護記録書Ⅱ_提供S計画._IsMyプログラム開始中 = False

    End Sub
#End Region

#Region " Data2Screen "
    Public Overrides Sub InvokeData2Screen()
        With クライアントForm.My訪問看護記録書Ⅱ_提供S計画

            ' A time is shown only when it parses as a date. Anything else blanks the box.
            If IsDate(mData.訪問日時_開始時刻) Then
                .Time訪問日時_開始.Text = mData.訪問日時_開始時刻
            Else
                .Time訪問日時_開始.Text = ""
            End If
            If IsDate(mData.訪問日時_終了時刻) Then
                .Time訪問日時_終了.Text = mData.訪問日時_終了時刻
            Else
                .Time訪問日時_終了.Text = ""
            End If

            If IsDate(mData.次回訪問予定日_開始時刻) Then
                .time次回訪問予定時間_開始.Text = mData.次回訪問予定日_開始時刻
            Else
                .time次回訪問予定時間_開始.Text = ""
            End If
            If IsDate(mData.次回訪問予定日_終了時刻) Then
                .time次回訪問予定時間_終了.Text = mData.次回訪問予定日_終了時刻
            Else
                .time次回訪問予定時間_終了.Text = ""
            End If

            ' A null pain value shows as 0 through Null2Int.
            .TrackBarペインスケール.Value = mAdo.Null2Int(mData.ペインスケール_値)

            ' The flag is raised only while the base fills the bound controls.
            ._IsInvokeData2Screen中 = True
            MyBase.InvokeData2Screen()
            ._IsInvokeData2Screen中 = False

            クライアントForm.My訪問看護記録書Ⅱ_提供S計画._IsNew = False
            .s_ReizeDisp(Nothing, Nothing)
        End With
        ' Cleared last, so the freshly shown record starts unedited whatever events fired while
        ' the controls were filled.
        IsUpdate = False

    End Sub
#End Region

#Region " Screen2Data "
    Public Overrides Function InvokeScreen2Data() As Boolean
        With クライアントForm.My訪問看護記録書Ⅱ_提供S計画

            ' Text that is not a valid time, such as the empty mask "  :  ", is stored as an empty
            ' string.
            If IsDate(.Time訪問日時_開始.Text) Then
                mData.訪問日時_開始時刻 = .Time訪問日時_開始.Text
            Else
                mData.訪問日時_開始時刻 = ""
            End If
            If IsDate(.Time訪問日時_終了.Text) Then
                mData.訪問日時_終了時刻 = .Time訪問日時_終了.Text
            Else
                mData.訪問日時_終了時刻 = ""
            End If

            If IsDate(.time次回訪問予定時間_開始.Text) Then
                mData.次回訪問予定日_開始時刻 = .time次回訪問予定時間_開始.Text
            Else
                mData.次回訪問予定日_開始時刻 = ""
            End If
            If IsDate(.time次回訪問予定時間_終了.Text) Then
                mData.次回訪問予定日_終了時刻 = .time次回訪問予定時間_終了.Text
            Else
                mData.次回訪問予定日_終了時刻 = ""
            End If

            mData.ペインスケール_値 = mAdo.Null2Int(.TrackBarペインスケール.Value)

        End With

        Return MyBase.InvokeScreen2Data()
    End Function

#End Region

#Region " 新規ボタンクリック後の処理 "
    Public Overrides Sub Invoke新規ボタンクリック後の処理()
        MyBase.Invoke新規ボタンクリック後の処理()
        クライアントForm.My訪問看護記録書Ⅱ_提供S計画._IsNew = True
        クライアントForm.My訪問看護記録書Ⅱ_提供S計画.Date作成日._My日付 = Today

        ' A normal instruction copies 医療 from the instruction and turns any other value into 介護.
        ' Special and psychiatric instructions always give 医療, and only the psychiatric kind sets
        ' Is精神. Any other 指示書区分 leaves both fields as they were.
        Select Case pBase指示書情報._m指示書区分
            Case My訪問看護指示期間.en訪問看護指示書区分.通常指示書
                If pBase指示書情報.保険区分 = "医療" Then
                    mData.保険区分 = "医療"
                Else
                    mData.保険区分 = "介護"
                End If
                mData.Is精神 = False
            Case My訪問看護指示期間.en訪問看護指示書区分.特別指示書
                mData.保険区分 = "医療"
                mData.Is精神 = False
            Case My訪問看護指示期間.en訪問看護指示書区分.精神指示書
                mData.保険区分 = "医療"
                mData.Is精神 = True
        End Select
        クライアントForm.My訪問看護記録書Ⅱ_提供S計画.s_SetHokenKubun(mData.保険区分, mData.Is精神)
        mData._pBase指示書情報 = New cデータ_提供サービス計画書_訪問看護指示書
        mData._pBase指示書情報 = pBase指示書情報
        s_Set指示期間Label(mData._pBase指示書情報.PK_指示書基準, True, False)  '戻り値不要のため

    End Sub

#End Region

#Region " 対象年月の値が変更されたら指示期間Labelをセット "
    Public Overrides Sub クライアントform_対象年月MouseUp(ByVal sender As Object, ByVal e As System.EventArgs)
        With クライアントForm
            ' The tooltip stays visible for 10000 ms, that is 10 seconds.
            .ToolTip1.Show("訪問年月日" & vbCrLf & "を対象に絞り込みます", 画面_cmb対象年月, 10000)
        End With
    End Sub

    Public Overrides Sub クライアントform_年月SelectedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.クライアントform_年月SelectedChanged(sender, e)
        '新規リストを表示し、リンクがない場合、利用者を選択して下さいを表示させる場合必要。
        クライアントForm.My訪問看護記録書Ⅱ_提供S計画.Enabled = If(mSelIndex = -1, False, True)
    End Sub
#End Region

#Region " 入力チェック "
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        With クライアントForm.My訪問看護記録書Ⅱ_提供S計画

            Dim msg As String = ""
            Dim foucusControl As Object = Nothing
            ' Every missing item adds a message, in the order visit date, start time, end time,
            ' visitor. Focus goes to the first one found. Date.MinValue means no date was entered,
            ' and "  :  " is the empty text of the time box.
            If Date.MinValue = .Date訪問日._My日付 Then
                msg &= "【訪問日等】訪問日を設定してください" & vbCrLf
                foucusControl = .Date訪問日
            End If
            If "  :  " = .Time訪問日時_開始.TextBox1.Text Then
                msg &= "【訪問日等】訪問開始時刻を設定してください" & vbCrLf
                If foucusControl Is Nothing Then foucusControl = .Time訪問日時_開始
            End If
            If "  :  " = .Time訪問日時_終了.TextBox1.Text Then
                msg &= "【訪問日等】訪問終了時刻を設定してください" & vbCrLf
                If foucusControl Is Nothing Then foucusControl = .Time訪問日時_終了
            End If
            If "" = .cmb訪問者.Text Then
                msg &= "【訪問日等】訪問者を設定してください"
                If foucusControl Is Nothing Then foucusControl = .cmb訪問者
            End If
            If "" <> msg Then
                MsgBox(msg)
                ' Switches to the schedule tab before focusing, so the control is visible. The
                ' base check runs only when all four items are present.
                .訪問看護.SelectedTab = .TabPage日程

                If TypeOf foucusControl Is MyDate Then
                    CType(foucusControl, MyDate).Focus()
                ElseIf TypeOf foucusControl Is MyTime Then
                    CType(foucusControl, MyTime).Focus()
                ElseIf TypeOf foucusControl Is ComboBox Then
                    CType(foucusControl, ComboBox).Focus()
                End If
                Return False
            End If
        End With
        Return MyBase.IsDataOK(isNew)
    End Function
#End Region

#Region "新規作成のデータ複写後の処理 "
    Public Overrides Sub 新規作成のデータ複写後の処理()
        MyBase.新規作成のデータ複写後の処理()
        With クライアントForm.My訪問看護記録書Ⅱ_提供S計画
            ' The copied record drops the source's vitals and link, so on save the panel creates
            ' new vitals instead of pointing at the source's.
            .pListバイタルデータ.Clear()
            ._IsNew = True
            .FK_バイタル = ""
        End With
    End Sub
#End Region

#Region " カテゴリ別共通_Click "

#Region " ページ切り替え "
    Private Sub クライアントForm_ページ切り替えボタンClicking(ByVal sender As MyButton, ByRef isCancel As Boolean)
        ' The flag set by カテゴリ別共通リスト_Clicking becomes the page buttons' 変更フラグ. isCancel is never
        ' changed here.
        Dim isFlg As Boolean
        カテゴリ別共通リスト_Clicking(isFlg)
        クライアントForm.My提供サービス計画書ページ切り替え_訪問看護1.変更フラグ = isFlg
    End Sub

#End Region
#End Region


End Class
