''' <summary>
''' Restricts a text box to numeric input: digits plus, when allowed, a period and a minus sign.
''' Filtering happens in three places that share the two permission flags. KeyDown suppresses
''' disallowed keystrokes. TextChanged strips disallowed characters that still got in, for example
''' by paste, and the Text setter passes assigned values through toNum. The mIsChanging flag stops
''' TextChanged from re-entering when it rewrites the box, so _MyTextChanged is raised once per
''' outer change.
''' </summary>
Public Class MyNumeric

    ''' <summary>
    ''' Raised at the end of each non-reentrant TextChanged pass, with the inner text box as sender.
    ''' </summary>
    Public Event _MyTextChanged As System.EventHandler
    Private mIsピリオドを許可する As Boolean = True
    '//・プロパティ[pIsPeriod：ピリオド入力を許可するかを設定・取得]
    Public Property Isピリオドを許可する() As Boolean
        Get
            Return mIsピリオドを許可する
        End Get
        Set(ByVal value As Boolean)
            mIsピリオドを許可する = value
        End Set
    End Property

    Private mIsマイナスを許可する As Boolean = True
    '//・プロパティ[pIsMinus：符号入力を許可するかを設定・取得]
    Public Property Isマイナスを許可する() As Boolean
        Get
            Return mIsマイナスを許可する
        End Get
        Set(ByVal value As Boolean)
            mIsマイナスを許可する = value
        End Set
    End Property

    Private mToolTip As String = ""
    ''' <summary>
    ''' The stored value is attached to TextBox1 as its tooltip in the Load handler.
    ''' </summary>
    Public Property _MyToolTip() As String
        Get
            Return mToolTip

        End Get
        Set(ByVal Value As String)
            If Value <> mToolTip Then
                mToolTip = Value
            End If

        End Set
    End Property
    '//・[pText：実データをセットするプロパティ]
    Public Shadows Property Text() As String
        Get
            '//テキストボックスに表示させている内容を取得
            Return TextBox1.Text
        End Get
        Set(ByVal value As String)
            Dim sTemp As String
            Dim po As String
            '//初期化
            sTemp = Me.toNum(value)
            '//すべてが数字ならば、テキストボックスに表示
            po = toNum(TextBox1.Text)
            ' Assigns only when the filtered value differs from the filtered current text. With
            ' period allowed, setting "1a2.5" gives "12.5"; if the box already shows "12.5",
            ' nothing is written and TextChanged does not fire.
            If sTemp <> po Then TextBox1.Text = sTemp
        End Set
    End Property


    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        Dim keyCode As Integer = CInt(e.KeyCode)
        ' Ctrl+A, X, C and V without Alt or Shift pass through unfiltered, so pasted text is
        ' cleaned afterwards by TextChanged.
        If My.Computer.Keyboard.CtrlKeyDown AndAlso Not My.Computer.Keyboard.AltKeyDown AndAlso Not My.Computer.Keyboard.ShiftKeyDown Then
            If keyCode = Keys.A OrElse keyCode = Keys.X OrElse keyCode = Keys.C OrElse keyCode = Keys.V Then Exit Sub
        End If

        '//入力が数字の場合
        If (Keys.NumPad0 <= keyCode) And (keyCode <= Keys.NumPad9) Then
            ' Maps keypad digits onto the top-row codes: NumPad0 is 96 and D0 is 48, so NumPad7
            ' (103) becomes 55, the code of "7".
            keyCode = keyCode - (Keys.NumPad0 - Keys.D0)
        End If

        ' Backspace falls out of the chain without suppression, so it still deletes; keys that
        ' reach the Else branch are swallowed.
        If Keys.Back = keyCode Then
            '//[BackSpce]で1文字削除
        ElseIf Keys.Delete = keyCode Then
            '//[Del]で1文字削除
            Exit Sub
        ElseIf (Keys.Right = keyCode) OrElse (Keys.Left = keyCode) Then
            Exit Sub
        ElseIf (Asc("0") <= keyCode) And (keyCode <= Asc("9")) Then
            Exit Sub
            '//テンキーからの入力
        ElseIf (Asc("0") <= keyCode) And (keyCode <= Asc("9")) Then
            '//数字を入力した場合
            Exit Sub
        ElseIf (Isピリオドを許可する) AndAlso (Keys.Decimal = keyCode OrElse keyCode = Keys.OemPeriod) Then
            Exit Sub
        ElseIf Isマイナスを許可する AndAlso ("" = CType(sender, System.Windows.Forms.TextBox).Text OrElse 0 = TextBox1.SelectionStart) AndAlso (Keys.Subtract = keyCode OrElse keyCode = Keys.OemMinus) Then
            Exit Sub
        ElseIf Keys.A = e.KeyCode And e.Control Then
            TextBox1.SelectionStart = 0
            TextBox1.SelectionLength = TextBox1.Text.Length
        Else
            e.SuppressKeyPress = True
        End If
    End Sub
    Private Sub MyNumeric_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.BackColor = Me.BackColor
        Me.ToolTip1.SetToolTip(Me.TextBox1, _MyToolTip)

    End Sub
    '//・[toNum：数値のみを取り出す]
    Private Function toNum(ByVal value As String) As String
        Dim sTemp As String
        Dim i As Integer
        Dim ss As String
        sTemp = ""
        For i = 1 To value.Length
            ss = Mid(value, i, 1)
            If ("0" <= ss AndAlso ss <= "9") OrElse (Me.Isピリオドを許可する AndAlso "." = ss) OrElse (Me.Isマイナスを許可する AndAlso "-" = ss) Then
                sTemp = sTemp + ss
            End If
        Next i
        Return sTemp
    End Function

    ''' <summary>
    ''' Set while TextChanged rewrites the box, so the TextChanged raised by that rewrite returns at
    ''' once without raising _MyTextChanged again.
    ''' </summary>
    Private mIsChanging As Boolean = False
    '//・ textBox.TextChanged：入力を制限する
    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If mIsChanging Then Exit Sub
        mIsChanging = True

        Dim sss As System.Windows.Forms.TextBox = sender
        '//初期化
        Dim sTemp As String = ""
        Dim ss As String
        Dim i As Integer

        Dim IsErr As Boolean = False
        For i = 1 To sss.Text.Length
            ss = Mid(sss.Text, i, 1)
            If ("0" <= ss AndAlso ss <= "9") OrElse (Me.Isピリオドを許可する AndAlso "." = ss) OrElse (Me.Isマイナスを許可する AndAlso "-" = ss) Then
                sTemp = sTemp + ss
            Else
                IsErr = True
            End If
        Next i
        If IsErr Then
            ' Rewriting the text moves the caret, so it is placed at the end of the cleaned text.
            sss.Text = sTemp
            sss.SelectionStart = sss.Text.Length
        End If
        mIsChanging = False
        RaiseEvent _MyTextChanged(sender, e)
    End Sub
End Class
