''' <summary>
''' Defines one row for a user's cautionary notes, built on My記録系_行_基本. The overridden 画面_
''' properties hand the base class this row's own label, date, category, reporter, user-name and
''' content controls. The row also adds three importance radio buttons. The constructor builds the
''' controls, then wires events in AddHandler_Sub, then configures them in InitControls.
''' </summary>
Public Class My利用者_注意事項_行
    Inherits My記録系_行_基本


    Public Overrides ReadOnly Property 画面_行番号lbl() As System.Windows.Forms.Label
        Get
            Return Me.lbl行番号
        End Get
    End Property

    Public Overrides Sub _ClearControls()
        MyBase._ClearControls()
        ' Unchecking all three leaves the row with no importance selected after a clear.
        Me.rb重要度_高.Checked = False
        Me.rb重要度_中.Checked = False
        Me.rb重要度_低.Checked = False
    End Sub

    Public Overrides Sub SelectedChanged()
        MyBase.SelectedChanged()
    End Sub

    Public Overrides Sub 内容_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Height follows the bottom of 内容: a bottom of exactly 113 gives 124, any lower bottom
        ' gives 114, and a bottom of 200 gives 210.
        If Me.内容.Top + Me.内容.Height = 113 Then
            Me.Height = 124
        ElseIf Me.内容.Top + Me.内容.Height <= 114 Then
            Me.Height = 114
        Else
            Me.Height = Me.内容.Top + Me.内容.Height + 10
        End If
        ' Panel1 always sits 5 pixels below 内容, whichever height branch ran.
        Me.Panel1.Top = Me.内容.Top + Me.内容.Height + 5
    End Sub
    Public Overrides ReadOnly Property 画面_内容() As TransTextbox
        Get
            Return Me.内容
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_年月日() As MyDate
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

    Public Overrides ReadOnly Property 画面_利用者名() As System.Windows.Forms.ComboBox
        Get
            Return Me.利用者氏名
        End Get
    End Property

    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()
        ' Importance clicks and check changes go to the inherited コントロールClick and
        ' コントロールTextChanged handlers.
        AddHandler Me.rb重要度_高.Click, AddressOf コントロールClick
        AddHandler Me.rb重要度_中.Click, AddressOf コントロールClick
        AddHandler Me.rb重要度_低.Click, AddressOf コントロールClick
        AddHandler Me.rb重要度_高.CheckedChanged, AddressOf コントロールTextChanged
        AddHandler Me.rb重要度_中.CheckedChanged, AddressOf コントロールTextChanged
        AddHandler Me.rb重要度_低.CheckedChanged, AddressOf コントロールTextChanged
    End Sub

    Public Overrides Sub InitControls()
        MyBase.InitControls()
        利用者氏名.Visible = False
        内容.TextBox1.ContextMenuStrip = New cMyContextMenu("T_利用者情報_注意事項", "内容", "", Nothing, Nothing)
        Me.画面_分類._Myヒストリ項目名 = "注意事項（分類）"
    End Sub

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        'イベントハンドラー処理
        AddHandler_Sub()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        InitControls()

    End Sub

End Class
