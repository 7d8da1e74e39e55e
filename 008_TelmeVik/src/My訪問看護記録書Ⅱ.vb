' A user control for a nursing visit record form. It fills the vital-sign dropdowns with fixed
' ranges and sizes its seven tab panels. It walks its nested controls to attach change handlers,
' so edits anywhere on the form go to s_ChangedValue. It also keeps the summary checkboxes in step
' with the cleansing and suction radio buttons and with the four "other item" entries. The
' constructor fills the dropdowns before attaching handlers, and the _IsMyプログラム開始中 flag stops the
' checkbox syncing while it is set.
Partial Public Class My訪問看護記録書Ⅱ
    Inherits System.Windows.Forms.UserControl

    Public Event _MyValueChanged As _MyValueChangedEventHandler

    ''' <summary>バイタルキー文字列</summary>
    ''' <remarks></remarks>
    Private mVitalKey As String = ""

    ''' <summary>現在作成中かを保持</summary>
    ''' <remarks></remarks>
    Private mIsNew As Boolean = False

#Region " プロパティ "

    Public Property _IsNew() As Boolean
        Get
            Return mIsNew
        End Get
        Set(ByVal value As Boolean)
            mIsNew = value
        End Set
    End Property

    ''' <summary>
    ''' バイタル登録時の履歴を保持
    ''' </summary>
    ''' <remarks></remarks>
    Private Property _PreVitalList() As List(Of cデータ_バイタル)

    ''' <summary>バイタル用テーブル</summary>
    ''' <remarks></remarks>
    Public Property _Vital_TBL_NAME() As String
        Get
            Return mVital_TBL_NAME
        End Get
        Set(ByVal value As String)
            mVital_TBL_NAME = value
        End Set
    End Property
    Private mVital_TBL_NAME As String

    Public Property _DB_TBL_NAME() As String
        Get
            Return m_DB_TBL_NAME
        End Get
        Set(ByVal value As String)
            m_DB_TBL_NAME = value
        End Set
    End Property
    ''' <summary>
    ''' Default table name, used until a caller assigns _DB_TBL_NAME.
    ''' </summary>
    Private m_DB_TBL_NAME As String = "T_サービス計画_提供_訪問看護記録書Ⅱ"

#End Region

    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        _Vital_TBL_NAME = "T_日常業務_バイタル"
        ' Both lists are created here, so later code can add items without first checking for
        ' Nothing.
        pListバイタルデータ = New List(Of cデータ_バイタル)
        _PreVitalList = New List(Of cデータ_バイタル)

        ' The dropdowns are filled before addhandler_Sub runs, so clearing and adding items does
        ' not fire s_ChangedValue.
        s_InitVitalCmb()

        addhandler_Sub()

        Me.Label1 = Me.Label1
    End Sub

    Public Sub s_InitPanel(ByVal iGamen As en画面)
        '提供用サービス計画から呼び出された場合はボタンが関係するので、サイズを調整する。
        If iGamen = en画面.提供サービス計画 Then
            ' The height depends on the calling screen: 435 for the service-plan screen and 552
            ' for any other. The panels below copy it in a chain, so all seven panels end up the
            ' same height.
            Me.pnl実施内容.Height = 435
        Else
            Me.pnl実施内容.Height = 552
        End If
        Me.pnlバイタル.Height = Me.pnl実施内容.Height
        Me.pnl状態.Height = Me.pnlバイタル.Height
        Me.pnl医療処置.Height = Me.pnl状態.Height
        Me.pnl緩和ケア.Height = Me.pnl医療処置.Height
        Me.pnl療養指導.Height = Me.pnl緩和ケア.Height
        Me.pnl連絡次回.Height = Me.pnl療養指導.Height

        ' Each panel's s_AddHandler is called after its height is set. Calling s_InitPanel twice
        ' calls these again.
        pnl実施内容.s_AddHandler()
        pnlバイタル.s_AddHandler()
        pnl状態.s_AddHandler()
        pnl医療処置.s_AddHandler()
        pnl緩和ケア.s_AddHandler()
        pnl療養指導.s_AddHandler()
        pnl連絡次回.s_AddHandler()
    End Sub

#Region " バイタル関連 "

    ''' <summary>
    ''' Each dropdown starts with a blank item, then counts down. Pulse runs 100 to 40 (61 values),
    ''' respiration 30 to 10, high blood pressure 150 to 80, low blood pressure 110 to 50, weight 75
    ''' to 30, weight decimal 9 to 0, and oxygen 100 to 90. In each item, both arguments get the
    ''' same string.
    ''' </summary>
    Private Sub s_InitVitalCmb()
        Dim iIdouStart As Integer = 0
        Dim iTaionStart As Integer = 0
        Dim i As Integer

        '脈拍
        With Me.cmb脈拍
            iIdouStart = 85
            iTaionStart = 55
            .Items.Clear()
            .Items.Add(New cComboData("", ""))
            For i = iIdouStart + 15 To iTaionStart - 15 Step -1
                .Items.Add(New cComboData(CStr(i), CStr(i)))
            Next
        End With

        '呼吸
        With Me.cmb呼吸
            iIdouStart = 18
            iTaionStart = 14
            .Items.Clear()
            .Items.Add(New cComboData("", ""))
            For i = iIdouStart + 12 To iTaionStart - 4 Step -1
                .Items.Add(New cComboData(CStr(i), CStr(i)))
            Next
        End With

        '血圧(高)
        With Me.cmb血圧_高
            iIdouStart = 130
            iTaionStart = 100
            .Items.Clear()
            .Items.Add(New cComboData("", ""))
            For i = iIdouStart + 20 To iTaionStart - 20 Step -1
                .Items.Add(New cComboData(CStr(i), CStr(i)))
            Next
        End With

        '血圧(低)
        With Me.cmb血圧_低
            iIdouStart = 80
            iTaionStart = 60
            .Items.Clear()
            .Items.Add(New cComboData("", ""))
            For i = iIdouStart + 30 To iTaionStart - 10 Step -1
                .Items.Add(New cComboData(CStr(i), CStr(i)))
            Next
        End With

        '体温
        With Me.cmb体温
            ' Temperature is counted in tenths, from 390 down to 350.
            iIdouStart = 375
            iTaionStart = 355
            .Items.Clear()
            .Items.Add(New cComboData("", ""))
            For i = iIdouStart + 15 To iTaionStart - 5 Step -1
                ' The first two digits, a dot, then the third digit are joined, so 365 becomes
                ' "36.5". This only works because every value in the range has exactly three
                ' digits.
                .Items.Add(New cComboData(CStr(Mid(CStr(i), 1, 2) & "." & Mid(CStr(i), 3, 1)), CStr(Mid(CStr(i), 1, 2) & "." & Mid(CStr(i), 3, 1))))
            Next
        End With

        '体重
        With Me.cmb体重
            iIdouStart = 70
            iTaionStart = 35
            .Items.Clear()
            .Items.Add(New cComboData("", ""))
            For i = iIdouStart + 5 To iTaionStart - 5 Step -1
                .Items.Add(New cComboData(CStr(i), CStr(i)))
            Next
        End With

        '体重(小数点第一位)
        With Me.cmb体重_小数点第一位
            iIdouStart = 9 '0.9
            iTaionStart = 0
            .Items.Clear()
            .Items.Add(New cComboData("", ""))
            For i = iIdouStart To iTaionStart Step -1
                .Items.Add(New cComboData(CStr(i), CStr(i)))
            Next
        End With

        '酸素
        With Me.cmb酸素
            iIdouStart = 100
            iTaionStart = 90
            .Items.Clear()
            .Items.Add(New cComboData("", ""))
            For i = iIdouStart To iTaionStart Step -1
                .Items.Add(New cComboData(CStr(i), CStr(i)))
            Next
        End With
    End Sub

#End Region

#Region " 変更時処理 "

    ''' <summary>
    ''' Flattens the control tree recursively. Panels, group boxes, tab controls, tab pages and
    ''' table layout panels are searched but not returned themselves. A ListView is dropped together
    ''' with everything inside it. Every other control is returned as a leaf and is not searched
    ''' further.
    ''' </summary>
    Public Function f_GetChildControlsList(ByVal parent As Control) As ArrayList
        Dim WindowList As New ArrayList
        Dim c As Control
        For Each c In parent.Controls
            If TypeOf c Is Panel OrElse _
               TypeOf c Is GroupBox OrElse _
               TypeOf c Is TabControl OrElse _
               TypeOf c Is TabPage OrElse _
               TypeOf c Is TableLayoutPanel Then
                WindowList.AddRange(f_GetChildControlsList(c))
            ElseIf TypeOf c Is ListView Then
            Else
                WindowList.Add(c)
            End If
        Next
        Return WindowList
    End Function

    ''' <summary>
    ''' Builds a new mControlList on each call from the descendants of each direct child of this
    ''' control. The direct children themselves are never included, because each one is only passed
    ''' in as a parent.
    ''' </summary>
    Public Function f_GetControlList() As ArrayList
        Dim c As Object
        mControlList = New ArrayList
        For Each c In Me.Controls
            mControlList.AddRange(f_GetChildControlsList(c))
        Next
        Return mControlList
    End Function

    ''' <summary>
    ''' 変更イベント追加
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub addhandler_Sub()
        Dim arr As New ArrayList
        Dim ctl As Object
        Dim ctl2 As Object
        Dim txt As TextBox
        Dim TransTxt As TransTextbox
        Dim Sp As MyDate
        Dim jTime As MyTime
        Dim rdo As RadioButton
        Dim chk As CheckBox
        Dim trkB As TrackBar
        Dim cmb As ComboBox

        ' Same walk as f_GetControlList, so only controls nested inside a direct child of this
        ' control get handlers.
        For Each ctl In Me.Controls
            arr = f_GetChildControlsList(ctl)
            For Each ctl2 In arr
                If TypeOf ctl2 Is TextBox Then
                    txt = DirectCast(ctl2, TextBox)
                    AddHandler txt.TextChanged, AddressOf s_ChangedValue
                ElseIf TypeOf ctl2 Is TransTextbox Then
                    TransTxt = DirectCast(ctl2, TransTextbox)
                    AddHandler TransTxt.TextChanged, AddressOf s_ChangedValue
                    AddHandler TransTxt.SizeChanged, AddressOf s_ReizeDisp
                ElseIf TypeOf ctl2 Is RadioButton Then
                    rdo = DirectCast(ctl2, RadioButton)
                    ' Radio buttons are hooked on Click rather than CheckedChanged, so setting
                    ' Checked in code does not reach s_ChangedValue.
                    AddHandler rdo.Click, AddressOf s_ChangedValue
                ElseIf TypeOf ctl2 Is CheckBox Then
                    chk = DirectCast(ctl2, CheckBox)
                    AddHandler chk.CheckedChanged, AddressOf s_ChangedValue
                ElseIf TypeOf ctl2 Is MyDate Then
                    Sp = DirectCast(ctl2, MyDate)
                    AddHandler Sp._MyTextChanged, AddressOf s_ChangedValue
                ElseIf TypeOf ctl2 Is MyTime Then
                    jTime = DirectCast(ctl2, MyTime)
                    AddHandler jTime._MyChange, AddressOf s_ChangedValue
                ElseIf TypeOf ctl2 Is TrackBar Then
                    trkB = DirectCast(ctl2, TrackBar)
                    AddHandler trkB.ValueChanged, AddressOf s_ChangedValue
                ElseIf TypeOf ctl2 Is ComboBox Then
                    cmb = DirectCast(ctl2, ComboBox)
                    AddHandler cmb.TextChanged, AddressOf s_ChangedValue
                    ' A combo box is hooked on three events, so a single edit can call
                    ' s_ChangedValue more than once.
                    AddHandler cmb.SelectedIndexChanged, AddressOf s_ChangedValue
                    AddHandler cmb.KeyPress, AddressOf s_ChangedValue
                End If
            Next
        Next

        ' Only these eight vital-sign dropdowns also get KeyDown routed to combo_ValueChanged.
        Dim cmbs() As ComboBox = {cmb脈拍, cmb呼吸, cmb血圧_高, cmb血圧_低, cmb体温, cmb酸素, cmb体重, cmb体重_小数点第一位}
        For Each cmb In cmbs
            AddHandler cmb.KeyDown, AddressOf combo_ValueChanged
        Next
        ' Only one radio button from each pair is wired. s_Changed実施内容 reads both buttons of the
        ' pair, so a click on the partner is seen only when it also changes the wired button's
        ' Checked state.
        AddHandler Me.rdo全身_清拭.CheckedChanged, AddressOf s_Changed実施内容
        AddHandler Me.rdo気管_吸引.CheckedChanged, AddressOf s_Changed実施内容
        AddHandler Me.hist実施項目_その他１._MyTextChanged, AddressOf s_Changed実施内容
        AddHandler Me.hist実施項目_その他２._MyTextChanged, AddressOf s_Changed実施内容
        AddHandler Me.hist実施項目_その他３._MyTextChanged, AddressOf s_Changed実施内容
        AddHandler Me.hist実施項目_その他４._MyTextChanged, AddressOf s_Changed実施内容
    End Sub

    Public Property _IsMyプログラム開始中() As Boolean
        Get
            Return m_IsMyプログラム開始中
        End Get
        Set(ByVal value As Boolean)
            m_IsMyプログラム開始中 = value
        End Set
    End Property
    Private m_IsMyプログラム開始中 As Boolean

    Private Sub s_Changed実施内容(ByVal sender As Object, ByVal e As System.EventArgs)
        '変更時処理
        If _IsMyプログラム開始中 Then Exit Sub
        If TypeOf sender Is RadioButton Then
            Dim rdo As RadioButton = DirectCast(sender, RadioButton)
            ' Chooses the pair by a substring of the sender's name. The checkbox is checked when
            ' either button in the pair is checked.
            If InStr(rdo.Name, "清拭") > 0 Then
                '清拭
                Me.chk清拭.Checked = (Me.rdo全身_清拭.Checked OrElse Me.rdo部分_清拭.Checked)
            ElseIf InStr(rdo.Name, "吸引") > 0 Then
                '吸引
                Me.chk吸引.Checked = (Me.rdo気管_吸引.Checked OrElse Me.rdo口腔_吸引.Checked)
            End If
        ElseIf TypeOf sender Is ComboBox Then
            Dim cmb As ComboBox = DirectCast(sender, ComboBox)
            ' The sender here is a combo box whose parent's name contains a full-width digit from
            ' １ to ４. The checkbox with the same number is checked exactly when that entry's text
            ' is not empty. For example, clearing entry ２ unchecks chk実施項目その他２. A parent name
            ' without one of these digits changes nothing, and a sender of any other type is
            ' ignored.
            If InStr(cmb.Parent.Name, "１") > 0 Then
                'その他実施項目１
                Me.chk実施項目その他１.Checked = Not (hist実施項目_その他１._Myデータ取得または設定 = "")
            ElseIf InStr(cmb.Parent.Name, "２") > 0 Then
                'その他実施項目２
                Me.chk実施項目その他２.Checked = Not (hist実施項目_その他２._Myデータ取得または設定 = "")
            ElseIf InStr(cmb.Parent.Name, "３") > 0 Then
                'その他実施項目３
                Me.chk実施項目その他３.Checked = Not (hist実施項目_その他３._Myデータ取得または設定 = "")
            ElseIf InStr(cmb.Parent.Name, "４") > 0 Then
                'その他実施項目４
                Me.chk実施項目その他４.Checked = Not (hist実施項目_その他４._Myデータ取得または設定 = "")
            End If
        End If

    End Sub

#End Region


End Class
