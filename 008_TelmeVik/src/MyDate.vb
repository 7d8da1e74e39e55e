''' <summary>
''' A Japanese-era date entry control: a TextBox held to a fixed 12-character layout of era, year,
''' month and day, plus a hand-drawn drop-down button that opens a popup calendar. Each key press is
''' handled in two steps: TextBox1_KeyDown moves the selection and computes the text the box should
''' end up with (ValAfterKeyDown) and the caret position (PosAfterKeyDown), the TextBox then applies
''' the key itself, and TextBox1_TextChanged overwrites that result with the computed text.
''' replaceSelectedValue builds each candidate by replacing only the selected characters with a
''' pattern, and parseDate adjusts it to valid days and era boundaries. _MyTextChanged is raised
''' when the _My日付 setter changes the shown text or when typing leaves a complete date, and a date
''' picked in the calendar comes back through that same setter.
''' </summary>
Public Class MyDate

#Region "イベント定義"
    ''' <summary>
    ''' Raised by the _My日付 setter when the shown text changes, and by TextBox1_TextChanged once
    ''' typing leaves a date with no half-filled field.
    ''' </summary>
    Public Event _MyTextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' Raised before the calendar opens; because RaiseEvent passes ByRef arguments by reference,
    ''' handlers can change the date the calendar first shows and the selection flag passed to it.
    ''' </summary>
    Public Event _MyCalendarButtonClick(ByVal 入力日付 As DateTime, ByRef 初期表示日付 As DateTime, ByRef is始めから日付を選択する As Boolean)
#End Region

#Region "プロパティ定義"
    Private mPopupCalendar As Form
    Private mDateBtnDisp As Boolean = True
    ''' <summary>
    ''' Shows or hides the calendar button; _MyIsReadOnly also sets the button's visibility, so
    ''' whichever of the two setters runs last decides it.
    ''' </summary>
    Public Property _MyIsボタン表示() As Boolean
        Get
            Return mDateBtnDisp
        End Get
        Set(ByVal value As Boolean)
            mDateBtnDisp = value
            Me.PictureBox1.Visible = value
        End Set
    End Property

    Private mIsReadOnly As Boolean = False
    ''' <summary>
    ''' Making the box read-only hides the calendar button, and clearing read-only shows it again
    ''' even if _MyIsボタン表示 was set to False.
    ''' </summary>
    Public Property _MyIsReadOnly() As Boolean
        Get
            Return mIsReadOnly
        End Get
        Set(ByVal value As Boolean)
            mIsReadOnly = value
            TextBox1.ReadOnly = value
            PictureBox1.Visible = Not value
        End Set
    End Property

    ''' <summary>
    ''' Blank template, 12 characters: indexes 0-1 era, 2 a space, 3-4 year, 5 年, 6-7 month, 8 月,
    ''' 9-10 day, 11 日; every offset in the key handling and parseDate relies on this layout.
    ''' </summary>
    Private initialValue As String = "　　   年  月  日"
    ''' <summary>
    ''' Returns Nothing (the DateTime default) both when the box is blank and when its text is not
    ''' accepted by _MyIsDate.
    ''' </summary>
    Public Property _My日付() As DateTime
        Get
            If _MyIsDate(Me.TextBox1.Text) Then
                Return _MyCDate(Me.TextBox1.Text)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As DateTime)
            Dim isInitialValue As Boolean = False
            ' A null date on an already blank box changes nothing, so no event is raised;
            ' otherwise the event is raised only when the formatted text differs from what is
            ' shown.
            If mAdo.isNullDate(value) AndAlso Trim(Me.initialValue) = Trim(Me.TextBox1.Text) Then
            ElseIf 表示文字列(value) <> Me.TextBox1.Text Then
                isInitialValue = True
            End If
            ' Dropped so that the TextChanged caused by showDate does not replace the new text
            ' with a keystroke result still pending.
            Me.ValAfterKeyDown = ""
            showDate(value)
            If isInitialValue Then
                RaiseEvent _MyTextChanged(Me, New System.EventArgs())
            End If
        End Set
    End Property

    Private mIsカレンダー_翌月翌年_前月前年ボタン非表示 As Boolean = False
    ''' <summary>
    ''' Read by PictureBox1_Click to lock the popup calendar to one month.
    ''' </summary>
    Public Property _MyIsカレンダー_翌月翌年_前月前年ボタン非表示() As Boolean
        Get
            Return mIsカレンダー_翌月翌年_前月前年ボタン非表示
        End Get
        Set(ByVal value As Boolean)
            mIsカレンダー_翌月翌年_前月前年ボタン非表示 = value
        End Set
    End Property
#End Region

