''' <summary>
''' Shows one date in a pattern chosen by _My表示パターン, on the colour of its screen group
''' (_MyMajorNo, the colours of My利用者パネル).
''' </summary>
Public Class My日付表示パネル
    Inherits UserControl

    ''' <summary>
    ''' Each value picks a branch of 表示文字列; 年月 and 日常業務_予定表_年月 give the same text, and 年月日_曜日 is
    ''' served by its Case Else.
    ''' </summary>
    Public Enum en日付表示パネル_表示パターン
        年月
        年月日_曜日
        年月日_曜日_時分秒
        日常業務_予定表_年月
        日常業務_予定表_年月日_本日表示あり
    End Enum

    ''' <summary>
    ''' The label sets no BackColor of its own, so it shows the panel colour chosen by _MyMajorNo.
    ''' </summary>
    Private WithEvents lbl日付 As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleLeft, _
        .Font = New Font("ＭＳ ゴシック", 14.0!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))}
    ''' <summary>
    ''' Starts as Date.MinValue, so setting only the pattern yields an empty label.
    ''' </summary>
    Private m日付 As Date
    Private m表示パターン As en日付表示パネル_表示パターン = en日付表示パネル_表示パターン.年月日_曜日
    ''' <summary>
    ''' The default only seeds the field; BackColor changes only when _MyMajorNo is set.
    ''' </summary>
    Private mMajorNo As en.タブボタン_番号 = en.タブボタン_番号.TOP画面

    Public Sub New()
        Controls.Add(lbl日付)
        Size = New Size(712, 56)
    End Sub

    Public Property _My日付() As Date
        Get
            Return m日付
        End Get
        Set(ByVal value As Date)
            m日付 = value
            ' Today is read when the value is set, so the 本日 mark holds until the date or pattern
            ' is set again.
            lbl日付.Text = 表示文字列(value, m表示パターン, Date.Today)
        End Set
    End Property

    Public Property _My表示パターン() As en日付表示パネル_表示パターン
        Get
            Return m表示パターン
        End Get
        Set(ByVal value As en日付表示パネル_表示パターン)
            m表示パターン = value
            ' Both setters rebuild the text, so date and pattern may be set in either order.
            lbl日付.Text = 表示文字列(m日付, value, Date.Today)
        End Set
    End Property

    Public Property _My日付情報_表示() As Boolean
        Get
            Return lbl日付.Visible
        End Get
        Set(ByVal value As Boolean)
            lbl日付.Visible = value
        End Set
    End Property

    Public Property _MyMajorNo() As en.タブボタン_番号
        Get
            Return mMajorNo
        End Get
        Set(ByVal value As en.タブボタン_番号)
            mMajorNo = value
            Select Case value
                Case en.タブボタン_番号.アセスメント, en.タブボタン_番号.入居状況管理 : BackColor = Color.FromArgb(197, 228, 161)
                Case en.タブボタン_番号.居宅サービス計画 : BackColor = Color.FromArgb(172, 219, 235)
                Case en.タブボタン_番号.予定管理, en.タブボタン_番号.健康管理 : BackColor = Color.FromArgb(211, 197, 232)
                Case en.タブボタン_番号.日常業務, en.タブボタン_番号.フロント業務 : BackColor = Color.FromArgb(244, 208, 148)
                Case en.タブボタン_番号.実績管理, en.タブボタン_番号.利用管理 : BackColor = Color.FromArgb(242, 234, 169)
                Case en.タブボタン_番号.各種登録情報 : BackColor = Color.FromArgb(219, 183, 183)
                ' TOP画面, the default, and any other tab fall here.
                Case Else : BackColor = Color.FromArgb(180, 213, 184)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' The text for d in pattern p; the 本日 pattern marks the date that equals today. An empty date
    ''' gives "".
    ''' </summary>
    Public Shared Function 表示文字列(ByVal d As Date, ByVal p As en日付表示パネル_表示パターン, ByVal today As Date) As String
        If d = Date.MinValue Then Return ""
        Dim dd As New xData.d日付関係_DATA
        Select Case p
            Case en日付表示パネル_表示パターン.年月, en日付表示パネル_表示パターン.日常業務_予定表_年月
                Return dd.和暦YM(d)
            Case en日付表示パネル_表示パターン.年月日_曜日_時分秒
                ' For 14:05:09 the time part is " 14時05分09秒", in 24-hour form.
                Return dd.和暦YMD(d) & dd.曜日_カッコつき1文字(d) & d.ToString(" HH時mm分ss秒")
            Case en日付表示パネル_表示パターン.日常業務_予定表_年月日_本日表示あり
                ' Only the date parts are compared, so the times in d and today don't matter.
                Return dd.和暦YMD(d) & dd.曜日_カッコつき1文字(d) & IIf(d.Date = today.Date, "　本日", "")
            Case Else
                Return dd.和暦YMD(d) & dd.曜日_カッコつき1文字(d)
        End Select
    End Function
End Class
