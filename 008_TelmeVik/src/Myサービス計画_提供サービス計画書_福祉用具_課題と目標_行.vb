' Shows one editable row of a welfare-equipment service plan, with an issue text box, a goal text
' box and a circled row number, bound to one data object held in mData. The constructor that takes
' data copies its fields into the text boxes and then wires the event handlers. The parameterless
' constructor creates empty data and wires no handlers. Edits reach the data only when
' InvokeScreen2Data is called. Clicks and text changes on the inner controls are re-raised as this
' control's own events. Setting _Selected recolours the row and repaints its frame.
Imports System.ComponentModel
Partial Public Class Myサービス計画_提供サービス計画書_福祉用具_課題と目標_行
    Public mData As cデータ_サービス計画_提供サービス計画書_福祉用具_課題と目標
    Public ReadOnly Property データ() As cデータ_サービス計画_提供サービス計画書_福祉用具_課題と目標
        Get
            Return Me.mData
        End Get
    End Property
    Public Sub New()
        InitializeComponent()
        Me.mData = New cデータ_サービス計画_提供サービス計画書_福祉用具_課題と目標
    End Sub
    ''' <summary>
    ''' Keeps the caller's object, so later writes through InvokeScreen2Data or 削除 change the
    ''' caller's data directly.
    ''' </summary>
    Public Sub New(ByRef データ As cデータ_サービス計画_提供サービス計画書_福祉用具_課題と目標)
        InitializeComponent()
        Me.mData = データ
        InvokeData2Screen()
        Me.AddHandler_Sub()
    End Sub


    Private mSelected As Boolean = False
    Private wColor As Color = Color.White
    Public Property _Selected() As Boolean
        Get
            Return mSelected
        End Get

        Set(ByVal value As Boolean)
            ' Refresh after recolouring makes the Paint handler draw or clear the selection
            ' rectangle.
            mSelected = value
            Call SelectedChanged()
            Me.Refresh()
        End Set
    End Property
    Private Sub SelectedChanged()
        If _Selected = True Then
            wColor = Color.AliceBlue
        Else
            wColor = Color.White
        End If
        setBackColor()
    End Sub
    Private Sub setBackColor()
        Me.Pnl課題と目標.BackColor = wColor
        Me.Txt課題.BackColor = wColor
        Me.Txt目標.BackColor = wColor
    End Sub

    Public Property 行() As Integer
        Get
            Return mData._現在行
        End Get
        Set(ByVal value As Integer)
            mData._現在行 = value
        End Set
    End Property
    ''' <summary>
    ''' Only flags the data as deleted; the control stays on screen and its row number is unchanged.
    ''' </summary>
    Public Sub 削除()
        mData._is削除 = True
    End Sub
    Public Sub 行番号更新()
        ' The number comes from the data's current row, so set 行 before calling this.
        Me.lbl行番号.Text = Getまる番(mData._現在行)
    End Sub
    Public Function InvokeClearData() As Boolean
        mData.ClearData()
        InvokeData2Screen()
    End Function
    Public Sub InvokeData2Screen()
        With mData
            Me.Txt課題.Text = .生活全般の課題_ニーズ_福祉用具が必要な理由
            Me.Txt目標.Text = .福祉用具利用目標
            Me.行 = ._現在行
        End With
    End Sub
    Public Function InvokeScreen2Data() As Boolean
        With mData
            .生活全般の課題_ニーズ_福祉用具が必要な理由 = Me.Txt課題.Text
            .福祉用具利用目標 = Me.Txt目標.Text
        End With
    End Function
    Public Sub AddHandler_Sub()
        AddHandler Me.Pnl行番号.Click, AddressOf _MyClick
        AddHandler Me.lbl行番号.Click, AddressOf _MyClick
        AddHandler Me.Txt課題.Click, AddressOf _MyClick
        AddHandler Me.Txt目標.Click, AddressOf _MyClick

        AddHandler Me.Txt課題.TextChanged, AddressOf _MyTextChanged
        AddHandler Me.Txt目標.TextChanged, AddressOf _MyTextChanged

        AddHandler Me.Txt課題.TextChanged, AddressOf Event_TextBox_値変更
        AddHandler Me.Txt目標.TextChanged, AddressOf Event_TextBox_値変更

        AddHandler Me.Txt課題.KeyDown, AddressOf Event_TextBox_文字入力
        AddHandler Me.Txt目標.KeyDown, AddressOf Event_TextBox_文字入力
    End Sub
    ''' <summary>
    ''' Shared, so all rows of this class use one flag between them.
    ''' </summary>
    Private Shared mIs文字削除中 As Boolean
    ''' <summary>
    ''' Filled on KeyDown and read by the next TextChanged, which depends on key events coming
    ''' before the text change.
    ''' </summary>
    Private mKeyDownイベント発生時の範囲選択の文字列 As String
    Private Sub Event_TextBox_値変更(ByVal sender As Object, ByVal e As System.EventArgs)
        c画面_基本.f_TextChanged_テキストボックス_行数制限(sender, e, mIs文字削除中, Me.mKeyDownイベント発生時の範囲選択の文字列, 0)
    End Sub
    Private Sub Event_TextBox_文字入力(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Returns the selected text at key-down and applies the three-line limit for each text
        ' box.
        Me.mKeyDownイベント発生時の範囲選択の文字列 = c画面_基本.f_KeyDown_テキストボックス_最大行数(sender, e, 3)
    End Sub


    ''' <summary>
    ''' Rows 1 to 12 give circled digits; any other value, such as 0 or 13, comes back as plain
    ''' digits, for example "13".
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
            Case Else
                Return "" & no
        End Select
    End Function
#Region "Click+Data"
    Private Sub _MyTextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent TextChanged(sender, e)
    End Sub
    Public Event TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    Private Sub _MyClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Sends Me rather than the inner control, so listeners receive the row itself whichever
        ' part was clicked.
        RaiseEvent Click(Me, e)
    End Sub
    Public Event Click(ByVal sender As Object, ByVal e As System.EventArgs)
#End Region


    Private Sub EventHandlerPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' The whole surface is cleared first, so a row that has been deselected loses its old
        ' rectangle.
        e.Graphics.Clear(Me.BackColor)
        If mSelected Then
            FcColeredRectangleCreater.Draw(e.Graphics, New Rectangle(0, 0, Me.Width, Me.Height))
        End If
    End Sub


End Class
