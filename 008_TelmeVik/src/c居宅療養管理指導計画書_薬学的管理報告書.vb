''' <summary>
''' Links the pharmacist's management report form to its data object and table, and hands the form,
''' the user panel, the plan-date combo and the page buttons to the inherited base screen so the
''' base class can load and save it. The constructor prepares the form and registers handlers before
''' it builds the control list and the data object. The fetch button copies fields from the
''' management plan record that shares this report's PK_計画基準. The monthly schedule button fills the
''' visit calendar from actual records through the plan class's shared routine. Calendar edits flag
''' a change and recount visits, and text box resizes restack the group boxes.
''' </summary>
Public Class c居宅療養管理指導計画書_薬学的管理報告書
    Inherits Abstract画面_居宅療養管理指導計画書_薬剤師
    Private WithEvents クライアントForm As f居宅療養管理指導計画書_薬学的管理報告書
    Public Const DB_TBL_NAME As String = "T_サービス計画_療養管理_薬剤師_薬学的管理指導報告書"
    Dim mData As cデータ_居宅療養管理指導計画書_薬学的管理指導報告書
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing

    End Sub

    Public Overrides ReadOnly Property 画面_My_Form() As System.Windows.Forms.Form
        Get

            Return クライアントForm
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_My_利用者パネル() As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_My_DataSelectList() As System.Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmb計画作成日
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_My_Pagebuttons() As My居宅療養管理指導_計画書PageButton
        Get
            Return クライアントForm.My居宅療養管理指導_計画書PageButton1
        End Get
    End Property

    Public Sub New()
        クライアントForm = f居宅療養管理指導計画書_薬学的管理報告書
        ' The inherited array is sized to one slot that holds the page-button control, and it is
        ' filled before the base handler registration and control-list creation that follow.
        ReDim m無視するコントロール(0)
        m無視するコントロール(0) = クライアントForm.My居宅療養管理指導_計画書PageButton1
        AddHandler_Sub()
        Run.クライアントForm = Me.クライアントForm
        Run.クライアントFormLoadCompeted = True
        ' The control list is built only after the handlers and Run are set. The same list feeds
        ' both the context-menu setup and the data object, and both take DB_TBL_NAME, so they
        ' refer to the same table.
        Dim cl As List(Of cItemData) = MyBase.CreateControlList       'コントロール一覧取得
        mBrivariaModule.SetContextMenu(DB_TBL_NAME, cl, "")
        mData = New cデータ_居宅療養管理指導計画書_薬学的管理指導報告書(cl, DB_TBL_NAME)
    End Sub

    Public Overrides ReadOnly Property PropData() As cデータ_基本
        Get
            Return Me.mData
        End Get
    End Property

    Public Overrides Sub AddHandler_Sub()
        '★イベントハンドラ追加
        MyBase.AddHandler_Sub()                        'ベースのハンドラ登録
        With Me.クライアントForm
            AddHandler .btn取得.Click, AddressOf クライアントForm_btn取得_Click '取得ボタン
            AddHandler .tb2.SizeChanged, AddressOf クライアントForm_TextSizeChanged   'サイズ変更　→グループボックスサイズ調整
            AddHandler .tb3.SizeChanged, AddressOf クライアントForm_TextSizeChanged   'サイズ変更　→グループボックスサイズ調整
            AddHandler .tb5.SizeChanged, AddressOf クライアントForm_TextSizeChanged   'サイズ変更　→グループボックスサイズ調整
            AddHandler .tb6.SizeChanged, AddressOf クライアントForm_TextSizeChanged   'サイズ変更　→グループボックスサイズ調整
            AddHandler .tb7.SizeChanged, AddressOf クライアントForm_TextSizeChanged   'サイズ変更　→グループボックスサイズ調整
            AddHandler .tb8.SizeChanged, AddressOf クライアントForm_TextSizeChanged   'サイズ変更　→グループボックスサイズ調整
            ' Two handlers sit on the same calendar event, and they run in the order they were
            ' added: first the change flag, then the visit recount.
            AddHandler .My訪問看護報告書_訪問日1._Mycahnge, AddressOf Event_値変更 '訪問日変更する
            AddHandler .My訪問看護報告書_訪問日1._Mycahnge, AddressOf クライアントForm_カレンダーCheckCount
            AddHandler .btn月間スケジュール取得.Click, AddressOf クライアントForm_btn月間スケジュール取得_Click
        End With
    End Sub

    'テキストボックスサイズが変更されたときに、グループボックスのサイズを変更する
    Private Sub クライアントForm_TextSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Each group box's height is set to its text box's bottom plus 10, and the next box's top
        ' is set to the previous box's bottom plus 10. For example, tb2.Top=20 and tb2.Height=100
        ' give gb2.Height=130, and with gb2.Top=50 that gives gb3.Top=190. Heights are set before
        ' they are read for the following Top. gb4 is never resized here; it only anchors gb5.
        With Me.クライアントForm
            .gb2.Height = .tb2.Top + .tb2.Height + 10
            .gb3.Top = .gb2.Top + .gb2.Height + 10
            .gb3.Height = .tb3.Top + .tb3.Height + 10
            .gb5.Top = .gb4.Top + .gb4.Height + 10
            .gb5.Height = .tb5.Top + .tb5.Height + 10
            .gb6.Top = .gb5.Top + .gb5.Height + 10
            .gb6.Height = .tb6.Top + .tb6.Height + 10
            .gb7.Top = .gb6.Top + .gb6.Height + 10
            .gb7.Height = .tb7.Top + .tb7.Height + 10
            .gb8.Top = .gb7.Top + .gb7.Height + 10
            .gb8.Height = .tb8.Top + .tb8.Height + 10
            .gb9.Top = .gb8.Top + .gb8.Height + 10

        End With
    End Sub
    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()
        With クライアントForm
            Dim sd2 As cComboData = CType(クライアントForm.cmb計画作成日.SelectedItem, cComboData)
            ' Reads the first four characters of the selected key as the year and characters 5–6
            ' as the month, and fixes the day to 1, so the calendar opens on that month.
            Dim tmp As DateTime = CDate(Left(sd2.内部キー, 4) & "/" & Mid(sd2.内部キー, 5, 2) & "/01 00:00:00")
            .My訪問看護報告書_訪問日1._Myデフォルト年月 = tmp
            ' The default month is set before the stored visit dates are drawn onto the calendar.
            .My訪問看護報告書_訪問日1.Data2Screen(mData.訪問日)
        End With
    End Sub
    Private Sub クライアントForm_btn取得_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim m計画書データ As New cデータ_居宅療養管理指導計画書_薬学的管理指導計画書
        ' Loads the plan record whose PK_計画基準 equals this report's. The key is formatted straight
        ' into the filter.
        m計画書データ.LoadData("T_サービス計画_療養管理_薬剤師_薬学的管理指導計画書", String.Format("[PK_計画基準] ={0}", mData.PK_計画基準), "")
        With Me.クライアントForm
            .tb2.Text = m計画書データ.傷病名
            .tb3.Text = m計画書データ.経過状況
            .tb8.Text = m計画書データ.処方内容
            ' A radio button is chosen when its displayed text equals the stored value. If neither
            ' button matches, the current selection is left as it is.
            If .rb服薬_良好.Text = m計画書データ.服薬状況 Then
                .rb服薬_良好.Checked = True
            ElseIf .rb服薬_不安.Text = m計画書データ.服薬状況 Then
                .rb服薬_不安.Checked = True
            End If
            .hist服薬_管理者._Myデータ取得または設定 = m計画書データ.服薬状況_管理者
            If .rb保管_良好.Text = m計画書データ.保管状況 Then
                .rb保管_良好.Checked = True
            ElseIf .rb保管_不安.Text = m計画書データ.保管状況 Then
                .rb保管_不安.Checked = True
            End If
            .hist保管_管理者._Myデータ取得または設定 = m計画書データ.保管状況_管理者
            If .rb栄養薬有.Text = m計画書データ.栄養薬有無 Then
                .rb栄養薬有.Checked = True
            ElseIf .rb栄養薬無.Text = m計画書データ.栄養薬有無 Then
                .rb栄養薬無.Checked = True
            End If
            .txt訪問回数.Text = m計画書データ.訪問回数
            .My訪問看護報告書_訪問日1.Data2Screen(m計画書データ.訪問日)
        End With

    End Sub

    Public Overrides Function InvokeScreen2Data() As Boolean
        With Me.クライアントForm
            ' The calendar's value is copied into txt訪問日 before the base call, so that text box
            ' already holds the current visit dates when the base class reads the screen.
            .txt訪問日.Text = .My訪問看護報告書_訪問日1.Screen2Data
        End With
        Return MyBase.InvokeScreen2Data()
    End Function

    Private Sub クライアントForm_カレンダーCheckCount(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim iCount As Integer = 0
        ' Counts the day labels marked "○"; three marked days put 3 into txt訪問回数.
        For Each check As Label In クライアントForm.My訪問看護報告書_訪問日1.lbl_List
            If check.Text = "○" Then
                iCount += 1
            End If
        Next
        クライアントForm.txt訪問回数.Text = iCount
    End Sub
    Private Sub クライアントForm_btn月間スケジュール取得_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        With Me.クライアントForm
            Dim _mFK_利用者 As String = mData.FK_利用者
            Dim _m対象年月 As String = mData.対象年月
            ' Passes 実績, so the calendar is filled from actual records, while the plan screen
            ' passes プラン.
            c居宅療養管理指導計画書_薬学的管理計画書.スケジュール取得(_mFK_利用者, _m対象年月, .My訪問看護報告書_訪問日1, en.プランまたは実績.実績)

        End With

    End Sub
End Class