#Region "変数定義"
    ''' <summary>
    ''' Hand-off from TextBox1_KeyDown to TextBox1_TextChanged: the text to put in the box after the
    ''' key is applied, and where the caret goes; an empty ValAfterKeyDown means nothing is pending.
    ''' </summary>
    Private PosAfterKeyDown As Integer
    Private ValAfterKeyDown As String
    ''' <summary>
    ''' Set on focus so that only the first mouse click after entering selects the whole text.
    ''' </summary>
    Private mIsGotFocus As Boolean = False
#End Region

#Region "コントロールの記述"
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で、初期化を追加します。
        Me.TextBox1.Text = Me.initialValue
        Me.PictureBox1.Visible = mDateBtnDisp
    End Sub

#End Region
    ''' <summary>
    ''' Also resets the TextBox background to the control's own colour; a null date brings back the
    ''' blank template and drops any pending keystroke result.
    ''' </summary>
    Private Sub showDate(ByVal value As DateTime)
        Me.TextBox1.BackColor = Me.BackColor
        If mAdo.isNullDate(value) Then
            Me.ValAfterKeyDown = ""
            Me.TextBox1.Text = Me.initialValue
            Exit Sub
        End If
        Me.TextBox1.Text = 表示文字列(value)
    End Sub

    ''' <summary>
    ''' Puts a space after the first two characters of the era string from fc.d日付関係.和暦YMD, so the
    ''' text matches the template layout with the era at indexes 0-1.
    ''' </summary>
    Private Function 表示文字列(ByVal value As DateTime) As String
        Dim wkDate As String = fc.d日付関係.和暦YMD(value, False)
        Return Mid(wkDate, 1, 2) & " " & Mid(wkDate, 3)
    End Function

    Private Sub TextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus
        Me.mIsGotFocus = True
    End Sub

    ''' <summary>
    ''' The select-all only happens on the first mouse press after focus, so later clicks can still
    ''' place the caret.
    ''' </summary>
    Private Sub TextBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox1.MouseDown
        With Me.TextBox1
            If Me.mIsGotFocus Then
                System.Diagnostics.Debug.Print("MyDate TextBox GotFocus!!!!!!")
                .SelectionStart = 0
                .SelectionLength = .Text.Length
                Me.mIsGotFocus = False
            End If
        End With
    End Sub

    ''' <summary>
    ''' Never inserts a character directly: it selects the part of the text the key should affect,
    ''' stores the intended text and caret position, and lets the TextBox apply the key so that
    ''' TextBox1_TextChanged can replace the outcome; any key not handled here is suppressed.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        Dim selectionStart As Integer = Me.TextBox1.SelectionStart
        Dim selectionLength As Integer = Me.TextBox1.SelectionLength
        Dim selectionText As String = Me.TextBox1.SelectedText
        Dim keycode As Integer = CInt(e.KeyCode)
        Dim ansDateStr As String = ""

        ' Keypad digits become top-row codes, e.g. NumPad5 is 101, and 101 - 48 = 53, the code for
        ' '5'.
        If keycode >= 96 And keycode <= 105 Then                    '数字キーパッドの数字(96～105)は0～9に変換
            keycode = keycode - &H30
        ElseIf keycode = Keys.M Or _
                keycode = Keys.T Or _
                keycode = Keys.S Or _
                keycode = Keys.H Then   '"MTSH"なら、明治～平成に変換
            ' Era letters are accepted only at caret 0 or 1; they are turned into digit codes 0-3
            ' so the digit path below picks the era through setNengo.
            If selectionStart > 1 Then
                e.SuppressKeyPress = True
                Exit Sub
            End If
            If keycode = Keys.M Then
                keycode = &H30
            ElseIf keycode = Keys.T Then
                keycode = &H31
            ElseIf keycode = Keys.S Then
                keycode = &H32
            Else '(keycode = Keys.H)
                keycode = &H33
            End If
        End If
        ' Defaults in case no branch below sets them; an empty ValAfterKeyDown makes TextChanged
        ' leave the TextBox's own edit in place.
        PosAfterKeyDown = selectionStart
        ValAfterKeyDown = ""
        ' Backspace with no selection clears one field character instead of deleting it, so the
        ' layout keeps its length; at caret 0 the key is simply dropped.
        If keycode = 8 Then                 'Back Space
            If selectionLength = 0 Then
                If selectionStart = 0 Then
                    e.SuppressKeyPress = True
                Else
                    ' Anywhere in the era or its following space clears the first three characters
                    ' back to the template.
                    If selectionStart >= 1 And selectionStart <= 3 Then
                        '先頭から年まで削除しようとしたら、先頭を選択して、初期値を設定
                        TextBox1.SelectionStart = 0
                        TextBox1.SelectionLength = Math.Min(TextBox1.Text.Length, 3)
                        Me.PosAfterKeyDown = 0
                        Me.ValAfterKeyDown = replaceSelectedValue(Me.initialValue)
                    Else
                        ' Picks the digit to blank: carets 4, 5, 7, 8, 10 and 11 take the
                        ' character just left of them, while carets 6, 9 and 12 sit after a 年/月/日
                        ' label and skip it, e.g. caret 6 blanks index 4, the year's ones digit.
                        If selectionStart = 4 Or selectionStart = 5 Or _
                            selectionStart = 7 Or selectionStart = 8 Or _
                            selectionStart = 10 Or selectionStart = 11 Then
                            '先頭から年～月まで削除ではないので、１つ左と１つ右のBackは無視
                            TextBox1.SelectionStart = selectionStart - 1
                        Else
                            TextBox1.SelectionStart = selectionStart - 2
                        End If
                        TextBox1.SelectionLength = 1
                        Me.PosAfterKeyDown = TextBox1.SelectionStart
                        Me.ValAfterKeyDown = replaceSelectedValue(Me.initialValue)
                    End If
                End If
            Else
                ' With a selection, edges that would cut into the era or end on a label are moved:
                ' start 1 widens to 0, start 2 moves to the year, and 6, 9 and 12 step back one;
                ' the selected characters then return to the template.
                If selectionStart = 1 Then
                    selectionStart = 0
                    TextBox1.SelectionStart = selectionStart
                    TextBox1.SelectionLength = selectionLength + 1
                ElseIf selectionStart = 2 Then
                    '年と明治～平成の間でBackspaceをしたら、明治～平成だけ削除
                    selectionStart = 3
                    TextBox1.SelectionStart = selectionStart
                ElseIf selectionStart = 6 Or selectionStart = 9 Or selectionStart = 12 Then
                    '年と月と日と右端でBackspaceをしたら、１つ戻る
                    selectionStart = selectionStart - 1
                    TextBox1.SelectionStart = selectionStart
                End If
                Me.PosAfterKeyDown = selectionStart
                Me.ValAfterKeyDown = replaceSelectedValue(Me.initialValue)
            End If

        ElseIf keycode = 46 Then            'Delete Key
            ' Delete with no selection: at caret 2 (the space after the era) the key is dropped,
            ' and carets 0 and 1 clear the era as Backspace does.
            If selectionLength = 0 Then
                If selectionStart = 2 Then
                    e.SuppressKeyPress = True
                Else
                    If selectionStart <= 2 Then
                        '明治～平成を削除しようとしたら、先頭を選択して、初期値を設定
                        TextBox1.SelectionStart = 0
                        TextBox1.SelectionLength = Math.Min(TextBox1.Text.Length, 3)
                        Me.PosAfterKeyDown = 0
                        Me.ValAfterKeyDown = replaceSelectedValue(Me.initialValue)
                    Else
                        ' Caret 5, 8 or 11 is just before a label, so the digit to its left is
                        ' blanked instead of the label.
                        If selectionStart = 5 Or selectionStart = 8 Or selectionStart = 11 Then
                            '年と月と日の数字の場合は、1つ左をカーソルにして削除
                            TextBox1.SelectionStart = selectionStart - 1
                            TextBox1.SelectionLength = 1
                            Me.PosAfterKeyDown = TextBox1.SelectionStart
                            Me.ValAfterKeyDown = replaceSelectedValue(Me.initialValue)
                        Else
                            TextBox1.SelectionStart = selectionStart
                            ' At the start of a field (3, 6, 9) the ones digit moves into the tens
                            ' place and the ones place is blanked, e.g. year "12" at caret 3
                            ' becomes "2 ".
                            If selectionStart = 3 Or selectionStart = 6 Or selectionStart = 9 Then
                                '年と月と日の月日の場合は、SelectionLengthは2にして選択
                                TextBox1.SelectionLength = 2
                                Me.PosAfterKeyDown = TextBox1.SelectionStart
                                Me.ValAfterKeyDown = replaceSelectedValue(Mid(Me.initialValue, 1, selectionStart) & Mid(TextBox1.Text, selectionStart + 2, 1) & " " & Mid(Me.initialValue, selectionStart + 3))
                            Else
                                '年～日以外の場合は、SelectionLengthは1にして選択
                                TextBox1.SelectionLength = 1
                                Me.PosAfterKeyDown = TextBox1.SelectionStart
                                Me.ValAfterKeyDown = replaceSelectedValue(Me.initialValue)
                            End If
                        End If
                    End If
                End If
            Else
                ' Same edge adjustment as Backspace with a selection, except that start 1 moves to
                ' 0 without widening the selection.
                If selectionStart = 1 Then
                    selectionStart = 0
                    TextBox1.SelectionStart = selectionStart
                ElseIf selectionStart = 2 Then
                    '明治～平成と年の間で削除したら、年だけ削除
                    selectionStart = 3
                    TextBox1.SelectionStart = selectionStart
                ElseIf selectionStart = 6 Or selectionStart = 9 Or selectionStart = 12 Then
                    '年と月と日と右端で削除したら、１つ戻る
                    selectionStart = selectionStart - 1
                    TextBox1.SelectionStart = selectionStart
                End If
                Me.PosAfterKeyDown = TextBox1.SelectionStart
                Me.ValAfterKeyDown = replaceSelectedValue(Me.initialValue)
            End If

        ElseIf keycode >= 48 And keycode <= 57 Then        'NumberKey
            ' A digit at caret 0 or 1 chooses the era: 0-3 map through setNengo to 明治, 大正, 昭和 and
            ' 平成, and any other digit is dropped.
            If selectionStart <= 1 Then                 '先頭で0～9を入力したときは、明治～平成に変換
                If selectionLength > 0 Then
                    If selectionStart = 1 Then
                        selectionStart = 0
                        selectionLength = selectionLength + 1
                    End If
                End If
                Dim ntext As String = setNengo(keycode)
                If ntext <> "" Then
                    ' With no selection the two era characters are replaced; with one, at least
                    ' two characters are replaced from its start.
                    If selectionLength = 0 Then
                        TextBox1.SelectionStart = 0
                        TextBox1.SelectionLength = Math.Min(TextBox1.Text.Length, 2)
                    Else
                        TextBox1.SelectionStart = selectionStart
                        TextBox1.SelectionLength = Math.Max(selectionLength, 2)
                    End If
                    ' The caret then moves to the year's tens digit at index 3.
                    Me.ValAfterKeyDown = replaceSelectedValue(ntext & "   年  月  日")
                    If parseDate(selectionStart, Me.ValAfterKeyDown, ansDateStr) Then
                        Me.ValAfterKeyDown = ansDateStr
                    End If
                    Me.PosAfterKeyDown = 3
                Else
                    e.SuppressKeyPress = True                       '明治～平成以外を入力したら..
                End If
            ElseIf selectionStart <= 3 Then                 '明治～平成の次に0～9を入力したら、年にする
                ' The digit is taken as the year's tens digit only if the era can reach that tens
                ' value (明治 0-4, 大正 0-1, 昭和 0-6, 平成 0-3); the caret then waits at index 4 for the
                ' ones digit.
                If ((Mid(TextBox1.Text, 1, 2) = "明治" And (keycode >= 48 And keycode <= 52)) Or _
                  (Mid(TextBox1.Text, 1, 2) = "大正" And (keycode >= 48 And keycode <= 49)) Or _
                  (Mid(TextBox1.Text, 1, 2) = "昭和" And (keycode >= 48 And keycode <= 54)) Or _
                  (Mid(TextBox1.Text, 1, 2) = "平成" And (keycode >= 48 And keycode <= 51))) Then
                    TextBox1.SelectionStart = 3
                    TextBox1.SelectionLength = 2
                    Me.ValAfterKeyDown = replaceSelectedValue("　　 " & "0123456789".Substring(keycode - 48, 1) & " 年  月  日")
                    If parseDate(selectionStart, Me.ValAfterKeyDown, ansDateStr) Then
                        Me.ValAfterKeyDown = ansDateStr
                    End If
                    Me.PosAfterKeyDown = 4
                Else
                    ' Otherwise the digit becomes a whole one-digit year with a leading zero, e.g.
                    ' 大正 and 5 give "05", and the caret jumps to the month.
                    TextBox1.SelectionStart = 3
                    TextBox1.SelectionLength = 2
                    Me.ValAfterKeyDown = replaceSelectedValue("　　 0" & "0123456789".Substring(keycode - 48, 1) & "年  月  日")
                    If parseDate(selectionStart, Me.ValAfterKeyDown, ansDateStr) Then
                        Me.ValAfterKeyDown = ansDateStr
                    End If
                    Me.PosAfterKeyDown = 6
                End If
            ElseIf selectionStart <= 4 Then                 '年の十歳台以上に0～9を入力したら、年にする
                ' The ones digit of the year is written at index 4 and the caret moves past 年 to
                ' the month.
                TextBox1.SelectionStart = 4
                TextBox1.SelectionLength = 1
                Me.ValAfterKeyDown = replaceSelectedValue("　　  " & "0123456789".Substring(keycode - 48, 1) & "年  月  日")
                If parseDate(selectionStart, Me.ValAfterKeyDown, ansDateStr) Then
                    Me.ValAfterKeyDown = ansDateStr
                End If
                Me.PosAfterKeyDown = 6
            ElseIf selectionStart <= 6 Then                 '年月月に数字を入力
                ' 0 or 1 can start a two-digit month, so it goes in the tens place and the caret
                ' waits at 7; 2-9 can only be a month on their own, so they become "02"-"09" and
                ' the caret goes to the day.
                If keycode <= 49 Then                       '0～1なら月の十月台
                    TextBox1.SelectionStart = 6
                    TextBox1.SelectionLength = 2
                    Me.ValAfterKeyDown = replaceSelectedValue("　　   年" & "0123456789".Substring(keycode - 48, 1) & " 月  日")
                    If parseDate(selectionStart, Me.ValAfterKeyDown, ansDateStr) Then
                        Me.ValAfterKeyDown = ansDateStr
                    End If
                    Me.PosAfterKeyDown = 7
                Else                                        '2～9なら月の一月台
                    TextBox1.SelectionStart = 6
                    TextBox1.SelectionLength = 2
                    Me.ValAfterKeyDown = replaceSelectedValue("　　   年0" & "0123456789".Substring(keycode - 48, 1) & "月  日")
                    If parseDate(selectionStart, Me.ValAfterKeyDown, ansDateStr) Then
                        Me.ValAfterKeyDown = ansDateStr
                    End If
                    Me.PosAfterKeyDown = 9
                End If
            ElseIf selectionStart <= 7 Then                 '月の一月台に数字を入力
                ' Fills the month's ones digit and moves past 月.
                TextBox1.SelectionStart = 7
                TextBox1.SelectionLength = 1
                Me.ValAfterKeyDown = replaceSelectedValue("　　   年 " & "0123456789".Substring(keycode - 48, 1) & "月  日")
                If parseDate(selectionStart, Me.ValAfterKeyDown, ansDateStr) Then
                    Me.ValAfterKeyDown = ansDateStr
                End If
                Me.PosAfterKeyDown = 9
            ElseIf selectionStart <= 9 Then                 '月日日に数字を入力
                ' 0-3 can start a two-digit day and wait at index 10; 4-9 become "04"-"09" and the
                ' caret ends after 日.
                If keycode <= 51 Then                       '0～3なら日の十日台
                    TextBox1.SelectionStart = 9
                    TextBox1.SelectionLength = 2
                    Me.ValAfterKeyDown = replaceSelectedValue("　　   年  月" & "0123456789".Substring(keycode - 48, 1) & " 日")
                    If parseDate(selectionStart, Me.ValAfterKeyDown, ansDateStr) Then
                        Me.ValAfterKeyDown = ansDateStr
                    End If
                    Me.PosAfterKeyDown = 10
                Else                                        '4～9なら日の一日台
                    TextBox1.SelectionStart = 9
                    TextBox1.SelectionLength = 2
                    Me.ValAfterKeyDown = replaceSelectedValue("　　   年  月0" & "0123456789".Substring(keycode - 48, 1) & "日")
                    If parseDate(selectionStart, Me.ValAfterKeyDown, ansDateStr) Then
                        Me.ValAfterKeyDown = ansDateStr
                    End If
                    Me.PosAfterKeyDown = 12
                End If
            ElseIf selectionStart <= 10 Then                '日の一日台に数字を入力
                ' Fills the day's ones digit; the caret ends at 12, past the last character.
                TextBox1.SelectionStart = 10
                TextBox1.SelectionLength = 1
                Me.ValAfterKeyDown = replaceSelectedValue("　　   年  月 " & "0123456789".Substring(keycode - 48, 1) & "日")
                If parseDate(selectionStart, Me.ValAfterKeyDown, ansDateStr) Then
                    Me.ValAfterKeyDown = ansDateStr
                End If
                Me.PosAfterKeyDown = 12

            Else
                ' Carets 11 and 12 lie on or after 日, where a digit has nowhere to go.
                e.SuppressKeyPress = True
            End If
        Else
            ' Ctrl, arrows, Home and End pass through unchanged, Ctrl+A selects everything, and
            ' all other keys are dropped.
            If e.KeyCode = Keys.ControlKey Or _
                e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Or _
                e.KeyCode = Keys.Home Or e.KeyCode = Keys.End Then
            ElseIf e.KeyCode = Keys.A And e.Control Then
                TextBox1.SelectionStart = 0
                TextBox1.SelectionLength = TextBox1.Text.Length
            Else
                e.SuppressKeyPress = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Maps a digit code, or the code of M, T, S or H, to an era name; anything else returns "",
    ''' which the caller treats as invalid.
    ''' </summary>
    Private Function setNengo(ByVal key As Integer) As String
        Select Case key
            Case &H30, &H4D  '0,"Mキー"
                Return "明治"
            Case &H31, &H54  '1,"Tキー"
                Return "大正"
            Case &H32, &H53  '2,"Sキー"
                Return "昭和"
            Case &H33, &H48  '3,"Hキー"
                Return "平成"
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Builds the candidate text from the current TextBox selection, which the caller must set
    ''' first: selected positions take the pattern's character and the rest keep the current text,
    ''' e.g. selection 9-10 with pattern "…月1 日" turns "平成 12年03月04日" into "平成 12年03月1 日"; pattern
    ''' characters beyond a shorter text are appended.
    ''' </summary>
    Private Function replaceSelectedValue(ByVal ptnValue As String) As String
        Dim tmpVal As New Text.StringBuilder
        Dim i As Integer
        For i = 0 To Math.Min(Me.TextBox1.Text.Length - 1, 11)
            If Me.TextBox1.SelectionStart <= i And i < Me.TextBox1.SelectionStart + Me.TextBox1.SelectionLength Then
                tmpVal.Append(Mid(ptnValue, i + 1, 1))
            Else
                tmpVal.Append(Mid(Me.TextBox1.Text, i + 1, 1))
            End If
        Next
        ' After the For loop, i is one past its last index, so this continues from where the
        ' copied text ended.
        If i <= ptnValue.Length Then
            For i = i To ptnValue.Length - 1
                tmpVal.Append(Mid(ptnValue, i + 1, 1))
            Next
        End If
        Return tmpVal.ToString
    End Function

    ''' <summary>
    ''' Returning True means ansDateStr should replace the candidate; False means the field being
    ''' edited is not valid yet and the caller keeps the candidate unchanged. caretPos selects the
    ''' field being edited: 0-2 era, 3-5 year, 6-8 month, 9-11 day.
    ''' </summary>
    Private Function parseDate(ByVal caretPos As Integer, ByVal inDateStr As String, ByRef ansDateStr As String) As Boolean
        Dim i As Integer
        Dim d As Integer
        Dim dayNum As Integer
        Dim retDate As DateTime
        Dim isEditingYear As Boolean = False
        Dim isEditingMonth As Boolean = False
        Dim isEditingDay As Boolean = False
        Dim isEditingEraAndYear As Boolean = False
        ansDateStr = inDateStr
        If 0 <= caretPos And caretPos <= 2 Then
            isEditingEraAndYear = True
        ElseIf 3 <= caretPos And caretPos <= 5 Then
            isEditingYear = True
        ElseIf 6 <= caretPos And caretPos <= 8 Then
            isEditingMonth = True
        ElseIf 9 <= caretPos And caretPos <= 11 Then
            isEditingDay = True
        End If
        Dim adaval As String = Mid(inDateStr, 1, 2)
        ' An unknown era only matters when the era itself is being edited.
        If "明治" <> adaval And "大正" <> adaval And "昭和" <> adaval And "平成" <> adaval Then
            If isEditingEraAndYear Then Return False
        End If
        ' Each field value is -1 when it is absent or out of range; that only rejects the input
        ' when it is the field being edited.
        If Not fc.s文字関係.Is全部数字(Mid(inDateStr, 4, 2)) Then
            i = -1
            If isEditingYear Then Return False
        Else
            i = fc.ToInt(Mid(inDateStr, 4, 2), False)
            If 1 > i Or i > 64 Then
                i = -1
                If isEditingYear Then Return False
            Else
                ' Choosing an era whose last year is below the typed year replaces the whole text
                ' with that era's final date, e.g. 大正 with year 20 becomes 大正 15年12月24日.
                If isEditingEraAndYear Then
                    If "" <> adaval Then
                        If "明治" = adaval And i > 45 Then
                            ansDateStr = "明治 45年07月29日"
                            Return True
                        ElseIf "大正" = adaval And i > 15 Then
                            ansDateStr = "大正 15年12月24日"
                            Return True
                        ElseIf "昭和" = adaval And i > 64 Then
                            ansDateStr = "昭和 64年01月07日"
                            Return True
                        End If
                    End If
                ElseIf isEditingYear Then
                    ' While typing a year, a year past the era's last year is rejected instead of
                    ' clamped.
                    If "" <> adaval Then
                        If "明治" = adaval And i > 45 Then
                            Return False
                        ElseIf "大正" = adaval And i > 15 Then
                            Return False
                        ElseIf "昭和" = adaval And i > 64 Then
                            Return False
                        End If
                    End If
                End If
            End If
        End If

        ' Month is read from indexes 6-7 and must be 1-12.
        If Not fc.s文字関係.Is全部数字(Mid(inDateStr, 7, 2)) Then
            d = -1
            If isEditingMonth Then Return False
        Else
            d = fc.ToInt(Mid(inDateStr, 7, 2), False)
            If 1 > d Or d > 12 Then
                d = -1
                If isEditingMonth Then Return False
            End If
        End If

        ' Day is read from indexes 9-10 and must be 1-31; the length of the month is checked
        ' further down.
        If Not fc.s文字関係.Is全部数字(Mid(inDateStr, 10, 2)) Then
            dayNum = -1
            If isEditingDay Then Return False
        Else
            dayNum = fc.ToInt(Mid(inDateStr, 10, 2), False)
            If 1 > dayNum Or dayNum > 31 Then
                dayNum = -1
                If isEditingDay Then Return False
            End If
        End If

        ' When the day is typed, day 31 in a 30-day month is cut to 30 and any day past 29 in
        ' February to 29, rebuilding the text; an unknown month leaves the day alone.
        If isEditingDay Then
            If d < 0 Then
                Return True
            ElseIf d > 0 Then
                If d = 4 Or d = 6 Or d = 9 Or d = 11 Then
                    If dayNum > 30 Then
                        ' Format "##" gives an empty string for 0, so an unknown year (-1, raised
                        ' to 0) shows as two spaces, and Mid pads a missing era with full-width
                        ' spaces.
                        ansDateStr = Mid(adaval & "　　", 1, 2) & " " & Strings.Right("  " & Format(Math.Max(0, i), "##"), 2) & "年" & Format(d, "00") & "月30日"
                        inDateStr = ansDateStr
                        dayNum = 30
                    End If
                ElseIf d = 2 Then
                    If dayNum > 29 Then
                        ansDateStr = Mid(adaval & "　　", 1, 2) & " " & Strings.Right("  " & Format(Math.Max(0, i), "##"), 2) & "年" & Format(d, "00") & "月29日"
                        inDateStr = ansDateStr
                        dayNum = 29
                    End If
                End If
                If "" = adaval Or i < 0 Then Return True
            End If
        End If

        ' A month is accepted as typed until the era, year and day are all present, when the full
        ' check below runs.
        If isEditingMonth Then
            If d < 1 Then
                Return False
            End If
            If "" = adaval Or i < 1 Or dayNum < 1 Then Return True
        End If
        If isEditingYear Then
            If i < 1 Then
                Return False
            ElseIf "" = adaval Then
                Return True
            End If
        End If
        ' Any date still missing a part is returned as it is; only complete dates reach the era
        ' checks.
        If "" <> adaval And (i < 1 Or d < 1 Or dayNum < 1) Then
            Return True
        End If

        retDate = Nothing
        ansDateStr = inDateStr
        ' If the helper accepts the era date it is kept; otherwise it is moved to a valid date
        ' below.
        If fc.d日付関係.__Is和暦日付_MyDate内部用(ansDateStr) Then
            Return True
        Else
            ' Packs year, month and day as yyMMdd, e.g. 昭和 64年03月01日 gives 640301, which is past
            ' 640107, so the text becomes 平成 01年03月01日; dates before an era's start move to the
            ' end of the previous era, keeping the day.
            Dim 日付Int As Integer = i * 10000 + d * 100 + dayNum
            Dim checkInt As Integer = 0
            If adaval = "明治" Then
                checkInt = 10908
                If 日付Int < checkInt Then ansDateStr = "明治 01年09月08日" : Return True
                checkInt = 450729
                If 日付Int > checkInt Then
                    ansDateStr = "大正 01年" & Format(d, "00") & "月" & Format(dayNum, "00") & "日"
                    Return True
                End If
            ElseIf adaval = "大正" Then
                checkInt = 10730
                If 日付Int < checkInt Then
                    ansDateStr = "明治 45年07月" & Format(dayNum, "00") & "日"
                    Return True
                End If
                checkInt = 151224
                If 日付Int > checkInt Then
                    ansDateStr = "昭和 01年" & Format(d, "00") & "月" & Format(dayNum, "00") & "日"
                    Return True
                End If
            ElseIf adaval = "昭和" Then
                checkInt = 11225
                If 日付Int < checkInt Then
                    ansDateStr = "大正 15年12月" & Format(dayNum, "00") & "日"
                    Return True
                End If
                checkInt = 640107
                If 日付Int > checkInt Then
                    ansDateStr = "平成 01年" & Format(d, "00") & "月" & Format(dayNum, "00") & "日"
                    Return True
                End If
            ElseIf adaval = "平成" Then
                checkInt = 10108
                If 日付Int < checkInt Then
                    ansDateStr = "昭和 64年01月" & Format(dayNum, "00") & "日"
                    Return True
                End If
            End If
            ' A date inside its era that the helper still rejects gets day 28, e.g. 平成 03年02月29日
            ' becomes 平成 03年02月28日.
            ansDateStr = Mid(adaval & "　　", 1, 2) & " " & Format(Math.Max(0, i), "00") & "年" & Format(d, "00") & "月28日"
            Return True
        End If

    End Function

    ''' <summary>
    ''' Replaces the TextBox's own edit with the result computed in KeyDown, then places the caret
    ''' there with nothing selected.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If Me.ValAfterKeyDown <> "" Then
            Dim wkVal As String = Me.ValAfterKeyDown
            ' Cleared before the Text assignment, which raises TextChanged again; with it empty,
            ' that nested call does nothing.
            Me.ValAfterKeyDown = ""
            Me.TextBox1.Text = Mid(wkVal, 1, 12)
            Me.TextBox1.SelectionStart = Me.PosAfterKeyDown
            Me.TextBox1.SelectionLength = 0
            If Me._MyIsDate(TextBox1.Text) Then
                '日付があってもイベントを発生しない場合（年ｘｘ月の形式）
                If InStr(TextBox1.Text, " 年") > 0 OrElse InStr(TextBox1.Text, " 月") > 0 Then
                    Exit Sub
                ElseIf InStr(TextBox1.Text, " 日") > 0 Then
                    Exit Sub
                End If
                RaiseEvent _MyTextChanged(Me, New System.EventArgs())
            End If
        End If
    End Sub

    ''' <summary>
    ''' Goes through the _My日付 setter so the change event is raised the same way as for code setting
    ''' the date.
    ''' </summary>
    Private Sub MyCalendarClick(ByVal sender As MyCalendar, ByVal selectDate As DateTime)
        Me.ValAfterKeyDown = ""
        Me._My日付 = selectDate
    End Sub

    ''' <summary>
    ''' Opens the calendar on the current date if the box holds one, otherwise on fc.d日付関係.当日; the
    ''' popup is shown modeless and reports back through MyCalendarClick.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Dim initialDate As DateTime = Nothing
        Dim nowDate As DateTime = fc.d日付関係.当日()
        ' initialDate stays Nothing for a blank box and is what handlers of _MyCalendarButtonClick
        ' receive as the input date.
        If _MyIsDate(TextBox1.Text) AndAlso Not mAdo.isNullDate(_MyCDate(TextBox1.Text)) Then
            nowDate = CDate(TextBox1.Text)
            initialDate = nowDate
        End If
        Dim is始めから日付を選択しない As Boolean = True
        ' Handlers may change nowDate and the flag before they are passed to the calendar form.
        RaiseEvent _MyCalendarButtonClick(initialDate, nowDate, is始めから日付を選択しない)
        Dim calendar As New MyDateForCalendar(nowDate, is始めから日付を選択しない)
        AddHandler calendar._MyCalendarClick, AddressOf Me.MyCalendarClick
        ' Locks the popup to one month when the corresponding property is set.
        If Me._MyIsカレンダー_翌月翌年_前月前年ボタン非表示 Then
            calendar.MyCalendar1._MyIs月固定 = True
        End If
        Dim localPos As New Point(PictureBox1.Left, PictureBox1.Top)
        Dim pos As Point = Me.PointToScreen(localPos)
        ' Places the popup just below the button, moved left or up when it would reach past the
        ' right or bottom edge of Run.メインフレームForm.
        calendar.Left = Math.Min(Run.メインフレームForm.Left + Run.メインフレームForm.Width - calendar.Width, pos.X)
        calendar.Top = Math.Min(Run.メインフレームForm.Top + Run.メインフレームForm.Height - calendar.Height, pos.Y + PictureBox1.Height)

        calendar.Show()
    End Sub

    Private mIsDateBtnPushDown As Boolean = False
    Private mIsDateBtnFocus As Boolean = False
    ''' <summary>
    ''' The mouse handlers only track pressed and hover state and invalidate the button;
    ''' paintDateBtn draws from that state.
    ''' </summary>
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        Me.mIsDateBtnPushDown = True
        CType(sender, PictureBox).Invalidate()
    End Sub

    Private Sub PictureBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseEnter
        Me.mIsDateBtnFocus = True
        CType(sender, PictureBox).Invalidate()
    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        Me.mIsDateBtnPushDown = False
        Me.mIsDateBtnFocus = False
        CType(sender, PictureBox).Invalidate()
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        Me.mIsDateBtnPushDown = False
        CType(sender, PictureBox).Invalidate()
    End Sub

    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        paintDateBtn(e.Graphics)
    End Sub

    ''' <summary>
    ''' Draws a combo-box style drop-down arrow; pressed takes priority over hover (drawn flat),
    ''' then a disabled look, then normal; one pixel comes off width and height so the border stays
    ''' inside the box.
    ''' </summary>
    Private Sub paintDateBtn(ByVal g As Graphics)
        Dim rect As Rectangle
        rect.X = 0
        rect.Y = 0
        rect.Width = PictureBox1.Width - 1
        rect.Height = PictureBox1.Height - 1
        If Me.mIsDateBtnPushDown Then
            ControlPaint.DrawComboButton(g, rect, ButtonState.Pushed)
        ElseIf Me.mIsDateBtnFocus Then
            ControlPaint.DrawComboButton(g, rect, ButtonState.Flat)
        Else
            If Not PictureBox1.Enabled Then
                ControlPaint.DrawComboButton(g, rect, ButtonState.Inactive)
            Else
                ControlPaint.DrawComboButton(g, rect, ButtonState.Normal)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Makes the TextBox blend into the control's background.
    ''' </summary>
    Private Sub MyDate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TextBox1.BackColor = Me.BackColor
    End Sub

    ''' <summary>
    ''' Treats the blank template or an empty string as valid, so callers can tell blank from
    ''' invalid only through _MyCDate.
    ''' </summary>
    Private Function _MyIsDate(ByVal dateStr As String) As Boolean
        If Trim(Me.initialValue) = Trim(dateStr) OrElse "" = Trim(dateStr) Then
            Return True
        End If
        ' A year of 0, or one that fc.ToInt converts to 0 (e.g. "00"), is rejected before IsDate
        ' sees it.
        If InStr(dateStr, "年") > 2 Then
            If fc.ToInt(Mid(dateStr, InStr(dateStr, "年") - 2, 2), False) = 0 Then
                Return False
            End If
        End If
        If "日" = Mid(dateStr, Len(dateStr)) Then
            ' AndAlso binds tighter than OrElse: the character before 日 must be numeric, or be a
            ' space with a numeric character before it.
            If fc.s文字関係.Is数値(Mid(dateStr, Len(dateStr) - 1, 1), True, True) OrElse _
                " " = Mid(dateStr, Len(dateStr) - 1, 1) AndAlso _
                fc.s文字関係.Is数値(Mid(dateStr, Len(dateStr) - 2, 1), True, True) Then
                'OK
            Else
                Return False
            End If
        End If
        ' The final decision is left to Visual Basic's IsDate.
        Return IsDate(dateStr)
    End Function

    ''' <summary>
    ''' Returns Nothing for a blank box; any other text goes to CDate, which throws if it cannot be
    ''' converted, so callers check _MyIsDate first.
    ''' </summary>
    Private Function _MyCDate(ByVal dateStr As String) As DateTime
        If Trim(Me.initialValue) = Trim(dateStr) OrElse "" = Trim(dateStr) Then
            Return Nothing
        Else
            Return CDate(dateStr)
        End If
    End Function

End Class
