''' <summary>
''' Shows one editable row of a selected welfare-equipment list and moves its values between the
''' screen and a bound data object. Screen and data are kept in step only by InvokeData2Screen and
''' InvokeScreen2Data. Text changes re-fill the model combo and fill in the unit count from the
''' chosen item's price. Clicks and text changes on child controls are raised again as this row's
''' own Click and TextChanged events. The _Selected flag sets the background colour and the
''' highlight frame drawn in Paint.
''' </summary>
Public Class Myサービス計画_提供サービス計画書_福祉用具_選定福祉用具_行
    ''' <summary>
    ''' The bound data object; every screen/data transfer, the row number and the delete flag all
    ''' read or write it.
    ''' </summary>
    Public mData As cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具

    Public ReadOnly Property データ() As cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具
        Get
            Return mData
        End Get
    End Property

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        mData = New cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具
    End Sub

    ''' <summary>
    ''' Unlike the parameterless constructor, this one also fills the item combo, shows the data and
    ''' attaches the event handlers.
    ''' </summary>
    Public Sub New(ByRef データ As cデータ_サービス計画_提供サービス計画書_福祉用具_選定福祉用具)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        mData = データ

        Me.Hist品目.Items.Clear()
        Dim wCombo As New System.Windows.Forms.ComboBox
        c吹き出し_月間_17_福祉用具.MakeCombo貸与品の種類(wCombo, False)
        Dim wC As cComboData
        For Each wCD As cComboData In wCombo.Items
            ' Items whose text has no "." are skipped, so they never appear in the item list.
            If wCD.ToString.Split("."c).Length < 2 Then Continue For
            Dim wStr As String = ""
            ' Rebuilds the label from everything after the first "." with the dots dropped, e.g.
            ' "01.wheelchair" gives "wheelchair" and "a.b.c" gives "bc"; the internal key is kept.
            For i As Integer = 1 To wCD.ToString.Split("."c).Length - 1
                wStr &= wCD.ToString.Split("."c)(i)
            Next
            wC = New cComboData(wStr, wCD.内部キー)
            Me.Hist品目.Items.Add(wC)
        Next
        ' The data is shown before the handlers are attached, so filling the controls here neither
        ' raises TextChanged to the parent nor recalculates the unit count.
        InvokeData2Screen()
        AddHandler_Sub()
    End Sub

    Dim mSelected As Boolean = False
    Public Property _Selected() As Boolean
        Get
            Return mSelected
        End Get
        Set(ByVal Value As Boolean)
            mSelected = Value
            SelectedChanged()
            Me.Refresh()
        End Set
    End Property

    ''' <summary>
    ''' AliceBlue when selected, White otherwise; the same colour goes to the panel and all four
    ''' input controls.
    ''' </summary>
    Private Sub SelectedChanged()
        If _Selected Then
            wColor = Color.AliceBlue
        Else
            wColor = Color.White
        End If
        setBackColor()
    End Sub


    Dim wColor As Color = Color.White
    Private Sub setBackColor()
        Pnl福祉用具選定.BackColor = wColor
        Txt選定理由.BackColor = wColor

        Txt単位数.BackColor = wColor
        Hist機種型式.BackColor = wColor
        Hist品目.BackColor = wColor
    End Sub

    ''' <summary>
    ''' 行番号
    ''' </summary>
    Public Property 行() As Integer
        Get
            Return mData._現在行
        End Get
        Set(ByVal Value As Integer)
            mData._現在行 = Value
        End Set
    End Property

    ''' <summary>
    ''' Only flags the data as deleted; the control itself stays on screen.
    ''' </summary>
    Public Sub 削除()
        mData._is削除 = True
    End Sub

    ''' <summary>
    ''' Shows the current row number as a circled numeral through Getまる番.
    ''' </summary>
    Public Sub 行番号更新()
        Me.lbl行番号.Text = Getまる番(mData._現在行)
    End Sub



    Public Function InvokeClearData() As Boolean
        mData.ClearData()
        InvokeData2Screen()
    End Function

    Public Sub InvokeData2Screen()
        With mData
            Me.Hist品目.Text = .品目
            Me.Txt単位数.Text = .単位数
            Me.Hist機種型式.Text = .機種_型式
            Me.Txt選定理由.Text = .選定理由
            Me.行 = ._現在行
        End With

        remake商品名()
    End Sub

    Public Function InvokeScreen2Data() As Boolean
        With mData
            .品目 = Me.Hist品目.Text
            .単位数 = Me.Txt単位数.Text
            .機種_型式 = Me.Hist機種型式.Text
            .選定理由 = Me.Txt選定理由.Text
        End With
    End Function

    ''' <summary>
    ''' Any click on the row's controls is reported as a click on the whole row; only the unit count
    ''' and reason boxes get the line-limit handlers.
    ''' </summary>
    Public Sub AddHandler_Sub()
        AddHandler Me.Pnl行番号.Click, AddressOf _MyClick
        AddHandler Me.lbl行番号.Click, AddressOf _MyClick
        AddHandler Me.Hist品目.Click, AddressOf _MyClick
        AddHandler Me.Txt単位数.Click, AddressOf _MyClick
        AddHandler Me.Hist機種型式.Click, AddressOf _MyClick
        AddHandler Me.Txt選定理由.Click, AddressOf _MyClick

        AddHandler Me.Hist品目.TextChanged, AddressOf _MyTextChanged
        AddHandler Me.Txt単位数.TextChanged, AddressOf _MyTextChanged
        AddHandler Me.Txt単位数.TextChanged, AddressOf Event_TextBox_値変更
        AddHandler Me.Txt単位数.KeyDown, AddressOf Event_TextBox_文字入力
        AddHandler Me.Hist機種型式.TextChanged, AddressOf _MyTextChanged
        AddHandler Me.Txt選定理由.TextChanged, AddressOf _MyTextChanged
        AddHandler Me.Txt選定理由.TextChanged, AddressOf Event_TextBox_値変更
        AddHandler Me.Txt選定理由.KeyDown, AddressOf Event_TextBox_文字入力
    End Sub

    ''' <summary>
    ''' Shared, so this flag is a single value used by every row instance.
    ''' </summary>
    Shared mIs文字削除中 As Boolean
    Dim mKeyDownイベント発生時の範囲選択の文字列 As String
    Private Sub Event_TextBox_値変更(ByVal sender As Object, ByVal e As System.EventArgs)
        Call c画面_基本.f_TextChanged_テキストボックス_行数制限(sender, e, mIs文字削除中, mKeyDownイベント発生時の範囲選択の文字列, 0)
    End Sub

    ''' <summary>
    ''' KeyDown fires before TextChanged, so the selection captured here is ready for the
    ''' TextChanged check that follows.
    ''' </summary>
    Private Sub Event_TextBox_文字入力(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        mKeyDownイベント発生時の範囲選択の文字列 = c画面_基本.f_KeyDown_テキストボックス_最大行数(sender, e, 0)
    End Sub

    ''' <summary>
    ''' Numbers 1 to 24 map to circled numerals; anything else, such as 0 or 25, falls back to plain
    ''' digits.
    ''' </summary>
    Public Shared Function Getまる番(ByVal no As Integer) As String
        Select Case no
            Case 1
                Return "①"
            Case 2
                Return "②"
            Case 3
                Return "③"
            Case 4
                Return "④"
            Case 5
                Return "⑤"
            Case 6
                Return "⑥"
            Case 7
                Return "⑦"
            Case 8
                Return "⑧"
            Case 9
                Return "⑨"
            Case 10
                Return "⑩"
            Case 11
                Return "⑪"
            Case 12
                Return "⑫"
            Case 13
                Return "⑬"
            Case 14
                Return "⑭"
            Case 15
                Return "⑮"
            Case 16
                Return "⑯"
            Case 17
                Return "⑰"
            Case 18
                Return "⑱"
            Case 19
                Return "⑲"
            Case 20
                Return "⑳"
            Case 21
                Return "㉑"
            Case 22
                Return "㉒"
            Case 23
                Return "㉓"
            Case 24
                Return "㉔"
            Case Else
                Return CStr(no)
        End Select
    End Function


    ''' <summary>
    ''' A new item rebuilds the model list before the unit count is set, so the lookup uses the new
    ''' list; a model change only recalculates the unit count.
    ''' </summary>
    Private Sub _MyTextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If TypeOf sender Is ComboBox AndAlso CType(sender, ComboBox).Equals(Me.Hist品目) Then
            remake商品名()

            set単位数()
        ElseIf TypeOf sender Is ComboBox AndAlso CType(sender, ComboBox).Equals(Me.Hist機種型式) Then
            set単位数()
        End If
        ' Unlike Click, this passes on the child control as sender, not the row.
        RaiseEvent TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Clearing and refilling the list can change the model text, so the text typed before is saved
    ''' and put back if it was not empty.
    ''' </summary>
    Private Sub remake商品名()
        Dim wCurrentText As String = Me.Hist機種型式.Text

        Dim w品目Key As String = ""
        ' With no item selected the key stays "", and the model list is built with an empty item
        ' key.
        If Me.Hist品目.SelectedItem IsNot Nothing Then
            w品目Key = CType(Me.Hist品目.SelectedItem, cComboData).内部キー
        End If

        Dim w事業所Key As String = mCashManager.Get自社情報().自己_PK_事業所_17
        Dim w商品名 As String = ""

        Dim wCombo As New System.Windows.Forms.ComboBox
        c吹き出し_月間_17_福祉用具.MakeCombo商品名(wCombo, w商品名, w品目Key, w事業所Key)
        Dim wC As cComboData
        Me.Hist機種型式.Items.Clear()
        For Each wC In wCombo.Items
            Me.Hist機種型式.Items.Add(wC)
        Next
        If wCurrentText <> "" AndAlso wCurrentText <> Me.Hist機種型式.Text Then
            Me.Hist機種型式.Text = wCurrentText
        End If
    End Sub
    ''' <summary>
    ''' Nothing happens unless a model can be found: either the selected item or a list entry whose
    ''' text equals the typed text.
    ''' </summary>
    Private Sub set単位数()
        If Me.Hist機種型式.Items Is Nothing Then

        Else
            If Me.Hist機種型式.SelectedItem Is Nothing AndAlso Me.Hist機種型式.Text <> "" Then
                For i As Integer = 0 To Me.Hist機種型式.Items.Count - 1
                    ' The loop does not stop at the first match, so if several entries share the
                    ' text, the last one is selected.
                    If Me.Hist機種型式.Text = CType(Me.Hist機種型式.Items(i), cComboData).ToString Then
                        Me.Hist機種型式.SelectedItem = CType(Me.Hist機種型式.Items(i), cComboData)
                    End If
                Next
            End If

            If Me.Hist機種型式.SelectedItem IsNot Nothing Then
                Dim wCD As cComboData = CType(Me.Hist機種型式.SelectedItem, cComboData)
                Dim w用具 As cデータ_登録_用具貸与 = mCashManager.Get用具貸与情報(wCD.内部キー)
                ' The unit count is a tenth of the price, e.g. a price of 8000 gives 800.
                Dim w単位数 As Single = fc.ToInt(w用具.価格, False) * 0.1F
                ' A price under 10 gives less than 1, and then the unit count already on screen is
                ' kept.
                If w単位数 >= 1 Then
                    Me.Txt単位数.Text = w単位数.ToString("0")
                End If
            End If

        End If

    End Sub

    Public Shadows Event TextChanged(ByVal sender As Object, ByVal e As EventArgs)

    Private Sub _MyClick(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent Click(Me, e)
    End Sub
    Public Shadows Event Click(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>
    ''' Draws the background, then adds a frame over the whole row only while it is selected; the
    ''' _Selected setter calls Refresh to trigger this.
    ''' </summary>
    Private Sub EventHandlerPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        e.Graphics.Clear(Me.BackColor)

        If mSelected = True Then
            FcColeredRectangleCreater.Draw(e.Graphics, New Rectangle(0, 0, Me.Width, Me.Height))
        End If
    End Sub

End Class
