''' <summary>
''' A record row for daily report and contact entries, built on My記録系_行_基本. The overriding
''' properties hand this row's own date, category, reporter, user and content controls to the base
''' class. It adds a time field, two radio buttons, a toggle list and a service-type combo, and
''' routes their events to the shared コントロールTextChanged and コントロールClick handlers. The constructor
''' builds the controls, then attaches handlers, then initializes values. The toggle button's text
''' picks the colour of the row's toggle button.
''' </summary>
Public Class My日常業務_報告連絡_行
    Inherits My記録系_行_基本

    Public Overrides ReadOnly Property 画面_行番号lbl() As System.Windows.Forms.Label
        Get
            Return Me.lbl行番号
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_内容() As TelmeVik.TransTextbox
        Get
            Return Me.支援経過内容
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_年月日() As TelmeVik.MyDate
        Get
            Return Me.年月日
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_分類() As TelmeVik.MyHistoryCombo
        Get
            Return Me.分類
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_報告者名() As TelmeVik.MyCombo職員情報
        Get
            Return Me.報告者
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_利用者名() As ComboBox
        Get
            Return Me.利用者氏名
        End Get
    End Property
    ''' <summary>
    ''' Resetting the service type to index 0 picks the "(未設定)" entry that InitControls inserts, so
    ''' this relies on InitControls having run first.
    ''' </summary>
    Public Overrides Sub _ClearControls()
        MyBase._ClearControls()
        Me.時刻.Text = ""
        rb分類.Checked = False
        rb利用者.Checked = False

        cmbMyサービス種別.SelectedIndex = 0
    End Sub
    Public Overrides Sub SelectedChanged()
        MyBase.SelectedChanged()
    End Sub
    ''' <summary>
    ''' For example, if the content bottom is at 100 the row stays 150 high, and if it is at 200 the
    ''' row becomes 210. Panel1 always sits 5 pixels below the content.
    ''' </summary>
    Public Overrides Sub 内容_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '内容の大きさによってパネルの大きさを自動調整する
        If Me.支援経過内容.Top + Me.支援経過内容.Height <= 150 Then
            Me.Height = 150
        Else
            Me.Height = Me.支援経過内容.Top + Me.支援経過内容.Height + 10
        End If
        Panel1.Top = Me.画面_内容.Top + Me.画面_内容.Height + 5
    End Sub
    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()

        AddHandler Me.時刻._MyChange, AddressOf Me.コントロールTextChanged
        AddHandler Me.時刻.Click, AddressOf Me.コントロールClick
        AddHandler Me.rb分類.CheckedChanged, AddressOf Me.コントロールTextChanged
        AddHandler Me.rb利用者.CheckedChanged, AddressOf Me.コントロールTextChanged
        AddHandler Me.rb分類.Click, AddressOf Me.コントロールClick
        AddHandler Me.rb利用者.Click, AddressOf Me.コントロールClick

        AddHandler MyToggleList1._MyChanged, AddressOf Me.コントロールTextChanged
        AddHandler MyToggleList1.MyButton1._MyClick, AddressOf Me.コントロールClick
        ' Handlers run in the order they are added, so the shared click handling happens before
        ' the colour is taken from the button text.
        AddHandler MyToggleList1.MyButton1._MyClick, AddressOf Me.クライアントForm_MyToggleList_Click

        AddHandler txt利用者名_選択.Click, AddressOf Me.コントロールClick
        ' Clicking the selection text box first runs the shared click handling and then opens the
        ' user list.
        AddHandler txt利用者名_選択.Click, AddressOf Me.click利用者
        AddHandler txt利用者名_選択.TextChanged, AddressOf Me.コントロールTextChanged
        AddHandler txt利用者名_選択.LostFocus, AddressOf Me.コントロールLeave
        AddHandler txt利用者名_選択.KeyDown, AddressOf Me.クライアントForm_利用者名削除

        AddHandler cmbMyサービス種別.Click, AddressOf Me.コントロールClick
        AddHandler cmbMyサービス種別.TextChanged, AddressOf Me.コントロールTextChanged
    End Sub
    Public Overrides Sub InitControls()
        MyBase.InitControls()

        '支援内容,記録のヒストリは折りたたみ明細を利用するので必要ない
        Me.支援経過内容.TextBox1.ContextMenuStrip = New cMyContextMenu("T_日常業務_報告連絡", "報告連絡内容", "", Nothing, Nothing)
        Me.画面_分類._Myヒストリ項目名 = "日常業務（分類）"


        ' An index of -1 leaves no user chosen.
        Me.利用者氏名.SelectedIndex = -1

        Me.cmbMyサービス種別.init(True)
        ' The placeholder goes in after init so that it lands at index 0 ahead of the loaded
        ' items.
        Me.cmbMyサービス種別.Items.Insert(0, New cComboData("(未設定)", ""))
        Me.cmbMyサービス種別.SelectedIndex = 0

    End Sub
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        AddHandler_Sub()
        InitControls()

    End Sub
    ''' <summary>
    ''' Assigning this field directly stores the name without recolouring the button; use _p表示色 to
    ''' do both.
    ''' </summary>
    Public m表示色 As String = ""
    ''' <summary>
    ''' "緑", "赤" and "青" map to their own colours. Any other value, for example "", keeps black and
    ''' is stored as "黒". All three button states get the same colour.
    ''' </summary>
    Public Property _p表示色() As String
        Get
            Return Me.m表示色
        End Get
        Set(ByVal value As String)
            Me.m表示色 = value
            Dim default_color As System.Drawing.Color = System.Drawing.Color.Black
            If Me.m表示色 = "緑" Then
                default_color = System.Drawing.Color.FromArgb(0, 128, 0)
            ElseIf Me.m表示色 = "赤" Then
                default_color = System.Drawing.Color.FromArgb(192, 0, 0)
            ElseIf Me.m表示色 = "青" Then
                default_color = System.Drawing.Color.FromArgb(0, 0, 192)
            Else
                Me.m表示色 = "黒"
            End If
            MyToggleList1.MyButton1._My通常_表面色 = default_color
            MyToggleList1.MyButton1._My選択中_表面色 = default_color
            MyToggleList1.MyButton1._Myフォーカス_表面色 = default_color

        End Set
    End Property
    Private Sub クライアントForm_MyToggleList_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The button's text is read as a colour name and then emptied.
        Me._p表示色 = Me.MyToggleList1.MyButton1._My文字列
        Me.MyToggleList1.MyButton1._My文字列 = ""
    End Sub
    Public Sub click利用者(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' This does nothing unless the row is selected. When selected, it shows the user list and
        ' hides the office list.
        If _Selected = False Then Exit Sub
        m利用者リスト.UnSelectRiyosyaList()
        m利用者リスト.Show利用者リスト(True)
        m事業所リスト.Show事業所リスト(False)
    End Sub
    Public Event Leave(ByVal sender As Object, ByVal e As System.EventArgs)

    Private Sub コントロールLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        ' This is raised when the user selection text box loses focus.
        RaiseEvent Leave(sender, e)
    End Sub

    Private Sub クライアントForm_利用者名削除(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' KeyData matches only a plain Delete press, so Shift+Delete and similar combinations
        ' leave the selection as it is.
        If e.KeyData = Keys.Delete Then
            Me.画面_利用者名.SelectedIndex = -1
            Me.txt利用者名_選択.Text = "一覧からお選びください"
        End If
    End Sub
End Class
